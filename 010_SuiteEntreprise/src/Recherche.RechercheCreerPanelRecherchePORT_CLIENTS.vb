' Declares the controls behind a client-portfolio search screen and a routine that builds its
' panels on demand. The controls include three layout controls; combo boxes and an amount box,
' each paired with a check edit for one criterion (acceptance, category, total amount, due dates,
' all items); a calculate button; a panel; and the layout items and spacers that place them.
' Declaring the fields WithEvents lets event handlers attach to them through Handles clauses.
' RechercheCreerPanelRecherchePORT_CLIENTS decides what to create by checking two of these layout
' controls for Nothing.
Imports DevExpress.Utils
Imports ADODB

Partial Module Recherche

    ''' <summary>
    ''' These two layout controls are the markers RechercheCreerPanelRecherchePORT_CLIENTS tests for
    ''' Nothing, so assigning or clearing them decides whether their creation routine runs.
    ''' </summary>
    Friend WithEvents lcSelectionPortClientsConsulterLeRapport As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcsearchPortClients As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcSearchPortEnAttente As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' Each criterion pairs a value editor with a CheckEdit whose name shares the same suffix, such
    ''' as kcSearchPortEnAttentePourLAcceptation with ceSearchPortEnAttentePourLAcceptation.
    ''' </summary>
    Friend WithEvents kcSearchPortEnAttentePourLAcceptation As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents ceSearchPortEnAttentePourLAcceptation As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents kcSearchPortEnAttentePourLaCategorie As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents ceSearchPortEnAttentePourLaCategorie As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents teSearchPortEnAttentePourUnMontantTotalDe As ControlUtil.TextboxMontant
    Friend WithEvents ceSearchPortEnAttentePourUnMontantTotalDe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents kcSearchPortEnAttenteJusquaLEcheanceDu As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents ceSearchPortEnAttenteJusquaLEcheanceDu As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceSearchPortEnAttenteAEcheanceDu As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceSearchPortEnAttenteTousLesEffets As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcsearchPortEnAttenteSelectionnez As DevExpress.XtraEditors.LabelControl
    Friend WithEvents kcSearchPortEnAttenteAEcheanceDu As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents sbSearchPortEnAttenteCalculer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lcgSearchPortEnAttente As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciSearchPortEnAttenteAEcheanceDu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSearchPortEnAttenteSelectionnezVosCriteresDeRecherche As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSearchPortEnAttenteTousLesEffets As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPortEnAttentePourUNMomentantTotalDe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSearchPortEnAttenteJusquaLEcheanceDu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSearchPortEnAttentePourLaCategorie As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSearchPortEnAttentePourLaCategorieValue As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSearchPortEnAttentePourLAcceptation As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSearchPortEnAttentePourLAcceptationValue As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiSearchPortEnAttente3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiSearchPortEnAttente1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciPortEnAttenteCalculer As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiSearchPortEnAttente2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciSearchPortEnAttenteAEcheanceDuValue As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSearchPortEnAttenteJusquaLEcheanceDuValue As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSearchPortEnAttentePourUnMontantTotalDeValue2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiSearchPortEnAttente4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiSearchPortEnAttente5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcSearchPortEnAttente As DevExpress.XtraEditors.PanelControl

    ''' <summary>
    ''' The two checks are independent and run in a fixed order: the selection panel's routine
    ''' first, then the search panel's, each only while its layout control is still Nothing.
    ''' </summary>
    Private Sub RechercheCreerPanelRecherchePORT_CLIENTS()
        If lcSelectionPortClientsConsulterLeRapport Is Nothing Then
            CreerPanelSelectionPORT_CLIENTS()
        End If

        ' For example, if lcSelectionPortClientsConsulterLeRapport is already set but
        ' lcsearchPortClients is Nothing, only CreerPanelRecherchePORT_CLIENTS runs.
        If lcsearchPortClients Is Nothing Then
            CreerPanelRecherchePORT_CLIENTS()
        End If

    End Sub

End Module

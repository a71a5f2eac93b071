' Declares the WithEvents layout and editor controls for the pending-files selection panel, plus
' two setup routines for search panels. The pending-files routine only delegates to
' RechercheMAJPanelRecherche with fixed arguments. The statement routine first builds its panel,
' then reads an option from bpeuro.ini into the shared global gintAfficherEcrituresComplementaires
' and mirrors it on a checkbox.
Imports System.IO
Imports TurboDLL
Imports TurboDLL.GestionDesFichiersIni
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.LookUpEdit
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraTab

Partial Module Recherche

    ''' <summary>
    ''' Its checked state is set from gintAfficherEcrituresComplementaires in
    ''' RechercheConfigurerPanelRechercheREL_RELEVE.
    ''' </summary>
    Friend WithEvents ceselectionReleveExtraitsVisualiser As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Declared WithEvents so event handlers can attach to these controls with Handles clauses.
    ''' </summary>
    Friend WithEvents lcSelectionParapheurFichierEnAttente As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgSelectionParapheurFichierEnAttente As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiSelectionParapheurFichierEnAttente3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiSelectionParapheurFichierEnAttente1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcSelectionParapheurFichierEnAttente As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cbeSelectionparapheurFichierEnAttenteTypeOperation As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciSelectionParapheurFichiersEnAttente2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiSelectionParapheurFichierEnAttente2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cbeSelectionparapheurFichierEnAttenteNomFichier As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciSelectionParapheurFichierEnAttente1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents sbSelectionParapheurFichierEnAttenteChoixColonnes As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciselectionParapheurFichiersEnAttentePourLaSociete1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiSelectionParapheurFichierEnAttente4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cbeSelectionParapheurFichierEnAttenteSignature As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciSelectionParapheurFichierEnAttente3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cbeSelectionParapheurFichierEnAttenteValidation As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciSelectionParapheurFichierEnAttente4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cbeSelectionparapheurFichierEnAttentePourLaSociete As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciSelectionParapheurFichiersEnAttente3 As DevExpress.XtraLayout.LayoutControlItem

    Private Sub RechercheCreerPanelRechercheREL_FICHIERS_A_INTEGRER()
        ' The meaning of these four fixed flags is defined by RechercheMAJPanelRecherche.
        RechercheMAJPanelRecherche(False, Nothing, False, True)
    End Sub

    Private Sub RechercheConfigurerPanelRechercheREL_RELEVE()
        ' The panel is created before the checkbox state is assigned below.
        RechercheCreerPanelRechercheREL_RELEVE()
        Dim FichierIni As String
        Dim IniFile As GestionFichierIni
        ' The ini file is looked up only in the application's startup folder.
        FichierIni = Path.Combine(Application.StartupPath, "bpeuro.ini")
        IniFile = New GestionFichierIni(FichierIni)

        ' If the file is missing, the global keeps whatever value it already held.
        If File.Exists(FichierIni) Then
            ' A missing key yields "-1". CInt throws if the stored text is not numeric.
            gintAfficherEcrituresComplementaires = CInt(IniFile.LireINI("GENERAL", "AfficherEcrituresComplementaires", "-1"))
        End If

        ' Only the value 1 checks the box. For example, 1 gives checked, while a missing key (-1)
        ' or 0 gives unchecked.
        If gintAfficherEcrituresComplementaires = 1 Then
            ceselectionReleveExtraitsVisualiser.Checked = True
        Else
            ceselectionReleveExtraitsVisualiser.Checked = False
        End If
    End Sub

End Module

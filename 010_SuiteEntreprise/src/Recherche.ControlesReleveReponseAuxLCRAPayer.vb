' Holds module-wide references to the controls of one selection panel: a layout control with its
' group, items and spacers, company and bank-account combo boxes, four text boxes and three check
' boxes. Because they are declared in a Module, each field is a single shared instance for the
' whole application. WithEvents lets methods of Recherche attach handlers to these controls with
' Handles clauses.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports ComponentFactory.Krypton.Toolkit

Imports TurboDLL

Partial Module Recherche


#Region "Déclarations des variables"

#Region "REL_REPONSE_AUX_LCR"
#Region "layout control"
    ''' <summary>
    ''' An EmptySpaceItem carries no editor; it only takes up space in the layout.
    ''' </summary>
    Friend WithEvents esiselectionReleveReponseAuxLCRAPayer1 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' The editors below are positioned in this control through their matching LayoutControlItem
    ''' fields rather than directly.
    ''' </summary>
    Friend WithEvents lcselectionReleveReponseAuxLCRAPayer As DevExpress.XtraLayout.LayoutControl
#End Region

    Friend WithEvents ceselectionReleveReponseAuxLCRAPayerAfficherHistorique As CheckEdit
    Friend WithEvents teselectionReleveReponseAuxLCRAPayerCodeAgence As TextEdit
    Friend WithEvents teselectionReleveReponseAuxLCRAPayerCleRib As TextEdit
    Friend WithEvents teselectionReleveReponseAuxLCRAPayerNumCompte As TextEdit
    Friend WithEvents teselectionReleveReponseAuxLCRAPayerCodeBanque As TextEdit
#Region "Krypton - Recherche bto"

    Friend WithEvents ceselectionReleveReponseAuxLCRAPayerAfficherLesLCR As CheckEdit
    ''' <summary>
    ''' The two combo boxes come from the Krypton toolkit, while the other editors are DevExpress
    ''' controls.
    ''' </summary>
    Friend WithEvents cboselectionReleveReponseAuxLCRAPayerCompteBancaire As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cboselectionReleveReponseAuxLCRAPayerSociete As ComponentFactory.Krypton.Toolkit.KryptonComboBox

    ''' <summary>
    ''' Root group of the layout; the items that follow belong to it.
    ''' </summary>
    Friend WithEvents lcgselectionReleveReponseAuxLCRAPayer As LayoutControlGroup
    Friend WithEvents lciselectionReleveReponseAuxLCRAPayerSociete As LayoutControlItem
    Friend WithEvents lciselectionReleveReponseAuxLCRAPayerCompteBancaire As LayoutControlItem
    Friend WithEvents lciselectionReleveReponseAuxLCRAPayerRib As LayoutControlItem
    Friend WithEvents lciselectionReleveReponseAuxLCRAPayerNumCompte As LayoutControlItem
    Friend WithEvents lciselectionReleveReponseAuxLCRAPayerCleRib As LayoutControlItem
    Friend WithEvents lciselectionReleveReponseAuxLCRAPayerCodeAgence As LayoutControlItem
    Friend WithEvents esiselectionReleveReponseAuxLCRAPayer3 As EmptySpaceItem
    Friend WithEvents lciselectionReleveReponseAuxLCRAPayerAfficherLesLCR As LayoutControlItem
    Friend WithEvents lciselectionReleveReponseAuxLCRAPayerAfficherHistorique As LayoutControlItem
    Friend WithEvents pcselectionReleveReponseAuxLCRAPayer As PanelControl
#End Region
#End Region
    ''' <summary>
    ''' This check box and its layout item are declared outside the regions above but belong to the
    ''' same panel.
    ''' </summary>
    Friend WithEvents ceSelectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciselectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo As DevExpress.XtraLayout.LayoutControlItem

#End Region
End Module

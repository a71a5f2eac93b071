' Declares the controls of an import dialog built on a DevExpress XtraForm. The dialog has a tab
' control with pages for several kinds of records, check boxes that pick what to import, path
' editors for a file or a folder, an extension box, a lookup and action buttons. Every control
' field is declared WithEvents, so methods in other parts of this partial class can attach to its
' events with Handles clauses. One Shared string field keeps its value across instances of the
' form.
Imports TurboDLL
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors

Partial Public Class FormImport
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"

    ''' <summary>
    ''' Shared, so one value is seen by every FormImport instance and by any code that can reach the
    ''' class. It starts empty and keeps the last assigned value for the life of the process.
    ''' </summary>
    Public Shared strNomFichierImportParCopierColler As String = String.Empty
    ''' <summary>
    ''' Being WithEvents, this field and the ones below let handlers bind with Handles; assigning a
    ''' new control to a field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents XTC As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents Portefeuille As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Virements As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents VirEurInt As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Prélèvements As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SCT As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Despite the rad prefix, these are typed as CheckEdit, just like the chk fields.
    ''' </summary>
    Friend WithEvents radClients As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radEffets As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SDD_B2C As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents radDestinataires_SDD_B2C As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radPrelevements_SDD_B2C As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SDD_B2B As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents radDestinataires_SDD_B2B As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radPrelevements_SDD_B2B As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radMandats_SDD_B2C As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radMandats_SDD_B2B As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radBeneficiairesBICIBAN As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Ecritures As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' A LookUpEdit shows rows from a bound data source and returns the key value of the chosen
    ''' row.
    ''' </summary>
    Friend WithEvents cboSocieteImport As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents radEcritures As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents sbImportParCopierColler As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A ButtonEdit is a text box with embedded buttons. Clicking those buttons raises ButtonClick,
    ''' which is separate from the events raised by text changes.
    ''' </summary>
    Friend WithEvents txtCheminBasesDeDonnees As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkImporterDossier As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkImportFichier As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtFichierImport As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents panImportFichier As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' Unlike a single CheckEdit, a CheckedListBoxControl lets several items be ticked at once.
    ''' </summary>
    Friend WithEvents clbTypeElementsImportes As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents panImportDossier As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkImporterRemises As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkRechercheRecursive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblExtension As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Named like a string but typed as a TextEdit, so its content is read through Text or
    ''' EditValue.
    ''' </summary>
    Friend WithEvents strExtension As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A standard Windows Forms ToolTip rather than a DevExpress component.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chkGestionAutoCycleVieMandat As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SOC_COMPTES_EMETTEURS As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents chkSocComptesEmetteurs As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents XTP_SMR As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents chkSMRDestinataires As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSMRDemandesReglement As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSMRGroupe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtSMRNomGroupe As DevExpress.XtraEditors.TextEdit

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These fields hold the base layout: panels, group boxes, labels, the import and cancel
    ''' buttons and two picture boxes.
    ''' </summary>
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupBoxCheminDacces As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupBoxDroits As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupBox5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents radBeneficiaires As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radVirements As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radDestinataires As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radPrelevements As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BtnImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents radBenEur As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radVirEur As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radBenefSCT As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radVirSCT As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Logo As System.Windows.Forms.PictureBox

#End Region

End Class

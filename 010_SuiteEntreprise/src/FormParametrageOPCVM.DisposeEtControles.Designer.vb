Partial Class FormParametrageOPCVM
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents CheckEditAutoriserDepassementDecouvert As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEditDATMontantMin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditDATPas As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PanelControlCDNPreference As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SpinEditCDNMontantMin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditCDNPas As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEditPrcEpargne As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinEditPrcDat As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinEditPrcSicav As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControlRepartition As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditGroupeDAT As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SpinEditBMTMontantMin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditBMTPas As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblBMTAlerte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCDNAlerte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDATAlerte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEditDATDateMin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinEditBMTDateMin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinEditCDNDateMin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sbChangeLettre As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControlSicavInterlocuteurOpe As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TextboxNumFax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditSicavNomContact As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditSociete_Interlocuteur As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblNumFax_Interlocuteur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNom_Interlocuteur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSociete_Interlocuteur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControlSicavFormatageLettre As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditSicavSignataire As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAuteur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents sbChangeLettreCloture As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colETAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LogoEvreRa As System.Windows.Forms.PictureBox

End Class

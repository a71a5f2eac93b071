Partial Class FormAjoutModificationTachesPlanifiees
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents beCheminBatch As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents panConversionDossier As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panConversionFichier As DevExpress.XtraEditors.PanelControl
    Friend WithEvents beConversionDossierBak As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents beConversionDossierErr As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents beConversionDossierTo As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents beConversionDossierFrom As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblConversionDossier As DevExpress.XtraEditors.LabelControl
    Friend WithEvents panDeclenchement As System.Windows.Forms.Panel
End Class

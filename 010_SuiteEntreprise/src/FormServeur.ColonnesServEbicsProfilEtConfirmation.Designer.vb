Partial Class FormServeur
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents CERT_AUTH_CONFIG As System.Data.DataColumn
    Friend WithEvents CERT_ENCR_CONFIG As System.Data.DataColumn
    Friend WithEvents CERT_SIGN_CONFIG As System.Data.DataColumn
    Friend WithEvents MOT_DE_PASSE As System.Data.DataColumn
    Friend WithEvents AUTHENTIFICATIONVERSION As System.Data.DataColumn
    Friend WithEvents ENCRYPTIONVERSION As System.Data.DataColumn
    Friend WithEvents SIGNATUREVERSION As System.Data.DataColumn
    Friend WithEvents INI As System.Data.DataColumn
    Friend WithEvents HIA As System.Data.DataColumn
    Friend WithEvents STATUS As System.Data.DataColumn
    Friend WithEvents ImageCollectionProfil As DevExpress.Utils.ImageCollection
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DataSetServEbicsProfil As System.Data.DataSet
    Friend WithEvents DataTableServEbicsProfil As System.Data.DataTable
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnrEtNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxAdresseConfirmation As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblAdresse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLogin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMdpConf As ControlUtil.TextboxAlphaNum
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAdresseConf As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtLoginConf As ControlUtil.TextboxAlphaNum
    Friend WithEvents chkMdpConf As DevExpress.XtraEditors.CheckEdit
End Class

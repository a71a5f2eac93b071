Partial Class FormEffet
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtCodeClient As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtRaisonSociale As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtnumSiren As ControlUtil.TextboxNum
    Friend WithEvents lblSiren As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtnumTelephone As ControlUtil.TextboxNum
    Friend WithEvents lblTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVille As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtnumCodePostal As ControlUtil.TextboxNum
    Friend WithEvents lblCodePostal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbosCompte As ControlUtil.ComboAlphaNum
    Friend WithEvents lblRIB As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtnumRib4 As ControlUtil.TextboxNum
    Friend WithEvents txtnumRib2 As ControlUtil.TextboxNum
    Friend WithEvents txtRib3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRaisonSociale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbosCodeClient As ControlUtil.ComboAlphaNum
    Friend WithEvents gbxClient2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlVideo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlTendance As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pctTendance As System.Windows.Forms.PictureBox
    Friend WithEvents lblRisqueValeur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDateInfo As DevExpress.XtraEditors.LabelControl
    ''' <summary>The designer layout is lost: ConstructionFormulaire builds the declared controls.</summary>
    Private Sub InitializeComponent()
        ConstructionFormulaire.ConstruireControles(Me, components, New System.Drawing.Size(760, 560))
        ' The client's fields take what FormClient's designer gives the same fields: letters,
        ' spaces and signs in the codes, names and addresses; the mail in its own characters.
        For Each cbo As ControlUtil.ComboAlphaNum In {cbosCodeClient, cbosCompte, cboVilles, cbosCategorie}
            cbo.AutoriserCaractAlpha = True
            cbo.AutoriserCaractEspace = True
            cbo.AutoriserCaractNonAlphaNum = True
            cbo.CharacterCasing = CharacterCasing.Upper
        Next
        For Each txt As ControlUtil.TextboxAlphaNum In {txtRaisonSociale, txtAdresse1, txtAdresse2, txtVille, txtRefTire, txtRefTireur}
            txt.AutoriserCaractEspace = True
            txt.AutoriserCaractNonAlphaNum = True
        Next
        txtMail.AutoriserCaractEspace = True
        txtMail.AutoriserCaractSpeciaux = "abcdefghijklmnopqrstuvwxyz-_.@".Select(Function(c) CStr(c)).ToArray()
        txtMail.CharacterCasing = "Normal"
    End Sub
End Class

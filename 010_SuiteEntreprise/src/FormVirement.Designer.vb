Partial Class FormVirement
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtReference As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtLibelle As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLibelle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMontant As ControlUtil.TextboxMontantEq
    Friend WithEvents lblMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodeBenef As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkDateExecution As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pnlDateExecution As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtDateExecution As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboVilles As ControlUtil.ComboAlphaNum
    Friend WithEvents BoutonTooltip1 As ControlUtil.BoutonTooltip
    Friend WithEvents pnlGroupe As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlBenef As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlVirement As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gbxBenef As DevExpress.XtraEditors.PanelControl
    ''' <summary>The designer layout is lost: ConstructionFormulaire builds the declared controls.</summary>
    Private Sub InitializeComponent()
        ConstructionFormulaire.ConstruireControles(Me, components, New System.Drawing.Size(760, 520))
        ' The names, addresses and texts take spaces and punctuation, as in FormBeneficiaire.
        For Each txt As ControlUtil.TextboxAlphaNum In {txtRaisonSociale, txtAdresse1, txtAdresse2, txtVille, txtLibelle, txtReference}
            txt.AutoriserCaractEspace = True
            txt.AutoriserCaractNonAlphaNum = True
        Next
    End Sub
End Class

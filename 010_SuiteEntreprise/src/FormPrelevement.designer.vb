Imports DevExpress.XtraEditors
Imports ControlUtil

Partial Class FormPrelevement
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtMontant As TextboxMontantEq
    Friend WithEvents lblMontant As LabelControl
    Friend WithEvents txtCodeDest As TextEdit
    Friend WithEvents chkDateExecution As CheckEdit
    Friend WithEvents pnlDateExecution As PanelControl
    Friend WithEvents txtDateExecution As TextEdit

    Friend WithEvents cboVilles As ControlUtil.ComboAlphaNum
    Friend WithEvents BoutonTooltip1 As ControlUtil.BoutonTooltip
    Friend WithEvents pnlGroupe As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gbxDest As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlDest As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlPrelevement As DevExpress.XtraEditors.PanelControl
    ''' <summary>The designer layout is lost: ConstructionFormulaire builds the declared controls.</summary>
    Private Sub InitializeComponent()
        ConstructionFormulaire.ConstruireControles(Me, components, New System.Drawing.Size(760, 520))
    End Sub
End Class

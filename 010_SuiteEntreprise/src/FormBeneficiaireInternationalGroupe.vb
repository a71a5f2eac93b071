' Declares a DevExpress form's input-error event and the controls for entering a bank account as
' IBAN or BBAN, with a bank-list button, tooltips and an error provider. Each control sits in a
' Friend WithEvents field, so Handles clauses in the class bind to its events, and assigning a new
' control to a field moves those bindings to it.
Imports DevExpress.XtraGrid.Views.Grid ' PourGridView 
Imports DevExpress.XtraGrid.Columns

Partial Public Class FormBeneficiaireInternationalGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    Public Event InvalidUserEntry As InvalidUserEntryEventHandler

    ' DataTables

    ' Gestion objets codes benefs / banques

    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtIban2 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban1 As ControlUtil.TextboxUtil
    Friend WithEvents pnlBbanConnu As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtBban4 As ControlUtil.TextboxUtil
    Friend WithEvents txtBban3 As ControlUtil.TextboxUtil
    Friend WithEvents txtBban2 As ControlUtil.TextboxUtil
    Friend WithEvents txtBban1 As ControlUtil.TextboxUtil
    Friend WithEvents pnlBbanInconnu As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtBban0 As ControlUtil.TextboxUtil
    Friend WithEvents radIBAN As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radBBAN As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BoutonTooltip1 As ControlUtil.BoutonTooltip
    Friend WithEvents btnListeBanques As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' ErrorProvider shows an error icon beside whichever control has been given a non-empty
    ''' message through SetError.
    ''' </summary>
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController

End Class

''' <summary>
''' The history of a client's bills (PortefeuilleRecupererHistoriqueClient), listed read-only
''' under the client's code.
''' </summary>
Public Class FormClientHistorique
    Inherits DevExpress.XtraEditors.XtraForm

    Private ReadOnly gcHistorique As New DevExpress.XtraGrid.GridControl
    Private ReadOnly gvHistorique As New DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents sbFermer As New DevExpress.XtraEditors.SimpleButton

    Public Sub New(ByVal strCodeClient As String, ByVal objTableHistorique As DataTable)
        MyBase.New()

        Me.SuspendLayout()
        Me.Icon = General.IconeSuiteEntreprise
        Me.Text = "Historique du client " & strCodeClient
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(720, 420)

        gcHistorique.MainView = gvHistorique
        ' The grid is read-only and has no group panel, so the history can only be viewed.
        gvHistorique.OptionsBehavior.Editable = False
        gvHistorique.OptionsView.ShowGroupPanel = False
        gcHistorique.Dock = DockStyle.Fill
        gcHistorique.DataSource = objTableHistorique

        sbFermer.Text = "Fermer"
        sbFermer.Dock = DockStyle.Bottom
        ' With DialogResult set, clicking the button closes the form when it is shown with
        ' ShowDialog.
        sbFermer.DialogResult = DialogResult.OK

        ' The grid is added before the button so the bottom-docked button is laid out first and
        ' the filled grid takes only the space left above it.
        Me.Controls.Add(gcHistorique)
        Me.Controls.Add(sbFermer)
        ' Pressing Enter also closes the form.
        Me.AcceptButton = sbFermer
        Me.ResumeLayout(False)

        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

End Class

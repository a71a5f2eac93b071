Imports System.Data.SqlClient
Imports TurboDLL

''' <summary>
''' The clients whose rating changed since they were last read (PortefeuilleLancementListeModifClientCR
''' filtered by MAJListeClientsNonLu): name, SIREN, former and new rating, trend and date. Closing
''' the list marks them read (RATING.LU), so that it shows only new changes next time and the
''' synchronisation may clear their change flag.
''' </summary>
Public Class FormModifCoface
    Inherits DevExpress.XtraEditors.XtraForm

    Private ReadOnly dtbModifies As DataTable
    Private ReadOnly gcModifies As New DevExpress.XtraGrid.GridControl
    Private ReadOnly gvModifies As New DevExpress.XtraGrid.Views.Grid.GridView
    Private ReadOnly sbFermer As New DevExpress.XtraEditors.SimpleButton

    Public Sub New(ByVal dtbModifiesPP As DataTable)
        MyBase.New()
        dtbModifies = dtbModifiesPP
        Me.SuspendLayout()
        Me.Icon = General.IconeSuiteEntreprise
        Me.Text = "Clients dont la cotation a changé"
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(760, 420)

        gcModifies.MainView = gvModifies
        gvModifies.OptionsBehavior.Editable = False
        gvModifies.OptionsView.ShowGroupPanel = False
        gcModifies.Dock = DockStyle.Fill
        If dtbModifies IsNot Nothing Then
            Dim dv As New DataView(dtbModifies)
            gcModifies.DataSource = dv.ToTable(False, New String() {"CLI_RS", "CLI_SIREN", "CLI_RATING_ANTERIEUR1", "CLI_RATING", "CLI_TENDANCE_TEXT", "DATE_RATING"}.Where(Function(c) dtbModifies.Columns.Contains(c)).ToArray())
        End If
        sbFermer.Text = "Fermer"
        sbFermer.Dock = DockStyle.Bottom
        sbFermer.DialogResult = DialogResult.OK

        Me.Controls.Add(gcModifies)
        Me.Controls.Add(sbFermer)
        Me.AcceptButton = sbFermer
        Me.CancelButton = sbFermer
        Me.ResumeLayout(False)
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    Private Sub FormModifCoface_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If dtbModifies Is Nothing OrElse Not dtbModifies.Columns.Contains("CLI_SIREN") Then Exit Sub
        For Each drw As DataRow In dtbModifies.Rows
            BaseDeDonnees.ExecuterRequete("UPDATE RATING SET LU = True WHERE CLI_SIREN = @CLI_SIREN", BaseDeDonnees.ListeBDD.COFACERATING, False, Nothing, True, -1,
                                          New List(Of SqlParameter) From {New SqlParameter("@CLI_SIREN", drw("CLI_SIREN").ToString)})
        Next
    End Sub

End Class

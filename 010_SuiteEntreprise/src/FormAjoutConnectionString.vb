''' <summary>
''' Builds a SQL Server connection string from the server and instance boxes, joined as
''' server\instance, and hands it back through Tag when Button2 is clicked.
''' </summary>
Public Class FormAjoutConnectionString

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim strFormatConnectionString As String = "Data Source={0}\{1};Integrated Security=False;User ID=***************;Password=***************;Connect Timeout=15;Encrypt=False;TrustServerCertificate=False;MultipleActiveResultSets=True;"

        Me.Tag = String.Format(strFormatConnectionString, txtNomServeur.Text, txtNomInstance.Text)

    End Sub

End Class

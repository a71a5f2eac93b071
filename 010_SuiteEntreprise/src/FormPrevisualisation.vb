Imports System.Drawing.Printing

''' <summary>
''' Preview, then printing, of a merged letter (the .RTF written by FormChoixLettreFusion): the
''' letter's text is laid out page by page in its font and sent to the chosen printer.
''' </summary>
Public Class FormPrevisualisation
    Inherits DevExpress.XtraEditors.XtraForm

    Private ReadOnly rtbLettre As New RichTextBox
    Private WithEvents pdLettre As New PrintDocument
    Private intCaractereSuivant As Integer

    Public Sub New()
        MyBase.New()
        Me.Icon = General.IconeSuiteEntreprise
        Me.Text = "Prévisualisation"
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    ''' <summary>Shows the preview of the file; its Print button prints it.</summary>
    Public Sub Imprimer(ByVal strFichier As String)
        If Not IO.File.Exists(strFichier) Then Exit Sub
        Try
            rtbLettre.LoadFile(strFichier, RichTextBoxStreamType.RichText)
        Catch ex As ArgumentException
            rtbLettre.Text = IO.File.ReadAllText(strFichier, System.Text.Encoding.Default)
        End Try
        pdLettre.DocumentName = IO.Path.GetFileName(strFichier)
        Using apercu As New PrintPreviewDialog
            apercu.Document = pdLettre
            apercu.Icon = Me.Icon
            apercu.WindowState = FormWindowState.Maximized
            apercu.ShowDialog()
        End Using
    End Sub

    Private Sub pdLettre_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles pdLettre.BeginPrint
        intCaractereSuivant = 0
    End Sub

    Private Sub pdLettre_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles pdLettre.PrintPage
        Dim strReste As String = rtbLettre.Text.Substring(intCaractereSuivant)
        Dim intCaracteres, intLignes As Integer
        Using format As New StringFormat(StringFormatFlags.LineLimit)
            e.Graphics.MeasureString(strReste, rtbLettre.Font, e.MarginBounds.Size, format, intCaracteres, intLignes)
            e.Graphics.DrawString(strReste.Substring(0, intCaracteres), rtbLettre.Font, Brushes.Black, e.MarginBounds, format)
        End Using
        intCaractereSuivant += intCaracteres
        e.HasMorePages = intCaracteres > 0 AndAlso intCaractereSuivant < rtbLettre.Text.Length
    End Sub

End Class

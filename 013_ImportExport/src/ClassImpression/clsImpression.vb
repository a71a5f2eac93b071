Imports System.Drawing.Printing

Namespace ClassImpression

    ''' <summary>
    ''' Prints a text on a printer: its lines from the top of the margins down, in Font, a long line
    ''' wrapped within the margins, as many pages as the text needs.
    ''' </summary>
    Public Class clsImpression

        Public Property Font As Font = New Font("Microsoft Sans Serif", 8.25!)

        Private ReadOnly _strLignes As String()
        Private ReadOnly _strImprimante As String
        Private _intLigne As Integer

        Public Sub New(ByVal strTexte As String, ByVal strImprimante As String)
            _strLignes = If(strTexte, "").Replace(vbCrLf, vbLf).Split(CChar(vbLf))
            _strImprimante = strImprimante
        End Sub

        Public Sub Print()
            Using document As New PrintDocument()
                If Not String.IsNullOrEmpty(_strImprimante) Then document.PrinterSettings.PrinterName = _strImprimante
                AddHandler document.PrintPage, AddressOf ImprimerPage
                _intLigne = 0
                document.Print()
            End Using
        End Sub

        Private Sub ImprimerPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
            Dim sngY As Single = e.MarginBounds.Top
            While _intLigne < _strLignes.Length
                Dim strLigne As String = If(_strLignes(_intLigne) = "", " ", _strLignes(_intLigne))
                Dim taille As SizeF = e.Graphics.MeasureString(strLigne, Font, e.MarginBounds.Width)
                ' A line that no longer fits goes to the next page, unless it is the first of its page.
                If sngY + taille.Height > e.MarginBounds.Bottom AndAlso sngY > e.MarginBounds.Top Then Exit While
                e.Graphics.DrawString(strLigne, Font, Brushes.Black, New RectangleF(e.MarginBounds.Left, sngY, e.MarginBounds.Width, taille.Height))
                sngY += taille.Height
                _intLigne += 1
            End While
            e.HasMorePages = _intLigne < _strLignes.Length
        End Sub

    End Class

End Namespace

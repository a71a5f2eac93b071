Imports System.Drawing.Printing

''' <summary>
''' Prints a plain text (the list of the updates) on the printer named, in Font, line after line
''' within the default margins, long lines wrapped at the margin and as many pages as it takes.
''' </summary>
Public Class clsImpression

    Private ReadOnly strTexte As String
    Private ReadOnly strImprimante As String
    Private intPosition As Integer

    ''' <summary>The font of the text (Courier New 10 until one is given).</summary>
    Public Property Font As Font = New Font("Courier New", 10.0!)

    Public Sub New(ByVal strTextePP As String, ByVal strImprimantePP As String)
        strTexte = If(strTextePP, "").Replace(vbCrLf, vbLf).Replace(vbCr, vbLf)
        strImprimante = strImprimantePP
    End Sub

    Public Sub Print()
        Using document As New PrintDocument
            If Not String.IsNullOrEmpty(strImprimante) Then document.PrinterSettings.PrinterName = strImprimante
            intPosition = 0
            AddHandler document.PrintPage, AddressOf ImprimerPage
            document.Print()
        End Using
    End Sub

    ''' <summary>
    ''' Fills one page from where the previous one stopped: MeasureString gives how many characters
    ''' of the rest fit in the margins, the page ends there and the next one goes on.
    ''' </summary>
    Private Sub ImprimerPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim strReste As String = strTexte.Substring(intPosition).Replace(vbLf, vbCrLf)
        Dim intCaracteres As Integer
        Dim intLignes As Integer
        Dim format As New StringFormat With {.Trimming = StringTrimming.Word}
        e.Graphics.MeasureString(strReste, Font, e.MarginBounds.Size, format, intCaracteres, intLignes)
        e.Graphics.DrawString(strReste, Font, Brushes.Black, e.MarginBounds, format)
        ' The CR LF pairs printed count one character each in the text kept.
        Dim strImprime As String = strReste.Substring(0, Math.Min(intCaracteres, strReste.Length))
        intPosition += strImprime.Replace(vbCrLf, vbLf).Length
        e.HasMorePages = intCaracteres > 0 AndAlso intPosition < strTexte.Length
    End Sub

End Class

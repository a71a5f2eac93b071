' Stand-in for DevExpress.XtraReports.UI.XRPageInfo: the page number ("Page {0} / {1}"), the date
' or the user name; page numbers are filled in when the page is shown or exported.
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.UI
    Public Class XRPageInfo
        Inherits XRControl

        Public Property Format As String = ""
        Public Property PageInfo As PageInfo = PageInfo.NumberOfTotal
        Public Property StartPageNumber As Integer = 1
        Public Property RunningBand As Band

        Friend Overrides Function GetPrintText(ByVal context As PrintContext) As String
            Dim number As String = PageCell.PageNumberToken
            Dim count As String = PageCell.PageCountToken
            Select Case PageInfo
                Case PageInfo.None
                    Return Text
                Case PageInfo.DateTime
                    Return If(Format = "", Now.ToString(), String.Format(Format, Now))
                Case PageInfo.UserName
                    Return If(Format = "", Environment.UserName, String.Format(Format, Environment.UserName))
                ' RomLowNumber and RomHiNumber get the same token as Number here, whereas
                ' DevExpress prints them as lower- and upper-case Roman numerals.
                Case PageInfo.Number, PageInfo.RomLowNumber, PageInfo.RomHiNumber
                    Return If(Format = "", number, String.Format(Format, number))
                Case PageInfo.Total
                    Return If(Format = "", count, String.Format(Format, count))
                Case Else
                    Return If(Format = "", number & " / " & count, String.Format(Format, number, count))
            End Select
        End Function
    End Class
End Namespace

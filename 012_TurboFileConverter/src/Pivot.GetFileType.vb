' Identifies the format of a bank file by looking only at its first bytes. GetFileType tests for
' SEPA and camt message identifiers, then the MT940 field tag, and only if none appears falls back
' to fixed-position codes of flat record formats. The first match wins, so the order of the tests
' settles any file that contains more than one marker. An unrecognised file yields -1 cast to the
' format enumeration rather than an exception.
Imports System.Collections.Generic
Imports System.Data.SqlClient
Imports System.Data
Imports System.IO
Imports System.Text
Imports Microsoft.VisualBasic.FileIO

Partial Public Class Pivot

    Implements IDisposable

    ''' <summary>
    ''' One report entry: its timestamp, its text, and the remise and operation numbers current when
    ''' it was recorded.
    ''' </summary>
    Structure EntreeRapport
        Dim DateEntree As DateTime
        Dim Contenu As String
        Dim NumRemiseCourante As Integer
        Dim NumOperationCourante As Integer
    End Structure

    Public Shared Function GetFileType(strFileName As String) As General.FormatDeFichierEnEntree
        Dim objFile As New FileStream(strFileName, FileMode.Open, System.IO.FileAccess.Read)

        ' An upper bound of 1000 gives 1001 bytes. The Read below asks for at most 1000, so the
        ' last byte and any bytes past the end of a short file stay zero.
        Dim DetectFormatTab(1000) As Byte

        objFile.Read(DetectFormatTab, 0, DetectFormatTab.Length - 1)
        objFile.Close()

        Dim detectFormatString As String = System.Text.Encoding.Default.GetString(DetectFormatTab)

        Dim FormatDeFichierEnEntree As General.FormatDeFichierEnEntree

        If InStr(detectFormatString, "pain.001.001.03") <> 0 Then
            FormatDeFichierEnEntree = General.FormatDeFichierEnEntree.SEPA_SCTv4

        ElseIf InStr(detectFormatString, "pain.001.001.02") <> 0 Then
            FormatDeFichierEnEntree = General.FormatDeFichierEnEntree.SEPA_SCTv3

        ElseIf InStr(detectFormatString, "pain.001.002.03") <> 0 Then
            FormatDeFichierEnEntree = General.FormatDeFichierEnEntree.SEPA_SCT_DE

        ElseIf InStr(detectFormatString, "pain.001.003.03") <> 0 Then
            FormatDeFichierEnEntree = General.FormatDeFichierEnEntree.SEPA_SCT_DE3

        ElseIf InStr(detectFormatString, "pain.008.001.02") <> 0 Then
            FormatDeFichierEnEntree = General.FormatDeFichierEnEntree.SEPA_SDD

        ElseIf InStr(detectFormatString, "camt.054.001.02") <> 0 Then
            FormatDeFichierEnEntree = General.FormatDeFichierEnEntree.CAMT_54

        ElseIf InStr(detectFormatString, ":20:") <> 0 Then
            FormatDeFichierEnEntree = General.FormatDeFichierEnEntree.MT940

        Else

            ' Leading whitespace is trimmed, the first two characters are dropped, and characters
            ' three and four are compared: a file starting "0302..." gives "02" and is read as
            ' ordinary transfers.
            Dim strDetect As String = detectFormatString.TrimStart()

            strDetect = strDetect.Remove(0, 2)

            Dim Retour As String = strDetect.Substring(0, 2)

            Select Case Retour
                Case "02", "27", "28", "73", "77", "78"
                    FormatDeFichierEnEntree = General.FormatDeFichierEnEntree.CFONB_160_Virements_Ordinaires

                Case "76"
                    FormatDeFichierEnEntree = General.FormatDeFichierEnEntree.CFONB_160_Virements_Tresorerie

                Case "PI"
                    FormatDeFichierEnEntree = General.FormatDeFichierEnEntree.CFONB_320_VirementEuropéens

                Case "08", "85", "86"
                    FormatDeFichierEnEntree = General.FormatDeFichierEnEntree.CFONB_160_Prelevements

                Case Else
                    Dim sfVersion As String
                    ' Mid is 1-based and works on the untrimmed text, so this reads characters
                    ' nine and ten as they sit in the file, leading whitespace included.
                    sfVersion = Trim(Mid(detectFormatString, 9, 2))
                    If sfVersion = "20" Then
                        FormatDeFichierEnEntree = General.FormatDeFichierEnEntree.CFONB_240_VMO
                    Else
                        FormatDeFichierEnEntree = CType(-1, General.FormatDeFichierEnEntree)
                    End If
            End Select
        End If

        Return FormatDeFichierEnEntree

    End Function

End Class

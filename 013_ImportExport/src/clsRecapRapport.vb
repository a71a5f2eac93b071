Imports System.IO
Imports System.Text
Public Class clsRecapRapport

    Public cle As String
    Public valeur As String

    Public Sub New()
    End Sub

    Public Sub New(ByVal clePP As String, ByVal valeurPP As String)
        cle = clePP
        valeur = valeurPP
    End Sub

    ''' <summary>
    ''' Ecrit dans le fichier de rapport la cle valeur  
    ''' </summary>
    Public Sub Write()
        ' Reopened in append mode with Windows-1252 on every call. Pairs are written as
        ' cle:valeur# with no line break, so ':' or '#' inside a value makes entries ambiguous.
        Using sw As New StreamWriter(gstrCheminRapportImportation, True, Encoding.GetEncoding(1252))
            sw.Write(cle & ":" & valeur & "#")
        End Using
    End Sub

End Class

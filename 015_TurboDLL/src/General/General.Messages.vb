' Builds message texts from an embedded catalogue. CatalogueMessages reads the resource once, on
' first use, into a code-to-text dictionary kept in a shared field. TexteMessage then fills the
' {0}, {1} and {2} markers of a code's text. The public GetMessage functions all return the same
' filled text and differ only in how many texts they accept; none of them shows a box.
Imports System.Reflection

Partial Public Module General

    ''' <summary>
    ''' The message catalogue (Ressources\Messages.txt, embedded): the text of each message code,
    ''' read once.
    ''' </summary>
    Private _catalogueMessages As Dictionary(Of Integer, String)
    ''' <summary>
    ''' Guards the first reading, so two threads asking at once build the catalogue only once.
    ''' </summary>
    Private ReadOnly _verrouCatalogue As New Object()

    Private Function CatalogueMessages() As Dictionary(Of Integer, String)
        SyncLock _verrouCatalogue
            If _catalogueMessages Is Nothing Then
                Dim catalogue As New Dictionary(Of Integer, String)
                Using flux As Stream = Assembly.GetExecutingAssembly().GetManifestResourceStream("TurboDLL.Messages.txt")
                    Using lecteur As New StreamReader(flux, Text.Encoding.UTF8)
                        Do
                            Dim strLigne As String = lecteur.ReadLine()
                            If strLigne Is Nothing Then Exit Do
                            Dim intSeparateur As Integer = strLigne.IndexOf("|"c)
                            Dim intCode As Integer
                            ' Skips lines starting with #, lines with no | or with | first, and
                            ' lines whose part before | is not an integer; "12|abc" gives code 12
                            ' with text "abc".
                            If strLigne.StartsWith("#") OrElse intSeparateur <= 0 OrElse Not Integer.TryParse(strLigne.Substring(0, intSeparateur), intCode) Then Continue Do
                            ' A later line with the same code replaces the earlier one, and a
                            ' literal \n in the text becomes a line break.
                            catalogue(intCode) = strLigne.Substring(intSeparateur + 1).Replace("\n", vbCrLf)
                        Loop
                    End Using
                End Using
                ' The field is set only after the whole resource is read, so a reading that throws
                ' leaves it Nothing and the next call reads again.
                _catalogueMessages = catalogue
            End If
            Return _catalogueMessages
        End SyncLock
    End Function

    ''' <summary>
    ''' The text of a message: its catalogue text with the texts passed in; an unknown code gives
    ''' the unknown-error text with the code, as the suite shows it.
    ''' </summary>
    Private Function TexteMessage(ByVal intCodeErreur As Integer, ByVal strTexte As String, ByVal strTexte2 As String, ByVal strTexte3 As String) As String
        Dim strModele As String = Nothing
        If Not CatalogueMessages().TryGetValue(intCodeErreur, strModele) Then
            Return "Une erreur inconnue s'est produite (" & intCodeErreur & ")."
        End If
        ' Markers are replaced in the order {0}, {1}, {2}. A Nothing text empties its marker, and
        ' a text that itself holds "{1}" is filled by the next replacement.
        Return strModele.Replace("{0}", If(strTexte, "")).Replace("{1}", If(strTexte2, "")).Replace("{2}", If(strTexte3, ""))
    End Function

    Public Function GetMessageInformation(ByVal intCodeErreur As Integer, Optional ByVal strTexte As String = "", Optional ByVal strTexte2 As String = "") As String
        Return TexteMessage(intCodeErreur, strTexte, strTexte2, "")
    End Function

    Public Function GetMessageAvertissement(ByVal intCodeErreur As Integer, Optional ByVal strTexte As String = "", Optional ByVal strTexte2 As String = "") As String
        Return TexteMessage(intCodeErreur, strTexte, strTexte2, "")
    End Function

    Public Function GetMessageQuestion(ByVal intCodeErreur As Integer, Optional ByVal strTexte As String = "", Optional ByVal strTexte2 As String = "", Optional ByVal strTexte3 As String = "") As String
        Return TexteMessage(intCodeErreur, strTexte, strTexte2, strTexte3)
    End Function

    Public Function GetMessageQuestion2(ByVal intCodeErreur As Integer, Optional ByVal strTexte As String = "", Optional ByVal strTexte2 As String = "", Optional ByVal strTexte3 As String = "") As String
        Return TexteMessage(intCodeErreur, strTexte, strTexte2, strTexte3)
    End Function

    Public Function GetMessageErreur(ByVal intCodeErreur As Integer, Optional ByVal strTexte As String = "", Optional ByVal strTexte2 As String = "") As String
        Return TexteMessage(intCodeErreur, strTexte, strTexte2, "")
    End Function

    Public Function GetMessageErreurOkCancel(ByVal intCodeErreur As Integer, Optional ByVal strTexte As String = "", Optional ByVal strTexte2 As String = "") As String
        Return TexteMessage(intCodeErreur, strTexte, strTexte2, "")
    End Function

End Module

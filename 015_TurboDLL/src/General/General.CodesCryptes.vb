Partial Public Module General

    ''' <summary>
    ''' A right of a profile as Config.XML keeps it (DROITS_*, INTERDIRE_*, the ACCES_* of its
    ''' AUTORISATIONS: Crypter("oui") or Crypter("non")) as a Boolean: "oui" gives True, "non"
    ''' False; an empty or unreadable code gives blnValeurParDefaut.
    ''' </summary>
    Public Function CodeCrypteToBoolean(ByVal strCode As String, Optional ByVal blnValeurParDefaut As Boolean = False) As Boolean
        If IsEmpty(strCode) Then Return blnValeurParDefaut
        Dim strValeur As String
        Try
            strValeur = DeCrypter(strCode.Trim())
        Catch
            Return blnValeurParDefaut
        End Try
        Select Case strValeur
            Case "oui" : Return True
            Case "non" : Return False
        End Select
        Return blnValeurParDefaut
    End Function

    ''' <summary>A Boolean as a right of a profile in Config.XML: Crypter("oui") or Crypter("non").</summary>
    Public Function BooleanToCodeCrypte(ByVal blnValeur As Boolean) As String
        Return Crypter(If(blnValeur, "oui", "non"))
    End Function

End Module

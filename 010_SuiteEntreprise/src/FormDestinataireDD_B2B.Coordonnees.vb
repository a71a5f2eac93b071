Partial Public Class FormDestinataireDD_B2B

    ''' <summary>
    ''' Checks the bank details typed before a mandate is added to them: the IBAN's key must be
    ''' right (mod 97) and a French IBAN must give its bank code, branch code and account number.
    ''' Otherwise alert 5602 (the IBAN is wrong) is shown, the IBAN's boxes take the focus and
    ''' False is returned.
    ''' </summary>
    Private Function fct_VerifCoordonneesBancairesOK(ByVal strIban As String, ByVal strCodeBanque As String, ByVal strCodeGuichet As String,
                                                     ByVal strNumeroCompte As String, ByVal strCleRib As String) As Boolean
        Dim strCompte As String = TurboDLL.General.TransformeCStr(strIban, False, True).Replace(" ", "")
        Dim blnOK As Boolean = strCompte.Length > 4 AndAlso TurboDLL.General.GeneralControlerIban(strCompte) = "97"
        If blnOK AndAlso strCompte.StartsWith("FR") Then
            blnOK = strCodeBanque.Trim.Length = 5 AndAlso strCodeGuichet.Trim.Length = 5 AndAlso strNumeroCompte.Trim.Length = 11 AndAlso strCleRib.Trim.Length = 2
        End If
        If Not blnOK Then
            Alerte1.AlerteAfficherMessage(5602, "", "", "")
            txtIban2.Focus()
        End If
        Return blnOK
    End Function

End Class

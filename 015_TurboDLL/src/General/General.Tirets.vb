Partial Public Module General

    ''' <summary>
    ''' The tiret that stands for a value a file doesn't give (the bank, the company, the name of
    ''' an account read from a bank file: "-"): with blnVersTiret False it becomes "" (and Nothing
    ''' gives ""), so that the caller shows something else in its place; with blnVersTiret True an
    ''' empty value becomes "-". Any other value is given back as it is.
    ''' </summary>
    Public Function ReplaceTiret(ByVal strTexte As String, Optional ByVal blnVersTiret As Boolean = False) As String
        If blnVersTiret Then
            If String.IsNullOrEmpty(strTexte) OrElse strTexte.Trim() = "" Then Return "-"
            Return strTexte
        End If
        If strTexte Is Nothing OrElse strTexte.Trim() = "-" Then Return ""
        Return strTexte
    End Function

End Module

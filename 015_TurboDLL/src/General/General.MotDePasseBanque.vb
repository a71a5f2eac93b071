Partial Public Module General

    ''' <summary>
    ''' The bank's generic password, a secret that this build doesn't hold: the placeholder stands
    ''' for it and, while it stands there, opens nothing.
    ''' </summary>
    Private Const MOT_DE_PASSE_BANQUE As String = "<MOT_DE_PASSE_BANQUE>"

    ''' <summary>
    ''' True when the password typed is the bank's generic password, which opens every profile
    ''' (the logins accept it beside the profile's own). strMatricule, the bank agent's number, is
    ''' not part of the check.
    ''' </summary>
    Public Function IsPasswordBanqueValide(ByVal strMotDePasse As String, ByVal strMatricule As String) As Boolean
        If MOT_DE_PASSE_BANQUE.StartsWith("<") OrElse String.IsNullOrEmpty(strMotDePasse) Then Return False
        Return String.Equals(strMotDePasse, MOT_DE_PASSE_BANQUE, StringComparison.Ordinal)
    End Function

End Module

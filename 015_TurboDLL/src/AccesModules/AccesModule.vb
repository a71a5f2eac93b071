Namespace AccesModules

    ''' <summary>
    ''' The rights that open each module: the serial number's (NumeroSerie, the licence), the
    ''' profile's (Profil, from the profile's AUTORISATIONS at login) and the selected company's
    ''' (Societe, from the emitter numbers of its accounts).
    ''' </summary>
    Public Module AccesModule

        Public ReadOnly NumeroSerie As New AccesNumeroSerie()
        Public ReadOnly Profil As New AccesProfil()
        Public ReadOnly Societe As New AccesSociete()

    End Module

End Namespace

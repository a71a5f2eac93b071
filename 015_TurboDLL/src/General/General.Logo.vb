Partial Public Module General

    ''' <summary>
    ''' Shows the Turbo logo on the windows (logo.ini [LOGO] AfficherLogoTurbo, read by each
    ''' program at start).
    ''' </summary>
    Public gblnAfficherLogoTurbo As Boolean = True

End Module

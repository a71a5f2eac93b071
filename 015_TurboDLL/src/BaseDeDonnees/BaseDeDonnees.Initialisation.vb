Partial Public Module BaseDeDonnees

    ''' <summary>
    ''' True while only the French banks are wanted in memory: the conversion of CFONB 320
    ''' transfers switches it off, as it reads the banks of all the European countries.
    ''' </summary>
    Public gblnOnlyFR As Boolean = False

End Module

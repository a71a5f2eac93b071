Namespace AccesModules.ListeModule

    ''' <summary>
    ''' The module of the start page: its value (gstrModuleSelectionne, the Tag of its group in the
    ''' navigation bar).
    ''' </summary>
    Public Module ModulePageDemarrage

        Public Function ValeurModule() As String
            Return "9"
        End Function

    End Module

End Namespace

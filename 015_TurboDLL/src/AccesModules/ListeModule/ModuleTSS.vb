Namespace AccesModules.ListeModule

    ''' <summary>
    ''' The module of the smartphone link (TSS): its value (gstrModuleSelectionne, the Tag of its
    ''' group in the navigation bar) and its base.
    ''' </summary>
    Public Module ModuleTSS

        Public Function ValeurModule() As String
            Return "14"
        End Function

        Public Function BDD() As BaseDeDonnees.ListeBDD
            Return BaseDeDonnees.ListeBDD.TSS
        End Function

    End Module

End Namespace

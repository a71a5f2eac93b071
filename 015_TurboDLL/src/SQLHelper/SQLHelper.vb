''' <summary>
''' TurboDLL.SQLHelper: the bases that a profile keeps on SQL Server (Config.XML:
''' SQL_SERVER_CONNECTION_STRING, and SQL_SERVER_LISTE_BDD naming the bases, e.g.
''' "SE_TSS,SE_RELW"); the other bases stay Access files of the data folder.
''' </summary>
Partial Public Module SQLHelper

    ''' <summary>
    ''' Takes the SQL Server settings of the profile (by default the profile logged in):
    ''' BaseDeDonnees.gstrConnectionString and glstBddSql; none when it has no connection string.
    ''' </summary>
    Public Sub GetParametresSQLServer(Optional ByVal objProfil As GestionFichierXML.PROFILS = Nothing)
        If objProfil Is Nothing Then
            Dim intIndex As Integer = If(ConfigXMLSe.PROFILSCollection Is Nothing, -1, ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours))
            If intIndex >= 0 Then objProfil = ConfigXMLSe.PROFILSCollection(intIndex)
        End If
        If objProfil Is Nothing OrElse IsEmpty(objProfil.SQL_SERVER_CONNECTION_STRING) Then
            BaseDeDonnees.gstrConnectionString = ""
            BaseDeDonnees.glstBddSql = Nothing
            Return
        End If
        BaseDeDonnees.gstrConnectionString = objProfil.SQL_SERVER_CONNECTION_STRING
        BaseDeDonnees.glstBddSql = TransformeCStr(objProfil.SQL_SERVER_LISTE_BDD).Split({","c, ";"c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(s) s.Trim()).ToList()
    End Sub

    ''' <summary>True when the base is kept on SQL Server.</summary>
    Public Function IsBaseSQL(ByVal bdd As BaseDeDonnees.ListeBDD) As Boolean
        Return BaseDeDonnees.glstBddSql IsNot Nothing AndAlso BaseDeDonnees.glstBddSql.Contains(BaseDeDonnees.SQLGetDbNameFromModule(bdd))
    End Function

End Module

Imports System.Xml.Serialization

Partial Public Module Statistic

    ''' <summary>The statistics of a run: when, the programs' version, and one entry a data folder.</summary>
    <XmlRoot("Statistiques")>
    Public Class StatisticClient

        Public Property Date_Statistique As Date = Now
        Public Property Version As String = GetType(StatisticClient).Assembly.GetName().Version.ToString()
        Public Property Dossiers As New List(Of StatistiqueDossier)

        ''' <summary>Adds the figures of the data folder in use (BaseDeDonnees.gstrCheminDonnees).</summary>
        Public Sub Load()
            Dim st As New StatistiqueDossier With {
                .Id_Suite = TSS.RecupererID(),
                .Nb_Societes = Compter("SOCIETE", AccesModules.ListeModule.ModuleSociete.BDD),
                .Nb_Comptes = Compter("DOMICILIATION_SOCIETE", AccesModules.ListeModule.ModuleSociete.BDD),
                .Nb_Releves = Compter("RELEVE", AccesModules.ListeModule.ModuleReleve.BDD),
                .Nb_Ecritures = Compter("ECRITURE", AccesModules.ListeModule.ModuleReleve.BDD),
                .Nb_Operations = Compter("OPERATION", AccesModules.ListeModule.ModuleTransmission.BDD),
                .Nb_Smartphones = Compter("SMARTPHONES", AccesModules.ListeModule.ModuleTSS.BDD)}
            Dossiers.Add(st)
            AddEntreeRapport("Statistiques du jeu de bases relevées")
        End Sub

        ''' <summary>The rows of a table; -1 when it can't be read.</summary>
        Private Shared Function Compter(ByVal strTable As String, ByVal bdd As BaseDeDonnees.ListeBDD) As Integer
            Dim dr As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT COUNT(*) FROM " & strTable, bdd)
            Return If(dr Is Nothing OrElse IsDBNull(dr(0)), -1, Convert.ToInt32(dr(0)))
        End Function

    End Class

End Module

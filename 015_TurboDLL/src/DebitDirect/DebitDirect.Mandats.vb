Partial Public Module DebitDirect

    ''' <summary>
    ''' The number of mandates the suite may hold, over its CORE and B2B bases (0 or less: no
    ''' limit, the value until the product sets one). The mandate screens refuse a new mandate
    ''' once getNbMandatsEnBase reaches it (message 89701), besides the limit of the home data
    ''' (Acceuil.GetLimiteMandat).
    ''' </summary>
    Public gintNbMandatsMax As Integer = 0

    ''' <summary>The number of mandates held, in the SEPA direct debit base and the B2B one.</summary>
    Public Function getNbMandatsEnBase() As Integer
        Return CompterMandats(AccesModules.ListeModule.ModuleSEPADebitDirect.BDD) + CompterMandats(AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)
    End Function

    Private Function CompterMandats(ByVal bdd As BaseDeDonnees.ListeBDD) As Integer
        Dim dr As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT COUNT(ID_MANDAT) FROM MANDAT", bdd, Nothing, False, -1, Nothing, Nothing)
        If dr Is Nothing Then Return 0
        Return TransformeCInt(dr(0), 0)
    End Function

End Module

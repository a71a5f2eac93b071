''' <summary>
''' TurboDLL.BaseDeDonnees: the databases of the suite. The Access files of the data folder
''' (gstrCheminDonnees) and the reference files of the programs' folder are opened through the
''' Access provider, one shared connection each; the bases that Bpeuro.ini puts on SQL Server
''' (glstBddSql, gstrConnectionString) go through SqlClient. The module is split by concern into
''' Partial files (BaseDeDonnees.*.vb).
''' </summary>
Partial Public Module BaseDeDonnees

    ''' <summary>The data folder of the profile (CHEMINDONNEES): the SE_*.accdb files.</summary>
    Public gstrCheminDonnees As String = ""

    ''' <summary>The names of the bases kept on SQL Server (Nothing when none).</summary>
    Public glstBddSql As List(Of String) = Nothing

    ''' <summary>The SQL Server connection string of those bases.</summary>
    Public gstrConnectionString As String = ""

    ''' <summary>Bpeuro.ini [GENERAL] CheckConnectionState: a shared connection found broken is
    ''' opened again before use.</summary>
    Public gblnCheckConnectionState As Boolean = False

    ''' <summary>The number of requests that AddRequeteTransaction keeps in one transaction before
    ''' committing it and starting the next.</summary>
    Public LIMIT_NB_TRANSACTION As Long = 10000

    ''' <summary>The bases of the data folder, the ones a data folder must hold.</summary>
    Friend ReadOnly BasesDuDossierDeDonnees As ListeBDD() = {
        ListeBDD.SE_SOCW, ListeBDD.SE_PTFW, ListeBDD.SE_VIRW, ListeBDD.SE_VIRINTW, ListeBDD.SE_PREW, ListeBDD.SE_RELW,
        ListeBDD.SE_ETEW, ListeBDD.RELEVELCR, ListeBDD.SE_SEPA_CT, ListeBDD.SE_SEPA_DD, ListeBDD.SE_SEPA_DD_B2B,
        ListeBDD.SE_SMR, ListeBDD.PJ_SMR, ListeBDD.LOG, ListeBDD.PAYSDEVISE, ListeBDD.COFACERATING, ListeBDD.CONNEXION,
        ListeBDD.TSS, ListeBDD.MANDATS}

    ''' <summary>
    ''' The file of a base. The bases of the modules that share a file (the international
    ''' transfers, the treasury, the signing book) give that file. intIndice numbers the files of a
    ''' base split in several (SE_PJ_SMR.accdb, then SE_PJ_SMR_02.accdb...): -1 or 1 is the first.
    ''' </summary>
    Public Function NomFichierBase(ByVal bdd As ListeBDD, Optional ByVal intIndice As Integer = -1) As String
        Dim strNom As String
        Select Case BaseDe(bdd)
            Case ListeBDD.SE_PTFW : strNom = "SE_PtfW"
            Case ListeBDD.SE_VIRW : strNom = "SE_VIRW"
            Case ListeBDD.SE_PREW : strNom = "SE_PREW"
            Case ListeBDD.SE_VIRINTW, ListeBDD.SE_VIREUR, ListeBDD.SE_MT101 : strNom = "SE_VIRINTW"
            Case ListeBDD.SE_RELW, ListeBDD.SE_TRESORERIE : strNom = "SE_RELW"
            Case ListeBDD.SE_ETEW, ListeBDD.SE_PARAPHEUR : strNom = "SE_ETEW"
            Case ListeBDD.SE_SOCW : strNom = "SE_SOCW"
            Case ListeBDD.SE_SEPA_CT : strNom = "SE_SEPA_CT"
            Case ListeBDD.SE_SEPA_DD : strNom = "SE_SEPA_DD"
            Case ListeBDD.SE_SEPA_DD_B2B : strNom = "SE_SEPA_DD_B2B"
            Case ListeBDD.SE_SMR : strNom = "SE_SMR"
            Case ListeBDD.TSS : strNom = "SE_TSS"
            Case ListeBDD.BPEURO : strNom = "SE_BPEURO"
            Case ListeBDD.PAYSDEVISE : strNom = "SE_PaysDevise"
            Case ListeBDD.LOG : strNom = "SE_LOGW"
            Case ListeBDD.RELEVELCR : strNom = "SE_RELLCRW"
            Case ListeBDD.BPBQUEAG : strNom = "SE_BQUEAG"
            Case ListeBDD.BPBQUEINT : strNom = "SE_BQUEINT"
            Case ListeBDD.BPBICSEPA : strNom = "SE_BICSEPA"
            Case ListeBDD.SWIFT_BICPlusIBAN : strNom = "SE_SWIFT_BICPlusIBAN"
            Case ListeBDD.COFACERATING : strNom = "SE_cofacerating"
            Case ListeBDD.CONNEXION : strNom = "SE_CONNEXION"
            Case ListeBDD.CUSTOM : strNom = "SE_CUSTOM"
            Case ListeBDD.PJ_SMR
                strNom = "SE_PJ_SMR"
                If intIndice > 1 Then strNom &= "_" & intIndice.ToString("00")
            Case ListeBDD.MANDATS : strNom = "SE_MANDATS"
            Case ListeBDD.BPCPVille : strNom = "SE_CPVille"
            Case Else
                Throw New ArgumentException("Base de données inconnue : " & CInt(bdd))
        End Select
        Return strNom & ".accdb"
    End Function

    ''' <summary>
    ''' The reference bases (banks, BIC, postcodes, the parameters of the suite, the typed-ahead
    ''' texts) ship with the programs: they are in the programs' folder, not in the data folder.
    ''' </summary>
    Friend Function EstBaseDeReference(ByVal bdd As ListeBDD) As Boolean
        Select Case BaseDe(bdd)
            Case ListeBDD.BPEURO, ListeBDD.BPBQUEAG, ListeBDD.BPBQUEINT, ListeBDD.BPBICSEPA, ListeBDD.SWIFT_BICPlusIBAN, ListeBDD.BPCPVille, ListeBDD.CUSTOM
                Return True
        End Select
        Return False
    End Function

    ''' <summary>The base of a value: a table in memory (ListeBDDMemoire) gives its base.</summary>
    Friend Function BaseDe(ByVal bdd As ListeBDD) As ListeBDD
        If CInt(bdd) >= 100 Then Return CType(CInt(bdd) \ 100, ListeBDD)
        Return bdd
    End Function

    ''' <summary>The full path of the file of a base.</summary>
    Public Function CheminBase(ByVal bdd As ListeBDD, Optional ByVal intIndice As Integer = -1) As String
        Dim strDossier As String = If(EstBaseDeReference(bdd), RepertoireProgramme(), gstrCheminDonnees)
        Return Path.Combine(If(strDossier, ""), NomFichierBase(bdd, intIndice))
    End Function

    ''' <summary>
    ''' The name of a base as the SQL Server lists give it (glstBddSql): its file name without the
    ''' extension.
    ''' </summary>
    Public Function SQLGetDbNameFromModule(ByVal bdd As ListeBDD) As String
        Return Path.GetFileNameWithoutExtension(NomFichierBase(bdd))
    End Function

    Private Function EstBaseSql(ByVal bdd As ListeBDD) As Boolean
        Return glstBddSql IsNot Nothing AndAlso glstBddSql.Contains(SQLGetDbNameFromModule(bdd))
    End Function

    ''' <summary>
    ''' Formats an amount for a request: the decimal separator becomes a point, spaces go.
    ''' </summary>
    Public Function FormaterMontantSQL(ByVal strMontant As String) As String
        ' Joined from 013's Import.vb.
        Try
            strMontant = Decimal.Parse(strMontant).ToString
        Catch ex As Exception

        End Try

        Return strMontant.Replace(",", ".").Replace(" ", "")
    End Function

End Module

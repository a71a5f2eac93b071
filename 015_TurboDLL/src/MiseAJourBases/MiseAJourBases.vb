Imports System.Text.RegularExpressions

''' <summary>
''' TurboDLL.MiseAJourBases: brings the bases of the data folder to the version of the programs.
''' A base records its version in its VERSION table (NUM_VERSION); one newer than the programs
''' know (VersionConnue) means the programs must be updated first (a TurboUpdate). Otherwise what
''' the schemas of the programs (Donnees\Schemas\SE_*.sql) hold and the base lacks is added: the
''' missing tables, and the columns that the schemas add to existing tables (ALTER TABLE ... ADD
''' COLUMN).
''' </summary>
Public Module MiseAJourBases

    ''' <summary>
    ''' The version of a base that these programs know: SE_SOCW's is 6, as the suite checks it
    ''' before using a data folder; Nothing for the bases whose version they don't check.
    ''' </summary>
    Public Function VersionConnue(ByVal bdd As BaseDeDonnees.ListeBDD) As Integer?
        If BaseDeDonnees.NomFichierBase(bdd) = BaseDeDonnees.NomFichierBase(AccesModules.ListeModule.ModuleSociete.BDD) Then Return 6
        Return Nothing
    End Function

    ''' <summary>
    ''' Checks and completes each base of the data folder kept as an Access file. False, with
    ''' blnUpdateTurboNecessaire set and the bases named in strResultatTestMiseAJourBases, when
    ''' one is newer than the programs; False also when a base can't be completed.
    ''' </summary>
    Public Function MiseAJourBasesDeDonnees(Optional ByRef blnUpdateTurboNecessaire As Boolean = False, Optional ByRef strResultatTestMiseAJourBases As String = "") As Boolean
        blnUpdateTurboNecessaire = False
        strResultatTestMiseAJourBases = ""
        Dim blnOK As Boolean = True
        For Each bdd As BaseDeDonnees.ListeBDD In BaseDeDonnees.BasesDuDossierDeDonnees
            If SQLHelper.IsBaseSQL(bdd) OrElse Not File.Exists(BaseDeDonnees.CheminBase(bdd)) Then Continue For
            Dim intVersion As Integer = RecupererNumVersion(bdd)
            Dim intConnue As Integer? = VersionConnue(bdd)
            If intConnue.HasValue AndAlso intVersion > intConnue.Value Then
                blnUpdateTurboNecessaire = True
                strResultatTestMiseAJourBases &= If(strResultatTestMiseAJourBases = "", "", ", ") & BaseDeDonnees.NomFichierBase(bdd) & " en version " & intVersion & " (version connue : " & intConnue.Value & ")"
                Continue For
            End If
            If Not CompleterBase(bdd) Then blnOK = False
        Next
        Return blnOK AndAlso Not blnUpdateTurboNecessaire
    End Function

    ''' <summary>Adds to the base the tables and columns of its schema that it lacks.</summary>
    Private Function CompleterBase(ByVal bdd As BaseDeDonnees.ListeBDD) As Boolean
        Dim strSchema As String = Path.Combine(RepertoireProgramme(), "Donnees", "Schemas", Path.GetFileNameWithoutExtension(BaseDeDonnees.NomFichierBase(bdd)) & ".sql")
        If Not File.Exists(strSchema) Then Return True
        Dim strScript As String = String.Join(vbLf, File.ReadAllLines(strSchema).Where(Function(l) Not l.TrimStart().StartsWith("--")))
        Dim blnOK As Boolean = True
        For Each strInstruction As String In strScript.Split(";"c)
            Dim strRequete As String = strInstruction.Trim()
            If strRequete = "" Then Continue For
            Dim m As Match = Regex.Match(strRequete, "^CREATE\s+TABLE\s+\[?(\w+)\]?", RegexOptions.IgnoreCase)
            If m.Success Then
                If Not RechercherTable(m.Groups(1).Value, bdd) Then blnOK = blnOK And BaseDeDonnees.ExecuterRequete(strRequete, bdd, False) >= 0
                Continue For
            End If
            m = Regex.Match(strRequete, "^ALTER\s+TABLE\s+\[?(\w+)\]?\s+ADD\s+(?:COLUMN\s+)?\[?(\w+)\]?", RegexOptions.IgnoreCase)
            If m.Success AndAlso RechercherTable(m.Groups(1).Value, bdd) AndAlso Not RechercherColonne(m.Groups(1).Value, m.Groups(2).Value, bdd) Then
                blnOK = blnOK And BaseDeDonnees.ExecuterRequete(strRequete, bdd, False) >= 0
            End If
        Next
        Return blnOK
    End Function

    ''' <summary>True when the base (of the data folder strCheminDonnees, or on objConnexion) has the table.</summary>
    Public Function RechercherTable(ByVal strTable As String, ByVal bdd As BaseDeDonnees.ListeBDD, Optional ByVal strCheminDonnees As String = Nothing, Optional ByVal objConnexion As Object = Nothing) As Boolean
        Dim dt As DataTable = Schema(bdd, OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, strTable, "TABLE"}, strCheminDonnees, objConnexion)
        Return dt IsNot Nothing AndAlso dt.Rows.Count > 0
    End Function

    ''' <summary>True when the table of the base has the column.</summary>
    Public Function RechercherColonne(ByVal strTable As String, ByVal strColonne As String, ByVal bdd As BaseDeDonnees.ListeBDD) As Boolean
        Dim dt As DataTable = Schema(bdd, OleDbSchemaGuid.Columns, New Object() {Nothing, Nothing, strTable, strColonne})
        Return dt IsNot Nothing AndAlso dt.Rows.Count > 0
    End Function

    ''' <summary>
    ''' The connection to the base: objConnexion, else one of its own to the base of the data
    ''' folder strCheminDonnees (blnAFermer), else the shared one of the data folder in use.
    ''' </summary>
    Private Function ConnexionBase(ByVal bdd As BaseDeDonnees.ListeBDD, ByVal strCheminDonnees As String, ByVal objConnexion As Object, ByRef blnAFermer As Boolean) As OleDbConnection
        blnAFermer = False
        If TypeOf objConnexion Is OleDbConnection Then Return CType(objConnexion, OleDbConnection)
        If Not IsEmpty(strCheminDonnees) Then
            Dim strFichier As String = Path.Combine(strCheminDonnees, BaseDeDonnees.NomFichierBase(bdd))
            If Not File.Exists(strFichier) Then Return Nothing
            Dim cnx As New OleDbConnection(BaseDeDonnees.ChaineConnexionAccess(strFichier))
            cnx.Open()
            blnAFermer = True
            Return cnx
        End If
        Return TryCast(BaseDeDonnees.RecupererObjConnBases(bdd), OleDbConnection)
    End Function

    Private Function Schema(ByVal bdd As BaseDeDonnees.ListeBDD, ByVal guid As Guid, ByVal restrictions As Object(), Optional ByVal strCheminDonnees As String = Nothing, Optional ByVal objConnexion As Object = Nothing) As DataTable
        Dim blnAFermer As Boolean = False
        Dim cnx As OleDbConnection = Nothing
        Try
            cnx = ConnexionBase(bdd, strCheminDonnees, objConnexion, blnAFermer)
            If cnx Is Nothing Then Return Nothing
            SyncLock cnx
                Return cnx.GetOleDbSchemaTable(guid, restrictions)
            End SyncLock
        Catch ex As Exception
            AddErreurSev2ToLog("MiseAJourBases > " & BaseDeDonnees.NomFichierBase(bdd) & " : " & ex.Message)
            Return Nothing
        Finally
            If blnAFermer Then cnx.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' The version of the base (VERSION.NUM_VERSION), of the data folder in use or of
    ''' strCheminDonnees, or on objConnexion: -1 when it has no VERSION table or no row in it, -2
    ''' when it can't be read.
    ''' </summary>
    Public Function RecupererNumVersion(ByVal bdd As BaseDeDonnees.ListeBDD, Optional ByVal strCheminDonnees As String = Nothing, Optional ByVal objConnexion As Object = Nothing) As Integer
        If Not RechercherTable("VERSION", bdd, strCheminDonnees, objConnexion) Then Return -1
        Dim blnAFermer As Boolean = False
        Dim cnx As OleDbConnection = Nothing
        Try
            cnx = ConnexionBase(bdd, strCheminDonnees, objConnexion, blnAFermer)
            Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT NUM_VERSION FROM VERSION", bdd, False, cnx)
            If dt Is Nothing Then Return -2
            If dt.Rows.Count = 0 Then Return -1
            Return TransformeCInt(dt.Rows(0)("NUM_VERSION"), -1)
        Catch ex As Exception
            AddErreurSev2ToLog("RecupererNumVersion > " & ex.Message)
            Return -2
        Finally
            If blnAFermer AndAlso cnx IsNot Nothing Then cnx.Dispose()
        End Try
    End Function

End Module

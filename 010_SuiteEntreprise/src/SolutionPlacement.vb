' Maps rows of PORTEFEUILLE_SOLUTION to investment objects and writes them back. Rows can be
' loaded per group, with an optional price cap and order clause, or singly by numeric ID_SICAV.
' Save inserts or updates depending on whether a row with the current id exists. UpdateValues and
' SaveUpdate refresh the in-memory figures and append a snapshot to HISTORIQUE_PORTEFEUILLE, after
' first pruning that history to one row per day. Every id that goes into SQL text passes through
' IdentifiantSQL first, and non-numeric ids stop the operation early.
Imports TurboDLL

Public Class SolutionPlacement

    ''' <summary>
    ''' decPrix of -1 means no price filter. Otherwise group 3 with price 100 yields "WHERE PRIX
    ''' &lt;= &lt;formatted 100&gt; AND ID_GROUPE = 3". strOrder is appended verbatim after the
    ''' WHERE clause, so it must be a full clause such as ORDER BY. Rows lacking the required
    ''' columns build objects flagged as not table-built, and those are dropped from the list.
    ''' </summary>
    Public Shared Function RecupererToutesSolutionsPlacementRenseignees(intIdGroupe As Integer, Optional decPrix As Decimal = -1, _
                                      Optional ByVal strOrder As String = "") As List(Of SolutionPlacement)

        Dim strSQL As String = "SELECT * FROM PORTEFEUILLE_SOLUTION WHERE "
        If decPrix <> -1 Then
            strSQL &= "PRIX <= " & BaseDeDonnees.FormaterMontantSQL(CStr(decPrix)) & " AND "
        End If
        strSQL &= "ID_GROUPE = " & intIdGroupe

        If strOrder.Trim <> "" Then
            strSQL &= " " & strOrder

        End If
        Dim dt As System.Data.DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)

        Dim liste As New List(Of SolutionPlacement)
        If dt IsNot Nothing Then
            For Each drPlacement As Data.DataRow In dt.Rows
                Dim solution As New SolutionPlacement(drPlacement)
                If solution.AEteConstruitDepuisUneTable Then
                    liste.Add(solution)
                End If
            Next
        End If

        Return liste
    End Function



    ''' <summary>
    ''' Returns Nothing when the id is not numeric or no row matches. A matching row that lacks the
    ''' required columns still returns an object, filled with defaults.
    ''' </summary>
    Public Shared Function GetThisSolution(ByVal strId As String) As SolutionPlacement

        Dim strIdSQL As String = IdentifiantSQL(strId)
        If strIdSQL Is Nothing Then
            Return Nothing
        End If
        Dim drPlacement As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM PORTEFEUILLE_SOLUTION WHERE ID_SICAV = " & strIdSQL, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, Nothing, True, -1, Nothing, Nothing)
        If drPlacement Is Nothing Then
            Return Nothing
        Else
            Return New SolutionPlacement(drPlacement)
        End If
    End Function

    ''' <summary>
    ''' Normalises an id through Long.TryParse. For example, " 42 " gives "42", while "abc" or an
    ''' empty string gives Nothing, which every caller treats as a reason to stop.
    ''' </summary>
    Private Shared Function IdentifiantSQL(ByVal strValeur As String) As String
        Dim lngValeur As Long
        If Long.TryParse(strValeur, lngValeur) Then
            Return CStr(lngValeur)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' A row counts as usable when its table has all the columns that IsValid(columns) checks.
    ''' </summary>
    Public Shared Function IsValid(dr As DataRow) As Boolean
        If dr Is Nothing Then
            Return False
        Else
            If dr.Table Is Nothing Then
                Return False
            Else
                Return IsValid(dr.Table.Columns)
            End If

        End If
    End Function

    ''' <summary>
    ''' Only column presence is checked here, not the types or values of the columns.
    ''' </summary>
    Public Shared Function IsValid(columns As DataColumnCollection) As Boolean
        Dim listeColumnsExistantes() As String = {"ID_SICAV", "NOM_SICAV", "PRIX", "CODE_VALEUR", "TAUX", "FRAIS", "NOTE_R", "NB_DISPO"}
        For Each strNom As String In listeColumnsExistantes
            If Not columns.Contains(strNom) Then
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' dateRentabilite at MaxValue marks a profitability date that has not yet been set. Unlike the
    ''' invalid-row branch of the other constructor, the note starts at 0 here.
    ''' </summary>
    Public Sub New()
        strId = ""
        strName = ""
        decPrix = 0
        strCodeValeur = ""
        decTaux = 0
        decFrais = 0
        decNote = 0
        blnRentable = False
        dateRentabilite = Date.MaxValue

        dateAchat = Now
        intNbDispo = 0
        blnConstruitDepuisTable = False
        drSource = Nothing
        intIdGroupe = -1
    End Sub

    ''' <summary>
    ''' Amount columns go through TransformeCDec with 0 as the fallback. NB_DISPO and ID_GROUPE go
    ''' through CInt, so a non-numeric text in either raises an exception instead of defaulting.
    ''' </summary>
    Public Sub New(drSicav As DataRow)

        drSource = Nothing
        If IsValid(drSicav) Then
            strId = drSicav("ID_SICAV").ToString
            strName = drSicav("NOM_SICAV").ToString
            decPrix = TurboDLL.General.TransformeCDec(drSicav("PRIX").ToString, 0)
            strCodeValeur = drSicav("CODE_VALEUR").ToString
            decTaux = TurboDLL.General.TransformeCDec(drSicav("TAUX").ToString, 0)
            decFrais = TurboDLL.General.TransformeCDec(drSicav("FRAIS").ToString, 0)
            decNote = TurboDLL.General.TransformeCDec(drSicav("NOTE_R").ToString, 0)
            intNbDispo = CInt(drSicav("NB_DISPO").ToString)
            intIdGroupe = CInt(drSicav("ID_GROUPE").ToString)

            blnRentable = False
            dateRentabilite = Date.MaxValue

            dateAchat = Now
            blnConstruitDepuisTable = True
            drSource = drSicav

        Else
            strId = ""
            strName = ""
            decPrix = 0
            strCodeValeur = ""
            decTaux = 0
            decFrais = 0
            decNote = 0
            blnRentable = False
            dateRentabilite = Date.MaxValue
            dateAchat = Now
            intNbDispo = 0
            ' This replaces the 0 set above, so an object built from an unusable row carries a
            ' note of 5.
            decNote = 5
            blnConstruitDepuisTable = False
            drSource = Nothing
            intIdGroupe = -1

        End If


    End Sub

    Private strId As String
    Private strName As String
    Private decPrix As Decimal
    Private strCodeValeur As String
    Private decTaux As Decimal
    Private decFrais As Decimal
    Private decNote As Decimal
    Private blnRentable As Boolean
    Private dateRentabilite As DateTime
    Private dateAchat As DateTime
    Private intNbDispo As Integer
    Private blnConstruitDepuisTable As Boolean
    ''' <summary>
    ''' Holds the row this object was read from; it stays Nothing unless construction came from a
    ''' valid row.
    ''' </summary>
    Private drSource As DataRow = Nothing

    ''' <summary>
    ''' The code inserts when the id is not numeric or no NOM_SICAV is found for it, and updates
    ''' otherwise. The insert leaves ID_SICAV to the database, then adopts the highest ID_SICAV in
    ''' the table as this object's id. Single quotes in text fields are doubled before formatting.
    ''' </summary>
    Public Function Save() As Boolean

        Dim strRequeteSQL As String

        Dim strIdSQL As String = IdentifiantSQL(strId)
        If strIdSQL Is Nothing OrElse BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, "PORTEFEUILLE_SOLUTION", "NOM_SICAV", "ID_SICAV = " & strIdSQL, "", Nothing) Is Nothing Then

            strRequeteSQL = "INSERT INTO PORTEFEUILLE_SOLUTION (NOM_SICAV, PRIX, CODE_VALEUR, TAUX, FRAIS, NOTE_R, NB_DISPO,ID_GROUPE) VALUES ('{0}',{1},'{2}',{3},{4},{5},{6},{7})"
            strRequeteSQL = String.Format(strRequeteSQL, Replace(Me.strName, "'", "''"), BaseDeDonnees.FormaterMontantSQL(CStr(decPrix)), Replace(Me.strCodeValeur, "'", "''"), BaseDeDonnees.FormaterMontantSQL(CStr(Me.decTaux)), BaseDeDonnees.FormaterMontantSQL(CStr(Me.decFrais)), BaseDeDonnees.FormaterMontantSQL(CStr(Me.decNote)), Me.intNbDispo, Me.IdGroupe)

            If BaseDeDonnees.ExecuterRequete(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing) > 0 Then
                strId = CStr(GetLastId())
                Return True
            Else
                Return False
            End If

        Else
            'Update
            strRequeteSQL = "UPDATE PORTEFEUILLE_SOLUTION SET NOM_SICAV = '{0}', PRIX = {1}, CODE_VALEUR = '{2}', TAUX = {3}, FRAIS = {5}, NOTE_R = {6}, NB_DISPO ={7} WHERE ID_SICAV = {4}"
            ' Placeholders are numbered by argument position, so {4} is the id even though it
            ' comes last in the SQL. ID_GROUPE is not among the updated columns.
            strRequeteSQL = String.Format(strRequeteSQL, Replace(Me.strName, "'", "''"), BaseDeDonnees.FormaterMontantSQL(CStr(decPrix)), Replace(Me.strCodeValeur, "'", "''"), BaseDeDonnees.FormaterMontantSQL(CStr(Me.decTaux)), strIdSQL, BaseDeDonnees.FormaterMontantSQL(CStr(Me.decFrais)), BaseDeDonnees.FormaterMontantSQL(CStr(Me.decNote)), Me.intNbDispo)
            ' The update branch counts a return of -1 from ExecuterRequete as success, while the
            ' insert branch needs a positive count.
            If BaseDeDonnees.ExecuterRequete(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing) = -1 Then
                Return True
            Else
                Return False
            End If
        End If

    End Function

    ''' <summary>
    ''' Deletes by the given id, not by this object's id, and reports True only when at least one
    ''' row was removed.
    ''' </summary>
    Public Function Remove(ByVal strID_SICAV As String) As Boolean
        Dim StrSQL As String
        Dim strIdSQL As String = IdentifiantSQL(strID_SICAV)
        If strIdSQL Is Nothing Then
            Return False
        End If
        StrSQL = "DELETE FROM PORTEFEUILLE_SOLUTION WHERE ID_SICAV = " & strIdSQL & ";"
        If BaseDeDonnees.ExecuterRequete(StrSQL, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing) > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Each call builds a new table using the structure set up by PlacementExcedent. The returned
    ''' row is attached to that table and also carries the profitability fields and group, which
    ''' Save does not store.
    ''' </summary>
    Public Function ToDataRow() As DataRow

        Dim dtPlacement As New DataTable
        PlacementExcedent.InitialisationStructureTableSolutionPlacement(dtPlacement)
        Dim drPlacement As DataRow = dtPlacement.NewRow
        drPlacement("ID_SICAV") = Id
        drPlacement("NOM_SICAV") = Name
        drPlacement("PRIX") = Prix
        drPlacement("CODE_VALEUR") = CodeValeur
        drPlacement("TAUX") = Taux
        drPlacement("FRAIS") = Frais
        drPlacement("NOTE_R") = Note
        drPlacement("NB_DISPO") = NbDispo

        drPlacement("DATE_RENTABILITE") = DateDeRentabilite
        drPlacement("RENTABLE") = blnRentable
        drPlacement("ID_GROUPE") = intIdGroupe
        dtPlacement.Rows.Add(drPlacement)
        Return drPlacement
    End Function

    ''' <summary>
    ''' IdGroupe, NbTotal, the source row and the table-built flag are not copied, so the clone has
    ''' group -1 and reports that it was not built from a table.
    ''' </summary>
    Public Function Clone() As SolutionPlacement
        Dim placement As New SolutionPlacement()
        placement.Id = Id
        placement.Name = Name
        placement.Prix = Prix
        placement.CodeValeur = CodeValeur
        placement.Taux = Taux
        placement.Frais = Frais
        placement.Note = Note
        placement.NbDispo = NbDispo
        placement.DateDeRentabilite = DateDeRentabilite
        placement.IsRentable = IsRentable
        placement.DateDAchat = DateDAchat
        Return placement
    End Function

    ''' <summary>
    ''' Columns are read without an IsValid check, and NB_DISPO falls back to 0 here instead of
    ''' throwing. The follow-up call only appends history; it does not rewrite
    ''' PORTEFEUILLE_SOLUTION.
    ''' </summary>
    Public Sub UpdateValues(dr As DataRow)
        strName = dr("NOM_SICAV").ToString
        decPrix = TurboDLL.General.TransformeCDec(dr("PRIX").ToString, 0)
        strCodeValeur = dr("CODE_VALEUR").ToString
        decTaux = TurboDLL.General.TransformeCDec(dr("TAUX").ToString, 0)
        decFrais = TurboDLL.General.TransformeCDec(dr("FRAIS").ToString, 0)
        decNote = TurboDLL.General.TransformeCDec(dr("NOTE_R").ToString, 0)
        intNbDispo = TurboDLL.General.TransformeCInt(dr("NB_DISPO").ToString, 0)
        SaveUpdate()
    End Sub

    ''' <summary>
    ''' Pruning runs before the insert, so the new snapshot survives this call. Any older snapshot
    ''' from the same day is removed on the next call.
    ''' </summary>
    Public Sub SaveUpdate()

        Dim strIdSQL As String = IdentifiantSQL(strId)
        If strIdSQL Is Nothing Then
            Exit Sub
        End If
        CleanHistoriquePortefeuille(Id)
        Dim strRequeteSQL As String
        strRequeteSQL = "INSERT INTO HISTORIQUE_PORTEFEUILLE (DATE_UPD,ID_SICAV,TAUX,FRAIS,NOTE_R,PRIX) VALUES (" & _
                             TurboDLL.General.FormaterDate(Now, False) & "," & _
                             strIdSQL & "," & _
                             BaseDeDonnees.FormaterMontantSQL(CStr(Me.decTaux)) & "," & _
                             BaseDeDonnees.FormaterMontantSQL(CStr(Me.decFrais)) & "," & _
                             BaseDeDonnees.FormaterMontantSQL(CStr(Me.Note)) & "," & _
                             BaseDeDonnees.FormaterMontantSQL(CStr(Me.decPrix)) & _
                             ")"


        BaseDeDonnees.ExecuterRequete(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)
    End Sub

    ''' <summary>
    ''' History is read newest ID first, and the first row seen for each calendar day is kept. For
    ''' example, IDs 10 and 9 on one day and 8 on another keep 10 and 8 and delete 9. Days are
    ''' compared via ToShortDateString, so grouping follows the current culture's date format. All
    ''' deletions run in one transaction.
    ''' </summary>
    Public Sub CleanHistoriquePortefeuille(strId As String)

        Dim strIdSQL As String = IdentifiantSQL(strId)
        If strIdSQL Is Nothing Then
            Exit Sub
        End If
        Dim dt As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT ID,DATE_UPD FROM HISTORIQUE_PORTEFEUILLE WHERE ID_SICAV = " & strIdSQL & " ORDER BY ID DESC", TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)
        Dim listeEnregistrementASuppr As New List(Of Integer) 'List des ID a supprimer
        Dim listeDate1 As New List(Of String)
        For Each dr As DataRow In dt.Rows

            If listeDate1.Contains(TurboDLL.General.TransformeCDateTime(dr("DATE_UPD")).ToShortDateString) Then
                listeEnregistrementASuppr.Add(CInt(dr("ID")))
            Else
                listeDate1.Add(TurboDLL.General.TransformeCDateTime(dr("DATE_UPD")).ToShortDateString)
            End If
        Next

        'Requete de suppression
        Dim liste As New List(Of String)
        For Each intId As Integer In listeEnregistrementASuppr
            liste.Add("DELETE FROM HISTORIQUE_PORTEFEUILLE WHERE ID = " & intId)
        Next
        TurboDLL.BaseDeDonnees.ExecuterTransaction(liste, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, Nothing)
    End Sub

    ''' <summary>
    ''' Takes the highest ID_SICAV across the whole table, whatever the group, and returns 0 when
    ''' there is none or it does not parse.
    ''' </summary>
    Public Function GetLastId() As Integer
        Dim cdResult As Object = BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, "PORTEFEUILLE_SOLUTION", "ID_SICAV", "", "ID_SICAV DESC", Nothing)
        If cdResult Is Nothing Then
            Return 0
        Else
            Return TurboDLL.General.TransformeCInt(cdResult, 0)
        End If

    End Function

    Public Property Id() As String
        Get
            Return strId
        End Get
        Set(ByVal value As String)
            strId = value
        End Set
    End Property
    Public Property Name() As String
        Get
            Return strName
        End Get
        Set(ByVal value As String)
            strName = value
        End Set
    End Property
    Public Property Prix() As Decimal
        Get
            Return decPrix
        End Get
        Set(ByVal value As Decimal)
            decPrix = value
        End Set
    End Property
    Public Property Frais() As Decimal
        Get
            Return decFrais
        End Get
        Set(ByVal value As Decimal)
            decFrais = value
        End Set
    End Property
    Public Property Taux() As Decimal
        Get
            Return decTaux
        End Get
        Set(ByVal value As Decimal)
            decTaux = value
        End Set
    End Property
    Public Property CodeValeur() As String
        Get
            Return strCodeValeur
        End Get
        Set(ByVal value As String)
            strCodeValeur = value
        End Set
    End Property

    ''' <summary>
    ''' This is True only when construction came from a valid row;
    ''' RecupererToutesSolutionsPlacementRenseignees keeps only such objects.
    ''' </summary>
    Public ReadOnly Property AEteConstruitDepuisUneTable As Boolean
        Get
            Return blnConstruitDepuisTable
        End Get
    End Property

    ''' <summary>
    ''' UpdateValues and the property setters do not refresh this row, so it can drift from the
    ''' object's current values.
    ''' </summary>
    Public ReadOnly Property DataRowSource As DataRow
        Get
            Return drSource
        End Get
    End Property

    Public Property IsRentable As Boolean
        Get
            Return blnRentable
        End Get
        Set(ByVal value As Boolean)
            blnRentable = value

        End Set
    End Property

    ''' <summary>
    ''' Nothing in this class computes this date; it stays at MaxValue until a caller sets it.
    ''' </summary>
    Public Property DateDeRentabilite() As DateTime
        Get
            Return dateRentabilite
        End Get
        Set(ByVal value As DateTime)
            dateRentabilite = value
        End Set
    End Property
    Public Property DateDAchat() As DateTime
        Get
            Return dateAchat
        End Get
        Set(ByVal value As DateTime)
            dateAchat = value
        End Set
    End Property

    Public Property NbDispo() As Integer
        Get
            Return intNbDispo
        End Get
        Set(ByVal value As Integer)
            intNbDispo = value
        End Set
    End Property

    Public Property Note() As Decimal
        Get
            Return decNote
        End Get
        Set(ByVal value As Decimal)
            decNote = value
        End Set
    End Property

    Private intNbTotal As Integer
    Public Property NbTotal() As Integer
        Get
            Return intNbTotal
        End Get
        Set(ByVal value As Integer)
            intNbTotal = value
        End Set
    End Property

    Private intIdGroupe As Integer
    Public Property IdGroupe() As Integer
        Get
            Return intIdGroupe
        End Get
        Set(ByVal value As Integer)
            intIdGroupe = value
        End Set
    End Property

End Class

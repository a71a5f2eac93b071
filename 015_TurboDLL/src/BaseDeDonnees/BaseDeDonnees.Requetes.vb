Imports System.Data.SqlClient

Partial Public Module BaseDeDonnees

    ''' <summary>
    ''' The connection a request runs on: the one given, else the shared connection of the base
    ''' (which sees what the base's pending transaction wrote), else with Isolation a connection of
    ''' its own, closed afterwards (blnAFermer).
    ''' </summary>
    Private Function ConnexionRequete(ByVal bdd As ListeBDD, ByVal intIndice As Integer, ByVal objConnexion As Object, ByVal blnIsolation As Boolean, ByRef blnAFermer As Boolean) As DbConnection
        blnAFermer = False
        Dim cnx As DbConnection
        If objConnexion IsNot Nothing Then
            cnx = CType(objConnexion, DbConnection)
            If cnx.State <> ConnectionState.Open Then cnx.Open()
            Return cnx
        End If
        If blnIsolation Then
            cnx = NouvelleConnexion(bdd, intIndice)
            blnAFermer = cnx IsNot Nothing
        Else
            cnx = CType(RecupererObjConnBases(bdd, False, intIndice), DbConnection)
        End If
        If cnx Is Nothing Then Throw New InvalidOperationException("La base " & NomFichierBase(bdd, intIndice) & " ne peut pas être ouverte.")
        Return cnx
    End Function

    ''' <summary>
    ''' A command on the connection, in the transaction given or the one pending on the connection,
    ''' with the parameters given (SqlParameter or OleDbParameter lists; for Access they go by place).
    ''' </summary>
    Private Function CreerCommande(ByVal cnx As DbConnection, ByVal strRequete As String, ByVal objTransaction As Object, ByVal lstParametres As Object) As DbCommand
        Dim cmd As DbCommand = cnx.CreateCommand()
        cmd.CommandText = strRequete
        cmd.Transaction = If(objTransaction IsNot Nothing, CType(objTransaction, DbTransaction), TransactionEnCours(cnx))
        If lstParametres IsNot Nothing Then
            For Each p As DbParameter In CType(lstParametres, IEnumerable)
                If TypeOf cmd Is OleDbCommand Then
                    CType(cmd, OleDbCommand).Parameters.Add(New OleDbParameter(p.ParameterName, p.Value))
                Else
                    cmd.Parameters.Add(CType(CType(p, ICloneable).Clone(), DbParameter))
                End If
            Next
        End If
        Return cmd
    End Function

    Private Function Remplir(ByVal cmd As DbCommand) As DataTable
        Dim dt As New DataTable("SuiteEntreprise")
        Dim da As DbDataAdapter
        If TypeOf cmd Is OleDbCommand Then
            da = New OleDbDataAdapter(CType(cmd, OleDbCommand))
        Else
            da = New SqlDataAdapter(CType(cmd, SqlCommand))
        End If
        Using da
            da.Fill(dt)
        End Using
        Return dt
    End Function

    Private Sub Fermer(ByVal cnx As DbConnection, ByVal blnAFermer As Boolean)
        If blnAFermer AndAlso cnx IsNot Nothing Then cnx.Dispose()
    End Sub

    ''' <summary>
    ''' The rows of a request on a base, as a DataTable; Nothing when the request fails (the error
    ''' goes to the error log).
    ''' </summary>
    Public Function RecupererDonneesBase(ByVal strRequeteSQL As String, Optional ByVal bdd As ListeBDD = Nothing, Optional ByVal Isolation As Boolean = False, Optional ByVal objConnexion As Object = Nothing, Optional ByVal intIndice As Integer = -1, Optional ByVal objTransaction As Object = Nothing, Optional ByVal lstParametres As Object = Nothing) As DataTable
        Dim cnx As DbConnection = Nothing
        Dim blnAFermer As Boolean = False
        Try
            cnx = ConnexionRequete(bdd, intIndice, objConnexion, Isolation, blnAFermer)
            SyncLock cnx
                Using cmd As DbCommand = CreerCommande(cnx, strRequeteSQL, objTransaction, lstParametres)
                    Return Remplir(cmd)
                End Using
            End SyncLock
        Catch ex As Exception
            AddErreurSev2ToLog("RecupererDonneesBase > " & ex.Message & " > Requête : " & strRequeteSQL)
            Return Nothing
        Finally
            Fermer(cnx, blnAFermer)
        End Try
    End Function

    ''' <summary>The first row of a request; Nothing when it gives none or fails.</summary>
    Public Function RecupererDonneesDataRow(ByVal strRequeteSQL As String, Optional ByVal bdd As ListeBDD = Nothing, Optional ByVal objConnexion As Object = Nothing, Optional ByVal Isolation As Boolean = False, Optional ByVal intIndice As Integer = -1, Optional ByVal objTransaction As Object = Nothing, Optional ByVal lstParametres As Object = Nothing) As DataRow
        Dim dt As DataTable = RecupererDonneesBase(strRequeteSQL, bdd, Isolation, objConnexion, intIndice, objTransaction, lstParametres)
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return Nothing
        Return dt.Rows(0)
    End Function

    ''' <summary>
    ''' The value of one field of a table, from the first row that the condition (and the order)
    ''' gives; Nothing when there is no such row.
    ''' </summary>
    Public Function RecupererDonneeChamp(ByVal bdd As ListeBDD, ByVal strTable As String, ByVal strChamp As String, Optional ByVal strCondition As String = "", Optional ByVal strOrdre As String = "", Optional ByVal objConnexion As Object = Nothing) As Object
        Dim strRequete As String = "SELECT TOP 1 " & strChamp & " FROM " & strTable
        If Not IsEmpty(strCondition) Then strRequete &= " WHERE " & strCondition
        If Not IsEmpty(strOrdre) Then strRequete &= " ORDER BY " & strOrdre
        If EstBaseSql(bdd) AndAlso objConnexion Is Nothing Then strRequete = strRequete.Replace("SELECT TOP 1 ", "SELECT TOP (1) ")
        Dim dr As DataRow = RecupererDonneesDataRow(strRequete, bdd, objConnexion)
        If dr Is Nothing Then Return Nothing
        Return dr(0)
    End Function

    ''' <summary>
    ''' Runs a request that writes (in the base's pending transaction, if any). Returns the number
    ''' of rows written, or -1 when the request fails: message 8108 with the request when
    ''' blnAfficherMessage, the error log when blnTracerErreur.
    ''' </summary>
    Public Function ExecuterRequete(ByVal strRequeteSQL As String, Optional ByVal bdd As ListeBDD = Nothing, Optional ByVal blnAfficherMessage As Boolean = True, Optional ByVal objConnexion As Object = Nothing, Optional ByVal blnTracerErreur As Boolean = True, Optional ByVal intIndice As Integer = -1, Optional ByVal lstParametres As Object = Nothing) As Integer
        Try
            Dim blnAFermer As Boolean
            Dim cnx As DbConnection = ConnexionRequete(bdd, intIndice, objConnexion, False, blnAFermer)
            SyncLock cnx
                Using cmd As DbCommand = CreerCommande(cnx, strRequeteSQL, Nothing, lstParametres)
                    Return cmd.ExecuteNonQuery()
                End Using
            End SyncLock
        Catch ex As Exception
            If blnTracerErreur Then AddErreurSev2ToLog("ExecuterRequete > " & ex.Message & " > Requête : " & strRequeteSQL)
            If blnAfficherMessage Then Alerte1.AlerteAfficherMessage(8108, strRequeteSQL & vbCrLf & ex.Message, "")
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' The id that the last insert on the base gave (@@IDENTITY, on the shared connection, inside
    ''' its pending transaction); -1 when none can be read.
    ''' </summary>
    Public Function RecupererDonneeIdDernierChampInserer(ByVal bdd As ListeBDD, Optional ByVal intIndice As Integer = -1, Optional ByVal objConnexion As Object = Nothing, Optional ByVal objTransaction As Object = Nothing) As Integer
        Dim dr As DataRow = RecupererDonneesDataRow("SELECT @@IDENTITY", bdd, objConnexion, False, intIndice, objTransaction)
        If dr Is Nothing OrElse IsDBNull(dr(0)) Then Return -1
        Return CInt(dr(0))
    End Function

    ''' <summary>
    ''' The values of a list written for an IN (...) clause, by groups that Access takes: numbers as
    ''' they are, texts quoted (all of them with blnIndicesTexte).
    ''' </summary>
    Private Iterator Function GroupesIndices(ByVal lstIndices As IEnumerable, ByVal blnIndicesTexte As Boolean) As IEnumerable(Of String)
        Const TAILLE_GROUPE As Integer = 500
        Dim lstGroupe As New List(Of String)
        For Each o As Object In lstIndices
            If TypeOf o Is String OrElse blnIndicesTexte Then
                lstGroupe.Add("'" & Convert.ToString(o, CultureInfo.InvariantCulture).Replace("'", "''") & "'")
            Else
                lstGroupe.Add(Convert.ToString(o, CultureInfo.InvariantCulture))
            End If
            If lstGroupe.Count = TAILLE_GROUPE Then
                Yield String.Join(", ", lstGroupe)
                lstGroupe.Clear()
            End If
        Next
        If lstGroupe.Count > 0 Then Yield String.Join(", ", lstGroupe)
    End Function

    ''' <summary>
    ''' Runs a request whose {0} takes a list of ids (IN ({0})), group by group, in one transaction
    ''' (the base's pending one if any). Returns the rows written, -1 on failure (nothing written).
    ''' </summary>
    Public Function ExecuterRequeteManyIndices(ByVal strRequeteSQL As String, ByVal lstIndices As IEnumerable, ByVal bdd As ListeBDD, Optional ByVal blnAfficherMessage As Boolean = True, Optional ByVal objConnexion As Object = Nothing, Optional ByVal blnTracerErreur As Boolean = True, Optional ByVal blnIndicesTexte As Boolean = False, Optional ByVal blnSansTransaction As Boolean = False) As Integer
        Dim lstRequetes As New List(Of String)
        For Each strGroupe As String In GroupesIndices(lstIndices, blnIndicesTexte)
            lstRequetes.Add(String.Format(strRequeteSQL, strGroupe))
        Next
        If lstRequetes.Count = 0 Then Return 0
        If blnSansTransaction Then
            Dim intTotal As Integer = 0
            For Each strRequete As String In lstRequetes
                Dim intLignes As Integer = ExecuterRequete(strRequete, bdd, blnAfficherMessage, objConnexion, blnTracerErreur)
                If intLignes < 0 Then Return -1
                intTotal += intLignes
            Next
            Return intTotal
        End If
        Dim intResultat As Integer = ExecuterTransaction(lstRequetes, bdd)
        If intResultat < 0 AndAlso blnAfficherMessage Then Alerte1.AlerteAfficherMessage(8108, strRequeteSQL, "")
        Return intResultat
    End Function

    ''' <summary>As ExecuterRequeteManyIndices, each group written on its own, whatever blnSansTransaction.</summary>
    Public Function ExecuterRequeteManyIndicesSansTransaction(ByVal strRequeteSQL As String, ByVal lstIndices As IEnumerable, ByVal bdd As ListeBDD, Optional ByVal blnAfficherMessage As Boolean = True, Optional ByVal objConnexion As Object = Nothing, Optional ByVal blnTracerErreur As Boolean = True, Optional ByVal blnIndicesTexte As Boolean = False, Optional ByVal blnSansTransaction As Boolean = True) As Integer
        Return ExecuterRequeteManyIndices(strRequeteSQL, lstIndices, bdd, blnAfficherMessage, objConnexion, blnTracerErreur, blnIndicesTexte, True)
    End Function

    ''' <summary>
    ''' The rows of a request whose {0} takes a list of ids, group by group, in one table; Nothing
    ''' when a group fails.
    ''' </summary>
    Public Function RecupererDonneesBaseIndices(ByVal strRequeteSQL As String, ByVal lstIndices As IEnumerable, ByVal bdd As ListeBDD, Optional ByVal Isolation As Boolean = False, Optional ByVal blnIndicesTexte As Boolean = False) As DataTable
        Dim dtResultat As DataTable = Nothing
        For Each strGroupe As String In GroupesIndices(lstIndices, blnIndicesTexte)
            Dim dt As DataTable = RecupererDonneesBase(String.Format(strRequeteSQL, strGroupe), bdd, Isolation)
            If dt Is Nothing Then Return Nothing
            If dtResultat Is Nothing Then dtResultat = dt Else dtResultat.Merge(dt)
        Next
        If dtResultat Is Nothing Then dtResultat = RecupererDonneesBase(String.Format(strRequeteSQL, "NULL"), bdd, Isolation)
        Return dtResultat
    End Function

End Module

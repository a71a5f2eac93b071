Partial Public Module BaseDeDonnees

    ''' <summary>The tables read into memory, by ListeBDDMemoire, until purged.</summary>
    Private ReadOnly _tablesMemoire As New Dictionary(Of ListeBDDMemoire, DataTable)

    ''' <summary>The request of each table kept in memory (on the base of its value).</summary>
    Private Function DefinitionMemoire(ByVal table As ListeBDDMemoire) As String
        Select Case table
            Case ListeBDDMemoire.SE_SOC : Return "SELECT * FROM SOCIETE"
            Case ListeBDDMemoire.SE_SOC_DOMICILIATION : Return "SELECT * FROM DOMICILIATION_SOCIETE"
            Case ListeBDDMemoire.SE_SOC_NO_EMETTEUR : Return "SELECT * FROM NO_EMETTEUR"
            Case ListeBDDMemoire.SE_REL_RELEVE : Return "SELECT * FROM RELEVE"
            Case ListeBDDMemoire.SE_VIR_SOCIETE_BENEFICIAIRE : Return "SELECT * FROM SOCIETE_BENEFICIAIRE"
            Case ListeBDDMemoire.SE_VIR_DOMICILIATION_BENEFICIAIRE : Return "SELECT * FROM DOMICILIATION_BENEFICIAIRE"
            Case ListeBDDMemoire.SE_VIREUR_SOCIETE_BENEFICIAIRE : Return "SELECT * FROM SOCIETE_BENEFICIAIRE"
            Case ListeBDDMemoire.SE_VIREUR_DOMICILIATION_BENEFICIAIRE : Return "SELECT * FROM DOMICILIATION_BENEFICIAIRE"
            Case ListeBDDMemoire.PRE_DESTINATAIRE : Return "SELECT * FROM DESTINATAIRE"
            Case ListeBDDMemoire.PRE_DOMICILIATION_DESTINATAIRE : Return "SELECT * FROM DOMICILIATION_DESTINATAIRE"
            Case ListeBDDMemoire.PRE_SOCIETE_DESTINATAIRE : Return "SELECT * FROM SOCIETE_DESTINATAIRE"
            Case ListeBDDMemoire.PRE_REPERE_DESTINATAIRE : Return "SELECT * FROM REPERE_DESTINATAIRE"
            Case ListeBDDMemoire.SCT_BENEFICIAIRE : Return "SELECT * FROM BENEFICIAIRE"
            Case ListeBDDMemoire.SCT_DOMICILIATION_BENEFICIAIRE : Return "SELECT * FROM DOMICILIATION_BENEFICIAIRE"
            Case ListeBDDMemoire.SCT_SOCIETE_BENEFICIAIRE : Return "SELECT * FROM SOCIETE_BENEFICIAIRE"
            Case ListeBDDMemoire.SCT_REPERE_BENEFICIAIRE : Return "SELECT * FROM REPERE_BENEFICIAIRE"
            Case ListeBDDMemoire.SCT_BANQUE : Return "SELECT * FROM BANQUE"
            Case ListeBDDMemoire.SDD_MANDAT, ListeBDDMemoire.SDD_MANDAT_REF : Return "SELECT * FROM MANDAT"
            Case ListeBDDMemoire.SDD_DESTINATAIRE : Return "SELECT * FROM DESTINATAIRE"
            Case ListeBDDMemoire.SDD_DOMICILIATION_DESTINATAIRE : Return "SELECT * FROM DOMICILIATION_DESTINATAIRE"
            Case ListeBDDMemoire.SDD_DESTINATAIRE_LEFT_JOIN_DOMICILIATION_DESTINATAIRE : Return "SELECT * FROM DESTINATAIRE LEFT JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST"
            Case ListeBDDMemoire.SDD_SOCIETE_DESTINATAIRE : Return "SELECT * FROM SOCIETE_DESTINATAIRE"
            Case ListeBDDMemoire.SDD_BANQUE : Return "SELECT * FROM BANQUE"
            Case ListeBDDMemoire.SDD_B2B_MANDAT : Return "SELECT * FROM MANDAT"
            Case ListeBDDMemoire.SDD_B2B_DESTINATAIRE : Return "SELECT * FROM DESTINATAIRE"
            Case ListeBDDMemoire.SDD_B2B_DOMICILIATION_DESTINATAIRE : Return "SELECT * FROM DOMICILIATION_DESTINATAIRE"
            Case ListeBDDMemoire.SDD_B2B_SOCIETE_DESTINATAIRE : Return "SELECT * FROM SOCIETE_DESTINATAIRE"
            Case ListeBDDMemoire.SDD_B2B_BANQUE : Return "SELECT * FROM BANQUE"
            Case ListeBDDMemoire.SMR_DESTINATAIRE : Return "SELECT * FROM DESTINATAIRE"
            Case ListeBDDMemoire.SMR_DOMICILIATION_DESTINATAIRE : Return "SELECT * FROM DOMICILIATION_DESTINATAIRE"
            Case ListeBDDMemoire.SMR_SOCIETE_DESTINATAIRE : Return "SELECT * FROM SOCIETE_DESTINATAIRE"
            Case ListeBDDMemoire.SMR_BANQUE : Return "SELECT * FROM BANQUE"
            Case ListeBDDMemoire.SMR_DEMANDE_REGLEMENT : Return "SELECT * FROM DEMANDE_REGLEMENT"
            Case ListeBDDMemoire.SMR_REMISE_DRE : Return "SELECT * FROM REMISE_DRE"
            Case ListeBDDMemoire.TSS_AUTH_SEV2 : Return "SELECT * FROM AUTH_SEV2"
            Case ListeBDDMemoire.TSS_SYNC_FILE_TSS : Return "SELECT * FROM SYNC_FILE_TSS"
            Case ListeBDDMemoire.TSS_SYNC_REL_TSS : Return "SELECT * FROM SYNC_REL_TSS"
            Case ListeBDDMemoire.TSS_SMARTPHONES : Return "SELECT * FROM SMARTPHONES"
            Case ListeBDDMemoire.TSS_LISTEUR_FILE_TSS : Return "SELECT * FROM LISTEUR_FILE_TSS"
            Case ListeBDDMemoire.TSS_VALID_PROFIL : Return "SELECT * FROM VALID_PROFIL"
            Case ListeBDDMemoire.SWIFT_BICPlusIBAN_Banque : Return "SELECT * FROM BANQUE"
            Case ListeBDDMemoire.SWIFT_BICPlusIBAN_TailleCodeBanque : Return "SELECT * FROM TAILLE_CODE_BANQUE"
            Case ListeBDDMemoire.BPBICSEPA : Return "SELECT * FROM LISTE_BIC_SEPA"
            Case ListeBDDMemoire.BANQUE_AGENCE : Return "SELECT BANQUE.*, AGENCE.CODE_AGENCE, AGENCE.LIBELLE2_AGENCE FROM BANQUE LEFT JOIN AGENCE ON BANQUE.code_banque = AGENCE.code_banque"
            Case ListeBDDMemoire.REFBIP : Return "SELECT * FROM REFBIP"
        End Select
        Throw New ArgumentException("Table mémoire inconnue : " & CInt(table))
    End Function

    ''' <summary>
    ''' The table in memory, read from its base on first use; Nothing when it can't be read (or,
    ''' without blnCharger, when it isn't in memory yet).
    ''' </summary>
    Private Function TableMemoire(Optional ByVal table As ListeBDDMemoire = ListeBDDMemoire.SE_SOC, Optional ByVal blnCharger As Boolean = True, Optional ByVal objConnexion As Object = Nothing) As DataTable
        SyncLock _tablesMemoire
            Dim dt As DataTable = Nothing
            If _tablesMemoire.TryGetValue(table, dt) Then Return dt
            If Not blnCharger Then Return Nothing
            dt = RecupererDonneesBase(DefinitionMemoire(table), CType(table, ListeBDD), False, objConnexion)
            If dt IsNot Nothing Then _tablesMemoire(table) = dt
            Return dt
        End SyncLock
    End Function

    ''' <summary>The rows whose fields hold the values (all rows without fields).</summary>
    Private Function Chercher(ByVal dt As DataTable, ByVal valeurs As Object(), ByVal champs As String()) As DataRowView()
        If champs Is Nothing OrElse champs.Length = 0 Then
            Return New DataView(dt).Cast(Of DataRowView)().ToArray()
        End If
        Dim dv As New DataView(dt, "", String.Join(",", champs.Select(Function(c) "[" & c & "]")), DataViewRowState.CurrentRows)
        Return dv.FindRows(valeurs)
    End Function

    ''' <summary>The rows of a table in memory whose fields hold the values.</summary>
    Public Function RecupererDonneesBaseMemoire(Optional ByVal valeurs As Object() = Nothing, Optional ByVal champs As String() = Nothing, Optional ByVal table As ListeBDDMemoire = ListeBDDMemoire.SE_SOC, Optional ByVal blnCharger As Boolean = True, Optional ByVal objConnexion As Object = Nothing) As DataRowView()
        Dim dt As DataTable = TableMemoire(table, blnCharger, objConnexion)
        If dt Is Nothing Then Return New DataRowView() {}
        SyncLock dt
            Return Chercher(dt, valeurs, champs)
        End SyncLock
    End Function

    ''' <summary>The first row of a table in memory whose fields hold the values; Nothing when none.</summary>
    Public Function RecupererDonneesDataRowMemoire(ByVal valeurs As Object(), ByVal champs As String(), ByVal table As ListeBDDMemoire) As DataRowView
        Dim lignes() As DataRowView = RecupererDonneesBaseMemoire(valeurs, champs, table)
        If lignes.Length = 0 Then Return Nothing
        Return lignes(0)
    End Function

    ''' <summary>All the rows of a table in memory whose fields hold the values.</summary>
    Public Function RecupererDonneesTabDataRowMemoire(ByVal valeurs As Object(), ByVal champs As String(), ByVal table As ListeBDDMemoire) As DataRowView()
        Return RecupererDonneesBaseMemoire(valeurs, champs, table)
    End Function

    ''' <summary>
    ''' One field of the first row of a table in memory whose fields hold the values (of its first
    ''' row without them); Nothing when there is no such row.
    ''' </summary>
    Public Function RecupererDonneeChampMemoire(ByVal table As ListeBDDMemoire, ByVal strChamp As String, Optional ByVal valeurs As Object() = Nothing, Optional ByVal champs As String() = Nothing) As Object
        Dim lignes() As DataRowView = RecupererDonneesBaseMemoire(valeurs, champs, table)
        If lignes.Length = 0 Then Return Nothing
        Return lignes(0)(strChamp)
    End Function

    ''' <summary>
    ''' Adds a row to a table in memory (after the same row was written to its base), so that the
    ''' next searches find it. False when the table can't be read or the row not added.
    ''' </summary>
    Public Function InsertionDonneesMemoire(ByVal champs As String(), ByVal valeurs As Object(), ByVal table As ListeBDDMemoire) As Boolean
        Try
            Dim dt As DataTable = TableMemoire(table)
            If dt Is Nothing Then Return False
            SyncLock dt
                Dim dr As DataRow = dt.NewRow()
                For i As Integer = 0 To champs.Length - 1
                    dr(champs(i)) = If(valeurs(i), DBNull.Value)
                Next
                dt.Rows.Add(dr)
            End SyncLock
            Return True
        Catch ex As Exception
            AddErreurSev2ToLog("InsertionDonneesMemoire > " & table.ToString() & " : " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Gives new values to fields of the rows of a table in memory whose key fields hold the key
    ''' values. False when the table can't be read or a value doesn't fit its field.
    ''' </summary>
    Public Function UpdateDonneesMemoire(ByVal valeursCles As Object(), ByVal champsCles As String(), ByVal champs As String(), ByVal valeurs As Object(), ByVal table As ListeBDDMemoire) As Boolean
        Try
            Dim dt As DataTable = TableMemoire(table)
            If dt Is Nothing Then Return False
            SyncLock dt
                For Each drv As DataRowView In Chercher(dt, valeursCles, champsCles)
                    For i As Integer = 0 To champs.Length - 1
                        drv.Row(champs(i)) = If(valeurs(i), DBNull.Value)
                    Next
                Next
            End SyncLock
            Return True
        Catch ex As Exception
            AddErreurSev2ToLog("UpdateDonneesMemoire > " & table.ToString() & " : " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Empties the memory: one table (a ListeBDDMemoire), the tables read from one base (a
    ''' ListeBDD), or, with nothing given, every table; each is read again from its base on next use.
    ''' The value may come as text, as the callers keep it in a String.
    ''' </summary>
    Public Sub PurgeBddMemoire(Optional ByVal objTableOuBase As Object = Nothing)
        SyncLock _tablesMemoire
            If objTableOuBase Is Nothing Then
                _tablesMemoire.Clear()
                Return
            End If
            Dim intValeur As Integer = CInt(objTableOuBase)
            If intValeur >= 100 Then
                _tablesMemoire.Remove(CType(intValeur, ListeBDDMemoire))
                Return
            End If
            For Each table As ListeBDDMemoire In _tablesMemoire.Keys.ToList()
                If NomFichierBase(CType(table, ListeBDD)) = NomFichierBase(CType(intValeur, ListeBDD)) Then _tablesMemoire.Remove(table)
            Next
        End SyncLock
    End Sub

End Module

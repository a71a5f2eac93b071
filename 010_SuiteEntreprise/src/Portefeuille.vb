' Keeps a company's portfolio of bills of exchange and of the customers who owe them. It reads and
' changes the client, bank-account, bill and remittance tables through RecupererDonneesBase,
' ExecuterRequete and ExecuterTransaction, fills selection combos, and weighs how the outstanding
' amounts spread over rating levels against the limits set for the company. Remittance files are
' built by PortefeuilleGestionRemise, which settles the file name and any clash with an existing
' file. PortefeuilleCreerRemise then writes a header, the detail records and a total record, in
' that order. These writers share the module's record counter and running total, and each opens
' the file named by gstrCheminRemises and gstrNomFichierRemise, so that name must be set before
' writing starts. PortefeuilleTestAvantRemise checks locks, and that every grid row still matches
' the database, before a remittance.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports TurboDLL
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General
Imports TurboDLL.GestionDesFichiers
Imports TurboDLL.AccesModules
Imports TurboDLL.GestionLogs

Module Portefeuille
    ''' <summary>
    ''' One record counter serves every record in the remittance file. Each header, detail and
    ''' address record takes the current value and increments it. The total record, or a failed
    ''' remittance, puts it back to 1.
    ''' </summary>
    Dim intNumEnregistrement As Integer = 1
    ''' <summary>
    ''' Running sum of the detail amounts of the remittance being written. Each detail record adds
    ''' to it, and the total record or a failed remittance clears it.
    ''' </summary>
    Dim dblTotalRemise As Double = 0
    ''' <summary>
    ''' Never assigned in this module, so it keeps the default Date value; the header writer
    ''' compares DateDeValeur with it to decide whether to write a value date or six blanks.
    ''' </summary>
    Dim DateNULL As Date

    ''' <summary>
    ''' Clearing the global file name makes the next PortefeuilleGestionRemise build it again from
    ''' the first company field plus ".LCR", instead of reusing a name chosen during an earlier
    ''' remittance.
    ''' </summary>
    Public Sub InitNomFichierRemisePortefeuille()
        'REMISE EN ZERO DES LA CREATION DE LA FENETRE PORTEFEUILLE PAR SECURITE
        gstrNomFichierRemise = Nothing

    End Sub

    ''' <summary>
    ''' Counts the bills not yet in a remittance (REE_NUM null) whose due date is missing or falls
    ''' at most gintDelaiRappel days from today; overdue bills give a negative DateDiff and are
    ''' counted too. For example, with a delay of 5, a bill due in 3 days (3 &lt;= 5) and one due 10
    ''' days ago (-10) both count, while one due in 8 days does not. When the count is above zero,
    ''' the user is asked whether to print the list, and printing is done only if a printer is
    ''' found.
    ''' </summary>
    Public Sub PortefeuilleEffetArriveEcheance()

        Dim objTable As DataTable
        Dim strSQL As String

        'OK
        strSQL = " SELECT COUNT(EFFET.EFF_NUM) AS NOMBRE " & _
                " FROM CLIENT, EFFET " & _
                " WHERE CLIENT.ID_CLIENT=EFFET.ID_CLIENT " & _
                " AND REE_NUM IS NULL AND (Effet.EFF_ECHEANCE is NULL or DateDiff('d', Date(), Effet.EFF_ECHEANCE) <= " & gintDelaiRappel & ") "
        ' gstrListeSocietes is pasted as-is inside IN ( ), so it has to be a ready comma-separated
        ' list of company codes.
        If gblnRestreindreSociete = True Then
            strSQL = strSQL & " AND EFFET.SOC_CODE IN (" & gstrListeSocietes & ") "
        End If

        objTable = New DataTable
        objTable = RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModulePortefeuille.BDD)
        ' A failed query or an empty result ends the check silently, with no message.
        If objTable Is Nothing Then Exit Sub
        If objTable.Rows.Count = 0 Then Exit Sub
        If CInt(objTable.Rows(0).Item("NOMBRE")) > 0 Then
            Dim blnIMP As MsgBoxResult
            'SI > 0 ALORS MSGBOX POUR IMPRESSION
            blnIMP = AlerteAfficherMessage(6100, gintDelaiRappel.ToString, "", "")
            If blnIMP = MsgBoxResult.Yes Then
                ' Repaints the main form after the question box closes, before the print preview
                ' opens.
                gfrmMainForm.Refresh()
                If TesterPresenceImprimante() Then
                    ImpressionApercu(True, "EffetsAEcheance", Nothing)
                Else
                    AlerteAfficherMessage(8110)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns every bill of the client, largest amount first, with a REMIS text column. The query
    ''' creates REMIS as an empty literal so that the loop below has a column to fill in. On a
    ''' failed query the Nothing result is passed straight back.
    ''' </summary>
    Public Function PortefeuilleRecupererHistoriqueClient(ByVal intIdClient As Integer) As DataTable

        Dim objTable As DataTable
        Dim strSQL As String
        Dim objLigne As DataRow

        'OK
        strSQL = "SELECT EFFET.EFF_MONTANT AS EFF_MONTANT, " & _
                " EFFET.EFF_MONNAIE AS EFF_MONNAIE, " & _
                " EFFET.EFF_CREATION AS EFF_CREATION, " & _
                " EFFET.EFF_ECHEANCE AS EFF_ECHEANCE, " & _
                " REE_NUM AS REE_NUM, '' as REMIS, " & _
                " EFFET.CLI_CODE AS CLI_CODE" & _
                " FROM EFFET " & _
                " WHERE EFFET.ID_CLIENT = " & intIdClient & _
                " ORDER BY EFF_MONTANT DESC" & ";"

        objTable = RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModulePortefeuille.BDD)

        If objTable Is Nothing Then Return objTable

        'LE CODE CI DESSOUS REMPLI LE CHAMP REMIS SI LA LIGNE DE l'EFFET LA CONCERNANT EST REMISE OU PAS
        'EN CONSULTATION SELON LA DATE ET LE REE_NUM
        If objTable.Rows.Count > 0 Then
            For Each objLigne In objTable.Rows
                ' A REE_NUM that is null or 0 means the bill is in no remittance. Otherwise the
                ' due date decides: null or later than today gives "Remis et non échu", and today
                ' or earlier gives "Remis et échu". For example, a remitted bill due today is not
                ' greater than Date.Today, so it is shown as due.
                If (objLigne("REE_NUM") Is DBNull.Value) OrElse (CInt(objLigne("REE_NUM")) = 0) Then
                    objLigne("REMIS") = "Non remis"
                Else
                    If (objLigne("EFF_ECHEANCE") Is DBNull.Value) OrElse (CDate(objLigne("EFF_ECHEANCE")) > Date.Today) Then
                        'SI NULL OU SI LA DATE D'ECHEANCE EST SUPERIEURE A LA DATE DU JOUR
                        objLigne("REMIS") = "Remis et non échu"
                    Else
                        objLigne("REMIS") = "Remis et échu"
                    End If
                End If
            Next
        End If
        Return objTable
    End Function

    ''' <summary>
    ''' Looks for other bank accounts with the same bank, branch, account number and key, leaving
    ''' out the account being edited through DOC_CODE &lt;&gt; intIdCompte. It returns True when
    ''' saving may go on: either no duplicate exists, or the user accepts message 6530, which shows
    ''' the first matching client code in alphabetical order. It returns False when the query fails
    ''' or the user answers No. Single quotes are doubled so that the values stay inside the SQL
    ''' string literals.
    ''' </summary>
    Public Function PortefeuilleEnregistrerSiDoublonRib(ByVal strCB As String, ByVal strCG As String, ByVal strCOMPTE As String, _
                                                        ByVal strCLE As String, ByVal intIdCompte As Integer) As Boolean
        Dim objTable As DataTable
        Dim strCodeClient As String
        Dim strSQL As String
        Dim i As MsgBoxResult


        'OK
        strSQL = "SELECT [CLIENT].[CLI_CODE] " & _
                " FROM DOMICILIATION_CLIENT, CLIENT " & _
                " WHERE CLIENT.ID_CLIENT = DOMICILIATION_CLIENT.ID_CLIENT " & _
                " AND [DOMICILIATION_CLIENT].[DOC_CB] = '" & Replace(strCB, "'", "''") & _
                "' AND [DOMICILIATION_CLIENT].[DOC_CG] = '" & Replace(strCG, "'", "''") & _
                "' AND [DOMICILIATION_CLIENT].[DOC_COMPTE] = '" & Replace(strCOMPTE, "'", "''") & _
                "' AND [DOMICILIATION_CLIENT].[DOC_CLERIB] = '" & Replace(strCLE, "'", "''") & _
                "' AND DOMICILIATION_CLIENT.DOC_CODE <> " & intIdCompte & _
                " ORDER BY [CLIENT].[CLI_CODE]" & ";"

        objTable = New DataTable
        objTable = RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModulePortefeuille.BDD)

        If objTable Is Nothing Then Return False
        If objTable.Rows.Count = 0 Then Return True

        i = AlerteAfficherMessage(6530, CStr(objTable.Rows(0).Item(0)))
        ' Only an explicit No blocks the save; any other answer falls through to True.
        If i = vbNo Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Fills objTable, passed by reference, with the client joined to its bank accounts, one row
    ''' per account. Because of the LEFT JOIN, a client with no account still gives one row whose
    ''' DOC_ columns are null. NB_SOCIETE counts the company links found for that client. The
    ''' Boolean only says whether the query ran, so a True result can come with zero rows.
    ''' </summary>
    Public Function PortefeuilleRecupererDonneesClient(ByVal intIdClient As Integer, ByRef objTable As DataTable) As Boolean

        Dim strSQL As String

        'OK
        strSQL = "SELECT CLIENT.ID_CLIENT, CLIENT.CLI_CODE, CLIENT.CLI_RS ," & _
                "  CLIENT.CLI_AD1, CLIENT.CLI_AD2, CLIENT.CLI_CP, CLIENT.CLI_VILLE, " & _
                " CLIENT.CLI_TEL, CLIENT.CLI_REFTIRE, CLIENT.CLI_MAIL, CLIENT.CLI_SIREN, " & _
                "DOMICILIATION_CLIENT.DOC_CODE, DOMICILIATION_CLIENT.DOC_CB, " & _
                " DOMICILIATION_CLIENT.DOC_CG, DOMICILIATION_CLIENT.DOC_COMPTE, DOMICILIATION_CLIENT.DOC_CLERIB, " & _
                " DOMICILIATION_CLIENT.DOC_AGENCE, " & _
                " count(SOCIETE_CLIENT.SOC_CODE) AS NB_SOCIETE " & _
                " FROM (CLIENT LEFT JOIN DOMICILIATION_CLIENT ON [CLIENT].[ID_CLIENT] = [DOMICILIATION_CLIENT].[ID_CLIENT]) " & _
                " LEFT JOIN SOCIETE_CLIENT on  SOCIETE_CLIENT.ID_CLIENT = CLIENT.ID_CLIENT " & _
                " WHERE CLIENT.ID_CLIENT= " & intIdClient & _
                " GROUP BY CLIENT.ID_CLIENT, " & _
                " CLIENT.CLI_CODE,CLIENT.CLI_RS, " & _
                " CLIENT.CLI_AD1, CLIENT.CLI_AD2, CLIENT.CLI_CP, CLIENT.CLI_VILLE, CLIENT.CLI_TEL, CLIENT.CLI_REFTIRE, CLIENT.CLI_MAIL, " & _
                " CLIENT.CLI_SIREN, DOMICILIATION_CLIENT.DOC_CODE, DOMICILIATION_CLIENT.DOC_CB, DOMICILIATION_CLIENT.ID_CLIENT, DOMICILIATION_CLIENT.DOC_CG, DOMICILIATION_CLIENT.DOC_COMPTE, " & _
                " DOMICILIATION_CLIENT.DOC_CLERIB, DOMICILIATION_CLIENT.DOC_AGENCE " & _
                " ORDER BY DOMICILIATION_CLIENT.ID_CLIENT, DOMICILIATION_CLIENT.DOC_AGENCE" & ";"

        objTable = Nothing
        objTable = RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModulePortefeuille.BDD)
        If objTable Is Nothing Then Return False
        Return True

    End Function

    ''' <summary>
    ''' Reads the whole rating record for one SIREN from the rating database. A failed query and a
    ''' SIREN with no record both return Nothing, so a caller cannot tell these two cases apart.
    ''' </summary>
    Public Function PortefeuilleRecupererDonneesCoface(ByVal strSiren As String) As DataTable

        Dim objTable As DataTable
        Dim strSQL As String


        'OK
        strSQL = _
" SELECT idRating, CLI_SIREN, " & _
" NUM_SCRL, " & _
" NUM_EASY, " & _
" CLI_RATING, " & _
" CLI_TENDANCE, " & _
" CLI_AVIS_CREDIT, " & _
" DATE_RATING, " & _
" COMMENTAIRE, " & _
" COMMENTAIRE_ANTERIEUR, " & _
" DATE_RATING_ANTERIEURE1, " & _
" CLI_RATING_ANTERIEUR1, " & _
" DATE_RATING_ANTERIEURE2, " & _
" CLI_RATING_ANTERIEUR2, " & _
" DATE_RATING_ANTERIEURE3, " & _
" CLI_RATING_ANTERIEUR3, " & _
" DATE_RATING_ANTERIEURE4, " & _
" CLI_RATING_ANTERIEUR4, " & _
" DATE_RATING_ANTERIEURE5, " & _
" CLI_RATING_ANTERIEUR5, " & _
" MAJ_TIRE, " & _
" DATE_MAJ_TIRE, " & _
" LU, " & _
" ADRESSE, " & _
" ADRESSE_ANTERIEURE, " & _
" CP, " & _
" CP_ANTERIEUR, " & _
" VILLE, " & _
" VILLE_ANTERIEURE, " & _
" TEL, " & _
" TEL_ANTERIEUR " & _
" FROM RATING" & _
" WHERE CLI_SIREN='" & Replace(strSiren, "'", "''") & "' ;"

        objTable = RecupererDonneesBase(strSQL, ListeBDD.COFACERATING)
        If objTable Is Nothing Then Return Nothing
        If objTable.Rows.Count = 0 Then Return Nothing
        Return objTable
    End Function


    ''' <summary>
    ''' Binds the client combo to the clients linked to gintSocieteSelectionne and appends a
    ''' "Nouveau....." entry with ID 0 for creating a client. The by-reference flag stays False
    ''' while the binding changes, so the caller's selection-changed handler can ignore the events
    ''' raised by rebinding. If the query fails, the combo is left untouched. If there are no rows,
    ''' the empty table is bound without the new-client entry.
    ''' </summary>
    Public Sub PortefeuilleRemplirComboClient(ByRef objTableCodesClients As DataTable, _
                                                    ByRef combo As ControlUtil.ComboAlphaNum, _
                                                    ByRef blnActiverEventCboSelectChanged As Boolean)

        Dim strSQL As String

        blnActiverEventCboSelectChanged = False

        'OK
        strSQL = "SELECT DISTINCTROW [CLIENT].[ID_CLIENT], [CLIENT].[CLI_CODE] " & _
                " FROM (CLIENT LEFT JOIN DOMICILIATION_CLIENT ON [CLIENT].[ID_CLIENT] = [DOMICILIATION_CLIENT].[ID_CLIENT]) " & _
                " LEFT JOIN SOCIETE_CLIENT on  SOCIETE_CLIENT.ID_CLIENT = CLIENT.ID_CLIENT " & _
                " WHERE SOCIETE_CLIENT.SOC_CODE = " & gintSocieteSelectionne & _
                " ORDER BY CLIENT.CLI_CODE ;"

        objTableCodesClients = Nothing

        objTableCodesClients = RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModulePortefeuille.BDD)
        If objTableCodesClients Is Nothing Then GoTo 1
        If objTableCodesClients.Rows.Count = 0 Then GoTo 2

        Dim ligne As DataRow
        ligne = objTableCodesClients.NewRow
        ligne.Item("ID_CLIENT") = "0"
        ligne.Item("CLI_CODE") = "Nouveau....."
        objTableCodesClients.Rows.Add(ligne)
2:
        '_________________________________________________________________________________________________________

        combo.DataSource = Nothing
        combo.DisplayMember = "CLI_CODE"
        combo.ValueMember = "ID_CLIENT"
        combo.DataSource = objTableCodesClients
1:
        ' Reached on every path, including the query-failure jump, so the flag is never left
        ' False.
        blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Takes the table from PortefeuilleRecupererDonneesClient and binds the accounts to the combo.
    ''' When the first row has a DOC_CODE, meaning the client has at least one account, a
    ''' "Nouveau....." row with DOC_CODE 0 is added to the caller's own table. A Nothing table skips
    ''' straight to setting the flag back to True.
    ''' </summary>
    Public Sub PortefeuilleRemplirComboCompte(ByRef objTableClient As DataTable, _
                                                    ByRef combo As ControlUtil.ComboAlphaNum, _
                                                    ByRef blnActiverEventCboSelectChanged As Boolean)

        blnActiverEventCboSelectChanged = False
        If objTableClient Is Nothing Then GoTo 2
        If objTableClient.Rows.Count <> 0 AndAlso Not objTableClient.Rows(0).Item("DOC_CODE") Is DBNull.Value Then
            Dim ligne As DataRow
            ligne = objTableClient.NewRow
            ligne.Item("DOC_CODE") = "0"
            ligne.Item("DOC_AGENCE") = "Nouveau....."
            objTableClient.Rows.Add(ligne)
        End If
        '_________________________________________________________________________________________________________

        combo.DataSource = Nothing
        ' Checked after the combo has been emptied. A client with no account, whose only row has a
        ' null DOC_CODE, therefore leaves the combo with no source rather than showing one blank
        ' entry.
        If objTableClient.Rows.Count <> 0 AndAlso objTableClient.Rows(0).Item("DOC_CODE") Is DBNull.Value Then GoTo 2
        combo.DisplayMember = "DOC_AGENCE"
        combo.ValueMember = "DOC_CODE"
        combo.DataSource = objTableClient
2:
        blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Searches by ID when IdClient is given, and otherwise by client code. It returns one row per
    ''' pair of account and company link. The GROUP BY over every selected column removes duplicate
    ''' rows. True only means the query ran; whether the client exists has to be read from the row
    ''' count of objTable.
    ''' </summary>
    Public Function PortefeuilleTestPresenceBaseClient(ByRef objTable As DataTable, Optional ByVal IdClient As Integer = -1, Optional ByVal strCodeClient As String = Nothing) As Boolean

        Dim strSQL As String

        'OK
        strSQL = "SELECT [CLIENT].[ID_CLIENT], DOMICILIATION_CLIENT.DOC_CODE, " & _
                " DOMICILIATION_CLIENT.DOC_AGENCE, SOCIETE_CLIENT.SOC_CODE  " & _
                " FROM (CLIENT LEFT JOIN DOMICILIATION_CLIENT ON [CLIENT].[ID_CLIENT] = [DOMICILIATION_CLIENT].[ID_CLIENT]) " & _
                " LEFT JOIN SOCIETE_CLIENT on  SOCIETE_CLIENT.ID_CLIENT = CLIENT.ID_CLIENT "

        If IdClient = -1 Then
            strSQL = strSQL & " WHERE CLIENT.CLI_CODE  = '" & Replace(strCodeClient, "'", "''") & "' "
        Else
            strSQL = strSQL & " WHERE CLIENT.ID_CLIENT  = " & IdClient & " "
        End If
        strSQL = strSQL & " GROUP BY CLIENT.ID_CLIENT, DOMICILIATION_CLIENT.DOC_CODE, DOMICILIATION_CLIENT.DOC_AGENCE, " & _
                          " SOCIETE_CLIENT.SOC_CODE " & _
                          " ;"

        objTable = Nothing
        objTable = RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModulePortefeuille.BDD)
        If objTable Is Nothing Then Return False
        Return True

    End Function

    ''' <summary>
    ''' Reads the rating rows flagged MAJ_TIRE. For each row it works out the previous trend and
    ''' integer copies of three ratings. It keeps only the rows whose SIREN belongs to a client
    ''' linked to some company, and fills CLI_RS from that client. The '' and 0 literal columns in
    ''' the query only reserve room for values set in the loop. The function returns Nothing on a
    ''' failed query, when there are no flagged ratings or no linked clients, and when no rating
    ''' matches a client.
    ''' </summary>
    Public Function PortefeuilleRecupererTableModifCoface() As DataTable

        Dim objTableCoface As DataTable
        Dim strSQL As String
        Dim objTableClient As DataTable
        Dim objLigneCoface As DataRow


        'OK
        strSQL = "SELECT CLI_SIREN, '' AS CLI_RS, CLI_RATING_ANTERIEUR1, " & _
                 " '' AS CLI_TENDANCE_ANTERIEURE_TEXT, '' AS CLI_TENDANCE_ANTERIEURE, CLI_RATING, CLI_TENDANCE AS CLI_TENDANCE_TEXT, CLI_TENDANCE, DATE_RATING, " & _
                 "DATE_RATING_ANTERIEURE1, CLI_RATING_ANTERIEUR2, IDRATING, LU, 0 As CLI_RATING_ANTERIEUR1_INT, 0 as CLI_RATING_INT, 0 as CLI_RATING_ANTERIEUR2_INT " & _
                 " FROM RATING WHERE MAJ_TIRE = true ORDER BY CLI_SIREN;"


        objTableCoface = New DataTable
        objTableCoface = RecupererDonneesBase(strSQL, ListeBDD.COFACERATING)

        If objTableCoface Is Nothing Then Return Nothing
        If objTableCoface.Rows.Count = 0 Then Return Nothing

        strSQL = "SELECT CLI_RS, CLI_SIREN FROM CLIENT INNER JOIN SOCIETE_CLIENT ON CLIENT.ID_CLIENT = SOCIETE_CLIENT.ID_CLIENT;"
        objTableClient = New DataTable
        objTableClient = RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModulePortefeuille.BDD)

        If objTableClient Is Nothing Then Return Nothing
        If objTableClient.Rows.Count = 0 Then Return Nothing


        Dim objTableAnnexe As DataTable
        ' Clone copies the columns, including the reserved ones, but no rows; the result is built
        ' only from matched rows.
        objTableAnnexe = objTableCoface.Clone
        Dim i As Integer
        For i = 0 To objTableCoface.Rows.Count - 1
            ' The trend compares the two older ratings, ANTERIEUR2 being the earlier one. For
            ' example, ANT2 = 4 and ANT1 = 6 give -2, so "+"; ANT2 = 6 and ANT1 = 3 give 3, so
            ' "-"; equal values give "=". If either value is not numeric, both trend columns stay
            ' empty.
            If IsNumeric(objTableCoface.Rows(i).Item("CLI_RATING_ANTERIEUR2")) AndAlso _
                        IsNumeric(objTableCoface.Rows(i).Item("CLI_RATING_ANTERIEUR1")) Then
                If CInt(objTableCoface.Rows(i).Item("CLI_RATING_ANTERIEUR2")) - _
                    CInt(objTableCoface.Rows(i).Item("CLI_RATING_ANTERIEUR1")) < 0 Then
                    objTableCoface.Rows(i).Item("CLI_TENDANCE_ANTERIEURE_TEXT") = "+" '(CLI_RATING_ANTERIEUR1 - CLI_RATING_ANTERIEUR2) < 0
                    objTableCoface.Rows(i).Item("CLI_TENDANCE_ANTERIEURE") = "+" '(CLI_RATING_ANTERIEUR1 - CLI_RATING_ANTERIEUR2) < 0
                ElseIf CInt(objTableCoface.Rows(i).Item("CLI_RATING_ANTERIEUR2")) - _
                    CInt(objTableCoface.Rows(i).Item("CLI_RATING_ANTERIEUR1")) > 0 Then
                    objTableCoface.Rows(i).Item("CLI_TENDANCE_ANTERIEURE_TEXT") = "-" '(CLI_RATING_ANTERIEUR1 - CLI_RATING_ANTERIEUR2) > 0
                    objTableCoface.Rows(i).Item("CLI_TENDANCE_ANTERIEURE") = "-" '(CLI_RATING_ANTERIEUR1 - CLI_RATING_ANTERIEUR2) > 0
                Else
                    objTableCoface.Rows(i).Item("CLI_TENDANCE_ANTERIEURE_TEXT") = "=" '(CLI_RATING_ANTERIEUR1 - CLI_RATING_ANTERIEUR2) = 0
                    objTableCoface.Rows(i).Item("CLI_TENDANCE_ANTERIEURE") = "=" '(CLI_RATING_ANTERIEUR1 - CLI_RATING_ANTERIEUR2) = 0
                End If
            Else
                objTableCoface.Rows(i).Item("CLI_TENDANCE_ANTERIEURE_TEXT") = ""
                objTableCoface.Rows(i).Item("CLI_TENDANCE_ANTERIEURE") = ""
            End If
            ' The _INT columns always get an integer: the parsed rating when it is numeric, and
            ' otherwise 0, for example for a null value.
            If IsNumeric(objTableCoface.Rows(i).Item("CLI_RATING_ANTERIEUR1")) Then
                objTableCoface.Rows(i).Item("CLI_RATING_ANTERIEUR1_INT") = CInt(objTableCoface.Rows(i).Item("CLI_RATING_ANTERIEUR1"))
            Else
                objTableCoface.Rows(i).Item("CLI_RATING_ANTERIEUR1_INT") = 0
            End If
            If IsNumeric(objTableCoface.Rows(i).Item("CLI_RATING")) Then
                objTableCoface.Rows(i).Item("CLI_RATING_INT") = CInt(objTableCoface.Rows(i).Item("CLI_RATING"))
            Else
                objTableCoface.Rows(i).Item("CLI_RATING_INT") = 0
            End If
            If IsNumeric(objTableCoface.Rows(i).Item("CLI_RATING_ANTERIEUR2")) Then
                objTableCoface.Rows(i).Item("CLI_RATING_ANTERIEUR2_INT") = CInt(objTableCoface.Rows(i).Item("CLI_RATING_ANTERIEUR2"))
            Else
                objTableCoface.Rows(i).Item("CLI_RATING_ANTERIEUR2_INT") = 0
            End If
            Dim maDate As Date
            ' DATE_RATING is rewritten with its parsed Date only when it is present and parses;
            ' any other value is left as stored.
            If Not (objTableCoface.Rows(i).Item("DATE_RATING") Is DBNull.Value OrElse objTableCoface.Rows(i).Item("DATE_RATING") Is Nothing) Then
                If IsDate(objTableCoface.Rows(i).Item("DATE_RATING")) Then
                    maDate = CDate(objTableCoface.Rows(i).Item("DATE_RATING"))
                    objTableCoface.Rows(i).Item("DATE_RATING") = maDate
                End If
            End If
            ' A null DBNull gives "" through ToString, so only non-empty values that parse as
            ' dates are replaced by their short date text, in the current culture's format.
            If Not (objTableCoface.Rows(i).Item("DATE_RATING_ANTERIEURE1") Is Nothing OrElse (objTableCoface.Rows(i).Item("DATE_RATING_ANTERIEURE1").ToString = "")) AndAlso IsDate(objTableCoface.Rows(i).Item("DATE_RATING_ANTERIEURE1")) Then
                maDate = CDate(objTableCoface.Rows(i).Item("DATE_RATING_ANTERIEURE1"))
                objTableCoface.Rows(i).Item("DATE_RATING_ANTERIEURE1") = maDate.ToShortDateString
            End If

            ' Only the first client with the same SIREN supplies CLI_RS. ItemArray copies every
            ' rating value into the new row before CLI_RS is overwritten.
            Dim strFilter As String = "CLI_SIREN = '" & objTableCoface.Rows(i).Item("CLI_SIREN").ToString + "'"
            Dim strSort As String = "CLI_SIREN"
            Dim objLignesFiltered() As DataRow
            objLignesFiltered = objTableClient.Select(strFilter, strSort, DataViewRowState.CurrentRows)
            If Not objLignesFiltered Is Nothing And Not objLignesFiltered.Length = 0 Then
                objLigneCoface = objTableAnnexe.NewRow
                objLigneCoface.ItemArray = objTableCoface.Rows(i).ItemArray
                objLigneCoface.Item("CLI_RS") = objLignesFiltered(0).Item("CLI_RS")
                objTableAnnexe.Rows.Add(objLigneCoface)
            End If
        Next
        If objTableAnnexe.Rows.Count = 0 Then
            Return Nothing
        End If
        Return objTableAnnexe
    End Function

    Public Function PortefeuilleLancementListeModifClientCR() As DataTable

        ' Gives the list of modified ratings only when the rating option flag is 1. Otherwise
        ' control reaches the end of the function, which returns Nothing, the default value. Any
        ' exception also gives Nothing.
        Dim objTableModifCoface As DataTable
        Try
            If gintActiverCofaceRating = 1 Then
                objTableModifCoface = PortefeuilleRecupererTableModifCoface()
                If objTableModifCoface Is Nothing Then Return Nothing
                Return objTableModifCoface
            End If

        Catch ex As Exception
            Return Nothing
        End Try


    End Function
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' PROCEDURE PERMETTANT LE CALCUL DU RISQUE DE LA DONNEE EN PARAMETRE
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Public Function PortefeuilleCalculerRisque(ByVal objTableSociete As DataTable, ByVal objTableDonnees As DataTable, Optional ByVal dblMontant As Double = 0, Optional ByVal strScore As String = "") As Double()

        ' Writes each data row's rating into its CLI_RATING column, taken from the rating database
        ' by EFF_SIREN, or "Score absent" when there is none. It then sums MONTANT_TOTAL by rating
        ' level. objTableDonnees must hold EFF_SIREN, CLI_RATING and MONTANT_TOTAL, and it is
        ' changed in place. The result holds the amounts rated 1, 2 and 3, the total amount with
        ' any numeric rating, and the sum of rating times amount. For example, (1, 1000), (4, 500)
        ' and (absent, 300) give 1000, 0, 0, 1500 and 3000.
        Dim strSQL As String
        Dim objLigne As DataRow
        Dim objTableCoface As DataTable


        'OK
        strSQL = "SELECT CLI_SIREN, CLI_RATING FROM Rating ORDER BY CLI_SIREN" & ";"
        objTableCoface = New DataTable
        objTableCoface = RecupererDonneesBase(strSQL, ListeBDD.COFACERATING)

        Dim objDv As DataView
        objDv = New DataView(objTableCoface)
        ' Sorting on CLI_SIREN is what lets Find look up a single SIREN key; Find returns -1 when
        ' the SIREN is missing.
        objDv.Sort = "CLI_SIREN"

        'mise à jour des données avec le score du SIREN trouvé
        For Each objLigne In objTableDonnees.Rows
            Dim intResult As Integer
            intResult = objDv.Find(objLigne("EFF_SIREN"))
            If (intResult <> -1) AndAlso (Not objDv(intResult).Item("CLI_RATING") Is DBNull.Value) AndAlso IsNumeric(objDv(intResult).Item("CLI_RATING")) Then
                objLigne("CLI_RATING") = CStr(objDv(intResult).Item("CLI_RATING"))
            Else
                objLigne("CLI_RATING") = "Score absent"
            End If
        Next

        Dim dblRisque1 As Double = 0
        Dim dblRisque2 As Double = 0
        Dim dblRisque3 As Double = 0
        Dim dblRisqueFort As Double = 0

        Dim dblIndice As Double = 0
        Dim dblMontantTotal As Double = 0

        Dim intCLI_RATING As Integer = 0

        'boucle pour calcul du risque
        For Each objLigne In objTableDonnees.Rows
            ' Rows whose rating is not numeric, such as "Score absent", add nothing to any sum.
            ' Ratings above 3 count in the total and in the weighted index only.
            If Not objLigne("CLI_RATING") Is DBNull.Value AndAlso IsNumeric(objLigne("CLI_RATING")) Then
                intCLI_RATING = CInt(objLigne("CLI_RATING"))
                dblIndice += intCLI_RATING * CDbl(objLigne("MONTANT_TOTAL"))
                dblMontantTotal += CDbl(objLigne("MONTANT_TOTAL"))
                Select Case intCLI_RATING
                    Case 1
                        dblRisque1 += CDbl(objLigne("MONTANT_TOTAL"))
                    Case 2
                        dblRisque2 += CDbl(objLigne("MONTANT_TOTAL"))
                    Case 3
                        dblRisque3 += CDbl(objLigne("MONTANT_TOTAL"))
                End Select
            End If
        Next

        ' An extra amount with a numeric score is counted as if it were one more row of the
        ' portfolio.
        If dblMontant <> 0 AndAlso IsNumeric(strScore) Then
            intCLI_RATING = CInt(strScore)
            dblIndice += intCLI_RATING * dblMontant
            dblMontantTotal += dblMontant
            Select Case intCLI_RATING
                Case 1
                    dblRisque1 += dblMontant
                Case 2
                    dblRisque2 += dblMontant
                Case 3
                    dblRisque3 += dblMontant
            End Select
        End If

        ' Five slots, indices 0 to 4; the control function relies on this exact order.
        Dim arrRisque(4) As Double

        arrRisque(0) = dblRisque1
        arrRisque(1) = dblRisque2
        arrRisque(2) = dblRisque3
        arrRisque(3) = dblMontantTotal
        arrRisque(4) = dblIndice

        Return arrRisque

    End Function


    Public Function PortefeuilleControleDuRisque(ByVal objTableSociete As DataTable, ByVal objTableDonneesAVANT As DataTable, Optional ByVal objTableDonneesAPRES As DataTable = Nothing, Optional ByVal dblMontant As Double = 0, Optional ByVal strScore As String = "") As String

        ' Returns "" when the change is accepted, or a translated message naming the limit that is
        ' broken. The risk is worked out on the data before the change and on the data after it.
        ' When no after table is given, the before figures are copied, and the pending dblMontant
        ' at score strScore is added to the after figures. Limits come from the first row of
        ' objTableSociete.
        Dim strRetour As String = ""
        Dim dblRisque1 As Double
        Dim dblRisque2 As Double
        Dim dblRisque3 As Double
        Dim dblRisqueFort As Double
        Dim dblMontantTotal As Double
        Dim intRisqueMoyen As Integer

        Dim arrRisqueAVANT() As Double
        Dim arrRisqueAPRES() As Double

        arrRisqueAVANT = PortefeuilleCalculerRisque(objTableSociete, objTableDonneesAVANT)

        ' Creates the after array so the copy branch has slots to write into; when an after table
        ' is given, this array is replaced by the five-slot result.
        ReDim Preserve arrRisqueAPRES(5)

        'S'il y a des données après le traitement actuel
        If Not objTableDonneesAPRES Is Nothing Then
            arrRisqueAPRES = PortefeuilleCalculerRisque(objTableSociete, objTableDonneesAPRES)
        Else 'on duplique simplement les données
            Dim intindice As Integer
            For intindice = 0 To 4
                arrRisqueAPRES(intindice) = arrRisqueAVANT(intindice)
            Next
        End If
        If dblMontant <> 0 AndAlso IsNumeric(strScore) Then
            Dim intCLI_RATING As Integer = CInt(strScore)
            arrRisqueAPRES(4) += intCLI_RATING * dblMontant
            arrRisqueAPRES(3) += dblMontant
            Select Case intCLI_RATING
                Case 1
                    arrRisqueAPRES(0) += dblMontant
                Case 2
                    arrRisqueAPRES(1) += dblMontant
                Case 3
                    arrRisqueAPRES(2) += dblMontant
            End Select
        End If
        ' With no rated amount at all, no ratio can be computed, so only the non-scored rule is checked.
        If CDbl(arrRisqueAPRES(3)) = 0 AndAlso IsNumeric(strScore) Then Return ""
        dblMontantTotal = CDbl(arrRisqueAPRES(3))
        dblRisque1 = CDbl(arrRisqueAPRES(0))
        dblRisque2 = CDbl(arrRisqueAPRES(1))
        dblRisque3 = CDbl(arrRisqueAPRES(2))
        dblRisqueFort = dblRisque1 + dblRisque2 + dblRisque3
        ' The weighted average rating times 100, rounded by CInt. For example, an index of 3000
        ' over 1500 gives 200. It is compared directly with RIS_COTE_MINI.
        intRisqueMoyen = CInt(If(dblMontantTotal <> 0, CInt(arrRisqueAPRES(4) / dblMontantTotal * 100), 0))

        'Control des seuils après les actions (en cours)***************************************************************

        If Not IsNumeric(strScore) Then
            If CBool(objTableSociete.Rows(0)("RIS_FILTRER_NON_SCORE")) Then
                strRetour = Traduire("Les règles fixées par le gestionnaire du risque imposent le filtrage des opérations concernant des clients non scorés.")
            End If
        ElseIf CInt(strScore) > 3 Then
            If gintIndicePondereCoface = 1 Then
                Dim ancienintRisqueMoyen As Integer = 0
                If arrRisqueAVANT(3) <> 0 Then
                    ' Calcul de l'ancien risque moyen pondéré
                    ancienintRisqueMoyen = CInt(arrRisqueAVANT(4) / arrRisqueAVANT(3) * 100)
                End If
                ' For a score above 3, the minimum is checked only when the index drops. For
                ' example, 6000 over 1000 gives 600; adding 1000 at score 4 gives 10000 over 2000,
                ' which is 500, lower than before, so 500 is tested against RIS_COTE_MINI.
                If ancienintRisqueMoyen > intRisqueMoyen Then
                    If Not objTableSociete.Rows(0)("RIS_COTE_MINI") Is DBNull.Value AndAlso intRisqueMoyen < CDbl(objTableSociete.Rows(0)("RIS_COTE_MINI")) Then
                        strRetour = Traduire("Cette action entraînera un risque de l'encours hors des limites imposées pour cette société") + " (" + Traduire("Indice pondéré de l'encours inférieur au seuil paramétré") + ")"
                    End If
                End If
            End If
        Else
            ' A numeric score with a zero total has already returned "", so every division in this
            ' branch has a non-zero total. For example, 600 rated 1 out of 2000 is 30%, which is
            ' compared with RIS_POURC_1.
            If dblRisque1 / dblMontantTotal * 100 > CDbl(objTableSociete.Rows(0)("RIS_POURC_1")) Then
                strRetour = Traduire("Cette action entraînera un risque de l'encours hors des limites imposées pour cette société") + " (" + Traduire("Pourcentage trop important pour le risque 1") + ")"
            End If
            If dblRisque2 / dblMontantTotal * 100 > CDbl(objTableSociete.Rows(0)("RIS_POURC_2")) Then
                strRetour = Traduire("Cette action entraînera un risque de l'encours hors des limites imposées pour cette société") + " (" + Traduire("Pourcentage trop important pour le risque 2") + ")"
            End If
            If dblRisque3 / dblMontantTotal * 100 > CDbl(objTableSociete.Rows(0)("RIS_POURC_3")) Then
                strRetour = Traduire("Cette action entraînera un risque de l'encours hors des limites imposées pour cette société") + " (" + Traduire("Pourcentage trop important pour le risque 3") + ")"
            End If
            If (dblRisqueFort / dblMontantTotal * 100) > CDbl(objTableSociete.Rows(0)("RIS_POURC_FORT")) Then
                strRetour = Traduire("Cette action entraînera un risque de l'encours hors des limites imposées pour cette société") + " (" + Traduire("Pourcentage trop important pour le risque fort") + ")"
            End If
            ' The amount limits apply only when the matching RIS_SAISIE_MONTANT flag is set. The
            ' "fort" figures are the sum of levels 1, 2 and 3.
            If CBool(objTableSociete.Rows(0)("RIS_SAISIE_MONTANT_1")) AndAlso dblRisque1 > CDbl(objTableSociete.Rows(0)("RIS_MONTANT_1")) Then
                strRetour = Traduire("Cette action entraînera un risque de l'encours hors des limites imposées pour cette société") + " (" + Traduire("Montant trop important pour le risque 1") + ")"
            End If
            If CBool(objTableSociete.Rows(0)("RIS_SAISIE_MONTANT_2")) AndAlso dblRisque2 > CDbl(objTableSociete.Rows(0)("RIS_MONTANT_2")) Then
                strRetour = Traduire("Cette action entraînera un risque de l'encours hors des limites imposées pour cette société") + " (" + Traduire("Montant trop important pour le risque 2") + ")"
            End If
            If CBool(objTableSociete.Rows(0)("RIS_SAISIE_MONTANT_3")) AndAlso dblRisque3 > CDbl(objTableSociete.Rows(0)("RIS_MONTANT_3")) Then
                strRetour = Traduire("Cette action entraînera un risque de l'encours hors des limites imposées pour cette société") + " (" + Traduire("Montant trop important pour le risque 3") + ")"
            End If
            If CBool(objTableSociete.Rows(0)("RIS_SAISIE_MONTANT_FORT")) AndAlso dblRisqueFort > CDbl(objTableSociete.Rows(0)("RIS_MONTANT_FORT")) Then
                strRetour = Traduire("Cette action entraînera un risque de l'encours hors des limites imposées pour cette société") + " (" + Traduire("Montant trop important pour le risque fort") + ")"
            End If
            If gintIndicePondereCoface = 1 AndAlso Not objTableSociete.Rows(0)("RIS_COTE_MINI") Is DBNull.Value AndAlso intRisqueMoyen < CDbl(objTableSociete.Rows(0)("RIS_COTE_MINI")) Then
                strRetour = Traduire("Cette action entraînera un risque de l'encours hors des limites imposées pour cette société") + " (" + Traduire("Indice pondéré de l'encours inférieur au seuil paramétré") + ")"
            End If
        End If
        Return strRetour

    End Function

    Public Function PortefeuilleSupprimerClient(Optional ByVal IdClientASupprimer As Integer = -1) As Boolean

        ' Works in two passes over the selected grid rows. The first pass blocks the whole
        ' deletion, with message 8910, as soon as any selected client still has a bill of the
        ' current company that is not in a remittance. After one confirmation, with the count
        ' shown when several rows are selected, the second pass removes each client's link to the
        ' company. It also removes the client and its accounts when no other company uses the
        ' client. The search panel is refreshed at the end.
        Dim strSQL As String
        Dim objTable As DataTable
        Dim objLigne As DataRowView
        Dim i As MsgBoxResult

        Dim intligne As Integer

        Dim blnValiderClient As Boolean = False

        Dim lestLignes As New List(Of Integer)(DataGrid1.DatagridRecupererView.GetSelectedRows())
        Dim gvWork As DevExpress.XtraGrid.Views.Grid.GridView
        gvWork = DataGrid1.DatagridRecupererView
        objTable = New DataTable
        Dim intIdClient As Integer

        intIdClient = gintIdElementSelectionne
        If IdClientASupprimer <> -1 Then intIdClient = IdClientASupprimer

        blnValiderClient = False
        For Each intligne In lestLignes
            objLigne = gvWork.GetRow(intligne)
            ' A row handle of -1 keeps the current intIdClient, which starts as the parameter or
            ' as gintIdElementSelectionne.
            If intligne <> -1 Then intIdClient = CInt(objLigne.Row("ID_CLIENT"))


            strSQL = "SELECT EFFET.EFF_NUM FROM EFFET WHERE EFFET.SOC_CODE = " & gintSocieteSelectionne & _
                               " And EFFET.ID_CLIENT = " & intIdClient & _
                               " And EFFET.REE_NUM IS NULL ;"
            objTable = RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModulePortefeuille.BDD)
            If objTable Is Nothing Then Return False
            If objTable.Rows.Count <> 0 Then
                AlerteAfficherMessage(8910)
                Return False
            End If
        Next

        If lestLignes.Count > 1 Then
            i = AlerteAfficherMessage(64051, lestLignes.Count)
        Else
            i = AlerteAfficherMessage(6405)
        End If

        If i <> vbYes Then Return False

        For Each intligne In lestLignes
            objLigne = gvWork.GetRow(intligne)
            If intligne <> -1 Then intIdClient = CInt(objLigne.Row("ID_CLIENT"))


            ' When the rating option is on, the client's SIREN is queued as a definitive stop with
            ' one of two rating-service routines, chosen by a global flag, before any row is
            ' deleted.
            If gintActiverCofaceRating = 1 Then
                strSQL = "SELECT CLIENT.CLI_SIREN FROM CLIENT WHERE CLIENT.ID_CLIENT = " & intIdClient & ";"
                objTable = Nothing
                objTable = RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModulePortefeuille.BDD)
                If Not objTable Is Nothing Then
                    If objTable.Rows.Count <> 0 Then
                        If gblnEllisphereFonctionnel Then
                            Call EllisphereAjoutOperationListe(GestionCrAutorisations.ListeCodeOpCr.ARRET_DEFINITIF_CLIENT, objTable.Rows(0)("CLI_SIREN").ToString, gintSocieteSelectionne)
                        Else
                            Call CofaceRatingAjoutOperationListe(GestionCrAutorisations.ListeCodeOpCr.ARRET_DEFINITIF_CLIENT, gintSocieteSelectionne, , , , objTable.Rows(0)("CLI_SIREN").ToString)
                        End If
                    End If
                End If
            End If

            objTable = Nothing
            strSQL = "SELECT COUNT(SOC_CODE) as NOMBRE" & _
                     " FROM SOCIETE_CLIENT " & _
                     " WHERE SOCIETE_CLIENT.ID_CLIENT = " & intIdClient.ToString & " ;"

            objTable = RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModulePortefeuille.BDD)

            If objTable Is Nothing Then Return False

            ' AndAlso makes question 69689 appear only for a single selected client that is linked
            ' to several companies. For example, with NOMBRE = 3 and two rows selected, the flag
            ' stays False and only the current company's link is removed.
            blnValiderClient = (CInt(objTable.Rows(0).Item("NOMBRE")) > 1 AndAlso lestLignes.Count = 1 AndAlso AlerteAfficherMessage(69689) = vbYes)

            If CInt(objTable.Rows(0).Item("NOMBRE")) = 1 OrElse blnValiderClient Then
                strSQL = "DELETE * FROM DOMICILIATION_CLIENT WHERE ID_CLIENT = " & intIdClient.ToString & ";"
                ExecuterRequete(strSQL, AccesModules.ListeModule.ModulePortefeuille.BDD)
                ' The log reads CLI_CODE from CLIENT, so it must run before the CLIENT row is
                ' deleted on the next lines.
                GestionLog.InsertLog(Traduire("Portefeuille"), CodeActionLog.LogSuppression, TypeElementLog.LogClient, , , , , , , Traduire("Suppression du client") & " '" & TransformeCStr(RecupererDonneeChamp(AccesModules.ListeModule.ModulePortefeuille.BDD, "CLIENT", "CLI_CODE", "ID_CLIENT = " & intIdClient)) & "'")
                strSQL = "DELETE * FROM CLIENT WHERE ID_CLIENT = " & intIdClient.ToString & ";"
                ExecuterRequete(strSQL, AccesModules.ListeModule.ModulePortefeuille.BDD)
            End If

            ' When the user chose to delete from every company, all links of the client are
            ' removed; otherwise only the link to gintSocieteSelectionne goes.
            strSQL = "DELETE * FROM SOCIETE_CLIENT WHERE ID_CLIENT = " & intIdClient.ToString & (If(Not blnValiderClient, " AND SOC_CODE = " & gintSocieteSelectionne.ToString & ";", ""))
            ExecuterRequete(strSQL, AccesModules.ListeModule.ModulePortefeuille.BDD)
        Next

        Call Recherche.RechercheMAJPanelRecherche(False, , False, True)

        Return True

    End Function

    Public Function PortefeuilleSupprimerCompte(ByVal intIdCompte As Integer) As Boolean

        ' Refuses, with message 8950, when a bill of the current company on this account is not
        ' yet in a remittance. Otherwise it deletes the account with no confirmation, logs its
        ' bank details and the client code, and refreshes the search panel.
        Dim strSQL As String
        Dim objTable As DataTable
        Dim objLigne As DataRow

        '****************************** TICKET 376619 - HELPDESK 82233 *****************************  Le 09/02/09
        strSQL = "SELECT EFFET.EFF_NUM FROM EFFET WHERE EFFET.SOC_CODE = " & gintSocieteSelectionne & _
                 " And EFFET.DOC_CODE = " & intIdCompte & _
                 " And EFFET.REE_NUM IS NULL ;"
        objTable = New DataTable
        objTable = RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModulePortefeuille.BDD)
        If objTable Is Nothing Then Return False
        If objTable.Rows.Count <> 0 Then
            AlerteAfficherMessage(8950)
            Return False
        End If

        'Création de la ligne pour mettre à jour Logs
        objLigne = RecupererDonneesDataRow("SELECT DOC_CB+DOC_CG+DOC_COMPTE+DOC_CLERIB AS RIB, CLI_CODE FROM DOMICILIATION_CLIENT, CLIENT WHERE DOC_CODE = " & intIdCompte & " AND CLIENT.ID_CLIENT = DOMICILIATION_CLIENT.ID_CLIENT", AccesModules.ListeModule.ModulePortefeuille.BDD)

        strSQL = "DELETE * FROM DOMICILIATION_CLIENT WHERE DOC_CODE = " & intIdCompte & ";"
        ExecuterRequete(strSQL, AccesModules.ListeModule.ModulePortefeuille.BDD)

        If Not objLigne Is Nothing Then GestionLog.InsertLog(Traduire("Portefeuille"), CodeActionLog.LogSuppression, TypeElementLog.LogRIB, , , , , , , Traduire("Suppression du compte") & " '" & TransformeCStr(objLigne(0)) & "' " & Traduire("du client") & " '" & TransformeCStr(objLigne(1)) & "'")

        Call Recherche.RechercheMAJPanelRecherche(False, , False, True)

        Return True

    End Function

    Public Function PortefeuilleSupprimerEffet(Optional ByVal intIdSoc As Integer = -1, Optional ByVal intIdEffet As Integer = -1) As Boolean

        ' Asks one confirmation, with the count when several rows are selected, then deletes the
        ' chosen bills in a single transaction. When intIdEffet is given, the first selected row
        ' only triggers one DELETE for that bill and the loop stops. Otherwise each selected row's
        ' EFF_NUM is deleted.
        Dim i As MsgBoxResult = MsgBoxResult.Cancel
        Dim j As Integer

        If DataGrid1.gvFrame2PortEnAttente.GetSelectedRows.Length <= 1 Then
            i = AlerteAfficherMessage(6400)
        Else
            i = AlerteAfficherMessage(64001, DataGrid1.gvFrame2PortEnAttente.GetSelectedRows.Length)
        End If

        If i <> vbYes Then Return False


        'MSGBOX POUR EFFACER
        'EFFACEMENT DE LA LIGNE
        Dim arrqueries As New List(Of String)

        Dim blnOk As Boolean
        For Each j In DataGrid1.gvFrame2PortEnAttente.GetSelectedRows

            blnOk = False

            ' After the first row intIdEffet no longer holds -1, so it is the list count that
            ' keeps every later row reading its own EFF_NUM from the grid.
            If intIdEffet = -1 OrElse arrqueries.Count > 0 Then
                intIdEffet = DataGrid1.gvFrame2PortEnAttente.GetRowCellValue(j, "EFF_NUM").ToString
            Else
                blnOk = True
            End If
            arrqueries.Add("DELETE * FROM EFFET WHERE EFF_NUM = " & (IIf(intIdEffet <> -1, intIdEffet, gintIdElementSelectionne)).ToString & ";")
            If gintActiverCofaceRating = 1 Then
                ' With the rating option on, the bill's forcing context is deleted in the same
                ' transaction as the bill.
                arrqueries.Add("DELETE * FROM CONTEXTE_FORCAGE WHERE EFF_NUM = " & (IIf(intIdEffet <> -1, intIdEffet, gintIdElementSelectionne)).ToString & ";")
            End If
            If blnOk Then Exit For
        Next j
        ExecuterTransaction(arrqueries.ToArray, AccesModules.ListeModule.ModulePortefeuille.BDD)

        Call Recherche.RechercheMAJPanelRecherche(False, , False, True)
        Return True
    End Function

    Public Function PortefeuilleSupprimerRemise() As Boolean

        ' Deletes, for each selected row, the bills of that remittance and then the remittance
        ' itself. This removes the bills, unlike PortefeuilleCorrigerRemise, which only unlinks
        ' them. With the rating option on, it then removes every forcing context whose bill no
        ' longer exists anywhere, not only those of this remittance.
        Dim strSQL As String
        Dim i As MsgBoxResult
        Dim intIdRemise As Integer
        Dim lestLignes As New List(Of Integer)(DataGrid1.DatagridRecupererView.GetSelectedRows())
        Dim gvWork As DevExpress.XtraGrid.Views.Grid.GridView
        gvWork = DataGrid1.DatagridRecupererView
        If lestLignes.Count > 1 Then
            i = AlerteAfficherMessage(64401, lestLignes.Count)
        Else
            i = AlerteAfficherMessage(6440)
        End If

        If i <> vbYes Then Return False
        For Each intligne As Integer In lestLignes
            Dim objLigne As DataRowView = gvWork.GetRow(intligne)
            If intligne <> -1 Then intIdRemise = CInt(objLigne.Row("REE_NUM"))

            strSQL = "DELETE * FROM EFFET WHERE REE_NUM = " & intIdRemise.ToString & ";"
            ExecuterRequete(strSQL, AccesModules.ListeModule.ModulePortefeuille.BDD)

            strSQL = "DELETE * FROM REMISE_EFFET WHERE REE_NUM = " & intIdRemise.ToString & ";"
            ExecuterRequete(strSQL, AccesModules.ListeModule.ModulePortefeuille.BDD)

            If gintActiverCofaceRating = 1 Then
                Dim objTable As DataTable
                strSQL = "SELECT CONTEXTE_FORCAGE.EFF_NUM FROM CONTEXTE_FORCAGE LEFT JOIN EFFET ON CONTEXTE_FORCAGE.EFF_NUM = EFFET.EFF_NUM WHERE EFFET.EFF_NUM Is Null;"
                objTable = RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModulePortefeuille.BDD)
                If Not objTable Is Nothing Then
                    Dim j As Integer
                    ' With no orphan rows, the array has an upper bound of -1 and is empty.
                    Dim arrqueries(objTable.Rows.Count - 1) As String
                    For j = 0 To objTable.Rows.Count - 1
                        arrqueries(j) = "DELETE * FROM CONTEXTE_FORCAGE WHERE EFF_NUM = " & objTable.Rows(j).Item(0).ToString & ";"
                    Next 'réalisation de la transaction pour la table

                    ExecuterTransaction(arrqueries, AccesModules.ListeModule.ModulePortefeuille.BDD)
                End If
            End If

        Next

        Call Recherche.RechercheMAJPanelRecherche(False, , False, True)
        Return True
    End Function

    Public Sub PortefeuillePurgerHistorique(Optional ByVal intIdCompte As Integer = 0)

        ' Gets the remittances to purge: those of account intIdCompte when it is above zero, and
        ' otherwise those dated more than gintDureeHistorique days ago. For example, with 365
        ' days, a remittance from 400 days ago is purged and one from exactly 365 days ago is
        ' kept. Bills are deleted in one transaction before their remittances in a second one, so
        ' no remaining bill points to a deleted remittance.
        Dim objTable As DataTable
        Dim strSQL As String
        Dim i As Integer

        If intIdCompte > 0 Then
            strSQL = "SELECT REE_NUM FROM REMISE_EFFET WHERE DOS_CODE = " & intIdCompte.ToString & ";"
        Else
            strSQL = "SELECT REE_NUM FROM REMISE_EFFET WHERE DateDiff('d', REE_DATE, Date()) > " & gintDureeHistorique.ToString & ";"
        End If

        objTable = New DataTable
        objTable = RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModulePortefeuille.BDD)

        If objTable Is Nothing Then Exit Sub
        If objTable.Rows.Count = 0 Then Exit Sub

        '*********Requete de suppression EFFET*****************

        Dim arrqueriesEffet(objTable.Rows.Count - 1) As String
        Dim arrqueriesRemises(objTable.Rows.Count - 1) As String

        For i = 0 To objTable.Rows.Count - 1

            arrqueriesEffet(i) = "DELETE * FROM EFFET WHERE REE_NUM = " & CInt(objTable.Rows(i)("REE_NUM")) & ";"
            arrqueriesRemises(i) = "DELETE * FROM REMISE_EFFET WHERE REE_NUM = " & CInt(objTable.Rows(i)("REE_NUM")) & ";"

        Next
        ExecuterTransaction(arrqueriesEffet, AccesModules.ListeModule.ModulePortefeuille.BDD)
        ExecuterTransaction(arrqueriesRemises, AccesModules.ListeModule.ModulePortefeuille.BDD)

    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''


    '    PURGE DES CLIENTS, DOMICILIATIONS ET EFFETS DE LA SOCIETE SELECTIONNEE
    '    LES CLIENTS QUI NE SONT PLUS RATTACHES A AUCUNE SOCIETE SONT SUPPRIMES

    Public Function PortefeuillePurgerBases() As Boolean

        ' Removes the current company's client links first, so that the orphan query then finds
        ' the clients whose only link was this one. Their CLIENT rows and their accounts are
        ' deleted in two separate transactions. The company's bills are deleted last. False is
        ' returned when the first or last statement gives -1 or when the orphan query fails.
        Dim strQuery As String
        Dim objTable As DataTable
        Dim i As Integer

        strQuery = "DELETE * FROM SOCIETE_CLIENT WHERE SOC_CODE = " & gintSocieteSelectionne.ToString & ";"
        If ExecuterRequete(strQuery, AccesModules.ListeModule.ModulePortefeuille.BDD) = -1 Then Return False

        strQuery = "SELECT DISTINCTROW CLIENT.ID_CLIENT FROM CLIENT" & _
                               " LEFT JOIN SOCIETE_CLIENT ON CLIENT.ID_CLIENT = SOCIETE_CLIENT.ID_CLIENT" & _
                               " WHERE SOCIETE_CLIENT.ID_CLIENT Is Null;"

        objTable = RecupererDonneesBase(strQuery, AccesModules.ListeModule.ModulePortefeuille.BDD)
        If objTable Is Nothing Then Return False

        ' When no client is left orphaned, both arrays are empty.
        Dim arrqueriesClient(objTable.Rows.Count - 1) As String
        Dim arrqueriesDomiciliation(objTable.Rows.Count - 1) As String

        For i = 0 To objTable.Rows.Count - 1

            arrqueriesClient(i) = "DELETE * FROM CLIENT WHERE ID_CLIENT = " & objTable.Rows(i)("ID_CLIENT").ToString & ";"
            arrqueriesDomiciliation(i) = "DELETE * FROM DOMICILIATION_CLIENT WHERE ID_CLIENT = " & objTable.Rows(i)("ID_CLIENT").ToString & ";"

        Next

        ExecuterTransaction(arrqueriesClient, AccesModules.ListeModule.ModulePortefeuille.BDD)
        ExecuterTransaction(arrqueriesDomiciliation, AccesModules.ListeModule.ModulePortefeuille.BDD)

        strQuery = "DELETE * FROM EFFET WHERE SOC_CODE = " & gintSocieteSelectionne & ";"
        If ExecuterRequete(strQuery, AccesModules.ListeModule.ModulePortefeuille.BDD) = -1 Then Return False
        Return True

    End Function

    ''''''''''''''''''''''''''''''''''''''''''''''
    'PERMETTRAIT DE CORRIGER LA REMISE EN SUPPRIMANT UN EFFET (mais a priori jamais utilisée)
    ''''''''''''''''''''''''''''''''''''''''''''''
    Public Function PortefeuilleCorrigerRemise() As Boolean

        ' Works on the remittance gintIdElementSelectionne. If any of its bills points to an
        ' account that no longer exists, message 8820 is shown and True is returned with nothing
        ' changed. Otherwise, after confirmation 6700, the bills are unlinked so they are pending
        ' again, with their rating cleared when the rating option is on. The remittance row is
        ' deleted, orphan forcing contexts are removed, the correction is logged and the search
        ' panel is refreshed. A failed count query shows 8104 and returns False.
        Dim objTable As DataTable
        Dim strSQL As String

        strSQL = "Select count(EFFET.EFF_NUM) AS NOMBRE" & _
                 " FROM EFFET LEFT JOIN DOMICILIATION_CLIENT ON EFFET.DOC_CODE = DOMICILIATION_CLIENT.DOC_CODE" & _
                 " WHERE (DOMICILIATION_CLIENT.DOC_CODE) Is Null AND EFFET.REE_NUM = " & gintIdElementSelectionne.ToString & ";"

        objTable = New DataTable
        objTable = RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModulePortefeuille.BDD)
        If objTable Is Nothing OrElse objTable.Rows.Count = 0 Then
            AlerteAfficherMessage(8104)
            Return False
        End If

        If CInt(objTable.Rows(0).Item("NOMBRE")) > 0 Then
            AlerteAfficherMessage(8820)
            Return True
        End If

        Dim blnOk As MsgBoxResult

        blnOk = AlerteAfficherMessage(6700)

        If blnOk = vbYes Then
            ' Setting REE_NUM to NULL puts the bills back among the pending ones, which is what
            ' the pending queries test.
            strSQL = "UPDATE EFFET SET REE_NUM = NULL"

            If gintActiverCofaceRating = 1 Then
                strSQL = strSQL & ", CLI_RATING = NULL"
            End If

            strSQL = strSQL & " WHERE REE_NUM = " & gintIdElementSelectionne & ";"
            ExecuterRequete(strSQL, AccesModules.ListeModule.ModulePortefeuille.BDD)


            strSQL = "DELETE * FROM REMISE_EFFET WHERE REE_NUM = " & gintIdElementSelectionne & ";"
            ExecuterRequete(strSQL, AccesModules.ListeModule.ModulePortefeuille.BDD)

            If gintActiverCofaceRating = 1 Then
                objTable = Nothing
                strSQL = "SELECT CONTEXTE_FORCAGE.EFF_NUM FROM CONTEXTE_FORCAGE LEFT JOIN EFFET ON CONTEXTE_FORCAGE.EFF_NUM = EFFET.EFF_NUM WHERE EFFET.EFF_NUM Is Null;"
                objTable = RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModulePortefeuille.BDD)
                If Not objTable Is Nothing Then
                    Dim i As Integer
                    Dim arrqueries(objTable.Rows.Count - 1) As String
                    For i = 0 To objTable.Rows.Count - 1
                        arrqueries(i) = "DELETE * FROM CONTEXTE_FORCAGE WHERE EFF_NUM = " & objTable.Rows(i).Item(0).ToString & ";"
                    Next 'réalisation de la transaction pour la table

                    ExecuterTransaction(arrqueries, AccesModules.ListeModule.ModulePortefeuille.BDD)
                End If
            End If
            'GESTION DES LOGS
            '$********************************************************
            '$** POINT DE CONTROLE N°20
            '$********************************************************

            GestionLogs.GestionLog.InsertLog(Traduire("Portefeuille"), CodeActionLog.LogCorrection, TypeElementLog.LogRemise, "", True, , True, , , Traduire("Correction d'une remise d'effets") & ".")

            Call Recherche.RechercheMAJPanelRecherche(False, , False, True)

        End If
        Return True

    End Function
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'FUNCTION PERMETTANT DE TESTER SI LES VERROUS SONT DISPONIBLES
    'CONTROLE DE VERROUILLAGE DES ELEMENTS
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Function PortefeuilleTestAvantRemise() As Boolean

        ' Three checks must pass in order: the portfolio-level lock for this user and company
        ' (8804), the lock state of the displayed bills (8805), and then each grid row compared
        ' with the company's bills just read from the database. A row is refused when it is
        ' already in a remittance (8813), when its EFF_ACCEPT is 3 or null (8817), or when no
        ' database row matches all twelve values (8809), for instance after another user changed
        ' the bill.
        Dim i As Integer = 0
        Dim blnOk As Boolean = True

        Dim objTableVerrouillage As DataTable
        Dim strSQL As String


        objTableVerrouillage = New DataTable
        objTableVerrouillage = DataGrid1.DataGridRecupererTable
        'CONTROLE VERROU TYPE PORTEFEUILLE        '''

        blnOk = ConnexionVerouiller(gintIdUtilisateur, 0, 0, gintSocieteSelectionne, -1, 0, _
                                    ListeTypeElement.TYPE_REMISE_PORT_PORTEFEUILLE, -1)

        If blnOk = False Then
            AlerteAfficherMessage(8804)
            Return False
        End If

        'TEST VERROUILLAGE DES ELEMENTS DE TYPE EFFET OU REMISE_EFFET
        blnOk = ConnexionVerifierVerrouillageElements(ListeTypeElement.TYPE_PREL, objTableVerrouillage, "EFF_NUM", gintSocieteSelectionne)
        If blnOk = False Then
            AlerteAfficherMessage(8805)
            Return False
        End If

        'RECUPERATION DE LA LISTE DES EFFETS SUR LESQUELS ON EFFECTUE UN REMISE OU NON POUR PAS QU'IL PUISSE Y AVOIR DE CONFLIT
        Dim lignerech As Integer

        Dim objTableEnAttente As DataTable
        objTableEnAttente = New DataTable
        strSQL = "SELECT EFF_NUM, CLI_CODE, EFF_RS, EFF_MONTANT, EFF_ECHEANCE, EFF_REFTIRE, EFF_CATEGORIE, EFF_AGENCE, EFF_CG, EFF_COMPTE, EFF_CB, EFF_ACCEPT, REE_NUM FROM EFFET WHERE SOC_CODE = " & gintSocieteSelectionne & ";"
        objTableEnAttente = RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModulePortefeuille.BDD)

        Dim objDataViewCheck As DataView
        objDataViewCheck = New DataView(objTableEnAttente)
        'RAJOUTER ICI LES CLES PRIMAIRES
        objDataViewCheck.Sort = "EFF_NUM, CLI_CODE, EFF_RS, EFF_MONTANT, EFF_ECHEANCE, EFF_REFTIRE, EFF_CATEGORIE, " & _
                "EFF_AGENCE, EFF_CG, EFF_COMPTE, EFF_CB, EFF_ACCEPT "

        ' Find with several keys needs the values in the same order as the sort columns; var(0) to
        ' var(11) follow that order, so any single difference gives -1.
        Dim var(11) As Object
        For i = 0 To objTableVerrouillage.Rows.Count - 1

            var(0) = objTableVerrouillage.Rows(i).Item("EFF_NUM")
            var(1) = objTableVerrouillage.Rows(i).Item("CLI_CODE")
            var(2) = objTableVerrouillage.Rows(i).Item("EFF_RS")
            var(3) = objTableVerrouillage.Rows(i).Item("EFF_MONTANT")
            var(4) = objTableVerrouillage.Rows(i).Item("EFF_ECHEANCE")
            var(5) = objTableVerrouillage.Rows(i).Item("EFF_REFTIRE")
            var(6) = objTableVerrouillage.Rows(i).Item("EFF_CATEGORIE")
            var(7) = objTableVerrouillage.Rows(i).Item("EFF_AGENCE")
            var(8) = objTableVerrouillage.Rows(i).Item("EFF_CG")
            var(9) = objTableVerrouillage.Rows(i).Item("EFF_COMPTE")
            var(10) = objTableVerrouillage.Rows(i).Item("EFF_CB")
            var(11) = objTableVerrouillage.Rows(i).Item("EFF_ACCEPT")
            lignerech = objDataViewCheck.Find(var)
            If lignerech >= 0 Then
                If Not objDataViewCheck(lignerech).Item("REE_NUM") Is DBNull.Value Then
                    'la ligne a déjà été remise
                    AlerteAfficherMessage(8813)
                    Return False
                ElseIf Not objDataViewCheck(lignerech).Item("EFF_ACCEPT") Is DBNull.Value AndAlso objDataViewCheck(lignerech).Item("EFF_ACCEPT").ToString = 3 Then
                    'Cas du prelèvement REJETE
                    AlerteAfficherMessage(8817)
                    Return False
                ElseIf objDataViewCheck(lignerech).Item("EFF_ACCEPT") Is DBNull.Value Then
                    'Cas du prelèvement REJETE
                    AlerteAfficherMessage(8817)
                    Return False
                End If
            Else
                'on a pas trouvé la ligne
                AlerteAfficherMessage(8809)
                Return False
            End If
        Next
        Return True
    End Function

    Public Function PortefeuilleGestionRemise(ByVal intIdCompte As Integer, ByVal TableATraiter As DataTable, ByVal strDonneesSociete() As String, ByVal strCodeEntree As String, ByVal strCodeDailly As String, ByVal DateDeRemiseOuEcheance As Date, ByVal DateDeValeur As Date, ByVal DateDeRemise As Date, Optional ByVal strReferenceRemise As String = Nothing, Optional ByVal blnPoserQuestion As Boolean = True, Optional ByVal blnAddPieceJointe As Boolean = False, Optional ByVal strPathPieceJointe As String = Nothing, Optional ByVal strCommentairePieceJointe As String = Nothing, Optional ByRef blnAnnulation As Boolean = False) As Boolean

        'creer le fichier de remise si nécessaire
        If strDonneesSociete.Length = 8 Then

            'DEPLACEMENT DU BLOC ICI POUR EVITER LA BOUCLE
            If gstrNomFichierRemise Is Nothing Then
                gstrNomFichierRemise = strDonneesSociete(0) & ".LCR"
            End If
            Dim GestionFichierRemise As GestionFichier
            Dim blnAdd As Boolean

            GestionFichierRemise = New GestionFichier(gstrCheminRemises, gstrNomFichierRemise)
            blnAdd = True

            ' The path is taken from the first GestionFichier, and taken again if the conflict
            ' form gives a new name.
            Toolbar1.gstrCheminFichierRemiseCreee = GestionFichierRemise.RecupererCheminFichierRemise
            If GestionFichierRemise.TestFichierExist Then
                If blnPoserQuestion Then
                    Dim varChoixRemise As String = Nothing

                    'creation de la form de creation d'une remise
                    Using fCR As New FormConflitCreationRemise(gstrNomFichierRemise, True)
                        'si la form n'est pas auto
                        If Not fCR.IsAuto Then
                            fCR.ShowDialog()
                        End If
                        varChoixRemise = fCR.ChoixRemise
                        ' Only CREATE changes gstrNomFichierRemise. The record writers open the
                        ' file by this global name, so it must change before
                        ' PortefeuilleCreerRemise runs.
                        If varChoixRemise = "CREATE" Then
                            gstrNomFichierRemise = fCR.NouveauNomFichier
                        End If
                    End Using

                    'SOULIGNER LA RAISON DE L'ANNULATION
                    If varChoixRemise Is Nothing Then
                        blnAnnulation = True
                        Return False
                    End If

                    'traitement du choix de la remise
                    If varChoixRemise = "ADD" Then
                        blnAdd = True
                    ElseIf varChoixRemise = "DELETE" Then
                        ' DELETE goes through PortefeuilleCreerRemise without the
                        ' existing-remittance flag. That call runs CreerFichier on the same path
                        ' and, on failure, deletes the file instead of restoring a backup.
                        blnAdd = False
                    Else
                        'creation de la nouvelle remise
                        GestionFichierRemise = New GestionFichier(gstrCheminRemises, gstrNomFichierRemise)
                        Toolbar1.gstrCheminFichierRemiseCreee = GestionFichierRemise.RecupererCheminFichierRemise
                        'on cree le fichier
                        GestionFichierRemise.CreerFichier()

                        Dim blnok As Boolean

                        blnok = PortefeuilleCreerRemise(GestionFichierRemise, TableATraiter, strDonneesSociete, intIdCompte, strCodeEntree, strCodeDailly, DateDeRemiseOuEcheance, DateDeValeur, DateDeRemise, strReferenceRemise)

                        If blnok Then
                            If blnAddPieceJointe Then
                                TSS.AjoutPieceJointe(GestionFichierRemise.RecupererCheminFichierRemise, strPathPieceJointe, strCommentairePieceJointe)
                            End If
                        End If
                        Return blnok
                    End If
                Else
                    ' With no question asked, an existing file always gets the new remittance
                    ' appended to it.
                    blnAdd = True
                End If

                'creation de la remise dans le fichier existant
                If blnAdd Then
                    Dim blnok As Boolean

                    blnok = PortefeuilleCreerRemise(GestionFichierRemise, TableATraiter, strDonneesSociete, intIdCompte, strCodeEntree, strCodeDailly, DateDeRemiseOuEcheance, DateDeValeur, DateDeRemise, strReferenceRemise, True)

                    If blnok Then
                        If blnAddPieceJointe Then
                            TSS.AjoutPieceJointe(GestionFichierRemise.RecupererCheminFichierRemise, strPathPieceJointe, strCommentairePieceJointe)
                        End If
                    End If
                    Return blnok

                Else
                    'creation de la remise dans un nouveau fichier


                    Dim blnok As Boolean

                    blnok = PortefeuilleCreerRemise(GestionFichierRemise, TableATraiter, strDonneesSociete, intIdCompte, strCodeEntree, strCodeDailly, DateDeRemiseOuEcheance, DateDeValeur, DateDeRemise, strReferenceRemise)

                    If blnok Then
                        If blnAddPieceJointe Then
                            TSS.AjoutPieceJointe(GestionFichierRemise.RecupererCheminFichierRemise, strPathPieceJointe, strCommentairePieceJointe)
                        End If
                    End If
                    Return blnok
                End If

            Else
                'creation de la remise dans un nouveau fichier
                GestionFichierRemise.CreerFichier()

                Dim blnok As Boolean

                blnok = PortefeuilleCreerRemise(GestionFichierRemise, TableATraiter, strDonneesSociete, intIdCompte, strCodeEntree, strCodeDailly, DateDeRemiseOuEcheance, DateDeValeur, DateDeRemise, strReferenceRemise)

                If blnok Then
                    If blnAddPieceJointe Then
                        TSS.AjoutPieceJointe(GestionFichierRemise.RecupererCheminFichierRemise, strPathPieceJointe, strCommentairePieceJointe)
                    End If
                End If
                Return blnok
            End If
        End If

        Return False


    End Function

    Public Function PortefeuilleCreerRemise(ByRef FichierRemise As GestionFichier, ByVal TableATraiter As DataTable, _
                                                ByVal strDonneesSociete() As String, ByVal intIdCompte As Integer, _
                                                ByVal strCodeEntree As String, ByVal strCodeDailly As String, _
                                                ByVal DateDeRemiseOuEcheance As Date, ByVal DateDeValeur As Date, _
                                                ByVal DateDeRemise As Date, _
                                                Optional ByVal strReferenceRemise As String = Nothing, _
                                                Optional ByVal blnRemiseExistante As Boolean = False) As Boolean


        ' Writes the header, the details and then the total, each step only if the previous one
        ' succeeded, with all three sharing the module counter and running total. On failure or
        ' exception the Finally block resets both. It then deletes the file when the file was new,
        ' or restores the backup when appending, and reports the result together with the
        ' exception text. The writers open their own handle by the global name, so FichierRemise
        ' must point to that same file.
        Dim blnOk As Boolean = True, i As Boolean
        Dim strRequete As String = ""

        Try

            If Not blnRemiseExistante Then
                i = FichierRemise.CreerFichier()

                ' Return inside Try still runs Finally, but blnOk is still True there, so this
                ' failure causes no reset, deletion or second message.
                If Not i Then
                    AlerteAfficherMessage(8400, FichierRemise.RecupererCheminFichierRemise)
                    Return False
                End If

            End If

            'création de l'entête de la remise de prélèvement CFONB 60
            If blnOk Then blnOk = PortefeuilleCreerEnteteRemise(strDonneesSociete, intIdCompte, strCodeEntree, strCodeDailly, DateDeRemiseOuEcheance, DateDeValeur, DateDeRemise, strReferenceRemise)


            'création des détails de la remise
            If blnOk Then blnOk = PortefeuilleCreerDetailRemise(TableATraiter, True)

            'creation du total de la remise
            If blnOk Then blnOk = PortefeuilleCreerTotalRemise()

        Catch e As Exception
            ' The exception text is kept for the alert shown in Finally.
            blnOk = False
            strRequete = e.Message

        Finally
            'traitement déconnexion et revert
            If Not blnOk Then
                intNumEnregistrement = 1
                dblTotalRemise = 0
                'gerer le fichier si il avait deja une remise
                If Not blnRemiseExistante Then
                    'SUPPRESSION DE LA REMISE OU RESTAURATION SI ELLE EXISTE
                    If Not FichierRemise.SupprimeFichier Then
                        AlerteAfficherMessage(8408, FichierRemise.RecupererCheminFichierRemise, strRequete)
                    Else
                        AlerteAfficherMessage(8407, FichierRemise.RecupererCheminFichierRemise, strRequete)
                    End If
                Else
                    'restauration de l'ancienne remise
                    If Not FichierRemise.RestaurerSauvegardeFichier Then
                        AlerteAfficherMessage(8410, FichierRemise.RecupererCheminFichierRemise, strRequete)
                    Else
                        AlerteAfficherMessage(8409, FichierRemise.RecupererCheminFichierRemise, strRequete)
                    End If
                End If

            End If
        End Try
        Return blnOk

    End Function

    Private Function PortefeuilleCreerEnteteRemise(ByVal strDonneesSociete() As String, ByVal intIdCompte As Integer, _
            ByVal strCodeEntree As String, ByVal strCodeDailly As String, _
            ByVal DateDeRemiseOuEcheance As Date, ByVal DateDeValeur As Date, _
            ByVal DateDeRemise As Date, _
            Optional ByVal strReferenceRemise As String = Nothing) As Boolean

        ' Builds the "03" "60" header with the current record number. It uses company fields 7, 1,
        ' 2, 3, 4, 5 and 6, each passed to ComblerString with the width given as its last
        ' argument. strCodeEntree and strCodeDailly are added as they are, so the caller must
        ' supply them at their exact width. If the array does not hold 8 entries, nothing is
        ' written and the function ends with its default False.
        Dim objgestion As GestionFichier
        objgestion = New GestionFichier(gstrCheminRemises, gstrNomFichierRemise)
        Dim blnOk As Boolean

        Dim strEnregistrement As String = ""
        If strDonneesSociete.Length = 8 Then
            strEnregistrement = strEnregistrement & "03"
            strEnregistrement = strEnregistrement & "60"
            strEnregistrement = strEnregistrement & CreerNumeroEnregistrementRemise(intNumEnregistrement)
            strEnregistrement = strEnregistrement & ComblerString(strDonneesSociete(7), , , 6)
            strEnregistrement = strEnregistrement & ComblerString("") 'BLANC SUR 6
            strEnregistrement = strEnregistrement & ComblerString(Format(DateDeRemise, "ddMMyy"), , , 6)
            strEnregistrement = strEnregistrement & ComblerString(strDonneesSociete(1), , , 24) 'NOM DE LA SOCIETE
            strEnregistrement = strEnregistrement & ComblerString(strDonneesSociete(2), , , 24)
            strEnregistrement = strEnregistrement & strCodeEntree
            strEnregistrement = strEnregistrement & strCodeDailly
            strEnregistrement = strEnregistrement & "E"
            strEnregistrement = strEnregistrement & ComblerString(strDonneesSociete(3), , , 5)
            strEnregistrement = strEnregistrement & ComblerString(strDonneesSociete(4), , , 5)
            strEnregistrement = strEnregistrement & ComblerString(strDonneesSociete(5), True, "0", 11)
            strEnregistrement = strEnregistrement & ComblerString("", , , 16)
            ' A DateDeValeur left at the default Date is written as six blanks instead of a date.
            If Not DateDeValeur = DateNULL Then
                strEnregistrement = strEnregistrement & ComblerString(Format(DateDeValeur, "ddMMyy"), , , 6)
            Else
                strEnregistrement = strEnregistrement & ComblerString("", , , 6)
            End If
            strEnregistrement = strEnregistrement & ComblerString("", , , 10)
            strEnregistrement = strEnregistrement & ComblerString(strDonneesSociete(6), , , 15) 'code ISO
            strEnregistrement = strEnregistrement & ComblerString(strReferenceRemise, True, , 11) 'reference tireur

            ' The header takes one record number; for example, with a fresh counter the header is
            ' 1 and the first detail is 2.
            intNumEnregistrement += 1
            blnOk = objgestion.EcrireFichier(strEnregistrement)
            Return blnOk
        End If

    End Function


    Private Function PortefeuilleCreerDetailRemise(ByVal TableATraiter As DataTable, ByVal blnEnregistrement16 As Boolean) As Boolean
        Dim blnerror As Boolean
        Dim objgestion As GestionFichier
        Dim i As Integer
        ' Writes a "06" detail record for each row, then a "16" address record when both
        ' blnEnregistrement16 and gblnSaisieAdresseObligatoire are set. Each record uses up one
        ' number: with two bills and addresses, the numbers are 2 and 3, then 4 and 5, and the
        ' total gets 6. DBNull values in several columns are replaced by "" in the caller's table.
        ' A failed write does not stop the loop; the function returns False once every row has
        ' been tried.
        objgestion = New GestionFichier(gstrCheminRemises, gstrNomFichierRemise)

        blnerror = False
        For Each objCommande As DataRow In TableATraiter.Rows

            'Affectation de contenu de l'objet commande
            Dim strEnregistrement As String
            strEnregistrement = Nothing
            strEnregistrement += "06"
            strEnregistrement += "60"
            strEnregistrement += CreerNumeroEnregistrementRemise(intNumEnregistrement)
            strEnregistrement += ComblerString("")
            strEnregistrement += ComblerString("", , , 2)
            If objCommande.Item("EFF_REFTIRE") Is DBNull.Value Then
                objCommande.Item("EFF_REFTIRE") = ""
            End If
            strEnregistrement += ComblerString(objCommande.Item("EFF_REFTIRE"), True, "0", 10)
            strEnregistrement += ComblerString(objCommande.Item("EFF_RS"), , , 24)
            If objCommande.Item("EFF_AGENCE") Is DBNull.Value Then
                objCommande.Item("EFF_AGENCE") = ""
            End If
            strEnregistrement += ComblerString(objCommande.Item("EFF_AGENCE"), , , 24)
            ' EFF_ACCEPT is added as the plain integer text, without padding.
            strEnregistrement &= CInt(objCommande.Item("EFF_ACCEPT"))
            strEnregistrement += ComblerString("", , , 2)
            strEnregistrement += objCommande.Item("EFF_CB").ToString ' copie du code banque
            strEnregistrement += objCommande.Item("EFF_CG").ToString ' copie du code guichet
            strEnregistrement += ComblerString(objCommande.Item("EFF_COMPTE"), True, "0", 11)  '11 digits = code compte
            ' The amount text from FormaterMontantRemise is padded with zeros to 12 characters.
            strEnregistrement += ComblerString(FormaterMontantRemise(objCommande.Item("EFF_MONTANT"), 2), True, "0", 12)
            strEnregistrement += ComblerString("", , , 4)
            If Not (objCommande.Item("EFF_ECHEANCE") Is DBNull.Value) Then
                strEnregistrement += ComblerString(Format(objCommande.Item("EFF_ECHEANCE"), "ddMMyy"), , , 6)
            Else
                strEnregistrement += ComblerString("", , "0", 6)
            End If
            strEnregistrement += ComblerString(Format(objCommande.Item("EFF_CREATION"), "ddMMyy"), , , 6)
            strEnregistrement += ComblerString("", , , 4)
            strEnregistrement += ComblerString("", , , 1)
            strEnregistrement += ComblerString("", , , 3) '3BLANCS
            strEnregistrement += ComblerString("", , , 3) '3BLANCS
            If objCommande.Item("EFF_SIREN") Is DBNull.Value Then
                objCommande.Item("EFF_SIREN") = ""
            End If
            strEnregistrement = strEnregistrement & ComblerString(objCommande.Item("EFF_SIREN"), , , 9)
            If objCommande.Item("EFF_REFTIREUR") Is DBNull.Value Then
                objCommande.Item("EFF_REFTIREUR") = ""
            End If
            strEnregistrement = strEnregistrement & ComblerString(objCommande.Item("EFF_REFTIREUR"), True, , 10)
            ' The running total adds the value from FormaterMontantRemise, the same value written
            ' in this record's amount field.
            dblTotalRemise += FormaterMontantRemise(objCommande.Item("EFF_MONTANT"), 2)
            intNumEnregistrement += 1
            If Not (objgestion.EcrireFichier(strEnregistrement)) Then blnerror = True
            If blnEnregistrement16 And gblnSaisieAdresseObligatoire Then
                strEnregistrement = Nothing
                strEnregistrement += "16"
                strEnregistrement += "60"
                strEnregistrement += CreerNumeroEnregistrementRemise(intNumEnregistrement)
                strEnregistrement += ComblerString("")
                If objCommande.Item("EFF_AD1") Is DBNull.Value Then
                    objCommande.Item("EFF_AD1") = ""
                End If
                strEnregistrement += ComblerString(objCommande.Item("EFF_AD1"), , , 32)
                If objCommande.Item("EFF_AD2") Is DBNull.Value Then
                    objCommande.Item("EFF_AD2") = ""
                End If
                strEnregistrement += ComblerString(objCommande.Item("EFF_AD2"), , , 32)
                If objCommande.Item("EFF_VILLE") Is DBNull.Value Then
                    objCommande.Item("EFF_VILLE") = ""
                End If
                ' A null postcode gives "" through ToString, so only the city needs replacing
                ' before the two are joined.
                strEnregistrement += ComblerString(objCommande.Item("EFF_CP").ToString & " " & objCommande.Item("EFF_VILLE").ToString, , , 32)
                strEnregistrement += ComblerString("", , , 46)
                intNumEnregistrement += 1
                If Not (objgestion.EcrireFichier(strEnregistrement)) Then blnerror = True
            End If
        Next


        If blnerror Then Return False
        Return True

    End Function
    Private Function PortefeuilleCreerTotalRemise() As Boolean

        ' Builds the "08" "60" total record. Only the record number and dblTotalRemise.ToString,
        ' padded with zeros to 12 characters, carry data; every other field is blank.
        Dim objgestion As GestionFichier = New GestionFichier(gstrCheminRemises, gstrNomFichierRemise)

        Dim strEnregistrement As String = ""

        strEnregistrement += "08"
        strEnregistrement += "60"
        strEnregistrement += CreerNumeroEnregistrementRemise(intNumEnregistrement)
        strEnregistrement = strEnregistrement & ComblerString("", , , 6)
        strEnregistrement = strEnregistrement & ComblerString("", , , 12)
        strEnregistrement = strEnregistrement & ComblerString("", , , 24)
        strEnregistrement = strEnregistrement & ComblerString("", , , 24)
        strEnregistrement = strEnregistrement & ComblerString("", , , 1)
        strEnregistrement = strEnregistrement & ComblerString("", , , 2)
        strEnregistrement = strEnregistrement & ComblerString("", , , 5)
        strEnregistrement = strEnregistrement & ComblerString("", , , 5)
        strEnregistrement = strEnregistrement & ComblerString("", , , 11)
        strEnregistrement = strEnregistrement & ComblerString(dblTotalRemise.ToString, True, "0", 12) 'MNT TOTAL
        strEnregistrement = strEnregistrement & ComblerString("", , , 4)
        strEnregistrement = strEnregistrement & ComblerString("", , , 6)
        strEnregistrement = strEnregistrement & ComblerString("", , , 10)
        strEnregistrement = strEnregistrement & ComblerString("", , , 15)
        strEnregistrement = strEnregistrement & ComblerString("", , , 5)
        strEnregistrement = strEnregistrement & ComblerString("", , , 6)

        ' The counters are reset here, after the total record is built, and also when a remittance
        ' fails. The next remittance then numbers from 1 again.
        intNumEnregistrement = 1
        dblTotalRemise = 0
        If Not (objgestion.EcrireFichier(strEnregistrement)) Then Return False
        Return True
    End Function

    'NUMERO INCREMENTAL A INTRODUIRE DANS LES ENREGISTREMENTS DES FICHIERS TEXTES DES REMISES
    Private Function CreerNumeroEnregistrementRemise(ByVal intNumEnregistrement As Integer) As String

        ' Pads the number on the left with zeros to 8 digits: 8 - length zeros are added. For
        ' example, 5 gives "00000005", while 12345678 adds none. The parameter hides the module
        ' counter of the same name, so the counter itself is not changed here.
        Dim i As Integer = 0

        CreerNumeroEnregistrementRemise = ""

        For i = 0 To 7 - Len(intNumEnregistrement.ToString)
            CreerNumeroEnregistrementRemise += "0"
        Next
        ' Appending the number to the function name builds the return value.
        CreerNumeroEnregistrementRemise &= intNumEnregistrement

    End Function

End Module

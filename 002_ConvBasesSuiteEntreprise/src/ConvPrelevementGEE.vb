' Copies the PRELEVEMENT database from the old base "GEE_PREL1" to the new base "GEE_PREL2", one
' table at a time, in the order set by ConvertirPrelevementGEE. Each Ajouter function reads a
' whole source table, builds one INSERT string per row in an array, and passes the array to
' ExecuterTransaction. A table counts as converted only when the returned count equals the number
' of rows read. SOCIETE_DESTINATAIRE, DOMICILIATION_DESTINATAIRE, PRELEVEMENT and
' REPERE_DESTINATAIRE replace the old DEST_CODE by the ID_DEST that the new base gave the matching
' DESTINATAIRE row, so DESTINATAIRE must be converted first. Two module-level tables carry the
' rows read and the latest ID lookup between steps.
Imports DevExpress.XtraEditors
Imports ConvBasesSuiteEntreprise.General

Module ConvPrelevementGEE

    '*** Déclaration des variables
    Private objTableRecupDonnees As New DataTable
    ''' <summary>
    ''' Holds the result of the latest ID_DEST lookup in the new base. Inside a loop it is reused
    ''' for consecutive rows with the same DEST_CODE, so it must not be reset between rows.
    ''' </summary>
    Private objTableMajDonnees As New DataTable
    '***********************************************************************************
    ' fonction AjouterDestinataire
    ' date : Juillet 2005
    ' But :    Récupérer les données sur les destinataires
    '***********************************************************************************
    Private Function AjouterDestinataire() As Boolean
        ' Copies DESTINATAIRE rows with their six columns unchanged and returns True on success or
        ' on an empty source table. It takes no foreign key, and the later lookups of ID_DEST read
        ' the rows it writes into GEE_PREL2.
        Dim stSql As String
        Dim stTabReq() As String
        Dim i As Integer

        ' The ORDER BY only fixes the order in which the INSERT strings are built and sent.
        stSql = "SELECT * FROM DESTINATAIRE ORDER BY DEST_CODE;"

        '*** Récupérer les données de l'ancienne base
        objTableRecupDonnees = Nothing
        ' A Nothing result from RecupererDonneesBase is treated as a read failure, and the
        ' function returns False before anything is written.
        objTableRecupDonnees = RecupererDonneesBase(stSql, "GEE_PREL1")

        If objTableRecupDonnees Is Nothing Then Return False

        '*** Transfert des données dans la nouvelle base
        If objTableRecupDonnees.Rows.Count <> 0 Then
            ' The array has one slot per source row, so index i of the array matches row i of the
            ' table.
            ReDim stTabReq(objTableRecupDonnees.Rows.Count - 1)

            i = 0
            ' RecupererDonneesLigne returns each value as ready SQL text (PRELEVEMENT compares it
            ' with "NULL" and "''"), so the values are joined into the VALUES list with no quoting
            ' added here.
            For i = 0 To objTableRecupDonnees.Rows.Count - 1
                '*** Récupération des champs de la table DESTINATAIRE
                stTabReq(i) = "INSERT INTO DESTINATAIRE " & _
                              "( " & _
                              "DEST_CODE, " & _
                              "DEST_RS, " & _
                              "DEST_AD1, " & _
                              "DEST_AD2, " & _
                              "DEST_CP, " & _
                              "DEST_VILLE " & _
                              ") " & _
                              "VALUES " & _
                              "( " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_CODE") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_RS") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_AD1") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_AD2") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_CP") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_VILLE") & " " & _
                              ");"
            Next i

            ' ExecuterTransaction gets all statements at once with the target base and the form's
            ' txtDEST2 box. The step succeeds only if its returned count equals the source row
            ' count, so 10 rows read and 9 reported gives False.
            If ExecuterTransaction(stTabReq, "GEE_PREL2", frmFormConversionGEE.txtDEST2) = objTableRecupDonnees.Rows.Count Then
                Return True
            Else
                Return False
            End If

        End If

        ' Reached only when the source table has no rows; an empty table counts as a successful
        ' conversion and nothing is sent to the new base.
        Return True

    End Function

    '***********************************************************************************
    ' fonction AjouterSocieteDestinataire
    ' date : Juillet 2005
    ' But :    Récupérer les données sur les sociétés liées aux destinataires
    '***********************************************************************************
    Private Function AjouterSocieteDestinataire() As Boolean
        ' Copies SOCIETE_DESTINATAIRE, writing the new base's ID_DEST for each row's DEST_CODE
        ' instead of the code itself. It needs DESTINATAIRE already converted into GEE_PREL2, and
        ' it stops with an error dialog at the first code it cannot resolve.
        Dim stSql As String
        Dim stTabReq() As String
        Dim i As Integer
        Dim objTableID As DataTable
        Dim stRequeteId As String
        Dim stCodeDestinataire_old As String
        Dim stCodeDestinataire As String
        Dim lCodeDestinataire As Integer

        ' Sorting by DEST_CODE puts rows of the same recipient next to each other, so the lookup
        ' below runs once per distinct code and not once per row.
        stSql = "SELECT * FROM SOCIETE_DESTINATAIRE ORDER BY DEST_CODE;"

        '*** Récupérer les données de l'ancienne base
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(stSql, "GEE_PREL1")

        If objTableRecupDonnees Is Nothing Then Return False

        '*** Transfert des données dans la nouvelle base
        If objTableRecupDonnees.Rows.Count <> 0 Then
            ReDim stTabReq(objTableRecupDonnees.Rows.Count - 1)

            i = 0
            stRequeteId = ""
            stCodeDestinataire_old = ""
            ' stCodeDestinataire_old keeps the last code that was resolved. For codes A, A, B the
            ' loop queries the new base twice: at the first A and at B.
            For i = 0 To objTableRecupDonnees.Rows.Count - 1

                '*** Récupérer l'ID Destinataire du destinataire en cours
                If stCodeDestinataire_old <> RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_CODE") Then
                    ' The DEST_CODE literal from the source row is placed straight into the WHERE
                    ' clause, so the lookup matches what AjouterDestinataire wrote.
                    stRequeteId = "SELECT ID_DEST FROM DESTINATAIRE WHERE DEST_CODE = " & RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_CODE") & ";"

                    objTableMajDonnees = Nothing
                    ' The query targets GEE_PREL2, the new base, because ID_DEST exists only after
                    ' the DESTINATAIRE rows have been inserted there.
                    objTableMajDonnees = RecupererDonneesBase(stRequeteId, "GEE_PREL2")
                End If
                ' This test runs on every row. When no new query was made, it checks the table
                ' kept from an earlier row, which already passed.
                If objTableMajDonnees Is Nothing OrElse objTableMajDonnees.Rows.Count = 0 Then
                    Dim stMessage As String
                    stMessage = "Une erreur s'est produite lors de la récupération des informations de la base de données." & ChrW(10) & ChrW(13) & ChrW(10) & ChrW(13) & _
                                "Erreur : Impossible de récupérer l'ID associé à un des destinataires à convertir." & ChrW(10) & ChrW(13) & ChrW(10) & ChrW(13) & _
                                "Requête : " & stRequeteId
                    ' The message quotes the failed query. Returning False here means
                    ' ExecuterTransaction is never reached, so no row of this table goes to the
                    ' new base.
                    XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, stMessage, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                Else
                    ' Only the first returned row is used. Its ID is written into the INSERT as a
                    ' quoted literal, so ID 42 becomes '42'.
                    lCodeDestinataire = CType(objTableMajDonnees.Rows(0)("ID_DEST"), Integer)
                    ' The code is stored only after a successful lookup, so a failed code is never
                    ' reused as a cached match.
                    stCodeDestinataire_old = RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_CODE")
                End If

                '*** Récupération des champs de la table SOCIETE_DESTINATAIRE
                stTabReq(i) = "INSERT INTO SOCIETE_DESTINATAIRE " & _
                              "( " & _
                              "SOC_CODE, " & _
                              "ID_DEST " & _
                              ") " & _
                              "VALUES " & _
                              "( " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "SOC_CODE") & ", " & _
                              "'" & lCodeDestinataire & "' " & _
                              ");"
            Next i

            ' Same rule as the other tables: the count from ExecuterTransaction must equal the
            ' source row count for True.
            If ExecuterTransaction(stTabReq, "GEE_PREL2", frmFormConversionGEE.txtSOC_DEST2) = objTableRecupDonnees.Rows.Count Then
                Return True
            Else
                Return False
            End If

        End If

        Return True

    End Function

    '***********************************************************************************
    ' fonction AjouterDomiciliationDestinataire
    ' date : Juillet 2005
    ' But :    Récupérer les données sur la domiciliation des destinataires
    '***********************************************************************************
    Private Function AjouterDomiciliationDestinataire() As Boolean
        ' Copies DOMICILIATION_DESTINATAIRE the same way as SOCIETE_DESTINATAIRE. It swaps
        ' DEST_CODE for the new base's ID_DEST, keeps DOD_CODE and the bank columns as read, and
        ' fails on the first code it cannot resolve.
        Dim stSql As String
        Dim stTabReq() As String
        Dim i As Integer
        Dim objTableID As DataTable
        Dim stRequeteId As String
        Dim stCodeDestinataire_old As String
        Dim stCodeDestinataire As String
        Dim lCodeDestinataire As Integer

        stSql = "SELECT * FROM DOMICILIATION_DESTINATAIRE ORDER BY DEST_CODE;"

        '*** Récupérer les données de l'ancienne base
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(stSql, "GEE_PREL1")

        If objTableRecupDonnees Is Nothing Then Return False

        '*** Transfert des données dans la nouvelle base
        If objTableRecupDonnees.Rows.Count <> 0 Then
            ReDim stTabReq(objTableRecupDonnees.Rows.Count - 1)

            i = 0
            stRequeteId = ""
            stCodeDestinataire_old = ""
            ' Rows are sorted by DEST_CODE, so each distinct code triggers one lookup in
            ' GEE_PREL2, and rows sharing it reuse objTableMajDonnees.
            For i = 0 To objTableRecupDonnees.Rows.Count - 1

                '*** Récupérer l'ID Destinataire du destinataire en cours
                If stCodeDestinataire_old <> RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_CODE") Then
                    stRequeteId = "SELECT ID_DEST FROM DESTINATAIRE WHERE DEST_CODE = " & RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_CODE") & ";"

                    objTableMajDonnees = Nothing
                    ' The lookup reads the new base and so depends on DESTINATAIRE having been
                    ' converted earlier in ConvertirPrelevementGEE.
                    objTableMajDonnees = RecupererDonneesBase(stRequeteId, "GEE_PREL2")
                End If
                If objTableMajDonnees Is Nothing OrElse objTableMajDonnees.Rows.Count = 0 Then
                    Dim stMessage As String
                    stMessage = "Une erreur s'est produite lors de la récupération des informations de la base de données." & ChrW(10) & ChrW(13) & ChrW(10) & ChrW(13) & _
                                "Erreur : Impossible de récupérer l'ID associé à un des destinataires à convertir." & ChrW(10) & ChrW(13) & ChrW(10) & ChrW(13) & _
                                "Requête : " & stRequeteId
                    XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, stMessage, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                Else
                    ' ID_DEST goes into the INSERT below as a quoted value, after DOD_CODE, so the
                    ' column order must stay in step with the VALUES order.
                    lCodeDestinataire = CType(objTableMajDonnees.Rows(0)("ID_DEST"), Integer)
                    stCodeDestinataire_old = RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_CODE")
                End If

                '*** Récupération des champs de la table DOMICILIATION_DESTINATAIRE
                stTabReq(i) = "INSERT INTO DOMICILIATION_DESTINATAIRE " & _
                              "( " & _
                              "DOD_CODE, " & _
                              "ID_DEST, " & _
                              "DOD_CB, " & _
                              "DOD_CG, " & _
                              "DOD_COMPTE, " & _
                              "DOD_CLERIB, " & _
                              "DOD_AGENCE " & _
                              ") " & _
                              "VALUES " & _
                              "( " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "DOD_CODE") & ", " & _
                              "'" & lCodeDestinataire & "', " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "DOD_CB") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "DOD_CG") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "DOD_COMPTE") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "DOD_CLERIB") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "DOD_AGENCE") & _
                              ");"
            Next i

            ' The result is reported through the form's txtDOM_DEST2 box, and True only when all
            ' source rows are reported as written.
            If ExecuterTransaction(stTabReq, "GEE_PREL2", frmFormConversionGEE.txtDOM_DEST2) = objTableRecupDonnees.Rows.Count Then
                Return True
            Else
                Return False
            End If

        End If

        Return True

    End Function

    '***********************************************************************************
    ' fonction AjouterRemisePrelevement
    ' date : Juillet 2005
    ' But :    Récupérer les données sur les remises de prélèvement
    '***********************************************************************************
    Private Function AjouterRemisePrelevement() As Boolean
        ' Copies REMISE_PRELEVEMENT column for column. It needs no ID lookup, so it has no
        ' dependence on the other tables' results.
        Dim stSql As String
        Dim stTabReq() As String
        Dim i As Integer

        ' No ORDER BY: without a per-recipient cache, row order has no effect on the work done
        ' here.
        stSql = "SELECT * FROM REMISE_PRELEVEMENT;"

        '*** Récupérer les données de l'ancienne base
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(stSql, "GEE_PREL1")

        If objTableRecupDonnees Is Nothing Then Return False

        '*** Transfert des données dans la nouvelle base
        If objTableRecupDonnees.Rows.Count <> 0 Then
            ReDim stTabReq(objTableRecupDonnees.Rows.Count - 1)

            i = 0
            ' Each of the fifteen columns is copied as the SQL text RecupererDonneesLigne returns,
            ' in the same order as the column list.
            For i = 0 To objTableRecupDonnees.Rows.Count - 1
                '*** Récupération des champs de la table REMISE_PRELEVEMENT
                stTabReq(i) = "INSERT INTO REMISE_PRELEVEMENT " & _
                              "( " & _
                              "REP_NUM, " & _
                              "TYP_CODE, " & _
                              "DOS_CODE, " & _
                              "REP_CREATION, " & _
                              "REP_DATE, " & _
                              "REP_CB, " & _
                              "REP_CG, " & _
                              "REP_COMPTE, " & _
                              "REP_CLERIB, " & _
                              "REP_AGENCE, " & _
                              "REP_BANQUE, " & _
                              "REP_SIEGE, " & _
                              "REP_IBAN1, " & _
                              "REP_IBAN2, " & _
                              "REP_REFERENCE " & _
                              ") " & _
                              "VALUES " & _
                              "( " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "REP_NUM") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "TYP_CODE") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "DOS_CODE") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "REP_CREATION") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "REP_DATE") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "REP_CB") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "REP_CG") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "REP_COMPTE") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "REP_CLERIB") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "REP_AGENCE") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "REP_BANQUE") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "REP_SIEGE") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "REP_IBAN1") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "REP_IBAN2") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "REP_REFERENCE") & " " & _
                              ");"
            Next i

            ' Returns True only if the count from ExecuterTransaction equals the number of remises
            ' read.
            If ExecuterTransaction(stTabReq, "GEE_PREL2", frmFormConversionGEE.txtREMISE_PREL2) = objTableRecupDonnees.Rows.Count Then
                Return True
            Else
                Return False
            End If

        End If

        Return True

    End Function

    '***********************************************************************************
    ' fonction AjouterPrelevement
    ' date : Juillet 2005
    ' But :    Récupérer les données sur les prélèvements
    '***********************************************************************************
    Private Function AjouterPrelevement() As Boolean
        ' Copies PRELEVEMENT, adding ID_DEST next to the DEST_CODE it keeps. A row with a remise
        ' number but no recipient code is written with ID_DEST '0' and DOD_CODE '0' instead of
        ' being looked up; every other row is resolved through DESTINATAIRE in the new base.
        Dim stSql As String
        Dim stTabReq() As String
        Dim i As Integer
        Dim objTableID As DataTable
        Dim stRequeteId As String
        Dim stCodeDestinataire_old As String
        Dim stCodeDestinataire As String
        Dim stCodeDOD As String
        Dim lCodeDestinataire As Integer

        stSql = "SELECT * FROM PRELEVEMENT ORDER BY DEST_CODE;"

        '*** Récupérer les données de l'ancienne base
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(stSql, "GEE_PREL1")

        If objTableRecupDonnees Is Nothing Then Return False

        '*** Transfert des données dans la nouvelle base
        If objTableRecupDonnees.Rows.Count <> 0 Then
            ReDim stTabReq(objTableRecupDonnees.Rows.Count - 1)

            i = 0
            stRequeteId = ""
            stCodeDestinataire_old = ""
            For i = 0 To objTableRecupDonnees.Rows.Count - 1
                ' 0 when REP_NUM comes back as NULL or as an empty quoted string, 1 otherwise.
                ' Only the next test reads it.
                Dim iCodeNulId As Integer

                If RecupererDonneesLigne(objTableRecupDonnees, i, "REP_NUM") = "NULL" OrElse RecupererDonneesLigne(objTableRecupDonnees, i, "REP_NUM") = "''" Then
                    iCodeNulId = 0
                Else
                    ' The condition below reduces to: REP_NUM is set and DEST_CODE is NULL or ''.
                    ' For REP_NUM '5' with DEST_CODE NULL it is True; for REP_NUM '5' with
                    ' DEST_CODE 'X' it is False.
                    iCodeNulId = 1
                End If

                '*** Si la remise est renseignée mais pas le code du destinataire, mettre la clé à "0"
                If Not (Not CBool(iCodeNulId) OrElse Not (RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_CODE") = "NULL" Or RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_CODE") = "''")) Then
                    ' No lookup is done for these rows; the INSERT gets '0' as ID_DEST.
                    lCodeDestinataire = 0

                    ' stCodeDOD holds the value already quoted, because it is placed into VALUES
                    ' without further quoting.
                    stCodeDOD = "'0'"
                    ' Clearing the cached code makes the next row with a recipient query the new
                    ' base again.
                    stCodeDestinataire_old = ""
                Else

                    ' Same per-code cache as in the other tables; the ORDER BY DEST_CODE keeps
                    ' equal codes together.
                    If stCodeDestinataire_old <> RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_CODE") Then
                        stRequeteId = "SELECT ID_DEST FROM DESTINATAIRE WHERE DEST_CODE = " & RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_CODE") & ";"

                        objTableMajDonnees = Nothing
                        objTableMajDonnees = RecupererDonneesBase(stRequeteId, "GEE_PREL2")
                    End If
                    ' The message names prélèvements, so an unresolved recipient code here is
                    ' reported separately from the destinataire tables.
                    If objTableMajDonnees Is Nothing OrElse objTableMajDonnees.Rows.Count = 0 Then
                        Dim stMessage As String
                        stMessage = "Une erreur s'est produite lors de la récupération des informations de la base de données." & ChrW(10) & ChrW(13) & ChrW(10) & ChrW(13) & _
                                    "Erreur : Impossible de récupérer l'ID destinataire associé à un des prélèvements à convertir." & ChrW(10) & ChrW(13) & ChrW(10) & ChrW(13) & _
                                    "Requête : " & stRequeteId
                        XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, stMessage, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    Else
                        lCodeDestinataire = CType(objTableMajDonnees.Rows(0)("ID_DEST"), Integer)

                        ' DOD_CODE is taken from the source row as is, and stCodeDOD is set on
                        ' every row that passes, not only when a new lookup ran.
                        stCodeDOD = RecupererDonneesLigne(objTableRecupDonnees, i, "DOD_CODE")
                        stCodeDestinataire_old = RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_CODE")
                    End If
                End If

                '*** Récupération des champs de la table PRELEVEMENT
                stTabReq(i) = "INSERT INTO PRELEVEMENT " & _
                              "( " & _
                              "PRE_NUM, " & _
                              "SOC_CODE, " & _
                              "REP_NUM, " & _
                              "DOD_CODE, " & _
                              "DEST_CODE, " & _
                              "ID_DEST, " & _
                              "PRE_MONTANT, " & _
                              "PRE_MONNAIE, " & _
                              "PRE_LIBELLE, " & _
                              "PRE_REF, " & _
                              "PRE_EXECUTION, " & _
                              "PRE_RS, " & _
                              "PRE_AD1, " & _
                              "PRE_AD2, " & _
                              "PRE_CP, " & _
                              "PRE_VILLE, " & _
                              "PRE_TEL, " & _
                              "PRE_CB, " & _
                              "PRE_CG, " & _
                              "PRE_COMPTE, " & _
                              "PRE_CLERIB, " & _
                              "PRE_AGENCE, " & _
                              "PRE_REPERE " & _
                              ") " & _
                              "VALUES " & _
                              "( " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "PRE_NUM") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "SOC_CODE") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "REP_NUM") & ", " & _
                              stCodeDOD & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_CODE") & ", " & _
                              "'" & lCodeDestinataire & "', " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "PRE_MONTANT") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "PRE_MONNAIE") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "PRE_LIBELLE") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "PRE_REF") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "PRE_EXECUTION") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "PRE_RS") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "PRE_AD1") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "PRE_AD2") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "PRE_CP") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "PRE_VILLE") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "PRE_TEL") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "PRE_CB") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "PRE_CG") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "PRE_COMPTE") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "PRE_CLERIB") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "PRE_AGENCE") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "PRE_REPERE") & " " & _
                              ");"
            Next i

            ' Succeeds only when the count from ExecuterTransaction equals the source row count.
            If ExecuterTransaction(stTabReq, "GEE_PREL2", frmFormConversionGEE.txtPREL2) = objTableRecupDonnees.Rows.Count Then
                Return True
            Else
                Return False
            End If

        End If

        ' An empty PRELEVEMENT table counts as converted.
        Return True

    End Function

    '***********************************************************************************
    ' fonction AjouterRepereDestinataire
    ' date : Juillet 2005
    ' But :    Récupérer les données sur les repères des destinataires
    '***********************************************************************************
    Private Function AjouterRepereDestinataire()
        ' Copies REPERE_DESTINATAIRE. It stores only the new base's ID_DEST, not DEST_CODE,
        ' followed by the other columns as read. It is declared without a return type, so it
        ' returns Object holding a Boolean, and the caller compares it to False.
        Dim stSql As String
        Dim stTabReq() As String
        Dim i As Integer
        Dim objTableID As DataTable
        Dim stRequeteId As String
        Dim stCodeDestinataire_old As String
        Dim stCodeDestinataire As String
        Dim lCodeDestinataire As Integer

        ' Sorted by DEST_CODE so the ID lookup below runs once per distinct recipient.
        stSql = "SELECT * FROM REPERE_DESTINATAIRE ORDER BY DEST_CODE;"

        '*** Récupérer les données de l'ancienne base
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(stSql, "GEE_PREL1")

        If objTableRecupDonnees Is Nothing Then Return False

        '*** Transfert des données dans la nouvelle base
        If objTableRecupDonnees.Rows.Count <> 0 Then
            ReDim stTabReq(objTableRecupDonnees.Rows.Count - 1)

            i = 0
            stRequeteId = ""
            stCodeDestinataire_old = ""
            For i = 0 To objTableRecupDonnees.Rows.Count - 1

                '*** Récupérer l'ID Destinataire du destinataire en cours
                If stCodeDestinataire_old <> RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_CODE") Then
                    ' The lookup reads the DESTINATAIRE rows already written to GEE_PREL2.
                    stRequeteId = "SELECT ID_DEST FROM DESTINATAIRE WHERE DEST_CODE = " & RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_CODE") & ";"

                    objTableMajDonnees = Nothing
                    objTableMajDonnees = RecupererDonneesBase(stRequeteId, "GEE_PREL2")
                End If
                If objTableMajDonnees Is Nothing OrElse objTableMajDonnees.Rows.Count = 0 Then
                    Dim stMessage As String
                    stMessage = "Une erreur s'est produite lors de la récupération des informations de la base de données." & ChrW(10) & ChrW(13) & ChrW(10) & ChrW(13) & _
                                "Erreur : Impossible de récupérer l'ID destinataire associé à un des repères à convertir." & ChrW(10) & ChrW(13) & ChrW(10) & ChrW(13) & _
                                "Requête : " & stRequeteId
                    XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, stMessage, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                Else
                    ' ID_DEST is the first value of the INSERT below, matching the first name in
                    ' its column list.
                    lCodeDestinataire = CType(objTableMajDonnees.Rows(0)("ID_DEST"), Integer)
                    stCodeDestinataire_old = RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_CODE")
                End If

                '*** Récupération des champs de la table REPERE_DESTINATAIRE
                stTabReq(i) = "INSERT INTO REPERE_DESTINATAIRE " & _
                              "( " & _
                              "ID_DEST, " & _
                              "DOD_CODE, " & _
                              "DEST_REPERE, " & _
                              "DEST_MONTANT, " & _
                              "DEST_MONNAIE, " & _
                              "DEST_LIBELLE, " & _
                              "DEST_REF, " & _
                              "DEST_AUTO, " & _
                              "DEST_PERIODICITE, " & _
                              "DEST_PREMIER_AVP, " & _
                              "DEST_NB_AVP, " & _
                              "DEST_FIN_AVP, " & _
                              "DEST_TOP_DATE " & _
                              ") " & _
                              "VALUES " & _
                              "( " & _
                              "'" & lCodeDestinataire & "', " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "DOD_CODE") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_REPERE") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_MONTANT") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_MONNAIE") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_LIBELLE") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_REF") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_AUTO") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_PERIODICITE") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_PREMIER_AVP") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_NB_AVP") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_FIN_AVP") & ", " & _
                              RecupererDonneesLigne(objTableRecupDonnees, i, "DEST_TOP_DATE") & " " & _
                              ");"
            Next i

            ' Returns True only if every statement built is reported as written.
            If ExecuterTransaction(stTabReq, "GEE_PREL2", frmFormConversionGEE.txtREPERE_DEST2) = objTableRecupDonnees.Rows.Count Then
                Return True
            Else
                Return False
            End If

        End If

        ' Reached only for an empty source table, which counts as success.
        Return True

    End Function

    '***********************************************************************************
    ' fonction ConvertirPrelevementGEE
    ' date : Juillet 2005
    ' But :    Convertir la base PRELEVEMENT
    '***********************************************************************************
    Public Function ConvertirPrelevementGEE() As Boolean

        ' Runs the conversion only when entry 3 of gstrPresenceBasesIniGEE converts to True.
        ' Otherwise the module is marked as not converted, and the function still returns True.
        If CType(gstrPresenceBasesIniGEE(3), Boolean) Then

            Dim lChampNumero As Integer

            lChampNumero = 0

            '*** Affichage du module en cours
            frmFormConversionGEE.MajProgressBar("Conversion de la base PRELEVEMENT...", -1)

            ' *****************************************************************************************
            '*** DESTINATAIRE
            ' *****************************************************************************************
            frmFormConversionGEE.MajProgressBar("Conversion de la base PRELEVEMENT : DESTINATAIRE", -1)
            ' Before each table the form gets the table name, the source base and the ...1 box,
            ' then the ...2 box with 0, before the Ajouter call fills the ...2 box through
            ' ExecuterTransaction.
            frmFormConversionGEE.MajNombreEnregistrements("DESTINATAIRE", "GEE_PREL1", frmFormConversionGEE.txtDEST1)
            frmFormConversionGEE.MajNombreEnregistrements(frmFormConversionGEE.txtDEST2, 0)

            '*** Conversion des données de la table DESTINATAIRE
            If Not AjouterDestinataire() Then
                ' On any table failure the module is marked with (True, False) and the conversion
                ' stops there, so later tables are not attempted.
                frmFormConversionGEE.MajResultatModule("GEE_PREL1", True, False)
                ' Rows already written for earlier tables stay in the new base, because each table
                ' goes through its own ExecuterTransaction call.
                Return False
            End If

            ' *****************************************************************************************
            '*** SOCIETE_DESTINATAIRE
            ' *****************************************************************************************
            frmFormConversionGEE.MajProgressBar("Conversion de la base PRELEVEMENT : SOCIETE_DESTINATAIRE", -1)
            ' SOCIETE_DESTINATAIRE comes after DESTINATAIRE because its lookup of ID_DEST reads
            ' the DESTINATAIRE rows just written.
            frmFormConversionGEE.MajNombreEnregistrements("SOCIETE_DESTINATAIRE", "GEE_PREL1", frmFormConversionGEE.txtSOC_DEST1)
            frmFormConversionGEE.MajNombreEnregistrements(frmFormConversionGEE.txtSOC_DEST2, 0)

            '*** Conversion des données de la table SOCIETE_DESTINATAIRE
            If Not AjouterSocieteDestinataire() Then
                frmFormConversionGEE.MajResultatModule("GEE_PREL1", True, False)
                Return False
            End If

            ' *****************************************************************************************
            '*** DOMICILIATION_DESTINATAIRE
            ' *****************************************************************************************
            frmFormConversionGEE.MajProgressBar("Conversion de la base PRELEVEMENT : DOMICILIATION_DESTINATAIRE", -1)
            ' DOMICILIATION_DESTINATAIRE also depends on DESTINATAIRE already being in the new
            ' base.
            frmFormConversionGEE.MajNombreEnregistrements("DOMICILIATION_DESTINATAIRE", "GEE_PREL1", frmFormConversionGEE.txtDOM_DEST1)
            frmFormConversionGEE.MajNombreEnregistrements(frmFormConversionGEE.txtDOM_DEST2, 0)

            '*** Conversion des données de la table DOMICILIATION_DESTINATAIRE
            If Not AjouterDomiciliationDestinataire() Then
                frmFormConversionGEE.MajResultatModule("GEE_PREL1", True, False)
                Return False
            End If

            ' *****************************************************************************************
            '*** REMISE_PRELEVEMENT
            ' *****************************************************************************************
            frmFormConversionGEE.MajProgressBar("Conversion de la base PRELEVEMENT : REMISE_PRELEVEMENT", -1)
            ' REMISE_PRELEVEMENT needs no lookup; it is converted here, before PRELEVEMENT.
            frmFormConversionGEE.MajNombreEnregistrements("REMISE_PRELEVEMENT", "GEE_PREL1", frmFormConversionGEE.txtREMISE_PREL1)
            frmFormConversionGEE.MajNombreEnregistrements(frmFormConversionGEE.txtREMISE_PREL2, 0)

            '*** Conversion des données de la table REMISE_PRELEVEMENT
            If Not AjouterRemisePrelevement() Then
                frmFormConversionGEE.MajResultatModule("GEE_PREL1", True, False)
                Return False
            End If

            ' *****************************************************************************************
            '*** PRELEVEMENT
            ' *****************************************************************************************
            frmFormConversionGEE.MajProgressBar("Conversion de la base PRELEVEMENT : PRELEVEMENT", -1)
            ' PRELEVEMENT resolves ID_DEST through DESTINATAIRE, which was converted at the start
            ' of this function.
            frmFormConversionGEE.MajNombreEnregistrements("PRELEVEMENT", "GEE_PREL1", frmFormConversionGEE.txtPREL1)
            frmFormConversionGEE.MajNombreEnregistrements(frmFormConversionGEE.txtPREL2, 0)

            '*** Conversion des données de la table PRELEVEMENT
            If Not AjouterPrelevement() Then
                frmFormConversionGEE.MajResultatModule("GEE_PREL1", True, False)
                Return False
            End If

            ' *****************************************************************************************
            '*** REPERE_DESTINATAIRE
            ' *****************************************************************************************
            frmFormConversionGEE.MajProgressBar("Conversion de la base PRELEVEMENT : REPERE_DESTINATAIRE", -1)
            ' REPERE_DESTINATAIRE is the last table; after it succeeds the module is reported as
            ' (True, True).
            frmFormConversionGEE.MajNombreEnregistrements("REPERE_DESTINATAIRE", "GEE_PREL1", frmFormConversionGEE.txtREPERE_DEST1)
            frmFormConversionGEE.MajNombreEnregistrements(frmFormConversionGEE.txtREPERE_DEST2, 0)

            '*** Conversion des données de la table REPERE_DESTINATAIRE
            If AjouterRepereDestinataire() = False Then
                ' Compared to False rather than negated with Not, because
                ' AjouterRepereDestinataire returns Object.
                frmFormConversionGEE.MajResultatModule("GEE_PREL1", True, False)
                Return False
            End If


            '*** Info réussite de la conversion du module
            frmFormConversionGEE.MajResultatModule("GEE_PREL1", True, True)

        Else
            '*** Info échec de la conversion du module
            frmFormConversionGEE.MajProgressBar("Conversion de la base PRELEVEMENT...", 6)
            ' (False, False) marks a module that was skipped rather than one that failed, as
            ' opposed to the (True, False) given on a table error.
            frmFormConversionGEE.MajResultatModule("GEE_PREL1", False, False)
        End If

        ' Reached after a full success and after a skip, so False from this function always means
        ' a table failed.
        Return True

    End Function

End Module

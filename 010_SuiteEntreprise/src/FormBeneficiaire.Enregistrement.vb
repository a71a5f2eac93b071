' Saves the beneficiary form to the transfer database in three stages: the beneficiary record, its
' account (domiciliation), and its list of repère lines. Enregistrer first runs three Test
' functions, in the order beneficiary, account, groups. Each returns a code: 0 nothing to write, 1
' update, 2 insert, 3 abort, and for the beneficiary only, 4 close without saving. Only when no
' test aborts does it run the matching Ajouter, Modifier or EnregistrerGroupes calls in that same
' order. The form fields intIdBenef and intIdCompte carry identifiers between the steps: inserts
' set them from the newest matching row, updates use them in their WHERE clauses, and objTableTemp
' holds the rows the tests read. The remaining handlers turn Enter into Tab, pick the help page,
' prepare masks and combos on load, and open the history dialog.
#Region "Imports"
Imports System.Data.SqlClient
Imports ADODB
Imports System.Text.RegularExpressions
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports ComponentFactory.Krypton.Toolkit
Imports Microsoft.Win32
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports TurboDLL.GestionFichierXML
#End Region

Partial Public Class FormBeneficiaire
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Méthodes Privées"

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted SQL literal; for example
    ''' L'Isle becomes L''Isle. Every text value concatenated into the queries below goes through
    ''' it.
    ''' </summary>
    Private Function EchapperApostrophes(ByVal strValeur As String) As String
        Return Replace(strValeur, "'", "''")
    End Function

    ''' <summary>
    ''' Inserts the beneficiary from the form fields and reads its ID_BENEF back by code into
    ''' intIdBenef, then links it to the selected company. Returns False if the insert result is 0,
    ''' if the read-back gives Nothing or no rows, or if the link fails.
    ''' </summary>
    Private Function AjouterBeneficiaire() As Boolean
        Dim strRequete As String
        Dim strRequeteSelect As String
        ' The mail column gets an unquoted SQL NULL when the box is empty and a quoted literal
        ' otherwise; every other column always receives a quoted string, even an empty one.
        Dim strMail As String = "NULL"

        If Not txtMail.Text = "" Then
            strMail = "'" & EchapperApostrophes(txtMail.Text) & "'"
        End If

        strRequete = _
        "INSERT INTO " & _
            "BENEFICIAIRE " & _
            "( " & _
                "BENEF_CODE, " & _
                "BENEF_RS, " & _
                "BENEF_AD1, " & _
                "BENEF_AD2, " & _
                "BENEF_CP, " & _
                "BENEF_VILLE, " & _
                "BENEF_TEL, " & _
                "BENEF_MAIL " & _
            ") " & _
            "VALUES " & _
            "( " & _
                "'" & EchapperApostrophes(cbosCodeBenef.Text) & "', " & _
                "'" & EchapperApostrophes(txtRaisonSociale.Text) & "', " & _
                "'" & EchapperApostrophes(txtAdresse1.Text) & "', " & _
                "'" & EchapperApostrophes(txtAdresse2.Text) & "', " & _
                "'" & EchapperApostrophes(txtnumCodePostal.Text) & "', " & _
                "'" & EchapperApostrophes(txtVille.Text) & "', " & _
                "'" & EchapperApostrophes(txtnumTelephone.Text) & "', " & _
                strMail & _
            ");"

        ' Throughout this file, a result of 0 from ExecuterRequete is treated as failure.
        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleVirement.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        Else
            ' Several rows can share a code, so the descending order makes row 0 the newest; with
            ' IDs 12 and 40 both holding the code, intIdBenef becomes 40.
            strRequeteSelect = _
                " " & _
                "SELECT ID_BENEF " & _
                " FROM BENEFICIAIRE " & _
                "WHERE BENEF_CODE = '" & EchapperApostrophes(cbosCodeBenef.Text) & "' " & _
                "ORDER BY ID_BENEF DESC ; "

            ' objTableTemp is the same table the Test functions read; Enregistrer runs all tests
            ' before any write, so overwriting it here does not disturb them.
            objTableTemp = Nothing

            objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequeteSelect, ListeModule.ModuleVirement.BDD, True, Nothing, -1, Nothing, Nothing)

            If objTableTemp Is Nothing Then
                Return False
            Else
                If objTableTemp.Rows.Count = 0 Then
                    Return False
                Else
                    intIdBenef = CInt(objTableTemp.Rows(0)("ID_BENEF"))
                End If
            End If

            ' The link row needs intIdBenef, so it is written only once the new ID has been read
            ' back.
            If Not AjouterSocieteBenef() Then
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Writes one SOCIETE_BENEFICIAIRE row pairing gintSocieteSelectionne with intIdBenef, both as
    ''' quoted literals. intIdBenef must already be set, either by AjouterBeneficiaire or by
    ''' TestEnregistrerBeneficiaire when it adopts an existing beneficiary.
    ''' </summary>
    Private Function AjouterSocieteBenef() As Boolean
        Dim strRequete As String

        strRequete = "INSERT INTO SOCIETE_BENEFICIAIRE " & _
                    "( SOC_CODE, ID_BENEF ) " & _
                    "VALUES " & _
                    "( '" & gintSocieteSelectionne & "', '" & intIdBenef & "');"

        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleVirement.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Rewrites every beneficiary column, the code included, on the row whose ID_BENEF is
    ''' intIdBenef. Enregistrer calls it only when TestEnregistrerBeneficiaire returned 1, and that
    ''' happens only after intIdBenef holds a real ID.
    ''' </summary>
    Private Function ModifierBeneficiaire() As Boolean
        Dim strRequete As String
        Dim strMail As String = "NULL"

        If Not txtMail.Text = "" Then
            strMail = "'" & EchapperApostrophes(txtMail.Text) & "'"
        End If

        strRequete = _
        "UPDATE BENEFICIAIRE SET " & _
        "BENEF_CODE='" & EchapperApostrophes(cbosCodeBenef.Text) & "', " & _
        "BENEF_RS='" & EchapperApostrophes(txtRaisonSociale.Text) & "', " & _
        "BENEF_AD1='" & EchapperApostrophes(txtAdresse1.Text) & "', " & _
        "BENEF_AD2='" & EchapperApostrophes(txtAdresse2.Text) & "', " & _
        "BENEF_CP='" & EchapperApostrophes(txtnumCodePostal.Text) & "', " & _
        "BENEF_VILLE='" & EchapperApostrophes(txtVille.Text) & "', " & _
        "BENEF_TEL='" & EchapperApostrophes(txtnumTelephone.Text) & "', " & _
        "BENEF_MAIL=" & strMail & " " & _
        "WHERE ID_BENEF=" & intIdBenef & ";"

        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleVirement.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Inserts the account for intIdBenef from the four RIB boxes and the agency text, then reads
    ''' its DOB_CODE back into intIdCompte. It runs after the beneficiary step, so intIdBenef is
    ''' already the new or updated ID.
    ''' </summary>
    Private Function AjouterCompte() As Boolean
        Dim strRequete As String
        Dim strRequeteSelect As String

        strRequete = "INSERT INTO DOMICILIATION_BENEFICIAIRE " & _
                                        "( ID_BENEF, DOB_CB, DOB_CG, DOB_COMPTE, DOB_CLERIB, DOB_AGENCE ) " & _
                                        "VALUES " & _
                                        "( " & _
                                            "'" & intIdBenef & "', '" & _
                                                EchapperApostrophes(txtnumRib1.Text) & "', '" & _
                                                EchapperApostrophes(txtnumRib2.Text) & "', '" & _
                                                EchapperApostrophes(txtRib3.Text) & "', '" & _
                                                EchapperApostrophes(txtnumRib4.Text) & "', '" & _
                                                EchapperApostrophes(cbosCompte.Text) & "' );"

        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleVirement.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        Else
            ' Filtering on both the agency text and ID_BENEF limits the search to this
            ' beneficiary's accounts with that label; the descending order puts the newest
            ' DOB_CODE in row 0.
            strRequeteSelect = "SELECT DOB_CODE from DOMICILIATION_BENEFICIAIRE " & _
                        "WHERE DOB_AGENCE = '" & EchapperApostrophes(cbosCompte.Text) & _
                        "' AND ID_BENEF = " & intIdBenef & _
                        " ORDER BY DOB_CODE DESC;"

            objTableTemp = Nothing

            objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequeteSelect, ListeModule.ModuleVirement.BDD, True, Nothing, -1, Nothing, Nothing)

            If objTableTemp Is Nothing Then
                Return False
            Else
                If objTableTemp.Rows.Count = 0 Then
                    Return False
                Else
                    intIdCompte = CInt(objTableTemp.Rows(0)("DOB_CODE"))
                End If
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' The WHERE clause requires both intIdBenef and intIdCompte to match, so only the account
    ''' already attached to this beneficiary is rewritten.
    ''' </summary>
    Private Function ModifierCompte() As Boolean
        Dim strRequete As String

        strRequete = " " & _
            "UPDATE DOMICILIATION_BENEFICIAIRE SET " & _
            " DOB_CB='" & EchapperApostrophes(txtnumRib1.Text) & "', " & _
            " DOB_CG='" & EchapperApostrophes(txtnumRib2.Text) & "', " & _
            " DOB_COMPTE='" & EchapperApostrophes(txtRib3.Text) & "', " & _
            " DOB_CLERIB='" & EchapperApostrophes(txtnumRib4.Text) & "', " & _
            " DOB_AGENCE='" & EchapperApostrophes(cbosCompte.Text) & "'  " & _
            "WHERE ID_BENEF=" & intIdBenef & " AND DOB_CODE=" & intIdCompte & ";"

        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleVirement.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Replaces the account's repère lines: it deletes every REPERE_BENEFICIAIRE row for
    ''' intIdCompte, then inserts one row per row of DataTableGroupe. The delete's result is
    ''' ignored, so only the inserts decide the return value. An empty grid returns True right after
    ''' the delete, leaving the account with no lines.
    ''' </summary>
    Private Function EnregistrerGroupes() As Boolean
        Dim strRequeteDelete As String

        strRequeteDelete = _
            "DELETE *  " & _
            "FROM REPERE_BENEFICIAIRE  WHERE DOB_CODE = " & intIdCompte & ";"

        BaseDeDonnees.ExecuterRequete(strRequeteDelete, ListeModule.ModuleVirement.BDD, True, Nothing, True, -1, Nothing)

        If DataTableGroupe.Rows.Count = 0 Then
            Return True
        Else
            Dim dtrClientEnCours As DataRow
            Dim i As Integer = 0

            Dim strRequete As String
            Dim strBenefPeriodicite, strBenefPremierVir, strBenefNbVir, strBenefFinVir, strBenefTopDate As String
            ' The five scheduling columns are written as SQL NULL for every row; nothing in the
            ' loop changes them.
            strBenefPeriodicite = "NULL"
            strBenefNbVir = "NULL"
            strBenefFinVir = "NULL"
            strBenefPremierVir = "NULL"
            strBenefTopDate = "NULL"

            For Each dtrClientEnCours In DataTableGroupe.Rows

                ' The amount goes through TransformerMontant(value, False, 2) and is inserted
                ' unquoted as a number, and the currency is always 'E'. BENEF_AUTO receives i,
                ' which stays 0 for every row.
                strRequete = "INSERT INTO " & _
                                "REPERE_BENEFICIAIRE " & _
                                "( ID_BENEF, DOB_CODE, BENEF_REPERE, BENEF_MONTANT, BENEF_MONNAIE, BENEF_LIBELLE, " & _
                                    "BENEF_REF, BENEF_AUTO, BENEF_PERIODICITE, BENEF_PREMIER_VIR, BENEF_NB_VIR, BENEF_FIN_VIR, BENEF_TOP_DATE ) " & _
                                "VALUES " & _
                                "( " & _
                                    "'" & intIdBenef & "', " & _
                                    "'" & intIdCompte & "', " & _
                                    "'" & EchapperApostrophes(dtrClientEnCours("BENEF_REPERE").ToString) & "', " & _
                                    TransformerMontant(dtrClientEnCours("BENEF_MONTANT").ToString, False, 2) & ", " & _
                                    "'E', " & _
                                    "'" & EchapperApostrophes(dtrClientEnCours("BENEF_LIBELLE").ToString) & "', " & _
                                    "'" & EchapperApostrophes(dtrClientEnCours("BENEF_REF").ToString) & "', " & _
                                    CStr(i) & ", " & _
                                    strBenefPeriodicite & ", " & _
                                    strBenefPremierVir & ", " & _
                                    strBenefNbVir & ", " & _
                                    strBenefFinVir & ", " & _
                                    strBenefTopDate & " );"

                ' Stops at the first failed insert; rows inserted before it remain, and the
                ' earlier delete has already run.
                If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleVirement.BDD, True, Nothing, True, -1, Nothing) = 0 Then
                    Return False
                End If
            Next

            Return True
        End If
    End Function

    ''' <summary>
    ''' Runs the three tests before any write, so a refused confirmation stops the save before
    ''' anything reaches the database. The writes then go beneficiary, company link, account,
    ''' groups, because each step uses the ID set by the one before. Any failed write shows message
    ''' 8124 and returns False, and writes already done stay in place.
    ''' </summary>
    Private Function Enregistrer() As Boolean
        Dim blnReussite As Boolean = True
        Dim intTestEnregistrerBeneficiaire As Integer
        Dim intTestEnregistrerCompte As Integer
        Dim intTestEnregistrerGroupes As Integer

        ' The tests can change the IDs, for example when an existing beneficiary or account is
        ' adopted. These copies let every abort path restore the values the form had on entry.
        Dim intIdCompteSave As Integer = intIdCompte
        Dim intIdBenefSave As Integer = intIdBenef

        ' Set before the tests and passed to each GeneralConfirmerModifSiPlusieursSocietes call
        ' they make.
        blnPoserQuestion = True
        intTestEnregistrerBeneficiaire = TestEnregistrerBeneficiaire()

        If intTestEnregistrerBeneficiaire = 3 Then
            intIdCompte = intIdCompteSave
            intIdBenef = intIdBenefSave

            Return False
        ElseIf intTestEnregistrerBeneficiaire = 4 Then
            ' Code 4 means the user chose to close without saving, so True is returned and nothing
            ' is written.
            Return True
        End If

        intTestEnregistrerCompte = TestEnregistrerCompte()

        If intTestEnregistrerCompte = 3 Then
            intIdCompte = intIdCompteSave
            intIdBenef = intIdBenefSave

            Return False
        End If

        intTestEnregistrerGroupes = TestEnregistrerGroupes()
        If intTestEnregistrerGroupes = 3 Then
            intIdCompte = intIdCompteSave
            intIdBenef = intIdBenefSave

            Return False
        End If

        'Enregistrer le beneficiaire----
        If intTestEnregistrerBeneficiaire = 1 Then
            ' Codes 0 and 4 call neither method and leave blnReussite True, so the save moves on
            ' to the account.
            blnReussite = ModifierBeneficiaire()
        ElseIf intTestEnregistrerBeneficiaire = 2 Then
            blnReussite = AjouterBeneficiaire()
        End If
        If Not blnReussite Then
            AlerteAfficherMessage(8124, "", "", "")

            Return False
        End If

        ' Set only by TestEnregistrerBeneficiaire when the user adopts a beneficiary found under
        ' another company; this adds the missing link for the selected company.
        If blnAjouterBenefASocieteSelectionnee Then
            blnReussite = AjouterSocieteBenef()
        End If
        If Not blnReussite Then
            AlerteAfficherMessage(8124, "", "", "")

            Return False
        End If

        'Enregistrer le compte du beneficiaire----
        If intTestEnregistrerCompte = 1 Then
            blnReussite = ModifierCompte()
        ElseIf intTestEnregistrerCompte = 2 Then
            blnReussite = AjouterCompte()
        End If
        If Not blnReussite Then
            AlerteAfficherMessage(8124, "", "", "")

            Return False
        End If

        'Enregistrer les groupes----
        If intTestEnregistrerGroupes = 1 Then
            ' Groups are written only for code 1, which requires a non-empty agency and a grid
            ' change, so code 0 keeps the existing lines untouched.
            blnReussite = EnregistrerGroupes()
        End If
        If Not blnReussite Then
            AlerteAfficherMessage(8124, "", "", "")

            Return False
        End If

        ' Assigning to the function name returns blnReussite, which is True on every path that
        ' reaches this line.
        Enregistrer = blnReussite
    End Function

    ''' <summary>
    ''' After VirementsTestPresenceBaseBeneficiaire runs, objTableTemp is read as the rows found for
    ''' the code. No rows gives 2. An existing ID with a changed field gives 1 after confirmation.
    ''' An existing ID with no change ends the loop with no Return, so the function yields the
    ''' Integer default 0. A new form whose code already exists asks the user and gives 1, 3 or 4.
    ''' </summary>
    Private Function TestEnregistrerBeneficiaire() As Integer
        Dim blnOK As Boolean = VirementsTestPresenceBaseBeneficiaire(objTableTemp, intIdBenef, cbosCodeBenef.Text)
        Dim strRibActuel As String

        If Not blnOK Then
            AlerteAfficherMessage(8124, "", "", "")

            Return 3
        End If

        Dim intCompteur As Integer

        ' No row carries this code, so the beneficiary must be created.
        If objTableTemp.Rows.Count = 0 Then
            'Il n'existe aucun bénéficiaire, il va falloir en créer un
            Return 2
        Else
            If intIdBenef <> -1 Then
                'Il existe un tiers avec un ID
                '------------------------------
                'Tester s'il n'y a pas de modification
                'Ce test sera fait pour chaque client (jointure 1←n)
                'Cependant les informations concernant le bénéficiaire seront sauvegardées en tant qu'UNE seule ligne (ici la 1ère)
                'puisqu'un bénéficiaire ne peut pas avoir deux codes identiques

                strRibActuel = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text

                Dim donneesTemp() As String = {cbosCodeBenef.Text, _
                                               txtRaisonSociale.Text, _
                                               txtAdresse1.Text, _
                                               txtAdresse2.Text, _
                                               txtnumCodePostal.Text, _
                                               txtVille.Text, _
                                               txtnumTelephone.Text, _
                                               txtMail.Text, _
                                               cbosCompte.Text, _
                                               strRibActuel}

                'Seul le client SOC_CODE sera mis à jour dans la BD
                '(les infos des autre ne changent pas car ils agissent 
                'sur leur propres bénéficiaires)
                'Parcourir les champs-----
                For intCompteur = 0 To 7
                    ' The first differing field decides. If only the phone changed, index 6
                    ' differs, the confirmation runs, and the result is 1. If all eight fields
                    ' match, no update is needed.
                    If donnees(intCompteur) <> donneesTemp(intCompteur) Then
                        If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                            Return 3
                        Else

                            Return 1
                        End If
                    End If
                Next intCompteur
            Else
                'Il existe des bénéficiaires de même nom----
                'Rechercher si les antécédents comprennent le client
                Dim strFiltre As String = "SOC_CODE = " & _
                                            CStr(gintSocieteSelectionne) & ""
                Dim strPri As String = "SOC_CODE ASC"
                Dim objResultats() As DataRow = objTableTemp.Select(strFiltre, strPri, DataViewRowState.CurrentRows)

                If Not (objResultats Is Nothing) And Not (objResultats.Length = 0) Then
                    'Gérer le doublons sur le drop
                    'Vérifier si le doublon ne provient pas du même client----
                    Dim fruit As DialogResult = CType(AlerteAfficherMessage(7302, "", "", ""), DialogResult)

                    Me.Refresh()

                    ' Yes locks row 0's beneficiary, confirms, and adopts its ID for an update
                    ' (1). No gives 4, and any other answer aborts with 3.
                    Select Case fruit
                        Case DialogResult.Yes

                            ' If the lock cannot be taken, message 8832 is shown and the save is
                            ' aborted.
                            If Not BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, CInt(objTableTemp.Rows(0)("ID_BENEF")), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEF, 0, -1) Then
                                AlerteAfficherMessage(8832, "", "", "")

                                Return 3
                            End If

                            If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                                Return 3
                            Else
                                Me.intIdBenef = CInt(objTableTemp.Rows(0)("ID_BENEF"))

                                Return 1
                            End If
                        Case DialogResult.No
                            'Fermer la fenêtre sans enregistrer
                            Return 4
                        Case Else
                            Return 3
                    End Select
                Else

                    ' The code exists only under other companies. Row 0's company name is shown in
                    ' message 6512, or "(inconnue)" when its SOC_CODE is null or the lookup
                    ' returns no row.
                    Dim dtrDonnees As DataRow
                    Dim strSoc_Nom As String
                    Dim objTableAffaireSelectionne As DataTable
                    Dim strRequeteTemp As String

                    dtrDonnees = objTableTemp.Rows(0)
                    strSoc_Nom = "(inconnue)"

                    'Récupérer le nom de la société----
                    If Not dtrDonnees("SOC_CODE") Is DBNull.Value Then

                        strRequeteTemp = "SELECT SOC_NOM from SOCIETE WHERE SOC_CODE = " & dtrDonnees("SOC_CODE").ToString & ";"
                        objTableAffaireSelectionne = Nothing

                        ' The name is read from the ModuleSociete database, not the ModuleVirement
                        ' one used everywhere else in this file.
                        objTableAffaireSelectionne = BaseDeDonnees.RecupererDonneesBase(strRequeteTemp, ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

                        If Not objTableAffaireSelectionne Is Nothing AndAlso Not objTableAffaireSelectionne.Rows.Count = 0 Then
                            strSoc_Nom = CStr(objTableAffaireSelectionne.Rows(0)("SOC_NOM"))
                        End If
                    End If

                    Dim intReponse As MsgBoxResult = AlerteAfficherMessage(6512, strSoc_Nom, "", "")

                    If intReponse = MsgBoxResult.Yes Then
                        If Not BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, CInt(objTableTemp.Rows(0)("ID_BENEF")), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEF, 0, -1) Then
                            AlerteAfficherMessage(8832, "", "", "")

                            Return 3
                        End If

                        If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                            Return 3
                        Else

                            Me.intIdBenef = CInt(objTableTemp.Rows(0)("ID_BENEF"))
                            ' Adopting a beneficiary from another company needs a new
                            ' SOCIETE_BENEFICIAIRE row, which Enregistrer adds after the update
                            ' because of this flag.
                            Me.blnAjouterBenefASocieteSelectionnee = True

                            Return 1
                        End If
                    Else
                        Return 3
                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns 0 when the agency box is empty or nothing changed, 1 to update, 2 to insert and 3 to
    ''' abort. Each 1 or 2 result first passes VirementsEnregistrerSiDoublonRib with the four RIB
    ''' parts and intIdCompte; a False result aborts with 3.
    ''' </summary>
    Private Function TestEnregistrerCompte() As Integer
        Dim objResultats() As DataRow
        Dim strFiltre As String
        Dim strPri As String
        Dim strRibActuel As String

        If cbosCompte.Text = "" Then
            Return 0
        Else
            If intIdCompte <> -1 Then

                strRibActuel = txtnumRib1.Text & _
                                txtnumRib2.Text & _
                                txtRib3.Text & _
                                txtnumRib4.Text

                Dim donneesTemp() As String = {cbosCodeBenef.Text, _
                    txtRaisonSociale.Text, _
                    txtAdresse1.Text, _
                    txtAdresse2.Text, _
                    txtnumCodePostal.Text, _
                    txtVille.Text, _
                    txtnumTelephone.Text, _
                    txtMail.Text, _
                    cbosCompte.Text, _
                    strRibActuel}

                Dim intCompteur As Integer = 0

                ' Only the agency (8) and the concatenated RIB (9) are checked here. If the key
                ' box changes from 12 to 21, index 9 differs and the duplicate check runs before
                ' returning 1.
                For intCompteur = 8 To 9

                    If donnees(intCompteur) <> donneesTemp(intCompteur) Then
                        'Ouvrir une fenêtre de dialogue pour avertir de la possibilité
                        'de duplication de donnees
                        If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                            If VirementsEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) Then
                                Return 1
                            Else
                                Return 3
                            End If
                        Else
                            Return 3
                        End If

                    End If

                Next intCompteur

                '*** Les donnees sont identiques a la base, ne pas les enregistrer***

            Else

                ' With no account ID yet, objTableTemp's rows from the beneficiary test are
                ' searched for an account with the same agency text. A match adopts its DOB_CODE
                ' for an update; otherwise a new account is inserted.
                If objTableTemp.Rows.Count <> 0 Then
                    'Verifier la presence du code agence (champs agence)

                    'MODIF VIREMENTS PLUSIEURS SOCIETES------------------------------------------------------
                    Dim ResteAvecClient As Boolean = GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502)

                    If Not ResteAvecClient Then
                        Return 3
                    End If
                    'MODIF VIREMENTS PLUSIEURS SOCIETES------------------------------------------------------

                    strFiltre = "DOB_AGENCE = '" & EchapperApostrophes(cbosCompte.Text) & "'"
                    strPri = "DOB_AGENCE"
                    ' DataTable.Select expressions also escape quotes by doubling them, so
                    ' EchapperApostrophes makes the filter literal valid as well.
                    objResultats = objTableTemp.Select(strFiltre, strPri, DataViewRowState.CurrentRows)

                    If Not (objResultats Is Nothing) And Not (objResultats.Length = 0) Then
                        'Le compte existe déjà
                        intIdCompte = CInt(objResultats(0)("DOB_CODE"))

                        ' intIdCompte has just been replaced by the found DOB_CODE, so the
                        ' duplicate check and the later ModifierCompte both use that account.
                        If VirementsEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) Then
                            Return 1
                        Else
                            Return 3
                        End If
                    Else
                        'Le compte n'existe pas pour ce beneficiare----
                        If VirementsEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) Then
                            Return 2
                        Else
                            Return 3
                        End If
                    End If
                Else
                    'Le compte n'existe pas (aucun beneficiaire déjà créé) -----
                    If VirementsEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) Then
                        Return 2
                    Else
                        Return 3
                    End If
                End If
            End If
        End If

        ' Reached only when an existing account has neither its agency nor its RIB changed.
        Return 0
    End Function

    ''' <summary>
    ''' Returns 0 when there is no agency or TestModificationChampsGroupes reports no grid change.
    ''' Otherwise it asks for confirmation whenever objTableTemp has rows, and returns 3 if refused
    ''' or 1 to rewrite the groups.
    ''' </summary>
    Private Function TestEnregistrerGroupes() As Integer
        If cbosCompte.Text = "" Then
            Return 0
        Else
            If Not TestModificationChampsGroupes() Then
                Return 0
            Else
                'MODIF VIREMENTS PLUSIEURS SOCIETES------------------------------------------------------
                If Not objTableTemp Is Nothing Then
                    If Not objTableTemp.Rows.Count = 0 Then
                        Dim ResteAvecClient As Boolean = GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502)

                        If Not ResteAvecClient Then
                            Return 3
                        End If
                    End If
                End If
                'MODIF VIREMENTS PLUSIEURS SOCIETES------------------------------------------------------

                Return 1
            End If
        End If

        Return 0
    End Function
#End Region

#Region "Evènements"

    ''' <summary>
    ''' Enter is turned into Tab so it moves focus. Any other key pressed while a control whose
    ''' direct base type is named ComboBox is active sets blnActiverEventCboLeave.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Si l'utilisateur appuit sur la touche 'Entrer', faire simuler la touche 'Tabulation'
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If

        If Not (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return) Then
            'Supprimer et mettre un drapeau
            'lorque l'utilisateur tape sur une touche alors que la combobox est active
            If Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = True
            End If
        End If
    End Sub

    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Character 3 is what Ctrl+C produces, so copying from the combo clears the flag that
        ' KeyDown has just set.
        If Asc(e.KeyChar) = 3 Then
            If Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' An ID of -1 means a new beneficiary, so the help anchor is #Creer; otherwise it is
    ''' #Modifier. The request is then passed on to the main form.
    ''' </summary>
    Private Sub FormBeneficiaire_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        'L'affaire n'a pas été enregistré
        If intIdBenef = -1 Then
            AideMajParametres(ListeModule.ModuleVirement.VIR_BENEFICIAIRES, "#Creer", "")
        Else
            AideMajParametres(ListeModule.ModuleVirement.VIR_BENEFICIAIRES, "#Modifier", "")
        End If

        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    ''' <summary>
    ''' Sets the input masks, fills the code combo, and then prepares either modification mode (an
    ''' ID is set) or creation mode (-1).
    ''' </summary>
    Private Sub FormBeneficiaire_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Chargement
        RepositoryItemTextEditCFONB.Mask.EditMask = setEditMask("CFONB+ESPACE", 10)

        '2011 12 13 "Champ référence à 31 caractères (ou sans restriction)"------------------------------------
        RepositoryItemTextEditCFONB31.Mask.EditMask = setEditMask("CFONB+ESPACE", 31)
        '2011 12 13 "Champ référence à 31 caractères (ou sans restriction)"------------------------------------

        RepositoryItemComboBoxRepere.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        ' The combo's mask type is set to RegEx explicitly before its mask string is assigned.
        RepositoryItemComboBoxRepere.Mask.EditMask = setEditMask("CFONB+ESPACE", 10)

        RepositoryItemTextEditMontant.Mask.EditMask = setEditMaskMontant(10, 2)

        'Timer au niveau du remplissage de la comboBox
        Dim timeDebutFct As Date = Now()

        VirementsRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")

        Dim timeAppels As TimeSpan = Date.Now.Subtract(timeDebutFct)

        ' Held False while the combo selections below are set by code, and set back to True once
        ' loading ends.
        blnActiverEventCboSelectChanged = False

        'Il faut contrôler si c'est une V ou un N
        If Not intIdBenef = -1 Then
            'C'est pour une modification
            Me.Text = Traduire("Modification d'un bénéficiaire")

            'Sélectionner le client dans la comboBox
            cbosCodeBenef.SelectedValue = intIdBenef

            ' Fills the fields from the ID just selected in the combo.
            RemplirChampsBenef(CInt(cbosCodeBenef.SelectedValue))

            ' History stays enabled unless profile management decrypts to "oui" and the current
            ' user's profile also forbids history.
            If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                If DeCrypter(ConfigXMLSe.PROFILSCollection.Item(ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_HISTORIQUE) = "oui" Then
                    btnHistorique.Enabled = False
                Else
                    btnHistorique.Enabled = True
                End If
            Else
                btnHistorique.Enabled = True
            End If

            Afficher(DETAILLE)
        Else
            'C'est pour un ajout
            Me.Text = Traduire("Nouveau bénéficiaire")

            ' An index of -1 leaves both combos without a selection for a new beneficiary.
            cbosCodeBenef.SelectedIndex = -1
            cbosCompte.SelectedIndex = -1

            PreremplirDataGridGroupe()

            Afficher(DEFAUT)
        End If

        ' Runs after the fields and grid have been filled, in either mode.
        SauvegarderDonnees(False)

        'Donner une valeur aux variables cruciales important.
        blnActiverEventCboSelectChanged = True
        blnActiverEventCboLeave = False

        ' An empty grid gets the empty-group panel instead of blank rows.
        If GridViewGroupe.RowCount = 0 Then
            AfficherPanelGroupeVide()
        End If

    End Sub

    ''' <summary>
    ''' Opens the history dialog modally for the current company name and code; the Using block
    ''' disposes of it once it closes.
    ''' </summary>
    Private Sub btnHistorique_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHistorique.Click
        Using frmHistoFicheClient As FormHistoriqueFicheClient = New FormHistoriqueFicheClient(txtRaisonSociale.Text, cbosCodeBenef.Text)
            frmHistoFicheClient.ShowDialog()
        End Using
    End Sub


#End Region
End Class

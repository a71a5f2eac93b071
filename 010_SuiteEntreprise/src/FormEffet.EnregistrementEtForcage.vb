' Saves an effet edited in the form to the portfolio database. Enregistrer first runs the three
' TestEnregistrer* checks, each returning an operation code (3 aborts, 1 means modify, 2 means
' add, anything else writes nothing). Only after all three checks does it write the client, the
' company link, the account and the effet, in that order. ModifierEffet rewrites the whole EFFET
' row from the controls and then calls MAJForcage, which replaces the forcing-context row of the
' same effet. The form fields intIdClient, intIdCompte, intIdEffet, blnForcage and intEtatForcage
' carry state between these methods, and TestEnregistrerClient can change intIdClient and
' blnAjouterClientASocieteSelectionnee as a side effect.
Imports TurboDLL.General
Imports TurboDLL.AccesModules
Imports TurboDLL.BaseDeDonnees
Partial Public Class FormEffet
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclarations Variables"

    '! Déclaration de variables

#End Region
#Region "Declarations controles on the top of the code"
#End Region
#Region "Gestion de la modification"

    ''' <summary>
    ''' Fonction qui permet de modifier un effet existant
    ''' </summary>
    ''' <remarks></remarks>
    Private Function ModifierEffet() As Boolean
        ' Built as one UPDATE over every column, so each column is overwritten from the current
        ' controls whether or not it was edited. A False result means the row update or the
        ' forcing-context update failed.
        Dim strSqlModifierEffet As String = ""
        ' The status stays empty if no branch below sets it, and is then stored as ''.
        Dim strAccept As String = ""

        'Récupération du statut de l'effet
        If blnForcage = True AndAlso (intEtatForcage = 1 Or intEtatForcage = 0) Then
            ' A forced effet in forcing state 0 or 1 is always saved as pending (3), whatever
            ' radio button is checked. MAJForcage uses the same condition to write its context
            ' row.
            strAccept = "3" 'en attente de validation
        Else
            ' When several tests match, the last one wins, so the order of these checks sets the
            ' priority.
            If radNonAccepte.Checked = True Then
                strAccept = "0" 'non accepté
            End If
            If radAccepte.Checked = True Then
                strAccept = "1" 'accepté
            End If
            If radBillet.Checked = True Then
                strAccept = "2" 'billet
            End If
            If radEnAttente.Checked = True Then
                strAccept = "3" 'non précisé
            End If
        End If

        'récupération de l'email -> mise à part car gestion avec deux cotes
        Dim strMailCote As String = "NULL"

        ' Only a non-empty address is quoted. An empty box stores SQL NULL rather than an empty
        ' string, which is why the quotes are built here instead of inline.
        If txtMail.Text <> "" Then
            ' Doubling each apostrophe keeps the literal closed. For example, l'Est becomes
            ' 'l''Est'. Every text column below is handled the same way.
            strMailCote = "'" & Replace(txtMail.Text, "'", "''") & "'"
        End If

        'Début de la requete
        strSqlModifierEffet = "UPDATE EFFET SET "

        ' Numeric ids are written inside quotes, so the database must accept the conversion from
        ' text.
        strSqlModifierEffet = strSqlModifierEffet & "SOC_CODE='" & gintSocieteSelectionne & "', "
        strSqlModifierEffet = strSqlModifierEffet & "DOC_CODE='" & intIdCompte & "', "
        strSqlModifierEffet = strSqlModifierEffet & "CLI_CODE='" & Replace(cbosCodeClient.Text, "'", "''") & "', "
        strSqlModifierEffet = strSqlModifierEffet & "ID_CLIENT='" & intIdClient & "', "
        ' The amount is concatenated without quotes, so getMontant must return text that reads as
        ' a SQL number.
        strSqlModifierEffet = strSqlModifierEffet & "EFF_MONTANT=" & txtMontant.getMontant & ", "
        ' The currency code is fixed at 'E' on every save.
        strSqlModifierEffet = strSqlModifierEffet & "EFF_MONNAIE='E', "
        ' FormaterDate's result is added without quotes of its own, so it has to be a complete
        ' date literal.
        strSqlModifierEffet = strSqlModifierEffet & "EFF_CREATION= " & FormaterDate(dtpCreation.DateTime, False) & ", "
        ' When this box is checked, the due date is cleared to NULL and the date picker's value is
        ' ignored.
        If chkEffetVue.Checked Then
            strSqlModifierEffet = strSqlModifierEffet & "EFF_ECHEANCE=NULL, "
        Else
            strSqlModifierEffet = strSqlModifierEffet & "EFF_ECHEANCE= " & FormaterDate(dtpEcheance.DateTime, False) & ", "
        End If

        strSqlModifierEffet = strSqlModifierEffet & "EFF_ACCEPT='" & strAccept & "', "
        strSqlModifierEffet = strSqlModifierEffet & "EFF_CATEGORIE='" & Replace(cbosCategorie.Text, "'", "''") & "', "
        strSqlModifierEffet = strSqlModifierEffet & "EFF_REFTIRE='" & Replace(txtRefTire.Text, "'", "''") & "', "
        strSqlModifierEffet = strSqlModifierEffet & "EFF_REFTIREUR='" & Replace(txtRefTireur.Text, "'", "''") & "', "
        strSqlModifierEffet = strSqlModifierEffet & "EFF_RS='" & Replace(txtRaisonSociale.Text, "'", "''") & "', "
        strSqlModifierEffet = strSqlModifierEffet & "EFF_AD1='" & Replace(txtAdresse1.Text, "'", "''") & "', "
        strSqlModifierEffet = strSqlModifierEffet & "EFF_AD2='" & Replace(txtAdresse2.Text, "'", "''") & "', "
        strSqlModifierEffet = strSqlModifierEffet & "EFF_CP='" & Replace(txtnumCodePostal.Text, "'", "''") & "', "
        strSqlModifierEffet = strSqlModifierEffet & "EFF_VILLE='" & Replace(txtVille.Text, "'", "''") & "', "
        strSqlModifierEffet = strSqlModifierEffet & "EFF_TEL='" & Replace(txtnumTelephone.Text, "'", "''") & "', "
        strSqlModifierEffet = strSqlModifierEffet & "EFF_CB='" & Replace(txtnumRib1.Text, "'", "''") & "', "
        strSqlModifierEffet = strSqlModifierEffet & "EFF_CG='" & Replace(txtnumRib2.Text, "'", "''") & "', "
        strSqlModifierEffet = strSqlModifierEffet & "EFF_COMPTE='" & Replace(txtRib3.Text, "'", "''") & "', "
        strSqlModifierEffet = strSqlModifierEffet & "EFF_CLERIB='" & Replace(txtnumRib4.Text, "'", "''") & "', "
        strSqlModifierEffet = strSqlModifierEffet & "EFF_AGENCE='" & Replace(cbosCompte.Text, "'", "''") & "', "
        strSqlModifierEffet = strSqlModifierEffet & "EFF_MAIL=" & strMailCote & ", "
        ' This is the last SET item, so it has no trailing comma before the WHERE clause.
        strSqlModifierEffet = strSqlModifierEffet & "EFF_SIREN='" & Replace(txtnumSiren.Text, "'", "''") & "' "
        ' The WHERE clause uses intIdEffet, so this method needs an existing effet id and cannot
        ' create a row.
        strSqlModifierEffet = strSqlModifierEffet & "WHERE EFF_NUM=" & intIdEffet & ";"

        ' A zero result from ExecuterRequete counts as failure, and the forcing context is then
        ' left untouched.
        If ExecuterRequete(strSqlModifierEffet, ModulePortefeuille.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        ' This runs only after the effet row was updated, so the context never refers to values
        ' that failed to save.
        If MAJForcage() = False Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Rebuilds the forcing context of the current effet: it deletes the old row and, if the effet
    ''' is forced in state 0 or 1, inserts a new row with the before, limit and after risk figures.
    ''' It returns False only when that insert fails.
    ''' </summary>
    Private Function MAJForcage() As Boolean
        Dim strSql As String
        ' The delete runs on every call, so an effet that is no longer forced loses its old
        ' context. Its result is not checked, because deleting zero rows is normal.
        strSql = "DELETE * FROM CONTEXTE_FORCAGE WHERE EFF_NUM = " & intIdEffet & ";"

        ExecuterRequete(strSql, ModulePortefeuille.BDD, True, Nothing, True, -1, Nothing)

        If blnForcage = True Then
            If intEtatForcage = 1 Or intEtatForcage = 0 Then
                ' The value list starts with the effet number, and the following blocks append one
                ' value per column in exactly the order of this column list. The order must stay
                ' aligned if a column is added.
                strSql = "INSERT INTO CONTEXTE_FORCAGE ( EFF_NUM, CONT_PROFIL, CONT_DATE, CONT_RISQUE, CONT_RISQUE_1_AVANT, CONT_RISQUE_1_LIMITE, CONT_RISQUE_1_APRES, CONT_RISQUE_2_AVANT, CONT_RISQUE_2_LIMITE, CONT_RISQUE_2_APRES, CONT_RISQUE_3_AVANT, CONT_RISQUE_3_LIMITE, CONT_RISQUE_3_APRES, CONT_RISQUE_FORT_AVANT, CONT_RISQUE_FORT_LIMITE, CONT_RISQUE_FORT_APRES, CONT_INDICE_AVANT, CONT_INDICE_LIMITE, CONT_INDICE_APRES ) " & _
                 "VALUES ( '" & intIdEffet & "', "

                'Récupération du profil
                If gblnGestionDesProfilsActivee = True Then
                    ' The user's profile name is stored only when profile management is on and a
                    ' name is known; otherwise the column is NULL.
                    If gstrNomUtilisateurProfilEnCours <> "" AndAlso blnForcage = True Then
                        strSql = strSql & "'" & Replace(gstrNomUtilisateurProfilEnCours, "'", "''") & "', "
                    Else
                        strSql = strSql & "NULL, "
                    End If
                Else
                    strSql = strSql & "NULL, "
                End If

                'Récupération de la date
                If blnForcage = True Then
                    ' The timestamp is written as #month/day/year hour:minute#, with no zero
                    ' padding and no seconds. For example, 5 March 2024 at 09:07 gives #3/5/2024
                    ' 9:7#.
                    strSql = strSql & "#" & Now.Month.ToString & "/" & Now.Day.ToString & "/" & Now.Year.ToString & " " & Now.Hour.ToString & ":" & Now.Minute.ToString & "#, "
                Else
                    strSql = strSql & "NULL, "
                End If

                'Récupération des risques

                Dim tabInfosRisque As Double()
                ' Every percentage below is a part divided by the total, times 100, with the total
                ' taken from tabInfosRisque(3).
                Dim dbRisquePourc1 As Double
                Dim dbRisqueIndice As Double
                Dim dbRisquePourc2 As Double
                Dim dbRisquePourc3 As Double
                Dim dbRisquePourcFort As Double
                Dim dbRisquePourcPrecedent1 As Double
                Dim dbRisquePourcPrecedent2 As Double
                Dim dbRisquePourcPrecedent3 As Double
                Dim dbRisquePourcPrecedentFort As Double
                Dim dbRisqueIndicePrecedent As Double

                ' Assigning the Double index to an Integer rounds it to the nearest whole number,
                ' with halves going to the even value: 62.5 gives 62 and 63.5 gives 64.
                Dim intRisqueIndice As Integer
                Dim intRisqueIndicePrecedent As Integer

                Dim objTableRisque() As DataTable
                Dim objTableRisqueCote As DataTable
                Dim objTableEffetRisque As DataTable
                Dim objTableReglementRisque As DataTable

                ' The three tables are read once and then used for both the before and after
                ' calculations, so both runs start from the same data.
                objTableRisque = RecupererTablesCalculRisque()

                ' Index 0 holds the effet risk table, index 1 the settlement risk table and index
                ' 2 the rating table.
                objTableEffetRisque = objTableRisque(0)
                objTableReglementRisque = objTableRisque(1)
                objTableRisqueCote = objTableRisque(2)

                '***************************************************************************************
                'Récupération des risques AVANT
                '***************************************************************************************
                tabInfosRisque = PortefeuilleCalculerRisque(objTableEffetRisque, objTableRisqueCote, 0, "")

                ' IIf evaluates both branches, so the division is computed even when the total is
                ' 0. With Doubles that gives Infinity or NaN rather than an exception, and the 0
                ' branch is taken. For example, parts of 2000 on a total of 10000 give 20.
                dbRisquePourcPrecedent1 = IIf(tabInfosRisque(3) <> 0, tabInfosRisque(0) / tabInfosRisque(3) * 100, 0)
                dbRisquePourcPrecedent2 = IIf(tabInfosRisque(3) <> 0, tabInfosRisque(1) / tabInfosRisque(3) * 100, 0)
                dbRisquePourcPrecedent3 = IIf(tabInfosRisque(3) <> 0, tabInfosRisque(2) / tabInfosRisque(3) * 100, 0)
                ' The strong-risk figure is the sum of the three tiers. For example, 2000 + 1000 +
                ' 500 on 10000 gives 35.
                dbRisquePourcPrecedentFort = IIf(tabInfosRisque(3) <> 0, ((tabInfosRisque(0) + tabInfosRisque(1) + tabInfosRisque(2)) / tabInfosRisque(3) * 100), 0)

                ' The index is weighted in the same way: tabInfosRisque(4) divided by the total,
                ' times 100.
                dbRisqueIndicePrecedent = IIf(tabInfosRisque(3) <> 0, tabInfosRisque(4) / tabInfosRisque(3) * 100, 0)
                intRisqueIndicePrecedent = dbRisqueIndicePrecedent


                '***************************************************************************************
                'Récupération des risques APRES
                '***************************************************************************************
                tabInfosRisque = PortefeuilleCalculerRisque(objTableEffetRisque, objTableRisqueCote, txtMontant.getMontantBrutDouble(), lblRisqueValeur.Text)

                dbRisquePourc1 = IIf(tabInfosRisque(3) <> 0, tabInfosRisque(0) / tabInfosRisque(3) * 100, 0)
                dbRisquePourc2 = IIf(tabInfosRisque(3) <> 0, tabInfosRisque(1) / tabInfosRisque(3) * 100, 0)
                dbRisquePourc3 = IIf(tabInfosRisque(3) <> 0, tabInfosRisque(2) / tabInfosRisque(3) * 100, 0)
                dbRisquePourcFort = IIf(tabInfosRisque(3) <> 0, ((tabInfosRisque(0) + tabInfosRisque(1) + tabInfosRisque(2)) / tabInfosRisque(3) * 100), 0)

                dbRisqueIndice = IIf(tabInfosRisque(3) <> 0, tabInfosRisque(4) / tabInfosRisque(3) * 100, 0)
                intRisqueIndice = dbRisqueIndice

                'Valeurs
                strSql = strSql & "'" & lblRisqueValeur.Text & "', "
                ' Each tier is stored as a triple: before, the limit from the first row of the
                ' effet risk table, and after. This requires that table to have at least one row.
                strSql = strSql & "'" & dbRisquePourcPrecedent1.ToString & "', "
                strSql = strSql & "'" & objTableEffetRisque.Rows(0).Item("RIS_POURC_1").ToString & "', "

                ' The Double values are turned into text with ToString, so the decimal separator
                ' follows the current culture.
                strSql = strSql & "'" & dbRisquePourc1.ToString & "', "

                strSql = strSql & "'" & dbRisquePourcPrecedent2.ToString & "', "
                strSql = strSql & "'" & objTableEffetRisque.Rows(0).Item("RIS_POURC_2").ToString & "', "

                strSql = strSql & "'" & dbRisquePourc2.ToString & "', "

                strSql = strSql & "'" & dbRisquePourcPrecedent3.ToString & "', "
                strSql = strSql & "'" & objTableEffetRisque.Rows(0).Item("RIS_POURC_3").ToString & "', "

                strSql = strSql & "'" & dbRisquePourc3.ToString & "', "

                strSql = strSql & "'" & dbRisquePourcPrecedentFort.ToString & "', "
                strSql = strSql & "'" & objTableEffetRisque.Rows(0).Item("RIS_POURC_FORT").ToString & "', "

                strSql = strSql & "'" & dbRisquePourcFort.ToString & "', "

                ' With the weighted index turned off, the three index columns are NULL. Either
                ' branch ends without a comma, so the closing parenthesis can follow directly.
                If gintIndicePondereCoface = 0 Then
                    strSql = strSql & "NULL, NULL, NULL "
                Else
                    strSql = strSql & "'" & intRisqueIndicePrecedent.ToString & "', "
                    strSql = strSql & "'" & objTableEffetRisque.Rows(0).Item("RIS_COTE_MINI").ToString & "', "
                    strSql = strSql & "'" & intRisqueIndice & "' "
                End If

                strSql = strSql & ");"

                ' Only this insert's result decides the return value. A failed insert leaves the
                ' effet with no context row, because the delete has already run.
                If ExecuterRequete(strSql, ModulePortefeuille.BDD, True, Nothing, True, -1, Nothing) = 0 Then
                    Return False
                End If
            End If
        End If

        Return True
    End Function

#End Region

#Region "Enregistrement"
    ''' <summary>
    ''' Runs every check before any write, so cancelling at any check leaves the database unchanged.
    ''' The writes then happen in order, and the first failure shows message 8124 and stops, keeping
    ''' the earlier writes.
    ''' </summary>
    Private Function Enregistrer() As Boolean
        ' Starts as True so that codes 0 and 4, which write nothing, still pass the checks below.
        Dim blnRes As Boolean = True
        Dim intOperationClient As Integer
        Dim intOperationCompte As Integer
        Dim intOperationEffet As Integer
        ' The ids are saved because the checks can overwrite them (TestEnregistrerClient sets
        ' intIdClient). They are put back whenever a check aborts, so the form keeps its original
        ' ids.
        Dim intidCompteSauve As Integer = intIdCompte
        Dim intidClientSauve As Integer = intIdClient

        ' This is reset on every save so that the multi-company confirmation is asked again.
        blnPoserQuestion = True
        intOperationClient = TestEnregistrerClient()
        If intOperationClient = 3 Then
            intIdCompte = intidCompteSauve
            intIdClient = intidClientSauve
            Return False
        End If

        intOperationCompte = TestEnregistrerCompte()
        If intOperationCompte = 3 Then
            intIdCompte = intidCompteSauve
            intIdClient = intidClientSauve
            Return False
        End If

        intOperationEffet = TestEnregistrerEffet()
        If intOperationEffet = 3 Then
            intIdCompte = intidCompteSauve
            intIdClient = intidClientSauve
            Return False
        End If

        If intOperationClient = 1 Then
            blnRes = ModifierClient()
        ElseIf intOperationClient = 2 Then
            blnRes = AjouterClient()
        End If

        If Not blnRes Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If
        ' The company link is added after the client write, using the client id that the check
        ' adopted.
        If blnAjouterClientASocieteSelectionnee Then
            blnRes = AjouterSocieteClient()
        End If

        If Not blnRes Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        If intOperationCompte = 1 Then
            blnRes = ModifierCompte()
        ElseIf intOperationCompte = 2 Then
            blnRes = AjouterCompte()
        End If
        If Not blnRes Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' The effet is written last, after the client and account it refers to are saved.
        If intOperationEffet = 1 Then
            blnRes = ModifierEffet()
        ElseIf intOperationEffet = 2 Then
            blnRes = AjouterEffet()
        End If
        If Not blnRes Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If
        Return blnRes
    End Function
#End Region

#Region "Test d'enregistrement Client/Compte/Effet"

    ''' <summary>
    ''' Decides what to do with the client and returns 0 (unchanged), 1 (modify existing), 2 (add
    ''' new), 3 (abort) or 4 (keep the stored client without changes). It may adopt the id of a
    ''' matching client and flag it to be linked to the current company.
    ''' </summary>
    Private Function TestEnregistrerClient() As Integer

        Dim i As Integer
        Dim strOperation As String
        Dim strTri As String
        Dim rowTemp() As System.Data.DataRow
        Dim strMessage2 As DialogResult
        Dim strMessage3 As MsgBoxResult


        ' On failure the check itself shows the error and returns 3. After success, objTableTemp
        ' is read as the set of matching client rows.
        If PortefeuilleTestPresenceBaseClient(objTableTemp, intIdClient, cbosCodeClient.Text) = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return 3
        End If
        ' No matching client at all means the code is new, so the client will be added.
        If objTableTemp.Rows.Count = 0 Then
            Return 2
        End If

        ' An id other than -1 means an existing client is loaded in the form, so only its edits
        ' need confirming.
        If intIdClient <> -1 Then
            ' The upper bound is 27, giving 28 slots that follow the same index order as
            ' strTabDonneesInitialesForm. Booleans, dates and selected values are converted to
            ' text when assigned.
            Dim strDonnePortefeuilleClient(27) As String
            strDonnePortefeuilleClient(0) = cbosCodeClient.SelectedValue
            strDonnePortefeuilleClient(1) = txtCodeClient.Text
            strDonnePortefeuilleClient(2) = txtRaisonSociale.Text
            strDonnePortefeuilleClient(3) = cbosCompte.SelectedValue
            strDonnePortefeuilleClient(4) = txtnumRib1.Text
            strDonnePortefeuilleClient(5) = txtnumRib2.Text
            strDonnePortefeuilleClient(6) = txtRib3.Text
            strDonnePortefeuilleClient(7) = txtnumRib4.Text
            strDonnePortefeuilleClient(8) = txtAdresse1.Text
            strDonnePortefeuilleClient(9) = txtAdresse2.Text
            strDonnePortefeuilleClient(10) = txtnumCodePostal.Text
            strDonnePortefeuilleClient(11) = cboVilles.SelectedValue
            strDonnePortefeuilleClient(12) = txtVille.Text
            strDonnePortefeuilleClient(13) = txtnumTelephone.Text
            strDonnePortefeuilleClient(14) = txtMail.Text
            strDonnePortefeuilleClient(15) = txtnumSiren.Text
            strDonnePortefeuilleClient(16) = txtMontant.getMontant()
            strDonnePortefeuilleClient(17) = dtpCreation.DateTime
            strDonnePortefeuilleClient(18) = txtEcheance.Text
            strDonnePortefeuilleClient(19) = dtpEcheance.Text
            strDonnePortefeuilleClient(20) = chkEffetVue.Checked
            strDonnePortefeuilleClient(21) = radEnAttente.Checked
            strDonnePortefeuilleClient(22) = radAccepte.Checked
            strDonnePortefeuilleClient(23) = radBillet.Checked
            strDonnePortefeuilleClient(24) = radNonAccepte.Checked
            strDonnePortefeuilleClient(25) = txtRefTireur.Text
            strDonnePortefeuilleClient(26) = txtRefTire.Text
            strDonnePortefeuilleClient(27) = cbosCategorie.SelectedValue


            For i = 0 To strDonnePortefeuilleClient.Length - 1
                ' Only client-related fields are compared: code, company name, address, postcode,
                ' city, phone, mail and SIREN. Account, amount and effet fields can change without
                ' triggering the client question.
                If strTabDonneesInitialesForm(0) <> strDonnePortefeuilleClient(0) Then GoTo questionEnregistrementClient  'Code client
                If strTabDonneesInitialesForm(1) <> strDonnePortefeuilleClient(1) Then GoTo questionEnregistrementClient  'Code client
                If strTabDonneesInitialesForm(2) <> strDonnePortefeuilleClient(2) Then GoTo questionEnregistrementClient  'Raison sociale
                If strTabDonneesInitialesForm(8) <> strDonnePortefeuilleClient(8) Then GoTo questionEnregistrementClient  'adresse1
                If strTabDonneesInitialesForm(9) <> strDonnePortefeuilleClient(9) Then GoTo questionEnregistrementClient  'adresse2
                If strTabDonneesInitialesForm(10) <> strDonnePortefeuilleClient(10) Then GoTo questionEnregistrementClient  'cp
                If strTabDonneesInitialesForm(11) <> strDonnePortefeuilleClient(11) Then GoTo questionEnregistrementClient  'Ville
                If strTabDonneesInitialesForm(12) <> strDonnePortefeuilleClient(12) Then GoTo questionEnregistrementClient  'Ville
                If strTabDonneesInitialesForm(13) <> strDonnePortefeuilleClient(13) Then GoTo questionEnregistrementClient  'telephone
                If strTabDonneesInitialesForm(14) <> strDonnePortefeuilleClient(14) Then GoTo questionEnregistrementClient  'mail
                If strTabDonneesInitialesForm(15) <> strDonnePortefeuilleClient(15) Then GoTo questionEnregistrementClient  'Siren
            Next i

            Return 0

questionEnregistrementClient:
            ' Yes leads to the multi-company confirmation (1 or 3), No keeps the client as stored
            ' (4), and any other answer cancels (3).
            strMessage2 = Alerte1.AlerteAfficherMessage(7102, "", "", "")
            Me.Refresh()
            Select Case strMessage2
                Case DialogResult.Yes
                    If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6500) = False Then
                        Return 3
                    Else
                        Return 1
                    End If

                Case DialogResult.No
                    Return 4

                Case Else
                    Return 3

            End Select

        Else

            ' Filters the rows with the same code down to the selected company, sorted by
            ' SOC_CODE. Select returns an empty array when nothing matches, so the length test
            ' decides the branch.
            strTri = "SOC_CODE = " & gintSocieteSelectionne & ""
            strOperation = "SOC_CODE ASC"
            rowTemp = objTableTemp.Select(strTri, strOperation, DataViewRowState.CurrentRows)

            If Not rowTemp Is Nothing And rowTemp.Length <> 0 Then
                strMessage2 = Alerte1.AlerteAfficherMessage(7300, "", "", "")
                Me.Refresh()
                Select Case strMessage2
                    Case DialogResult.Yes
                        ' The client record is locked before it is adopted for modification. If
                        ' the lock fails, message 8830 is shown and the save aborts.
                        If ConnexionVerouiller(gintIdUtilisateur, objTableTemp.Rows(0).Item("ID_CLIENT"), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_CLIENT, 0, -1) = True Then
                            If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6500) = False Then
                                Return 3
                            Else
                                intIdClient = objTableTemp.Rows(0).Item("ID_CLIENT")
                                Return 1
                            End If
                        Else
                            Alerte1.AlerteAfficherMessage(8830, "", "", "")
                            Return 3
                        End If

                    Case DialogResult.No
                        ' Declining still adopts the existing client's id, so the effet is
                        ' attached to it while the client data is left as stored.
                        intIdClient = objTableTemp.Rows(0).Item("ID_CLIENT")
                        Return 4

                    Case Else
                        Return 3

                End Select
            Else
                ' The code exists only under another company, so the first match is offered. Its
                ' company name defaults to "(inconnue)" when the code or the name is missing.
                Dim ConsultationResume As System.Data.DataRow = objTableTemp.Rows(0)
                Dim strNomSociete As String = "(inconnue)"
                If ConsultationResume.Item("SOC_CODE") IsNot DBNull.Value Then

                    Dim strSqlSocieteNom As String = "SELECT SOC_NOM from SOCIETE WHERE SOC_CODE = " & ConsultationResume.Item("SOC_CODE").ToString() & ";"
                    Dim objTableSocieteNom As DataTable = Nothing
                    objTableSocieteNom = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSqlSocieteNom, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
                    If Not objTableSocieteNom Is Nothing AndAlso objTableSocieteNom.Rows.Count <> 0 Then
                        strNomSociete = objTableSocieteNom.Rows(0).Item("SOC_NOM")
                    End If
                End If
                ' This asks whether to reuse the client from that other company; any answer other
                ' than Yes aborts.
                strMessage3 = Alerte1.AlerteAfficherMessage(6510, strNomSociete, "", "")
                If strMessage3 = vbYes Then
                    If ConnexionVerouiller(gintIdUtilisateur, objTableTemp.Rows(0).Item("ID_CLIENT"), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_CLIENT, 0, -1) = True Then
                        If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6500) = False Then
                            Return 3
                        Else
                            intIdClient = objTableTemp.Rows(0).Item("ID_CLIENT")
                            ' This flag makes Enregistrer call AjouterSocieteClient after the
                            ' client write, linking the adopted client to the selected company.
                            blnAjouterClientASocieteSelectionnee = True
                            Return 1
                        End If
                    Else
                        Alerte1.AlerteAfficherMessage(88302, "", "", "")
                        Return 3
                    End If
                Else
                    Return 3
                End If
            End If
        End If
        ' This is a fallback result of 0 (unchanged) if no branch above returned.
        Return 0
    End Function

#End Region

End Class

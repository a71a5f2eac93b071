' Saves the direct-debit entry form in three layers: the recipient (DESTINATAIRE), its bank
' domiciliation (DOMICILIATION_DESTINATAIRE) and the debit itself (PRELEVEMENT). Each layer is
' written by SQL text built from the form's controls and sent through BaseDeDonnees. Enregistrer
' drives the flow. It first asks each TestEnregistrer function what to do, then runs the matching
' Ajouter or Modifier function for each layer in that order. The layers share the form fields
' intIdDest, intIdCompte and intIdPrel: each Ajouter function reads its new key back into one of
' them, and later layers write those keys into their own rows. Lookups reuse the shared
' objTableTemp table, so each query replaces the previous result.
Imports System.Windows.Forms
Imports System.Drawing
Imports DevExpress.XtraEditors
Imports ControlUtil.TextboxFormatee
Imports ControlUtil
Imports TurboDLL
Imports TurboDLL.AccesModules

Partial Public Class FormPrelevement
    Inherits XtraForm

#Region "Declaration des variables"


#End Region

#Region "Fonctions"

    ''' <summary>
    ''' Doubles each single quote so the text can sit between quotes in a SQL literal; for example
    ''' l'eau becomes l''eau. Text values taken from the form's controls go through it before being
    ''' concatenated into a query.
    ''' </summary>
    Private Function EchapperApostrophes(ByVal chrTexte As String) As String
        Return Replace(chrTexte, "'", "''")
    End Function

    ''' <summary>
    ''' Loads the chosen account row of objTableDestinataire into the form. The row's DOD_CODE
    ''' becomes intIdCompte and the four RIB parts fill the RIB boxes. When chkFiltre is checked,
    ''' the row's label, reference and amount are copied too. A null column leaves its box
    ''' unchanged.
    ''' </summary>
    Private Sub RemplirChampsCompte(Optional ByVal intIndex As Integer = -1)
        Dim drwRow As DataRow = objTableDestinataire.Rows(intIndex)
        Try
            ' If DOD_CODE cannot be read into intIdCompte, message 8104 is shown and the method
            ' leaves before touching any box, so blnMajRIB keeps its previous value.
            intIdCompte = drwRow.Item("DOD_CODE")
        Catch ex As Exception
            AlerteAfficherMessage(8104, "", "", "")
            Exit Sub
        End Try
        If drwRow.Item("DOD_CB") IsNot DBNull.Value Then txtnumRib1.Text = drwRow.Item("DOD_CB")
        If drwRow.Item("DOD_CG") IsNot DBNull.Value Then txtnumRib2.Text = drwRow.Item("DOD_CG")
        If drwRow.Item("DOD_COMPTE") IsNot DBNull.Value Then txtRib3.Text = drwRow.Item("DOD_COMPTE")
        If drwRow.Item("DOD_CLERIB") IsNot DBNull.Value Then txtnumRib4.Text = drwRow.Item("DOD_CLERIB")

        ' Label, reference and amount are copied only when the filter is on, and a box whose
        ' background is couleurVerr keeps its current text; for the amount the colour is read from
        ' the inner text box.
        If chkFiltre.Checked = True Then
            If drwRow.Item("DEST_LIBELLE") IsNot DBNull.Value Then
                If Not txtLibelle.BackColor.Equals(couleurVerr) Then
                    txtLibelle.Text = drwRow.Item("DEST_LIBELLE")
                End If
            End If
            If drwRow.Item("DEST_REF") IsNot DBNull.Value Then
                If Not txtReference.BackColor.Equals(couleurVerr) Then
                    txtReference.Text = drwRow.Item("DEST_REF")
                End If
            End If
            If drwRow.Item("DEST_MONTANT") IsNot DBNull.Value Then
                If Not txtMontant.getTextbox.BackColor.Equals(couleurVerr) Then
                    ' The amount is set through the control's formatter, using the control's own
                    ' integer length and decimal count rather than raw text.
                    txtMontant.setMontantFormate(drwRow.Item("DEST_MONTANT"), txtMontant.longueurPartieEntiereDuMontant, txtMontant.NbDecimales)
                End If
            End If

        End If
        ' Reached only when DOD_CODE was read, so blnMajRIB is set True only after the boxes have
        ' been filled from the row.
        blnMajRIB = True
    End Sub

    ''' <summary>
    ''' Searches PRELEVEMENT for another debit of the selected company with the same recipient,
    ''' account and amount that has no REP_NUM yet, excluding the debit being edited (intIdPrel).
    ''' When the execution-date box is checked, the date must match too. The result depends only on
    ''' whether RecupererDonneesBase returns a table object: Nothing gives False, and any table,
    ''' even one with no rows, gives True.
    ''' </summary>
    Private Function TestPresenceBasePrelevement() As Boolean

        Dim chrRequete As String

        ' The amount is concatenated as getMontant returns it, with no quotes, so its string form
        ' is what the database compares against PRE_MONTANT.
        chrRequete = "SELECT PRE_NUM from PRELEVEMENT Where ID_DEST = " & intIdDest _
                   & " AND PRE_NUM <> " & intIdPrel _
                   & " AND SOC_CODE = " & gintSocieteSelectionne _
                   & " AND DOD_CODE = " & intIdCompte _
                   & " AND PRE_MONTANT = " & txtMontant.getMontant _
                   & " AND REP_NUM IS NULL And PRE_NUM <> " & intIdPrel

        If chkDateExecution.Checked Then
            chrRequete = chrRequete _
                       & " AND PRE_EXECUTION = " & FormaterDate(dtpDateExecution.DateTime, False)
        End If
        chrRequete = chrRequete & ";"

        ' objTableTemp is shared with the other lookups, so this call replaces whatever the
        ' previous query left there.
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(chrRequete, ListeModule.ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)

        If objTableTemp Is Nothing Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Inserts a new recipient from the address fields, then reads its key back by code. With ORDER
    ''' BY ID_DEST DESC the first row is the highest ID_DEST carrying that DEST_CODE; for example,
    ''' if keys 12 and 40 both hold code A1, intIdDest becomes 40. It then links the recipient to
    ''' the selected company, so True means both rows were written.
    ''' </summary>
    Private Function AjouterDestinataire() As Boolean

        Dim lon As Long
        Dim chrRequeteCodeDestinataire As String
        Dim chrRequeteAjouterDestinataire As String

        chrRequeteAjouterDestinataire = "INSERT INTO DESTINATAIRE ( DEST_CODE, DEST_RS, DEST_AD1, DEST_AD2, DEST_CP, DEST_VILLE, DEST_TEL ) VALUES ( '" _
                                      & EchapperApostrophes(cbosCodeDest.Text) & "', '" _
                                      & EchapperApostrophes(txtRaisonSociale.Text) & "', '" _
                                      & EchapperApostrophes(txtAdresse1.Text) & "', '" _
                                      & EchapperApostrophes(txtAdresse2.Text) & "', '" _
                                      & EchapperApostrophes(txtnumCodePostal.Text) & "', '" _
                                      & EchapperApostrophes(txtVille.Text) & "', '" _
                                      & EchapperApostrophes(txtnumTelephone.Text) & "' );"

        ' A result of 0 from ExecuterRequete is treated as a failed insert and stops before the
        ' lookup.
        lon = BaseDeDonnees.ExecuterRequete(chrRequeteAjouterDestinataire, ListeModule.ModulePrelevement.BDD, True, Nothing, True, -1, Nothing)

        If lon = 0 Then
            Return False
        End If

        chrRequeteCodeDestinataire = "SELECT ID_DEST from DESTINATAIRE WHERE DEST_CODE = '" _
                                     & EchapperApostrophes(cbosCodeDest.Text) _
                                     & "' ORDER BY ID_DEST DESC;"

        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(chrRequeteCodeDestinataire, ListeModule.ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)

        ' A missing table or an empty result both leave intIdDest unchanged and report failure.
        If objTableTemp Is Nothing Then
            Return False
        End If

        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If

        intIdDest = objTableTemp.Rows(0).Item("ID_DEST")

        ' AjouterSocieteDest reads intIdDest, so it can only run after the key has been read back
        ' above.
        If AjouterSocieteDest() = False Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Links intIdDest to the selected company in SOCIETE_DESTINATAIRE, writing both numbers inside
    ''' quotes. intIdDest must already hold the recipient's key. Enregistrer also calls it directly
    ''' when a recipient of another company is reused.
    ''' </summary>
    Private Function AjouterSocieteDest() As Boolean

        Dim chrRequete As String
        Dim lon As Long

        chrRequete = "INSERT INTO SOCIETE_DESTINATAIRE ( SOC_CODE, ID_Dest ) VALUES ( '" _
                   & gintSocieteSelectionne & "', '" _
                   & intIdDest & "');"

        lon = BaseDeDonnees.ExecuterRequete(chrRequete, ListeModule.ModulePrelevement.BDD, True, Nothing, True, -1, Nothing)

        If lon = 0 Then Return False Else Return True
    End Function

    ''' <summary>
    ''' Overwrites every address field of the recipient whose key is intIdDest, including DEST_CODE
    ''' itself, with the current form values.
    ''' </summary>
    Private Function ModifierDestinataire() As Boolean

        Dim lon As Long
        Dim chrRequete As String

        chrRequete = "UPDATE DESTINATAIRE SET DEST_CODE='" _
                   & EchapperApostrophes(cbosCodeDest.Text) & "', DEST_RS='" _
                   & EchapperApostrophes(txtRaisonSociale.Text) & "', DEST_AD1='" _
                   & EchapperApostrophes(txtAdresse1.Text) & "', DEST_AD2='" _
                   & EchapperApostrophes(txtAdresse2.Text) & "', DEST_CP='" _
                   & EchapperApostrophes(txtnumCodePostal.Text) & "', DEST_VILLE='" _
                   & EchapperApostrophes(txtVille.Text) & "', DEST_TEL='" _
                   & EchapperApostrophes(txtnumTelephone.Text) & "' WHERE ID_DEST=" _
                   & intIdDest & ";"

        lon = BaseDeDonnees.ExecuterRequete(chrRequete, ListeModule.ModulePrelevement.BDD, True, Nothing, True, -1, Nothing)

        If lon = 0 Then Return False Else Return True

    End Function

    ''' <summary>
    ''' Creates a domiciliation for recipient intIdDest from the four RIB boxes, with cbosCompte as
    ''' DOD_AGENCE. It then reads back the highest DOD_CODE for that agency and recipient into
    ''' intIdCompte. intIdDest must already be final, which is why Enregistrer runs the recipient
    ''' step before this one.
    ''' </summary>
    Private Function AjouterCompte() As Boolean

        Dim lon As Long
        Dim chrRequeteInsert As String 'Requete pour ajouter le nouveau compte 
        Dim chrRequeteNumDodCode As String 'retrouver le numero du compte 

        chrRequeteInsert = "INSERT INTO DOMICILIATION_DESTINATAIRE ( ID_DEST, DOD_CB, DOD_CG, DOD_COMPTE, DOD_CLERIB, DOD_AGENCE ) VALUES ( '" _
                         & intIdDest & "', '" _
                         & EchapperApostrophes(txtnumRib1.Text) & "', '" _
                         & EchapperApostrophes(txtnumRib2.Text) & "', '" _
                         & EchapperApostrophes(txtRib3.Text) & "', '" _
                         & EchapperApostrophes(txtnumRib4.Text) & "', '" _
                         & EchapperApostrophes(cbosCompte.Text) & "' );"

        lon = BaseDeDonnees.ExecuterRequete(chrRequeteInsert, ListeModule.ModulePrelevement.BDD, True, Nothing, True, -1, Nothing)

        If lon = 0 Then
            Return False
        End If

        ' The lookup matches on agency text and recipient only. If the recipient already has an
        ' account with the same agency text, the DESC order still picks the newest key; for
        ' example, existing 7 and new 9 give 9.
        chrRequeteNumDodCode = "SELECT DOD_CODE from DOMICILIATION_DESTINATAIRE WHERE DOD_AGENCE = '" _
                     & EchapperApostrophes(cbosCompte.Text) _
                     & "' AND ID_DEST = " _
                     & intIdDest _
                     & " ORDER BY DOD_CODE DESC;"


        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(chrRequeteNumDodCode, ListeModule.ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)

        If objTableTemp Is Nothing Then
            Return False
        End If

        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If

        intIdCompte = objTableTemp.Rows(0).Item("DOD_CODE")

        Return True

    End Function

    ''' <summary>
    ''' Updates the RIB parts and agency of the account identified by both intIdDest and
    ''' intIdCompte, so a row matches only if that account belongs to the current recipient.
    ''' </summary>
    Private Function ModifierCompte() As Boolean

        Dim lon As Long
        Dim chrRequete As String

        chrRequete = "UPDATE DOMICILIATION_DESTINATAIRE SET DOD_CB='" _
                   & EchapperApostrophes(txtnumRib1.Text) & "', DOD_CG='" _
                   & EchapperApostrophes(txtnumRib2.Text) & "', DOD_COMPTE='" _
                   & EchapperApostrophes(txtRib3.Text) & "', DOD_CLERIB='" _
                   & EchapperApostrophes(txtnumRib4.Text) & "', DOD_AGENCE='" _
                   & EchapperApostrophes(cbosCompte.Text) & "' WHERE ID_DEST=" _
                   & intIdDest & " AND DOD_CODE=" _
                   & intIdCompte & ";"

        lon = BaseDeDonnees.ExecuterRequete(chrRequete, ListeModule.ModulePrelevement.BDD, True, Nothing, True, -1, Nothing)

        If lon = 0 Then Return False Else Return True

    End Function

    ''' <summary>
    ''' Inserts the debit with the current keys intIdCompte and intIdDest and the currency fixed to
    ''' 'E'. The row also stores its own copy of the recipient's address and RIB taken from the
    ''' form. It then finds the new PRE_NUM by matching the same recipient, company, account, amount
    ''' and, when checked, execution date, and takes the highest match into intIdPrel.
    ''' </summary>
    Private Function AjouterPrelevement() As Boolean

        Dim lon As Long
        Dim chrRequeteAjouter As String
        Dim chrRequeteTrouverNum As String

        chrRequeteAjouter = "INSERT INTO PRELEVEMENT ( SOC_CODE, DOD_CODE, DEST_CODE, ID_DEST, PRE_MONTANT, PRE_MONNAIE, PRE_LIBELLE, PRE_REF, PRE_EXECUTION, " _
                          & "PRE_RS, PRE_AD1, PRE_AD2, PRE_CP, PRE_VILLE, PRE_TEL, PRE_CB, PRE_CG, PRE_COMPTE, PRE_CLERIB, " _
                          & "PRE_REPERE, PRE_AGENCE ) VALUES ( '" _
                          & gintSocieteSelectionne & "', '" _
                          & intIdCompte & "', '" _
                          & EchapperApostrophes(cbosCodeDest.Text) & "', '" _
                          & intIdDest & "', " _
                          & txtMontant.getMontant & ", 'E', '" _
                          & EchapperApostrophes(txtLibelle.Text) & "', '" _
                          & EchapperApostrophes(txtReference.Text) & "', "

        ' With the execution date unchecked the column is written as NULL; otherwise the
        ' FormaterDate output is appended with no added quotes.
        If chkDateExecution.Checked = True Then
            chrRequeteAjouter = chrRequeteAjouter _
                               & FormaterDate(dtpDateExecution.DateTime, False) & ", "
        Else
            chrRequeteAjouter = chrRequeteAjouter _
                               & "NULL, "
        End If
        chrRequeteAjouter = chrRequeteAjouter _
                           & "'" & EchapperApostrophes(txtRaisonSociale.Text) _
                           & "', '" & EchapperApostrophes(txtAdresse1.Text) _
                           & "', '" & EchapperApostrophes(txtAdresse2.Text) _
                           & "', '" & EchapperApostrophes(txtnumCodePostal.Text) _
                           & "', '" & EchapperApostrophes(txtVille.Text) _
                           & "', '" & EchapperApostrophes(txtnumTelephone.Text) _
                           & "', '" & EchapperApostrophes(txtnumRib1.Text) _
                           & "', '" & EchapperApostrophes(txtnumRib2.Text) _
                           & "', '" & EchapperApostrophes(txtRib3.Text) _
                           & "', '" & EchapperApostrophes(txtnumRib4.Text) _
                           & "', "

        ' PRE_REPERE takes the filter combo's text only when the filter is checked; otherwise an
        ' empty string, not NULL, is stored.
        If chkFiltre.Checked = True Then
            chrRequeteAjouter = chrRequeteAjouter _
                               & "'" & EchapperApostrophes(cboFiltre.Text) & "', "
        Else
            chrRequeteAjouter = chrRequeteAjouter _
                               & "'" & "', "
        End If

        chrRequeteAjouter = chrRequeteAjouter _
                           & "'" & EchapperApostrophes(cbosCompte.Text) & "' );"


        lon = BaseDeDonnees.ExecuterRequete(chrRequeteAjouter, ListeModule.ModulePrelevement.BDD, True, Nothing, True, -1, Nothing)

        If lon = 0 Then
            Return False
        End If

        ' The lookup excludes the debit key the form currently holds, and ORDER BY PRE_NUM DESC
        ' puts the newest matching debit first.
        chrRequeteTrouverNum = "SELECT PRE_NUM, PRE_EXECUTION from PRELEVEMENT Where ID_DEST = " & intIdDest _
               & " AND PRE_NUM <> " & intIdPrel _
               & " AND SOC_CODE = " & gintSocieteSelectionne _
               & " AND DOD_CODE = " & intIdCompte _
               & " AND PRE_MONTANT = " & txtMontant.getMontant

        If chkDateExecution.Checked Then
            chrRequeteTrouverNum = chrRequeteTrouverNum _
                       & " AND PRE_EXECUTION = " & FormaterDate(dtpDateExecution.DateTime, False)
        End If

        chrRequeteTrouverNum = chrRequeteTrouverNum _
                             & " ORDER BY PRE_NUM DESC; "

        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(chrRequeteTrouverNum, ListeModule.ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)

        If objTableTemp Is Nothing Then
            Return False
        End If

        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If

        ' intIdPrel now holds the newest matching PRE_NUM, which ModifierPrelevement uses as its
        ' key.
        intIdPrel = objTableTemp.Rows(0).Item("PRE_NUM")

        Return True

    End Function

    ''' <summary>
    ''' Rewrites every field of debit intIdPrel from the form, including the keys, amount, address
    ''' and RIB copies. PRE_REPERE is not in the SET list, so the value stored at creation stays.
    ''' </summary>
    Private Function ModifierPrelevement() As Boolean

        Dim chrRequete As String
        Dim lon As Long

        chrRequete = "UPDATE PRELEVEMENT SET SOC_CODE='" _
                   & gintSocieteSelectionne & "', DOD_CODE='" _
                   & intIdCompte & "', DEST_CODE='" _
                   & EchapperApostrophes(cbosCodeDest.Text) & "', ID_DEST='" _
                   & intIdDest & "', PRE_MONTANT=" _
                   & txtMontant.getMontant & ", PRE_MONNAIE='E', PRE_LIBELLE='" _
                   & EchapperApostrophes(txtLibelle.Text) & "', PRE_REF='" _
                   & EchapperApostrophes(txtReference.Text) & "', "

        If chkDateExecution.Checked = True Then
            chrRequete = chrRequete _
                       & "PRE_EXECUTION=" & FormaterDate(dtpDateExecution.DateTime, False) & ", "
        Else
            chrRequete = chrRequete _
                       & "PRE_EXECUTION=NULL, "
        End If
        chrRequete = chrRequete _
                   & "PRE_RS='" & EchapperApostrophes(txtRaisonSociale.Text) _
                   & "', PRE_AD1='" & EchapperApostrophes(txtAdresse1.Text) _
                   & "', PRE_AD2='" & EchapperApostrophes(txtAdresse2.Text) _
                   & "', PRE_CP='" & EchapperApostrophes(txtnumCodePostal.Text) _
                   & "', PRE_VILLE='" & EchapperApostrophes(txtVille.Text) _
                   & "', PRE_TEL='" & EchapperApostrophes(txtnumTelephone.Text) _
                   & "', PRE_CB='" & EchapperApostrophes(txtnumRib1.Text) _
                   & "', PRE_CG='" & EchapperApostrophes(txtnumRib2.Text) _
                   & "', PRE_COMPTE='" & EchapperApostrophes(txtRib3.Text) _
                   & "', PRE_CLERIB='" & EchapperApostrophes(txtnumRib4.Text) _
                   & "', PRE_AGENCE='" & EchapperApostrophes(cbosCompte.Text) _
                   & "' WHERE PRE_NUM=" & intIdPrel & ";"

        lon = BaseDeDonnees.ExecuterRequete(chrRequete, ListeModule.ModulePrelevement.BDD, True, Nothing, True, -1, Nothing)

        If lon = 0 Then Return False Else Return True

    End Function

    ''' <summary>
    ''' Saves the form in a fixed order. All three checks run first, then the recipient,
    ''' company-link, account and debit writes follow. The order matters because AjouterCompte uses
    ''' the intIdDest set by the recipient step, and both debit functions use intIdDest and
    ''' intIdCompte.
    ''' </summary>
    Private Function Enregistrer() As Boolean

        Dim blnReussi As Boolean = True

        Dim intReponseDestinataire As Integer  'Résultat de TestEnregistrerDestinataire
        Dim intReponseCompte As Integer        'Résultat de TestEnregistrerCompte
        Dim intReponsePrelevement As Integer   'Résultat de TestEnregistrerPrelevement

        Dim intIdCompteTemp As Integer     'Mettre le contenu de intIdCompte pour savoir si l'utilisateur à déjà modifier le compte ou le destinataire 
        Dim intIdDestTemp As Integer

        ' The keys are saved because the checks can change intIdDest or intIdCompte; on a cancel
        ' they are put back, so the form keeps pointing at what it had loaded.
        intIdCompteTemp = intIdCompte
        intIdDestTemp = intIdDest

        ' Set to True at the start of every save before it is passed to
        ' GeneralConfirmerModifSiPlusieursSocietes by the checks.
        blnPoserQuestion = True

        intReponseDestinataire = TestEnregistrerDestinataire()
        ' Code 3 means the user cancelled or a check failed. No Ajouter or Modifier function has
        ' run yet, so restoring the two keys and returning False leaves the tables unwritten.
        If intReponseDestinataire = 3 Then
            intIdCompte = intIdCompteTemp
            intIdDest = intIdDestTemp
            Return False
        End If

        intReponseCompte = TestEnregistrerCompte()
        If intReponseCompte = 3 Then
            intIdCompte = intIdCompteTemp
            intIdDest = intIdDestTemp
            Return False
        End If

        intReponsePrelevement = TestEnregistrerPrelevement()
        If intReponsePrelevement = 3 Then
            intIdCompte = intIdCompteTemp
            intIdDest = intIdDestTemp
            Return False
        End If

        ' Codes 0 and 4 fall through without writing and leave blnReussi True; 1 updates the
        ' existing recipient and 2 inserts a new one.
        If intReponseDestinataire = 1 Then 'Si oui pour la modification du destinataire 
            blnReussi = ModifierDestinataire()
        ElseIf intReponseDestinataire = 2 Then 'Si le destinataire n'existe pas 
            blnReussi = AjouterDestinataire()
        End If

        ' A failed write returns at once with message 8124; rows written by earlier steps are left
        ' in place and the saved keys are not restored.
        If blnReussi = False Then 'Si la modifier destinataire donne un soucis 
            AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' TestEnregistrerDestinataire sets this flag when a recipient belonging to another company
        ' is reused, so the link row is added after the recipient update.
        If blnAjouterDestASocieteSelectionnee = True Then 'Ajouter le destinataire à la société Selectionne 
            blnReussi = AjouterSocieteDest()
        End If

        If blnReussi = False Then 'Si la modifier destinataireSociete donne un soucis 
            AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        If intReponseCompte = 1 Then 'Si oui pour la modification du compte
            blnReussi = ModifierCompte()
        ElseIf intReponseCompte = 2 Then 'Si le compte n'existe pas 
            blnReussi = AjouterCompte()
        End If

        If blnReussi = False Then 'Si la modifier compte donne un soucis 
            AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' The debit is written last because both its insert and its update use the keys produced
        ' by the recipient and account steps.
        If intReponsePrelevement = 1 Then 'Si oui pour la modification du prelevement
            blnReussi = ModifierPrelevement()
        ElseIf intReponsePrelevement = 2 Then 'Si le prelevement n'existe pas 
            blnReussi = AjouterPrelevement()
        End If

        If blnReussi = False Then 'Si la modifier prelevement donne un soucis 

            AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        Return blnReussi
    End Function

    ''' <summary>
    ''' Decides what the recipient step of Enregistrer will do and returns one of the codes listed
    ''' below. PrelevementsTestPresenceBaseDestinataire fills objTableTemp with recipients matching
    ''' intIdDest and the typed code. A failed lookup gives message 8124 and code 3, and no row
    ''' gives 2. With a recipient already loaded (intIdDest not -1), the form is compared with the
    ''' stored values; otherwise the typed code belongs to an existing recipient and the user
    ''' chooses whether to reuse it.
    ''' </summary>
    Private Function TestEnregistrerDestinataire() As Integer

        ' Return 0 -> Aucune modification détectée
        ' Return 1 -> Modification du destinataire 
        ' Return 2 -> Creer un nouveau Destinataire 
        ' Return 3 -> Annulation
        ' Return 4 -> Non du message pour savoir si on veut modifier le destinataire 

        Dim blnReussi As Boolean
        Dim intIndex As Integer
        Dim intReponse As Integer
        Dim chrFiltre As String
        Dim chrTri As String

        Dim drwLignes() As DataRow
        Dim dtrPlage As DataRow

        Dim chrRIB As String

        blnReussi = PrelevementsTestPresenceBaseDestinataire(objTableTemp, intIdDest, cbosCodeDest.Text)

        If blnReussi = True Then
            If objTableTemp.Rows.Count <> 0 Then
                If intIdDest <> -1 Then 'Si la personne à déjà consulter le destinataire dans la base de données 

                    ' The four RIB parts are joined with no separator, so slot 8 holds one
                    ' continuous string.
                    chrRIB = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text

                    Dim tableauInfoSaisi() As String
                    ' ReDim 13 gives 14 slots, 0 to 13; the amount, date and checkbox values are
                    ' converted to strings as they are stored.
                    ReDim tableauInfoSaisi(13)

                    tableauInfoSaisi(0) = cbosCodeDest.Text
                    tableauInfoSaisi(1) = txtRaisonSociale.Text
                    tableauInfoSaisi(2) = txtAdresse1.Text
                    tableauInfoSaisi(3) = txtAdresse2.Text
                    tableauInfoSaisi(4) = txtnumCodePostal.Text
                    tableauInfoSaisi(5) = txtVille.Text
                    tableauInfoSaisi(6) = txtnumTelephone.Text
                    tableauInfoSaisi(7) = cbosCompte.Text
                    tableauInfoSaisi(8) = chrRIB
                    tableauInfoSaisi(9) = txtMontant.getMontant
                    tableauInfoSaisi(10) = txtLibelle.Text
                    tableauInfoSaisi(11) = txtReference.Text
                    tableauInfoSaisi(12) = dtpDateExecution.DateTime
                    tableauInfoSaisi(13) = chkDateExecution.Checked


                    ' Only slots 0 to 6, code through telephone, are compared with donnees. The
                    ' first difference asks the question and returns; if none differs, the loop
                    ' ends and the function returns 0.
                    For intIndex = 0 To 6 'Comparaison de la sauvegarde effectuer avant la modification et les données actuel

                        If donnees(intIndex) <> tableauInfoSaisi(intIndex) Then

                            ' Yes still needs the multi-company confirmation (message 6501) before
                            ' returning 1; No returns 4 and keeps the stored recipient unchanged;
                            ' any other answer cancels with 3.
                            intReponse = AlerteAfficherMessage(7103, "", "", "")
                            Refresh()

                            Select Case intReponse
                                Case DialogResult.Yes
                                    If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) = False Then
                                        Return 3
                                    Else
                                        Return 1
                                    End If
                                Case DialogResult.No
                                    Return 4
                                Case Else
                                    Return 3
                            End Select
                        End If
                    Next

                Else

                    ' Il faut verifier si le destinataire appartient à la societe selectionnée 
                    chrFiltre = "SOC_CODE = " & gintSocieteSelectionne & ""
                    chrTri = "SOC_CODE ASC"

                    ' Keeps only the matching rows that belong to the selected company; a
                    ' non-empty result means the typed code already exists for this company.
                    drwLignes = objTableTemp.Select(chrFiltre, chrTri, DataViewRowState.CurrentRows)

                    If drwLignes Is Nothing = False And drwLignes.Length = 0 = False Then

                        intReponse = AlerteAfficherMessage(7301, "", "", "")

                        Refresh()

                        Select Case intReponse
                            Case DialogResult.Yes
                                ' Before it is reused for modification, the recipient row is
                                ' locked for this user; if the lock is refused, message 8831 is
                                ' shown and the save is cancelled.
                                If BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, objTableTemp.Rows(0).Item("ID_DEST"), 0, gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_DEST, 0, -1) Then
                                    If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) = False Then
                                        Return 3
                                    Else
                                        intIdDest = objTableTemp.Rows(0).Item("ID_DEST")
                                        Return 1
                                    End If
                                Else
                                    AlerteAfficherMessage(8831, "", "", "")
                                    Return 3
                                End If
                            Case DialogResult.No
                                ' No adopts the existing recipient's key without changing the
                                ' recipient, so the account and debit steps attach to it.
                                intIdDest = objTableTemp.Rows(0).Item("ID_DEST")
                                Return 4
                            Case Else
                                Return 3
                        End Select

                    Else
                        ' On vient etudier quel est la societe qui utilise le numero 

                        dtrPlage = objTableTemp.Rows(0)

                        ' Only the first matching row is inspected. Its company name is looked up
                        ' in the company module's database, and (inconnue) is shown when SOC_CODE
                        ' is null or no name comes back.
                        Dim chrSociete As String = "(inconnue)"
                        Dim chrRequete2 As String
                        Dim table2 As DataTable

                        If dtrPlage.Item("SOC_CODE") IsNot DBNull.Value Then
                            chrRequete2 = "SELECT SOC_NOM from SOCIETE WHERE SOC_CODE = " & dtrPlage.Item("SOC_CODE").ToString() & ";"
                            table2 = Nothing
                            table2 = BaseDeDonnees.RecupererDonneesBase(chrRequete2, ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

                            If table2 Is Nothing = False AndAlso table2.Rows.Count = 0 = False Then
                                chrSociete = table2.Rows(0).Item("SOC_NOM")
                            End If
                        End If

                        ' Message 6511 names the company already using the code; any answer other
                        ' than Yes cancels.
                        intReponse = AlerteAfficherMessage(6511, chrSociete, "", "")

                        If intReponse = DialogResult.Yes Then
                            If BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, objTableTemp.Rows(0).Item("ID_DEST"), 0, gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_DEST, 0, -1) Then
                                If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) = False Then
                                    Return 3
                                Else
                                    intIdDest = objTableTemp.Rows(0).Item("ID_DEST")
                                    ' The reused recipient will also be linked to the selected
                                    ' company by Enregistrer right after its update.
                                    blnAjouterDestASocieteSelectionnee = True
                                    Return 1 'modification
                                End If
                            Else
                                AlerteAfficherMessage(8831, "", "", "")
                                Return 3
                            End If
                        Else
                            Return 3
                        End If

                    End If

                End If

            Else
                Return 2 'creation
            End If
        Else
            AlerteAfficherMessage(8124, "", "", "")
            Return 3
        End If

        ' Reached only when a loaded recipient's compared fields all match the form.
        Return 0

    End Function

#End Region

End Class

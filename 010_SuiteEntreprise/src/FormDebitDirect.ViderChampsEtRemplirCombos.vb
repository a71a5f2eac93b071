#Region "Imports"

Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.Linq
Imports DevExpress.XtraCharts
Imports Newtonsoft.Json
Imports TurboDLL.JSON.Entreprise.Reponse
Imports TurboDLL.JSON.Entreprise
Imports SEPA.Debit.Direct.Xml

#End Region

Partial Public Class FormDebitDirect
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Méthodes privées"


    ''' <summary>
    ''' Recuperer IBAN
    ''' </summary>
    ''' <remarks></remarks>
    Private Function RecupererIban() As String

        Dim strIban As String

        ' Part 1 is padded with spaces up to its MaxLength so the later parts always start at the
        ' same offset. For example, with MaxLength 4, "FR7" becomes "FR7 " before part 2 is
        ' appended. Only the outer ends are trimmed later, so an inner space stays in the value.
        strIban = txtIban1.Text & Space(txtIban1.Properties.MaxLength - txtIban1.Text.Length) & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text & txtIban10.Text

        RecupererIban = strIban

    End Function

    ''' <summary>
    ''' Sauvegarder Donnee
    ''' </summary>
    ''' <param name="blnCompte"></param>
    ''' <param name="blnBanque"></param>
    ''' <remarks></remarks>
    Private Sub SauvegarderDonnees(Optional ByVal blnCompte As Boolean = False, Optional ByVal blnBanque As Boolean = False)

        Dim strNewIban As String

        strNewIban = RecupererIban().Trim

        If blnBanque = True Then

            ' On the first bank-only save, the previous BIC and IBAN are captured from donnees(11)
            ' and donnees(8) before those slots are overwritten below. Later bank-only saves keep
            ' that first snapshot.
            If gblnpremierupdatebanque = True Then

                gblnpremierupdatebanque = False

                gstrAncienBIC = donnees(11)
                gstrAncienIBAN = donnees(8)

            End If
        Else

            ' A full save re-arms the snapshot and records the values on screen as the previous
            ' ones.
            gblnpremierupdatebanque = True

            gstrAncienBIC = txtCodeBic.Text
            gstrAncienIBAN = strNewIban
        End If

        If blnCompte = True Then
            donnees(7) = cbosCompte.Text

            'pour mettre à jour aussi la banque si on a modifié intentionnelement l'iban du compte
            blnBanque = True
        End If


        If blnBanque = True Then
            ' This in-place path requires donnees to already hold at least 12 entries from an
            ' earlier full save.
            donnees(8) = strNewIban
            donnees(9) = txtNomBanque.Text
            donnees(10) = CStr(cboCodePaysBanque.SelectedValue)
            donnees(11) = txtCodeBic.Text
        Else
            ' Declaring 18 gives 19 slots, indices 0 to 18. Slot 19 exists only when the ultimate
            ' debtor field is active, so readers must check the length before using it.
            Dim strDonnees(18) As String

            strDonnees(0) = cbosCodeDest.Text
            strDonnees(1) = txtRaisonSociale.Text
            strDonnees(2) = txtAdresse1.Text
            strDonnees(3) = txtAdresse2.Text
            strDonnees(4) = CStr(cboCodePays.SelectedValue)
            strDonnees(5) = txtMail.Text
            strDonnees(6) = txtReferenceDest.Text

            'Sauvegarde de la donnée compte 

            strDonnees(7) = cbosCompte.Text
            'Sauvegarde de la donnee IBAN
            strDonnees(8) = strNewIban

            'Sauvegarde des données bancaires 

            strDonnees(9) = txtNomBanque.Text
            strDonnees(10) = CStr(cboCodePaysBanque.SelectedValue)
            strDonnees(11) = txtCodeBic.Text
            strDonnees(12) = txtMontant.getMontant
            strDonnees(13) = txtReferencePaiement.Text
            strDonnees(14) = txtMotif1.Text
            strDonnees(15) = CStr(dtpDateExecution.DateTime)
            strDonnees(16) = CStr(chkDateExecution.Checked)

            'Pour le glossaire économique - passer aussi le pays car utile
            strDonnees(17) = CStr(cboPaysBDF.SelectedValue)
            strDonnees(18) = CStr(cboEco.SelectedValue)

            'Pour Ultimate Debtor
            If gintUltimate = 1 AndAlso cbosUltimateDebtor.Visible = True Then
                ReDim Preserve strDonnees(19)
                strDonnees(19) = cbosUltimateDebtor.Text
            End If

            ' The whole array is replaced, so any slot 19 from an earlier save is dropped when the
            ' ultimate debtor is not shown.
            donnees = strDonnees

        End If
    End Sub

    ''' <summary>
    ''' Test Validation Champs
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function TestValidationChamps() As Integer

        Dim strNewIban As String
        Dim objcodepays As DataRow
        Dim strErreur As String

        ' Checks run in a fixed order; the first failure focuses its field and returns its message
        ' code, and 0 means everything passed.
        If cbosCodeDest.Text = "" Then
            cbosCodeDest.Focus()
            Return 5301
        End If

        If txtRaisonSociale.Text = "" Then
            txtRaisonSociale.Focus()
            Return 5303
        End If

        If cboCodePays.Text = "" Then
            cboCodePays.Focus()
            Return 5318
        End If


        If cbosCompte.Text = "" Then
            cbosCompte.Focus()
            Return 5304
        End If

        If txtCodeBic.Text = "" Then
            txtCodeBic.Focus()
            Return 5319
        End If

        If cboCodePaysBanque.Text = "" Then
            cboCodePaysBanque.Focus()
            Return 5320
        End If

        'Recuperer Iban
        strNewIban = RecupererIban().Trim

        strErreur = GeneralControlerIban(strNewIban)

        ' Any result other than "97" is rejected as an invalid IBAN key before the bank-code table
        ' is consulted.
        If strErreur <> "97" Then
            txtIban2.Focus()

            Return 5602
        End If

        ' Contrôle de la validité de l'iban par rapport à la table RIB 
        strErreur = GeneralControlerValiditeIBAN(strNewIban)

        ' A message starting with "Le code banque" blocks the save. A message starting with
        ' "Attention" only shows alert 1170 with the five characters after the first four, and
        ' validation continues.
        If strErreur <> "" Then
            'alerte message affiché dans la continuation
            If strErreur.ToString.StartsWith("Le code banque") = True Then
                'afficher le message erreur;
                txtIban2.Focus()
                Return 89804 ' Iban non valide => champs vide ouvbien code n'a pas été reconnu et mettre dans le message entre parenthèse leur valeur
            ElseIf strErreur.ToString.StartsWith("Attention") = True Then
                'On expose cette alerte apres car la predominacnce sera donnée à la clé iban qui a une erreur bloquante 
                Alerte1.AlerteAfficherMessage(1170, strNewIban.Substring(4, 5), "", "")
            End If
        End If


        ' The first two IBAN characters are used as the country. Outside the EEA, both address
        ' lines are mandatory.
        If isPaysEEE(strNewIban.Substring(0, 2).ToString) = False Then

            If String.IsNullOrEmpty(txtAdresse1.Text.Trim) = True OrElse _
               String.IsNullOrEmpty(txtAdresse2.Text.Trim) = True Then
                Return 53071 'Adresse requises si besoin
            End If

        End If

        ' The row is picked by the combo index, so objTableCodesPaysBanque must keep the same row
        ' order as cboCodePaysBanque.
        objcodepays = objTableCodesPaysBanque.Rows(cboCodePaysBanque.SelectedIndex)

        ' A country with no FOR_LONGUEUR rejects every IBAN with the same code as a wrong length.
        If objcodepays("FOR_LONGUEUR") IsNot DBNull.Value Then
            If strNewIban.Length <> CDbl(objcodepays("FOR_LONGUEUR").ToString) Then
                txtIban2.Focus()
                Return 5306
            End If
        Else
            txtIban2.Focus()
            Return 5306 ' Iban non valide => champs vide ouvbien code n'a pas été reconnu et mettre dans le message entre parenthèse leur valeur
        End If


        If GeneralControlerBIC(txtCodeBic.Text) = False Then
            txtCodeBic.Focus()

            Return 5603
        End If

        ' -1 is the placeholder row that RemplirComboMandat adds when no mandate exists.
        If LookUpEditMandat.GetColumnValue("ID_MANDAT") Is Nothing OrElse TurboDLL.General.TransformeCInt(LookUpEditMandat.GetColumnValue("ID_MANDAT"), 0D) = -1 Then
            LookUpEditMandat.Focus()
            Return 5378 'Veuillez renseigner le mandat.
        End If
        If IsDBNull(LookUpEditMandat.GetColumnValue("MANDAT_DATE_SIGN")) = True Then
            LookUpEditMandat.Focus()
            Return 5379 ' Le mandat n'est pas signé (date de signature manquante). Veuillez le signer.
        End If

        ' The amount is compared as text, so only the exact string "0" counts as empty.
        If txtMontant.getMontant = "0" Then

            txtMontant.Focus()
            Return 5310
        End If

        If txtReferencePaiement.Text = "" Then

            txtReferencePaiement.Focus()
            Return 5327
        End If

        ' The same code 5619 is used for four fields; only the focused control tells the user
        ' which one failed.
        If isIdentifiantInvalide(txtReferencePaiement.Text) = True Then

            txtReferencePaiement.Focus()
            Return 5619

        End If

        If isIdentifiantInvalide(txtReferenceDest.Text) = True Then

            txtReferenceDest.Focus()
            Return 5619

        End If

        'controle ultimate debtor
        If isIdentifiantInvalide(cbosUltimateDebtor.Text) = True Then

            cbosUltimateDebtor.Focus()
            Return 5619

        End If

        'controle mandat 

        If isIdentifiantInvalide(LookUpEditMandat.Text) = True Then

            LookUpEditMandat.Focus()
            Return 5619

        End If
        If GeneralControlerEMail(txtMail.Text) = False Then
            txtMail.Focus()
            Return 5612
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Vider les différentes zones de saisie
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ViderChamps(Optional ByVal blnViderCombo As Boolean = True)

        ' With False, the recipient selection and its connection lock are kept and only the detail
        ' fields are cleared.
        If blnViderCombo Then
            'enlever la ligne utilisée pour vider les champs => dans ce cas, pas de pb à laisser la ligne en cours de mise à jour.
            ConnexionLiberrerElements(gintIdUtilisateur, True)

            ' -1 marks that no recipient or transfer is selected.
            intIdDest = -1

            intIdVir = -1

            'Ne pas provoquer l'événement de changement de SelectedIndex.
            blnActiverEventCboSelectChanged = False
            ' Code destinataire 
            cbosCodeDest.SelectedIndex = -1

            'Pour s'assurer que l'événement de changement de SelectedIndex est provoqué => dans certains cas ça pose pb.
            blnActiverEventCboSelectChanged = False
            ' Code destinataire 
            cbosCodeDest.SelectedIndex = -1

            'Réactiver l'événement de changement de SelectedIndex.
            blnActiverEventCboSelectChanged = True

            cbosCodeDest.ResetText()
        End If

        ' Raison sociale 
        txtRaisonSociale.Text = ""

        ' Adresse 1 
        txtAdresse1.ResetText()

        'Adresse 2

        txtAdresse2.ResetText()

        ' Code pays 
        cboCodePays.SelectedIndex = -1

        'Pour s'assurer que l'événement de changement de SelectedIndex est provoqué => dans certains cas ça pose pb.
        cboCodePays.SelectedIndex = -1

        cboCodePays.ResetText()

        ' Reference 
        txtReferenceDest.ResetText()

        ' Email 
        txtMail.ResetText()

        'On remet à zéro le label de titre Compte
        lblCompte.Text = Traduire("Domiciliation*")

        ' Compte 
        ViderChampsCompte()

        'Ne pas provoquer l'événement de changement de DataSource => Effet pervers => provoque un événement de changement de SelectedIndex et SelectedItem 
        blnActiverEventCboSelectChanged = False

        ' Clearing the DataSource raises selection events, so they are muted around it.
        cbosCompte.DataSource = Nothing

        blnActiverEventCboSelectChanged = True

        ' Fields painted couleurVerr are locked and keep their value; only the others are reset.
        If Equals(pnlDateExecution.BackColor, couleurVerr) = False Then
            dtpDateExecution.DateTime = Today
            chkDateExecution.Checked = False

        End If

        'On vide le montant 
        If Equals(txtMontant.getTextbox.BackColor, couleurVerr) = False Then
            txtMontant.init()
        End If
        ' Reference paiement
        If Equals(txtReferencePaiement.BackColor, couleurVerr) = False Then
            txtReferencePaiement.ResetText()
        End If

        ' Motif paiement 1
        If Equals(txtMotif1.BackColor, couleurVerr) = False Then
            txtMotif1.ResetText()
        End If

        'usage => ici eco pays déclaration 

        If Equals(cboPaysBDF.BackColor, couleurVerr) = False Then
            ' Index 0 is the "- Sélectionnez un pays -" row built in RemplirCombosDeclarationBDF.
            cboPaysBDF.SelectedIndex = 0

        End If

        If Equals(cboEco.BackColor, couleurVerr) = False Then

            ' In both branches the target is the "0" placeholder row at the top of the list.
            If gstrCodeEco <> String.Empty Then
                cboEco.SelectedValue = 0
            Else
                cboEco.SelectedIndex = 0
            End If
        End If


    End Sub

    Private Sub ViderChampsCompte(Optional ByVal blnViderCombo As Boolean = True, Optional blnViderBanque As Boolean = True)

        ' Compte 
        intIdCompte = -1

        If blnViderCombo = True Then
            'Ne pas provoquer l'événement de changement de SelectedIndex.
            blnActiverEventCboSelectChanged = False
            ' Code destinataire 
            cbosCompte.SelectedIndex = -1

            'Pour s'assurer que l'événement de changement de SelectedIndex est provoqué => dans certains cas ça pose pb.
            blnActiverEventCboSelectChanged = False
            ' Code destinataire 
            cbosCompte.SelectedIndex = -1

            'Réactiver l'événement de changement de SelectedIndex.
            blnActiverEventCboSelectChanged = True

            cbosCompte.ResetText()

        End If

        If blnViderBanque = True Then
            ViderChampsBanque()
        End If

    End Sub

    Private Sub ViderChampsBanque(Optional ByVal blnViderCombo As Boolean = True)

        'liberer l'element bakn qui sera en cours de modification 
        ConnexionDeverrouillerElement(intIdBanque, ListeTypeElement.TYPE_BANQUE_SDD, gintIdUtilisateur)

        ' The lock is released with the old bank id before the id is reset; swapping the two lines
        ' would unlock -1 instead.
        intIdBanque = -1

        If blnViderCombo = True Then
            txtCodeBic.ResetText()
        End If

        'Avant d'afficher une nouvelle banque => réinitialiser la possibilité de modifier pays banque et code BIC

        'Pour éviter pb lié aux frais d'échange car cboCodePaysBanque en cours de modif sinon réinitialsation
        'On ne provoque donc pas l'événement de changement de SelectedIndex
        blnActiverEventCboSelectChanged = False
        ' The bank country is cleared with events muted so that a change handler on it does not
        ' rerun on the way to empty.
        cboCodePaysBanque.SelectedIndex = -1

        'Pour s'assurer que l'événement de changement de SelectedIndex est provoqué => dans certains cas ça pose pb.
        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1

        'Réactiver l'événement de changement de SelectedIndex.
        blnActiverEventCboSelectChanged = True

        cboCodePaysBanque.ResetText()

        txtCodeBic.ResetText()
        GeneraltextCodeBicSepable("SDD", txtCodeBic, ErrorProvider1)

        cboCodePaysBanque.Enabled = True

        GeneralFormaterChampsIbanBban(pnlIbanBban, "", "")

        GeneralViderChampsIbanBban(pnlIbanBban, "")

        ' The BIC/IBAN check is rerun on the now-empty values so that the label and error provider
        ' match the cleared fields.
        GeneralControlerBicIban(lblIBAN, txtCodeBic.Text, RecupererIban(), ErrorProvider1)

        txtIban1.ResetText()

        blnMajBanque = True

    End Sub

    ''' <summary>
    ''' Remplir le tableau Mandats
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RemplirComboMandat()

        Dim objNewRow As DataRow 'Instanciation
        Dim objTableMandat As DataTable 'Instanciation
        Dim strMandat As String
        Dim strWhereConcatICS As String = String.Empty
        Dim strSQLwhere As String
        Dim objRow As DataRow

        ' This collects the creditor identifiers (ICS) of the selected company for the B2B or SDD
        ' application, according to blnIsB2b.
        strSQLwhere = "SELECT DOS_EMETTEUR AS MANDAT_ICS FROM NO_EMETTEUR, DOMICILIATION_SOCIETE " & _
                                "WHERE  DOMICILIATION_SOCIETE.SOC_CODE=" & gintSocieteSelectionne.ToString & " AND  DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE " & _
                                "AND  NO_EMETTEUR.APPL_CODE='" & If(blnIsB2b, "B2B", "SDD") & "' GROUP BY DOS_EMETTEUR ORDER BY DOS_EMETTEUR;"

        objTableMandat = RecupererDonneesBase(strSQLwhere, ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

        If Not IsNothing(objTableMandat) AndAlso objTableMandat.Rows.Count > 0 Then
            For Each objRow In objTableMandat.Rows
                ' Single quotes are doubled so that each identifier stays one SQL string literal.
                strWhereConcatICS = strWhereConcatICS & "'" & objRow("MANDAT_ICS").ToString.Replace("'", "''") & "',"
            Next
            ' This drops the trailing comma; for example, "'A','B'," becomes "'A','B'".
            strWhereConcatICS = strWhereConcatICS.Substring(0, strWhereConcatICS.Length - 1)
        Else
            ' No identifier: IN (NULL) matches no mandate, so the placeholder row is shown.
            strWhereConcatICS = "NULL"
        End If

        strMandat = "SELECT MANDAT_REF, MANDAT_TYPE, ID_MANDAT, MANDAT_DATE_SIGN, ETAT_MANDAT, MIGRATION, MIGRATION_EFFECTUEE, MANDAT_TERMINE, MANDAT_ICS  FROM MANDAT, DOMICILIATION_DESTINATAIRE " & _
                             " WHERE MANDAT.DOD_CODE = " & intIdCompte & " AND DOMICILIATION_DESTINATAIRE.DOD_CODE = MANDAT.DOD_CODE " & _
                             " AND MANDAT.MANDAT_ICS IN (" & strWhereConcatICS & ")"


        objTableMandat = Nothing

        ' Mandates are read from the B2B or the SDD database, matching the application used for
        ' the ICS list.
        objTableMandat = RecupererDonneesBase(strMandat, If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD, ListeModule.ModuleSEPADebitDirect.BDD), False, Nothing, -1, Nothing, Nothing)

        ' Mandat 
        LookUpEditMandat.Properties.BeginUpdate()

        DataTableMandat.BeginLoadData()

        DataTableMandat.Rows.Clear()

        If Not IsNothing(objTableMandat) AndAlso objTableMandat.Rows.Count > 0 Then

            ' The query result replaces DataTableMandat itself. The placeholder row is added only
            ' when no mandate matches.
            DataTableMandat = objTableMandat

        Else
            objNewRow = DataTableMandat.NewRow
            objNewRow("MANDAT_REF") = "- Sélectionnez un mandat -"
            objNewRow("ID_MANDAT") = -1
            DataTableMandat.Rows.Add(objNewRow)

        End If

        DataTableMandat.EndLoadData()

        LookUpEditMandat.Properties.EndUpdate()

        LookUpEditMandat.Properties.DataSource = DataTableMandat
        LookUpEditMandat.Properties.DisplayMember = "MANDAT_REF"
        LookUpEditMandat.Properties.ValueMember = "ID_MANDAT"

        blnActiverEventCboSelectChanged = True

        ' This selects the first mandate, or the placeholder when there is none.
        LookUpEditMandat.ItemIndex = 0

    End Sub

    ''' <summary>
    ''' Remplir les états mandat disponibles
    ''' </summary>
    ''' <remarks>Unitaire ou mode modif</remarks>
    Private Sub RemplirComboEtatMandat(Optional ByVal strCodeEtatMandat As String = Nothing)


        ' Events stay muted while the list is filled and while the state is preselected.
        blnActiverEventCboSelectChanged = False

        Dim objNewRow As DataRow = Nothing
        Dim objClsEtatMandat As clsGestionEtatMandat = clsGestionEtatMandat.getInstance

        DataTableEtatMandat.BeginLoadData()
        ' Etat mandat select
        LookUpEditEtatMandat.Properties.BeginUpdate()

        ' Rows are appended without clearing, so the list is built from the states that
        ' clsGestionEtatMandat provides.
        For Each objlstEtatMandat As clsBaseEtatMandat In objClsEtatMandat.EtatMandat.ListeEtatMandat

            objNewRow = DataTableEtatMandat.NewRow
            objNewRow("DD_ETAT_MANDAT") = objlstEtatMandat.Code
            objNewRow("DD_ETAT_MANDAT_LIBELLE") = objlstEtatMandat.Libelle
            DataTableEtatMandat.Rows.Add(objNewRow)

        Next

        DataTableEtatMandat.EndLoadData()

        LookUpEditEtatMandat.Properties.EndUpdate()

        LookUpEditEtatMandat.Properties.DataSource = DataTableEtatMandat
        LookUpEditEtatMandat.Properties.DisplayMember = "DD_ETAT_MANDAT_LIBELLE"
        LookUpEditEtatMandat.Properties.ValueMember = "DD_ETAT_MANDAT"

        'Provoquera l'événement de changement de SelectedIndex
        If IsNothing(strCodeEtatMandat) = False Then
            LookUpEditEtatMandat.EditValue = strCodeEtatMandat
        End If


        blnActiverEventCboSelectChanged = True

    End Sub

    ''' <summary>
    ''' Remplir combo Groupe 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RemplirComboGroupe()

        blnActiverEventCboSelectChanged = False

        Dim strSQLRepere As String

        strSQLRepere = "SELECT DISTINCT REPERE_DESTINATAIRE.DEST_REPERE " & _
        " FROM REPERE_DESTINATAIRE, SOCIETE_DESTINATAIRE, DOMICILIATION_DESTINATAIRE " & _
        " WHERE SOCIETE_DESTINATAIRE.SOC_CODE = " & gintSocieteSelectionne & _
        " AND DOMICILIATION_DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST " & _
        " AND REPERE_DESTINATAIRE.DOD_CODE = DOMICILIATION_DESTINATAIRE.DOD_CODE ;"

        objTableTemp = Nothing

        objTableTemp = RecupererDonneesBase(strSQLRepere, If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD, ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)

        ' The group list is left untouched when the query returns no table.
        If objTableTemp IsNot Nothing Then

            cboFiltre.BeginUpdate()

            cboFiltre.Items.Clear()

            cboFiltre.EndUpdate()

            If objTableTemp.Rows.Count = 0 Then
                ' The filter checkbox is disabled when no group exists; this method does not
                ' enable it again.
                chkFiltre.Enabled = False
            Else

                For Each objRow As DataRow In objTableTemp.Rows
                    cboFiltre.Items.Add(objRow("DEST_REPERE"))
                Next

            End If

        End If

        blnActiverEventCboSelectChanged = True

    End Sub

    ''' <summary>
    ''' Remplir les combo pays et économiques BDF
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RemplirCombosDeclarationBDF()

        Dim objRow As DataRow
        Dim objTable As DataTable
        Dim strSQL As String

        'Economique
        objTableTemp = New DataTable
        Dim Objcolcode As New DataColumn

        Objcolcode.DataType = System.Type.GetType("System.String")
        Objcolcode.ColumnName = "CODE"
        objTableTemp.Columns.Add(Objcolcode)

        Dim Objcolitulaire As New DataColumn

        Objcolitulaire.DataType = System.Type.GetType("System.String")
        Objcolitulaire.ColumnName = "LIBELLE2"
        objTableTemp.Columns.Add(Objcolitulaire)

        Dim objnewrow2 As DataRow
        Dim objrow2 As DataRow

        ' The "0" placeholder goes in first so that index 0 and value "0" mean "no code selected".
        objnewrow2 = objTableTemp.NewRow
        objnewrow2(0) = "0"
        objnewrow2(1) = "- Sélectionnez un code -"
        objTableTemp.Rows.Add(objnewrow2)

        ' The label is built in SQL as "CODE - LIBELLE".
        strSQL = "SELECT CODE, CODE & ' - ' & LIBELLE AS LIBELLE2 FROM CODE_ECONOMIQUE ORDER BY CODE;"

        objTable = RecupererDonneesBase(strSQL, ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        objrow2 = objTableTemp.NewRow

        For Each objRow In objTable.Rows
            objrow2 = objTableTemp.NewRow
            objrow2("CODE") = objRow("CODE")
            objrow2("LIBELLE2") = objRow("LIBELLE2")
            objTableTemp.Rows.Add(objrow2)
        Next

        If objTableTemp IsNot Nothing Then
            cboEco.DataSource = Nothing
            cboEco.DataSource = objTableTemp
            cboEco.DisplayMember = "LIBELLE2".ToUpper
            cboEco.ValueMember = "CODE".ToUpper
        End If

        'Pays

        objTableTemp = New DataTable
        Dim objcol As New DataColumn

        objcol.DataType = System.Type.GetType("System.String")
        objcol.ColumnName = "DEV_ISO_PAYS"
        objTableTemp.Columns.Add(objcol)

        Dim objcolliboui As New DataColumn

        objcolliboui.DataType = System.Type.GetType("System.String")
        objcolliboui.ColumnName = "DEV_INTITULE_PAYS"
        objTableTemp.Columns.Add(objcolliboui)

        objnewrow2 = Nothing

        objnewrow2 = objTableTemp.NewRow
        objnewrow2(0) = "0"
        objnewrow2(1) = "- Sélectionnez un pays -"
        objTableTemp.Rows.Add(objnewrow2)

        ' The '**' entry is excluded from the selectable countries.
        strSQL = "SELECT DEV_ISO_PAYS, DEV_INTITULE_PAYS FROM PAYS " & _
        "WHERE DEV_ISO_PAYS <> '**' ORDER BY DEV_INTITULE_PAYS;"

        objTable = Nothing

        objTable = RecupererDonneesBase(strSQL, ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)

        objrow2 = Nothing

        objrow2 = objTableTemp.NewRow

        For Each objRow In objTable.Rows
            objrow2 = objTableTemp.NewRow
            objrow2("DEV_ISO_PAYS") = objRow("DEV_ISO_PAYS")
            objrow2("DEV_INTITULE_PAYS") = objRow("DEV_INTITULE_PAYS")
            objTableTemp.Rows.Add(objrow2)
        Next

        If objTableTemp IsNot Nothing Then
            cboPaysBDF.DataSource = Nothing
            cboPaysBDF.DataSource = objTableTemp
            cboPaysBDF.DisplayMember = "DEV_INTITULE_PAYS".ToUpper
            cboPaysBDF.ValueMember = "DEV_ISO_PAYS".ToUpper
        End If

    End Sub

#End Region

End Class

' Clears and fills the recipient, account, bank and group-entry fields of the form that adds a
' direct-debit recipient to a group, reading from the B2B or core SEPA debit database as blnIsB2b
' chooses. fct_RemplirChampsDest loads the recipient and, when one account applies or one is
' given, hands over to fct_RemplirChampsCompte, which locks and loads the account's bank through
' fct_RemplirChampsBanque and then reads the account's saved group entries. The sub_Vider methods
' undo this in the same cascade, recipient to account to bank. The fields intIdDest, intIdCompte
' and intIdBanque hold the current selection and are concatenated into the SQL, so each must be
' set before the queries that read it. blnActiverEventCboSelectChanged is lowered around
' programmatic combo changes so the selection handlers stay quiet.
Imports TurboDLL
Imports TurboDLL.General
Imports ControlUtil
Imports TurboDLL.AccesModules
Imports System.Windows.Forms
Imports DevExpress.XtraEditors

Partial Public Class FormDestinataireDDGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Resets the recipient part of the form; with blnViderCombo False the recipient combo,
    ''' intIdDest and the user's locks are kept, and only the displayed fields and everything below
    ''' them are cleared.
    ''' </summary>
    Private Sub sub_ViderChamps(Optional ByVal blnViderCombo As Boolean = True)
        If blnViderCombo = True Then
            'Race condition on the selectedIndexChanged event on the destinataire. It is also the function that call this one
            'So we disable all the function triggered by events.
            BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)
            ' intIdDest goes to -1 right after the locks are released, so later queries built from
            ' it no longer use the old recipient.
            intIdDest = -1
            blnActiverEventCboSelectChanged = False
            cbosCodeDest.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCodeDest.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosCodeDest.ResetText()
        End If

        txtRaisonSociale.Text = ""
        txtAdresse1.Text = ""
        txtAdresse2.Text = ""
        txtMail.Text = ""
        cboCodePays.SelectedIndex = -1
        cboCodePays.SelectedIndex = -1
        cboCodePays.ResetText()
        txtIdentification.Text = ""

        ' The account cascade runs with its defaults, so the account combo and the bank fields are
        ' cleared too, before the account combo's data source is dropped with events off.
        sub_ViderChampsCompte()
        blnActiverEventCboSelectChanged = False
        cbosCompte.DataSource = Nothing
        blnActiverEventCboSelectChanged = True
        ' Resetting the label drops the account count suffix that fct_RemplirChampsDest adds.
        lbcCompte.Text = Traduire("Comptes bancaires associés")

    End Sub

    ''' <summary>
    ''' Clears the account selection and what depends on it. blnViderCombo False keeps the combo's
    ''' displayed choice, blnViderBanque False keeps the bank fields.
    ''' </summary>
    Private Sub sub_ViderChampsCompte(Optional ByVal blnViderCombo As Boolean = True, Optional ByVal blnViderBanque As Boolean = True)
        ' intIdCompte is set to -1 first because fct_RecupererReperesCompteSelectionne, called
        ' below, builds its query from it; the group-entry table and the other-groups grid are
        ' then rebuilt for account -1 instead of the old one.
        intIdCompte = -1
        If blnViderCombo = True Then
            'objControl BAsé sur un arry donc pas de erace condition sur le selectedindex changed
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosCompte.ResetText()
        End If

        If blnViderBanque = True Then
            sub_ViderChampsBanque()
        End If
        fct_RecupererReperesCompteSelectionne()
        sub_PreremplirDataGridAutresGroupes()

        txtMontant.init()
        txtReferenceGroupe.ResetText()
        txtMotif1.ResetText()
        ' The Eco and BDF country combos go back to their first entry rather than to no selection,
        ' as fct_RemplirChampsCompte also does before loading a saved entry.
        cboEco.SelectedIndex = 0
        cboPaysBDF.SelectedIndex = 0

    End Sub

    Private Sub sub_ViderChampsBanque(Optional ByVal blnViderCombo As Boolean = True)

        'On déverrrouille l’ancien élement
        BaseDeDonnees.ConnexionDeverrouillerElement(intIdBanque, TurboDLL.General.ListeTypeElement.TYPE_BANQUE_SDD, TurboDLL.General.gintIdUtilisateur)
        ' The unlock call just above reads intIdBanque, so it has to run before this reset to
        ' release the bank that was shown.
        intIdBanque = -1
        If blnViderCombo = True Then
            txtCodeBic.ResetText()
        End If

        'objControl BAsé sur un arry donc pas de erace condition sur le selectedindex changed
        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = True
        cboCodePaysBanque.ResetText()
        txtCodeBic.ResetText()
        ' With the BIC emptied, the BIC check, the IBAN/BBAN panel layout for an empty country and
        ' the BIC/IBAN label are recomputed from the empty values.
        General.GeneraltextCodeBicSepable("SDD", txtCodeBic, ErrorProvider1)
        ' The country combo is re-enabled because fct_RemplirChampsBanque disables it when other
        ' recipients use the bank.
        cboCodePaysBanque.Enabled = True
        General.GeneralFormaterChampsIbanBban(pnlIbanBban, "", "")
        General.GeneralViderChampsIbanBban(pnlIbanBban, "")
        General.GeneralControlerBicIban(lblIban1, txtCodeBic.Text, fct_RecupererIban(), ErrorProvider1)
        txtIban1.ResetText()

        blnMajBanque = True
    End Sub

    ''' <summary>
    ''' Empties the mandate list and returns the buttons to the no-mandate state: associating
    ''' allowed, dissociating not.
    ''' </summary>
    Private Sub sub_ViderChampsMandat()
        DataTableMandat.Rows.Clear()
        btnAssocierMandat.Enabled = True
        btnDissocierMandat.Enabled = False
        sub_AfficherPanelMandatVide(True)
    End Sub

    ''' <summary>
    ''' Reads the saved group entries of the current recipient and account, euro only and ordered by
    ''' group name, into objTableGroupesCompteSelectionne for fct_RemplirChampsCompte to filter.
    ''' Returns False only when the fetch yields Nothing; an empty table still returns True.
    ''' </summary>
    Private Function fct_RecupererReperesCompteSelectionne() As Boolean
        Dim strRequeteSql As String =
          " SELECT REPERE_destinataire.DEST_REPERE AS DEST_REPERE, " &
          " REPERE_destinataire.DEST_MONTANT AS DEST_MONTANT, " &
          " REPERE_destinataire.DEST_REF_ID AS DEST_REF_ID, " &
          " REPERE_destinataire.DEST_RI AS DEST_RI, " &
          " REPERE_destinataire.DEST_ECO AS DEST_ECO, " &
          " REPERE_destinataire.DEST_CODEPAYS_BDF AS DEST_CODEPAYS_BDF, " &
          " REPERE_destinataire.DEST_AUTO AS DEST_AUTO, " &
          " REPERE_destinataire.ID_MANDAT AS ID_MANDAT" &
          " FROM REPERE_destinataire " &
          " WHERE REPERE_destinataire.ID_DEST = " & intIdDest & " AND REPERE_destinataire.DOD_CODE = " & intIdCompte & " AND REPERE_destinataire.DEST_DEVISE = 'EUR' " &
          " ORDER BY REPERE_destinataire.DEST_REPERE;"
        objTableGroupesCompteSelectionne = Nothing
        objTableGroupesCompteSelectionne = BaseDeDonnees.RecupererDonneesBase(strRequeteSql, If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD(), ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, -1, Nothing, Nothing)
        If IsNothing(objTableGroupesCompteSelectionne) Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Refills DataTableMandat, the lookup's source, with the mandates of account intIdCompte and
    ''' rebuilds listeIdMandats alongside it; a missing or empty result leaves both empty. Each row
    ''' starts with EDITION_MANDAT at 0.
    ''' </summary>
    Private Sub sub_RemplirLookUpEditMandat()
        listeIdMandats = New List(Of Integer)

        blnActiverEventCboSelectChanged = False
        Dim requete As String = "SELECT MANDAT_REF, MANDAT_TYPE, ID_MANDAT, MANDAT_DATE_SIGN, MANDAT_ICS" _
                                & "   FROM MANDAT, SOCIETE_DESTINATAIRE, DOMICILIATION_DESTINATAIRE " _
                                & " WHERE MANDAT.DOD_CODE = " & intIdCompte _
                                & " AND DOMICILIATION_DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST " _
                                & " AND DOMICILIATION_DESTINATAIRE.DOD_CODE = MANDAT.DOD_CODE ;"

        Dim tableaux As DataTable = Nothing
        tableaux = BaseDeDonnees.RecupererDonneesBase(requete, If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD(), ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, -1, Nothing, Nothing)
        ' BeginUpdate and BeginLoadData batch the refill so the lookup and table settle once at
        ' EndLoadData/EndUpdate instead of per added row.
        LookUpEditMandat.Properties.BeginUpdate()
        DataTableMandat.BeginLoadData()
        DataTableMandat.Rows.Clear()
        Dim boolHasMandat As Boolean = False
        If Not IsNothing(tableaux) AndAlso tableaux.Rows.Count > 0 Then
            boolHasMandat = True
            For Each ligne As DataRow In tableaux.Rows
                Dim nouvelleLigne As DataRow = DataTableMandat.NewRow
                nouvelleLigne("ID_MANDAT") = ligne("ID_MANDAT")
                nouvelleLigne("MANDAT_REF") = ligne("MANDAT_REF")
                nouvelleLigne("EDITION_MANDAT") = 0
                nouvelleLigne("MANDAT_ICS") = ligne("MANDAT_ICS")
                DataTableMandat.Rows.Add(nouvelleLigne)
                Dim idMandat As Integer = -1
                ' An ID_MANDAT that does not parse as an integer still gets a table row but no
                ' entry in listeIdMandats, so the two can differ in length.
                If (Integer.TryParse(ligne("ID_MANDAT"), idMandat)) Then
                    listeIdMandats.Add(idMandat)
                End If
            Next
        End If
        DataTableMandat.EndLoadData()
        LookUpEditMandat.Properties.DataSource = DataTableMandat
        LookUpEditMandat.Properties.DisplayMember = "MANDAT_REF"
        LookUpEditMandat.Properties.ValueMember = "ID_MANDAT"
        LookUpEditMandat.Properties.EndUpdate()
        blnActiverEventCboSelectChanged = True

    End Sub


    ''' <summary>
    ''' Fills the ICS editor with the distinct emitter numbers (DOS_EMETTEUR) of the selected
    ''' company's domiciliations for application code B2B or SDD, read from the company database;
    ''' GROUP BY removes duplicates across domiciliations.
    ''' </summary>
    Private Sub RemplirComboBoxEditICSMandat(ByVal intIdDest As Integer, Optional ByVal strICSMandat As String = Nothing)
        Dim strICS As String = Nothing
        Dim tableaux As DataTable = Nothing
        Dim tableauxIcs As DataTable = Nothing
        Dim strSelect As String = Nothing
        strSelect = General.gintSocieteSelectionne.ToString
        Dim strRequete As String = "SELECT DOS_EMETTEUR FROM NO_EMETTEUR, DOMICILIATION_SOCIETE WHERE " &
            " DOMICILIATION_SOCIETE.SOC_CODE in (" & strSelect & ") AND " &
            " DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE AND " & " NO_EMETTEUR.APPL_CODE='" & If(blnIsB2b, "B2B", "SDD") & "' GROUP BY DOS_EMETTEUR;"

        tableaux = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        ' Items are cleared before the Nothing check, so a failed read leaves the list empty
        ' rather than stale.
        ricbMANDAT_ICS.Items.Clear()
        If IsNothing(tableaux) Then Return
        For Each ligne As DataRow In tableaux.Rows
            ricbMANDAT_ICS.Items.Add(ligne("DOS_EMETTEUR"))
        Next
    End Sub




    ''' <summary>
    ''' Returns 0 when the recipient cannot be read or has no rows, 1 when its account was selected
    ''' automatically, 2 when the account part was cleared for the user to choose. With idCompte
    ''' given, that account is selected without the existing-entry message and the result stays 0.
    ''' Example: idCompte -1, two rows, the first with a DOD_CODE gives 1.
    ''' </summary>
    Private Function fct_RemplirChampsDest(ByVal iddestinataire As Integer, Optional ByVal idCompte As Integer = -1) As Integer
        Dim resultat As Integer = 0
        If Not DebitDirect.SDDRecupererDonneesDestinataire(iddestinataire, objTabledestinataire, blnIsB2b, False, "") Then
            Return resultat
        End If

        ' An empty result releases the user's locks and resets intIdDest, as sub_ViderChamps does,
        ' after message 8104.
        If objTabledestinataire.Rows.Count = 0 Then
            AlerteAfficherMessage(8104, "", "", "")
            BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)
            intIdDest = -1
            Return resultat
        End If

        ' intIdDest is set before the account and ICS calls below because the group-entry query
        ' reads it.
        intIdDest = iddestinataire
        Me.Text = Traduire("Ajout d'un destinataire au groupe")
        'On remplit les différents champs avec les données dans la table
        Dim ligne As DataRow = objTabledestinataire.Rows(0)
        If ligne("DEST_RS") IsNot DBNull.Value Then txtRaisonSociale.Text = ligne("DEST_RS")
        If ligne("DEST_AD1") IsNot DBNull.Value Then txtAdresse1.Text = ligne("DEST_AD1")
        If ligne("DEST_AD2") IsNot DBNull.Value Then txtAdresse2.Text = ligne("DEST_AD2")
        If ligne("DEST_MAIL") IsNot DBNull.Value Then txtMail.Text = ligne("DEST_MAIL")
        If ligne("DEST_REF") IsNot DBNull.Value Then txtIdentification.Text = ligne("DEST_REF")
        If ligne("DEST_CODEPAYS") IsNot DBNull.Value Then cboCodePays.SelectedValue = ligne("DEST_CODEPAYS")

        ' fct_RemplirChampsCompte uses cbosCompte.SelectedIndex as a row number into
        ' objTabledestinataire, so the combo filled here must keep the table's row order.
        DebitDirect.SDDRemplirComboCompte(objTabledestinataire, cbosCompte, blnActiverEventCboSelectChanged, False, True)
        RemplirComboBoxEditICSMandat(intIdDest)
        If idCompte = -1 Then
            If objTabledestinataire.Rows.Count = 2 And Not objTabledestinataire.Rows(0).Item("DOD_CODE") Is DBNull.Value Then
                blnActiverEventCboSelectChanged = False
                cbosCompte.SelectedIndex = 0
                fct_RemplirChampsCompte(0)
                blnActiverEventCboSelectChanged = True
                resultat = 1
            Else
                sub_ViderChampsCompte()
                resultat = 2
            End If
        Else
            blnActiverEventCboSelectChanged = False
            ' Selecting by value gives the index that is then passed as the row number; False
            ' suppresses the message about an existing group entry.
            cbosCompte.SelectedValue = idCompte
            fct_RemplirChampsCompte(cbosCompte.SelectedIndex, False)
            blnActiverEventCboSelectChanged = True
        End If
        ' The combo count minus one is shown as the number of accounts: 3 items give "(2
        ' comptes)", 2 items the singular text, 1 or 0 the bare label.
        If cbosCompte.Items.Count - 1 = 1 Then
            lbcCompte.Text = Traduire("Comptes bancaires associés (1 compte)")
        ElseIf cbosCompte.Items.Count - 1 > 1 Then
            lbcCompte.Text = Traduire("Comptes bancaires associés") & " (" & cbosCompte.Items.Count - 1 & " " & Traduire("comptes") & ")"
        Else
            lbcCompte.Text = Traduire("Comptes bancaires associés")
        End If

        sub_MAJLookUpEditMandat()
        sub_PreremplirChampsPrelevementAuto()
        sub_RemplirCombosPrelevementAuto()

        Return resultat
    End Function

    ''' <summary>
    ''' Loads bank idBanque into the bank fields and returns 1, or shows 8104 and returns 0 when no
    ''' row exists, leaving intIdBanque unchanged.
    ''' </summary>
    Private Function fct_RemplirChampsBanque(ByVal idBanque As Integer) As Integer

        Dim resultat As Integer = 0

        Dim requete As String = "SELECT * FROM BANQUE WHERE ID_BANQUE = " & idBanque & ";"
        Dim ligne As DataRow = BaseDeDonnees.RecupererDonneesDataRow(requete, If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD(), ListeModule.ModuleSEPADebitDirect.BDD()), Nothing, True, -1, Nothing, Nothing)

        If ligne Is Nothing Then
            AlerteAfficherMessage(8104, "", "", "")
            Return resultat
        End If

        intIdBanque = idBanque

        If ligne("BQE_CODEPAYS") IsNot DBNull.Value Then
            ' The flag is raised here, so setting the country lets the change handler run even
            ' when the caller had lowered it.
            blnActiverEventCboSelectChanged = True
            cboCodePaysBanque.SelectedValue = ligne("BQE_CODEPAYS")
        End If
        If ligne("BQE_BIC") IsNot DBNull.Value Then txtCodeBic.Text = ligne("BQE_BIC")

        txtNomBanque.Text = ligne("BQE_NOM")
        General.GeneraltextCodeBicSepable("SDD", txtCodeBic, ErrorProvider1)
        General.GeneralControlerBicIban(lblIban1, txtCodeBic.Text, fct_RecupererIban(), ErrorProvider1)
        ' The bank country combo is disabled when other recipients are linked to this bank.
        If DebitDirect.SDDExistDESTLiesALaBanque(intIdBanque, blnIsB2b) = True Then
            cboCodePaysBanque.Enabled = False
        Else
            cboCodePaysBanque.Enabled = True
        End If

        resultat = 1
        blnMajBanque = True


        Return resultat
    End Function

    ''' <summary>
    ''' Shows account row intIndex of objTabledestinataire: takes its DOD_CODE as intIdCompte, locks
    ''' and loads its bank, resets the group-entry fields, refills them from a saved entry for
    ''' strGroupe if one exists, then shows the IBAN and mandates.
    ''' </summary>
    Private Sub fct_RemplirChampsCompte(Optional ByVal intIndex As Integer = -1, Optional ByVal blnAfficherMessage As Boolean = True)

        Dim ligneCompte As DataRow = objTabledestinataire.Rows(intIndex)

        Try
            ' A DOD_CODE that cannot be converted, such as DBNull, shows 8104 and stops before any
            ' bank or field change.
            intIdCompte = ligneCompte("DOD_CODE")
        Catch ex As Exception
            AlerteAfficherMessage(8104, "", "", "")
            Return
        End Try

        If Not ligneCompte("ID_BANQUE") Is DBNull.Value Then

            blnActiverEventCboSelectChanged = False

            ' A buffered id in intIdBanqueTampon replaces intIdBanque for the lock call below and
            ' is used once, being set back to -1 right after.
            If intIdBanqueTampon <> -1 Then
                intIdBanque = intIdBanqueTampon
            End If

            intIdBanqueTampon = -1
            ' The call receives both the account's bank and intIdBanque, the bank held so far; its
            ' result is kept in blnModifAutorisee and decides whether the bank is loaded.
            blnModifAutorisee = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(
                TurboDLL.General.gintIdUtilisateur, ligneCompte("ID_BANQUE"), intIdBanque, 0, 0, General.gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BANQUE_SDD, -1, 0)
            If blnModifAutorisee = True Then

                fct_RemplirChampsBanque(ligneCompte("ID_BANQUE"))

            Else
                ' When refused, message 8608 is shown, the bank fields are emptied and focus moves
                ' to the BIC.
                AlerteAfficherMessage(8608, "", "", "")
                sub_ViderChampsBanque(True)
                txtCodeBic.Focus()
            End If
            blnActiverEventCboSelectChanged = True
        End If

        ' The group fields are reset before the lookup so an account without a saved entry does
        ' not show the previous account's values.
        txtMontant.init()
        txtReferenceGroupe.ResetText()
        txtMotif1.ResetText()
        cboEco.SelectedIndex = 0
        cboPaysBDF.SelectedIndex = 0


        If fct_RecupererReperesCompteSelectionne() = True Then
            ' Quotes in the group name are doubled for the DataTable.Select expression: a group
            ' A'B gives DEST_REPERE='A''B'.
            Dim strfiltre As String = "DEST_REPERE='" & Replace(strGroupe, "'", "''") & "'"
            Dim foundRows() As DataRow
            foundRows = objTableGroupesCompteSelectionne.Select(strfiltre)
            ' A match switches the form to modification and the first matching entry fills the
            ' fields.
            If foundRows.Length <> 0 Then
                If blnAfficherMessage Then AlerteAfficherMessage(5803, "", "", "")
                Me.Text = Traduire("Modification d'un destinataire du groupe")
                'On remplit les différents champs avec les données dans la table
                If foundRows(0)("DEST_MONTANT") IsNot DBNull.Value Then txtMontant.setMontantFormate(foundRows(0)("DEST_MONTANT"), txtMontant.longueurPartieEntiereDuMontant, txtMontant.NbDecimales)
                If foundRows(0)("DEST_REF_ID") IsNot DBNull.Value Then txtReferenceGroupe.Text = foundRows(0)("DEST_REF_ID")
                If foundRows(0)("DEST_RI") IsNot DBNull.Value Then txtMotif1.Text = foundRows(0)("DEST_RI")
                If foundRows(0)("DEST_ECO") IsNot DBNull.Value Then
                    If foundRows(0)("DEST_ECO").ToString() <> "" Then cboEco.SelectedValue = foundRows(0)("DEST_ECO")
                End If
                If foundRows(0)("DEST_CODEPAYS_BDF") IsNot DBNull.Value Then
                    If foundRows(0)("DEST_CODEPAYS_BDF").ToString() <> "" Then
                        cboPaysBDF.SelectedValue = foundRows(0)("DEST_CODEPAYS_BDF")
                        ' If the stored BDF country is not among the combo's values, the selection
                        ' reads back as nothing and falls back to value 0.
                        If TransformeCStr(cboPaysBDF.SelectedValue, False, True) = Nothing Then
                            cboPaysBDF.SelectedValue = 0
                        End If
                    End If
                End If
            End If
            sub_PreremplirDataGridAutresGroupes()
        End If

        ' The IBAN panel is laid out and filled only for a non-empty IBAN, using the bank country
        ' set in cboCodePaysBanque by fct_RemplirChampsBanque.
        If Not ligneCompte("DOD_IBAN") Is DBNull.Value AndAlso CStr(ligneCompte("DOD_IBAN")).Length > 0 Then


            General.GeneralFormaterChampsIbanBban(pnlIbanBban, CStr(cboCodePaysBanque.SelectedValue), "")

            General.GeneralMontrerChampsIbanBban(pnlIbanBban, CStr(cboCodePaysBanque.SelectedValue), 1, "")

            General.GeneralPreremplirChampsIbanBban(pnlIbanBban, CStr(ligneCompte("DOD_IBAN")), 1, CStr(cboCodePaysBanque.SelectedValue), "")

        End If

        ' The BIC/IBAN check runs whether or not an IBAN was shown, on the panel's current
        ' content.
        General.GeneralControlerBicIban(lblIban1, txtCodeBic.Text, fct_RecupererIban(), ErrorProvider1)

        PreremplirDataGridMandat()

        btnAssocierMandat.Enabled = True
    End Sub
End Class

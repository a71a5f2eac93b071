' Resets the international transfer entry form and fills its lookup combos from database queries.
' ViderChamps clears the beneficiary section, then calls ViderChampsCompte, which by default calls
' ViderChampsBanque, so a single call empties the beneficiary, account and bank fields in turn.
' Any control whose background equals couleurVerr keeps its value, and several combos fall back to
' default codes held in General. The flag blnActiverEventCboSelectChanged is lowered around
' programmatic selection changes and raised again afterwards. The three Remplir methods load combo
' contents from queries.
#Region "ENTETE"

Imports TurboDLL
Imports System.Windows.Forms
Imports DevExpress.XtraGauges.Core.Base

#End Region

Partial Public Class FormVirementInternational
    Inherits DevExpress.XtraEditors.XtraForm

#Region "VARIABLES PUBLIQUES"

    'Variables qui servent a recuperer les couleurs de verrouillage des champs = fond d'ecran

#End Region

#Region "VARIABLES PRIVEES"

#End Region

#Region "METHODES PRIVEES"

    ''' <summary>
    ''' Sub qui initialise tous les champs a vide 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ViderChamps(Optional ByVal blnViderCombo As Boolean = True)

        ' With blnViderCombo True, the current user's element locks are released and the
        ' beneficiary and transfer ids are reset before the beneficiary combo is cleared. With
        ' False, the beneficiary selection and ids are kept and only the fields below are emptied.
        If blnViderCombo = True Then
            'Pour liberer les eventuels virements verrouilles et pas forcement visualises 
            BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)

            ' -1 is the value these methods store for "no element selected"; intIdCompte and
            ' intIdBanque are reset the same way.
            intIdBenef = -1
            intIdVir = -1

            ' The index is set to -1 twice, with the flag lowered before each assignment, and the
            ' flag is raised only after both.
            blnActiverEventCboSelectChanged = False
            cbosCodeBenef.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCodeBenef.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True

            cbosCodeBenef.ResetText()
        End If

        txtRaisonSociale.Text = ""
        txtAdresse1.ResetText()
        txtAdresse2.ResetText()
        txtAdresse3.ResetText()
        cboCodePays.SelectedIndex = -1
        cboCodePays.SelectedIndex = -1
        cboCodePays.ResetText()
        txtIdentification.ResetText()
        txtnumTelephone.ResetText()

        ' With its default arguments, this also clears the account combo and cascades into the
        ' bank fields.
        ViderChampsCompte()

        ' Unbinding the account list changes the combo's selection, so the flag is lowered around
        ' it.
        blnActiverEventCboSelectChanged = False
        cbosCompte.DataSource = Nothing
        blnActiverEventCboSelectChanged = True


        ' After a reset, the IBAN format is the selected option.
        radIBAN.Checked = True

        ' Same pattern for every block below: a control painted in couleurVerr keeps its current
        ' value and is skipped.
        If cboDevise.BackColor.Equals(couleurVerr) = False Then
            cboDevise.SelectedIndex = -1
            cboDevise.SelectedIndex = -1
            cboDevise.ResetText()
        End If

        If txtMontant.getTextbox.BackColor.Equals(couleurVerr) = False Then
            txtMontant.init()
        End If

        If txtReference.BackColor.Equals(couleurVerr) = False Then
            txtReference.ResetText()
        End If

        If pnlDateExecution.BackColor.Equals(couleurVerr) = False Then
            dtpDateExecution.DateTime = Date.Now
            chkDateExecution.Checked = False
        End If


        ' The colour of txtMotif1 alone decides whether all four motif lines are cleared.
        If txtMotif1.BackColor.Equals(couleurVerr) = False Then
            txtMotif1.ResetText()
            txtMotif2.ResetText()
            txtMotif3.ResetText()
            txtMotif4.ResetText()
        End If

        If chkCodePaysBDF.BackColor.Equals(couleurVerr) = False Then
            chkCodePaysBDF.Checked = False
            cboPaysBDF.SelectedIndex = -1
            cboPaysBDF.SelectedIndex = -1
            cboPaysBDF.ResetText()
        End If

        ' If a default economic code exists, it is selected and also written to donneesBase(27).
        ' If not, the combo is emptied. The fees and payment-mode defaults below are only selected
        ' and are not stored in donneesBase.
        If cboEco.BackColor.Equals(couleurVerr) = False Then
            If General.gstrCodeEco <> "" Then
                cboEco.SelectedValue = General.gstrCodeEco
                donneesBase(27) = General.gstrCodeEco
            Else
                cboEco.SelectedIndex = -1
                cboEco.SelectedIndex = -1
                cboEco.ResetText()
            End If
        End If

        If cboFrais.BackColor.Equals(couleurVerr) = False Then
            If General.gstrCodeFrais <> "" Then
                cboFrais.SelectedValue = General.gstrCodeFrais
            Else
                cboFrais.SelectedIndex = -1
                cboFrais.SelectedIndex = -1
                cboFrais.ResetText()
            End If
        End If

        If cboModeReg.BackColor.Equals(couleurVerr) = False Then
            If General.gstrModeReg <> "" Then
                cboModeReg.SelectedValue = General.gstrModeReg
            Else
                cboModeReg.SelectedIndex = -1
                cboModeReg.SelectedIndex = -1
                cboModeReg.ResetText()
            End If
        End If

        If txtRC1.BackColor.Equals(couleurVerr) = False Then
            txtRC1.ResetText()
        End If

        If txtRC2.BackColor.Equals(couleurVerr) = False Then
            txtRC2.ResetText()
        End If
        If txtRC3.BackColor.Equals(couleurVerr) = False Then
            txtRC3.ResetText()
        End If

        ' The colour of radAchatDevise gates this whole block. Inside it, txtRefContrat is cleared
        ' only if its own colour is not the locked one as well.
        If radAchatDevise.BackColor.Equals(couleurVerr) = False Then
            If radAchatDevise.BackColor.Equals(couleurVerr) = False Then
                radAchatDevise.Checked = True
            End If
            If txtRefContrat.BackColor.Equals(couleurVerr) = False Then
                txtRefContrat.ResetText()
            End If
        End If

        If chkBanqueInterm.BackColor.Equals(couleurVerr) = False Then
            chkBanqueInterm.Checked = False
        End If

        ' The whole intermediary bank block is cleared based on the colour of cbosBanqueInterm,
        ' independently of chkBanqueInterm above.
        If cbosBanqueInterm.BackColor.Equals(couleurVerr) = False Then
            cbosBanqueInterm.SelectedIndex = -1
            cbosBanqueInterm.SelectedIndex = -1
            cbosBanqueInterm.ResetText()
            cboPaysBanqueInterm.SelectedIndex = -1
            cboPaysBanqueInterm.SelectedIndex = -1
            cboPaysBanqueInterm.ResetText()
            txtAdresse1BanqueInterm.ResetText()
            txtAdresse2BanqueInterm.ResetText()
            txtAdresse3BanqueInterm.ResetText()
            txtCodeBICBanqueInterm.ResetText()
        End If

        ' The option combos go back to their first entry. Each one must hold at least one item, or
        ' setting index 0 throws ArgumentOutOfRangeException.
        blnActiverEventCboSelectChanged = False
        cboOption1.SelectedIndex = 0
        cboOption2.SelectedIndex = 0
        cboOption3.SelectedIndex = 0
        blnActiverEventCboSelectChanged = True

    End Sub

    ''' <summary>
    ''' Sub qui initialise tous les champs a vide 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ViderChampsCompte(Optional ByVal blnViderCombo As Boolean = True, Optional ByVal blnViderBanque As Boolean = True)
        ' The account id is reset on every call, even when the caller keeps the combo text.
        intIdCompte = -1

        If blnViderCombo = True Then
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True

            cbosCompte.ResetText()
        End If

        ' Callers pass False here to keep the bank details while resetting only the account.
        If blnViderBanque = True Then
            ViderChampsBanque()
        End If

    End Sub

    ''' <summary>
    ''' Sub qui initialise tous les champs a vide 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ViderChampsBanque(Optional ByVal blnViderCombo As Boolean = True)

        ' The bank lock is released before intIdBanque is overwritten; after the reset, the id of
        ' the locked element would be lost. The call is made even when the id is already -1.
        BaseDeDonnees.ConnexionDeverrouillerElement(intIdBanque, TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, TurboDLL.General.gintIdUtilisateur)
        intIdBanque = -1

        If blnViderCombo = True Then
            blnActiverEventCboSelectChanged = False
            cbosBanque.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosBanque.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True

            cbosBanque.ResetText()
        End If

        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = True

        cboCodePaysBanque.ResetText()
        txtAdresseBanque1.ResetText()
        txtAdresseBanque2.ResetText()
        txtAdresseBanque3.ResetText()
        txtCodeBic.ResetText()
        GeneralTestCodeBic("INT", txtCodeBic, ErrorProvider1)
        ' The bank country combo is re-enabled so that it can be edited again after the reset.
        cboCodePaysBanque.Enabled = True


        ' The IBAN/BBAN panel is reformatted with empty arguments and then emptied. txtIban1 is
        ' cleared separately, and blnMajBanque is set True once the bank section is blank.
        GeneralFormaterChampsIbanBban(pnlIbanBban, "", "")
        GeneralViderChampsIbanBban(pnlIbanBban, "")
        txtIban1.ResetText()
        blnMajBanque = True
    End Sub

    ''' <summary>
    ''' Sub qui remplit le combo compte domiciliation 
    ''' </summary>
    ''' <param name="strRequete"></param>
    ''' <param name="combo"></param>
    ''' <remarks></remarks>
    Private Sub RemplirCombo(ByVal strRequete As String, ByRef combo As ComboBox)

        ' Builds a two-column string table (CODE, LIBELLE) that becomes the combo's data source.
        Dim colonnes, colonnes1 As DataColumn
        Dim uneLigneCombo As DataRow
        Dim tableCombo As New DataTable
        Dim ligneTypeCompte As DataRow
        Dim tableTypeCompte As DataTable

        colonnes = New DataColumn
        With colonnes
            .DataType = System.Type.GetType("System.String")
            .ColumnName = "CODE"
        End With
        tableCombo.Columns.Add(colonnes)

        colonnes1 = New DataColumn
        With colonnes1
            .DataType = System.Type.GetType("System.String")
            .ColumnName = "LIBELLE"
        End With
        tableCombo.Columns.Add(colonnes1)

        uneLigneCombo = tableCombo.NewRow
        ' A blank first row lets the user select no value. For example, a query returning 3 rows
        ' produces 4 items, with the blank one at index 0.
        Dim NouvelleLigne As DataRow = tableCombo.NewRow
        NouvelleLigne.Item(0) = ""
        NouvelleLigne.Item(1) = ""
        tableCombo.Rows.Add(NouvelleLigne)

        ' The query runs against the BPEURO database. Each returned row must have CODE and LIBELLE
        ' columns, or reading Item by name throws. A Nothing result makes the For Each throw.
        tableTypeCompte = BaseDeDonnees.RecupererDonneesBase(strRequete, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        For Each ligneTypeCompte In tableTypeCompte.Rows
            uneLigneCombo = tableCombo.NewRow
            uneLigneCombo.Item("CODE") = ligneTypeCompte.Item("CODE")
            uneLigneCombo.Item("LIBELLE") = ligneTypeCompte.Item("LIBELLE")
            tableCombo.Rows.Add(uneLigneCombo)
        Next

        'remplir la ComboBox et block de selection
        If tableCombo IsNot Nothing Then
            ' DataSource is assigned first, then the display and value members, so the text shows
            ' LIBELLE and SelectedValue returns CODE.
            combo.DataSource = tableCombo
            combo.DisplayMember = "LIBELLE"
            combo.ValueMember = "CODE"
        End If

    End Sub

    ''' <summary>
    ''' Remplissage des combo en fonction de la selection via le critere radio bouton 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RemplirComboGroupe()
        ' Lists the distinct beneficiary markers (BENEF_REPERE) for beneficiaries of
        ' gintSocieteSelectionne that have a domiciliation. The result is stored in the shared
        ' objTableTemp, and the markers fill cboFiltre.
        Dim ligneCritere As DataRow

        'Variable pour desactiver l'evenement Select Changed
        blnActiverEventCboSelectChanged = False

        'Vider le combo critères 
        Dim strRequete As String = "SELECT DISTINCT REPERE_BENEFICIAIRE.BENEF_REPERE " & _
        " FROM REPERE_BENEFICIAIRE, SOCIETE_BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE " & _
        " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & gintSocieteSelectionne & " AND DOMICILIATION_BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF " & _
        " AND REPERE_BENEFICIAIRE.DOB_CODE = DOMICILIATION_BENEFICIAIRE.DOB_CODE ;"

        ' The company code is concatenated directly into the SQL, and the query runs on the
        ' database of the international transfer module.
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)

        ' If the query returns Nothing, cboFiltre keeps its previous items. Otherwise it is
        ' emptied first, so repeated calls do not duplicate entries.
        If objTableTemp IsNot Nothing Then
            cboFiltre.BeginUpdate()
            cboFiltre.Items.Clear()
            cboFiltre.EndUpdate()

            'Si la table des filtres == vide alors
            If objTableTemp.Rows.Count = 0 Then
                ' With no markers, the filter checkbox is disabled. This method never re-enables
                ' it when rows are found.
                chkFiltre.Enabled = False

            Else
                'Remplissage du combobox par la liste des filtres du groupe
                'Affectation des elements du combo du choix des criteres dans la premiere colonne de la liste
                For Each ligneCritere In objTableTemp.Rows
                    cboFiltre.Items.Add(ligneCritere("BENEF_REPERE"))
                Next
            End If
        End If

        'Variable pour reactiver l'evenement Select Changed
        blnActiverEventCboSelectChanged = True

    End Sub

    ''' <summary>
    ''' Loads the economic, fees and payment-mode combos, each ordered by CODE and each exposing a
    ''' LIBELLE2 column.
    ''' </summary>
    Private Sub RemplirCombosInfosComplementaires()

        ' Economic codes display as "CODE - LIBELLE", built with the & concatenation operator
        ' inside the SQL. The other two queries alias the plain label as LIBELLE2.
        Dim strRequete As String = "SELECT CODE, CODE & ' - ' & LIBELLE AS LIBELLE2 FROM CODE_ECONOMIQUE " & _
                                "ORDER BY CODE;"

        VirementsInternationaux.VirementsInternationauxRemplirComboInfosComp(strRequete, cboEco)

        strRequete = "SELECT CODE, LIBELLE AS LIBELLE2 FROM CODE_FRAIS ORDER BY CODE;"
        VirementsInternationaux.VirementsInternationauxRemplirComboInfosComp(strRequete, cboFrais)

        strRequete = "SELECT CODE, LIBELLE AS LIBELLE2  FROM CODE_REGLEMENT ORDER BY CODE;"
        VirementsInternationaux.VirementsInternationauxRemplirComboInfosComp(strRequete, cboModeReg)

    End Sub

#End Region

End Class

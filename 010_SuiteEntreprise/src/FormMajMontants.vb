' Lets the user update, in bulk, the permanent amounts stored on the recurring entries of the
' selected company: REPERE_DESTINATAIRE for debit-type modules and REPERE_BENEFICIAIRE for
' transfer-type modules. The update can be a percentage increase, a percentage decrease or the
' replacement of one shared amount. On load the form fills the group combo and preselects the
' group of the row selected in DataGrid1, then checks radTous, whose handler runs MajInterface;
' MajInterface reloads the matching rows into objTable, writes the counts into lblSelection and
' rebinds the list of distinct current amounts through RemplirComboMontants. Changing the auto
' radios, the group checkbox or the group combo reruns MajInterface, the last two only while
' blnActiverEventCboSelectChanged is True. Closing with OK asks for confirmation, has Enregistrer
' turn each objTable row into one UPDATE sent in a single ExecuterTransaction call, then reloads
' and keeps the form open.
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule

Public Class FormMAJMontants

    ''' <summary>
    ''' Rows the next save will update, replaced on each MajInterface run. Enregistrer reads its
    ''' columns by position (0 ID, 1 domiciliation code, 2 repère, 3 amount), so every select list
    ''' in MajInterface must keep that column order.
    ''' </summary>
    Dim objTable As New DataTable
    ''' <summary>
    ''' Distinct repère values of the company, loaded by RemplirComboGroupe to fill cboGroupe.
    ''' </summary>
    Dim objTableGroupes As New DataTable
    ''' <summary>
    ''' Distinct current amounts under the active filters, rebuilt by RemplirComboMontants and bound
    ''' to cboAncienMontant; its row count decides in MajInterface whether the change amount
    ''' controls are enabled.
    ''' </summary>
    Dim objTableMontants As New DataTable

    ''' <summary>
    ''' Gate for cboGroupe_SelectedIndexChanged and chkGroupe_CheckedChanged: while False, changes
    ''' made by code to the group controls don't start a MajInterface reload. Load sets it False
    ''' before filling and preselecting the group combo, and RemplirComboMontants drops it to False
    ''' while it runs and sets it True when done.
    ''' </summary>
    Private blnActiverEventCboSelectChanged As Boolean = False

    ''' <summary>
    ''' The designer controls are built first, because the icon and the TurboDLL translation pass
    ''' act on controls that InitializeComponent creates.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Me.Icon = General.IconeSuiteEntreprise
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

#Region "Méthodes"

    ''' <summary>
    ''' Fills cboGroupe with the company's distinct repère values, which serve as group names for
    ''' the filter. Items are appended without clearing the combo, which suits its single call from
    ''' Load. Selecting index 0 at the end raises SelectedIndexChanged; Load calls this while
    ''' blnActiverEventCboSelectChanged is False, so that event doesn't trigger a reload.
    ''' </summary>
    Private Sub RemplirComboGroupe()
        Dim objRow As DataRow
        Dim strRequete As String = ""
        ' Remplissage du combobox GROUPE  pour choix du groupe de prélèvements
        Select Case gstrModuleSelectionne
            ' Debit-type modules (classic, SEPA, SEPA B2B and RUBIS) read groups from the
            ' destinataire tables, joined to the company through SOCIETE_DESTINATAIRE.
            Case ModulePrelevement.ValeurModule, ModuleSEPADebitDirect.ValeurModule, ModuleSEPADebitDirectB2B.ValeurModule, ModuleSEPAmailRUBIS.ValeurModule
                strRequete = "SELECT DISTINCT REPERE_DESTINATAIRE.DEST_REPERE" _
                           & " FROM REPERE_DESTINATAIRE, SOCIETE_DESTINATAIRE " _
                           & " WHERE SOCIETE_DESTINATAIRE.SOC_CODE = " & gintSocieteSelectionne _
                           & " AND REPERE_DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST ;"
            ' Classic and SEPA transfers read from the bénéficiaire tables with the same kind of
            ' company join.
            Case ModuleVirement.ValeurModule, ModuleSEPACreditTransfert.ValeurModule
                strRequete = "SELECT DISTINCT REPERE_BENEFICIAIRE.BENEF_REPERE" _
                           & " FROM REPERE_BENEFICIAIRE, SOCIETE_BENEFICIAIRE " _
                           & " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & gintSocieteSelectionne _
                           & " AND REPERE_BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF ;"
            ' VIREUR keeps only repères payable as European transfers: currency EUR, domiciliation
            ' type '1', and a bank with a non-empty BIC whose country code is in
            ' gstrListePaysEuropeens. That list is pasted verbatim inside IN (...), so it must
            ' already be a comma-separated list of SQL literals.
            Case ModuleVIREUR.ValeurModule
                strRequete = "SELECT DISTINCT REPERE_BENEFICIAIRE.BENEF_REPERE" _
                           & " FROM BENEFICIAIRE, SOCIETE_BENEFICIAIRE, REPERE_BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, BANQUE " _
                           & " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & gintSocieteSelectionne _
                           & " AND REPERE_BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF " _
                           & " AND DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE " _
                           & "  AND BANQUE.ID_BANQUE = DOMICILIATION_BENEFICIAIRE.ID_BANQUE " _
                           & " AND BENEFICIAIRE.ID_BENEF = DOMICILIATION_BENEFICIAIRE.ID_BENEF " _
                           & " AND REPERE_BENEFICIAIRE.BENEF_DEVISE = 'EUR' " _
                           & " AND DOMICILIATION_BENEFICIAIRE.DOB_TYPE = '1' " _
                           & " AND BANQUE.BQE_BIC IS NOT NULL AND BANQUE.BQE_BIC <> '' " _
                           & " AND BANQUE.BQE_CODEPAYS IN " _
                           & " (" & gstrListePaysEuropeens & ");"
        End Select
        ' Chargement des groupes
        objTableGroupes = Nothing

        ' VIREUR data is read through ModuleVIREUR.BDD; every other module passes its own module
        ' value as the same argument of RecupererDonneesBase.
        If gstrModuleSelectionne = ModuleVIREUR.ValeurModule Then
            objTableGroupes = RecupererDonneesBase(strRequete, ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)
        Else
            objTableGroupes = RecupererDonneesBase(strRequete, gstrModuleSelectionne, True, Nothing, -1, Nothing, Nothing)
        End If

        'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet Me.cboGroupe.Items. Cliquez pour plus d'informations.
        If objTableGroupes Is Nothing OrElse objTableGroupes.Rows.Count = 0 Then
            ' With no repère to group by, the group filter can't be offered: the checkbox is
            ' disabled and cboGroupe keeps no items.
            chkGroupe.Enabled = False
            Exit Sub
        End If

        ' Chargement de la ComboBox
        Dim strPrefixeChamp As String = ""
        ' The prefix must match the table queried above, giving the column DEST_REPERE or
        ' BENEF_REPERE.
        Select Case gstrModuleSelectionne
            Case ModulePrelevement.ValeurModule, ModuleSEPADebitDirectB2B.ValeurModule, ModuleSEPADebitDirect.ValeurModule
                strPrefixeChamp = "DEST_"
            Case ModuleVirement.ValeurModule, ModuleVIREUR.ValeurModule, ModuleSEPACreditTransfert.ValeurModule
                strPrefixeChamp = "BENEF_"
            Case ModuleSEPAmailRUBIS.ValeurModule
                strPrefixeChamp = "DEST_"
        End Select

        'UPGRADE_WARNING: Impossible de déterminer le type de row Grâce à la fonction de la propriété par défaut, détectez tous les contextes. Cliquez pour plus d'informations.
        For Each objRow In objTableGroupes.Rows
            'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet Me.cboGroupe.Items. Cliquez pour plus d'informations.
            Me.cboGroupe.Items.Add(objRow(strPrefixeChamp & "REPERE"))
        Next

        'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet Me.cboGroupe.SelectedIndex. Cliquez pour plus d'informations.
        Me.cboGroupe.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Loads the distinct current amounts of the entries that match the active filters and binds
    ''' them to cboAncienMontant. The filters are the auto radios and, when chkGroupe is checked,
    ''' the repère shown in cboGroupe. The combo shows a formatted text but keeps the raw amount as
    ''' its value. Enregistrer puts that raw value into the WHERE clause of the change amount
    ''' updates, so this list is built with the same filters as the objTable query.
    ''' </summary>
    Private Sub RemplirComboMontants()
        Dim objRow As DataRow
        Dim strRequete As String = ""

        ' The flag stays False during the rebuild and is set back to True at the end, so
        ' group-control events raised meanwhile don't start a nested MajInterface.
        blnActiverEventCboSelectChanged = False

        ' Remplissage du combobox des repères prélèvements récurrents ou SEPA de la société sélectionnée
        Select Case gstrModuleSelectionne
            Case ModulePrelevement.ValeurModule, ModuleSEPADebitDirect.ValeurModule, ModuleSEPADebitDirectB2B.ValeurModule, ModuleSEPAmailRUBIS.ValeurModule
                ' The literal 'T' only creates a second, text-typed column in the result; the loop
                ' below overwrites it in each row with the display form of the amount.
                strRequete = "SELECT DISTINCT REPERE_DESTINATAIRE.DEST_MONTANT As DEST_MONTANT, 'T' As DEST_MONTANT2 " _
                           & " FROM REPERE_DESTINATAIRE, SOCIETE_DESTINATAIRE " _
                           & " WHERE SOCIETE_DESTINATAIRE.SOC_CODE = " & gintSocieteSelectionne _
                           & " AND REPERE_DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST "

                ' radAutoSeul keeps entries with DEST_AUTO = -1 and radAutoExclus those with 0;
                ' radTous, the third choice, adds no condition.
                If radAutoSeul.Checked = True Then
                    strRequete &= " AND REPERE_DESTINATAIRE.DEST_AUTO = -1 "
                End If

                If radAutoExclus.Checked = True Then
                    strRequete &= " AND REPERE_DESTINATAIRE.DEST_AUTO = 0 "
                End If

                ' Single quotes in the group name are doubled so the value stays a single SQL
                ' string literal.
                If chkGroupe.Checked Then
                    strRequete &= " AND REPERE_DESTINATAIRE.DEST_REPERE = '" & Replace(cboGroupe.Text, "'", "''") & " '"
                End If
                strRequete &= ";"

            ' Transfer modules share the auto and group filters appended below; only the base
            ' query differs, with VIREUR adding the European bank conditions.
            Case ModuleVirement.ValeurModule, ModuleVIREUR.ValeurModule, ModuleSEPACreditTransfert.ValeurModule
                Select Case gstrModuleSelectionne
                    Case ModuleVirement.ValeurModule, ModuleSEPACreditTransfert.ValeurModule
                        strRequete = "SELECT DISTINCT REPERE_BENEFICIAIRE.BENEF_MONTANT As BENEF_MONTANT, 'T' As BENEF_MONTANT2 " _
                                   & " FROM REPERE_BENEFICIAIRE, SOCIETE_BENEFICIAIRE " _
                                   & " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & gintSocieteSelectionne _
                                   & " AND REPERE_BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF "
                    Case ModuleVIREUR.ValeurModule
                        strRequete = "SELECT DISTINCT REPERE_BENEFICIAIRE.BENEF_MONTANT As BENEF_MONTANT, 'T' As BENEF_MONTANT2 " _
                                  & " FROM BENEFICIAIRE, SOCIETE_BENEFICIAIRE, REPERE_BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, BANQUE " _
                                  & " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & gintSocieteSelectionne _
                                  & " AND REPERE_BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF " _
                                  & " AND DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE " _
                                  & "  AND BANQUE.ID_BANQUE = DOMICILIATION_BENEFICIAIRE.ID_BANQUE " _
                                  & " AND BENEFICIAIRE.ID_BENEF = DOMICILIATION_BENEFICIAIRE.ID_BENEF " _
                                  & " AND REPERE_BENEFICIAIRE.BENEF_DEVISE = 'EUR' " _
                                  & " AND DOMICILIATION_BENEFICIAIRE.DOB_TYPE = '1' " _
                                  & " AND BANQUE.BQE_BIC IS NOT NULL AND BANQUE.BQE_BIC <> '' " _
                                  & " AND BANQUE.BQE_CODEPAYS IN " _
                                  & " (" & gstrListePaysEuropeens & ") "
                End Select

                ' MajInterface disables the auto radios for every transfer module, so radTous,
                ' checked in Load, stays checked and these two conditions are never added for
                ' them.
                If radAutoSeul.Checked = True Then
                    strRequete &= " AND REPERE_BENEFICIAIRE.BENEF_AUTO = -1 "
                End If

                If radAutoExclus.Checked = True Then
                    strRequete &= " AND REPERE_BENEFICIAIRE.BENEF_AUTO = 0 "
                End If

                If chkGroupe.Checked Then
                    strRequete &= " AND REPERE_BENEFICIAIRE.BENEF_REPERE = '" & Replace(cboGroupe.Text, "'", "''") & " '"
                End If
                strRequete &= ";"

        End Select

        ' Same database choice as in RemplirComboGroupe: ModuleVIREUR.BDD for VIREUR, the selected
        ' module value otherwise.
        objTableMontants = Nothing
        If gstrModuleSelectionne = ModuleVIREUR.ValeurModule Then
            objTableMontants = RecupererDonneesBase(strRequete, ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)
        Else
            objTableMontants = RecupererDonneesBase(strRequete, gstrModuleSelectionne, True, Nothing, -1, Nothing, Nothing)
        End If

        ' Each amount gets a 2-decimal text form from FormaterMontant, stored in the MONTANT2
        ' column that the combo displays.
        For Each objRow In objTableMontants.Rows
            Select Case gstrModuleSelectionne
                Case ModulePrelevement.ValeurModule, ModuleSEPADebitDirect.ValeurModule, ModuleSEPADebitDirectB2B.ValeurModule, ModuleSEPAmailRUBIS.ValeurModule
                    'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet objRow(). Cliquez pour plus d'informations.
                    objRow.Item("DEST_MONTANT2") = FormaterMontant(objRow.Item("DEST_MONTANT"), 2)
                Case ModuleVirement.ValeurModule, ModuleVIREUR.ValeurModule, ModuleSEPACreditTransfert.ValeurModule
                    'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet objRow(). Cliquez pour plus d'informations.
                    objRow.Item("BENEF_MONTANT2") = FormaterMontant(objRow.Item("BENEF_MONTANT"), 2)
            End Select
        Next

        Dim strPrefixeChamp As String = ""
        Select Case gstrModuleSelectionne
            Case ModulePrelevement.ValeurModule, ModuleSEPADebitDirect.ValeurModule, ModuleSEPADebitDirectB2B.ValeurModule, ModuleSEPAmailRUBIS.ValeurModule
                strPrefixeChamp = "DEST_"
            Case ModuleVirement.ValeurModule, ModuleVIREUR.ValeurModule, ModuleSEPACreditTransfert.ValeurModule
                strPrefixeChamp = "BENEF_"
        End Select

        ' DataSource is reset before the new table is bound; the combo then shows the MONTANT2
        ' text while SelectedValue returns the raw MONTANT amount that Enregistrer uses.
        If Not objTableMontants Is Nothing Then
            cboAncienMontant.DataSource = Nothing
            cboAncienMontant.DataSource = objTableMontants
            cboAncienMontant.DisplayMember = strPrefixeChamp & "MONTANT2"
            cboAncienMontant.ValueMember = strPrefixeChamp & "MONTANT"
        End If
        blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Reloads objTable with every entry the next save would touch under the current auto and group
    ''' filters. It rewrites lblSelection as a count of distinct IDs followed by a count of rows. It
    ''' disables btnValider when nothing matches, refreshes the amount list through
    ''' RemplirComboMontants and enables the change amount controls only when that list has entries.
    ''' Load (through radTous), the filter handlers and the Closing handler after a save all reload
    ''' through this method.
    ''' </summary>
    Private Sub MajInterface()
        Dim strRequete As String = ""

        ' Sélection des destinataires concernés par la mise à jour
        Select Case gstrModuleSelectionne
            Case ModulePrelevement.ValeurModule, ModuleSEPADebitDirect.ValeurModule, ModuleSEPADebitDirectB2B.ValeurModule, ModuleSEPAmailRUBIS.ValeurModule
                ' The columns are selected in the order ID, domiciliation code, repère, amount
                ' because Enregistrer reads Item(0) to Item(3). ORDER BY ID_DEST keeps rows of one
                ' recipient next to each other for the counting loop below.
                strRequete = "SELECT DISTINCTROW REPERE_DESTINATAIRE.ID_DEST, REPERE_DESTINATAIRE.DOD_CODE, " _
                           & "REPERE_DESTINATAIRE.DEST_REPERE, REPERE_DESTINATAIRE.DEST_MONTANT, REPERE_DESTINATAIRE.DEST_AUTO " _
                           & " FROM REPERE_DESTINATAIRE, SOCIETE_DESTINATAIRE " _
                           & " WHERE SOCIETE_DESTINATAIRE.SOC_CODE = " & gintSocieteSelectionne

                If radAutoSeul.Checked = True Then
                    strRequete &= " AND REPERE_DESTINATAIRE.DEST_AUTO = -1 "
                End If

                If radAutoExclus.Checked = True Then
                    strRequete &= " AND REPERE_DESTINATAIRE.DEST_AUTO = 0 "
                End If

                If chkGroupe.Checked Then
                    strRequete &= " AND REPERE_DESTINATAIRE.DEST_REPERE = '" & Replace(cboGroupe.Text, "'", "''") & " '"
                End If
                ' The join condition is added after the optional filters; all conditions are
                ' combined with AND, so their order doesn't change the result.
                strRequete &= " AND Societe_Destinataire.ID_DEST=Repere_Destinataire.ID_DEST "
                strRequete &= "ORDER BY REPERE_DESTINATAIRE.ID_DEST;"

            Case ModuleVirement.ValeurModule, ModuleVIREUR.ValeurModule, ModuleSEPACreditTransfert.ValeurModule
                Select Case gstrModuleSelectionne
                    Case ModuleVirement.ValeurModule, ModuleSEPACreditTransfert.ValeurModule
                        ' Classic and SEPA transfers apply only the group filter here, since the
                        ' auto radios are disabled for transfer modules.
                        strRequete = "SELECT DISTINCTROW REPERE_BENEFICIAIRE.ID_BENEF, REPERE_BENEFICIAIRE.DOB_CODE, " _
                                   & "REPERE_BENEFICIAIRE.BENEF_REPERE, REPERE_BENEFICIAIRE.BENEF_MONTANT " _
                                   & " FROM REPERE_BENEFICIAIRE, SOCIETE_BENEFICIAIRE " _
                                   & " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & gintSocieteSelectionne

                        If chkGroupe.Checked Then
                            strRequete &= " AND REPERE_BENEFICIAIRE.BENEF_REPERE = '" & Replace(cboGroupe.Text, "'", "''") & " '"
                        End If
                        strRequete &= " AND Societe_Beneficiaire.ID_BENEF=Repere_Beneficiaire.ID_BENEF "
                        strRequete &= "ORDER BY REPERE_BENEFICIAIRE.ID_BENEF;"

                    Case ModuleVIREUR.ValeurModule
                        ' VIREUR selects the same first four columns as the other branches, plus
                        ' BENEF_AUTO, under the European bank conditions used for the combos.
                        strRequete = "SELECT DISTINCTROW REPERE_BENEFICIAIRE.ID_BENEF, REPERE_BENEFICIAIRE.DOB_CODE, " _
                                  & "REPERE_BENEFICIAIRE.BENEF_REPERE, REPERE_BENEFICIAIRE.BENEF_MONTANT, REPERE_BENEFICIAIRE.BENEF_AUTO " _
                                  & " FROM BENEFICIAIRE, SOCIETE_BENEFICIAIRE, REPERE_BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, BANQUE " _
                                  & " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & gintSocieteSelectionne _
                                  & " AND REPERE_BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF " _
                                  & " AND DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE " _
                                  & "  AND BANQUE.ID_BANQUE = DOMICILIATION_BENEFICIAIRE.ID_BANQUE " _
                                  & " AND BENEFICIAIRE.ID_BENEF = DOMICILIATION_BENEFICIAIRE.ID_BENEF " _
                                  & " AND REPERE_BENEFICIAIRE.BENEF_DEVISE = 'EUR' " _
                                  & " AND DOMICILIATION_BENEFICIAIRE.DOB_TYPE = '1' " _
                                  & " AND BANQUE.BQE_BIC IS NOT NULL AND BANQUE.BQE_BIC <> '' " _
                                  & " AND BANQUE.BQE_CODEPAYS IN " _
                                  & " (" & gstrListePaysEuropeens & ") "
                        If radAutoSeul.Checked = True Then
                            strRequete &= " AND REPERE_BENEFICIAIRE.BENEF_AUTO = -1 "
                        End If

                        If radAutoExclus.Checked = True Then
                            strRequete &= " AND REPERE_BENEFICIAIRE.BENEF_AUTO = 0 "
                        End If
                        If chkGroupe.Checked Then
                            strRequete &= " AND REPERE_BENEFICIAIRE.BENEF_REPERE = '" & Replace(cboGroupe.Text, "'", "''") & " '"
                        End If
                        strRequete &= " ORDER BY REPERE_BENEFICIAIRE.ID_BENEF;"
                End Select
        End Select

        ' objTable is replaced on every run, so Enregistrer always works on the rows of the last
        ' reload.
        objTable = Nothing
        If gstrModuleSelectionne = ModuleVIREUR.ValeurModule Then
            objTable = RecupererDonneesBase(strRequete, ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)
        Else
            objTable = RecupererDonneesBase(strRequete, gstrModuleSelectionne, True, Nothing, -1, Nothing, Nothing)
        End If

        ' When no table comes back, the label, btnValider and the amount list keep their previous
        ' state.
        If objTable Is Nothing Then
            Exit Sub
        End If

        ' Comptage du nombre de destinataires
        Dim strChampID As String = ""
        Select Case gstrModuleSelectionne
            Case ModulePrelevement.ValeurModule, ModuleSEPADebitDirectB2B.ValeurModule, ModuleSEPADebitDirect.ValeurModule, ModuleSEPAmailRUBIS.ValeurModule
                strChampID = "ID_DEST"
            Case ModuleVirement.ValeurModule, ModuleVIREUR.ValeurModule, ModuleSEPACreditTransfert.ValeurModule
                strChampID = "ID_BENEF"
        End Select
        ' Counts distinct IDs by comparing each row's ID with the previous one. This relies on the
        ' ORDER BY in every query and on -1 never being a real ID. Example: IDs 5, 5, 8 give
        ' intCompteurDestinataire = 2 while objTable has 3 rows.
        Dim intCompteurDestinataire As Integer = 0
        Dim intCompteurFichier As Integer = -1
        Dim wrkFichier As DataRow = Nothing
        'UPGRADE_WARNING: Impossible de déterminer le type de d'un objet  Rows. Cliquez pour plus d'informations.
        For Each wrkFichier In objTable.Rows
            If CInt(wrkFichier(strChampID)) <> intCompteurFichier Then
                intCompteurDestinataire += 1
                intCompteurFichier = CInt(wrkFichier(strChampID))
            End If
        Next

        ' With no match, a module-specific message replaces the counts and validation is blocked,
        ' since there would be nothing to update.
        If intCompteurDestinataire = 0 Then
            Select Case gstrModuleSelectionne
                Case ModulePrelevement.ValeurModule, ModuleSEPADebitDirectB2B.ValeurModule, ModuleSEPADebitDirect.ValeurModule, ModuleSEPAmailRUBIS.ValeurModule
                    lblSelection.Text = Traduire("Aucun destinataire concerné")
                Case ModuleVirement.ValeurModule, ModuleVIREUR.ValeurModule, ModuleSEPACreditTransfert.ValeurModule
                    Select Case gstrModuleSelectionne
                        Case ModuleVirement.ValeurModule, ModuleSEPACreditTransfert.ValeurModule
                            lblSelection.Text = Traduire("Aucun bénéficiaire concerné")
                        Case ModuleVIREUR.ValeurModule
                            lblSelection.Text = Traduire("Aucun bénéficiaire européen concerné")
                    End Select
            End Select
            btnValider.Enabled = False
        Else
            btnValider.Enabled = True
            ' Exactly one recipient uses the singular wording; otherwise the count is written in
            ' front of the plural text. A row count is then appended to the same label.
            If intCompteurDestinataire = 1 Then
                Select Case gstrModuleSelectionne
                    Case ModulePrelevement.ValeurModule, ModuleSEPADebitDirectB2B.ValeurModule, ModuleSEPADebitDirect.ValeurModule, ModuleSEPAmailRUBIS.ValeurModule
                        lblSelection.Text = Traduire("1 destinataire pour") & " "
                    Case ModuleVirement.ValeurModule, ModuleVIREUR.ValeurModule, ModuleSEPACreditTransfert.ValeurModule
                        Select Case gstrModuleSelectionne
                            Case ModuleVirement.ValeurModule, ModuleSEPACreditTransfert.ValeurModule
                                lblSelection.Text = Traduire("1 bénéficiaire pour") & " "
                            Case ModuleVIREUR.ValeurModule
                                lblSelection.Text = Traduire("1 bénéficiaire européen pour") & " "
                        End Select
                End Select
            Else
                Select Case gstrModuleSelectionne
                    Case ModulePrelevement.ValeurModule, ModuleSEPADebitDirectB2B.ValeurModule, ModuleSEPADebitDirect.ValeurModule, ModuleSEPAmailRUBIS.ValeurModule
                        lblSelection.Text = intCompteurDestinataire & " " & Traduire("destinataires pour") & " "
                    Case ModuleVirement.ValeurModule, ModuleVIREUR.ValeurModule, ModuleSEPACreditTransfert.ValeurModule
                        Select Case gstrModuleSelectionne
                            Case ModuleVirement.ValeurModule, ModuleSEPACreditTransfert.ValeurModule
                                lblSelection.Text = intCompteurDestinataire & " " & Traduire("bénéficiaires pour") & " "
                            Case ModuleVIREUR.ValeurModule
                                lblSelection.Text = intCompteurDestinataire & " " & Traduire("bénéficiaires européens pour") & " "
                        End Select
                End Select
            End If

            ' Comptage du nombre de prélèvements /bénéficiaires / lignes
            If objTable.Rows.Count = 1 Then
                Select Case gstrModuleSelectionne
                    Case ModulePrelevement.ValeurModule
                        lblSelection.Text &= Traduire("1 prélèvement")
                    Case ModuleSEPADebitDirect.ValeurModule
                        lblSelection.Text &= Traduire("1 prélèvement SEPA")
                    Case ModuleSEPADebitDirectB2B.ValeurModule
                        lblSelection.Text &= Traduire("1 prélèvement SEPA B2B")
                    Case ModuleVirement.ValeurModule
                        lblSelection.Text &= Traduire("1 virement")
                    Case ModuleSEPACreditTransfert.ValeurModule
                        lblSelection.Text &= Traduire("1 virement SEPA")
                    Case ModuleVIREUR.ValeurModule
                        lblSelection.Text &= Traduire("1 virement européen")
                    Case ModuleSEPAmailRUBIS.ValeurModule
                        lblSelection.Text &= Traduire("1 demande de règlement")
                End Select
            Else
                ' The second half counts rows, that is entries rather than recipients. With the
                ' example above, the classic debit module reads "2 destinataires pour 3
                ' prélèvements" before translation.
                Select Case gstrModuleSelectionne
                    Case ModulePrelevement.ValeurModule
                        lblSelection.Text &= objTable.Rows.Count & " " & Traduire("prélèvements")
                    Case ModuleSEPADebitDirect.ValeurModule
                        lblSelection.Text &= objTable.Rows.Count & " " & Traduire("prélèvements SEPA")
                    Case ModuleSEPADebitDirectB2B.ValeurModule
                        lblSelection.Text &= objTable.Rows.Count & " " & Traduire("prélèvements SEPA B2B")
                    Case ModuleVirement.ValeurModule
                        lblSelection.Text &= objTable.Rows.Count & " " & Traduire("virements")
                    Case ModuleSEPACreditTransfert.ValeurModule
                        lblSelection.Text &= objTable.Rows.Count & " " & Traduire("virements SEPA")
                    Case ModuleVIREUR.ValeurModule
                        lblSelection.Text &= objTable.Rows.Count & " " & Traduire("virements européens")
                    Case ModuleSEPAmailRUBIS.ValeurModule
                        lblSelection.Text &= objTable.Rows.Count & " " & Traduire("demandes de règlements")
                End Select
            End If
        End If

        ' Remplissage de la combobox montants actuels
        RemplirComboMontants()

        ' The change amount mode needs at least one existing amount to pick in cboAncienMontant;
        ' otherwise its radio, labels, combo and text box are disabled.
        If objTableMontants.Rows.Count <> 0 Then
            radChangerMontant.Enabled = True
            lblMontActuel.Enabled = True
            cboAncienMontant.Enabled = True
            lblMontActuel2.Enabled = True
            lblNouveauMont.Enabled = True
            txtNouveauMontant.Enabled = True
            lblNouveauMont2.Enabled = True
        Else
            radChangerMontant.Enabled = False
            lblMontActuel.Enabled = False
            cboAncienMontant.Enabled = False
            lblMontActuel2.Enabled = False
            lblNouveauMont.Enabled = False
            txtNouveauMontant.Enabled = False
            lblNouveauMont2.Enabled = False
        End If

        ' The auto filter is offered only for debit-type modules; disabling the radios here leaves
        ' radTous, set in Load, as the checked one.
        If gstrModuleSelectionne = ModuleVirement.ValeurModule _
           OrElse gstrModuleSelectionne = ModuleVIREUR.ValeurModule _
           OrElse gstrModuleSelectionne = ModuleSEPACreditTransfert.ValeurModule Then
            radAutoExclus.Enabled = False
            radAutoSeul.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Turns each row of objTable into one UPDATE of that entry's amount, according to the checked
    ''' mode, and sends the whole array to ExecuterTransaction. Returns False when that call returns
    ''' -1, True otherwise. Each entry is found by ID, domiciliation code and repère. In change
    ''' amount mode the WHERE clause also requires the stored amount to equal
    ''' cboAncienMontant.SelectedValue, so rows with another amount get an UPDATE that changes
    ''' nothing.
    ''' </summary>
    Private Function Enregistrer() As Boolean

        Dim dblNouveauMontant, dblAncienMontant As Double
        Dim dcmMontant As Decimal
        Dim i As Integer
        ' The array holds one statement per objTable row, indexed like the rows.
        Dim tabStrRequete(objTable.Rows.Count - 1) As String
        Dim strNouveauMontant, strAncienMontant As String
        dcmMontant = 0
        strNouveauMontant = ""
        dblNouveauMontant = 0
        dblAncienMontant = 0

        For i = 0 To objTable.Rows.Count - 1
            ' Percentage increase of the row's current amount (Item 3), rounded to 2 decimals: 100
            ' with 2.5 gives 100 + 2.5 = 102.5, and 33.33 with 10 gives 36.663, rounded to 36.66.
            If radAugmentMontant.Checked = True Then
                dcmMontant = CDec(CDbl(objTable.Rows(i).Item(3)) + ((CDbl(objTable.Rows(i).Item(3)) * CDbl(txtAugmentMontant.Text)) / 100))
                strNouveauMontant = Decimal.Round(dcmMontant, 2).ToString
            End If
            ' Percentage decrease on the same basis: 80 with 20 gives 80 - 16 = 64.
            If radReducMontant.Checked = True Then
                dcmMontant = CDec(CDbl(objTable.Rows(i).Item(3)) - ((CDbl(objTable.Rows(i).Item(3)) * CDbl(txtReducMontant.Text)) / 100))
                strNouveauMontant = Decimal.Round(dcmMontant, 2).ToString
            End If
            ' In this mode every statement gets the same typed amount; the old-amount condition
            ' added below limits which rows actually change.
            If radChangerMontant.Checked = True Then
                strNouveauMontant = txtNouveauMontant.Text
            End If

            ' Changement du séparateur décimal pour permettre l'enregistrement dans Access
            dblNouveauMontant = CDbl(strNouveauMontant)
            ' Converting the Double back to text uses the current culture, so the locale decimal
            ' separator is swapped for the dot that the SQL literal needs: with
            ' gstrSymboleSepDecimales = "," the value 102,5 becomes 102.5.
            strNouveauMontant = Replace(dblNouveauMontant, gstrSymboleSepDecimales, ".")

            Select Case gstrModuleSelectionne
                Case ModulePrelevement.ValeurModule, ModuleSEPADebitDirectB2B.ValeurModule, ModuleSEPADebitDirect.ValeurModule, ModuleSEPAmailRUBIS.ValeurModule
                    ' Ecriture de la requête destinataires (prélèvements ou SEPA ou RUBIS)
                    tabStrRequete(i) = "UPDATE REPERE_DESTINATAIRE SET DEST_MONTANT = " & strNouveauMontant _
                                     & " WHERE REPERE_DESTINATAIRE.ID_DEST= " & objTable.Rows(i).Item(0).ToString _
                                     & " AND REPERE_DESTINATAIRE.DOD_CODE = " & objTable.Rows(i).Item(1).ToString _
                                     & " AND REPERE_DESTINATAIRE.DEST_REPERE = '" & Replace(objTable.Rows(i).Item(2).ToString, "'", "''") & "'"
                    ' The old amount goes through the same Double-to-text conversion and separator
                    ' swap as the new one, so both literals use a dot.
                    If radChangerMontant.Checked = True Then
                        dblAncienMontant = CDbl(cboAncienMontant.SelectedValue)
                        strAncienMontant = Replace(dblAncienMontant, gstrSymboleSepDecimales, ".")
                        tabStrRequete(i) &= " AND REPERE_DESTINATAIRE.DEST_MONTANT = " _
                                         & Replace(strAncienMontant, ",", ".") & ""
                    End If
                    tabStrRequete(i) &= ";"
                ' Transfer rows target the bénéficiaire table, and their ID and domiciliation code
                ' are converted to Integer before being written.
                Case ModuleVirement.ValeurModule, ModuleVIREUR.ValeurModule, ModuleSEPACreditTransfert.ValeurModule
                    ' Ecriture de la requête destinataires (virements)
                    tabStrRequete(i) = "UPDATE REPERE_BENEFICIAIRE SET BENEF_MONTANT = " & strNouveauMontant _
                                     & " WHERE REPERE_BENEFICIAIRE.ID_BENEF= " & CType(objTable.Rows(i).Item(0), Integer).ToString _
                                     & " AND REPERE_BENEFICIAIRE.DOB_CODE = " & CType(objTable.Rows(i).Item(1), Integer).ToString _
                                     & " AND REPERE_BENEFICIAIRE.BENEF_REPERE = '" & Replace(objTable.Rows(i).Item(2).ToString, "'", "''") & "'"
                    If radChangerMontant.Checked = True Then
                        dblAncienMontant = CDbl(cboAncienMontant.SelectedValue)
                        strAncienMontant = Replace(dblAncienMontant, gstrSymboleSepDecimales, ".")
                        tabStrRequete(i) &= " AND REPERE_BENEFICIAIRE.BENEF_MONTANT = " _
                                         & Replace(strAncienMontant, ",", ".") & ""
                    End If
                    tabStrRequete(i) &= ";"
            End Select
        Next

        ' All statements go in one ExecuterTransaction call, to ModuleVIREUR.BDD for VIREUR and to
        ' the selected module value otherwise; a -1 result is reported to the Closing handler as
        ' failure.
        If gstrModuleSelectionne = ModuleVIREUR.ValeurModule Then
            If ExecuterTransaction(tabStrRequete, ModuleVIREUR.BDD) = -1 Then
                Enregistrer = False
                Exit Function
            End If
        Else
            If ExecuterTransaction(tabStrRequete, gstrModuleSelectionne) = -1 Then
                Enregistrer = False
                Exit Function
            End If
        End If
        Enregistrer = True
    End Function

#End Region

#Region "Gestion des événements"

    ''' <summary>
    ''' Turns Enter into a Tab keystroke so focus moves on to the next control.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Enter OrElse e.KeyCode = System.Windows.Forms.Keys.Return Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Sets the help parameters for this screen's topic, then forwards the event to the main form's
    ''' help handler.
    ''' </summary>
    Private Sub FormMAJMontants_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        'Aide
        AideMajParametres("-1", "#MAJMontants", "")
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    ''' <summary>
    ''' Sets the module-specific captions, hides the controls of the modes not yet chosen, fills the
    ''' group combo and preselects a group. It then checks radAugmentMontant and radTous; when
    ''' radTous changes state, its handler runs the first MajInterface.
    ''' blnActiverEventCboSelectChanged is False during this setup, so filling and preselecting the
    ''' group combo don't each start a reload.
    ''' </summary>
    Private Sub FormMAJMontants_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objRow As DataRow
        'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet Me.cboAncienMontant.AutoriserCaractSpeciaux. Cliquez pour plus d'informations.
        cboAncienMontant.AutoriserCaractSpeciaux = New String() {gstrSymboleSepMilliers, gstrSymboleSepDecimales}

        ' Traduction des radios boutons et des labels
        Select Case gstrModuleSelectionne
            ' Captions follow the module: debit wording for classic and SEPA debits, transfer
            ' wording for transfers, European wording for VIREUR and payment request wording for
            ' RUBIS.
            Case ModulePrelevement.ValeurModule
                radAutoSeul.Text = Traduire("Prélèvements automatiques seulement")
                radAutoExclus.Text = Traduire("Prélèvements automatiques exclus")
                radTous.Text = Traduire("Tous les prélèvements")
                radChangerMontant.Text = Traduire("Changer un montant commun à plusieurs destinataires") & " :"
            Case ModuleSEPADebitDirect.ValeurModule, ModuleSEPADebitDirectB2B.ValeurModule
                radAutoSeul.Text = Traduire("Prélèvements automatiques seulement")
                radAutoExclus.Text = Traduire("Prélèvements automatiques exclus")
                radTous.Text = Traduire("Tous les prélèvements SEPA")
                radChangerMontant.Text = Traduire("Changer un montant commun à plusieurs destinataires") & " :"
            Case ModuleVirement.ValeurModule
                radAutoSeul.Text = Traduire("Virements automatiques seulement")
                radAutoExclus.Text = Traduire("Virements automatiques exclus")
                radTous.Text = Traduire("Tous les virements")
                radChangerMontant.Text = Traduire("Changer un montant commun à plusieurs bénéficiaires") & " :"
            Case ModuleSEPACreditTransfert.ValeurModule
                radAutoSeul.Text = Traduire("Virements automatiques seulement")
                radAutoExclus.Text = Traduire("Virements automatiques exclus")
                radTous.Text = Traduire("Tous les virements SEPA")
                radChangerMontant.Text = Traduire("Changer un montant commun à plusieurs bénéficiaires") & " :"
            Case ModuleVIREUR.ValeurModule
                radAutoSeul.Text = Traduire("Virements européens automatiques seulement")
                radAutoExclus.Text = Traduire("Virements européens automatiques exclus")
                radTous.Text = Traduire("Tous les virements européens") & " "
                radChangerMontant.Text = Traduire("Changer un montant commun à plusieurs bénéficiaires européens") & " :"
            Case ModuleSEPAmailRUBIS.ValeurModule
                radAutoSeul.Text = Traduire("Demandes de règlements automatiques seulement")
                radAutoExclus.Text = Traduire("Demandes de règlements automatiques exclus")
                radTous.Text = Traduire("Toutes les demandes de règlements")
                radChangerMontant.Text = Traduire("Changer un montant commun à plusieurs destinataires") & " :"
        End Select

        ' Initialisation
        Me.Text = Traduire("Mise à jour des montants permanents de la société") & " " & gstrSocieteSelectionne
        ' Only the increase mode's controls start visible; the reduction, change amount and group
        ' controls are shown by their radio or checkbox handlers.
        txtReducMontant.Visible = False
        lblReducMontant.Visible = False
        lblMontActuel.Visible = False
        cboAncienMontant.Visible = False
        lblMontActuel2.Visible = False
        lblNouveauMont.Visible = False
        txtNouveauMontant.Visible = False
        lblNouveauMont2.Visible = False
        cboGroupe.Visible = False
        ' btnValider stays disabled until MajInterface finds at least one entry.
        btnValider.Enabled = False
        blnActiverEventCboSelectChanged = False
        RemplirComboGroupe()

        ' Sélection du 1er groupe de la liste
        Dim objGridView As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView
        ' Takes the row selected in DataGrid1. If its repère appears exactly in cboGroupe, that
        ' group is preselected; otherwise the first group is chosen, or no selection (-1) when the
        ' combo is empty.
        objRow = DataGrid1.DataGridRecupererLigneSelectionnee(objGridView)
        ' Checking the box shows cboGroupe through chkGroupe_CheckedChanged; the flag is still
        ' False, so no reload happens here.
        chkGroupe.Checked = True
        If objRow Is Nothing Then
            'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet Me.cboGroupe.SelectedIndex. Cliquez pour plus d'informations.
            cboGroupe.SelectedIndex = IIf(cboGroupe.Items.Count = 0, -1, 0)
        Else
            ' The repère column of the selected row depends on the module: PRE_REPERE, DD_REPERE
            ' for both SEPA debit modules, VIR_REPERE for classic and European transfers,
            ' CT_REPERE or DRE_REPERE.
            If gstrModuleSelectionne = ModulePrelevement.ValeurModule Then
                If cboGroupe.FindStringExact(objRow("PRE_REPERE")) <> -1 Then
                    'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet cboGroupe.SelectedIndex. Cliquez pour plus d'informations.
                    cboGroupe.SelectedIndex = cboGroupe.FindStringExact(objRow("PRE_REPERE"))
                Else
                    'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet Me.cboGroupe.SelectedIndex. Cliquez pour plus d'informations.
                    cboGroupe.SelectedIndex = IIf(cboGroupe.Items.Count = 0, -1, 0)
                End If
            ElseIf gstrModuleSelectionne = ModuleSEPADebitDirect.ValeurModule Then
                If cboGroupe.FindStringExact(objRow("DD_REPERE")) <> -1 Then
                    'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet Me.cboGroupe.SelectedIndex. Cliquez pour plus d'informations.
                    cboGroupe.SelectedIndex = cboGroupe.FindStringExact(objRow("DD_REPERE"))
                Else
                    'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet Me.cboGroupe.SelectedIndex. Cliquez pour plus d'informations.
                    cboGroupe.SelectedIndex = IIf(cboGroupe.Items.Count = 0, -1, 0)
                End If
            ElseIf gstrModuleSelectionne = ModuleSEPADebitDirectB2B.ValeurModule Then
                If cboGroupe.FindStringExact(objRow("DD_REPERE")) <> -1 Then
                    'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet Me.cboGroupe.SelectedIndex. Cliquez pour plus d'informations.
                    cboGroupe.SelectedIndex = cboGroupe.FindStringExact(objRow("DD_REPERE"))
                Else
                    'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet Me.cboGroupe.SelectedIndex. Cliquez pour plus d'informations.
                    cboGroupe.SelectedIndex = IIf(cboGroupe.Items.Count = 0, -1, 0)
                End If
            ElseIf gstrModuleSelectionne = ModuleVirement.ValeurModule OrElse gstrModuleSelectionne = ModuleVIREUR.ValeurModule Then
                If cboGroupe.FindStringExact(objRow("VIR_REPERE")) <> -1 Then
                    'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet Me.cboGroupe.SelectedIndex. Cliquez pour plus d'informations.
                    cboGroupe.SelectedIndex = cboGroupe.FindStringExact(objRow("VIR_REPERE"))
                Else
                    'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet Me.cboGroupe.SelectedIndex. Cliquez pour plus d'informations.
                    cboGroupe.SelectedIndex = IIf(cboGroupe.Items.Count = 0, -1, 0)
                End If
            ElseIf gstrModuleSelectionne = ModuleSEPACreditTransfert.ValeurModule Then
                If cboGroupe.FindStringExact(objRow("CT_REPERE")) <> -1 Then
                    'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet Me.cboGroupe.SelectedIndex. Cliquez pour plus d'informations.
                    cboGroupe.SelectedIndex = cboGroupe.FindStringExact(objRow("CT_REPERE"))
                Else
                    'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet Me.cboGroupe.SelectedIndex. Cliquez pour plus d'informations.
                    cboGroupe.SelectedIndex = IIf(cboGroupe.Items.Count = 0, -1, 0)
                End If
            ElseIf gstrModuleSelectionne = ModuleSEPAmailRUBIS.ValeurModule Then
                If cboGroupe.FindStringExact(objRow("DRE_REPERE")) <> -1 Then
                    'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet Me.cboGroupe.SelectedIndex. Cliquez pour plus d'informations.
                    cboGroupe.SelectedIndex = cboGroupe.FindStringExact(objRow("DRE_REPERE"))
                Else
                    'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet Me.cboGroupe.SelectedIndex. Cliquez pour plus d'informations.
                    cboGroupe.SelectedIndex = IIf(cboGroupe.Items.Count = 0, -1, 0)
                End If
            End If
        End If
        ' Checking radAugmentMontant shows its percentage box; checking radTous runs MajInterface,
        ' whose RemplirComboMontants call already sets the flag back to True.
        radAugmentMontant.Checked = True
        radTous.Checked = True
        blnActiverEventCboSelectChanged = True
        GeneralAfficherForm(Me)

    End Sub

    ''' <summary>
    ''' Validation happens here when the form closes with DialogResult OK. The input of the checked
    ''' mode is tested, a confirmation is asked, and on Yes the save runs, the search panel is
    ''' refreshed and MajInterface reloads the figures. e.Cancel is set at the end in every OK case,
    ''' so an OK close never closes the form; any other DialogResult lets it close.
    ''' </summary>
    Private Sub FormMAJMontants_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim Reponse As DialogResult
            Dim dblAugmentMontant As Double = 0
            Dim dblReducMontant As Double = 0
            Dim dcmAfficheMontant As Decimal

            ' A percentage typed as "0" is refused with a message and the close is cancelled;
            ' otherwise the value, converted to Decimal, is shown in the confirmation.
            If radAugmentMontant.Checked = True Then
                If txtAugmentMontant.Text <> "0" Then
                    dcmAfficheMontant = CDbl(txtAugmentMontant.Text)
                    Reponse = AlerteAfficherMessage(6800, dcmAfficheMontant.ToString, "", "")
                Else
                    AlerteAfficherMessage(5500, "", "", "")
                    e.Cancel = True
                    Exit Sub
                End If
            End If

            If radReducMontant.Checked = True Then
                If txtReducMontant.Text <> "0" Then
                    dcmAfficheMontant = CDbl(txtReducMontant.Text)
                    Reponse = AlerteAfficherMessage(6801, dcmAfficheMontant.ToString, "", "")
                Else
                    AlerteAfficherMessage(5501, "", "", "")
                    e.Cancel = True
                    Exit Sub
                End If
            End If

            ' The replacement amount must be strictly positive; 0 or a negative value is refused.
            If radChangerMontant.Checked = True Then
                If CDbl(txtNouveauMontant.Text) > 0 Then
                    Reponse = AlerteAfficherMessage(6802, "", "", "")
                Else
                    AlerteAfficherMessage(5502, "", "", "")
                    e.Cancel = True
                    Exit Sub
                End If
            End If

            ' Reponse keeps its default value when no mode radio is checked, so in that case
            ' nothing is saved; only a Yes answer runs the save.
            If Reponse = Windows.Forms.DialogResult.Yes Then
                Me.Refresh()
                ' Enregistrer uses objTable from the last MajInterface call, so the rows saved are
                ' the ones counted in lblSelection.
                If Enregistrer() = True Then
                    'Mise à jour du panel de recherche
                    Call RechercheMAJPanelRecherche(False, Nothing, False, True)

                    AlerteAfficherMessage(1100, "", "", "")
                    Me.Refresh()
                    ' Reloading shows the updated amounts in cboAncienMontant and recounts the
                    ' entries.
                    MajInterface()
                Else
                    AlerteAfficherMessage(8124, "", "", "")
                    e.Cancel = True
                End If
            End If
            ' Cancels every OK close, including after a successful save, so the user can run
            ' further updates in the same window.
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Shows the increase percentage box and its label only while this mode is checked.
    ''' </summary>
    Private Sub radAugmentMontant_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radAugmentMontant.CheckedChanged
        If radAugmentMontant.Checked = True Then
            txtAugmentMontant.Visible = True
            lblAugmentMontant.Visible = True
        Else
            txtAugmentMontant.Visible = False
            lblAugmentMontant.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the reduction percentage box and label.
    ''' </summary>
    Private Sub radReducMontant_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radReducMontant.CheckedChanged
        If radReducMontant.Checked = True Then
            txtReducMontant.Visible = True
            lblReducMontant.Visible = True
        Else
            txtReducMontant.Visible = False
            lblReducMontant.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The change amount mode uses both the current amount list and the new amount box, so all six
    ''' controls follow this radio.
    ''' </summary>
    Private Sub radChangerMontant_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radChangerMontant.CheckedChanged
        If radChangerMontant.Checked = True Then
            lblMontActuel.Visible = True
            cboAncienMontant.Visible = True
            lblMontActuel2.Visible = True
            lblNouveauMont.Visible = True
            txtNouveauMontant.Visible = True
            lblNouveauMont2.Visible = True
        Else
            lblMontActuel.Visible = False
            cboAncienMontant.Visible = False
            lblMontActuel2.Visible = False
            lblNouveauMont.Visible = False
            txtNouveauMontant.Visible = False
            lblNouveauMont2.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Each auto filter radio reloads only when it becomes checked. Unchecking the previous radio
    ''' also raises CheckedChanged, and skipping that case avoids a second reload for one click.
    ''' </summary>
    Private Sub radPrelAutoSeul_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radAutoSeul.CheckedChanged
        If radAutoSeul.Checked = True Then
            MajInterface()
        End If
    End Sub

    Private Sub radPrelAutoExclus_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radAutoExclus.CheckedChanged
        If radAutoExclus.Checked = True Then
            MajInterface()
        End If
    End Sub

    Private Sub radTousPrel_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radTous.CheckedChanged
        If radTous.Checked = True Then
            MajInterface()
        End If
    End Sub

    ''' <summary>
    ''' A new group triggers a reload only after Load and RemplirComboMontants have set the flag
    ''' back to True.
    ''' </summary>
    Private Sub cboGroupe_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroupe.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True Then
            MajInterface()
        End If
    End Sub

    ''' <summary>
    ''' The combo's visibility follows the checkbox even while the flag is False. The reload waits
    ''' for the flag; it adds or drops the repère condition in the queries of MajInterface and
    ''' RemplirComboMontants.
    ''' </summary>
    Private Sub chkGroupe_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGroupe.CheckedChanged
        If chkGroupe.Checked = True Then
            cboGroupe.Visible = True
        Else
            cboGroupe.Visible = False
        End If
        If blnActiverEventCboSelectChanged = True Then
            MajInterface()
        End If
    End Sub

#End Region

End Class

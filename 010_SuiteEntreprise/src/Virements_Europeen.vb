' Builds the European transfer remittance file and supports the screens around it. Queries load
' eligible beneficiaries and their accounts, fillers bind beneficiary and country lists to combo
' boxes and DevExpress editors, checks decide whether a bank, beneficiary or account may be saved,
' and other routines purge or undo remittances. VirementsEuropeensGestionRemise is the entry point
' for file output: it names the file from the company data, settles any existing file or
' signature, then calls VirementsEuropeensCreerRemise, which writes a header, the detail records
' of each transfer row and a closing total, in that order. Those three writers share the
' module-level record counter and running amount total, which CreerRemise resets before each file,
' and the detail writer reads the country view that the header loads. Eligibility throughout rests
' on the global list gstrListePaysEuropeens, a bank with a BIC, and an account type of '1'.
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.BaseDeDonneesGALSS

Imports TurboDLL.GestionDesFichiers
Imports System.IO
Imports TurboDLL.AccesModules
Imports ControlUtil
Imports TurboDLL

Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Windows.Forms
Imports System.Reflection
Imports DevExpress.Utils

Module Virements_Europeen

    ''' <summary>
    ''' Country table of CODE_PAYS rows flagged FOR_UE or FOR_EEE. The header writer loads it only
    ''' when strDonneesSociete(8) is "1"; it stays loaded between remittances and is replaced on the
    ''' next such load.
    ''' </summary>
    Private DataTableCodePays As DataTable
    ''' <summary>
    ''' Sorted view over that table on FOR_CODE, so the detail writer can look up a bank country
    ''' with Find. It is assigned under the same flag, so the detail writer's lookup relies on the
    ''' header having run first with that flag set.
    ''' </summary>
    Private DataViewCodePays As DataView
    ''' <summary>
    ''' Sequence number of the next record in the file being written. CreerRemise sets it back to 1,
    ''' the header takes 1, each transfer row uses three numbers (04, 05, 07) and the total takes
    ''' the last one. With two rows the records are numbered 1 to 8.
    ''' </summary>
    Private intNumEnregistrement As Integer = 1
    ''' <summary>
    ''' Running sum of the formatted amounts of the detail records. It is added to once per row,
    ''' written into the total record, and then set back to 0 by the total writer.
    ''' </summary>
    Private dblTotalRemise As Double = 0

    ''' <summary>
    ''' Loads the accounts of one beneficiary that can receive a European transfer: type '1'
    ''' accounts whose bank has a non-empty BIC and whose bank and beneficiary countries are both in
    ''' gstrListePaysEuropeens. With blnFiltre, rows are further limited to the reference strRepere
    ''' in EUR and carry that reference's amount, motifs, fees and settlement data. Without it, each
    ''' account carries NB_SOCIETE. Returns False only when no table comes back; a table with no
    ''' rows still returns True.
    ''' </summary>
    Public Function VirementsEuropeensRecupererDonneesBeneficiaire(ByVal intIdBeneficiaire As Integer, ByRef objTable As DataTable, _
                                                                   Optional ByVal blnFiltre As Boolean = False, _
                                                                   Optional ByVal strRepere As String = "") As Boolean
        Dim strRequete As String

        ' for each bank account and related creditor
        If blnFiltre = True Then
            ' Every selected column is repeated in GROUP BY, so the extra rows that the join with
            ' SOCIETE_BENEFICIAIRE produces for a beneficiary linked to several companies collapse
            ' into one row per account and reference. Single quotes in strRepere are doubled so
            ' the value stays one SQL string literal, while the Integer id is spliced as it is.
            strRequete = "SELECT BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_TEL, BENEFICIAIRE.BENEF_MAIL, BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS ," _
                & " BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, BENEFICIAIRE.BENEF_AD3, BENEFICIAIRE.BENEF_CODEPAYS, " _
                & " BENEFICIAIRE.BENEF_IDNAT, DOMICILIATION_BENEFICIAIRE.DOB_CODE, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, " _
                & " DOMICILIATION_BENEFICIAIRE.DOB_IBAN, DOMICILIATION_BENEFICIAIRE.DOB_TYPE, DOMICILIATION_BENEFICIAIRE.ID_BANQUE, " _
                & " REPERE_BENEFICIAIRE.BENEF_REF_OPE, REPERE_BENEFICIAIRE.BENEF_MONTANT, REPERE_BENEFICIAIRE.BENEF_DEVISE, REPERE_BENEFICIAIRE.BENEF_NBDECIMALE, " _
                & " REPERE_BENEFICIAIRE.BENEF_MOTIF1, REPERE_BENEFICIAIRE.BENEF_MOTIF2, REPERE_BENEFICIAIRE.BENEF_MOTIF3, " _
                & " REPERE_BENEFICIAIRE.BENEF_MOTIF4, REPERE_BENEFICIAIRE.BENEF_CODEPAYS_BDF, REPERE_BENEFICIAIRE.BENEF_ECO, REPERE_BENEFICIAIRE.BENEF_FRAIS, REPERE_BENEFICIAIRE.BENEF_MODE_REG " _
                & " FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, SOCIETE_BENEFICIAIRE, REPERE_BENEFICIAIRE, BANQUE " _
                & " WHERE REPERE_BENEFICIAIRE.BENEF_REPERE = '" & Replace(strRepere, "'", "''") & "' " _
                & " AND REPERE_BENEFICIAIRE.DOB_CODE = DOMICILIATION_BENEFICIAIRE.DOB_CODE  " _
                & " AND DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " _
                & " AND BANQUE.ID_BANQUE = DOMICILIATION_BENEFICIAIRE.ID_BANQUE " _
                & " AND REPERE_BENEFICIAIRE.BENEF_DEVISE = 'EUR' " _
                & " AND SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " _
                & " AND DOMICILIATION_BENEFICIAIRE.DOB_TYPE = '1' " _
                & " AND BENEFICIAIRE.ID_BENEF= " & intIdBeneficiaire _
                & " AND BANQUE.BQE_BIC IS NOT NULL AND BANQUE.BQE_BIC <> '' " _
                & " AND BANQUE.BQE_CODEPAYS IN " & _
                " (" & gstrListePaysEuropeens & ")" _
                & " AND BENEFICIAIRE.BENEF_CODEPAYS IN " & _
                " (" & gstrListePaysEuropeens & ")" _
                & " GROUP BY BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_TEL, BENEFICIAIRE.BENEF_MAIL, BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS, BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, BENEFICIAIRE.BENEF_AD3, " _
                & " BENEFICIAIRE.BENEF_CODEPAYS, BENEFICIAIRE.BENEF_IDNAT, DOMICILIATION_BENEFICIAIRE.DOB_CODE, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, DOMICILIATION_BENEFICIAIRE.DOB_IBAN, DOMICILIATION_BENEFICIAIRE.DOB_TYPE, " _
                & " DOMICILIATION_BENEFICIAIRE.ID_BANQUE, DOMICILIATION_BENEFICIAIRE.ID_BENEF, REPERE_BENEFICIAIRE.BENEF_REF_OPE, REPERE_BENEFICIAIRE.BENEF_MONTANT, REPERE_BENEFICIAIRE.BENEF_DEVISE, REPERE_BENEFICIAIRE.BENEF_NBDECIMALE, " _
                & " REPERE_BENEFICIAIRE.BENEF_MOTIF1, REPERE_BENEFICIAIRE.BENEF_MOTIF2, REPERE_BENEFICIAIRE.BENEF_MOTIF3, REPERE_BENEFICIAIRE.BENEF_MOTIF4, REPERE_BENEFICIAIRE.BENEF_CODEPAYS_BDF, " _
                & " REPERE_BENEFICIAIRE.BENEF_ECO, REPERE_BENEFICIAIRE.BENEF_FRAIS, REPERE_BENEFICIAIRE.BENEF_MODE_REG " _
                & " ORDER BY DOMICILIATION_BENEFICIAIRE.ID_BENEF, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE;"
        Else
            ' Here the grouping serves the count: one row per account, with NB_SOCIETE giving how
            ' many SOCIETE_BENEFICIAIRE rows link the beneficiary, for example 3 for a beneficiary
            ' shared by three companies. No currency condition applies in this branch.
            strRequete = "SELECT BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_TEL, BENEFICIAIRE.BENEF_MAIL, BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS ," _
                & " BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, BENEFICIAIRE.BENEF_AD3, BENEFICIAIRE.BENEF_CODEPAYS, " _
                & " BENEFICIAIRE.BENEF_IDNAT, DOMICILIATION_BENEFICIAIRE.DOB_CODE, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, " _
                & " DOMICILIATION_BENEFICIAIRE.DOB_IBAN, DOMICILIATION_BENEFICIAIRE.DOB_TYPE, DOMICILIATION_BENEFICIAIRE.ID_BANQUE, " _
                & " count(SOCIETE_BENEFICIAIRE.SOC_CODE) AS NB_SOCIETE " _
                & " FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, SOCIETE_BENEFICIAIRE, BANQUE " _
                & " WHERE DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " _
                & " AND BANQUE.ID_BANQUE = DOMICILIATION_BENEFICIAIRE.ID_BANQUE " _
                & " AND SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " _
                & " AND DOMICILIATION_BENEFICIAIRE.DOB_TYPE = '1' " _
                & " AND BENEFICIAIRE.ID_BENEF= " & intIdBeneficiaire _
                & " AND BANQUE.BQE_BIC IS NOT NULL AND BANQUE.BQE_BIC <> '' " _
                & " AND BANQUE.BQE_CODEPAYS IN " & _
                " (" & gstrListePaysEuropeens & ")" _
                & " AND BENEFICIAIRE.BENEF_CODEPAYS IN " & _
                " (" & gstrListePaysEuropeens & ")" _
                & " GROUP BY BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_TEL, BENEFICIAIRE.BENEF_MAIL, BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS, " _
                & " BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, BENEFICIAIRE.BENEF_AD3, BENEFICIAIRE.BENEF_CODEPAYS, BENEFICIAIRE.BENEF_IDNAT, DOMICILIATION_BENEFICIAIRE.DOB_CODE, " _
                & " DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, DOMICILIATION_BENEFICIAIRE.DOB_IBAN, DOMICILIATION_BENEFICIAIRE.DOB_TYPE, DOMICILIATION_BENEFICIAIRE.ID_BANQUE, DOMICILIATION_BENEFICIAIRE.ID_BENEF " _
                & " ORDER BY DOMICILIATION_BENEFICIAIRE.ID_BENEF, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE;"
        End If
        ' Clearing the ByRef table first means the caller never keeps a table from an earlier call
        ' when this load fails.
        objTable = Nothing
        objTable = RecupererDonneesBase(strRequete, ListeModule.ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)
        If objTable Is Nothing Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Binds to the combo the beneficiaries of the company in gintSocieteSelectionne that have at
    ''' least one eligible account, sorted by BENEF_CODE, and hands the table back through
    ''' objTableCodesBenef. The ByRef flag is held False while the binding changes and set True at
    ''' the end, so the caller's selection-changed handler can ignore the events that rebinding
    ''' raises.
    ''' </summary>
    Public Sub VirementsEuropeensRemplirComboBenef(ByRef objTableCodesBenef As DataTable, ByRef combo As ComboAlphaNum, _
                                                   ByRef blnActiverEventCboSelectChanged As Boolean, _
                                                   Optional ByVal blnFiltre As Boolean = False, _
                                                   Optional ByVal strRepere As String = "")
        Dim strRequete As String
        Dim rowN As DataRow

        blnActiverEventCboSelectChanged = False
        If blnFiltre = True Then
            ' Filtered mode keeps only beneficiaries whose accounts carry the reference strRepere
            ' in EUR. DISTINCT removes the repeats that several matching accounts, references or
            ' company links would otherwise produce.
            strRequete = "SELECT DISTINCT BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_CODE  FROM BENEFICIAIRE, SOCIETE_BENEFICIAIRE," _
                    & " REPERE_BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, BANQUE " _
                    & " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & gintSocieteSelectionne _
                    & " AND REPERE_BENEFICIAIRE.DOB_CODE = DOMICILIATION_BENEFICIAIRE.DOB_CODE  " _
                    & " AND REPERE_BENEFICIAIRE.BENEF_REPERE = '" & Replace(strRepere, "'", "''") & "' " _
                    & " AND BANQUE.ID_BANQUE = DOMICILIATION_BENEFICIAIRE.ID_BANQUE " _
                    & " AND BENEFICIAIRE.ID_BENEF = DOMICILIATION_BENEFICIAIRE.ID_BENEF " _
                    & " AND SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " _
                    & " AND REPERE_BENEFICIAIRE.BENEF_DEVISE = 'EUR' " _
                    & " AND DOMICILIATION_BENEFICIAIRE.DOB_TYPE = '1' " _
                    & " AND BANQUE.BQE_BIC IS NOT NULL AND BANQUE.BQE_BIC <> '' " _
                    & " AND BANQUE.BQE_CODEPAYS IN " & _
                    " (" & gstrListePaysEuropeens & ")" _
                    & " AND BENEFICIAIRE.BENEF_CODEPAYS IN " & _
                    " (" & gstrListePaysEuropeens & ")" _
                    & " ORDER BY BENEFICIAIRE.BENEF_CODE ;"
        Else
            ' Unfiltered mode lists every beneficiary of the company that has an eligible account,
            ' whatever references it has.
            strRequete = "SELECT DISTINCT BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_CODE  FROM BENEFICIAIRE, SOCIETE_BENEFICIAIRE," _
                    & " DOMICILIATION_BENEFICIAIRE, BANQUE " _
                    & " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & gintSocieteSelectionne _
                    & " AND BANQUE.ID_BANQUE = DOMICILIATION_BENEFICIAIRE.ID_BANQUE " _
                    & " AND BENEFICIAIRE.ID_BENEF = DOMICILIATION_BENEFICIAIRE.ID_BENEF " _
                    & " AND SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " _
                    & " AND DOMICILIATION_BENEFICIAIRE.DOB_TYPE = '1' " _
                    & " AND BANQUE.BQE_BIC IS NOT NULL AND BANQUE.BQE_BIC <> '' " _
                    & " AND BANQUE.BQE_CODEPAYS IN " & _
                    " (" & gstrListePaysEuropeens & ")" _
                    & " AND BENEFICIAIRE.BENEF_CODEPAYS IN " & _
                    " (" & gstrListePaysEuropeens & ")" _
                    & " ORDER BY BENEFICIAIRE.BENEF_CODE ;"
        End If

        objTableCodesBenef = Nothing
        objTableCodesBenef = RecupererDonneesBase(strRequete, ListeModule.ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)

        ' When the load fails, the combo keeps its previous binding, and the flag is still set
        ' back to True at the end.
        If Not objTableCodesBenef Is Nothing Then
            'insert a row for a new beneficiary
            If blnFiltre = False Then
                ' The placeholder row is added only in unfiltered mode, and only when at least one
                ' beneficiary was found; an empty result is bound without it. Because it is
                ' appended after the query's ORDER BY, it appears last in the list. Its value "0"
                ' lets handlers tell it apart from a real ID_BENEF.
                If objTableCodesBenef.Rows.Count = 0 Then
                Else
                    rowN = objTableCodesBenef.NewRow()
                    rowN.Item("ID_BENEF") = "0"
                    rowN.Item("BENEF_CODE") = "Nouveau....."
                    objTableCodesBenef.Rows.Add(rowN)
                End If
            End If

            With combo
                ' The data source is cleared before the member names change and is set again last,
                ' so the combo never tries to read the new members from the old table.
                .DataSource = Nothing
                .DisplayMember = "BENEF_CODE"
                .ValueMember = "ID_BENEF"

                .DataSource = objTableCodesBenef
            End With
        End If

        blnActiverEventCboSelectChanged = True
    End Sub
    ''' <summary>
    ''' Binds the CODE_PAYS rows flagged FOR_UE or FOR_EEE from the BPEURO database, sorted by
    ''' label, to one or two combos that show FOR_LIBELLE and return FOR_CODE. The table goes back
    ''' to the caller through objTableCodesPays, and the ByRef flag is handled as in the beneficiary
    ''' combo filler.
    ''' </summary>
    Public Sub VirementsEuropeensRemplirComboPays(ByRef objTableCodesPays As DataTable, ByRef cboCodePays1 As ComboAlphaNum, _
                                    Optional ByRef cboCodePays2 As ComboAlphaNum = Nothing, _
                                    Optional ByRef blnActiverEventCboSelectChanged As Boolean = False)
        Dim strRequete1 As String
        Dim objTableTemporaire As DataTable
        blnActiverEventCboSelectChanged = False

        'requete  
        strRequete1 = "SELECT FOR_CODE, FOR_LIBELLE, FOR_LONGUEUR FROM CODE_PAYS WHERE FOR_UE = true or FOR_EEE = true ORDER BY FOR_LIBELLE;"

        objTableCodesPays = Nothing
        objTableCodesPays = BaseDeDonnees.RecupererDonneesBase(strRequete1, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
        'remplir combos
        If Not cboCodePays1 Is Nothing Then
            With cboCodePays1
                .DataSource = Nothing
                .DisplayMember = "FOR_LIBELLE".ToUpper
                .ValueMember = "FOR_CODE".ToUpper
                .DataSource = objTableCodesPays
            End With
        End If

        ' The second combo gets its own Copy of the table. Two controls bound to the same
        ' DataTable share one currency position in the form's BindingContext, so picking a country
        ' in one would otherwise move the other.
        objTableTemporaire = New DataTable
        If Not cboCodePays2 Is Nothing Then
            objTableTemporaire = Nothing
            objTableTemporaire = objTableCodesPays.Copy
            If Not objTableTemporaire Is Nothing Then
                With cboCodePays2
                    .DataSource = Nothing
                    .DisplayMember = "FOR_LIBELLE".ToUpper
                    .ValueMember = "FOR_CODE".ToUpper
                    .DataSource = objTableTemporaire
                End With
            End If
        End If

        blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Loads the PAYS table of the PAYSDEVISE database, without the row whose DEV_ISO_PAYS is '**',
    ''' sorted by DEV_INTITULE_PAYS. It binds the result to whichever of the four optional controls
    ''' are supplied; the list box and combo show DEV_INTITULE_PAYS and return DEV_ISO_PAYS.
    ''' </summary>
    Public Sub VirementsEuropeensRemplirListePaysBDF(Optional ByVal lstPays As ListBoxControl = Nothing, _
                                    Optional ByRef cboCodePays As ComboAlphaNum = Nothing, _
                                    Optional ByRef RepositoryItemLookUpEditCodePaysBDF As RepositoryItemLookUpEdit = Nothing, _
                                    Optional ByRef LookUpEditCodePaysBDF As LookUpEdit = Nothing)
        Dim strRequete As String
        Dim objTableCodesPaysBDF As DataTable
        Dim objTableTemporaire As DataTable

        strRequete = "SELECT PAYS.DEV_ISO_PAYS AS DEV_ISO_PAYS, " _
            & " PAYS.DEV_INTITULE_PAYS AS DEV_INTITULE_PAYS " _
            & " FROM PAYS " _
            & " WHERE DEV_ISO_PAYS <> '**' " _
            & " ORDER BY DEV_INTITULE_PAYS;"

        objTableCodesPaysBDF = RecupererDonneesBase(strRequete, BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)

        'remplir listebox
        If Not lstPays Is Nothing AndAlso Not objTableCodesPaysBDF Is Nothing Then
            lstPays.DisplayMember = "DEV_INTITULE_PAYS".ToUpper
            lstPays.ValueMember = "DEV_ISO_PAYS".ToUpper
            lstPays.DataSource = objTableCodesPaysBDF
            lstPays.Height = 75
        End If

        'remplir combos
        objTableTemporaire = New DataTable
        ' The combo receives a Copy of the table, so its selection moves independently of the list
        ' box and lookup editors, which share the original.
        If Not cboCodePays Is Nothing Then
            objTableTemporaire = Nothing
            objTableTemporaire = objTableCodesPaysBDF.Copy
            If Not objTableTemporaire Is Nothing Then
                With cboCodePays
                    .DataSource = Nothing
                    .DisplayMember = "DEV_INTITULE_PAYS".ToUpper
                    .ValueMember = "DEV_ISO_PAYS".ToUpper
                    .DataSource = objTableTemporaire
                End With
            End If
        End If

        ' The DevExpress repository item serves grid cells. BeginUpdate and EndUpdate group the
        ' reset and the new source into one refresh, and an empty table leaves the editor with no
        ' source rather than an empty one.
        If Not RepositoryItemLookUpEditCodePaysBDF Is Nothing Then
            With RepositoryItemLookUpEditCodePaysBDF
                .BeginUpdate()
                .DataSource = Nothing
                If (objTableCodesPaysBDF.Rows.Count > 0) Then
                    .DataSource = objTableCodesPaysBDF
                End If
                .EndUpdate()
            End With
        End If
        ' The stand-alone LookUpEdit is filled the same way through its Properties; when it is not
        ' supplied, the routine ends here.
        If LookUpEditCodePaysBDF Is Nothing Then Exit Sub
        With LookUpEditCodePaysBDF.Properties
            .BeginUpdate()
            .DataSource = Nothing
            If (objTableCodesPaysBDF.Rows.Count > 0) Then
                .DataSource = objTableCodesPaysBDF
            End If
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' Decides whether a bank record may be saved. A bank whose country code is found in
    ''' gstrListePaysEuropeens and that has a BIC passes at once without a query. Any other bank
    ''' passes only when no module-1 transfer that is not yet in a remittance (REV_NUM null) points
    ''' at it, and a failed count query also blocks the save.
    ''' </summary>
    Public Function VirementsEuropeensTestEnregistrementBanqueInt(ByVal strCodePays As String, _
                                                                  ByVal strBic As String, _
                                                                  ByVal IdBanque As Integer) As Boolean
        Dim strRequete As String
        Dim objTable1 As DataTable
        Dim blnResultat As Boolean

        blnResultat = True
        ' The country test is a substring search with InStr over the same text that the queries
        ' place inside IN (...), not a comparison against separate items.
        If InStr(gstrListePaysEuropeens, strCodePays) <> 0 AndAlso strBic <> "" Then
            blnResultat = False
        End If
        If blnResultat Then
            strRequete = "SELECT COUNT(VIREMENT.VIR_NUM) FROM VIREMENT " _
                & " WHERE ID_BANQUE = " & IdBanque _
                & " AND REV_NUM IS NULL " _
                & " AND VIR_MODULE = 1;"
            objTable1 = RecupererDonneesBase(strRequete, ListeModule.ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)
            If objTable1 Is Nothing Then
                Return False
            Else
                ' The count comes back as the only cell of the only row; any positive value, such
                ' as one pending transfer, returns False.
                If CInt(objTable1.Rows(0).Item(0)) > 0 Then
                    Return False
                End If
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Same rule for a beneficiary, without the BIC condition. A beneficiary whose country is found
    ''' in the list always passes; otherwise it passes only with no pending module-1 transfer. For
    ''' example, a beneficiary outside the list with two pending transfers returns False.
    ''' </summary>
    Public Function VirementsEuropeensTestEnregistrementBenefInt(ByVal strCodePays As String, _
                                                                 ByVal IdBenef As Integer) As Boolean
        Dim strRequete As String
        Dim objTable1 As DataTable
        Dim blnResultat As Boolean

        blnResultat = True
        If InStr(gstrListePaysEuropeens, strCodePays) <> 0 Then
            blnResultat = False
        End If
        If blnResultat Then
            strRequete = "SELECT COUNT(VIREMENT.VIR_NUM) FROM VIREMENT " _
                & " WHERE ID_BENEF = " & IdBenef _
                & " AND REV_NUM IS NULL " _
                & " AND VIR_MODULE = 1;"
            objTable1 = RecupererDonneesBase(strRequete, ListeModule.ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)
            If objTable1 Is Nothing Then
                Return False
            Else
                If CInt(objTable1.Rows(0).Item(0)) > 0 Then
                    Return False
                End If
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Same rule for a bank account, keyed on DOB_CODE. The quick pass without a query applies only
    ''' when the account is not flagged BBAN, has an IBAN that is not just the country code, has a
    ''' country found in the list, and has a BIC. Every other combination falls through to the
    ''' pending-transfer count.
    ''' </summary>
    Public Function VirementsEuropeensTestEnregistrementCompteInt(ByVal blnBban As Boolean, _
                                                                  ByVal strCodePays As String, _
                                                                  ByVal strBic As String, _
                                                                  ByVal strIban As String, _
                                                                  ByVal IdCompte As Integer) As Boolean
        Dim strRequete As String
        Dim objTable As DataTable
        Dim blnResultat As Boolean

        blnResultat = True
        ' The first three branches only keep blnResultat True. Their effect is to skip the
        ' European test, so a BBAN account, an account with no IBAN, or one whose IBAN equals the
        ' country code is always checked against pending transfers.
        If blnBban = True Then
            blnResultat = True
        ElseIf strIban = "" Then
            blnResultat = True
        ElseIf strIban = strCodePays Then
            blnResultat = True
        ElseIf InStr(gstrListePaysEuropeens, strCodePays) <> 0 AndAlso strBic <> "" Then
            blnResultat = False
        End If

        If blnResultat Then
            strRequete = "SELECT COUNT(VIREMENT.VIR_NUM) FROM VIREMENT " _
                & " WHERE DOB_CODE = " & IdCompte _
                & " AND REV_NUM IS NULL " _
                & " AND VIR_MODULE = 1;"
            objTable = RecupererDonneesBase(strRequete, ListeModule.ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)
            If objTable Is Nothing Then
                Return False
            Else
                If CInt(objTable.Rows(0).Item(0)) > 0 Then
                    Return False
                End If
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Deletes module-1 remittances together with their transfers. With a positive intIdCompte it
    ''' targets every remittance whose DOS_CODE matches; otherwise it targets those whose REV_DATE
    ''' is more than gintDureeHistorique days before today. Nothing happens when the selection fails
    ''' or finds nothing.
    ''' </summary>
    Public Sub VirementsEuropeensPurgerHistorique(Optional ByVal intIdCompte As Integer = 0)
        Dim strRequete As String
        Dim objTable As DataTable

        If intIdCompte > 0 Then
            strRequete = "SELECT REV_NUM FROM REMISE_VIREMENT WHERE DOS_CODE = " & intIdCompte & " AND REV_MODULE = 1 ;"
        Else
            ' DateDiff('d', REV_DATE, Date()) is evaluated by the database engine in whole days.
            ' With a duration of 30, a remittance dated 31 days ago is purged and one dated 30
            ' days ago is kept.
            strRequete = "SELECT REV_NUM FROM REMISE_VIREMENT WHERE DateDiff('d', REV_DATE, Date()) > " & gintDureeHistorique & " AND REV_MODULE = 1 ;"
        End If

        objTable = New DataTable
        objTable = RecupererDonneesBase(strRequete, ListeModule.ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)
        If objTable Is Nothing Then Exit Sub

        If objTable.Rows.Count = 0 Then Exit Sub
        ' Each array holds one statement per selected REV_NUM, with index i matching row i of the
        ' selection.
        Dim strTableauSQLVirement(objTable.Rows.Count - 1) As String
        Dim strTableauSQLRemise(objTable.Rows.Count - 1) As String
        Dim i As Integer = 0

        For i = 0 To objTable.Rows.Count - 1
            strTableauSQLVirement(i) = "DELETE * FROM VIREMENT WHERE REV_NUM = " & objTable.Rows(i).Item("REV_NUM").ToString & ";"
            strTableauSQLRemise(i) = "DELETE * FROM REMISE_VIREMENT WHERE REV_NUM = " & objTable.Rows(i).Item("REV_NUM").ToString & ";"
        Next
        ' Transfers are deleted in their own transaction before the remittances, so the remittance
        ' rows go only after the transfers that refer to them. The two batches are separate
        ' transactions, not one.
        ExecuterTransaction(strTableauSQLVirement, ListeModule.ModuleVIREUR.BDD)
        ExecuterTransaction(strTableauSQLRemise, ListeModule.ModuleVIREUR.BDD)

    End Sub

    ''' <summary>
    ''' Undoes the remittance selected in the search panel (gintIdElementSelectionne) after the user
    ''' answers Yes to message 6702. It refuses with message 8824 when any of its transfers points
    ''' at an account that is not type '1' or at a beneficiary outside the list. It refuses with
    ''' 8825 when any transfer's bank lacks a BIC or lies outside the list. Otherwise it frees the
    ''' transfers, deletes the remittance row and refreshes the search panel.
    ''' </summary>
    Public Sub VirementsEuropeensCorrigerRemise()
        Dim int1 As MsgBoxResult
        Dim strRequete As String, strRequete2 As String
        Dim strRequete3 As String
        Dim objTableTemporaire As DataTable

        int1 = AlerteAfficherMessage(6702, "", "", "")
        If int1 <> MsgBoxResult.Yes Then Exit Sub

        strRequete = "Select count(VIREMENT.VIR_NUM) AS NOMBRE FROM VIREMENT, BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE " _
            & " WHERE VIREMENT.DOB_CODE = DOMICILIATION_BENEFICIAIRE.DOB_CODE " _
            & " AND VIREMENT.ID_BENEF = BENEFICIAIRE.ID_BENEF  " _
            & " AND VIREMENT.REV_NUM = " & gintIdElementSelectionne _
            & " AND (DOMICILIATION_BENEFICIAIRE.DOB_CODE Is Null OR " _
            & " DOMICILIATION_BENEFICIAIRE.DOB_TYPE <> '1' OR " _
            & " BENEFICIAIRE.BENEF_CODEPAYS NOT IN " _
            & " (" & gstrListePaysEuropeens & "));"

        objTableTemporaire = New DataTable
        objTableTemporaire = RecupererDonneesBase(strRequete, ListeModule.ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)
        If objTableTemporaire Is Nothing Then Exit Sub
        ' An aggregate query without GROUP BY returns one row, so this only guards against an
        ' unexpected empty table; the real test is NOMBRE above zero.
        If objTableTemporaire.Rows.Count = 0 Then Exit Sub
        If CInt(objTableTemporaire.Rows(0).Item("NOMBRE")) > 0 Then
            AlerteAfficherMessage(8824, "", "", "")
            Exit Sub
        End If

        ' The second check joins through the account to its bank, so a transfer fails it when that
        ' bank has a null or empty BIC or a country code outside the list.
        strRequete = "Select count(VIREMENT.VIR_NUM) AS NOMBRE FROM VIREMENT, DOMICILIATION_BENEFICIAIRE, BANQUE " _
            & " WHERE VIREMENT.DOB_CODE = DOMICILIATION_BENEFICIAIRE.DOB_CODE " _
            & " AND BANQUE.ID_BANQUE = DOMICILIATION_BENEFICIAIRE.ID_BANQUE " _
            & " AND VIREMENT.REV_NUM = " & gintIdElementSelectionne _
            & " AND (BANQUE.BQE_BIC IS NULL OR BANQUE.BQE_BIC = '' OR " _
            & " BANQUE.BQE_CODEPAYS NOT IN " _
            & " (" & gstrListePaysEuropeens & ")); "

        objTableTemporaire = Nothing
        objTableTemporaire = RecupererDonneesBase(strRequete, ListeModule.ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)
        If CInt(objTableTemporaire.Rows(0).Item("NOMBRE")) > 0 Then
            AlerteAfficherMessage(8825, "", "", "")
            Exit Sub
        End If

        ' The transfers are detached before the remittance row is deleted. Setting REV_NUM to NULL
        ' returns them to the pending state that the Test functions count, and VIR_SEL is reset to
        ' False.
        strRequete2 = "UPDATE virement SET REV_NUM = NULL, " _
            & " VIR_SEL = False " _
            & " WHERE REV_NUM = " & gintIdElementSelectionne & ";"
        ExecuterRequete(strRequete2, ListeModule.ModuleVIREUR.BDD, True, Nothing, True, -1, Nothing)

        ' Only the remittance row goes here; its transfers survive, detached by the update above.
        strRequete3 = "DELETE * FROM REMISE_VIREMENT WHERE REV_NUM = " & gintIdElementSelectionne & ";"
        ExecuterRequete(strRequete3, ListeModule.ModuleVIREUR.BDD, True, Nothing, True, -1, Nothing)

        'mise a jour du panneau de recherche
        RechercheMAJPanelRecherche(False, Nothing, False, True)
    End Sub

    ''' <summary>
    ''' Entry point for writing the remittance file. strDonneesSociete must hold exactly nine
    ''' entries, or nothing is done and False is returned. Entry 0 gives the file name, 1 to 4 the
    ''' company name and three address lines, 5 a field written into both header and total, 6 the
    ''' issuer code, 7 the SIRET, and 8 the flag that turns on country-based settlement codes.
    ''' </summary>
    Public Function VirementsEuropeensGestionRemise(ByVal intIdCompte As Integer, _
                                                    ByVal TableATraiter As DataTable, _
                                                    ByVal strDonneesSociete() As String, _
                                                    ByVal strCodeOperation As String, ByVal strNumEmeteur As String, _
                                                    ByVal DateDeRemise As Date, _
                                                    Optional ByVal strReferenceRemise As String = Nothing, _
                                                    Optional ByVal blnPoserQuestion As Boolean = True, _
                                                    Optional ByVal blnMultiDate As Boolean = False) As Boolean
        Dim CreationFichier As GestionFichier, TypeMessage As MsgBoxResult
        If strDonneesSociete.Length <> 9 Then Return False

        ' The file name is kept in the global gstrNomFichierRemise because the header, detail and
        ' total writers each open their own GestionFichier on it, so it must be set before
        ' CreerRemise runs. A base name of "ABC" gives "ABC.ETR".
        gstrNomFichierRemise = strDonneesSociete(0) & ".ETR"
        CreationFichier = New GestionFichier(TurboDLL.General.gstrCheminRemises, gstrNomFichierRemise)
        Dim blnRemiseExistante As Boolean = True

        ' store the path of the remise file
        Toolbar1.gstrCheminFichierRemiseCreee = CreationFichier.RecupererCheminFichierRemise()

        ' When the signing workflow is active and the target file already has a signature file,
        ' the user must confirm with message 6940. No cancels the whole remittance; Yes deletes
        ' the signature before the file is rewritten.
        If ParapheurValideur.Parapheur_fct_Parapheur_Active() = True Then
            ' checks if there is a signature
            If ParapheurValideur.Parapheur_fct_Presence_Fichier_Signature(CreationFichier.RecupererCheminFichierRemise()) = True Then
                TypeMessage = AlerteAfficherMessage(6940, "", "", "")
                If TypeMessage = MsgBoxResult.No Then
                    Return False
                Else
                    ' delete the signature file
                    ParapheurValideur.Parapheur_fct_Suppression_Fichier_Signature(CreationFichier.RecupererCheminFichierRemise())
                End If
            End If
        End If

        ' With an existing file, the user is asked with message 6905 unless blnPoserQuestion is
        ' False, which counts as Yes. Yes marks the file as existing, so CreerRemise does not
        ' recreate it and, on failure, restores its backup instead of deleting it; No treats it as
        ' new.
        If CreationFichier.TestFichierExist() Then
            If blnPoserQuestion Then
                TypeMessage = AlerteAfficherMessage(6905, "", "", "")
                If TypeMessage = MsgBoxResult.Yes Then
                    blnRemiseExistante = True
                Else
                    blnRemiseExistante = False
                End If
            Else
                blnRemiseExistante = True
            End If
            If blnRemiseExistante = True Then
                Return VirementsEuropeensCreerRemise(CreationFichier, TableATraiter, strDonneesSociete, strCodeOperation, strNumEmeteur, DateDeRemise, strReferenceRemise, True, blnMultiDate)
            Else
                Return VirementsEuropeensCreerRemise(CreationFichier, TableATraiter, strDonneesSociete, strCodeOperation, strNumEmeteur, DateDeRemise, strReferenceRemise, False, blnMultiDate)
            End If
        Else
            ' A missing file is created here and then passed on as new, so a later failure deletes
            ' it again.
            CreationFichier.CreerFichier()
            Return VirementsEuropeensCreerRemise(CreationFichier, TableATraiter, strDonneesSociete, strCodeOperation, strNumEmeteur, DateDeRemise, strReferenceRemise, False, blnMultiDate)
        End If
    End Function

    ''' <summary>
    ''' Writes one complete remittance into FichierRemise: header, details, then total, each step
    ''' running only while the previous one returned True. blnErreur holds True while every step
    ''' succeeds and is also the return value. On any failure or exception, the file is deleted if
    ''' it was new or restored from its backup if it existed, and one of messages 8407 to 8410
    ''' reports the outcome with any exception text.
    ''' </summary>
    Private Function VirementsEuropeensCreerRemise(ByRef FichierRemise As GestionFichier, _
                                                   ByVal TableATraiter As DataTable, _
                                                   ByVal strDonneesSociete() As String, _
                                                   ByVal strCodeOperation As String, ByVal strNumEmeteur As String, _
                                                   ByVal DateDeRemise As Date, _
                                                   Optional ByVal strReferenceRemise As String = Nothing, _
                                                   Optional ByVal blnRemiseExistante As Boolean = False, _
                                                   Optional ByVal blnMultiDate As Boolean = False) As Boolean
        Dim blnErreur As Boolean = True
        Dim strMessageErreurCreation As String = Nothing
        ' resets the record number to 1 (first counter value)
        intNumEnregistrement = 1
        ' Both shared counters restart here, so a second remittance in the same session begins at
        ' record 1 with a zero total.
        dblTotalRemise = 0

        Try
            If Not blnRemiseExistante Then
                ' A failed creation is only reported with message 8400; writing still goes on, and
                ' the later EcrireFichier calls decide success.
                If FichierRemise.CreerFichier() = False Then
                    AlerteAfficherMessage(8400, FichierRemise.RecupererCheminFichierRemise(), "", "")
                End If
            End If

            'creation de l'entete
            If blnErreur Then blnErreur = VirementsEuropeensCreerEnteteRemise(strDonneesSociete, strCodeOperation, strNumEmeteur, DateDeRemise, strReferenceRemise, blnMultiDate)

            'creation du detail
            If blnErreur Then blnErreur = VirementsEuropeensCreerDetailRemise(TableATraiter, strCodeOperation, strNumEmeteur, strDonneesSociete, blnMultiDate)

            'creation du total 
            If blnErreur Then blnErreur = VirementsEuropeensCreerTotalRemise(strCodeOperation, strNumEmeteur, strDonneesSociete, strReferenceRemise)

        Catch ex As Exception
            ' An exception from any writer lands here, so the cleanup in Finally runs for thrown
            ' errors as well as for writers that return False.
            blnErreur = False
            strMessageErreurCreation = ex.Message
        Finally
            If Not blnErreur Then
                If Not blnRemiseExistante Then
                    If FichierRemise.SupprimeFichier() = False Then
                        AlerteAfficherMessage(8408, FichierRemise.RecupererCheminFichierRemise(), strMessageErreurCreation, "")
                    Else
                        AlerteAfficherMessage(8407, FichierRemise.RecupererCheminFichierRemise(), strMessageErreurCreation, "")
                    End If
                Else
                    If FichierRemise.RestaurerSauvegardeFichier() = False Then
                        AlerteAfficherMessage(8410, FichierRemise.RecupererCheminFichierRemise(), strMessageErreurCreation, "")
                    Else
                        AlerteAfficherMessage(8409, FichierRemise.RecupererCheminFichierRemise(), strMessageErreurCreation, "")
                    End If
                End If
            End If
        End Try

        Return blnErreur
    End Function

    ''' <summary>
    ''' Writes the single 03 header record. Fields follow the layout above in order, each passed
    ''' through ComblerString with the width of its field. The creation date and, in single-date
    ''' mode, the due date are written as yyyyMMdd, eight digits with the year first. If
    ''' strDonneesSociete does not have nine entries, nothing is written and the function returns
    ''' False, its default value.
    ''' </summary>
    Private Function VirementsEuropeensCreerEnteteRemise(ByVal strDonneesSociete() As String, _
                                                         ByVal strCodeOperation As String, ByVal strNumEmeteur As String, _
                                                         ByVal DateDeRemise As Date, _
                                                         Optional ByVal strReferenceRemise As String = Nothing, _
                                                         Optional ByVal blnMultiDate As Boolean = False) As Boolean
        'ENTETE REMISE DE VIREMENTS
        '---------------------------
        'C1-Code Enregistrement               = "03"                      M         A2   Cadré à gauche
        'C2-Code opération                    = "03"                      M         A2   Cadré à gauche
        'C3-Numéro d'enreg dans la remise     = "00001"                   M N       N5   Zéro(s) à gauche
        'C4-Date de création du fichier       = "ddmmyy"                  M N       N8   Cadré à gauche
        'C5-Raison sociale donneur d’ordre    = "Nom Societe"             M         A35  Cadré à gauche
        'C6-Adresse donneur d'ordre           = "Ad 1 Ad 2 Ad 3"          M         A35  Cadré à gauche
        'C7-SIRET donneur d'ordre             = "Siret"                   M         A14  Cadré à gauche
        'C8-Référence remise                  = "RefRemise"               O         A16  Blanc
        'C9-Code EMETTEUR                     = "123456"                  M         A11  Blanc
        'C10-Type de fichier                  = "1"                       M         N1   Blanc
        'C11-LIBRE                            = "zzzz"                    M         A34  Blanc
        'C12-Monnaie du bloc                  = "EUR"                     M         A3   Cadré à gauche
        'C13-Identifiant technique donneur    = "NumEmeteur"              O         A16  Cadré à gauche
        'C14-Libre                                                        O         A34  Blanc
        'C15-Libre                                                        O         A3   Blanc
        'C16-Libre                                                        O         A16  Blanc
        'C17-Libre                                                        O         N1   Blanc
        'C18-Libre                            = "1"                       M         N1   1 Virements ordinaires   3 Virements paie salaires
        'C19-Date d'échéance des virements   = "ddmmyy"                  M         N8   Blanc
        'C20-Devise du donneur d'ordre       = "EUR"                     M         A3   Blanc
        '-------------------------------------------------------------------------------------------------------------------------------

        Dim CreationFichier As GestionFichier
        ' Each writer opens its own GestionFichier on the global path and name, so all three reach
        ' the same file only while gstrNomFichierRemise is unchanged between them.
        CreationFichier = New GestionFichier(TurboDLL.General.gstrCheminRemises, gstrNomFichierRemise)
        Dim strStringEnregistrement As String = ""
        Dim strStringEnregistrementTemp As String
        Dim strRequeteBanque As String

        strRequeteBanque = "SELECT * FROM CODE_PAYS WHERE FOR_UE = true or FOR_EEE = true;"

        ' The country table is reloaded for each remittance that has the flag set.
        ' DataViewCodePays is sorted on FOR_CODE because DataView.Find searches the sort key.
        If strDonneesSociete.Length = 9 AndAlso strDonneesSociete(8) = "1" Then
            DataTableCodePays = BaseDeDonnees.RecupererDonneesBase(strRequeteBanque, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
            DataViewCodePays = New DataView(DataTableCodePays)
            DataViewCodePays.Sort = "FOR_CODE"
        End If

        If strDonneesSociete.Length = 9 Then
            strStringEnregistrement = strStringEnregistrement & "03" ' code type enregistrement
            strStringEnregistrement = strStringEnregistrement & strCodeOperation 'code operation 
            ' Takes record number 1, since CreerRemise has just reset the counter.
            strStringEnregistrement = strStringEnregistrement & CreerNumeroEnregistrementRemise(intNumEnregistrement) ' numero de l'enregistrement dans la remise
            strStringEnregistrementTemp = Format(Today, "yyyyMMdd")
            strStringEnregistrement = strStringEnregistrement & ComblerString(strStringEnregistrementTemp, False, " ", 8) ' date creation fichier
            strStringEnregistrement = strStringEnregistrement & ComblerString(strDonneesSociete(1), False, " ", 35) 'raison sociale
            ' The three address lines become three consecutive 35-character fields.
            strStringEnregistrement = strStringEnregistrement & ComblerString(strDonneesSociete(2), False, " ", 35) & ComblerString(strDonneesSociete(3), False, " ", 35) & ComblerString(strDonneesSociete(4), False, " ", 35) 'adresse 
            strStringEnregistrement = strStringEnregistrement & ComblerString(strDonneesSociete(7), False, " ", 14) ' siret
            strStringEnregistrement = strStringEnregistrement & ComblerString(strReferenceRemise, False, " ", 16) ' reference remise
            strStringEnregistrement = strStringEnregistrement & ComblerString(strDonneesSociete(6), False, " ", 11) ' code EMETTEUR
            strStringEnregistrement = strStringEnregistrement & "1" ' type fichier
            strStringEnregistrement = strStringEnregistrement & ComblerString(strDonneesSociete(5), False, " ", 34) ' libre
            strStringEnregistrement = strStringEnregistrement & "EUR" ' monaie
            strStringEnregistrement = strStringEnregistrement & ComblerString(strNumEmeteur, False, " ", 16) ' identifiant technique
            strStringEnregistrement = strStringEnregistrement & " " ' libre
            strStringEnregistrementTemp = ""
            strStringEnregistrement = strStringEnregistrement & ComblerString(strStringEnregistrementTemp, False, " ", 34) ' libre
            strStringEnregistrementTemp = ""
            strStringEnregistrement = strStringEnregistrement & ComblerString(strStringEnregistrementTemp, False, " ", 3) ' libre
            strStringEnregistrementTemp = ""
            strStringEnregistrement = strStringEnregistrement & ComblerString(strStringEnregistrementTemp, False, " ", 16) ' libre
            ' The fixed "2" is followed by the date mode: "1" when one due date in this header
            ' covers the remittance, or "3" when each detail record carries its own execution
            ' date.
            strStringEnregistrement = strStringEnregistrement & "2" ' type vrts ou vrt paÿe
            If blnMultiDate = False Then
                strStringEnregistrement = strStringEnregistrement & "1" ' code multidate
            Else
                strStringEnregistrement = strStringEnregistrement & "3" ' code multidate
            End If
            ' In single-date mode, DateDeRemise fills the due date. In multi-date mode the field
            ' stays blank because each detail record carries VIR_EXECUTION instead.
            If blnMultiDate = False Then
                strStringEnregistrementTemp = Format(DateDeRemise, "yyyyMMdd")
                strStringEnregistrement = strStringEnregistrement & ComblerString(strStringEnregistrementTemp, False, " ", 8) ' date echeance
            Else
                strStringEnregistrementTemp = ""
                strStringEnregistrement = strStringEnregistrement & ComblerString(strStringEnregistrementTemp, False, " ", 8) ' date echeance
            End If
            strStringEnregistrement = strStringEnregistrement & "EUR" ' devise

            ' The counter is advanced after the record is composed, so the first detail record
            ' takes number 2.
            intNumEnregistrement = intNumEnregistrement + 1

            If CreationFichier.EcrireFichier(strStringEnregistrement) = False Then
                Return False
            Else
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Writes three records for every row of TableATraiter: a 04 transfer record, a 05 bank record
    ''' and a 07 reasons record, each taking the next record number. Null address, identifier, bank
    ''' and motif columns are replaced by "" in the row itself, so the caller's table is changed,
    ''' and VIR_MODE_REG may be overwritten from the country table. Returns False when any write
    ''' failed.
    ''' </summary>
    Private Function VirementsEuropeensCreerDetailRemise(ByVal TableATraiter As DataTable, _
                                                         ByVal strCodeOperation As String, ByVal strNumEmeteur As String, _
                                                         ByVal strDonneesSociete() As String, _
                                                         Optional ByVal blnMultiDate As Boolean = False) As Boolean
        'DETAIL REMISE DE VIREMENTS
        '-------------------------------------------
        'C1-Code Enregistrement             = "04"                      M         A2   Cadré à gauche
        'C2-Code opération                  = "03"                      M         A2   Cadré à gauche
        'C3-Numéro d'enreg dans la remise   = "00002"                   M N       N5   Zéro(s) à gauche
        'C4-Numéro d'article de l'entreprise = "1"                      M N       N1   Cadré à droite
        '----------------------------------------------------------------------------------
        'C5-IBAN BENEF (RIB du benef)       = "IBAN"                           M         A34  Cadré à gauche
        'C6-SWIFT + IBAN                                                       M         A34  Blanc
        'C6-SWIFT  C29 BANQUE DU BENEF      = "BQE"                            M         A34  Blanc
        'C7-Raison sociale du bénéficiaire =                           M         A35  Cadré à gauche
        'C8-Adresse du bénéficiaire        = "P.OFFICE 34"             M         A35  Cadré à gauche
        'C9-Adresse du bénéficiaire        = "75000 Paris "            M         A35  Cadré à gauche
        'C10-Adresse du bénéficiaire       = "FRANCE"                  M         A35  Cadré à gauche
        'C11-Identification du bénéficiaire= "IDBENEF"                 O         A17  Cadré à gauche
        'C12-Code pays du bénéficiaire     = "678"                     M N       A3   Cadré à gauche
        'C13-Référence du bénéficiaire     = "RefBenef"                O         A16  Cadré à gauche
        'C14-Type de virement              = "1"                       M         N2   Blanc
        'C15-DEVISE                        = ""                        M         A3   Blanc
        'C16-zéro                          = "000000000000000 "        M N       12   Zéro(s) à gauche
        'C17-Montant du virement           = "12340"                   M N       14   Zéro(s) à gauche
        'C18-Type de banque                = "2"                       M         N1   "2" Banque Européenne
        'C19-Code option  banque émettrice = "option"                 O         A3   Blanc
        'C20-Libre                         = ""                        O         A34  Blanc
        'C21-Code pays Banque émettrice    = "123"                     O         N3   Blanc
        'C22-Mode reglement                = "0"                   O         A1   0 par défaut (autocodage code pays européen)
        'C23-Frais                         = "00"                      M         A2   Cadré à gauche
        'C23-Libre                         = ""                        O         A2   Blanc
        'C24-Libre                                                    O         A3   Blanc
        'C25-Libre                         = ""                        O         A22  Blanc (enr paie salaires: rubriques codifiées)
        'C26-Date Execution               = "012005"                   M N       N8   Blanc
        'C27-Libre                         = ""                        O         A3   Blanc
        '--------------------------------------------------------------------------------------------------162
        'Enregistrement OPTIONNEL: auto-codage strMode_Reg 
        'C1-Code Enregistrement             = "05"                      M         A2   Cadré à gauche
        'C2-Code opération                  = "03"                      M         A2   Cadré à gauche
        'C3-Numéro d'enreg dans la remise   = "00002"                   M N       N5   Zéro(s) à gauche
        'C4-Raison sociale banque bénéficicaire = "BANQ DE PARIS"      M         A35  Cadré à gauche
        'C5-Adresse banque bénéficicaire   = "bld sébastopol 675"      M         A35  Cadré à gauche
        'C6-Adresse banque bénéficicaire   = "75000 Paris "            M         A35  Cadré à gauche
        'C7-Adresse banque bénéficicaire   = "FRANCE"                  M         A35  Cadré à gauche
        'C8-Code BIC banque bénéficicaire  = "BICBE"                   O         A11  spaces
        'C9-Code Pays banque bénéficicaire = "FR"                      M         A2   Cadré à gauche
        'C10-Libre                         = ""                        M         A157 Blanc
        '-------------------------------------------------------------------------------------------------213
        '
        '
        'COMPLEMENT A (bénéfice: report du format 24-01-2003)
        'C1-Code Enregistrement             = "07"                      M         A2   Cadré à gauche
        'C2-Code opération                  = "03"                      M         A2   Cadré à gauche
        'C3-Numéro d'enreg dans la remise   = "00002"                   M N       N5   Zéro(s) à gauche
        'C4-Libre                          = "motif 1"                 M         A35  Cadré à gauche
        'C5-Libre                          = "motif 35"                O         A35  Cadré à gauche
        'C6-Libre                          = "motif 35"                O         A35  Cadré à gauche
        'C7-Libre                          = "motif 35"                O         A35  Cadré à gauche
        'C8-Libre                          = "N"                       M         A1   Blanc
        'C9-Libre                          = ""                        M         A16  Blanc
        'C10-Libre                         = ""                        M         A8   Blanc
        'C11-Libre                         = "000000000000"            M N       12   Zéro(s) à gauche
        'C12-Libre                         = ""                        M         A105 Blanc
        'C13-Libre                         = ""                        M         A28  Blanc
        '-------------------------------------------------------------------------------------------------360

        Dim CreationFichier As GestionFichier
        CreationFichier = New GestionFichier(TurboDLL.General.gstrCheminRemises, gstrNomFichierRemise)
        Dim strStringEnregistrement As String = ""
        Dim strStringEnregistrementTemp As String

        Dim intBoucle As Integer = 0
        ' Once a write fails, this flag stays set for the rest of the loop. Later rows still get
        ' their 04 record, but their 05 and 07 records are skipped, and the function returns
        ' False.
        Dim Erreur As Boolean = False
        Dim row As DataRow
        Dim indexPays As Integer = -1

        For Each row In TableATraiter.Rows
            ' Each row starts from Nothing; concatenating to Nothing with & yields the appended
            ' text alone.
            strStringEnregistrement = Nothing
            strStringEnregistrement = strStringEnregistrement & "04" ' code type enregistrement
            strStringEnregistrement = strStringEnregistrement & strCodeOperation 'code operation 
            strStringEnregistrement = strStringEnregistrement & CreerNumeroEnregistrementRemise(intNumEnregistrement) ' numero de l'enregistrement dans la remise 
            strStringEnregistrement = strStringEnregistrement & "1" ' numero l'article
            strStringEnregistrement = strStringEnregistrement & ComblerString(row.Item("VIR_IBAN"), False, " ", 34) 'IBAN
            strStringEnregistrement = strStringEnregistrement & ComblerString(row.Item("VIR_RS"), False, " ", 35) 'raison sociale
            ' Null columns are set to "" before ComblerString sees them. This writes back into the
            ' DataRow, so the row no longer holds DBNull afterwards.
            If row.Item("VIR_AD1") Is System.DBNull.Value Then
                row.Item("VIR_AD1") = ""
            End If
            If row.Item("VIR_AD2") Is System.DBNull.Value Then
                row.Item("VIR_AD2") = ""
            End If
            If row.Item("VIR_AD3") Is System.DBNull.Value Then
                row.Item("VIR_AD3") = ""
            End If
            strStringEnregistrement = strStringEnregistrement & ComblerString(row.Item("VIR_AD1"), False, " ", 35) & ComblerString(row.Item("VIR_AD2"), False, " ", 35) & ComblerString(row.Item("VIR_AD3"), False, " ", 35) 'adresse 
            If row.Item("VIR_IDNAT") Is System.DBNull.Value Then
                row.Item("VIR_IDNAT") = ""
            End If
            strStringEnregistrement = strStringEnregistrement & ComblerString(row.Item("VIR_IDNAT"), False, " ", 17) 'identification beneficiaire
            ' The beneficiary country takes two characters here, followed by the 16-character
            ' reference.
            strStringEnregistrement = strStringEnregistrement & ComblerString(row.Item("VIR_BENEF_CODEPAYS"), False, " ", 2) 'code pays
            strStringEnregistrement = strStringEnregistrement & ComblerString(row.Item("VIR_REF_OPE"), False, " ", 16) ' reference beneficiaire
            ' "T" is written as the transfer type, then four blanks where a beneficiary currency
            ' would go.
            strStringEnregistrement = strStringEnregistrement & "T" ' type de virement
            strStringEnregistrementTemp = "" 'devise du beneficiaire
            strStringEnregistrement = strStringEnregistrement & ComblerString(strStringEnregistrementTemp, False, " ", 4) 'reserves a une nouvelle devise

            ' The amount is turned into text by General.FormaterMontantRemise with 2 as the second
            ' argument and zero-filled on the left to 14 characters. The same formatted value is
            ' added to dblTotalRemise below, so the total record is built from the values written
            ' here.
            strStringEnregistrementTemp = General.FormaterMontantRemise(row.Item("VIR_MONTANT"), 2)
            strStringEnregistrement = strStringEnregistrement & ComblerString(strStringEnregistrementTemp, True, "0", 14)

            ' Fixed bank type "2" and one blank for the issuing-bank option are followed by
            ' VIR_ECO in three characters and VIR_CODEPAYS_BDF in two.
            strStringEnregistrement = strStringEnregistrement & "2" ' code type banque 
            strStringEnregistrement = strStringEnregistrement & " " ' code option banque emmetrice
            strStringEnregistrement = strStringEnregistrement & ComblerString(row.Item("VIR_ECO"), False, " ", 3) 'libre
            If row.Item("VIR_CODEPAYS_BDF") Is System.DBNull.Value Then
                row.Item("VIR_CODEPAYS_BDF") = ""
            End If
            strStringEnregistrement = strStringEnregistrement & ComblerString(row.Item("VIR_CODEPAYS_BDF"), False, " ", 2) 'libre

            ' When the flag in strDonneesSociete(8) is set, Find looks up VIR_BQE_CODEPAYS in the
            ' FOR_CODE-sorted view and returns -1 when there is no match. On a match,
            ' FOR_LETTRE_TIPA replaces VIR_MODE_REG in the row; without a match or without the
            ' flag, the row's own VIR_MODE_REG is written.
            If strDonneesSociete.Length = 9 AndAlso strDonneesSociete(8) = "1" Then
                indexPays = DataViewCodePays.Find(row.Item("VIR_BQE_CODEPAYS"))
                If indexPays <> -1 Then
                    row.Item("VIR_MODE_REG") = DataViewCodePays.Item(indexPays).Item("FOR_LETTRE_TIPA")
                End If
            End If

            ' The settlement code takes one character and the fee code two, followed by a blank
            ' second fee code and 59 blank characters (34, 3 and 22).
            strStringEnregistrement = strStringEnregistrement & Comblerstring(row.Item("VIR_MODE_REG"), False, " ", 1) 'mode de reglement
            strStringEnregistrement = strStringEnregistrement & Comblerstring(row.Item("VIR_FRAIS"), False, " ", 2) ' type frais 'code frais change 
            strStringEnregistrement = strStringEnregistrement & " " 'second code frais 
            strStringEnregistrementTemp = ""
            strStringEnregistrement = strStringEnregistrement & ComblerString(strStringEnregistrementTemp, False, " ", 34) 'libre
            strStringEnregistrementTemp = ""
            strStringEnregistrement = strStringEnregistrement & ComblerString(strStringEnregistrementTemp, False, " ", 3) 'libre
            strStringEnregistrementTemp = ""
            strStringEnregistrement = strStringEnregistrement & ComblerString(strStringEnregistrementTemp, False, " ", 22) 'libre
            ' The execution date is blank in single-date mode, where the header holds the due
            ' date; in multi-date mode it is VIR_EXECUTION formatted as yyyyMMdd.
            If blnMultiDate = False Then
                strStringEnregistrementTemp = ""
                strStringEnregistrement = strStringEnregistrement & ComblerString(strStringEnregistrementTemp, False, " ", 8) ' date execution
            Else
                strStringEnregistrementTemp = Format(row.Item("VIR_EXECUTION"), "yyyyMMdd")
                strStringEnregistrement = strStringEnregistrement & ComblerString(strStringEnregistrementTemp, False, " ", 8) ' date execution
            End If
            strStringEnregistrementTemp = ""
            strStringEnregistrement = strStringEnregistrement & ComblerString(strStringEnregistrementTemp, False, " ", 3)

            ' The 04 record used one number, and the 05 and 07 records each take the next. Row k
            ' of the table, counting from 0, therefore uses numbers 2+3k, 3+3k and 4+3k.
            intNumEnregistrement = intNumEnregistrement + 1
            dblTotalRemise = dblTotalRemise + General.FormaterMontantRemise(row.Item("VIR_MONTANT"), 2)

            If CreationFichier.EcrireFichier(strStringEnregistrement) = False Then
                Erreur = True
            End If

            ' The 05 record describes the beneficiary's bank: its name and three address lines of
            ' 35 characters each, the BIC in 11, the bank country in 2, then 157 blanks.
            If Erreur = False Then
                strStringEnregistrement = ""
                strStringEnregistrement = strStringEnregistrement & "05" ' code type enregistrement
                strStringEnregistrement = strStringEnregistrement & strCodeOperation 'code operation 
                strStringEnregistrement = strStringEnregistrement & CreerNumeroEnregistrementRemise(intNumEnregistrement) ' numero de l'enregistrement dans la remise 

                If row.Item("VIR_BQE_NOM") Is System.DBNull.Value Then
                    row.Item("VIR_BQE_NOM") = ""
                End If
                strStringEnregistrement = strStringEnregistrement & ComblerString(row.Item("VIR_BQE_NOM"), False, " ", 35) 'nom banque 
                If row.Item("VIR_BQE_AD1") Is System.DBNull.Value Then
                    row.Item("VIR_BQE_AD1") = ""
                End If
                If row.Item("VIR_BQE_AD2") Is System.DBNull.Value Then
                    row.Item("VIR_BQE_AD2") = ""
                End If
                If row.Item("VIR_BQE_AD3") Is System.DBNull.Value Then
                    row.Item("VIR_BQE_AD3") = ""
                End If
                strStringEnregistrement = strStringEnregistrement & ComblerString(row.Item("VIR_BQE_AD1"), False, " ", 35) & ComblerString(row.Item("VIR_BQE_AD2"), False, " ", 35) & ComblerString(row.Item("VIR_BQE_AD3"), False, " ", 35) 'adresse 

                If row.Item("VIR_BQE_BIC") Is System.DBNull.Value Then
                    row.Item("VIR_BQE_BIC") = ""
                End If
                strStringEnregistrement = strStringEnregistrement & ComblerString(row.Item("VIR_BQE_BIC"), False, " ", 11) 'BIC
                strStringEnregistrement = strStringEnregistrement & ComblerString(row.Item("VIR_BQE_CODEPAYS"), False, " ", 2) 'code pays banque
                strStringEnregistrementTemp = ""
                strStringEnregistrement = strStringEnregistrement & ComblerString(strStringEnregistrementTemp, False, " ", 157) 'libre
                intNumEnregistrement = intNumEnregistrement + 1
                If CreationFichier.EcrireFichier(strStringEnregistrement) = False Then
                    Erreur = True
                End If

            End If

            ' The 07 record carries the four motif lines of 35 characters each, then "N" and
            ' filler; the 12-character filler is passed "0" instead of a blank.
            If Erreur = False Then
                strStringEnregistrement = ""
                strStringEnregistrement = strStringEnregistrement & "07" ' code type enregistrement
                strStringEnregistrement = strStringEnregistrement & strCodeOperation 'code operation 
                strStringEnregistrement = strStringEnregistrement & CreerNumeroEnregistrementRemise(intNumEnregistrement) ' numero de l'enregistrement dans la remise 
                If row.Item("VIR_MOTIF1") Is System.DBNull.Value Then
                    row.Item("VIR_MOTIF1") = ""
                End If
                If row.Item("VIR_MOTIF2") Is System.DBNull.Value Then
                    row.Item("VIR_MOTIF2") = ""
                End If
                If row.Item("VIR_MOTIF3") Is System.DBNull.Value Then
                    row.Item("VIR_MOTIF3") = ""
                End If
                If row.Item("VIR_MOTIF4") Is System.DBNull.Value Then
                    row.Item("VIR_MOTIF4") = ""
                End If
                strStringEnregistrement = strStringEnregistrement & ComblerString(row.Item("VIR_MOTIF1"), False, " ", 35) & ComblerString(row.Item("VIR_MOTIF2"), False, " ", 35) & ComblerString(row.Item("VIR_MOTIF3"), False, " ", 35) & ComblerString(row.Item("VIR_MOTIF4"), False, " ", 35) 'motifs facultatifs
                strStringEnregistrement = strStringEnregistrement & "N" ' libre
                strStringEnregistrementTemp = ""
                strStringEnregistrement = strStringEnregistrement & ComblerString(strStringEnregistrementTemp, False, " ", 16) 'libre
                strStringEnregistrementTemp = ""
                strStringEnregistrement = strStringEnregistrement & ComblerString(strStringEnregistrementTemp, False, " ", 8) 'libre
                strStringEnregistrementTemp = ""
                strStringEnregistrement = strStringEnregistrement & ComblerString(strStringEnregistrementTemp, False, "0", 12) 'libre
                strStringEnregistrementTemp = ""
                strStringEnregistrement = strStringEnregistrement & ComblerString(strStringEnregistrementTemp, False, " ", 105) 'libre
                strStringEnregistrementTemp = ""
                strStringEnregistrement = strStringEnregistrement & ComblerString(strStringEnregistrementTemp, False, " ", 28) 'libre
                intNumEnregistrement = intNumEnregistrement + 1
                If CreationFichier.EcrireFichier(strStringEnregistrement) = False Then
                    Erreur = True
                End If
            End If

            intBoucle = intBoucle + 1
        Next row

        If Erreur Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Writes the closing 08 record. It takes the next record number after the last detail, repeats
    ''' the SIRET, the reference, entry 5 of the company data and the technical issuer id, and
    ''' carries dblTotalRemise zero-filled on the left to 18 characters. With one header and two
    ''' rows, the total is record number 8.
    ''' </summary>
    Private Function VirementsEuropeensCreerTotalRemise(ByVal strCodeOperation As String, ByVal strNumEmeteur As String, _
                                                        ByVal strDonneesSociete() As String, _
                                                        Optional ByVal strReferenceRemise As String = Nothing) As Boolean

        'TOTAL REMISE DE VIREMENTS
        '----------------------------------------
        'C1-Code Enregistrement             = "08"                 M         A2   Cadré à gauche
        'C2-Code opération                  = "03"                 M         A2   Cadré à gauche
        'C3-Numéro d'enreg totale de la remise   = "00003"         M N       N5   Zéro(s) à gauche
        'C4-Date de création du fichier       = "ddmmyy"           M N       N8   Cadré à gauche
        'C5-zéro                              = "00     "          M         A140   Blanc   "
        'C6-Code devise                       = "EUR"              M         A3
        'c7-SIRET donneur d'ordre             = "Siret"            M         N14  Cadré à gauche
        'c8-Référence remise                  = "RefRemise"                M         A16  cadré à gauche
        'c9-Compte client donneur d'ordre     = "CptClient"        O         A11  cadré à gauche
        'C10-Type fichier                     = "1"                M         N1   Blanc   "
        'C11-LIBRE                            = ""                 O         A34  Blanc
        'C12-Monnaie du bloc                  = "EUR"              M         A3   Cadré à gauche
        'c13-Identifiant technique            = "NumEmeteur"       O         A16  cadré à gauche
        'C14-total des montants des enr détail = "x"               M N       N18   Zéro(s) à gauche
        'C15-Libre                            = ""                         O         A49  Blanc
        '----------------------------------------------------------------

        Dim CreationFichier As GestionFichier
        CreationFichier = New GestionFichier(TurboDLL.General.gstrCheminRemises, gstrNomFichierRemise)
        Dim strStringEnregistrement As String = ""
        Dim strStringEnregistrementTemp As String

        strStringEnregistrement = strStringEnregistrement & "08" ' code type enregistrement
        strStringEnregistrement = strStringEnregistrement & strCodeOperation 'code operation 
        strStringEnregistrement = strStringEnregistrement & CreerNumeroEnregistrementRemise(intNumEnregistrement) ' numero de l'enregistrement dans la remise
        strStringEnregistrementTemp = Format(Today, "yyyyMMdd")
        strStringEnregistrement = strStringEnregistrement & ComblerString(strStringEnregistrementTemp, False, " ", 8) ' date creation fichier
        strStringEnregistrementTemp = ""
        ' 140 blank characters fill the area between the creation date and the SIRET.
        strStringEnregistrement = strStringEnregistrement & ComblerString(strStringEnregistrementTemp, False, " ", 140) 'libre
        strStringEnregistrement = strStringEnregistrement & ComblerString(strDonneesSociete(7), False, " ", 14) ' siret
        strStringEnregistrement = strStringEnregistrement & ComblerString(strReferenceRemise, False, " ", 16) ' reference remise
        strStringEnregistrementTemp = ""
        strStringEnregistrement = strStringEnregistrement & ComblerString(strStringEnregistrementTemp, False, " ", 11) ' libre
        strStringEnregistrement = strStringEnregistrement & "1" ' code type fichier
        strStringEnregistrement = strStringEnregistrement & ComblerString(strDonneesSociete(5), False, " ", 34) ' libre
        strStringEnregistrement = strStringEnregistrement & "EUR" ' monaie
        strStringEnregistrement = strStringEnregistrement & ComblerString(strNumEmeteur, False, " ", 16) ' numero emetteur
        ' The total is written as the Double's default ToString text of the summed formatted
        ' amounts, padded with "0" on the left to 18 characters.
        strStringEnregistrementTemp = dblTotalRemise.ToString
        strStringEnregistrement = strStringEnregistrement & ComblerString(strStringEnregistrementTemp, True, "0", 18) 'montant total
        strStringEnregistrementTemp = ""
        strStringEnregistrement = strStringEnregistrement & ComblerString(strStringEnregistrementTemp, False, " ", 49) 'libre

        ' The counter and total are moved on here; CreerRemise resets both again before the next
        ' remittance.
        intNumEnregistrement = intNumEnregistrement + 1
        dblTotalRemise = 0

        If CreationFichier.EcrireFichier(strStringEnregistrement) = False Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Builds the record number text. The loop runs from 0 to 5 minus the digit count, so it adds
    ''' six minus that count zeros, and the result is six characters for numbers up to six digits.
    ''' For 1 it yields "000001" and for 42 "000042"; for seven digits or more the loop does not run
    ''' and the number is returned unpadded.
    ''' </summary>
    Private Function CreerNumeroEnregistrementRemise(ByVal intNumEnregistrement As Integer) As String
        ' creates the zero-padded record number string of the file enregistrement
        Dim i As Integer = 0
        Dim strNumEnregistrementTemporaire As String = ""
        For i = 0 To (5 - Len(intNumEnregistrement.ToString))
            strNumEnregistrementTemporaire = strNumEnregistrementTemporaire & "0"
        Next
        strNumEnregistrementTemporaire = strNumEnregistrementTemporaire & intNumEnregistrement
        Return (strNumEnregistrementTemporaire)
    End Function

End Module

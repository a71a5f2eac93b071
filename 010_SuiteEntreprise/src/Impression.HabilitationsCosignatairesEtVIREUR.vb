' Reads user rights from the in-memory tables of dsMain (OPERATIONS, USERS, HABILITATIONS) and
' builds reports by querying the database and assigning a DevExpress report to the shared Rapport
' variable. The rights helpers work together: RecupererCosignataires picks a co-signer list
' according to the service MODE, and RecupererPlafondPlusRestrictif compares the current user's
' double-signature ceiling with a co-signer's and keeps the lower one.
' ExisteHabilitationPlusRestrictif deletes rows from the shared HABILITATIONS table as it checks
' them, so its result depends on earlier calls against that table. The beneficiary report builder
' does one of three things: it queries one beneficiary's details, builds a filtered list, or hands
' off to the transfers-due report when strEtatSpecial is set.
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule

Partial Module Impression

  ''' <summary>
  ''' Returns the DOS_CODE values of the domiciliations tied to the company of the user's service,
  ''' found through the first OPERATIONS row whose ID_SERVICE matches. The result always has at
  ''' least one slot. With no matching service or no rows it is a one-element array holding Nothing,
  ''' so callers must test element 0 rather than Length.
  ''' </summary>
  Private Function RecupererListeCodeDomiciliationConcernantCetUtilisateur(ByVal drUser As DataRow) As String()

    ' Slot 0 starts as Nothing to mark the array as empty; the loops below only grow the array
    ' once slot 0 has been filled.
    Dim lstDossiers(0) As String
    lstDossiers(0) = Nothing

    Dim strFiltreDossiers As String = "ID_SERVICE = " & drUser("ID_SERVICE").ToString
    Dim ldrServicesHabilites As DataRow() = SelectionTable(dsMain.Tables("OPERATIONS"), strFiltreDossiers, "")

    If ldrServicesHabilites.Length > 0 Then
      Dim drService As DataRow = ldrServicesHabilites(0)
      ' A SOC_CODE of zero takes its own query branch; CDbl throws if the column text is not
      ' numeric, including an empty value.
      If CDbl(drService("SOC_CODE").ToString) = 0 Then
        Dim dtDossier As DataTable = RecupererDonneesBase("SELECT DOS_CODE FROM DOMICILIATION_SOCIETE WHERE SOC_CODE", ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        If Not dtDossier Is Nothing Then
          For Each drDossier As DataRow In dtDossier.Rows
            ' The first row overwrites slot 0, and each later row grows the array by one and
            ' writes into the new last slot. Example: three rows give lengths 1, 1, 2 then 3 after
            ' the last write, with no empty slot left.
            If Not lstDossiers(0) Is Nothing Then ReDim Preserve lstDossiers(lstDossiers.Length)
            lstDossiers(lstDossiers.Length - 1) = drDossier("DOS_CODE").ToString
          Next
        End If
      Else
        Dim dtDossier As DataTable = RecupererDonneesBase("SELECT DOS_CODE FROM DOMICILIATION_SOCIETE WHERE SOC_CODE = " & drService("SOC_CODE").ToString, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        If Not dtDossier Is Nothing Then
          For Each drDossier As DataRow In dtDossier.Rows
            ' Same fill pattern as the zero-company branch, keeping the Nothing-in-slot-0 empty
            ' marker when no row comes back.
            If Not lstDossiers(0) Is Nothing Then ReDim Preserve lstDossiers(lstDossiers.Length)
            lstDossiers(lstDossiers.Length - 1) = drDossier("DOS_CODE").ToString
          Next
        End If
      End If
    End If

    Return lstDossiers

  End Function

  ''' <summary>
  ''' Builds a label from the DROITS_T and DROITS_S flags of the first row only. T=1 and S=1 give
  ''' "Transport et Signature", T=1 alone gives "Transport", S=1 alone gives "Signature", anything
  ''' else gives "Aucun droit". A Nothing or empty array gives an empty string instead.
  ''' </summary>
  Private Function RecupererTypeDroit(ByVal drUtilisateur() As DataRow) As String

    If drUtilisateur Is Nothing OrElse drUtilisateur.Length = 0 Then Return ""

    RecupererTypeDroit = "Aucun droit"
    If CDbl(drUtilisateur(0)("DROITS_T").ToString) = 1 Then
      RecupererTypeDroit = "Transport"
      If CDbl(drUtilisateur(0)("DROITS_S").ToString) = 1 Then RecupererTypeDroit = RecupererTypeDroit & " et Signature"
    ElseIf CDbl(drUtilisateur(0)("DROITS_S").ToString) = 1 Then
      RecupererTypeDroit = "Signature"
    End If

  End Function

  ''' <summary>
  ''' Returns the ceiling to apply. Without a co-signer it is the user's PLAFOND_DOUBLE or
  ''' PLAFOND_SIMPLE, with Decimal.Zero given to TransformeCDec as the fallback. With a co-signer
  ''' profile it returns the lower of the two users' double ceilings. Example: 5000 and 3000 give
  ''' 3000; equal values give the current user's.
  ''' </summary>
  Private Function RecupererPlafondPlusRestrictif(ByVal drUserCourant As DataRow, Optional ByVal strCosignataire As String = "", Optional ByVal blnDoubleSignature As Boolean = False) As Decimal

    If strCosignataire = "" Then
      If blnDoubleSignature Then
        RecupererPlafondPlusRestrictif = TransformeCDec(drUserCourant("PLAFOND_DOUBLE"), Decimal.Zero)
      Else
        RecupererPlafondPlusRestrictif = TransformeCDec(drUserCourant("PLAFOND_SIMPLE"), Decimal.Zero)
      End If
    Else
      Dim dblPLAFOND As Decimal
      ' Only the first USERS row whose PROFIL_SE matches is used as the co-signer.
      Dim ldrCosignataires() As DataRow = SelectionTable(dsMain.Tables("USERS"), "PROFIL_SE = '" & strCosignataire & "'", "")
      If ldrCosignataires.Length > 0 Then
        ' The recursive calls pass no co-signer and True, so each lands in the single-user
        ' double-ceiling branch and cannot recurse further.
        If RecupererPlafondPlusRestrictif(drUserCourant, , True) > RecupererPlafondPlusRestrictif(ldrCosignataires(0), , True) Then
          RecupererPlafondPlusRestrictif = RecupererPlafondPlusRestrictif(ldrCosignataires(0), , True)
        Else
          RecupererPlafondPlusRestrictif = RecupererPlafondPlusRestrictif(drUserCourant, , True)
        End If
      Else
        ' No user has that profile: dblPLAFOND is never assigned, so the result is zero.
        RecupererPlafondPlusRestrictif = dblPLAFOND
      End If
    End If

  End Function

  ''' <summary>
  ''' Dispatches on the MODE of the first service row. PANIER and COLLEGE query USERS for other
  ''' signers on the same operation, and P2P returns the current user's single COSIGNATAIRE. Any
  ''' other mode, or an empty drServices, gives a one-element array holding Nothing. The PANIER and
  ''' COLLEGE paths instead return a zero-length array when nobody matches, so callers see two empty
  ''' shapes.
  ''' </summary>
  Private Function RecupererCosignataires(ByVal drUserCourant As DataRow, ByVal strID_OPERATION As String, ByVal drServices() As DataRow) As String()

    ' drServices itself must not be Nothing; only its Length is tested.
    If drServices.Length > 0 Then
      Dim drService As DataRow = drServices(0)
      If drService("MODE").ToString = "PANIER" Then
        Return RecupererCosignatairesPanier(drUserCourant, drService("ID_SERVICE").ToString, strID_OPERATION)
      ElseIf drService("MODE").ToString = "COLLEGE" Then
        Return RecupererCosignatairesCollege(drUserCourant, drService("ID_SERVICE").ToString, strID_OPERATION)
      ElseIf drService("MODE").ToString = "P2P" Then
        Dim lstCosignataires(0) As String
        lstCosignataires(0) = drUserCourant("COSIGNATAIRE").ToString
        Return lstCosignataires
      End If
    End If

    Dim lstAucunCosignataire(0) As String
    lstAucunCosignataire(0) = Nothing
    Return lstAucunCosignataire

  End Function

  ''' <summary>
  ''' Lists the PROFIL_SE of every USERS row on the same service and operation, leaving out the
  ''' current user and super signers. The IDs are joined unquoted into the filter, so they must be
  ''' numeric text.
  ''' </summary>
  Private Function RecupererCosignatairesPanier(ByVal drUserCourant As DataRow, ByVal strID_SERVICE As String, ByVal strID_OPERATION As String) As String()

    Dim ldrUsersSurOperation As DataRow() = SelectionTable(dsMain.Tables("USERS"), "ID_SERVICE = " & strID_SERVICE & " AND ID_USER <> " & drUserCourant("ID_USER").ToString & " AND ID_OPERATION = " & strID_OPERATION & " AND SUPER_SIGNATAIRE = False", "")
    ' A bound of -1 declares a zero-length array, so the loop grows it by one per row with no
    ' special first case.
    Dim lstCosignataires(-1) As String

    For Each drOperation As DataRow In ldrUsersSurOperation
      ReDim Preserve lstCosignataires(lstCosignataires.Length)
      lstCosignataires(lstCosignataires.Length - 1) = drOperation("PROFIL_SE").ToString
    Next

    RecupererCosignatairesPanier = lstCosignataires

  End Function

  ''' <summary>
  ''' Same lookup as the PANIER mode, but limited to the opposite group. A user in group A gets
  ''' group B signers; any other GROUPE value, including empty, counts as B and gets group A
  ''' signers.
  ''' </summary>
  Private Function RecupererCosignatairesCollege(ByVal drUserCourant As DataRow, ByVal strID_SERVICE As String, ByVal strID_OPERATION As String) As String()

    Dim lstCosignataires(-1) As String
    ' IIf returns Object, hence the ToString.
    Dim strGroupeCible As String = IIf(drUserCourant("GROUPE").ToString = "A", "B", "A").ToString
    Dim ldrUsersSurOperation As DataRow() = SelectionTable(dsMain.Tables("USERS"), "ID_SERVICE = " & strID_SERVICE & " AND ID_USER <> " & drUserCourant("ID_USER").ToString & " AND ID_OPERATION = " & strID_OPERATION & " AND GROUPE = '" & strGroupeCible & "' AND SUPER_SIGNATAIRE = False", "")

    For Each drOperation As DataRow In ldrUsersSurOperation
      ReDim Preserve lstCosignataires(lstCosignataires.Length)
      lstCosignataires(lstCosignataires.Length - 1) = drOperation("PROFIL_SE").ToString
    Next

    RecupererCosignatairesCollege = lstCosignataires

  End Function

  ''' <summary>
  ''' Reorders the table in place so that rows with SOC_CODE, DOS_CODE or TYPE_OPERATION equal to
  ''' "0" come after all other rows, each group keeping its original order. Example: rows R1(0), R2,
  ''' R3(0) become R2, R1, R3. When no row has a "0" the table is left untouched.
  ''' </summary>
  Private Sub OrderDataTableService(ByRef dataTableService As DataTable)

    ' Divise le datasource en 2 : 1 avec les éléments à traiter par SEPACOM et l'autre avec ceux à traiter en unitaire
    Dim dtService As DataTable = dataTableService.Clone
    ' Clone copies the schema only, so both tables start empty with the same columns as the
    ' source.
    Dim dtServiceEspecVirement As DataTable = dataTableService.Clone

    For Each drService As DataRow In dataTableService.Rows
      '0 gstrTYPE_OPERATION_VIREMENT = TOUT
      '1 gstrTYPE_OPERATION_VIREMENT = SEPACOM uniquement
      '2 gstrTYPE_OPERATION_VIREMENT = Unitaire
      If (drService("SOC_CODE").ToString = "0") OrElse (drService("DOS_CODE").ToString = "0") OrElse (drService("TYPE_OPERATION").ToString = "0") Then
        dtServiceEspecVirement.ImportRow(drService)
      Else
        dtService.ImportRow(drService)
      End If
    Next

    ' Si il y a des deux
    If dtServiceEspecVirement.Rows.Count > 0 Then
      ' On vide le DatasourceSE
      dataTableService.Clear()

      ' Clear dropped the originals, which is why every row was first copied into the two clones;
      ' ImportRow copies each one back.
      For Each drService As DataRow In dtService.Rows
        dataTableService.ImportRow(drService)
      Next

      For Each drService As DataRow In dtServiceEspecVirement.Rows
        dataTableService.ImportRow(drService)
      Next

    End If

  End Sub

  ''' <summary>
  ''' Scans the user's HABILITATIONS rows for the dossier and returns True as soon as one has a
  ''' PLAFOND below the user's ceiling: PLAFOND_SIMPLE when the row has no COSIGNATAIRE,
  ''' PLAFOND_DOUBLE otherwise. A row that is not lower is removed from dsMain's table and the scan
  ''' restarts. Example: a ceiling of 1000 with rows 1000 then 800 removes the first row, restarts,
  ''' and returns True on 800. An empty dtService returns False at once.
  ''' </summary>
  Private Function ExisteHabilitationPlusRestrictif(ByVal drUser As DataRow, ByVal strDOS_CODE As String, ByVal dtService As DataTable) As Boolean
    Dim blnExistePlusRestrictif As Boolean = False

    For Each drService As DataRow In dtService.Rows

      ' The lookup uses only the dossier and the user, so it gives the same rows for every service
      ' row.
      Dim ldrHabilitations As DataRow() = RecupererHabilitationCorrespondante(strDOS_CODE, drUser("ID_USER").ToString)

      For Each drHabilitation As DataRow In ldrHabilitations

        If drHabilitation("COSIGNATAIRE").ToString = "" Then
          If TransformeCDec(drHabilitation("PLAFOND").ToString, Decimal.Zero) < TransformeCDec(drUser("PLAFOND_SIMPLE").ToString, Decimal.Zero) Then
            Return True
          Else
            dsMain.Tables("HABILITATIONS").Rows.Remove(drHabilitation)
            blnExistePlusRestrictif = True
            ' Exit For leaves only the inner loop after a removal. The flag then triggers the
            ' recursive rescan below, which no longer sees the removed row; with no rows left, the
            ' rescan returns False.
            Exit For
          End If
        Else
          If TransformeCDec(drHabilitation("PLAFOND").ToString, Decimal.Zero) < TransformeCDec(drUser("PLAFOND_DOUBLE").ToString, Decimal.Zero) Then
            Return True
          Else
            dsMain.Tables("HABILITATIONS").Rows.Remove(drHabilitation)
            blnExistePlusRestrictif = True
            Exit For
          End If
        End If

      Next

    Next

    ' On repasse par recursivité
    If blnExistePlusRestrictif Then Return ExisteHabilitationPlusRestrictif(drUser, strDOS_CODE, dtService)

    Return False

  End Function

  ''' <summary>
  ''' Returns, in table order, every HABILITATIONS row whose DOS_CODE and ID_USER text equal the
  ''' arguments. A missing table gives an empty array, not Nothing.
  ''' </summary>
  Private Function RecupererHabilitationCorrespondante(ByVal strDOS_CODE As String, ByVal strID_USER As String) As DataRow()

    RecupererHabilitationCorrespondante = New DataRow() {}

    If Not dsMain.Tables("HABILITATIONS") Is Nothing Then
      For Each drHabilitation As DataRow In dsMain.Tables("HABILITATIONS").Rows
        If drHabilitation("DOS_CODE").ToString = strDOS_CODE AndAlso drHabilitation("ID_USER").ToString = strID_USER Then
          ' The result is built in the function's own name, and ReDim Preserve grows it by one
          ' slot per match.
          ReDim Preserve RecupererHabilitationCorrespondante(RecupererHabilitationCorrespondante.Length)
          RecupererHabilitationCorrespondante.SetValue(drHabilitation, RecupererHabilitationCorrespondante.Length - 1)
        End If
      Next

    End If

  End Function

  ''' <summary>
  ''' Builds the report of transfers with VIR_MODULE = 1 and no REV_NUM whose execution date is at
  ''' most gintDelaiRappel days from today, with company names filled in from SOCIETE. If any
  ''' transfer's company is missing from SOCIETE, Rapport is set to Nothing and no report is built.
  ''' </summary>
  Private Sub CreerReportDocumentVIREUR_ARRIVANT_A_EXECUTION()
    ' Cette procedure cree l'etat VIR_VirementsAExec dans la variable Rapport

    ' Etat SOCIETES
    Dim strSqlSociete As String
    strSqlSociete = "SELECT DISTINCTROW SOC_CODE, SOC_NOM FROM SOCIETE "
    ' When the company restriction is on, gstrListeSocietes goes into IN (...) as-is, so it must
    ' already be a comma-separated list of codes.
    If gblnRestreindreSociete Then
      strSqlSociete = strSqlSociete & " WHERE SOCIETE.SOC_CODE IN (" & gstrListeSocietes & ") "
    End If
    strSqlSociete = strSqlSociete & ";"

    Dim tblSociete As DataTable = RecupererDonneesBase(strSqlSociete, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

    ' Etat VIREMENT
    Dim strSqlVirement As String
    ' DateDiff counts the days from today to the execution date, so overdue dates are negative and
    ' also pass the test. Example: with gintDelaiRappel 5, a transfer due in 5 days or already
    ' overdue is kept, and one due in 6 days is not.
    strSqlVirement = "SELECT DISTINCTROW " & _
        "VIREMENT.SOC_CODE, " & _
        "VIREMENT.VIR_NUM, " & _
        "VIREMENT.BENEF_CODE, " & _
        " VIREMENT.VIR_MONTANT, " & _
        " VIREMENT.VIR_MONTANT AS VIR_MONTANT2, " & _
        "'EUR' AS VIR_DEVISE , " & _
        " VIREMENT.VIR_EXECUTION, " & _
        "VIREMENT.VIR_RS " & _
        "FROM " & _
        "VIREMENT " & _
        " WHERE VIREMENT.REV_NUM IS NULL AND VIREMENT.VIR_MODULE = 1 AND DateDiff('d', Date(), Virement.VIR_EXECUTION) <= " & _
        CStr(gintDelaiRappel) & " "
    If gblnRestreindreSociete Then
      strSqlVirement = strSqlVirement & " AND VIREMENT.SOC_CODE IN (" & gstrListeSocietes & ") "
    End If

    ' Sorting by SOC_CODE first keeps each company's transfers together, which lets the loop below
    ' look each name up once per block.
    strSqlVirement = strSqlVirement & " ORDER BY SOC_CODE, BENEF_CODE, VIR_EXECUTION, VIR_MONTANT;"

    Dim tblVirement As DataTable = RecupererDonneesBase(strSqlVirement, ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)

    ' SOC_NOM is added after the query because the names come from SOCIETE, which is read from
    ' ModuleSociete.BDD rather than the transfers source.
    tblVirement.Columns.Add(New DataColumn("SOC_NOM"))
    Dim intSocieteCourante As Integer = 0
    Dim objNomSocieteCourante As Object = Nothing
    For Each rowVirement As DataRow In tblVirement.Rows

      Dim strFiltre As String
      Dim strTri As String
      Dim rowSociete() As DataRow

      ' DirectCast needs SOC_CODE to arrive boxed as an Integer; any other type throws here.
      If DirectCast(rowVirement("SOC_CODE"), Integer).ToString <> intSocieteCourante Then
        strFiltre = "SOC_CODE = " & DirectCast(rowVirement("SOC_CODE"), Integer).ToString
        strTri = "SOC_CODE"

        rowSociete = tblSociete.Select(strFiltre, strTri, DataViewRowState.CurrentRows)
        ' A single unknown company cancels the whole report, not just that row.
        If rowSociete.Length = 0 Then
          Rapport = Nothing
          Exit Sub
        End If

        intSocieteCourante = CInt(rowVirement("SOC_CODE"))
        ' The name is looked up on the first row of each company block and reused for the
        ' later rows of the same company.
        objNomSocieteCourante = rowSociete(0)("SOC_NOM")

      End If
      rowVirement("SOC_NOM") = objNomSocieteCourante

    Next

    Rapport = New XR_VIR_VirementsAExec(tblVirement, "Liste des virements européens dont la date d'exécution est prévue dans moins de " + CStr(gintDelaiRappel) + " " + TurboDLL.General.Traduire("jours"), False)
    ' These export settings skip the options dialog and save through a file dialog; the other
    ' reports below use the same pair.
    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
    Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

  End Sub

  ''' <summary>
  ''' With strEtatSpecial set, the matching special report is built. Otherwise blnElementSelectionne
  ''' chooses between the single-beneficiary detail and the filtered list.
  ''' </summary>
  Private Sub CreerReportDocumentVIREUR_BENEFICIAIRES()
    ' Cette procedure cree les etats
    ' VIREUR_BeneficiairesDetail  (Dans la variable Rapport, si gintIdElementSelectionne renseigné)
    ' VIREUR_BeneficiairesListe   (Dans la variable Rapport, si blnElementSelectionne non renseigné et strEtatSpecial renseigné)
    '         dans le cas d'un états standard gérant la sélection

    Dim strRapport As String = "SE_VIRINTW.accdb"

    If strEtatSpecial Is Nothing Then

      'AFFICHAGE DU DETAIL DU BENEFICIAIRE

      'SELECTION DES BENEFICIAIRES EUROPEENS
      If blnElementSelectionne Then

        Dim strSql As String
        ' Keeps only type '1' domiciliations whose bank has a BIC and where both the bank's and
        ' the beneficiary's country are in gstrListePaysEuropeens. The reference must be in EUR or
        ' have no currency. The LEFT JOIN keeps domiciliations with no reference row, which pass
        ' the currency test through IS NULL.
        strSql = "SELECT BENEFICIAIRE.ID_BENEF, " & _
              " BENEFICIAIRE.BENEF_CODE, " & _
              " BENEFICIAIRE.BENEF_RS, " & _
              " BENEFICIAIRE.BENEF_CODEPAYS AS BENEF_CODEPAYS, " & _
              " BENEFICIAIRE.BENEF_IDNAT AS BENEF_IDNAT, " & _
              " BENEFICIAIRE.BENEF_AD1, " & _
              " BENEFICIAIRE.BENEF_AD2, " & _
              " BENEFICIAIRE.BENEF_AD3, " & _
              " BENEFICIAIRE.BENEF_TEL, " & _
              " DOMICILIATION_BENEFICIAIRE.DOB_CODE, " & _
              " DOMICILIATION_BENEFICIAIRE.DOB_IBAN, " & _
              " DOMICILIATION_BENEFICIAIRE.DOB_AGENCE , " & _
              " REPERE_BENEFICIAIRE.BENEF_REPERE, " & _
              " REPERE_BENEFICIAIRE.BENEF_MONTANT, " & _
              " REPERE_BENEFICIAIRE.BENEF_AUTO, " & _
              " BANQUE.BQE_NOM, " & _
              " BANQUE.BQE_BIC, " & _
              " BANQUE.BQE_CODEPAYS " & _
              " FROM BENEFICIAIRE INNER JOIN ((DOMICILIATION_BENEFICIAIRE " & _
              " LEFT JOIN REPERE_BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE) " & _
              " INNER JOIN BANQUE ON BANQUE.ID_BANQUE = DOMICILIATION_BENEFICIAIRE.ID_BANQUE) " & _
              "ON DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " & _
              " WHERE BENEFICIAIRE.ID_BENEF = " & gintIdElementSelectionne & " AND DOMICILIATION_BENEFICIAIRE.DOB_TYPE = '1' " & _
              " AND (REPERE_BENEFICIAIRE.BENEF_DEVISE IS NULL OR REPERE_BENEFICIAIRE.BENEF_DEVISE = '' OR REPERE_BENEFICIAIRE.BENEF_DEVISE = 'EUR') " & _
              " AND BANQUE.BQE_BIC IS NOT NULL AND BANQUE.BQE_BIC <> '' " & _
              " AND BANQUE.BQE_CODEPAYS IN " & _
              " (" & gstrListePaysEuropeens & ") " & _
              " AND BENEFICIAIRE.BENEF_CODEPAYS IN " & _
              " (" & gstrListePaysEuropeens & ") " & _
              " ORDER BY DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, REPERE_BENEFICIAIRE.BENEF_REPERE ;"

        Dim tblBeneficiaire As DataTable = RecupererDonneesBase(strSql, ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)

        Rapport = New XR_VIREUR_BeneficiairesDetail(tblBeneficiaire, gstrSocieteSelectionne)
        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
        Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

        'AFFICHAGE DE LISTE BENEFICIAIRE

      Else
        '  = (bool, ChB_Repere, cb Repere, TxtMontant, TxtCode1, 
        '      TxtCode2,  TxtBanque1, TxtBanque2, TxtSociete1, TxtSociete2))

        ' = initialiser avec de blanc    

        Dim RechercheMontant() As Object = {"", "", "", "", "", "", "", ""}       'TxtMontant, TxtCode1,  TxtCode2,  TxtBanque1, TxtBanque2, TxtSociete1, TxtSociete2)
        Dim blnPeriodiciteNonRenseignee As Boolean = False

        If Recherche.RecherchePanelRecherchePresent = True Then
          ' The panel's values replace the blanks. Index 0 is read as a Boolean, 1 as the
          ' reference, 2 and 3 as bank name bounds, 4 and 5 as name bounds, and 6 and 7 as code
          ' bounds, matching the casts below. The blank defaults are only used when the panel is
          ' absent, and then none of those filters run.
          RechercheMontant = Recherche.RechercheRecupererElementRecherche
        End If

        Dim strSql As String = "SELECT SOCIETE_BENEFICIAIRE.SOC_CODE, BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_CODE, " & _
                               "BENEFICIAIRE.BENEF_RS, BENEFICIAIRE.BENEF_CODEPAYS, BENEFICIAIRE.BENEF_IDNAT, " & _
                               " BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, BENEFICIAIRE.BENEF_AD3, BENEFICIAIRE.BENEF_TEL, " & _
                               " DOMICILIATION_BENEFICIAIRE.DOB_CODE, DOMICILIATION_BENEFICIAIRE.DOB_IBAN, " & _
                               " DOMICILIATION_BENEFICIAIRE.DOB_AGENCE , REPERE_BENEFICIAIRE.BENEF_REPERE, REPERE_BENEFICIAIRE.BENEF_MONTANT, REPERE_BENEFICIAIRE.BENEF_AUTO, " & _
                               " REPERE_BENEFICIAIRE.BENEF_PERIODICITE, REPERE_BENEFICIAIRE.BENEF_PREMIER_VIR, REPERE_BENEFICIAIRE.BENEF_NB_VIR, REPERE_BENEFICIAIRE.BENEF_FIN_VIR, REPERE_BENEFICIAIRE.BENEF_TOP_DATE, " & _
                               " BANQUE.BQE_NOM, BANQUE.BQE_BIC, BANQUE.BQE_CODEPAYS " & _
                               " FROM (BENEFICIAIRE INNER JOIN ((DOMICILIATION_BENEFICIAIRE " & _
                               " LEFT JOIN REPERE_BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE) " & _
                               " INNER JOIN BANQUE ON BANQUE.ID_BANQUE = DOMICILIATION_BENEFICIAIRE.ID_BANQUE) " & _
                               "ON DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF) " & _
                               " INNER JOIN SOCIETE_BENEFICIAIRE ON SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " & _
                               " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & gintSocieteSelectionne.ToString & _
                               " AND DOMICILIATION_BENEFICIAIRE.DOB_TYPE = '1' " & _
                               " AND BANQUE.BQE_BIC IS NOT NULL AND BANQUE.BQE_BIC <> '' " & _
                               " AND (REPERE_BENEFICIAIRE.BENEF_DEVISE IS NULL OR REPERE_BENEFICIAIRE.BENEF_DEVISE = '' OR REPERE_BENEFICIAIRE.BENEF_DEVISE = 'EUR') " & _
                               " AND BANQUE.BQE_CODEPAYS IN " & _
                               " (" & gstrListePaysEuropeens & ") " & _
                               " AND BENEFICIAIRE.BENEF_CODEPAYS IN " & _
                               " (" & gstrListePaysEuropeens & ") "
        Dim strListeRepere As String = ""

        If Recherche.RecherchePanelRecherchePresent = True Then
          If DirectCast(RechercheMontant(0), Boolean) = True Then
            ' Single quotes are doubled so that a typed apostrophe stays inside the SQL string
            ' literal.
            strSql &= " AND REPERE_BENEFICIAIRE.BENEF_REPERE='" & RechercheMontant(1).ToString.Replace("'", "''") & "'"
            strListeRepere = CStr(RechercheMontant(1))

          End If
          ' The bounds are inclusive and compared as text. Example: "B" to "D" keeps "C2" but
          ' drops "D1", since "D1" sorts after "D".
          If DirectCast(RechercheMontant(6), String) <> "" Then
            strSql &= " AND BENEFICIAIRE.BENEF_CODE>='" & RechercheMontant(6).ToString.Replace("'", "''") & "'"
          End If
          If DirectCast(RechercheMontant(7), String) <> "" Then
            strSql &= " AND BENEFICIAIRE.BENEF_CODE<='" & RechercheMontant(7).ToString.Replace("'", "''") & "'"
          End If

          If DirectCast(RechercheMontant(4), String) <> "" Then
            strSql &= " AND BENEFICIAIRE.BENEF_RS>='" & RechercheMontant(4).ToString.Replace("'", "''") & "'"
          End If
          If DirectCast(RechercheMontant(5), String) <> "" Then
            strSql &= " AND BENEFICIAIRE.BENEF_RS<='" & RechercheMontant(5).ToString.Replace("'", "''") & "'"
          End If

          If DirectCast(RechercheMontant(2), String) <> "" Then
            strSql &= " AND BANQUE.BQE_NOM>='" & RechercheMontant(2).ToString.Replace("'", "''") & "'"
          End If
          If DirectCast(RechercheMontant(3), String) <> "" Then
            strSql &= " AND BANQUE.BQE_NOM<='" & RechercheMontant(3).ToString.Replace("'", "''") & "'"
          End If

          If blnPeriodiciteNonRenseignee = True Then
            strSql &= " AND REPERE_BENEFICIAIRE.BENEF_REPERE IS NOT NULL AND BENEF_PERIODICITE IS NOT NULL "
          End If

        End If

        strSql &= " ORDER BY BENEFICIAIRE.BENEF_RS, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, REPERE_BENEFICIAIRE.BENEF_REPERE ;"

        Dim tblBeneficiaire As DataTable = RecupererDonneesBase(strSql, ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)
        ' The sort choice below reads strChampTri, strSensTri and SensTriDevExpress after this
        ' call.
        RecupererTriFrame2()
        ' tableau pour stocker le champ sur le quel on a effectué le tri ainsi que le champ de la clause order by
        Dim tblOrder(1) As String

        ' tableau pour stocker devexpress sensTri
        Dim SensDeTri(1) As DevExpress.XtraReports.UI.XRColumnSortOrder


        ' BENEF_RS, BQE_NOM and BENEF_CODEPAYS are kept as the main sort in the chosen direction,
        ' with BENEF_CODE ascending to break ties. Any other value is replaced by BENEF_CODE, with
        ' BENEF_RS ascending second.
        Select Case strChampTri

          Case "BENEF_RS", "BQE_NOM", "BENEF_CODEPAYS"

            Dim tblTemp() As String = {strChampTri, "BENEF_CODE"}

            'remplir de  tableau de champ avec le champ(s) de la clause order by  
            tblOrder(0) = strChampTri
            tblOrder(1) = "BENEF_CODE"

            'remplir de  tableau de sencTri avec le senTri de dévélopement (ascendant ou descendant) effectuer par le client 
            SensDeTri(0) = SensTriDevExpress
            SensDeTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending


          Case Else

            ' This overwrites the shared strChampTri, so the report receives BENEF_CODE as its
            ' sort field.
            strChampTri = "BENEF_CODE"

            Dim tblTemp() As String = {strChampTri, "BENEF_RS"}

            'remplir de  tableau de champ avec le champ(s) de la clause order by  
            tblOrder(0) = strChampTri
            tblOrder(1) = "BENEF_RS"

            'remplir de  tableau de sencTri avec le senTri de dévélopement (ascendant ou descendant) effectuer par le client 
            SensDeTri(0) = SensTriDevExpress
            SensDeTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending


        End Select

        ' Indexes 2 to 7 are passed in that order. strListeRepere stays empty unless the reference
        ' filter was ticked.
        Rapport = New XR_VIREUR_BeneficiairesListe(tblBeneficiaire, CStr(RechercheMontant(2)), CStr(RechercheMontant(3)), CStr(RechercheMontant(4)), CStr(RechercheMontant(5)), _
                                                      CStr(RechercheMontant(6)), CStr(RechercheMontant(7)), strListeRepere, CStr(blnPeriodiciteNonRenseignee), _
                                                      gstrSocieteSelectionne, strChampTri, strSensTri, tblOrder, SensDeTri)

        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
        Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

      End If


    Else
      ' Only "VirAExecution" is handled; any other value leaves Rapport as it was.
      Select Case strEtatSpecial
        Case Is = "VirAExecution"
          CreerReportDocumentVIREUR_ARRIVANT_A_EXECUTION()

      End Select
    End If


  End Sub

End Module

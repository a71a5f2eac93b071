' Converts the bank accounts recorded for companies into transfer beneficiaries, written either to
' the ordinary transfer database or to the SEPA credit transfer database chosen in the combo. When
' the form closes with OK, the closing handler picks the companies (the open one, a grid selection
' or the whole list) and calls ConvertirSociete for each. That method reuses or creates the
' beneficiary through AjouterBeneficiaire and AjouterSocieteBenef, creates each missing account
' through AjouterCompte, and can add a group row through EnregistrerGroupes. Identifiers pass
' between these steps through the fields intIdBenef and intIdCompte, and the steps share the
' scratch table objTableTemp, so each step must run after the one that sets what it reads.
' Counters filled along the way feed the final summary message.
Imports System.ComponentModel
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule
Imports DevExpress.XtraEditors
Imports ControlUtil
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports SuiteEntreprise.Pivot

Public Class FormConvComptesEnBeneficiaires

    '// Variables
    Dim objTableTemp As DataTable = New DataTable()
    ''' <summary>
    ''' Company list loaded at form load and bound to the grid; the grid rows built from it feed
    ''' both the selection option and the all-companies option.
    ''' </summary>
    Dim objTableSoc As DataTable = New DataTable()
    ''' <summary>
    ''' Identifier of the beneficiary being processed, set by ConvertirSociete or
    ''' AjouterBeneficiaire and read by AjouterSocieteBenef, AjouterCompte and EnregistrerGroupes,
    ''' so it must be set before any of those run.
    ''' </summary>
    Dim intIdBenef As Integer
    ''' <summary>
    ''' Identifier of the current account; ConvertirSociete sets it to -1 for each account as a
    ''' not-found marker, and AjouterCompte overwrites it with the new DOB_CODE that
    ''' EnregistrerGroupes then uses.
    ''' </summary>
    Dim intIdCompte As Integer
    ''' <summary>
    ''' Counters shown in the summary message at the end of the closing handler.
    ''' </summary>
    Dim intNbBenefCrees As Integer = 0
    Dim intNbBenefNonCrees As Integer = 0
    Dim intNbComptesCrees As Integer = 0
    Dim intNbComptesNonCrees As Integer = 0
    ''' <summary>
    ''' Counts accounts skipped because their BIC is not usable for SEPA credit transfers; only
    ''' AjouterCompte's SEPA branch increments it, and the summary shows it only for the SEPA type.
    ''' </summary>
    Dim intNbComptesNonCreesPasSeppables As Integer = 0

    Dim DataTableGrid As New DataTable ' Table de Donnée du Grid
    Dim DataViewGrid As New DataView
    Dim intRowHandle As Integer
    'gestion des couleurs
    Dim ligne As DataRow
    Dim colorGrey As System.Drawing.Color = Color.FromArgb(141, 141, 141)
    Dim colorLightBlue As Color = Color.FromArgb(217, 229, 245)
    Dim colorDarkBlue As Color = Color.FromArgb(171, 193, 222)

    '-----------------------------------------------------------------------------------------
    ' FONCTION D'INITIALISATION DE LA FENETRE
    '-----------------------------------------------------------------------------------------
    Public Sub New()

        'Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Affecte l'icône "Logo" dans la barre de titre
        Me.Icon = General.IconeSuiteEntreprise

        ' Traduit tous les libellés statiques de la fenêtre
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub

    '-----------------------------------------------------------------------------------------
    ' Procedure Private Function AjouterBeneficiaire()
    '-----------------------------------------------------------------------------------------
    Private Function AjouterBeneficiaire(ByVal intIdSociete As Integer, ByVal strNomSociete As String, ByVal blnBenefSepa As Boolean) As Boolean

        ' Variables
        Dim strTemp As String
        ' Reads the company's name and address from the companies database, inserts a beneficiary
        ' coded strNomSociete into the database of the chosen type, reads its new ID_BENEF back
        ' into intIdBenef and links it through AjouterSocieteBenef. An empty read or a zero-row
        ' insert returns False, which makes ConvertirSociete stop.
        Dim strSoc_Ad1 As String

        Dim strTemp2 As String
        Dim strSoc_Cp As String

        ' Récupère les infos sur la société
        strTemp = "SELECT SOC_NOM, SOC_AD1, SOC_AD2, SOC_CP, SOC_VILLE" & _
                  " FROM SOCIETE" & _
                  " WHERE SOC_CODE = " & intIdSociete & ";"

        ' objTableTemp is the shared scratch table; here it is replaced by the company row.
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strTemp, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

        ' Vérifie si l'enregistrement n'existe pas
        If objTableTemp Is Nothing Then Return False
        ' A missing company row returns False before anything is inserted.
        If objTableTemp.Rows.Count = 0 Then Return False

        '// Récupère l'adresse de la société
        strSoc_Ad1 = TurboDLL.General.TransformeCStr(objTableTemp.Rows(0).Item("SOC_AD1"), False, True) & _
                     If(Not TurboDLL.General.IsEmpty(objTableTemp.Rows(0).Item("SOC_AD2"), True), ", " & TurboDLL.General.TransformeCStr(objTableTemp.Rows(0).Item("SOC_AD2"), False, True), "")

        ' For SEPA the address is folded into two lines: strSoc_Ad1 joins SOC_AD1 and a non-empty
        ' SOC_AD2 with a comma, and strSoc_Cp joins postcode and town with a dash. For example '1
        ' rue Haute', 'Bat B', '75001', 'Paris' give '1 rue Haute, Bat B' and '75001 - Paris'. The
        ' insert below writes these as BENEF_AD1 and BENEF_AD2 plus BENEF_CODEPAYS 'FR'. The
        ' ordinary layout instead writes SOC_AD1, SOC_AD2, SOC_CP and SOC_VILLE into four separate
        ' columns.
        strSoc_Cp = TurboDLL.General.TransformeCStr(objTableTemp.Rows(0).Item("SOC_CP"), False, True) & " - " & TurboDLL.General.TransformeCStr(objTableTemp.Rows(0).Item("SOC_VILLE"), False, True)


        'AG-00335
        strTemp = "INSERT INTO BENEFICIAIRE ( BENEF_CODE, BENEF_RS, BENEF_AD1, BENEF_AD2" & If(blnBenefSepa, "", ", ") & If(blnBenefSepa, "", "BENEF_CP, ") & If(blnBenefSepa, "", "BENEF_VILLE ") & If(blnBenefSepa, ", BENEF_CODEPAYS", "") & ") VALUES ( '" & EchapperApostrophes(strNomSociete) & "', '" & _
                  EchapperApostrophes(strNomSociete) & "', '" & EchapperApostrophes(If(blnBenefSepa, strSoc_Ad1.Trim, TurboDLL.General.TransformeCStr(objTableTemp.Rows(0).Item("SOC_AD1"), False, True))) & "', '" & EchapperApostrophes(If(blnBenefSepa, strSoc_Cp.Trim, TurboDLL.General.TransformeCStr(objTableTemp.Rows(0).Item("SOC_AD2"), False, True))) & If(blnBenefSepa, "'", "', ") & If(blnBenefSepa, "", "'" & EchapperApostrophes(TurboDLL.General.TransformeCStr(objTableTemp.Rows(0).Item("SOC_CP"), False, True)) & "', ") & If(blnBenefSepa, "", "'" & EchapperApostrophes(TurboDLL.General.TransformeCStr(objTableTemp.Rows(0).Item("SOC_VILLE"), False, True)) & "' ") & If(blnBenefSepa, ", 'FR'", "") & ");"
        'AG-00335
        If BaseDeDonnees.ExecuterRequete(strTemp, If(blnBenefSepa, ModuleSEPACreditTransfert.BDD, ModuleVirement.BDD), True, Nothing, True, -1, Nothing) = 0 Then Return False

        ' Récupère l'enregistrement créée
        strTemp2 = "SELECT ID_BENEF" & _
                  " from BENEFICIAIRE" & _
                  " WHERE BENEF_CODE = '" & EchapperApostrophes(strNomSociete) & "'" & _
                  " ORDER BY ID_BENEF DESC;"

        ' The new row is found again by its BENEF_CODE with the highest ID_BENEF first, so when
        ' earlier beneficiaries share that code the latest one is taken.
        objTableTemp = Nothing
        'AG-00335
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strTemp2, If(blnBenefSepa, ModuleSEPACreditTransfert.BDD, ModuleVirement.BDD), True, Nothing, -1, Nothing, Nothing)
        'AG-00335
        ' Vérifie si l'enregistrement n'existe pas
        If objTableTemp Is Nothing Then Return False
        If objTableTemp.Rows.Count = 0 Then Return False

        ' AjouterSocieteBenef reads this value and links it to gintSocieteSelectionne, the company
        ' currently open, not to intIdSociete. If that insert affects no row, this method also
        ' returns False.
        intIdBenef = CInt(objTableTemp.Rows(0).Item("ID_BENEF"))

        ' Ajout la relation avec la société
        If Not AjouterSocieteBenef(blnBenefSepa) Then Return False

        Return True

    End Function

    '-----------------------------------------------------------------------------------------
    ' Procedure Private Function AjouterSocieteBenef()
    '-----------------------------------------------------------------------------------------
    Private Function AjouterSocieteBenef(ByVal blnBenefSepa As Boolean) As Boolean

        ' Variables
        Dim strTemp As String

        ' Ajoute l'enregistrement
        strTemp = "INSERT INTO SOCIETE_BENEFICIAIRE ( SOC_CODE, ID_BENEF ) VALUES ( '" & gintSocieteSelectionne & "', '" & intIdBenef & "');"

        'AG-00335
        If BaseDeDonnees.ExecuterRequete(strTemp, If(blnBenefSepa, ModuleSEPACreditTransfert.BDD, ModuleVirement.BDD), True, Nothing, True, -1, Nothing) = 0 Then Return False
        'AG-00335

        Return True

    End Function

    '-----------------------------------------------------------------------------------------
    ' Procedure Private Function AjouterCompte()
    '-----------------------------------------------------------------------------------------
    Private Function AjouterCompte(ByVal strNomCompte As String, _
                                        ByVal strRib1 As String, _
                                        ByVal strRib2 As String, _
                                        ByVal strRib3 As String, _
                                        ByVal strRib4 As String, ByRef strIban As String, ByVal blnBenefSepa As Boolean) As Boolean
        ' Creates one account for the beneficiary in intIdBenef and stores its DOB_CODE in
        ' intIdCompte. The SEPA branch works from an IBAN, builds it from the RIB parts when it is
        ' empty, and needs a bank row for its BIC. The ordinary branch stores the four RIB parts
        ' as they are. strIban is ByRef: when the BIC is not SEPA-usable it is set to 'NON
        ' SEPABLE' and False is returned, which ConvertirSociete treats as a skip rather than an
        ' error.
        Dim strTemp As String
        Dim strCleIban As String
        Dim strCodePays As String
        Dim strBic As String
        Dim blnBicSepable As Boolean

        Dim strIdBic As String
        Dim strRefDomiciliation As String
        Dim intIdBanque As Integer
        Dim strNomBanque As String
        Dim objDrInfosBanque As DataRow

        If blnBenefSepa = True Then


            ' An account without an IBAN gets one from its RIB. The check key comes from
            ' TurboDLL.General.CalculerClefIban applied to 'FR', the placeholder digits '00' and
            ' the concatenated parts. The IBAN is then 'FR' followed by that key and the same
            ' parts.
            If TurboDLL.General.IsEmpty(strIban, True) = True Then
                strCodePays = "FR"
                strRefDomiciliation = strRib1 & strRib2 & strRib3 & strRib4
                strCleIban = TurboDLL.General.CalculerClefIban(strCodePays & "00" & strRefDomiciliation)


                strIban = "FR" & strCleIban & strRefDomiciliation

            End If
            'recuperation du bic
            strBic = TurboDLL.General.GetBicFromIban(strIban)
            ' The BIC derived from the IBAN must pass the SCT check. Otherwise the sentinel text
            ' is written back through strIban, the non-SEPA counter is incremented and no row is
            ' written.
            blnBicSepable = Pivot.PivotGeneral.IsCodeBicSepable(strBic, PivotGeneral.ModeSepa.SCT)
            If blnBicSepable = False Then
                strIban = "NON SEPABLE"
                intNbComptesNonCreesPasSeppables = intNbComptesNonCreesPasSeppables + 1
                Return False

            End If

            'domiciliation
            intIdBanque = -1
            ' Looks up the bank by its upper-case BIC in the SEPA database; a Nothing result means
            ' no bank row exists yet, so one is created below.
            strIdBic = CStr(BaseDeDonnees.RecupererDonneeChamp(ModuleSEPACreditTransfert.BDD, "BANQUE", "ID_BANQUE", "BQE_BIC = '" & strBic.ToUpper & "'", "", Nothing))

            If strIdBic IsNot Nothing Then
                intIdBanque = CInt(strIdBic)
            Else
                'si le bic n'existe pas dans la base de donnée on crrer la Banque
                objDrInfosBanque = BaseDeDonnees.RecupererDonneesDataRow("SELECT InstitutionName FROM BANQUE WHERE IbanBicCode = '" & TurboDLL.General.Crypter(strBic.ToUpper) & _
                                                                                    "' OR UniqueBicCode = '" & TurboDLL.General.Crypter(strBic.ToUpper) & "'", BaseDeDonnees.ListeBDD.SWIFT_BICPlusIBAN, Nothing, True, -1, Nothing, Nothing)
                ' The institution name comes from the SWIFT BIC directory, which is queried with
                ' the BIC encrypted by TurboDLL.General.Crypter against IbanBicCode or
                ' UniqueBicCode. The returned name is then decrypted. When the directory has no
                ' entry, False is returned without a bank or account row.
                If objDrInfosBanque Is Nothing Then Return False

                strNomBanque = TurboDLL.General.DeCrypter(CStr(objDrInfosBanque.Item(0)))

                ' The new bank is named from the institution name cut to 57 characters, then ' -
                ' ', then the ten IBAN characters after the country code and check digits. For
                ' example an IBAN starting 'FR76' + '3000600001' adds ' - 3000600001'.
                strTemp = "INSERT INTO BANQUE (BQE_CODEPAYS,BQE_NOM, BQE_BIC) VALUES ('FR','" & EchapperApostrophes(TurboDLL.General.CutString(strNomBanque, 57)) & " - " & strIban.Substring(4, 10) & "','" & strBic & "')"
                BaseDeDonnees.ExecuterRequete(strTemp, ModuleSEPACreditTransfert.BDD, True, Nothing, True, -1, Nothing)

                ''récuperer l'Id de la banque créée 
                intIdBanque = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(ModuleSEPACreditTransfert.BDD, -1, Nothing, Nothing)

            End If


            ' The SEPA account stores the account title in DOB_AGENCE, the bank id and the full
            ' IBAN, and leaves the RIB columns out.
            strTemp = "INSERT INTO DOMICILIATION_BENEFICIAIRE (ID_BENEF, DOB_AGENCE, ID_BANQUE, DOB_IBAN) " & "VALUES (" & intIdBenef & _
            ",'" & EchapperApostrophes(strNomCompte) & _
            "'," & intIdBanque & _
            ",'" & strIban & "')"

            BaseDeDonnees.ExecuterRequete(strTemp, ModuleSEPACreditTransfert.BDD, True, Nothing, True, -1, Nothing)

        Else
            ' The ordinary account keeps the four RIB parts in their own columns, with the title
            ' in DOB_AGENCE.
            strTemp = "INSERT INTO DOMICILIATION_BENEFICIAIRE ( ID_BENEF, DOB_CB, DOB_CG, DOB_COMPTE, DOB_CLERIB, DOB_AGENCE ) VALUES ( '" & intIdBenef.ToString & "', " & _
                    "'" & strRib1 & "', " & _
                      "'" & strRib2 & "', " & _
                      "'" & strRib3 & "', " & _
                      "'" & strRib4 & "', " & _
                      "'" & EchapperApostrophes(strNomCompte) & "' );"

            If BaseDeDonnees.ExecuterRequete(strTemp, ModuleVirement.BDD, True, Nothing, True, -1, Nothing) = 0 Then Return False

        End If

        ' Both branches then read back the newest DOB_CODE for this beneficiary and title.
        ' EnregistrerGroupes uses it to link the group row.
        strTemp = "SELECT DOB_CODE" & _
                  " from DOMICILIATION_BENEFICIAIRE" & _
                  " WHERE DOB_AGENCE = '" & EchapperApostrophes(strNomCompte) & "'" & _
                  " AND ID_BENEF = " & intIdBenef & _
                  " ORDER BY DOB_CODE DESC;"


        objTableTemp = Nothing
        ' The read goes to the same database as the insert, chosen by blnBenefSepa.
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strTemp, If(blnBenefSepa = False, ModuleVirement.BDD, ModuleSEPACreditTransfert.BDD), True, Nothing, -1, Nothing, Nothing)
        ' Vérifie si l'enregistrement n'existe pas
        If objTableTemp Is Nothing Then Return False
        If objTableTemp.Rows.Count = 0 Then Return False


        intIdCompte = CInt(objTableTemp.Rows(0).Item("DOB_CODE"))

        Return True


    End Function


    ''' <summary>
    ''' Adds a REPERE_BENEFICIAIRE row that ties intIdBenef and intIdCompte to the group typed in
    ''' txtGroupe, with a zero amount formatted by General.TransformerMontant to 2 decimals.
    ''' ConvertirSociete calls it only after an account was created and only when txtGroupe is not
    ''' blank. A zero-row insert returns False, which stops that company's conversion.
    ''' </summary>
    Private Function EnregistrerGroupes(ByVal blnBenefSepa As Boolean) As Boolean

        Dim strTemp As String = ""


        ' The SEPA table takes the reference in BENEF_REF_ID and gets NULL when txtReference is
        ' blank. The ordinary table instead takes BENEF_MONNAIE 'E', the label from txtLibelle and
        ' BENEF_REF, quoted even when empty.
        If blnBenefSepa = True Then


            strTemp = "INSERT INTO REPERE_BENEFICIAIRE ( ID_BENEF, DOB_CODE, BENEF_REPERE," _
                                & " BENEF_MONTANT, BENEF_REF_ID ) VALUES ( '" _
                                & intIdBenef & "', '" _
                                & intIdCompte & "', '" _
                                & EchapperApostrophes(txtGroupe.Text) & _
                                "', " & General.TransformerMontant("0", False, 2) & ", " & _
                                If(txtReference.Text.Trim.Length = 0, "NULL", "'" & EchapperApostrophes(txtReference.Text) & "' ") & _
                                ");"

        Else

            strTemp = "INSERT INTO REPERE_BENEFICIAIRE ( ID_BENEF, DOB_CODE, BENEF_REPERE," & _
                                " BENEF_MONTANT, BENEF_MONNAIE, BENEF_LIBELLE, BENEF_REF ) VALUES ( '" & intIdBenef & "', '" & intIdCompte & "', '" & EchapperApostrophes(txtGroupe.Text) & "', " & General.TransformerMontant("0", False, 2) & ", 'E', '" & EchapperApostrophes(txtLibelle.Text) & "', '" & EchapperApostrophes(txtReference.Text) & _
                                "' );"

        End If

        ' Exécute la requete
        If BaseDeDonnees.ExecuterRequete(strTemp, If(blnBenefSepa, ModuleSEPACreditTransfert.BDD, ModuleVirement.BDD), True, Nothing, True, -1, Nothing) = 0 Then Return False

        Return True

    End Function



    '-----------------------------------------------------------------------------------------
    ' Procedure Private Function ConvertirSociete()
    '-----------------------------------------------------------------------------------------
    Private Function ConvertirSociete(ByVal intIdSociete As Integer, _
                                      ByVal strNomSociete As String, ByVal blnBenefSepa As Boolean) As Boolean

        ' Variables
        Dim strTemp As String

        ' Converts one company. It returns True when the company has no account, or when every
        ' account has been handled. It returns False on the first failed read or insert, which
        ' makes the closing handler leave its loop. Lookups use the same cut values as creations:
        ' 20 characters of the name and 24 of the account title. Running the conversion again
        ' therefore finds the earlier rows instead of duplicating them.
        Dim blnBenefCree As Boolean
        Dim objDrComptes As DataRow
        Dim objTableComptes As DataTable

        Dim strIban As String

        ' Récupère les infos des comptes
        strTemp = " SELECT DOS_INTITULE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_IBAN " & _
                  " FROM DOMICILIATION_SOCIETE " & _
                  " WHERE SOC_CODE = " & intIdSociete & ";"

        ' Ajoute le DataRow
        objTableComptes = BaseDeDonnees.RecupererDonneesBase(strTemp, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

        ' Vérifie si l'enregistrement n'existe pas
        If objTableComptes Is Nothing Then Return False
        ' A company without accounts counts as a beneficiary not created; returning True lets the
        ' caller go on to the next company.
        If objTableComptes.Rows.Count = 0 Then

            ' Nombre de bénéf non créés
            intNbBenefNonCrees = intNbBenefNonCrees + 1
            Return True
        End If

        ' Tente de récupèrer le bénéf'
        strTemp = " SELECT BENEFICIAIRE.ID_BENEF " & _
                  " FROM BENEFICIAIRE, SOCIETE_BENEFICIAIRE " & _
                  " WHERE BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF " & _
                  " AND SOCIETE_BENEFICIAIRE.SOC_CODE = " & gintSocieteSelectionne & _
                  " AND BENEF_CODE = '" & EchapperApostrophes(General.GeneralSubstring(strNomSociete, 0, 20)) & "'; "

        ' Looks for a beneficiary with the cut name that is already linked to the open company
        ' gintSocieteSelectionne, in the database of the chosen type.
        objTableTemp = Nothing

        'AG-00335
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strTemp, If(blnBenefSepa, ModuleSEPACreditTransfert.BDD, ModuleVirement.BDD), True, Nothing, -1, Nothing, Nothing)
        'AG-00335
        ' Vérifie si l'enregistrement n'existe pas
        If objTableTemp Is Nothing Then Return False

        ' blnBenefCree records whether the beneficiary is new. Only an existing one has its
        ' accounts checked for duplicates, since a new one has none yet.
        blnBenefCree = True

        ' Récupère l'Id du benef si il n'a pas été créé
        If objTableTemp.Rows.Count <> 0 Then

            ' Nombre de bénéf non créés
            intNbBenefNonCrees = intNbBenefNonCrees + 1

            ' The first matching ID_BENEF is reused and counted as not created.
            intIdBenef = CInt(objTableTemp.Rows(0).Item("ID_BENEF"))
            blnBenefCree = False

        Else
            ' Ajoute le bénéf
            If Not AjouterBeneficiaire(intIdSociete, General.GeneralSubstring(strNomSociete, 0, 20), blnBenefSepa) Then Return False
            ' Nombre de bénéf créés
            intNbBenefCrees = intNbBenefCrees + 1

        End If

        ' For each account, intIdCompte starts at -1 and stays there when no duplicate title is
        ' found. In that case the account is created below.
        For Each objDrComptes In objTableComptes.Rows

            intIdCompte = -1

            ' Si le bénéficiaire n'a pas été créé, on vérifie si le compte n'a pas déjà été ajouté
            If blnBenefCree = False Then

                ' Récupère l'Id du compte domicilié
                strTemp = "SELECT DOMICILIATION_BENEFICIAIRE.DOB_CODE" & _
                              " FROM DOMICILIATION_BENEFICIAIRE" & _
                              " WHERE DOMICILIATION_BENEFICIAIRE.ID_BENEF = " & intIdBenef & _
                              " AND DOMICILIATION_BENEFICIAIRE.DOB_AGENCE = '" & EchapperApostrophes(General.GeneralSubstring(CStr(objDrComptes.Item("DOS_INTITULE")), 0, 24)) & "'; "

                objTableTemp = Nothing
                'AG-00335
                objTableTemp = BaseDeDonnees.RecupererDonneesBase(strTemp, If(blnBenefSepa, ModuleSEPACreditTransfert.BDD, ModuleVirement.BDD), True, Nothing, -1, Nothing, Nothing)
                'AG-00335
                ' Vérifie si l'enregistrement n'existe pas
                If objTableTemp Is Nothing Then Return False

                ' Récupère l'Id du compte s'il existe déjà
                If objTableTemp.Rows.Count <> 0 Then
                    ' An account with the same cut title under this beneficiary is reused and
                    ' counted as a duplicate.
                    intIdCompte = CInt(objTableTemp.Rows(0).Item("DOB_CODE"))
                    ' Nombre de compte non créés
                    intNbComptesNonCrees = intNbComptesNonCrees + 1

                End If

            End If

            If intIdCompte = -1 Then

                ' The stored IBAN may be empty. AjouterCompte then builds one from the RIB parts,
                ' and may replace it with 'NON SEPABLE'.
                strIban = TurboDLL.General.TransformeCStr(objDrComptes.Item("DOS_IBAN"), False, True)

                If Not AjouterCompte(General.GeneralSubstring(CStr(objDrComptes.Item("DOS_INTITULE")), 0, 24), _
                                               TurboDLL.General.TransformeCStr(objDrComptes.Item("DOS_CB"), False, False), _
                                               TurboDLL.General.TransformeCStr(objDrComptes.Item("DOS_CG"), False, False), _
                                               TurboDLL.General.TransformeCStr(objDrComptes.Item("DOS_COMPTE"), False, False), _
                                               TurboDLL.General.TransformeCStr(objDrComptes.Item("DOS_CLERIB"), False, False), strIban, blnBenefSepa) Then

                    ' A non-SEPA-usable account is skipped and the loop goes on; any other failure
                    ' ends this company with False.
                    If strIban <> "NON SEPABLE" Then Return False

                End If

                'AG-00335
                If strIban <> "NON SEPABLE" Then
                    ' Nombre de compte créés
                    intNbComptesCrees = intNbComptesCrees + 1

                    ''si l'utilisateur defini un groupe alors on enregistre les informations dans la table REPERE_BENEFICIAIRE
                    If txtGroupe.Text.Trim.Length > 0 Then
                        ' Only accounts actually created are counted and get a group row. Because
                        ' load sets the group to 'CPT A CPT', each created account gets one unless
                        ' the user clears that field.
                        If Not EnregistrerGroupes(blnBenefSepa) Then Return False

                    End If
                End If
            End If

        Next

        Return True

    End Function

    '-----------------------------------------------------------------------------------------
    ' Procedure FormConvComptesEnBeneficiaires_KeyDown
    '-----------------------------------------------------------------------------------------
    Private Sub FormConvComptesEnBeneficiaires_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Enter is turned into a Tab keystroke, so it moves focus to the next control.
        If e.KeyCode = Keys.Return OrElse e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

    End Sub

    '-----------------------------------------------------------------------------------------
    Private Sub FormConvComptesEnBeneficiaires_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

        ' Sets the help context for this window, then hands the request to the main window's help
        ' handler.
        AideMajParametres(ModulePageDemarrage.ValeurModule, "", "CONVBENEFICAIRES")
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)

    End Sub

    '-----------------------------------------------------------------------------------------
    ' FONCTION D'INITIALISATION DE LA FENETRE
    '-----------------------------------------------------------------------------------------
    Private Sub FormConvComptesEnBeneficiaires_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Charge la liste des types de bénéficiaires
        Dim strTemp As String

        ' Several rows can be picked cell by cell for the company selection option; the closing
        ' handler reads them through GetSelectedRows.
        GridViewConv.OptionsSelection.MultiSelect = True
        GridViewConv.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect


        ComboBoxEditTypeBenef.Properties.Items.Clear()

        ' The type list holds only the transfer kinds the serial number enables, so index 0 can be
        ' either kind. The closing handler tells them apart by the exact text 'de virement SEPA',
        ' which must match the text added here.
        If AccesModules.AccesModule.NumeroSerie.Virement = True Then
            ComboBoxEditTypeBenef.Properties.Items.Add("de virement")
        End If
        If AccesModules.AccesModule.NumeroSerie.SEPACreditTransfert = True Then
            ComboBoxEditTypeBenef.Properties.Items.Add("de virement SEPA")
        End If
        ComboBoxEditTypeBenef.SelectedIndex = 0


        ' Récupère les infos du compte
        strTemp = "SELECT SOC_CODE, SOC_NOM FROM SOCIETE ORDER BY SOC_NOM;"

        ' Ajoute le DataRow
        objTableSoc = BaseDeDonnees.RecupererDonneesBase(strTemp, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

        ' The grid lists the companies sorted by name.
        GridControlConv.DataSource = objTableSoc


        ' Affiche le nom de la société sélectionnée
        radUneSociete.Text = radUneSociete.Text & " (" & TurboDLL.General.gstrSocieteSelectionne & ")"


        ' Init valeurs
        txtGroupe.Text = "CPT A CPT"

        ' Affiche la fênetre
        GeneralAfficherForm(Me)

    End Sub

    '-----------------------------------------------------------------------------------------
    ' Procedure FormConvComptesEnBeneficiaires_Closing
    '-----------------------------------------------------------------------------------------
    Private Sub FormConvComptesEnBeneficiaires_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.FormClosing
        ' Traite suivant le résultat
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then

            ' Vérifie si une sélection de société a été faite
            If radSelectionSocietes.Checked AndAlso GridViewConv.GetSelectedRows.Length = 0 Then

                ' Affiche un message d'erreur
                AlerteAfficherMessage(8148, "", "", "")
                ' Cancelling the close keeps the form open so the user can select a company.
                eventArgs.Cancel = True
                Exit Sub

            End If

            ' Counters are reset so the summary covers this run. The conversion itself runs inside
            ' the closing event, under a wait cursor.
            intNbBenefCrees = 0
            intNbBenefNonCrees = 0
            intNbComptesCrees = 0
            intNbComptesNonCrees = 0

            Cursor = Cursors.WaitCursor


            Dim blnBenefsepa As Boolean = False


            ' The combo text picks the type, which decides both the database and the record layout
            ' used by every helper.
            If ComboBoxEditTypeBenef.SelectedItem.ToString = "de virement SEPA" Then
                blnBenefsepa = True
            End If

            '// Vérifie si l'option "Uniquement la société en cours" a été validée
            If radUneSociete.Checked Then

                ' The result of this call is not read; the summary is shown whatever it returned.
                ConvertirSociete(gintSocieteSelectionne, TurboDLL.General.gstrSocieteSelectionne, blnBenefsepa)

            ElseIf radSelectionSocietes.Checked Then
                '// Vérifie si l'option "Une sélection de sociétés" a été validée
                Dim selectedRow() As Integer = Nothing
                Dim intRow As Integer
                Dim newSocCode As Integer
                Dim newSocNom As String


                ' Each selected row handle is turned into its data row to read SOC_CODE and
                ' SOC_NOM. The first company that returns False ends the loop, and companies
                ' converted before it stay written.
                selectedRow = GridViewConv.GetSelectedRows
                If selectedRow.Length > 0 Then
                    For intRow = 0 To selectedRow.Length - 1
                        newSocCode = CInt(GridViewConv.GetDataRow(selectedRow(intRow)).Item("SOC_CODE"))
                        newSocNom = CStr(GridViewConv.GetDataRow(selectedRow(intRow)).Item("SOC_NOM"))
                        ' Conversion des sociétés
                        If ConvertirSociete(newSocCode, newSocNom, blnBenefsepa) = False Then Exit For
                    Next
                End If

            ElseIf radToutesSocietes.Checked Then
                '// Vérifie si l'option "Toutes les sociétés" a été validée
                If (GridViewConv.RowCount > 0) Then
                    ' The grid's data source is read as a DataView, and each of its rows is
                    ' converted in turn, stopping at the first failure.
                    Dim dvwRowsList As DataView = CType(GridViewConv.DataSource, DataView)
                    Dim dvwRow As DataRowView
                    Dim newSocCode As Integer
                    Dim newSocNom As String

                    For Each dvwRow In dvwRowsList
                        newSocCode = CInt(dvwRow.Item("SOC_CODE"))
                        newSocNom = CStr(dvwRow.Item("SOC_NOM"))
                        ' Conversion des sociétés
                        If ConvertirSociete(newSocCode, newSocNom, blnBenefsepa) = False Then Exit For
                    Next
                End If
            End If

            ' The summary follows; its non-SEPA line appears only for the SEPA type.
            Cursor = Cursors.Default

            ' Affiche le résultat
            MsgBox("Conversion terminée." & _
                   ControlChars.CrLf & ControlChars.CrLf & "Bénéficiaires créés : " & intNbBenefCrees & _
                   ControlChars.CrLf & "Bénéficiaires non créés (doublons, pas de compte...) : " & intNbBenefNonCrees & _
                   ControlChars.CrLf & ControlChars.CrLf & "Comptes créés : " & intNbComptesCrees & _
                   ControlChars.CrLf & "Comptes non créés (doublons) : " & intNbComptesNonCrees & If(blnBenefsepa = True, ControlChars.CrLf & "Comptes non créés (Non sepable) : " & intNbComptesNonCreesPasSeppables, ""), _
                   MsgBoxStyle.Information)

        ElseIf Me.DialogResult = System.Windows.Forms.DialogResult.Cancel Then

        End If
    End Sub

    '-----------------------------------------------------------------------------------------
    ' Méthode radSelectionSocietes_CheckedChanged
    '-----------------------------------------------------------------------------------------
    Private Sub radSelectionSocietes_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles radSelectionSocietes.CheckedChanged
        ' Vide les sélections du grid
        'AG-00215

        GridViewConv.BeginSelection()
        ' Clearing between BeginSelection and EndSelection applies the change as one update, so a
        ' selection made earlier is dropped whenever the option changes.
        GridViewConv.ClearSelection()
        GridViewConv.EndSelection()

        ' The grid and its legend are usable only while the selection option is checked.
        If radSelectionSocietes.Checked Then
            pnlDataGridSelect.Enabled = True
            GridControlConv.Enabled = True
            GridControlConv.TabStop = True
            lblLegende.Visible = True

        Else
            pnlDataGridSelect.Enabled = False
            GridControlConv.Enabled = False
            GridControlConv.TabStop = False
            lblLegende.Visible = False

        End If
    End Sub

    '-----------------------------------------------------------------------------------------
    ' Procedure FormConvComptesEnBeneficiaires_Closed
    '-----------------------------------------------------------------------------------------
    Private Sub FormConvComptesEnBeneficiaires_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed

        ' Puts the normal cursor back once the window has closed.
        Cursor = Cursors.Default

    End Sub

    '-----------------------------------------------------------------------------------------
    ' Double les apostrophes d'une valeur insérée dans une requête
    '-----------------------------------------------------------------------------------------
    Private Shared Function EchapperApostrophes(ByVal strValeur As String) As String

        ' Doubles each apostrophe so the value can sit inside a quoted SQL literal; for example
        ' l'agence becomes l''agence.
        Return Replace(strValeur, "'", "''")

    End Function

End Class

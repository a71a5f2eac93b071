' Lets the user pick an RTF letter template from the data folder and merge it with every operation
' of one remittance, then write the merged letters to a chosen file, print them through a preview
' window, or hand them to the mail-generation form. When the form loads, it reads the remittance
' selected in the grid and fills the template combo. It also runs RecupererDonneesRemise, which
' picks one SQL query according to the selected tree node and stores the resulting rows in
' objTableRemise. When the dialog closes with OK, the fields are validated and Fusionner runs.
' Fusionner rewrites the template's placeholders to those query column names, then repeats the
' template once per row, filling in each row's values. Because both steps branch on the same node
' value, each query's column aliases must match the names in Fusionner's column arrays.
Imports System.Data.SqlClient
Imports System.Text
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.GestionDesFichiers
Imports System.IO

''' <summary>
''' Dialog that merges a letter template with the operations of one remittance, identified by
''' intIdRemise.
''' </summary>
Public Class FormChoixLettreFusion

#Region "Attributs"
    ''' <summary>
    ''' One-column table (NOM_FICHIER) that backs cboLettre; the same instance is reused and its
    ''' rows are cleared each time the combo is refilled.
    ''' </summary>
    Private objTableLettres As New DataTable
    ''' <summary>
    ''' Rows of the remittance to merge, one per operation, with column aliases shared by every
    ''' query; RecupererDonneesRemise fills it, and Fusionner sorts it and may overwrite null cells
    ''' with empty strings.
    ''' </summary>
    Private objTableRemise As New DataTable
    ''' <summary>
    ''' Kept False while the combo is being rebound, so that cboLettres_SelectedIndexChanged ignores
    ''' the selection changes the data binding raises.
    ''' </summary>
    Private blnActiverEventCboSelectChanged As Boolean = False
    ''' <summary>
    ''' Remittance number used in every WHERE clause; FormOperation_Load replaces the constructor
    ''' value with the one read from the selected grid row.
    ''' </summary>
    Private intIdRemise As Integer
    ''' <summary>
    ''' Company record loaded by RecupererDonneesRemise; its address fields are copied into every
    ''' row in the SEPA direct debit case.
    ''' </summary>
    Private societeSelectionnee As New Societe
#End Region

    'constructeur
    Public Sub New(ByVal idRemise As Integer)
        ' Runs the designer setup before the field and icon assignments, because those need the
        ' form's controls and handle to exist.
        MyBase.New()
        InitializeComponent()
        intIdRemise = idRemise
        ' Sets the suite's common icon, then passes the form to the translation routine so that
        ' its control captions are processed.
        Me.Icon = General.IconeSuiteEntreprise
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

#Region "Validation des saisies"
    '******************************************************************
    ' TITRE     :  TestValidationChamps
    ' TACHE     :  Tester la validité de la saisie des champs
    ' PARAMETRE :  I:
    '           :  O:
    '           :  E:
    '           :  S:  0 ou code d'erreur (integer)
    '******************************************************************
    Private Function TestValidationChamps() As Integer

        ' Returns the message code of the first invalid field after moving focus to it. The letter
        ' is checked before the file name, so only one error is reported per attempt.
        If cboLettre.Text = "" Then
            cboLettre.Focus()
            Return 5530
        End If

        ' A file name is required only when output to a file is chosen; with the printer or mail
        ' option an empty box is accepted.
        If radFichier.Checked And txtNomFichier.Text = "" Then
            txtNomFichier.Focus()
            Return 5531
        End If

        ' Zero means every check passed; FormOperation_Closing treats any positive value as a
        ' message number to display.
        Return 0

    End Function
#End Region

    '******************************************************************
    ' TITRE     :  RemplirComboLettres
    ' TACHE     :  Remplir la combo des lettres de fusion
    ' PARAMETRE :  I:
    '               strLettreAsSelectionner: Si ce paramètre est renseigné, c'est la lettre qui sera sélectionnée et son libellé
    '               sera affiché dans la combo
    '           :  O:
    '           :  E:
    '           :  S:  
    '******************************************************************
    Private Sub RemplirComboLettres(Optional ByVal strLettreAsSelectionner As String = Nothing)
        ' Turned off before rebinding: setting DataSource and clearing rows raise
        ' SelectedIndexChanged, and the handler must not toggle buttons then.
        blnActiverEventCboSelectChanged = False

        ' Templates are read from the shared data folder, the same folder Fusionner and the edit
        ' buttons use to build a template path.
        Dim objDirectoryInfos As DirectoryInfo = New DirectoryInfo(TurboDLL.BaseDeDonnees.gstrCheminDonnees)
        Dim objColumnLettres As DataColumn
        Dim objRows As DataRow
        Dim objFileInfos As FileInfo

        objColumnLettres = New DataColumn()
        ' BeginInit/EndInit enclose the rebuild of the table, which is run again each time the
        ' form reloads.
        objTableLettres.BeginInit()

        'Création de la structure de la table des lettres
        If Not objTableLettres.Columns.Contains("NOM_FICHIER") Then
            ' The column is created only on the first call; later calls (for example after
            ' btnCreerLettre re-runs the load) only clear the old rows, because adding the column
            ' a second time would throw.
            objColumnLettres.DataType = System.Type.GetType("System.String")
            objColumnLettres.ColumnName = "NOM_FICHIER"
            objTableLettres.Columns.Add(objColumnLettres)
        Else
            objTableLettres.Rows.Clear()
        End If

        ' insertion des lignes
        For Each objFileInfos In objDirectoryInfos.GetFiles("*.rtf")
            ' Adds one row per *.rtf file found directly in the folder; subfolders are not
            ' searched.
            objRows = objTableLettres.NewRow()
            ' Names are stored in upper case, so the combo shows for example "LETTRE.RTF" whatever
            ' case the file has on disk.
            objRows("NOM_FICHIER") = objFileInfos.Name.ToUpper
            objTableLettres.Rows.Add(objRows)
        Next
        ' When the folder holds no RTF file, the table is empty, the combo has no items, and the
        ' selection block below is skipped.
        objTableLettres.EndInit()

        If Not objTableLettres Is Nothing Then
            ' Display and value both use the file name, so cboLettre.Text is the bare file name
            ' that Fusionner and btnModifierLettre join to the data folder.
            cboLettre.DisplayMember = "NOM_FICHIER"
            cboLettre.ValueMember = "NOM_FICHIER"
            cboLettre.DataSource = objTableLettres
        End If

        ' Turned back on before the selection is set, so that the chosen index does reach the
        ' handler and updates the edit and merge buttons.
        blnActiverEventCboSelectChanged = True

        ' With an empty list nothing is selected and the buttons keep their designer state.
        If cboLettre.Items.Count > 0 Then
            If Not IsNothing(strLettreAsSelectionner) Then
                ' FindString returns the first item that starts with the given text, ignoring
                ' case, so "Virement" selects "VIREMENT_X.RTF"; if nothing matches, it returns -1,
                ' which clears the selection and disables both buttons through the handler.
                cboLettre.SelectedIndex = cboLettre.FindString(strLettreAsSelectionner)
            Else
                ' When no prefix is given, the first template in the list is selected.
                cboLettre.SelectedIndex = 0
            End If
        End If


    End Sub

    '******************************************************************
    ' TITRE     :  RecupererDonneesRemise
    ' TACHE     :  Récupérer les données de la remise à l'origine de l'impression de la lettre
    ' PARAMETRE :  I:
    '           :  O:
    '           :  E:
    '           :  S: 
    '******************************************************************
    Private Function RecupererDonneesRemise() As Boolean
        ' Fills societeSelectionnee and objTableRemise and returns True only when at least one
        ' operation row was found for intIdRemise.
        Dim strQuery As String = ""
        Dim objRows As DataTable

        ' Reads the current company row by its code; only the first row is used, and if no row
        ' comes back the Societe fields are left as they were.
        objRows = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM SOCIETE WHERE SOC_CODE = " & gintSocieteSelectionne, ModuleSociete.BDD, False)

        If Not objRows Is Nothing AndAlso objRows.Rows.Count > 0 Then
            ' The row is turned into a Hashtable keyed by column name before the address,
            ' postcode, name and SIRET fields are copied out.
            Dim objHashTable As Hashtable = TurboDLL.General.toHashTable(objRows.Rows(0), False)
            societeSelectionnee.strAdresse1 = objHashTable("SOC_AD1")
            societeSelectionnee.strAdresse2 = objHashTable("SOC_AD2")
            societeSelectionnee.strCP = objHashTable("SOC_CP")
            societeSelectionnee.strNom = objHashTable("SOC_NOM")
            societeSelectionnee.strSIRET = objHashTable("SOC_SIRET")
            societeSelectionnee.strVille = objHashTable("SOC_VILLE")
        End If

        ' Cleared first so that an unmatched node, or a failed query, returns False instead of
        ' leaving rows from an earlier call.
        objTableRemise = Nothing

        ' Every branch aliases its columns to the names Fusionner uses (NOM, MONTANT, RIB, BANQUE,
        ' SOCIETE and so on), so the merge loop can read any module's rows the same way. The
        ' company name is inserted as a quoted literal, with each apostrophe doubled so it stays
        ' inside the string.
        Select Case gstrNoeudSelectionne
            Case ModuleVirement.VIR_HISTORIQUE
                ' Domestic transfer history: the address is split into ADRESSE, COMPLEMENT, CP and
                ' VILLE, currency code 'E' is shown as EUR, and the RIB is made by joining its
                ' four bank fields with spaces.
                strQuery = "SELECT VIREMENT.VIR_NUM AS ID, " & _
                            "VIREMENT.VIR_RS as NOM, " & _
                            "VIREMENT.VIR_AD1 as ADRESSE, " & _
                            "VIREMENT.VIR_AD2 as COMPLEMENT, " & _
                            "VIREMENT.VIR_CP as CP, " & _
                            "VIREMENT.VIR_VILLE as VILLE, " & _
                            "VIREMENT.VIR_TEL as TELEPHONE, " & _
                            "VIREMENT.VIR_MONTANT as MONTANT, " & _
                            "IIF(VIREMENT.VIR_MONNAIE='E', 'EUR', VIREMENT.VIR_MONNAIE) as MONNAIE, " & _
                            "VIREMENT.VIR_LIBELLE as LIBELLE, " & _
                            "VIREMENT.VIR_REF as REFERENCE, " & _
                            "VIREMENT.VIR_EXECUTION as EXECUTION, " & _
                            "FORMAT(NOW, 'SHORT DATE') as JOUR, " & _
                            "VIREMENT.VIR_CB + ' ' + VIREMENT.VIR_CG + ' ' + VIREMENT.VIR_COMPTE + ' ' + VIREMENT.VIR_CLERIB as RIB, " & _
                            "DOMICILIATION_BENEFICIAIRE.DOB_AGENCE AS BANQUE, " & _
                            "BENEFICIAIRE.BENEF_MAIL as MAIL, " & _
                            "VIREMENT.VIR_MAIL as MAIL_GENERE, " & _
                            "'" & Replace(TurboDLL.General.gstrSocieteSelectionne, "'", "''") & "' AS SOCIETE " & _
                            " FROM (VIREMENT LEFT JOIN BENEFICIAIRE ON VIREMENT.ID_BENEF = BENEFICIAIRE.ID_BENEF) " & _
                            " INNER JOIN DOMICILIATION_BENEFICIAIRE ON VIREMENT.DOB_CODE = DOMICILIATION_BENEFICIAIRE.DOB_CODE" & _
                            " WHERE VIREMENT.REV_NUM = " & intIdRemise & ";"
                ' Every query ends with True as the third argument, unlike the company lookup
                ' above; this query runs against the transfer module's database.
                objTableRemise = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strQuery, TurboDLL.AccesModules.ListeModule.ModuleVirement.BDD, True)
            Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.VIREUR_HISTORIQUE
                ' This branch returns three address lines and the IBAN as RIB, and always sets the
                ' currency to 'EUR' instead of reading it from the row.
                strQuery = "SELECT VIREMENT.VIR_NUM AS ID, " & _
                            "VIREMENT.VIR_RS as NOM, " & _
                            "VIREMENT.VIR_AD1 as ADRESSE1, " & _
                            "VIREMENT.VIR_AD2 as ADRESSE2, " & _
                            "VIREMENT.VIR_AD3 as ADRESSE3, " & _
                            "VIREMENT.VIR_TEL as TELEPHONE, " & _
                            "VIREMENT.VIR_MONTANT as MONTANT, " & _
                            "'EUR' as MONNAIE, " & _
                            "VIREMENT.VIR_MOTIF1 as LIBELLE, " & _
                            "VIREMENT.VIR_REF_OPE as REFERENCE, " & _
                            "VIREMENT.VIR_EXECUTION as EXECUTION, " & _
                            "FORMAT(NOW, 'SHORT DATE') as JOUR, " & _
                            "VIREMENT.VIR_IBAN as RIB, " & _
                            "DOMICILIATION_BENEFICIAIRE.DOB_AGENCE AS BANQUE, " & _
                            "BENEFICIAIRE.BENEF_MAIL as MAIL, " & _
                            "VIREMENT.VIR_SEL as MAIL_GENERE, " & _
                            "'" & Replace(TurboDLL.General.gstrSocieteSelectionne, "'", "''") & "' AS SOCIETE " & _
                            " FROM (VIREMENT LEFT JOIN BENEFICIAIRE ON VIREMENT.ID_BENEF = BENEFICIAIRE.ID_BENEF) " & _
                            " INNER JOIN DOMICILIATION_BENEFICIAIRE ON VIREMENT.DOB_CODE = DOMICILIATION_BENEFICIAIRE.DOB_CODE" & _
                            " WHERE VIREMENT.REV_NUM = " & intIdRemise & ";"
                objTableRemise = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strQuery, TurboDLL.AccesModules.ListeModule.ModuleVIREUR.BDD, True)

            ' International transfers and MT101 share one query and both run against the MT101
            ' module's database; a missing bank agency becomes '' so the BANQUE placeholder is
            ' never filled with a null.
            Case ModuleVIRINT.VIRINT_HISTORIQUE, ModuleMT101.MT101_HISTORIQUE
                strQuery = "SELECT VIREMENT.VIR_NUM AS ID, " & _
                            "VIREMENT.VIR_RS as NOM, " & _
                            "VIREMENT.VIR_AD1 as ADRESSE1, " & _
                            "VIREMENT.VIR_AD2 as ADRESSE2, " & _
                            "VIREMENT.VIR_AD3 as ADRESSE3, " & _
                            "VIREMENT.VIR_TEL as TELEPHONE, " & _
                            "VIREMENT.VIR_MONTANT as MONTANT, " & _
                            "VIREMENT.VIR_DEVISE as MONNAIE, " & _
                            "VIREMENT.VIR_MOTIF1 as LIBELLE, " & _
                            "VIREMENT.VIR_REF_OPE as REFERENCE, " & _
                            "VIREMENT.VIR_EXECUTION as EXECUTION, " & _
                            "FORMAT(NOW, 'SHORT DATE') as JOUR, " & _
                            "VIREMENT.VIR_IBAN as RIB, " & _
                            "IIF(DOMICILIATION_BENEFICIAIRE.DOB_AGENCE IS NULL, '', DOMICILIATION_BENEFICIAIRE.DOB_AGENCE) AS BANQUE, " & _
                            "BENEFICIAIRE.BENEF_MAIL as MAIL, " & _
                            "VIREMENT.VIR_SEL as MAIL_GENERE, " & _
                            "'" & Replace(TurboDLL.General.gstrSocieteSelectionne, "'", "''") & "' AS SOCIETE " & _
                            " FROM (VIREMENT LEFT JOIN BENEFICIAIRE ON VIREMENT.ID_BENEF = BENEFICIAIRE.ID_BENEF) " & _
                            " INNER JOIN DOMICILIATION_BENEFICIAIRE ON VIREMENT.DOB_CODE = DOMICILIATION_BENEFICIAIRE.DOB_CODE" & _
                            " WHERE VIREMENT.REV_NUM = " & intIdRemise & ";"
                objTableRemise = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strQuery, TurboDLL.AccesModules.ListeModule.ModuleMT101.BDD, True)
            ' Direct debit history reads the debit and recipient tables and filters on REP_NUM;
            ' like the domestic transfer branch, it converts currency code 'E' to EUR and builds
            ' the RIB from four fields.
            Case ModulePrelevement.PREL_HISTORIQUE
                strQuery = "SELECT PRELEVEMENT.PRE_NUM AS ID, " & _
                            "PRELEVEMENT.PRE_RS as NOM, " & _
                            "PRELEVEMENT.PRE_AD1 as ADRESSE, " & _
                            "PRELEVEMENT.PRE_AD2 as COMPLEMENT, " & _
                            "PRELEVEMENT.PRE_CP as CP, " & _
                            "PRELEVEMENT.PRE_VILLE as VILLE, " & _
                            "PRELEVEMENT.PRE_TEL as TELEPHONE, " & _
                            "PRELEVEMENT.PRE_MONTANT as MONTANT, " & _
                            "IIF(PRELEVEMENT.PRE_MONNAIE='E', 'EUR', PRELEVEMENT.PRE_MONNAIE) as MONNAIE, " & _
                            "PRELEVEMENT.PRE_LIBELLE as LIBELLE, " & _
                            "PRELEVEMENT.PRE_REF as REFERENCE, " & _
                            "PRELEVEMENT.PRE_EXECUTION as EXECUTION, " & _
                            "FORMAT(NOW, 'SHORT DATE') as JOUR, " & _
                            "PRELEVEMENT.PRE_CB + ' ' + PRELEVEMENT.PRE_CG + ' ' + PRELEVEMENT.PRE_COMPTE + ' ' +PRELEVEMENT.PRE_CLERIB as RIB, " & _
                            "DOMICILIATION_DESTINATAIRE.DOD_AGENCE AS BANQUE, " & _
                            "DESTINATAIRE.DEST_MAIL as MAIL, " & _
                            "PRELEVEMENT.PRE_MAIL as MAIL_GENERE, " & _
                            "'" & Replace(TurboDLL.General.gstrSocieteSelectionne, "'", "''") & "' AS SOCIETE " & _
                            " FROM (PRELEVEMENT LEFT JOIN DESTINATAIRE ON PRELEVEMENT.ID_DEST = DESTINATAIRE.ID_DEST) " & _
                            " INNER JOIN DOMICILIATION_DESTINATAIRE ON PRELEVEMENT.DOD_CODE = DOMICILIATION_DESTINATAIRE.DOD_CODE" & _
                            " WHERE PRELEVEMENT.REP_NUM = " & intIdRemise & ";"
                objTableRemise = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strQuery, TurboDLL.AccesModules.ListeModule.ModulePrelevement.BDD, True)
            ' SEPA credit transfers use the beneficiary's country code as the third address line
            ' and fill TELEPHONE with ''.
            Case ModuleSEPACreditTransfert.SCT_HISTORIQUE
                strQuery = "SELECT CREDIT_TRANSFERT.CT_NUM AS ID, " & _
                            "CREDIT_TRANSFERT.CT_RS as NOM, " & _
                            "CREDIT_TRANSFERT.CT_AD1 as ADRESSE1, " & _
                            "CREDIT_TRANSFERT.CT_AD2 as ADRESSE2, " & _
                            "CREDIT_TRANSFERT.CT_BENEF_CODEPAYS as ADRESSE3, " & _
                            "'' AS TELEPHONE, " & _
                            "CREDIT_TRANSFERT.CT_MONTANT as MONTANT, " & _
                            "CREDIT_TRANSFERT.CT_DEVISE as MONNAIE, " & _
                            "CREDIT_TRANSFERT.CT_RI as LIBELLE, " & _
                            "CREDIT_TRANSFERT.CT_REF_ID as REFERENCE, " & _
                            "CREDIT_TRANSFERT.CT_EXECUTION as EXECUTION, " & _
                            "FORMAT(NOW, 'SHORT DATE') as JOUR, " & _
                            "CREDIT_TRANSFERT.CT_IBAN as RIB, " & _
                            "IIF(DOMICILIATION_BENEFICIAIRE.DOB_AGENCE IS NULL, '', DOMICILIATION_BENEFICIAIRE.DOB_AGENCE) AS BANQUE, " & _
                            "BENEFICIAIRE.BENEF_MAIL as MAIL, " & _
                            "CREDIT_TRANSFERT.CT_MAIL_ENVOYE as MAIL_GENERE, " & _
                            "'" & Replace(TurboDLL.General.gstrSocieteSelectionne, "'", "''") & "' AS SOCIETE " & _
                            " FROM (CREDIT_TRANSFERT LEFT JOIN BENEFICIAIRE ON CREDIT_TRANSFERT.ID_BENEF = BENEFICIAIRE.ID_BENEF) " & _
                            " INNER JOIN DOMICILIATION_BENEFICIAIRE ON CREDIT_TRANSFERT.DOB_CODE = DOMICILIATION_BENEFICIAIRE.DOB_CODE" & _
                            " WHERE CREDIT_TRANSFERT.RECT_NUM = " & intIdRemise & ";"
                objTableRemise = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strQuery, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True)
            ' SEPA direct debits also return the mandate reference and ICS. The recipient address
            ' is aliased ADRESSE1_DEST and ADRESSE2_DEST, which leaves the names ADRESSE1 and
            ' ADRESSE2 free for the company address columns added below. The join to MANDAT goes
            ' through the domiciliation code, so a debit can come back once per mandate attached
            ' to that domiciliation.
            Case ModuleSEPADebitDirect.SDD_HISTORIQUE
                strQuery = "SELECT DEBIT_DIRECT.DD_NUM AS ID, " & _
                            "DEBIT_DIRECT.DD_RS as NOM, " & _
                            "DEBIT_DIRECT.DD_AD1 as ADRESSE1_DEST, " & _
                            "DEBIT_DIRECT.DD_AD2 as ADRESSE2_DEST, " & _
                            "DEBIT_DIRECT.DD_DEST_CODEPAYS as ADRESSE3, " & _
                            "'' AS TELEPHONE, " & _
                            "DEBIT_DIRECT.DD_MONTANT as MONTANT, " & _
                            "DEBIT_DIRECT.DD_DEVISE as MONNAIE, " & _
                            "DEBIT_DIRECT.DD_RI as LIBELLE, " & _
                            "DEBIT_DIRECT.DD_REF_ID as REFERENCE, " & _
                            "DEBIT_DIRECT.DD_EXECUTION as EXECUTION, " & _
                            "FORMAT(NOW, 'SHORT DATE') as JOUR, " & _
                            "DEBIT_DIRECT.DD_MANDAT_REF as MANDAT_REF, " & _
                            "MANDAT.MANDAT_ICS as ICS, " & _
                            "DEBIT_DIRECT.DD_IBAN as RIB, " & _
                            "IIF(DOMICILIATION_DESTINATAIRE.DOD_AGENCE IS NULL, '', DOMICILIATION_DESTINATAIRE.DOD_AGENCE) AS BANQUE, " & _
                            "DESTINATAIRE.DEST_MAIL as MAIL, " & _
                            "DEBIT_DIRECT.DD_MAIL_ENVOYE as MAIL_GENERE, " & _
                            "'" & Replace(TurboDLL.General.gstrSocieteSelectionne, "'", "''") & "' AS SOCIETE " & _
                            " FROM (((DEBIT_DIRECT LEFT JOIN DESTINATAIRE ON DEBIT_DIRECT.ID_DEST = DESTINATAIRE.ID_DEST) " & _
                            " INNER JOIN DOMICILIATION_DESTINATAIRE ON DEBIT_DIRECT.DOD_CODE = DOMICILIATION_DESTINATAIRE.DOD_CODE)" & _
                            " INNER JOIN MANDAT ON DOMICILIATION_DESTINATAIRE.DOD_CODE = MANDAT.DOD_CODE)" & _
                            " WHERE DEBIT_DIRECT.REDD_NUM = " & intIdRemise & ";"

                objTableRemise = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strQuery, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, True)

                'Vérification des ICS :( telle le fait d'associer le dernier leur. (bug chez le client car un bon code est associé a une mauvaise référence de mandat)
                Dim objTableauDebbugage As DataTable = objTableRemise.Copy
                ' The check compares each row's mandate reference, IBAN and joined ICS with an
                ' existing MANDAT/domiciliation pair, and drops rows where that combination does
                ' not exist.
                Dim intRow As Integer
                Dim strIban As String
                Dim strICS As String
                Dim reftDebitDirectTmp As DataTable
                Dim strRefMandat As String
                Dim strQueryTMP As String

                Try
                    ' Goes from the last row down, so that RemoveAt only moves rows that have
                    ' already been checked. With three rows, removing index 2 leaves indexes 1 and
                    ' 0 where they were.
                    For intRow = objTableRemise.Rows.Count - 1 To 0 Step -1
                        strRefMandat = objTableRemise.Rows(intRow)("MANDAT_REF")
                        strIban = objTableRemise.Rows(intRow)("RIB")
                        strICS = objTableRemise.Rows(intRow)("ICS")

                        ' Quotes inside each value are doubled for the same reason as the company
                        ' name literal.
                        strQueryTMP = "SELECT DOMICILIATION_DESTINATAIRE.DOD_CODE FROM MANDAT, DOMICILIATION_DESTINATAIRE " & _
                            " WHERE MANDAT_REF = '" & Replace(strRefMandat, "'", "''") & "' AND DOD_IBAN = '" & Replace(strIban, "'", "''") & "' AND MANDAT_ICS = '" & _
                            Replace(strICS, "'", "''") & "' AND " & _
                            " DOMICILIATION_DESTINATAIRE.DOD_CODE = MANDAT.DOD_CODE"
                        reftDebitDirectTmp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strQueryTMP, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, True)
                        ' A row is removed when the lookup returns no table or returns zero rows.
                        If IsNothing(reftDebitDirectTmp) OrElse reftDebitDirectTmp.Rows.Count = 0 Then
                            objTableRemise.Rows.RemoveAt(intRow)
                        End If
                    Next

                    ' If every row was removed, the unfiltered copy is restored, so the letters
                    ' are still produced instead of none.
                    If objTableRemise.Rows.Count = 0 Then
                        objTableRemise = objTableauDebbugage.Copy
                    End If

                Catch ex As Exception
                    ' Any failure in the check, such as a null mandate reference or IBAN that
                    ' cannot be assigned to a String, also restores the unfiltered copy.
                    objTableRemise = objTableauDebbugage.Copy
                End Try

                'on récupere dans SOCIETE, ADRESSE1, ADRESSE2, CP VILLE
                If Not objTableRemise Is Nothing AndAlso objTableRemise.Rows.Count > 0 Then
                    ' Adds the company's address as three extra columns. Columns.Add throws
                    ' DuplicateNameException if the name is already present, which is why the
                    ' query above avoids these aliases.
                    objTableRemise.Columns.Add("ADRESSE1")
                    objTableRemise.Columns.Add("ADRESSE2")
                    objTableRemise.Columns.Add("CP VILLE")

                    Dim row As DataRow
                    ' The same company values go into every row; CP VILLE joins postcode and city
                    ' with one space, for example "75001" and "PARIS" give "75001 PARIS".
                    For Each row In objTableRemise.Rows
                        row("ADRESSE1") = societeSelectionnee.strAdresse1
                        row("ADRESSE2") = societeSelectionnee.strAdresse2
                        row("CP VILLE") = societeSelectionnee.strCP & " " & societeSelectionnee.strVille
                    Next
                End If
            ' SEPA B2B direct debits use the same columns as the core SEPA query, without the
            ' mandate join and without the ICS check and company address step.
            Case ModuleSEPADebitDirectB2B.SDD_B2B_HISTORIQUE
                strQuery = "SELECT DEBIT_DIRECT.DD_NUM AS ID, " & _
                            "DEBIT_DIRECT.DD_RS as NOM, " & _
                            "DEBIT_DIRECT.DD_AD1 as ADRESSE1, " & _
                            "DEBIT_DIRECT.DD_AD2 as ADRESSE2, " & _
                            "DEBIT_DIRECT.DD_DEST_CODEPAYS as ADRESSE3, " & _
                            "'' AS TELEPHONE, " & _
                            "DEBIT_DIRECT.DD_MONTANT as MONTANT, " & _
                            "DEBIT_DIRECT.DD_DEVISE as MONNAIE, " & _
                            "DEBIT_DIRECT.DD_RI as LIBELLE, " & _
                            "DEBIT_DIRECT.DD_REF_ID as REFERENCE, " & _
                            "DEBIT_DIRECT.DD_EXECUTION as EXECUTION, " & _
                            "FORMAT(NOW, 'SHORT DATE') as JOUR, " & _
                            "DEBIT_DIRECT.DD_IBAN as RIB, " & _
                            "IIF(DOMICILIATION_DESTINATAIRE.DOD_AGENCE IS NULL, '', DOMICILIATION_DESTINATAIRE.DOD_AGENCE) AS BANQUE, " & _
                            "DESTINATAIRE.DEST_MAIL as MAIL, " & _
                            "DEBIT_DIRECT.DD_MAIL_ENVOYE as MAIL_GENERE, " & _
                            "'" & Replace(TurboDLL.General.gstrSocieteSelectionne, "'", "''") & "' AS SOCIETE " & _
                            " FROM (DEBIT_DIRECT LEFT JOIN DESTINATAIRE ON DEBIT_DIRECT.ID_DEST = DESTINATAIRE.ID_DEST) " & _
                            " INNER JOIN DOMICILIATION_DESTINATAIRE ON DEBIT_DIRECT.DOD_CODE = DOMICILIATION_DESTINATAIRE.DOD_CODE" & _
                            " WHERE DEBIT_DIRECT.REDD_NUM = " & intIdRemise & ";"
                objTableRemise = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strQuery, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True)
            ' SEPA request-for-payment rows come from DEMANDE_REGLEMENT and are filtered on
            ' REDRE_NUM, with the same column aliases as the SEPA transfer branch.
            Case ModuleSEPAmailRUBIS.SMR_HISTORIQUE
                strQuery = "SELECT DEMANDE_REGLEMENT.DRE_NUM AS ID, " & _
                            "DEMANDE_REGLEMENT.DRE_RS as NOM, " & _
                            "DEMANDE_REGLEMENT.DRE_AD1 as ADRESSE1, " & _
                            "DEMANDE_REGLEMENT.DRE_AD2 as ADRESSE2, " & _
                            "DEMANDE_REGLEMENT.DRE_DEST_CODEPAYS as ADRESSE3, " & _
                            "'' AS TELEPHONE, " & _
                            "DEMANDE_REGLEMENT.DRE_MONTANT as MONTANT, " & _
                            "DEMANDE_REGLEMENT.DRE_DEVISE as MONNAIE, " & _
                            "DEMANDE_REGLEMENT.DRE_RI as LIBELLE, " & _
                            "DEMANDE_REGLEMENT.DRE_REF_ID as REFERENCE, " & _
                            "DEMANDE_REGLEMENT.DRE_EXECUTION as EXECUTION, " & _
                            "FORMAT(NOW, 'SHORT DATE') as JOUR, " & _
                            "DEMANDE_REGLEMENT.DRE_IBAN as RIB, " & _
                            "IIF(DOMICILIATION_DESTINATAIRE.DOD_AGENCE IS NULL, '', DOMICILIATION_DESTINATAIRE.DOD_AGENCE) AS BANQUE, " & _
                            "DESTINATAIRE.DEST_MAIL as MAIL, " & _
                            "DEMANDE_REGLEMENT.DRE_MAIL_ENVOYE as MAIL_GENERE, " & _
                            "'" & Replace(TurboDLL.General.gstrSocieteSelectionne, "'", "''") & "' AS SOCIETE " & _
                            " FROM (DEMANDE_REGLEMENT LEFT JOIN DESTINATAIRE ON DEMANDE_REGLEMENT.ID_DEST = DESTINATAIRE.ID_DEST) " & _
                            " INNER JOIN DOMICILIATION_DESTINATAIRE ON DEMANDE_REGLEMENT.DOD_CODE = DOMICILIATION_DESTINATAIRE.DOD_CODE" & _
                            " WHERE DEMANDE_REGLEMENT.REDRE_NUM = " & intIdRemise & ";"
                objTableRemise = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strQuery, TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)
        End Select

        ' A missing table and an empty table both give False.
        If objTableRemise Is Nothing OrElse objTableRemise.Rows.Count = 0 Then
            Return False
        Else
            Return True
        End If

    End Function


    '******************************************************************
    ' TITRE     :  Fusionner
    ' TACHE     :  Fusionner la lettre d'accompagnement
    ' PARAMETRE :  I:
    '           :  O:
    '           :  E:
    '           :  S: 
    '******************************************************************
    Private Function Fusionner() As Boolean
        ' Produces the merged document and returns True. On any exception it shows a message and
        ' returns False, which makes FormOperation_Closing cancel the close.
        Dim strFichier As String = Nothing
        Dim intIndexDebutDernierBloc As Integer = 0
        ' Path of the selected template; cboLettre.Text holds the bare upper-case file name bound
        ' by RemplirComboLettres.
        Dim strPathFichier As String = TurboDLL.BaseDeDonnees.gstrCheminDonnees & "\" & cboLettre.Text
        Dim objTableColonnesLettreType() As String = Nothing
        Dim objTableColonnesSQL() As String = Nothing

        Try

            ' If the template was deleted after the list was filled, the method returns False
            ' without a message and the dialog stays open.
            Dim gestFichier As New GestionFichier(TurboDLL.BaseDeDonnees.gstrCheminDonnees, cboLettre.Text)
            If Not File.Exists(strPathFichier) Then
                Return False
            End If

            ' The whole RTF text is loaded into memory as one string.
            strFichier = gestFichier.LireFichierComplet

            'On enlève le dernier "}" du fichier
            intIndexDebutDernierBloc = 0

            ' The last "}" closes the RTF document. It is removed so that pages can be appended
            ' inside the document and one final "}" added after all rows. If no "}" is found (-1),
            ' or it is the first character (0), the text is kept as it is.
            intIndexDebutDernierBloc = strFichier.LastIndexOf("}")
            If intIndexDebutDernierBloc > 0 Then
                'on supprime le dernier "}"
                strFichier = strFichier.Substring(0, intIndexDebutDernierBloc)
            End If

            'On définit les tableaux contenant les colonnes de la lettre de fusion et les colonnes de la table SQL récupérée
            Select Case gstrNoeudSelectionne
                ' Each pair of arrays is index-aligned: entry i of the template array is the
                ' placeholder label users type in the letter, and entry i of the SQL array is the
                ' column alias from RecupererDonneesRemise that will fill it.
                Case TurboDLL.AccesModules.ListeModule.ModuleVirement.VIR_HISTORIQUE, TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_HISTORIQUE
                    objTableColonnesLettreType = New String() {"NOM OU RAISON SOCIALE", "ADRESSE", "COMPLEMENT ADRESSE", "CODE POSTAL", _
                        "VILLE", "TELEPHONE", "MONTANT", "MONNAIE", "LIBELLE", "REFERENCE", "DATE EXECUTION", "DATE DU JOUR", _
                        "RIB", "BANQUE", "SOCIETE"}
                    ' For example, "<< NOM OU RAISON SOCIALE >>" is first renamed "<< NOM >>", and
                    ' then for each row "<< NOM >>" is replaced with that row's NOM value.
                    objTableColonnesSQL = New String() {"NOM", "ADRESSE", "COMPLEMENT", "CP", "VILLE", "TELEPHONE", "MONTANT", _
                        "MONNAIE", "LIBELLE", "REFERENCE", "EXECUTION", "JOUR", "RIB", "BANQUE", "SOCIETE"}
                ' For this module, the labels "MOTIF 1", "REF OPERATION" and "IBAN" map to the
                ' query columns LIBELLE, REFERENCE and RIB.
                Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.VIREUR_HISTORIQUE
                    objTableColonnesLettreType = New String() {"NOM OU RAISON SOCIALE", "ADRESSE 1", "ADRESSE 2", "ADRESSE 3", _
                                                               "TELEPHONE", "MONTANT", "MONNAIE", "MOTIF 1", "REF OPERATION", _
                                                               "DATE EXECUTION", "DATE DU JOUR", "IBAN", "BANQUE", "SOCIETE"}

                    objTableColonnesSQL = New String() {"NOM", "ADRESSE1", "ADRESSE2", "ADRESSE3", "TELEPHONE", "MONTANT", _
                        "MONNAIE", "LIBELLE", "REFERENCE", "EXECUTION", "JOUR", "RIB", "BANQUE", "SOCIETE"}

                ' Several labels in this group point to the same column: for example, both date
                ' labels at the end map to EXECUTION, and "DESTINATAIRE" maps to NOM.
                Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_HISTORIQUE, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_HISTORIQUE, _
                    TurboDLL.AccesModules.ListeModule.ModuleMT101.MT101_HISTORIQUE, TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_HISTORIQUE, _
                    TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_HISTORIQUE
                    'Ajout de DESTINATAIRE SEPA, ADRESSE 1, ADRESSE 2, CP VILLE
                    objTableColonnesLettreType = New String() {"NOM OU RAISON SOCIALE", "ADRESSE 1", "ADRESSE 2", "ADRESSE 3", _
                                                               "TELEPHONE", "MONTANT", "MONNAIE", "MOTIF 1", "REF OPERATION", _
                                                               "DATE EXECUTION", "DATE DU JOUR", "IBAN", "BANQUE", "SOCIETE", _
                                                               "CP VILLE", "DESTINATAIRE", "ADRESSE 1 DESTINATAIRE", _
                                                               "ADRESSE 2 DESTINATAIRE", "MAIL DESTINATAIRE", _
                                                               "DATE PRELEVEMENT", "PROCHAIN PRELEVEMENT"}
                    ' Repeated column names in this array cause no harm in the later per-row step:
                    ' Replace fills every occurrence of a placeholder at once, so a repeated name
                    ' finds nothing left to replace.
                    objTableColonnesSQL = New String() {"NOM", "ADRESSE1", "ADRESSE2", "ADRESSE3", "TELEPHONE", "MONTANT", _
                        "MONNAIE", "LIBELLE", "REFERENCE", "EXECUTION", "JOUR", "RIB", "BANQUE", "SOCIETE", _
                        "ADRESSE2", "NOM", "ADRESSE1", "ADRESSE2", "MAIL", "EXECUTION", "EXECUTION"}

                ' Adds the mandate reference and ICS labels. Here "NOM OU RAISON SOCIALE" and
                ' "SOCIETE" are both filled from the company name column, and "DESTINATAIRE" from
                ' the debtor's NOM.
                Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_HISTORIQUE
                    'Ajout de REFERENCE MANDAT, ICS, DESTINATAIRE SDD, ADRESSE 1, ADRESSE 2, CP VILLE, 
                    objTableColonnesLettreType = New String() {"NOM OU RAISON SOCIALE", "ADRESSE 1", "ADRESSE 2", "ADRESSE 3", _
                                                               "TELEPHONE", "MONTANT", "MONNAIE", "MOTIF 1", "REF OPERATION", _
                                                               "DATE EXECUTION", "DATE DU JOUR", "IBAN", "BANQUE", "SOCIETE", _
                                                               "REFERENCE MANDAT", "ICS", "CP VILLE", "DESTINATAIRE", "ADRESSE 1 DESTINATAIRE", _
                                                               "ADRESSE 2 DESTINATAIRE", "MAIL DESTINATAIRE", _
                                                               "DATE PRELEVEMENT", "PROCHAIN PRELEVEMENT"}
                    ' CP VILLE, ADRESSE1 and ADRESSE2 are the company columns added in the ICS
                    ' step; ADRESSE1_DEST and ADRESSE2_DEST hold the debtor's address.
                    objTableColonnesSQL = New String() {"SOCIETE", "ADRESSE1", "ADRESSE2", "ADRESSE3", "TELEPHONE", "MONTANT", _
                        "MONNAIE", "LIBELLE", "REFERENCE", "EXECUTION", "JOUR", "RIB", "BANQUE", "SOCIETE", "MANDAT_REF", "ICS", _
                        "CP VILLE", "NOM", "ADRESSE1_DEST", "ADRESSE2_DEST", "MAIL", "EXECUTION", "EXECUTION"}
            End Select

            ' If the node matches no case, both arrays stay Nothing and the loop below throws; the
            ' exception ends up in the Catch at the end of the method.
            Dim objStrBuild As StringBuilder = New StringBuilder(strFichier)

            'On remplace les parties à fusionner.
            For i As Integer = 0 To objTableColonnesLettreType.Length - 1
                ' The "<< " and " >>" delimiters are part of the searched text, so "<< ADRESSE >>"
                ' is not matched inside "<< COMPLEMENT ADRESSE >>".
                objStrBuild = objStrBuild.Replace("<< " & objTableColonnesLettreType(i) & " >>", "<< " & objTableColonnesSQL(i) & " >>")
            Next


            ' strResteDuPapier is the body of one page, already renamed to column names but not
            ' yet filled. A copy of it is appended for each row after the first.
            Dim strResteDuPapier As String = Nothing
            'Si le début du fichier commence par { (normal) alors on le supprime car on gère le début de page nous-même
            If objStrBuild.ToString(0, 1) = "{" Then
                ' Drops only the opening "{", so that the appended pages sit inside the single
                ' document group opened at the start of the builder.
                strResteDuPapier = objStrBuild.ToString(1, objStrBuild.Length - 1)
            Else
                strResteDuPapier = objStrBuild.ToString()
            End If

            'tri par ordre alphabétique
            Try
                ' The rows are sorted by name when a NOM column exists; ToTable makes a new table
                ' in that order, so the pages come out alphabetically.
                If Not objTableRemise Is Nothing AndAlso objTableRemise.Columns.Contains("NOM") Then
                    ' If sorting fails, the error is logged and the merge continues with the rows
                    ' in their original order.
                    objTableRemise.DefaultView.Sort = "NOM ASC"
                    objTableRemise = objTableRemise.DefaultView.ToTable()
                End If
            Catch ex As Exception
                TurboDLL.General.AddErreurSev2ToLog("Erreur lors du tri des lettres de fusion par nom : " & ex.Message & ex.StackTrace)
            End Try

            'Envoi vers l'imprimante ou création du fichier contenant les lettres fusionnées
            If radFichier.Checked OrElse radImprimante.Checked Then

                ' The builder starts as the first page. For each row i, filling the placeholders
                ' changes only the page appended last, because earlier pages have no placeholders
                ' left. With three rows, the loop fills page 1, appends page 2, fills it, appends
                ' page 3, fills it, and then stops appending.
                For i As Integer = 0 To objTableRemise.Rows.Count - 1
                    'Boucle de remplacement des champs à l'intérieur de chaque "page"

                    For u As Integer = 0 To objTableColonnesSQL.Length - 1
                        ' Amounts are formatted with two decimals, and " €" is appended only in
                        ' the SEPA direct debit case.
                        If objTableColonnesSQL(u) = "MONTANT" Then
                            objStrBuild = objStrBuild.Replace("<< " & objTableColonnesSQL(u) & " >>", TurboDLL.General.FormaterMontant(objTableRemise.Rows(i)(objTableColonnesSQL(u)), 2) + If(gstrNoeudSelectionne = TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_HISTORIQUE, " €", ""))
                        ElseIf objTableColonnesSQL(u) = "RIB" AndAlso gstrNoeudSelectionne = TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_HISTORIQUE Then
                            ' In the SEPA direct debit case only, the IBAN is passed through
                            ' GeneralFormaterIbanBban with argument 1 before it is inserted.
                            objStrBuild = objStrBuild.Replace("<< " & objTableColonnesSQL(u) & " >>", GeneralFormaterIbanBban(objTableRemise.Rows(i)(objTableColonnesSQL(u)), 1))
                        Else
                            ' Null cells are set to "" in the table itself, so the placeholder
                            ' becomes empty instead of receiving a null value.
                            If IsDBNull(objTableRemise.Rows(i)(objTableColonnesSQL(u))) OrElse IsNothing(objTableRemise.Rows(i)(objTableColonnesSQL(u))) Then
                                objTableRemise.Rows(i)(objTableColonnesSQL(u)) = ""
                            End If
                            objStrBuild = objStrBuild.Replace("<< " & objTableColonnesSQL(u) & " >>", objTableRemise.Rows(i)(objTableColonnesSQL(u)))
                        End If
                    Next
                    ' No separator follows the last row, so the document does not end with an
                    ' empty page.
                    If i <> objTableRemise.Rows.Count - 1 Then
                        ' \page is the RTF page break control word; it is followed by a new copy
                        ' of the unfilled page.
                        objStrBuild = objStrBuild.Append(" \page")
                        objStrBuild = objStrBuild.Append(strResteDuPapier)
                    End If
                Next

                'ajout de la "}"
                objStrBuild = objStrBuild.Append("}")

                'Nous generons un fichier avec toutes les lettres en interne pour alimenter par la suite
                ' soit une fenetre de previsualisation soit un impresseur. On evite ainsi les problemes de memoire
                Dim gstrNomFichier As String

                ' The file option writes to the user's chosen path. The printer option writes to a
                ' fixed temporary name in the data folder, and FormOperation_Closing opens that
                ' same path for the preview.
                If radFichier.Checked Then
                    gstrNomFichier = txtNomFichier.Text
                Else
                    gstrNomFichier = TurboDLL.BaseDeDonnees.gstrCheminDonnees & "\~@@@@@@1.RTF"
                End If

                'Création du fichier en sortie
                Dim objFile As New FileStream(gstrNomFichier, FileMode.Create, FileAccess.Write)
                ' FileMode.Create overwrites any existing file of that name, for example the
                ' temporary file from an earlier print.
                Dim objWrite As New StreamWriter(objFile, System.Text.Encoding.Default)
                ' The Finally block closes the writer even if a write fails, so the file is not
                ' left locked; the exception still reaches the outer Catch.
                Try

                ' Output is written in slices of 4,000,000 characters. A 9,000,000-character
                ' document is written as 4M, 4M and then the remaining 1M. At exactly 8,000,000
                ' the loop writes two slices and the final write is empty.
                If objStrBuild.Length < 4000000 Then
                    objWrite.Write(objStrBuild.ToString())
                Else

                    Do
                        ' Each slice is removed from the builder after it is written, so the next
                        ' ToString(0, 4000000) takes the following characters.
                        objWrite.Write(objStrBuild.ToString(0, 4000000))
                        objStrBuild.Remove(0, 4000000)
                    Loop While objStrBuild.Length >= 4000000
                    objWrite.Write(objStrBuild.ToString(0, objStrBuild.Length))
                End If


                'Fermeture du fichier
                Finally
                    ' Closing the StreamWriter also closes the underlying FileStream.
                    objWrite.Close()
                End Try
                If radFichier.Checked Then
                    strFichier = gstrNomFichier
                Else
                    strFichier = Nothing
                End If
                objWrite = Nothing
            Else
                'Envoi par mail
                Dim objListeCourriels As New FormGenerationMails(objTableRemise, objStrBuild.ToString(), objTableColonnesSQL)
                ' In the mail option the template still has the renamed but unfilled placeholders.
                ' The row table and the column array are passed to FormGenerationMails, and the
                ' dialog is shown modally before the method returns.
                objListeCourriels.ShowDialog()
            End If


            ' True for all three options, including after the mail dialog closes.
            Return True
        Catch ex As System.Exception
            ' An OutOfMemoryException shows a specific message. Any other failure is logged and
            ' shown, then returns False, which keeps the dialog open.
            If ex.GetType Is GetType(OutOfMemoryException) Then
                ' Code 8999 is used for both messages, with a fixed text for an out-of-memory
                ' failure and the exception text otherwise.
                AlerteAfficherMessage(8999, "Le texte est trop long pour être inséré dans un mail.")
            Else
                TurboDLL.General.AddErreurSev2ToLog("Erreur lors de la fusion de la lettre : " & ex.Message & ex.StackTrace)
                AlerteAfficherMessage(8999, ex.Message)
            End If
            Return False
        End Try

    End Function

    '******************************************************************
    ' TITRE     :  Form_KeyDown
    ' TACHE     :  Gestion des frappes clavier pour simuler la tabulation
    '				'entrée' et 'échappement'
    ' PARAMETRE :  Renvoyés par l'evènement
    '******************************************************************
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter moves focus to the next control as Tab would, instead of confirming the dialog.
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
        ' Escape closes through the Quitter button, so it follows the same path as clicking it.
        If e.KeyCode = Keys.Escape Then
            btnQuitter.PerformClick()
        End If
    End Sub

    '******************************************************************
    ' TITRE     :  FormOperation_HelpRequested
    ' TACHE     :  Gestion de l'aide 
    ' PARAMETRE :  Renvoyés par l'evènement
    '******************************************************************
    Private Sub FormOperation_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Sets the help context to the letter topic, then passes the request to the main form's
        ' help handler.
        Aide.AideMajParametres("-1", "", "LETTRE")
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    '******************************************************************
    ' TITRE     :  FormOperation_Load
    ' TACHE     :  Initialiser le formulaire
    ' PARAMETRE :  I:
    '           :  O:
    '           :  E: evènements
    '           :  S: 
    '******************************************************************
    Private Sub FormOperation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Fills the summary fields from the remittance selected in the grid, fills the template
        ' list, enables merging if any template exists, and loads the remittance rows. It is also
        ' called again by btnCreerLettre to refresh the form.
        Dim rowItem As DataRow
        Dim objGridView As DevExpress.XtraGrid.Views.Grid.GridView
        Dim strTypeBordereau As String
        Dim strTmp As String
        ' The selected grid row supplies the remittance number and the summary figures; the column
        ' names read from it depend on the node, case by case.
        objGridView = DataGrid1.DatagridRecupererView
        rowItem = DataGrid1.DataGridRecupererLigneSelectionnee(objGridView)
        strTypeBordereau = ""
        ' The company name is shown read-only; the same value is inserted into every query as the
        ' SOCIETE column.
        txtSociete.Text = TurboDLL.General.gstrSocieteSelectionne

        ' strTypeBordereau gets a prefix such as "Virement" or "SEPAmail", which
        ' RemplirComboLettres uses to preselect the first template whose name starts with it.
        Select Case gstrNoeudSelectionne
            ' Each case reads the key column of its own remittance table (REV_NUM, REP_NUM,
            ' RECT_NUM, REDD_NUM or REDRE_NUM), which matches the column filtered in the same case
            ' of RecupererDonneesRemise.
            Case TurboDLL.AccesModules.ListeModule.ModuleVirement.VIR_HISTORIQUE
                'Récupération de la réference de la remise
                intIdRemise = rowItem("REV_NUM")
                txtDateExecution.Text = rowItem("REV_CREATION")
                lblNombre.Text = TurboDLL.General.Traduire("Nombre de virements") & " :"
                txtNombre.Text = rowItem("NB_VIREMENTS")
                ' The total goes through FormaterMontant with two decimals, then through CDbl, and
                ' is shown with " EUR".
                strTmp = rowItem("VIR_MONTANT")
                txtMontant.Text = CDbl(TurboDLL.General.FormaterMontant(strTmp, 2)) & " EUR"
                lblType.Text = TurboDLL.General.Traduire("Type de virement") & " :"
                txtType.Text = rowItem("TYV_CODE")
                strTypeBordereau = "Virement"
            Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.VIREUR_HISTORIQUE
                'Récupération de la réference de la remise
                intIdRemise = rowItem("REV_NUM")
                txtDateExecution.Text = rowItem("REV_CREATION")
                lblNombre.Text = TurboDLL.General.Traduire("Nombre de virements") & " :"
                txtNombre.Text = rowItem("NB_VIREMENTS")
                strTmp = rowItem("VIR_MONTANT")
                txtMontant.Text = CDbl(TurboDLL.General.FormaterMontant(strTmp, 2)) & " EUR"
                lblType.Visible = False
                txtType.Visible = False
                strTypeBordereau = "VIREUR"
            Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_HISTORIQUE, TurboDLL.AccesModules.ListeModule.ModuleMT101.MT101_HISTORIQUE
                'Récupération de la réference de la remise
                intIdRemise = rowItem("REV_NUM")
                txtDateExecution.Text = rowItem("REV_CREATION")
                lblNombre.Text = TurboDLL.General.Traduire("Nombre de virements") & " :"
                txtNombre.Text = rowItem("NB_VIREMENTS")
                strTmp = rowItem("VIR_MONTANT")
                ' A total of exactly "0" is shown as "---". Other totals use the decimal count and
                ' currency stored on the row instead of a fixed EUR.
                If strTmp = "0" Then
                    txtMontant.Text = "---"
                Else
                    txtMontant.Text = TurboDLL.General.FormaterMontant(strTmp, rowItem("VIR_NBDECIMALE")) & " " & rowItem("VIR_DEVISE").ToString()
                End If
                lblType.Visible = False
                txtType.Visible = False
                strTypeBordereau = "VIRINT"

            Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_HISTORIQUE

                'Récupération de la réference de la remise
                intIdRemise = rowItem("REP_NUM")
                ' Direct debits use the REP_ columns and show the debit type code in the type box.
                txtDateExecution.Text = rowItem("REP_CREATION")
                lblNombre.Text = TurboDLL.General.Traduire("Nombre de prélèvements") & " :"
                txtNombre.Text = rowItem("NB_PRELEVEMENTS")
                lblType.Text = TurboDLL.General.Traduire("Type de prélèvement") & " :"
                strTmp = rowItem("PRE_MONTANT")
                txtMontant.Text = CDbl(TurboDLL.General.FormaterMontant(strTmp, 2)) & " EUR"
                lblType.Text = "Type de prélèvement :"
                txtType.Text = rowItem("TYP_CODE")
                strTypeBordereau = "Prelevement"

            ' The SEPA cases hide the type label and box, and show "---" for a zero total, the
            ' same as the international case.
            Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_HISTORIQUE
                'Récupération du num du bordereau
                intIdRemise = rowItem("RECT_NUM")
                txtDateExecution.Text = rowItem("RECT_CREATION")
                lblNombre.Text = TurboDLL.General.Traduire("Nombre de virements SEPA") & " :"
                txtNombre.Text = rowItem("NB_SCT")
                strTmp = rowItem("CT_MONTANT")
                If strTmp = "0" Then
                    txtMontant.Text = "---"
                Else
                    txtMontant.Text = CDbl(TurboDLL.General.FormaterMontant(strTmp, 2)) & " EUR"
                End If

                lblType.Visible = False
                txtType.Visible = False
                strTypeBordereau = "Eurovirement"

            ' SEPA direct debit summary; its prefix "Europrelevement" preselects the matching
            ' template.
            Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_HISTORIQUE
                'Récupération de la réference de la remise
                intIdRemise = rowItem("REDD_NUM")
                txtDateExecution.Text = rowItem("REDD_CREATION")
                lblNombre.Text = TurboDLL.General.Traduire("Nombre de prélèvements SEPA") & " :"
                txtNombre.Text = rowItem("NB_SDD")
                strTmp = rowItem("DD_MONTANT")
                If strTmp = "0" Then
                    txtMontant.Text = "---"
                Else
                    txtMontant.Text = CDbl(TurboDLL.General.FormaterMontant(strTmp, 2)) & " EUR"
                End If
                lblType.Visible = False
                txtType.Visible = False
                strTypeBordereau = "Europrelevement"

            ' Request-for-payment summary, using the REDRE_ columns.
            Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_HISTORIQUE
                'Récupération de la réference de la remise
                intIdRemise = rowItem("REDRE_NUM")
                txtDateExecution.Text = rowItem("REDRE_CREATION")
                lblNombre.Text = TurboDLL.General.Traduire("Nombre de demandes de règlements") & " :"
                txtNombre.Text = rowItem("NB_DRE")
                strTmp = rowItem("DRE_MONTANT")

                If strTmp = "0" Then
                    txtMontant.Text = "---"
                Else
                    txtMontant.Text = CDbl(TurboDLL.General.FormaterMontant(strTmp, 2)) & " EUR"
                End If
                lblType.Visible = False
                txtType.Visible = False
                strTypeBordereau = "SEPAmail"
        End Select

        'Remplissage de la comboBox des lettres
        RemplirComboLettres(strTypeBordereau)


        'Activation des boutons
        If cboLettre.Items.Count > 0 Then
            ' The merge button is only ever enabled here, never disabled, so on a reload it keeps
            ' whatever state it had before.
            btnFusionner.Enabled = True
        End If


        ' Runs after the combo is filled; its result is not checked, so an empty remittance is
        ' only found out when the merge runs.
        RecupererDonneesRemise()

    End Sub

    '******************************************************************
    ' TITRE     :  FormOperation_Closing
    ' TACHE     :  Demander au module de choix de la lettre de fusionner
    '				la lettre
    ' PARAMETRE :  I:
    '           :  O:
    '           :  E:
    '           :  S:  e.cancel = True si saisie invalide
    '******************************************************************
    Private Sub FormOperation_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The preview is shown by default and only for the printer option; the file and mail
        ' options turn it off below.
        Dim blnPrevisualiser As Boolean = True

        ' Only an OK close triggers validation and merging; any other result closes without doing
        ' anything.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            ' A positive code shows its message and sets e.Cancel, so the dialog stays open for
            ' the user to correct the field.
            Dim Erreur As Integer = TestValidationChamps()
            If Erreur = -1 Then Return 'Saisie encore non terminée
            If Erreur > 0 Then
                AlerteAfficherMessage(Erreur)
                Me.Refresh()
                e.Cancel = True
            Else
                Dim blnFusionOK As Boolean
                'Controle complementaires sur chemin de fichiers
                If Me.radFichier.Checked Then
                    ' The folder of the chosen path must already exist; the message names that
                    ' folder, and the close is cancelled before any merge work is done.
                    Dim strFichier As String = IO.Path.GetDirectoryName(Me.txtNomFichier.Text)
                    If Not Directory.Exists(strFichier) Then
                        AlerteAfficherMessage(8322, strFichier)
                        Me.Refresh()
                        e.Cancel = True
                        Return
                    End If
                    blnPrevisualiser = False
                End If

                If Me.radMail.Checked Then
                    blnPrevisualiser = False
                End If

                'Création de la lettre de fusion
                blnFusionOK = Fusionner()

                'Affichage de la fenêtre de prévisualisation si nécessaire
                If blnFusionOK Then
                    ' The preview opens the fixed temporary file that Fusionner wrote in the
                    ' printer option.
                    If blnPrevisualiser Then
                        Dim objFrmPrint As New FormPrevisualisation
                        objFrmPrint.Imprimer(TurboDLL.BaseDeDonnees.gstrCheminDonnees & "\~@@@@@@1.RTF")
                    End If
                Else
                    ' A failed merge keeps the dialog open; Fusionner has already shown its own
                    ' message.
                    e.Cancel = True
                End If
            End If
        ElseIf Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
        End If

    End Sub

    '*******************************************************************
    ' TITRE     :  btnCheminFichier_Click 
    ' TACHE     :  Permet d'affecter le chemin de fichier dans la textbox du nom de fichier
    ' PARAMETRE :  sender : control qui abrite l event
    '           :  e : argument de levenement
    '*******************************************************************
    Private Sub btnCheminFichier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheminFichier.Click
        ' The save dialog starts in the application's folder, and the chosen path is copied into
        ' the file name box.
        SaveFileDialog1.InitialDirectory = My.Application.Info.DirectoryPath
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtNomFichier.Text = SaveFileDialog1.FileName
        End If
        ' Focus returns to the box with the caret at the end, whether or not the dialog was
        ' cancelled.
        txtNomFichier.Focus()
        txtNomFichier.SelectionStart = txtNomFichier.Text.Length()
    End Sub

    '*******************************************************************
    ' TITRE     :  cboLettres_SelectedIndexChanged
    ' TACHE     :  
    ' PARAMETRE :  sender : control qui abrite l event
    '           :  e : argument de levenement
    '*******************************************************************
    Private Sub cboLettres_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLettre.SelectedIndexChanged
        ' Ignores the changes raised while RemplirComboLettres rebinds the list.
        If blnActiverEventCboSelectChanged Then
            ' With no template selected, both the edit and merge buttons are disabled.
            If cboLettre.SelectedIndex = -1 Then
                btnModifierLettre.Enabled = False
                btnFusionner.Enabled = False
            Else
                btnModifierLettre.Enabled = True
                ' The merge button stays disabled if the file option is chosen and no file name is
                ' given yet, the same rule as TestValidationChamps.
                If radFichier.Checked AndAlso txtNomFichier.Text = "" Then
                    btnFusionner.Enabled = False
                Else
                    btnFusionner.Enabled = True
                End If

            End If
        End If
    End Sub


    ''' <summary>
    ''' Shows the file name box and browse button only for the file option, and re-applies the
    ''' merge-button rule for it.
    ''' </summary>
    Private Sub radFichier_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radFichier.CheckedChanged
        If radFichier.Checked Then
            txtNomFichier.Visible = True
            btnCheminFichier.Visible = True
            ' Merging needs both a selected template and a file name when the file option is
            ' chosen.
            If cboLettre.SelectedIndex = -1 OrElse txtNomFichier.Text = "" Then
                btnFusionner.Enabled = False
            Else
                btnFusionner.Enabled = True
            End If
        Else
            txtNomFichier.Visible = False
            btnCheminFichier.Visible = False
            ' Leaving the file option always enables merging, even if no template is selected;
            ' TestValidationChamps still blocks an empty letter at close.
            btnFusionner.Enabled = True
        End If

        ' The caption gets " : *" while the file option is chosen, to mark that a file name is
        ' required.
        If radFichier.Checked Then
            radFichier.Text = "Fichier : *"

        Else
            radFichier.Text = "Fichier"
        End If
    End Sub

    Private Sub btnModifierLettre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModifierLettre.Click
        Dim strPath As String
        Dim objForm As FormLettreDeFusion

        ' Opens the selected template in the letter editor, using its full path in the data
        ' folder.
        strPath = System.IO.Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, cboLettre.Text)
        objForm = New FormLettreDeFusion(strPath, False, Nothing, True)
        objForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Asks for a new template name, opens the editor on that path, and then re-runs the form load
    ''' so the new file appears in the list.
    ''' </summary>
    Private Sub btnCreerLettre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreerLettre.Click
        Dim strPath As String
        Dim objForm As FormLettreDeFusion
        Dim strNomFichier As String = Nothing

        ' Using disposes the name dialog once SelectedFile has been read.
        Using objFrmChoixNomLettreFusion As New FormChoixNomLettreFusion()
            objFrmChoixNomLettreFusion.ShowDialog()
            strNomFichier = objFrmChoixNomLettreFusion.SelectedFile
        End Using

        ' A blank name, for example after cancelling, ends the method without opening the editor.
        If strNomFichier.Trim.Length = 0 Then
            Return
        End If

        strPath = System.IO.Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, strNomFichier)
        objForm = New FormLettreDeFusion(strPath, False, Nothing, True)
        objForm.ShowDialog()

        ' Calling the load handler again refills the combo and the summary fields and re-runs
        ' RecupererDonneesRemise. Because the combo is refilled with the type prefix, the new
        ' template is only preselected if its name starts with that prefix.
        FormOperation_Load(Nothing, Nothing)
    End Sub

    Private Sub txtNomFichier_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNomFichier.TextChanged
        ' Typing or clearing a file name re-applies the rule that both a template and a file name
        ' are needed.
        If txtNomFichier.Text = "" OrElse cboLettre.SelectedIndex = -1 Then
            btnFusionner.Enabled = False
        Else
            btnFusionner.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Holds the company fields read from the SOCIETE table. Only the address, postcode and city
    ''' fields are used outside RecupererDonneesRemise, in the SEPA direct debit case.
    ''' </summary>
    Private Class Societe
        Public strNom As String
        Public strAdresse1 As String
        Public strAdresse2 As String
        Public strCP As String
        Public strVille As String
        Public strSIRET As String
        Public Sub New()

        End Sub
    End Class


End Class

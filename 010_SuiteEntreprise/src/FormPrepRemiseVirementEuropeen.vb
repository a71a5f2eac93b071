' Prepares a European transfer batch from the transfers shown in the main grid. On load it copies
' the grid table into objTableVir, drops zero-amount rows, shows the count and total, and fills
' the account combo. On OK close it validates the fields and passes the transfers, grouped into
' one batch or one batch per execution date, to VirementsEuropeensGestionRemise. For each batch it
' then inserts a REMISE_VIREMENT row with EnregistrerRemise and writes the transfers with
' HistorierVir. The enriched table is returned to the caller through Tag. Behaviour branches on
' gstrNoeudSelectionne (pending versus grouped transfers). The fields set by RemplirChampsCompte
' (intIdCompte, strNomFic, strIban, strCodeBic, strStructRemise) must be filled before Closing
' reads them.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Data
Imports SuiteEntreprise.General
Imports SuiteEntreprise.Traitements
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports ControlUtil.DateEditSuite
Imports TurboDLL.AccesModules.ListeModule

''' <summary>
''' Dialog read by its caller through DialogResult and Tag: after a successful OK, Tag holds a copy
''' of the processed transfer table; after Cancel or a failed batch generation it holds Nothing.
''' </summary>
Public Class FormPrepRemiseVirementEuropeen

#Region "Variables privées"

    ''' <summary>
    ''' Rows returned by RemplirComboCompte and bound to cboCompte, so cboCompte.SelectedIndex is
    ''' used directly as a row index into this table throughout the form.
    ''' </summary>
    Private objTableComptes As New DataTable
    Private objTableTypesVir As New DataTable
    ''' <summary>
    ''' Working copy of the grid's table. Zero-amount rows are removed on load, batch columns are
    ''' added and filled on close, and a copy is handed back through Tag.
    ''' </summary>
    Private objTableVir As New DataTable
    ''' <summary>
    ''' Scratch table for the REV_NUM lookup in EnregistrerRemise.
    ''' </summary>
    Private objTableTemp As New DataTable

    ''' <summary>
    ''' Held False while RemplirComboCompte rebinds the combo, so SelectedIndexChanged events raised
    ''' by the DataSource assignment do not call RemplirChampsCompte during binding.
    ''' </summary>
    Private blnActiverEventCboSelectChanged As Boolean = False
    ''' <summary>
    ''' Starts True. Load sets it False in grouped mode or when a pending transfer has no execution
    ''' date. radDate2_CheckedChanged hides the date picker only while it is True.
    ''' </summary>
    Private blnMasquerDate As Boolean = True
    ''' <summary>
    ''' DOS_CODE of the account last loaded by RemplirChampsCompte; passed to
    ''' VirementsEuropeensGestionRemise.
    ''' </summary>
    Private intIdCompte As Integer = 0
    ''' <summary>
    ''' Zero means no company was given, so RemplirComboCompte falls back to gintSocieteSelectionne.
    ''' </summary>
    Private intCodeSociete As Integer = 0

    ''' <summary>
    ''' File name, IBAN and BIC of the selected account, copied into strDonneesSociete at close;
    ''' strIban is the raw column value, not the text of the eight IBAN boxes.
    ''' </summary>
    Private strNomFic As String = ""
    Private strIban As String = ""
    Private strCodeBic As String = ""

#End Region

#Region "Variables pour copie"

    ' Version : Différence vs /Tréso/Données/Prép_Remises_Virements/FormPrepRemiseVirement.vb
    Private strStructRemise As String = ""

#End Region

#Region "Constructeur de la classe"

    ' Prend en parametre le code Societe pour filtrer sur une seule si besoin
    Public Sub New(Optional ByVal intCodeSoc As Integer = 0)

        ' cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        If intCodeSoc <> 0 Then
            intCodeSociete = intCodeSoc
        End If
        Me.Icon = General.IconeSuiteEntreprise
        ' Runs the translation pass over the form's controls once they have been created.
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub

#End Region

#Region "Test le controle de champs"

    '------------------------------------------------------------------------------------------------
    ' Procedure    : TestValidationChamps
    ' Description  : controle les champs avant de valider le formulaire
    ' Paramètres   : 
    '      Entrées :
    '      Sorties :
    ' Retour       : intErreur = numéro de l'erreur
    ' Remarques    : 
    '------------------------------------------------------------------------------------------------
    ' 
    Private Function TestValidationChamps() As Integer

        ' Checks run in a fixed order; the first failure focuses a control when one applies and
        ' returns its message number. Zero means every check passed, and Closing cancels the close
        ' on any other value.
        Dim strSens As String

        ' Numéro du message d'erreur
        ' Valeur de retour par le testControleChamps()

        If cboCompte.Text = "" Then
            cboCompte.Focus()
            Return 5304
        End If

        If txtRefRemise.Text = "" Then
            txtRefRemise.Focus()
            Return 5343
        End If

        If dtpDateExecution.Visible Then
            ' DateDiff counts days from the picker date to today, so a positive value means a past
            ' date: yesterday gives 1 and fails, today gives 0 and passes. A hidden picker is not
            ' checked at all.
            If DateDiff(DateInterval.Day, dtpDateExecution.DateTime, Today()) > 0 Then
                dtpDateExecution.Focus()
                Return 8101
            End If
        End If

        ' Rebuilds the IBAN from the eight boxes in the order RemplirChampsIban split it, so any
        ' manual edit in a box is included.
        strSens = GeneralControlerIban(txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & _
                                        txtIban7.Text & txtIban8.Text)

        ' Only the exact string "97" from the helper counts as a valid IBAN.
        If strSens <> "97" Then
            txtEmetteur.Focus()
            Return 5602
        End If

        ' A BIC failure returns its code without moving the focus.
        If GeneralControlerBIC(txtCodeBic.Text) = False Then
            Return 5603
        End If

        Return 0

    End Function

#End Region

#Region "Remplir combo compte"

    '------------------------------------------------------------------------------------------------
    ' Procedure    : RemplirComboCompte
    ' Description  : remplir le combo compte en fonction de la société sélectionnée 
    ' Paramètres   : 
    '      Entrées :
    '      Sorties :
    ' Remarques    :
    '------------------------------------------------------------------------------------------------
    '
    Private Sub RemplirComboCompte()

        Dim strSQL As String
        ' Nothing concatenates as an empty string in VB, so without restriction the query carries
        ' no extra filter.
        Dim strFiltreSoc As String = Nothing

        blnActiverEventCboSelectChanged = False

        If gblnRestreindreSociete Then
            ' When company restriction is on, only domiciliation codes found in gstrListeComptes
            ' are offered.
            strFiltreSoc = " AND domiciliation_societe.DOS_CODE IN (" & gstrListeComptes & ") "
        End If

        ' Joins company, domiciliation and issuer-number rows for one company: intCodeSociete if
        ' set, else the globally selected one. Only issuer numbers with APPL_CODE 'VIREUR' are
        ' kept. The query uses IIF and & concatenation, so the database dialect must accept them.
        ' A null SOC_AD2 becomes '', and postcode and city are merged into SOC_AD3. The ORDER BY
        ' fixes the combo order that the row indexes depend on.
        strSQL = "SELECT SOCIETE.SOC_NOM, SOCIETE.SOC_SIRET, DOMICILIATION_SOCIETE.DOS_CODE, DOMICILIATION_SOCIETE.DOS_AGENCE, DOMICILIATION_SOCIETE.DOS_AGENCE & ' - ' & DOMICILIATION_SOCIETE.DOS_INTITULE  AS INTITULE, SOCIETE.SOC_AD1, IIF(SOCIETE.SOC_AD2 IS NULL, '', SOCIETE.SOC_AD2) AS SOC_AD2, SOCIETE.SOC_CP & ' ' & SOCIETE.SOC_VILLE AS SOC_AD3, DOMICILIATION_SOCIETE.DOS_BIC, DOMICILIATION_SOCIETE.DOS_IBAN, DOMICILIATION_SOCIETE.DOS_BANQUE, DOMICILIATION_SOCIETE.DOS_SIEGE, " & _
                "DOMICILIATION_SOCIETE.DOS_STRUCT_REMISE, DOMICILIATION_SOCIETE.DOS_NOMFIC, NO_EMETTEUR.DOS_EMETTEUR " & _
                "from SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR WHERE SOCIETE.SOC_CODE = " & CStr(If(intCodeSociete <> 0, intCodeSociete, gintSocieteSelectionne)) & _
                strFiltreSoc & " AND DOMICILIATION_SOCIETE.SOC_CODE = SOCIETE.SOC_CODE  " & _
                "AND NO_EMETTEUR.DOS_CODE = DOMICILIATION_SOCIETE.DOS_CODE  AND NO_EMETTEUR.APPL_CODE = 'VIREUR' ORDER BY DOS_AGENCE ASC, DOS_INTITULE ASC ;"


        objTableComptes = Nothing
        ' If this returns Nothing, the combo keeps its previous content and only the event flag is
        ' restored below.
        objTableComptes = RecupererDonneesBase(strSQL, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

        ' Si un ou plusieurs comptes sont retournés par la requête
        If Not (objTableComptes Is Nothing) Then
            ' The DataSource is cleared before rebinding so the new table replaces the old
            ' binding.
            cboCompte.DataSource = Nothing
            cboCompte.DataSource = objTableComptes      ' remplir le combo avec les compte :
            cboCompte.DisplayMember = "INTITULE"
            ' SelectedValue therefore yields DOS_CODE, which EnregistrerRemise writes into the
            ' batch row.
            cboCompte.ValueMember = "DOS_CODE"

            ' si une seule banque pour le compte alors sélectionner le compte par défaut 
            ' et remplir les autres champs de la remise
            If objTableComptes.Rows.Count = 1 Then
                ' With events disabled, selecting the only row does not fill the fields, so
                ' RemplirChampsCompte is called explicitly here.
                cboCompte.SelectedIndex = 0
                RemplirChampsCompte(cboCompte.SelectedIndex)
            Else
                ' si plusieurs banques , on ne sélectionne pas par défaut
                cboCompte.SelectedIndex = -1
            End If
        End If

        ' From here on, user selections fill the account fields.
        blnActiverEventCboSelectChanged = True

    End Sub

#End Region

#Region "Remplir les champs automatiquement à partir du compte"
    '------------------------------------------------------------------------------------------------
    ' Procedure    : RemplirChampsCompte
    ' Description  : remplir les champs de la remise automatiquement à partir du compte et date d'exécution
    ' Paramètres   : 
    '      Entrées : intIndex index du compte sélectionné
    '      Sorties :
    ' Remarques     
    '------------------------------------------------------------------------------------------------
    '
    Private Sub RemplirChampsCompte(ByVal intIndex As Integer)

        Dim objRow As DataRow
        ' intIndex must be a valid row of objTableComptes; callers pass a non-negative
        ' SelectedIndex.
        objRow = objTableComptes.Rows(intIndex)

        Try
            intIdCompte = CInt(objRow("DOS_CODE"))
        Catch e As Exception
            ' On a bad DOS_CODE the method stops here, so every other field keeps the values of
            ' the previously selected account.
            AlerteAfficherMessage(8104, "", "", "")
            Exit Sub
        End Try

        ' Null issuer and file name columns are skipped, not cleared, so those values from a
        ' previously selected account stay in place. Null BIC and IBAN columns are cleared.
        If objRow("DOS_EMETTEUR") IsNot Convert.DBNull Then
            txtEmetteur.Text = CStr(objRow("DOS_EMETTEUR"))
        End If

        If objRow("DOS_NOMFIC") IsNot Convert.DBNull Then
            strNomFic = CStr(objRow("DOS_NOMFIC"))
        End If

        If objRow("DOS_BIC") IsNot Convert.DBNull Then
            strCodeBic = CStr(objRow("DOS_BIC"))
        Else
            strCodeBic = ""
        End If

        If objRow("DOS_BIC") IsNot Convert.DBNull Then
            txtCodeBic.Text = CStr(objRow("DOS_BIC"))
        Else
            txtCodeBic.Text = ""
        End If

        ' Version : Différence vs /Tréso/Données/Prép_Remises_Virements/FormPrepRemiseVirement.vb
        strStructRemise = ""
        ' A null structure column leaves strStructRemise empty, and the padding below then gives
        ' it the default.
        If Not objRow("DOS_STRUCT_REMISE") Is DBNull.Value Then
            strStructRemise = CStr(objRow("DOS_STRUCT_REMISE"))
        End If

        ' Pads short values with the matching tail of "11101", so the first characters stay and
        ' the rest follow the default: "3" becomes "31101" and "30" becomes "30101". Values of
        ' five or more characters are kept as is. Closing reads characters 0 and 3, so at least
        ' four are needed.
        If strStructRemise.Length = 0 Then
            strStructRemise = "11101"
        ElseIf strStructRemise.Length = 1 Then
            strStructRemise = strStructRemise & "1101"
        ElseIf strStructRemise.Length = 2 Then
            strStructRemise = strStructRemise & "101"
        ElseIf strStructRemise.Length = 3 Then
            strStructRemise = strStructRemise & "01"
        ElseIf strStructRemise.Length = 4 Then
            strStructRemise = strStructRemise & "1"
        End If
        ' Fin Version : Différence vs /Tréso/Données/Prép_Remises_Virements/FormPrepRemiseVirement.vb
        ' pour IBAN
        If objRow("DOS_IBAN") IsNot Convert.DBNull Then
            ' A null IBAN clears the boxes and strIban.
            RemplirChampsIban(CStr(objRow("DOS_IBAN")))
            strIban = CStr(objRow("DOS_IBAN"))
        Else
            RemplirChampsIban("")
            strIban = ""
        End If

    End Sub

#End Region

#Region "Remplir les champs Iban automatiquement à partir du compte"
    '------------------------------------------------------------------------------------------------
    ' Procedure    : RemplirChampsIban
    ' Description  : remplir les champs IBAN
    ' Paramètres   : 
    '      Entrées : txtIban Iban de la domiciliation à decouper
    '      Sorties :
    ' Remarques     
    '------------------------------------------------------------------------------------------------
    '
    Private Sub RemplirChampsIban(ByVal txtIban As String)
        ' All eight boxes are cleared first so that a shorter IBAN leaves no digits from the
        ' previous account.
        txtIban1.ResetText()
        txtIban2.ResetText()
        txtIban3.ResetText()
        txtIban4.ResetText()
        txtIban5.ResetText()
        txtIban6.ResetText()
        txtIban7.ResetText()
        txtIban8.ResetText()

        ' Splits from the end: box1 gets characters 0-1, box2 gets 2-3, boxes 3 to 7 get four
        ' characters each (4-23), and box8 gets everything from 24. A 27-character IBAN leaves 3
        ' characters in box8. A 14-character one fills box5 with characters 12-13 and leaves boxes
        ' 6 to 8 empty. An empty string leaves all boxes blank.
        If txtIban.Length >= 25 Then
            txtIban8.Text = txtIban.Substring(24)
            txtIban = txtIban.Substring(0, 24)
        End If
        If txtIban.Length >= 21 Then
            txtIban7.Text = txtIban.Substring(20)
            txtIban = txtIban.Substring(0, 20)
        End If
        If txtIban.Length >= 17 Then
            txtIban6.Text = txtIban.Substring(16)
            txtIban = txtIban.Substring(0, 16)
        End If
        If txtIban.Length >= 13 Then
            txtIban5.Text = txtIban.Substring(12)
            txtIban = txtIban.Substring(0, 12)
        End If
        If txtIban.Length >= 9 Then
            txtIban4.Text = txtIban.Substring(8)
            txtIban = txtIban.Substring(0, 8)
        End If
        If txtIban.Length >= 5 Then
            txtIban3.Text = txtIban.Substring(4)
            txtIban = txtIban.Substring(0, 4)
        End If
        If txtIban.Length >= 3 Then
            txtIban2.Text = txtIban.Substring(2)
            txtIban = txtIban.Substring(0, 2)
        End If
        If txtIban.Length >= 1 Then
            txtIban1.Text = txtIban.Substring(0)
        End If


    End Sub

#End Region

#Region "Enregistrer la remise de virements"

    '------------------------------------------------------------------------------------------------
    ' Procedure    : EnregistrerRemise
    ' Description  : Enregistre la remise du virements
    ' Paramètres   : 
    '      Entrées : dateExecution       - date d'exécution de la remise
    '      Sorties :
    ' Retour       : numéro de REMISE ou -1 si erreur
    ' Remarques    : 
    '------------------------------------------------------------------------------------------------
    '
    Private Function EnregistrerRemise(ByVal DateExecution As Date, Optional ByVal blnMultiDates As Boolean = False) As Integer

        ' Stays -1 when the insert reports no affected row.
        Dim intNumRemise As Integer = -1
        Dim strSQL As String
        Dim strIBAN As String

        ' The IBAN saved with the batch comes from the boxes, so edits made on screen are stored,
        ' not the account's raw value.
        strIBAN = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & _
        txtIban7.Text & txtIban8.Text

        strSQL = "INSERT INTO REMISE_VIREMENT ( DOS_CODE, REV_CREATION, "
        ' In multi-date mode the batch has no single execution date, so REV_DATE is left out of
        ' both the column list and the values.
        If blnMultiDates = False Then
            strSQL = strSQL & "REV_DATE, "
        End If
        ' DOS_CODE comes from SelectedValue, REV_CREATION is the current time, and REV_MODULE is
        ' fixed at 1.
        strSQL = strSQL & "REV_AGENCE, REV_BANQUE, REV_SIEGE, REV_IBAN, REV_REFERENCE, REV_MODULE ) VALUES ( '" & _
                CInt(cboCompte.SelectedValue) & "', " & FormaterDate(Now, False) & ", "
        If blnMultiDates = False Then
            strSQL = strSQL & FormaterDate(DateExecution, False) & ", "
        End If
        ' Agency, bank and head-office values come from the account row at SelectedIndex. Single
        ' quotes are doubled in these values and in the reference.
        strSQL = strSQL & "'" & objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_AGENCE").ToString.Replace("'", "''") & "', '" & _
                objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_BANQUE").ToString.Replace("'", "''") & "', '" & objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_SIEGE").ToString.Replace("'", "''") & _
                "', '" & strIBAN & "' , '" & txtRefRemise.Text.Replace("'", "''") & "', 1 );"

        If ExecuterRequete(strSQL, ModuleVIREUR.BDD, True, Nothing, True, -1, Nothing) > 0 Then

            ' Takes the highest REV_NUM for this account and reference as the number of the batch just inserted.
            ' Returns 0 when nothing can be read and -1 when the insert reports no row. Callers
            ' treat anything not above 0 as failure.
            strSQL = "SELECT REV_NUM from REMISE_VIREMENT WHERE DOS_CODE = @DOS_CODE AND REV_REFERENCE = @REV_REFERENCE ORDER BY REV_NUM DESC;"
            objTableTemp = Nothing
            ' The lookup uses the same account and reference as the insert, as parameters.
            objTableTemp = RecupererDonneesBase(strSQL, ModuleVIREUR.BDD, True, Nothing, -1, Nothing, New List(Of SqlParameter) From {New SqlParameter("@DOS_CODE", CInt(cboCompte.SelectedValue)), New SqlParameter("@REV_REFERENCE", txtRefRemise.Text)})

            If objTableTemp Is Nothing OrElse objTableTemp.Rows.Count = 0 Then
                Return 0
            End If

            Return CInt(objTableTemp.Rows(0).Item("REV_NUM"))
        End If

        ' retourner le numéro de la remise
        Return intNumRemise

    End Function

#End Region

#Region "Historiser les virements créés"

    '------------------------------------------------------------------------------------------------
    ' Procedure    : HistorierVir
    ' Description  : historiser les virements créés
    ' Paramètres   : 
    '      Entrées : objtable   - table qui contient les virements créés à enregistrer
    '                intNumRemise - numéro de la remise de virements
    '      Sorties :
    ' Retour       : vrai ou faux
    ' Remarques    : 
    '------------------------------------------------------------------------------------------------
    '
    Private Function HistorierVir(ByVal objTable As DataTable, ByVal intNumRemise As Integer) As Boolean
        ' Builds one statement per transfer and runs them together as one transaction. Success
        ' requires the executed count to equal the row count.
        Dim i As Integer
        Dim listeDeRequetesSql As String()
        Dim listeDeRequetesMaj As String()

        ReDim listeDeRequetesSql(objTable.Rows.Count - 1)
        ReDim listeDeRequetesMaj(objTable.Rows.Count - 1)

        ' Création de la requête d'insertion
        i = 0
        ' In pending mode the transfers already exist, so only their batch number and execution
        ' date are updated. The key is read from column 0 of each row, so that column must hold
        ' VIR_NUM.
        If gstrNoeudSelectionne = ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE Then
            For i = 0 To objTable.Rows.Count - 1
                listeDeRequetesSql(i) = "UPDATE VIREMENT SET REV_NUM='" + intNumRemise.ToString + "', VIR_EXECUTION = " + FormaterDate(CDate(objTable.Rows(i)("VIR_EXECUTION")), False) + " WHERE VIR_NUM = " & CInt(objTable.Rows(i).Item(0)) & ";"
            Next
        Else
            For i = 0 To objTable.Rows.Count - 1
                ' In other modes each transfer is inserted in full, with VIR_TYPE '1', currency
                ' 'EUR', 2 decimals and VIR_MODULE 1 fixed. Text values have their quotes doubled.
                ' Integer columns go through CInt and the amount is unboxed with DirectCast, so
                ' VIR_MONTANT must be stored as Double.
                listeDeRequetesSql(i) = "INSERT INTO VIREMENT ( SOC_CODE, REV_NUM, " _
                & "DOB_CODE, BENEF_CODE, ID_BENEF, VIR_RS, VIR_AD1, VIR_AD2, VIR_AD3, VIR_TEL, " _
                & "VIR_BENEF_CODEPAYS, VIR_IDNAT, VIR_AGENCE, ID_BANQUE, VIR_BQE_NOM, VIR_BQE_CODEPAYS, " _
                & "VIR_BQE_AD1, VIR_BQE_AD2, VIR_BQE_AD3, VIR_BQE_BIC, VIR_IBAN, VIR_TYPE, VIR_MONTANT, " _
                & "VIR_DEVISE, VIR_NBDECIMALE, VIR_REF_OPE, VIR_EXECUTION, VIR_CODEPAYS_BDF, VIR_FRAIS, VIR_ECO, " _
                & "VIR_MODE_REG, VIR_REPERE, VIR_MOTIF1, VIR_MOTIF2, VIR_MOTIF3, VIR_MOTIF4, VIR_MODULE ) VALUES ( '" _
                & CInt(objTable.Rows(i).Item("SOC_CODE")).ToString & "', '" _
                & CStr(intNumRemise) & "', '" _
                & CInt(objTable.Rows(i).Item("DOB_CODE")).ToString & "', '" _
                & objTable.Rows(i).Item("BENEF_CODE").ToString.Replace("'", "''") & "', '" _
                & CInt(objTable.Rows(i).Item("ID_BENEF")).ToString & "', '" _
                & objTable.Rows(i).Item("VIR_RS").ToString.Replace("'", "''") & "', '" _
                & objTable.Rows(i).Item("VIR_AD1").ToString.Replace("'", "''") & "', '" _
                & objTable.Rows(i).Item("VIR_AD2").ToString.Replace("'", "''") & "', '" _
                & objTable.Rows(i).Item("VIR_AD3").ToString.Replace("'", "''") & "', '" _
                & objTable.Rows(i).Item("VIR_TEL").ToString.Replace("'", "''") & "', '" _
                & objTable.Rows(i).Item("VIR_BENEF_CODEPAYS").ToString.Replace("'", "''") & "', '" _
                & objTable.Rows(i).Item("VIR_IDNAT").ToString.Replace("'", "''") & "', '" _
                & objTable.Rows(i).Item("VIR_AGENCE").ToString.Replace("'", "''") & "', '" _
                & CInt(objTable.Rows(i).Item("ID_BANQUE")).ToString & "', '" _
                & objTable.Rows(i).Item("VIR_BQE_NOM").ToString.Replace("'", "''") & "', '" _
                & objTable.Rows(i).Item("VIR_BQE_CODEPAYS").ToString.Replace("'", "''") & "', '" _
                & objTable.Rows(i).Item("VIR_BQE_AD1").ToString.Replace("'", "''") & "', '" _
                & objTable.Rows(i).Item("VIR_BQE_AD2").ToString.Replace("'", "''") & "', '" _
                & objTable.Rows(i).Item("VIR_BQE_AD3").ToString.Replace("'", "''") & "', '" _
                & objTable.Rows(i).Item("VIR_BQE_BIC").ToString.Replace("'", "''") & "', '" _
                & objTable.Rows(i).Item("VIR_IBAN").ToString.Replace("'", "''") & "', '1', '" _
                & DirectCast(objTable.Rows(i).Item("VIR_MONTANT"), Double).ToString(Globalization.CultureInfo.InvariantCulture) & "', 'EUR', 2, '" _
                & objTable.Rows(i).Item("VIR_REF_OPE").ToString.Replace("'", "''") & "', " _
                & FormaterDate(CDate(objTable.Rows(i).Item("VIR_EXECUTION")), False) & ", '" _
                & objTable.Rows(i).Item("VIR_CODEPAYS_BDF").ToString.Replace("'", "''") & "', '" _
                & objTable.Rows(i).Item("VIR_FRAIS").ToString.Replace("'", "''") & "', '" _
                & objTable.Rows(i).Item("VIR_ECO").ToString.Replace("'", "''") & "', '" _
                & objTable.Rows(i).Item("VIR_MODE_REG").ToString.Replace("'", "''") & "', '" _
                & objTable.Rows(i).Item("VIR_REPERE").ToString.Replace("'", "''") & "', '" _
                & objTable.Rows(i).Item("VIR_MOTIF1").ToString.Replace("'", "''") & "', '" _
                & objTable.Rows(i).Item("VIR_MOTIF2").ToString.Replace("'", "''") & "', '" _
                & objTable.Rows(i).Item("VIR_MOTIF3").ToString.Replace("'", "''") & "', '" _
                & objTable.Rows(i).Item("VIR_MOTIF4").ToString.Replace("'", "''") & "', 1 );"
            Next
        End If

        ' Exécution de la requete
        If ExecuterTransaction(listeDeRequetesSql, ModuleVIREUR.BDD) <> objTable.Rows.Count Then
            ' Any count other than the row count, including a partial one, is reported as failure.
            Return False
        End If

        Return True

    End Function

#End Region

#Region "Evénements Control clavier"

#Region "KeyDown"

    '------------------------------------------------------------------------------------------------
    ' Procedure    : Form_KeyDown
    ' Description  : gestion des evts touches clavier sur le form
    ' Paramètres   : 
    ' Entrées      : 
    '------------------------------------------------------------------------------------------------
    ' 
    Private Sub Form_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter moves the focus to the next control as Tab would; in WinForms Keys.Enter and
        ' Keys.Return are the same key code.
        If e.KeyCode = System.Windows.Forms.Keys.Enter OrElse e.KeyCode = System.Windows.Forms.Keys.Return Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

#End Region

#End Region

#Region "Evénements form"

#Region "HelpRequested"
    '------------------------------------------------------------------------------------------------
    ' Procedure    : FormPrepRemiseVirEur_HelpRequested
    ' Description  : Manipulation de l'aide
    ' Paramètres   : 
    ' Entrées      : 
    '------------------------------------------------------------------------------------------------
    ' 
    Private Sub FormPrepRemiseVirEur_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

        ' Sets the help context for this screen before delegating to the main form's help handler.
        AideMajParametres(ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE, "", "REMISE VIREMENTS")
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)

    End Sub
#End Region

#Region "Load"

    '------------------------------------------------------------------------------------------------
    ' Procedure    : FormPrepRemiseVirEur_Load
    ' Description  : initialisations des variables et propriétés au lacement du formulaire
    ' Paramètres   :
    ' Remarques    :
    '------------------------------------------------------------------------------------------------
    ' 
    Private Sub FormPrepRemiseVirEur_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Defaults to today, the earliest date TestValidationChamps accepts.
        dtpDateExecution.DateTime = Today()

        Dim dblMontant As Double
        Dim intLigne As Integer
        Dim intNbRef As Integer = 0

        intLigne = 0
        dblMontant = 0
        txtSociete.Text = ""

        Dim intNbRow As Integer
        Dim objTableGrille As DataTable = DataGrid1.DataGridRecupererTable()
        objTableVir = Nothing
        ' Works on a copy so that deleting zero-amount rows does not alter the grid's table.
        objTableVir = objTableGrille.Copy()

        'C'est la que l'on range ces valeurs dans la table 

        intNbRow = objTableGrille.Rows.Count - 1
        ' The For limit is evaluated once, so removing rows does not shorten the loop. The index
        ' and intNbRow are stepped back after each delete so the row shifted into the current
        ' position is checked, and the Exit For stops at the new end. Amounts [5,0,7] give [5,7];
        ' amounts [0] end with both counters at -1 and exit; an empty table skips the loop.
        For intLigne = 0 To intNbRow
            If CDbl(objTableVir.Rows(intLigne)("VIR_MONTANT")) = 0 Then
                objTableVir.Rows(intLigne).Delete()
                ' AcceptChanges removes the deleted row at once, so the indexes that follow refer
                ' to the remaining rows.
                objTableVir.AcceptChanges()
                intLigne -= 1
                intNbRow -= 1
            End If

            If intNbRow = intLigne Then
                Exit For
            End If
        Next

        ' For any other node, blnMasquerDate stays True and txtSociete stays empty.
        Select Case gstrNoeudSelectionne
            Case ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
                ' Every transfer decides whether the date can be hidden. If any has no
                ' date, the picker stays visible in every mode.
                For Each objRowVir As DataRow In objTableVir.Rows
                    If objRowVir("VIR_EXECUTION") Is DBNull.Value Then
                        blnMasquerDate = False
                    End If
                Next
                txtSociete.Text = gstrSocieteSelectionne

            Case ModuleVIREUR.VIREUR_VIREMENTS_GROUPES
                blnMasquerDate = False
                radDate1.Visible = False
                radDate2.Visible = False
                ' Centres the picker in its group box because the radios are hidden: a 200-wide
                ' box with a 120-wide picker puts it at x = 40.
                dtpDateExecution.Location = New Point(CInt((gbxDateExec.Size.Width / 2) - (dtpDateExecution.Size.Width / 2)), CInt((gbxDateExec.Size.Height / 2) - (dtpDateExecution.Size.Height / 2)))
                txtSociete.Text = gstrSocieteSelectionne
        End Select

        ' Count and total are taken after the zero-amount rows have been removed.
        intNbRef = objTableVir.Rows.Count
        For intLigne = 0 To objTableVir.Rows.Count - 1
            dblMontant = dblMontant + CDbl(objTableVir.Rows(intLigne)("VIR_MONTANT"))
        Next

        RemplirComboCompte()
        ' Valider is re-enabled only by choosing an account in the combo, and only if transfers
        ' remain.
        If (cboCompte.SelectedIndex = -1) OrElse objTableVir.Rows.Count = 0 Then
            btnValider.Enabled = False
        End If

        If (intNbRef = 1) Then
            ' Singular and plural wording for the count.
            lblTotal.Text = "1 " & Traduire("virement pour un montant de") & " " & FormaterMontant(CStr(dblMontant), 2) & " EUR"
        Else
            lblTotal.Text = CStr(intNbRef) & " " & Traduire("virements pour un montant de") & " " & FormaterMontant(CStr(dblMontant), 2) & " EUR"
        End If

        If gblnAfficherEquivalent Then          ' Afficher le montant converti en FRF
            ' The FRF line is the euro total multiplied by ValeurEuro.
            lblTotal.Text = lblTotal.Text & vbCrLf & Traduire("Equivalent à") & " " & FormaterMontant(CStr(dblMontant * ValeurEuro), 2) & " FRF"
        End If

        ' Must come after the Select Case, because the CheckedChanged handler reads
        ' blnMasquerDate. This also leaves radDate2 checked in grouped mode, where the radios are
        ' hidden, so the radDate2 branches further down also test for grouped mode.
        radDate2.Checked = True


        ' Shows the form once all values have been filled in.
        GeneralAfficherForm(Me)

    End Sub

#End Region

#Region "Closing"
    '------------------------------------------------------------------------------------------------
    ' Procedure    : FormPrepRemiseVirEur_Closing
    ' Description  : Evénement de sortie du formulaire
    ' Paramètres   :
    ' Remarques    :
    '------------------------------------------------------------------------------------------------
    ' 
    Private Sub FormPrepRemiseVirEur_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' Runs on every close. Only an OK result is processed; Cancel clears Tag, and any other
        ' result leaves Tag as it was.
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim intNumErreur As Integer
        Dim blnResultatVir As Boolean
        Dim dateVirement As Date
        Dim objDataView As DataView
        Dim objRow As DataRow
        Dim intNumRemise As Integer = -1
        Dim dblMontant As Double
        Dim intNbRef As Integer
        Dim dates() As Date
        Dim objDataViewRemise As DataView
        Dim dblMontantRemise As Double
        Dim objRows() As DataRow
        Dim intNbRefRemise As Integer
        Dim strFiltre As String

        ' Version : Différence vs /Tréso/Données/Prép_Remises_Virements/FormPrepRemiseVirement.vb
        Dim strDonneesSociete(8) As String

        If Me.DialogResult = DialogResult.OK Then


            ' A validation failure cancels the close so the user can correct the fields and
            ' confirm again.
            intNumErreur = TestValidationChamps()


            If intNumErreur <> 0 Then
                AlerteAfficherMessage(intNumErreur, "", "", "")
                e.Cancel = True
                Exit Sub
            End If
            ' Version : Différence vs /Tréso/Données/Prép_Remises_Virements/FormPrepRemiseVirement.vb
            strDonneesSociete(0) = strNomFic
            ' Company data is read from the account row at SelectedIndex. SOC_AD2 cannot be DBNull
            ' here because the query replaces null with ''.
            strDonneesSociete(1) = CStr(objTableComptes.Rows(cboCompte.SelectedIndex).Item("SOC_NOM"))
            strDonneesSociete(2) = CStr(objTableComptes.Rows(cboCompte.SelectedIndex).Item("SOC_AD1"))
            strDonneesSociete(3) = CStr(objTableComptes.Rows(cboCompte.SelectedIndex).Item("SOC_AD2"))
            strDonneesSociete(4) = CStr(objTableComptes.Rows(cboCompte.SelectedIndex).Item("SOC_AD3"))
            strDonneesSociete(5) = strIban
            strDonneesSociete(6) = strCodeBic
            strDonneesSociete(7) = CStr(objTableComptes.Rows(cboCompte.SelectedIndex).Item("SOC_SIRET"))
            strDonneesSociete(8) = strStructRemise.Substring(3, 1)  ' Number Of Transactions

            ' Each batch column is added only when absent, so this step also works on a table that
            ' already carries them. MONTANT_TOTAL is typed Double; the others default to String.
            objTableVir.BeginInit()
            ' Ajout de champs à la table de données
            If Not objTableVir.Columns.Contains("REV_DATE") Then
                objTableVir.Columns.Add(New DataColumn("REV_DATE"))
            End If
            If Not objTableVir.Columns.Contains("REV_NUM") Then
                objTableVir.Columns.Add(New DataColumn("REV_NUM"))
            End If
            If Not objTableVir.Columns.Contains("REV_REFERENCE") Then
                objTableVir.Columns.Add(New DataColumn("REV_REFERENCE"))
            End If
            If Not objTableVir.Columns.Contains("MONTANT_TOTAL") Then
                objTableVir.Columns.Add(New DataColumn("MONTANT_TOTAL", Type.GetType("System.Double")))
            End If
            If Not objTableVir.Columns.Contains("NOMBRE_TOTAL") Then
                objTableVir.Columns.Add(New DataColumn("NOMBRE_TOTAL"))
            End If
            If Not objTableVir.Columns.Contains("VIR_MODE_REG_TEXT") Then
                objTableVir.Columns.Add(New DataColumn("VIR_MODE_REG_TEXT"))
            End If
            If Not objTableVir.Columns.Contains("VIR_FRAIS_TEXT") Then
                objTableVir.Columns.Add(New DataColumn("VIR_FRAIS_TEXT"))
            End If
            If (Not objTableVir.Columns.Contains("VIR_DEVISE")) Then
                objTableVir.Columns.Add(New DataColumn("VIR_DEVISE"))
            End If
            If (Not objTableVir.Columns.Contains("VIR_TYPE")) Then
                objTableVir.Columns.Add(New DataColumn("VIR_TYPE"))
            End If
            If (Not objTableVir.Columns.Contains("VIR_NBDECIMALE")) Then
                objTableVir.Columns.Add(New DataColumn("VIR_NBDECIMALE"))
            End If
            objTableVir.EndInit()

            ' With radDate1, or in grouped mode (where radDate2 stays checked under hidden
            ' radios), the picker date overwrites every transfer's date.
            If radDate1.Checked Or gstrNoeudSelectionne = ModuleVIREUR.VIREUR_VIREMENTS_GROUPES Then
                ' Date choisie pour tous les virements de la remise
                For Each objRow In objTableVir.Rows
                    objRow("VIR_EXECUTION") = dtpDateExecution.DateTime
                Next
            ElseIf (gstrNoeudSelectionne = ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE) Then
                'on ne veut pas ecraser les dates d'exécution pour lesquelles les dates sont renseignés
                If Me.dtpDateExecution.Visible = True Then
                    ' Only undated transfers receive the picker date. The picker is visible
                    ' whenever some pending transfer has no date, so no row is left without one.
                    For Each objRow In objTableVir.Rows
                        If objRow("VIR_EXECUTION") Is Convert.DBNull Then
                            objRow("VIR_EXECUTION") = dtpDateExecution.DateTime
                        End If
                    Next
                End If
            End If

            If gstrNoeudSelectionne = ModuleVIREUR.VIREUR_VIREMENTS_GROUPES Then
                For Each objRow In objTableVir.Rows
                    ' Grouped transfers receive the global economic code and fixed fee and
                    ' payment-mode codes, with their display texts.
                    objRow("VIR_ECO") = gstrCodeEco
                    objRow("VIR_FRAIS") = "14"
                    objRow("VIR_MODE_REG") = "0"
                    objRow("VIR_MODE_REG_TEXT") = "Virement"
                    objRow("VIR_FRAIS_TEXT") = "Emetteur et Bénéficiaire"
                Next
            End If

            ' One batch is built for grouped mode, for radDate1, or for radDate2 when the first
            ' structure character is "3". Every other case goes to the per-date branch below.
            If gstrNoeudSelectionne = ModuleVIREUR.VIREUR_VIREMENTS_GROUPES OrElse radDate1.Checked OrElse (radDate2.Checked AndAlso strStructRemise.Substring(0, 1) = "3") Then
                ' S'il n'y a qu'une date, un seul total à créer
                dateVirement = CDate(objTableVir.Rows(0)("VIR_EXECUTION"))

                ' S'il ne reste que les virements pour lesquels on n'a pas préciser de date, on doit créer au max une remise pour
                ' les virements à la date du jour + le nombre de date ou il y a plus de 999 virements
                If radDate2.Checked AndAlso gstrNoeudSelectionne <> ModuleVIREUR.VIREUR_VIREMENTS_GROUPES Then
                    ' The last flag is True only for radDate2 outside grouped mode, the same case
                    ' in which EnregistrerRemise is called in multi-date mode.
                    blnResultatVir = VirementsEuropeensGestionRemise(intIdCompte, objTableVir.Copy, strDonneesSociete, "PI", txtEmetteur.Text, dateVirement, txtRefRemise.Text, True, True)
                Else
                    blnResultatVir = VirementsEuropeensGestionRemise(intIdCompte, objTableVir.Copy, strDonneesSociete, "PI", txtEmetteur.Text, dateVirement, txtRefRemise.Text, True, False)
                End If

                ' Repaints the form after the batch generation call returns.
                Me.Refresh()

                If blnResultatVir Then

                    ' Création de la remise sur l'application tréso

                    If radDate2.Checked AndAlso gstrNoeudSelectionne <> ModuleVIREUR.VIREUR_VIREMENTS_GROUPES Then
                        intNumRemise = EnregistrerRemise(dateVirement, True)
                    Else
                        intNumRemise = EnregistrerRemise(dateVirement, False)
                    End If

                    intNbRef = objTableVir.Rows.Count
                    dblMontant = 0
                    For Each objRow In objTableVir.Rows
                        ' Each amount is rounded to 2 decimals by FormaterMontantRemise before it
                        ' is added, so the total matches the sum of the rounded amounts.
                        dblMontant = dblMontant + FormaterMontantRemise(CDbl(objRow("VIR_MONTANT")), 2)
                    Next

                    If intNumRemise > 0 Then
                        If Not HistorierVir(objTableVir, intNumRemise) Then
                            AlerteAfficherMessage(8802, "", "", "")
                            ' Exit Sub does not set e.Cancel, so the form still closes, and Tag is
                            ' not set by this pass.
                            Exit Sub
                        End If
                        objTableVir.BeginInit()
                        For Each objRow In objTableVir.Rows
                            objRow("REV_NUM") = intNumRemise
                            objRow("REV_REFERENCE") = txtRefRemise.Text
                            objRow("MONTANT_TOTAL") = CDbl(FormaterMontant(CStr(dblMontant), 2))
                            objRow("NOMBRE_TOTAL") = intNbRef
                            objRow("VIR_DEVISE") = "EUR"
                            objRow("VIR_TYPE") = "1"
                            objRow("VIR_NBDECIMALE") = 2
                            If radDate2.Checked AndAlso gstrNoeudSelectionne <> ModuleVIREUR.VIREUR_VIREMENTS_GROUPES Then
                                ' A multi-date batch has no single date, matching the batch row
                                ' written without REV_DATE.
                                objRow("REV_DATE") = ""
                            Else
                                objRow("REV_DATE") = CDate(objTableVir.Rows(0)("VIR_EXECUTION")).ToShortDateString
                            End If
                        Next

                        objTableVir.EndInit()
                    Else
                        ' erreur de création de la remise
                        AlerteAfficherMessage(8802, "", "", "")
                        Exit Sub
                    End If
                Else
                    ' Erreur lors de la création du fichier : ticket 721 On affiche cade erreur 88021
                    AlerteAfficherMessage(88021, "", "", "")
                    ' Tag is cleared and the close is allowed, so the caller sees no result.
                    Me.Tag = Nothing
                    e.Cancel = False
                    Exit Sub
                End If
            Else

                ' S'il y'a plusieurs dates, un total par date à créer
                ' S'il n'y a aucune date, erreur !

                objDataView = New DataView(objTableVir)

                ' Sorting by date puts equal dates next to each other, which the distinct-date
                ' loop below relies on.
                objDataView.Sort = "VIR_EXECUTION"

                ' Creation d'un tableau de date (clés)
                dates = Nothing
                ' Collects the distinct dates in ascending order: rows dated d2, d1, d1 sort to
                ' d1, d1, d2 and give dates = [d1, d2].
                For i = 0 To objDataView.Count - 1
                    If dates Is Nothing Then
                        ReDim Preserve dates(0)
                        dates(dates.Length - 1) = CDate(objDataView.Item(i)("VIR_EXECUTION"))
                    ElseIf DirectCast(objDataView.Item(i)("VIR_EXECUTION"), Date) <> dates(dates.Length - 1) Then
                        ReDim Preserve dates(dates.Length)
                        dates(dates.Length - 1) = CDate(objDataView.Item(i)("VIR_EXECUTION"))
                    End If
                Next

                ' creation d'un total par date
                For i = 0 To dates.Length - 1

                    ' The filter depends on FormaterDate producing a literal that DataTable
                    ' expression syntax accepts.
                    strFiltre = "VIR_EXECUTION = " & FormaterDate(dates(i), False)
                    objRows = objTableVir.Select(strFiltre, "VIR_EXECUTION")
                    ' Clone copies only the schema, so the view starts empty; ItemArray copies
                    ' each matching row's values into it.
                    objDataViewRemise = New DataView(objDataView.Table.Clone)

                    For j = 0 To objRows.Length - 1
                        objDataViewRemise.Table.Rows.Add(objRows(j).ItemArray)
                    Next

                    intNbRefRemise = objRows.Length
                    dblMontantRemise = 0
                    For Each objRow In objRows
                        dblMontantRemise = dblMontantRemise + FormaterMontantRemise(CDbl(objRow("VIR_MONTANT")), 2)
                    Next

                    ' The third flag is True only for the first date's call and False for the
                    ' following dates.
                    If i = 0 Then
                        blnResultatVir = VirementsEuropeensGestionRemise(intIdCompte, objDataViewRemise.Table.Copy, strDonneesSociete, "PI", txtEmetteur.Text, dates(i), txtRefRemise.Text, True, False)
                    Else
                        blnResultatVir = VirementsEuropeensGestionRemise(intIdCompte, objDataViewRemise.Table.Copy, strDonneesSociete, "PI", txtEmetteur.Text, dates(i), txtRefRemise.Text, False, False)
                    End If

                    Me.Refresh()

                    If blnResultatVir Then
                        ' creation de la remise sur l'application tréso
                        intNumRemise = EnregistrerRemise(dates(i), False)
                        If intNumRemise > 0 Then
                            If Not HistorierVir(objDataViewRemise.Table, intNumRemise) Then
                                AlerteAfficherMessage(8802, "", "", "")
                                Exit Sub
                            End If
                            objTableVir.BeginInit()
                            For Each objRow In objTableVir.Rows
                                ' Only rows of this date get this batch's values. Amounts 10 on d1
                                ' and 20 and 5 on d2 give counts 1 and 2 with totals 10 and 25.
                                If DirectCast(objRow("VIR_EXECUTION"), Date) = dates(i) Then
                                    objRow("REV_DATE") = dates(i).ToShortDateString
                                    objRow("REV_NUM") = intNumRemise
                                    objRow("REV_REFERENCE") = txtRefRemise.Text
                                    objRow("MONTANT_TOTAL") = CDbl(FormaterMontant(CStr(dblMontantRemise), 2))
                                    objRow("NOMBRE_TOTAL") = intNbRefRemise
                                    objRow("VIR_DEVISE") = "EUR"
                                    objRow("VIR_TYPE") = "1"
                                    objRow("VIR_NBDECIMALE") = 2
                                End If
                            Next
                            objTableVir.EndInit()
                        Else
                            ' erreur de création de la remise
                            AlerteAfficherMessage(8802, "", "", "")
                            Exit Sub
                        End If
                    Else
                        ' Erreur lors de la création du fichier : ticket 721 On affiche cade erreur 88021
                        AlerteAfficherMessage(88021, "", "", "")
                        Me.Tag = Nothing
                        e.Cancel = False
                        Exit Sub
                    End If

                Next

            End If

            ' The caller reads the processed table from Tag. A copy is stored, so later changes to
            ' objTableVir do not reach it.
            Me.Tag = CType(objTableVir.Copy, DataTable)

            If gstrNoeudSelectionne = ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE Then
                ' Only the pending-transfer view refreshes the main form.
                MiseEnFormeFormPrincipale(False, False)
            End If

            If gstrNoeudSelectionne <> ModuleVIREUR.VIREUR_VIREMENTS_GROUPES Then

                ' The search panel is refreshed for every node except grouped transfers.
                RechercheMAJPanelRecherche(False, Nothing, False, True)

            End If

        ElseIf Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            Me.Tag = Nothing
        End If

    End Sub
#End Region

#End Region

#Region "Evénements liés au control cbo compte"

    '------------------------------------------------------------------------------------------------
    ' Procedure    : cboCompte_SelectedIndexChanged
    ' Description  : evènement pour lancer le remplissage des champs eméteur et domicil
    ' Paramètres   :
    ' Remarques    :
    '------------------------------------------------------------------------------------------------
    '
    Private Sub cboCompte_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCompte.SelectedIndexChanged
        'ceci sert juste à puger l'evènement et réactiver le code dans le 2ieme après qu'il ait été désactivé.
        If blnActiverEventCboSelectChanged And cboCompte.SelectedIndex <> -1 Then
            ' Called only after RemplirComboCompte has re-enabled events, and never for the -1
            ' index that a cleared selection produces.
            RemplirChampsCompte(cboCompte.SelectedIndex)

            ' Valider stays disabled until an account is selected, and while no transfer remains.
            btnValider.Enabled = (objTableVir.Rows.Count > 0)
        End If

    End Sub
#End Region

#Region "Evénements des CheckBox RadDate"

    '------------------------------------------------------------------------------------------------
    ' Procedure    : radDate2_CheckedChanged
    ' Description  : affiche ou masque la date d'exécution
    ' Paramètres   : 
    ' Remarques    : 
    '------------------------------------------------------------------------------------------------
    ' 
    Private Sub radDate2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDate2.CheckedChanged
        ' The picker is hidden only when undated-only mode is checked and every transfer
        ' already had a date.
        If radDate2.Checked And blnMasquerDate Then
            dtpDateExecution.Visible = False
        Else
            ' Reached with radDate1, in grouped mode, or when some pending transfer has no date.
            ' The visible picker is then checked by TestValidationChamps.
            dtpDateExecution.Visible = True
        End If
    End Sub


#End Region

End Class

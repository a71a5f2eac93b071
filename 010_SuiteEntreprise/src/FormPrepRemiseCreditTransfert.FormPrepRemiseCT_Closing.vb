' Handles the closing of the form that prepares SEPA credit-transfer remittances, and shows or
' hides its ultimate-debtor panel. When the dialog closes with OK, the closing handler first
' validates the fields. It then either builds a treasury transfer remittance and stops, or fills
' in the shared transfer table objTableVir (execution dates, ultimate creditor and ultimate debtor
' data) and calls the standard or v4 generation routine. After that it groups the rows by
' execution date, so each date gets its own recorded remittance number, history and totals. The
' finished table is handed back as a copy in Me.Tag, which is cleared after a cancel or a failed
' generation. The other handlers keep the account fields, the date picker and the ultimate-debtor
' fields in step, and use blnActiverEventCboSelectChanged to mute selection events during
' programmatic changes.
Imports System.IO
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.GestionDesFichiersIni
Imports TurboDLL.GestionLogs
Imports TurboDLL
Imports DevExpress.XtraEditors
Imports ClassImpression
Imports System.Runtime.InteropServices
Imports DevExpress.XtraPrinting

Imports SuiteEntreprise.General


Partial Public Class FormPrepRemiseCreditTransfert
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclarations"

#End Region


#Region "Evenements"
    ''' <summary>
    ''' Runs only the OK path or the Cancel path; any other DialogResult leaves Tag untouched.
    ''' Setting e.Cancel to True keeps the form open so the user can correct input, while a plain
    ''' Exit Sub lets it close.
    ''' </summary>
    Private Sub FormPrepRemiseCT_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

        Dim i As Integer = 0
        Dim intIBoucleNbDiff As Integer = 0
        ' Starts at -1 and receives one remittance number per execution date later on; a value of
        ' zero or less means the record was not created.
        Dim intNumRemise As Integer = -1
        Dim intValidationChamps As Integer

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then

            'BUG 4112
            intValidationChamps = TestValidationChamps()

            ' A nonzero result from TestValidationChamps is used directly as the message number to
            ' show, and cancelling the close keeps the entered data on screen.
            If intValidationChamps <> 0 Then
                AlerteAfficherMessage(intValidationChamps, "", "", "")
                e.Cancel = True
                Exit Sub
            End If

            '**********************************************************************
            '*      AJOUT CI-DESSOUS DES NOUVELLES COLONNES DE LA TABLE TABLECOMPTES
            '*      LESQUELLES CONTIENDRONT LES VALEUR RENSEIGNEES DANS LES 
            '*      DIFFERENTS CHAMPS EN BAS DE FORM RECHER POUR CREDITOR
            '**********************************************************************

            Dim objTableCompte As DataTable = Nothing

            Dim drw_Compte As DataRow

            ' Works on a copy of objTableComptes, so the columns added and values filled below
            ' never reach the table behind the account combo.
            objTableCompte = objTableComptes.Copy

            ' The ULTDEB_* and SOC_CODE columns are added only when they are missing, so a copy
            ' that already has them keeps its values; they receive the ultimate-debtor values
            ' further down.
            If Not objTableCompte.Columns.Contains("ULTDEB_RS") Then objTableCompte.Columns.Add(New DataColumn("ULTDEB_RS"))

            If Not objTableCompte.Columns.Contains("ULTDEB_AD1") Then objTableCompte.Columns.Add(New DataColumn("ULTDEB_AD1"))

            If Not objTableCompte.Columns.Contains("ULTDEB_AD2") Then objTableCompte.Columns.Add(New DataColumn("ULTDEB_AD2"))

            If Not objTableCompte.Columns.Contains("ULTDEB_CODEPAYS") Then objTableCompte.Columns.Add(New DataColumn("ULTDEB_CODEPAYS"))

            If Not objTableCompte.Columns.Contains("ULTDEB_IDENT") Then objTableCompte.Columns.Add(New DataColumn("ULTDEB_IDENT"))

            If Not objTableCompte.Columns.Contains("SOC_CODE") Then objTableCompte.Columns.Add(New DataColumn("SOC_CODE"))

            ' Uses the combo index as a row index, which relies on the combo items being in the
            ' same order as the rows of objTableComptes.
            drw_Compte = objTableCompte.Rows(cboCompte.SelectedIndex)

            '-------------------------------------------------------------
            '08/09/2011 : L'utilisateur a sélectionné VIREMENT TRESORERIE
            '-------------------------------------------------------------
            If Me.cbeTypeOpe.SelectedIndex = 1 Then
                ' Treasury transfer branch: on failure the close is cancelled. On success the
                ' table copy goes into Tag, creation of the file is logged, the main and search
                ' screens are refreshed, and the handler returns without running the date grouping
                ' below.
                If Not CreationRemiseVirementTresorerie(CType(drw_Compte.Item("DOS_NOMFIC"), String), CType(drw_Compte.Item("DOS_IBAN"), String)) Then
                    e.Cancel = True
                    Exit Sub
                Else
                    Me.Tag = objTableVir.Copy
                    GestionLog.InsertLog(Traduire("Virement SEPA"), CType("1", CodeActionLog), _
                                CType("96", TypeElementLog), "96", True, Nothing, True, _
                                Nothing, Nothing, Traduire("Le fichier") & " " & Chr(34) & gstrCheminRemises & "\" & _
                                gstrNomFichierRemise & Chr(34) & " " & _
                                Traduire("a été créé par") & " " & gstrNomUtilisateurProfilEnCours, True, Nothing, Nothing)
                    '26/12/12: Test Si la recherche est "Créditrices multiples - Virements multiples en attente > format
                    If gstrNoeudSelectionne = SCT_EN_ATTENTE Then
                        MiseEnFormeFormPrincipale(False, False)
                    End If
                    '14/06/2013 : Refresh form recherche en cas de génération de fic
                    RechercheMAJPanelRecherche(False, Nothing, False, True)
                    Exit Sub
                End If
            End If



            ' New columns are added between BeginInit and EndInit. Each one is added only if
            ' absent, so this step stays harmless when the form is validated again on the same
            ' table.
            Me.objTableVir.BeginInit()
            '***********************************************************************************************
            '* AJOUT DE 3 NOUVELLES COLONNES (date_remise, num_remise, référence) DANS LA TABLE GENEREZ PAR LA
            '* SP
            '* Ainsi de que 3 colonnes : nbr_total_remise (nombre de lignes total envoyées), montant total( 
            '* somme de tous les montants)
            '***********************************************************************************************
            If Not Me.objTableVir.Columns.Contains("RECT_DATE") Then Me.objTableVir.Columns.Add(New DataColumn("RECT_DATE"))

            If Not Me.objTableVir.Columns.Contains("RECT_NUM") Then Me.objTableVir.Columns.Add(New DataColumn("RECT_NUM"))

            If Not Me.objTableVir.Columns.Contains("RECT_REF_ID") Then Me.objTableVir.Columns.Add(New DataColumn("RECT_REF_ID"))

            ' Only MONTANT_TOTAL is typed Double; the other added columns use the default
            ' DataColumn type, String.
            If Not Me.objTableVir.Columns.Contains("MONTANT_TOTAL") Then Me.objTableVir.Columns.Add(New DataColumn("MONTANT_TOTAL", Type.GetType("System.Double"), Nothing))

            If Not Me.objTableVir.Columns.Contains("NOMBRE_TOTAL") Then Me.objTableVir.Columns.Add(New DataColumn("NOMBRE_TOTAL"))

            '*************************************************************************
            '*              AJOUTS CI-DESSOUS POUR ULTIMATE 
            '*************************************************************************
            If Not Me.objTableVir.Columns.Contains("NOM_OPERANT_BIS") Then Me.objTableVir.Columns.Add(New DataColumn("NOM_OPERANT_BIS"))

            If Not Me.objTableVir.Columns.Contains("ADRESSE1_OPERANT_BIS") Then Me.objTableVir.Columns.Add(New DataColumn("ADRESSE1_OPERANT_BIS"))

            If Not Me.objTableVir.Columns.Contains("ADRESSE2_OPERANT_BIS") Then Me.objTableVir.Columns.Add(New DataColumn("ADRESSE2_OPERANT_BIS"))

            If Not Me.objTableVir.Columns.Contains("CODE_PAYS_OPERANT_BIS") Then Me.objTableVir.Columns.Add(New DataColumn("CODE_PAYS_OPERANT_BIS"))

            If Not Me.objTableVir.Columns.Contains("IDENTIFIANT_OPERANT_BIS") Then Me.objTableVir.Columns.Add(New DataColumn("IDENTIFIANT_OPERANT_BIS"))

            If Not Me.objTableVir.Columns.Contains("ID_BENEF") Then Me.objTableVir.Columns.Add(New DataColumn("ID_BENEF"))

            Me.objTableVir.EndInit()

            ' With the first date option, or for the grouped node, every row gets the picker date.
            ' For the pending node, only rows without an execution date get it, and only while the
            ' picker is visible (radDate2_CheckedChanged can hide it).
            If Me.radDate1.Checked Or gstrNoeudSelectionne = SCT_GROUPES Then
                For Each Row As DataRow In Me.objTableVir.Rows
                    '**********************************************************************************************
                    '******    GESTION DE LA DATE D'EXECUTION DIFFERENTE                       ********************
                    '**********************************************************************************************
                    Row("CT_EXECUTION") = Me.dtpDateExecution.DateTime
                Next
            ElseIf gstrNoeudSelectionne = SCT_EN_ATTENTE Then
                If Me.dtpDateExecution.Visible Then

                    For Each Row As DataRow In Me.objTableVir.Rows
                        If Row("CT_EXECUTION") Is DBNull.Value Then
                            Row("CT_EXECUTION") = Me.dtpDateExecution.DateTime
                        End If
                    Next
                End If
            End If
            '***********************************
            '*   REMPLISSAGE DES COLONNES ULTIMATE
            '***********************************
            If gintUltimate = 1 Then

                ' For each transfer, CREDIT_TRANSFERT is read by CT_NUM to get its
                ' ultimate-creditor name and beneficiary. ULTIMATE_CREDITOR is then read with both
                ' values, and its first row fills only the columns that are still empty, so values
                ' already in the row win.
                For Each Row As DataRow In Me.objTableVir.Rows

                    Dim strReq As String = " select ULTCDT_RS, " & _
                                           " ID_BENEF " & _
                                           " from CREDIT_TRANSFERT " & _
                                           " where CREDIT_TRANSFERT.CT_NUM = " & Row("CT_NUM").ToString & " ; "

                    Dim objTableUltimateCreditor As DataTable = Nothing

                    objTableUltimateCreditor = BaseDeDonnees.RecupererDonneesBase(strReq, ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)

                    If Not objTableUltimateCreditor Is Nothing Then
                        If objTableUltimateCreditor.Rows.Count <> 0 Then

                            ' When the transfer has no ultimate-creditor name, the second query is
                            ' skipped and the row's ultimate columns stay as they were.
                            If Not objTableUltimateCreditor.Rows(0).Item("ULTCDT_RS") Is DBNull.Value Then

                                Dim strReq_Ultimate As String = " select ULTCDT_RS, " & _
                                                                " ULTCDT_AD1, " & _
                                                                " ULTCDT_AD2, " & _
                                                                " ULTCDT_CODEPAYS, " & _
                                                                " ULTCDT_IDENT, " & _
                                                                " ID_BENEF " & _
                                                                " from ULTIMATE_CREDITOR " & _
                                                                " where ULTCDT_RS = '" & objTableUltimateCreditor.Rows(0).Item("ULTCDT_RS").ToString.Replace("'", "''") & "'" & _
                                                                " and ID_BENEF = " & objTableUltimateCreditor.Rows(0).Item("ID_BENEF").ToString & " ; "

                                Dim objTableInfosUltimate As DataTable = Nothing

                                objTableInfosUltimate = BaseDeDonnees.RecupererDonneesBase(strReq_Ultimate, ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)

                                If Not objTableInfosUltimate Is Nothing Then
                                    If objTableInfosUltimate.Rows.Count <> 0 Then

                                        If Row.Item("NOM_OPERANT_BIS") Is DBNull.Value Then Row.Item("NOM_OPERANT_BIS") = objTableInfosUltimate.Rows(0).Item("ULTCDT_RS")

                                        If Row.Item("ADRESSE1_OPERANT_BIS") Is DBNull.Value Then Row.Item("ADRESSE1_OPERANT_BIS") = objTableInfosUltimate.Rows(0).Item("ULTCDT_AD1")

                                        If Row.Item("ADRESSE2_OPERANT_BIS") Is DBNull.Value Then Row.Item("ADRESSE2_OPERANT_BIS") = objTableInfosUltimate.Rows(0).Item("ULTCDT_AD2")

                                        If Row.Item("CODE_PAYS_OPERANT_BIS") Is DBNull.Value Then Row.Item("CODE_PAYS_OPERANT_BIS") = objTableInfosUltimate.Rows(0).Item("ULTCDT_CODEPAYS")

                                        If Row.Item("IDENTIFIANT_OPERANT_BIS") Is DBNull.Value Then Row.Item("IDENTIFIANT_OPERANT_BIS") = objTableInfosUltimate.Rows(0).Item("ULTCDT_IDENT")

                                        If Row.Item("ID_BENEF") Is DBNull.Value Then Row.Item("ID_BENEF") = objTableInfosUltimate.Rows(0).Item("ID_BENEF")

                                    End If
                                End If

                            End If
                        End If
                    End If
                Next

            End If

            '***********************************
            '*   REMPLISSAGE DES COLONNES ULTIMATE DEBTOR DU COMPTE
            '***********************************
            If gintUltimate = 1 And Me.gbxUltimateDebtor.Visible And Not (Me.cbosCodeUltimateDebtorBenef.Text = Nothing OrElse Me.cbosCodeUltimateDebtorBenef.Text = "" OrElse Me.cbosCodeUltimateDebtorBenef.Text = "- Sélectionnez un Donneur d'ordre initial -") Then

                ' Ultimate-debtor data goes onto the copied account row only when the panel is
                ' visible and a real entry is chosen (not empty and not the placeholder text).
                ' Each field is written only if still null.
                If drw_Compte.Item("ULTDEB_RS") Is DBNull.Value Then drw_Compte.Item("ULTDEB_RS") = Me.cbosCodeUltimateDebtorBenef.Text

                If drw_Compte.Item("ULTDEB_AD1") Is DBNull.Value Then drw_Compte.Item("ULTDEB_AD1") = Me.txtUltimateDebtorAdresse1.Text

                If drw_Compte.Item("ULTDEB_AD2") Is DBNull.Value Then drw_Compte.Item("ULTDEB_AD2") = Me.txtUltimateDebtorAdresse2.Text

                If drw_Compte.Item("ULTDEB_CODEPAYS") Is DBNull.Value Then drw_Compte.Item("ULTDEB_CODEPAYS") = Me.cboUltimateDebtorCodePays.SelectedValue

                If drw_Compte.Item("ULTDEB_IDENT") Is DBNull.Value Then drw_Compte.Item("ULTDEB_IDENT") = Me.txtUltimateDebtorIdentification.Text

                ' The account row is tagged with the currently selected company, again only when
                ' empty.
                If drw_Compte.Item("SOC_CODE") Is DBNull.Value Then drw_Compte.Item("SOC_CODE") = gintSocieteSelectionne

            End If

            'TO 4268
            Dim fichIni As GestionFichierIni
            Dim blnSctv4 As Boolean
            Dim datDateDuJour As Date

            ' The v4 switch is read from an INI file in the application folder. v4 applies only
            ' when ActiverSCTv4 is "1" and today is on or after DateActivationSCTv4. The fallback
            ' date applies when the key is missing, and CDate parses the stored text with the
            ' current culture.
            fichIni = New GestionFichierIni(Path.Combine(My.Application.Info.DirectoryPath, "RalreRex.ini"))
            blnSctv4 = False
            datDateDuJour = Now()

            If fichIni.LireINI("SCT", "ActiverSCTv4", "0") = "1" AndAlso datDateDuJour >= CDate(fichIni.LireINI("SCT", "DateActivationSCTv4", "01/11/2010")) Then
                blnSctv4 = True
            End If

            Dim blnSucces As Boolean
            Dim blnCptGeneral As Boolean = False

            'SCT v4
            Dim strCategoryPurposeCode As String = String.Empty
            ' Stays an empty string when nothing is selected in the category purpose editor.
            If Not IsNothing(Me.lueCategoryPurpose.EditValue) Then strCategoryPurposeCode = Me.lueCategoryPurpose.EditValue.ToString

            'SCT INST
            If Me.chkVirInstantane.Checked Then
                ' An instant transfer always forces the v4 routine, whatever the INI settings say.
                blnSctv4 = True
            End If

            If Not blnSctv4 Then
                ' The standard routine receives the blnCptGeneral variable. The v4 routine below
                ' receives a literal False instead, so blnCptGeneral stays False on that path.
                blnSucces = SCTGestionRemise(Me.objTableVir, drw_Compte, Me.txtRefRemise.Text, Me.CheckEditAddPieceJointe.Checked, Me.TextEditPathPieceJointe.Text, Me.TextEditCommentaire.Text, _
                                             blnCptGeneral, Me.cbeChoixCptGlobale.SelectedIndex, strCategoryPurposeCode, Me.chkHighPriority.Checked.ToString, Me.chkDecouperSEPA.Checked)
            Else
                blnSucces = SCTGestionRemiseSCTv4(Me.objTableVir, drw_Compte, Me.txtRefRemise.Text, Me.CheckEditAddPieceJointe.Checked, Me.TextEditPathPieceJointe.Text, _
                                            Me.TextEditCommentaire.Text, False, Me.cbeChoixCptGlobale.SelectedIndex, strCategoryPurposeCode, Me.chkHighPriority.Checked.ToString, Me.chkDecouperSEPA.Checked, Me.chkVirInstantane.Checked)
            End If

            Me.Refresh()

            If blnSucces Then
                ' The chosen global accounting mode is saved as a user preference only after a
                ' successful generation.
                My.Settings.Preference.ComptabilisationGlobaleVirementSCT = cbeChoixCptGlobale.SelectedIndex
                'Comptes à débiter différents. Création d'une boucle pour gérer plusieurs remises simultanément.
                'objTableVir = CONTIENT CES DONNEES => col1=date Exec / Col2 = nom de tous les créanciers/ Col3 =iban / Col4 = bic / Col5 = montant / etc
                'On trie objTableVir par date d'exécution
                Dim dv As DataView = New DataView(objTableVir)
                ' Sorting by date puts equal dates next to each other. The loop below relies on
                ' this, because it compares each row only with the last date it stored.
                dv.Sort = "CT_EXECUTION"

                '********************************************************************************************
                '*  On crée un nouveau tableau tableauDateExec contenant une colonne avec uniquement
                '*  les différentes dates qui vont servir à l'éxécution des différentes remises
                '********************************************************************************************
                Dim tableauDateExec() As Date = Nothing

                ' Builds the list of distinct execution dates in sorted order. For example, rows
                ' dated D1, D1, D2 give the array {D1, D2}: the first row creates the array, the
                ' second matches the last entry, and the third grows the array by one. Every row
                ' must hold a Date value at this point.
                For i = 0 To (dv.Count - 1)

                    If tableauDateExec Is Nothing Then
                        ReDim Preserve tableauDateExec(0)
                        tableauDateExec(tableauDateExec.Length - 1) = CDate(dv.Item(i)("CT_EXECUTION"))
                    ElseIf DirectCast(dv.Item(i)("CT_EXECUTION"), Date) <> tableauDateExec(tableauDateExec.Length - 1) Then
                        ReDim Preserve tableauDateExec(tableauDateExec.Length)
                        tableauDateExec(tableauDateExec.Length - 1) = CDate(dv.Item(i)("CT_EXECUTION"))
                    End If

                Next
                '*********************************************************************************************
                '* Pour chaque date d'execution différente contenue dans tableauDateExec, on traite
                '* les écritures correspondante contenue dans objTablevir.
                '*********************************************************************************************
                For i = 0 To tableauDateExec.Length - 1
                    ' One remittance per distinct date. The filter is built with FormaterDate so
                    ' the date literal matches what DataTable.Select expects.
                    Dim strClauseWhere As String = "CT_EXECUTION = " & FormaterDate(tableauDateExec(i), False)

                    ' Select returns the live rows of objTableVir for this date. They are copied
                    ' into a clone below so the history routine gets a separate table holding only
                    ' this date.
                    Dim tableauFiltre() As DataRow = objTableVir.Select(strClauseWhere)

                    '***************************************************
                    '* Creation du tableau de remise pour le CFONB OU MT101
                    '* pour une date d'exécution dans une devise DONNEE
                    '***************************************************
                    Dim objDataviewPourCFONB As New DataView(dv.Table.Clone)

                    For intIBoucleNbDiff = 0 To tableauFiltre.Length - 1
                        objDataviewPourCFONB.Table.Rows.Add(tableauFiltre(intIBoucleNbDiff).ItemArray)
                    Next

                    '******************************************
                    '* Calcul du montant total et du nbr total
                    '******************************************
                    Dim intNbr_Transac As Integer = tableauFiltre.Length
                    ' Totals are per date. For example, amounts 10.5 and 20 give 30.5, which is
                    ' rounded through FormaterMontant to two decimals before being stored.
                    Dim dblMontantTotal As Double = 0
                    For Each Row As DataRow In tableauFiltre
                        dblMontantTotal += CDbl(Row("CT_MONTANT"))
                    Next

                    '*************************************************
                    '* Enregistrement dans la table REMISE_EMISE_SCT
                    '*************************************************
                    intNumRemise = EnregistrerRemise(tableauDateExec(i), False)

                    ' A positive number means the remittance record was created. Otherwise the
                    ' handler stops without cancelling the close, and dates already handled keep
                    ' their numbers.
                    If intNumRemise > 0 Then
                        'On crée l'historique de chaque opération dans la table CREDIT_TRANSFERT_HISTO
                        If Not HistorierVir(objDataviewPourCFONB.Table, intNumRemise, "SCT") Then
                            AlerteAfficherMessage(88022, "", "", "")
                            Exit Sub
                        End If

                        objTableVir.BeginInit()

                        ' Stamps every row of this date with the remittance date, number and the
                        ' shared total amount and count, so all rows of one remittance carry the
                        ' same totals.
                        For Each Row As DataRow In objTableVir.Rows
                            If DirectCast(Row("CT_EXECUTION"), Date) = tableauDateExec(i) Then
                                Row("RECT_DATE") = tableauDateExec(i).ToShortDateString
                                'Ajout du numéro de remise
                                Row("RECT_NUM") = intNumRemise
                                Row("MONTANT_TOTAL") = CDbl(FormaterMontant(dblMontantTotal, 2))
                                Row("NOMBRE_TOTAL") = intNbr_Transac
                            End If
                        Next

                        objTableVir.EndInit()
                    Else
                        AlerteAfficherMessage(88022, "", "", "")
                        Exit Sub
                    End If
                Next
            Else
                ' On a failed generation the error message is shown only when blnCptGeneral is
                ' False here. The form still closes, with Tag set to Nothing so the caller sees
                ' that no remittance was produced.
                If Not blnCptGeneral Then
                    AlerteAfficherMessage(88021, "", "", "")
                End If
                Me.Tag = Nothing
                e.Cancel = False
                Exit Sub
            End If

            ' Tag receives a copy taken after stamping, so the caller gets the RECT_* and total
            ' columns.
            Me.Tag = objTableVir.Copy

            ' The file creation is logged only when the remittance file actually exists at the
            ' path held in the globals.
            If IO.File.Exists(gstrCheminRemises & "\" & gstrNomFichierRemise) Then

                GestionLog.InsertLog(Traduire("Virement SEPA"), CType("1", CodeActionLog), _
                                    CType("96", TypeElementLog), "96", True, Nothing, True, _
                                    Nothing, Nothing, Traduire("Le fichier") & " " & Chr(34) & gstrCheminRemises & "\" & _
                                    gstrNomFichierRemise & Chr(34) & " " & _
                                    Traduire("a été créé par") & " " & gstrNomUtilisateurProfilEnCours, True, Nothing, Nothing)


            End If
            ' The main form is reformatted only for the pending-transfers node; the search panel
            ' is refreshed in every case.
            If gstrNoeudSelectionne = SCT_EN_ATTENTE Then
                '26/12/12: Test Si la recherche est "Créditrices multiples - Virements multiples en attente > format
                MiseEnFormeFormPrincipale(False, False)
            End If
            '14/06/2013 : Refresh form recherche en cas de génération de fic
            RechercheMAJPanelRecherche(False, Nothing, False, True)
        ElseIf Me.DialogResult = System.Windows.Forms.DialogResult.Cancel Then
            ' A cancelled dialog hands nothing back to the caller.
            Me.Tag = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Reacts only when events are not muted and an account is selected (-1 means no selection). It
    ''' then loads that account's fields and enables validation.
    ''' </summary>
    Private Sub cboCompte_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCompte.SelectedIndexChanged

        If blnActiverEventCboSelectChanged And cboCompte.SelectedIndex <> -1 Then

            '*********************************************************************************************
            '*  MODIFICATION DES DONNEES A LA SELECTION D'UN MODE DE REGLEMENT POUR RECUPERER LES DONNEES
            '*  DES CREDITEURS
            '*********************************************************************************************
            RemplirChampsCompte(cboCompte.SelectedIndex)

            Me.btnValider.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' The execution-date picker is hidden only when the second date option is checked and
    ''' blnMasquerDate is set; in every other case it is shown again.
    ''' </summary>
    Private Sub radDate2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDate2.CheckedChanged
        If Me.radDate2.Checked And blnMasquerDate Then
            Me.dtpDateExecution.Visible = False
        Else
            Me.dtpDateExecution.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Hides the ultimate-debtor panel and clears all of its fields. Because strUltimateRs is
    ''' emptied and the combo loses its data source, the closing handler's condition for copying
    ''' ultimate-debtor data no longer holds.
    ''' </summary>
    Private Sub btnMasquerUltimate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMasquerUltimate.Click

        If gintUltimate = 1 Then
            Call Afficher(MASQUER_ULTIMATE)

            cbosCodeUltimateDebtorBenef.ResetText()
            txtUltimateDebtorAdresse1.Text = ""
            txtUltimateDebtorAdresse2.Text = ""

            ' The country combo is reset with events muted so its change handler does not fire;
            ' the flag is turned back on afterwards.
            blnActiverEventCboSelectChanged = False
            Me.cboUltimateDebtorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            Me.cboUltimateDebtorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True

            cboUltimateDebtorCodePays.ResetText()
            txtUltimateDebtorIdentification.Text = ""
            cbosCodeUltimateDebtorBenef.DataSource = Nothing
            strUltimateRs = ""
            btnMasquerUltimate.Focus()
        End If

    End Sub


    ''' <summary>
    ''' Shows the panel, then reloads the country list and the ultimate-debtor combo from
    ''' objTableUltimateDebtor, passing the mute flag to both fill routines.
    ''' </summary>
    Private Sub btnMontrerUltimate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMontrerUltimate.Click

        If gintUltimate = 1 Then
            Call Afficher(MONTRER_ULTIMATE)

            VirementsInternationauxRemplirComboPays(Me.objTableUltimateDebtor, Me.cboUltimateDebtorCodePays, Nothing, Nothing, Nothing, Me.blnActiverEventCboSelectChanged, Nothing, Nothing)

            CreditTransfert.SCTRemplirComboUltimateDebtorBenef(Me.objTableUltimateDebtor, Me.cbosCodeUltimateDebtorBenef, Me.blnActiverEventCboSelectChanged, False, "")

            ' With exactly two rows and a non-null name in the first row, entry 1 is selected
            ' automatically and its details are loaded, with events muted, and deletion is
            ' enabled. Otherwise the fields are cleared and deletion is disabled.
            If objTableUltimateDebtor.Rows.Count = 2 AndAlso objTableUltimateDebtor.Rows(0).Item("ULTDEB_RS") IsNot DBNull.Value Then
                blnActiverEventCboSelectChanged = False
                cbosCodeUltimateDebtorBenef.SelectedIndex = 1
                RemplirChampsUltimateDebtor(CStr(objTableUltimateDebtor.Rows(1).Item("ULTDEB_RS")))
                ' The integer is converted to Boolean, so 1 enables the button and 0 (below)
                ' disables it.
                btnSupprimerUltimateDebtorBenef.Enabled = 1
                blnActiverEventCboSelectChanged = True
            Else
                cbosCodeUltimateDebtorBenef.ResetText()
                txtUltimateDebtorAdresse1.Text = ""
                txtUltimateDebtorAdresse2.Text = ""
                blnActiverEventCboSelectChanged = False
                Me.cboUltimateDebtorCodePays.SelectedIndex = -1
                blnActiverEventCboSelectChanged = False
                Me.cboUltimateDebtorCodePays.SelectedIndex = -1
                blnActiverEventCboSelectChanged = True
                cboUltimateDebtorCodePays.ResetText()
                txtUltimateDebtorIdentification.Text = ""

                strUltimateRs = ""
                btnSupprimerUltimateDebtorBenef.Enabled = 0
            End If

            ' Focus returns to the show button in both branches.
            btnMontrerUltimate.Focus()
        End If

    End Sub

#End Region

#Region "Méthodes"


#End Region

#Region "Propriétés"


#End Region

#Region "Formatage des montants et la date"

#End Region

End Class

' Drives the copy form: loading and labelling it, keyboard and help handling, moving rows between
' grids, and the confirm-on-close step that runs the copy. Load fills the company and module
' combos, sets the texts for the module in gstrModuleSelectionne and removes tabs that do not
' apply; Shown then binds the four grids to their DataTables. The arrow buttons call helpers that
' act on the selected rows of one grid, then AutoSelect restores a selection position. A close
' with DialogResult OK copies rows gathered in DataTableModuleDest to the chosen module and rows
' in DataTable2 to the chosen company, each after a confirmation message. Helpers build the
' destination query for recipient or beneficiary details and find or create the BANQUE row
' matching an IBAN.
Imports ClassImpression.General
Imports System
Imports System.ComponentModel
Imports System.Collections.Generic
Imports Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Outlook
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports System.Net.Mail
Imports System.IO
Imports System.ComponentModel.TypeConverter
Imports System.Drawing.Drawing2D

Imports ClassImpression.Alerte1
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.Win32.TaskScheduler
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules
Imports Newtonsoft.Json

Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports TurboDLL.LogUploadSite
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base


Partial Public Class FormTransfert
    Inherits DevExpress.XtraEditors.XtraForm

    'Remplit une DataTable avec les informations sur les Destinataires ou Beneficiaires
    'qui contient leur domiciliation et l'information de la banque correspondante
    Public Function RemplirDataTableInfoModuleDest(ByVal moduleDest As String) As Boolean
        ' strRequete stays empty when moduleDest matches neither case below; only the SEPA debit
        ' family and the VIRINT/SEPA credit transfer modules get a query.
        Dim strRequete As String = ""

        ' Debit-type modules read recipients from the DESTINATAIRE tables and credit-type modules
        ' read beneficiaries from the BENEFICIAIRE tables. Both queries join each domiciliation
        ' row to its owner, the owner's company link and its bank, with each nested join wrapped
        ' in parentheses.
        Select Case moduleDest
            Case AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule, AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                strRequete = "SELECT *  FROM " & _
                             "( " & _
                             "( " & _
                             "( " & _
                             "DOMICILIATION_DESTINATAIRE DB " & _
                             " INNER JOIN DESTINATAIRE B ON DB.ID_DEST=B.ID_DEST " & _
                             ") " & _
                             " INNER JOIN SOCIETE_DESTINATAIRE S ON DB.ID_DEST=S.ID_DEST " & _
                             ") INNER JOIN BANQUE BQ ON DB.ID_BANQUE=BQ.ID_BANQUE " & _
                             ");"
            Case AccesModules.ListeModule.ModuleVIRINT.ValeurModule, AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule
                strRequete = "SELECT *  FROM " & _
                              "( " & _
                              "( " & _
                              "( " & _
                              "DOMICILIATION_BENEFICIAIRE DB " & _
                              " INNER JOIN BENEFICIAIRE B ON DB.ID_BENEF=B.ID_BENEF " & _
                              ") " & _
                              " INNER JOIN SOCIETE_BENEFICIAIRE S ON DB.ID_BENEF=S.ID_BENEF " & _
                              ") INNER JOIN BANQUE BQ ON DB.ID_BANQUE=BQ.ID_BANQUE " & _
                              ");"
        End Select
        ' The query runs against moduleDest's database and the result is kept in the form-level
        ' dtInfoModuleDest; a Nothing result is reported to the caller as False.
        dtInfoModuleDest = RecupererDonneesBase(strRequete, moduleDest)
        If dtInfoModuleDest Is Nothing Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Shows the copy labels and bar and restarts it at zero with a step of 1, displayed as a
    ''' percentage of max: with max = 40 and 10 steps done it reads 25%.
    ''' </summary>
    Private Sub InitProgressBar(ByVal max As Integer)
        LabelCopieVers0.Visible = True
        LabelCopieVers.Visible = True
        BarCopieVers.Visible = True
        BarCopieVers.Properties.Minimum = 0
        BarCopieVers.Properties.Maximum = max
        BarCopieVers.EditValue = 0 ' Reprendre a 0
        BarCopieVers.Properties.Step = 1
        BarCopieVers.Properties.PercentView = True
    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Enter is turned into a Tab keystroke, so pressing Enter moves focus to the next control
        ' instead of acting on the form.
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If

        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub FormTransfert_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' The help context is set to the copy topic before the request is passed on to the main
        ' form's help handler.
        Aide.AideMajParametres("-1", "#Copier")
        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub


    Private Sub FormTransfert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' RecupererElements runs first on load; the grids are bound to their tables only later, in
        ' FormTransfert_Shown.
        RecupererElements()
        ' Arrow images come from a file-based resource set named images in the application
        ' directory; the same right and left images serve the select and deselect buttons of both
        ' tabs.
        Dim rm As System.Resources.ResourceManager = System.Resources.ResourceManager.CreateFileBasedResourceManager("images", _
My.Application.Info.DirectoryPath(), Nothing)
        btnSelect.Image = rm.GetObject("fleche_droite")
        btnDeselect.Image = rm.GetObject("fleche_gauche")
        btnSelect2.Image = rm.GetObject("fleche_droite")
        btnDeselect2.Image = rm.GetObject("fleche_gauche")
        RemplirComboSociete2()
        RemplirComboModules()
        ' No target company or module is preselected. Confirming without choosing a company shows
        ' Afficher_Selection_Societe and keeps the form open.
        cboSociete2.SelectedIndex = -1
        cboModules.ItemIndex = -1
        ' The source company is the globally selected one; only the target company is chosen on
        ' this form.
        txtSociete1.Text = gstrSocieteSelectionne
        ' Texts name what is copied for the active module: clients for Portefeuille, recipients
        ' for debit modules, beneficiaries for transfer modules. A module not listed keeps the
        ' designer texts.
        Select Case TurboDLL.General.gstrModuleSelectionne
            Case AccesModules.ListeModule.ModulePortefeuille.ValeurModule
                Label1.Text = Traduire("Sélectionnez les clients à copier dans la deuxième société") & " : "
                lblTexte1.Text = Traduire("Société contenant les clients à copier") & " : "
                lblTexte2.Text = Traduire("Société dans laquelle copier les clients") & " : "
            Case AccesModules.ListeModule.ModulePrelevement.ValeurModule, AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule, AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                Label1.Text = Traduire("Sélectionnez les destinataires à copier dans la deuxième société") & " : "
                lblTexte1.Text = Traduire("Société contenant les destinataires à copier") & " : "
                lblTexte2.Text = Traduire("Société dans laquelle copier les destinataires") & " : "
            Case AccesModules.ListeModule.ModuleVirement.ValeurModule, AccesModules.ListeModule.ModuleVIREUR.ValeurModule, AccesModules.ListeModule.ModuleVIRINT.ValeurModule, AccesModules.ListeModule.ModuleMT101.ValeurModule, AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule

                Label1.Text = Traduire("Sélectionnez les bénéficiaires à copier dans la deuxième société") & " : "
                lblTexte1.Text = Traduire("Société contenant les bénéficiaires à copier") & " : "
                lblTexte2.Text = Traduire("Société dans laquelle copier les bénéficiaires") & " : "
        End Select
        General.GeneralAfficherForm(Me)
        ' The module-origin grid (GridView4) is sorted by colCODE ascending.
        GridView4.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colCODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        ' TxtModuleStart shows the uppercased module name; VIREUR and MT101 have no case here and
        ' keep the previous text. Prelevement and Virement also lose XtraTabPage2.
        Select Case TurboDLL.General.gstrModuleSelectionne
            Case AccesModules.ListeModule.ModulePortefeuille.ValeurModule
                TxtModuleStart.Text = Traduire("Portefeuille").ToUpper
            Case AccesModules.ListeModule.ModulePrelevement.ValeurModule
                TxtModuleStart.Text = Traduire("Prelevement").ToUpper
                XtraTabControl1.TabPages.Remove(XtraTabPage2)
            Case AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule
                TxtModuleStart.Text = Traduire("Prelevement SEPA").ToUpper
            Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                TxtModuleStart.Text = Traduire("Prelevement SEPA B2B").ToUpper
            Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                TxtModuleStart.Text = Traduire("Reglement SEPAmail").ToUpper
            Case AccesModules.ListeModule.ModuleVirement.ValeurModule
                TxtModuleStart.Text = Traduire("Virement").ToUpper
                XtraTabControl1.TabPages.Remove(XtraTabPage2)
            Case AccesModules.ListeModule.ModuleVIRINT.ValeurModule
                TxtModuleStart.Text = Traduire("Virement International").ToUpper
            Case AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule
                TxtModuleStart.Text = Traduire("Virement SEPA").ToUpper
        End Select
        ' With fewer than two companies there is no second company to copy into, so XtraTabPage1
        ' is removed.
        If ComboSociete.ComboSocieteNBSocietes < 2 Then
            XtraTabControl1.TabPages.Remove(XtraTabPage1)

        End If

    End Sub

    ''' <summary>
    ''' Only a close with DialogResult OK does any work, and every path inside that branch ends with
    ''' e.Cancel = True, so the form stays open to show the result of the copy.
    ''' </summary>
    Private Sub FormTransfert_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim Reponse As MsgBoxResult
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then

            Dim Erreur_Grave As Boolean = False
            ' Module copy runs first: it needs rows in DataTableModuleDest and a target in
            ' cboModules, and the user must answer Yes to AC_Copier_ModulesDest before
            ' EnregistrerDansAutreModule runs.
            If DataTableModuleDest.Rows.Count > 0 Then
                If cboModules.ItemIndex > -1 Then
                    Reponse = AlerteAfficherMessage(AlerteCode.AC_Copier_ModulesDest, cboModules.Text)
                    If Reponse = MsgBoxResult.Yes Then
                        If EnregistrerDansAutreModule() = False Then
                            e.Cancel = True
                            Erreur_Grave = True
                        End If

                        ' On success the destination list is emptied and rebound so a second
                        ' confirmation cannot copy the same rows again, and the quit button is
                        ' relabelled Terminer.
                        If Erreur_Grave = False Then
                            DataTableModuleDest.BeginLoadData()
                            DataTableModuleDest.Clear()
                            GridView3.GridControl.DataSource = DataTableModuleDest
                            DataTableModuleDest.EndLoadData()
                            LabelCopieVers.Text = "Copie vers " & cboModules.Text & " terminée."
                            btnQuitter.Text = "Terminer"
                            btnQuitter.Focus()
                        End If

                    Else
                        e.Cancel = True
                    End If
                Else
                    AlerteAfficherMessage(AlerteCode.Afficher_Selection_Module)
                    e.Cancel = True
                    Erreur_Grave = True
                End If

            End If

        ' Company copy follows whenever DataTable2 has rows, whether or not a module copy ran
        ' above; the confirmation code depends on the module: AC_Copier_ClientVer,
        ' AC_Copier_EmetteurVer or AC_Copier_DonneurVer.
        If DataTable2.Rows.Count > 0 Then
            If cboSociete2.SelectedIndex >= 0 Then
                Dim ExecuterCopie As Boolean
                Select Case TurboDLL.General.gstrModuleSelectionne
                    Case AccesModules.ListeModule.ModulePortefeuille.ValeurModule
                        Reponse = AlerteAfficherMessage(AlerteCode.AC_Copier_ClientVer, cboSociete2.Text)
                    Case AccesModules.ListeModule.ModulePrelevement.ValeurModule
                        Reponse = AlerteAfficherMessage(AlerteCode.AC_Copier_EmetteurVer, cboSociete2.Text)
                    Case AccesModules.ListeModule.ModuleVirement.ValeurModule
                        Reponse = AlerteAfficherMessage(AlerteCode.AC_Copier_DonneurVer, cboSociete2.Text)
                    Case AccesModules.ListeModule.ModuleVIREUR.ValeurModule
                        Reponse = AlerteAfficherMessage(AlerteCode.AC_Copier_DonneurVer, cboSociete2.Text)
                    Case AccesModules.ListeModule.ModuleVIRINT.ValeurModule
                        Reponse = AlerteAfficherMessage(AlerteCode.AC_Copier_DonneurVer, cboSociete2.Text)
                    Case AccesModules.ListeModule.ModuleMT101.ValeurModule
                        Reponse = AlerteAfficherMessage(AlerteCode.AC_Copier_DonneurVer, cboSociete2.Text)
                    Case AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule
                        Reponse = AlerteAfficherMessage(AlerteCode.AC_Copier_DonneurVer, cboSociete2.Text)
                    Case AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule
                        Reponse = AlerteAfficherMessage(AlerteCode.AC_Copier_EmetteurVer, cboSociete2.Text)
                    Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                        Reponse = AlerteAfficherMessage(AlerteCode.AC_Copier_EmetteurVer, cboSociete2.Text)
                    Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                        Reponse = AlerteAfficherMessage(AlerteCode.AC_Copier_EmetteurVer, cboSociete2.Text)
                End Select

                If Reponse = MsgBoxResult.Yes Then
                    ExecuterCopie = True
                    ' Enregistrer receives the selected value of cboSociete2; a False result
                    ' cancels the close and leaves DataTable2 as it was, so the user can try
                    ' again.
                    If Enregistrer(cboSociete2.SelectedValue) = False Then
                        e.Cancel = True
                        ExecuterCopie = False
                    End If
                    If ExecuterCopie Then
                        ' BeginLoadData and EndLoadData suspend notifications, index maintenance
                        ' and constraints while the table is emptied and rebound to GridView2.
                        DataTable2.BeginLoadData()
                        DataTable2.Clear()
                        GridView2.GridControl.DataSource = DataTable2
                        DataTable2.EndLoadData()
                        LabelCopieVers.Text = "Copie vers " & cboSociete2.GetItemText(CType(cboSociete2.SelectedItem, Object)).ToString & " terminée."
                    End If
                Else
                    e.Cancel = True
                End If
            Else
                'Else de " If cboSociete2.SelectedIndex >= 0 Then "
                'Si on arrive ici, c'est qu'aucune société à l'index actuel n'à été selectionné
                AlerteAfficherMessage(AlerteCode.Afficher_Selection_Societe)
                e.Cancel = True
                Exit Sub
            End If
        End If
        ' Reached after a completed or declined copy, or when neither list has rows: an OK close
        ' never goes through, so leaving the form takes a close with another DialogResult.
        e.Cancel = True
    End If
    End Sub

    Private Sub FormTransfert_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Binding happens once the form is on screen, after everything set up in
        ' FormTransfert_Load.
        GridControl1.DataSource = DataTable1
        GridControl2.DataSource = DataTable2

        Try
            GridControl4.DataSource = DataTableModuleOrigine
            GridControl3.DataSource = DataTableModuleDest
        Catch ex As Exception
            'nécessaire pour affichage de la 1ere ligne
        End Try

    End Sub

    ''' <summary>
    ''' After rows leave a grid, the row now at the first formerly selected index is selected. If
    ''' that index equals RowCount, the moved row was last, so the new last row is selected: with 5
    ''' rows and index 4 moved, RowCount becomes 4 and row 3 is selected. An empty grid or empty
    ''' selection selects nothing.
    ''' </summary>
    Private Sub AutoSelect(ByVal grid As DevExpress.XtraGrid.Views.Grid.GridView, ByVal i() As Integer)
        If grid.RowCount > 0 AndAlso i.Length > 0 Then
            grid.SelectRow(i(0))
            If grid.RowCount = i(0) Then
                grid.SelectRow(i(0) - 1)
            End If
        End If
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' Nothing to move when the source table is empty.
        If DataTable1.Rows.Count = 0 Then Exit Sub

        Dim selrow() As Integer
        ' Indexes are read before AddMultiElems changes the grid, so AutoSelect can put the
        ' selection back at the same position.
        selrow = GridView1.GetSelectedRows()

        AddMultiElems()
        AutoSelect(Me.GridView1, selrow)

    End Sub

    Private Sub btnDeselect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeselect.Click
        ' Nothing to move back when the target table is empty.
        If DataTable2.Rows.Count = 0 Then Exit Sub


        Dim selrow() As Integer
        ' Captured before DeleteMultiElems for the same reason as in btnSelect_Click.
        selrow = GridView2.GetSelectedRows()

        DeleteMultiElems()
        AutoSelect(Me.GridView2, selrow)

    End Sub

    Private Sub btnSelect2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect2.Click
        ' Module tab source: nothing to do when DataTableModuleOrigine is empty.
        If DataTableModuleOrigine.Rows.Count = 0 Then Exit Sub

        Dim selrow() As Integer
        ' Read before AjouterElementModules changes GridView4, for AutoSelect.
        selrow = GridView4.GetSelectedRows()

        AjouterElementModules()
        AutoSelect(Me.GridView4, selrow)
    End Sub

    Private Sub btnDeselect2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeselect2.Click
        ' Module tab target: nothing to do when DataTableModuleDest is empty.
        If DataTableModuleDest.Rows.Count = 0 Then Exit Sub

        Dim selrow() As Integer
        ' Read before SupprimerElementModules changes GridView3, for AutoSelect.
        selrow = GridView3.GetSelectedRows()

        SupprimerElementModules()
        AutoSelect(Me.GridView3, selrow)
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("SimpleButton1_Click")
    End Sub

    ''' <summary>
    ''' AjouterBanque
    ''' </summary>
    ''' <param name="moduleDest"></param>
    ''' <param name="strIBAN"></param>
    ''' <returns>ID_BANQUE</returns>
    ''' <remarks></remarks>
    Private Function AjouterBanque(ByVal moduleDest As String, ByVal strIBAN As String) As Integer
        ' Returns the ID_BANQUE of the IBAN's bank in moduleDest's database, inserting a BANQUE
        ' row when no row matches the BIC; -1 means the bank could not be resolved or inserted.
        Dim strBIC As String = Nothing
        Dim strNomBanque As String = Nothing
        ' The country code is the first two characters of the IBAN, e.g. FR for an IBAN starting
        ' FR76; an IBAN shorter than two characters makes Substring throw.
        Dim strCodePays As String = strIBAN.Substring(0, 2)
        Dim rowBanque As DataRow
        Dim strRequeteSelectBanque As String
        Dim strRequeteInsertBanque As String
        Dim strRequeteSelect As String = ""
        ' BIC and name come from the source module: Portefeuille computes the BIC from the IBAN,
        ' debit modules read both from the recipient domiciliation holding this IBAN, and credit
        ' modules read them from the beneficiary domiciliation. Other modules leave both empty
        ' here.
        Select Case TurboDLL.General.gstrModuleSelectionne
            Case AccesModules.ListeModule.ModulePortefeuille.ValeurModule
                strBIC = GetBicFromIban(strIBAN)
            Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule, AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                ' Single quotes in the IBAN are doubled so it stays one SQL string literal; every
                ' value concatenated into the queries below is escaped the same way.
                strRequeteSelect = "SELECT B.BQE_BIC, B.BQE_NOM FROM BANQUE B, DOMICILIATION_DESTINATAIRE DD WHERE B.ID_BANQUE=DD.ID_BANQUE AND DD.DOD_IBAN='" & Replace(strIBAN, "'", "''") & "';"
                rowBanque = RecupererDonneesDataRow(strRequeteSelect, General.gstrModuleSelectionne)
                strBIC = rowBanque(0).ToString
                strNomBanque = rowBanque(1).ToString
            Case AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule, AccesModules.ListeModule.ModuleVIRINT.ValeurModule
                strRequeteSelect = "SELECT B.BQE_BIC, B.BQE_NOM FROM BANQUE B, DOMICILIATION_BENEFICIAIRE DD WHERE B.ID_BANQUE=DD.ID_BANQUE AND DD.DOB_IBAN='" & Replace(strIBAN, "'", "''") & "';"
                rowBanque = RecupererDonneesBase(strRequeteSelect, General.gstrModuleSelectionne).Rows(0)
                strBIC = rowBanque(0).ToString
                strNomBanque = rowBanque(1).ToString
        End Select

        'At this stade, the Bic can nothing if the user is not ibanService
        If String.IsNullOrEmpty(strBIC) Then
            ' Any path that produced no BIC falls back to computing it from the IBAN, the same
            ' call Portefeuille uses.
            strBIC = GetBicFromIban(strIBAN)
        End If

        ' Banks are matched by BIC alone, in the destination module's database, so an existing
        ' bank is reused and not inserted twice.
        strRequeteSelectBanque = "SELECT ID_BANQUE FROM BANQUE WHERE BQE_BIC = '" & Replace(strBIC, "'", "''") & "';"
        rowBanque = RecupererDonneesDataRow(strRequeteSelectBanque, moduleDest)
        If rowBanque IsNot Nothing Then
            'BANK is alrealdy present  into the DB
            Return CInt(rowBanque("ID_BANQUE"))
        Else
            'Call a service for find name of the bank or add some informations if we have a file with names
            If strBIC Is Nothing OrElse strBIC.Length = 0 Then
                AddErreurSev2ToLog("Impossible récuperer le nom de la banque ou le BIC de l'IBAN: " & strIBAN)
                Return -1
            End If

            ' For a VIRINT destination the name goes through CutString with 35 before the fallback
            ' below, so a name taken from GetNomBankFromIban is inserted as returned.
            If moduleDest = AccesModules.ListeModule.ModuleVIRINT.ValeurModule Then
                strNomBanque = CutString(strNomBanque, 35)
            End If

            If strNomBanque Is Nothing Then
                strNomBanque = TurboDLL.General.GetNomBankFromIban(strIBAN)
            End If

            ' Only country code, name and BIC are supplied; ID_BANQUE is not in the insert and is
            ' read back afterwards.
            strRequeteInsertBanque = _
                "INSERT INTO BANQUE ( BQE_CODEPAYS, BQE_NOM, BQE_BIC) " & _
                "VALUES ( '" & Replace(strCodePays, "'", "''") & "', '" & Replace(strNomBanque, "'", "''") & "', '" & Replace(strBIC, "'", "''") & "');"

            ' A zero result from ExecuterRequete counts as a failed insert and gives -1; otherwise
            ' the ID of the last inserted row in moduleDest's database is returned.
            If ExecuterRequete(strRequeteInsertBanque, moduleDest) <> 0 Then
                Return RecupererDonneeIdDernierChampInserer(moduleDest)
            Else
                Return -1
            End If

        End If
    End Function
End Class

' Lists the reconciliation rules stored in RAPPRO_REGLES and lets the user create, edit, delete,
' reorder and reset them. It also edits reconciliation options, which are kept in two places: the
' PARAM_DIVERS parameter string (ChaineParametres) and the bpeuro.ini file beside the executable.
' RemplirGrille rebuilds the rule grid from the database after every change. Each focus change on
' that grid records the rule id in _intIDRegle, which editing and the operation-code display both
' read. The public flag blnChangementDansLesRegles is raised whenever a rule or a PARAM_DIVERS
' option actually changes, so the caller can tell whether anything was modified.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports System.Text.RegularExpressions

Imports TurboDLL
Imports System.Data.SqlClient

Public Class FormConsultationReglesRapprochement
    ''' <summary>
    ''' Shared scratch query text; each database call here overwrites it before use.
    ''' </summary>
    Public strReqSQL As String = String.Empty
    ''' <summary>
    ''' Shared scratch result table, last filled by AfficheCodeOperation.
    ''' </summary>
    Public DTResult As DataTable = Nothing

    Private _blnRemplirGrille As Boolean = False
    ''' <summary>
    ''' Id of the rule focused in GridViewRegles. ChangementLigne sets it, and ModifierRegle and
    ''' AfficheCodeOperation read it.
    ''' </summary>
    Private _intIDRegle As Integer = 0
    Private _objRappro As Regle = Nothing
    ''' <summary>
    ''' Only ever set to True here, never reset, so it stays raised for the life of the form once
    ''' any change happens.
    ''' </summary>
    Public blnChangementDansLesRegles As Boolean = False

    ''' <summary>
    ''' Holds the PARAM_DIVERS key/value options. It must be built in RemplirOptions before the
    ''' radio-button handlers run, because they read and write it.
    ''' </summary>
    Public ChaineParametres As TurboDLL.General.Chaine = Nothing

    Public Sub New()

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        _blnRemplirGrille = True

        _blnRemplirGrille = False
        Me.Icon = General.IconeSuiteEntreprise
        LogoGroupeBP.Image = General.LogoBandeau

        GeneralRechercherControlATraduire(Me)

    End Sub


#Region "MISE EN FORME "

    ''' <summary>
    ''' The rules are loaded before the options. Focus goes to the rule grid so the keyboard
    ''' shortcuts act on it at once.
    ''' </summary>
    Private Sub FormConsultationReglesRapprochement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RemplirGrille()
        btnQuitter.AllowFocus = False
        GridViewRegles.Focus()
        RemplirOptions()
    End Sub

    ''' <summary>
    ''' Rebuilds the rule grid from scratch. The table's schema is taken by cloning the table of the
    ''' first rule's ToDataRow, so the columns follow Regle rather than the designer. When there are
    ''' no rules the cleared designer table is kept, and the edit/delete buttons are disabled.
    ''' </summary>
    Public Sub RemplirGrille()
        Dim ListeRegles As List(Of Regle)
        ListeRegles = Regle.RecupererToutesLesReglesDeLaBaseDeDonnees

        DataTableGrilleRegles.Clear()

        If ListeRegles.Count > 0 Then
            Dim Ligne As DataRow
            ' The grid table is replaced, not refilled, so any earlier columns or rows are
            ' dropped.
            DataTableGrilleRegles = ListeRegles.Item(0).ToDataRow.Table.Clone()
            DataTableGrilleRegles.BeginLoadData()
            For Each Regle As Regle In ListeRegles
                Ligne = DataTableGrilleRegles.NewRow
                Ligne = Regle.ToDataRow
                ' Only the values are copied through ItemArray, because a row from another table
                ' cannot be added directly.
                DataTableGrilleRegles.Rows.Add(Ligne.ItemArray)
            Next
            DataTableGrilleRegles.EndLoadData()
        End If
        GridControlRegles.DataSource = DataTableGrilleRegles

        If DataTableGrilleRegles.Rows.Count = 0 Then
            btnModifier.Enabled = False
            btnSupprimer.Enabled = False
        Else
            btnModifier.Enabled = True
            btnSupprimer.Enabled = True
        End If

        GridViewRegles.RefreshData()
        ' With no rules, nothing can raise a focus change, so the operations panel is emptied here
        ' to avoid showing the codes of a deleted rule.
        If GridViewRegles.RowCount = 0 Then
            DataTableOperations.Clear()
            GridViewOperations.RefreshData()
        End If

    End Sub

    ''' <summary>
    ''' Shows the operation codes of the focused rule as "code - label" text, three per grid line.
    ''' The stored ECR_CODEOPE list is read from the module database, checked, and then used as an
    ''' IN list against OPERATION in the BPEURO database. Any failure empties the panel and shows
    ''' message 8999.
    ''' </summary>
    Private Sub AfficheCodeOperation()

        Try

            strReqSQL = String.Format("SELECT ECR_CODEOPE FROM RAPPRO_REGLES WHERE ID_REGLE = {0}", _intIDRegle)
            DTResult = BaseDeDonnees.RecupererDonneesBase(strReqSQL, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)

            ' If the rule row is missing, Rows.Item(0) throws and the catch block handles it.
            Dim strListe As String = DTResult.Rows.Item(0).Item("ECR_CODEOPE").ToString
            ' La liste doit être une suite de codes entre quotes séparés par des virgules
            If Not Regex.IsMatch(strListe, "^\s*'[^']*'(\s*,\s*'[^']*')*\s*$") Then
                ' A list that does not match the quoted format, including an empty one, just
                ' leaves the panel empty without any message.
                DataTableOperations.Clear()
                Exit Sub
            End If
            ' The checked list is inserted as is. For example, the stored value '02','15' gives IN
            ' ('02','15').
            strReqSQL = "SELECT ECR_CODEOPE, ECR_LIBOPE FROM OPERATION WHERE ECR_CODEOPE IN (" & strListe & ") ORDER BY ECR_CODEOPE"
            DTResult = BaseDeDonnees.RecupererDonneesBase(strReqSQL, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

            DataTableOperations.Clear()
            DataTableOperations.BeginLoadData()

            Dim indice As Integer = 0
            Dim boolArretEcriture As Boolean = True
            Dim maxListe As Integer = DTResult.Rows.Count
            Dim position As Integer = 0
            Dim newRow As DataRow = DataTableOperations.NewRow

            For Each row As DataRow In DTResult.Rows
                position += 1
                If indice = 0 Then
                    newRow("Colonne1") = row("ECR_CODEOPE").ToString & " - " & row("ECR_LIBOPE").ToString
                    If position = maxListe Then
                        DataTableOperations.Rows.Add(newRow)
                        newRow = DataTableOperations.NewRow
                        Exit For
                    Else
                        indice += 1
                    End If
                ElseIf indice = 1 Then
                    newRow("Colonne2") = row("ECR_CODEOPE").ToString & " - " & row("ECR_LIBOPE").ToString
                    If position = maxListe Then
                        DataTableOperations.Rows.Add(newRow)
                        newRow = DataTableOperations.NewRow
                        Exit For
                    Else
                        indice += 1
                    End If
                Else
                    newRow("Colonne3") = row("ECR_CODEOPE").ToString & " - " & row("ECR_LIBOPE").ToString
                    DataTableOperations.Rows.Add(newRow)
                    newRow = DataTableOperations.NewRow
                    If position = maxListe Then
                        Exit For
                    Else
                        indice = 0
                    End If
                End If

            Next

            DataTableOperations.EndLoadData()

        Catch ex As Exception
            DataTableOperations.Clear()
            AlerteAfficherMessage(8999, ex.Message, "", "")
        End Try

    End Sub

    ''' <summary>
    ''' Loads the options into the controls. PARAM_DIVERS keys that are missing are added with "0".
    ''' The missing spin values get defaults (90 days, 10000 iterations) only on screen; they are
    ''' stored when the form closes.
    ''' </summary>
    Private Sub RemplirOptions()


        Try
            ChaineParametres = New TurboDLL.General.Chaine(AccesModules.ListeModule.ModuleReleve.BDD, "PARAM_DIVERS", "PARAM_DIVERS", True)


            If ChaineParametres.IsClePresente("REPOSITIONNEMENT_A_J") Then
                ' The stored "0"/"1" string is converted to Boolean by VB, so "1" checks the
                ' button. Setting Checked can fire the CheckedChanged handler, which then compares
                ' against the same stored value.
                rbtRepositionnerEcrituresNonRapprocheesAJTrue.Checked = ChaineParametres.GetValeur("REPOSITIONNEMENT_A_J")
            Else
                ' The key is added before Checked is set, so that the handler fired by that
                ' assignment finds the key.
                ChaineParametres.Add("REPOSITIONNEMENT_A_J", "0")
                rbtRepositionnerEcrituresNonRapprocheesAJTrue.Checked = False
            End If

            If ChaineParametres.IsClePresente("REGROUPEMENT_CHEQUES") Then
                rbtRegrouperChequesTrue.Checked = ChaineParametres.GetValeur("REGROUPEMENT_CHEQUES")
            Else
                ChaineParametres.Add("REGROUPEMENT_CHEQUES", "0")
                rbtRegrouperChequesTrue.Checked = False
            End If

            If ChaineParametres.IsClePresente("PROFONDEUR_ANALYSE_ECRITURE") Then
                SpinEditDateLimiteJour.Value = CInt(ChaineParametres.GetValeur("PROFONDEUR_ANALYSE_ECRITURE"))
            Else
                SpinEditDateLimiteJour.Value = 90
            End If

            If ChaineParametres.IsClePresente("NB_ITERATION") Then
                SpinEditNbIteration.Value = CInt(ChaineParametres.GetValeur("NB_ITERATION"))
            Else
                SpinEditNbIteration.Value = 10000
            End If


            ' The INI options are read with defaults: False for the automatic launch, the
            ' no-question choice and the confirmation edit, True for the four grouping display
            ' choices.
            Dim gestionIni As New GestionDesFichiersIni.GestionFichierIni(System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\bpeuro.ini")

            ' If this changes the checkbox state, its handler fires and writes the same value back
            ' to the INI and to the global flag.
            CheckEditLancementAutoRapprochement.Checked = CBool(gestionIni.LireINI("Releves", "RapprochementApresIntegration", False))
            ' The "don't ask after integration" choice only matters when reconciliation does not
            ' start automatically, so it is locked while the automatic launch is checked.
            CheckEditNePasPoserQuestionAprèsIntegration.Enabled = Not CheckEditLancementAutoRapprochement.Checked
            CheckEditNePasPoserQuestionAprèsIntegration.Checked = CBool(gestionIni.LireINI("Releves", "DontAskRappro", False))

            CheckEditRegroupementCompteMontant.Checked = CBool(gestionIni.LireINI("Releves", "RegroupementCompteAfficherMontant", True))
            CheckEditRegroupementCompteNbEcriture.Checked = CBool(gestionIni.LireINI("Releves", "RegroupementCompteAfficherNbEcriture", True))
            CheckEditRegroupementOpeMontant.Checked = CBool(gestionIni.LireINI("Releves", "RegroupementOperationAfficherMontant", True))
            CheckEditRegroupementOpeNbEcriture.Checked = CBool(gestionIni.LireINI("Releves", "RegroupementOperationAfficherNbEcriture", True))
            ceEditionDeConfirmationAvantValidation.Checked = CBool(gestionIni.LireINI("Releves", "EditionConfirmationRappro", False))

        Catch ex As Exception
            AlerteAfficherMessage(8999, ex.Message, "", "")
        End Try


    End Sub

    ''' <summary>
    ''' Chooses the help topic by tab: the rules tab (XtraTabPage1) opens the rules parameter topic,
    ''' any other tab opens the launch topic. The main form then shows it.
    ''' </summary>
    Private Sub FormConsultationReglesRapprochement_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

        ' This reads as (name equals name) = True, so it is a plain test of whether the first tab
        ' is selected.
        If XtraTabControl1.SelectedTabPage.Name = XtraTabPage1.Name = True Then
            AideMajParametres("-1", "#PARAM_REGLES", "RAPPROCHEMENT")
        Else
            AideMajParametres("-1", "#Lancer", "RAPPROCHEMENT")
        End If

        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)

    End Sub

#End Region

#Region "FONCTIONS"

    Private Sub Nouveau(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNouveau.Click
        CreerNouvelleRegle()
    End Sub

    ''' <summary>
    ''' The grid is reloaded only when the dialog returns OK. The change flag is taken from the
    ''' dialog whatever the result. Focus then moves to the last row, which is handle -1 when the
    ''' grid is empty.
    ''' </summary>
    Private Sub CreerNouvelleRegle()
        Dim formAjouter As New FormAjoutRegleRapprochement
        formAjouter.ShowDialog()
        If formAjouter.DialogResult = Windows.Forms.DialogResult.OK Then
            RemplirGrille()
        End If
        If formAjouter.blnChangementDansLaRegle = True Then
            blnChangementDansLesRegles = True
        End If
        GridViewRegles.FocusedRowHandle = GridViewRegles.RowCount - 1
    End Sub

    Private Sub evtModifier(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModifier.Click, GridControlRegles.DoubleClick
        ModifierRegle()
    End Sub

    ''' <summary>
    ''' Edits the rule whose id ChangementLigne last stored. The focused row handle is saved first
    ''' and restored after the reload, so focus stays on the same position.
    ''' </summary>
    Private Sub ModifierRegle()

        If GridViewRegles.RowCount = 0 Then Exit Sub

        Dim intGridViewRow As Integer
        Dim formAjouter As FormAjoutRegleRapprochement

        intGridViewRow = GridViewRegles.FocusedRowHandle

        formAjouter = New FormAjoutRegleRapprochement(_intIDRegle)
        formAjouter.ShowDialog()
        If formAjouter.DialogResult = Windows.Forms.DialogResult.OK Then
            RemplirGrille()
        End If
        If formAjouter.blnChangementDansLaRegle = True Then
            blnChangementDansLesRegles = True
        End If

        GridViewRegles.FocusedRowHandle = intGridViewRow
    End Sub

    ''' <summary>
    ''' Deletes the focused rule after confirmation message 64151. An id of 0 is thrown into the
    ''' empty catch, so that case and any database error end silently.
    ''' </summary>
    Private Sub SupprimerRegle()
        Dim rep As MsgBoxResult
        Dim intGridViewRow As Integer
        Dim intIDRegle As Integer

        Try
            intGridViewRow = GridViewRegles.FocusedRowHandle
            intIDRegle = CType(GridViewRegles.GetFocusedRowCellValue("ID_REGLE"), Integer)

            If intIDRegle = 0 Then Throw New Exception

            rep = AlerteAfficherMessage(64151, "", "", "")
            If rep = MsgBoxResult.Yes Then

                strReqSQL = String.Format("DELETE FROM RAPPRO_REGLES WHERE ID_REGLE = {0}", intIDRegle)
                BaseDeDonnees.ExecuterRequete(strReqSQL, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)

                RemplirGrille()

                ' Focus moves to the row above. From the first row this gives handle -1.
                GridViewRegles.FocusedRowHandle = intGridViewRow - 1
                blnChangementDansLesRegles = True

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Supprimer(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSupprimer.Click
        SupprimerRegle()
    End Sub

    ''' <summary>
    ''' Records the focused rule id and refreshes its operation codes. Id 0, or a value that cannot
    ''' be converted, disables delete and leaves the operations panel as it was.
    ''' </summary>
    Private Sub ChangementLigne(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs) Handles GridViewRegles.FocusedRowChanged
        Try
            _intIDRegle = CInt(GridViewRegles.GetFocusedRowCellValue("ID_REGLE"))
            If _intIDRegle = 0 Then
                btnSupprimer.Enabled = False
            Else
                btnSupprimer.Enabled = True
                AfficheCodeOperation()
            End If
        Catch ex As Exception
            btnSupprimer.Enabled = False
        End Try

    End Sub

    ''' <summary>
    ''' Keyboard shortcuts: Enter edits and Escape closes with OK on any tab. Delete, Ctrl+N and the
    ''' plus and minus keys (main keyboard or keypad) act only while the rules tab is shown.
    ''' </summary>
    Private Sub FormConsultationReglesRapprochement_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ModifierRegle()
            Case Keys.Escape
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Case Keys.Delete

                If XtraTabControl1.SelectedTabPage Is XtraTabPage1 Then SupprimerRegle()

            Case Keys.N

                If e.Control AndAlso XtraTabControl1.SelectedTabPage Is XtraTabPage1 Then

                    CreerNouvelleRegle()

                End If

            Case Keys.Oemplus, Keys.Add

                If XtraTabControl1.SelectedTabPage Is XtraTabPage1 Then subAugmenterPriorite()

            Case Keys.OemMinus, Keys.Subtract

                If XtraTabControl1.SelectedTabPage Is XtraTabPage1 Then subDiminuerPriorite()

        End Select

    End Sub

    ''' <summary>
    ''' Mirrors the radio button into PARAM_DIVERS as "0" or "1". The change flag is raised only
    ''' when the stored value really differs, so the same handler firing during loading does not
    ''' count as a change.
    ''' </summary>
    Private Sub rbtRepositionnerEcrituresNonRapprocheesAJTrue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtRepositionnerEcrituresNonRapprocheesAJTrue.CheckedChanged

        If rbtRepositionnerEcrituresNonRapprocheesAJTrue.Checked = False Then
            If ChaineParametres.GetValeur("REPOSITIONNEMENT_A_J") <> "0" Then
                blnChangementDansLesRegles = True
            End If
            ChaineParametres.Chaine("REPOSITIONNEMENT_A_J") = "0"
        Else
            If ChaineParametres.GetValeur("REPOSITIONNEMENT_A_J") <> "1" Then
                blnChangementDansLesRegles = True
            End If
            ChaineParametres.Chaine("REPOSITIONNEMENT_A_J") = "1"
        End If

    End Sub

    ''' <summary>
    ''' Same "0"/"1" mirroring and change detection as the repositioning option, for cheque
    ''' grouping.
    ''' </summary>
    Private Sub rbtRegrouperChequesTrue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtRegrouperChequesTrue.CheckedChanged
        If rbtRegrouperChequesTrue.Checked = False Then
            If ChaineParametres.GetValeur("REGROUPEMENT_CHEQUES") <> "0" Then
                blnChangementDansLesRegles = True
            End If
            ChaineParametres.Chaine("REGROUPEMENT_CHEQUES") = "0"
        Else
            If ChaineParametres.GetValeur("REGROUPEMENT_CHEQUES") <> "1" Then
                blnChangementDansLesRegles = True
            End If
            ChaineParametres.Chaine("REGROUPEMENT_CHEQUES") = "1"
        End If
    End Sub

    ''' <summary>
    ''' The spin values are stored only here, as strings, so a change to them does not raise
    ''' blnChangementDansLesRegles. The four grouping display choices are written to the INI only on
    ''' close; the other INI options are written as soon as they change.
    ''' </summary>
    Private Sub FormConsultationReglesRapprochement_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ChaineParametres.Chaine("NB_ITERATION") = CStr(SpinEditNbIteration.Value)
        ChaineParametres.Chaine("PROFONDEUR_ANALYSE_ECRITURE") = CStr(SpinEditDateLimiteJour.Value)

        Dim gestionIni As New GestionDesFichiersIni.GestionFichierIni(System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\bpeuro.ini")
        gestionIni.EcrireINI("Releves", "RegroupementCompteAfficherMontant", CheckEditRegroupementCompteMontant.Checked)
        gestionIni.EcrireINI("Releves", "RegroupementCompteAfficherNbEcriture", CheckEditRegroupementCompteNbEcriture.Checked)
        gestionIni.EcrireINI("Releves", "RegroupementOperationAfficherMontant", CheckEditRegroupementOpeMontant.Checked)
        gestionIni.EcrireINI("Releves", "RegroupementOperationAfficherNbEcriture", CheckEditRegroupementOpeNbEcriture.Checked)
    End Sub

    ''' <summary>
    ''' Written to the INI at once and copied into the global
    ''' gblnLancementRapprochementApresIntegration, so the rest of the application sees the new
    ''' choice without rereading the file.
    ''' </summary>
    Private Sub CheckEditLancementAutoRapprochement_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEditLancementAutoRapprochement.CheckedChanged

        Dim gestionIni As New GestionDesFichiersIni.GestionFichierIni(System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\bpeuro.ini")
        gestionIni.EcrireINI("Releves", "RapprochementApresIntegration", CheckEditLancementAutoRapprochement.Checked)

        gblnLancementRapprochementApresIntegration = CheckEditLancementAutoRapprochement.Checked
        CheckEditNePasPoserQuestionAprèsIntegration.Enabled = Not CheckEditLancementAutoRapprochement.Checked
    End Sub

    Private Sub evtAugmenterPriorite(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrioritePlus.Click
        subAugmenterPriorite()
    End Sub

    ''' <summary>
    ''' Moves the focused rule up by swapping its INDICE_PRIORITE with the rule in the row above.
    ''' For example, the focused rule with priority 7 and the one above with 5 end with 5 and 7. The
    ''' first row (handle 0) returns without change. Any error ends in the empty catch.
    ''' </summary>
    Private Sub subAugmenterPriorite()
        Try
            Dim indiceActuel As Integer
            Dim regleActuelle As Integer

            Dim intGridViewRow As Integer = GridViewRegles.FocusedRowHandle
            indiceActuel = Integer.Parse(GridViewRegles.GetFocusedRowCellValue("INDICE_PRIORITE"))
            regleActuelle = Integer.Parse(GridViewRegles.GetFocusedRowCellValue("ID_REGLE"))

            Dim rowIndexPrecedent As Integer = GridViewRegles.FocusedRowHandle - 1
            If rowIndexPrecedent = -1 Then Exit Sub

            Dim indicePrecedent As Integer
            Dim reglePrecedente As Integer

            indicePrecedent = Integer.Parse(GridViewRegles.GetRowCellValue(rowIndexPrecedent, "INDICE_PRIORITE"))
            reglePrecedente = Integer.Parse(GridViewRegles.GetRowCellValue(rowIndexPrecedent, "ID_REGLE"))

            ' The two updates run as separate statements. If the second fails, both rules keep the
            ' same priority.
            strReqSQL = String.Format("UPDATE RAPPRO_REGLES SET INDICE_PRIORITE = {0} WHERE ID_REGLE = {1}", _
                indicePrecedent, _
                regleActuelle)

            BaseDeDonnees.ExecuterRequete(strReqSQL, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)

            strReqSQL = String.Format("UPDATE RAPPRO_REGLES SET INDICE_PRIORITE = {0} WHERE ID_REGLE = {1}", _
                indiceActuel, _
                reglePrecedente)

            BaseDeDonnees.ExecuterRequete(strReqSQL, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)

            RemplirGrille()

            ' After the reload, focus moves up one row to follow the rule that was moved.
            GridViewRegles.FocusedRowHandle = intGridViewRow - 1

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The mirror of subAugmenterPriorite: the focused rule swaps priority with the row below.
    ''' There is no end-of-grid check. Any exception while reading the next row is raised before
    ''' either update and is swallowed by the empty catch.
    ''' </summary>
    Private Sub subDiminuerPriorite()

        Try
            Dim indiceActuel As Integer
            Dim regleActuelle As Integer

            Dim intGridViewRow As Integer = GridViewRegles.FocusedRowHandle
            indiceActuel = Integer.Parse(GridViewRegles.GetFocusedRowCellValue("INDICE_PRIORITE"))
            regleActuelle = Integer.Parse(GridViewRegles.GetFocusedRowCellValue("ID_REGLE"))

            Dim rowIndexSuivant As Integer = GridViewRegles.FocusedRowHandle + 1

            Dim indiceSuivant As Integer
            Dim regleSuivante As Integer

            indiceSuivant = Integer.Parse(GridViewRegles.GetRowCellValue(rowIndexSuivant, "INDICE_PRIORITE"))
            regleSuivante = Integer.Parse(GridViewRegles.GetRowCellValue(rowIndexSuivant, "ID_REGLE"))

            strReqSQL = String.Format("UPDATE RAPPRO_REGLES SET INDICE_PRIORITE = {0} WHERE ID_REGLE = {1}", _
                indiceSuivant, _
                regleActuelle)

            BaseDeDonnees.ExecuterRequete(strReqSQL, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)

            strReqSQL = String.Format("UPDATE RAPPRO_REGLES SET INDICE_PRIORITE = {0} WHERE ID_REGLE = {1}", _
                indiceActuel, _
                regleSuivante)

            BaseDeDonnees.ExecuterRequete(strReqSQL, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)

            RemplirGrille()

            GridViewRegles.FocusedRowHandle = intGridViewRow + 1

        Catch ex As Exception

        End Try
    End Sub

    Private Sub evtDiminuerPriorite(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrioriteMoins.Click
        subDiminuerPriorite()
    End Sub

#End Region

    ''' <summary>
    ''' This option is written to the INI as soon as it changes.
    ''' </summary>
    Private Sub CheckEditNePasPoserQuestionAprèsIntegration_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEditNePasPoserQuestionAprèsIntegration.CheckedChanged
        Dim gestionIni As New GestionDesFichiersIni.GestionFichierIni(System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\bpeuro.ini")
        gestionIni.EcrireINI("Releves", "DontAskRappro", CheckEditNePasPoserQuestionAprèsIntegration.Checked)
    End Sub

    ''' <summary>
    ''' This option is written to the INI as soon as it changes, like the one above.
    ''' </summary>
    Private Sub ceEditionDeConfirmationAvantValidation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceEditionDeConfirmationAvantValidation.CheckedChanged
        Dim gestionIni As New GestionDesFichiersIni.GestionFichierIni(System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\bpeuro.ini")
        gestionIni.EcrireINI("Releves", "EditionConfirmationRappro", ceEditionDeConfirmationAvantValidation.Checked)
    End Sub

    ''' <summary>
    ''' Resets the rules only after the user answers Yes to confirmation message 69701.
    ''' </summary>
    Private Sub btnReinitialiser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReinitialiser.Click
        If AlerteAfficherMessage(69701, "", "", "") = MsgBoxResult.Yes Then
            ReinitialiserReglesRapprochement()
        End If
    End Sub

    ''' <summary>
    ''' Replaces all rules with 13 built-in ones whose priorities run from 1 to 13. The DELETE runs
    ''' on its own, before the INSERT transaction. The flag is raised and the grid reloaded once the
    ''' inserts are done.
    ''' </summary>
    Private Sub ReinitialiserReglesRapprochement()
        Dim requete As String
        ' Starts as an empty array. Each ReDim Preserve requetes(requetes.Length) adds one slot at
        ' the end (length 0 to 1, 1 to 2, and so on), and the new query is written into it.
        Dim requetes(-1) As String

        requete = "DELETE FROM RAPPRO_REGLES"
        BaseDeDonnees.ExecuterRequete(requete, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)

        ' The doubled quotes store ECR_CODEOPE with its own quotes, for example '01', which is the
        ' quoted comma-separated format that AfficheCodeOperation checks and then puts into its IN
        ' list.
        requete = "INSERT INTO RAPPRO_REGLES (LIBELLE_REGLE,ECART_MONTANT,ECART_JOURS,REGROUPE,NUMERO_DE_PIECE,ECR_CODEOPE,DEBIT_CREDIT,MONTANT_MIN,MONTANT_MAX,LETTRAGE,LIBELLE,DEVISE,NOMBRE_REGROUPEMENTS,DOS_CODE,INDICE_PRIORITE,PARAM_DIVERS) VALUES ('CHEQUES PAIEMENT',0.00,30,1,0,'''01''','D',NULL,NULL,'CHPA',NULL,NULL,0,NULL,1,NULL)"
        ReDim Preserve requetes(requetes.Length)
        requetes(requetes.Length - 1) = requete

        requete = "INSERT INTO RAPPRO_REGLES (LIBELLE_REGLE,ECART_MONTANT,ECART_JOURS,REGROUPE,NUMERO_DE_PIECE,ECR_CODEOPE,DEBIT_CREDIT,MONTANT_MIN,MONTANT_MAX,LETTRAGE,LIBELLE,DEVISE,NOMBRE_REGROUPEMENTS,DOS_CODE,INDICE_PRIORITE,PARAM_DIVERS) VALUES ('DOMICILIATIONS',0.00,10,1,0,'''07''','D',NULL,NULL,'DOMI',NULL,NULL,0,NULL,2,NULL)"
        ReDim Preserve requetes(requetes.Length)
        requetes(requetes.Length - 1) = requete

        requete = "INSERT INTO RAPPRO_REGLES (LIBELLE_REGLE,ECART_MONTANT,ECART_JOURS,REGROUPE,NUMERO_DE_PIECE,ECR_CODEOPE,DEBIT_CREDIT,MONTANT_MIN,MONTANT_MAX,LETTRAGE,LIBELLE,DEVISE,NOMBRE_REGROUPEMENTS,DOS_CODE,INDICE_PRIORITE,PARAM_DIVERS) VALUES ('REMISES DE CHEQUES',0.00,3,1,0,'''02'',''15'',''16'',''17''','C',NULL,NULL,'RCHQ',NULL,NULL,0,NULL,3,NULL)"
        ReDim Preserve requetes(requetes.Length)
        requetes(requetes.Length - 1) = requete

        requete = "INSERT INTO RAPPRO_REGLES (LIBELLE_REGLE,ECART_MONTANT,ECART_JOURS,REGROUPE,NUMERO_DE_PIECE,ECR_CODEOPE,DEBIT_CREDIT,MONTANT_MIN,MONTANT_MAX,LETTRAGE,LIBELLE,DEVISE,NOMBRE_REGROUPEMENTS,DOS_CODE,INDICE_PRIORITE,PARAM_DIVERS) VALUES ('VIREMENTS EMIS',0.00,0,0,0,'''06'',''14'',''19'',''20'',''21'',''41'',''42'',''43'',''44'',''46'',''50'',''68'',''79''','D',NULL,NULL,'VIRE',NULL,NULL,0,NULL,4,NULL)"
        ReDim Preserve requetes(requetes.Length)
        requetes(requetes.Length - 1) = requete

        requete = "INSERT INTO RAPPRO_REGLES (LIBELLE_REGLE,ECART_MONTANT,ECART_JOURS,REGROUPE,NUMERO_DE_PIECE,ECR_CODEOPE,DEBIT_CREDIT,MONTANT_MIN,MONTANT_MAX,LETTRAGE,LIBELLE,DEVISE,NOMBRE_REGROUPEMENTS,DOS_CODE,INDICE_PRIORITE,PARAM_DIVERS) VALUES ('VIREMENTS RECUS',0.00,5,0,0,'''05'',''13'',''18'',''39'',''40'',''41'',''42'',''43'',''45'',''47'',''69'',''78''','C',NULL,NULL,'VIRR',NULL,NULL,0,NULL,5,NULL)"
        ReDim Preserve requetes(requetes.Length)
        requetes(requetes.Length - 1) = requete

        requete = "INSERT INTO RAPPRO_REGLES (LIBELLE_REGLE,ECART_MONTANT,ECART_JOURS,REGROUPE,NUMERO_DE_PIECE,ECR_CODEOPE,DEBIT_CREDIT,MONTANT_MIN,MONTANT_MAX,LETTRAGE,LIBELLE,DEVISE,NOMBRE_REGROUPEMENTS,DOS_CODE,INDICE_PRIORITE,PARAM_DIVERS) VALUES ('PRELEVEMENTS DEBIT',0.00,5,1,0,'''08'',''22'',''23''','D',NULL,NULL,'PRED',NULL,NULL,0,NULL,6,NULL)"
        ReDim Preserve requetes(requetes.Length)
        requetes(requetes.Length - 1) = requete

        requete = "INSERT INTO RAPPRO_REGLES (LIBELLE_REGLE,ECART_MONTANT,ECART_JOURS,REGROUPE,NUMERO_DE_PIECE,ECR_CODEOPE,DEBIT_CREDIT,MONTANT_MIN,MONTANT_MAX,LETTRAGE,LIBELLE,DEVISE,NOMBRE_REGROUPEMENTS,DOS_CODE,INDICE_PRIORITE,PARAM_DIVERS) VALUES ('PRELEVEMENTS CREDIT',0.00,5,1,0,'''09'',''24'',''25''','C',NULL,NULL,'PREC',NULL,NULL,0,NULL,7,NULL)"
        ReDim Preserve requetes(requetes.Length)
        requetes(requetes.Length - 1) = requete

        requete = "INSERT INTO RAPPRO_REGLES (LIBELLE_REGLE,ECART_MONTANT,ECART_JOURS,REGROUPE,NUMERO_DE_PIECE,ECR_CODEOPE,DEBIT_CREDIT,MONTANT_MIN,MONTANT_MAX,LETTRAGE,LIBELLE,DEVISE,NOMBRE_REGROUPEMENTS,DOS_CODE,INDICE_PRIORITE,PARAM_DIVERS) VALUES ('CARTES DEBIT',0.00,2,1,0,'''11'',''28'',''29''','D',NULL,NULL,'CARD',NULL,NULL,0,NULL,8,NULL)"
        ReDim Preserve requetes(requetes.Length)
        requetes(requetes.Length - 1) = requete

        requete = "INSERT INTO RAPPRO_REGLES (LIBELLE_REGLE,ECART_MONTANT,ECART_JOURS,REGROUPE,NUMERO_DE_PIECE,ECR_CODEOPE,DEBIT_CREDIT,MONTANT_MIN,MONTANT_MAX,LETTRAGE,LIBELLE,DEVISE,NOMBRE_REGROUPEMENTS,DOS_CODE,INDICE_PRIORITE,PARAM_DIVERS) VALUES ('CARTES CREDIT',0.00,2,0,0,'''11'',''30''','C',NULL,NULL,'CARC',NULL,NULL,0,NULL,9,NULL)"
        ReDim Preserve requetes(requetes.Length)
        requetes(requetes.Length - 1) = requete

        requete = "INSERT INTO RAPPRO_REGLES (LIBELLE_REGLE,ECART_MONTANT,ECART_JOURS,REGROUPE,NUMERO_DE_PIECE,ECR_CODEOPE,DEBIT_CREDIT,MONTANT_MIN,MONTANT_MAX,LETTRAGE,LIBELLE,DEVISE,NOMBRE_REGROUPEMENTS,DOS_CODE,INDICE_PRIORITE,PARAM_DIVERS) VALUES ('EFFETS ENCAIS OU ESCOMPTE',0.00,5,0,0,'''31'',''32'',''35'',''36'',''37'',''38''','C',NULL,NULL,'EFFE',NULL,NULL,0,NULL,10,NULL)"
        ReDim Preserve requetes(requetes.Length)
        requetes(requetes.Length - 1) = requete

        requete = "INSERT INTO RAPPRO_REGLES (LIBELLE_REGLE,ECART_MONTANT,ECART_JOURS,REGROUPE,NUMERO_DE_PIECE,ECR_CODEOPE,DEBIT_CREDIT,MONTANT_MIN,MONTANT_MAX,LETTRAGE,LIBELLE,DEVISE,NOMBRE_REGROUPEMENTS,DOS_CODE,INDICE_PRIORITE,PARAM_DIVERS) VALUES ('DIVERS DEBIT',0.00,10,0,0,'''48'',''51'',''52'',''53'',''55'',''56'',''58'',''61'',''62'',''64'',''65'',''66'',''67'',''70'',''75'',''76'',''80'',''82'',''83'',''84'',''86'',''88'',''91'',''92'',''93'',''95'',''96'',''99''','D',NULL,NULL,'DIVD',NULL,NULL,0,NULL,11,NULL)"
        ReDim Preserve requetes(requetes.Length)
        requetes(requetes.Length - 1) = requete

        requete = "INSERT INTO RAPPRO_REGLES (LIBELLE_REGLE,ECART_MONTANT,ECART_JOURS,REGROUPE,NUMERO_DE_PIECE,ECR_CODEOPE,DEBIT_CREDIT,MONTANT_MIN,MONTANT_MAX,LETTRAGE,LIBELLE,DEVISE,NOMBRE_REGROUPEMENTS,DOS_CODE,INDICE_PRIORITE,PARAM_DIVERS) VALUES ('DIVERS CREDIT',0.00,10,0,0,'''04'',''12'',''34'',''49'',''51'',''52'',''54'',''55'',''57'',''59'',''63'',''71'',''73'',''74'',''77'',''81'',''82'',''83'',''85'',''86'',''87'',''89'',''91'',''92'',''93'',''94'',''97'',''99''','C',NULL,NULL,'DIVC',NULL,NULL,0,NULL,12,NULL)"
        ReDim Preserve requetes(requetes.Length)
        requetes(requetes.Length - 1) = requete

        requete = "INSERT INTO RAPPRO_REGLES (LIBELLE_REGLE,ECART_MONTANT,ECART_JOURS,REGROUPE,NUMERO_DE_PIECE,ECR_CODEOPE,DEBIT_CREDIT,MONTANT_MIN,MONTANT_MAX,LETTRAGE,LIBELLE,DEVISE,NOMBRE_REGROUPEMENTS,DOS_CODE,INDICE_PRIORITE,PARAM_DIVERS) VALUES ('ECHEANCE DE PRET',0.00,3,0,0,'''72'',''91''','D',NULL,NULL,'PRET',NULL,NULL,0,NULL,13,NULL)"
        ReDim Preserve requetes(requetes.Length)
        requetes(requetes.Length - 1) = requete

        ' All 13 inserts are passed together so they run in a single transaction.
        BaseDeDonnees.ExecuterTransaction(requetes, AccesModules.ListeModule.ModuleReleve.BDD)
        blnChangementDansLesRegles = True
        RemplirGrille()
    End Sub


End Class

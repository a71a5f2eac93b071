' Creates or edits a scenario: a row in SCENARIO holding a name and an optional scheduled launch
' time, plus its links to operations in SCE_OPE. On load, the grid is filled from every operation,
' and in edit mode the operations already linked to this scenario are ticked; the stored fields
' are then copied into the controls. Closing with OK runs TestValidationChamps, which also
' captures the ticked rows in operationsSelectionnees. Enregistrer then inserts or updates the
' scenario and rewrites its links in one transaction. The order matters because
' EnregistrerOperations uses the id that AjouterScenario sets and the rows that validation
' collected. intIdScenario equal to -1 marks creation mode throughout, and Cancel with unsaved
' input can jump back into the save path.
Imports TurboDLL.BaseDeDonnees
Imports ControlUtil.SignalErreurCtl
Imports TurboDLL.MemorisationDesFormes.ClassMemorisationDesFormes
Imports TurboDLL.GestionDesFichiersIni
Imports DevExpress.Utils
Imports TurboDLL.AccesModules

Public Class FormScenario
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Raw result of the operations query; its rows are copied one by one into DataTableScenario,
    ''' which the grid shows.
    ''' </summary>
    Dim DataTableGrid As New DataTable
    ''' <summary>
    ''' Scratch table that each database lookup overwrites, so its content is only meaningful right
    ''' after the query that filled it.
    ''' </summary>
    Dim objTableTemp As New DataTable
    ''' <summary>
    ''' Filled by TestValidationChamps, and by the Cancel branch of Closing, with the rows whose
    ''' COCHE is 1; EnregistrerOperations reads it, so it must be filled before any save.
    ''' </summary>
    Dim operationsSelectionnees As DataRow()
    Dim intColonneSelectionneeGrille1 As Integer = 1
    ''' <summary>
    ''' -1 means creation; otherwise it is the id of the scenario being edited. AjouterScenario sets
    ''' it after the insert, and "save and new" resets it to -1.
    ''' </summary>
    Dim intIdScenario As Integer = -1
    ''' <summary>
    ''' Set by the save-and-new button and read and cleared in Closing, which then keeps the form
    ''' open for another entry.
    ''' </summary>
    Dim blnNouveau As Boolean = False

    ''' <summary>
    ''' When blnModif is True, the scenario id is taken from General.gintIdElementSelectionne, so
    ''' the caller must set that global before opening the form.
    ''' </summary>
    Public Sub New(Optional ByRef blnModif As Boolean = False)
        InitializeComponent()

        If blnModif = True Then
            intIdScenario = General.gintIdElementSelectionne
            Me.Text = TurboDLL.General.Traduire("Modification d'un scénario")
        Else
            Me.Text = TurboDLL.General.Traduire("Nouveau scénario")
        End If

        Me.Icon = General.IconeSuiteEntreprise

        'appel general renvoyant la forme en cours
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub

    ' - Teste les champs obligatoires et la validité des données saisies
    ' - Renseigne le tableau  "operationsSelectionnees" qui contient 
    ' - les opérations sélectionnées dans la grille
    ' - Retourne le code erreur de Alerte1 ou 0 s'il n'y a pas d'erreur
    Private Function TestValidationChamps() As Integer
        Dim strCriteresDeTri As String
        Dim strCriteresDeFiltrage As String

        ' Nom du scénario obligatoire
        If txtNomScenario.Text = "" Then
            txtNomScenario.Focus()
            Return 5217
        End If

        ' En création seulement
        ' Si nom scénario saisie n'existe pas déja
        If intIdScenario = -1 Then
            Dim SelectSQL As String = "SELECT NOM_SCENARIO, ID_SCENARIO from SCENARIO WHERE NOM_SCENARIO = '" & Replace(txtNomScenario.Text, "'", "''") & "';"
            objTableTemp = Nothing
            objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(SelectSQL, ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
            ' A Nothing result means the query failed; -1 makes Closing exit without cancelling,
            ' so the form closes without saving.
            If objTableTemp Is Nothing Then
                Return -1
            End If
            If objTableTemp.Rows.Count <> 0 Then
                txtNomScenario.Focus()
                Return 5708
            End If
        End If

        ' Au moins une opération doit être sélectionnée
        strCriteresDeFiltrage = "COCHE = 1"
        strCriteresDeTri = "COCHE"
        operationsSelectionnees = Nothing
        operationsSelectionnees = DataTableScenario.Select(strCriteresDeFiltrage, strCriteresDeTri, DataViewRowState.CurrentRows)
        If operationsSelectionnees.Length = 0 Then

            ' Focusing the COCHE column and opening its editor lets the user tick an operation
            ' straight away.
            FocuserLaGrille("COCHE")
            Return 5218
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Gives the grid focus, optionally moves to the named column, then opens the cell editor.
    ''' </summary>
    Private Sub FocuserLaGrille(Optional ByVal strNomColonne As String = "")
        GridViewScenario.Focus()
        If strNomColonne <> "" Then
            GridViewScenario.FocusedColumn = GridViewScenario.Columns(strNomColonne)
        End If
        With GridViewScenario
            ' Passage en mode édition
            .ShowEditor()
        End With
    End Sub

    ' affecte les champs pour une modif ou une duplication
    ' retourne :  1 si rempli ok
    '            0 si echec
    Private Function RemplirChampsScenario() As Integer
        ' Returns 0 when the query fails or the scenario row is missing (after showing alert
        ' 8104), and 1 once the fields are filled.
        Dim iRempli As Integer = 0

        Dim SelectSQL As String = "SELECT * FROM SCENARIO WHERE ID_SCENARIO = " & intIdScenario & ";"
        objTableTemp = Nothing
        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(SelectSQL, ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then Return 0
        If objTableTemp.Rows.Count = 0 Then
            Alerte1.AlerteAfficherMessage(8104, "", "", "")
            Return 0
        End If

        ' 1 seule ligne (cf select)
        Dim objRow As DataRow = objTableTemp.Rows(0)


        ' remetre a blanc les champs de la fenetre
        ViderChamps(False)


        ' Lecture du contenu du recordSet pour remplir les controles de la fenetre

        If objRow("NOM_SCENARIO") IsNot DBNull.Value Then
            txtNomScenario.Text = CStr(objRow("NOM_SCENARIO"))
        End If

        'programmation
        If objTableTemp.Rows(0)("PROGRAM") IsNot DBNull.Value AndAlso objTableTemp.Rows(0)("PROGRAM").ToString() = "Oui" Then
            radioProgOui.Checked = True
            radioProgNon.Checked = False

            If objTableTemp.Rows(0)("HEURE_LANCE") IsNot DBNull.Value Then
                If CStr(objTableTemp.Rows(0)("HEURE_LANCE")) = "" Then
                    dtmHeureLancement.Text = "00:00"
                Else
                    dtmHeureLancement.Text = CStr(objTableTemp.Rows(0)("HEURE_LANCE"))
                End If

            End If

        End If

        iRempli = 1

        Return iRempli

    End Function

    ''' <summary>
    ''' Resets the controls to creation defaults: empty name, not the default scenario, not
    ''' scheduled, and launch time 00:00.
    ''' </summary>
    Private Sub ViderChamps(Optional ByVal blnViderComboServeur As Boolean = False)
        txtNomScenario.ResetText()
        chkScenarioParDefaut.Checked = False

        radioProgOui.Checked = False
        radioProgNon.Checked = True
        dtmHeureLancement.Text = "00:00"

    End Sub

    ' - Rempli le dataGrid 
    Private Sub RemplirDataGridSelect()
        Dim rowTemp As DataRow
        Dim SelectSQL As String = ""

        ' In creation every operation comes back unticked; in edit mode the join to Sce_Ope is
        ' restricted to this scenario, so COCHE is true exactly for the operations linked to it.
        ' For example, operation 7 linked to scenario 3 arrives ticked when editing 3.
        If intIdScenario = -1 Then
            'En CREATION
            SelectSQL = "SELECT DISTINCTROW 0 as compteur, " & _
                                " false AS COCHE, " & _
                                " Operation.ID_Serveur AS ID_SERVEUR, " & _
                                " Serveur.nom_Serveur AS NOM_SERVEUR, " & _
                                " Operation.ID_Operation AS ID_OPERATION, " & _
                                " Operation.Nom_operation AS NOM_OPERATION, " & _
                                " Operation.sens_transfert AS SENS_TRANSFERT, " & _
                                " Operation.nom_fichier AS NOM_FICHIER " & _
                            " FROM (Operation LEFT JOIN Sce_Ope ON ([Operation].[ID_Operation] = [Sce_Ope].[ID_Operation] ))" & _
                            " LEFT JOIN SERVEUR ON Operation.id_Serveur = Serveur.ID_Serveur " & _
                             " ORDER BY NOM_SERVEUR ASC, NOM_OPERATION ASC ; "
        Else
            ' En MODIFICATION

            SelectSQL = "SELECT DISTINCTROW 0 as compteur, " & _
                                " IIF(sce_ope.id_scenario IS NULL, false, true) AS COCHE, " & _
                                " Operation.ID_Serveur AS ID_SERVEUR, " & _
                                " Serveur.nom_Serveur AS NOM_SERVEUR, " & _
                                " Operation.ID_Operation AS ID_OPERATION, " & _
                                " Operation.Nom_operation AS NOM_OPERATION, " & _
                                " Operation.sens_transfert AS SENS_TRANSFERT, " & _
                                " Operation.nom_fichier AS NOM_FICHIER " & _
                            " FROM (Operation LEFT JOIN Sce_Ope ON ([Operation].[ID_Operation] = [Sce_Ope].[ID_Operation] AND [Sce_Ope].[ID_Scenario] = " & intIdScenario & "))" & _
                            " LEFT JOIN SERVEUR ON Operation.id_Serveur = Serveur.ID_Serveur " & _
                             " ORDER BY NOM_SERVEUR ASC, NOM_OPERATION ASC ; "
        End If

        'Rempli le datatable GridSelect
        DataTableGrid = Nothing
        DataTableGrid = TurboDLL.BaseDeDonnees.RecupererDonneesBase(SelectSQL, ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
        If DataTableGrid Is Nothing Then Exit Sub
        If DataTableGrid.Rows.Count = 0 Then
            Exit Sub
        End If

        'Remplissage du datatable de la grille SELECT
        If DataTableGrid.Rows.Count > 0 Then
            Dim newRow As DataRow = Nothing
            Dim compteurSelect As Integer = 0

            ' BeginLoadData suspends notifications and constraint checks during the bulk add, and
            ' EndLoadData restores them once every row is in.
            DataTableScenario.BeginLoadData()

            For Each rowTemp In DataTableGrid.Rows
                newRow = DataTableScenario.NewRow

                ' compteur numbers the rows 0, 1, 2… in the query's server-then-operation order.
                newRow.Item("compteur") = compteurSelect

                ' The database returns the boolean expression as a Short, with true as -1. It is
                ' mapped to 1 or 0 because the "COCHE = 1" filters rely on that value.
                If DirectCast(rowTemp.Item("COCHE"), Short) = -1 Then
                    newRow.Item("COCHE") = 1
                Else
                    newRow.Item("COCHE") = 0
                End If

                newRow.Item("ID_SERVEUR") = rowTemp.Item("ID_SERVEUR")
                newRow.Item("NOM_SERVEUR") = rowTemp.Item("NOM_SERVEUR")
                newRow.Item("ID_OPERATION") = rowTemp.Item("ID_OPERATION")
                newRow.Item("NOM_OPERATION") = rowTemp.Item("NOM_OPERATION")
                newRow.Item("SENS_TRANSFERT") = rowTemp.Item("SENS_TRANSFERT")
                newRow.Item("NOM_FICHIER") = rowTemp.Item("NOM_FICHIER")

                compteurSelect = compteurSelect + 1
                DataTableScenario.Rows.Add(newRow)

            Next rowTemp

            DataTableScenario.EndLoadData()

            'positionne le curseur sur la ligne sélectionnée
            SelectionnerLigneOuCellule(0, "")

        End If

    End Sub

    Private Sub SelectionnerLigneOuCellule(ByVal intRowHandleGVPP As Integer, Optional ByVal strNomColumnPP As String = "")
        With GridViewScenario
            ' Focus moves only when the grid already has a selected row; otherwise the call does
            ' nothing.
            If .SelectedRowsCount <> 0 Then
                ' On affecte le focus à la bonne ligne
                .FocusedRowHandle = intRowHandleGVPP
                ' Eventuellement, on affecte le focus a la bonne cellule
                If strNomColumnPP <> "" Then
                    .SelectCell(intRowHandleGVPP, .Columns(strNomColumnPP))
                End If
            End If
        End With
    End Sub

    ' Enregistrement : ajout ou maj du scénario
    ' Enregistrement des opérations associés au scénario
    ' Suppression des opérations associés au scénario acutel
    Private Function Enregistrer(Optional ByVal blnEnregistrerOperation As Boolean = True) As Boolean

        ' The operations are written only if the scenario insert or update succeeded, so blnOk is
        ' False whenever either step fails.
        Dim blnOk As Boolean = False

        'Création
        If intIdScenario = -1 Then
            If AjouterScenario() = True Then
                blnOk = EnregistrerOperations()
            End If

        Else ' Modification
            If ModifierScenario() Then blnOk = EnregistrerOperations()
        End If


        ' Ticked, the key names this scenario; unticked, it is blanked only when this scenario held
        ' it.
        If chkScenarioParDefaut.Checked = True Then
            'ajout de l'info "scénario par defaut" dans le fichier .ini
            General.gstrScenarioDefaut = txtNomScenario.Text
            ' The ini file sits in the application directory, under section Releves and key
            ' RelScenario. The global is updated too, so the next Load compares against the new
            ' value.
            Dim IniFile As New GestionFichierIni(My.Application.Info.DirectoryPath & "\RalreRex.ini")
            IniFile.EcrireINI("Releves", "RelScenario", General.gstrScenarioDefaut)
        ElseIf General.gstrScenarioDefaut = txtNomScenario.Text Then
            'suppression de "scénario par defaut" dans le fichier .ini
            General.gstrScenarioDefaut = ""
            Dim IniFile As New GestionFichierIni(My.Application.Info.DirectoryPath & "\RalreRex.ini")
            IniFile.EcrireINI("Releves", "RelScenario", General.gstrScenarioDefaut)

        End If


        Return blnOk
    End Function

    ''' <summary>
    ''' PROGRAM is stored as "Oui" or "Non". HEURE_LANCE is NULL unless the scenario is scheduled,
    ''' and otherwise holds the control's text in quotes, for example '08:30'.
    ''' </summary>
    Private Function AjouterScenario() As Boolean
        'ajout du scénario
        Dim SelectSQL As String
        Dim strProg As String = "Non"
        Dim strHeureLance As String = "NULL"
        If radioProgOui.Checked = True Then
            strProg = "Oui"
            strHeureLance = "'" & dtmHeureLancement.Text & "'"
        End If

        SelectSQL = "INSERT INTO SCENARIO ( NOM_SCENARIO, PROGRAM, HEURE_LANCE ) VALUES ( '" & Replace(txtNomScenario.Text, "'", "''") & "', '" & strProg & "', " & strHeureLance & " );"
        ' Enregistrement dans la base s'il n'y a pas eu d'erreur lors de la validation des champs
        If TurboDLL.BaseDeDonnees.ExecuterRequete(SelectSQL, ListeModule.ModuleTransmission.BDD(), True, Nothing, True, -1, Nothing) <= 0 Then Return False

        ' The new id is found again by name, newest first, so if several rows share the name, the
        ' highest ID_SCENARIO is taken.
        SelectSQL = "SELECT ID_SCENARIO from SCENARIO WHERE NOM_SCENARIO = '" & Replace(txtNomScenario.Text, "'", "''") & "' ORDER BY ID_SCENARIO DESC;"
        objTableTemp = Nothing
        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(SelectSQL, ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then
            'erreur
            Return False
        End If

        If objTableTemp.Rows.Count = 0 Then
            'pas de ligne = erreur
            Return False
        End If

        ' Storing the id here switches the form to that scenario, so the following
        ' EnregistrerOperations and a later save both target it.
        intIdScenario = CInt(objTableTemp.Rows(0)("ID_SCENARIO"))
        Return True

    End Function

    ''' <summary>
    ''' The name is not part of the UPDATE because it is read-only in edit mode. The result is True
    ''' only if at least one row was changed.
    ''' </summary>
    Private Function ModifierScenario() As Boolean
        Dim SelectSQL As String
        Dim strProg As String = "Non"
        Dim strHeureLance As String = "NULL"
        If radioProgOui.Checked = True Then
            strProg = "Oui"
            strHeureLance = "'" & dtmHeureLancement.Text & "'"
        End If

        SelectSQL = "UPDATE SCENARIO SET " _
                          & "PROGRAM='" & strProg & "', " _
                          & "HEURE_LANCE=" & strHeureLance _
                       & " WHERE ID_SCENARIO = " & intIdScenario & ";"
        ' Enregistrement dans SCENARIO
        Return TurboDLL.BaseDeDonnees.ExecuterRequete(SelectSQL, ListeModule.ModuleTransmission.BDD(), True, Nothing, True, -1, Nothing) > 0

    End Function

    ''' <summary>
    ''' Removes every existing link for the scenario, then inserts one link per ticked row, all in
    ''' one transaction so the links are replaced wholly or not at all.
    ''' </summary>
    Private Function EnregistrerOperations() As Boolean
        Dim SelectSQL As String
        Dim intCompteur As Integer = 0

        ' 1. suppression
        SelectSQL = "DELETE * FROM SCE_OPE WHERE ID_SCENARIO =" & intIdScenario & ";"
        objTableTemp = Nothing

        ' 2. enregistrement
        Dim arrayRequetes(operationsSelectionnees.Length) As String
        arrayRequetes(0) = SelectSQL
        For intCompteur = 0 To operationsSelectionnees.Length - 1
            arrayRequetes(intCompteur + 1) = "INSERT INTO SCE_OPE ( ID_SCENARIO, ID_OPERATION ) VALUES ( '" & intIdScenario.ToString & "', '" & operationsSelectionnees(intCompteur)("ID_OPERATION").ToString & "' );"
        Next intCompteur

        ' A transaction result of -1 is treated as failure; any other value counts as success.
        If TurboDLL.BaseDeDonnees.ExecuterTransaction(arrayRequetes, ListeModule.ModuleTransmission.BDD()) = -1 Then
            Return False
        End If

        Return True

    End Function

#Region "Evènements"
    ''' <summary>
    ''' Enter and Return are turned into TAB, so pressing them moves focus to the next control.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then
            'envoi d'une touche TAB pour le passage au composant suivant
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub FormScenario_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' The help anchor depends on the mode, #Creer or #Modifier, before the main form's help
        ' handler runs.
        If intIdScenario = -1 Then
            Aide.AideMajParametres(ListeModule.ModuleTransmission.TRANS_SCENARIO, "#Creer", "")
        Else
            Aide.AideMajParametres(ListeModule.ModuleTransmission.TRANS_SCENARIO, "#Modifier", "")
        End If

        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    Private Sub FormScenario_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
    End Sub

    Private Sub FormScenario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grid is filled before the fields, so in edit mode the ticked operations are already
        ' shown when RemplirChampsScenario resets and fills the controls.
        RemplirDataGridSelect()

        dtmHeureLancement.CustomFormat = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern

        radioProgNon.Checked = True

        ' Si c'est une modif ou une dupli alors remplir champs
        If intIdScenario <> -1 Then
            RemplirChampsScenario()

            ' si modif
            txtNomScenario.ReadOnlyTexte = True

            ' ben bouton pas visible
            btnEnrEtNouveau.Visible = False

            ' GestionDesFichiersIni : pour savoir s'il s'agit du scénario par defaut
            If General.gstrScenarioDefaut = txtNomScenario.Text Then
                chkScenarioParDefaut.Checked = True
            End If

        End If
        intColonneSelectionneeGrille1 = 3

        General.GeneralAfficherForm(Me)

    End Sub

    Private Sub FormScenario_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim intValidation As Integer
        Dim blnEnregistrerOperation As Boolean
        Dim strCriteresDeFiltrage As String
        Dim strCriteresDeTri As String
        Dim rep As MsgBoxResult

        ' Each branch inside the loop ends with Exit Do or Exit Sub, so the body runs once; the
        ' loop only gives a structured exit.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
' Target of the GoTo from the Cancel branch, so answering Yes there saves through the same
' validation path.
Suite_Enregistrement:
            Do
                ' - Teste les champs obligatoires et la validité des données saisies
                ' - Renseigne le tableau "operationsSelectionnees"
                intValidation = TestValidationChamps()
                ' - On ne connecte pas
                If intValidation = -1 Then
                    ' A database failure during validation exits here without setting e.Cancel, so
                    ' the form closes.
                    Exit Sub
                    ' - On doit enregistrer le scenario
                Else
                    ' Positive codes are alert numbers: the alert is shown, the close is
                    ' cancelled, and any pending "save and new" is dropped.
                    If intValidation > 0 Then
                        Alerte1.AlerteAfficherMessage(intValidation, "", "", "")
                        Me.Refresh()
                        e.Cancel = True
                        blnNouveau = False
                        Exit Do
                        ' - On enregistre le scenario
                    Else
                        blnEnregistrerOperation = True
                        Dim booRes As Boolean = Enregistrer(blnEnregistrerOperation)
                        'Mise à jour du panelRecherche
                        If booRes Then
                            ' The saved id is published and the search panel refreshed, so the
                            ' list reflects the new or changed scenario.
                            General.gintIdElementSelectionne = intIdScenario
                            Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
                            ' For "save and new", the form returns to creation mode, reloads every
                            ' operation unticked, and cancels the close so another scenario can be
                            ' entered.
                            If blnNouveau Then
                                intIdScenario = -1
                                ViderChamps(False)
                                DataTableScenario.Clear()
                                RemplirDataGridSelect()
                                txtNomScenario.Focus()
                                e.Cancel = True
                                blnNouveau = False
                            End If
                        Else
                            ' A failed save keeps the form open with its input intact.
                            e.Cancel = True
                            blnNouveau = False
                        End If
                        Exit Do
                    End If
                End If
            Loop

            Exit Sub
        ElseIf Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            ' Only creation mode asks before discarding, and only when a name, a tick, the default
            ' flag or scheduling was entered; edit mode closes without asking.
            If intIdScenario = -1 Then
                strCriteresDeFiltrage = "COCHE = 1"
                strCriteresDeTri = "COCHE"
                operationsSelectionnees = Nothing
                operationsSelectionnees = DataTableScenario.Select(strCriteresDeFiltrage, strCriteresDeTri, DataViewRowState.CurrentRows)

                If chkScenarioParDefaut.Checked Or (operationsSelectionnees.Length <> 0) Or (txtNomScenario.Text <> "") Or (radioProgOui.Checked) Then
                    rep = Alerte1.AlerteAfficherMessage(7200, "", "", "")
                    Me.Refresh()
                    ' Yes saves through the OK path, No closes and discards, and any other answer
                    ' keeps the form open.
                    Select Case rep
                        Case MsgBoxResult.Yes
                            GoTo Suite_Enregistrement
                        Case MsgBoxResult.No
                            Exit Sub
                        Case Else
                            e.Cancel = True
                            Exit Sub
                    End Select
                End If
            End If
        End If
    End Sub

    Private Sub btnEnrEtNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnrEtNouveau.Click
        ' Only raises the flag; the reset happens in Closing after a successful save.
        blnNouveau = True
    End Sub

    Private Sub radioProgOui_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radioProgOui.CheckedChanged
        ' The start label and time picker are visible only while the scenario is scheduled.
        If radioProgOui.Checked = True Then
            lblDebut.Visible = True
            dtmHeureLancement.Visible = True
        Else
            lblDebut.Visible = False
            dtmHeureLancement.Visible = False
        End If
    End Sub

#End Region
End Class

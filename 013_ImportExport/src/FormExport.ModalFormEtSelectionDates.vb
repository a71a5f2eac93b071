' Handles the selection and date controls of the export form, and lets code outside this form
' request modal dialogs from it. ClsModalForm asks the export form to show a dialog, then polls
' that form's wait flag until it clears. Changing the company or account refills the dependent
' lists and drops the code-0 "all" rows. The handlers then recompute the opening and closing
' balances for whichever tab is selected, either statements or entries. The day-step buttons move
' a date editor by one day, and the entry date handlers keep the start date no later than the end
' date.
Imports System.Threading
Imports TurboImport.Dal
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports ClassImpression

Imports TurboImport
Imports ImportExport.General

Imports TurboDLL

Partial Public Class FormExport
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Membres"

#End Region

#Region "Private Structures"

    ''' <summary>
    ''' Integer constants matching the tab page indices of XtraTabControl1; they are compared with
    ''' SelectedTabPageIndex, so their order must follow the order of the tab pages.
    ''' </summary>
    Private Structure Onglets
        Const Portefeuille As Integer = 0
        Const Virements As Integer = 1
        Const VirEurInt As Integer = 2
        Const Prelevements As Integer = 3
        Const Releves As Integer = 4
        Const Ecritures As Integer = 5
        Const VirSEPA As Integer = 6

        Const BDD As Integer = 7

        Const PrelSEPAB2C As Integer = 8
        Const PrelSEPAB2B As Integer = 9
        Const Societe As Integer = 10
    End Structure

#End Region


#Region "Objets ModalForm"

    'Fenêtre modale pour l'affichage d'un formulaire.
    Public Class ClsModalForm
        ''' <summary>
        ''' Free slot carried with the request; nothing in this class reads it.
        ''' </summary>
        Public tag As Object
        ''' <summary>
        ''' Starts as None and is returned as it stands once the wait flag clears.
        ''' </summary>
        Public dr As DialogResult = DialogResult.None
        Public Formulaire As Type_Form
        ''' <summary>
        ''' Export form that displays the dialog and owns the blnAttenteFormModal flag polled by
        ''' ShowDialog.
        ''' </summary>
        Dim frmExportModal As FormExport
        Public strCodeBanque As String
        Public strCodeGuichet As String
        Public strCompte As String
        Public strCleRIB As String
        Public strDeviseReleveLCR As String

        ''' <summary>
        ''' Text and title for the dialog, filled by the constructor.
        ''' </summary>
        Public strContenu As String = String.Empty
        Public strTitre As String = String.Empty

        ''' <summary>
        ''' Only FormRapport exists, with the explicit value 2.
        ''' </summary>
        Public Enum Type_Form
            FormRapport = 2
        End Enum

        ''' <summary>
        ''' The export form is only stored here; nothing is shown until ShowDialog is called.
        ''' </summary>
        Public Sub New(ByVal _Formulaire As Type_Form, ByRef _frmExportModal As FormExport, ByVal _strContenu As String, _
                        ByVal _strTitre As String)
            MyBase.New()
            Me.Formulaire = _Formulaire
            Me.frmExportModal = _frmExportModal
            Me.strContenu = _strContenu
            Me.strTitre = _strTitre
        End Sub

        ''' <summary>
        ''' Hands the request to the export form, then blocks the calling thread in 100 ms sleeps
        ''' until the form clears blnAttenteFormModal. It returns dr as it is at that moment, so
        ''' whatever fills dr must do so before clearing the flag.
        ''' </summary>
        Public Function ShowDialog() As DialogResult
            Me.frmExportModal.ShowModalFormDialog(Me)
            Do While Me.frmExportModal.blnAttenteFormModal
                Thread.Sleep(100)
            Loop
            Return dr
        End Function

    End Class
    Private Delegate Sub ShowModalFormHandler(ByRef Clsmsgbox As ClsModalForm)


    ''' <summary>
    ''' Holds every argument needed to show a message box through the ShowModalMsgBoxHandler
    ''' delegate, so one object can be passed by reference.
    ''' </summary>
    Private Class ClsModalMsgBox

        Public drResultat As Windows.Forms.DialogResult = DialogResult.None
        Public MyDevExpressMsgbox As XtraMessageBox = Nothing

        Public strCaptionMsgbox As String
        Public StrContenuMsgBox As String
        ''' <summary>Valeurs possible  OK, OK/Cancel, R/R/Cancel, .... </summary>
        Public MsgBoxButtons As Windows.Forms.MessageBoxButtons = Windows.Forms.MessageBoxButtons.OK
        ''' <summary>Valeurs possible  Question, Stop, Warning, Info, None(Vide) </summary>
        Public IconMsgBox As Windows.Forms.MessageBoxIcon = Windows.Forms.MessageBoxIcon.Exclamation
        ''' <summary>Valeurs possible value1, value2, value3(0, 1, 2) </summary>
        Public MsgBoxDefaultButton As Windows.Forms.MessageBoxDefaultButton = Windows.Forms.MessageBoxDefaultButton.Button1

        ''' <summary>
        ''' Copies the arguments into the fields. Buttons, icon and default button fall back to OK,
        ''' Exclamation and Button1 when they are omitted.
        ''' </summary>
        Public Sub New _
        (ByVal Message As String, ByVal Titre As String,
        Optional ByVal Buttons As Windows.Forms.MessageBoxButtons = Windows.Forms.MessageBoxButtons.OK,
        Optional ByVal icons As Windows.Forms.MessageBoxIcon = Windows.Forms.MessageBoxIcon.Exclamation,
        Optional ByVal ButtonDefault As Windows.Forms.MessageBoxDefaultButton = Windows.Forms.MessageBoxDefaultButton.Button1)

            strCaptionMsgbox = Titre
            StrContenuMsgBox = Message
            MsgBoxButtons = Buttons
            IconMsgBox = icons
            MsgBoxDefaultButton = ButtonDefault

        End Sub
    End Class

    ''' <summary>
    ''' Delegate type for showing a ClsModalMsgBox and getting back the DialogResult.
    ''' </summary>
    Private Delegate Function ShowModalMsgBoxHandler _
     (ByRef Clsmsgbox As ClsModalMsgBox) As Windows.Forms.DialogResult

#End Region ' Objets ModalForm

#Region "Fonctions privées"

    ''' <summary>
    ''' Removes the code-0 row ("all companies" or "all accounts") from DataTableSoc and
    ''' DataTableDom. The index is recorded during the loop and the row is removed afterwards,
    ''' because removing inside For Each would break the enumeration. If several rows have code 0,
    ''' only the last one is removed: codes 0, 12, 0 give index 2.
    ''' </summary>
    Private Sub removeRowTousComptesToutesSocietes()

        Dim intIndexRow As Integer = -1
        Dim intIndexRowSociete As Integer = -1

        'Suppression de la ligne pour toutes les sociétés
        If DataTableSoc.Rows.Count > 0 Then
            ' intIndexRow counts from -1, so the first row gets index 0.
            For Each RowDataTableSoc As Global.System.Data.DataRow In DataTableSoc.Rows
                intIndexRow += 1
                If RowDataTableSoc("SOC_CODE") = 0 Then
                    'On récupère l'index de la row !!!!!!!!!!
                    intIndexRowSociete = intIndexRow
                End If
            Next
            If intIndexRowSociete <> -1 Then
                'Suppression par rapport à l'index de la row
                DataTableSoc.Rows.RemoveAt(intIndexRowSociete)
            End If
        End If

        ' Both counters are reset so the account table is scanned from its own first row.
        intIndexRowSociete = -1
        intIndexRow = -1
        'Suppression de la ligne pour tous les comptes 
        If DataTableDom.Rows.Count > 0 Then
            For Each RowDataTableDom As Global.System.Data.DataRow In DataTableDom.Rows
                intIndexRow += 1
                If RowDataTableDom("DOS_CODE") = 0 Then
                    'On récupère l'index de la row !!!!!!!!!!
                    intIndexRowSociete = intIndexRow
                End If
            Next
            If intIndexRowSociete <> -1 Then
                'Suppression par rapport à l'index de la row !!!!!!!!!!
                DataTableDom.Rows.RemoveAt(intIndexRowSociete)
            End If
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Order matters here. The company is stored first, then the account list is refilled for it,
    ''' then the "all" rows are managed, and only then is the account combo locked or unlocked. The
    ''' balances are recomputed last, so they use the final company and account values.
    ''' </summary>
    Private Sub cboSocieteExport_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cboSocieteExport.EditValueChanged

        strCodeSocSelec = cboSocieteExport.EditValue

        Remplir_CboCompte()

        gererRowTousComptesToutesSocietes()

        ' Company code 0 means every company. The account is then forced to 0 and the combo is
        ' disabled, so the user cannot pick an account that contradicts the choice of every
        ' company. Setting a different EditValue raises the account handler below.
        If Not General.IsEmpty(cboSocieteExport.EditValue, True) AndAlso cboSocieteExport.EditValue = 0 Then

            cboCompteExport.EditValue = 0

            cboCompteExport.Enabled = False
        Else
            cboCompteExport.Enabled = True
        End If

        calculerSoldesDebutEtFin()

    End Sub

    ''' <summary>
    ''' Runs both on user selection and when the company handler sets the value.
    ''' </summary>
    Private Sub cboCompteExport_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cboCompteExport.EditValueChanged

        ' Until ValueMember is set, EditValue is not yet an account code, so the stored selection
        ' and the entry dates are left untouched.
        If cboCompteExport.Properties.ValueMember <> "" Then
            If cboCompteExport.EditValue IsNot Nothing Then

                strCodeDomSelec = cboCompteExport.EditValue

                Remplir_Champs_Date_Ecr()

            End If
        End If

        gererRowTousComptesToutesSocietes()

        ' Statement dates are reloaded only when the statements tab is active.
        Select Case XtraTabControl1.SelectedTabPageIndex
            Case Onglets.Releves
                ChargerDatesReleves()
        End Select

        calculerSoldesDebutEtFin()

    End Sub

#Region "Sélection de dates"
    ''' <summary>
    ''' Each of these four buttons converts the editor's current value with TransformeCDateTime and
    ''' moves it by one day. For example, 10/03 becomes 09/03. The change raises the editor's own
    ''' EditValueChanged handler if it has one.
    ''' </summary>
    Private Sub sbReleveDebutJourPrecedent_Click _
        (ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles sbReleveDebutJourPrecedent.Click
        dateDebutReleve.EditValue = TurboDLL.General.TransformeCDateTime(dateDebutReleve.EditValue).AddDays(-1)
    End Sub
    Private Sub sbReleveDebutJourSuivant_Click _
       (ByVal sender As System.Object, ByVal e As System.EventArgs) _
           Handles sbReleveDebutJourSuivant.Click
        dateDebutReleve.EditValue = TurboDLL.General.TransformeCDateTime(dateDebutReleve.EditValue).AddDays(1)
    End Sub
    Private Sub sbReleveFinJourPrecedent_Click _
      (ByVal sender As System.Object, ByVal e As System.EventArgs) _
          Handles sbReleveFinJourPrecedent.Click
        dateFinReleve.EditValue = TurboDLL.General.TransformeCDateTime(dateFinReleve.EditValue).AddDays(-1)
    End Sub
    Private Sub sbReleveFinJourSuivant_Click _
       (ByVal sender As System.Object, ByVal e As System.EventArgs) _
           Handles sbReleveFinJourSuivant.Click
        dateFinReleve.EditValue = TurboDLL.General.TransformeCDateTime(dateFinReleve.EditValue).AddDays(1)
    End Sub

    ''' <summary>
    ''' On a form shown modally, setting DialogResult closes the form and returns Cancel to the
    ''' caller.
    ''' </summary>
    Private Sub BtnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles BtnAnnuler.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

#End Region

#Region "Paramétrage de l'export"

    ''' <summary>
    ''' The dialog's result is not checked. The text box takes whatever SelectedPath holds
    ''' afterwards, and SelectedPath starts as the current text.
    ''' </summary>
    Private Sub btnParcourirBasesDeDonnees_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnParcourirBasesDeDonnees.Click

        Dim fldrDialog As New FolderBrowserDialog
        fldrDialog.Description = "Sélectionnez le répertoire où se trouvent les bases de données sources de l'exportation."
        fldrDialog.SelectedPath = Me.txtCheminBasesDeDonnees.Text
        fldrDialog.ShowDialog()

        txtCheminBasesDeDonnees.Text = fldrDialog.SelectedPath

    End Sub

    Private Sub btnParcourirRepBasesExportees_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnParcourirRepBasesExportees.Click

        Dim fldrDialog As New FolderBrowserDialog
        fldrDialog.Description = "Sélectionnez le répertoire où vont être exportées les bases de données au format MDB."
        fldrDialog.SelectedPath = Me.txtRepertoireBasesDeDonneesExportees.Text
        fldrDialog.ShowDialog()

        txtRepertoireBasesDeDonneesExportees.Text = fldrDialog.SelectedPath

    End Sub

    ''' <summary>
    ''' FilterIndex is 1-based, so CSV is preselected. On any result other than OK the text gets
    ''' InitialDirectory back, which was its own previous value.
    ''' </summary>
    Private Sub btnParcourirFichierExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnParcourirFichierExport.Click

        Dim flNameDialog As New SaveFileDialog

        flNameDialog.Title = "Sélectionnez le chemin et le nom du fichier d'export."
        flNameDialog.InitialDirectory = txtFichierExport.Text
        flNameDialog.Filter = "Fichiers CSV (*.csv)|*.csv| Tous fichiers (*.*)|*.*"
        flNameDialog.FilterIndex = 1
        flNameDialog.RestoreDirectory = False

        txtFichierExport.Text = IIf(flNameDialog.ShowDialog() = Windows.Forms.DialogResult.OK, flNameDialog.FileName,
                                    flNameDialog.InitialDirectory)

    End Sub

#End Region

    Private Sub btnParametre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnParametre.Click

        ' Using disposes the settings form once its modal session ends.
        Using frm As New FormParametrage

            frm.ShowDialog()

        End Using

    End Sub

    ''' <summary>
    ''' These buttons step the entry date range by one day. Each change goes through the date
    ''' EditValueChanged handlers below, which keep the start no later than the end.
    ''' </summary>
    Private Sub sbEcrituresDebutJourPrecedent_Click _
        (ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles sbEcrituresDebutJourPrecedent.Click
        dtpDateEcrMin.EditValue = TurboDLL.General.TransformeCDateTime(dtpDateEcrMin.EditValue).AddDays(-1)
    End Sub
    Private Sub sbEcrituresDebutJourSuivant_Click _
       (ByVal sender As System.Object, ByVal e As System.EventArgs) _
           Handles sbEcrituresDebutJourSuivant.Click
        dtpDateEcrMin.EditValue = TurboDLL.General.TransformeCDateTime(dtpDateEcrMin.EditValue).AddDays(1)
    End Sub
    Private Sub sbEcrituresFinJourPrecedent_Click _
      (ByVal sender As System.Object, ByVal e As System.EventArgs) _
          Handles sbEcrituresFinJourPrecedent.Click
        dtpDateEcrMax.EditValue = TurboDLL.General.TransformeCDateTime(dtpDateEcrMax.EditValue).AddDays(-1)
    End Sub
    Private Sub sbEcrituresFinJourSuivant_Click _
       (ByVal sender As System.Object, ByVal e As System.EventArgs) _
           Handles sbEcrituresFinJourSuivant.Click
        dtpDateEcrMax.EditValue = TurboDLL.General.TransformeCDateTime(dtpDateEcrMax.EditValue).AddDays(1)
    End Sub

    ''' <summary>
    ''' Skips the work when either date is empty or cannot be parsed, so a half-filled range does
    ''' not trigger a balance computation.
    ''' </summary>
    Private Sub dtpDateEcrMin_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles dtpDateEcrMin.EditValueChanged

        Try
            If IsNothing(dtpDateEcrMin.EditValue) Then Exit Sub
            If IsNothing(dtpDateEcrMax.EditValue) Then Exit Sub
            Dim ddtDateDebut As DateTime = New DateTime
            Dim ddtDateFin As DateTime = New DateTime
            ' TryParse receives EditValue converted to text, so it succeeds for DateTime values as
            ' well as date strings.
            If Not DateTime.TryParse(dtpDateEcrMin.EditValue, ddtDateDebut) Then Exit Sub
            If Not DateTime.TryParse(dtpDateEcrMax.EditValue, ddtDateFin) Then Exit Sub
            'Tests de vérification des dates de début et de fin
            If ddtDateDebut.CompareTo(ddtDateFin) > 0 Then
                'Si la date de début est supérieure à la date de fin, c'est qu'il y a une erreur
                'Dans ce cas, je positionne la date de fin sur la date de début
                dtpDateEcrMax.EditValue = dtpDateEcrMin.EditValue
            End If

            ' If the end date was just moved, its own handler has already recomputed the balances,
            ' so in that case this call runs the computation a second time.
            calculerSoldesDebutEtFin()


        Catch ex As Exception
            ' Any exception is shown to the user with its stack trace instead of propagating out
            ' of the event.
            MsgBox(ex.Message & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Recomputes the balances of the active tab only: statements or entries. Any other tab leaves
    ''' the balances unchanged.
    ''' </summary>
    Private Sub calculerSoldesDebutEtFin()

        Select Case (XtraTabControl1.SelectedTabPageIndex)

            Case Onglets.Releves

                calculerSoldesDebutEtFinReleves()

            Case Onglets.Ecritures

                calculerSoldesDebutEtFinEcritures()

        End Select

    End Sub

    ''' <summary>
    ''' Despite its name, this handles EditValueChanged of the end date. Example: start 15/03 and
    ''' end 10/03 puts the end back to 15/03, which raises this handler again with a valid range.
    ''' </summary>
    Private Sub dtpDateEcrMax_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles dtpDateEcrMax.EditValueChanged
        Try

            If IsNothing(dtpDateEcrMin.EditValue) Then Exit Sub
            If IsNothing(dtpDateEcrMax.EditValue) Then Exit Sub

            Dim ddtDateDebut As DateTime = New DateTime
            Dim ddtDateFin As DateTime = New DateTime
            If Not DateTime.TryParse(dtpDateEcrMin.EditValue, ddtDateDebut) Then Exit Sub
            If Not DateTime.TryParse(dtpDateEcrMax.EditValue, ddtDateFin) Then Exit Sub

            'Tests de vérification des dates de début et de fin
            If ddtDateDebut.CompareTo(ddtDateFin) > 0 Then
                'Si la date de début est supérieure à la date de fin, c'est qu'il y a une erreur
                'Dans ce cas, je positionne la date de fin sur la date de début
                dtpDateEcrMax.EditValue = dtpDateEcrMin.EditValue
            End If

        Catch ex As Exception
            ' The balance recomputation below is outside the Try, so it still runs after a caught
            ' exception. The early Exit Sub lines skip it.
            MsgBox(ex.Message & ex.StackTrace)
        End Try

        calculerSoldesDebutEtFin()

    End Sub

    Private Sub chkRelevesCFONB_UtiliserDateOperation_CheckedChanged _
        (ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles chkRelevesCFONB_UtiliserDateOperation.CheckedChanged

        ' Calls the statements computation directly, whatever tab is selected, because this option
        ' only affects statement balances.
        calculerSoldesDebutEtFinReleves()

    End Sub

    ''' <summary>
    ''' The history option is disabled first. It is re-enabled only when this option is checked and
    ''' isHistoriqueAutorise allows it, so unchecking always leaves it disabled.
    ''' </summary>
    Private Sub radSMR_DRE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles radSMR_DRE.CheckedChanged

        'On n'active pas sauf s'il y a l'option
        inclureHisto_DRESMR.Enabled = False
        If radSMR_DRE.Checked Then

            ' The label of the selected data type is set only on checking. Other options are
            ' expected to overwrite it.
            strTypeDonnesExpSelec = "Demandes de règlement SEPAmail"

            If General.isHistoriqueAutorise() Then

                inclureHisto_DRESMR.Enabled = True

            End If
        End If

    End Sub

    Private Sub sbInterfaceExportEcritures_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles sbInterfaceExportEcritures.Click


        ' Opens the interface form in entries mode. The statements button below opens the same
        ' form in statements mode.
        Using frm As New FormExportEcritures(FormExportEcritures.EnumTypeExport.Ecritures)

            frm.ShowDialog()

        End Using

    End Sub

    Private Sub sbInterfaceExportReleve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles sbInterfaceExportReleve.Click

        Using frm As New FormExportEcritures(FormExportEcritures.EnumTypeExport.Releves)

            frm.ShowDialog()

        End Using

    End Sub

    ''' <summary>
    ''' The handler body is empty, so edits to the export file path are not intercepted here.
    ''' </summary>
    Private Sub txtFichierExport_EditValueChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) _
        Handles txtFichierExport.EditValueChanging

    End Sub
End Class

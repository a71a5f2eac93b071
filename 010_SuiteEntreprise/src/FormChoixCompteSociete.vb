' Lists the bank domiciliations of the currently selected company that have an issuer number for
' application code 'GTAW', and shows the bank details of the one picked in the combo. The query
' result is kept in objTableComptesSocietes and bound straight to the combo, so a combo index is
' also a row index. RemplirChampsCompte fills strNumEmetteur from that row, and closing with OK
' copies it into Tag for the caller. blnActiverEventCboSelectChanged stops the selection handler
' from running while the combo is being rebound.
Imports System.Windows.Forms
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.Alerte1
Imports TurboDLL.AccesModules
Imports System.Data.SqlClient

Public Class FormChoixCompteSociete
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Combo data source; RemplirChampsCompte reads rows by combo index, so both must stay in the
    ''' same order.
    ''' </summary>
    Private objTableComptesSocietes As DataTable = New DataTable
    Private blnActiverEventCboSelectChanged As Boolean = False
    ''' <summary>
    ''' Issuer number of the shown account; it is cleared on each refill and stays empty if the read
    ''' fails.
    ''' </summary>
    Dim strNumEmetteur As String = ""

#Region "Procédures déclenchées automatiquement par Windows"

    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        'Ajoutez une initialisation quelconque après l'appel InitializeComponent()
        Me.Icon = IconeSuiteEntreprise

        GeneralRechercherControlATraduire(Me)

    End Sub

#End Region

#Region "Procédures propres à cette form"

    ''' <summary>
    ''' Clears only the four RIB boxes and the issuer, not the detail labels.
    ''' </summary>
    Private Sub ViderChampsCompte()
        Me.txtnumRib1.Text = ""
        Me.txtnumRib2.Text = ""
        Me.txtRib3.Text = ""
        Me.txtnumRib4.Text = ""
        strNumEmetteur = ""

    End Sub

    ''' <summary>
    ''' The inner joins drop any domiciliation with no NO_EMETTEUR row for 'GTAW'. The flag is off
    ''' while rebinding because changing DataSource can raise SelectedIndexChanged.
    ''' </summary>
    Private Sub RemplirComboCompte()
        blnActiverEventCboSelectChanged = False

        Dim strSql As String = "SELECT SOCIETE.SOC_NOM, " & _
        " DOMICILIATION_SOCIETE.DOS_CODE, " & _
        " DOMICILIATION_SOCIETE.DOS_CB, " & _
        " DOMICILIATION_SOCIETE.DOS_CG, " & _
        " DOMICILIATION_SOCIETE.DOS_COMPTE, " & _
        " DOMICILIATION_SOCIETE.DOS_CLERIB, " & _
        " NO_EMETTEUR.DOS_EMETTEUR, " & _
        " DOMICILIATION_SOCIETE.DOS_INTITULE " & _
        " FROM SOCIETE, " & _
        " DOMICILIATION_SOCIETE, " & _
        " NO_EMETTEUR " & _
        " WHERE SOCIETE.SOC_CODE = " & gintSocieteSelectionne & _
        " AND DOMICILIATION_SOCIETE.SOC_CODE = SOCIETE.SOC_CODE " & _
        " AND NO_EMETTEUR.DOS_CODE = DOMICILIATION_SOCIETE.DOS_CODE " & _
        " AND NO_EMETTEUR.APPL_CODE = 'GTAW';"

        objTableComptesSocietes = Nothing
        ' If this returns Nothing, the combo keeps its previous data source.
        objTableComptesSocietes = RecupererDonneesBase(strSql, ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        If Not objTableComptesSocietes Is Nothing Then
            Me.cboCompte.DataSource = Nothing
            Me.cboCompte.DataSource = objTableComptesSocietes
            Me.cboCompte.DisplayMember = "DOS_INTITULE"
            Me.cboCompte.ValueMember = "DOS_CODE"
        End If

        blnActiverEventCboSelectChanged = True

    End Sub

    ''' <summary>
    ''' intIndex must be a valid row index; -1, when nothing is selected, makes the Rows lookup
    ''' throw.
    ''' </summary>
    Private Sub RemplirChampsCompte(ByVal intIndex As Integer)
        Dim objDataRow As DataRow = objTableComptesSocietes.Rows(intIndex)

        ViderChampsCompte()

        ' A NULL DOS_EMETTEUR also fails here, since DBNull cannot be converted to String, so it
        ' shows alert 8104 too.
        Try
            ' If this read fails, the method returns early, so the fields below stay empty.
            strNumEmetteur = objDataRow("DOS_EMETTEUR")
        Catch oExcept As Exception
            'si l'émetteur n'est pas retrouvé, ca veut dire que l'utilisateur n'a pas les droits pour lire
            'la table NO_EMETTEUR
            AlerteAfficherMessage(8104, "", "", "")
            Exit Sub
        End Try

        ' A NULL column leaves the box empty, as cleared above.
        If objDataRow("DOS_CB") IsNot System.DBNull.Value Then _
        Me.txtnumRib1.Text = objDataRow("DOS_CB")

        If objDataRow("DOS_CG") IsNot System.DBNull.Value Then _
        Me.txtnumRib2.Text = objDataRow("DOS_CG")

        If objDataRow("DOS_COMPTE") IsNot System.DBNull.Value Then _
        Me.txtRib3.Text = objDataRow("DOS_COMPTE")

        If objDataRow("DOS_CLERIB") IsNot System.DBNull.Value Then _
        Me.txtnumRib4.Text = objDataRow("DOS_CLERIB")


        ' Any exception is swallowed, so labels after a failing one keep their previous text.
        Try
            lblSoc_Nom.Text = TransformeCStr(objDataRow.Item("SOC_NOM"), False, True)
            lblDos_Code.Text = TransformeCStr(objDataRow.Item("DOS_CODE"), False, True)
            lblDos_Cb.Text = TransformeCStr(objDataRow.Item("DOS_CB"), False, True)
            lblDos_Cg.Text = TransformeCStr(objDataRow.Item("DOS_CG"), False, True)
            lblCos_Compte.Text = TransformeCStr(objDataRow.Item("DOS_COMPTE"), False, True)
            lblDos_Clerib.Text = TransformeCStr(objDataRow.Item("DOS_CLERIB"), False, True)
            lblDos_Emetteur.Text = TransformeCStr(objDataRow.Item("DOS_EMETTEUR"), False, True)
            lblDos_Intitule.Text = TransformeCStr(objDataRow.Item("DOS_INTITULE"), False, True)

        Catch objExcept As Exception

        End Try

    End Sub

#End Region

#Region "Evènements sur la FORM"

    ''' <summary>
    ''' Enter moves focus to the next control, as Tab would.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub FormDestinataire_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Sets help parameters first; the main form's handler then shows the help.
        AideMajParametres(ModulePrelevement.PREL_DESTINATAIRES, "#Creer", "")
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    Private Sub FormDestinataire_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        blnActiverEventCboSelectChanged = False
        RemplirComboCompte()
        blnActiverEventCboSelectChanged = True
        ' With no accounts, fields stay empty and strNumEmetteur stays "". The explicit call is
        ' needed because index 0 may already be selected after binding, so no change event fires.
        If cboCompte.Items.Count > 0 Then
            cboCompte.SelectedIndex = 0
            RemplirChampsCompte(cboCompte.SelectedIndex)
        End If
        GeneralAfficherForm(Me)
    End Sub

    Private Sub FormPrepRemiseEffet_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Tag is set only on OK, so a cancelled dialog leaves Tag as it was.
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            Me.Tag = strNumEmetteur
        End If
    End Sub

#End Region

#Region "Evènements sur la COMBO"

    Private Sub cboCompte_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCompte.SelectedIndexChanged
        ' Ignores selection changes raised while the combo is being rebound.
        If blnActiverEventCboSelectChanged = True Then
            RemplirChampsCompte(cboCompte.SelectedIndex)
        End If
    End Sub

#End Region

End Class

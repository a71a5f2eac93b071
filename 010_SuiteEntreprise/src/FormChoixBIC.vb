' Shows a dialog for choosing a BIC for the bank code given to the constructor, working from a
' private copy of the caller's bank table. On load, RemplirComboBIC fills the combo with decrypted
' values, and the first entry is selected. When the form closes, the chosen BIC is left in Tag for
' the caller. The flag blnActiverEventCboSelectChanged is cleared while the combo is rebuilt and
' set again afterwards.
#Region "Imports"

Imports System.windows.forms
Imports System.ComponentModel
Imports System.Data
Imports System.Data.SqlClient
Imports TurboDLL

#End Region

Partial Public Class FormChoixBIC

    Private objTableBIC As New DataTable

    Private blnActiverEventCboSelectChanged As Boolean = False

    Public Sub New(ByVal strCodeBanque As String, ByVal objTableDonnees As DataTable)

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' L'icône de SuiteEntreprise
        Me.Icon = General.IconeSuiteEntreprise

        If Not objTableDonnees Is Nothing Then
            ' DataTable.Copy duplicates schema and rows, so later work on objTableBIC leaves the
            ' caller's table unchanged.
            objTableBIC = objTableDonnees.Copy
        End If
        txtCodeBanque.Text = strCodeBanque

        GeneralRechercherControlATraduire(Me)

    End Sub

    Private Sub RemplirComboBIC()

        blnActiverEventCboSelectChanged = False

        ' Recopier le DataTable contenant toutes les banques pour modifier la structure de l'affichage
        Dim objTableAffichage As DataTable = objTableBIC.Copy
        ' The copy keeps only the schema, giving an empty table with the same BQE_BIC and BQE_NOM
        ' columns to receive the display rows.
        objTableAffichage.Clear()

        If Not objTableBIC Is Nothing Then

            For Each rowBIC As DataRow In objTableBIC.Rows

                ' Initialisation
                Dim newRowBICAffichage As DataRow
                newRowBICAffichage = objTableAffichage.NewRow

                ' Copier les champs
                newRowBICAffichage("BQE_BIC") = DeCrypter(CStr(rowBIC("BQE_BIC")))
                ' The display text combines the decrypted BIC and bank name as "BIC (name)", while
                ' BQE_BIC holds only the decrypted BIC.
                newRowBICAffichage("BQE_NOM") = DeCrypter(CStr(rowBIC("BQE_BIC"))) & " (" & DeCrypter(CStr(rowBIC("BQE_NOM"))) & ")"

                ' Ajouter la ligne dans le DataTable
                objTableAffichage.Rows.Add(newRowBICAffichage)

            Next

            ' The data source is reset to Nothing before rebinding, so the combo rebuilds its
            ' items from the new table.
            cboBic.DataSource = Nothing
            cboBic.DataSource = objTableAffichage
            cboBic.DisplayMember = "BQE_NOM"
            cboBic.ValueMember = "BQE_BIC"

        End If

        blnActiverEventCboSelectChanged = True

    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles MyBase.KeyDown
        If _
        e.KeyCode = Keys.Enter OrElse _
        e.KeyCode = Keys.Return Then
            ' Enter acts like Tab and moves focus to the next control.
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub FormChoixBIC_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested

        AideMajParametres(AccesModules.ListeModule.ModulePrelevement.PREL_DESTINATAIRES, "#Creer", "")
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)

    End Sub

    Private Sub FormChoixBIC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        blnActiverEventCboSelectChanged = False

        ' With no rows, the combo stays empty and no index is selected.
        If objTableBIC.Rows.Count > 0 Then
            RemplirComboBIC()
        End If

        blnActiverEventCboSelectChanged = True
        ' Index 0 exists only when the table holds at least one BIC row.
        If cboBic.Items.Count > 0 Then
            cboBic.SelectedIndex = 0
        End If

        GeneralAfficherForm(Me)

    End Sub

    Private Sub FormPrepRemiseEffet_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        If Me.DialogResult = DialogResult.OK Then
            ' The caller reads Tag: the selected BIC on OK, or an empty string for any other
            ' result.
            Me.Tag = cboBic.SelectedValue
        Else
            Me.Tag = ""
        End If

    End Sub

End Class

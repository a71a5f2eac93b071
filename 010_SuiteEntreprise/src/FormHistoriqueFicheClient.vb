' Builds a read-only grid dialog in code and, on load, fills it with the journal rows whose action
' label holds the record's quoted name followed by its code in parentheses. The constructor only
' lays out the controls and keeps the two values. The query, the translated title and the column
' captions wait for the Load event, and all three are built from those same two read-only fields.
Imports System.Data.SqlClient
Imports TurboDLL

''' <summary>
''' The history of a beneficiary's, recipient's or client's record: the journal (LOG) entries
''' whose label names it as the record forms write them (« "Raison sociale" (CODE) »), latest
''' first, read-only.
''' </summary>
Public Class FormHistoriqueFicheClient
    Inherits DevExpress.XtraEditors.XtraForm

    Private ReadOnly strRaisonSociale As String
    Private ReadOnly strCode As String
    Private ReadOnly gcHistorique As New DevExpress.XtraGrid.GridControl
    Private ReadOnly gvHistorique As New DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents sbFermer As New DevExpress.XtraEditors.SimpleButton

    Public Sub New(ByVal strRaisonSocialePP As String, ByVal strCodePP As String)
        MyBase.New()
        ' Null arguments become empty strings, so the title and the LIKE pattern built on Load
        ' never concatenate Nothing.
        strRaisonSociale = If(strRaisonSocialePP, "")
        strCode = If(strCodePP, "")

        Me.SuspendLayout()
        Me.Icon = General.IconeSuiteEntreprise
        Me.Text = "Historique de la fiche"
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(760, 420)

        gcHistorique.MainView = gvHistorique
        gvHistorique.OptionsBehavior.Editable = False
        gvHistorique.OptionsView.ShowGroupPanel = False
        gcHistorique.Dock = DockStyle.Fill

        sbFermer.Text = "Fermer"
        sbFermer.Dock = DockStyle.Bottom
        sbFermer.DialogResult = DialogResult.OK

        Me.Controls.Add(gcHistorique)
        Me.Controls.Add(sbFermer)
        Me.AcceptButton = sbFermer
        Me.ResumeLayout(False)

        ' Called once every control is in place, so it sees the finished control tree.
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    Private Sub FormHistoriqueFicheClient_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Replaces the constructor's title with the translated prefix followed by the record's
        ' name and code.
        Me.Text = TurboDLL.General.Traduire("Historique de la fiche") & " " & strRaisonSociale & " (" & strCode & ")"
        ' The pattern puts the name in double quotes and the code in parentheses: name ACME and
        ' code C01 give %"ACME" (C01)%. It is passed as a parameter, so the name is not spliced
        ' into the SQL text. A % or _ inside the name still acts as a LIKE wildcard.
        Dim dtbJournal As DataTable = BaseDeDonnees.RecupererDonneesBase(
            "SELECT DATE_ACTION, PROFIL, MODULE_ACTION, LIBELLE_ACTION FROM LOG WHERE LIBELLE_ACTION LIKE @FICHE ORDER BY DATE_ACTION DESC",
            BaseDeDonnees.ListeBDD.LOG, True, Nothing, -1, Nothing,
            New List(Of SqlParameter) From {New SqlParameter("@FICHE", "%""" & strRaisonSociale & """ (" & strCode & ")%")})
        gcHistorique.DataSource = dtbJournal
        ' The columns are generated from the DataTable only once DataSource is set, so the
        ' captions are renamed here. Any other column keeps its field name.
        For Each colonne As DevExpress.XtraGrid.Columns.GridColumn In gvHistorique.Columns
            Select Case colonne.FieldName
                Case "DATE_ACTION" : colonne.Caption = TurboDLL.General.Traduire("Date")
                Case "PROFIL" : colonne.Caption = TurboDLL.General.Traduire("Profil")
                Case "MODULE_ACTION" : colonne.Caption = TurboDLL.General.Traduire("Module")
                Case "LIBELLE_ACTION" : colonne.Caption = TurboDLL.General.Traduire("Action")
            End Select
        Next
    End Sub

End Class

' The constructor builds the dialog's controls in code and keeps the group ID as text. Load reads
' the group's name and pivot, then fills the checked list and the pivot combo with the same
' CompteGroupe objects. OK writes the group row first, then goes through each listed account.
' Because both controls hold the same instances, the chosen pivot can be found in the list and
' compared by reference when the accounts are written. Accounts that belong to other groups are
' never loaded, so OK only touches ungrouped accounts and this group's own.
Imports System.Data.SqlClient
Imports TurboDLL
Imports TurboDLL.AccesModules

''' <summary>
''' The accounts of a balancing group (treasury): its name and, among the accounts of VIR_EQUI,
''' those it holds (checked) and those that no group holds. "-1" creates the group. OK writes the
''' name and the accounts' ID_GROUPE; an account taken out of the group leaves it as a plain
''' (non-pivot) account, as the group deletion does. Its centralising account (Compte
''' centralisateur), one of its accounts, makes it a group with a pivot (TYPE_EQUI CPT_PIVOT, the
''' pivot marked 'P' and the others 'E'); without one its accounts balance each other (INTRA_SOC).
''' </summary>
Public Class FormSelectionCompteGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    Private ReadOnly strIdGroupe As String
    Private ReadOnly lblNom As New DevExpress.XtraEditors.LabelControl
    Friend ReadOnly txtNom As New DevExpress.XtraEditors.TextEdit
    Friend ReadOnly clbComptes As New CheckedListBox
    Private ReadOnly lblPivot As New DevExpress.XtraEditors.LabelControl
    Friend ReadOnly cboPivot As New ComboBox
    Friend WithEvents sbOK As New DevExpress.XtraEditors.SimpleButton
    Private ReadOnly sbAnnuler As New DevExpress.XtraEditors.SimpleButton
    Private dtbComptes As DataTable

    Public Sub New(ByVal strIdGroupePP As String)
        MyBase.New()
        ' A Nothing ID becomes "-1", which IdGroupe and OK read as a group still to be created.
        strIdGroupe = If(strIdGroupePP, "-1")
        Me.SuspendLayout()
        Me.Icon = General.IconeSuiteEntreprise
        Me.Text = "Comptes du groupe"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(420, 420)

        lblNom.Text = "Nom du groupe :"
        lblNom.Location = New Point(12, 15)
        txtNom.Location = New Point(120, 12)
        txtNom.Size = New Size(288, 20)
        lblPivot.Text = "Compte centralisateur :"
        lblPivot.Location = New Point(12, 45)
        cboPivot.Location = New Point(140, 42)
        cboPivot.Size = New Size(268, 21)
        cboPivot.DropDownStyle = ComboBoxStyle.DropDownList
        clbComptes.Location = New Point(12, 72)
        clbComptes.Size = New Size(396, 298)
        clbComptes.CheckOnClick = True
        sbOK.Text = "OK"
        sbOK.Location = New Point(252, 384)
        sbAnnuler.Text = "Annuler"
        sbAnnuler.Location = New Point(333, 384)
        sbAnnuler.DialogResult = DialogResult.Cancel

        Me.Controls.AddRange(New Control() {lblNom, txtNom, lblPivot, cboPivot, clbComptes, sbOK, sbAnnuler})
        Me.AcceptButton = sbOK
        Me.CancelButton = sbAnnuler
        Me.ResumeLayout(False)
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    ''' <summary>
    ''' The group's ID as a number. Load and OK test for -1 (creation) before reading or updating an
    ''' existing row.
    ''' </summary>
    Private ReadOnly Property IdGroupe As Integer
        Get
            Return TurboDLL.General.TransformeCInt(strIdGroupe, -1)
        End Get
    End Property

    Private Sub FormSelectionCompteGroupe_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim strPivot As String = ""
        If IdGroupe <> -1 Then
            Dim drGroupe As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT GROUP_NAME, DOS_CPT_PIVOT FROM GROUPE_EQUILIBRAGE WHERE ID = @ID", ListeModule.ModuleTresorerie.BDD(), Nothing, True, -1, Nothing,
                                                                            New List(Of SqlParameter) From {New SqlParameter("@ID", IdGroupe)})
            ' Both assignments sit on the single-line If, so when no row is found the name stays
            ' empty and no pivot is preselected.
            If drGroupe IsNot Nothing Then txtNom.Text = drGroupe("GROUP_NAME").ToString : strPivot = drGroupe("DOS_CPT_PIVOT").ToString
        End If
        cboPivot.Items.Clear()
        ' The blank first entry means no centralising account. It is not a CompteGroupe, so OK's
        ' TryCast yields Nothing and the group is written as INTRA_SOC.
        cboPivot.Items.Add("")
        cboPivot.SelectedIndex = 0
        dtbComptes = BaseDeDonnees.RecupererDonneesBase("SELECT DOS_CODE, DOS_INTITULE, ID_GROUPE FROM VIR_EQUI ORDER BY DOS_INTITULE ASC", ListeModule.ModuleTresorerie.BDD(), True, Nothing, -1, Nothing, Nothing)
        clbComptes.Items.Clear()
        ' When no table is read, the list stays empty and the combo holds only the blank entry.
        If dtbComptes Is Nothing Then Exit Sub
        For Each drw As DataRow In dtbComptes.Rows
            Dim intGroupe As Integer = TurboDLL.General.TransformeCInt(drw("ID_GROUPE"), -1)
            ' Only ungrouped accounts (-1) are listed, plus this group's own when editing.
            ' Accounts in another group are hidden, so they cannot be moved here.
            If intGroupe = -1 OrElse (IdGroupe <> -1 AndAlso intGroupe = IdGroupe) Then
                clbComptes.Items.Add(New CompteGroupe(drw), IdGroupe <> -1 AndAlso intGroupe = IdGroupe)
                ' The combo gets the very object just added to the list, which lets OK find the
                ' pivot with IndexOf and compare it with Is.
                cboPivot.Items.Add(clbComptes.Items(clbComptes.Items.Count - 1))
                ' Matching on the DOS_CODE text preselects the saved pivot; on creation strPivot
                ' stays empty.
                If drw("DOS_CODE").ToString = strPivot Then cboPivot.SelectedIndex = cboPivot.Items.Count - 1
            End If
        Next
    End Sub

    Private Sub sbOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles sbOK.Click
        ' A blank name writes nothing and keeps the dialog open.
        If Trim(txtNom.Text) = "" Then
            txtNom.Focus()
            Exit Sub
        End If
        Dim intGroupe As Integer = IdGroupe
        Dim objBdd = ListeModule.ModuleTresorerie.BDD()
        If intGroupe = -1 Then
            Trésorerie.TresorerieAjouterGroupe(Trim(txtNom.Text))
            ' The new group's ID is taken as the highest ID in the table after the insert.
            intGroupe = TurboDLL.General.TransformeCInt(BaseDeDonnees.RecupererDonneesBase("SELECT MAX(ID) FROM GROUPE_EQUILIBRAGE", objBdd, True, Nothing, -1, Nothing, Nothing).Rows(0)(0), -1)
        Else
            BaseDeDonnees.ExecuterRequete("UPDATE GROUPE_EQUILIBRAGE SET GROUP_NAME = @NOM WHERE ID = @ID", objBdd, True, Nothing, True, -1,
                                          New List(Of SqlParameter) From {New SqlParameter("@NOM", Trim(txtNom.Text)), New SqlParameter("@ID", intGroupe)})
        End If
        ' The centralising account belongs to its group.
        Dim objPivot As CompteGroupe = TryCast(cboPivot.SelectedItem, CompteGroupe)
        ' Checking the pivot forces it into the group, so the loop below gives it the group ID and
        ' 'P' even if the user unchecked it.
        If objPivot IsNot Nothing Then clbComptes.SetItemChecked(clbComptes.Items.IndexOf(objPivot), True)
        BaseDeDonnees.ExecuterRequete("UPDATE GROUPE_EQUILIBRAGE SET TYPE_EQUI = @TYPE, DOS_CPT_PIVOT = @PIVOT WHERE ID = @ID", objBdd, True, Nothing, True, -1,
                                      New List(Of SqlParameter) From {New SqlParameter("@TYPE", If(objPivot Is Nothing, "INTRA_SOC", "CPT_PIVOT")),
                                                                      New SqlParameter("@PIVOT", If(objPivot Is Nothing, DBNull.Value, objPivot.DosCode)), New SqlParameter("@ID", intGroupe)})
        ' Checked accounts join the group, unchecked ones that were in it leave, and unchecked
        ' ungrouped ones are left as they are.
        For i As Integer = 0 To clbComptes.Items.Count - 1
            Dim objCompte As CompteGroupe = CType(clbComptes.Items(i), CompteGroupe)
            If clbComptes.GetItemChecked(i) Then
                BaseDeDonnees.ExecuterRequete("UPDATE VIR_EQUI SET ID_GROUPE = @ID, DOS_PIVOT_ESCLAVE = @PE WHERE DOS_CODE = @DOS_CODE", objBdd, True, Nothing, True, -1,
                                              New List(Of SqlParameter) From {New SqlParameter("@ID", intGroupe), New SqlParameter("@PE", If(objCompte Is objPivot, "P", "E")), New SqlParameter("@DOS_CODE", objCompte.DosCode)})
            ElseIf objCompte.Groupe = intGroupe Then
                BaseDeDonnees.ExecuterRequete("UPDATE VIR_EQUI SET DOS_PIVOT_ESCLAVE = 'E', ID_GROUPE = NULL WHERE DOS_CODE = @DOS_CODE", objBdd, True, Nothing, True, -1,
                                              New List(Of SqlParameter) From {New SqlParameter("@DOS_CODE", objCompte.DosCode)})
            End If
        Next
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Class CompteGroupe
        ''' <summary>
        ''' Kept as read from the row, so it reaches the SQL parameter with its original type.
        ''' </summary>
        Public ReadOnly DosCode As Object
        Public ReadOnly Intitule As String
        ''' <summary>
        ''' The account's group at load time, -1 when none; OK compares it with the group being
        ''' saved.
        ''' </summary>
        Public ReadOnly Groupe As Integer

        Public Sub New(ByVal drw As DataRow)
            DosCode = drw("DOS_CODE")
            Intitule = drw("DOS_INTITULE").ToString
            Groupe = TurboDLL.General.TransformeCInt(drw("ID_GROUPE"), -1)
        End Sub

        ''' <summary>
        ''' Both the list and the combo display the account's label through this.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Intitule
        End Function
    End Class

End Class

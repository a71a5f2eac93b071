' Lets the user pick which columns of a grid view are visible by using a checked list. On load,
' each column not named as non-selectable becomes an item, checked when the column is currently
' visible. Closing with OK sets each such column's Visible flag by matching its Name against the
' checked items. Excluded columns are neither listed nor changed.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Layout
Public Class FormChoixColonnes

    Private lstColumnsNonSelectionnables As List(Of GridColumn) = Nothing
    Private gvCourant As GridView = Nothing

    ''' <summary>
    ''' The exclusion list is built only when language administration is not in progress; otherwise
    ''' it stays Nothing, and both Load and FormClosing then treat every column as selectable.
    ''' </summary>
    Public Sub New(ByRef gvCourantPP As GridView, ByVal ParamArray columnsNonSelectionnables As GridColumn())
        InitializeComponent()
        Me.Icon = SuiteEntreprise.General.IconeSuiteEntreprise
        gvCourant = gvCourantPP

        If Not TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
            lstColumnsNonSelectionnables = New List(Of GridColumn)(columnsNonSelectionnables)
        End If
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub


    Private Sub FormChoixColonnes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim col As GridColumn
        For Each col In gvCourant.Columns
            If lstColumnsNonSelectionnables Is Nothing OrElse Not lstColumnsNonSelectionnables.Contains(col) Then
                ' The item's displayed text comes from ColonneASelectionner.ToString, which is the
                ' caption or, failing that, the field name.
                CheckedListBoxControlColonnes.Items.Add(New ColonneASelectionner(col), _
                                                        If(col.Visible, CheckState.Checked, CheckState.Unchecked))
            End If
        Next
    End Sub

    Private Sub FormChoixColonnes_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Any other result, such as Cancel, leaves every column's visibility untouched.
        If Me.DialogResult = DialogResult.OK Then
            For Each col As GridColumn In gvCourant.Columns
                If lstColumnsNonSelectionnables IsNot Nothing AndAlso lstColumnsNonSelectionnables.Contains(col) Then Continue For
                ' A listed column is shown only when a checked item carries the
                ' same Name.
                Dim blnVisible As Boolean = False
                For Each item As CheckedListBoxItem In CheckedListBoxControlColonnes.CheckedItems
                    ' Matching uses Name because the displayed text may fall back to FieldName and
                    ' so does not identify the column.
                    If col.Name = CType(item.Value, ColonneASelectionner).NomObjet Then
                        blnVisible = True
                        Exit For
                    End If
                Next
                col.Visible = blnVisible
            Next
        End If
    End Sub

    Private Structure ColonneASelectionner
        Public NomObjet As String
        Public NomColonne As String

        Public Sub New(ByVal col As GridColumn)
            NomObjet = col.Name
            NomColonne = col.Caption
            ' For example, a caption of two spaces trims to length 0, so the item shows the
            ' FieldName instead.
            If NomColonne.Trim.Length = 0 Then
                NomColonne = col.FieldName
            End If
        End Sub

        Public Overrides Function ToString() As String
            Return NomColonne
        End Function
    End Structure
End Class

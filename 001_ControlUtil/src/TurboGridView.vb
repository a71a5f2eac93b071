Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

'########################################################################################################
' Vue de grille qui permet de modifier plusieurs lignes a la fois : avec AllowMultiEdit, la valeur
' donnee a une cellule d'une ligne selectionnee est donnee a la meme colonne de toutes les lignes
' selectionnees.
'########################################################################################################
Public Class TurboGridView
    Inherits GridView

    Private mblnAllowMultiEdit As Boolean
    Private mblnReport As Boolean

    Public Sub New()
        MyBase.New()
        AddHandler CellValueChanged, AddressOf TurboGridView_CellValueChanged
    End Sub

    Public Property AllowMultiEdit() As Boolean
        Get
            Return mblnAllowMultiEdit
        End Get
        Set(ByVal Value As Boolean)
            mblnAllowMultiEdit = Value
        End Set
    End Property

    ' Reporte la valeur modifiee sur les autres lignes selectionnees
    Private Sub TurboGridView_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs)
        If Not mblnAllowMultiEdit OrElse mblnReport OrElse e.Column Is Nothing Then Exit Sub
        If Not IsRowSelected(e.RowHandle) Then Exit Sub
        mblnReport = True
        Try
            For Each intLigne As Integer In GetSelectedRows()
                If intLigne <> e.RowHandle AndAlso IsDataRow(intLigne) Then
                    SetRowCellValue(intLigne, e.Column, e.Value)
                End If
            Next
        Finally
            mblnReport = False
        End Try
    End Sub

End Class

' Stand-in for DevExpress.XtraGrid.Views.Layout.LayoutView: a view that shows each row as a card of
' the fields of its template card. The stand-in shows the rows like a grid view, one column for
' each field of the card (each column when the card has none), with the same focus, selection
' and events.
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Layout
    Public Class LayoutView
        Inherits DevExpress.XtraGrid.Views.Grid.GridView

        Private ReadOnly mLayoutAppearance As New LayoutViewAppearances

        Public Sub New()
            MyBase.OptionsView.ShowIndicator = False
        End Sub

        Public Sub New(ByVal grid As GridControl)
            Me.New()
            GridControl = grid
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows Property OptionsView As New LayoutViewOptionsView
        Public Property OptionsMultiRecordMode As New LayoutViewOptionsMultiRecordMode
        Public Property OptionsSingleRecordMode As New LayoutViewOptionsSingleRecordMode
        Public Property TemplateCard As LayoutViewCard
        Public Property CardCaptionFormat As String = ""
        Public Property CardMinSize As Size
        Public Property SynchronizeClones As Boolean = True

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Appearance As LayoutViewAppearances
            Get
                Return mLayoutAppearance
            End Get
        End Property

        ' The columns whose fields are in the card, in the card's order; the visible columns
        ' first if any, else every column when the card has no field.
        Protected Overrides ReadOnly Property ShownColumns As List(Of GridColumn)
            Get
                Dim visibles = VisibleColumns
                If visibles.Count > 0 Then Return visibles
                Dim all = Columns.ToList()
                If TemplateCard IsNot Nothing Then
                    Dim fields = TemplateCard.Fields()
                    Dim inCard = all.OfType(Of LayoutViewColumn)().Where(Function(c) c.LayoutViewField IsNot Nothing AndAlso fields.Contains(c.LayoutViewField)).
                                     OrderBy(Function(c) fields.IndexOf(c.LayoutViewField)).Cast(Of GridColumn)().ToList()
                    If inCard.Count > 0 Then Return inCard
                End If
                Return all
            End Get
        End Property
    End Class
End Namespace

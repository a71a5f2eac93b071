' Stand-in for DevExpress.Utils.SuperToolTip: a tooltip made of items (a title, texts,
' separators). Its text is the texts of its items, line after line.
Namespace DevExpress.Utils
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class SuperToolTip
        Private ReadOnly mItems As New ToolTipItemCollection

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Items As ToolTipItemCollection
            Get
                Return mItems
            End Get
        End Property

        Public Property AllowHtmlText As DefaultBoolean = DefaultBoolean.Default
        ' Whether the owner (a bar item, a control) lets the texts hold HTML tags; looks only.
        Public Property OwnerAllowHtmlText As Boolean
        Public Property FixedTooltipWidth As Boolean
        Public Property MaxWidth As Integer
        Public Property Padding As Padding

        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return mItems.Count = 0
            End Get
        End Property

        ' Replaces the items by a title, a text and a footer, those that have a text.
        Public Sub Setup(ByVal info As SuperToolTipSetupArgs)
            mItems.Clear()
            If info Is Nothing Then Return
            If Not info.Title.IsEmpty Then mItems.Add(info.Title.CreateItem(True))
            If Not info.Contents.IsEmpty Then mItems.Add(info.Contents.CreateItem(False))
            If info.ShowFooterSeparator Then mItems.AddSeparator()
            If Not info.Footer.IsEmpty Then mItems.Add(info.Footer.CreateItem(True))
        End Sub

        Public Function GetText() As String
            Return String.Join(Environment.NewLine, mItems.OfType(Of ToolTipItem)().Select(Function(i) i.Text).Where(Function(t) Not String.IsNullOrEmpty(t)))
        End Function

        Public Overrides Function ToString() As String
            Return GetText()
        End Function
    End Class
End Namespace

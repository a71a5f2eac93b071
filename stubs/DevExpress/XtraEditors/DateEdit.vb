' Stand-in for DevExpress.XtraEditors.DateEdit: a date editor. Its value is a Date (or Nothing);
' it is shown through the display format and read back through the edit format or the mask.
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class DateEdit
        Inherits PopupBaseEdit

        Public Event DateTimeChanged As EventHandler

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemDateEdit
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return MyBase.EditValue
            End Get
            Set(ByVal value As Object)
                If TypeOf value Is String Then value = ParseEditText(CStr(value))
                MyBase.EditValue = value
            End Set
        End Property

        ' The date of the editor; Date.MinValue when it holds none.
        Public Property DateTime As Date
            Get
                If TypeOf EditValue Is Date Then Return CDate(EditValue)
                Return Date.MinValue
            End Get
            Set(ByVal value As Date)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function ParseEditText(ByVal text As String) As Object
            If text.Trim() = "" Then Return Nothing
            Dim d As Date
            If Properties.ParseDate(text, d) Then Return d
            Return EditValue
        End Function

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent DateTimeChanged(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace

' Stand-in for DevExpress.XtraEditors.TimeEdit: a time editor. Its value is a Date whose time is
' shown and typed through Properties.Mask; a typed time keeps the date of the value. A spin adds
' or takes away a minute.
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class TimeEdit
        Inherits BaseSpinEdit

        Public Sub New()
            MyBase.EditValue = Date.Today
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTimeEdit
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemTimeEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemTimeEdit)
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

        Public Property Time As Date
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
            Dim t As Date
            If Not Properties.ParseTime(text, t) Then Return EditValue
            Dim day = If(TypeOf EditValue Is Date, CDate(EditValue).Date, Date.MinValue)
            Return day.Add(t.TimeOfDay)
        End Function

        ''' <summary>
        ''' A spin always moves the time by one minute here, whichever part the caret is on, whereas
        ''' DevExpress spins the part under the caret.
        ''' </summary>
        Protected Overrides Sub Spin(ByVal up As Boolean)
            Time = Time.AddMinutes(If(up, 1, -1))
        End Sub
    End Class
End Namespace

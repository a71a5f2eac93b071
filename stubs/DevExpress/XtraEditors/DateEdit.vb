' Stand-in for DevExpress.XtraEditors.DateEdit: a date editor. Its value is a Date (or Nothing);
' it is shown through the display format and read back through the edit format or the mask. Its
' drop-down is a calendar.
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class DateEdit
        Inherits PopupBaseEdit

        Public Event DateTimeChanged As EventHandler

        Private mCalendar As MonthCalendar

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

        Protected Overrides Function CreatePopupControl() As Control
            mCalendar = New MonthCalendar With {.MaxSelectionCount = 1}
            If TypeOf EditValue Is Date Then mCalendar.SetDate(CDate(EditValue))
            AddHandler mCalendar.DateSelected, Sub(s, e) ClosePopup(PopupCloseMode.Normal)
            Return mCalendar
        End Function

        ' The day picked in the calendar, at the time of the value held.
        Protected Overrides Sub AcceptPopupValue()
            If mCalendar Is Nothing Then Return
            Dim d = mCalendar.SelectionStart.Date
            If TypeOf EditValue Is Date Then d = d.Add(CDate(EditValue).TimeOfDay)
            mCalendar = Nothing
            EditValue = d
        End Sub

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent DateTimeChanged(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace

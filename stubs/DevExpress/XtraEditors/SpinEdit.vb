' Stand-in for DevExpress.XtraEditors.SpinEdit: a number editor. Its value (EditValue, Value) is
' a Decimal kept within Properties.MinValue and MaxValue; a spin adds or takes away
' Properties.Increment. ValueChanged follows each change of the value, after EditValueChanged.
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class SpinEdit
        Inherits BaseSpinEdit

        Public Event ValueChanged As EventHandler

        Public Sub New()
            MyBase.EditValue = 0D
        End Sub

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            If Not Properties.IsLoading Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemSpinEdit
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemSpinEdit)
            End Get
        End Property

        ' A number given in another type, or as a text, becomes a Decimal in the range.
        Public Overrides Property EditValue As Object
            Get
                Return MyBase.EditValue
            End Get
            Set(ByVal value As Object)
                If value IsNot Nothing AndAlso Not TypeOf value Is DBNull Then
                    Dim d As Decimal
                    If TypeOf value Is String Then
                        If Not Decimal.TryParse(CStr(value), d) Then Return
                    Else
                        d = Convert.ToDecimal(value)
                    End If
                    value = Properties.CheckValue(d)
                End If
                MyBase.EditValue = value
            End Set
        End Property

        Public Property Value As Decimal
            Get
                If EditValue Is Nothing OrElse TypeOf EditValue Is DBNull Then Return 0D
                Return Convert.ToDecimal(EditValue)
            End Get
            Set(ByVal v As Decimal)
                EditValue = v
            End Set
        End Property

        Protected Overrides Function ParseEditText(ByVal text As String) As Object
            If text.Trim() = "" Then Return If(Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True, Nothing, CObj(Properties.CheckValue(0D)))
            Dim d As Decimal
            If Decimal.TryParse(text, d) Then Return Properties.CheckValue(d)
            Return EditValue
        End Function

        Protected Overrides Sub Spin(ByVal up As Boolean)
            Value = Value + If(up, Properties.Increment, -Properties.Increment)
        End Sub

        ' A new range keeps the value within it.
        Friend Overrides Sub PropertiesChanged()
            MyBase.PropertiesChanged()
            If EditValue IsNot Nothing AndAlso Not TypeOf EditValue Is DBNull AndAlso Properties.CheckValue(Value) <> Value Then Value = Properties.CheckValue(Value)
        End Sub
    End Class
End Namespace

' Stand-in for DevExpress.XtraEditors.CheckButton: a button that stays down (Checked) after a
' click, until the next; buttons of one container sharing a GroupIndex (0 or more) act as radio
' buttons.
Namespace DevExpress.XtraEditors
    Public Class CheckButton
        Inherits SimpleButton

        Public Event CheckedChanged As EventHandler

        Private mChecked As Boolean

        Public Property GroupIndex As Integer = -1
        Public Property AllowAllUnchecked As Boolean

        Public Property Checked As Boolean
            Get
                Return mChecked
            End Get
            Set(ByVal value As Boolean)
                If value = mChecked Then Return
                mChecked = value
                If value AndAlso GroupIndex >= 0 AndAlso Parent IsNot Nothing Then
                    For Each c In Parent.Controls
                        Dim other = TryCast(c, CheckButton)
                        If other IsNot Nothing AndAlso other IsNot Me AndAlso other.GroupIndex = GroupIndex Then other.Checked = False
                    Next
                End If
                ' In this stub, the down look is only a change of the Windows Forms FlatStyle,
                ' whereas DevExpress paints a checked CheckButton as pressed.
                FlatStyle = If(value, FlatStyle.Flat, FlatStyle.Standard)
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Sub Toggle()
            Checked = Not Checked
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            If Not (mChecked AndAlso GroupIndex >= 0 AndAlso Not AllowAllUnchecked) Then Toggle()
            MyBase.OnClick(e)
        End Sub
    End Class
End Namespace

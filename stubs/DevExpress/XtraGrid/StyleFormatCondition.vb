' Stand-in for DevExpress.XtraGrid.StyleFormatCondition: looks (Appearance) given to the cells of
' a column, or to whole rows (ApplyToRow), whose value meets a condition (Condition against Value1
' and Value2).
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid
    Public Class StyleFormatCondition
        Public Sub New()
        End Sub

        Public Sub New(ByVal condition As FormatConditionEnum, ByVal column As GridColumn, ByVal tag As Object, ByVal val1 As Object)
            Me.Condition = condition
            Me.Column = column
            Me.Tag = tag
            Me.Value1 = val1
        End Sub

        Public Sub New(ByVal condition As FormatConditionEnum, ByVal column As GridColumn, ByVal tag As Object, ByVal val1 As Object, ByVal val2 As Object, ByVal applyToRow As Boolean)
            Me.New(condition, column, tag, val1)
            Me.Value2 = val2
            Me.ApplyToRow = applyToRow
        End Sub

        Public Property Appearance As New AppearanceObject
        Public Property Column As GridColumn
        Public Property Condition As FormatConditionEnum = FormatConditionEnum.None
        Public Property Value1 As Object
        Public Property Value2 As Object
        Public Property ApplyToRow As Boolean
        Public Property Enabled As Boolean = True
        Public Property Expression As String = ""
        Public Property Tag As Object

        ' Whether a value meets the condition; numbers compare as numbers, the rest as texts.
        Public Function CheckValue(ByVal value As Object) As Boolean
            If Not Enabled Then Return False
            Select Case Condition
                Case FormatConditionEnum.Equal : Return Compare(value, Value1) = 0
                Case FormatConditionEnum.NotEqual : Return Compare(value, Value1) <> 0
                Case FormatConditionEnum.Less : Return Compare(value, Value1) < 0
                Case FormatConditionEnum.LessOrEqual : Return Compare(value, Value1) <= 0
                Case FormatConditionEnum.Greater : Return Compare(value, Value1) > 0
                Case FormatConditionEnum.GreaterOrEqual : Return Compare(value, Value1) >= 0
                Case FormatConditionEnum.Between : Return Compare(value, Value1) >= 0 AndAlso Compare(value, Value2) <= 0
                Case FormatConditionEnum.NotBetween : Return Compare(value, Value1) < 0 OrElse Compare(value, Value2) > 0
                ' Expression and any other condition not listed never match in this stub: the
                ' Expression text is kept but never evaluated, whereas DevExpress evaluates it
                ' against the row.
                Case Else : Return False
            End Select
        End Function

        Private Shared Function Compare(ByVal a As Object, ByVal b As Object) As Integer
            Dim an = a Is Nothing OrElse TypeOf a Is DBNull
            Dim bn = b Is Nothing OrElse TypeOf b Is DBNull
            If an OrElse bn Then Return If(an AndAlso bn, 0, If(an, -1, 1))
            Dim da, db As Decimal
            If Decimal.TryParse(Convert.ToString(a, Globalization.CultureInfo.InvariantCulture), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, da) AndAlso
               Decimal.TryParse(Convert.ToString(b, Globalization.CultureInfo.InvariantCulture), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, db) Then
                Return da.CompareTo(db)
            End If
            If TypeOf a Is Date AndAlso TypeOf b Is Date Then Return CDate(a).CompareTo(CDate(b))
            Return String.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCultureIgnoreCase)
        End Function
    End Class
End Namespace

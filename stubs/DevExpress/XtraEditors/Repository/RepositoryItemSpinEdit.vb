' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit: the settings of a number
' editor: its range (none when MinValue and MaxValue are both 0), its step, and whether it takes
' decimals.
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemBaseSpinEdit

        ' The editor that these settings make (a grid cell's editor).
        Public Overrides Function CreateEditor() As BaseEdit
            Return New SpinEdit
        End Function

        Private mMinValue As Decimal
        Private mMaxValue As Decimal

        Public Property MinValue As Decimal
            Get
                Return mMinValue
            End Get
            Set(ByVal value As Decimal)
                mMinValue = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property MaxValue As Decimal
            Get
                Return mMaxValue
            End Get
            Set(ByVal value As Decimal)
                mMaxValue = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property Increment As Decimal = 1D
        Public Property IsFloatValue As Boolean = True

        ' A number brought within the range, and to a whole number unless decimals are taken.
        Public Function CheckValue(ByVal value As Decimal) As Decimal
            If Not IsFloatValue Then value = Decimal.Truncate(value)
            If mMinValue <> 0D OrElse mMaxValue <> 0D Then
                value = Math.Max(mMinValue, Math.Min(value, Math.Max(mMinValue, mMaxValue)))
            End If
            Return value
        End Function
    End Class
End Namespace

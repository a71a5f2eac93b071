' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit: the settings of a time
' editor; its mask (the long time pattern unless set) is the form of the time shown and typed.
Imports DevExpress.XtraEditors.Mask

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemBaseSpinEdit

        ' The editor that these settings make (a grid cell's editor).
        Public Overrides Function CreateEditor() As BaseEdit
            Return New TimeEdit
        End Function

        Public Sub New()
            Mask.MaskType = MaskType.DateTime
            Mask.EditMask = "T"
        End Sub

        Public Property TimeFormat As Integer
        Public Property HourFormat As Integer

        ' The time shown: through the mask.
        Public Overrides Function GetDisplayText(ByVal editValue As Object) As String
            If TypeOf editValue Is Date Then
                Return CDate(editValue).ToString(If(Mask.EditMask <> "", Mask.EditMask, "T"))
            End If
            Return MyBase.GetDisplayText(editValue)
        End Function

        ' Reads a time typed: through the mask, then the culture's own forms.
        Public Function ParseTime(ByVal text As String, ByRef value As Date) As Boolean
            Dim pattern = If(Mask.EditMask <> "", Mask.EditMask, "T")
            If Date.TryParseExact(text, pattern, Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.NoCurrentDateDefault, value) Then Return True
            Return Date.TryParse(text, value)
        End Function
    End Class
End Namespace

' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemBaseSpinEdit: the settings of an
' editor whose value steps up and down (a number, a time).
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemBaseSpinEdit
        Inherits RepositoryItemButtonEdit

        ' The editor that these settings make (a grid cell's editor).
        Public Overrides Function CreateEditor() As BaseEdit
            Return New BaseSpinEdit
        End Function

        Public Property AllowNullInput As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode = EditValueChangedFiringMode.Default
        Public Property EditValueChangedDelay As Integer
        Public Property SpinStyle As Integer

        Protected Overrides Function CreateDefaultButton() As EditorButton
            Return New EditorButton(ButtonPredefines.SpinUp)
        End Function
    End Class
End Namespace

' Date editor that starts on today's date and whose Masque property switches its display, edit and
' input-mask formats between month/year and day/month/year. The setter is the only shown place
' these formats change.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Public Class DateEditSuite

    Public Event InvalidUserEntry(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    Private dtToday As Date = Today
    Private dtMaxValue As Date = Today.AddYears(10)
    Private dtMinValue As Date = Today.AddYears(-10)
    Private intSizeWidth As Integer = 92
    Private intSizeHeight As Integer = 20
    Private strMasque As String = "dd/MM/yyyy"

    Public Property Masque() As String
        Get
            Return strMasque
        End Get
        Set(ByVal Value As String)
            strMasque = Value
            ' Any value other than "MM/yyyy" falls back to day/month/year formats, but strMasque
            ' keeps the given value, so the getter may return a string that differs from the
            ' active format.
            If strMasque = "MM/yyyy" Then
                Properties.DisplayFormat.FormatString = "MM/yyyy"
                Properties.EditFormat.FormatString = "MM/yyyy"
                ' The edit mask limits what the user can type, while the two format strings
                ' control how the value is shown and edited.
                CType(Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "MM/yyyy"
            ElseIf strMasque = "dd/MM/yyyy" Then
                Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
                Properties.EditFormat.FormatString = "dd/MM/yyyy"
                CType(Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "dd/MM/yyyy"
            Else
                Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
                Properties.EditFormat.FormatString = "dd/MM/yyyy"
                CType(Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "dd/MM/yyyy"
            End If
        End Set
    End Property

    Public Sub New()

        MyBase.New()

        'Cet appel est exigé par le Concepteur Windows Form.
        InitializeComponent()

        'Ajoutez une initialisation quelconque après l'appel InitializeComponent()
        EditValue = Today
        ' Sets the value to today in both EditValue and DateTime.
        Me.DateTime = Today

    End Sub

End Class

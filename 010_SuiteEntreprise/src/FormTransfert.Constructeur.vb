' Partial part of the form that adds its own fields, sets the suite icon, and passes the whole
' form to a translation routine once InitializeComponent has built the designer controls.
Partial Public Class FormTransfert
    Inherits DevExpress.XtraEditors.XtraForm

    'Masque de saisie =================================================

    Private lblGroupeVideDataGrid1 As New Label
    Private lblGroupeVideDataGrid2 As New Label

    'Tables des ADO ===================================================

    Private objTableSocietes As New DataTable

    'Variables generales ==============================================

    Private sngCoordonneesClique1() As Single = New Single(1) {}
    ''' <summary>
    ''' Single(1) allocates two elements, at indices 0 and 1.
    ''' </summary>
    Private sngCoordonneesClique2() As Single = New Single(1) {}

    Public Sub New()
        InitializeComponent()
        Me.Icon = General.IconeSuiteEntreprise
        Dim e As Control = Me
        TurboDLL.General.GeneralRechercherControlATraduire(e)
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Contained components are released only on explicit disposal, not when called from a
        ' finalizer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class

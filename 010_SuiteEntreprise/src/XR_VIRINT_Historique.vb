' Designer part of a DevExpress report class that holds the designer's component container and the
' fields that hold the report's data, and releases that container when the report is disposed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_VIRINT_Historique
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Requise par le concepteur d'état
    Private components As System.ComponentModel.IContainer

    'variables utilisées pour conserver les données de l'état
    Private viewDataView As DataView
    Private viewDataViewRecap As DataView
    Private drCurrentRows() As DataRow

    Private dtEnTete As System.Data.DataTable
    Private dtDetail As System.Data.DataTable

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose, and only when the designer created
        ' a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base report is disposed after its components, on every call.
        MyBase.Dispose(disposing)
    End Sub

End Class

' Designer part of a DevExpress report class: declares two group header bands and private holders
' for report data (a view, two tables, a row array), and releases its component container when
' disposed.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraCharts
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraReports.Parameters

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_PORT_BordereauRemise
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Required by the Visual Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupHeaderRemettant As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderContact As DevExpress.XtraReports.UI.GroupHeaderBand

    Private viewDataView As DataView
    Private dtEnTete, dtDetail As DataTable
    Private tabDetailsEnTraitement() As DataRow

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on explicit disposal, and only if it was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base report is disposed in every case, after the container.
        MyBase.Dispose(disposing)
    End Sub

End Class

' Part of a DevExpress report class that holds the designer's component container and two DataView
' fields, and releases the container when the report is disposed.
Imports System.ComponentModel
Imports DevExpress.XtraReports.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_VIRINT_RemiseVirements
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    Dim viewDataView As DataView
    Dim viewDataViewRecap As DataView

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Skipped when disposing is false, as during finalization, or when no designer components
        ' were created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class

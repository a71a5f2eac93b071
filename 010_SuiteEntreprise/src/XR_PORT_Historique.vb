<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_PORT_Historique
   Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
   <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
      ' The disposing flag is only True when Dispose is called explicitly, so managed components
      ' are released then and not during finalization. The container is Nothing when no component
      ' was added to it.
      If disposing AndAlso components IsNot Nothing Then
         components.Dispose()
      End If
      ' The base call always runs, even when components is Nothing, so the report's own resources
      ' are released either way.
      MyBase.Dispose(disposing)
   End Sub

    'Required by the Visual Basic Report Designer
   Private components As System.ComponentModel.IContainer

#Region "Filed"

    Dim viewDataView As DataView



#End Region


End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_SOC_SocietesComptes
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Il s'agit d'une classe de rapport requise par le Concepteur de rapports.
    'Elle peut être modifiée à l'aide du Concepteur de rapports.
    'Ne la modifiez pas dans l'éditeur de code.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These fields are not touched by the designer code. They keep their values for the whole life
    ''' of the report instance, both between band events and across repeated document builds, unless
    ''' code assigns them.
    ''' </summary>
    Private viewDataView As DataView
    Private intHauteurDeFenetreSansMarge As Integer

    ''' <summary>
    ''' The debugger steps over this method and does not stop in it, because it is marked as
    ''' non-user code.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call. On the finalizer path, the managed
        ' components may already be finalized, so they are left alone. AndAlso stops components
        ' from being read when it is Nothing, which is the case when no designer component needed
        ' a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base report must always release its own resources, on both the explicit and the
        ' finalizer path. So this call sits outside the If and runs last.
        MyBase.Dispose(disposing)
    End Sub
End Class

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_REL_InfosComplementaires_ZENMEVEL_Bancaire
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from finalization, and the component container
        ' must not be touched then. The container stays Nothing when no designer component needed
        ' one, so both checks are required.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base report must be disposed on every path, including the finalizer path and the
        ' case where there is no container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' There is one field per pain.002 message version, 001.03 and 001.02. Each version has its own
    ''' generated Document type, so one field cannot hold both.
    ''' </summary>
    Dim doc213 As TurboDLL.pain_002_001_03.Document
    Dim doc212 As TurboDLL.pain_002_001_02.Document

    Dim docPSRProtocolaireSMR As TurboDLL.pain_002_001_03.Document

    ''' <summary>
    ''' The array has no bounds until it is assigned or ReDim'd, so it is Nothing before then and
    ''' indexing it throws. An array of length zero and an unassigned array are different states.
    ''' </summary>
    Dim TabDrvDRE() As DataRowView ' Pour les données de la remise
    Dim drvDRE As DataRowView
End Class

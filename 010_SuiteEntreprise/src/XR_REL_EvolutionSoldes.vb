' Designer-side half of a DevExpress report class that declares its band, controls and cross-band
' box, plus public fields through which callers pass a data view, date bounds and a display flag.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_REL_EvolutionSoldes
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit Dispose, not during finalization, and
        ' only when the container exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs after the owned components are released.
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupHeader1_ As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrControl4 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl1 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl5 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox

    Public viewDataView As DataView

    ''' <summary>
    ''' Both dates default to Date.MinValue until assigned.
    ''' </summary>
    Public dateDebut, dateFin As Date
    Public DateMinCalcul, DateMaxCalcul As Date
    Public blnAfficherUniquementSoldesConnus As Boolean
    ''' <summary>
    ''' Dim at class level makes this array Private; it stays Nothing until assigned.
    ''' </summary>
    Dim drFiltre() As DataRow
End Class

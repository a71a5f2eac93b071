<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_PORT_EncoursCCListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Required by the Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSousTotal1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotal2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotal1 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' The two group footers and the two XrControl fields in them pair with the numbered 1 and 2
    ''' bands above. Keep a pair together when editing one of them.
    ''' </summary>
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrControl13 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents GroupFooter2 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrControl14 As DevExpress.XtraReports.UI.XRControl
    ''' <summary>
    ''' A cross-band box spans from a start band to an end band. Deleting or reordering either band
    ''' removes or reshapes the box, so the six boxes must be checked whenever a band changes.
    ''' </summary>
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox3 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox4 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox5 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox6 As DevExpress.XtraReports.UI.XRCrossBandBox

#Region "Declaration des variables"
    'Structures
    Dim viewDataView As Data.DataView
    Private strTabTri() As String
    ''' <summary>
    ''' This holds XRColumnSortOrder values, not strings, despite the prefix. Keep it the same
    ''' length as strTabTri if the two are read by a shared index.
    ''' </summary>
    Private strTabOrdreTri() As DevExpress.XtraReports.UI.XRColumnSortOrder


    Private drNonRemis() As DataRow 'Contient le tableau du datarowFiltrée pour les lignes qui sont non remis
    Private drRemisNonEchus() As DataRow 'Contient le tableau du datarowFiltrée pour les lignes qui sont en Remis Non échus
    Private drRemisEchus() As DataRow 'Contient le tableau du datarowFiltrée pour les lignes qui sont en Remis Echus
    Private drEnTraitement() As DataRow 'Contient le tableau du datarowFiltrée pour les lignes qui sont en Traitement

    Private dbEnTeteAAfficher As DevExpress.XtraReports.UI.DetailBand
    Private dbDetailAAfficher As DevExpress.XtraReports.UI.DetailBand
    Private dbSousTotalAAfficher As DevExpress.XtraReports.UI.DetailBand
    Private dbDetailTraitFinDetail As DevExpress.XtraReports.UI.DetailBand
    Private dbTotalAAfficher As DevExpress.XtraReports.UI.DetailBand
    Private gfbGroupFooterEnTeteAAfficher As DevExpress.XtraReports.UI.GroupFooterBand

#End Region

    ''' <summary>
    ''' The debugger steps over this method by default, so breakpoints inside it are skipped unless
    ''' Just My Code is turned off.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer added no components, so the check is needed.
        ' Managed members are released only when disposing is True, because on the finalizer path
        ' they may already be finalized.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs on both paths and after the local cleanup, so the base report still releases
        ' its own bands and resources.
        MyBase.Dispose(disposing)
    End Sub

End Class

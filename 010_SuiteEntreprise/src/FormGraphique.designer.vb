Partial Class FormGraphique
    Inherits DevExpress.XtraEditors.XtraForm

    Private objTableFinale As System.Data.DataTable = New System.Data.DataTable()
    Private dblParametre1 As Double = 0
    Private dblParametre2 As Double = 0
    Private intParametre1 As Integer = 0
    Private blnCasSpecial As Boolean = False
    Private blnActiverEvent As Boolean = False
    Private inMouseMove As Boolean = False
    Private datesInitiales As System.DateTime() = New System.DateTime() {System.DateTime.MinValue, System.DateTime.MinValue}
    Private nbDonneesGraph As Integer = 0
    Private oldSeries As Integer = -1
    Private oldPoint As Integer = -1
    Private intIDComptes As Integer()
    Friend WithEvents ChartControl1 As DevExpress.XtraCharts.ChartControl
    Private strDevise As String
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Private maDataTable As System.Data.DataTable = Nothing
    Private dblMontantTotal As Double = 0
    Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents dtpDebut As ControlUtil.DateEditSuite
    Friend WithEvents dtpFin As ControlUtil.DateEditSuite
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblLegendeSoldeValeurTrait As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLegendeSoldeValeur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLegendeSoldeComptablePrev As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLegendeSoldeComptablePrevTrait As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLegendeSoldeComptable As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLegendeSoldeComptableTrait As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLegendeSoldeValeurPrev As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLegendeSoldeValeurPrevTrait As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlLegende As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlDate As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlLegendeSoldeComptablePrev As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlLegendeSoldeComptable As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlLegendeSoldeValeurPrev As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlLegendeSoldeValeur As DevExpress.XtraEditors.PanelControl
    Private strCheminFichier As String = ""

    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
        Me.Icon = General.IconeSuiteEntreprise
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents pnlHaut As System.Windows.Forms.Panel
    Friend WithEvents pnlBas As System.Windows.Forms.Panel
    Friend WithEvents FormSaveFileDialog1 As System.Windows.Forms.SaveFileDialog

    Friend WithEvents pnlToolbar1 As System.Windows.Forms.Panel
    Friend WithEvents pnlToolbar2 As System.Windows.Forms.Panel
    Friend WithEvents pnlToolbar3 As System.Windows.Forms.Panel
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents btn1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btn2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btn3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btn4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents bt5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents bt6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents bt7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btn8 As System.Windows.Forms.ToolBarButton
    Friend WithEvents bt9 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btn99 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBar2 As System.Windows.Forms.ToolBar
    Friend WithEvents btn10 As System.Windows.Forms.ToolBarButton
    Friend WithEvents cboSoldes As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents chkPrev As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TrackBar1 As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents Label6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblZoom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlToolbar7 As System.Windows.Forms.Panel
    Friend WithEvents pnlToolbar6 As System.Windows.Forms.Panel
    Friend WithEvents pnlToolbar5 As System.Windows.Forms.Panel
    Friend WithEvents pnlToolbar4 As System.Windows.Forms.Panel
    Friend WithEvents ToolBarButton6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton

End Class

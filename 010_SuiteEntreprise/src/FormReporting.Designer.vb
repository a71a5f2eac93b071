Partial Class FormReporting
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents XtraTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPageEnCours As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControlTotal As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChartControlEncoursTotal As DevExpress.XtraCharts.ChartControl
    Friend WithEvents XtraTabControlEncours As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPageSicav As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPageDAT As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ComboBoxEditPieComparerPar As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChartControlEncourFondPlacement As DevExpress.XtraCharts.ChartControl
    Friend WithEvents GridViewOperations As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TableLayoutPanelSicav As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ChartControlEvolutionSicav As DevExpress.XtraCharts.ChartControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditLineComparerPar As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
End Class

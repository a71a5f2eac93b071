' Declares, as Friend WithEvents fields of a partial module, the controls of one form area: a
' layout control with its groups, layout items and empty spacers, a button, two text boxes, a
' combo box and a panel. Because module members are shared, each field holds a single control
' instance for the whole application. WithEvents lets procedures attach handlers to these controls
' with Handles clauses.
Imports ClassImpression
Imports System.Drawing.Printing
Imports System.Xml.Serialization


Imports ComponentFactory.Krypton.Toolkit

Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGauges.Core.Base
Imports DevExpress.XtraGauges.Win
Imports DevExpress.XtraGauges.Core.Drawing
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils.Design
Imports DevExpress.Utils.Registry

Partial Module Recherche

  ''' <summary>
  ''' Host layout control; the groups and items declared below size and position the editors inside
  ''' it.
  ''' </summary>
  Friend WithEvents lcselectionVirementVirGroupes As LayoutControl
  Friend WithEvents sbselectionVirementVirGroupesBoutonActiver As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents teselectionVirementVirGroupesLibelle As ControlUtil.TextboxAlphaNum
  Friend WithEvents teselectionVirementVirGroupesReference As ControlUtil.TextboxAlphaNum
  ''' <summary>
  ''' A Krypton toolkit combo box placed among DevExpress editors, which the layout control
  ''' positions through its own layout item.
  ''' </summary>
  Friend WithEvents cboselectionVirementVirGroupesSelectionnezUnGroupe As KryptonComboBox
  Friend WithEvents lcgselectionVirementVirGroupes As DevExpress.XtraLayout.LayoutControlGroup
  Friend WithEvents lciselectionVirementVirGroupesSelectionnezUngroupe As LayoutControlItem
  ''' <summary>
  ''' Empty space items only take up layout room and hold no control.
  ''' </summary>
  Friend WithEvents esiselectionVirementVirGroupes1 As EmptySpaceItem
  Friend WithEvents esiselectionVirementVirGroupes2 As EmptySpaceItem
  Friend WithEvents lcgselectionVirementVirGroupesRubriquesCommunes As LayoutControlGroup
  Friend WithEvents lciselectionVirementVirGroupesLibelle As LayoutControlItem
  Friend WithEvents lciselectionVirementVirGroupesBoutonActiver As LayoutControlItem
  Friend WithEvents lciselectionVirementVirGroupesReference As LayoutControlItem
  ''' <summary>
  ''' DevExpress panel control.
  ''' </summary>
  Friend WithEvents pcselectionVirementVirGroupes As DevExpress.XtraEditors.PanelControl

End Module

' Declares the WithEvents fields behind one frame of the Details module: a DevExpress layout
' control with its group and items, labels, two panels, a picture edit, a Krypton group with a
' second layout control, and a grid view with six columns; nothing here holds logic or data.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports ClassImpression
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraLayout
Imports System.Windows.Forms
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils
Imports DevExpress.XtraNavBar
Imports System.Timers
Imports ADODB
Imports System.Math

Partial Module Details

    ''' <summary>
    ''' Since these are WithEvents fields of a module, each name refers to one shared instance, and
    ''' assigning a new control to a field detaches any Handles-clause handlers from the old
    ''' instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents lcFrame3PortGestionRisqueClient As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3PortGestionRisqueClientNomBreEffet As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' This panel's name lacks the "Port" segment used by the other fields, so it is distinct from
    ''' pcFrame3PortGestionRisqueClient on the last field.
    ''' </summary>
    Friend WithEvents pcFrame3GestionRisqueClientTurboRating As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lbcFrame3PortGestionRisqueClientTurboRatingRisque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3PortGestionRisqueClient As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' A SimpleLabelItem shows text directly inside the layout, with no separate label control
    ''' behind it.
    ''' </summary>
    Friend WithEvents sliFrame3PortGestionRisqueClientTurboRatingLesInformationsTurboRating As DevExpress.XtraLayout.SimpleLabelItem
    ''' <summary>
    ''' A LayoutControlItem positions a hosted control within the layout; which control each item
    ''' hosts is not fixed by these declarations.
    ''' </summary>
    Friend WithEvents lciFrame3PortGestionRisqueClientNombreEffet As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents kgFrame3PortGestionRisqueClientTurboRatingScoreTendance As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents lcFrame3PortGestionRisqueClientTurboRatingScoreTendance As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents peFrame3PortGestionRisqueClientTurboRatingTendance As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lbcFrame3PortGestionRisqueClientTurboRatingScore As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3PortGestionRisqueClientTurboRatingDateScore As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3GestionRisqueClientDateScoreTendance As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3PortGestionRisqueClientTurboRatingTendance As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PortGestionRisqueClientTurboRatingScore As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PortGestionRisqueClientTurboRatingDateScore As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PortGestionRisqueClientPanel As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The grid shows rows through its GridView, and a column appears only after it is added to
    ''' that view's Columns collection.
    ''' </summary>
    Friend WithEvents gcFrame3PortGestionRisqueClient As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame3PortGestionRisqueClient As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' These six columns get their data through their FieldName settings, which these declarations
    ''' do not set.
    ''' </summary>
    Friend WithEvents colPortGestionRisqueClientGrilleFrame3EFF_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortGestionRisqueClientGrilleFrame3EFF_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortGestionRisqueClientGrilleFrame3EFF_ECHEANCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortGestionRisqueClientGrilleFrame3EFF_ACCEPT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortGestionRisqueClientGrilleFrame3EFF_CREATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortGestionRisqueClientGrilleFrame3EFF_ETAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pcFrame3PortGestionRisqueClient As DevExpress.XtraEditors.PanelControl
End Module

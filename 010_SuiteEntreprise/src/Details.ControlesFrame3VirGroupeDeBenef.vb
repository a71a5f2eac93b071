' Declares, as one part of the Details module, the DevExpress fields for one screen area: a
' LayoutControl, a PanelControl and a LabelControl, plus the layout groups, items, empty spaces
' and splitter that arrange controls. No field is given a value here, so each holds Nothing until
' assigned, and reading a member before then throws a NullReferenceException.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraBars
Imports DevExpress.Data
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraGauges
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports Microsoft.Win32.TaskScheduler
Imports System.Transactions
Imports DevExpress.Utils.Menu
Imports SuiteEntreprise.Cryptage
Imports ComponentFactory.Krypton.Toolkit
Imports ClassImpression
Imports VB = Microsoft.VisualBasic
Imports DevExpress.Office.Utils
Imports DevExpress.XtraRichEdit
Partial Module Details
    ''' <summary>
    ''' Friend makes each field reachable across the assembly. WithEvents means any Handles clause
    ''' on the field is moved from the old object to the new one each time the field is assigned.
    ''' </summary>
    Friend WithEvents lcFrame3VirGroupeDeBenef As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3VirGroupeDeBenefMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3VirGroupeDeBenef As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' EmptySpaceItem only fills unused layout space. The suffixes 1 to 3 just tell the three
    ''' apart.
    ''' </summary>
    Friend WithEvents esiFrame3VirGroupeDeBenef3 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A SplitterItem lets the user drag to resize the layout items on either side of it at run
    ''' time.
    ''' </summary>
    Friend WithEvents siFrame3VirGroupeDeBenef1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents esiFrame3VirGroupeDeBenef2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiFrame3VirGroupeDeBenef1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3VirGroupeDeBenefDetailDuVirement As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Each LayoutControlItem shows one control with a caption inside a LayoutControl. The control
    ''' it holds is not set here.
    ''' </summary>
    Friend WithEvents lciFrame3VirGroupeDeBenefEquivalent As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirGroupeDeBenefLibelle As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirGroupeDeBenefReference As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgFrame3VirGroupeDeBenefDetailDuBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3VirGroupeDeBenefCodeBenef As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirGroupeDeBenefNom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirGroupeDeBenefCompteBancaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirGroupeDeBenefRIB As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirGroupeDeBenefAdresse As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirGroupeDeBenefCpVille As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirGroupeDeBenefTelephone As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirGroupeDeBenefEmail As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcFrame3VirGroupeDeBenef As DevExpress.XtraEditors.PanelControl
End Module

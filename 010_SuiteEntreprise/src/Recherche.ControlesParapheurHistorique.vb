' Declares, as module-level fields, the DevExpress editors and layout items of a selection panel
' for filtering parapheur history by profile used, action performed and an action date range.
' Module fields are shared, so the whole application sees one set of these controls. Each field
' stays Nothing until an instance is assigned to it.
Imports SuiteEntreprise.Formulaire
Imports SuiteEntreprise.Report
Imports SuiteEntreprise.Report.Base
Imports DevExpress.XtraBars
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports DevExpress.XtraGrid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Views.Grid
Imports SuiteEntreprise.ModSpecialise
Imports SuiteEntreprise.BddHelper
Imports RegeditLib
Imports System.Reflection
Imports System.Resources
Imports Microsoft.Win32.TaskScheduler
Imports DevExpress.Spreadsheet
Imports Newtonsoft
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports SuiteEntreprise.ModDIF
Imports SuiteEntreprise.Report.Dataset.ListesComptables
Imports DevExpress.XtraEditors.Repository
Imports SuiteEntreprise.Report.Base.Classes
Imports SuiteEntreprise.Report.Base.Interfaces
Imports ComponentFactory.Krypton.Toolkit
Imports SuiteEntreprise.Report.Parapheur.Controls
Imports SuiteEntreprise.ModBatch

Partial Module Recherche
#Region "Menu"
    ''' <summary>
    ''' Each editor below is placed in this layout through the layout control item with the matching
    ''' name suffix.
    ''' </summary>
    Friend WithEvents lcselectionParapheurHistorique As LayoutControl
    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new instance moves any Handles-based event
    ''' handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents deselectionParapheurHistoriqueDateActionMax As DateEdit
    Friend WithEvents deselectionParapheurHistoriqueDateActionMin As DateEdit
    Friend WithEvents ceselectionParapheurHistoriqueActionEffectueeDu As CheckEdit
    Friend WithEvents lueselectionParapheurHistoriqueActionEffectuee As LookUpEdit
    Friend WithEvents lueselectionParapheurHistoriqueProfilUtilise As LookUpEdit

    Friend WithEvents lcgselectionParapheurHistorique As LayoutControlGroup
    Friend WithEvents lciselectionParapheurHistoriqueProfilUtilise As LayoutControlItem
    Friend WithEvents lciselectionParapheurHistoriqueActionEffectuee As LayoutControlItem
    Friend WithEvents lciselectionParapheurHistoriqueActionEffectueeDu As LayoutControlItem
    Friend WithEvents lciselectionParapheurHistoriqueDateActionMin As LayoutControlItem
    ''' <summary>
    ''' A simple label item shows text only and holds no editor.
    ''' </summary>
    Friend WithEvents sliselectionParapheurHistoriqueAu As SimpleLabelItem
    Friend WithEvents lciselectionParapheurHistoriqueDateActionMax As LayoutControlItem
    Friend WithEvents pcselectionParapheurHistorique As PanelControl
#End Region

End Module

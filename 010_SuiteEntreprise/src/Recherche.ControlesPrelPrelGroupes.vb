' Declares the controls of a selection panel as module-level fields of Recherche: a DevExpress
' layout control laying out an apply button, two alphanumeric text boxes and a Krypton combo box
' through layout groups, layout items and empty space items, inside a panel control. Nothing is
' created here, so each field stays Nothing until assigned. WithEvents lets Handles clauses in
' Recherche bind to their events.
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraBars.Frames
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Drawing
Imports DevExpress.XtraBars
Imports DevExpress.XtraNavBar.ViewInfo
Imports Outils.Donnees_Erreur
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports ComponentFactory.Krypton.Toolkit
Imports Outils.Donnees
Imports ControlUtil

Partial Module Recherche

    ''' <summary>
    ''' Root layout host; the controls below are positioned through its layout items rather than
    ''' directly.
    ''' </summary>
    Friend WithEvents lcselectionPrelPrelGroupes As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents sbselectionPrelPrelGroupesBoutonAppliquer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents teselectionPrelPrelGroupesLibelle As TextboxAlphaNum
    Friend WithEvents teselectionPrelPrelGroupesReference As TextboxAlphaNum
    Friend WithEvents cboselectionPrelPrelGroupesGroupe As KryptonComboBox
    ''' <summary>
    ''' Top-level group containing the items and the nested group below.
    ''' </summary>
    Friend WithEvents lcgselectionPrelPrelGroupes As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionPrelPrelGroupesSelectionnezUnGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionPrelPrelGroupes2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionPrelPrelGroupes1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgselectionPrelPrelGroupesRubriquesCommunes As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionPrelPrelGroupesLibelle As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionPrelPrelGroupesBoutonAppliquer As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionPrelPrelGroupesReference As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Friend gives access to the whole assembly, not only to this module.
    ''' </summary>
    Friend WithEvents pcselectionPrelPrelGroupes As DevExpress.XtraEditors.PanelControl

End Module

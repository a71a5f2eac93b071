' Declares, as Friend WithEvents fields of the partial module Recherche, the DevExpress editors,
' labels, panel, group, layout items and button behind one selection screen: two lookups, a
' reference range, a code range and a name range. No logic lives here. Because every field is
' WithEvents, any method in the module that names one of them in a Handles clause is wired to
' whichever instance the field currently holds.
Imports System.Data.OleDb
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Card

Partial Module Recherche

#Region "Controles"

#Region "Euro-Prelevement Gestion des mandats"

    ''' <summary>
    ''' Assigning a new LookUpEdit to either field unhooks Handles-bound handlers from the old
    ''' instance and attaches them to the new one, so controls must be created through these fields
    ''' for their events to fire.
    ''' </summary>
    Friend WithEvents lueselectionEuroPrelGestionDesMandatsPourLeGroupe As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueselectionEuroPrelGestionDesMandatsPourLICS As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents pcselectionEuroPrelGestionDesMandats As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' The text edits come in Min and Max pairs (reference, code, name); keep each pair together
    ''' when renaming or adding a bound.
    ''' </summary>
    Friend WithEvents teselectionEuroPrelGestionDesMandatsReferenceMandatMin As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' These layout items are LayoutControl cells, distinct from the TextEdit fields above, and
    ''' keep their own lci prefix names.
    ''' </summary>
    Friend WithEvents lcisearchEuroPrelGestionDesMandatsCodeDestinataireMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchEuroPrelGestionDesMandatsCodeDestinataireMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchEuroPrelGestionDesMandatsNomMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchEuroPrelGestionDesMandatsNomMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblselectionEuroPrelGestionDesMandatsTitre As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gpselectionEuroPrelGestionDesMandatsRecherche As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblselectionEuroPrelGestionDesMandatsRefMandatMin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblselectionEuroPrelGestionDesMandatsGroupe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblselectionEuroPrelGestionDesMandatsICS As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblselectionEuroPrelGestionDesMandatsNomDestMax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents teselectionEuroPrelGestionDesMandatsNomDestMax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblselectionEuroPrelGestionDesMandatsNomDestMin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents teselectionEuroPrelGestionDesMandatsNomDestMin As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblselectionEuroPrelGestionDesMandatsCodeDestMax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents teselectionEuroPrelGestionDesMandatsCodeDestMax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblselectionEuroPrelGestionDesMandatsCodeDestMin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents teselectionEuroPrelGestionDesMandatsCodeDestMin As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblselectionEuroPrelGestionDesMandatsRefMandatMax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents teselectionEuroPrelGestionDesMandatsReferenceMandatMax As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' WithEvents makes the button's Click available to Handles clauses in the module.
    ''' </summary>
    Friend WithEvents sbselectionEuroPrelGestionDesMandatsChoixColonnes As DevExpress.XtraEditors.SimpleButton

#End Region

#End Region

End Module

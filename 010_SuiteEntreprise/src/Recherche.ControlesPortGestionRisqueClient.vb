' Declares, on the shared Recherche module, the DevExpress controls of one layout: a layout
' control with its groups and items, four labels, a picture editor, four empty spacers and a
' panel. Nothing here creates or places them. As Friend WithEvents fields, they can be reached
' from other parts of the module, and Handles clauses there bind to whichever instance is
' assigned.
Imports ProcedureParModule
Imports System.Windows.Forms
Imports System.Drawing
Imports ADODB
Imports EnvoiEmail

Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Repository

Partial Module Recherche
#Region "Declaration des variables de liaison avec l'ihm"
    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new instance to one detaches its
    ''' Handles-bound handlers from the old object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents lcselectionPortGestionRisqueClient As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblselectionPortGestionRisqueClientEncoursNonEvalues As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblselectionPortGestionRisqueClientEncoursRemisEtNonEchus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblselectionPortGestionRisqueClientEncoursNonRemis As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A PictureEdit shows an image rather than text, unlike the labels.
    ''' </summary>
    Friend WithEvents peselectionPortGestionRisqueClientBarreRisque As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lblselectionPortGestionRisqueClientIndicePondere As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgselectionPortGestionRisqueClient As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionPortGestionRisqueClientIndicePondere As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionPortGestionRisqueClientBarreRisque As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgselectionPortGestionRisqueClientEncoursTotal As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionPortGestionRisqueClientEncoursNonRemis As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionPortGestionRisqueClientEncoursRemisEtNonEchus As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionPortGestionRisqueClientEncoursNonEvalues As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' These four spacers hold no control and only take up room in a layout group.
    ''' </summary>
    Friend WithEvents esiselectionPortGestionRisqueClient1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionPortGestionRisqueClient2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionPortGestionRisqueClient3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionPortGestionRisqueClient4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcselectionPortGestionRisqueClient As DevExpress.XtraEditors.PanelControl
#End Region


End Module

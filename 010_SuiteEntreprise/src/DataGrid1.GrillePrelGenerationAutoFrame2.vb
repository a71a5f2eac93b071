' Declares, as module-level Friend fields, a grid control, its grid view, a set of columns and one
' image combo box editor for a grid section, without creating or configuring any of them.
Imports DevExpress.XtraReports.UI
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.Utils.Win
Imports SuiteEntreprise.Formatage
Imports SuiteEntreprise.General
Imports SuiteEntreprise.Donnees_Generales

Partial Module DataGrid1


#Region "Frame 2 Prélèvement généré automatiquement"

    ''' <summary>
    ''' Declared WithEvents, so any procedure with a Handles clause on this field is attached to
    ''' whichever instance is assigned to it; the field stays Nothing until an assignment is made.
    ''' </summary>
    Friend WithEvents gcFrame2PrelGenerationAuto As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' Grid view that would hold the GridColumn fields below; a GridColumn shows data only after it
    ''' is added to a view's Columns collection and given a FieldName.
    ''' </summary>
    Friend WithEvents gvFrame2PrelGenerationAuto As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPrelGenerationAutoFrame2GrillePRE_NUM As GridColumn
    Friend WithEvents colPrelGenerationAutoFrame2GrilleIMAGE As GridColumn
    ''' <summary>
    ''' A repository item rather than a control: one instance can serve as the in-place editor for
    ''' every cell of a column, mapping each cell value to an image and description from its Items
    ''' list.
    ''' </summary>
    Friend WithEvents RIICBPrelGenerationAutoFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colPrelGenerationAutoFrame2GrilleSOC_NOM As GridColumn
    Friend WithEvents colPrelGenerationAutoFrame2GrilleDEST_CODE As GridColumn
    Friend WithEvents colPrelGenerationAutoFrame2GrillePRE_RS As GridColumn
    Friend WithEvents colPrelGenerationAutoFrame2GrillePRE_MONTANT As GridColumn
    Friend WithEvents colPrelGenerationAutoFrame2GrillePRE_EXECUTION As GridColumn
    Friend WithEvents colPrelGenerationAutoFrame2GrillePRE_REPERE As GridColumn
    Friend WithEvents colPrelGenerationAutoFrame2GrillePRE_LIBELLE As GridColumn
    Friend WithEvents colPrelGenerationAutoFrame2GrillePRE_REF As GridColumn
    Friend WithEvents colPrelGenerationAutoFrame2GrillePRE_AGENCE As GridColumn
    Friend WithEvents colPrelGenerationAutoFrame2GrillePRE_CB As GridColumn
    Friend WithEvents colPrelGenerationAutoFrame2GrillePRE_CG As GridColumn
    Friend WithEvents colPrelGenerationAutoFrame2GrillePRE_COMPTE As GridColumn
    Friend WithEvents colPrelGenerationAutoFrame2GrillePRE_CLERIB As GridColumn
    Friend WithEvents colPrelGenerationAutoFrame2GrilleRIB As GridColumn
    Friend WithEvents colPrelGenerationAutoFrame2GrillePRE_TEL As GridColumn
    Friend WithEvents colPrelGenerationAutoFrame2GrilleID_DEST As GridColumn
    Friend WithEvents colPrelGenerationAutoFrame2GrillePRE_AD1 As GridColumn
    Friend WithEvents colPrelGenerationAutoFrame2GrillePRE_AD2 As GridColumn
    Friend WithEvents colPrelGenerationAutoFrame2GrillePRE_CP As GridColumn
    Friend WithEvents colPrelGenerationAutoFrame2GrillePRE_VILLE As GridColumn
    Friend WithEvents colPrelGenerationAutoFrame2GrilleSOC_CODE As GridColumn
    Friend WithEvents colPrelGenerationAutoFrame2GrilleDOB_CODE As GridColumn
    ''' <summary>
    ''' Being Friend, all these fields can be read or replaced by any code in the same assembly.
    ''' </summary>
    Friend WithEvents colPrelGenerationAutoFrame2GrillePRE_MAIL As GridColumn

#End Region

End Module

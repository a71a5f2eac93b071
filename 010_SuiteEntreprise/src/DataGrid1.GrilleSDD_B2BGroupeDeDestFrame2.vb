' Holds, as module-level WithEvents fields, the DevExpress grid control, its grid view, an image
' combo-box editor and the columns of the SDD_B2B GroupeDeDest grid in Frame2. Every field is
' Nothing until it is assigned. Because each field is WithEvents, Handles-clause event handlers
' follow whichever object is assigned at the time.
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports TurboDLL.Dico

Imports DevExpress
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Export
Imports DevExpress.XtraExport
Imports DevExpress.XtraExport.Xls
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Card.ViewInfo
Imports CodeFolders

Partial Module DataGrid1
    ''' <summary>
    ''' Assigning a new GridControl here detaches Handles handlers from the old instance and
    ''' attaches them to the new one.
    ''' </summary>
    Friend WithEvents gcFrame2SDD_B2BGroupeDeDest As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' Columns are shown through this view, so each GridColumn below must be added to its Columns
    ''' collection to appear.
    ''' </summary>
    Friend WithEvents gvFrame2SDD_B2BGroupeDeDest As DevExpress.XtraGrid.Views.Grid.GridView
    '**************
    'COLONNES GRILLE
    '**************
    Friend WithEvents colSDD_B2BGroupeDeDestFrame2GrilleID_LIGNE As GridColumn
    '**************
    'COLONNES ETAT BULLETIN
    '**************
    Friend WithEvents RIICBSDD_B2BGroupeDeDestFrame2Grille_IMAGE As RepositoryItemImageComboBox
    Friend WithEvents colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODEPAYS As GridColumn
    Friend WithEvents colSDD_B2BGroupeDeDestFrame2GrilleDEST_CODE As GridColumn
    Friend WithEvents colSDD_B2BGroupeDeDestFrame2GrilleDD_RS As GridColumn
    Friend WithEvents colSDD_B2BGroupeDeDestFrame2GrilleDD_MONTANT As GridColumn
    Friend WithEvents colSDD_B2BGroupeDeDestFrame2GrilleDD_REPERE As GridColumn
    Friend WithEvents colSDD_B2BGroupeDeDestFrame2GrilleDD_AGENCE As GridColumn
    Friend WithEvents colSDD_B2BGroupeDeDestFrame2GrilleDOD_IBAN As GridColumn
    Friend WithEvents colSDD_B2BGroupeDeDestFrame2GrilleDEST_REF_ID As GridColumn
    Friend WithEvents colSDD_B2BGroupeDeDestFrame2GrilleID_DEST As GridColumn
    Friend WithEvents colSDD_B2BGroupeDeDestFrame2GrilleDOD_CODE As GridColumn
    Friend WithEvents colSDD_B2BGroupeDeDestFrame2GrilleBQE_NOM As GridColumn
    Friend WithEvents colSDD_B2BGroupeDeDestFrame2GrilleID_BANQUE As GridColumn
    ''' <summary>
    ''' These two names put an underscore after SDD_B2B, unlike the other columns, so references
    ''' must use this exact spelling.
    ''' </summary>
    Friend WithEvents colSDD_B2B_GroupeDeDestFrame2GrilleDD_RI As GridColumn
    Friend WithEvents colSDD_B2B_GroupeDeDestFrame2GrilleDD_AUTO As GridColumn
End Module

' Declares module-wide, event-bound references for one DevExpress grid: its GridControl, the
' GridView that draws it, a GridColumn for each shown column, and the repository editors used for
' image and text cells. None of these fields holds an object until code assigns one, so any use
' before that point will find Nothing.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Data
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraPrintingLinks
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports
Imports DevExpress.XtraEditors.DXErrorProvider
Imports SuiteEntreprise.Report.Templates
Imports DevExpress.Utils.Menu
Imports DevExpress.LookAndFeel
Imports SuiteEntreprise.ClsJson
Imports System.Security.Cryptography
Imports DevExpress.XtraRichEdit.Commands
Partial Module DataGrid1

#Region "Declarations"

#Region "Colonnes Grille SDDGroupes (Trames)"

    ''' <summary>
    ''' These are fields of a Module, so there is only one copy for the whole application, and they
    ''' can point to only one grid at a time. Because they are declared WithEvents, any Handles
    ''' clause on them follows whatever instance is currently assigned. Assigning a new control
    ''' detaches those handlers from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents gcFrame2SDDGroupes As GridControl
    Friend WithEvents gvFrame2SDDGroupes As GridView

    Friend WithEvents colSDDGroupesFrame2GrilleDD_NUM As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleIMAGE As GridColumn
    ''' <summary>
    ''' A RepositoryItemImageComboBox shows an image for a cell whose value matches one of its
    ''' items. It only affects cells after it has been set as a column's ColumnEdit or added to the
    ''' grid's repository.
    ''' </summary>
    Friend WithEvents RIICBSDDGroupesFrame2Grille_IMAGE As RepositoryItemImageComboBox
    Friend WithEvents colSDDGroupesFrame2GrilleSOC_NOM As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleDEST_CODE As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleDD_RS As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleDD_MONTANT As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleDD_REPERE As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleDD_AGENCE As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleDD_IBAN As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleDD_REF_ID As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleDD_TEL As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleID_DEST As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleDD_AD1 As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleDD_AD2 As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleSOC_CODE As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleDOB_CODE As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleDD_BQE_NOM As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleDD_BQE_BIC As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleDD_BQE_CODEPAYS As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleDD_DEST_CODEPAYS As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleDD_EXECUTION As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleDD_IBAN_FORMAT As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleID_BANQUE As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleDD_RI As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleDD_DEST_REF As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleDD_DEST_MAIL As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleDD_ECO As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleDD_CODEPAYS_BDF As GridColumn
    ''' <summary>
    ''' Each text-edit repository item can carry its own mask and display format. These can differ
    ''' from the format settings of the column that uses it.
    ''' </summary>
    Friend WithEvents RIIESDDGroupesFrame2Grille_DD_MONTANT As RepositoryItemTextEdit
    Friend WithEvents RIIESDDGroupesFrame2Grille_DD_REF_ID As RepositoryItemTextEdit
    Friend WithEvents colSDDGroupesFrame2GrilleMANDAT_ICS As GridColumn
    Friend WithEvents colSDDGroupesFrame2GrilleMANDAT_REF As GridColumn
    Friend WithEvents RIIESDDGroupesFrame2Grille_DD_RI As RepositoryItemTextEdit


#End Region

#End Region

End Module

' Declares, as members of one partial module, the fields behind a single DevExpress grid: its
' control, one grid view, an image combo box editor and the column objects, with no logic of their
' own. Module members are shared, so one set of these objects serves the whole application. Each
' field holds Nothing until assigned, so a caller must create and attach them before reading any
' of them.
Imports System.Data.OleDb
Imports DevExpress.XtraLayout
Imports SuiteEntreprise.Langue
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraRichEdit
Imports SuiteEntreprise.Outils
Imports DevExpress.Utils
Imports DevExpress.XtraSpellChecker
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Card
Imports System.Drawing
Imports DevExpress.Data


Partial Module DataGrid1
#Region "Grille SDD en attente sur Frame2 du Formulaire Parametres Globaux"
    ''' <summary>
    ''' Being declared WithEvents, assigning a new control here unhooks Handles-bound event handlers
    ''' from the old instance and hooks them to the new one. Replacing the object therefore moves
    ''' its event wiring with it.
    ''' </summary>
    Friend WithEvents gcFrame2SDDEnAttente As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' The view is the object that holds the columns below and raises row and cell events. The
    ''' control only hosts it.
    ''' </summary>
    Friend WithEvents gvFrame2SDDEnAttente As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSDDEnAttenteFrame2GrilleDD_NUM As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' This column is declared alongside an image combo box editor. In DevExpress that editor shows
    ''' a cell value as a picture when it is set as a column's editor.
    ''' </summary>
    Friend WithEvents colSDDEnAttenteFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item is an editor template that grids share. Changing its items alters every
    ''' column that uses it.
    ''' </summary>
    Friend WithEvents RIICBSDDEnAttenteFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSDDEnAttenteFrame2GrilleDEST_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEnAttenteFrame2GrilleDD_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEnAttenteFrame2GrilleDD_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEnAttenteFrame2GrilleDD_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEnAttenteFrame2GrilleDD_BQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEnAttenteFrame2GrilleDD_REF_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEnAttenteFrame2GrilleDD_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The IBAN and IBAN format values are kept as separate columns, so each can be shown or hidden
    ''' on its own.
    ''' </summary>
    Friend WithEvents colSDDEnAttenteFrame2GrilleDD_IBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEnAttenteFrame2GrilleDD_DEST_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEnAttenteFrame2GrilleDD_BQE_BIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEnAttenteFrame2GrilleDD_BQE_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEnAttenteFrame2GrilleDD_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEnAttenteFrame2GrilleDD_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEnAttenteFrame2GrilleDD_IBAN_FORMAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEnAttenteFrame2GrilleDD_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEnAttenteFrame2GrilleDD_RI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEnAttenteFrame2GrilleDD_ECO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEnAttenteFrame2GrilleDD_CODEPAYS_BDF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEnAttenteFrame2GrilleDD_DEST_REF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEnAttenteFrame2GrilleDD_ULTCDT_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEnAttenteFrame2GrilleDD_ULTCDT_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEnAttenteFrame2GrilleDD_ULTCDT_IDENT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEnAttenteFrame2GrilleMANDAT_ICS As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' This is the last column field; adding a column means declaring it here like the others.
    ''' </summary>
    Friend WithEvents colSDDEnAttenteFrame2GrilleDD_ETAT_MANDAT As DevExpress.XtraGrid.Columns.GridColumn
#End Region
End Module

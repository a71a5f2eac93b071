' Declares the module-level fields behind one DevExpress grid: a GridControl, its GridView, an
' image combo-box repository item and a set of GridColumn objects. No instance is created,
' configured or bound here, so every field holds Nothing until some other code assigns it. Because
' module members are shared, each field is a single slot for the whole application rather than one
' per form. The WithEvents modifier means any Handles clause on these fields attaches when a value
' is assigned and detaches when it is replaced, so event wiring follows whatever object the field
' currently holds.
Imports SuiteEntreprise.Formulaire
Imports SuiteEntreprise.ModDeclare
Imports SuiteEntreprise.Global_Renamed
Imports SuiteEntreprise.Donnees_Declaration
Imports SuiteEntreprise.Société
Imports SuiteEntreprise.ModGestionClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports DevExpress.XtraTabbedMdi
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPrinting
Imports Microsoft.Office.Interop
Imports SuiteEntreprise.ModDevelop
Imports SuiteEntreprise.ModFacture
Imports SuiteEntreprise.Traitement_Client
Imports SuiteEntreprise.ModRelance
Imports SuiteEntreprise.Modfrmtravauxencours
Imports DevExpress.Utils.Menu
Imports System.Reflection
Imports DevExpress.Data.Filtering
Imports SuiteEntreprise.ModRecouvrement
Imports Newtonsoft.Json
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid.Views.Grid

Partial Module DataGrid1


#Region "DataGrid"


#Region "DataGrid Frame2"

    ''' <summary>
    ''' Host control for the grid; reading or using it before it is assigned raises a
    ''' NullReferenceException, and assigning a new control rebinds every Handles clause that names
    ''' this field.
    ''' </summary>
    Friend WithEvents gcFrame2MT101EnAttente As DevExpress.XtraGrid.GridControl

    ''' <summary>
    ''' View that lays out rows for the grid control; the columns below only appear once they are
    ''' added to this view's Columns collection, which is not done in these declarations.
    ''' </summary>
    Friend WithEvents gvFrame2MT101EnAttente As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Each GridColumn pulls its cell values from the data source through its FieldName, which
    ''' stays empty until set, so a column with no FieldName shows no bound data.
    ''' </summary>
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository editors such as this image combo box map stored cell values to an image and
    ''' description, and affect a column only after being assigned to that column's ColumnEdit and
    ''' registered with the grid's repository.
    ''' </summary>
    Friend WithEvents RIICBMT101EnAttenteFrame2Grille_IMAGE As RepositoryItemImageComboBox
    Friend WithEvents colMT101EnAttenteFrame2GrilleBENEF_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_RS As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Renaming any of these fields breaks every Handles clause and every reference that uses the
    ''' old name, because WithEvents binding is resolved by field name at compile time.
    ''' </summary>
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_BQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_REF_OPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_IBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_BENEF_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_IDNAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_CODEPAYS_BDF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_ECO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_FRAIS As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' This column and VIR_MODE_REG_TEXT at the end of the list are separate fields, so each needs
    ''' its own binding and visibility settings.
    ''' </summary>
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_MODE_REG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_MOTIF1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_MOTIF2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_MOTIF3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_MOTIF4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_BQE_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_BQE_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_BQE_AD3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_BQE_BIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_BQE_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_AD3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_DEVISE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Like every field in this block, the column is Friend, so any code in the same assembly can
    ''' read or replace it, and a replacement takes effect for all callers at once.
    ''' </summary>
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_RC1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_RC2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_RC3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_REF_CONTRAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_DATE_ACHAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_TAUX As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Columns in the VIR_FRAIS group are independent objects; hiding, reordering or formatting one
    ''' of them leaves the others in the group unchanged.
    ''' </summary>
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_FRAIS_INTITULE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_FRAIS_DEVISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_FRAIS_IBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_FRAIS_TYPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_DATE_QUALIF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_NBDECIMALE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_TYPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_IBAN_FORMAT As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Last column in the block; the order of these declarations has no effect on the order of
    ''' columns shown in the view, which depends on how the columns are added and on their
    ''' VisibleIndex values.
    ''' </summary>
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_MODE_REG_TEXT As DevExpress.XtraGrid.Columns.GridColumn

#End Region

#End Region

End Module

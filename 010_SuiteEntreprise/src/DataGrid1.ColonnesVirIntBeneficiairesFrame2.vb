' Declares, without creating them, the grid view, its columns and an image combo box editor that
' the DataGrid1 module shares for the Frame2 VirIntBeneficiaires grid.
Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Drawing
Imports System.Drawing
Imports DevExpress.XtraEditors.Controls
Imports Microsoft.VisualBasic

Partial Module DataGrid1

#Region "Définition global des Colonnes et du Grid"

    ''' <summary>
    ''' WithEvents lets methods in the module handle this view's events through Handles clauses; it
    ''' stays Nothing until an instance is assigned.
    ''' </summary>
    Friend WithEvents gvFrame2VirIntBeneficiaires As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' These declarations only create column references, and none of them is bound to a view by
    ''' being declared here.
    ''' </summary>
    Friend WithEvents colVirIntBeneficiairesFrame2GrilleID_BENEF As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colVirIntBeneficiairesFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Its name pairs it with the IMAGE column, but declaring it does not attach it to that column.
    ''' </summary>
    Friend WithEvents RIICBVirIntBeneficiairesFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox

    ''' <summary>
    ''' Each remaining column follows the same pattern and has no editor of its own declared here.
    ''' </summary>
    Friend WithEvents colVirIntBeneficiairesFrame2GrilleBENEF_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntBeneficiairesFrame2GrilleBENEF_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntBeneficiairesFrame2GrilleBENEF_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntBeneficiairesFrame2GrilleBQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntBeneficiairesFrame2GrilleDOB_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntBeneficiairesFrame2GrilleDOB_IBAN As DevExpress.XtraGrid.Columns.GridColumn

#End Region

End Module

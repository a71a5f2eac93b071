' Declares DevExpress grid columns and an image combo editor as module fields, plus a routine that
' builds the grid by calling two helper routines one after the other.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing
Imports SuiteEntreprise.Donnees
Imports SuiteEntreprise.Enumerations
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports TurboDLL
Imports ControlUtil

Partial Module DataGrid1

#Region "Portefeuille De Gestion Des Risques Client"

#Region "Portefeuille De Gestion Des Risques Client : Encours"

    ''' <summary>
    ''' These fields are Friend and WithEvents, so other code in the assembly can reach them and
    ''' handlers can bind to them with Handles clauses.
    ''' </summary>
    Friend WithEvents colPortGestionRisqueClientFrame2GrilleEFF_REFTIRE As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colPortGestionRisqueClientFrame2GrilleENCOURS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortGestionRisqueClientFrame2GrilleEFF_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortGestionRisqueClientFrame2GrilleCLI_RATING As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortGestionRisqueClientFrame2GrilleCLI_TENDANCE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' When set as a column's in-place editor, an image combo repository item shows each value as
    ''' an image with text.
    ''' </summary>
    Friend WithEvents RIICBPortGestionRisqueClientFrame2Grille_CLI_TENDANCE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colPortGestionRisqueClientFrame2GrilleCLI_SIREN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortGestionRisqueClientFrame2GrilleDATE_RATING As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortGestionRisqueClientFrame2GrilleCLI_RATING_INT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortGestionRisqueClientFrame2GrilleCLI_COMMANTAIRE_RATING As DevExpress.XtraGrid.Columns.GridColumn

    Sub CreerGrillePORT_ENCOURS()

        ' The two builders run in a fixed order with no checks in between, so an exception in the
        ' first stops the second from running.
        CreerGrillePORT_EN_COURS_CC()
        CreerGrillePORT_EN_COURS_CB()


    End Sub


#End Region

#End Region

End Module

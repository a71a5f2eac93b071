' Holds the DevExpress grid control, its grid view, its columns and its image combo box editors
' for one recipient grid as module-level fields, so all code in the project reaches the same
' instances without passing them around. Each field is declared WithEvents, so any handler with a
' Handles clause on it attaches automatically. Nothing is created here, so each field stays
' Nothing until assigned, and code using them must run after that.
#Region "Imports"
Imports ADODB
Imports DevExpress.XtraBars
Imports DevExpress.XtraTab
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Windows.Forms
Imports System.Drawing
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrinting
Imports System.Security.Cryptography
Imports SuiteEntreprise.Donnees
Imports ProxyReference
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ViewInfo
Imports Microsoft.VisualBasic.Compatibility
Imports System.Reflection
Imports System.Drawing.Imaging
Imports DevExpress.XtraRichEdit.Model
Imports System.Net.Mail
Imports System.ServiceProcess
Imports Microsoft.Office.Interop
Imports Microsoft.Win32
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGauges.Win.Gauges.Digital
Imports System.Drawing.Design
Imports System.ComponentModel.Design
Imports System.Data.SqlClient
Imports System.Security.Cryptography.X509Certificates
Imports Redemption
Imports CDO
Imports BouncyCastle
Imports ClassImpression
Imports System.Deployment.Application
#End Region

''' <summary>
''' Module members are shared, so the application has exactly one set of these fields. Assigning a
''' new object to one of them moves its Handles-based handlers from the old instance to the new one.
''' </summary>
Module DataGrid1

#Region "Propriétés Grilles et edition"

#Region "Grille B2B Frame2"
    ''' <summary>
    ''' This control hosts the view declared on the next line, and that view is where row and cell
    ''' handling happens.
    ''' </summary>
    Friend WithEvents gcFrame2SDD_B2BDestinataires As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2SDD_B2BDestinataires As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSDD_B2B_DestinatairesFrame2GrilleID_DEST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2B_DestinatairesFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' An image combo box editor shows the image of the item whose value matches the cell value,
    ''' instead of the raw value.
    ''' </summary>
    Friend WithEvents RIICBSDD_B2B_DestinatairesFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSDD_B2B_DestinatairesFrame2GrilleDEST_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2B_DestinatairesFrame2GrilleDEST_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2B_DestinatairesFrame2GrilleDEST_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2B_DestinatairesFrame2GrilleBQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2B_DestinatairesFrame2GrilleDOB_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2B_DestinatairesFrame2GrilleDOB_IBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2B_DestinatairesFrame2GrilleRating As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2B_DestinatairesFrame2GrilleTendance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIICBFrame2SDD_B2B_DestinatairesTendance As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSDD_B2B_DestinatairesFrame2GrilleRAPPORT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIICBFrame2SDD_B2B_Destinataires_RAPPORT As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSDD_B2BDestinatairesFrame2GrilleETAT_MANDAT As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Like the other image combo editors here, this one only changes how a column is shown once
    ''' that column's ColumnEdit refers to it.
    ''' </summary>
    Friend WithEvents RIICBSDD_B2BDestinatairesFrame2Grille_ETAT_MANDAT As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSDD_B2BDestinatairesFrame2GrilleNOM_GROUPE As DevExpress.XtraGrid.Columns.GridColumn
#End Region

#End Region

End Module

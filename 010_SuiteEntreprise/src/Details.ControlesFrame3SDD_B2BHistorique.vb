' Declares, inside the partial Details module, three Friend WithEvents fields for the
' Frame3SDD_B2BHistorique layout: two LayoutControlItem entries and one PanelControl. Because they
' are module members, each field holds a single shared instance for the whole assembly.
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports EbicsSecurityClientNet.EbicsCertificateUtil
Imports EbicsSecurityClientNet
Imports BouncyCastle
Imports System.Data.OleDb
Imports ADODB
Imports System.Reflection

Imports SuiteEntreprise.ModuleAPI
Imports SuiteEntreprise.Outils

Imports SuiteEntreprise.Formulaires
Imports SuiteEntreprise.Before
Imports SuiteEntreprise.CreationFrameAProposOuContact
Imports SuiteEntreprise.DossierExtension

Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid

Imports SuiteEntreprise.AdministrationDossier
Imports TurboDLL.SDD

Partial Module Details
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to whatever control is assigned here, and assigning a
    ''' new control moves those handlers to it.
    ''' </summary>
    Friend WithEvents lciFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BHistoriqueRemiseCreeeLe As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' This field is Nothing until a PanelControl is assigned to it.
    ''' </summary>
    Friend WithEvents pcFrame3SDD_B2BHistorique As DevExpress.XtraEditors.PanelControl

End Module

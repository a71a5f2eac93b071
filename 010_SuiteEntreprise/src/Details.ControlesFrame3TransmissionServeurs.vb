' Declares, in the Details module, the fields for a Krypton navigator whose pages lay out
' read-only server details for three transmission types, named ETEBAC, EBICS and FTP. Each page
' follows the same shape: a KryptonPage holds a DevExpress LayoutControl, a root
' LayoutControlGroup arranges nested groups, and LayoutControlItems place each LabelControl. The
' EBICS page also holds a grid with three columns. Being WithEvents, the fields let handlers
' anywhere in the module subscribe through Handles clauses, and each field is Nothing until
' something assigns it.
Imports TurboDLL.Outil_TurboDLL
Imports ADODB
Imports System.Drawing
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGauges.Win
Imports ComponentFactory.Krypton.Navigator
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraGrid
Imports DevExpress.XtraCharts
Imports TurboDLL.Configuration_TurboDLL

Partial Module Details

#Region "Variables de modules"

    ''' <summary>
    ''' Root navigator for the three pages; its fields are Friend, so code anywhere in the assembly
    ''' can reach them through Details.
    ''' </summary>
    Friend WithEvents knFrame3TransmissionServeurs As KryptonNavigator
    ''' <summary>
    ''' ETEBAC page: its LayoutControl owns the labels below, and the layout items position them
    ''' inside the groups.
    ''' </summary>
    Friend WithEvents kpFrame3TransmissionServeursETEBAC As KryptonPage
    Friend WithEvents lcFrame3TransmissionServeursETEBAC As LayoutControl
    ''' <summary>
    ''' The Position and Longueur labels come in pairs for Identifiant, MDP and ComplId, so each of
    ''' these three values shows both a position and a length.
    ''' </summary>
    Friend WithEvents lblFrame3TransmissionServeursETEBACType As LabelControl
    Friend WithEvents lblFrame3TransmissionServeursETEBACComplIdLongueur As LabelControl
    Friend WithEvents lblFrame3TransmissionServeursETEBACMDPLongueur As LabelControl
    Friend WithEvents lblFrame3TransmissionServeursETEBACIdentifiantLongueur As LabelControl
    Friend WithEvents lblFrame3TransmissionServeursETEBACComplIdPosition As LabelControl
    Friend WithEvents lblFrame3TransmissionServeursETEBACMDPPos As LabelControl
    Friend WithEvents lblFrame3TransmissionServeursETEBACIdentifiantPos As LabelControl
    Friend WithEvents lblFrame3TransmissionServeursETEBACComplId As LabelControl
    Friend WithEvents lblFrame3TransmissionServeursETEBACMDP As LabelControl
    Friend WithEvents lblFrame3TransmissionServeursETEBACIdentifiantClient As LabelControl
    Friend WithEvents lblFrame3TransmissionServeursETEBACNumTranspac As LabelControl
    Friend WithEvents lblFrame3TransmissionServeursETEBACDonneesCompl As LabelControl
    Friend WithEvents lblFrame3TransmissionServeursETEBACCodeBanque As LabelControl
    Friend WithEvents lblFrame3TransmissionServeursETEBACNom As LabelControl
    ''' <summary>
    ''' Root group of the ETEBAC layout; the Detail and Donnees groups below sit inside it.
    ''' </summary>
    Friend WithEvents lcgFrame3TransmissionServeursETEBAC As LayoutControlGroup
    ''' <summary>
    ''' Empty space item that takes up leftover room in the layout so the groups keep their size
    ''' when the page grows.
    ''' </summary>
    Friend WithEvents esiFrame3TransmissionServeurs1 As EmptySpaceItem
    ''' <summary>
    ''' Detail group holds the items for name, bank code, Transpac number, type and additional data.
    ''' </summary>
    Friend WithEvents lcgFrame3TransmissionServeursETEBACDetail As LayoutControlGroup
    Friend WithEvents lciFrame3TransmissionServeursETEBACDonneesCompl As LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursETEBACCodeBanque As LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursETEBACNom As LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursETEBACNumTranspac As LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursETEBACType As LayoutControlItem
    ''' <summary>
    ''' Donnees group holds the nine identifier, MDP and ComplId items, each pair of position and
    ''' length kept next to its value.
    ''' </summary>
    Friend WithEvents lcgFrame3TransmissionServeursETEBACDonnees As LayoutControlGroup
    Friend WithEvents lciFrame3TransmissionServeursETEBACComplIdPosition As LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursETEBACMDPPos As LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursETEBACIdentifiantPos As LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursETEBACIdentifiantClient As LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursETEBACMDP As LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursETEBACComplId As LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursETEBACIdentifiantLongueur As LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursETEBACMDPLongueur As LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursETEBACComplIdLongueur As LayoutControlItem
    ''' <summary>
    ''' EBICS page, laid out like the ETEBAC page but with a grid added to its LayoutControl.
    ''' </summary>
    Friend WithEvents kpFrame3TransmissionServeursEBICS As KryptonPage
    Friend WithEvents lcFrame3TransmissionServeursEBICS As LayoutControl
    ''' <summary>
    ''' Grid and its view list several rows; the ETEBAC page shows only single labels.
    ''' </summary>
    Friend WithEvents gcFrame3TransmissionServeursEBICS As GridControl
    Friend WithEvents gvFrame3TransmissionServeursEBICS As GridView
    ''' <summary>
    ''' These three columns drop the prefix used everywhere else. As module-level fields they share
    ''' the module's name scope, so any new member must not reuse these names.
    ''' </summary>
    Friend WithEvents NOM_PROFIL_SE As GridColumn
    Friend WithEvents USERID As GridColumn
    Friend WithEvents PARTNERID As GridColumn
    Friend WithEvents lblFrame3TransmissionServeursEBICSHostID As LabelControl
    Friend WithEvents lblFrame3TransmissionServeursEBICSURL As LabelControl
    Friend WithEvents lblFrame3TransmissionServeursEBICSPays As LabelControl
    Friend WithEvents lblFrame3TransmissionServeursEBICSType As LabelControl
    Friend WithEvents lblFrame3TransmissionServeursEBICSAdresseConfirmation As LabelControl
    Friend WithEvents lblFrame3TransmissionServeursEBICSCodeBanque As LabelControl
    Friend WithEvents lblFrame3TransmissionServeursEBICSNom As LabelControl
    Friend WithEvents lcgFrame3TransmissionServeursEBICS As LayoutControlGroup
    Friend WithEvents esiFrame3TransmissionServeursEBICS1 As EmptySpaceItem
    ''' <summary>
    ''' General group holds the bank code, name, type and confirmation-address items; the Serveur
    ''' group below holds the country, URL, HostID and bank-identifier items.
    ''' </summary>
    Friend WithEvents lcgFrame3TransmissionServeursEBICSGeneral As LayoutControlGroup
    Friend WithEvents lciFrame3TransmissionServeursEBICSCodeBanque As LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursEBICSNom As LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursEBICSType As LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursEBICSAdresseConfirmation As LayoutControlItem
    Friend WithEvents lcgFrame3TransmissionServeursEBICSServeur As LayoutControlGroup
    Friend WithEvents lciFrame3TransmissionServeursEBICSPays As LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursEBICSURL As LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursEBICSHostID As LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursEBICSIdentifiantBanque As LayoutControlItem
    Friend WithEvents kpFrame3TransmissionServeursFTP As KryptonPage
    ''' <summary>
    ''' This ETEBAC field is declared after the FTP page field. Declaration order in a module has no
    ''' effect, so it still belongs to the ETEBAC layout.
    ''' </summary>
    Friend WithEvents lblFrame3TransmissionServeursETEBACAdresseConfirmation As LabelControl
    ''' <summary>
    ''' The fully qualified type is the same LayoutControlItem type that the other items get through
    ''' the DevExpress.XtraLayout import.
    ''' </summary>
    Friend WithEvents lciFrame3TransmissionServeursETEBACAdresseConfirmation As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' FTP page layout control; the labels after it show port, connection mode, MDP, client
    ''' identifier, type, URL, bank code and name.
    ''' </summary>
    Friend WithEvents lcFrame3TransmissionServeursFTP As LayoutControl
    Friend WithEvents lblFrame3TransmissionServeursFTPPort As LabelControl
    Friend WithEvents lblFrame3TransmissionServeursFTPModeConnexion As LabelControl
    Friend WithEvents lblFrame3TransmissionServeursFTPMDP As LabelControl
    Friend WithEvents lblFrame3TransmissionServeursFTPIdentifiantClient As LabelControl
    Friend WithEvents lblFrame3TransmissionServeursFTPType As LabelControl
    Friend WithEvents lblFrame3TransmissionServeursFTPURL As LabelControl
    Friend WithEvents lblFrame3TransmissionServeursFTPCodeBanque As LabelControl
    Friend WithEvents lblFrame3TransmissionServeursFTPNom As LabelControl

 

#End Region

End Module

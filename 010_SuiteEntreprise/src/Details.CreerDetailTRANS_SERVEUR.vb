' Builds the read-only detail view for bank transmission servers in code and mounts it on the main
' form's page kpFrame3_62. The view is a Krypton navigator with three pages: ETEBAC, EBICS and
' FTP. Each page holds a borderless DevExpress panel, which holds a LayoutControl, which arranges
' caption/value pairs; each pair is a LayoutControlItem wrapping a LabelControl, and the EBICS
' page adds a non-editable grid of identifiers. Every component is kept in a module field of
' Details rather than a local, so it stays reachable after the Sub returns. The routine runs in a
' fixed order: construct everything, call BeginInit and SuspendLayout, set properties and parent
' links, attach the navigator to the host page, then EndInit, ResumeLayout and one final layout
' pass on the host.
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.Skins
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraNavBar

Partial Module Details

    ''' <summary>
    ''' Takes no arguments and returns nothing; its whole effect is the new controls stored in
    ''' module fields and the navigator added to gfrmMainForm.kpFrame3_62. That host page must
    ''' already exist, otherwise the SuspendLayout call on it throws NullReferenceException before
    ''' anything is attached. Each call constructs a fresh set of controls and rebinds every field
    ''' to it. A second call would therefore stack a second navigator on the host page, and the
    ''' fields would point only at the newer one.
    ''' </summary>
    Public Sub CreerDetailTRANS_SERVEUR()
        '
        'knFrame3TransmissionServeurs
        '
        knFrame3TransmissionServeurs = New ComponentFactory.Krypton.Navigator.KryptonNavigator
        ' The three KryptonPage objects are constructed before their contents. Page order inside
        ' the navigator is not set by construction order here; it is set later by the
        ' Pages.AddRange call, and SelectedIndex depends on that order.
        kpFrame3TransmissionServeursETEBAC = New ComponentFactory.Krypton.Navigator.KryptonPage
        '
        'kpFrame3TransmissionServeursETEBAC
        '
        pcFrame3TransmissionServeursETEBAC = New DevExpress.XtraEditors.PanelControl
        ' Each page repeats one chain: PanelControl, then LayoutControl, then a root
        ' LayoutControlGroup, then titled subgroups, then LayoutControlItems, each wrapping one
        ' LabelControl. The LabelControls created next only carry values. Captions such as "Nom :"
        ' or "Type :" come from the items' Text, so one label per item is enough: 15 labels here
        ' match the 6 items of the detail group plus the 9 items of the common-data group.
        lcFrame3TransmissionServeursETEBAC = New DevExpress.XtraLayout.LayoutControl
        lblFrame3TransmissionServeursETEBACAdresseConfirmation = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursETEBACType = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursETEBACComplIdLongueur = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursETEBACMDPLongueur = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursETEBACIdentifiantLongueur = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursETEBACComplIdPosition = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursETEBACMDPPos = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursETEBACIdentifiantPos = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursETEBACComplId = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursETEBACMDP = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursETEBACIdentifiantClient = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursETEBACNumTranspac = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursETEBACDonneesCompl = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursETEBACCodeBanque = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursETEBACNom = New DevExpress.XtraEditors.LabelControl
        ' The ETEBAC layout tree is the root group, two titled subgroups (server detail and common
        ' data) and one EmptySpaceItem. The empty item fills the height left under the two groups
        ' so that they keep their compact heights.
        lcgFrame3TransmissionServeursETEBAC = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3TransmissionServeurs1 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3TransmissionServeursETEBACDetail = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3TransmissionServeursETEBACDonneesCompl = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursETEBACCodeBanque = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursETEBACNom = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursETEBACNumTranspac = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursETEBACType = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursETEBACAdresseConfirmation = New DevExpress.XtraLayout.LayoutControlItem
        ' The common-data group of ETEBAC holds a 3 by 3 arrangement. Its rows are identifier,
        ' password and identification complement; its columns are value, position and length.
        ' Those nine items are constructed here in the order they are later passed to AddRange.
        lcgFrame3TransmissionServeursETEBACDonnees = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3TransmissionServeursETEBACComplIdPosition = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursETEBACMDPPos = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursETEBACIdentifiantPos = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursETEBACIdentifiantClient = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursETEBACMDP = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursETEBACComplId = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursETEBACIdentifiantLongueur = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursETEBACMDPLongueur = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursETEBACComplIdLongueur = New DevExpress.XtraLayout.LayoutControlItem
        '
        'kpFrame3TransmissionServeursEBICS
        '
        kpFrame3TransmissionServeursEBICS = New ComponentFactory.Krypton.Navigator.KryptonPage
        ' The EBICS page repeats the panel, layout control and root group chain of ETEBAC. It
        ' differs in holding a GridControl with its GridView and three GridColumns besides the
        ' value labels.
        pcFrame3TransmissionServeursEBICS = New DevExpress.XtraEditors.PanelControl
        lcFrame3TransmissionServeursEBICS = New DevExpress.XtraLayout.LayoutControl
        ' The grid and its view are created together and later linked three ways: the grid's
        ' MainView, the grid's ViewCollection and the view's GridControl. All three links are set
        ' below, before EndInit runs on either object.
        gcFrame3TransmissionServeursEBICS = New DevExpress.XtraGrid.GridControl
        gvFrame3TransmissionServeursEBICS = New DevExpress.XtraGrid.Views.Grid.GridView
        ' The three column objects are module fields named like their FieldName strings. The grid
        ' identifies a column's data by the FieldName string, not by the variable name, so
        ' renaming the field variable does not change which value the column displays.
        NOM_PROFIL_SE = New DevExpress.XtraGrid.Columns.GridColumn
        USERID = New DevExpress.XtraGrid.Columns.GridColumn
        PARTNERID = New DevExpress.XtraGrid.Columns.GridColumn
        ' EBICS has seven value labels but eight layout items. The eighth item (IdentifiantBanque)
        ' wraps the grid instead of a label, so no label exists for it.
        lblFrame3TransmissionServeursEBICSHostID = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursEBICSURL = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursEBICSPays = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursEBICSType = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursEBICSAdresseConfirmation = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursEBICSCodeBanque = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursEBICSNom = New DevExpress.XtraEditors.LabelControl
        lcgFrame3TransmissionServeursEBICS = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3TransmissionServeursEBICS1 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3TransmissionServeursEBICSGeneral = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3TransmissionServeursEBICSCodeBanque = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursEBICSNom = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursEBICSType = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursEBICSAdresseConfirmation = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3TransmissionServeursEBICSServeur = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3TransmissionServeursEBICSPays = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursEBICSURL = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursEBICSHostID = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursEBICSIdentifiantBanque = New DevExpress.XtraLayout.LayoutControlItem
        '
        'kpFrame3TransmissionServeursFTP
        '
        kpFrame3TransmissionServeursFTP = New ComponentFactory.Krypton.Navigator.KryptonPage
        ' The FTP page follows the same chain with 15 value labels. They are spread over three
        ' titled groups: 8 in server detail, 3 in security and 4 in proxy, which is 8 + 3 + 4 =
        ' 15.
        pcFrame3TransmissionServeursFTP = New DevExpress.XtraEditors.PanelControl
        lcFrame3TransmissionServeursFTP = New DevExpress.XtraLayout.LayoutControl
        lblFrame3TransmissionServeursFTPAdresseConfirmation = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursFTPProxyPort = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursFTPProxyURL = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursFTPProxyMDP = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursFTPProxyUtilisateur = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursFTPTransfertPassif = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursFTPTypeRepresentation = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursFTPPort = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursFTPModeConnexion = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursFTPMDP = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursFTPIdentifiantClient = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursFTPType = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursFTPURL = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursFTPCodeBanque = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionServeursFTPNom = New DevExpress.XtraEditors.LabelControl
        ' The FTP root group holds three titled groups and two EmptySpaceItems, which is one more
        ' empty item than the other two pages use. One empty item sits under the proxy group and
        ' the other at the very bottom of the page.
        lcgFrame3TransmissionServeursFTP = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3TransmissionServeursFTP1 = New DevExpress.XtraLayout.EmptySpaceItem
        lcgFrame3TransmissionServeursFTPDetail = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3TransmissionServeursFTPURL = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursFTPCodeBanque = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursFTPNom = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursFTPType = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursFTPPort = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursFTPTypeRepresentation = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursFTPTransfertPassif = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursFTPAdresseConfirmation = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3TransmissionServeursFTPSecurite = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3TransmissionServeursFTPIdentifiantClient = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursFTPMDP = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursFTPModeConnexion = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3TransmissionServeursFTPProxy = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3TransmissionServeursFTPProxyURL = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursFTPProxyMDP = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursFTPProxyUtilisateur = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionServeursFTPProxyPort = New DevExpress.XtraLayout.LayoutControlItem
        ' This second FTP empty item is the taller one, placed between the proxy group and the
        ' thin bottom spacer. Its size constraints differ from the bottom spacer's, as set further
        ' down.
        esiFrame3TransmissionServeursFTP2 = New DevExpress.XtraLayout.EmptySpaceItem
        ' BeginInit is called on every component in the tree that implements ISupportInitialize,
        ' before any property is assigned. Between BeginInit and EndInit a component accepts
        ' values in any order and applies dependent work at EndInit, so the long run of
        ' assignments below can be reordered freely as long as the matching EndInit calls still
        ' run at the end. The CType cast reaches the interface method whether or not the class
        ' exposes it publicly.
        CType(knFrame3TransmissionServeurs, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout is called on the containers that are real Controls: navigator, pages,
        ' panels and layout controls. This stops WinForms from running layout each time a child is
        ' added or resized. Each is matched by a ResumeLayout(False) at the end of the routine.
        ' Layout groups and items are components, not Controls, so they only get BeginInit.
        knFrame3TransmissionServeurs.SuspendLayout()
        CType(kpFrame3TransmissionServeursETEBAC, System.ComponentModel.ISupportInitialize).BeginInit()
        kpFrame3TransmissionServeursETEBAC.SuspendLayout()
        CType(pcFrame3TransmissionServeursETEBAC, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3TransmissionServeursETEBAC.SuspendLayout()
        CType(lcFrame3TransmissionServeursETEBAC, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3TransmissionServeursETEBAC.SuspendLayout()
        CType(lcgFrame3TransmissionServeursETEBAC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3TransmissionServeurs1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3TransmissionServeursETEBACDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursETEBACDonneesCompl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursETEBACCodeBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursETEBACNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursETEBACNumTranspac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursETEBACType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursETEBACAdresseConfirmation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3TransmissionServeursETEBACDonnees, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursETEBACComplIdPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursETEBACMDPPos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursETEBACIdentifiantPos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursETEBACIdentifiantClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursETEBACMDP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursETEBACComplId, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursETEBACIdentifiantLongueur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursETEBACMDPLongueur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursETEBACComplIdLongueur, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Same preparation for the EBICS page. Here both GridControl and GridView implement
        ' ISupportInitialize and get BeginInit. The GridColumns get none because they are
        ' configured through the view's Columns collection.
        CType(kpFrame3TransmissionServeursEBICS, System.ComponentModel.ISupportInitialize).BeginInit()
        kpFrame3TransmissionServeursEBICS.SuspendLayout()
        CType(pcFrame3TransmissionServeursEBICS, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3TransmissionServeursEBICS.SuspendLayout()
        CType(lcFrame3TransmissionServeursEBICS, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3TransmissionServeursEBICS.SuspendLayout()
        CType(gcFrame3TransmissionServeursEBICS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame3TransmissionServeursEBICS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3TransmissionServeursEBICS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3TransmissionServeursEBICS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3TransmissionServeursEBICSGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursEBICSCodeBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursEBICSNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursEBICSType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursEBICSAdresseConfirmation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3TransmissionServeursEBICSServeur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursEBICSPays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursEBICSURL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursEBICSHostID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursEBICSIdentifiantBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Same preparation for the FTP page: page, panel and layout control are suspended, then
        ' the root group, its three titled groups, both empty items and the fifteen caption items
        ' get BeginInit.
        CType(kpFrame3TransmissionServeursFTP, System.ComponentModel.ISupportInitialize).BeginInit()
        kpFrame3TransmissionServeursFTP.SuspendLayout()
        CType(pcFrame3TransmissionServeursFTP, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3TransmissionServeursFTP.SuspendLayout()
        CType(lcFrame3TransmissionServeursFTP, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3TransmissionServeursFTP.SuspendLayout()
        CType(lcgFrame3TransmissionServeursFTP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3TransmissionServeursFTP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3TransmissionServeursFTPDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursFTPURL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursFTPCodeBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursFTPNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursFTPType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursFTPPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursFTPTypeRepresentation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursFTPTransfertPassif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursFTPAdresseConfirmation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3TransmissionServeursFTPSecurite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursFTPIdentifiantClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursFTPMDP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursFTPModeConnexion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3TransmissionServeursFTPProxy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursFTPProxyURL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursFTPProxyMDP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursFTPProxyUtilisateur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionServeursFTPProxyPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3TransmissionServeursFTP2, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host page on the main form is suspended too, so that adding the navigator to it at
        ' the end does not trigger an immediate layout. It is the last container resumed, and the
        ' only one resumed with performLayout True.
        gfrmMainForm.kpFrame3_62.SuspendLayout()
        '
        'knFrame3TransmissionServeurs
        '
        knFrame3TransmissionServeurs.Button.CloseButton.ExtraText = ""
        ' The navigator's four built-in buttons (close, context, next, previous) get no image and
        ' empty Text and ExtraText. So if they appear, they show only the default look.
        knFrame3TransmissionServeurs.Button.CloseButton.Image = Nothing
        knFrame3TransmissionServeurs.Button.CloseButton.Text = ""
        ' Each built-in button gets its own UniqueName string. The four strings differ from one
        ' another, and Krypton uses UniqueName to tell button specs apart, so a copied line must
        ' not reuse one.
        knFrame3TransmissionServeurs.Button.CloseButton.UniqueName = "602209EE1513479E602209EE1513479E"
        knFrame3TransmissionServeurs.Button.ContextButton.ExtraText = ""
        knFrame3TransmissionServeurs.Button.ContextButton.Image = Nothing
        knFrame3TransmissionServeurs.Button.ContextButton.Text = ""
        knFrame3TransmissionServeurs.Button.ContextButton.UniqueName = "8FE3F02711E04BE38FE3F02711E04BE3"
        knFrame3TransmissionServeurs.Button.NextButton.ExtraText = ""
        knFrame3TransmissionServeurs.Button.NextButton.Image = Nothing
        knFrame3TransmissionServeurs.Button.NextButton.Text = ""
        knFrame3TransmissionServeurs.Button.NextButton.UniqueName = "EB4FA494FF8C4C5EEB4FA494FF8C4C5E"
        knFrame3TransmissionServeurs.Button.PreviousButton.ExtraText = ""
        knFrame3TransmissionServeurs.Button.PreviousButton.Image = Nothing
        knFrame3TransmissionServeurs.Button.PreviousButton.Text = ""
        knFrame3TransmissionServeurs.Button.PreviousButton.UniqueName = "9716F65390A64FED9716F65390A64FED"
        ' Dock Fill makes the navigator cover the whole host page. The Location and Size set below
        ' are only starting values, replaced by the docked bounds on the first layout pass.
        knFrame3TransmissionServeurs.Dock = System.Windows.Forms.DockStyle.Fill
        knFrame3TransmissionServeurs.Header.HeaderValuesPrimary.Description = ""
        knFrame3TransmissionServeurs.Header.HeaderValuesPrimary.Heading = "(Empty)"
        knFrame3TransmissionServeurs.Header.HeaderValuesPrimary.Image = Nothing
        knFrame3TransmissionServeurs.Header.HeaderValuesSecondary.Description = ""
        knFrame3TransmissionServeurs.Header.HeaderValuesSecondary.Heading = " "
        knFrame3TransmissionServeurs.Header.HeaderValuesSecondary.Image = Nothing
        knFrame3TransmissionServeurs.Header.HeaderVisibleBar = False
        knFrame3TransmissionServeurs.Location = New System.Drawing.Point(0, 0)
        knFrame3TransmissionServeurs.Name = "knFrame3TransmissionServeurs"
        ' HeaderBarCheckButtonGroup shows the pages as a group of check buttons on a header bar,
        ' one button per page. Each button is captioned with its page's Text: "ETEBAC", "EBICS" or
        ' "FTP".
        knFrame3TransmissionServeurs.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.HeaderBarCheckButtonGroup
        ' This block and the similar State* blocks set every ribbon-tab back colour and text
        ' colour to Color.Empty. Color.Empty means no explicit colour, so these tabs take their
        ' colours from the active Krypton palette instead of fixed values.
        knFrame3TransmissionServeurs.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' AddRange fixes the page indexes: ETEBAC is 0, EBICS is 1 and FTP is 2. The SelectedIndex
        ' on the next line refers to these positions, not to page names.
        knFrame3TransmissionServeurs.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {kpFrame3TransmissionServeursETEBAC, kpFrame3TransmissionServeursEBICS, kpFrame3TransmissionServeursFTP})
        ' Index 1 makes the EBICS page the one shown first. If a page were inserted at the front
        ' of the AddRange list, EBICS would move to index 2 and this same value would open ETEBAC
        ' instead.
        knFrame3TransmissionServeurs.SelectedIndex = 1
        ' Starting size 1030 x 406 against a page size of 1028 x 372. The navigator keeps 2 pixels
        ' of width and 34 pixels of height around the page area for its own chrome.
        knFrame3TransmissionServeurs.Size = New System.Drawing.Size(1030, 406)
        knFrame3TransmissionServeurs.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        knFrame3TransmissionServeurs.TabIndex = 1
        knFrame3TransmissionServeurs.Text = "KryptonNavigator1"
        '
        'kpFrame3TransmissionServeursETEBAC
        '
        kpFrame3TransmissionServeursETEBAC.Controls.Add(pcFrame3TransmissionServeursETEBAC)
        ' Each page gets a 50 x 50 minimum size. The EBICS and FTP pages repeat the same setting.
        kpFrame3TransmissionServeursETEBAC.MinimumSize = New System.Drawing.Size(50, 50)
        kpFrame3TransmissionServeursETEBAC.Name = "kpFrame3TransmissionServeursETEBAC"
        kpFrame3TransmissionServeursETEBAC.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' Page, panel, layout control and root group all start at 1028 x 372, and each is docked
        ' Fill in its parent. So these numbers are only the baseline that the group heights below
        ' are built to sum to; at run time everything follows the navigator's real size.
        kpFrame3TransmissionServeursETEBAC.Size = New System.Drawing.Size(1028, 372)
        kpFrame3TransmissionServeursETEBAC.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursETEBAC.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' The page Text is the caption on its check button in the navigator's header bar.
        kpFrame3TransmissionServeursETEBAC.Text = "ETEBAC"
        kpFrame3TransmissionServeursETEBAC.ToolTipTitle = "Page ToolTip"
        kpFrame3TransmissionServeursETEBAC.UniqueName = "BD10CDAFCF1B499EBD10CDAFCF1B499E"
        '
        'pcFrame3TransmissionServeursETEBAC
        '
        pcFrame3TransmissionServeursETEBAC.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The borderless panel is the page's only child, and the layout control is the panel's
        ' only child. With both docked Fill, the layout control's area equals the page's area.
        pcFrame3TransmissionServeursETEBAC.Controls.Add(lcFrame3TransmissionServeursETEBAC)
        pcFrame3TransmissionServeursETEBAC.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3TransmissionServeursETEBAC.Location = New System.Drawing.Point(0, 0)
        pcFrame3TransmissionServeursETEBAC.Name = "pcFrame3TransmissionServeursETEBAC"
        pcFrame3TransmissionServeursETEBAC.Size = New System.Drawing.Size(1028, 372)
        pcFrame3TransmissionServeursETEBAC.TabIndex = 19
        '
        'lcFrame3TransmissionServeursETEBAC
        '
        lcFrame3TransmissionServeursETEBAC.AllowCustomizationMenu = False
        ' Adding a label to the layout control's Controls makes it a child control. Its item's
        ' Control property (set further down) is what tells the layout where to place it. Both
        ' links are needed for a label to show up inside its group.
        lcFrame3TransmissionServeursETEBAC.Controls.Add(lblFrame3TransmissionServeursETEBACAdresseConfirmation)
        lcFrame3TransmissionServeursETEBAC.Controls.Add(lblFrame3TransmissionServeursETEBACType)
        lcFrame3TransmissionServeursETEBAC.Controls.Add(lblFrame3TransmissionServeursETEBACComplIdLongueur)
        lcFrame3TransmissionServeursETEBAC.Controls.Add(lblFrame3TransmissionServeursETEBACMDPLongueur)
        lcFrame3TransmissionServeursETEBAC.Controls.Add(lblFrame3TransmissionServeursETEBACIdentifiantLongueur)
        lcFrame3TransmissionServeursETEBAC.Controls.Add(lblFrame3TransmissionServeursETEBACComplIdPosition)
        lcFrame3TransmissionServeursETEBAC.Controls.Add(lblFrame3TransmissionServeursETEBACMDPPos)
        lcFrame3TransmissionServeursETEBAC.Controls.Add(lblFrame3TransmissionServeursETEBACIdentifiantPos)
        lcFrame3TransmissionServeursETEBAC.Controls.Add(lblFrame3TransmissionServeursETEBACComplId)
        lcFrame3TransmissionServeursETEBAC.Controls.Add(lblFrame3TransmissionServeursETEBACMDP)
        lcFrame3TransmissionServeursETEBAC.Controls.Add(lblFrame3TransmissionServeursETEBACIdentifiantClient)
        lcFrame3TransmissionServeursETEBAC.Controls.Add(lblFrame3TransmissionServeursETEBACNumTranspac)
        lcFrame3TransmissionServeursETEBAC.Controls.Add(lblFrame3TransmissionServeursETEBACDonneesCompl)
        lcFrame3TransmissionServeursETEBAC.Controls.Add(lblFrame3TransmissionServeursETEBACCodeBanque)
        lcFrame3TransmissionServeursETEBAC.Controls.Add(lblFrame3TransmissionServeursETEBACNom)
        lcFrame3TransmissionServeursETEBAC.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3TransmissionServeursETEBAC.Location = New System.Drawing.Point(0, 0)
        lcFrame3TransmissionServeursETEBAC.Name = "lcFrame3TransmissionServeursETEBAC"
        ' Root names the top group of the layout tree. Every group and item of this page hangs
        ' under it, and the root's size tracks the control's size.
        lcFrame3TransmissionServeursETEBAC.Root = lcgFrame3TransmissionServeursETEBAC
        lcFrame3TransmissionServeursETEBAC.Size = New System.Drawing.Size(1028, 372)
        lcFrame3TransmissionServeursETEBAC.TabIndex = 1
        lcFrame3TransmissionServeursETEBAC.Text = "LayoutControl1"
        '
        'lblFrame3TransmissionServeursETEBACAdresseConfirmation
        '
        lblFrame3TransmissionServeursETEBACAdresseConfirmation.Location = New System.Drawing.Point(175, 98)
        lblFrame3TransmissionServeursETEBACAdresseConfirmation.Name = "lblFrame3TransmissionServeursETEBACAdresseConfirmation"
        ' This is the one ETEBAC label 13 pixels high instead of 20. Its item is 17 high and has
        ' no 24-pixel height cap, unlike its neighbours.
        lblFrame3TransmissionServeursETEBACAdresseConfirmation.Size = New System.Drawing.Size(839, 13)
        lblFrame3TransmissionServeursETEBACAdresseConfirmation.StyleController = lcFrame3TransmissionServeursETEBAC
        lblFrame3TransmissionServeursETEBACAdresseConfirmation.TabIndex = 18
        '
        'lblFrame3TransmissionServeursETEBACType
        '
        lblFrame3TransmissionServeursETEBACType.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Only this label sets its own font, Tahoma 8.25 regular. UseFont True is what makes the
        ' Font assignment take effect; without it the label keeps the appearance from its
        ' StyleController, the layout control.
        lblFrame3TransmissionServeursETEBACType.Appearance.Options.UseFont = True
        ' The x of 175 follows from the item geometry. Group content starts at x 14, the caption
        ' is 157 wide and the caption-to-control gap is 4, so 14 + 157 + 4 = 175. ETEBAC labels in
        ' the first column share this x.
        lblFrame3TransmissionServeursETEBACType.Location = New System.Drawing.Point(175, 50)
        lblFrame3TransmissionServeursETEBACType.Name = "lblFrame3TransmissionServeursETEBACType"
        lblFrame3TransmissionServeursETEBACType.Size = New System.Drawing.Size(180, 13)
        lblFrame3TransmissionServeursETEBACType.StyleController = lcFrame3TransmissionServeursETEBAC
        lblFrame3TransmissionServeursETEBACType.TabIndex = 17
        '
        'lblFrame3TransmissionServeursETEBACComplIdLongueur
        '
        lblFrame3TransmissionServeursETEBACComplIdLongueur.Location = New System.Drawing.Point(603, 191)
        ' Its x of 603 is 14 for the group content, plus 514 for the item's offset in the group,
        ' plus 70 for the caption width, plus 5 for the caption gap. The three length labels sit
        ' at this x.
        lblFrame3TransmissionServeursETEBACComplIdLongueur.Name = "lblFrame3TransmissionServeursETEBACComplIdLongueur"
        ' A width of 411 fits inside the 490-pixel length item after the 70-pixel caption and the
        ' gap. The layout control recomputes this width when the item is resized, so the value is
        ' only a starting point.
        lblFrame3TransmissionServeursETEBACComplIdLongueur.Size = New System.Drawing.Size(411, 20)
        lblFrame3TransmissionServeursETEBACComplIdLongueur.StyleController = lcFrame3TransmissionServeursETEBAC
        lblFrame3TransmissionServeursETEBACComplIdLongueur.TabIndex = 16
        '
        'lblFrame3TransmissionServeursETEBACMDPLongueur
        '
        lblFrame3TransmissionServeursETEBACMDPLongueur.Location = New System.Drawing.Point(603, 167)
        lblFrame3TransmissionServeursETEBACMDPLongueur.Name = "lblFrame3TransmissionServeursETEBACMDPLongueur"
        lblFrame3TransmissionServeursETEBACMDPLongueur.Size = New System.Drawing.Size(411, 20)
        lblFrame3TransmissionServeursETEBACMDPLongueur.StyleController = lcFrame3TransmissionServeursETEBAC
        lblFrame3TransmissionServeursETEBACMDPLongueur.TabIndex = 15
        '
        'lblFrame3TransmissionServeursETEBACIdentifiantLongueur
        '
        lblFrame3TransmissionServeursETEBACIdentifiantLongueur.Location = New System.Drawing.Point(603, 143)
        lblFrame3TransmissionServeursETEBACIdentifiantLongueur.Name = "lblFrame3TransmissionServeursETEBACIdentifiantLongueur"
        lblFrame3TransmissionServeursETEBACIdentifiantLongueur.Size = New System.Drawing.Size(411, 20)
        lblFrame3TransmissionServeursETEBACIdentifiantLongueur.StyleController = lcFrame3TransmissionServeursETEBAC
        lblFrame3TransmissionServeursETEBACIdentifiantLongueur.TabIndex = 14
        '
        'lblFrame3TransmissionServeursETEBACComplIdPosition
        '
        lblFrame3TransmissionServeursETEBACComplIdPosition.Location = New System.Drawing.Point(434, 191)
        ' Position labels sit at x 434 = 14 + 345 + 70 + 5. That is the item's x of 345 inside the
        ' group, shifted by the group content offset, the 70-pixel caption and the 5-pixel gap.
        lblFrame3TransmissionServeursETEBACComplIdPosition.Name = "lblFrame3TransmissionServeursETEBACComplIdPosition"
        lblFrame3TransmissionServeursETEBACComplIdPosition.Size = New System.Drawing.Size(90, 20)
        lblFrame3TransmissionServeursETEBACComplIdPosition.StyleController = lcFrame3TransmissionServeursETEBAC
        lblFrame3TransmissionServeursETEBACComplIdPosition.TabIndex = 13
        '
        'lblFrame3TransmissionServeursETEBACMDPPos
        '
        lblFrame3TransmissionServeursETEBACMDPPos.Location = New System.Drawing.Point(434, 167)
        ' Rows in the common-data group are 24 apart. With the group at y 117 and items starting
        ' 26 pixels below a group's top, the three rows land at 143, 167 and 191, as these labels
        ' show.
        lblFrame3TransmissionServeursETEBACMDPPos.Name = "lblFrame3TransmissionServeursETEBACMDPPos"
        lblFrame3TransmissionServeursETEBACMDPPos.Size = New System.Drawing.Size(90, 20)
        lblFrame3TransmissionServeursETEBACMDPPos.StyleController = lcFrame3TransmissionServeursETEBAC
        lblFrame3TransmissionServeursETEBACMDPPos.TabIndex = 12
        '
        'lblFrame3TransmissionServeursETEBACIdentifiantPos
        '
        lblFrame3TransmissionServeursETEBACIdentifiantPos.Location = New System.Drawing.Point(434, 143)
        lblFrame3TransmissionServeursETEBACIdentifiantPos.Name = "lblFrame3TransmissionServeursETEBACIdentifiantPos"
        lblFrame3TransmissionServeursETEBACIdentifiantPos.Size = New System.Drawing.Size(90, 20)
        lblFrame3TransmissionServeursETEBACIdentifiantPos.StyleController = lcFrame3TransmissionServeursETEBAC
        lblFrame3TransmissionServeursETEBACIdentifiantPos.TabIndex = 11
        '
        'lblFrame3TransmissionServeursETEBACComplId
        '
        lblFrame3TransmissionServeursETEBACComplId.Location = New System.Drawing.Point(175, 191)
        lblFrame3TransmissionServeursETEBACComplId.Name = "lblFrame3TransmissionServeursETEBACComplId"
        lblFrame3TransmissionServeursETEBACComplId.Size = New System.Drawing.Size(180, 20)
        lblFrame3TransmissionServeursETEBACComplId.StyleController = lcFrame3TransmissionServeursETEBAC
        lblFrame3TransmissionServeursETEBACComplId.TabIndex = 10
        '
        'lblFrame3TransmissionServeursETEBACMDP
        '
        lblFrame3TransmissionServeursETEBACMDP.Location = New System.Drawing.Point(175, 167)
        lblFrame3TransmissionServeursETEBACMDP.Name = "lblFrame3TransmissionServeursETEBACMDP"
        lblFrame3TransmissionServeursETEBACMDP.Size = New System.Drawing.Size(180, 20)
        lblFrame3TransmissionServeursETEBACMDP.StyleController = lcFrame3TransmissionServeursETEBAC
        lblFrame3TransmissionServeursETEBACMDP.TabIndex = 9
        '
        'lblFrame3TransmissionServeursETEBACIdentifiantClient
        '
        lblFrame3TransmissionServeursETEBACIdentifiantClient.Location = New System.Drawing.Point(175, 143)
        lblFrame3TransmissionServeursETEBACIdentifiantClient.Name = "lblFrame3TransmissionServeursETEBACIdentifiantClient"
        lblFrame3TransmissionServeursETEBACIdentifiantClient.Size = New System.Drawing.Size(180, 20)
        lblFrame3TransmissionServeursETEBACIdentifiantClient.StyleController = lcFrame3TransmissionServeursETEBAC
        lblFrame3TransmissionServeursETEBACIdentifiantClient.TabIndex = 8
        '
        'lblFrame3TransmissionServeursETEBACNumTranspac
        '
        lblFrame3TransmissionServeursETEBACNumTranspac.Location = New System.Drawing.Point(520, 74)
        ' The transpac-number label sits at x 520 = 14 + 345 + 157 + 4. Its item starts at x 345
        ' in the second column of the detail group and uses the shared 157-pixel caption width.
        lblFrame3TransmissionServeursETEBACNumTranspac.Name = "lblFrame3TransmissionServeursETEBACNumTranspac"
        ' Width 494 equals the 659-pixel item minus the 157-pixel caption, minus the gap and a
        ' small margin. This is the initial value that the layout will size.
        lblFrame3TransmissionServeursETEBACNumTranspac.Size = New System.Drawing.Size(494, 20)
        lblFrame3TransmissionServeursETEBACNumTranspac.StyleController = lcFrame3TransmissionServeursETEBAC
        lblFrame3TransmissionServeursETEBACNumTranspac.TabIndex = 7
        '
        'lblFrame3TransmissionServeursETEBACDonneesCompl
        '
        lblFrame3TransmissionServeursETEBACDonneesCompl.Location = New System.Drawing.Point(175, 74)
        lblFrame3TransmissionServeursETEBACDonneesCompl.Name = "lblFrame3TransmissionServeursETEBACDonneesCompl"
        lblFrame3TransmissionServeursETEBACDonneesCompl.Size = New System.Drawing.Size(180, 20)
        lblFrame3TransmissionServeursETEBACDonneesCompl.StyleController = lcFrame3TransmissionServeursETEBAC
        lblFrame3TransmissionServeursETEBACDonneesCompl.TabIndex = 6
        '
        'lblFrame3TransmissionServeursETEBACCodeBanque
        '
        lblFrame3TransmissionServeursETEBACCodeBanque.Location = New System.Drawing.Point(520, 50)
        lblFrame3TransmissionServeursETEBACCodeBanque.Name = "lblFrame3TransmissionServeursETEBACCodeBanque"
        lblFrame3TransmissionServeursETEBACCodeBanque.Size = New System.Drawing.Size(494, 20)
        lblFrame3TransmissionServeursETEBACCodeBanque.StyleController = lcFrame3TransmissionServeursETEBAC
        lblFrame3TransmissionServeursETEBACCodeBanque.TabIndex = 5
        '
        'lblFrame3TransmissionServeursETEBACNom
        '
        lblFrame3TransmissionServeursETEBACNom.Location = New System.Drawing.Point(175, 26)
        ' The name label spans 839 pixels at y 26 because its item fills the first row of the
        ' detail group on its own. Row y 0 plus the 26-pixel group header offset gives 26.
        lblFrame3TransmissionServeursETEBACNom.Name = "lblFrame3TransmissionServeursETEBACNom"
        lblFrame3TransmissionServeursETEBACNom.Size = New System.Drawing.Size(839, 20)
        lblFrame3TransmissionServeursETEBACNom.StyleController = lcFrame3TransmissionServeursETEBAC
        lblFrame3TransmissionServeursETEBACNom.TabIndex = 4
        '
        'lcgFrame3TransmissionServeursETEBAC
        '
        lcgFrame3TransmissionServeursETEBAC.CustomizationFormText = "Root"
        ' The root group draws no frame and, with TextVisible False, no caption. So the titled
        ' subgroups ("Détail du serveur" and "Données communes au serveur") are the only frames
        ' visible on the page.
        lcgFrame3TransmissionServeursETEBAC.GroupBordersVisible = False
        ' The three children stack vertically with no overlap: detail group from 0 to 117,
        ' common-data group from 117 to 217, empty space from 217 to 372. 117 + 100 + 155 = 372,
        ' the page height.
        lcgFrame3TransmissionServeursETEBAC.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3TransmissionServeurs1, lcgFrame3TransmissionServeursETEBACDetail, lcgFrame3TransmissionServeursETEBACDonnees})
        lcgFrame3TransmissionServeursETEBAC.Location = New System.Drawing.Point(0, 0)
        lcgFrame3TransmissionServeursETEBAC.Name = "lcgFrame3TransmissionServeursETEBAC"
        lcgFrame3TransmissionServeursETEBAC.Size = New System.Drawing.Size(1028, 372)
        ' Spacing 0 removes gaps between the root's children, which is why the heights above add
        ' up exactly to 372 with no spare pixels.
        lcgFrame3TransmissionServeursETEBAC.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3TransmissionServeursETEBAC.Text = "lcgFrame3TransmissionServeursETEBAC"
        lcgFrame3TransmissionServeursETEBAC.TextVisible = False
        '
        'esiFrame3TransmissionServeurs1
        '
        esiFrame3TransmissionServeurs1.CustomizationFormText = "EmptySpaceItem1"
        ' The empty item starts right under the common-data group at y 217 and takes the remaining
        ' 155 pixels. Its MinSize of 1 x 1 lets it shrink almost to nothing when the page gets
        ' shorter.
        esiFrame3TransmissionServeurs1.Location = New System.Drawing.Point(0, 217)
        esiFrame3TransmissionServeurs1.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3TransmissionServeurs1.Name = "esiFrame3TransmissionServeurs1"
        esiFrame3TransmissionServeurs1.Size = New System.Drawing.Size(1028, 155)
        ' SizeConstraintsType.Custom is what makes the MinSize and MaxSize on this item count.
        ' Under Default they are not used, and the layout would apply its own constraints.
        esiFrame3TransmissionServeurs1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3TransmissionServeurs1.Text = "esiFrame3TransmissionServeurs1"
        ' A TextSize of 0 x 0 gives the empty item no caption area.
        esiFrame3TransmissionServeurs1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3TransmissionServeursETEBACDetail
        '
        lcgFrame3TransmissionServeursETEBACDetail.CustomizationFormText = "LayoutControlGroup2"
        ' The detail group has four rows. Row 0 is the name across the full width. Row 24 is type
        ' and bank code. Row 48 is additional data and transpac number. Row 72 is the confirmation
        ' address across the full width. Each split row sums to 1004: 345 + 659.
        lcgFrame3TransmissionServeursETEBACDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3TransmissionServeursETEBACDonneesCompl, lciFrame3TransmissionServeursETEBACCodeBanque, lciFrame3TransmissionServeursETEBACNom, lciFrame3TransmissionServeursETEBACNumTranspac, lciFrame3TransmissionServeursETEBACType, lciFrame3TransmissionServeursETEBACAdresseConfirmation})
        lcgFrame3TransmissionServeursETEBACDetail.Location = New System.Drawing.Point(0, 0)
        lcgFrame3TransmissionServeursETEBACDetail.Name = "lcgFrame3TransmissionServeursETEBACDetail"
        ' Padding is (left 9, right 9, top 1, bottom 1). Together with the group frame, this
        ' leaves item rows 1004 wide inside a 1028-pixel group.
        lcgFrame3TransmissionServeursETEBACDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' The four rows take 24 + 24 + 24 + 17 = 89 pixels. The remaining 28 of the 117-pixel
        ' height go to the group caption and padding, the same 28 seen in the other titled groups.
        lcgFrame3TransmissionServeursETEBACDetail.Size = New System.Drawing.Size(1028, 117)
        lcgFrame3TransmissionServeursETEBACDetail.Text = "Détail du serveur"
        '
        'lciFrame3TransmissionServeursETEBACDonneesCompl
        '
        lciFrame3TransmissionServeursETEBACDonneesCompl.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Caption items in this routine pair a bold Tahoma 8.25 font with UseFont True. The flag
        ' is what makes the bold caption override the layout's default appearance.
        lciFrame3TransmissionServeursETEBACDonneesCompl.AppearanceItemCaption.Options.UseFont = True
        ' Control ties this item to its value label. From then on the layout places and sizes the
        ' label from the item, so the Location and Size set on the label itself are only initial
        ' values.
        lciFrame3TransmissionServeursETEBACDonneesCompl.Control = lblFrame3TransmissionServeursETEBACDonneesCompl
        ' CustomizationFormText is the name shown for the item in the layout customization form.
        ' The caption users see comes from Text.
        lciFrame3TransmissionServeursETEBACDonneesCompl.CustomizationFormText = "Données complémentaires :"
        lciFrame3TransmissionServeursETEBACDonneesCompl.Location = New System.Drawing.Point(0, 48)
        ' With Custom constraints, a MaxSize of (0, 24) means no width cap and a height capped at
        ' 24. With MinSize (300, 24), this item is at least 300 wide and exactly 24 high.
        lciFrame3TransmissionServeursETEBACDonneesCompl.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursETEBACDonneesCompl.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3TransmissionServeursETEBACDonneesCompl.Name = "lciFrame3TransmissionServeursETEBACDonneesCompl"
        ' The starting width 345 pairs with the 659-pixel transpac item on the same row: 345 + 659
        ' = 1004, the full row.
        lciFrame3TransmissionServeursETEBACDonneesCompl.Size = New System.Drawing.Size(345, 24)
        lciFrame3TransmissionServeursETEBACDonneesCompl.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursETEBACDonneesCompl.Text = "Données complémentaires :"
        ' The nine ETEBAC items without CustomSize alignment carry a 157-pixel caption width. That
        ' shared width is why their value labels line up at x 175 or x 520.
        lciFrame3TransmissionServeursETEBACDonneesCompl.TextSize = New System.Drawing.Size(157, 13)
        '
        'lciFrame3TransmissionServeursETEBACCodeBanque
        '
        lciFrame3TransmissionServeursETEBACCodeBanque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursETEBACCodeBanque.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursETEBACCodeBanque.Control = lblFrame3TransmissionServeursETEBACCodeBanque
        lciFrame3TransmissionServeursETEBACCodeBanque.CustomizationFormText = "Code banque :"
        ' Bank code sits at (345, 24), to the right of type on the second row. Its label therefore
        ' starts at 14 + 345 + 157 + 4 = 520, the same x as the transpac label.
        lciFrame3TransmissionServeursETEBACCodeBanque.Location = New System.Drawing.Point(345, 24)
        lciFrame3TransmissionServeursETEBACCodeBanque.MaxSize = New System.Drawing.Size(0, 24)
        ' The bank-code item may shrink to 240 pixels, narrower than the 300-pixel minimum of the
        ' left-column items, before the layout stops shrinking it.
        lciFrame3TransmissionServeursETEBACCodeBanque.MinSize = New System.Drawing.Size(240, 24)
        lciFrame3TransmissionServeursETEBACCodeBanque.Name = "lciFrame3TransmissionServeursETEBACCodeBanque"
        lciFrame3TransmissionServeursETEBACCodeBanque.Size = New System.Drawing.Size(659, 24)
        lciFrame3TransmissionServeursETEBACCodeBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursETEBACCodeBanque.Text = "Code banque :"
        lciFrame3TransmissionServeursETEBACCodeBanque.TextSize = New System.Drawing.Size(157, 13)
        '
        'lciFrame3TransmissionServeursETEBACNom
        '
        lciFrame3TransmissionServeursETEBACNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursETEBACNom.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursETEBACNom.Control = lblFrame3TransmissionServeursETEBACNom
        lciFrame3TransmissionServeursETEBACNom.CustomizationFormText = "Nom :"
        lciFrame3TransmissionServeursETEBACNom.Location = New System.Drawing.Point(0, 0)
        ' The name row has the largest minimum width in this group, 400. Shrinking the page below
        ' that makes the layout control stop reducing the row.
        lciFrame3TransmissionServeursETEBACNom.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursETEBACNom.MinSize = New System.Drawing.Size(400, 24)
        lciFrame3TransmissionServeursETEBACNom.Name = "lciFrame3TransmissionServeursETEBACNom"
        lciFrame3TransmissionServeursETEBACNom.Size = New System.Drawing.Size(1004, 24)
        lciFrame3TransmissionServeursETEBACNom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursETEBACNom.Text = "Nom :"
        lciFrame3TransmissionServeursETEBACNom.TextSize = New System.Drawing.Size(157, 13)
        '
        'lciFrame3TransmissionServeursETEBACNumTranspac
        '
        lciFrame3TransmissionServeursETEBACNumTranspac.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursETEBACNumTranspac.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursETEBACNumTranspac.Control = lblFrame3TransmissionServeursETEBACNumTranspac
        lciFrame3TransmissionServeursETEBACNumTranspac.CustomizationFormText = "Numéro transpac :"
        ' The transpac item shares the second column with bank code at x 345, one row lower at y
        ' 48. Its 300-pixel minimum is wider than bank code's 240.
        lciFrame3TransmissionServeursETEBACNumTranspac.Location = New System.Drawing.Point(345, 48)
        lciFrame3TransmissionServeursETEBACNumTranspac.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursETEBACNumTranspac.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3TransmissionServeursETEBACNumTranspac.Name = "lciFrame3TransmissionServeursETEBACNumTranspac"
        lciFrame3TransmissionServeursETEBACNumTranspac.Size = New System.Drawing.Size(659, 24)
        lciFrame3TransmissionServeursETEBACNumTranspac.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursETEBACNumTranspac.Text = "Numéro transpac :"
        lciFrame3TransmissionServeursETEBACNumTranspac.TextSize = New System.Drawing.Size(157, 13)
        '
        'lciFrame3TransmissionServeursETEBACType
        '
        lciFrame3TransmissionServeursETEBACType.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursETEBACType.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursETEBACType.Control = lblFrame3TransmissionServeursETEBACType
        lciFrame3TransmissionServeursETEBACType.CustomizationFormText = "Type :"
        ' The type item has no MinSize, MaxSize or SizeConstraintsType of its own. Unlike its
        ' neighbours, its height is not pinned to 24 by code here; the default constraints for a
        ' label item apply.
        lciFrame3TransmissionServeursETEBACType.Location = New System.Drawing.Point(0, 24)
        lciFrame3TransmissionServeursETEBACType.Name = "lciFrame3TransmissionServeursETEBACType"
        lciFrame3TransmissionServeursETEBACType.Size = New System.Drawing.Size(345, 24)
        lciFrame3TransmissionServeursETEBACType.Text = "Type :"
        lciFrame3TransmissionServeursETEBACType.TextSize = New System.Drawing.Size(157, 13)
        '
        'lciFrame3TransmissionServeursETEBACAdresseConfirmation
        '
        lciFrame3TransmissionServeursETEBACAdresseConfirmation.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursETEBACAdresseConfirmation.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursETEBACAdresseConfirmation.Control = lblFrame3TransmissionServeursETEBACAdresseConfirmation
        lciFrame3TransmissionServeursETEBACAdresseConfirmation.CustomizationFormText = "Adresse de confirmation :"
        ' The confirmation address row starts at y 72 and is 17 high, so this group's last row is
        ' shorter than the 24-pixel rows above. Its label sits at y 26 + 72 = 98.
        lciFrame3TransmissionServeursETEBACAdresseConfirmation.Location = New System.Drawing.Point(0, 72)
        lciFrame3TransmissionServeursETEBACAdresseConfirmation.Name = "lciFrame3TransmissionServeursETEBACAdresseConfirmation"
        lciFrame3TransmissionServeursETEBACAdresseConfirmation.Size = New System.Drawing.Size(1004, 17)
        lciFrame3TransmissionServeursETEBACAdresseConfirmation.Text = "Adresse de confirmation :"
        lciFrame3TransmissionServeursETEBACAdresseConfirmation.TextSize = New System.Drawing.Size(157, 13)
        '
        'lcgFrame3TransmissionServeursETEBACDonnees
        '
        lcgFrame3TransmissionServeursETEBACDonnees.CustomizationFormText = "LayoutControlGroup3"
        ' The nine items form a 3 by 3 grid. Value items are at x 0 and 345 wide, position items
        ' at x 345 and 169 wide, length items at x 514 and 490 wide. 345 + 169 + 490 = 1004 per
        ' row.
        lcgFrame3TransmissionServeursETEBACDonnees.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3TransmissionServeursETEBACComplIdPosition, lciFrame3TransmissionServeursETEBACMDPPos, lciFrame3TransmissionServeursETEBACIdentifiantPos, lciFrame3TransmissionServeursETEBACIdentifiantClient, lciFrame3TransmissionServeursETEBACMDP, lciFrame3TransmissionServeursETEBACComplId, lciFrame3TransmissionServeursETEBACIdentifiantLongueur, lciFrame3TransmissionServeursETEBACMDPLongueur, lciFrame3TransmissionServeursETEBACComplIdLongueur})
        ' The group starts at y 117, immediately below the 117-pixel detail group, because the
        ' root group uses zero spacing.
        lcgFrame3TransmissionServeursETEBACDonnees.Location = New System.Drawing.Point(0, 117)
        lcgFrame3TransmissionServeursETEBACDonnees.Name = "lcgFrame3TransmissionServeursETEBACDonnees"
        lcgFrame3TransmissionServeursETEBACDonnees.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Three 24-pixel rows take 72 pixels, and the same 28-pixel overhead for caption and
        ' padding gives 100.
        lcgFrame3TransmissionServeursETEBACDonnees.Size = New System.Drawing.Size(1028, 100)
        lcgFrame3TransmissionServeursETEBACDonnees.Text = "Données communes au serveur"
        '
        'lciFrame3TransmissionServeursETEBACComplIdPosition
        '
        lciFrame3TransmissionServeursETEBACComplIdPosition.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursETEBACComplIdPosition.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursETEBACComplIdPosition.Control = lblFrame3TransmissionServeursETEBACComplIdPosition
        ' The customization name "LayoutControlItem10" differs from the visible caption "Position
        ' :". Only the customization form shows it.
        lciFrame3TransmissionServeursETEBACComplIdPosition.CustomizationFormText = "LayoutControlItem10"
        lciFrame3TransmissionServeursETEBACComplIdPosition.Location = New System.Drawing.Point(345, 48)
        lciFrame3TransmissionServeursETEBACComplIdPosition.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursETEBACComplIdPosition.MinSize = New System.Drawing.Size(150, 24)
        lciFrame3TransmissionServeursETEBACComplIdPosition.Name = "lciFrame3TransmissionServeursETEBACComplIdPosition"
        lciFrame3TransmissionServeursETEBACComplIdPosition.Size = New System.Drawing.Size(169, 24)
        lciFrame3TransmissionServeursETEBACComplIdPosition.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursETEBACComplIdPosition.Text = "Position :"
        ' CustomSize makes the item use its own TextSize (70) instead of the width shared across
        ' the group (157). Without it, "Position :" would reserve 157 pixels and push its value
        ' label about 87 pixels further right.
        lciFrame3TransmissionServeursETEBACComplIdPosition.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3TransmissionServeursETEBACComplIdPosition.TextSize = New System.Drawing.Size(70, 13)
        ' A 5-pixel caption-to-value gap, one more than the 4 pixels implied by the
        ' default-aligned items (171 + 4 = 175). So the position and length labels start at 434
        ' and 603.
        lciFrame3TransmissionServeursETEBACComplIdPosition.TextToControlDistance = 5
        '
        'lciFrame3TransmissionServeursETEBACMDPPos
        '
        lciFrame3TransmissionServeursETEBACMDPPos.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursETEBACMDPPos.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursETEBACMDPPos.Control = lblFrame3TransmissionServeursETEBACMDPPos
        lciFrame3TransmissionServeursETEBACMDPPos.CustomizationFormText = "LayoutControlItem9"
        lciFrame3TransmissionServeursETEBACMDPPos.Location = New System.Drawing.Point(345, 24)
        lciFrame3TransmissionServeursETEBACMDPPos.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursETEBACMDPPos.MinSize = New System.Drawing.Size(150, 24)
        lciFrame3TransmissionServeursETEBACMDPPos.Name = "lciFrame3TransmissionServeursETEBACMDPPos"
        lciFrame3TransmissionServeursETEBACMDPPos.Size = New System.Drawing.Size(169, 24)
        lciFrame3TransmissionServeursETEBACMDPPos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursETEBACMDPPos.Text = "Position :"
        lciFrame3TransmissionServeursETEBACMDPPos.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3TransmissionServeursETEBACMDPPos.TextSize = New System.Drawing.Size(70, 13)
        lciFrame3TransmissionServeursETEBACMDPPos.TextToControlDistance = 5
        '
        'lciFrame3TransmissionServeursETEBACIdentifiantPos
        '
        lciFrame3TransmissionServeursETEBACIdentifiantPos.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursETEBACIdentifiantPos.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursETEBACIdentifiantPos.Control = lblFrame3TransmissionServeursETEBACIdentifiantPos
        lciFrame3TransmissionServeursETEBACIdentifiantPos.CustomizationFormText = "LayoutControlItem8"
        lciFrame3TransmissionServeursETEBACIdentifiantPos.Location = New System.Drawing.Point(345, 0)
        lciFrame3TransmissionServeursETEBACIdentifiantPos.MaxSize = New System.Drawing.Size(0, 24)
        ' Position items may shrink to 150 pixels wide; the identifier, password and complement
        ' items to their left stop at 300.
        lciFrame3TransmissionServeursETEBACIdentifiantPos.MinSize = New System.Drawing.Size(150, 24)
        lciFrame3TransmissionServeursETEBACIdentifiantPos.Name = "lciFrame3TransmissionServeursETEBACIdentifiantPos"
        lciFrame3TransmissionServeursETEBACIdentifiantPos.Size = New System.Drawing.Size(169, 24)
        lciFrame3TransmissionServeursETEBACIdentifiantPos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursETEBACIdentifiantPos.Text = "Position :"
        lciFrame3TransmissionServeursETEBACIdentifiantPos.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3TransmissionServeursETEBACIdentifiantPos.TextSize = New System.Drawing.Size(70, 13)
        lciFrame3TransmissionServeursETEBACIdentifiantPos.TextToControlDistance = 5
        '
        'lciFrame3TransmissionServeursETEBACIdentifiantClient
        '
        lciFrame3TransmissionServeursETEBACIdentifiantClient.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursETEBACIdentifiantClient.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursETEBACIdentifiantClient.Control = lblFrame3TransmissionServeursETEBACIdentifiantClient
        lciFrame3TransmissionServeursETEBACIdentifiantClient.CustomizationFormText = "Identifiant client :"
        ' The customer identifier item sits at the group's origin. Its label lands at (175, 143):
        ' x 14 + 157 + 4, and y 117 + 26.
        lciFrame3TransmissionServeursETEBACIdentifiantClient.Location = New System.Drawing.Point(0, 0)
        lciFrame3TransmissionServeursETEBACIdentifiantClient.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursETEBACIdentifiantClient.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3TransmissionServeursETEBACIdentifiantClient.Name = "lciFrame3TransmissionServeursETEBACIdentifiantClient"
        lciFrame3TransmissionServeursETEBACIdentifiantClient.Size = New System.Drawing.Size(345, 24)
        lciFrame3TransmissionServeursETEBACIdentifiantClient.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursETEBACIdentifiantClient.Text = "Identifiant client :"
        lciFrame3TransmissionServeursETEBACIdentifiantClient.TextSize = New System.Drawing.Size(157, 13)
        '
        'lciFrame3TransmissionServeursETEBACMDP
        '
        lciFrame3TransmissionServeursETEBACMDP.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursETEBACMDP.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursETEBACMDP.Control = lblFrame3TransmissionServeursETEBACMDP
        lciFrame3TransmissionServeursETEBACMDP.CustomizationFormText = "LayoutControlItem6"
        lciFrame3TransmissionServeursETEBACMDP.Location = New System.Drawing.Point(0, 24)
        lciFrame3TransmissionServeursETEBACMDP.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursETEBACMDP.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3TransmissionServeursETEBACMDP.Name = "lciFrame3TransmissionServeursETEBACMDP"
        lciFrame3TransmissionServeursETEBACMDP.Size = New System.Drawing.Size(345, 24)
        lciFrame3TransmissionServeursETEBACMDP.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The visible caption reads "Mot de passe :" while the customization name stays
        ' "LayoutControlItem6". Renaming one does not change the other.
        lciFrame3TransmissionServeursETEBACMDP.Text = "Mot de passe :"
        lciFrame3TransmissionServeursETEBACMDP.TextSize = New System.Drawing.Size(157, 13)
        '
        'lciFrame3TransmissionServeursETEBACComplId
        '
        lciFrame3TransmissionServeursETEBACComplId.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursETEBACComplId.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursETEBACComplId.Control = lblFrame3TransmissionServeursETEBACComplId
        lciFrame3TransmissionServeursETEBACComplId.CustomizationFormText = "LayoutControlItem7"
        lciFrame3TransmissionServeursETEBACComplId.Location = New System.Drawing.Point(0, 48)
        lciFrame3TransmissionServeursETEBACComplId.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursETEBACComplId.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3TransmissionServeursETEBACComplId.Name = "lciFrame3TransmissionServeursETEBACComplId"
        lciFrame3TransmissionServeursETEBACComplId.Size = New System.Drawing.Size(345, 24)
        lciFrame3TransmissionServeursETEBACComplId.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The identification-complement item fills the third row's first column at y 48. Its label
        ' therefore lands at y 117 + 26 + 48 = 191.
        lciFrame3TransmissionServeursETEBACComplId.Text = "Complément identification :"
        lciFrame3TransmissionServeursETEBACComplId.TextSize = New System.Drawing.Size(157, 13)
        '
        'lciFrame3TransmissionServeursETEBACIdentifiantLongueur
        '
        lciFrame3TransmissionServeursETEBACIdentifiantLongueur.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursETEBACIdentifiantLongueur.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursETEBACIdentifiantLongueur.Control = lblFrame3TransmissionServeursETEBACIdentifiantLongueur
        lciFrame3TransmissionServeursETEBACIdentifiantLongueur.CustomizationFormText = "Longueur :"
        ' Length items start at x 514, where position ends (345 + 169). At 490 wide they take the
        ' rest of the row. With MaxSize width 0 they may also grow when the page widens.
        lciFrame3TransmissionServeursETEBACIdentifiantLongueur.Location = New System.Drawing.Point(514, 0)
        lciFrame3TransmissionServeursETEBACIdentifiantLongueur.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursETEBACIdentifiantLongueur.MinSize = New System.Drawing.Size(150, 24)
        lciFrame3TransmissionServeursETEBACIdentifiantLongueur.Name = "lciFrame3TransmissionServeursETEBACIdentifiantLongueur"
        lciFrame3TransmissionServeursETEBACIdentifiantLongueur.Size = New System.Drawing.Size(490, 24)
        lciFrame3TransmissionServeursETEBACIdentifiantLongueur.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursETEBACIdentifiantLongueur.Text = "Longueur :"
        lciFrame3TransmissionServeursETEBACIdentifiantLongueur.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        ' Length captions also use a 70-pixel custom text width, so the three length labels line
        ' up in one column at x 603.
        lciFrame3TransmissionServeursETEBACIdentifiantLongueur.TextSize = New System.Drawing.Size(70, 13)
        lciFrame3TransmissionServeursETEBACIdentifiantLongueur.TextToControlDistance = 5
        '
        'lciFrame3TransmissionServeursETEBACMDPLongueur
        '
        lciFrame3TransmissionServeursETEBACMDPLongueur.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursETEBACMDPLongueur.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursETEBACMDPLongueur.Control = lblFrame3TransmissionServeursETEBACMDPLongueur
        lciFrame3TransmissionServeursETEBACMDPLongueur.CustomizationFormText = "Longueur :"
        lciFrame3TransmissionServeursETEBACMDPLongueur.Location = New System.Drawing.Point(514, 24)
        lciFrame3TransmissionServeursETEBACMDPLongueur.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursETEBACMDPLongueur.MinSize = New System.Drawing.Size(150, 24)
        lciFrame3TransmissionServeursETEBACMDPLongueur.Name = "lciFrame3TransmissionServeursETEBACMDPLongueur"
        lciFrame3TransmissionServeursETEBACMDPLongueur.Size = New System.Drawing.Size(490, 24)
        lciFrame3TransmissionServeursETEBACMDPLongueur.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursETEBACMDPLongueur.Text = "Longueur :"
        lciFrame3TransmissionServeursETEBACMDPLongueur.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3TransmissionServeursETEBACMDPLongueur.TextSize = New System.Drawing.Size(70, 13)
        lciFrame3TransmissionServeursETEBACMDPLongueur.TextToControlDistance = 5
        '
        'lciFrame3TransmissionServeursETEBACComplIdLongueur
        '
        lciFrame3TransmissionServeursETEBACComplIdLongueur.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursETEBACComplIdLongueur.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursETEBACComplIdLongueur.Control = lblFrame3TransmissionServeursETEBACComplIdLongueur
        lciFrame3TransmissionServeursETEBACComplIdLongueur.CustomizationFormText = "Longueur :"
        lciFrame3TransmissionServeursETEBACComplIdLongueur.Location = New System.Drawing.Point(514, 48)
        lciFrame3TransmissionServeursETEBACComplIdLongueur.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursETEBACComplIdLongueur.MinSize = New System.Drawing.Size(150, 24)
        lciFrame3TransmissionServeursETEBACComplIdLongueur.Name = "lciFrame3TransmissionServeursETEBACComplIdLongueur"
        lciFrame3TransmissionServeursETEBACComplIdLongueur.Size = New System.Drawing.Size(490, 24)
        lciFrame3TransmissionServeursETEBACComplIdLongueur.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursETEBACComplIdLongueur.Text = "Longueur :"
        lciFrame3TransmissionServeursETEBACComplIdLongueur.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lciFrame3TransmissionServeursETEBACComplIdLongueur.TextSize = New System.Drawing.Size(70, 13)
        lciFrame3TransmissionServeursETEBACComplIdLongueur.TextToControlDistance = 5
        '
        'kpFrame3TransmissionServeursEBICS
        '
        kpFrame3TransmissionServeursEBICS.Controls.Add(pcFrame3TransmissionServeursEBICS)
        kpFrame3TransmissionServeursEBICS.MinimumSize = New System.Drawing.Size(50, 50)
        kpFrame3TransmissionServeursEBICS.Name = "kpFrame3TransmissionServeursEBICS"
        kpFrame3TransmissionServeursEBICS.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' The EBICS page uses the same 1028 x 372 baseline. Its group heights, 100 + 258 + 14, are
        ' chosen to fill it exactly.
        kpFrame3TransmissionServeursEBICS.Size = New System.Drawing.Size(1028, 372)
        kpFrame3TransmissionServeursEBICS.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursEBICS.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' "EBICS" is the caption on the second check button. Because this page is at index 1, it
        ' is the page visible when the navigator first appears.
        kpFrame3TransmissionServeursEBICS.Text = "EBICS"
        kpFrame3TransmissionServeursEBICS.ToolTipTitle = "Page ToolTip"
        kpFrame3TransmissionServeursEBICS.UniqueName = "B576811E62294ACCB576811E62294ACC"
        '
        'pcFrame3TransmissionServeursEBICS
        '
        pcFrame3TransmissionServeursEBICS.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' As on ETEBAC, the borderless panel docks Fill in the page and the layout control docks
        ' Fill in the panel.
        pcFrame3TransmissionServeursEBICS.Controls.Add(lcFrame3TransmissionServeursEBICS)
        pcFrame3TransmissionServeursEBICS.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3TransmissionServeursEBICS.Location = New System.Drawing.Point(0, 0)
        pcFrame3TransmissionServeursEBICS.Name = "pcFrame3TransmissionServeursEBICS"
        pcFrame3TransmissionServeursEBICS.Size = New System.Drawing.Size(1028, 372)
        pcFrame3TransmissionServeursEBICS.TabIndex = 12
        '
        'lcFrame3TransmissionServeursEBICS
        '
        lcFrame3TransmissionServeursEBICS.AllowCustomizationMenu = False
        ' The grid is added to the layout control like the labels are. It is positioned through
        ' the IdentifiantBanque item, whose caption "Identifiant banque :" is shown above it.
        lcFrame3TransmissionServeursEBICS.Controls.Add(gcFrame3TransmissionServeursEBICS)
        lcFrame3TransmissionServeursEBICS.Controls.Add(lblFrame3TransmissionServeursEBICSHostID)
        lcFrame3TransmissionServeursEBICS.Controls.Add(lblFrame3TransmissionServeursEBICSURL)
        lcFrame3TransmissionServeursEBICS.Controls.Add(lblFrame3TransmissionServeursEBICSPays)
        lcFrame3TransmissionServeursEBICS.Controls.Add(lblFrame3TransmissionServeursEBICSType)
        lcFrame3TransmissionServeursEBICS.Controls.Add(lblFrame3TransmissionServeursEBICSAdresseConfirmation)
        lcFrame3TransmissionServeursEBICS.Controls.Add(lblFrame3TransmissionServeursEBICSCodeBanque)
        lcFrame3TransmissionServeursEBICS.Controls.Add(lblFrame3TransmissionServeursEBICSNom)
        lcFrame3TransmissionServeursEBICS.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3TransmissionServeursEBICS.Location = New System.Drawing.Point(0, 0)
        lcFrame3TransmissionServeursEBICS.Name = "lcFrame3TransmissionServeursEBICS"
        ' This root group is named after its field, so it can be looked up by that name. The FTP
        ' root, set further down, is named "Root" instead.
        lcFrame3TransmissionServeursEBICS.Root = lcgFrame3TransmissionServeursEBICS
        lcFrame3TransmissionServeursEBICS.Size = New System.Drawing.Size(1028, 372)
        lcFrame3TransmissionServeursEBICS.TabIndex = 1
        lcFrame3TransmissionServeursEBICS.Text = "LayoutControl1"
        '
        'gcFrame3TransmissionServeursEBICS
        '
        gcFrame3TransmissionServeursEBICS.Location = New System.Drawing.Point(14, 190)
        ' MainView selects which view the grid displays. The same view is also added to
        ' ViewCollection two lines down, so the grid both owns it and shows it.
        gcFrame3TransmissionServeursEBICS.MainView = gvFrame3TransmissionServeursEBICS
        gcFrame3TransmissionServeursEBICS.Name = "gcFrame3TransmissionServeursEBICS"
        ' The grid's 1000 x 162 starting size comes from its 1004 x 182 item. With the caption
        ' placed on top, 20 pixels of height go to the caption row and 4 pixels of width to
        ' margins.
        gcFrame3TransmissionServeursEBICS.Size = New System.Drawing.Size(1000, 162)
        gcFrame3TransmissionServeursEBICS.TabIndex = 11
        gcFrame3TransmissionServeursEBICS.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame3TransmissionServeursEBICS})
        '
        'gvFrame3TransmissionServeursEBICS
        '
        gvFrame3TransmissionServeursEBICS.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {NOM_PROFIL_SE, USERID, PARTNERID})
        ' The back-link from the view to its grid completes the pairing set through MainView and
        ' ViewCollection.
        gvFrame3TransmissionServeursEBICS.GridControl = gcFrame3TransmissionServeursEBICS
        gvFrame3TransmissionServeursEBICS.Name = "gvFrame3TransmissionServeursEBICS"
        ' Editable False makes the grid display-only, consistent with the rest of the page, which
        ' shows values in labels rather than editors.
        gvFrame3TransmissionServeursEBICS.OptionsBehavior.Editable = False
        ' With focused-cell and focused-row appearance turned off, the current row looks like the
        ' other rows. EnableAppearanceHideSelection False on the next lines goes with this look.
        gvFrame3TransmissionServeursEBICS.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame3TransmissionServeursEBICS.OptionsSelection.EnableAppearanceFocusedRow = False
        gvFrame3TransmissionServeursEBICS.OptionsSelection.EnableAppearanceHideSelection = False
        ' The group-by panel, the row indicator column and the header filter buttons are switched
        ' off. That leaves only the three data columns and their headers.
        gvFrame3TransmissionServeursEBICS.OptionsView.ShowGroupPanel = False
        gvFrame3TransmissionServeursEBICS.OptionsView.ShowIndicator = False
        gvFrame3TransmissionServeursEBICS.OptionsCustomization.AllowFilter = False
        '
        'NOM_PROFIL_SE
        '
        NOM_PROFIL_SE.Caption = "Profil"
        ' FieldName "NOM_PROFIL_SE" is the key for this column's values. Caption "Profil" is the
        ' header text users see.
        NOM_PROFIL_SE.FieldName = "NOM_PROFIL_SE"
        ' Minimum widths differ per column: 10 for the profile, 60 for the user ID, 70 for the
        ' partner ID. The user cannot drag a column narrower than its value.
        NOM_PROFIL_SE.MinWidth = 10
        NOM_PROFIL_SE.Name = "NOM_PROFIL_SE"
        NOM_PROFIL_SE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        NOM_PROFIL_SE.Visible = True
        ' VisibleIndex values 0, 1 and 2 give the left-to-right order: profile, user ID, partner
        ' ID.
        NOM_PROFIL_SE.VisibleIndex = 0
        '
        'USERID
        '
        USERID.Caption = "Identifiant Utilisateur (User ID)"
        USERID.FieldName = "USERID"
        USERID.MinWidth = 60
        USERID.Name = "USERID"
        USERID.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        USERID.Visible = True
        USERID.VisibleIndex = 1
        '
        'PARTNERID
        '
        PARTNERID.Caption = "Identifiant Entreprise (Partner ID)"
        PARTNERID.FieldName = "PARTNERID"
        PARTNERID.MinWidth = 70
        PARTNERID.Name = "PARTNERID"
        PARTNERID.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        PARTNERID.Visible = True
        PARTNERID.VisibleIndex = 2
        '
        'lblFrame3TransmissionServeursEBICSHostID
        '
        lblFrame3TransmissionServeursEBICSHostID.Location = New System.Drawing.Point(186, 126)
        ' The host ID label sits at x 186 = 14 + 168 + 4, using the EBICS caption width of 168.
        ' Its y is 126 = 100 (server group top) + 26.
        lblFrame3TransmissionServeursEBICSHostID.Name = "lblFrame3TransmissionServeursEBICSHostID"
        lblFrame3TransmissionServeursEBICSHostID.Size = New System.Drawing.Size(144, 20)
        lblFrame3TransmissionServeursEBICSHostID.StyleController = lcFrame3TransmissionServeursEBICS
        lblFrame3TransmissionServeursEBICSHostID.TabIndex = 10
        '
        'lblFrame3TransmissionServeursEBICSURL
        '
        lblFrame3TransmissionServeursEBICSURL.Location = New System.Drawing.Point(186, 150)
        ' The URL label sits one row lower at y 150 = 100 + 26 + 24 and spans 828 pixels, because
        ' its item fills the row.
        lblFrame3TransmissionServeursEBICSURL.Name = "lblFrame3TransmissionServeursEBICSURL"
        lblFrame3TransmissionServeursEBICSURL.Size = New System.Drawing.Size(828, 20)
        lblFrame3TransmissionServeursEBICSURL.StyleController = lcFrame3TransmissionServeursEBICS
        lblFrame3TransmissionServeursEBICSURL.TabIndex = 9
        '
        'lblFrame3TransmissionServeursEBICSPays
        '
        lblFrame3TransmissionServeursEBICSPays.Location = New System.Drawing.Point(506, 126)
        ' The country label starts at x 506 = 14 + 320 + 168 + 4, since its item begins at x 320,
        ' right after the 320-pixel host ID item.
        lblFrame3TransmissionServeursEBICSPays.Name = "lblFrame3TransmissionServeursEBICSPays"
        lblFrame3TransmissionServeursEBICSPays.Size = New System.Drawing.Size(508, 20)
        lblFrame3TransmissionServeursEBICSPays.StyleController = lcFrame3TransmissionServeursEBICS
        lblFrame3TransmissionServeursEBICSPays.TabIndex = 8
        '
        'lblFrame3TransmissionServeursEBICSType
        '
        lblFrame3TransmissionServeursEBICSType.Location = New System.Drawing.Point(186, 50)
        lblFrame3TransmissionServeursEBICSType.Name = "lblFrame3TransmissionServeursEBICSType"
        lblFrame3TransmissionServeursEBICSType.Size = New System.Drawing.Size(145, 20)
        lblFrame3TransmissionServeursEBICSType.StyleController = lcFrame3TransmissionServeursEBICS
        lblFrame3TransmissionServeursEBICSType.TabIndex = 7
        '
        'lblFrame3TransmissionServeursEBICSAdresseConfirmation
        '
        lblFrame3TransmissionServeursEBICSAdresseConfirmation.Location = New System.Drawing.Point(186, 74)
        lblFrame3TransmissionServeursEBICSAdresseConfirmation.Name = "lblFrame3TransmissionServeursEBICSAdresseConfirmation"
        lblFrame3TransmissionServeursEBICSAdresseConfirmation.Size = New System.Drawing.Size(828, 20)
        lblFrame3TransmissionServeursEBICSAdresseConfirmation.StyleController = lcFrame3TransmissionServeursEBICS
        lblFrame3TransmissionServeursEBICSAdresseConfirmation.TabIndex = 6
        '
        'lblFrame3TransmissionServeursEBICSCodeBanque
        '
        lblFrame3TransmissionServeursEBICSCodeBanque.Location = New System.Drawing.Point(507, 50)
        ' The bank-code label starts at x 507 = 14 + 321 + 168 + 4. Its item begins at x 321, one
        ' pixel further than the country item in the server group below, so the two right-column
        ' labels are offset by one pixel.
        lblFrame3TransmissionServeursEBICSCodeBanque.Name = "lblFrame3TransmissionServeursEBICSCodeBanque"
        lblFrame3TransmissionServeursEBICSCodeBanque.Size = New System.Drawing.Size(507, 20)
        lblFrame3TransmissionServeursEBICSCodeBanque.StyleController = lcFrame3TransmissionServeursEBICS
        lblFrame3TransmissionServeursEBICSCodeBanque.TabIndex = 5
        '
        'lblFrame3TransmissionServeursEBICSNom
        '
        lblFrame3TransmissionServeursEBICSNom.Location = New System.Drawing.Point(186, 26)
        lblFrame3TransmissionServeursEBICSNom.Name = "lblFrame3TransmissionServeursEBICSNom"
        lblFrame3TransmissionServeursEBICSNom.Size = New System.Drawing.Size(828, 20)
        lblFrame3TransmissionServeursEBICSNom.StyleController = lcFrame3TransmissionServeursEBICS
        lblFrame3TransmissionServeursEBICSNom.TabIndex = 4
        '
        'lcgFrame3TransmissionServeursEBICS
        '
        lcgFrame3TransmissionServeursEBICS.CustomizationFormText = "Root"
        ' The root group again draws no frame or caption, leaving "Général" and "Serveur EBICS" as
        ' the visible frames.
        lcgFrame3TransmissionServeursEBICS.GroupBordersVisible = False
        ' Vertical stack: general group from 0 to 100, server group from 100 to 358, empty item
        ' from 358 to 372. 100 + 258 + 14 = 372.
        lcgFrame3TransmissionServeursEBICS.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3TransmissionServeursEBICS1, lcgFrame3TransmissionServeursEBICSGeneral, lcgFrame3TransmissionServeursEBICSServeur})
        lcgFrame3TransmissionServeursEBICS.Location = New System.Drawing.Point(0, 0)
        lcgFrame3TransmissionServeursEBICS.Name = "lcgFrame3TransmissionServeursEBICS"
        lcgFrame3TransmissionServeursEBICS.Size = New System.Drawing.Size(1028, 372)
        lcgFrame3TransmissionServeursEBICS.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3TransmissionServeursEBICS.Text = "lcgFrame3TransmissionServeursEBICS"
        lcgFrame3TransmissionServeursEBICS.TextVisible = False
        '
        'esiFrame3TransmissionServeursEBICS1
        '
        esiFrame3TransmissionServeursEBICS1.CustomizationFormText = "EmptySpaceItem1"
        ' A 14-pixel spacer at the bottom of the EBICS page. With MinSize 1 x 1 under Custom
        ' constraints, it can shrink almost to nothing.
        esiFrame3TransmissionServeursEBICS1.Location = New System.Drawing.Point(0, 358)
        esiFrame3TransmissionServeursEBICS1.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3TransmissionServeursEBICS1.Name = "esiFrame3TransmissionServeursEBICS1"
        esiFrame3TransmissionServeursEBICS1.Size = New System.Drawing.Size(1028, 14)
        esiFrame3TransmissionServeursEBICS1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3TransmissionServeursEBICS1.Text = "esiFrame3TransmissionServeursEBICS1"
        esiFrame3TransmissionServeursEBICS1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3TransmissionServeursEBICSGeneral
        '
        lcgFrame3TransmissionServeursEBICSGeneral.CustomizationFormText = "LayoutControlGroup2"
        ' Rows of the general group: name at y 0, type and bank code at y 24 (321 + 683 = 1004),
        ' confirmation address at y 48.
        lcgFrame3TransmissionServeursEBICSGeneral.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3TransmissionServeursEBICSCodeBanque, lciFrame3TransmissionServeursEBICSNom, lciFrame3TransmissionServeursEBICSType, lciFrame3TransmissionServeursEBICSAdresseConfirmation})
        lcgFrame3TransmissionServeursEBICSGeneral.Location = New System.Drawing.Point(0, 0)
        lcgFrame3TransmissionServeursEBICSGeneral.Name = "lcgFrame3TransmissionServeursEBICSGeneral"
        lcgFrame3TransmissionServeursEBICSGeneral.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Three 24-pixel rows (72) plus the usual 28 pixels of caption and padding give a height
        ' of 100.
        lcgFrame3TransmissionServeursEBICSGeneral.Size = New System.Drawing.Size(1028, 100)
        lcgFrame3TransmissionServeursEBICSGeneral.Text = "Général"
        '
        'lciFrame3TransmissionServeursEBICSCodeBanque
        '
        lciFrame3TransmissionServeursEBICSCodeBanque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursEBICSCodeBanque.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursEBICSCodeBanque.Control = lblFrame3TransmissionServeursEBICSCodeBanque
        lciFrame3TransmissionServeursEBICSCodeBanque.CustomizationFormText = "Code banque :"
        lciFrame3TransmissionServeursEBICSCodeBanque.Location = New System.Drawing.Point(321, 24)
        lciFrame3TransmissionServeursEBICSCodeBanque.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursEBICSCodeBanque.MinSize = New System.Drawing.Size(240, 24)
        lciFrame3TransmissionServeursEBICSCodeBanque.Name = "lciFrame3TransmissionServeursEBICSCodeBanque"
        lciFrame3TransmissionServeursEBICSCodeBanque.Size = New System.Drawing.Size(683, 24)
        lciFrame3TransmissionServeursEBICSCodeBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursEBICSCodeBanque.Text = "Code banque :"
        ' The EBICS caption items share a 168-pixel caption width, so their value labels begin at
        ' x 186 in the left column.
        lciFrame3TransmissionServeursEBICSCodeBanque.TextSize = New System.Drawing.Size(168, 13)
        '
        'lciFrame3TransmissionServeursEBICSNom
        '
        lciFrame3TransmissionServeursEBICSNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursEBICSNom.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursEBICSNom.Control = lblFrame3TransmissionServeursEBICSNom
        lciFrame3TransmissionServeursEBICSNom.CustomizationFormText = "Nom :"
        lciFrame3TransmissionServeursEBICSNom.Location = New System.Drawing.Point(0, 0)
        lciFrame3TransmissionServeursEBICSNom.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursEBICSNom.MinSize = New System.Drawing.Size(400, 24)
        lciFrame3TransmissionServeursEBICSNom.Name = "lciFrame3TransmissionServeursEBICSNom"
        lciFrame3TransmissionServeursEBICSNom.Size = New System.Drawing.Size(1004, 24)
        lciFrame3TransmissionServeursEBICSNom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursEBICSNom.Text = "Nom :"
        lciFrame3TransmissionServeursEBICSNom.TextSize = New System.Drawing.Size(168, 13)
        '
        'lciFrame3TransmissionServeursEBICSType
        '
        lciFrame3TransmissionServeursEBICSType.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursEBICSType.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursEBICSType.Control = lblFrame3TransmissionServeursEBICSType
        lciFrame3TransmissionServeursEBICSType.CustomizationFormText = "Type :"
        lciFrame3TransmissionServeursEBICSType.Location = New System.Drawing.Point(0, 24)
        lciFrame3TransmissionServeursEBICSType.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursEBICSType.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3TransmissionServeursEBICSType.Name = "lciFrame3TransmissionServeursEBICSType"
        ' The type item is 321 wide and may shrink to 300. Bank code beside it takes the rest of
        ' the row, 683, and may shrink to 240.
        lciFrame3TransmissionServeursEBICSType.Size = New System.Drawing.Size(321, 24)
        lciFrame3TransmissionServeursEBICSType.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursEBICSType.Text = "Type :"
        lciFrame3TransmissionServeursEBICSType.TextSize = New System.Drawing.Size(168, 13)
        '
        'lciFrame3TransmissionServeursEBICSAdresseConfirmation
        '
        lciFrame3TransmissionServeursEBICSAdresseConfirmation.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursEBICSAdresseConfirmation.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursEBICSAdresseConfirmation.Control = lblFrame3TransmissionServeursEBICSAdresseConfirmation
        lciFrame3TransmissionServeursEBICSAdresseConfirmation.CustomizationFormText = "Adresse de confirmation :"
        lciFrame3TransmissionServeursEBICSAdresseConfirmation.Location = New System.Drawing.Point(0, 48)
        lciFrame3TransmissionServeursEBICSAdresseConfirmation.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursEBICSAdresseConfirmation.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3TransmissionServeursEBICSAdresseConfirmation.Name = "lciFrame3TransmissionServeursEBICSAdresseConfirmation"
        lciFrame3TransmissionServeursEBICSAdresseConfirmation.Size = New System.Drawing.Size(1004, 24)
        lciFrame3TransmissionServeursEBICSAdresseConfirmation.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursEBICSAdresseConfirmation.Text = "Adresse de confirmation :"
        lciFrame3TransmissionServeursEBICSAdresseConfirmation.TextSize = New System.Drawing.Size(168, 13)
        '
        'lcgFrame3TransmissionServeursEBICSServeur
        '
        lcgFrame3TransmissionServeursEBICSServeur.CustomizationFormText = "LayoutControlGroup3"
        lcgFrame3TransmissionServeursEBICSServeur.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3TransmissionServeursEBICSPays, lciFrame3TransmissionServeursEBICSURL, lciFrame3TransmissionServeursEBICSHostID, lciFrame3TransmissionServeursEBICSIdentifiantBanque})
        ' The server group starts at y 100. Its rows are host ID and country (24), URL (24) and
        ' the grid item (182). 24 + 24 + 182 = 230, and the usual 28 pixels of overhead make 258.
        lcgFrame3TransmissionServeursEBICSServeur.Location = New System.Drawing.Point(0, 100)
        lcgFrame3TransmissionServeursEBICSServeur.Name = "lcgFrame3TransmissionServeursEBICSServeur"
        lcgFrame3TransmissionServeursEBICSServeur.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3TransmissionServeursEBICSServeur.Size = New System.Drawing.Size(1028, 258)
        lcgFrame3TransmissionServeursEBICSServeur.Text = "Serveur EBICS"
        '
        'lciFrame3TransmissionServeursEBICSPays
        '
        lciFrame3TransmissionServeursEBICSPays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursEBICSPays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursEBICSPays.Control = lblFrame3TransmissionServeursEBICSPays
        lciFrame3TransmissionServeursEBICSPays.CustomizationFormText = "Pays :"
        ' The country item starts at x 320 and is 684 wide, 320 + 684 = 1004. This splits the row
        ' one pixel differently from the 321/683 split of the general group above.
        lciFrame3TransmissionServeursEBICSPays.Location = New System.Drawing.Point(320, 0)
        lciFrame3TransmissionServeursEBICSPays.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursEBICSPays.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3TransmissionServeursEBICSPays.Name = "lciFrame3TransmissionServeursEBICSPays"
        lciFrame3TransmissionServeursEBICSPays.Size = New System.Drawing.Size(684, 24)
        lciFrame3TransmissionServeursEBICSPays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursEBICSPays.Text = "Pays :"
        lciFrame3TransmissionServeursEBICSPays.TextSize = New System.Drawing.Size(168, 13)
        '
        'lciFrame3TransmissionServeursEBICSURL
        '
        lciFrame3TransmissionServeursEBICSURL.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursEBICSURL.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursEBICSURL.Control = lblFrame3TransmissionServeursEBICSURL
        lciFrame3TransmissionServeursEBICSURL.CustomizationFormText = "URL :"
        lciFrame3TransmissionServeursEBICSURL.Location = New System.Drawing.Point(0, 24)
        lciFrame3TransmissionServeursEBICSURL.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursEBICSURL.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3TransmissionServeursEBICSURL.Name = "lciFrame3TransmissionServeursEBICSURL"
        lciFrame3TransmissionServeursEBICSURL.Size = New System.Drawing.Size(1004, 24)
        lciFrame3TransmissionServeursEBICSURL.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursEBICSURL.Text = "Adresse serveur (URL) :"
        ' The visible caption "Adresse serveur (URL) :" differs from the customization name "URL
        ' :".
        lciFrame3TransmissionServeursEBICSURL.TextSize = New System.Drawing.Size(168, 13)
        '
        'lciFrame3TransmissionServeursEBICSHostID
        '
        lciFrame3TransmissionServeursEBICSHostID.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursEBICSHostID.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursEBICSHostID.Control = lblFrame3TransmissionServeursEBICSHostID
        lciFrame3TransmissionServeursEBICSHostID.CustomizationFormText = "Identifiant serveur (Host ID) :"
        lciFrame3TransmissionServeursEBICSHostID.Location = New System.Drawing.Point(0, 0)
        lciFrame3TransmissionServeursEBICSHostID.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursEBICSHostID.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3TransmissionServeursEBICSHostID.Name = "lciFrame3TransmissionServeursEBICSHostID"
        lciFrame3TransmissionServeursEBICSHostID.Size = New System.Drawing.Size(320, 24)
        lciFrame3TransmissionServeursEBICSHostID.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursEBICSHostID.Text = "Identifiant serveur (Host ID) :"
        lciFrame3TransmissionServeursEBICSHostID.TextSize = New System.Drawing.Size(168, 13)
        '
        'lciFrame3TransmissionServeursEBICSIdentifiantBanque
        '
        lciFrame3TransmissionServeursEBICSIdentifiantBanque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursEBICSIdentifiantBanque.AppearanceItemCaption.Options.UseFont = True
        ' This item wraps the grid rather than a label, so the grid's position and size come from
        ' this item like the labels' do.
        lciFrame3TransmissionServeursEBICSIdentifiantBanque.Control = gcFrame3TransmissionServeursEBICS
        lciFrame3TransmissionServeursEBICSIdentifiantBanque.CustomizationFormText = "Identifiant banque :"
        lciFrame3TransmissionServeursEBICSIdentifiantBanque.Location = New System.Drawing.Point(0, 48)
        lciFrame3TransmissionServeursEBICSIdentifiantBanque.Name = "lciFrame3TransmissionServeursEBICSIdentifiantBanque"
        ' At 1004 x 182 this item is far taller than the 24-pixel rows around it. It has no
        ' MinSize, MaxSize or Custom constraints here, so its limits are the default ones for its
        ' control.
        lciFrame3TransmissionServeursEBICSIdentifiantBanque.Size = New System.Drawing.Size(1004, 182)
        lciFrame3TransmissionServeursEBICSIdentifiantBanque.Text = "Identifiant banque :"
        ' The caption is placed above the grid instead of to its left. So the grid starts at x 14
        ' and uses 1000 pixels of width instead of losing 172 to a side caption. Its top at y 190
        ' is the item top (100 + 26 + 48 = 174) plus the caption row.
        lciFrame3TransmissionServeursEBICSIdentifiantBanque.TextLocation = DevExpress.Utils.Locations.Top
        lciFrame3TransmissionServeursEBICSIdentifiantBanque.TextSize = New System.Drawing.Size(168, 13)
        '
        'kpFrame3TransmissionServeursFTP
        '
        kpFrame3TransmissionServeursFTP.Controls.Add(pcFrame3TransmissionServeursFTP)
        kpFrame3TransmissionServeursFTP.MinimumSize = New System.Drawing.Size(50, 50)
        kpFrame3TransmissionServeursFTP.Name = "kpFrame3TransmissionServeursFTP"
        kpFrame3TransmissionServeursFTP.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' The FTP page uses the same 1028 x 372 baseline. Its five stacked children are sized to
        ' fill exactly that height.
        kpFrame3TransmissionServeursFTP.Size = New System.Drawing.Size(1028, 372)
        kpFrame3TransmissionServeursFTP.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        kpFrame3TransmissionServeursFTP.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' "FTP" captions the third check button; this page is index 2 in the navigator.
        kpFrame3TransmissionServeursFTP.Text = "FTP"
        kpFrame3TransmissionServeursFTP.ToolTipTitle = "Page ToolTip"
        kpFrame3TransmissionServeursFTP.UniqueName = "C1996DAF4471452AC1996DAF4471452A"
        '
        'pcFrame3TransmissionServeursFTP
        '
        pcFrame3TransmissionServeursFTP.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Same borderless panel and Fill docking as on the other two pages.
        pcFrame3TransmissionServeursFTP.Controls.Add(lcFrame3TransmissionServeursFTP)
        pcFrame3TransmissionServeursFTP.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3TransmissionServeursFTP.Location = New System.Drawing.Point(0, 0)
        pcFrame3TransmissionServeursFTP.Name = "pcFrame3TransmissionServeursFTP"
        pcFrame3TransmissionServeursFTP.Size = New System.Drawing.Size(1028, 372)
        pcFrame3TransmissionServeursFTP.TabIndex = 19
        '
        'lcFrame3TransmissionServeursFTP
        '
        lcFrame3TransmissionServeursFTP.AllowCustomizationMenu = False
        ' The fifteen FTP value labels become children of the layout control here. The items in
        ' the detail, security and proxy groups place them.
        lcFrame3TransmissionServeursFTP.Controls.Add(lblFrame3TransmissionServeursFTPAdresseConfirmation)
        lcFrame3TransmissionServeursFTP.Controls.Add(lblFrame3TransmissionServeursFTPProxyPort)
        lcFrame3TransmissionServeursFTP.Controls.Add(lblFrame3TransmissionServeursFTPProxyURL)
        lcFrame3TransmissionServeursFTP.Controls.Add(lblFrame3TransmissionServeursFTPProxyMDP)
        lcFrame3TransmissionServeursFTP.Controls.Add(lblFrame3TransmissionServeursFTPProxyUtilisateur)
        lcFrame3TransmissionServeursFTP.Controls.Add(lblFrame3TransmissionServeursFTPTransfertPassif)
        lcFrame3TransmissionServeursFTP.Controls.Add(lblFrame3TransmissionServeursFTPTypeRepresentation)
        lcFrame3TransmissionServeursFTP.Controls.Add(lblFrame3TransmissionServeursFTPPort)
        lcFrame3TransmissionServeursFTP.Controls.Add(lblFrame3TransmissionServeursFTPModeConnexion)
        lcFrame3TransmissionServeursFTP.Controls.Add(lblFrame3TransmissionServeursFTPMDP)
        lcFrame3TransmissionServeursFTP.Controls.Add(lblFrame3TransmissionServeursFTPIdentifiantClient)
        lcFrame3TransmissionServeursFTP.Controls.Add(lblFrame3TransmissionServeursFTPType)
        lcFrame3TransmissionServeursFTP.Controls.Add(lblFrame3TransmissionServeursFTPURL)
        lcFrame3TransmissionServeursFTP.Controls.Add(lblFrame3TransmissionServeursFTPCodeBanque)
        lcFrame3TransmissionServeursFTP.Controls.Add(lblFrame3TransmissionServeursFTPNom)
        lcFrame3TransmissionServeursFTP.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3TransmissionServeursFTP.Location = New System.Drawing.Point(0, 0)
        lcFrame3TransmissionServeursFTP.Name = "lcFrame3TransmissionServeursFTP"
        ' The root group of the FTP page. Its Name property, set further down, is "Root" and not
        ' the field name.
        lcFrame3TransmissionServeursFTP.Root = lcgFrame3TransmissionServeursFTP
        lcFrame3TransmissionServeursFTP.Size = New System.Drawing.Size(1028, 372)
        lcFrame3TransmissionServeursFTP.TabIndex = 1
        lcFrame3TransmissionServeursFTP.Text = "LayoutControl1"
        '
        'lblFrame3TransmissionServeursFTPAdresseConfirmation
        '
        lblFrame3TransmissionServeursFTPAdresseConfirmation.Location = New System.Drawing.Point(162, 122)
        ' The confirmation address label lands at (162, 122). x is 14 + 144 + 4 with the FTP
        ' caption width of 144, and y is 26 + 96 for the fifth row of the detail group.
        lblFrame3TransmissionServeursFTPAdresseConfirmation.Name = "lblFrame3TransmissionServeursFTPAdresseConfirmation"
        lblFrame3TransmissionServeursFTPAdresseConfirmation.Size = New System.Drawing.Size(852, 20)
        lblFrame3TransmissionServeursFTPAdresseConfirmation.StyleController = lcFrame3TransmissionServeursFTP
        lblFrame3TransmissionServeursFTPAdresseConfirmation.TabIndex = 18
        '
        'lblFrame3TransmissionServeursFTPProxyPort
        '
        lblFrame3TransmissionServeursFTPProxyPort.Location = New System.Drawing.Point(162, 274)
        ' The proxy group starts at y 224, so its second row, the proxy port, lands at 224 + 26 +
        ' 24 = 274.
        lblFrame3TransmissionServeursFTPProxyPort.Name = "lblFrame3TransmissionServeursFTPProxyPort"
        lblFrame3TransmissionServeursFTPProxyPort.Size = New System.Drawing.Size(852, 20)
        lblFrame3TransmissionServeursFTPProxyPort.StyleController = lcFrame3TransmissionServeursFTP
        lblFrame3TransmissionServeursFTPProxyPort.TabIndex = 17
        '
        'lblFrame3TransmissionServeursFTPProxyURL
        '
        lblFrame3TransmissionServeursFTPProxyURL.Location = New System.Drawing.Point(162, 250)
        ' The proxy URL fills the proxy group's first row: y 224 + 26 = 250, label width 852.
        lblFrame3TransmissionServeursFTPProxyURL.Name = "lblFrame3TransmissionServeursFTPProxyURL"
        lblFrame3TransmissionServeursFTPProxyURL.Size = New System.Drawing.Size(852, 20)
        lblFrame3TransmissionServeursFTPProxyURL.StyleController = lcFrame3TransmissionServeursFTP
        lblFrame3TransmissionServeursFTPProxyURL.TabIndex = 16
        '
        'lblFrame3TransmissionServeursFTPProxyMDP
        '
        lblFrame3TransmissionServeursFTPProxyMDP.Location = New System.Drawing.Point(565, 298)
        ' The proxy password label sits at x 565 = 14 + 403 + 144 + 4, because its item starts at
        ' x 403. Its y is 224 + 26 + 48 = 298.
        lblFrame3TransmissionServeursFTPProxyMDP.Name = "lblFrame3TransmissionServeursFTPProxyMDP"
        lblFrame3TransmissionServeursFTPProxyMDP.Size = New System.Drawing.Size(449, 20)
        lblFrame3TransmissionServeursFTPProxyMDP.StyleController = lcFrame3TransmissionServeursFTP
        lblFrame3TransmissionServeursFTPProxyMDP.TabIndex = 15
        '
        'lblFrame3TransmissionServeursFTPProxyUtilisateur
        '
        lblFrame3TransmissionServeursFTPProxyUtilisateur.Location = New System.Drawing.Point(162, 298)
        ' The proxy user shares row 48 of the proxy group with the password. Its 251-pixel label
        ' fits the 403-pixel item after the 144-pixel caption.
        lblFrame3TransmissionServeursFTPProxyUtilisateur.Name = "lblFrame3TransmissionServeursFTPProxyUtilisateur"
        lblFrame3TransmissionServeursFTPProxyUtilisateur.Size = New System.Drawing.Size(251, 20)
        lblFrame3TransmissionServeursFTPProxyUtilisateur.StyleController = lcFrame3TransmissionServeursFTP
        lblFrame3TransmissionServeursFTPProxyUtilisateur.TabIndex = 14
        '
        'lblFrame3TransmissionServeursFTPTransfertPassif
        '
        lblFrame3TransmissionServeursFTPTransfertPassif.Location = New System.Drawing.Point(565, 98)
        ' Passive transfer is on the right side of the detail group's fourth row: x 565 and y 26 +
        ' 72 = 98.
        lblFrame3TransmissionServeursFTPTransfertPassif.Name = "lblFrame3TransmissionServeursFTPTransfertPassif"
        lblFrame3TransmissionServeursFTPTransfertPassif.Size = New System.Drawing.Size(449, 20)
        lblFrame3TransmissionServeursFTPTransfertPassif.StyleController = lcFrame3TransmissionServeursFTP
        lblFrame3TransmissionServeursFTPTransfertPassif.TabIndex = 13
        '
        'lblFrame3TransmissionServeursFTPTypeRepresentation
        '
        lblFrame3TransmissionServeursFTPTypeRepresentation.Location = New System.Drawing.Point(162, 98)
        lblFrame3TransmissionServeursFTPTypeRepresentation.Name = "lblFrame3TransmissionServeursFTPTypeRepresentation"
        lblFrame3TransmissionServeursFTPTypeRepresentation.Size = New System.Drawing.Size(251, 20)
        lblFrame3TransmissionServeursFTPTypeRepresentation.StyleController = lcFrame3TransmissionServeursFTP
        lblFrame3TransmissionServeursFTPTypeRepresentation.TabIndex = 12
        '
        'lblFrame3TransmissionServeursFTPPort
        '
        lblFrame3TransmissionServeursFTPPort.Location = New System.Drawing.Point(565, 74)
        ' The port label shares row 48 of the detail group with URL, on the right at x 565, y 74.
        lblFrame3TransmissionServeursFTPPort.Name = "lblFrame3TransmissionServeursFTPPort"
        lblFrame3TransmissionServeursFTPPort.Size = New System.Drawing.Size(449, 20)
        lblFrame3TransmissionServeursFTPPort.StyleController = lcFrame3TransmissionServeursFTP
        lblFrame3TransmissionServeursFTPPort.TabIndex = 11
        '
        'lblFrame3TransmissionServeursFTPModeConnexion
        '
        lblFrame3TransmissionServeursFTPModeConnexion.Location = New System.Drawing.Point(162, 174)
        ' The security group starts at y 148, so its first row, connection mode, puts the label at
        ' y 148 + 26 = 174.
        lblFrame3TransmissionServeursFTPModeConnexion.Name = "lblFrame3TransmissionServeursFTPModeConnexion"
        lblFrame3TransmissionServeursFTPModeConnexion.Size = New System.Drawing.Size(852, 20)
        lblFrame3TransmissionServeursFTPModeConnexion.StyleController = lcFrame3TransmissionServeursFTP
        lblFrame3TransmissionServeursFTPModeConnexion.TabIndex = 10
        '
        'lblFrame3TransmissionServeursFTPMDP
        '
        lblFrame3TransmissionServeursFTPMDP.Location = New System.Drawing.Point(566, 198)
        ' The password label is at x 566, not 565. Its item starts at x 404 because the
        ' customer-identifier item beside it is 404 wide instead of 403, so 14 + 404 + 144 + 4 =
        ' 566.
        lblFrame3TransmissionServeursFTPMDP.Name = "lblFrame3TransmissionServeursFTPMDP"
        lblFrame3TransmissionServeursFTPMDP.Size = New System.Drawing.Size(448, 20)
        lblFrame3TransmissionServeursFTPMDP.StyleController = lcFrame3TransmissionServeursFTP
        lblFrame3TransmissionServeursFTPMDP.TabIndex = 9
        '
        'lblFrame3TransmissionServeursFTPIdentifiantClient
        '
        lblFrame3TransmissionServeursFTPIdentifiantClient.Location = New System.Drawing.Point(162, 198)
        ' The customer identifier sits on the security group's second row at y 148 + 26 + 24 =
        ' 198. Its label is 252 wide against 251 elsewhere, matching the one-pixel-wider item.
        lblFrame3TransmissionServeursFTPIdentifiantClient.Name = "lblFrame3TransmissionServeursFTPIdentifiantClient"
        lblFrame3TransmissionServeursFTPIdentifiantClient.Size = New System.Drawing.Size(252, 20)
        lblFrame3TransmissionServeursFTPIdentifiantClient.StyleController = lcFrame3TransmissionServeursFTP
        lblFrame3TransmissionServeursFTPIdentifiantClient.TabIndex = 8
        '
        'lblFrame3TransmissionServeursFTPType
        '
        lblFrame3TransmissionServeursFTPType.Location = New System.Drawing.Point(162, 50)
        lblFrame3TransmissionServeursFTPType.Name = "lblFrame3TransmissionServeursFTPType"
        lblFrame3TransmissionServeursFTPType.Size = New System.Drawing.Size(251, 20)
        lblFrame3TransmissionServeursFTPType.StyleController = lcFrame3TransmissionServeursFTP
        lblFrame3TransmissionServeursFTPType.TabIndex = 7
        '
        'lblFrame3TransmissionServeursFTPURL
        '
        lblFrame3TransmissionServeursFTPURL.Location = New System.Drawing.Point(162, 74)
        ' The URL label sits in the left column of the detail group's third row, at y 26 + 48 =
        ' 74.
        lblFrame3TransmissionServeursFTPURL.Name = "lblFrame3TransmissionServeursFTPURL"
        lblFrame3TransmissionServeursFTPURL.Size = New System.Drawing.Size(251, 20)
        lblFrame3TransmissionServeursFTPURL.StyleController = lcFrame3TransmissionServeursFTP
        lblFrame3TransmissionServeursFTPURL.TabIndex = 6
        '
        'lblFrame3TransmissionServeursFTPCodeBanque
        '
        lblFrame3TransmissionServeursFTPCodeBanque.Location = New System.Drawing.Point(565, 50)
        ' The bank-code label sits at x 565 on the second row of the detail group (y 50), to the
        ' right of the type label.
        lblFrame3TransmissionServeursFTPCodeBanque.Name = "lblFrame3TransmissionServeursFTPCodeBanque"
        lblFrame3TransmissionServeursFTPCodeBanque.Size = New System.Drawing.Size(449, 20)
        lblFrame3TransmissionServeursFTPCodeBanque.StyleController = lcFrame3TransmissionServeursFTP
        lblFrame3TransmissionServeursFTPCodeBanque.TabIndex = 5
        '
        'lblFrame3TransmissionServeursFTPNom
        '
        lblFrame3TransmissionServeursFTPNom.Location = New System.Drawing.Point(162, 26)
        ' The name label spans the full first row of the detail group at y 26.
        lblFrame3TransmissionServeursFTPNom.Name = "lblFrame3TransmissionServeursFTPNom"
        lblFrame3TransmissionServeursFTPNom.Size = New System.Drawing.Size(852, 20)
        lblFrame3TransmissionServeursFTPNom.StyleController = lcFrame3TransmissionServeursFTP
        lblFrame3TransmissionServeursFTPNom.TabIndex = 4
        '
        'lcgFrame3TransmissionServeursFTP
        '
        lcgFrame3TransmissionServeursFTP.CustomizationFormText = "Root"
        ' No root frame is drawn, so the visible frames on this page are "Détail du serveur",
        ' "Sécurité " and "Proxy".
        lcgFrame3TransmissionServeursFTP.GroupBordersVisible = False
        ' Vertical stack: detail from 0 to 148, security from 148 to 224, proxy from 224 to 324,
        ' taller spacer from 324 to 367, thin spacer from 367 to 372. 148 + 76 + 100 + 43 + 5 =
        ' 372.
        lcgFrame3TransmissionServeursFTP.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3TransmissionServeursFTP1, lcgFrame3TransmissionServeursFTPDetail, lcgFrame3TransmissionServeursFTPSecurite, lcgFrame3TransmissionServeursFTPProxy, esiFrame3TransmissionServeursFTP2})
        lcgFrame3TransmissionServeursFTP.Location = New System.Drawing.Point(0, 0)
        ' Name is "Root" here, while the ETEBAC and EBICS roots use their field names. Any lookup
        ' of this group by Name has to use "Root".
        lcgFrame3TransmissionServeursFTP.Name = "Root"
        lcgFrame3TransmissionServeursFTP.Size = New System.Drawing.Size(1028, 372)
        lcgFrame3TransmissionServeursFTP.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3TransmissionServeursFTP.Text = "Root"
        lcgFrame3TransmissionServeursFTP.TextVisible = False
        '
        'esiFrame3TransmissionServeursFTP1
        '
        esiFrame3TransmissionServeursFTP1.CustomizationFormText = "EmptySpaceItem1"
        ' The bottom spacer is 5 pixels high at y 367. MinSize 1 x 1 with Custom constraints lets
        ' it shrink almost to nothing.
        esiFrame3TransmissionServeursFTP1.Location = New System.Drawing.Point(0, 367)
        esiFrame3TransmissionServeursFTP1.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3TransmissionServeursFTP1.Name = "esiFrame3TransmissionServeursFTP1"
        esiFrame3TransmissionServeursFTP1.Size = New System.Drawing.Size(1028, 5)
        esiFrame3TransmissionServeursFTP1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3TransmissionServeursFTP1.Text = "esiFrame3TransmissionServeursFTP1"
        esiFrame3TransmissionServeursFTP1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFrame3TransmissionServeursFTPDetail
        '
        lcgFrame3TransmissionServeursFTPDetail.CustomizationFormText = "LayoutControlGroup2"
        ' The detail group has five rows: name at 0; type and bank code at 24; URL and port at 48;
        ' representation type and passive transfer at 72; confirmation address at 96. Each split
        ' row is 403 + 601 = 1004.
        lcgFrame3TransmissionServeursFTPDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3TransmissionServeursFTPURL, lciFrame3TransmissionServeursFTPCodeBanque, lciFrame3TransmissionServeursFTPNom, lciFrame3TransmissionServeursFTPType, lciFrame3TransmissionServeursFTPPort, lciFrame3TransmissionServeursFTPTypeRepresentation, lciFrame3TransmissionServeursFTPTransfertPassif, lciFrame3TransmissionServeursFTPAdresseConfirmation})
        lcgFrame3TransmissionServeursFTPDetail.Location = New System.Drawing.Point(0, 0)
        lcgFrame3TransmissionServeursFTPDetail.Name = "lcgFrame3TransmissionServeursFTPDetail"
        lcgFrame3TransmissionServeursFTPDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Five 24-pixel rows take 120 pixels, and the usual 28 pixels of overhead give the height
        ' of 148.
        lcgFrame3TransmissionServeursFTPDetail.Size = New System.Drawing.Size(1028, 148)
        lcgFrame3TransmissionServeursFTPDetail.Text = "Détail du serveur"
        '
        'lciFrame3TransmissionServeursFTPURL
        '
        lciFrame3TransmissionServeursFTPURL.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursFTPURL.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursFTPURL.Control = lblFrame3TransmissionServeursFTPURL
        ' The customization name "Données complémentaires :" differs from the visible caption "URL
        ' :". Only the customization form shows it.
        lciFrame3TransmissionServeursFTPURL.CustomizationFormText = "Données complémentaires :"
        lciFrame3TransmissionServeursFTPURL.Location = New System.Drawing.Point(0, 48)
        lciFrame3TransmissionServeursFTPURL.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursFTPURL.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3TransmissionServeursFTPURL.Name = "lciFrame3TransmissionServeursFTPURL"
        lciFrame3TransmissionServeursFTPURL.Size = New System.Drawing.Size(403, 24)
        lciFrame3TransmissionServeursFTPURL.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursFTPURL.Text = "URL :"
        ' The FTP caption items share a 144-pixel caption width, which places left-column labels
        ' at x 162 and right-column labels at x 565.
        lciFrame3TransmissionServeursFTPURL.TextSize = New System.Drawing.Size(144, 13)
        '
        'lciFrame3TransmissionServeursFTPCodeBanque
        '
        lciFrame3TransmissionServeursFTPCodeBanque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursFTPCodeBanque.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursFTPCodeBanque.Control = lblFrame3TransmissionServeursFTPCodeBanque
        lciFrame3TransmissionServeursFTPCodeBanque.CustomizationFormText = "Code banque :"
        ' Bank code starts at (403, 24), directly after the 403-pixel type item, and takes the
        ' remaining 601 pixels of the row.
        lciFrame3TransmissionServeursFTPCodeBanque.Location = New System.Drawing.Point(403, 24)
        lciFrame3TransmissionServeursFTPCodeBanque.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursFTPCodeBanque.MinSize = New System.Drawing.Size(240, 24)
        lciFrame3TransmissionServeursFTPCodeBanque.Name = "lciFrame3TransmissionServeursFTPCodeBanque"
        lciFrame3TransmissionServeursFTPCodeBanque.Size = New System.Drawing.Size(601, 24)
        lciFrame3TransmissionServeursFTPCodeBanque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursFTPCodeBanque.Text = "Code banque :"
        lciFrame3TransmissionServeursFTPCodeBanque.TextSize = New System.Drawing.Size(144, 13)
        '
        'lciFrame3TransmissionServeursFTPNom
        '
        lciFrame3TransmissionServeursFTPNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursFTPNom.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursFTPNom.Control = lblFrame3TransmissionServeursFTPNom
        lciFrame3TransmissionServeursFTPNom.CustomizationFormText = "Nom :"
        lciFrame3TransmissionServeursFTPNom.Location = New System.Drawing.Point(0, 0)
        lciFrame3TransmissionServeursFTPNom.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursFTPNom.MinSize = New System.Drawing.Size(400, 24)
        lciFrame3TransmissionServeursFTPNom.Name = "lciFrame3TransmissionServeursFTPNom"
        lciFrame3TransmissionServeursFTPNom.Size = New System.Drawing.Size(1004, 24)
        lciFrame3TransmissionServeursFTPNom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursFTPNom.Text = "Nom :"
        lciFrame3TransmissionServeursFTPNom.TextSize = New System.Drawing.Size(144, 13)
        '
        'lciFrame3TransmissionServeursFTPType
        '
        lciFrame3TransmissionServeursFTPType.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursFTPType.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursFTPType.Control = lblFrame3TransmissionServeursFTPType
        ' The customization name "Numéro transpac :" differs from the visible caption "Type :".
        lciFrame3TransmissionServeursFTPType.CustomizationFormText = "Numéro transpac :"
        lciFrame3TransmissionServeursFTPType.Location = New System.Drawing.Point(0, 24)
        lciFrame3TransmissionServeursFTPType.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursFTPType.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3TransmissionServeursFTPType.Name = "lciFrame3TransmissionServeursFTPType"
        lciFrame3TransmissionServeursFTPType.Size = New System.Drawing.Size(403, 24)
        lciFrame3TransmissionServeursFTPType.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursFTPType.Text = "Type :"
        lciFrame3TransmissionServeursFTPType.TextSize = New System.Drawing.Size(144, 13)
        '
        'lciFrame3TransmissionServeursFTPPort
        '
        lciFrame3TransmissionServeursFTPPort.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursFTPPort.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursFTPPort.Control = lblFrame3TransmissionServeursFTPPort
        lciFrame3TransmissionServeursFTPPort.CustomizationFormText = "LayoutControlItem8"
        lciFrame3TransmissionServeursFTPPort.Location = New System.Drawing.Point(403, 48)
        lciFrame3TransmissionServeursFTPPort.MaxSize = New System.Drawing.Size(0, 24)
        ' The port may shrink to 150 pixels, while the bank-code item above it in the same column
        ' stops at 240. So the right column's minimum width differs from row to row.
        lciFrame3TransmissionServeursFTPPort.MinSize = New System.Drawing.Size(150, 24)
        lciFrame3TransmissionServeursFTPPort.Name = "lciFrame3TransmissionServeursFTPPort"
        lciFrame3TransmissionServeursFTPPort.Size = New System.Drawing.Size(601, 24)
        lciFrame3TransmissionServeursFTPPort.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursFTPPort.Text = "Port :"
        lciFrame3TransmissionServeursFTPPort.TextSize = New System.Drawing.Size(144, 13)
        '
        'lciFrame3TransmissionServeursFTPTypeRepresentation
        '
        lciFrame3TransmissionServeursFTPTypeRepresentation.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursFTPTypeRepresentation.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursFTPTypeRepresentation.Control = lblFrame3TransmissionServeursFTPTypeRepresentation
        lciFrame3TransmissionServeursFTPTypeRepresentation.CustomizationFormText = "Type représentation :"
        lciFrame3TransmissionServeursFTPTypeRepresentation.Location = New System.Drawing.Point(0, 72)
        lciFrame3TransmissionServeursFTPTypeRepresentation.MaxSize = New System.Drawing.Size(0, 24)
        ' Representation type and passive transfer share a 203-pixel minimum width, smaller than
        ' the 300 used by type and URL in the left column.
        lciFrame3TransmissionServeursFTPTypeRepresentation.MinSize = New System.Drawing.Size(203, 24)
        lciFrame3TransmissionServeursFTPTypeRepresentation.Name = "lciFrame3TransmissionServeursFTPTypeRepresentation"
        lciFrame3TransmissionServeursFTPTypeRepresentation.Size = New System.Drawing.Size(403, 24)
        lciFrame3TransmissionServeursFTPTypeRepresentation.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursFTPTypeRepresentation.Text = "Type représentation :"
        lciFrame3TransmissionServeursFTPTypeRepresentation.TextSize = New System.Drawing.Size(144, 13)
        '
        'lciFrame3TransmissionServeursFTPTransfertPassif
        '
        lciFrame3TransmissionServeursFTPTransfertPassif.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursFTPTransfertPassif.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursFTPTransfertPassif.Control = lblFrame3TransmissionServeursFTPTransfertPassif
        lciFrame3TransmissionServeursFTPTransfertPassif.CustomizationFormText = "Transfert passif :"
        lciFrame3TransmissionServeursFTPTransfertPassif.Location = New System.Drawing.Point(403, 72)
        lciFrame3TransmissionServeursFTPTransfertPassif.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursFTPTransfertPassif.MinSize = New System.Drawing.Size(203, 24)
        lciFrame3TransmissionServeursFTPTransfertPassif.Name = "lciFrame3TransmissionServeursFTPTransfertPassif"
        lciFrame3TransmissionServeursFTPTransfertPassif.Size = New System.Drawing.Size(601, 24)
        lciFrame3TransmissionServeursFTPTransfertPassif.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursFTPTransfertPassif.Text = "Transfert passif :"
        lciFrame3TransmissionServeursFTPTransfertPassif.TextSize = New System.Drawing.Size(144, 13)
        '
        'lciFrame3TransmissionServeursFTPAdresseConfirmation
        '
        lciFrame3TransmissionServeursFTPAdresseConfirmation.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursFTPAdresseConfirmation.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursFTPAdresseConfirmation.Control = lblFrame3TransmissionServeursFTPAdresseConfirmation
        lciFrame3TransmissionServeursFTPAdresseConfirmation.CustomizationFormText = "Adresse de confirmation :"
        lciFrame3TransmissionServeursFTPAdresseConfirmation.Location = New System.Drawing.Point(0, 96)
        lciFrame3TransmissionServeursFTPAdresseConfirmation.MaxSize = New System.Drawing.Size(0, 24)
        ' The confirmation address row spans 1004 pixels but may shrink to 152, the lowest minimum
        ' width in this group.
        lciFrame3TransmissionServeursFTPAdresseConfirmation.MinSize = New System.Drawing.Size(152, 24)
        lciFrame3TransmissionServeursFTPAdresseConfirmation.Name = "lciFrame3TransmissionServeursFTPAdresseConfirmation"
        lciFrame3TransmissionServeursFTPAdresseConfirmation.Size = New System.Drawing.Size(1004, 24)
        lciFrame3TransmissionServeursFTPAdresseConfirmation.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursFTPAdresseConfirmation.Text = "Adresse de confirmation :"
        lciFrame3TransmissionServeursFTPAdresseConfirmation.TextSize = New System.Drawing.Size(144, 13)
        '
        'lcgFrame3TransmissionServeursFTPSecurite
        '
        lcgFrame3TransmissionServeursFTPSecurite.CustomizationFormText = "LayoutControlGroup3"
        ' Security rows: connection mode across the full width at y 0, then customer identifier
        ' and password at y 24. 404 + 600 = 1004.
        lcgFrame3TransmissionServeursFTPSecurite.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3TransmissionServeursFTPIdentifiantClient, lciFrame3TransmissionServeursFTPMDP, lciFrame3TransmissionServeursFTPModeConnexion})
        lcgFrame3TransmissionServeursFTPSecurite.Location = New System.Drawing.Point(0, 148)
        lcgFrame3TransmissionServeursFTPSecurite.Name = "lcgFrame3TransmissionServeursFTPSecurite"
        lcgFrame3TransmissionServeursFTPSecurite.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Two 24-pixel rows (48) plus 28 pixels of overhead give a height of 76. The proxy group
        ' therefore starts at 148 + 76 = 224.
        lcgFrame3TransmissionServeursFTPSecurite.Size = New System.Drawing.Size(1028, 76)
        lcgFrame3TransmissionServeursFTPSecurite.Text = "Sécurité "
        '
        'lciFrame3TransmissionServeursFTPIdentifiantClient
        '
        lciFrame3TransmissionServeursFTPIdentifiantClient.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursFTPIdentifiantClient.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursFTPIdentifiantClient.Control = lblFrame3TransmissionServeursFTPIdentifiantClient
        lciFrame3TransmissionServeursFTPIdentifiantClient.CustomizationFormText = "Identifiant client :"
        lciFrame3TransmissionServeursFTPIdentifiantClient.Location = New System.Drawing.Point(0, 24)
        lciFrame3TransmissionServeursFTPIdentifiantClient.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursFTPIdentifiantClient.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3TransmissionServeursFTPIdentifiantClient.Name = "lciFrame3TransmissionServeursFTPIdentifiantClient"
        lciFrame3TransmissionServeursFTPIdentifiantClient.Size = New System.Drawing.Size(404, 24)
        lciFrame3TransmissionServeursFTPIdentifiantClient.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursFTPIdentifiantClient.Text = "Identifiant client :"
        lciFrame3TransmissionServeursFTPIdentifiantClient.TextSize = New System.Drawing.Size(144, 13)
        '
        'lciFrame3TransmissionServeursFTPMDP
        '
        lciFrame3TransmissionServeursFTPMDP.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursFTPMDP.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursFTPMDP.Control = lblFrame3TransmissionServeursFTPMDP
        lciFrame3TransmissionServeursFTPMDP.CustomizationFormText = "LayoutControlItem6"
        ' The password item starts at x 404, right where the 404-pixel identifier item ends. It is
        ' 600 wide so that the row still totals 1004.
        lciFrame3TransmissionServeursFTPMDP.Location = New System.Drawing.Point(404, 24)
        lciFrame3TransmissionServeursFTPMDP.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursFTPMDP.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3TransmissionServeursFTPMDP.Name = "lciFrame3TransmissionServeursFTPMDP"
        lciFrame3TransmissionServeursFTPMDP.Size = New System.Drawing.Size(600, 24)
        lciFrame3TransmissionServeursFTPMDP.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursFTPMDP.Text = "Mot de passe :"
        lciFrame3TransmissionServeursFTPMDP.TextSize = New System.Drawing.Size(144, 13)
        '
        'lciFrame3TransmissionServeursFTPModeConnexion
        '
        lciFrame3TransmissionServeursFTPModeConnexion.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursFTPModeConnexion.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursFTPModeConnexion.Control = lblFrame3TransmissionServeursFTPModeConnexion
        lciFrame3TransmissionServeursFTPModeConnexion.CustomizationFormText = "LayoutControlItem7"
        lciFrame3TransmissionServeursFTPModeConnexion.Location = New System.Drawing.Point(0, 0)
        lciFrame3TransmissionServeursFTPModeConnexion.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursFTPModeConnexion.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3TransmissionServeursFTPModeConnexion.Name = "lciFrame3TransmissionServeursFTPModeConnexion"
        lciFrame3TransmissionServeursFTPModeConnexion.Size = New System.Drawing.Size(1004, 24)
        lciFrame3TransmissionServeursFTPModeConnexion.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursFTPModeConnexion.Text = "Mode de connexion :"
        lciFrame3TransmissionServeursFTPModeConnexion.TextSize = New System.Drawing.Size(144, 13)
        '
        'lcgFrame3TransmissionServeursFTPProxy
        '
        lcgFrame3TransmissionServeursFTPProxy.CustomizationFormText = "LayoutControlGroup4"
        ' Proxy rows: URL at y 0, port at y 24, user and password at y 48. The AddRange order
        ' (URL, password, user, port) does not decide placement; each item's Location does.
        lcgFrame3TransmissionServeursFTPProxy.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3TransmissionServeursFTPProxyURL, lciFrame3TransmissionServeursFTPProxyMDP, lciFrame3TransmissionServeursFTPProxyUtilisateur, lciFrame3TransmissionServeursFTPProxyPort})
        lcgFrame3TransmissionServeursFTPProxy.Location = New System.Drawing.Point(0, 224)
        lcgFrame3TransmissionServeursFTPProxy.Name = "lcgFrame3TransmissionServeursFTPProxy"
        lcgFrame3TransmissionServeursFTPProxy.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Three rows (72) plus 28 give a height of 100, ending at 224 + 100 = 324, where the
        ' taller spacer begins.
        lcgFrame3TransmissionServeursFTPProxy.Size = New System.Drawing.Size(1028, 100)
        lcgFrame3TransmissionServeursFTPProxy.Text = "Proxy"
        '
        'lciFrame3TransmissionServeursFTPProxyURL
        '
        lciFrame3TransmissionServeursFTPProxyURL.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursFTPProxyURL.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursFTPProxyURL.Control = lblFrame3TransmissionServeursFTPProxyURL
        lciFrame3TransmissionServeursFTPProxyURL.CustomizationFormText = "LayoutControlItem18"
        lciFrame3TransmissionServeursFTPProxyURL.Location = New System.Drawing.Point(0, 0)
        lciFrame3TransmissionServeursFTPProxyURL.MaxSize = New System.Drawing.Size(0, 24)
        ' Proxy URL and proxy port may shrink to 160 pixels; user and password on the third row
        ' stop at 210.
        lciFrame3TransmissionServeursFTPProxyURL.MinSize = New System.Drawing.Size(160, 24)
        lciFrame3TransmissionServeursFTPProxyURL.Name = "lciFrame3TransmissionServeursFTPProxyURL"
        lciFrame3TransmissionServeursFTPProxyURL.Size = New System.Drawing.Size(1004, 24)
        lciFrame3TransmissionServeursFTPProxyURL.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursFTPProxyURL.Text = "URL :"
        lciFrame3TransmissionServeursFTPProxyURL.TextSize = New System.Drawing.Size(144, 13)
        '
        'lciFrame3TransmissionServeursFTPProxyMDP
        '
        lciFrame3TransmissionServeursFTPProxyMDP.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursFTPProxyMDP.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursFTPProxyMDP.Control = lblFrame3TransmissionServeursFTPProxyMDP
        lciFrame3TransmissionServeursFTPProxyMDP.CustomizationFormText = "LayoutControlItem17"
        lciFrame3TransmissionServeursFTPProxyMDP.Location = New System.Drawing.Point(403, 48)
        lciFrame3TransmissionServeursFTPProxyMDP.MaxSize = New System.Drawing.Size(0, 24)
        ' The proxy password item starts at x 403 and takes the remaining 601 pixels of row 48.
        ' 403 + 601 = 1004.
        lciFrame3TransmissionServeursFTPProxyMDP.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3TransmissionServeursFTPProxyMDP.Name = "lciFrame3TransmissionServeursFTPProxyMDP"
        lciFrame3TransmissionServeursFTPProxyMDP.Size = New System.Drawing.Size(601, 24)
        lciFrame3TransmissionServeursFTPProxyMDP.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursFTPProxyMDP.Text = "Mot de passe :"
        lciFrame3TransmissionServeursFTPProxyMDP.TextSize = New System.Drawing.Size(144, 13)
        '
        'lciFrame3TransmissionServeursFTPProxyUtilisateur
        '
        lciFrame3TransmissionServeursFTPProxyUtilisateur.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursFTPProxyUtilisateur.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursFTPProxyUtilisateur.Control = lblFrame3TransmissionServeursFTPProxyUtilisateur
        lciFrame3TransmissionServeursFTPProxyUtilisateur.CustomizationFormText = "LayoutControlItem16"
        lciFrame3TransmissionServeursFTPProxyUtilisateur.Location = New System.Drawing.Point(0, 48)
        lciFrame3TransmissionServeursFTPProxyUtilisateur.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursFTPProxyUtilisateur.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3TransmissionServeursFTPProxyUtilisateur.Name = "lciFrame3TransmissionServeursFTPProxyUtilisateur"
        lciFrame3TransmissionServeursFTPProxyUtilisateur.Size = New System.Drawing.Size(403, 24)
        lciFrame3TransmissionServeursFTPProxyUtilisateur.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursFTPProxyUtilisateur.Text = "Utilisateur :"
        lciFrame3TransmissionServeursFTPProxyUtilisateur.TextSize = New System.Drawing.Size(144, 13)
        '
        'lciFrame3TransmissionServeursFTPProxyPort
        '
        lciFrame3TransmissionServeursFTPProxyPort.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3TransmissionServeursFTPProxyPort.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionServeursFTPProxyPort.Control = lblFrame3TransmissionServeursFTPProxyPort
        lciFrame3TransmissionServeursFTPProxyPort.CustomizationFormText = "LayoutControlItem19"
        ' The proxy port occupies its own full-width row at y 24, between URL and user, even
        ' though it is listed last in the group's AddRange.
        lciFrame3TransmissionServeursFTPProxyPort.Location = New System.Drawing.Point(0, 24)
        lciFrame3TransmissionServeursFTPProxyPort.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3TransmissionServeursFTPProxyPort.MinSize = New System.Drawing.Size(160, 24)
        lciFrame3TransmissionServeursFTPProxyPort.Name = "lciFrame3TransmissionServeursFTPProxyPort"
        lciFrame3TransmissionServeursFTPProxyPort.Size = New System.Drawing.Size(1004, 24)
        lciFrame3TransmissionServeursFTPProxyPort.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionServeursFTPProxyPort.Text = "Port :"
        lciFrame3TransmissionServeursFTPProxyPort.TextSize = New System.Drawing.Size(144, 13)
        '
        'esiFrame3TransmissionServeursFTP2
        '
        esiFrame3TransmissionServeursFTP2.CustomizationFormText = "esiFrame3TransmissionServeurs"
        esiFrame3TransmissionServeursFTP2.Location = New System.Drawing.Point(0, 324)
        ' With Custom constraints and a MinSize of 104 x 24, this spacer cannot get shorter than
        ' 24 pixels. The 5-pixel spacer below it can shrink to 1.
        esiFrame3TransmissionServeursFTP2.MinSize = New System.Drawing.Size(104, 24)
        esiFrame3TransmissionServeursFTP2.Name = "esiFrame3TransmissionServeursFTP2"
        esiFrame3TransmissionServeursFTP2.Size = New System.Drawing.Size(1028, 43)
        esiFrame3TransmissionServeursFTP2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3TransmissionServeursFTP2.Text = "esiFrame3TransmissionServeursFTP2"
        esiFrame3TransmissionServeursFTP2.TextSize = New System.Drawing.Size(0, 0)
        '
        'CreerDetailTRANS_SERVEUR
        '
        gfrmMainForm.kpFrame3_62.Controls.Add(knFrame3TransmissionServeurs)
        ' The navigator is attached to the host page before any EndInit runs. So by the time the
        ' components finish initialization, the whole tree already has its final parent.
        CType(knFrame3TransmissionServeurs, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) lifts the suspension without laying out now. The single layout pass
        ' comes from the host page's ResumeLayout(True) at the very end.
        knFrame3TransmissionServeurs.ResumeLayout(False)
        ' EndInit calls for ETEBAC follow the same order as the BeginInit calls: page, panel,
        ' layout control, then groups and items.
        CType(kpFrame3TransmissionServeursETEBAC, System.ComponentModel.ISupportInitialize).EndInit()
        kpFrame3TransmissionServeursETEBAC.ResumeLayout(False)
        CType(pcFrame3TransmissionServeursETEBAC, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3TransmissionServeursETEBAC.ResumeLayout(False)
        CType(lcFrame3TransmissionServeursETEBAC, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3TransmissionServeursETEBAC.ResumeLayout(False)
        ' The ETEBAC root group, spacer, both titled groups and all fifteen caption items finish
        ' initialization here, after their Control links and sizes are in place.
        CType(lcgFrame3TransmissionServeursETEBAC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3TransmissionServeurs1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3TransmissionServeursETEBACDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursETEBACDonneesCompl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursETEBACCodeBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursETEBACNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursETEBACNumTranspac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursETEBACType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursETEBACAdresseConfirmation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3TransmissionServeursETEBACDonnees, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursETEBACComplIdPosition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursETEBACMDPPos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursETEBACIdentifiantPos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursETEBACIdentifiantClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursETEBACMDP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursETEBACComplId, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursETEBACIdentifiantLongueur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursETEBACMDPLongueur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursETEBACComplIdLongueur, System.ComponentModel.ISupportInitialize).EndInit()
        ' EBICS page, panel and layout control end initialization and have their layout suspension
        ' lifted, again without an immediate layout.
        CType(kpFrame3TransmissionServeursEBICS, System.ComponentModel.ISupportInitialize).EndInit()
        kpFrame3TransmissionServeursEBICS.ResumeLayout(False)
        CType(pcFrame3TransmissionServeursEBICS, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3TransmissionServeursEBICS.ResumeLayout(False)
        CType(lcFrame3TransmissionServeursEBICS, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3TransmissionServeursEBICS.ResumeLayout(False)
        ' The grid and its view end initialization only after MainView, ViewCollection, Columns
        ' and the view options are all set, so they apply together.
        CType(gcFrame3TransmissionServeursEBICS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame3TransmissionServeursEBICS, System.ComponentModel.ISupportInitialize).EndInit()
        ' EBICS groups, spacer and the eight caption items, including the one wrapping the grid,
        ' finish initialization.
        CType(lcgFrame3TransmissionServeursEBICS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3TransmissionServeursEBICS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3TransmissionServeursEBICSGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursEBICSCodeBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursEBICSNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursEBICSType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursEBICSAdresseConfirmation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3TransmissionServeursEBICSServeur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursEBICSPays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursEBICSURL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursEBICSHostID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursEBICSIdentifiantBanque, System.ComponentModel.ISupportInitialize).EndInit()
        ' FTP page, panel and layout control end initialization and resume layout without
        ' performing it.
        CType(kpFrame3TransmissionServeursFTP, System.ComponentModel.ISupportInitialize).EndInit()
        kpFrame3TransmissionServeursFTP.ResumeLayout(False)
        CType(pcFrame3TransmissionServeursFTP, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3TransmissionServeursFTP.ResumeLayout(False)
        CType(lcFrame3TransmissionServeursFTP, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3TransmissionServeursFTP.ResumeLayout(False)
        ' The FTP root group, its three titled groups, two spacers and fifteen caption items
        ' finish initialization in the same order they began.
        CType(lcgFrame3TransmissionServeursFTP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3TransmissionServeursFTP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3TransmissionServeursFTPDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursFTPURL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursFTPCodeBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursFTPNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursFTPType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursFTPPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursFTPTypeRepresentation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursFTPTransfertPassif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursFTPAdresseConfirmation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3TransmissionServeursFTPSecurite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursFTPIdentifiantClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursFTPMDP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursFTPModeConnexion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3TransmissionServeursFTPProxy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursFTPProxyURL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursFTPProxyMDP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursFTPProxyUtilisateur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionServeursFTPProxyPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3TransmissionServeursFTP2, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3TransmissionServeursFTP.ResumeLayout(False)
        ' The only ResumeLayout(True). It lays out the host page and, through Fill docking, the
        ' navigator, pages, panels and layout controls once, replacing every starting size above
        ' with bounds derived from the host's real size.
        gfrmMainForm.kpFrame3_62.ResumeLayout(True)

    End Sub

End Module

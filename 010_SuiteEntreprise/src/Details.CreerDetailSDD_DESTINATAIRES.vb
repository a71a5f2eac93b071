' Builds the SDD recipients pane at run time. A layout control holds a left column of read-only
' labels for the selected recipient's details and, past a splitter, a grid whose layout view shows
' bank accounts as cards. The steps run in a fixed order: create every component into module-level
' fields, put each into initialization mode, set and cross-link properties, wrap the tree in a
' panel added to gfrmMainForm.kpFrame3_SDD2, then end initialization. No label text or grid data
' source is assigned here. Each call creates new instances, replaces the field references and adds
' one more panel to the host.
Imports System.Data.SqlClient

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.Utils
Imports DevExpress.XtraLayout

Imports TurboDLL

Partial Module Details

#Region " Déclarations "

    ' --- SDD Destinataires ---
    Public Sub CreerDetailSDD_DESTINATAIRES()

        ' -----------------------------------------------

        lblFrame3SDDDestinatairesAdresse = New DevExpress.XtraEditors.LabelControl

        ' Every component is created before any property is set because the configuration below
        ' links them to each other. Those links are StyleController, Root, MainView, GridControl,
        ' LayoutViewField, ColumnEdit, TemplateCard, Control and the Items lists. Setting a
        ' property that points at a field not yet created here would point at whatever that field
        ' held before, or Nothing.
        lcFrame3SDDDestinataires = New DevExpress.XtraLayout.LayoutControl
        lblFrame3SDDDestinatairesCodePays = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDDDestinatairesEMail = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDDDestinatairesComplement = New DevExpress.XtraEditors.LabelControl
        gcFrame3SDDDestinataires = New DevExpress.XtraGrid.GridControl
        lvFrame3SDDDestinataires = New DevExpress.XtraGrid.Views.Layout.LayoutView
        colSDDDestinatairesFrame3DetailLibelleCompte = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        lvfFrame3SDDDestinatairesDOD_AGENCE = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        colSDDDestinatairesFrame3DetailIBAN = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        lvfFrame3SDDDestinatairesIBAN = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        colSDDDestinatairesFrame3DetailGroupesRattaches = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        lvfFrame3SDDDestinatairesREPERE = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        colSDDDestinatairesFrame3DetailBanque = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        lvfFrame3SDDDestinatairesBQE_NOM = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        colSDDDestinatairesFrame3DetailCodePays = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        lvfFrame3SDDDestinatairesBQE_CODEPAYS = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        colSDDDestinatairesFrame3DetailBIC = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        RIIMESDDDestinatairesFrame3DetailGroupesRattaches = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
        lvfFrame3SDDDestinatairesBQE_BIC = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        lvcFrame3SDDDestinataires = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard
        lcgFrame3SDDDestinatairesGROUPES = New DevExpress.XtraLayout.LayoutControlGroup
        lblFrame3SDDDestinatairesCodeDest = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDDDestinatairesNom = New DevExpress.XtraEditors.LabelControl
        lcgFrame3SDDDestinataires = New DevExpress.XtraLayout.LayoutControlGroup
        esiFrame3SDDDestinataires2 = New DevExpress.XtraLayout.EmptySpaceItem
        lciFrame3SDDDestinatairesGrilleComptes = New DevExpress.XtraLayout.LayoutControlItem
        siFrame3SDDDestinataires1 = New DevExpress.XtraLayout.SplitterItem
        lcgFrame3SDDDestinatairesDetailDuDest = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SDDDestinatairesEMail = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDDDestinatairesComplement = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDDDestinatairesAdressee = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDDDestinatairesNom = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDDDestinatairesCodeDest = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDDDestinatairesCodePays = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3SDDDestinataires3 = New DevExpress.XtraLayout.EmptySpaceItem
        esiFrame3SDDDestinataires1 = New DevExpress.XtraLayout.EmptySpaceItem
        pcFrame3SDDDestinataires = New DevExpress.XtraEditors.PanelControl

        ' ------------------------------------------------------------------------
        ' -------------------------------------- GESTION DU DETAIL -------- RETOUR 
        ' ------------------------------------------------------------------------

        CType(lcFrame3SDDDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Begins batch initialization. Each ISupportInitialize component gets BeginInit, and the
        ' layout control gets SuspendLayout, so that the many property changes below do not
        ' trigger a layout pass one by one. Every BeginInit in this list is matched by an EndInit
        ' in the closing block. A component added to or removed from one list must be added to or
        ' removed from the other.
        lcFrame3SDDDestinataires.SuspendLayout()
        CType(gcFrame3SDDDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvFrame3SDDDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3SDDDestinatairesDOD_AGENCE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3SDDDestinatairesIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3SDDDestinatairesREPERE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3SDDDestinatairesBQE_NOM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3SDDDestinatairesBQE_CODEPAYS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIIMESDDDestinatairesFrame3DetailGroupesRattaches, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3SDDDestinatairesBQE_BIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvcFrame3SDDDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDDDestinatairesGROUPES, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDDDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDDDestinataires2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDDestinatairesGrilleComptes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3SDDDestinataires1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3SDDDestinatairesDetailDuDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDDestinatairesEMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDDestinatairesComplement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDDestinatairesAdressee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDDestinatairesNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDDestinatairesCodeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDDestinatairesCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDDDestinataires3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3SDDDestinataires1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3SDDDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3SDDDestinataires.SuspendLayout()
        ' The host container is suspended too, so that attaching the panel later does not lay out
        ' the host before the child tree is complete. It is resumed with ResumeLayout(True) as the
        ' very last step.
        gfrmMainForm.kpFrame3_SDD2.SuspendLayout()

        'lblFrame3SDDDestinatairesAdresse

        lblFrame3SDDDestinatairesAdresse.Location = New System.Drawing.Point(146, 85)
        lblFrame3SDDDestinatairesAdresse.Name = "lblFrame3SDDDestinatairesAdresse"
        lblFrame3SDDDestinatairesAdresse.Size = New System.Drawing.Size(210, 20)
        lblFrame3SDDDestinatairesAdresse.StyleController = lcFrame3SDDDestinataires
        lblFrame3SDDDestinatairesAdresse.TabIndex = 6

        'lcFrame3SDDDestinataires

        lcFrame3SDDDestinataires.AllowCustomizationMenu = False
        ' A control must be a child of the layout control before a LayoutControlItem can host it
        ' through its Control property. Six labels and the accounts grid are added here, and each
        ' one is later bound to exactly one item in the root tree.
        lcFrame3SDDDestinataires.Controls.Add(lblFrame3SDDDestinatairesCodePays)
        lcFrame3SDDDestinataires.Controls.Add(lblFrame3SDDDestinatairesEMail)
        lcFrame3SDDDestinataires.Controls.Add(lblFrame3SDDDestinatairesComplement)
        lcFrame3SDDDestinataires.Controls.Add(gcFrame3SDDDestinataires)
        lcFrame3SDDDestinataires.Controls.Add(lblFrame3SDDDestinatairesAdresse)
        lcFrame3SDDDestinataires.Controls.Add(lblFrame3SDDDestinatairesCodeDest)
        lcFrame3SDDDestinataires.Controls.Add(lblFrame3SDDDestinatairesNom)
        ' Filling its parent panel makes the layout control track the pane's size. The 1009x246
        ' size matches the panel and the root group, so the first layout starts from consistent
        ' dimensions.
        lcFrame3SDDDestinataires.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3SDDDestinataires.Location = New System.Drawing.Point(0, 0)
        lcFrame3SDDDestinataires.Name = "lcFrame3SDDDestinataires"
        ' Root is the top LayoutControlGroup. Every visible item, including the detail group, the
        ' empty spaces, the splitter and the grid item, must be reachable from it to be shown.
        lcFrame3SDDDestinataires.Root = lcgFrame3SDDDestinataires
        lcFrame3SDDDestinataires.Size = New System.Drawing.Size(1009, 246)
        lcFrame3SDDDestinataires.TabIndex = 3
        lcFrame3SDDDestinataires.Text = "LayoutControl1"

        'lblFrame3SDDDestinatairesCodePays

        lblFrame3SDDDestinatairesCodePays.Location = New System.Drawing.Point(146, 167)
        lblFrame3SDDDestinatairesCodePays.Name = "lblFrame3SDDDestinatairesCodePays"
        lblFrame3SDDDestinatairesCodePays.Size = New System.Drawing.Size(210, 20)
        lblFrame3SDDDestinatairesCodePays.StyleController = lcFrame3SDDDestinataires
        lblFrame3SDDDestinatairesCodePays.TabIndex = 13

        'lblFrame3SDDDestinatairesEMail

        lblFrame3SDDDestinatairesEMail.Location = New System.Drawing.Point(146, 133)
        lblFrame3SDDDestinatairesEMail.Name = "lblFrame3SDDDestinatairesEMail"
        lblFrame3SDDDestinatairesEMail.Size = New System.Drawing.Size(210, 20)
        lblFrame3SDDDestinatairesEMail.StyleController = lcFrame3SDDDestinataires
        lblFrame3SDDDestinatairesEMail.TabIndex = 10

        'lblFrame3SDDDestinatairesComplement

        lblFrame3SDDDestinatairesComplement.Location = New System.Drawing.Point(146, 109)
        lblFrame3SDDDestinatairesComplement.Name = "lblFrame3SDDDestinatairesComplement"
        lblFrame3SDDDestinatairesComplement.Size = New System.Drawing.Size(210, 20)
        lblFrame3SDDDestinatairesComplement.StyleController = lcFrame3SDDDestinataires
        lblFrame3SDDDestinatairesComplement.TabIndex = 7
        ' This label's item has a single-space caption and sits directly below the Adresse item.
        ' Its value therefore appears as an uncaptioned second line under the address.
        lblFrame3SDDDestinatairesComplement.Text = ""

        'gcFrame3SDDDestinataires

        gcFrame3SDDDestinataires.EmbeddedNavigator.Buttons.Append.Visible = False
        gcFrame3SDDDestinataires.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        gcFrame3SDDDestinataires.EmbeddedNavigator.Buttons.Edit.Visible = False
        gcFrame3SDDDestinataires.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        gcFrame3SDDDestinataires.EmbeddedNavigator.Buttons.NextPage.Visible = False
        gcFrame3SDDDestinataires.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        gcFrame3SDDDestinataires.EmbeddedNavigator.Buttons.Remove.Visible = False
        gcFrame3SDDDestinataires.EmbeddedNavigator.TextStringFormat = "Compte {0}/{1}"
        ' The grid sits 2 pixels inside its layout item on each side. The item starts at X 375 and
        ' measures 634x246, so the grid is at 377,2 with size 630x242 (634 − 4, 246 − 4).
        gcFrame3SDDDestinataires.Location = New System.Drawing.Point(377, 2)
        ' MainView, the ViewCollection entry and the view's GridControl property all tie the same
        ' layout view to this grid. The grid only renders cards when all three agree.
        gcFrame3SDDDestinataires.MainView = lvFrame3SDDDestinataires
        gcFrame3SDDDestinataires.Name = "gcFrame3SDDDestinataires"
        ' The memo editor is registered in the grid's RepositoryItems so the REPERE column can use
        ' it through ColumnEdit.
        gcFrame3SDDDestinataires.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIIMESDDDestinatairesFrame3DetailGroupesRattaches})
        gcFrame3SDDDestinataires.Size = New System.Drawing.Size(630, 242)
        gcFrame3SDDDestinataires.TabIndex = 11
        gcFrame3SDDDestinataires.UseEmbeddedNavigator = True
        gcFrame3SDDDestinataires.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {lvFrame3SDDDestinataires})

        'lvFrame3SDDDestinataires

        lvFrame3SDDDestinataires.Appearance.ViewBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        lvFrame3SDDDestinataires.Appearance.ViewBackground.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        lvFrame3SDDDestinataires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The card caption combines translated text with the record number and count. With three
        ' accounts and the second selected, and a translation that leaves the text unchanged, it
        ' reads "Compte bancaire N°2/3".
        lvFrame3SDDDestinataires.CardCaptionFormat = TurboDLL.General.Traduire("Compte bancaire N°") & "{0}/{1}"
        ' Cards never shrink below 317x215. That is enough for the 80-pixel stack of fields plus
        ' the 70-pixel groups block, with card padding and caption.
        lvFrame3SDDDestinataires.CardMinSize = New System.Drawing.Size(317, 215)
        lvFrame3SDDDestinataires.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() {colSDDDestinatairesFrame3DetailLibelleCompte, colSDDDestinatairesFrame3DetailIBAN, colSDDDestinatairesFrame3DetailGroupesRattaches, colSDDDestinatairesFrame3DetailBanque, colSDDDestinatairesFrame3DetailCodePays, colSDDDestinatairesFrame3DetailBIC})
        lvFrame3SDDDestinataires.GridControl = gcFrame3SDDDestinataires
        lvFrame3SDDDestinataires.Name = "lvFrame3SDDDestinataires"
        ' Scrollbars are never shown, so moving between accounts relies on the navigator buttons
        ' configured above. Column mode arranges cards in a single column, and the stretch options
        ' make a card fill the available width, or the whole view in single-record mode.
        lvFrame3SDDDestinataires.OptionsBehavior.ScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        lvFrame3SDDDestinataires.OptionsMultiRecordMode.StretchCardToViewWidth = True
        lvFrame3SDDDestinataires.OptionsSingleRecordMode.StretchCardToViewHeight = True
        lvFrame3SDDDestinataires.OptionsSingleRecordMode.StretchCardToViewWidth = True
        ' Allowing partial cards lets the view show a card cut off at the bottom edge rather than
        ' leaving the space empty.
        lvFrame3SDDDestinataires.OptionsView.CardArrangeRule = DevExpress.XtraGrid.Views.Layout.LayoutCardArrangeRule.AllowPartialCards
        lvFrame3SDDDestinataires.OptionsView.ShowHeaderPanel = False
        lvFrame3SDDDestinataires.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.Column
        ' The header panel and column filtering are both off. This removes every built-in way to
        ' filter the account list from the view.
        lvFrame3SDDDestinataires.OptionsCustomization.AllowFilter = False
        lvFrame3SDDDestinataires.SynchronizeClones = False
        ' The template card defines the arrangement of fields copied into every card. The
        ' LayoutViewField objects referenced by the columns must also appear in the template's
        ' Items, or those columns get no place on the card.
        lvFrame3SDDDestinataires.TemplateCard = lvcFrame3SDDDestinataires

        'colSDDDestinatairesFrame3DetailLibelleCompte

        colSDDDestinatairesFrame3DetailLibelleCompte.Caption = "Libellé du compte"
        colSDDDestinatairesFrame3DetailLibelleCompte.FieldName = "DOD_AGENCE"
        colSDDDestinatairesFrame3DetailLibelleCompte.LayoutViewField = lvfFrame3SDDDestinatairesDOD_AGENCE
        colSDDDestinatairesFrame3DetailLibelleCompte.Name = "colSDDDestinatairesFrame3DetailLibelleCompte"
        colSDDDestinatairesFrame3DetailLibelleCompte.OptionsColumn.AllowEdit = False
        colSDDDestinatairesFrame3DetailLibelleCompte.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        'lvfFrame3SDDDestinatairesDOD_AGENCE

        lvfFrame3SDDDestinatairesDOD_AGENCE.EditorPreferredWidth = 213
        lvfFrame3SDDDestinatairesDOD_AGENCE.Location = New System.Drawing.Point(0, 0)
        lvfFrame3SDDDestinatairesDOD_AGENCE.Name = "lvfFrame3SDDDestinatairesDOD_AGENCE"
        lvfFrame3SDDDestinatairesDOD_AGENCE.Size = New System.Drawing.Size(326, 20)
        lvfFrame3SDDDestinatairesDOD_AGENCE.TextSize = New System.Drawing.Size(86, 13)

        'colSDDDestinatairesFrame3DetailIBAN

        colSDDDestinatairesFrame3DetailIBAN.Caption = "IBAN / BBAN"
        colSDDDestinatairesFrame3DetailIBAN.FieldName = "IBAN"
        colSDDDestinatairesFrame3DetailIBAN.LayoutViewField = lvfFrame3SDDDestinatairesIBAN
        colSDDDestinatairesFrame3DetailIBAN.Name = "colSDDDestinatairesFrame3DetailIBAN"
        colSDDDestinatairesFrame3DetailIBAN.OptionsColumn.AllowEdit = False
        colSDDDestinatairesFrame3DetailIBAN.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        'lvfFrame3SDDDestinatairesIBAN

        lvfFrame3SDDDestinatairesIBAN.EditorPreferredWidth = 213
        lvfFrame3SDDDestinatairesIBAN.Location = New System.Drawing.Point(0, 20)
        lvfFrame3SDDDestinatairesIBAN.Name = "lvfFrame3SDDDestinatairesIBAN"
        lvfFrame3SDDDestinatairesIBAN.Size = New System.Drawing.Size(326, 20)
        lvfFrame3SDDDestinatairesIBAN.TextSize = New System.Drawing.Size(86, 13)

        'colSDDDestinatairesFrame3DetailGroupesRattaches

        colSDDDestinatairesFrame3DetailGroupesRattaches.Caption = " "
        colSDDDestinatairesFrame3DetailGroupesRattaches.ColumnEdit = RIIMESDDDestinatairesFrame3DetailGroupesRattaches
        colSDDDestinatairesFrame3DetailGroupesRattaches.FieldName = "REPERE"
        colSDDDestinatairesFrame3DetailGroupesRattaches.LayoutViewField = lvfFrame3SDDDestinatairesREPERE
        colSDDDestinatairesFrame3DetailGroupesRattaches.Name = "colSDDDestinatairesFrame3DetailGroupesRattaches"
        colSDDDestinatairesFrame3DetailGroupesRattaches.OptionsColumn.AllowEdit = False
        colSDDDestinatairesFrame3DetailGroupesRattaches.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        'lvfFrame3SDDDestinatairesREPERE

        lvfFrame3SDDDestinatairesREPERE.EditorPreferredWidth = 298
        lvfFrame3SDDDestinatairesREPERE.Location = New System.Drawing.Point(0, 0)
        lvfFrame3SDDDestinatairesREPERE.Name = "lvfFrame3SDDDestinatairesREPERE"
        lvfFrame3SDDDestinatairesREPERE.Size = New System.Drawing.Size(302, 20)
        lvfFrame3SDDDestinatairesREPERE.TextSize = New System.Drawing.Size(0, 0)
        lvfFrame3SDDDestinatairesREPERE.TextToControlDistance = 0
        lvfFrame3SDDDestinatairesREPERE.TextVisible = False

        'colSDDDestinatairesFrame3DetailBanque

        colSDDDestinatairesFrame3DetailBanque.Caption = "Banque"
        colSDDDestinatairesFrame3DetailBanque.CustomizationCaption = "Banque"
        colSDDDestinatairesFrame3DetailBanque.FieldName = "BQE_NOM"
        colSDDDestinatairesFrame3DetailBanque.LayoutViewField = lvfFrame3SDDDestinatairesBQE_NOM
        colSDDDestinatairesFrame3DetailBanque.Name = "colSDDDestinatairesFrame3DetailBanque"
        colSDDDestinatairesFrame3DetailBanque.OptionsColumn.AllowEdit = False
        colSDDDestinatairesFrame3DetailBanque.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        'lvfFrame3SDDDestinatairesBQE_NOM

        lvfFrame3SDDDestinatairesBQE_NOM.EditorPreferredWidth = 213
        lvfFrame3SDDDestinatairesBQE_NOM.Location = New System.Drawing.Point(0, 40)
        lvfFrame3SDDDestinatairesBQE_NOM.Name = "lvfFrame3SDDDestinatairesBQE_NOM"
        lvfFrame3SDDDestinatairesBQE_NOM.Size = New System.Drawing.Size(326, 20)
        lvfFrame3SDDDestinatairesBQE_NOM.TextSize = New System.Drawing.Size(86, 13)

        'colSDDDestinatairesFrame3DetailCodePays

        colSDDDestinatairesFrame3DetailCodePays.Caption = "Code pays"
        colSDDDestinatairesFrame3DetailCodePays.CustomizationCaption = "Code pays"
        colSDDDestinatairesFrame3DetailCodePays.FieldName = "BQE_CODEPAYS"
        colSDDDestinatairesFrame3DetailCodePays.LayoutViewField = lvfFrame3SDDDestinatairesBQE_CODEPAYS
        colSDDDestinatairesFrame3DetailCodePays.Name = "colSDDDestinatairesFrame3DetailCodePays"
        colSDDDestinatairesFrame3DetailCodePays.OptionsColumn.AllowEdit = False
        colSDDDestinatairesFrame3DetailCodePays.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        'lvfFrame3SDDDestinatairesBQE_CODEPAYS

        lvfFrame3SDDDestinatairesBQE_CODEPAYS.EditorPreferredWidth = 29
        lvfFrame3SDDDestinatairesBQE_CODEPAYS.Location = New System.Drawing.Point(223, 60)
        lvfFrame3SDDDestinatairesBQE_CODEPAYS.Name = "lvfFrame3SDDDestinatairesBQE_CODEPAYS"
        lvfFrame3SDDDestinatairesBQE_CODEPAYS.Size = New System.Drawing.Size(103, 20)
        lvfFrame3SDDDestinatairesBQE_CODEPAYS.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lvfFrame3SDDDestinatairesBQE_CODEPAYS.TextSize = New System.Drawing.Size(55, 13)
        lvfFrame3SDDDestinatairesBQE_CODEPAYS.TextToControlDistance = 5

        'colSDDDestinatairesFrame3DetailBIC

        colSDDDestinatairesFrame3DetailBIC.Caption = "BIC"
        colSDDDestinatairesFrame3DetailBIC.CustomizationCaption = "BIC"
        colSDDDestinatairesFrame3DetailBIC.FieldName = "BQE_BIC"
        colSDDDestinatairesFrame3DetailBIC.LayoutViewField = lvfFrame3SDDDestinatairesBQE_BIC
        colSDDDestinatairesFrame3DetailBIC.Name = "colSDDDestinatairesFrame3DetailBIC"
        colSDDDestinatairesFrame3DetailBIC.OptionsColumn.AllowEdit = False
        colSDDDestinatairesFrame3DetailBIC.UnboundType = DevExpress.Data.UnboundColumnType.[String]

        'RIIMESDDDestinatairesFrame3DetailGroupesRattaches

        RIIMESDDDestinatairesFrame3DetailGroupesRattaches.Name = "RIIMESDDDestinatairesFrame3DetailGroupesRattaches"
        RIIMESDDDestinatairesFrame3DetailGroupesRattaches.ReadOnly = True

        'lvfFrame3SDDDestinatairesBQE_BIC

        lvfFrame3SDDDestinatairesBQE_BIC.EditorPreferredWidth = 113
        lvfFrame3SDDDestinatairesBQE_BIC.Location = New System.Drawing.Point(0, 60)
        lvfFrame3SDDDestinatairesBQE_BIC.Name = "lvfFrame3SDDDestinatairesBQE_BIC"
        lvfFrame3SDDDestinatairesBQE_BIC.Size = New System.Drawing.Size(223, 20)
        lvfFrame3SDDDestinatairesBQE_BIC.TextSize = New System.Drawing.Size(86, 13)

        'lvcFrame3SDDDestinataires

        lvcFrame3SDDDestinataires.CustomizationFormText = "layoutViewTemplateCard"
        lvcFrame3SDDDestinataires.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        lvcFrame3SDDDestinataires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lvfFrame3SDDDestinatairesDOD_AGENCE, lvfFrame3SDDDestinatairesIBAN, lcgFrame3SDDDestinatairesGROUPES, lvfFrame3SDDDestinatairesBQE_NOM, lvfFrame3SDDDestinatairesBQE_CODEPAYS, lvfFrame3SDDDestinatairesBQE_BIC})
        lvcFrame3SDDDestinataires.Name = "layoutViewTemplateCard"
        lvcFrame3SDDDestinataires.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lvcFrame3SDDDestinataires.Text = "TemplateCard"

        'lcgFrame3SDDDestinatairesGROUPES

        lcgFrame3SDDDestinatairesGROUPES.CustomizationFormText = "Group1"
        lcgFrame3SDDDestinatairesGROUPES.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lvfFrame3SDDDestinatairesREPERE})
        lcgFrame3SDDDestinatairesGROUPES.Location = New System.Drawing.Point(0, 80)
        lcgFrame3SDDDestinatairesGROUPES.Name = "lcgFrame3SDDDestinatairesGROUPES"
        lcgFrame3SDDDestinatairesGROUPES.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SDDDestinatairesGROUPES.Size = New System.Drawing.Size(326, 70)
        lcgFrame3SDDDestinatairesGROUPES.Text = "Groupe(s) rattaché(s)"

        'lblFrame3SDDDestinatairesCodeDest

        lblFrame3SDDDestinatairesCodeDest.Location = New System.Drawing.Point(146, 37)
        lblFrame3SDDDestinatairesCodeDest.Name = "lblFrame3SDDDestinatairesCodeDest"
        lblFrame3SDDDestinatairesCodeDest.Size = New System.Drawing.Size(210, 20)
        lblFrame3SDDDestinatairesCodeDest.StyleController = lcFrame3SDDDestinataires
        lblFrame3SDDDestinatairesCodeDest.TabIndex = 5

        'lblFrame3SDDDestinatairesNom

        lblFrame3SDDDestinatairesNom.Location = New System.Drawing.Point(146, 61)
        lblFrame3SDDDestinatairesNom.Name = "lblFrame3SDDDestinatairesNom"
        lblFrame3SDDDestinatairesNom.Size = New System.Drawing.Size(210, 20)
        lblFrame3SDDDestinatairesNom.StyleController = lcFrame3SDDDestinataires
        lblFrame3SDDDestinatairesNom.TabIndex = 4

        'lcgFrame3SDDDestinataires

        lcgFrame3SDDDestinataires.CustomizationFormText = "lcgFrame3SDDDestinataires"
        lcgFrame3SDDDestinataires.GroupBordersVisible = False
        lcgFrame3SDDDestinataires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3SDDDestinataires2, lciFrame3SDDDestinatairesGrilleComptes, siFrame3SDDDestinataires1, lcgFrame3SDDDestinatairesDetailDuDest, esiFrame3SDDDestinataires1})
        lcgFrame3SDDDestinataires.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SDDDestinataires.Name = "Root"
        lcgFrame3SDDDestinataires.Size = New System.Drawing.Size(1009, 246)
        lcgFrame3SDDDestinataires.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SDDDestinataires.Text = "Root"
        lcgFrame3SDDDestinataires.TextVisible = False

        'esiFrame3SDDDestinataires2

        esiFrame3SDDDestinataires2.CustomizationFormText = "esiFrame3SDDDestinataires2"
        esiFrame3SDDDestinataires2.Location = New System.Drawing.Point(0, 193)
        esiFrame3SDDDestinataires2.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3SDDDestinataires2.Name = "esiFrame3SDDDestinataires2"
        esiFrame3SDDDestinataires2.Size = New System.Drawing.Size(370, 53)
        esiFrame3SDDDestinataires2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDDDestinataires2.Text = "esiFrame3SDDDestinataires2"
        esiFrame3SDDDestinataires2.TextSize = New System.Drawing.Size(0, 0)

        'lciFrame3SDDDestinatairesGrilleComptes

        lciFrame3SDDDestinatairesGrilleComptes.Control = gcFrame3SDDDestinataires
        lciFrame3SDDDestinatairesGrilleComptes.CustomizationFormText = "lciFrame3SDDDestinatairesGrilleComptes"
        lciFrame3SDDDestinatairesGrilleComptes.Location = New System.Drawing.Point(375, 0)
        lciFrame3SDDDestinatairesGrilleComptes.Name = "lciFrame3SDDDestinatairesGrilleComptes"
        lciFrame3SDDDestinatairesGrilleComptes.Size = New System.Drawing.Size(634, 246)
        lciFrame3SDDDestinatairesGrilleComptes.Text = "lciFrame3SDDDestinatairesGrilleComptes"
        lciFrame3SDDDestinatairesGrilleComptes.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3SDDDestinatairesGrilleComptes.TextToControlDistance = 0
        lciFrame3SDDDestinatairesGrilleComptes.TextVisible = False

        'siFrame3SDDDestinataires1

        siFrame3SDDDestinataires1.AllowHotTrack = True
        siFrame3SDDDestinataires1.CustomizationFormText = "siFrame3SDDDestinataires1"
        siFrame3SDDDestinataires1.Location = New System.Drawing.Point(370, 0)
        siFrame3SDDDestinataires1.Name = "siFrame3SDDDestinataires1"
        siFrame3SDDDestinataires1.Size = New System.Drawing.Size(5, 246)

        'lcgFrame3SDDDestinatairesDetailDuDest

        lcgFrame3SDDDestinatairesDetailDuDest.CustomizationFormText = "Détail du bénéficiaire sélectionné"
        lcgFrame3SDDDestinatairesDetailDuDest.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SDDDestinatairesEMail, lciFrame3SDDDestinatairesComplement, lciFrame3SDDDestinatairesAdressee, lciFrame3SDDDestinatairesNom, lciFrame3SDDDestinatairesCodeDest, lciFrame3SDDDestinatairesCodePays, esiFrame3SDDDestinataires3})
        lcgFrame3SDDDestinatairesDetailDuDest.Location = New System.Drawing.Point(0, 5)
        lcgFrame3SDDDestinatairesDetailDuDest.Name = "lcgFrame3SDDDestinatairesDetailDuDest"
        lcgFrame3SDDDestinatairesDetailDuDest.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3SDDDestinatairesDetailDuDest.Size = New System.Drawing.Size(370, 188)
        lcgFrame3SDDDestinatairesDetailDuDest.Text = "Détail du destinataire sélectionné"

        'lciFrame3SDDDestinatairesEMail

        lciFrame3SDDDestinatairesEMail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDDestinatairesEMail.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDDestinatairesEMail.Control = lblFrame3SDDDestinatairesEMail
        lciFrame3SDDDestinatairesEMail.CustomizationFormText = "E-mail :"
        lciFrame3SDDDestinatairesEMail.Location = New System.Drawing.Point(0, 96)
        lciFrame3SDDDestinatairesEMail.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDDestinatairesEMail.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3SDDDestinatairesEMail.Name = "lciFrame3SDDDestinatairesEMail"
        lciFrame3SDDDestinatairesEMail.Size = New System.Drawing.Size(346, 24)
        lciFrame3SDDDestinatairesEMail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDDestinatairesEMail.Text = "E-mail :"
        ' Every detail item uses a 128-pixel caption width, so the value labels all start at the
        ' same X. That shared width explains their common X of 146 in the labels' starting
        ' positions.
        lciFrame3SDDDestinatairesEMail.TextSize = New System.Drawing.Size(128, 13)

        'lciFrame3SDDDestinatairesComplement

        lciFrame3SDDDestinatairesComplement.Control = lblFrame3SDDDestinatairesComplement
        lciFrame3SDDDestinatairesComplement.CustomizationFormText = " "
        lciFrame3SDDDestinatairesComplement.Location = New System.Drawing.Point(0, 72)
        lciFrame3SDDDestinatairesComplement.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDDestinatairesComplement.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3SDDDestinatairesComplement.Name = "lciFrame3SDDDestinatairesComplement"
        lciFrame3SDDDestinatairesComplement.Size = New System.Drawing.Size(346, 24)
        lciFrame3SDDDestinatairesComplement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDDestinatairesComplement.Text = " "
        lciFrame3SDDDestinatairesComplement.TextSize = New System.Drawing.Size(128, 13)

        'lciFrame3SDDDestinatairesAdressee

        lciFrame3SDDDestinatairesAdressee.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDDestinatairesAdressee.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDDestinatairesAdressee.Control = lblFrame3SDDDestinatairesAdresse
        lciFrame3SDDDestinatairesAdressee.CustomizationFormText = "Adresse :"
        lciFrame3SDDDestinatairesAdressee.Location = New System.Drawing.Point(0, 48)
        lciFrame3SDDDestinatairesAdressee.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDDestinatairesAdressee.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3SDDDestinatairesAdressee.Name = "lciFrame3SDDDestinatairesAdressee"
        lciFrame3SDDDestinatairesAdressee.Size = New System.Drawing.Size(346, 24)
        lciFrame3SDDDestinatairesAdressee.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDDestinatairesAdressee.Text = "Adresse :"
        lciFrame3SDDDestinatairesAdressee.TextSize = New System.Drawing.Size(128, 13)

        'lciFrame3SDDDestinatairesNom

        lciFrame3SDDDestinatairesNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDDestinatairesNom.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDDestinatairesNom.Control = lblFrame3SDDDestinatairesNom
        lciFrame3SDDDestinatairesNom.CustomizationFormText = "Nom ou raison sociale :"
        lciFrame3SDDDestinatairesNom.Location = New System.Drawing.Point(0, 24)
        lciFrame3SDDDestinatairesNom.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDDestinatairesNom.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3SDDDestinatairesNom.Name = "lciFrame3SDDDestinatairesNom"
        lciFrame3SDDDestinatairesNom.Size = New System.Drawing.Size(346, 24)
        lciFrame3SDDDestinatairesNom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDDestinatairesNom.Text = "Nom ou raison sociale :"
        lciFrame3SDDDestinatairesNom.TextSize = New System.Drawing.Size(128, 13)

        'lciFrame3SDDDestinatairesCodeDest

        lciFrame3SDDDestinatairesCodeDest.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDDestinatairesCodeDest.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDDestinatairesCodeDest.Control = lblFrame3SDDDestinatairesCodeDest
        ' The shown caption comes from Text ("Code destinataire"). The "Code bénéficiaire" value
        ' only appears in customization lists.
        lciFrame3SDDDestinatairesCodeDest.CustomizationFormText = "Code bénéficiaire : "
        lciFrame3SDDDestinatairesCodeDest.Location = New System.Drawing.Point(0, 0)
        lciFrame3SDDDestinatairesCodeDest.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDDestinatairesCodeDest.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3SDDDestinatairesCodeDest.Name = "lciFrame3SDDDestinatairesCodeDest"
        lciFrame3SDDDestinatairesCodeDest.Size = New System.Drawing.Size(346, 24)
        lciFrame3SDDDestinatairesCodeDest.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDDestinatairesCodeDest.Text = "Code destinataire : "
        lciFrame3SDDDestinatairesCodeDest.TextSize = New System.Drawing.Size(128, 13)

        'lciFrame3SDDDestinatairesCodePays

        lciFrame3SDDDestinatairesCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDDestinatairesCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDDestinatairesCodePays.Control = lblFrame3SDDDestinatairesCodePays
        lciFrame3SDDDestinatairesCodePays.CustomizationFormText = "Code pays :"
        lciFrame3SDDDestinatairesCodePays.Location = New System.Drawing.Point(0, 130)
        lciFrame3SDDDestinatairesCodePays.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3SDDDestinatairesCodePays.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3SDDDestinatairesCodePays.Name = "lciFrame3SDDDestinatairesCodePays"
        lciFrame3SDDDestinatairesCodePays.Size = New System.Drawing.Size(346, 24)
        lciFrame3SDDDestinatairesCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDDestinatairesCodePays.Text = "Code pays :"
        lciFrame3SDDDestinatairesCodePays.TextSize = New System.Drawing.Size(128, 13)

        'esiFrame3SDDDestinataires3

        esiFrame3SDDDestinataires3.CustomizationFormText = "EmptySpaceItem1"
        esiFrame3SDDDestinataires3.Location = New System.Drawing.Point(0, 120)
        esiFrame3SDDDestinataires3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3SDDDestinataires3.MinSize = New System.Drawing.Size(10, 10)
        esiFrame3SDDDestinataires3.Name = "esiFrame3SDDDestinataires3"
        esiFrame3SDDDestinataires3.Size = New System.Drawing.Size(346, 10)
        esiFrame3SDDDestinataires3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDDDestinataires3.Text = "esiFrame3SDDDestinataires3"
        esiFrame3SDDDestinataires3.TextSize = New System.Drawing.Size(0, 0)

        'esiFrame3SDDDestinataires1

        esiFrame3SDDDestinataires1.CustomizationFormText = "esiFrame3SDDDestinataires1"
        esiFrame3SDDDestinataires1.Location = New System.Drawing.Point(0, 0)
        esiFrame3SDDDestinataires1.MaxSize = New System.Drawing.Size(0, 5)
        esiFrame3SDDDestinataires1.MinSize = New System.Drawing.Size(5, 5)
        esiFrame3SDDDestinataires1.Name = "esiFrame3SDDDestinataires1"
        esiFrame3SDDDestinataires1.Size = New System.Drawing.Size(370, 5)
        esiFrame3SDDDestinataires1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3SDDDestinataires1.Text = "esiFrame3SDDDestinataires1"
        esiFrame3SDDDestinataires1.TextSize = New System.Drawing.Size(0, 0)

        'pcFrame3SDDDestinataires

        pcFrame3SDDDestinataires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcFrame3SDDDestinataires.Controls.Add(lcFrame3SDDDestinataires)
        pcFrame3SDDDestinataires.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3SDDDestinataires.Location = New System.Drawing.Point(0, 0)
        pcFrame3SDDDestinataires.Name = "pcFrame3SDDDestinataires"
        pcFrame3SDDDestinataires.Size = New System.Drawing.Size(1009, 246)
        pcFrame3SDDDestinataires.TabIndex = 14

        ' Attaching the panel to the host is the step that makes the pane part of the main form.
        ' It happens while every component is still in initialization mode, so the whole tree is
        ' laid out together when the layout is resumed.
        gfrmMainForm.kpFrame3_SDD2.Controls.Add(pcFrame3SDDDestinataires)

        ' -----------------------------------------------
        CType(lcFrame3SDDDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3SDDDestinataires.ResumeLayout(False)
        CType(gcFrame3SDDDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvFrame3SDDDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3SDDDestinatairesDOD_AGENCE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3SDDDestinatairesIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3SDDDestinatairesREPERE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3SDDDestinatairesBQE_NOM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3SDDDestinatairesBQE_CODEPAYS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIIMESDDDestinatairesFrame3DetailGroupesRattaches, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3SDDDestinatairesBQE_BIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvcFrame3SDDDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDDDestinatairesGROUPES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDDDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDDDestinataires2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDDestinatairesGrilleComptes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3SDDDestinataires1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3SDDDestinatairesDetailDuDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDDestinatairesEMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDDestinatairesComplement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDDestinatairesAdressee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDDestinatairesNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDDestinatairesCodeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDDestinatairesCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDDDestinataires3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3SDDDestinataires1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3SDDDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3SDDDestinataires.ResumeLayout(True)
        ' Resuming the host with True forces the pending layout. The panel fills kpFrame3_SDD2,
        ' and the root group then spreads across the real size, which may differ from the 1009x246
        ' starting values.
        gfrmMainForm.kpFrame3_SDD2.ResumeLayout(True)

    End Sub

#End Region

End Module

' Builds the beneficiary screen inside gfrmMainForm.kpFrame3_RFT2 in one call. On the left is a
' panel of read-only labels describing the selected beneficiary; on the right, past a draggable
' splitter, a card-style grid shows one bank account per card. The routine only creates, sizes and
' nests controls. It sets no label text and no grid data source, so callers that run after it must
' fill both. Every control is kept in a variable not declared in this method, which is how that
' later code reaches them. The steps run in a fixed order: create, then BeginInit and
' SuspendLayout, then configure and nest, then EndInit and ResumeLayout.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Linq

Imports System.Math

Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGauges.Core.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraLayout
Imports TurboDLL

''' <summary>
''' Holds the routines that build detail panels. This one touches only the Frame3 MT101 beneficiary
''' controls and the host container it is added to.
''' </summary>
Module Details

#Region "Creer détail - Règlements étrangers"

#Region "Correspondant"
    ''' <summary>
    ''' Each call creates a fresh set of controls, stores them in the same variables and adds a new
    ''' panel to kpFrame3_RFT2. Calling it twice therefore leaves two panels in the host, and only
    ''' the second is reachable through the variables. It takes no arguments and returns nothing.
    ''' All of its effect goes through those variables and the host's Controls collection.
    ''' </summary>
    Public Sub CreerDetailMT101_BENEFICIAIRES()
        'Grille comptes bénéficiaires
        lcFrame3MT101Beneficiaires = New LayoutControl
        ' One LabelControl per beneficiary attribute (country code, national identifier, e-mail,
        ' phone, postcode and town, address complement). Each is shown read-only beside a caption
        ' held by its own layout item further down.
        lblFrame3MT101BeneficiairesCodePays = New LabelControl
        lblFrame3MT101BeneficiairesidentifiantNational = New LabelControl
        lblFrame3MT101BeneficiairesEMail = New LabelControl
        lblFrame3MT101BeneficiairesTelephone = New LabelControl
        lblFrame3MT101BeneficiairesCpVille = New LabelControl
        lblFrame3MT101BeneficiairesComplement = New LabelControl
        ' The grid control hosts a LayoutView as its only view, so accounts are drawn as cards
        ' built from a template rather than as table rows.
        gcFrame3MT101Beneficiaires = New GridControl
        lvFrame3MT101Beneficiaires = New DevExpress.XtraGrid.Views.Layout.LayoutView()
        ' Columns and card fields come in pairs. A column gives the data field name and the editor
        ' behaviour, and the LayoutViewField it points to sets where and how large that value
        ' appears on the card.
        colMT101BeneficiairesFrame3DetailLibelleCompte = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        lvfFrame3MT101BeneficiairesDOB_AGENCE = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        colMT101BeneficiairesFrame3DetailIBAN = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        lvfFrame3MT101BeneficiairesIBAN = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        colMT101BeneficiairesFrame3DetailGroupesRattaches = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        colMT101BeneficiairesFrame3DetailBanque = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        lvfFrame3MT101BeneficiairesBQE_NOM = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        colMT101BeneficiairesFrame3DetailCodePays = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        ' Memo editor registered with the grid and attached to the REPERE column, so multi-line
        ' text in that field can show in full inside a card.
        RIIMEMT101BeneficiairesFrame3DetailGroupesRattaches = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        lvfFrame3MT101BeneficiairesBQE_CODEPAYS = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        colMT101BeneficiairesFrame3DetailBIC = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        lvfFrame3MT101BeneficiairesBQE_BIC = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        ' The template card is the layout every account card copies. Its item list decides which
        ' fields appear and where.
        lvcFrame3MT101Beneficiaires = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard()
        lcgFrame3MT101BeneficiairesGROUPES = New DevExpress.XtraLayout.LayoutControlGroup()

        'Détail du bénéficiaire
        lblFrame3MT101BeneficiairesAdresse = New LabelControl
        lblFrame3MT101BeneficiairesCodeBenef = New LabelControl
        lblFrame3MT101BeneficiairesNom = New LabelControl

        ' The root group and its empty-space, splitter and item pieces make up the outer
        ' two-column arrangement. The detail group holds the caption-plus-label rows for the
        ' beneficiary.
        lcgFrame3MT101Beneficiaires = New DevExpress.XtraLayout.LayoutControlGroup()
        esiFrame3MT101Beneficiaires2 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciFrame3MT101BeneficiairesGrilleComptes = New DevExpress.XtraLayout.LayoutControlItem()
        ' The splitter sits between the detail column and the grid column. Dragging it moves width
        ' from one side to the other at run time.
        siFrame3MT101Beneficiaires1 = New DevExpress.XtraLayout.SplitterItem()
        lcgFrame3MT101BeneficiairesDetailDuBenef = New DevExpress.XtraLayout.LayoutControlGroup()
        lciFrame3MT101BeneficiairesEMail = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101BeneficiairesTelephone = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101BeneficiairesCpVille = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101BeneficiairesComplement = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101BeneficiairesAdressee = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101BeneficiairesNom = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101BeneficiairesCodeBenef = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101BeneficiairesIdentifiantNational = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101BeneficiairesCodePays = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3MT101Beneficiaires3 = New DevExpress.XtraLayout.EmptySpaceItem()
        esiFrame3MT101Beneficiaires1 = New DevExpress.XtraLayout.EmptySpaceItem()
        lvfFrame3MT101BeneficiairesREPERE = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        ' Borderless panel that wraps the whole layout control. It is the single object added to
        ' the host container.
        pcFrame3MT101Beneficiaires = New DevExpress.XtraEditors.PanelControl


        ' BeginInit on every component that supports ISupportInitialize defers each one's internal
        ' validation and recalculation until EndInit. Properties that depend on one another, such
        ' as a column and its LayoutViewField, can then be set in any order without intermediate
        ' layout passes.
        CType(lcFrame3MT101Beneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending layout on the layout control, the panel and the host stops them from
        ' repositioning children for every Add and Size assignment. One layout pass then happens
        ' when layout is resumed at the end.
        lcFrame3MT101Beneficiaires.SuspendLayout()
        CType(gcFrame3MT101Beneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvFrame3MT101Beneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3MT101BeneficiairesDOB_AGENCE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3MT101BeneficiairesIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3MT101BeneficiairesBQE_NOM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIIMEMT101BeneficiairesFrame3DetailGroupesRattaches, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3MT101BeneficiairesBQE_CODEPAYS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3MT101BeneficiairesBQE_BIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvcFrame3MT101Beneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3MT101BeneficiairesGROUPES, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3MT101Beneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101Beneficiaires2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101BeneficiairesGrilleComptes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3MT101Beneficiaires1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3MT101BeneficiairesDetailDuBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101BeneficiairesEMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101BeneficiairesTelephone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101BeneficiairesCpVille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101BeneficiairesComplement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101BeneficiairesAdressee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101BeneficiairesNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101BeneficiairesCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101BeneficiairesIdentifiantNational, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101BeneficiairesCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101Beneficiaires3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3MT101Beneficiaires1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfFrame3MT101BeneficiairesREPERE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3MT101Beneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3MT101Beneficiaires.SuspendLayout()
        ' The host is suspended as well, because the new panel is added to its Controls collection
        ' while the rest is still half built.
        gfrmMainForm.kpFrame3_RFT2.SuspendLayout()

        '
        'lcFrame3MT101Beneficiaires
        '
        lcFrame3MT101Beneficiaires.AllowCustomizationMenu = False
        ' Each label and the grid must be child controls of the layout control before a
        ' LayoutControlItem can adopt them through its Control property further down.
        lcFrame3MT101Beneficiaires.Controls.Add(lblFrame3MT101BeneficiairesCodePays)
        lcFrame3MT101Beneficiaires.Controls.Add(lblFrame3MT101BeneficiairesidentifiantNational)
        lcFrame3MT101Beneficiaires.Controls.Add(lblFrame3MT101BeneficiairesEMail)
        lcFrame3MT101Beneficiaires.Controls.Add(lblFrame3MT101BeneficiairesTelephone)
        lcFrame3MT101Beneficiaires.Controls.Add(lblFrame3MT101BeneficiairesCpVille)
        lcFrame3MT101Beneficiaires.Controls.Add(lblFrame3MT101BeneficiairesComplement)
        lcFrame3MT101Beneficiaires.Controls.Add(gcFrame3MT101Beneficiaires)
        lcFrame3MT101Beneficiaires.Controls.Add(lblFrame3MT101BeneficiairesAdresse)
        lcFrame3MT101Beneficiaires.Controls.Add(lblFrame3MT101BeneficiairesCodeBenef)
        lcFrame3MT101Beneficiaires.Controls.Add(lblFrame3MT101BeneficiairesNom)

        ' Dock Fill makes the layout control take the whole panel. The 1025x341 size below only
        ' holds until the first docking pass.
        lcFrame3MT101Beneficiaires.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3MT101Beneficiaires.Location = New System.Drawing.Point(0, 0)
        lcFrame3MT101Beneficiaires.Name = "lcFrame3MT101Beneficiaires"
        ' Root is the top group that the layout control arranges. Every item shown must sit
        ' somewhere in its tree, either directly or inside the detail group.
        lcFrame3MT101Beneficiaires.Root = lcgFrame3MT101Beneficiaires

        ' The design size matches the root group. Its width splits as 378 for the left column, 5
        ' for the splitter and 642 for the grid item, which adds up to 1025. The left column's
        ' height is 5 + 260 + 76 = 341.
        lcFrame3MT101Beneficiaires.Size = New System.Drawing.Size(1025, 341)
        lcFrame3MT101Beneficiaires.TabIndex = 3
        lcFrame3MT101Beneficiaires.Text = "LayoutControl1"
        '
        'lblFrame3MT101BeneficiairesCodePays
        '
        lblFrame3MT101BeneficiairesCodePays.Location = New System.Drawing.Point(146, 239)
        ' Label positions are absolute coordinates inside the layout control and match their
        ' items' slots. Code pays sits at y 239 because its item starts at y 202 in the detail
        ' group, and the group's contents are offset downward by the group's own placement and
        ' caption.
        lblFrame3MT101BeneficiairesCodePays.Name = "lblFrame3MT101BeneficiairesCodePays"
        lblFrame3MT101BeneficiairesCodePays.Size = New System.Drawing.Size(218, 20)
        ' StyleController ties each label's appearance to the layout control, so the labels follow
        ' its look and feel instead of keeping their own.
        lblFrame3MT101BeneficiairesCodePays.StyleController = lcFrame3MT101Beneficiaires
        ' TabIndex values run from 4 (Nom) through 13 (code pays), with the grid at 11 between
        ' e-mail (10) and national identifier (12).
        lblFrame3MT101BeneficiairesCodePays.TabIndex = 13
        '
        'lblFrame3MT101BeneficiairesidentifiantNational
        '
        lblFrame3MT101BeneficiairesidentifiantNational.Location = New System.Drawing.Point(146, 215)
        ' From e-mail at y 181 to national identifier at y 215 the gap is 34 rather than the usual
        ' 24. The extra 10 is the height of the spacer item placed between those two rows.
        lblFrame3MT101BeneficiairesidentifiantNational.Name = "lblFrame3MT101BeneficiairesidentifiantNational"
        lblFrame3MT101BeneficiairesidentifiantNational.Size = New System.Drawing.Size(218, 20)
        lblFrame3MT101BeneficiairesidentifiantNational.StyleController = lcFrame3MT101Beneficiaires
        lblFrame3MT101BeneficiairesidentifiantNational.TabIndex = 12
        '
        'lblFrame3MT101BeneficiairesEMail
        '
        lblFrame3MT101BeneficiairesEMail.Location = New System.Drawing.Point(146, 181)
        lblFrame3MT101BeneficiairesEMail.Name = "lblFrame3MT101BeneficiairesEMail"
        lblFrame3MT101BeneficiairesEMail.Size = New System.Drawing.Size(218, 20)
        lblFrame3MT101BeneficiairesEMail.StyleController = lcFrame3MT101Beneficiaires
        lblFrame3MT101BeneficiairesEMail.TabIndex = 10
        '
        'lblFrame3MT101BeneficiairesTelephone
        '
        lblFrame3MT101BeneficiairesTelephone.Location = New System.Drawing.Point(146, 157)
        lblFrame3MT101BeneficiairesTelephone.Name = "lblFrame3MT101BeneficiairesTelephone"
        lblFrame3MT101BeneficiairesTelephone.Size = New System.Drawing.Size(218, 20)
        lblFrame3MT101BeneficiairesTelephone.StyleController = lcFrame3MT101Beneficiaires
        lblFrame3MT101BeneficiairesTelephone.TabIndex = 9
        '
        'lblFrame3MT101BeneficiairesCpVille
        '
        lblFrame3MT101BeneficiairesCpVille.Location = New System.Drawing.Point(146, 133)
        lblFrame3MT101BeneficiairesCpVille.Name = "lblFrame3MT101BeneficiairesCpVille"

        lblFrame3MT101BeneficiairesCpVille.Size = New System.Drawing.Size(218, 20)
        lblFrame3MT101BeneficiairesCpVille.StyleController = lcFrame3MT101Beneficiaires
        lblFrame3MT101BeneficiairesCpVille.TabIndex = 8
        '
        'lblFrame3MT101BeneficiairesComplement
        '
        lblFrame3MT101BeneficiairesComplement.Location = New System.Drawing.Point(146, 109)
        lblFrame3MT101BeneficiairesComplement.Name = "lblFrame3MT101BeneficiairesComplement"
        lblFrame3MT101BeneficiairesComplement.Size = New System.Drawing.Size(218, 20)
        lblFrame3MT101BeneficiairesComplement.StyleController = lcFrame3MT101Beneficiaires
        lblFrame3MT101BeneficiairesComplement.TabIndex = 7
        '
        'gcFrame3MT101Beneficiaires
        '
        gcFrame3MT101Beneficiaires.EmbeddedNavigator.Buttons.Append.Visible = False
        ' Every editing button on the embedded navigator is hidden, as are NextPage and PrevPage.
        ' The record-moving buttons keep their default visibility, so the navigator only steps
        ' through accounts.
        gcFrame3MT101Beneficiaires.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        gcFrame3MT101Beneficiaires.EmbeddedNavigator.Buttons.Edit.Visible = False
        gcFrame3MT101Beneficiaires.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        gcFrame3MT101Beneficiaires.EmbeddedNavigator.Buttons.NextPage.Visible = False
        gcFrame3MT101Beneficiaires.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        gcFrame3MT101Beneficiaires.EmbeddedNavigator.Buttons.Remove.Visible = False
        ' In the navigator text, {0} receives the current record position and {1} the record
        ' count. With the second of three accounts focused it reads "Compte 2/3".
        gcFrame3MT101Beneficiaires.EmbeddedNavigator.TextStringFormat = "Compte {0}/{1}"
        ' The grid sits 2 pixels inside its layout item on each side. The item is 642x341 at x
        ' 383, giving a control of 638x337 at (385, 2).
        gcFrame3MT101Beneficiaires.Location = New System.Drawing.Point(385, 2)
        gcFrame3MT101Beneficiaires.MainView = lvFrame3MT101Beneficiaires
        gcFrame3MT101Beneficiaires.Name = "gcFrame3MT101Beneficiaires"
        ' The memo item has to be registered in the grid's RepositoryItems for the column's
        ' ColumnEdit reference to resolve to an editor the grid owns.
        gcFrame3MT101Beneficiaires.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIIMEMT101BeneficiairesFrame3DetailGroupesRattaches})
        gcFrame3MT101Beneficiaires.Size = New System.Drawing.Size(638, 337)
        gcFrame3MT101Beneficiaires.TabIndex = 11
        ' Showing the embedded navigator gives a visible way to move between accounts. The view
        ' hides both its scroll bars and its header panel.
        gcFrame3MT101Beneficiaires.UseEmbeddedNavigator = True
        gcFrame3MT101Beneficiaires.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {lvFrame3MT101Beneficiaires})
        '
        'lvFrame3MT101Beneficiaires
        '
        lvFrame3MT101Beneficiaires.Appearance.ViewBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        ' The light-blue background is assigned unconditionally, but it only takes effect when
        ' gblnAfficherLogoTurbo is True. The flag is read once here, so changing it later does not
        ' recolour a view that already exists.
        lvFrame3MT101Beneficiaires.Appearance.ViewBackground.Options.UseBackColor = gblnAfficherLogoTurbo
        lvFrame3MT101Beneficiaires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The card caption is the text returned by Traduire, followed directly by the same {0}/{1}
        ' record placeholders. The third of four accounts gets a caption ending in "3/4", with no
        ' space added by this line.
        lvFrame3MT101Beneficiaires.CardCaptionFormat = Traduire("Compte bancaire N°") & "{0}/{1}"
        ' 317x215 is the smallest card allowed. The content is 315 wide (the card's fields) and
        ' reaches y 194 (the group at y 110 plus its height of 84). Padding and caption make up
        ' the rest.
        lvFrame3MT101Beneficiaires.CardMinSize = New System.Drawing.Size(317, 215)
        ' All six columns are registered with the view. A column only shows on a card when its
        ' LayoutViewField is one of the template card's items.
        lvFrame3MT101Beneficiaires.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() {colMT101BeneficiairesFrame3DetailLibelleCompte, colMT101BeneficiairesFrame3DetailIBAN, colMT101BeneficiairesFrame3DetailGroupesRattaches, colMT101BeneficiairesFrame3DetailBanque, colMT101BeneficiairesFrame3DetailCodePays, colMT101BeneficiairesFrame3DetailBIC})
        lvFrame3MT101Beneficiaires.GridControl = gcFrame3MT101Beneficiaires
        lvFrame3MT101Beneficiaires.Name = "lvFrame3MT101Beneficiaires"
        ' Scroll bars never appear, so records can only be moved through the navigator or the
        ' keyboard.
        lvFrame3MT101Beneficiaires.OptionsBehavior.ScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        lvFrame3MT101Beneficiaires.OptionsMultiRecordMode.StretchCardToViewWidth = True
        lvFrame3MT101Beneficiaires.OptionsSingleRecordMode.StretchCardToViewHeight = True
        lvFrame3MT101Beneficiaires.OptionsSingleRecordMode.StretchCardToViewWidth = True
        ' AllowPartialCards lets a card that does not fit entirely still be drawn cut off, instead
        ' of being left out of the view area.
        lvFrame3MT101Beneficiaires.OptionsView.CardArrangeRule = DevExpress.XtraGrid.Views.Layout.LayoutCardArrangeRule.AllowPartialCards
        lvFrame3MT101Beneficiaires.OptionsView.ShowHeaderPanel = False
        ' Column mode stacks cards vertically. Together with StretchCardToViewWidth, each card
        ' spans the full grid width.
        lvFrame3MT101Beneficiaires.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.Column
        lvFrame3MT101Beneficiaires.OptionsCustomization.AllowFilter = False
        ' SynchronizeClones False stops settings changed on this view from being copied to clone
        ' views the grid creates from it.
        lvFrame3MT101Beneficiaires.SynchronizeClones = False
        ' The template card is assigned here. The fields it contains are listed later, in its
        ' Items.AddRange call.
        lvFrame3MT101Beneficiaires.TemplateCard = lvcFrame3MT101Beneficiaires
        lvFrame3MT101Beneficiaires.ViewCaption = "Liste des comptes bancaires du bénéficaire sélectionné"
        '
        'colMT101BeneficiairesFrame3DetailLibelleCompte
        '
        colMT101BeneficiairesFrame3DetailLibelleCompte.Caption = "Libellé du compte"
        colMT101BeneficiairesFrame3DetailLibelleCompte.CustomizationCaption = "Libellé du compte"
        ' The caption says "Libellé du compte", but the value comes from the DOB_AGENCE field.
        colMT101BeneficiairesFrame3DetailLibelleCompte.FieldName = "DOB_AGENCE"
        colMT101BeneficiairesFrame3DetailLibelleCompte.LayoutViewField = lvfFrame3MT101BeneficiairesDOB_AGENCE
        colMT101BeneficiairesFrame3DetailLibelleCompte.Name = "colMT101BeneficiairesFrame3DetailLibelleCompte"
        ' AllowEdit False on every account column makes the cards display-only. The REPERE memo
        ' editor is also read-only.
        colMT101BeneficiairesFrame3DetailLibelleCompte.OptionsColumn.AllowEdit = False
        ' Each account column is declared as an unbound column of type String.
        colMT101BeneficiairesFrame3DetailLibelleCompte.UnboundType = DevExpress.Data.UnboundColumnType.String

        '
        'lvfFrame3MT101BeneficiairesDOB_AGENCE
        '
        lvfFrame3MT101BeneficiairesDOB_AGENCE.EditorPreferredWidth = 213
        lvfFrame3MT101BeneficiairesDOB_AGENCE.Location = New System.Drawing.Point(0, 0)
        ' With Custom size constraints, a MaxSize width of 0 leaves the width unlimited while
        ' pinning the height to 27. The row can stretch sideways with the card but never grows
        ' taller.
        lvfFrame3MT101BeneficiairesDOB_AGENCE.MaxSize = New System.Drawing.Size(0, 27)
        lvfFrame3MT101BeneficiairesDOB_AGENCE.MinSize = New System.Drawing.Size(122, 27)
        lvfFrame3MT101BeneficiairesDOB_AGENCE.Name = "lvfFrame3MT101BeneficiairesDOB_AGENCE"
        ' The full-row fields are 315 wide. That matches the combined width of the BIC and code
        ' pays fields sharing the fourth row (215 + 100).
        lvfFrame3MT101BeneficiairesDOB_AGENCE.Size = New System.Drawing.Size(315, 27)
        lvfFrame3MT101BeneficiairesDOB_AGENCE.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Caption width is fixed at 86 on the full-row fields, so their editors start at the same
        ' horizontal position on every card.
        lvfFrame3MT101BeneficiairesDOB_AGENCE.TextSize = New System.Drawing.Size(86, 13)
        '
        'colMT101BeneficiairesFrame3DetailIBAN
        '
        colMT101BeneficiairesFrame3DetailIBAN.Caption = "IBAN / BBAN"
        colMT101BeneficiairesFrame3DetailIBAN.CustomizationCaption = "IBAN / BBAN"
        colMT101BeneficiairesFrame3DetailIBAN.FieldName = "IBAN"
        colMT101BeneficiairesFrame3DetailIBAN.LayoutViewField = lvfFrame3MT101BeneficiairesIBAN
        colMT101BeneficiairesFrame3DetailIBAN.Name = "colMT101BeneficiairesFrame3DetailIBAN"
        colMT101BeneficiairesFrame3DetailIBAN.OptionsColumn.AllowEdit = False
        colMT101BeneficiairesFrame3DetailIBAN.UnboundType = DevExpress.Data.UnboundColumnType.String

        '
        'lvfFrame3MT101BeneficiairesIBAN
        '
        lvfFrame3MT101BeneficiairesIBAN.EditorPreferredWidth = 213
        ' The fields stack in 27-pixel rows: DOB_AGENCE at y 0, IBAN at 27, bank name at 54. The
        ' shared BIC and country row starts at 81.
        lvfFrame3MT101BeneficiairesIBAN.Location = New System.Drawing.Point(0, 27)
        lvfFrame3MT101BeneficiairesIBAN.MaxSize = New System.Drawing.Size(0, 27)
        lvfFrame3MT101BeneficiairesIBAN.MinSize = New System.Drawing.Size(122, 27)
        lvfFrame3MT101BeneficiairesIBAN.Name = "lvfFrame3MT101BeneficiairesIBAN"
        lvfFrame3MT101BeneficiairesIBAN.Size = New System.Drawing.Size(315, 27)
        lvfFrame3MT101BeneficiairesIBAN.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lvfFrame3MT101BeneficiairesIBAN.TextSize = New System.Drawing.Size(86, 13)
        '
        'colMT101BeneficiairesFrame3DetailGroupesRattaches
        '
        colMT101BeneficiairesFrame3DetailGroupesRattaches.Caption = " "
        ' The column is tied to the memo editor registered on the grid, and its blank caption
        ' shows no label text.
        colMT101BeneficiairesFrame3DetailGroupesRattaches.ColumnEdit = RIIMEMT101BeneficiairesFrame3DetailGroupesRattaches
        colMT101BeneficiairesFrame3DetailGroupesRattaches.CustomizationCaption = " "
        colMT101BeneficiairesFrame3DetailGroupesRattaches.FieldName = "REPERE"
        colMT101BeneficiairesFrame3DetailGroupesRattaches.LayoutViewField = Nothing
        colMT101BeneficiairesFrame3DetailGroupesRattaches.Name = "colMT101BeneficiairesFrame3DetailGroupesRattaches"
        colMT101BeneficiairesFrame3DetailGroupesRattaches.OptionsColumn.AllowEdit = False
        colMT101BeneficiairesFrame3DetailGroupesRattaches.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101BeneficiairesFrame3DetailBanque
        '
        colMT101BeneficiairesFrame3DetailBanque.Caption = "Banque"
        colMT101BeneficiairesFrame3DetailBanque.CustomizationCaption = "Banque"
        colMT101BeneficiairesFrame3DetailBanque.FieldName = "BQE_NOM"
        colMT101BeneficiairesFrame3DetailBanque.LayoutViewField = lvfFrame3MT101BeneficiairesBQE_NOM
        colMT101BeneficiairesFrame3DetailBanque.Name = "colMT101BeneficiairesFrame3DetailBanque"
        colMT101BeneficiairesFrame3DetailBanque.OptionsColumn.AllowEdit = False
        colMT101BeneficiairesFrame3DetailBanque.UnboundType = DevExpress.Data.UnboundColumnType.String

        '
        'lvfFrame3MT101BeneficiairesBQE_NOM
        '
        lvfFrame3MT101BeneficiairesBQE_NOM.EditorPreferredWidth = 213
        ' Third row, directly under IBAN at 27 + 27 = 54.
        lvfFrame3MT101BeneficiairesBQE_NOM.Location = New System.Drawing.Point(0, 54)
        lvfFrame3MT101BeneficiairesBQE_NOM.MaxSize = New System.Drawing.Size(0, 27)
        lvfFrame3MT101BeneficiairesBQE_NOM.MinSize = New System.Drawing.Size(122, 27)
        lvfFrame3MT101BeneficiairesBQE_NOM.Name = "lvfFrame3MT101BeneficiairesBQE_NOM"
        lvfFrame3MT101BeneficiairesBQE_NOM.Size = New System.Drawing.Size(315, 27)
        lvfFrame3MT101BeneficiairesBQE_NOM.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lvfFrame3MT101BeneficiairesBQE_NOM.TextSize = New System.Drawing.Size(86, 13)
        '
        'colMT101BeneficiairesFrame3DetailCodePays
        '
        colMT101BeneficiairesFrame3DetailCodePays.Caption = "Code pays"
        colMT101BeneficiairesFrame3DetailCodePays.CustomizationCaption = "Code pays"
        colMT101BeneficiairesFrame3DetailCodePays.FieldName = "BQE_CODEPAYS"
        colMT101BeneficiairesFrame3DetailCodePays.LayoutViewField = lvfFrame3MT101BeneficiairesBQE_CODEPAYS
        colMT101BeneficiairesFrame3DetailCodePays.Name = "colMT101BeneficiairesFrame3DetailCodePays"
        colMT101BeneficiairesFrame3DetailCodePays.OptionsColumn.AllowEdit = False
        colMT101BeneficiairesFrame3DetailCodePays.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'RIIMEMT101BeneficiairesFrame3DetailGroupesRattaches
        '
        RIIMEMT101BeneficiairesFrame3DetailGroupesRattaches.Name = "RIIMEMT101BeneficiairesFrame3DetailGroupesRattaches"
        ' ReadOnly keeps the memo's text from being changed even if the editor is activated, in
        ' line with the column's AllowEdit False.
        RIIMEMT101BeneficiairesFrame3DetailGroupesRattaches.ReadOnly = True
        '
        'lvfFrame3MT101BeneficiairesBQE_CODEPAYS
        '
        lvfFrame3MT101BeneficiairesBQE_CODEPAYS.EditorPreferredWidth = 29
        ' The code pays field shares the fourth row with BIC. It starts at x 215, where the
        ' 215-wide BIC field ends, and is 100 wide, so the row totals 315.
        lvfFrame3MT101BeneficiairesBQE_CODEPAYS.Location = New System.Drawing.Point(215, 81)
        lvfFrame3MT101BeneficiairesBQE_CODEPAYS.MaxSize = New System.Drawing.Size(0, 29)
        lvfFrame3MT101BeneficiairesBQE_CODEPAYS.MinSize = New System.Drawing.Size(91, 29)
        lvfFrame3MT101BeneficiairesBQE_CODEPAYS.Name = "lvfFrame3MT101BeneficiairesBQE_CODEPAYS"
        lvfFrame3MT101BeneficiairesBQE_CODEPAYS.Size = New System.Drawing.Size(100, 29)
        lvfFrame3MT101BeneficiairesBQE_CODEPAYS.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' AutoSize sizes this field's caption to its own text instead of the common 86 width. That
        ' lets "Code pays" fit the narrow 100-pixel slot, with 5 pixels before the editor.
        lvfFrame3MT101BeneficiairesBQE_CODEPAYS.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lvfFrame3MT101BeneficiairesBQE_CODEPAYS.TextSize = New System.Drawing.Size(55, 13)
        lvfFrame3MT101BeneficiairesBQE_CODEPAYS.TextToControlDistance = 5
        '
        'colMT101BeneficiairesFrame3DetailBIC
        '
        colMT101BeneficiairesFrame3DetailBIC.Caption = "BIC"
        colMT101BeneficiairesFrame3DetailBIC.CustomizationCaption = "BIC"
        colMT101BeneficiairesFrame3DetailBIC.FieldName = "BQE_BIC"
        colMT101BeneficiairesFrame3DetailBIC.LayoutViewField = lvfFrame3MT101BeneficiairesBQE_BIC
        colMT101BeneficiairesFrame3DetailBIC.Name = "colMT101BeneficiairesFrame3DetailBIC"
        colMT101BeneficiairesFrame3DetailBIC.OptionsColumn.AllowEdit = False
        colMT101BeneficiairesFrame3DetailBIC.UnboundType = DevExpress.Data.UnboundColumnType.String

        '
        'lvfFrame3MT101BeneficiairesBQE_BIC
        '
        lvfFrame3MT101BeneficiairesBQE_BIC.EditorPreferredWidth = 113
        ' BIC takes the left 215 pixels of the fourth row, which is 29 high rather than 27.
        lvfFrame3MT101BeneficiairesBQE_BIC.Location = New System.Drawing.Point(0, 81)
        lvfFrame3MT101BeneficiairesBQE_BIC.MaxSize = New System.Drawing.Size(0, 29)
        lvfFrame3MT101BeneficiairesBQE_BIC.MinSize = New System.Drawing.Size(122, 29)
        lvfFrame3MT101BeneficiairesBQE_BIC.Name = "lvfFrame3MT101BeneficiairesBQE_BIC"
        lvfFrame3MT101BeneficiairesBQE_BIC.Size = New System.Drawing.Size(215, 29)
        lvfFrame3MT101BeneficiairesBQE_BIC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lvfFrame3MT101BeneficiairesBQE_BIC.TextSize = New System.Drawing.Size(86, 13)
        '
        'lvcFrame3MT101Beneficiaires
        '
        lvcFrame3MT101Beneficiaires.CustomizationFormText = "layoutViewTemplateCard"
        lvcFrame3MT101Beneficiaires.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        ' These six items are what every account card shows: four full-width rows, the BIC and
        ' code pays pair, and the GROUPES group below them.
        lvcFrame3MT101Beneficiaires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lvfFrame3MT101BeneficiairesDOB_AGENCE, lvfFrame3MT101BeneficiairesIBAN, lcgFrame3MT101BeneficiairesGROUPES, lvfFrame3MT101BeneficiairesBQE_NOM, lvfFrame3MT101BeneficiairesBQE_CODEPAYS, lvfFrame3MT101BeneficiairesBQE_BIC})
        lvcFrame3MT101Beneficiaires.Name = "lvcFrame3MT101Beneficiaires"
        ' Padding of 9 on the left and right and 1 on the top and bottom sets the inner margin of
        ' each account card.
        lvcFrame3MT101Beneficiaires.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lvcFrame3MT101Beneficiaires.Text = "TemplateCard"
        '
        'lcgFrame3MT101BeneficiairesGROUPES
        '
        lcgFrame3MT101BeneficiairesGROUPES.CustomizationFormText = "Group1"
        ' The group starts at y 110, just below the 29-high fourth row (81 + 29). It is 84 high,
        ' so the card content ends at y 194.
        lcgFrame3MT101BeneficiairesGROUPES.Location = New System.Drawing.Point(0, 110)
        lcgFrame3MT101BeneficiairesGROUPES.Name = "lcgFrame3MT101BeneficiairesGROUPES"
        lcgFrame3MT101BeneficiairesGROUPES.Size = New System.Drawing.Size(315, 84)
        lcgFrame3MT101BeneficiairesGROUPES.Text = "Groupe(s) rattaché(s)"


        '
        'lblFrame3MT101BeneficiairesAdresse
        '
        lblFrame3MT101BeneficiairesAdresse.Location = New System.Drawing.Point(146, 85)
        ' The address label sits at y 85, one 24-pixel row below the name label at 61 and one
        ' above the complement label at 109.
        lblFrame3MT101BeneficiairesAdresse.Name = "lblFrame3MT101BeneficiairesAdresse"
        lblFrame3MT101BeneficiairesAdresse.Size = New System.Drawing.Size(218, 20)
        lblFrame3MT101BeneficiairesAdresse.StyleController = lcFrame3MT101Beneficiaires
        lblFrame3MT101BeneficiairesAdresse.TabIndex = 6
        '
        'lblFrame3MT101BeneficiairesCodeBenef
        '
        lblFrame3MT101BeneficiairesCodeBenef.Location = New System.Drawing.Point(146, 37)
        ' The code label is the top row at y 37. The name, address, complement, postcode and town,
        ' phone and e-mail labels follow at 24-pixel steps down to 181.
        lblFrame3MT101BeneficiairesCodeBenef.Name = "lblFrame3MT101BeneficiairesCodeBenef"
        lblFrame3MT101BeneficiairesCodeBenef.Size = New System.Drawing.Size(218, 20)
        lblFrame3MT101BeneficiairesCodeBenef.StyleController = lcFrame3MT101Beneficiaires
        lblFrame3MT101BeneficiairesCodeBenef.TabIndex = 5
        '
        'lblFrame3MT101BeneficiairesNom
        '
        lblFrame3MT101BeneficiairesNom.Location = New System.Drawing.Point(146, 61)
        lblFrame3MT101BeneficiairesNom.Name = "lblFrame3MT101BeneficiairesNom"
        lblFrame3MT101BeneficiairesNom.Size = New System.Drawing.Size(218, 20)
        lblFrame3MT101BeneficiairesNom.StyleController = lcFrame3MT101Beneficiaires
        lblFrame3MT101BeneficiairesNom.TabIndex = 4
        '
        'lcgFrame3MT101Beneficiaires
        '
        lcgFrame3MT101Beneficiaires.CustomizationFormText = "lcgFrame3MT101Beneficiaires"
        ' Hiding the root group's borders and caption makes it an invisible container. Only the
        ' detail group and the grid's own look remain visible.
        lcgFrame3MT101Beneficiaires.GroupBordersVisible = False
        ' The root holds five items: a 5-high spacer at the top of the left column, the detail
        ' group, a 76-high spacer at the bottom, the splitter at x 378, and the grid item at x
        ' 383.
        lcgFrame3MT101Beneficiaires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3MT101Beneficiaires2, lciFrame3MT101BeneficiairesGrilleComptes, siFrame3MT101Beneficiaires1, lcgFrame3MT101BeneficiairesDetailDuBenef, esiFrame3MT101Beneficiaires1})
        lcgFrame3MT101Beneficiaires.Location = New System.Drawing.Point(0, 0)
        lcgFrame3MT101Beneficiaires.Name = "Root"
        lcgFrame3MT101Beneficiaires.Size = New System.Drawing.Size(1025, 341)
        ' Zero spacing lets the root's items touch, so the coordinates above add up without gaps:
        ' 378 + 5 + 642 = 1025.
        lcgFrame3MT101Beneficiaires.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3MT101Beneficiaires.Text = "Root"
        lcgFrame3MT101Beneficiaires.TextVisible = False
        '
        'esiFrame3MT101Beneficiaires2
        '
        esiFrame3MT101Beneficiaires2.CustomizationFormText = "esiFrame3MT101Beneficiaires2"
        ' The bottom spacer fills the left column from y 265 (5 + 260) down to 341. Its 1x1
        ' minimum lets it absorb any extra height when the panel is resized.
        esiFrame3MT101Beneficiaires2.Location = New System.Drawing.Point(0, 265)
        esiFrame3MT101Beneficiaires2.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3MT101Beneficiaires2.Name = "esiFrame3MT101Beneficiaires2"
        esiFrame3MT101Beneficiaires2.Size = New System.Drawing.Size(378, 76)
        esiFrame3MT101Beneficiaires2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101Beneficiaires2.Text = "esiFrame3MT101Beneficiaires2"
        esiFrame3MT101Beneficiaires2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrame3MT101BeneficiairesGrilleComptes
        '
        lciFrame3MT101BeneficiairesGrilleComptes.Control = gcFrame3MT101Beneficiaires
        lciFrame3MT101BeneficiairesGrilleComptes.CustomizationFormText = "lciFrame3MT101BeneficiairesGrilleComptes"
        ' The grid item takes the rest of the width to the right of the splitter: x 383 to 1025,
        ' which is 642 pixels.
        lciFrame3MT101BeneficiairesGrilleComptes.Location = New System.Drawing.Point(383, 0)
        lciFrame3MT101BeneficiairesGrilleComptes.Name = "lciFrame3MT101BeneficiairesGrilleComptes"
        lciFrame3MT101BeneficiairesGrilleComptes.Size = New System.Drawing.Size(642, 341)
        lciFrame3MT101BeneficiairesGrilleComptes.Text = "lciFrame3MT101BeneficiairesGrilleComptes"
        lciFrame3MT101BeneficiairesGrilleComptes.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3MT101BeneficiairesGrilleComptes.TextToControlDistance = 0
        ' The grid item's caption is hidden with a zero text size and distance, so the whole item
        ' area goes to the grid control.
        lciFrame3MT101BeneficiairesGrilleComptes.TextVisible = False
        '
        'siFrame3MT101Beneficiaires1
        '
        siFrame3MT101Beneficiaires1.AllowHotTrack = True
        siFrame3MT101Beneficiaires1.CustomizationFormText = "siFrame3MT101Beneficiaires1"
        ' The splitter is 5 pixels wide at x 378, right after the 378-wide left column, and runs
        ' the full 341-pixel height.
        siFrame3MT101Beneficiaires1.Location = New System.Drawing.Point(378, 0)
        siFrame3MT101Beneficiaires1.Name = "siFrame3MT101Beneficiaires1"
        siFrame3MT101Beneficiaires1.Size = New System.Drawing.Size(5, 341)
        '
        'lcgFrame3MT101BeneficiairesDetailDuBenef
        '
        lcgFrame3MT101BeneficiairesDetailDuBenef.CustomizationFormText = "Détail du bénéficiaire sélectionné"
        lcgFrame3MT101BeneficiairesDetailDuBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3MT101BeneficiairesEMail, lciFrame3MT101BeneficiairesTelephone, lciFrame3MT101BeneficiairesCpVille, lciFrame3MT101BeneficiairesComplement, lciFrame3MT101BeneficiairesAdressee, lciFrame3MT101BeneficiairesNom, lciFrame3MT101BeneficiairesCodeBenef, lciFrame3MT101BeneficiairesIdentifiantNational, lciFrame3MT101BeneficiairesCodePays, esiFrame3MT101Beneficiaires3})
        ' The detail group starts at y 5, below the 5-pixel top spacer, and is 260 high.
        lcgFrame3MT101BeneficiairesDetailDuBenef.Location = New System.Drawing.Point(0, 5)
        lcgFrame3MT101BeneficiairesDetailDuBenef.Name = "lcgFrame3MT101BeneficiairesDetailDuBenef"
        ' The detail group uses the same 9-9-1-1 padding as the account card template, so both
        ' sides of the splitter have matching inner margins.
        lcgFrame3MT101BeneficiairesDetailDuBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3MT101BeneficiairesDetailDuBenef.Size = New System.Drawing.Size(378, 260)
        lcgFrame3MT101BeneficiairesDetailDuBenef.Text = "Détail du bénéficiaire sélectionné"
        '
        'lciFrame3MT101BeneficiairesEMail
        '
        lciFrame3MT101BeneficiairesEMail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Bold 8.25pt Tahoma is applied only to captions where UseFont is True. Items without that
        ' setting keep the layout control's default caption font.
        lciFrame3MT101BeneficiairesEMail.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101BeneficiairesEMail.Control = lblFrame3MT101BeneficiairesEMail
        lciFrame3MT101BeneficiairesEMail.CustomizationFormText = "E-mail :"
        lciFrame3MT101BeneficiairesEMail.Location = New System.Drawing.Point(0, 144)
        ' Each detail row is pinned to 24 pixels high and may widen freely. Its minimum width of
        ' 339 stops the labels from being squeezed below readable size.
        lciFrame3MT101BeneficiairesEMail.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101BeneficiairesEMail.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3MT101BeneficiairesEMail.Name = "lciFrame3MT101BeneficiairesEMail"
        lciFrame3MT101BeneficiairesEMail.Size = New System.Drawing.Size(354, 24)
        lciFrame3MT101BeneficiairesEMail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101BeneficiairesEMail.Text = "E-mail :"
        lciFrame3MT101BeneficiairesEMail.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101BeneficiairesTelephone
        '
        lciFrame3MT101BeneficiairesTelephone.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101BeneficiairesTelephone.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101BeneficiairesTelephone.Control = lblFrame3MT101BeneficiairesTelephone
        lciFrame3MT101BeneficiairesTelephone.CustomizationFormText = "Téléphone :"
        lciFrame3MT101BeneficiairesTelephone.Location = New System.Drawing.Point(0, 120)
        lciFrame3MT101BeneficiairesTelephone.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101BeneficiairesTelephone.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3MT101BeneficiairesTelephone.Name = "lciFrame3MT101BeneficiairesTelephone"
        lciFrame3MT101BeneficiairesTelephone.Size = New System.Drawing.Size(354, 24)
        lciFrame3MT101BeneficiairesTelephone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101BeneficiairesTelephone.Text = "Téléphone :"
        lciFrame3MT101BeneficiairesTelephone.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101BeneficiairesCpVille
        '
        lciFrame3MT101BeneficiairesCpVille.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101BeneficiairesCpVille.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101BeneficiairesCpVille.Control = lblFrame3MT101BeneficiairesCpVille
        lciFrame3MT101BeneficiairesCpVille.CustomizationFormText = "CP -Ville :"
        lciFrame3MT101BeneficiairesCpVille.Location = New System.Drawing.Point(0, 96)
        lciFrame3MT101BeneficiairesCpVille.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101BeneficiairesCpVille.MinSize = New System.Drawing.Size(339, 24)

        lciFrame3MT101BeneficiairesCpVille.Name = "lciFrame3MT101BeneficiairesCpVille"
        lciFrame3MT101BeneficiairesCpVille.Size = New System.Drawing.Size(354, 24)
        lciFrame3MT101BeneficiairesCpVille.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A caption of a single space keeps the 128-pixel caption column in place while showing no
        ' text. The postcode and town value therefore lines up under the address as a continuation
        ' line.
        lciFrame3MT101BeneficiairesCpVille.Text = " "
        lciFrame3MT101BeneficiairesCpVille.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101BeneficiairesComplement
        '
        lciFrame3MT101BeneficiairesComplement.Control = lblFrame3MT101BeneficiairesComplement
        ' The complement row also has a blank caption and sets no bold font, so it reads as a
        ' second address line between Adresse and CP-Ville.
        lciFrame3MT101BeneficiairesComplement.CustomizationFormText = " "
        lciFrame3MT101BeneficiairesComplement.Location = New System.Drawing.Point(0, 72)
        lciFrame3MT101BeneficiairesComplement.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101BeneficiairesComplement.MinSize = New System.Drawing.Size(339, 24)

        lciFrame3MT101BeneficiairesComplement.Name = "lciFrame3MT101BeneficiairesComplement"
        lciFrame3MT101BeneficiairesComplement.Size = New System.Drawing.Size(354, 24)
        lciFrame3MT101BeneficiairesComplement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101BeneficiairesComplement.Text = " "
        lciFrame3MT101BeneficiairesComplement.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101BeneficiairesAdressee
        '
        lciFrame3MT101BeneficiairesAdressee.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101BeneficiairesAdressee.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101BeneficiairesAdressee.Control = lblFrame3MT101BeneficiairesAdresse
        lciFrame3MT101BeneficiairesAdressee.CustomizationFormText = "Adresse :"
        lciFrame3MT101BeneficiairesAdressee.Location = New System.Drawing.Point(0, 48)
        lciFrame3MT101BeneficiairesAdressee.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101BeneficiairesAdressee.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3MT101BeneficiairesAdressee.Name = "lciFrame3MT101BeneficiairesAdressee"
        lciFrame3MT101BeneficiairesAdressee.Size = New System.Drawing.Size(354, 24)
        lciFrame3MT101BeneficiairesAdressee.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101BeneficiairesAdressee.Text = "Adresse :"
        lciFrame3MT101BeneficiairesAdressee.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101BeneficiairesNom
        '
        lciFrame3MT101BeneficiairesNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101BeneficiairesNom.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101BeneficiairesNom.Control = lblFrame3MT101BeneficiairesNom
        lciFrame3MT101BeneficiairesNom.CustomizationFormText = "Nom ou raison sociale :"
        lciFrame3MT101BeneficiairesNom.Location = New System.Drawing.Point(0, 24)
        lciFrame3MT101BeneficiairesNom.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101BeneficiairesNom.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3MT101BeneficiairesNom.Name = "lciFrame3MT101BeneficiairesNom"
        lciFrame3MT101BeneficiairesNom.Size = New System.Drawing.Size(354, 24)
        lciFrame3MT101BeneficiairesNom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101BeneficiairesNom.Text = "Nom ou raison sociale :"
        lciFrame3MT101BeneficiairesNom.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101BeneficiairesCodeBenef
        '
        lciFrame3MT101BeneficiairesCodeBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101BeneficiairesCodeBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101BeneficiairesCodeBenef.Control = lblFrame3MT101BeneficiairesCodeBenef
        lciFrame3MT101BeneficiairesCodeBenef.CustomizationFormText = "Code bénéficiaire : "
        ' The code row is the first item at y 0. The rows below it follow at 24-pixel steps: name
        ' 24, address 48, complement 72, postcode and town 96, phone 120, e-mail 144.
        lciFrame3MT101BeneficiairesCodeBenef.Location = New System.Drawing.Point(0, 0)
        lciFrame3MT101BeneficiairesCodeBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101BeneficiairesCodeBenef.MinSize = New System.Drawing.Size(339, 24)

        lciFrame3MT101BeneficiairesCodeBenef.Name = "lciFrame3MT101BeneficiairesCodeBenef"
        lciFrame3MT101BeneficiairesCodeBenef.Size = New System.Drawing.Size(354, 24)
        lciFrame3MT101BeneficiairesCodeBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101BeneficiairesCodeBenef.Text = "Code bénéficiaire : "
        lciFrame3MT101BeneficiairesCodeBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101BeneficiairesIdentifiantNational
        '
        lciFrame3MT101BeneficiairesIdentifiantNational.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101BeneficiairesIdentifiantNational.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101BeneficiairesIdentifiantNational.Control = lblFrame3MT101BeneficiairesidentifiantNational
        lciFrame3MT101BeneficiairesIdentifiantNational.CustomizationFormText = "Identifiant national :"
        ' The national identifier row begins at 178, after e-mail (144 + 24 = 168) and the
        ' 10-pixel spacer.
        lciFrame3MT101BeneficiairesIdentifiantNational.Location = New System.Drawing.Point(0, 178)
        lciFrame3MT101BeneficiairesIdentifiantNational.MaxSize = New System.Drawing.Size(0, 24)
        ' These last two rows allow a narrower minimum width (210) than the other rows (339).
        lciFrame3MT101BeneficiairesIdentifiantNational.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3MT101BeneficiairesIdentifiantNational.Name = "lciFrame3MT101BeneficiairesIdentifiantNational"
        lciFrame3MT101BeneficiairesIdentifiantNational.Size = New System.Drawing.Size(354, 24)
        lciFrame3MT101BeneficiairesIdentifiantNational.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101BeneficiairesIdentifiantNational.Text = "Identifiant national :"
        lciFrame3MT101BeneficiairesIdentifiantNational.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3MT101BeneficiairesCodePays
        '
        lciFrame3MT101BeneficiairesCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101BeneficiairesCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101BeneficiairesCodePays.Control = lblFrame3MT101BeneficiairesCodePays
        lciFrame3MT101BeneficiairesCodePays.CustomizationFormText = "Code pays :"
        lciFrame3MT101BeneficiairesCodePays.Location = New System.Drawing.Point(0, 202)
        lciFrame3MT101BeneficiairesCodePays.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3MT101BeneficiairesCodePays.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3MT101BeneficiairesCodePays.Name = "lciFrame3MT101BeneficiairesCodePays"
        lciFrame3MT101BeneficiairesCodePays.Size = New System.Drawing.Size(354, 24)
        lciFrame3MT101BeneficiairesCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101BeneficiairesCodePays.Text = "Code pays :"
        lciFrame3MT101BeneficiairesCodePays.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3MT101Beneficiaires3
        '
        esiFrame3MT101Beneficiaires3.CustomizationFormText = "EmptySpaceItem1"
        ' This fixed 10-pixel spacer separates the contact block, which ends with e-mail at 168,
        ' from the national identifier and country code rows.
        esiFrame3MT101Beneficiaires3.Location = New System.Drawing.Point(0, 168)
        esiFrame3MT101Beneficiaires3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3MT101Beneficiaires3.MinSize = New System.Drawing.Size(10, 10)
        esiFrame3MT101Beneficiaires3.Name = "esiFrame3MT101Beneficiaires3"
        esiFrame3MT101Beneficiaires3.Size = New System.Drawing.Size(354, 10)
        esiFrame3MT101Beneficiaires3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101Beneficiaires3.Text = "esiFrame3MT101Beneficiaires3"
        esiFrame3MT101Beneficiaires3.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiFrame3MT101Beneficiaires1
        '
        esiFrame3MT101Beneficiaires1.CustomizationFormText = "esiFrame3MT101Beneficiaires1"
        ' This 5-pixel strip above the detail group is pinned to that height. Extra vertical space
        ' goes to the bottom spacer instead.
        esiFrame3MT101Beneficiaires1.Location = New System.Drawing.Point(0, 0)
        esiFrame3MT101Beneficiaires1.MaxSize = New System.Drawing.Size(0, 5)
        esiFrame3MT101Beneficiaires1.MinSize = New System.Drawing.Size(5, 5)
        esiFrame3MT101Beneficiaires1.Name = "esiFrame3MT101Beneficiaires1"
        esiFrame3MT101Beneficiaires1.Size = New System.Drawing.Size(378, 5)
        esiFrame3MT101Beneficiaires1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3MT101Beneficiaires1.Text = "esiFrame3MT101Beneficiaires1"
        esiFrame3MT101Beneficiaires1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lvfFrame3MT101BeneficiairesREPERE
        '
        lvfFrame3MT101BeneficiairesREPERE.EditorPreferredWidth = 298
        ' This field's caption is hidden with zero text size and distance, so an editor placed in
        ' it would span the full 309-pixel width.
        lvfFrame3MT101BeneficiairesREPERE.Location = New System.Drawing.Point(0, 0)
        lvfFrame3MT101BeneficiairesREPERE.Name = "lvfFrame3MT101BeneficiairesREPERE"
        lvfFrame3MT101BeneficiairesREPERE.Size = New System.Drawing.Size(309, 27)
        lvfFrame3MT101BeneficiairesREPERE.TextSize = New System.Drawing.Size(0, 0)
        lvfFrame3MT101BeneficiairesREPERE.TextToControlDistance = 0
        lvfFrame3MT101BeneficiairesREPERE.TextVisible = False
        '
        'pcFrame3MT101Beneficiaires
        '
        pcFrame3MT101Beneficiaires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The layout control is the panel's only child and fills it.
        pcFrame3MT101Beneficiaires.Controls.Add(lcFrame3MT101Beneficiaires)
        pcFrame3MT101Beneficiaires.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3MT101Beneficiaires.Location = New System.Drawing.Point(0, 0)
        pcFrame3MT101Beneficiaires.Name = "pcFrame3MT101Beneficiaires"
        pcFrame3MT101Beneficiaires.Size = New System.Drawing.Size(1025, 341)
        pcFrame3MT101Beneficiaires.TabIndex = 4
        ' Adding the panel to kpFrame3_RFT2 makes the screen part of the main form. Dock Fill then
        ' makes it take the host's whole client area.
        gfrmMainForm.kpFrame3_RFT2.Controls.Add(pcFrame3MT101Beneficiaires)


        ' EndInit is called on the same components that got BeginInit. Each one then applies the
        ' settings deferred since initialisation began.
        CType(lcFrame3MT101Beneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout on the layout control without forcing an immediate
        ' pass. The panel and host resumes that follow with True trigger layout for the whole
        ' tree.
        lcFrame3MT101Beneficiaires.ResumeLayout(False)
        CType(gcFrame3MT101Beneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvFrame3MT101Beneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3MT101BeneficiairesDOB_AGENCE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3MT101BeneficiairesIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3MT101BeneficiairesBQE_NOM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIIMEMT101BeneficiairesFrame3DetailGroupesRattaches, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3MT101BeneficiairesBQE_CODEPAYS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3MT101BeneficiairesBQE_BIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvcFrame3MT101Beneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3MT101BeneficiairesGROUPES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3MT101Beneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101Beneficiaires2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101BeneficiairesGrilleComptes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3MT101Beneficiaires1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3MT101BeneficiairesDetailDuBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101BeneficiairesEMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101BeneficiairesTelephone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101BeneficiairesCpVille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101BeneficiairesComplement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101BeneficiairesAdressee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101BeneficiairesNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101BeneficiairesCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101BeneficiairesIdentifiantNational, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101BeneficiairesCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101Beneficiaires3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3MT101Beneficiaires1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfFrame3MT101BeneficiairesREPERE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3MT101Beneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel resumes with an immediate layout pass, so its docked layout control is sized
        ' to the panel before the host lays out.
        pcFrame3MT101Beneficiaires.ResumeLayout(True)
        ' The host is resumed last with an immediate layout pass. This sizes the newly added panel
        ' to the host's client area.
        gfrmMainForm.kpFrame3_RFT2.ResumeLayout(True)
    End Sub
#End Region

#End Region
End Module

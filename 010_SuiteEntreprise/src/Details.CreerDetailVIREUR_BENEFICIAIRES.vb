' Builds, at run time, a panel with two parts and adds it to gfrmMainForm.kpFrame3_32. The left
' part is a read-only summary of one beneficiary: code, name, address lines, phone, e-mail,
' national identifier and country code. The right part is a card grid of that beneficiary's bank
' accounts, with a splitter between the two. CreerDetailVIREUR_BENEFICIAIRES creates every control
' into shared fields of the Details module, opens BeginInit and SuspendLayout on them, wires grid,
' view, columns, card fields, layout items and labels together, and then closes everything with
' EndInit and ResumeLayout. No data source and no label text are set here, so the labels and cards
' stay empty until other code fills them through these shared fields.
Imports DevExpress.XtraGauges.Core.Model
Imports TurboDLL.General
Imports DevExpress.XtraGauges.Core.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraTab
Imports DevExpress.ClipboardSource.SpreadsheetML
Imports TurboDLL.Interface
Imports ebics
Imports PGPCrypto
Imports ADODB
Imports Microsoft.Win32.TaskScheduler
Imports Microsoft.VisualBasic.FileIO
Imports DevExpress.XtraExport 
Imports TurboDLL
Imports System.Deployment.Application
Imports DevExpress.XtraGrid.Views.Layout
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Partial Module Details

#Region "Vir Euro"


    ''' <summary>
    ''' Each call creates new instances for all the shared fields and adds one more panel to
    ''' kpFrame3_32. gfrmMainForm and its kpFrame3_32 must already exist, because both are
    ''' dereferenced without a check. Callers that later read these fields see the objects from the
    ''' latest call.
    ''' </summary>
    Sub CreerDetailVIREUR_BENEFICIAIRES()
        ' Every object is created before any property is set, because later assignments link them
        ' to each other (item Control, MainView, LayoutViewField, TemplateCard, Root,
        ' StyleController). A reference that is still Nothing at that point would leave the link
        ' empty.
        lciFrame3VirEuroBeneficiairesGrilleComptes = New DevExpress.XtraLayout.LayoutControlItem()
        ' The grid of bank account cards; it sits in the layout control's right-hand item and uses
        ' the layout view below as its only view.
        gcFrame3VirEuroBeneficiaires = New DevExpress.XtraGrid.GridControl()
        ' A card-style view: each record of the grid is drawn as one card built from the template
        ' card lcvVirEuroBeneficiairesFrame3Detail.
        lvFrame3VirEuroBeneficiaires = New DevExpress.XtraGrid.Views.Layout.LayoutView()
        colVirEuroBeneficiairesFrame3DetailLibelleCompte = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        lvfVirEuroBeneficiairesFrame3DetailDOB_AGENCE = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        colVirEuroBeneficiairesFrame3DetailIBAN = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        lvfVirEuroBeneficiairesFrame3DetailIBAN = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        colVirEuroBeneficiairesFrame3DetailGroupesRattaches = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        ' A memo editor, registered with the grid further down, used to show the multi-line REPERE
        ' value inside each card.
        RIIMEVirEuroBeneficiairesFrame3DetailGroupesRattaches = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        lvfVirEuroBeneficiairesFrame3DetailVIR_REPERE = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        colVirEuroBeneficiairesFrame3DetailBanque = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        lvfVirEuroBeneficiairesFrame3DetailBQE_NOM = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        colVirEuroBeneficiairesFrame3DetailCodePays = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        lvfVirEuroBeneficiairesFrame3DetailBQE_CODEPAYS = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        colVirEuroBeneficiairesFrame3DetailBIC = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        lvfVirEuroBeneficiairesFrame3DetailBQE_BIC = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        ' Template card: the arrangement of the fields within it is copied for every record the
        ' view draws.
        lcvVirEuroBeneficiairesFrame3Detail = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard()
        ' Captioned group inside the card that holds only the REPERE field, giving it a frame with
        ' its own title.
        lcgVirEuroBeneficiairesFrame3DetailGROUPES = New DevExpress.XtraLayout.LayoutControlGroup()
        ' Layout control that positions the nine value labels and the grid; its root group is
        ' lcgFrame3VirEuroBeneficiaires.
        lcFrame3VirEuroBeneficiaires = New DevExpress.XtraLayout.LayoutControl()
        ' The nine LabelControls created here only display values; their captions come from the
        ' layout items that host them.
        lblFrame3VirEuroBeneficiairesCodePays = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirEuroBeneficiairesidentifiantNational = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirEuroBeneficiairesEMail = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirEuroBeneficiairesTelephone = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirEuroBeneficiairesCpVille = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirEuroBeneficiairesComplement = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirEuroBeneficiairesAdresse = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirEuroBeneficiairesCodeBenef = New DevExpress.XtraEditors.LabelControl()
        lblFrame3VirEuroBeneficiairesNom = New DevExpress.XtraEditors.LabelControl()
        ' Root group of the layout control, holding the top spacer, the detail group, the bottom
        ' spacer, the splitter and the grid item.
        lcgFrame3VirEuroBeneficiaires = New DevExpress.XtraLayout.LayoutControlGroup()
        esiFrame3VirEuroBeneficiaires2 = New DevExpress.XtraLayout.EmptySpaceItem()
        ' Splitter between the beneficiary detail (left) and the account grid (right); the user
        ' drags it to move width from one side to the other.
        siFrame3VirEuroBeneficiaires1 = New DevExpress.XtraLayout.SplitterItem()
        lcgFrame3VirEuroBeneficiairesDetailDuBenef = New DevExpress.XtraLayout.LayoutControlGroup()
        lciFrame3VirEuroBeneficiairesEMail = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirEuroBeneficiairesTelephone = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirEuroBeneficiairesCpVille = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirEuroBeneficiairesComplement = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirEuroBeneficiairesAdressee = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirEuroBeneficiairesNom = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirEuroBeneficiairesCodeBenef = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirEuroBeneficiairesIdentifiantNational = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3VirEuroBeneficiairesCodePays = New DevExpress.XtraLayout.LayoutControlItem()
        esiFrame3VirEuroBeneficiaires3 = New DevExpress.XtraLayout.EmptySpaceItem()
        esiFrame3VirEuroBeneficiaires1 = New DevExpress.XtraLayout.EmptySpaceItem()
        ' Outermost container: it holds the layout control and is the only control added to
        ' kpFrame3_32.
        pcFrame3VirEuroBeneficiaires = New DevExpress.XtraEditors.PanelControl()
        ' BeginInit on each ISupportInitialize object defers the processing of property changes
        ' until the matching EndInit. The many cross-references set below are then applied once,
        ' in a consistent state, instead of after every single assignment.
        CType(lciFrame3VirEuroBeneficiairesGrilleComptes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gcFrame3VirEuroBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvFrame3VirEuroBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfVirEuroBeneficiairesFrame3DetailDOB_AGENCE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfVirEuroBeneficiairesFrame3DetailIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIIMEVirEuroBeneficiairesFrame3DetailGroupesRattaches, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfVirEuroBeneficiairesFrame3DetailVIR_REPERE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfVirEuroBeneficiairesFrame3DetailBQE_NOM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfVirEuroBeneficiairesFrame3DetailBQE_CODEPAYS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lvfVirEuroBeneficiairesFrame3DetailBQE_BIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcvVirEuroBeneficiairesFrame3Detail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgVirEuroBeneficiairesFrame3DetailGROUPES, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3VirEuroBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The layout control is also suspended so that WinForms layout is not recalculated while
        ' its child controls are added.
        lcFrame3VirEuroBeneficiaires.SuspendLayout()
        CType(lcgFrame3VirEuroBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroBeneficiaires2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(siFrame3VirEuroBeneficiaires1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3VirEuroBeneficiairesDetailDuBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroBeneficiairesEMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroBeneficiairesTelephone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroBeneficiairesCpVille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroBeneficiairesComplement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroBeneficiairesAdressee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroBeneficiairesNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroBeneficiairesCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroBeneficiairesIdentifiantNational, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirEuroBeneficiairesCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroBeneficiaires3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3VirEuroBeneficiaires1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3VirEuroBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel and its host are suspended as well; both are resumed with ResumeLayout(True)
        ' at the end, which forces one layout pass once the panel is in place.
        pcFrame3VirEuroBeneficiaires.SuspendLayout()
        ' kpFrame3_32 belongs to the main form and receives the finished panel; suspending it
        ' avoids a relayout while the panel is added.
        gfrmMainForm.kpFrame3_32.SuspendLayout()
        '
        'lciFrame3VirEuroBeneficiairesGrilleComptes
        '
        lciFrame3VirEuroBeneficiairesGrilleComptes.Control = gcFrame3VirEuroBeneficiaires
        ' Grid item of the root group. Worked numbers: the detail column takes 363 px, the
        ' splitter 5 px, and this item starts at 363 + 5 = 368 with width 657, so 368 + 657 =
        ' 1025, the full root width.
        lciFrame3VirEuroBeneficiairesGrilleComptes.CustomizationFormText = "lciFrame3VirEuroBeneficiairesGrilleComptes"
        lciFrame3VirEuroBeneficiairesGrilleComptes.Location = New System.Drawing.Point(368, 0)
        lciFrame3VirEuroBeneficiairesGrilleComptes.Name = "lciFrame3VirEuroBeneficiairesGrilleComptes"
        ' With zero padding and Spacing (5, 5, 0, 5), the grid control is inset 5 px on the left,
        ' right and bottom. That gives location 368 + 5 = 373 and size 657 − 10 = 647 by 278 − 5 =
        ' 273, matching the grid's own Location and Size.
        lciFrame3VirEuroBeneficiairesGrilleComptes.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lciFrame3VirEuroBeneficiairesGrilleComptes.Size = New System.Drawing.Size(657, 278)
        lciFrame3VirEuroBeneficiairesGrilleComptes.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 5, 0, 5)
        lciFrame3VirEuroBeneficiairesGrilleComptes.Text = "lciFrame3VirEuroBeneficiairesGrilleComptes"
        ' Zero text size and hidden text make the item show the grid with no caption next to it.
        lciFrame3VirEuroBeneficiairesGrilleComptes.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3VirEuroBeneficiairesGrilleComptes.TextToControlDistance = 0
        lciFrame3VirEuroBeneficiairesGrilleComptes.TextVisible = False
        '
        'gcFrame3VirEuroBeneficiaires
        '
        gcFrame3VirEuroBeneficiaires.EmbeddedNavigator.Buttons.Append.Visible = False
        ' Hides the editing and paging buttons of the embedded navigator, so only the navigator
        ' buttons not switched off here stay usable. Together with AllowEdit = False on every
        ' column, this keeps the grid read-only from the user's side.
        gcFrame3VirEuroBeneficiaires.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        gcFrame3VirEuroBeneficiaires.EmbeddedNavigator.Buttons.Edit.Visible = False
        gcFrame3VirEuroBeneficiaires.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        gcFrame3VirEuroBeneficiaires.EmbeddedNavigator.Buttons.NextPage.Visible = False
        gcFrame3VirEuroBeneficiaires.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        gcFrame3VirEuroBeneficiaires.EmbeddedNavigator.Buttons.Remove.Visible = False
        ' In the navigator text, {0} is replaced by the current record number and {1} by the
        ' record count, for example "Compte 2/3".
        gcFrame3VirEuroBeneficiaires.EmbeddedNavigator.TextStringFormat = "Compte {0}/{1}"
        gcFrame3VirEuroBeneficiaires.Location = New System.Drawing.Point(373, 0)
        ' The layout view must be both the MainView and a member of ViewCollection for the grid to
        ' draw through it.
        gcFrame3VirEuroBeneficiaires.MainView = lvFrame3VirEuroBeneficiaires
        gcFrame3VirEuroBeneficiaires.Name = "gcFrame3VirEuroBeneficiaires"
        ' The memo editor is added to the grid's RepositoryItems so that the REPERE column can
        ' point to it through ColumnEdit.
        gcFrame3VirEuroBeneficiaires.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIIMEVirEuroBeneficiairesFrame3DetailGroupesRattaches})
        gcFrame3VirEuroBeneficiaires.Size = New System.Drawing.Size(647, 273)
        ' TabIndex values inside the layout control start at 4 for the labels and put the grid at
        ' 11.
        gcFrame3VirEuroBeneficiaires.TabIndex = 11
        gcFrame3VirEuroBeneficiaires.UseEmbeddedNavigator = True
        gcFrame3VirEuroBeneficiaires.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {lvFrame3VirEuroBeneficiaires})
        '
        'lvFrame3VirEuroBeneficiaires
        '
        lvFrame3VirEuroBeneficiaires.Appearance.ViewBackground.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        ' The light blue background is applied only while TurboDLL.General.gblnAfficherLogoTurbo
        ' is True; otherwise the view keeps its default background.
        lvFrame3VirEuroBeneficiaires.Appearance.ViewBackground.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        lvFrame3VirEuroBeneficiaires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Card caption: the text returned by TurboDLL.General.Traduire for "Compte bancaire N°",
        ' followed by record number and count, so the second of three cards is titled with "2/3"
        ' after the returned text.
        lvFrame3VirEuroBeneficiaires.CardCaptionFormat = TurboDLL.General.Traduire("Compte bancaire N°") & "{0}/{1}"
        ' Minimum card size of 317 by 215, slightly wider than the 315 px fields of the template
        ' card, which keeps every field fully visible inside a card.
        lvFrame3VirEuroBeneficiaires.CardMinSize = New System.Drawing.Size(317, 215)
        ' Six columns, each tied below to one field of the template card; a column without a
        ' LayoutViewField would not appear in the cards.
        lvFrame3VirEuroBeneficiaires.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() {colVirEuroBeneficiairesFrame3DetailLibelleCompte, colVirEuroBeneficiairesFrame3DetailIBAN, colVirEuroBeneficiairesFrame3DetailGroupesRattaches, colVirEuroBeneficiairesFrame3DetailBanque, colVirEuroBeneficiairesFrame3DetailCodePays, colVirEuroBeneficiairesFrame3DetailBIC})
        lvFrame3VirEuroBeneficiaires.GridControl = gcFrame3VirEuroBeneficiaires
        lvFrame3VirEuroBeneficiaires.Name = "lvFrame3VirEuroBeneficiaires"
        ' Scrollbars are never shown; the stretch options below make the cards adapt to the view
        ' size instead.
        lvFrame3VirEuroBeneficiaires.OptionsBehavior.ScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        ' Cards stretch to the width of the view in multi-record mode and to both width and height
        ' in single-record mode, so the account data fills the grid area when the splitter moves.
        lvFrame3VirEuroBeneficiaires.OptionsMultiRecordMode.StretchCardToViewWidth = True
        lvFrame3VirEuroBeneficiaires.OptionsSingleRecordMode.StretchCardToViewHeight = True
        lvFrame3VirEuroBeneficiaires.OptionsSingleRecordMode.StretchCardToViewWidth = True
        ' Cards that do not fit completely are still drawn partly rather than being hidden.
        lvFrame3VirEuroBeneficiaires.OptionsView.CardArrangeRule = DevExpress.XtraGrid.Views.Layout.LayoutCardArrangeRule.AllowPartialCards
        lvFrame3VirEuroBeneficiaires.OptionsView.ShowHeaderPanel = False
        ' Column mode arranges the cards from top to bottom in columns.
        lvFrame3VirEuroBeneficiaires.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.Column
        ' The header panel and the filter customization are disabled, leaving the user no way to
        ' change which accounts are shown.
        lvFrame3VirEuroBeneficiaires.OptionsCustomization.AllowFilter = False
        ' Clones of this view are not kept in step with later changes made to it.
        lvFrame3VirEuroBeneficiaires.SynchronizeClones = False
        ' The template card decides where each field appears inside every card; its items are
        ' listed further down.
        lvFrame3VirEuroBeneficiaires.TemplateCard = lcvVirEuroBeneficiairesFrame3Detail
        '
        'colVirEuroBeneficiairesFrame3DetailLibelleCompte
        '
        colVirEuroBeneficiairesFrame3DetailLibelleCompte.Caption = "Libellé du compte"
        ' The column captioned "Libellé du compte" reads the field named DOB_AGENCE; its card
        ' field carries that field name.
        colVirEuroBeneficiairesFrame3DetailLibelleCompte.FieldName = "DOB_AGENCE"
        colVirEuroBeneficiairesFrame3DetailLibelleCompte.LayoutViewField = lvfVirEuroBeneficiairesFrame3DetailDOB_AGENCE
        colVirEuroBeneficiairesFrame3DetailLibelleCompte.Name = "colVirEuroBeneficiairesFrame3DetailLibelleCompte"
        ' Editing is turned off on this and the five other columns.
        colVirEuroBeneficiairesFrame3DetailLibelleCompte.OptionsColumn.AllowEdit = False
        ' A non-default UnboundType makes the grid treat the column as unbound of type String. Its
        ' values then come through the grid's unbound-column mechanism instead of directly from a
        ' data source field with this FieldName.
        colVirEuroBeneficiairesFrame3DetailLibelleCompte.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'lvfVirEuroBeneficiairesFrame3DetailDOB_AGENCE
        '
        lvfVirEuroBeneficiairesFrame3DetailDOB_AGENCE.EditorPreferredWidth = 213
        ' Card fields are stacked at 27 px steps: DOB_AGENCE at y 0, IBAN at y 27, BQE_NOM at y
        ' 54, then BQE_BIC and BQE_CODEPAYS side by side at y 81.
        lvfVirEuroBeneficiairesFrame3DetailDOB_AGENCE.Location = New System.Drawing.Point(0, 0)
        lvfVirEuroBeneficiairesFrame3DetailDOB_AGENCE.Name = "lvfVirEuroBeneficiairesFrame3DetailDOB_AGENCE"
        lvfVirEuroBeneficiairesFrame3DetailDOB_AGENCE.Size = New System.Drawing.Size(315, 27)
        ' The same 86 px caption width is used for DOB_AGENCE, IBAN, BQE_NOM and BQE_BIC, so their
        ' values start at the same horizontal position.
        lvfVirEuroBeneficiairesFrame3DetailDOB_AGENCE.TextSize = New System.Drawing.Size(86, 13)
        '
        'colVirEuroBeneficiairesFrame3DetailIBAN
        '
        colVirEuroBeneficiairesFrame3DetailIBAN.Caption = "IBAN"
        colVirEuroBeneficiairesFrame3DetailIBAN.FieldName = "IBAN"
        colVirEuroBeneficiairesFrame3DetailIBAN.LayoutViewField = lvfVirEuroBeneficiairesFrame3DetailIBAN
        colVirEuroBeneficiairesFrame3DetailIBAN.Name = "colVirEuroBeneficiairesFrame3DetailIBAN"
        colVirEuroBeneficiairesFrame3DetailIBAN.OptionsColumn.AllowEdit = False
        colVirEuroBeneficiairesFrame3DetailIBAN.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'lvfVirEuroBeneficiairesFrame3DetailIBAN
        '
        lvfVirEuroBeneficiairesFrame3DetailIBAN.EditorPreferredWidth = 213
        lvfVirEuroBeneficiairesFrame3DetailIBAN.Location = New System.Drawing.Point(0, 27)
        lvfVirEuroBeneficiairesFrame3DetailIBAN.Name = "lvfVirEuroBeneficiairesFrame3DetailIBAN"
        lvfVirEuroBeneficiairesFrame3DetailIBAN.Size = New System.Drawing.Size(315, 27)
        lvfVirEuroBeneficiairesFrame3DetailIBAN.TextSize = New System.Drawing.Size(86, 13)
        '
        'colVirEuroBeneficiairesFrame3DetailGroupesRattaches
        '
        colVirEuroBeneficiairesFrame3DetailGroupesRattaches.Caption = " "
        ' The REPERE value is shown with the read-only memo editor, so text over several lines
        ' stays readable inside the card.
        colVirEuroBeneficiairesFrame3DetailGroupesRattaches.ColumnEdit = RIIMEVirEuroBeneficiairesFrame3DetailGroupesRattaches
        ' This column is bound to REPERE; its caption is a single space, and its card field hides
        ' its text, so the only title shown is the surrounding group caption.
        colVirEuroBeneficiairesFrame3DetailGroupesRattaches.FieldName = "REPERE"
        colVirEuroBeneficiairesFrame3DetailGroupesRattaches.LayoutViewField = lvfVirEuroBeneficiairesFrame3DetailVIR_REPERE
        colVirEuroBeneficiairesFrame3DetailGroupesRattaches.Name = "colVirEuroBeneficiairesFrame3DetailGroupesRattaches"
        ' Editing is disabled twice for REPERE: by AllowEdit here and by ReadOnly on the memo
        ' editor.
        colVirEuroBeneficiairesFrame3DetailGroupesRattaches.OptionsColumn.AllowEdit = False
        colVirEuroBeneficiairesFrame3DetailGroupesRattaches.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'RIIMEVirEuroBeneficiairesFrame3DetailGroupesRattaches
        '
        RIIMEVirEuroBeneficiairesFrame3DetailGroupesRattaches.Name = "RIIMEVirEuroBeneficiairesFrame3DetailGroupesRattaches"
        ' Even if a cell editor opens, the memo editor will not accept changes.
        RIIMEVirEuroBeneficiairesFrame3DetailGroupesRattaches.ReadOnly = True
        '
        'lvfVirEuroBeneficiairesFrame3DetailVIR_REPERE
        '
        lvfVirEuroBeneficiairesFrame3DetailVIR_REPERE.EditorPreferredWidth = 298
        ' Location (0, 0) is relative to the group lcgVirEuroBeneficiairesFrame3DetailGROUPES, not
        ' to the card.
        lvfVirEuroBeneficiairesFrame3DetailVIR_REPERE.Location = New System.Drawing.Point(0, 0)
        lvfVirEuroBeneficiairesFrame3DetailVIR_REPERE.Name = "lvfVirEuroBeneficiairesFrame3DetailVIR_REPERE"
        ' 309 by 29 fits within the 315 by 53 group once the group's padding and its caption
        ' height are deducted.
        lvfVirEuroBeneficiairesFrame3DetailVIR_REPERE.Size = New System.Drawing.Size(309, 29)
        ' No caption text is reserved, so the memo editor takes the whole width of the field.
        lvfVirEuroBeneficiairesFrame3DetailVIR_REPERE.TextSize = New System.Drawing.Size(0, 0)
        lvfVirEuroBeneficiairesFrame3DetailVIR_REPERE.TextToControlDistance = 0
        lvfVirEuroBeneficiairesFrame3DetailVIR_REPERE.TextVisible = False
        '
        'colVirEuroBeneficiairesFrame3DetailBanque
        '
        colVirEuroBeneficiairesFrame3DetailBanque.Caption = "Banque"
        colVirEuroBeneficiairesFrame3DetailBanque.FieldName = "BQE_NOM"
        colVirEuroBeneficiairesFrame3DetailBanque.LayoutViewField = lvfVirEuroBeneficiairesFrame3DetailBQE_NOM
        colVirEuroBeneficiairesFrame3DetailBanque.Name = "colVirEuroBeneficiairesFrame3DetailBanque"
        colVirEuroBeneficiairesFrame3DetailBanque.OptionsColumn.AllowEdit = False
        colVirEuroBeneficiairesFrame3DetailBanque.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'lvfVirEuroBeneficiairesFrame3DetailBQE_NOM
        '
        lvfVirEuroBeneficiairesFrame3DetailBQE_NOM.EditorPreferredWidth = 213
        ' Third row of the card at y 54 = 2 × 27.
        lvfVirEuroBeneficiairesFrame3DetailBQE_NOM.Location = New System.Drawing.Point(0, 54)
        lvfVirEuroBeneficiairesFrame3DetailBQE_NOM.Name = "lvfVirEuroBeneficiairesFrame3DetailBQE_NOM"
        lvfVirEuroBeneficiairesFrame3DetailBQE_NOM.Size = New System.Drawing.Size(315, 27)
        lvfVirEuroBeneficiairesFrame3DetailBQE_NOM.TextSize = New System.Drawing.Size(86, 13)
        '
        'colVirEuroBeneficiairesFrame3DetailCodePays
        '
        colVirEuroBeneficiairesFrame3DetailCodePays.Caption = "Code pays"
        colVirEuroBeneficiairesFrame3DetailCodePays.FieldName = "BQE_CODEPAYS"
        colVirEuroBeneficiairesFrame3DetailCodePays.LayoutViewField = lvfVirEuroBeneficiairesFrame3DetailBQE_CODEPAYS
        colVirEuroBeneficiairesFrame3DetailCodePays.Name = "colVirEuroBeneficiairesFrame3DetailCodePays"
        colVirEuroBeneficiairesFrame3DetailCodePays.OptionsColumn.AllowEdit = False
        colVirEuroBeneficiairesFrame3DetailCodePays.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'lvfVirEuroBeneficiairesFrame3DetailBQE_CODEPAYS
        '
        lvfVirEuroBeneficiairesFrame3DetailBQE_CODEPAYS.EditorPreferredWidth = 29
        ' BQE_CODEPAYS starts at x 215, exactly where the 215 px wide BQE_BIC field ends, and is
        ' 100 px wide. 215 + 100 = 315 matches the width of the full-width rows above.
        lvfVirEuroBeneficiairesFrame3DetailBQE_CODEPAYS.Location = New System.Drawing.Point(215, 81)
        lvfVirEuroBeneficiairesFrame3DetailBQE_CODEPAYS.Name = "lvfVirEuroBeneficiairesFrame3DetailBQE_CODEPAYS"
        lvfVirEuroBeneficiairesFrame3DetailBQE_CODEPAYS.Size = New System.Drawing.Size(100, 27)
        ' AutoSize text alignment lets this field size its own caption (55 px) instead of using
        ' the 86 px shared by the other fields.
        lvfVirEuroBeneficiairesFrame3DetailBQE_CODEPAYS.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        lvfVirEuroBeneficiairesFrame3DetailBQE_CODEPAYS.TextSize = New System.Drawing.Size(55, 13)
        ' A 5 px gap separates the "Code pays" caption from its value.
        lvfVirEuroBeneficiairesFrame3DetailBQE_CODEPAYS.TextToControlDistance = 5
        '
        'colVirEuroBeneficiairesFrame3DetailBIC
        '
        colVirEuroBeneficiairesFrame3DetailBIC.Caption = "BIC"
        colVirEuroBeneficiairesFrame3DetailBIC.FieldName = "BQE_BIC"
        colVirEuroBeneficiairesFrame3DetailBIC.LayoutViewField = lvfVirEuroBeneficiairesFrame3DetailBQE_BIC
        colVirEuroBeneficiairesFrame3DetailBIC.Name = "colVirEuroBeneficiairesFrame3DetailBIC"
        colVirEuroBeneficiairesFrame3DetailBIC.OptionsColumn.AllowEdit = False
        colVirEuroBeneficiairesFrame3DetailBIC.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'lvfVirEuroBeneficiairesFrame3DetailBQE_BIC
        '
        lvfVirEuroBeneficiairesFrame3DetailBQE_BIC.EditorPreferredWidth = 113
        ' BIC shares the fourth row (y 81 = 3 × 27) with the country code, on its left half.
        lvfVirEuroBeneficiairesFrame3DetailBQE_BIC.Location = New System.Drawing.Point(0, 81)
        lvfVirEuroBeneficiairesFrame3DetailBQE_BIC.Name = "lvfVirEuroBeneficiairesFrame3DetailBQE_BIC"
        ' Narrower than the other rows (215 instead of 315) to leave room for the country code
        ' field to its right.
        lvfVirEuroBeneficiairesFrame3DetailBQE_BIC.Size = New System.Drawing.Size(215, 27)
        lvfVirEuroBeneficiairesFrame3DetailBQE_BIC.TextSize = New System.Drawing.Size(86, 13)
        '
        'lcvVirEuroBeneficiairesFrame3Detail
        '
        lcvVirEuroBeneficiairesFrame3Detail.CustomizationFormText = "layoutViewTemplateCard"
        lcvVirEuroBeneficiairesFrame3Detail.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        ' The template card holds five fields and the REPERE group; any field that should appear
        ' in cards must be placed in this list.
        lcvVirEuroBeneficiairesFrame3Detail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lvfVirEuroBeneficiairesFrame3DetailDOB_AGENCE, lvfVirEuroBeneficiairesFrame3DetailIBAN, lcgVirEuroBeneficiairesFrame3DetailGROUPES, lvfVirEuroBeneficiairesFrame3DetailBQE_NOM, lvfVirEuroBeneficiairesFrame3DetailBQE_CODEPAYS, lvfVirEuroBeneficiairesFrame3DetailBQE_BIC})
        lcvVirEuroBeneficiairesFrame3Detail.Name = "layoutViewTemplateCard"
        ' Padding of 9 px on the left and right and 1 px on the top and bottom inside each card.
        lcvVirEuroBeneficiairesFrame3Detail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcvVirEuroBeneficiairesFrame3Detail.Text = "TemplateCard"
        '
        'lcgVirEuroBeneficiairesFrame3DetailGROUPES
        '
        lcgVirEuroBeneficiairesFrame3DetailGROUPES.CustomizationFormText = "Group1"
        ' The group contains only the REPERE field, framing it under its caption.
        lcgVirEuroBeneficiairesFrame3DetailGROUPES.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lvfVirEuroBeneficiairesFrame3DetailVIR_REPERE})
        ' The group starts at y 108 = 81 + 27, right below the BIC/country code row, and is 53 px
        ' high, so the card content ends at y 161.
        lcgVirEuroBeneficiairesFrame3DetailGROUPES.Location = New System.Drawing.Point(0, 108)
        lcgVirEuroBeneficiairesFrame3DetailGROUPES.Name = "lcgVirEuroBeneficiairesFrame3DetailGROUPES"
        lcgVirEuroBeneficiairesFrame3DetailGROUPES.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgVirEuroBeneficiairesFrame3DetailGROUPES.Size = New System.Drawing.Size(315, 53)
        ' Caption shown above the REPERE value inside each card.
        lcgVirEuroBeneficiairesFrame3DetailGROUPES.Text = "Groupe(s) rattaché(s)"
        '
        'lcFrame3VirEuroBeneficiaires
        '
        lcFrame3VirEuroBeneficiaires.AllowCustomizationMenu = False
        ' Ten controls are hosted: nine value labels and the grid. Each must also be attached to a
        ' layout item (through its Control property) to be placed by the layout control.
        lcFrame3VirEuroBeneficiaires.Controls.Add(lblFrame3VirEuroBeneficiairesCodePays)
        lcFrame3VirEuroBeneficiaires.Controls.Add(lblFrame3VirEuroBeneficiairesidentifiantNational)
        lcFrame3VirEuroBeneficiaires.Controls.Add(lblFrame3VirEuroBeneficiairesEMail)
        lcFrame3VirEuroBeneficiaires.Controls.Add(lblFrame3VirEuroBeneficiairesTelephone)
        lcFrame3VirEuroBeneficiaires.Controls.Add(lblFrame3VirEuroBeneficiairesCpVille)
        lcFrame3VirEuroBeneficiaires.Controls.Add(lblFrame3VirEuroBeneficiairesComplement)
        lcFrame3VirEuroBeneficiaires.Controls.Add(gcFrame3VirEuroBeneficiaires)
        lcFrame3VirEuroBeneficiaires.Controls.Add(lblFrame3VirEuroBeneficiairesAdresse)
        lcFrame3VirEuroBeneficiaires.Controls.Add(lblFrame3VirEuroBeneficiairesCodeBenef)
        lcFrame3VirEuroBeneficiaires.Controls.Add(lblFrame3VirEuroBeneficiairesNom)
        ' The layout control fills the panel, which itself fills kpFrame3_32, so the whole screen
        ' area follows the host's size.
        lcFrame3VirEuroBeneficiaires.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3VirEuroBeneficiaires.Location = New System.Drawing.Point(0, 0)
        lcFrame3VirEuroBeneficiaires.Name = "lcFrame3VirEuroBeneficiaires"
        ' The root group set here decides the arrangement; its Name is "Root".
        lcFrame3VirEuroBeneficiaires.Root = lcgFrame3VirEuroBeneficiaires
        ' 1025 by 278 is the design size; Dock = Fill overrides it at run time.
        lcFrame3VirEuroBeneficiaires.Size = New System.Drawing.Size(1025, 278)
        lcFrame3VirEuroBeneficiaires.TabIndex = 1
        lcFrame3VirEuroBeneficiaires.Text = "LayoutControl1"
        '
        'lblFrame3VirEuroBeneficiairesCodePays
        '
        lblFrame3VirEuroBeneficiairesCodePays.Location = New System.Drawing.Point(146, 239)
        ' Label positions follow their layout items: x 146 is right of the 128 px captions, and y
        ' steps by 24 px from 37 (code) through 181 (e-mail).
        lblFrame3VirEuroBeneficiairesCodePays.Name = "lblFrame3VirEuroBeneficiairesCodePays"
        ' 203 by 20 for each label, the space left inside a 339 px by 24 px layout item after its
        ' caption and margins.
        lblFrame3VirEuroBeneficiairesCodePays.Size = New System.Drawing.Size(203, 20)
        ' StyleController hands the label's appearance over to the layout control, so the labels
        ' share its look.
        lblFrame3VirEuroBeneficiairesCodePays.StyleController = lcFrame3VirEuroBeneficiaires
        lblFrame3VirEuroBeneficiairesCodePays.TabIndex = 13
        '
        'lblFrame3VirEuroBeneficiairesidentifiantNational
        '
        lblFrame3VirEuroBeneficiairesidentifiantNational.Location = New System.Drawing.Point(146, 215)
        ' At y 215 = 181 + 24 + 10: the e-mail row, then the 10 px spacer
        ' esiFrame3VirEuroBeneficiaires3, then this label.
        lblFrame3VirEuroBeneficiairesidentifiantNational.Name = "lblFrame3VirEuroBeneficiairesidentifiantNational"
        lblFrame3VirEuroBeneficiairesidentifiantNational.Size = New System.Drawing.Size(203, 20)
        lblFrame3VirEuroBeneficiairesidentifiantNational.StyleController = lcFrame3VirEuroBeneficiaires
        lblFrame3VirEuroBeneficiairesidentifiantNational.TabIndex = 12
        '
        'lblFrame3VirEuroBeneficiairesEMail
        '
        lblFrame3VirEuroBeneficiairesEMail.Location = New System.Drawing.Point(146, 181)
        ' Set at y 181 by the e-mail layout item at y 144 inside the detail group.
        lblFrame3VirEuroBeneficiairesEMail.Name = "lblFrame3VirEuroBeneficiairesEMail"
        lblFrame3VirEuroBeneficiairesEMail.Size = New System.Drawing.Size(203, 20)
        lblFrame3VirEuroBeneficiairesEMail.StyleController = lcFrame3VirEuroBeneficiaires
        lblFrame3VirEuroBeneficiairesEMail.TabIndex = 10
        '
        'lblFrame3VirEuroBeneficiairesTelephone
        '
        lblFrame3VirEuroBeneficiairesTelephone.Location = New System.Drawing.Point(146, 157)
        lblFrame3VirEuroBeneficiairesTelephone.Name = "lblFrame3VirEuroBeneficiairesTelephone"
        lblFrame3VirEuroBeneficiairesTelephone.Size = New System.Drawing.Size(203, 20)
        lblFrame3VirEuroBeneficiairesTelephone.StyleController = lcFrame3VirEuroBeneficiaires
        lblFrame3VirEuroBeneficiairesTelephone.TabIndex = 9
        '
        'lblFrame3VirEuroBeneficiairesCpVille
        '
        lblFrame3VirEuroBeneficiairesCpVille.Location = New System.Drawing.Point(146, 133)
        lblFrame3VirEuroBeneficiairesCpVille.Name = "lblFrame3VirEuroBeneficiairesCpVille"
        lblFrame3VirEuroBeneficiairesCpVille.Size = New System.Drawing.Size(203, 20)
        lblFrame3VirEuroBeneficiairesCpVille.StyleController = lcFrame3VirEuroBeneficiaires
        lblFrame3VirEuroBeneficiairesCpVille.TabIndex = 8
        '
        'lblFrame3VirEuroBeneficiairesComplement
        '
        lblFrame3VirEuroBeneficiairesComplement.Location = New System.Drawing.Point(146, 109)
        lblFrame3VirEuroBeneficiairesComplement.Name = "lblFrame3VirEuroBeneficiairesComplement"
        lblFrame3VirEuroBeneficiairesComplement.Size = New System.Drawing.Size(203, 20)
        lblFrame3VirEuroBeneficiairesComplement.StyleController = lcFrame3VirEuroBeneficiaires
        lblFrame3VirEuroBeneficiairesComplement.TabIndex = 7
        '
        'lblFrame3VirEuroBeneficiairesAdresse
        '
        lblFrame3VirEuroBeneficiairesAdresse.Location = New System.Drawing.Point(146, 85)
        lblFrame3VirEuroBeneficiairesAdresse.Name = "lblFrame3VirEuroBeneficiairesAdresse"
        lblFrame3VirEuroBeneficiairesAdresse.Size = New System.Drawing.Size(203, 20)
        lblFrame3VirEuroBeneficiairesAdresse.StyleController = lcFrame3VirEuroBeneficiaires
        lblFrame3VirEuroBeneficiairesAdresse.TabIndex = 6
        '
        'lblFrame3VirEuroBeneficiairesCodeBenef
        '
        lblFrame3VirEuroBeneficiairesCodeBenef.Location = New System.Drawing.Point(146, 37)
        ' Code bénéficiaire is the first row of the detail group, at y 37, while its TabIndex 5
        ' comes after the name label's 4.
        lblFrame3VirEuroBeneficiairesCodeBenef.Name = "lblFrame3VirEuroBeneficiairesCodeBenef"
        lblFrame3VirEuroBeneficiairesCodeBenef.Size = New System.Drawing.Size(203, 20)
        lblFrame3VirEuroBeneficiairesCodeBenef.StyleController = lcFrame3VirEuroBeneficiaires
        lblFrame3VirEuroBeneficiairesCodeBenef.TabIndex = 5
        '
        'lblFrame3VirEuroBeneficiairesNom
        '
        lblFrame3VirEuroBeneficiairesNom.Location = New System.Drawing.Point(146, 61)
        ' Name row at y 61 = 37 + 24; TabIndex 4 makes it the first of the labels in tab order.
        lblFrame3VirEuroBeneficiairesNom.Name = "lblFrame3VirEuroBeneficiairesNom"
        lblFrame3VirEuroBeneficiairesNom.Size = New System.Drawing.Size(203, 20)
        lblFrame3VirEuroBeneficiairesNom.StyleController = lcFrame3VirEuroBeneficiaires
        lblFrame3VirEuroBeneficiairesNom.TabIndex = 4
        '
        'lcgFrame3VirEuroBeneficiaires
        '
        lcgFrame3VirEuroBeneficiaires.CustomizationFormText = "lcgFrame3VirEuroBeneficiaires"
        ' Hidden borders on the root group, so only the detail group's own frame is drawn.
        lcgFrame3VirEuroBeneficiaires.GroupBordersVisible = False
        ' Root items and their sizes must add up to 1025 by 278. The left column is 5 (spacer) +
        ' 260 (detail) + 13 (spacer) = 278 high, and its width is 363 + 5 (splitter) + 657 (grid)
        ' = 1025.
        lcgFrame3VirEuroBeneficiaires.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiFrame3VirEuroBeneficiaires2, lciFrame3VirEuroBeneficiairesGrilleComptes, siFrame3VirEuroBeneficiaires1, lcgFrame3VirEuroBeneficiairesDetailDuBenef, esiFrame3VirEuroBeneficiaires1})
        lcgFrame3VirEuroBeneficiaires.Location = New System.Drawing.Point(0, 0)
        ' The root group is named "Root", as expected by the layout designer; code looking it up
        ' must use this name.
        lcgFrame3VirEuroBeneficiaires.Name = "Root"
        lcgFrame3VirEuroBeneficiaires.Size = New System.Drawing.Size(1025, 278)
        ' Zero spacing on the root avoids an extra margin around the whole layout.
        lcgFrame3VirEuroBeneficiaires.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3VirEuroBeneficiaires.Text = "Root"
        lcgFrame3VirEuroBeneficiaires.TextVisible = False
        '
        'esiFrame3VirEuroBeneficiaires2
        '
        esiFrame3VirEuroBeneficiaires2.CustomizationFormText = "esiFrame3VirEuroBeneficiaires2"
        ' Bottom spacer of the left column, starting at y 265 = 5 + 260, right below the detail
        ' group.
        esiFrame3VirEuroBeneficiaires2.Location = New System.Drawing.Point(0, 265)
        ' Custom constraints with a 1 by 1 minimum let this spacer shrink almost to nothing, so
        ' the detail group can keep its rows when the panel gets shorter.
        esiFrame3VirEuroBeneficiaires2.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3VirEuroBeneficiaires2.Name = "esiFrame3VirEuroBeneficiaires2"
        esiFrame3VirEuroBeneficiaires2.Size = New System.Drawing.Size(363, 13)
        esiFrame3VirEuroBeneficiaires2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroBeneficiaires2.Text = "esiFrame3VirEuroBeneficiaires2"
        esiFrame3VirEuroBeneficiaires2.TextSize = New System.Drawing.Size(0, 0)
        '
        'siFrame3VirEuroBeneficiaires1
        '
        siFrame3VirEuroBeneficiaires1.AllowHotTrack = True
        siFrame3VirEuroBeneficiaires1.CustomizationFormText = "siFrame3VirEuroBeneficiaires1"
        ' The splitter sits at x 363, between the left column (0 to 363) and the grid item (368
        ' onwards).
        siFrame3VirEuroBeneficiaires1.Location = New System.Drawing.Point(363, 0)
        siFrame3VirEuroBeneficiaires1.Name = "siFrame3VirEuroBeneficiaires1"
        ' 5 px wide and the full 278 px high, so dragging it resizes both the detail column and
        ' the grid.
        siFrame3VirEuroBeneficiaires1.Size = New System.Drawing.Size(5, 278)
        '
        'lcgFrame3VirEuroBeneficiairesDetailDuBenef
        '
        lcgFrame3VirEuroBeneficiairesDetailDuBenef.CustomizationFormText = "Détail du bénéficiaire sélectionné"
        ' Ten items: nine captioned rows, one per label, plus a 10 px spacer between the e-mail
        ' and national identifier rows.
        lcgFrame3VirEuroBeneficiairesDetailDuBenef.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirEuroBeneficiairesEMail, lciFrame3VirEuroBeneficiairesTelephone, lciFrame3VirEuroBeneficiairesCpVille, lciFrame3VirEuroBeneficiairesComplement, lciFrame3VirEuroBeneficiairesAdressee, lciFrame3VirEuroBeneficiairesNom, lciFrame3VirEuroBeneficiairesCodeBenef, lciFrame3VirEuroBeneficiairesIdentifiantNational, lciFrame3VirEuroBeneficiairesCodePays, esiFrame3VirEuroBeneficiaires3})
        ' Placed at y 5, below the 5 px top spacer esiFrame3VirEuroBeneficiaires1.
        lcgFrame3VirEuroBeneficiairesDetailDuBenef.Location = New System.Drawing.Point(0, 5)
        lcgFrame3VirEuroBeneficiairesDetailDuBenef.Name = "lcgFrame3VirEuroBeneficiairesDetailDuBenef"
        ' Padding of 9 px left and right and 1 px top and bottom inside the detail group's frame.
        lcgFrame3VirEuroBeneficiairesDetailDuBenef.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        lcgFrame3VirEuroBeneficiairesDetailDuBenef.Size = New System.Drawing.Size(363, 260)
        ' Group caption, identical to its CustomizationFormText.
        lcgFrame3VirEuroBeneficiairesDetailDuBenef.Text = "Détail du bénéficiaire sélectionné"
        '
        'lciFrame3VirEuroBeneficiairesEMail
        '
        lciFrame3VirEuroBeneficiairesEMail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont must be True for the bold Tahoma caption font set on the line above to take
        ' effect; the same pair of lines is repeated on every bold caption.
        lciFrame3VirEuroBeneficiairesEMail.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroBeneficiairesEMail.Control = lblFrame3VirEuroBeneficiairesEMail
        lciFrame3VirEuroBeneficiairesEMail.CustomizationFormText = "E-mail :"
        lciFrame3VirEuroBeneficiairesEMail.Location = New System.Drawing.Point(0, 144)
        ' A width of 0 in MaxSize leaves the width unconstrained, while the heights of 24 in both
        ' MaxSize and MinSize pin the row to exactly 24 px once SizeConstraintsType is Custom.
        lciFrame3VirEuroBeneficiairesEMail.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroBeneficiairesEMail.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3VirEuroBeneficiairesEMail.Name = "lciFrame3VirEuroBeneficiairesEMail"
        lciFrame3VirEuroBeneficiairesEMail.Size = New System.Drawing.Size(339, 24)
        ' Custom is needed for the MinSize and MaxSize above to apply; otherwise the layout
        ' control works out the row size itself.
        lciFrame3VirEuroBeneficiairesEMail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroBeneficiairesEMail.Text = "E-mail :"
        ' Every row reserves 128 px for its caption, so all nine values start at the same x (146
        ' in the layout control).
        lciFrame3VirEuroBeneficiairesEMail.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroBeneficiairesTelephone
        '
        lciFrame3VirEuroBeneficiairesTelephone.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroBeneficiairesTelephone.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroBeneficiairesTelephone.Control = lblFrame3VirEuroBeneficiairesTelephone
        lciFrame3VirEuroBeneficiairesTelephone.CustomizationFormText = "Téléphone :"
        ' Telephone row at y 120 = 5 × 24, directly above e-mail at 144.
        lciFrame3VirEuroBeneficiairesTelephone.Location = New System.Drawing.Point(0, 120)
        lciFrame3VirEuroBeneficiairesTelephone.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroBeneficiairesTelephone.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3VirEuroBeneficiairesTelephone.Name = "lciFrame3VirEuroBeneficiairesTelephone"
        lciFrame3VirEuroBeneficiairesTelephone.Size = New System.Drawing.Size(339, 24)
        lciFrame3VirEuroBeneficiairesTelephone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroBeneficiairesTelephone.Text = "Téléphone :"
        lciFrame3VirEuroBeneficiairesTelephone.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroBeneficiairesCpVille
        '
        lciFrame3VirEuroBeneficiairesCpVille.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroBeneficiairesCpVille.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroBeneficiairesCpVille.Control = lblFrame3VirEuroBeneficiairesCpVille
        lciFrame3VirEuroBeneficiairesCpVille.CustomizationFormText = "CP -Ville :"
        ' Rows from code to e-mail follow 24 px steps: 0, 24, 48, 72, 96, 120, 144.
        lciFrame3VirEuroBeneficiairesCpVille.Location = New System.Drawing.Point(0, 96)
        lciFrame3VirEuroBeneficiairesCpVille.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroBeneficiairesCpVille.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3VirEuroBeneficiairesCpVille.Name = "lciFrame3VirEuroBeneficiairesCpVille"
        lciFrame3VirEuroBeneficiairesCpVille.Size = New System.Drawing.Size(339, 24)
        lciFrame3VirEuroBeneficiairesCpVille.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' The caption is a single space, so the CP-Ville value has no visible title and still
        ' lines up with the others through its 128 px text width. The bold font set above has no
        ' text to apply to.
        lciFrame3VirEuroBeneficiairesCpVille.Text = " "
        lciFrame3VirEuroBeneficiairesCpVille.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroBeneficiairesComplement
        '
        lciFrame3VirEuroBeneficiairesComplement.Control = lblFrame3VirEuroBeneficiairesComplement
        ' This row has no bold font and a blank caption; it shows a second line of address under
        ' "Adresse :".
        lciFrame3VirEuroBeneficiairesComplement.CustomizationFormText = " "
        lciFrame3VirEuroBeneficiairesComplement.Location = New System.Drawing.Point(0, 72)
        lciFrame3VirEuroBeneficiairesComplement.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroBeneficiairesComplement.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3VirEuroBeneficiairesComplement.Name = "lciFrame3VirEuroBeneficiairesComplement"
        lciFrame3VirEuroBeneficiairesComplement.Size = New System.Drawing.Size(339, 24)
        lciFrame3VirEuroBeneficiairesComplement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroBeneficiairesComplement.Text = " "
        lciFrame3VirEuroBeneficiairesComplement.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroBeneficiairesAdressee
        '
        lciFrame3VirEuroBeneficiairesAdressee.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroBeneficiairesAdressee.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroBeneficiairesAdressee.Control = lblFrame3VirEuroBeneficiairesAdresse
        lciFrame3VirEuroBeneficiairesAdressee.CustomizationFormText = "Adresse :"
        ' Address row at y 48, right below the name row at 24.
        lciFrame3VirEuroBeneficiairesAdressee.Location = New System.Drawing.Point(0, 48)
        lciFrame3VirEuroBeneficiairesAdressee.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroBeneficiairesAdressee.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3VirEuroBeneficiairesAdressee.Name = "lciFrame3VirEuroBeneficiairesAdressee"
        lciFrame3VirEuroBeneficiairesAdressee.Size = New System.Drawing.Size(339, 24)
        lciFrame3VirEuroBeneficiairesAdressee.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroBeneficiairesAdressee.Text = "Adresse :"
        lciFrame3VirEuroBeneficiairesAdressee.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroBeneficiairesNom
        '
        lciFrame3VirEuroBeneficiairesNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroBeneficiairesNom.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroBeneficiairesNom.Control = lblFrame3VirEuroBeneficiairesNom
        lciFrame3VirEuroBeneficiairesNom.CustomizationFormText = "Nom ou raison sociale :"
        ' Name row at y 24, right below the code row at y 0.
        lciFrame3VirEuroBeneficiairesNom.Location = New System.Drawing.Point(0, 24)
        lciFrame3VirEuroBeneficiairesNom.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroBeneficiairesNom.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3VirEuroBeneficiairesNom.Name = "lciFrame3VirEuroBeneficiairesNom"
        lciFrame3VirEuroBeneficiairesNom.Size = New System.Drawing.Size(339, 24)
        lciFrame3VirEuroBeneficiairesNom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroBeneficiairesNom.Text = "Nom ou raison sociale :"
        lciFrame3VirEuroBeneficiairesNom.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroBeneficiairesCodeBenef
        '
        lciFrame3VirEuroBeneficiairesCodeBenef.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroBeneficiairesCodeBenef.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroBeneficiairesCodeBenef.Control = lblFrame3VirEuroBeneficiairesCodeBenef
        lciFrame3VirEuroBeneficiairesCodeBenef.CustomizationFormText = "Code bénéficiaire : "
        lciFrame3VirEuroBeneficiairesCodeBenef.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirEuroBeneficiairesCodeBenef.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroBeneficiairesCodeBenef.MinSize = New System.Drawing.Size(339, 24)
        lciFrame3VirEuroBeneficiairesCodeBenef.Name = "lciFrame3VirEuroBeneficiairesCodeBenef"
        lciFrame3VirEuroBeneficiairesCodeBenef.Size = New System.Drawing.Size(339, 24)
        lciFrame3VirEuroBeneficiairesCodeBenef.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroBeneficiairesCodeBenef.Text = "Code bénéficiaire : "
        lciFrame3VirEuroBeneficiairesCodeBenef.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroBeneficiairesIdentifiantNational
        '
        lciFrame3VirEuroBeneficiairesIdentifiantNational.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroBeneficiairesIdentifiantNational.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroBeneficiairesIdentifiantNational.Control = lblFrame3VirEuroBeneficiairesidentifiantNational
        lciFrame3VirEuroBeneficiairesIdentifiantNational.CustomizationFormText = "Identifiant national :"
        ' Starts at y 178 = 144 + 24 + 10, after the e-mail row and the 10 px spacer.
        lciFrame3VirEuroBeneficiairesIdentifiantNational.Location = New System.Drawing.Point(0, 178)
        lciFrame3VirEuroBeneficiairesIdentifiantNational.MaxSize = New System.Drawing.Size(0, 24)
        ' The minimum width for the last two rows is 210 instead of 339, so they allow a narrower
        ' group than the rows above. The rows above still hold their 339 px minimum.
        lciFrame3VirEuroBeneficiairesIdentifiantNational.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3VirEuroBeneficiairesIdentifiantNational.Name = "lciFrame3VirEuroBeneficiairesIdentifiantNational"
        lciFrame3VirEuroBeneficiairesIdentifiantNational.Size = New System.Drawing.Size(339, 24)
        lciFrame3VirEuroBeneficiairesIdentifiantNational.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroBeneficiairesIdentifiantNational.Text = "Identifiant national :"
        lciFrame3VirEuroBeneficiairesIdentifiantNational.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciFrame3VirEuroBeneficiairesCodePays
        '
        lciFrame3VirEuroBeneficiairesCodePays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirEuroBeneficiairesCodePays.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirEuroBeneficiairesCodePays.Control = lblFrame3VirEuroBeneficiairesCodePays
        lciFrame3VirEuroBeneficiairesCodePays.CustomizationFormText = "Code pays :"
        ' Last row at y 202 = 178 + 24, ending at 226 inside the 260 px high detail group.
        lciFrame3VirEuroBeneficiairesCodePays.Location = New System.Drawing.Point(0, 202)
        lciFrame3VirEuroBeneficiairesCodePays.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3VirEuroBeneficiairesCodePays.MinSize = New System.Drawing.Size(210, 24)
        lciFrame3VirEuroBeneficiairesCodePays.Name = "lciFrame3VirEuroBeneficiairesCodePays"
        lciFrame3VirEuroBeneficiairesCodePays.Size = New System.Drawing.Size(339, 24)
        lciFrame3VirEuroBeneficiairesCodePays.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirEuroBeneficiairesCodePays.Text = "Code pays :"
        lciFrame3VirEuroBeneficiairesCodePays.TextSize = New System.Drawing.Size(128, 13)
        '
        'esiFrame3VirEuroBeneficiaires3
        '
        esiFrame3VirEuroBeneficiaires3.CustomizationFormText = "EmptySpaceItem1"
        ' Spacer between the e-mail row (ending at 168) and the national identifier row, starting
        ' at 168 and 10 px high.
        esiFrame3VirEuroBeneficiaires3.Location = New System.Drawing.Point(0, 168)
        ' A maximum and minimum height of 10 under Custom constraints keep this gap at exactly 10
        ' px.
        esiFrame3VirEuroBeneficiaires3.MaxSize = New System.Drawing.Size(0, 10)
        esiFrame3VirEuroBeneficiaires3.MinSize = New System.Drawing.Size(10, 10)
        esiFrame3VirEuroBeneficiaires3.Name = "esiFrame3VirEuroBeneficiaires3"
        esiFrame3VirEuroBeneficiaires3.Size = New System.Drawing.Size(339, 10)
        esiFrame3VirEuroBeneficiaires3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroBeneficiaires3.Text = "esiFrame3VirEuroBeneficiaires3"
        esiFrame3VirEuroBeneficiaires3.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiFrame3VirEuroBeneficiaires1
        '
        esiFrame3VirEuroBeneficiaires1.CustomizationFormText = "esiFrame3VirEuroBeneficiaires1"
        ' Top spacer of the left column at (0, 0), pushing the detail group down by 5 px.
        esiFrame3VirEuroBeneficiaires1.Location = New System.Drawing.Point(0, 0)
        ' Fixed 5 px height under Custom constraints, with width free (MaxSize width 0).
        esiFrame3VirEuroBeneficiaires1.MaxSize = New System.Drawing.Size(0, 5)
        esiFrame3VirEuroBeneficiaires1.MinSize = New System.Drawing.Size(5, 5)
        esiFrame3VirEuroBeneficiaires1.Name = "esiFrame3VirEuroBeneficiaires1"
        esiFrame3VirEuroBeneficiaires1.Size = New System.Drawing.Size(363, 5)
        esiFrame3VirEuroBeneficiaires1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3VirEuroBeneficiaires1.Text = "esiFrame3VirEuroBeneficiaires1"
        esiFrame3VirEuroBeneficiaires1.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcFrame3VirEuroBeneficiaires
        '
        pcFrame3VirEuroBeneficiaires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The panel has no border and holds the layout control as its single child.
        pcFrame3VirEuroBeneficiaires.Controls.Add(lcFrame3VirEuroBeneficiaires)
        ' The panel fills kpFrame3_32, so resizing the host resizes the whole detail screen.
        pcFrame3VirEuroBeneficiaires.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3VirEuroBeneficiaires.Location = New System.Drawing.Point(0, 0)
        pcFrame3VirEuroBeneficiaires.Name = "pcFrame3VirEuroBeneficiaires"
        pcFrame3VirEuroBeneficiaires.Size = New System.Drawing.Size(1025, 278)
        pcFrame3VirEuroBeneficiaires.TabIndex = 14
        With gfrmMainForm
            ' The panel is added while everything is still between BeginInit and EndInit, so it
            ' joins the host before any deferred initialization runs.
            .kpFrame3_32.Controls.Add(pcFrame3VirEuroBeneficiaires)

        End With
        ' EndInit is called on each object that received BeginInit, applying the properties set
        ' above. An object left without its EndInit would stay in the deferred state.
        CType(lciFrame3VirEuroBeneficiairesGrilleComptes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gcFrame3VirEuroBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvFrame3VirEuroBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfVirEuroBeneficiairesFrame3DetailDOB_AGENCE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfVirEuroBeneficiairesFrame3DetailIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIIMEVirEuroBeneficiairesFrame3DetailGroupesRattaches, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfVirEuroBeneficiairesFrame3DetailVIR_REPERE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfVirEuroBeneficiairesFrame3DetailBQE_NOM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfVirEuroBeneficiairesFrame3DetailBQE_CODEPAYS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lvfVirEuroBeneficiairesFrame3DetailBQE_BIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcvVirEuroBeneficiairesFrame3Detail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgVirEuroBeneficiairesFrame3DetailGROUPES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcFrame3VirEuroBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) on the layout control re-enables layout without forcing an immediate
        ' pass; the ResumeLayout(True) calls on the panel and host below trigger it.
        lcFrame3VirEuroBeneficiaires.ResumeLayout(False)
        CType(lcgFrame3VirEuroBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroBeneficiaires2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(siFrame3VirEuroBeneficiaires1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3VirEuroBeneficiairesDetailDuBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroBeneficiairesEMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroBeneficiairesTelephone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroBeneficiairesCpVille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroBeneficiairesComplement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroBeneficiairesAdressee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroBeneficiairesNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroBeneficiairesCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroBeneficiairesIdentifiantNational, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirEuroBeneficiairesCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroBeneficiaires3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3VirEuroBeneficiaires1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3VirEuroBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel and its host are resumed with True so the new screen is laid out at once to
        ' the host's current size.
        pcFrame3VirEuroBeneficiaires.ResumeLayout(True)
        gfrmMainForm.kpFrame3_32.ResumeLayout(True)
    End Sub

#End Region
End Module

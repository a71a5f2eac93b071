' Builds the portfolio history tab at run time: a 57-pixel header strip with two captioned value
' rows and a rating box, and a read-only grid of effects below it. All of it is mounted in the
' host panel kpFrame3_14 of the main form. The single sub first creates every control into fields
' of the Details module, then wraps configuration in BeginInit/SuspendLayout and
' EndInit/ResumeLayout pairs, so layout is computed once, when the tree is complete. Nothing here
' binds data: the labels hold "N.C" and the grid has no data source until other code fills them.
' Each call creates a fresh set of controls, repoints the fields at it and adds another panel to
' kpFrame3_14.
Imports System.ComponentModel
Imports System.Math
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraBars

Partial Module Details

#Region "FRAME 3 - Fiche Entreprise & Situations Financières - Onglet 6 : Gestion du recouvrement & Historique"

#Region "1er Onglet : Portefeuille"

#Region "Construction des Objets (Case à Cocher, LabelControl, etc)"

    ''' <summary>
    ''' Requires gfrmMainForm and its kpFrame3_14 panel to exist, since the sub dereferences them
    ''' directly. It proceeds in a fixed order: instantiate everything, suspend initialization, set
    ''' properties and parent/child links, then resume from the inner controls outward.
    ''' </summary>
    Public Sub CreerDetailPORT_HISTORIQUE()
        ' All controls are created before any BeginInit call, because the init and suspend calls
        ' below need live instances, and several properties (Root, Control, StyleController) point
        ' at objects configured later in the sub.
        lcFrame3PortHistorique = New LayoutControl
        lblFrame3PortHistoriqueRemiseCreeeLe = New LabelControl
        lblFrame3PortHistoriqueNombreEffet = New LabelControl
        pcFrame3PortHistoriqueTurboRating = New PanelControl
        kgFrame3PortHistoriqueTurboRatingScoreTendance = New KryptonGroup
        lcFrame3PortHistoriqueTurboRatingScoreTendance = New LayoutControl
        lbcFrame3PortHistoriqueTurboRatingScore = New LabelControl
        lcFrame3PortHistoriqueTurboRatingDateScore = New LabelControl
        lcgFrame3PortEnAttenteDateScoreTendance = New LayoutControlGroup
        lciFrame3PortHistoriqueTurboRatingScore = New LayoutControlItem
        lciFrame3PortHistoriqueTurboRatingDateScore = New LayoutControlItem
        lbcFrame3PortHistoriqueTurboRatingRisque = New LabelControl
        lcgFrame3PortHistorique = New LayoutControlGroup

        lciFrame3PortHistoriqueNombreEffet = New LayoutControlItem
        lciFrame3PortHistoriquePanel = New LayoutControlItem
        lciFrame3PortHistoriqueRemiseCreeeLe = New LayoutControlItem

        ' The grid control, its single GridView and the six columns form the effects list that
        ' fills the space under the header strip.
        gcFrame3PortHistorique = New DevExpress.XtraGrid.GridControl
        gvFrame3PortHistorique = New DevExpress.XtraGrid.Views.Grid.GridView
        colPortHistoriqueFrame3GrilleEFF_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colPortHistoriqueFrame3GrilleEFF_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colPortHistoriqueFrame3GrilleEFF_ECHEANCE = New DevExpress.XtraGrid.Columns.GridColumn
        colPortHistoriqueFrame3GrilleEFF_ACCEPT = New DevExpress.XtraGrid.Columns.GridColumn
        colPortHistoriqueFrame3GrilleCLI_RATING = New DevExpress.XtraGrid.Columns.GridColumn
        colPortHistoriqueFrame3GrilleEFF_CREATION = New DevExpress.XtraGrid.Columns.GridColumn

        ' Outer panel that holds both the header layout control and the grid, and is the only
        ' control added to the main form's host panel.
        pcFrame3PortHistorique = New PanelControl

        ' Each BeginInit/SuspendLayout here is paired with an EndInit/ResumeLayout at the end of
        ' the sub. Until then, assignments such as Root or Control that refer to
        ' not-yet-configured items do not trigger partial layout passes or validation.
        CType(lcFrame3PortHistorique, ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3PortHistorique.SuspendLayout()
        CType(pcFrame3PortHistoriqueTurboRating, ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3PortHistoriqueTurboRating.SuspendLayout()
        CType(kgFrame3PortHistoriqueTurboRatingScoreTendance, ComponentModel.ISupportInitialize).BeginInit()
        ' The Krypton group's inner Panel is a separate control with its own initialization and
        ' layout state, so it is suspended alongside the group itself.
        CType(kgFrame3PortHistoriqueTurboRatingScoreTendance.Panel, ComponentModel.ISupportInitialize).BeginInit()
        kgFrame3PortHistoriqueTurboRatingScoreTendance.Panel.SuspendLayout()
        kgFrame3PortHistoriqueTurboRatingScoreTendance.SuspendLayout()
        CType(lcFrame3PortHistoriqueTurboRatingScoreTendance, ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3PortHistoriqueTurboRatingScoreTendance.SuspendLayout()
        CType(lcgFrame3PortEnAttenteDateScoreTendance, ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortHistoriqueTurboRatingScore, ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortHistoriqueTurboRatingDateScore, ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3PortHistorique, ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortHistoriqueNombreEffet, ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortHistoriquePanel, ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortHistoriqueRemiseCreeeLe, ComponentModel.ISupportInitialize).BeginInit()

        CType(gcFrame3PortHistorique, ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame3PortHistorique, ComponentModel.ISupportInitialize).BeginInit()

        CType(pcFrame3PortHistorique, ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3PortHistorique.SuspendLayout()

        ' The host panel is suspended too, so that adding the new outer panel does not cause a
        ' relayout before the whole tree is finished.
        gfrmMainForm.kpFrame3_14.SuspendLayout()
        '
        'lcFrame3PortHistorique
        '
        lcFrame3PortHistorique.AllowCustomizationMenu = False
        ' These three controls become children of the header layout control. Their positions are
        ' then dictated by the layout items that reference them through their Control property,
        ' not by the Location values set below.
        lcFrame3PortHistorique.Controls.Add(lblFrame3PortHistoriqueRemiseCreeeLe)
        lcFrame3PortHistorique.Controls.Add(lblFrame3PortHistoriqueNombreEffet)
        lcFrame3PortHistorique.Controls.Add(pcFrame3PortHistoriqueTurboRating)
        ' Docked to the top at a height of 57, which equals the two stacked rows, 28 for the
        ' remise row plus 29 for the effect-count row, so the grid docked Fill gets the rest.
        lcFrame3PortHistorique.Dock = DockStyle.Top
        lcFrame3PortHistorique.Location = New Point(0, 0)
        lcFrame3PortHistorique.Name = "lcFrame3PortHistorique"
        ' The root group is assigned before its own items are configured. This is valid only
        ' because both objects are inside a BeginInit batch.
        lcFrame3PortHistorique.Root = lcgFrame3PortHistorique
        lcFrame3PortHistorique.Size = New Size(1031, 57)
        lcFrame3PortHistorique.TabIndex = 7
        lcFrame3PortHistorique.Text = "lcFrame2DemarrageSauvegarde"
        '
        'lblFrame3PortHistoriqueRemiseCreeeLe
        '
        lblFrame3PortHistoriqueRemiseCreeeLe.Location = New Point(115, 2)
        lblFrame3PortHistoriqueRemiseCreeeLe.Name = "lblFrame3PortHistoriqueRemiseCreeeLe"
        lblFrame3PortHistoriqueRemiseCreeeLe.Size = New Size(686, 24)
        ' StyleController ties the label's look and feel to the layout control, so the label
        ' follows the layout control's skin rather than its own defaults.
        lblFrame3PortHistoriqueRemiseCreeeLe.StyleController = lcFrame3PortHistorique
        lblFrame3PortHistoriqueRemiseCreeeLe.TabIndex = 8
        ' "N.C" is the placeholder shown until something assigns the real creation date text.
        lblFrame3PortHistoriqueRemiseCreeeLe.Text = "N.C"
        '
        'lblFrame3PortHistoriqueNombreEffet
        '
        lblFrame3PortHistoriqueNombreEffet.Location = New Point(115, 30)
        ' Location and Size are starting values only: once the layout item binds this label, the
        ' layout control recomputes its bounds from the item's size, padding and caption width.
        lblFrame3PortHistoriqueNombreEffet.Name = "lblFrame3PortHistoriqueNombreEffet"
        lblFrame3PortHistoriqueNombreEffet.Size = New Size(683, 25)
        lblFrame3PortHistoriqueNombreEffet.StyleController = lcFrame3PortHistorique
        lblFrame3PortHistoriqueNombreEffet.TabIndex = 7
        lblFrame3PortHistoriqueNombreEffet.Text = "N.C"
        '
        'pcFrame3PortHistoriqueTurboRating
        '
        pcFrame3PortHistoriqueTurboRating.BorderStyle = BorderStyles.NoBorder
        ' The group is added before the risk label. WinForms docks from the highest child index
        ' downward, so the label (Dock Top, 17 high) is placed first and the Fill group takes the
        ' remaining 55 − 17 = 38 pixels. That is why the group sits at y = 17 with a height of 38.
        pcFrame3PortHistoriqueTurboRating.Controls.Add(kgFrame3PortHistoriqueTurboRatingScoreTendance)
        pcFrame3PortHistoriqueTurboRating.Controls.Add(lbcFrame3PortHistoriqueTurboRatingRisque)
        ' x = 803 matches the layout column where the left rows end. 803 + 228 = 1031, the full
        ' header width.
        pcFrame3PortHistoriqueTurboRating.Location = New Point(803, 0)
        pcFrame3PortHistoriqueTurboRating.Name = "pcFrame3PortHistoriqueTurboRating"
        pcFrame3PortHistoriqueTurboRating.Size = New Size(228, 55)
        pcFrame3PortHistoriqueTurboRating.TabIndex = 6
        '
        'kgFrame3PortHistoriqueTurboRatingScoreTendance
        '
        kgFrame3PortHistoriqueTurboRatingScoreTendance.Dock = DockStyle.Fill
        kgFrame3PortHistoriqueTurboRatingScoreTendance.Location = New Point(0, 17)
        kgFrame3PortHistoriqueTurboRatingScoreTendance.Name = "kgFrame3PortHistoriqueTurboRatingScoreTendance"
        ' The inner layout control goes into the group's Panel rather than the group itself,
        ' because the Krypton group draws its border around that panel.
        kgFrame3PortHistoriqueTurboRatingScoreTendance.Panel.Controls.Add(lcFrame3PortHistoriqueTurboRatingScoreTendance)
        kgFrame3PortHistoriqueTurboRatingScoreTendance.Size = New Size(228, 38)
        kgFrame3PortHistoriqueTurboRatingScoreTendance.StateNormal.Border.Color1 = Color.Black
        ' The four border flags are OR-ed together so a black frame is drawn on every side of the
        ' score box.
        kgFrame3PortHistoriqueTurboRatingScoreTendance.StateNormal.Border.DrawBorders = CType((((PaletteDrawBorders.Top Or PaletteDrawBorders.Bottom) _
                    Or PaletteDrawBorders.Left) _
                    Or PaletteDrawBorders.Right), PaletteDrawBorders)
        kgFrame3PortHistoriqueTurboRatingScoreTendance.TabIndex = 6
        '
        'lcFrame3PortHistoriqueTurboRatingScoreTendance
        '
        lcFrame3PortHistoriqueTurboRatingScoreTendance.AutoScroll = False
        ' Score value and caption label share this inner layout control, which arranges them side
        ' by side inside the bordered box.
        lcFrame3PortHistoriqueTurboRatingScoreTendance.Controls.Add(lbcFrame3PortHistoriqueTurboRatingScore)
        lcFrame3PortHistoriqueTurboRatingScoreTendance.Controls.Add(lcFrame3PortHistoriqueTurboRatingDateScore)
        lcFrame3PortHistoriqueTurboRatingScoreTendance.Dock = DockStyle.Fill
        lcFrame3PortHistoriqueTurboRatingScoreTendance.Location = New Point(0, 0)
        lcFrame3PortHistoriqueTurboRatingScoreTendance.Name = "lcFrame3PortHistoriqueTurboRatingScoreTendance"
        lcFrame3PortHistoriqueTurboRatingScoreTendance.Root = lcgFrame3PortEnAttenteDateScoreTendance
        ' 226 × 36 is the group's 228 × 38 minus the one-pixel border on each side, filled by the
        ' Fill-docked layout control.
        lcFrame3PortHistoriqueTurboRatingScoreTendance.Size = New Size(226, 36)
        lcFrame3PortHistoriqueTurboRatingScoreTendance.TabIndex = 6
        lcFrame3PortHistoriqueTurboRatingScoreTendance.Text = "lcFrame2DemarrageIntervention"
        '
        'lbcFrame3PortHistoriqueTurboRatingScore
        '
        lbcFrame3PortHistoriqueTurboRatingScore.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold)
        lbcFrame3PortHistoriqueTurboRatingScore.Appearance.ForeColor = Color.Black
        ' DevExpress applies an appearance property only when the matching Use flag is set, so
        ' each Font, ForeColor or TextOptions value here is paired with its Options.UseXxx = True.
        lbcFrame3PortHistoriqueTurboRatingScore.Appearance.Options.UseFont = True
        lbcFrame3PortHistoriqueTurboRatingScore.Appearance.Options.UseForeColor = True
        lbcFrame3PortHistoriqueTurboRatingScore.Appearance.Options.UseTextOptions = True
        lbcFrame3PortHistoriqueTurboRatingScore.Appearance.TextOptions.HAlignment = HorzAlignment.Center
        ' With vertical auto-size, height follows the text while width stays governed by the
        ' layout item, so a longer value wraps instead of widening the box.
        lbcFrame3PortHistoriqueTurboRatingScore.AutoSizeMode = LabelAutoSizeMode.Vertical
        ' x 147 = item left 142 + left padding 5, and width 74 = item width 84 − 5 − 5. The score
        ' label occupies the right-hand cell of the box.
        lbcFrame3PortHistoriqueTurboRatingScore.Location = New Point(147, 0)
        lbcFrame3PortHistoriqueTurboRatingScore.Name = "lbcFrame3PortHistoriqueTurboRatingScore"
        lbcFrame3PortHistoriqueTurboRatingScore.Size = New Size(74, 36)
        lbcFrame3PortHistoriqueTurboRatingScore.StyleController = lcFrame3PortHistoriqueTurboRatingScoreTendance
        lbcFrame3PortHistoriqueTurboRatingScore.TabIndex = 5
        '
        'lcFrame3PortHistoriqueTurboRatingDateScore
        '
        lcFrame3PortHistoriqueTurboRatingDateScore.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold)
        lcFrame3PortHistoriqueTurboRatingDateScore.Appearance.Options.UseFont = True
        lcFrame3PortHistoriqueTurboRatingDateScore.Appearance.Options.UseTextOptions = True
        lcFrame3PortHistoriqueTurboRatingDateScore.Appearance.TextOptions.HAlignment = HorzAlignment.Center
        lcFrame3PortHistoriqueTurboRatingDateScore.AutoSizeMode = LabelAutoSizeMode.Vertical
        ' x 5 is the item's left padding. Width 132 = item width 142 − 5 − 5, leaving the caption
        ' the left-hand cell.
        lcFrame3PortHistoriqueTurboRatingDateScore.Location = New Point(5, 0)
        lcFrame3PortHistoriqueTurboRatingDateScore.Name = "lcFrame3PortHistoriqueTurboRatingDateScore"
        lcFrame3PortHistoriqueTurboRatingDateScore.Size = New Size(132, 36)
        lcFrame3PortHistoriqueTurboRatingDateScore.StyleController = lcFrame3PortHistoriqueTurboRatingScoreTendance
        lcFrame3PortHistoriqueTurboRatingDateScore.TabIndex = 4
        ' The fixed caption is "Indice pondéré :". Unlike the score label, this one gets its text
        ' here rather than from data.
        lcFrame3PortHistoriqueTurboRatingDateScore.Text = "Indice pondéré :"
        '
        'lcgFrame3PortEnAttenteDateScoreTendance
        '
        lcgFrame3PortEnAttenteDateScoreTendance.CustomizationFormText = "LayoutControlGroup13"
        ' Hidden group borders and zero spacing let the two items sit edge to edge: 142 + 84 =
        ' 226, exactly the inner layout width.
        lcgFrame3PortEnAttenteDateScoreTendance.GroupBordersVisible = False
        ' The order in AddRange does not set positions. Each item's Location (0 for the caption,
        ' 142 for the score) decides where it appears.
        lcgFrame3PortEnAttenteDateScoreTendance.Items.AddRange(New BaseLayoutItem() {lciFrame3PortHistoriqueTurboRatingScore, lciFrame3PortHistoriqueTurboRatingDateScore})
        lcgFrame3PortEnAttenteDateScoreTendance.Location = New Point(0, 0)
        lcgFrame3PortEnAttenteDateScoreTendance.Name = "lcgFrame3PortEnAttenteDateScoreTendance"
        lcgFrame3PortEnAttenteDateScoreTendance.Size = New Size(226, 36)
        lcgFrame3PortEnAttenteDateScoreTendance.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3PortEnAttenteDateScoreTendance.Text = "lcgFrame3PortEnAttenteDateScoreTendance"
        lcgFrame3PortEnAttenteDateScoreTendance.TextVisible = False
        '
        'lciFrame3PortHistoriqueTurboRatingScore
        '
        lciFrame3PortHistoriqueTurboRatingScore.AppearanceItemCaption.Options.UseTextOptions = True
        lciFrame3PortHistoriqueTurboRatingScore.AppearanceItemCaption.TextOptions.HAlignment = HorzAlignment.Center
        lciFrame3PortHistoriqueTurboRatingScore.Control = lbcFrame3PortHistoriqueTurboRatingScore
        lciFrame3PortHistoriqueTurboRatingScore.CustomizationFormText = "lciFrame3PortHistoriqueTurboRatingScore"
        lciFrame3PortHistoriqueTurboRatingScore.Location = New Point(142, 0)
        lciFrame3PortHistoriqueTurboRatingScore.MinSize = New Size(21, 14)
        lciFrame3PortHistoriqueTurboRatingScore.Name = "lciFrame3PortHistoriqueTurboRatingScore"
        ' Padding 5 left and right, 0 top and bottom, so the label keeps the full 36-pixel height
        ' of the box.
        lciFrame3PortHistoriqueTurboRatingScore.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 0, 0)
        lciFrame3PortHistoriqueTurboRatingScore.Size = New Size(84, 36)
        ' Custom constraints make the layout honour the MinSize given here instead of sizes
        ' derived from the label's content.
        lciFrame3PortHistoriqueTurboRatingScore.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3PortHistoriqueTurboRatingScore.Text = "lciFrame3PortHistoriqueTurboRatingScore"
        ' A zero text size, zero distance and hidden text mean the item shows only its control,
        ' with no caption space reserved.
        lciFrame3PortHistoriqueTurboRatingScore.TextSize = New Size(0, 0)
        lciFrame3PortHistoriqueTurboRatingScore.TextToControlDistance = 0
        lciFrame3PortHistoriqueTurboRatingScore.TextVisible = False
        '
        'lciFrame3PortHistoriqueTurboRatingDateScore
        '
        lciFrame3PortHistoriqueTurboRatingDateScore.AppearanceItemCaption.Options.UseTextOptions = True
        lciFrame3PortHistoriqueTurboRatingDateScore.AppearanceItemCaption.TextOptions.HAlignment = HorzAlignment.Center
        lciFrame3PortHistoriqueTurboRatingDateScore.Control = lcFrame3PortHistoriqueTurboRatingDateScore
        lciFrame3PortHistoriqueTurboRatingDateScore.CustomizationFormText = "lciFrame3PortHistoriqueTurboRatingDateScore"
        lciFrame3PortHistoriqueTurboRatingDateScore.Location = New Point(0, 0)
        lciFrame3PortHistoriqueTurboRatingDateScore.MinSize = New Size(21, 14)
        lciFrame3PortHistoriqueTurboRatingDateScore.Name = "lciFrame3PortHistoriqueTurboRatingDateScore"
        lciFrame3PortHistoriqueTurboRatingDateScore.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 0, 0)
        lciFrame3PortHistoriqueTurboRatingDateScore.Size = New Size(142, 36)
        lciFrame3PortHistoriqueTurboRatingDateScore.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3PortHistoriqueTurboRatingDateScore.Text = "lciFrame3PortHistoriqueTurboRatingDateScore"
        lciFrame3PortHistoriqueTurboRatingDateScore.TextSize = New Size(0, 0)
        lciFrame3PortHistoriqueTurboRatingDateScore.TextToControlDistance = 0
        lciFrame3PortHistoriqueTurboRatingDateScore.TextVisible = False
        '
        'lbcFrame3PortHistoriqueTurboRatingRisque
        '
        lbcFrame3PortHistoriqueTurboRatingRisque.Appearance.BackColor = Color.Black
        lbcFrame3PortHistoriqueTurboRatingRisque.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold)
        lbcFrame3PortHistoriqueTurboRatingRisque.Appearance.ForeColor = Color.White
        ' The black background shows only because UseBackColor is on. White bold centred text on
        ' black makes this band stand apart from the bordered score box under it.
        lbcFrame3PortHistoriqueTurboRatingRisque.Appearance.Options.UseBackColor = True
        lbcFrame3PortHistoriqueTurboRatingRisque.Appearance.Options.UseFont = True
        lbcFrame3PortHistoriqueTurboRatingRisque.Appearance.Options.UseForeColor = True
        lbcFrame3PortHistoriqueTurboRatingRisque.Appearance.Options.UseTextOptions = True
        lbcFrame3PortHistoriqueTurboRatingRisque.Appearance.TextOptions.HAlignment = HorzAlignment.Center
        lbcFrame3PortHistoriqueTurboRatingRisque.AutoSizeMode = LabelAutoSizeMode.Vertical
        ' Docked Top inside the rating panel, 17 pixels high. Its text stays "N.C" until assigned.
        lbcFrame3PortHistoriqueTurboRatingRisque.Dock = DockStyle.Top
        lbcFrame3PortHistoriqueTurboRatingRisque.Location = New Point(0, 0)
        lbcFrame3PortHistoriqueTurboRatingRisque.Name = "lbcFrame3PortHistoriqueTurboRatingRisque"
        lbcFrame3PortHistoriqueTurboRatingRisque.Size = New Size(228, 17)
        lbcFrame3PortHistoriqueTurboRatingRisque.TabIndex = 5
        lbcFrame3PortHistoriqueTurboRatingRisque.Text = "N.C"
        '
        'lcgFrame3PortHistorique
        '
        lcgFrame3PortHistorique.CustomizationFormText = "Root"
        ' Root of the header layout: borders hidden and spacing zero, so item sizes add up exactly
        ' to 1031 × 57.
        lcgFrame3PortHistorique.GroupBordersVisible = False
        ' Three items: the remise row at (0, 0) and the effect-count row at (0, 28) share the left
        ' 803 pixels, and the rating panel item takes the right column at x = 803.
        lcgFrame3PortHistorique.Items.AddRange(New BaseLayoutItem() {lciFrame3PortHistoriqueNombreEffet, lciFrame3PortHistoriquePanel, lciFrame3PortHistoriqueRemiseCreeeLe})
        lcgFrame3PortHistorique.Location = New Point(0, 0)
        lcgFrame3PortHistorique.Name = "lcgFrame3PortHistorique"
        lcgFrame3PortHistorique.Size = New Size(1031, 57)
        lcgFrame3PortHistorique.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3PortHistorique.Text = "lcgFrame3PortHistorique"
        lcgFrame3PortHistorique.TextVisible = False
        '
        'lciFrame3PortHistoriqueNombreEffet
        '
        lciFrame3PortHistoriqueNombreEffet.AppearanceItemCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PortHistoriqueNombreEffet.AppearanceItemCaption.Options.UseFont = True
        ' The effect-count label is bound here. From now on the layout item, not the label's own
        ' Location, positions it in the second row.
        lciFrame3PortHistoriqueNombreEffet.Control = lblFrame3PortHistoriqueNombreEffet
        lciFrame3PortHistoriqueNombreEffet.CustomizationFormText = "LayoutControlItem1"
        ' y = 28 places this row directly under the remise row, whose height is pinned to 28.
        lciFrame3PortHistoriqueNombreEffet.Location = New Point(0, 28)
        ' A MaxSize and MinSize height of 29 pins the row height. Their width of 0 means no width
        ' limit, so the row can stretch horizontally.
        lciFrame3PortHistoriqueNombreEffet.MaxSize = New Size(0, 29)
        lciFrame3PortHistoriqueNombreEffet.MinSize = New Size(0, 29)
        lciFrame3PortHistoriqueNombreEffet.Name = "lciFrame3PortHistoriqueNombreEffet"
        ' Vertical padding of 2 + 2 leaves 29 − 4 = 25 pixels for the label, which matches its
        ' Size height.
        lciFrame3PortHistoriqueNombreEffet.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        lciFrame3PortHistoriqueNombreEffet.Size = New Size(803, 29)
        lciFrame3PortHistoriqueNombreEffet.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3PortHistoriqueNombreEffet.Text = "Nombre d'effet(s) :"
        ' Both left-hand rows use a 106-pixel caption width, so their value labels start at the
        ' same x and line up.
        lciFrame3PortHistoriqueNombreEffet.TextSize = New Size(106, 13)
        '
        'lciFrame3PortHistoriquePanel
        '
        lciFrame3PortHistoriquePanel.Control = pcFrame3PortHistoriqueTurboRating
        lciFrame3PortHistoriquePanel.CustomizationFormText = "LayoutControlItem2"
        lciFrame3PortHistoriquePanel.Location = New Point(803, 0)
        ' Width is held at exactly 228 by equal min and max widths. Height is limited to a 52–55
        ' range.
        lciFrame3PortHistoriquePanel.MaxSize = New Size(228, 55)
        lciFrame3PortHistoriquePanel.MinSize = New Size(228, 52)
        lciFrame3PortHistoriquePanel.Name = "lciFrame3PortHistoriquePanel"
        ' Zero padding lets the rating panel fill its cell without a margin.
        lciFrame3PortHistoriquePanel.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lciFrame3PortHistoriquePanel.Size = New Size(228, 57)
        lciFrame3PortHistoriquePanel.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3PortHistoriquePanel.Text = "lciFrame3PortHistoriquePanel"
        lciFrame3PortHistoriquePanel.TextSize = New Size(0, 0)
        lciFrame3PortHistoriquePanel.TextToControlDistance = 0
        lciFrame3PortHistoriquePanel.TextVisible = False
        '
        'lciFrame3PortHistoriqueRemiseCreeeLe
        '
        lciFrame3PortHistoriqueRemiseCreeeLe.AppearanceItemCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PortHistoriqueRemiseCreeeLe.AppearanceItemCaption.Options.UseFont = True
        ' The creation-date label is bound to the top-left row.
        lciFrame3PortHistoriqueRemiseCreeeLe.Control = lblFrame3PortHistoriqueRemiseCreeeLe
        lciFrame3PortHistoriqueRemiseCreeeLe.CustomizationFormText = "Remise créée le :"
        lciFrame3PortHistoriqueRemiseCreeeLe.Location = New Point(0, 0)
        ' Height is pinned at 28. Width is unbounded above and at least 135, so the caption and
        ' some of the value always stay visible.
        lciFrame3PortHistoriqueRemiseCreeeLe.MaxSize = New Size(0, 28)
        lciFrame3PortHistoriqueRemiseCreeeLe.MinSize = New Size(135, 28)
        lciFrame3PortHistoriqueRemiseCreeeLe.Name = "lciFrame3PortHistoriqueRemiseCreeeLe"
        ' Padding 5, 2, 2, 2 leaves 28 − 4 = 24 pixels of height, the label's Size height. The
        ' right padding of 2 is narrower than the effect-count row's 5.
        lciFrame3PortHistoriqueRemiseCreeeLe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciFrame3PortHistoriqueRemiseCreeeLe.Size = New Size(803, 28)
        lciFrame3PortHistoriqueRemiseCreeeLe.SizeConstraintsType = SizeConstraintsType.Custom
        lciFrame3PortHistoriqueRemiseCreeeLe.Text = "Remise créée le :"
        lciFrame3PortHistoriqueRemiseCreeeLe.TextSize = New Size(106, 13)
        '
        'gcFrame3PortHistorique
        '
        gcFrame3PortHistorique.Dock = DockStyle.Fill
        gcFrame3PortHistorique.Location = New Point(0, 57)
        ' MainView and ViewCollection must both reference gvFrame3PortHistorique for the grid to
        ' display through that view.
        gcFrame3PortHistorique.MainView = gvFrame3PortHistorique
        gcFrame3PortHistorique.Margin = New Padding(0)
        gcFrame3PortHistorique.Name = "gcFrame3PortHistorique"
        gcFrame3PortHistorique.Size = New Size(1031, 269)
        gcFrame3PortHistorique.TabIndex = 8
        gcFrame3PortHistorique.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {(gvFrame3PortHistorique)})
        '
        'gvFrame3PortHistorique
        '
        gvFrame3PortHistorique.BorderStyle = BorderStyles.NoBorder
        ' Columns are declared in one order but displayed by VisibleIndex: name 0, amount 1,
        ' creation 2, due date 3, acceptance 4, score 5.
        gvFrame3PortHistorique.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colPortHistoriqueFrame3GrilleEFF_RS, colPortHistoriqueFrame3GrilleEFF_MONTANT, colPortHistoriqueFrame3GrilleEFF_ECHEANCE, colPortHistoriqueFrame3GrilleEFF_ACCEPT, colPortHistoriqueFrame3GrilleCLI_RATING, colPortHistoriqueFrame3GrilleEFF_CREATION})
        ' Focus is drawn around the whole row. Together with disabling focused-cell appearance,
        ' the grid reads as a row list rather than a cell editor.
        gvFrame3PortHistorique.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame3PortHistorique.GridControl = gcFrame3PortHistorique
        gvFrame3PortHistorique.Name = "gvFrame3PortHistorique"
        gvFrame3PortHistorique.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets the user type to jump to the first row whose focused-column text
        ' starts with the typed characters.
        gvFrame3PortHistorique.OptionsBehavior.AllowIncrementalSearch = True
        ' Editing is turned off for the view and also per column through AllowEdit, so rows can
        ' only be viewed and selected.
        gvFrame3PortHistorique.OptionsBehavior.Editable = False
        ' Saved grid layouts are stamped with version "1". DevExpress compares this string with
        ' the version recorded in a layout being restored.
        gvFrame3PortHistorique.OptionsLayout.LayoutVersion = "1"
        gvFrame3PortHistorique.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Multiple rows can be selected at once, so any code reading the selection has to handle
        ' more than one selected row.
        gvFrame3PortHistorique.OptionsSelection.MultiSelect = True
        ' The group panel, row indicator and column filtering are all disabled, keeping the list
        ' flat and unfiltered.
        gvFrame3PortHistorique.OptionsView.ShowGroupPanel = False
        gvFrame3PortHistorique.OptionsView.ShowIndicator = False
        gvFrame3PortHistorique.OptionsCustomization.AllowFilter = False
        gvFrame3PortHistorique.PaintStyleName = "Skin"
        gvFrame3PortHistorique.ViewCaption = "Portefeuille"
        '
        'colPortHistoriqueFrame3GrilleEFF_RS
        '
        colPortHistoriqueFrame3GrilleEFF_RS.Caption = "Nom ou raison sociale"
        ' FieldName is the key the grid uses to look up this column's values, so it must match the
        ' name supplied by the data source or by the unbound data handling.
        colPortHistoriqueFrame3GrilleEFF_RS.FieldName = "EFF_RS"
        colPortHistoriqueFrame3GrilleEFF_RS.MinWidth = 120
        colPortHistoriqueFrame3GrilleEFF_RS.Name = "colPortHistoriqueFrame3GrilleEFF_RS"
        colPortHistoriqueFrame3GrilleEFF_RS.OptionsColumn.AllowEdit = False
        ' A non-Bound UnboundType makes this an unbound String column. Across the six columns the
        ' declared types are String, Decimal, DateTime, Integer, String and DateTime, and they
        ' decide how values are compared when sorting.
        colPortHistoriqueFrame3GrilleEFF_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortHistoriqueFrame3GrilleEFF_RS.Visible = True
        colPortHistoriqueFrame3GrilleEFF_RS.VisibleIndex = 0
        ' Widths here are starting values. The MinWidth of 120 stops the name column from being
        ' dragged narrower.
        colPortHistoriqueFrame3GrilleEFF_RS.Width = 458
        '
        'colPortHistoriqueFrame3GrilleEFF_MONTANT
        '
        colPortHistoriqueFrame3GrilleEFF_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Cell and header are both right-aligned so the amounts and their caption line up on the
        ' decimal side.
        colPortHistoriqueFrame3GrilleEFF_MONTANT.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
        colPortHistoriqueFrame3GrilleEFF_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colPortHistoriqueFrame3GrilleEFF_MONTANT.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Far
        colPortHistoriqueFrame3GrilleEFF_MONTANT.Caption = "Montant (EUR)"
        ' Format "n" adds group separators and the culture's default number of decimals. For
        ' example, 1234.5 under French culture shows as 1 234,50.
        colPortHistoriqueFrame3GrilleEFF_MONTANT.DisplayFormat.FormatString = "n"
        colPortHistoriqueFrame3GrilleEFF_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colPortHistoriqueFrame3GrilleEFF_MONTANT.FieldName = "EFF_MONTANT"
        colPortHistoriqueFrame3GrilleEFF_MONTANT.MinWidth = 90
        colPortHistoriqueFrame3GrilleEFF_MONTANT.Name = "colPortHistoriqueFrame3GrilleEFF_MONTANT"
        colPortHistoriqueFrame3GrilleEFF_MONTANT.OptionsColumn.AllowEdit = False
        colPortHistoriqueFrame3GrilleEFF_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colPortHistoriqueFrame3GrilleEFF_MONTANT.Visible = True
        colPortHistoriqueFrame3GrilleEFF_MONTANT.VisibleIndex = 1
        colPortHistoriqueFrame3GrilleEFF_MONTANT.Width = 148
        '
        'colPortHistoriqueFrame3GrilleEFF_ECHEANCE
        '
        colPortHistoriqueFrame3GrilleEFF_ECHEANCE.Caption = "Echéance"
        ' Format "d" shows only the short date of the value and drops the time part.
        colPortHistoriqueFrame3GrilleEFF_ECHEANCE.DisplayFormat.FormatString = "d"
        colPortHistoriqueFrame3GrilleEFF_ECHEANCE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colPortHistoriqueFrame3GrilleEFF_ECHEANCE.FieldName = "EFF_ECHEANCE"
        colPortHistoriqueFrame3GrilleEFF_ECHEANCE.MinWidth = 65
        colPortHistoriqueFrame3GrilleEFF_ECHEANCE.Name = "colPortHistoriqueFrame3GrilleEFF_ECHEANCE"
        colPortHistoriqueFrame3GrilleEFF_ECHEANCE.OptionsColumn.AllowEdit = False
        colPortHistoriqueFrame3GrilleEFF_ECHEANCE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colPortHistoriqueFrame3GrilleEFF_ECHEANCE.Visible = True
        colPortHistoriqueFrame3GrilleEFF_ECHEANCE.VisibleIndex = 3
        colPortHistoriqueFrame3GrilleEFF_ECHEANCE.Width = 107
        '
        'colPortHistoriqueFrame3GrilleEFF_ACCEPT
        '
        colPortHistoriqueFrame3GrilleEFF_ACCEPT.AppearanceCell.Options.UseTextOptions = True
        ' Near alignment keeps the Integer acceptance values left-aligned, instead of the right
        ' alignment numeric cells would otherwise get.
        colPortHistoriqueFrame3GrilleEFF_ACCEPT.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
        colPortHistoriqueFrame3GrilleEFF_ACCEPT.Caption = "Acceptation"
        ' The Custom format type has no FormatString set here, so nothing in this sub defines how
        ' the integer is turned into text.
        colPortHistoriqueFrame3GrilleEFF_ACCEPT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        colPortHistoriqueFrame3GrilleEFF_ACCEPT.FieldName = "EFF_ACCEPT"
        colPortHistoriqueFrame3GrilleEFF_ACCEPT.MinWidth = 80
        colPortHistoriqueFrame3GrilleEFF_ACCEPT.Name = "colPortHistoriqueFrame3GrilleEFF_ACCEPT"
        colPortHistoriqueFrame3GrilleEFF_ACCEPT.OptionsColumn.AllowEdit = False
        colPortHistoriqueFrame3GrilleEFF_ACCEPT.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colPortHistoriqueFrame3GrilleEFF_ACCEPT.Visible = True
        colPortHistoriqueFrame3GrilleEFF_ACCEPT.VisibleIndex = 4
        colPortHistoriqueFrame3GrilleEFF_ACCEPT.Width = 130
        '
        'colPortHistoriqueFrame3GrilleCLI_RATING
        '
        colPortHistoriqueFrame3GrilleCLI_RATING.Caption = "Score"
        colPortHistoriqueFrame3GrilleCLI_RATING.FieldName = "CLI_RATING"
        colPortHistoriqueFrame3GrilleCLI_RATING.MinWidth = 50
        colPortHistoriqueFrame3GrilleCLI_RATING.Name = "colPortHistoriqueFrame3GrilleCLI_RATING"
        colPortHistoriqueFrame3GrilleCLI_RATING.OptionsColumn.AllowEdit = False
        ' Resizing is turned off, so the score column keeps its width of 90.
        colPortHistoriqueFrame3GrilleCLI_RATING.OptionsColumn.AllowSize = False
        ' With SortMode Custom, the view raises its CustomColumnSort event when this column is
        ' sorted, letting handler code define the order of the string scores.
        colPortHistoriqueFrame3GrilleCLI_RATING.SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        colPortHistoriqueFrame3GrilleCLI_RATING.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortHistoriqueFrame3GrilleCLI_RATING.Visible = True
        colPortHistoriqueFrame3GrilleCLI_RATING.VisibleIndex = 5
        colPortHistoriqueFrame3GrilleCLI_RATING.Width = 90
        '
        'colPortHistoriqueFrame3GrilleEFF_CREATION
        '
        colPortHistoriqueFrame3GrilleEFF_CREATION.Caption = "Création"
        ' Same short-date format as the due-date column, so the two dates read consistently side
        ' by side.
        colPortHistoriqueFrame3GrilleEFF_CREATION.DisplayFormat.FormatString = "d"
        colPortHistoriqueFrame3GrilleEFF_CREATION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colPortHistoriqueFrame3GrilleEFF_CREATION.FieldName = "EFF_CREATION"
        colPortHistoriqueFrame3GrilleEFF_CREATION.MinWidth = 60
        colPortHistoriqueFrame3GrilleEFF_CREATION.Name = "colPortHistoriqueFrame3GrilleEFF_CREATION"
        colPortHistoriqueFrame3GrilleEFF_CREATION.OptionsColumn.AllowEdit = False
        colPortHistoriqueFrame3GrilleEFF_CREATION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colPortHistoriqueFrame3GrilleEFF_CREATION.Visible = True
        colPortHistoriqueFrame3GrilleEFF_CREATION.VisibleIndex = 2
        colPortHistoriqueFrame3GrilleEFF_CREATION.Width = 98
        '
        'pcFrame3PortHistorique
        '
        pcFrame3PortHistorique.BorderStyle = BorderStyles.NoBorder
        ' The grid is added before the header on purpose: the Top-docked header, as the later
        ' child, is docked first, and the Fill grid takes what is left below it.
        pcFrame3PortHistorique.Controls.Add(gcFrame3PortHistorique)
        pcFrame3PortHistorique.Controls.Add(lcFrame3PortHistorique)
        pcFrame3PortHistorique.Dock = DockStyle.Fill
        pcFrame3PortHistorique.Location = New Point(0, 0)
        pcFrame3PortHistorique.Name = "pcFrame3PortHistorique"
        ' 326 pixels in total: 57 for the header and 269 for the grid.
        pcFrame3PortHistorique.Size = New Size(1031, 326)
        pcFrame3PortHistorique.TabIndex = 9
        '
        'gfrmMainForm.kpFrame3_14
        '
        gfrmMainForm.kpFrame3_14.Controls.Add(pcFrame3PortHistorique)
        ' End the batches roughly from outer to inner. ResumeLayout(False) on the inner controls
        ' skips an immediate layout pass, leaving the real pass to the two ResumeLayout(True)
        ' calls at the very end.
        CType(lcFrame3PortHistorique, ComponentModel.ISupportInitialize).EndInit()
        lcFrame3PortHistorique.ResumeLayout(False)
        CType(pcFrame3PortHistoriqueTurboRating, ComponentModel.ISupportInitialize).EndInit()
        pcFrame3PortHistoriqueTurboRating.ResumeLayout(False)
        ' The Krypton group's Panel is ended before the group itself, so the group finishes its
        ' setup with its content already initialized.
        CType(kgFrame3PortHistoriqueTurboRatingScoreTendance.Panel, ComponentModel.ISupportInitialize).EndInit()
        kgFrame3PortHistoriqueTurboRatingScoreTendance.Panel.ResumeLayout(False)
        CType(kgFrame3PortHistoriqueTurboRatingScoreTendance, ComponentModel.ISupportInitialize).EndInit()
        kgFrame3PortHistoriqueTurboRatingScoreTendance.ResumeLayout(False)
        CType(lcFrame3PortHistoriqueTurboRatingScoreTendance, ComponentModel.ISupportInitialize).EndInit()
        lcFrame3PortHistoriqueTurboRatingScoreTendance.ResumeLayout(False)
        CType(lcgFrame3PortEnAttenteDateScoreTendance, ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortHistoriqueTurboRatingScore, ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortHistoriqueTurboRatingDateScore, ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3PortHistorique, ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortHistoriqueNombreEffet, ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortHistoriquePanel, ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortHistoriqueRemiseCreeeLe, ComponentModel.ISupportInitialize).EndInit()

        ' Ending the grid control and then its view makes the columns, MainView and ViewCollection
        ' take effect together.
        CType(gcFrame3PortHistorique, ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame3PortHistorique, ComponentModel.ISupportInitialize).EndInit()

        CType(pcFrame3PortHistorique, ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) forces the outer panel to lay out now, applying the Top-then-Fill
        ' docking between the header and the grid.
        pcFrame3PortHistorique.ResumeLayout(True)

        ' Resuming the host panel last triggers a single layout of the complete tab after the
        ' outer panel has been added to it.
        gfrmMainForm.kpFrame3_14.ResumeLayout(True)
    End Sub
#End Region


#End Region

#End Region

End Module

' Builds, in code, the read-only detail panel for one statement entry and docks it into the
' kpFrame3_53 container of the main form. CreerDetailREL_ECRITURES creates captioned, empty label
' controls inside a DevExpress LayoutControl. It arranges them in two titled groups: seven fields
' about the selected entry, then two "Divers" fields, with an empty spacer at the bottom. The
' variables it fills are assigned, not declared locally, so the label controls outlive the call
' and can get their text after construction. The work runs between BeginInit/SuspendLayout and
' EndInit/ResumeLayout so that the layout is computed once, after every property is set.
Imports System.Data.OleDb
Imports System.Drawing.Imaging

''' <summary>
''' Holds the construction routine for this detail view; the REL_ECRITURES region groups it with the
''' entry-statement panel it belongs to.
''' </summary>
Module Details

#Region "REL_ECRITURES"


    ''' <summary>
    ''' Each call creates a fresh set of controls, overwrites the variables that held any earlier
    ''' set, and adds one more panel to kpFrame3_53; nothing in this routine removes a panel added
    ''' by an earlier call.
    ''' </summary>
    Public Sub CreerDetailREL_ECRITURES()


        ' Every object is created before any property is set, because layout items and groups
        ' refer to one another (items point at labels, groups list items), and all of them must
        ' exist when those references are assigned.
        lcFrame3ReleveEcritures = New DevExpress.XtraLayout.LayoutControl()
        lblFrame3ReleveEcrituresDiversMotifRejet = New DevExpress.XtraEditors.LabelControl()
        lblFrame3ReleveEcrituresDiversExoneration = New DevExpress.XtraEditors.LabelControl()
        lblFrame3ReleveEcrituresDetailLibelle = New DevExpress.XtraEditors.LabelControl()
        lblFrame3ReleveEcrituresDetailReference = New DevExpress.XtraEditors.LabelControl()
        lblFrame3ReleveEcrituresDetailCodeInterbancaire = New DevExpress.XtraEditors.LabelControl()
        lblFrame3ReleveEcrituresDetailNumPiece = New DevExpress.XtraEditors.LabelControl()
        lblFrame3ReleveEcrituresDetailDateValeur = New DevExpress.XtraEditors.LabelControl()
        lblFrame3ReleveEcrituresDetailMontant = New DevExpress.XtraEditors.LabelControl()
        lblFrame3ReleveEcrituresDetailDateOperation = New DevExpress.XtraEditors.LabelControl()
        ' Three groups are involved: the borderless root, the "Détail" group for the seven entry
        ' fields, and the "Divers" group for the exemption and rejection fields.
        lcgFrame3ReleveEcritures = New DevExpress.XtraLayout.LayoutControlGroup()
        lcgFrame3ReleveEcrituresDetail = New DevExpress.XtraLayout.LayoutControlGroup()
        lciFrame3ReleveEcrituresDetailLibelle = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3ReleveEcrituresDetailNumPiece = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3ReleveEcrituresDetailDateValeur = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3ReleveEcrituresDetailDateOperation = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3ReleveEcrituresDetailMontant = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3ReleveEcrituresDetailCodeInterbancaire = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3ReleveEcrituresDetailReference = New DevExpress.XtraLayout.LayoutControlItem()
        lcgFrame3ReleveEcrituresDivers = New DevExpress.XtraLayout.LayoutControlGroup()
        lciFrame3ReleveEcrituresDiversExoneration = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3ReleveEcrituresDiversMotifRejet = New DevExpress.XtraLayout.LayoutControlItem()
        ' The empty space item fills the remaining strip under the "Divers" group so that the two
        ' groups keep their heights when the root grows.
        esiFrame3ReleveEcritures1 = New DevExpress.XtraLayout.EmptySpaceItem()
        ' The panel is the single child added to the host container; the layout control lives
        ' inside it, so removing or hiding this one panel removes the whole detail view.
        pcFrame3ReleveEcritures = New DevExpress.XtraEditors.PanelControl()
        ' BeginInit on each component defers its internal validation until the matching EndInit
        ' near the end, so property values that depend on one another can be assigned in any
        ' order.
        CType(lcFrame3ReleveEcritures, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending layout here and resuming it only after all items are configured avoids
        ' repeated relayouts while each of the many size and location properties changes.
        lcFrame3ReleveEcritures.SuspendLayout()
        CType(lcgFrame3ReleveEcritures, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3ReleveEcrituresDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3ReleveEcrituresDetailLibelle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3ReleveEcrituresDetailNumPiece, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3ReleveEcrituresDetailDateValeur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3ReleveEcrituresDetailDateOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3ReleveEcrituresDetailMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3ReleveEcrituresDetailCodeInterbancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3ReleveEcrituresDetailReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3ReleveEcrituresDivers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3ReleveEcrituresDiversExoneration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3ReleveEcrituresDiversMotifRejet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3ReleveEcritures1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3ReleveEcritures, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3ReleveEcritures.SuspendLayout()
        ' The host on the main form is suspended too, because adding the panel to it would
        ' otherwise trigger an immediate layout with the panel not yet finished.
        General.gfrmMainForm.kpFrame3_53.SuspendLayout()
        '
        'lcFrame3ReleveEcritures
        '
        lcFrame3ReleveEcritures.AllowCustomizationMenu = False
        ' Only the nine labels are added as child controls; layout items and groups are not
        ' Windows controls and reach the layout control through Root and the groups' Items lists
        ' instead.
        lcFrame3ReleveEcritures.Controls.Add(lblFrame3ReleveEcrituresDiversMotifRejet)
        lcFrame3ReleveEcritures.Controls.Add(lblFrame3ReleveEcrituresDiversExoneration)
        lcFrame3ReleveEcritures.Controls.Add(lblFrame3ReleveEcrituresDetailLibelle)
        lcFrame3ReleveEcritures.Controls.Add(lblFrame3ReleveEcrituresDetailReference)
        lcFrame3ReleveEcritures.Controls.Add(lblFrame3ReleveEcrituresDetailCodeInterbancaire)
        lcFrame3ReleveEcritures.Controls.Add(lblFrame3ReleveEcrituresDetailNumPiece)
        lcFrame3ReleveEcritures.Controls.Add(lblFrame3ReleveEcrituresDetailDateValeur)
        lcFrame3ReleveEcritures.Controls.Add(lblFrame3ReleveEcrituresDetailMontant)
        lcFrame3ReleveEcritures.Controls.Add(lblFrame3ReleveEcrituresDetailDateOperation)
        ' With Dock set to Fill, the 1032 by 194 size below is only a starting size; the real size
        ' follows the panel, which itself fills kpFrame3_53.
        lcFrame3ReleveEcritures.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3ReleveEcritures.Location = New System.Drawing.Point(0, 0)
        lcFrame3ReleveEcritures.Name = "lcFrame3ReleveEcritures"
        ' Root is the group whose Items tree decides where every label ends up; the explicit
        ' Location values set below are the positions the layout computes for a 1032 by 194 client
        ' area.
        lcFrame3ReleveEcritures.Root = lcgFrame3ReleveEcritures
        ' 1032 by 194 matches the root group size, which is the sum of the detail group (130), the
        ' "Divers" group (58) and the spacer (6) stacked vertically.
        lcFrame3ReleveEcritures.Size = New System.Drawing.Size(1032, 194)
        lcFrame3ReleveEcritures.TabIndex = 0
        ' This text is not shown, since the layout control displays its items rather than its own
        ' caption.
        lcFrame3ReleveEcritures.Text = "LayoutControl1"
        '
        'lblFrame3ReleveEcrituresDiversMotifRejet
        '
        lblFrame3ReleveEcrituresDiversMotifRejet.Location = New System.Drawing.Point(688, 162)
        lblFrame3ReleveEcrituresDiversMotifRejet.Name = "lblFrame3ReleveEcrituresDiversMotifRejet"
        ' Each label's width equals its layout item width minus 209, the 201-pixel caption column
        ' plus spacing: here 539 minus 209 gives 330, and x 688 is 219 plus the 469-pixel width of
        ' the exemption item to its left.
        lblFrame3ReleveEcrituresDiversMotifRejet.Size = New System.Drawing.Size(330, 20)
        ' Using the layout control as style controller makes the label take its appearance
        ' settings from the layout control instead of its own defaults.
        lblFrame3ReleveEcrituresDiversMotifRejet.StyleController = lcFrame3ReleveEcritures
        lblFrame3ReleveEcrituresDiversMotifRejet.TabIndex = 12
        '
        'lblFrame3ReleveEcrituresDiversExoneration
        '
        lblFrame3ReleveEcrituresDiversExoneration.Location = New System.Drawing.Point(219, 162)
        lblFrame3ReleveEcrituresDiversExoneration.Name = "lblFrame3ReleveEcrituresDiversExoneration"
        ' Following the same rule, the exemption item is 469 wide, so the label is 469 minus 209,
        ' which gives 260, and it starts at x 219 like the other left-column labels.
        lblFrame3ReleveEcrituresDiversExoneration.Size = New System.Drawing.Size(260, 20)
        lblFrame3ReleveEcrituresDiversExoneration.StyleController = lcFrame3ReleveEcritures
        lblFrame3ReleveEcrituresDiversExoneration.TabIndex = 11
        '
        'lblFrame3ReleveEcrituresDetailLibelle
        '
        lblFrame3ReleveEcrituresDetailLibelle.Location = New System.Drawing.Point(219, 104)
        lblFrame3ReleveEcrituresDetailLibelle.Name = "lblFrame3ReleveEcrituresDetailLibelle"
        ' The Libellé row spans both columns: 1008 minus 209 gives 799, which is why this label is
        ' much wider than the others.
        lblFrame3ReleveEcrituresDetailLibelle.Size = New System.Drawing.Size(799, 20)
        lblFrame3ReleveEcrituresDetailLibelle.StyleController = lcFrame3ReleveEcritures
        lblFrame3ReleveEcrituresDetailLibelle.TabIndex = 10
        '
        'lblFrame3ReleveEcrituresDetailReference
        '
        lblFrame3ReleveEcrituresDetailReference.Location = New System.Drawing.Point(828, 80)
        lblFrame3ReleveEcrituresDetailReference.Name = "lblFrame3ReleveEcrituresDetailReference"
        ' Right-column labels start at x 828, which is 219 plus the 609-pixel left column, and are
        ' 190 wide, that is 399 minus 209; the row y of 80 is the item's y of 48 plus a 32-pixel
        ' offset for the group caption and padding.
        lblFrame3ReleveEcrituresDetailReference.Size = New System.Drawing.Size(190, 20)
        lblFrame3ReleveEcrituresDetailReference.StyleController = lcFrame3ReleveEcritures
        lblFrame3ReleveEcrituresDetailReference.TabIndex = 9
        '
        'lblFrame3ReleveEcrituresDetailCodeInterbancaire
        '
        lblFrame3ReleveEcrituresDetailCodeInterbancaire.Location = New System.Drawing.Point(828, 56)
        lblFrame3ReleveEcrituresDetailCodeInterbancaire.Name = "lblFrame3ReleveEcrituresDetailCodeInterbancaire"
        lblFrame3ReleveEcrituresDetailCodeInterbancaire.Size = New System.Drawing.Size(190, 20)
        lblFrame3ReleveEcrituresDetailCodeInterbancaire.StyleController = lcFrame3ReleveEcritures
        lblFrame3ReleveEcrituresDetailCodeInterbancaire.TabIndex = 8
        '
        'lblFrame3ReleveEcrituresDetailNumPiece
        '
        lblFrame3ReleveEcrituresDetailNumPiece.Location = New System.Drawing.Point(219, 80)
        lblFrame3ReleveEcrituresDetailNumPiece.Name = "lblFrame3ReleveEcrituresDetailNumPiece"
        ' Left-column labels are 400 wide, which is 609 minus 209, and sit at the item's y plus
        ' 32: here 48 plus 32 gives 80.
        lblFrame3ReleveEcrituresDetailNumPiece.Size = New System.Drawing.Size(400, 20)
        lblFrame3ReleveEcrituresDetailNumPiece.StyleController = lcFrame3ReleveEcritures
        lblFrame3ReleveEcrituresDetailNumPiece.TabIndex = 7
        '
        'lblFrame3ReleveEcrituresDetailDateValeur
        '
        lblFrame3ReleveEcrituresDetailDateValeur.Location = New System.Drawing.Point(219, 56)
        lblFrame3ReleveEcrituresDetailDateValeur.Name = "lblFrame3ReleveEcrituresDetailDateValeur"
        lblFrame3ReleveEcrituresDetailDateValeur.Size = New System.Drawing.Size(400, 20)
        lblFrame3ReleveEcrituresDetailDateValeur.StyleController = lcFrame3ReleveEcritures
        lblFrame3ReleveEcrituresDetailDateValeur.TabIndex = 6
        '
        'lblFrame3ReleveEcrituresDetailMontant
        '
        lblFrame3ReleveEcrituresDetailMontant.Location = New System.Drawing.Point(828, 32)
        lblFrame3ReleveEcrituresDetailMontant.Name = "lblFrame3ReleveEcrituresDetailMontant"
        lblFrame3ReleveEcrituresDetailMontant.Size = New System.Drawing.Size(190, 20)
        lblFrame3ReleveEcrituresDetailMontant.StyleController = lcFrame3ReleveEcritures
        lblFrame3ReleveEcrituresDetailMontant.TabIndex = 5
        '
        'lblFrame3ReleveEcrituresDetailDateOperation
        '
        lblFrame3ReleveEcrituresDetailDateOperation.Location = New System.Drawing.Point(219, 32)
        lblFrame3ReleveEcrituresDetailDateOperation.Name = "lblFrame3ReleveEcrituresDetailDateOperation"
        lblFrame3ReleveEcrituresDetailDateOperation.Size = New System.Drawing.Size(400, 20)
        lblFrame3ReleveEcrituresDetailDateOperation.StyleController = lcFrame3ReleveEcritures
        ' TabIndex values 4 to 12 follow the order in which the labels were created, not their
        ' visual reading order on screen.
        lblFrame3ReleveEcrituresDetailDateOperation.TabIndex = 4
        '
        'lcgFrame3ReleveEcritures
        '
        lcgFrame3ReleveEcritures.CustomizationFormText = "lcgFrame3ReleveEcritures"
        ' Hiding the root border and caption makes the root an invisible container, so only the
        ' two titled inner groups are drawn.
        lcgFrame3ReleveEcritures.GroupBordersVisible = False
        ' The root stacks three children vertically, at y 0, 130 and 188; reordering this list
        ' does not move them, because each child's Location sets its position.
        lcgFrame3ReleveEcritures.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lcgFrame3ReleveEcrituresDetail, lcgFrame3ReleveEcrituresDivers, esiFrame3ReleveEcritures1})
        lcgFrame3ReleveEcritures.Location = New System.Drawing.Point(0, 0)
        lcgFrame3ReleveEcritures.Name = "lcgFrame3ReleveEcritures"
        ' The root fills the whole layout control, so its size must match the control's 1032 by
        ' 194 for the stored child positions to stay consistent.
        lcgFrame3ReleveEcritures.Size = New System.Drawing.Size(1032, 194)
        ' Zero spacing lets the inner groups touch the edges of the layout control with no extra
        ' gap.
        lcgFrame3ReleveEcritures.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3ReleveEcritures.Text = "lcgFrame3ReleveEcritures"
        lcgFrame3ReleveEcritures.TextVisible = False
        '
        'lcgFrame3ReleveEcrituresDetail
        '
        lcgFrame3ReleveEcrituresDetail.CustomizationFormText = "Détail de l'écriture sélectionnée"
        ' Seven items form a two-column grid of three rows, plus a full-width Libellé row; each
        ' item's Location, not its place in this list, decides its cell.
        lcgFrame3ReleveEcrituresDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3ReleveEcrituresDetailLibelle, lciFrame3ReleveEcrituresDetailNumPiece, lciFrame3ReleveEcrituresDetailDateValeur, lciFrame3ReleveEcrituresDetailDateOperation, lciFrame3ReleveEcrituresDetailMontant, lciFrame3ReleveEcrituresDetailCodeInterbancaire, lciFrame3ReleveEcrituresDetailReference})
        lcgFrame3ReleveEcrituresDetail.Location = New System.Drawing.Point(0, 0)
        lcgFrame3ReleveEcrituresDetail.Name = "lcgFrame3ReleveEcrituresDetail"
        ' Padding of 9 left and right and 1 top and bottom, together with the group frame, leaves
        ' 1008 pixels of item width out of 1032.
        lcgFrame3ReleveEcrituresDetail.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Height 130 holds four 24-pixel rows (96) plus the group caption and padding, which is
        ' why the "Divers" group begins at y 130.
        lcgFrame3ReleveEcrituresDetail.Size = New System.Drawing.Size(1032, 130)
        lcgFrame3ReleveEcrituresDetail.Text = "Détail de l'écriture sélectionnée"
        '
        'lciFrame3ReleveEcrituresDetailLibelle
        '
        lciFrame3ReleveEcrituresDetailLibelle.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Without UseFont set to True, the bold Tahoma font assigned just above would be ignored
        ' and the caption would keep the default font.
        lciFrame3ReleveEcrituresDetailLibelle.AppearanceItemCaption.Options.UseFont = True
        ' Binding Control makes this layout item place and size the Libellé label; the item's
        ' caption "Libellé :" is drawn to its left.
        lciFrame3ReleveEcrituresDetailLibelle.Control = lblFrame3ReleveEcrituresDetailLibelle
        lciFrame3ReleveEcrituresDetailLibelle.CustomizationFormText = "Libellé :"
        ' At y 72, Libellé is the fourth row, below the three rows at 0, 24 and 48.
        lciFrame3ReleveEcrituresDetailLibelle.Location = New System.Drawing.Point(0, 72)
        ' A MaxSize width of 0 means no width limit, so the row can stretch horizontally, while a
        ' height of 24 fixes every row at one line.
        lciFrame3ReleveEcrituresDetailLibelle.MaxSize = New System.Drawing.Size(0, 24)
        ' The 500-pixel minimum width keeps the full-width Libellé row wider than the 300-pixel
        ' minimum of the single-column items.
        lciFrame3ReleveEcrituresDetailLibelle.MinSize = New System.Drawing.Size(500, 24)
        lciFrame3ReleveEcrituresDetailLibelle.Name = "lciFrame3ReleveEcrituresDetailLibelle"
        ' 1008 is the full inner width of the group, so this item spans both columns.
        lciFrame3ReleveEcrituresDetailLibelle.Size = New System.Drawing.Size(1008, 24)
        ' Custom constraints are needed so that the MinSize and MaxSize values above are applied
        ' instead of sizes the layout derives from the label.
        lciFrame3ReleveEcrituresDetailLibelle.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3ReleveEcrituresDetailLibelle.Text = "Libellé :"
        ' Every caption uses the same 201 by 13 text area, which keeps all label columns starting
        ' at the same x, whatever the caption length.
        lciFrame3ReleveEcrituresDetailLibelle.TextSize = New System.Drawing.Size(201, 13)
        '
        'lciFrame3ReleveEcrituresDetailNumPiece
        '
        lciFrame3ReleveEcrituresDetailNumPiece.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3ReleveEcrituresDetailNumPiece.AppearanceItemCaption.Options.UseFont = True
        lciFrame3ReleveEcrituresDetailNumPiece.Control = lblFrame3ReleveEcrituresDetailNumPiece
        lciFrame3ReleveEcrituresDetailNumPiece.CustomizationFormText = "N° de pièce :"
        ' Date de valeur is at y 24 and N° de pièce at y 48, so the left column reads top to
        ' bottom as operation date, value date, document number.
        lciFrame3ReleveEcrituresDetailNumPiece.Location = New System.Drawing.Point(0, 48)
        lciFrame3ReleveEcrituresDetailNumPiece.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3ReleveEcrituresDetailNumPiece.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3ReleveEcrituresDetailNumPiece.Name = "lciFrame3ReleveEcrituresDetailNumPiece"
        ' 609 is the left column width; the right-column items start at x 609 and take the rest:
        ' 609 plus 399 gives 1008.
        lciFrame3ReleveEcrituresDetailNumPiece.Size = New System.Drawing.Size(609, 24)
        lciFrame3ReleveEcrituresDetailNumPiece.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3ReleveEcrituresDetailNumPiece.Text = "N° de pièce :"
        lciFrame3ReleveEcrituresDetailNumPiece.TextSize = New System.Drawing.Size(201, 13)
        '
        'lciFrame3ReleveEcrituresDetailDateValeur
        '
        lciFrame3ReleveEcrituresDetailDateValeur.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3ReleveEcrituresDetailDateValeur.AppearanceItemCaption.Options.UseFont = True
        lciFrame3ReleveEcrituresDetailDateValeur.Control = lblFrame3ReleveEcrituresDetailDateValeur
        lciFrame3ReleveEcrituresDetailDateValeur.CustomizationFormText = "Date de valeur :"
        lciFrame3ReleveEcrituresDetailDateValeur.Location = New System.Drawing.Point(0, 24)
        lciFrame3ReleveEcrituresDetailDateValeur.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3ReleveEcrituresDetailDateValeur.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3ReleveEcrituresDetailDateValeur.Name = "lciFrame3ReleveEcrituresDetailDateValeur"
        lciFrame3ReleveEcrituresDetailDateValeur.Size = New System.Drawing.Size(609, 24)
        lciFrame3ReleveEcrituresDetailDateValeur.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3ReleveEcrituresDetailDateValeur.Text = "Date de valeur :"
        lciFrame3ReleveEcrituresDetailDateValeur.TextSize = New System.Drawing.Size(201, 13)
        '
        'lciFrame3ReleveEcrituresDetailDateOperation
        '
        lciFrame3ReleveEcrituresDetailDateOperation.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3ReleveEcrituresDetailDateOperation.AppearanceItemCaption.Options.UseFont = True
        lciFrame3ReleveEcrituresDetailDateOperation.Control = lblFrame3ReleveEcrituresDetailDateOperation
        lciFrame3ReleveEcrituresDetailDateOperation.CustomizationFormText = "Date d'opération :"
        lciFrame3ReleveEcrituresDetailDateOperation.Location = New System.Drawing.Point(0, 0)
        lciFrame3ReleveEcrituresDetailDateOperation.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3ReleveEcrituresDetailDateOperation.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3ReleveEcrituresDetailDateOperation.Name = "lciFrame3ReleveEcrituresDetailDateOperation"
        lciFrame3ReleveEcrituresDetailDateOperation.Size = New System.Drawing.Size(609, 24)
        lciFrame3ReleveEcrituresDetailDateOperation.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3ReleveEcrituresDetailDateOperation.Text = "Date d'opération :"
        lciFrame3ReleveEcrituresDetailDateOperation.TextSize = New System.Drawing.Size(201, 13)
        '
        'lciFrame3ReleveEcrituresDetailMontant
        '
        lciFrame3ReleveEcrituresDetailMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3ReleveEcrituresDetailMontant.AppearanceItemCaption.Options.UseFont = True
        lciFrame3ReleveEcrituresDetailMontant.Control = lblFrame3ReleveEcrituresDetailMontant
        lciFrame3ReleveEcrituresDetailMontant.CustomizationFormText = "Montant :"
        ' Montant starts the right column at x 609 on the first row, next to the operation date;
        ' code interbancaire and référence follow at y 24 and 48.
        lciFrame3ReleveEcrituresDetailMontant.Location = New System.Drawing.Point(609, 0)
        lciFrame3ReleveEcrituresDetailMontant.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3ReleveEcrituresDetailMontant.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3ReleveEcrituresDetailMontant.Name = "lciFrame3ReleveEcrituresDetailMontant"
        ' 399 plus the 609-pixel left column fills the 1008-pixel inner width.
        lciFrame3ReleveEcrituresDetailMontant.Size = New System.Drawing.Size(399, 24)
        lciFrame3ReleveEcrituresDetailMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3ReleveEcrituresDetailMontant.Text = "Montant :"
        lciFrame3ReleveEcrituresDetailMontant.TextSize = New System.Drawing.Size(201, 13)
        '
        'lciFrame3ReleveEcrituresDetailCodeInterbancaire
        '
        lciFrame3ReleveEcrituresDetailCodeInterbancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3ReleveEcrituresDetailCodeInterbancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3ReleveEcrituresDetailCodeInterbancaire.Control = lblFrame3ReleveEcrituresDetailCodeInterbancaire
        lciFrame3ReleveEcrituresDetailCodeInterbancaire.CustomizationFormText = "Code interbancaire :"
        lciFrame3ReleveEcrituresDetailCodeInterbancaire.Location = New System.Drawing.Point(609, 24)
        lciFrame3ReleveEcrituresDetailCodeInterbancaire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3ReleveEcrituresDetailCodeInterbancaire.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3ReleveEcrituresDetailCodeInterbancaire.Name = "lciFrame3ReleveEcrituresDetailCodeInterbancaire"
        lciFrame3ReleveEcrituresDetailCodeInterbancaire.Size = New System.Drawing.Size(399, 24)
        lciFrame3ReleveEcrituresDetailCodeInterbancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3ReleveEcrituresDetailCodeInterbancaire.Text = "Code interbancaire :"
        lciFrame3ReleveEcrituresDetailCodeInterbancaire.TextSize = New System.Drawing.Size(201, 13)
        '
        'lciFrame3ReleveEcrituresDetailReference
        '
        lciFrame3ReleveEcrituresDetailReference.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3ReleveEcrituresDetailReference.AppearanceItemCaption.Options.UseFont = True
        lciFrame3ReleveEcrituresDetailReference.Control = lblFrame3ReleveEcrituresDetailReference
        lciFrame3ReleveEcrituresDetailReference.CustomizationFormText = "Référence :"
        lciFrame3ReleveEcrituresDetailReference.Location = New System.Drawing.Point(609, 48)
        lciFrame3ReleveEcrituresDetailReference.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3ReleveEcrituresDetailReference.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3ReleveEcrituresDetailReference.Name = "lciFrame3ReleveEcrituresDetailReference"
        lciFrame3ReleveEcrituresDetailReference.Size = New System.Drawing.Size(399, 24)
        lciFrame3ReleveEcrituresDetailReference.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3ReleveEcrituresDetailReference.Text = "Référence :"
        lciFrame3ReleveEcrituresDetailReference.TextSize = New System.Drawing.Size(201, 13)
        '
        'lcgFrame3ReleveEcrituresDivers
        '
        lcgFrame3ReleveEcrituresDivers.CustomizationFormText = "Divers"
        ' The "Divers" group holds one row of two items side by side: exemption on the left,
        ' rejection reason on the right.
        lcgFrame3ReleveEcrituresDivers.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3ReleveEcrituresDiversExoneration, lciFrame3ReleveEcrituresDiversMotifRejet})
        ' y 130 is directly under the 130-pixel detail group.
        lcgFrame3ReleveEcrituresDivers.Location = New System.Drawing.Point(0, 130)
        lcgFrame3ReleveEcrituresDivers.Name = "lcgFrame3ReleveEcrituresDivers"
        lcgFrame3ReleveEcrituresDivers.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        ' Height 58 is one 24-pixel row plus the group caption and padding; 130 plus 58 brings the
        ' spacer's start to 188.
        lcgFrame3ReleveEcrituresDivers.Size = New System.Drawing.Size(1032, 58)
        lcgFrame3ReleveEcrituresDivers.Text = "Divers"
        '
        'lciFrame3ReleveEcrituresDiversExoneration
        '
        lciFrame3ReleveEcrituresDiversExoneration.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3ReleveEcrituresDiversExoneration.AppearanceItemCaption.Options.UseFont = True
        lciFrame3ReleveEcrituresDiversExoneration.Control = lblFrame3ReleveEcrituresDiversExoneration
        lciFrame3ReleveEcrituresDiversExoneration.CustomizationFormText = "Exonération commission de compte :"
        lciFrame3ReleveEcrituresDiversExoneration.Location = New System.Drawing.Point(0, 0)
        lciFrame3ReleveEcrituresDiversExoneration.MaxSize = New System.Drawing.Size(0, 24)
        ' The exemption caption is the longest one, and the minimum width of 350 here is larger
        ' than the 300 used for the other single items.
        lciFrame3ReleveEcrituresDiversExoneration.MinSize = New System.Drawing.Size(350, 24)
        lciFrame3ReleveEcrituresDiversExoneration.Name = "lciFrame3ReleveEcrituresDiversExoneration"
        lciFrame3ReleveEcrituresDiversExoneration.Size = New System.Drawing.Size(469, 24)
        lciFrame3ReleveEcrituresDiversExoneration.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3ReleveEcrituresDiversExoneration.Text = "Exonération commission de compte :"
        lciFrame3ReleveEcrituresDiversExoneration.TextSize = New System.Drawing.Size(201, 13)
        '
        'lciFrame3ReleveEcrituresDiversMotifRejet
        '
        lciFrame3ReleveEcrituresDiversMotifRejet.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3ReleveEcrituresDiversMotifRejet.AppearanceItemCaption.Options.UseFont = True
        lciFrame3ReleveEcrituresDiversMotifRejet.Control = lblFrame3ReleveEcrituresDiversMotifRejet
        lciFrame3ReleveEcrituresDiversMotifRejet.CustomizationFormText = "Motif de rejet :"
        ' The rejection item starts at x 469, right after the exemption item, and its 539-pixel
        ' width completes the row: 469 plus 539 gives 1008.
        lciFrame3ReleveEcrituresDiversMotifRejet.Location = New System.Drawing.Point(469, 0)
        lciFrame3ReleveEcrituresDiversMotifRejet.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3ReleveEcrituresDiversMotifRejet.MinSize = New System.Drawing.Size(300, 24)
        lciFrame3ReleveEcrituresDiversMotifRejet.Name = "lciFrame3ReleveEcrituresDiversMotifRejet"
        ' The two items do not split the row evenly; the rejection reason gets the larger share.
        lciFrame3ReleveEcrituresDiversMotifRejet.Size = New System.Drawing.Size(539, 24)
        lciFrame3ReleveEcrituresDiversMotifRejet.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3ReleveEcrituresDiversMotifRejet.Text = "Motif de rejet :"
        lciFrame3ReleveEcrituresDiversMotifRejet.TextSize = New System.Drawing.Size(201, 13)
        '
        'esiFrame3ReleveEcritures1
        '
        esiFrame3ReleveEcritures1.CustomizationFormText = "esiFrame3ReleveEcritures1"
        ' y 188 equals 130 plus 58, the bottom of the "Divers" group, so the spacer begins where
        ' that group ends.
        esiFrame3ReleveEcritures1.Location = New System.Drawing.Point(0, 188)
        ' A minimum of 1 by 1 lets the spacer shrink almost to nothing when the host is short,
        ' instead of forcing a taller layout.
        esiFrame3ReleveEcritures1.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3ReleveEcritures1.Name = "esiFrame3ReleveEcritures1"
        ' The spacer's height of 6 makes 188 plus 6 reach the root height of 194.
        esiFrame3ReleveEcritures1.Size = New System.Drawing.Size(1032, 6)
        esiFrame3ReleveEcritures1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3ReleveEcritures1.Text = "esiFrame3ReleveEcritures1"
        ' A zero text size keeps the spacer's caption from taking any room.
        esiFrame3ReleveEcritures1.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcFrame3ReleveEcritures
        '
        pcFrame3ReleveEcritures.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The layout control is the only child of the panel and fills it, so the panel's size
        ' decides the size of the whole detail view.
        pcFrame3ReleveEcritures.Controls.Add(lcFrame3ReleveEcritures)
        ' Fill docking lets the panel follow the size of kpFrame3_53.
        pcFrame3ReleveEcritures.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3ReleveEcritures.Location = New System.Drawing.Point(0, 0)
        pcFrame3ReleveEcritures.Name = "pcFrame3ReleveEcritures"
        pcFrame3ReleveEcritures.Size = New System.Drawing.Size(1032, 194)
        ' TabIndex 13 places the panel after the label indices 4 to 12 used inside the layout.
        pcFrame3ReleveEcritures.TabIndex = 13
        '
        'kpFrame3_53
        '
        General.gfrmMainForm.kpFrame3_53.Controls.Add(pcFrame3ReleveEcritures)
        ' EndInit is called in the same order as BeginInit, starting with the layout control, so
        ' each component finishes its deferred initialization once all references are in place.
        CType(lcFrame3ReleveEcritures, System.ComponentModel.ISupportInitialize).EndInit()
        ' Resuming with False restores layout without forcing an immediate pass; the forced passes
        ' on the panel and the host below then lay everything out together.
        lcFrame3ReleveEcritures.ResumeLayout(False)
        CType(lcgFrame3ReleveEcritures, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3ReleveEcrituresDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3ReleveEcrituresDetailLibelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3ReleveEcrituresDetailNumPiece, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3ReleveEcrituresDetailDateValeur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3ReleveEcrituresDetailDateOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3ReleveEcrituresDetailMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3ReleveEcrituresDetailCodeInterbancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3ReleveEcrituresDetailReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3ReleveEcrituresDivers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3ReleveEcrituresDiversExoneration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3ReleveEcrituresDiversMotifRejet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3ReleveEcritures1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3ReleveEcritures, System.ComponentModel.ISupportInitialize).EndInit()
        ' True forces the panel to lay out its docked layout control now, so the labels get their
        ' final positions before the host is resumed.
        pcFrame3ReleveEcritures.ResumeLayout(True)
        ' Resuming the host last applies Fill docking to the newly added panel, which completes
        ' the view on the main form.
        General.gfrmMainForm.kpFrame3_53.ResumeLayout(True)
    End Sub

#End Region

End Module

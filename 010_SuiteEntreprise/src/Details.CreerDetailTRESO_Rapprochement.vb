' Builds the bank reconciliation detail panel in code and places it in the main form's
' kpFrame3_TRESORAPPRO container. The panel holds two group boxes side by side: the left one is
' captioned for the realised entry and the right one for the forecast entry, and each shows the
' same seven caption and value label pairs. Each group box sits inside its own DevExpress
' LayoutControl, and the two LayoutControls fill the two panels of a single SplitContainerControl
' that is added to the host last. Every new control is stored in a variable declared outside the
' method, so other code reaches the labels through those variables. Setup opens with
' BeginInit/SuspendLayout calls and closes with the matching EndInit/ResumeLayout calls.
Imports DevExpress
Imports System.Math

Partial Module Details

#Region " DETAILS - TRESORERIE "

#Region " RAPPROCHEMENT BANCAIRE "
    ''' <summary>
    ''' Needs gfrmMainForm and its kpFrame3_TRESORAPPRO control to exist already, because both are
    ''' used here with no Nothing check. Each call builds a completely new set of controls,
    ''' overwrites every variable with it and adds one more split container to the host. After a
    ''' second call the host holds two split containers, and only the newer one can be reached
    ''' through the variables. No data is read here: each value label gets fixed placeholder text
    ''' only.
    ''' </summary>
    Public Sub CreerDetailTRESO_Rapprochement()

        ' All objects are created before any property is set, because later lines link them
        ' together. Root points each LayoutControl at its group, each layout item's Control points
        ' at a GroupControl, and the split panels receive the LayoutControls. If a property line
        ' is moved above the creation of an object it references, it will hit a variable that is
        ' still Nothing and throw a NullReferenceException.
        lcFrame3TresorerieRapprochement1 = New DevExpress.XtraLayout.LayoutControl
        GroupControl_Tresorerie_Rapprochement_EcritureRealisee = New DevExpress.XtraEditors.GroupControl
        lbl_Tresorerie_Rapprochement_NumPieceRel_Value = New DevExpress.XtraEditors.LabelControl
        lbl_Tresorerie_Rapprochement_NumPieceRel = New DevExpress.XtraEditors.LabelControl
        lbl_Tresorerie_Rapprochement_InfoComplRel_Value = New DevExpress.XtraEditors.LabelControl
        lbl_Tresorerie_Rapprochement_LibelleRel_Value = New DevExpress.XtraEditors.LabelControl
        lbl_Tresorerie_Rapprochement_ReferenceRel_Value = New DevExpress.XtraEditors.LabelControl
        lbl_Tresorerie_Rapprochement_CodeInterbancaireRel_Value = New DevExpress.XtraEditors.LabelControl
        lbl_Tresorerie_Rapprochement_MontantRel_Value = New DevExpress.XtraEditors.LabelControl
        lbl_Tresorerie_Rapprochement_DateValeurRel_Value = New DevExpress.XtraEditors.LabelControl
        lbl_Tresorerie_Rapprochement_InfoComplRel = New DevExpress.XtraEditors.LabelControl
        lbl_Tresorerie_Rapprochement_CodeInterbancaireRel = New DevExpress.XtraEditors.LabelControl
        lbl_Tresorerie_Rapprochement_ReferenceRel = New DevExpress.XtraEditors.LabelControl
        lbl_Tresorerie_Rapprochement_LibelleRel = New DevExpress.XtraEditors.LabelControl
        lbl_Tresorerie_Rapprochement_MontantRel = New DevExpress.XtraEditors.LabelControl
        lbl_Tresorerie_Rapprochement_DateValRel = New DevExpress.XtraEditors.LabelControl
        GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle = New DevExpress.XtraEditors.GroupControl
        lbl_Tresorerie_Rapprochement_NumPiecePrev_Value = New DevExpress.XtraEditors.LabelControl
        lbl_Tresorerie_Rapprochement_NumPiecePrev = New DevExpress.XtraEditors.LabelControl
        lbl_Tresorerie_Rapprochement_InfoComplPrev_Value = New DevExpress.XtraEditors.LabelControl
        lbl_Tresorerie_Rapprochement_LibellePrev_Value = New DevExpress.XtraEditors.LabelControl
        lbl_Tresorerie_Rapprochement_ReferencePrev_Value = New DevExpress.XtraEditors.LabelControl
        lbl_Tresorerie_Rapprochement_CodeInterbancairePrev_Value = New DevExpress.XtraEditors.LabelControl
        lbl_Tresorerie_Rapprochement_MontantPrev_Value = New DevExpress.XtraEditors.LabelControl
        lbl_Tresorerie_Rapprochement_DateValeurPrev_Value = New DevExpress.XtraEditors.LabelControl
        lbl_Tresorerie_Rapprochement_InfoComplPrev = New DevExpress.XtraEditors.LabelControl
        lbl_Tresorerie_Rapprochement_CodeInterbancairePrev = New DevExpress.XtraEditors.LabelControl
        lbl_Tresorerie_Rapprochement_ReferencePrev = New DevExpress.XtraEditors.LabelControl
        lbl_Tresorerie_Rapprochement_LibellePrev = New DevExpress.XtraEditors.LabelControl
        lbl_Tresorerie_Rapprochement_MontantPrev = New DevExpress.XtraEditors.LabelControl
        lbl_Tresorerie_Rapprochement_DateValeurPrev = New DevExpress.XtraEditors.LabelControl
        ' The layout group and the layout item are separate objects from the LayoutControl. The
        ' group is the root of the layout tree, and the item is the single cell in that tree that
        ' carries the GroupControl. Each side of the split needs all three.
        lcgFrame3TresorerieRapprochement1 = New DevExpress.XtraLayout.LayoutControlGroup
        lciTresorerieRapprochement1 = New DevExpress.XtraLayout.LayoutControlItem
        ' One split container holds both sides: panel 1 receives the realised-entry LayoutControl
        ' and panel 2 the forecast-entry LayoutControl.
        spcTresorerieRapprochement = New DevExpress.XtraEditors.SplitContainerControl
        lcFrame3TresorerieRapprochement2 = New DevExpress.XtraLayout.LayoutControl
        lcgFrame3TresorerieRapprochement2 = New DevExpress.XtraLayout.LayoutControlGroup
        lciTresorerieRapprochement2 = New DevExpress.XtraLayout.LayoutControlItem
        ' Each ISupportInitialize component gets BeginInit, and each container gets SuspendLayout.
        ' This delays validation and layout until every property is set, so half-built states are
        ' never laid out, such as a LayoutControl with no Root or a group with no items. Every
        ' call here has a matching EndInit or ResumeLayout near the end of the method. A container
        ' added later needs both halves.
        CType(lcFrame3TresorerieRapprochement1, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3TresorerieRapprochement1.SuspendLayout()
        CType(GroupControl_Tresorerie_Rapprochement_EcritureRealisee, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControl_Tresorerie_Rapprochement_EcritureRealisee.SuspendLayout()
        CType(GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle.SuspendLayout()
        CType(lcgFrame3TresorerieRapprochement1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciTresorerieRapprochement1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(spcTresorerieRapprochement, System.ComponentModel.ISupportInitialize).BeginInit()
        spcTresorerieRapprochement.SuspendLayout()
        CType(lcFrame3TresorerieRapprochement2, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3TresorerieRapprochement2.SuspendLayout()
        CType(lcgFrame3TresorerieRapprochement2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciTresorerieRapprochement2, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host is suspended as well. Attaching the split container then produces a single
        ' layout pass when the host resumes at the very end, instead of one pass for each change.
        gfrmMainForm.kpFrame3_TRESORAPPRO.SuspendLayout()
        '
        'lcFrame3TresorerieRapprochement1
        '
        lcFrame3TresorerieRapprochement1.Controls.Add(GroupControl_Tresorerie_Rapprochement_EcritureRealisee)
        ' Because it is docked Fill, this LayoutControl takes up the whole of split panel 1. Its
        ' 518x206 Size is only a starting value; after that, the panel width set by
        ' SplitterPosition governs it.
        lcFrame3TresorerieRapprochement1.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3TresorerieRapprochement1.Location = New System.Drawing.Point(0, 0)
        lcFrame3TresorerieRapprochement1.Name = "lcFrame3TresorerieRapprochement1"
        ' Root must be the group built further down. The LayoutControl positions the controls it
        ' hosts through the items of this root group, not through the GroupControl's own Location.
        lcFrame3TresorerieRapprochement1.Root = lcgFrame3TresorerieRapprochement1
        lcFrame3TresorerieRapprochement1.Size = New System.Drawing.Size(518, 206)
        lcFrame3TresorerieRapprochement1.TabIndex = 2
        lcFrame3TresorerieRapprochement1.Text = "LayoutControl1"
        '
        'GroupControl_Tresorerie_Rapprochement_EcritureRealisee
        '
        GroupControl_Tresorerie_Rapprochement_EcritureRealisee.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        ' This group owns fourteen labels: seven value labels are added first, then seven bold
        ' captions. GroupControl does no flow layout, so each label stays at the fixed Location
        ' set for it below. Moving a row means changing the Y of both its caption and its value
        ' label.
        GroupControl_Tresorerie_Rapprochement_EcritureRealisee.Controls.Add(lbl_Tresorerie_Rapprochement_NumPieceRel_Value)
        GroupControl_Tresorerie_Rapprochement_EcritureRealisee.Controls.Add(lbl_Tresorerie_Rapprochement_NumPieceRel)
        GroupControl_Tresorerie_Rapprochement_EcritureRealisee.Controls.Add(lbl_Tresorerie_Rapprochement_InfoComplRel_Value)
        GroupControl_Tresorerie_Rapprochement_EcritureRealisee.Controls.Add(lbl_Tresorerie_Rapprochement_LibelleRel_Value)
        GroupControl_Tresorerie_Rapprochement_EcritureRealisee.Controls.Add(lbl_Tresorerie_Rapprochement_ReferenceRel_Value)
        GroupControl_Tresorerie_Rapprochement_EcritureRealisee.Controls.Add(lbl_Tresorerie_Rapprochement_CodeInterbancaireRel_Value)
        GroupControl_Tresorerie_Rapprochement_EcritureRealisee.Controls.Add(lbl_Tresorerie_Rapprochement_MontantRel_Value)
        GroupControl_Tresorerie_Rapprochement_EcritureRealisee.Controls.Add(lbl_Tresorerie_Rapprochement_DateValeurRel_Value)
        GroupControl_Tresorerie_Rapprochement_EcritureRealisee.Controls.Add(lbl_Tresorerie_Rapprochement_InfoComplRel)
        GroupControl_Tresorerie_Rapprochement_EcritureRealisee.Controls.Add(lbl_Tresorerie_Rapprochement_CodeInterbancaireRel)
        GroupControl_Tresorerie_Rapprochement_EcritureRealisee.Controls.Add(lbl_Tresorerie_Rapprochement_ReferenceRel)
        GroupControl_Tresorerie_Rapprochement_EcritureRealisee.Controls.Add(lbl_Tresorerie_Rapprochement_LibelleRel)
        GroupControl_Tresorerie_Rapprochement_EcritureRealisee.Controls.Add(lbl_Tresorerie_Rapprochement_MontantRel)
        GroupControl_Tresorerie_Rapprochement_EcritureRealisee.Controls.Add(lbl_Tresorerie_Rapprochement_DateValRel)
        GroupControl_Tresorerie_Rapprochement_EcritureRealisee.Location = New System.Drawing.Point(2, 2)
        GroupControl_Tresorerie_Rapprochement_EcritureRealisee.Name = "GroupControl_Tresorerie_Rapprochement_EcritureRealisee"
        ' Location (2, 2) and Size 514x202 inside the 518x206 LayoutControl leave a 2-pixel margin
        ' on each side (2 + 514 + 2 = 518, 2 + 202 + 2 = 206). These are starting values only;
        ' once the layout item takes over, the item's bounds decide the final size.
        GroupControl_Tresorerie_Rapprochement_EcritureRealisee.Size = New System.Drawing.Size(514, 202)
        GroupControl_Tresorerie_Rapprochement_EcritureRealisee.TabIndex = 0
        ' This caption text is drawn in the group header. The first label row starts at Y = 25,
        ' which places every row below that header.
        GroupControl_Tresorerie_Rapprochement_EcritureRealisee.Text = "Détail de l'écriture réalisée"
        '
        'lbl_Tresorerie_Rapprochement_NumPieceRel_Value
        '
        lbl_Tresorerie_Rapprochement_NumPieceRel_Value.Location = New System.Drawing.Point(115, 121)
        ' The piece number row sits at Y 121 for the value and Y 120 for the caption. It is the
        ' sixth of the seven rows, just below the reference row.
        lbl_Tresorerie_Rapprochement_NumPieceRel_Value.Name = "lbl_Tresorerie_Rapprochement_NumPieceRel_Value"
        lbl_Tresorerie_Rapprochement_NumPieceRel_Value.Size = New System.Drawing.Size(48, 13)
        lbl_Tresorerie_Rapprochement_NumPieceRel_Value.TabIndex = 1027
        ' This text is a placeholder only. The method never writes a real piece number here, so
        ' this value stays on screen until other code assigns Text through this variable.
        lbl_Tresorerie_Rapprochement_NumPieceRel_Value.Text = "00000000"
        '
        'lbl_Tresorerie_Rapprochement_NumPieceRel
        '
        lbl_Tresorerie_Rapprochement_NumPieceRel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        ' UseFont = True is what makes the Appearance.Font on the line above take effect.
        ' DevExpress appearances ignore a Font unless its UseFont option is set, so removing this
        ' line makes the caption fall back to the regular default font.
        lbl_Tresorerie_Rapprochement_NumPieceRel.Appearance.Options.UseFont = True
        lbl_Tresorerie_Rapprochement_NumPieceRel.Location = New System.Drawing.Point(6, 120)
        lbl_Tresorerie_Rapprochement_NumPieceRel.Name = "lbl_Tresorerie_Rapprochement_NumPieceRel"
        lbl_Tresorerie_Rapprochement_NumPieceRel.Size = New System.Drawing.Size(52, 13)
        ' TabIndex only orders controls that share the same parent. The realised group's labels
        ' use 1014 to 1027 and the forecast group's labels use 1026 to 1039. The shared values
        ' 1026 and 1027 do not interact, because those labels sit in different GroupControls.
        lbl_Tresorerie_Rapprochement_NumPieceRel.TabIndex = 1026
        lbl_Tresorerie_Rapprochement_NumPieceRel.Text = "N° pièce :"
        '
        'lbl_Tresorerie_Rapprochement_InfoComplRel_Value
        '
        lbl_Tresorerie_Rapprochement_InfoComplRel_Value.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        ' Anchoring both left and right ties this label's width to the group's width. AutoSizeMode
        ' Vertical keeps that width fixed and lets the height grow as long text wraps. As the last
        ' row, extra lines extend downward without covering another label. The label starts at X
        ' 114, one pixel left of the other value labels at 115. With width 354 it ends at X 468,
        ' which is 46 pixels short of the group's 514-pixel width.
        lbl_Tresorerie_Rapprochement_InfoComplRel_Value.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        lbl_Tresorerie_Rapprochement_InfoComplRel_Value.Location = New System.Drawing.Point(114, 153)
        lbl_Tresorerie_Rapprochement_InfoComplRel_Value.Name = "lbl_Tresorerie_Rapprochement_InfoComplRel_Value"
        lbl_Tresorerie_Rapprochement_InfoComplRel_Value.Size = New System.Drawing.Size(354, 13)
        lbl_Tresorerie_Rapprochement_InfoComplRel_Value.TabIndex = 1025
        lbl_Tresorerie_Rapprochement_InfoComplRel_Value.Text = "INFO COMPL"
        '
        'lbl_Tresorerie_Rapprochement_LibelleRel_Value
        '
        lbl_Tresorerie_Rapprochement_LibelleRel_Value.Location = New System.Drawing.Point(115, 82)
        lbl_Tresorerie_Rapprochement_LibelleRel_Value.Name = "lbl_Tresorerie_Rapprochement_LibelleRel_Value"
        lbl_Tresorerie_Rapprochement_LibelleRel_Value.Size = New System.Drawing.Size(37, 13)
        lbl_Tresorerie_Rapprochement_LibelleRel_Value.TabIndex = 1024
        lbl_Tresorerie_Rapprochement_LibelleRel_Value.Text = "LIBELLE"
        '
        'lbl_Tresorerie_Rapprochement_ReferenceRel_Value
        '
        lbl_Tresorerie_Rapprochement_ReferenceRel_Value.Location = New System.Drawing.Point(115, 102)
        lbl_Tresorerie_Rapprochement_ReferenceRel_Value.Name = "lbl_Tresorerie_Rapprochement_ReferenceRel_Value"
        lbl_Tresorerie_Rapprochement_ReferenceRel_Value.Size = New System.Drawing.Size(19, 13)
        lbl_Tresorerie_Rapprochement_ReferenceRel_Value.TabIndex = 1023
        lbl_Tresorerie_Rapprochement_ReferenceRel_Value.Text = "REF"
        '
        'lbl_Tresorerie_Rapprochement_CodeInterbancaireRel_Value
        '
        lbl_Tresorerie_Rapprochement_CodeInterbancaireRel_Value.Location = New System.Drawing.Point(115, 63)
        lbl_Tresorerie_Rapprochement_CodeInterbancaireRel_Value.Name = "lbl_Tresorerie_Rapprochement_CodeInterbancaireRel_Value"
        lbl_Tresorerie_Rapprochement_CodeInterbancaireRel_Value.Size = New System.Drawing.Size(28, 13)
        lbl_Tresorerie_Rapprochement_CodeInterbancaireRel_Value.TabIndex = 1022
        lbl_Tresorerie_Rapprochement_CodeInterbancaireRel_Value.Text = "CODE"
        '
        'lbl_Tresorerie_Rapprochement_MontantRel_Value
        '
        lbl_Tresorerie_Rapprochement_MontantRel_Value.Location = New System.Drawing.Point(115, 44)
        lbl_Tresorerie_Rapprochement_MontantRel_Value.Name = "lbl_Tresorerie_Rapprochement_MontantRel_Value"
        ' The placeholder shows the display shape: an integer part grouped by spaces, a comma
        ' before two decimals, and a currency suffix. Nothing in this method formats an actual
        ' amount; the width of 99 only fits this placeholder string.
        lbl_Tresorerie_Rapprochement_MontantRel_Value.Size = New System.Drawing.Size(99, 13)
        lbl_Tresorerie_Rapprochement_MontantRel_Value.TabIndex = 1021
        lbl_Tresorerie_Rapprochement_MontantRel_Value.Text = "000 000 000,00 EUR"
        '
        'lbl_Tresorerie_Rapprochement_DateValeurRel_Value
        '
        lbl_Tresorerie_Rapprochement_DateValeurRel_Value.Location = New System.Drawing.Point(115, 25)
        ' Rows are 19 pixels apart. The date is at 25, the amount at 44, the code at 63, the label
        ' text at 82, the reference at 101 or 102, and the piece number at 120 or 121. The
        ' additional info row then jumps to 153, a step of 33 pixels. Any row added between the
        ' existing ones must keep this spacing in both groups.
        lbl_Tresorerie_Rapprochement_DateValeurRel_Value.Name = "lbl_Tresorerie_Rapprochement_DateValeurRel_Value"
        lbl_Tresorerie_Rapprochement_DateValeurRel_Value.Size = New System.Drawing.Size(56, 13)
        lbl_Tresorerie_Rapprochement_DateValeurRel_Value.TabIndex = 1020
        lbl_Tresorerie_Rapprochement_DateValeurRel_Value.Text = "00/00/0000"
        '
        'lbl_Tresorerie_Rapprochement_InfoComplRel
        '
        lbl_Tresorerie_Rapprochement_InfoComplRel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lbl_Tresorerie_Rapprochement_InfoComplRel.Appearance.Options.UseFont = True
        lbl_Tresorerie_Rapprochement_InfoComplRel.Location = New System.Drawing.Point(6, 153)
        lbl_Tresorerie_Rapprochement_InfoComplRel.Name = "lbl_Tresorerie_Rapprochement_InfoComplRel"
        lbl_Tresorerie_Rapprochement_InfoComplRel.Size = New System.Drawing.Size(72, 13)
        lbl_Tresorerie_Rapprochement_InfoComplRel.TabIndex = 1019
        lbl_Tresorerie_Rapprochement_InfoComplRel.Text = "Info. compl. :"
        '
        'lbl_Tresorerie_Rapprochement_CodeInterbancaireRel
        '
        lbl_Tresorerie_Rapprochement_CodeInterbancaireRel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lbl_Tresorerie_Rapprochement_CodeInterbancaireRel.Appearance.Options.UseFont = True
        lbl_Tresorerie_Rapprochement_CodeInterbancaireRel.Location = New System.Drawing.Point(6, 63)
        lbl_Tresorerie_Rapprochement_CodeInterbancaireRel.Name = "lbl_Tresorerie_Rapprochement_CodeInterbancaireRel"
        ' This is the widest caption. It starts at X 6 and is 102 pixels wide, so it ends at X
        ' 108. That leaves 7 pixels before the value column at X 115. Any longer caption text
        ' would run into the values unless the value labels are moved right.
        lbl_Tresorerie_Rapprochement_CodeInterbancaireRel.Size = New System.Drawing.Size(102, 13)
        lbl_Tresorerie_Rapprochement_CodeInterbancaireRel.TabIndex = 1018
        lbl_Tresorerie_Rapprochement_CodeInterbancaireRel.Text = "Code d'opération :"
        '
        'lbl_Tresorerie_Rapprochement_ReferenceRel
        '
        lbl_Tresorerie_Rapprochement_ReferenceRel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lbl_Tresorerie_Rapprochement_ReferenceRel.Appearance.Options.UseFont = True
        lbl_Tresorerie_Rapprochement_ReferenceRel.Location = New System.Drawing.Point(6, 101)
        lbl_Tresorerie_Rapprochement_ReferenceRel.Name = "lbl_Tresorerie_Rapprochement_ReferenceRel"
        lbl_Tresorerie_Rapprochement_ReferenceRel.Size = New System.Drawing.Size(64, 13)
        lbl_Tresorerie_Rapprochement_ReferenceRel.TabIndex = 1017
        lbl_Tresorerie_Rapprochement_ReferenceRel.Text = "Référence :"
        '
        'lbl_Tresorerie_Rapprochement_LibelleRel
        '
        lbl_Tresorerie_Rapprochement_LibelleRel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lbl_Tresorerie_Rapprochement_LibelleRel.Appearance.Options.UseFont = True
        lbl_Tresorerie_Rapprochement_LibelleRel.Location = New System.Drawing.Point(6, 82)
        lbl_Tresorerie_Rapprochement_LibelleRel.Name = "lbl_Tresorerie_Rapprochement_LibelleRel"
        lbl_Tresorerie_Rapprochement_LibelleRel.Size = New System.Drawing.Size(42, 13)
        lbl_Tresorerie_Rapprochement_LibelleRel.TabIndex = 1016
        lbl_Tresorerie_Rapprochement_LibelleRel.Text = "Libellé :"
        '
        'lbl_Tresorerie_Rapprochement_MontantRel
        '
        lbl_Tresorerie_Rapprochement_MontantRel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lbl_Tresorerie_Rapprochement_MontantRel.Appearance.Options.UseFont = True
        lbl_Tresorerie_Rapprochement_MontantRel.Location = New System.Drawing.Point(6, 44)
        lbl_Tresorerie_Rapprochement_MontantRel.Name = "lbl_Tresorerie_Rapprochement_MontantRel"
        lbl_Tresorerie_Rapprochement_MontantRel.Size = New System.Drawing.Size(54, 13)
        lbl_Tresorerie_Rapprochement_MontantRel.TabIndex = 1015
        lbl_Tresorerie_Rapprochement_MontantRel.Text = "Montant :"
        '
        'lbl_Tresorerie_Rapprochement_DateValRel
        '
        lbl_Tresorerie_Rapprochement_DateValRel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lbl_Tresorerie_Rapprochement_DateValRel.Appearance.Options.UseFont = True
        ' The caption column starts at X 6 in this group and at X 5 in the forecast group. Both
        ' columns use the same Y positions as their value labels, give or take one pixel.
        lbl_Tresorerie_Rapprochement_DateValRel.Location = New System.Drawing.Point(6, 25)
        lbl_Tresorerie_Rapprochement_DateValRel.Name = "lbl_Tresorerie_Rapprochement_DateValRel"
        lbl_Tresorerie_Rapprochement_DateValRel.Size = New System.Drawing.Size(75, 13)
        lbl_Tresorerie_Rapprochement_DateValRel.TabIndex = 1014
        lbl_Tresorerie_Rapprochement_DateValRel.Text = "Date valeur : "
        '
        'GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle
        '
        GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        ' The forecast group repeats the realised group label for label, with the same seven rows
        ' at the same Y positions. Only the X offsets differ: captions at X 5 and values at X 112
        ' or 113, instead of 6 and 115.
        GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle.Controls.Add(lbl_Tresorerie_Rapprochement_NumPiecePrev_Value)
        GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle.Controls.Add(lbl_Tresorerie_Rapprochement_NumPiecePrev)
        GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle.Controls.Add(lbl_Tresorerie_Rapprochement_InfoComplPrev_Value)
        GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle.Controls.Add(lbl_Tresorerie_Rapprochement_LibellePrev_Value)
        GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle.Controls.Add(lbl_Tresorerie_Rapprochement_ReferencePrev_Value)
        GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle.Controls.Add(lbl_Tresorerie_Rapprochement_CodeInterbancairePrev_Value)
        GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle.Controls.Add(lbl_Tresorerie_Rapprochement_MontantPrev_Value)
        GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle.Controls.Add(lbl_Tresorerie_Rapprochement_DateValeurPrev_Value)
        GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle.Controls.Add(lbl_Tresorerie_Rapprochement_InfoComplPrev)
        GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle.Controls.Add(lbl_Tresorerie_Rapprochement_CodeInterbancairePrev)
        GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle.Controls.Add(lbl_Tresorerie_Rapprochement_ReferencePrev)
        GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle.Controls.Add(lbl_Tresorerie_Rapprochement_LibellePrev)
        GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle.Controls.Add(lbl_Tresorerie_Rapprochement_MontantPrev)
        GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle.Controls.Add(lbl_Tresorerie_Rapprochement_DateValeurPrev)
        GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle.Location = New System.Drawing.Point(2, 2)
        GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle.Name = "GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle"
        ' Size 520x202 inside the 524x206 LayoutControl gives the same 2-pixel margin as on the
        ' left side. Both groups use Location (2, 2) because each position is relative to its own
        ' LayoutControl.
        GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle.Size = New System.Drawing.Size(520, 202)
        GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle.TabIndex = 1
        ' The header caption here is the only visible text that tells the two sides apart; every
        ' caption label inside the group is identical to its counterpart on the left.
        GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle.Text = "Détail de l'écriture prévisionnelle"
        '
        'lbl_Tresorerie_Rapprochement_NumPiecePrev_Value
        '
        lbl_Tresorerie_Rapprochement_NumPiecePrev_Value.Location = New System.Drawing.Point(112, 121)
        ' Like every value label in this group, this one starts at X 112 or 113, so the right-hand
        ' value column sits 2 or 3 pixels further left within its group than the left-hand column
        ' does.
        lbl_Tresorerie_Rapprochement_NumPiecePrev_Value.Name = "lbl_Tresorerie_Rapprochement_NumPiecePrev_Value"
        lbl_Tresorerie_Rapprochement_NumPiecePrev_Value.Size = New System.Drawing.Size(48, 13)
        lbl_Tresorerie_Rapprochement_NumPiecePrev_Value.TabIndex = 1039
        lbl_Tresorerie_Rapprochement_NumPiecePrev_Value.Text = "00000000"
        '
        'lbl_Tresorerie_Rapprochement_NumPiecePrev
        '
        lbl_Tresorerie_Rapprochement_NumPiecePrev.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lbl_Tresorerie_Rapprochement_NumPiecePrev.Appearance.Options.UseFont = True
        lbl_Tresorerie_Rapprochement_NumPiecePrev.Location = New System.Drawing.Point(5, 120)
        lbl_Tresorerie_Rapprochement_NumPiecePrev.Name = "lbl_Tresorerie_Rapprochement_NumPiecePrev"
        lbl_Tresorerie_Rapprochement_NumPiecePrev.Size = New System.Drawing.Size(52, 13)
        lbl_Tresorerie_Rapprochement_NumPiecePrev.TabIndex = 1038
        lbl_Tresorerie_Rapprochement_NumPiecePrev.Text = "N° pièce :"
        '
        'lbl_Tresorerie_Rapprochement_InfoComplPrev_Value
        '
        lbl_Tresorerie_Rapprochement_InfoComplPrev_Value.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        ' The wrapping setup is the same as on the realised side. Here the label runs from X 113
        ' over a width of 350 and ends at X 463, which is 57 pixels inside the 520-pixel group.
        lbl_Tresorerie_Rapprochement_InfoComplPrev_Value.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        lbl_Tresorerie_Rapprochement_InfoComplPrev_Value.Location = New System.Drawing.Point(113, 153)
        lbl_Tresorerie_Rapprochement_InfoComplPrev_Value.Name = "lbl_Tresorerie_Rapprochement_InfoComplPrev_Value"
        lbl_Tresorerie_Rapprochement_InfoComplPrev_Value.Size = New System.Drawing.Size(350, 13)
        lbl_Tresorerie_Rapprochement_InfoComplPrev_Value.TabIndex = 1037
        lbl_Tresorerie_Rapprochement_InfoComplPrev_Value.Text = "INFO COMPL"
        '
        'lbl_Tresorerie_Rapprochement_LibellePrev_Value
        '
        lbl_Tresorerie_Rapprochement_LibellePrev_Value.Location = New System.Drawing.Point(113, 82)
        lbl_Tresorerie_Rapprochement_LibellePrev_Value.Name = "lbl_Tresorerie_Rapprochement_LibellePrev_Value"
        lbl_Tresorerie_Rapprochement_LibellePrev_Value.Size = New System.Drawing.Size(37, 13)
        lbl_Tresorerie_Rapprochement_LibellePrev_Value.TabIndex = 1036
        lbl_Tresorerie_Rapprochement_LibellePrev_Value.Text = "LIBELLE"
        '
        'lbl_Tresorerie_Rapprochement_ReferencePrev_Value
        '
        lbl_Tresorerie_Rapprochement_ReferencePrev_Value.Location = New System.Drawing.Point(112, 101)
        ' The reference value sits at Y 101 here, while on the realised side it sits at Y 102.
        ' Both still share the row with the caption at Y 101.
        lbl_Tresorerie_Rapprochement_ReferencePrev_Value.Name = "lbl_Tresorerie_Rapprochement_ReferencePrev_Value"
        lbl_Tresorerie_Rapprochement_ReferencePrev_Value.Size = New System.Drawing.Size(19, 13)
        lbl_Tresorerie_Rapprochement_ReferencePrev_Value.TabIndex = 1035
        lbl_Tresorerie_Rapprochement_ReferencePrev_Value.Text = "REF"
        '
        'lbl_Tresorerie_Rapprochement_CodeInterbancairePrev_Value
        '
        lbl_Tresorerie_Rapprochement_CodeInterbancairePrev_Value.Location = New System.Drawing.Point(113, 63)
        lbl_Tresorerie_Rapprochement_CodeInterbancairePrev_Value.Name = "lbl_Tresorerie_Rapprochement_CodeInterbancairePrev_Value"
        lbl_Tresorerie_Rapprochement_CodeInterbancairePrev_Value.Size = New System.Drawing.Size(28, 13)
        lbl_Tresorerie_Rapprochement_CodeInterbancairePrev_Value.TabIndex = 1034
        lbl_Tresorerie_Rapprochement_CodeInterbancairePrev_Value.Text = "CODE"
        '
        'lbl_Tresorerie_Rapprochement_MontantPrev_Value
        '
        lbl_Tresorerie_Rapprochement_MontantPrev_Value.Location = New System.Drawing.Point(113, 44)
        lbl_Tresorerie_Rapprochement_MontantPrev_Value.Name = "lbl_Tresorerie_Rapprochement_MontantPrev_Value"
        lbl_Tresorerie_Rapprochement_MontantPrev_Value.Size = New System.Drawing.Size(99, 13)
        lbl_Tresorerie_Rapprochement_MontantPrev_Value.TabIndex = 1033
        ' This is the same amount placeholder as on the realised side, so the two amounts appear
        ' at matching heights (Y 44) in both groups.
        lbl_Tresorerie_Rapprochement_MontantPrev_Value.Text = "000 000 000,00 EUR"
        '
        'lbl_Tresorerie_Rapprochement_DateValeurPrev_Value
        '
        lbl_Tresorerie_Rapprochement_DateValeurPrev_Value.Location = New System.Drawing.Point(113, 25)
        lbl_Tresorerie_Rapprochement_DateValeurPrev_Value.Name = "lbl_Tresorerie_Rapprochement_DateValeurPrev_Value"
        lbl_Tresorerie_Rapprochement_DateValeurPrev_Value.Size = New System.Drawing.Size(56, 13)
        lbl_Tresorerie_Rapprochement_DateValeurPrev_Value.TabIndex = 1032
        lbl_Tresorerie_Rapprochement_DateValeurPrev_Value.Text = "00/00/0000"
        '
        'lbl_Tresorerie_Rapprochement_InfoComplPrev
        '
        lbl_Tresorerie_Rapprochement_InfoComplPrev.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lbl_Tresorerie_Rapprochement_InfoComplPrev.Appearance.Options.UseFont = True
        lbl_Tresorerie_Rapprochement_InfoComplPrev.Location = New System.Drawing.Point(5, 153)
        lbl_Tresorerie_Rapprochement_InfoComplPrev.Name = "lbl_Tresorerie_Rapprochement_InfoComplPrev"
        lbl_Tresorerie_Rapprochement_InfoComplPrev.Size = New System.Drawing.Size(72, 13)
        lbl_Tresorerie_Rapprochement_InfoComplPrev.TabIndex = 1031
        lbl_Tresorerie_Rapprochement_InfoComplPrev.Text = "Info. compl. :"
        '
        'lbl_Tresorerie_Rapprochement_CodeInterbancairePrev
        '
        lbl_Tresorerie_Rapprochement_CodeInterbancairePrev.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lbl_Tresorerie_Rapprochement_CodeInterbancairePrev.Appearance.Options.UseFont = True
        lbl_Tresorerie_Rapprochement_CodeInterbancairePrev.Location = New System.Drawing.Point(5, 63)
        lbl_Tresorerie_Rapprochement_CodeInterbancairePrev.Name = "lbl_Tresorerie_Rapprochement_CodeInterbancairePrev"
        lbl_Tresorerie_Rapprochement_CodeInterbancairePrev.Size = New System.Drawing.Size(102, 13)
        lbl_Tresorerie_Rapprochement_CodeInterbancairePrev.TabIndex = 1030
        lbl_Tresorerie_Rapprochement_CodeInterbancairePrev.Text = "Code d'opération :"
        '
        'lbl_Tresorerie_Rapprochement_ReferencePrev
        '
        lbl_Tresorerie_Rapprochement_ReferencePrev.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lbl_Tresorerie_Rapprochement_ReferencePrev.Appearance.Options.UseFont = True
        lbl_Tresorerie_Rapprochement_ReferencePrev.Location = New System.Drawing.Point(5, 101)
        lbl_Tresorerie_Rapprochement_ReferencePrev.Name = "lbl_Tresorerie_Rapprochement_ReferencePrev"
        lbl_Tresorerie_Rapprochement_ReferencePrev.Size = New System.Drawing.Size(64, 13)
        lbl_Tresorerie_Rapprochement_ReferencePrev.TabIndex = 1029
        lbl_Tresorerie_Rapprochement_ReferencePrev.Text = "Référence :"
        '
        'lbl_Tresorerie_Rapprochement_LibellePrev
        '
        lbl_Tresorerie_Rapprochement_LibellePrev.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lbl_Tresorerie_Rapprochement_LibellePrev.Appearance.Options.UseFont = True
        lbl_Tresorerie_Rapprochement_LibellePrev.Location = New System.Drawing.Point(5, 82)
        lbl_Tresorerie_Rapprochement_LibellePrev.Name = "lbl_Tresorerie_Rapprochement_LibellePrev"
        lbl_Tresorerie_Rapprochement_LibellePrev.Size = New System.Drawing.Size(42, 13)
        lbl_Tresorerie_Rapprochement_LibellePrev.TabIndex = 1028
        lbl_Tresorerie_Rapprochement_LibellePrev.Text = "Libellé :"
        '
        'lbl_Tresorerie_Rapprochement_MontantPrev
        '
        lbl_Tresorerie_Rapprochement_MontantPrev.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lbl_Tresorerie_Rapprochement_MontantPrev.Appearance.Options.UseFont = True
        lbl_Tresorerie_Rapprochement_MontantPrev.Location = New System.Drawing.Point(5, 44)
        lbl_Tresorerie_Rapprochement_MontantPrev.Name = "lbl_Tresorerie_Rapprochement_MontantPrev"
        lbl_Tresorerie_Rapprochement_MontantPrev.Size = New System.Drawing.Size(54, 13)
        lbl_Tresorerie_Rapprochement_MontantPrev.TabIndex = 1027
        lbl_Tresorerie_Rapprochement_MontantPrev.Text = "Montant :"
        '
        'lbl_Tresorerie_Rapprochement_DateValeurPrev
        '
        lbl_Tresorerie_Rapprochement_DateValeurPrev.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lbl_Tresorerie_Rapprochement_DateValeurPrev.Appearance.Options.UseFont = True
        lbl_Tresorerie_Rapprochement_DateValeurPrev.Location = New System.Drawing.Point(5, 25)
        lbl_Tresorerie_Rapprochement_DateValeurPrev.Name = "lbl_Tresorerie_Rapprochement_DateValeurPrev"
        lbl_Tresorerie_Rapprochement_DateValeurPrev.Size = New System.Drawing.Size(75, 13)
        lbl_Tresorerie_Rapprochement_DateValeurPrev.TabIndex = 1026
        lbl_Tresorerie_Rapprochement_DateValeurPrev.Text = "Date valeur : "
        '
        'lcgFrame3TresorerieRapprochement1
        '
        lcgFrame3TresorerieRapprochement1.CustomizationFormText = "LayoutControlGroup1"
        ' GroupBordersVisible is False, and Padding and Spacing are both zero, so the root group
        ' draws nothing and adds no margin. Its single item therefore fills the full 518x206 area.
        ' EnableIndentsWithoutBorders is True, which lets indents apply even though the borders
        ' are hidden, but with zero Padding and Spacing no indent results.
        lcgFrame3TresorerieRapprochement1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        lcgFrame3TresorerieRapprochement1.GroupBordersVisible = False
        ' The root holds a single item, the cell that carries the realised-entry GroupControl.
        lcgFrame3TresorerieRapprochement1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciTresorerieRapprochement1})
        lcgFrame3TresorerieRapprochement1.Location = New System.Drawing.Point(0, 0)
        lcgFrame3TresorerieRapprochement1.Name = "lcgFrame3TresorerieRapprochement1"
        lcgFrame3TresorerieRapprochement1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3TresorerieRapprochement1.Size = New System.Drawing.Size(518, 206)
        lcgFrame3TresorerieRapprochement1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3TresorerieRapprochement1.Text = "lcgFrame3TresorerieRapprochement1"
        lcgFrame3TresorerieRapprochement1.TextVisible = False
        '
        'lciTresorerieRapprochement1
        '
        lciTresorerieRapprochement1.Control = GroupControl_Tresorerie_Rapprochement_EcritureRealisee
        lciTresorerieRapprochement1.CustomizationFormText = "lciTresorerieRapprochement1"
        lciTresorerieRapprochement1.Location = New System.Drawing.Point(0, 0)
        ' MinSize 1x1 only takes effect because SizeConstraintsType is Custom. Together they let
        ' this item, and the left group inside it, shrink almost to nothing when the space gets
        ' narrow. The right-hand item sets neither property, so it keeps the library's default
        ' constraints.
        lciTresorerieRapprochement1.MinSize = New System.Drawing.Size(1, 1)
        lciTresorerieRapprochement1.Name = "lciTresorerieRapprochement1"
        lciTresorerieRapprochement1.Size = New System.Drawing.Size(518, 206)
        lciTresorerieRapprochement1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciTresorerieRapprochement1.Text = "lciTresorerieRapprochement1"
        ' With TextSize 0x0, TextToControlDistance 0 and TextVisible False, the item has no
        ' caption area and the GroupControl fills the whole cell. The item's Text string above is
        ' never displayed.
        lciTresorerieRapprochement1.TextSize = New System.Drawing.Size(0, 0)
        lciTresorerieRapprochement1.TextToControlDistance = 0
        lciTresorerieRapprochement1.TextVisible = False
        '
        'spcTresorerieRapprochement
        '
        spcTresorerieRapprochement.Dock = System.Windows.Forms.DockStyle.Fill
        ' FixedPanel None means neither panel keeps a fixed width when the split container is
        ' resized; both panels change width along with it.
        spcTresorerieRapprochement.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.None
        spcTresorerieRapprochement.Location = New System.Drawing.Point(0, 0)
        spcTresorerieRapprochement.Name = "spcTresorerieRapprochement"
        '
        'spcTresorerieRapprochement.Panel1
        '
        spcTresorerieRapprochement.Panel1.Controls.Add(lcFrame3TresorerieRapprochement1)
        spcTresorerieRapprochement.Panel1.Text = "Panel1"
        '
        'spcTresorerieRapprochement.Panel2
        '
        spcTresorerieRapprochement.Panel2.Controls.Add(lcFrame3TresorerieRapprochement2)
        spcTresorerieRapprochement.Panel2.Text = "Panel2"
        spcTresorerieRapprochement.Size = New System.Drawing.Size(1048, 206)
        ' SplitterPosition 518 matches the starting width of the left LayoutControl. The right
        ' LayoutControl starts at 524, so the two declared widths plus 6 pixels make up the
        ' container's 1048 (518 + 524 + 6).
        spcTresorerieRapprochement.SplitterPosition = 518
        spcTresorerieRapprochement.TabIndex = 3
        spcTresorerieRapprochement.Text = "SplitContainerControl1"
        '
        'lcFrame3TresorerieRapprochement2
        '
        lcFrame3TresorerieRapprochement2.Controls.Add(GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle)
        ' This is the panel 2 counterpart of the first LayoutControl. It is docked Fill, rooted at
        ' the second root group and starts at 524x206, which is 6 pixels wider than the left side.
        lcFrame3TresorerieRapprochement2.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3TresorerieRapprochement2.Location = New System.Drawing.Point(0, 0)
        lcFrame3TresorerieRapprochement2.Name = "lcFrame3TresorerieRapprochement2"
        lcFrame3TresorerieRapprochement2.Root = lcgFrame3TresorerieRapprochement2
        lcFrame3TresorerieRapprochement2.Size = New System.Drawing.Size(524, 206)
        lcFrame3TresorerieRapprochement2.TabIndex = 0
        lcFrame3TresorerieRapprochement2.Text = "LayoutControl1"
        '
        'lcgFrame3TresorerieRapprochement2
        '
        lcgFrame3TresorerieRapprochement2.CustomizationFormText = "lcgFrame3TresorerieRapprochement2"
        lcgFrame3TresorerieRapprochement2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        lcgFrame3TresorerieRapprochement2.GroupBordersVisible = False
        ' As on the left side, the root holds one item, which carries the forecast-entry
        ' GroupControl.
        lcgFrame3TresorerieRapprochement2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciTresorerieRapprochement2})
        lcgFrame3TresorerieRapprochement2.Location = New System.Drawing.Point(0, 0)
        lcgFrame3TresorerieRapprochement2.Name = "lcgFrame3TresorerieRapprochement2"
        lcgFrame3TresorerieRapprochement2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3TresorerieRapprochement2.Size = New System.Drawing.Size(524, 206)
        lcgFrame3TresorerieRapprochement2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3TresorerieRapprochement2.Text = "lcgFrame3TresorerieRapprochement2"
        lcgFrame3TresorerieRapprochement2.TextVisible = False
        '
        'lciTresorerieRapprochement2
        '
        lciTresorerieRapprochement2.Control = GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle
        lciTresorerieRapprochement2.CustomizationFormText = "lciTresorerieRapprochement2"
        lciTresorerieRapprochement2.Location = New System.Drawing.Point(0, 0)
        lciTresorerieRapprochement2.Name = "lciTresorerieRapprochement2"
        ' Unlike the left item, this one sets no MinSize and no SizeConstraintsType, so its
        ' minimum size comes from the library's defaults.
        lciTresorerieRapprochement2.Size = New System.Drawing.Size(524, 206)
        lciTresorerieRapprochement2.Text = "lciTresorerieRapprochement2"
        lciTresorerieRapprochement2.TextSize = New System.Drawing.Size(0, 0)
        lciTresorerieRapprochement2.TextToControlDistance = 0
        lciTresorerieRapprochement2.TextVisible = False
        '
        'Details
        '
        gfrmMainForm.kpFrame3_TRESORAPPRO.Controls.Add(spcTresorerieRapprochement)
        ' EndInit and ResumeLayout calls run in the same order as the BeginInit and SuspendLayout
        ' calls at the top. ResumeLayout(False) on the LayoutControls reopens layout without
        ' forcing an immediate layout pass.
        CType(lcFrame3TresorerieRapprochement1, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3TresorerieRapprochement1.ResumeLayout(False)
        CType(GroupControl_Tresorerie_Rapprochement_EcritureRealisee, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl_Tresorerie_Rapprochement_EcritureRealisee.ResumeLayout(False)
        ' ResumeLayout(False) does not itself run the pending layout, so PerformLayout is called
        ' right after it. This makes each GroupControl lay out its fourteen labels at this point.
        GroupControl_Tresorerie_Rapprochement_EcritureRealisee.PerformLayout()
        CType(GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle.ResumeLayout(False)
        GroupControl_Tresorerie_Rapprochement_EcriturePrevisionelle.PerformLayout()
        CType(lcgFrame3TresorerieRapprochement1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciTresorerieRapprochement1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(spcTresorerieRapprochement, System.ComponentModel.ISupportInitialize).EndInit()
        ' The split container resumes with True, which lays out its two panels immediately. The
        ' right-hand LayoutControl, its root group and its item only get EndInit after this line.
        spcTresorerieRapprochement.ResumeLayout(True)
        CType(lcFrame3TresorerieRapprochement2, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3TresorerieRapprochement2.ResumeLayout(False)
        CType(lcgFrame3TresorerieRapprochement2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciTresorerieRapprochement2, System.ComponentModel.ISupportInitialize).EndInit()
        ' The host resumes last. Its parameterless ResumeLayout performs layout, so a single pass
        ' covers the new split container and everything inside it.
        gfrmMainForm.kpFrame3_TRESORAPPRO.ResumeLayout()

    End Sub

#End Region

#End Region

End Module

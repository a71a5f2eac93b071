' Builds the selection strip for LCR replies and hangs it on the main form's kpSelection_57
' container. The strip holds two check boxes that act as one radio choice, between items to pay
' and the history of replies, plus a company list and a bank account list. It also holds four
' read-only boxes that together show a French RIB, and a separate filter check box. Every control
' lives in a module-level field of the partial module Recherche, so other routines in the module
' can read and fill them once this routine has run. The routine creates every object, opens
' BeginInit and SuspendLayout, sets positions and properties, attaches the finished panel, then
' closes every EndInit and ResumeLayout in the same order.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Partial Module Recherche

#Region "RelevesOuvertures"

#Region "REL_REPONSE_AUX_LCR"

    ''' <summary>
    ''' Assigns every field it uses, so code that reads these controls must run after it. Each call
    ''' creates a fresh set of controls and adds one more panel to kpSelection_57, and nothing here
    ''' removes a panel added by an earlier call.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheREL_REPONSE_AUX_LCR()

        ' All objects are created before any is configured, because layout items, the layout
        ' control's Root and the panel all refer to one another further down.
        esiselectionReleveReponseAuxLCRAPayer1 = New EmptySpaceItem
        lcselectionReleveReponseAuxLCRAPayer = New LayoutControl
        ceselectionReleveReponseAuxLCRAPayerAfficherHistorique = New CheckEdit
        teselectionReleveReponseAuxLCRAPayerCodeAgence = New TextEdit
        teselectionReleveReponseAuxLCRAPayerCleRib = New TextEdit
        teselectionReleveReponseAuxLCRAPayerNumCompte = New TextEdit
        teselectionReleveReponseAuxLCRAPayerCodeBanque = New TextEdit
        ceselectionReleveReponseAuxLCRAPayerAfficherLesLCR = New CheckEdit
        cboselectionReleveReponseAuxLCRAPayerCompteBancaire = New KryptonComboBox
        cboselectionReleveReponseAuxLCRAPayerSociete = New KryptonComboBox
        lcgselectionReleveReponseAuxLCRAPayer = New LayoutControlGroup
        lciselectionReleveReponseAuxLCRAPayerSociete = New LayoutControlItem
        lciselectionReleveReponseAuxLCRAPayerCompteBancaire = New LayoutControlItem
        lciselectionReleveReponseAuxLCRAPayerRib = New LayoutControlItem
        lciselectionReleveReponseAuxLCRAPayerNumCompte = New LayoutControlItem
        lciselectionReleveReponseAuxLCRAPayerCleRib = New LayoutControlItem
        lciselectionReleveReponseAuxLCRAPayerCodeAgence = New LayoutControlItem
        esiselectionReleveReponseAuxLCRAPayer3 = New EmptySpaceItem
        lciselectionReleveReponseAuxLCRAPayerAfficherLesLCR = New LayoutControlItem
        lciselectionReleveReponseAuxLCRAPayerAfficherHistorique = New LayoutControlItem
        pcselectionReleveReponseAuxLCRAPayer = New PanelControl
        ' The filter check box and its layout item are created last but end up in the right-hand
        ' column; position comes only from the Location values set below, not from creation order.
        ceSelectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo = New CheckEdit
        lciselectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo = New LayoutControlItem

        ' Each BeginInit here has a matching EndInit at the end of the routine, in the same order,
        ' so a component added to this strip needs both calls to finish its initialisation.
        CType(esiselectionReleveReponseAuxLCRAPayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcselectionReleveReponseAuxLCRAPayer, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout is suspended on the layout control, the panel and the target container so the
        ' many Location and Size assignments below do not each start a layout pass; all three are
        ' resumed after the EndInit calls.
        lcselectionReleveReponseAuxLCRAPayer.SuspendLayout()
        CType(ceselectionReleveReponseAuxLCRAPayerAfficherHistorique.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionReleveReponseAuxLCRAPayerCodeAgence.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionReleveReponseAuxLCRAPayerCleRib.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionReleveReponseAuxLCRAPayerNumCompte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionReleveReponseAuxLCRAPayerCodeBanque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionReleveReponseAuxLCRAPayerAfficherLesLCR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cboselectionReleveReponseAuxLCRAPayerCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cboselectionReleveReponseAuxLCRAPayerSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionReleveReponseAuxLCRAPayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveReponseAuxLCRAPayerSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveReponseAuxLCRAPayerCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveReponseAuxLCRAPayerRib, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveReponseAuxLCRAPayerNumCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveReponseAuxLCRAPayerCleRib, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveReponseAuxLCRAPayerCodeAgence, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionReleveReponseAuxLCRAPayer3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveReponseAuxLCRAPayerAfficherLesLCR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveReponseAuxLCRAPayerAfficherHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionReleveReponseAuxLCRAPayer, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionReleveReponseAuxLCRAPayer.SuspendLayout()
        CType(ceSelectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        ' kpSelection_57 receives the finished panel; suspending it keeps the Controls.Add near
        ' the end from arranging the panel before it is complete.
        gfrmMainForm.kpSelection_57.SuspendLayout()
        '
        'esiselectionReleveReponseAuxLCRAPayer1
        '
        esiselectionReleveReponseAuxLCRAPayer1.CustomizationFormText = "esiselectionReleveReponseAuxLCRAPayer1"
        ' This empty item is the 5-pixel strip along the bottom of the root group: it starts at y
        ' 93, where all three columns end, and spans the full 1054-pixel width, so 93 + 5 gives
        ' the group's height of 98.
        esiselectionReleveReponseAuxLCRAPayer1.Location = New System.Drawing.Point(0, 93)
        esiselectionReleveReponseAuxLCRAPayer1.MinSize = New System.Drawing.Size(1, 1)
        esiselectionReleveReponseAuxLCRAPayer1.Name = "esiselectionReleveReponseAuxLCRAPayer1"
        esiselectionReleveReponseAuxLCRAPayer1.Size = New System.Drawing.Size(1054, 5)
        ' Custom constraints make the MinSize of 1 by 1 apply to this strip instead of the default
        ' sizing rules.
        esiselectionReleveReponseAuxLCRAPayer1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionReleveReponseAuxLCRAPayer1.Text = "esiselectionReleveReponseAuxLCRAPayer1"
        esiselectionReleveReponseAuxLCRAPayer1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcselectionReleveReponseAuxLCRAPayer
        '
        lcselectionReleveReponseAuxLCRAPayer.AllowCustomizationMenu = False
        ' Each of the nine editors added here is placed by the layout item whose Control points to
        ' it further down, and nine layout items carry a Control. With the customization menu
        ' turned off just above, users cannot rearrange these items at runtime.
        lcselectionReleveReponseAuxLCRAPayer.Controls.Add(ceSelectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo)
        lcselectionReleveReponseAuxLCRAPayer.Controls.Add(ceselectionReleveReponseAuxLCRAPayerAfficherHistorique)
        lcselectionReleveReponseAuxLCRAPayer.Controls.Add(teselectionReleveReponseAuxLCRAPayerCodeAgence)
        lcselectionReleveReponseAuxLCRAPayer.Controls.Add(teselectionReleveReponseAuxLCRAPayerCleRib)
        lcselectionReleveReponseAuxLCRAPayer.Controls.Add(teselectionReleveReponseAuxLCRAPayerNumCompte)
        lcselectionReleveReponseAuxLCRAPayer.Controls.Add(teselectionReleveReponseAuxLCRAPayerCodeBanque)
        lcselectionReleveReponseAuxLCRAPayer.Controls.Add(ceselectionReleveReponseAuxLCRAPayerAfficherLesLCR)
        lcselectionReleveReponseAuxLCRAPayer.Controls.Add(cboselectionReleveReponseAuxLCRAPayerCompteBancaire)
        lcselectionReleveReponseAuxLCRAPayer.Controls.Add(cboselectionReleveReponseAuxLCRAPayerSociete)
        ' Docking fills the panel created below. The panel is 1058 by 102 and this control starts
        ' at 2,2 with size 1054 by 98, leaving a 2-pixel border on every side.
        lcselectionReleveReponseAuxLCRAPayer.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionReleveReponseAuxLCRAPayer.Location = New System.Drawing.Point(2, 2)
        lcselectionReleveReponseAuxLCRAPayer.Name = "lcselectionReleveReponseAuxLCRAPayer"
        ' With automatic tab order off, the TabIndex values decide keyboard order, not layout
        ' position: the left check boxes (1, 2), company and account lists (3, 4), then the RIB
        ' boxes bank code 6, account number 7, key 8 and agency code 9. The agency box comes last
        ' among them even though it is second on screen, and the filter check box takes 10.
        lcselectionReleveReponseAuxLCRAPayer.OptionsFocus.EnableAutoTabOrder = False
        ' The root group is configured further down, after this control already references it;
        ' that works because the group object was created at the top.
        lcselectionReleveReponseAuxLCRAPayer.Root = lcgselectionReleveReponseAuxLCRAPayer
        lcselectionReleveReponseAuxLCRAPayer.Size = New System.Drawing.Size(1054, 98)
        lcselectionReleveReponseAuxLCRAPayer.TabIndex = 4
        lcselectionReleveReponseAuxLCRAPayer.Text = "LayoutControl4"
        '
        'ceselectionReleveReponseAuxLCRAPayerAfficherHistorique
        '
        ceselectionReleveReponseAuxLCRAPayerAfficherHistorique.Location = New System.Drawing.Point(2, 34)
        ceselectionReleveReponseAuxLCRAPayerAfficherHistorique.Name = "ceselectionReleveReponseAuxLCRAPayerAfficherHistorique"
        ceselectionReleveReponseAuxLCRAPayerAfficherHistorique.Properties.Caption = "Afficher l'historique des réponses aux LCR"
        ceselectionReleveReponseAuxLCRAPayerAfficherHistorique.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        ' RadioGroupIndex 1 is shared with the items-to-pay check box, so the two behave as radio
        ' buttons and checking one clears the other.
        ceselectionReleveReponseAuxLCRAPayerAfficherHistorique.Properties.RadioGroupIndex = 1
        ceselectionReleveReponseAuxLCRAPayerAfficherHistorique.Size = New System.Drawing.Size(243, 19)
        ceselectionReleveReponseAuxLCRAPayerAfficherHistorique.StyleController = lcselectionReleveReponseAuxLCRAPayer
        ceselectionReleveReponseAuxLCRAPayerAfficherHistorique.TabIndex = 2
        ' TabStop False takes this check box out of keyboard tabbing despite its TabIndex 2, so
        ' Tab moves from the items-to-pay check box to the company list.
        ceselectionReleveReponseAuxLCRAPayerAfficherHistorique.TabStop = False
        '
        'teselectionReleveReponseAuxLCRAPayerCodeAgence
        '
        teselectionReleveReponseAuxLCRAPayerCodeAgence.EditValue = ""
        ' x 440 is the agency item's left edge of 438 plus 2 pixels of padding, and y 67 is the
        ' RIB row's top of 62 plus 5 pixels of top padding. Width 57 is the item's 61 minus 2
        ' pixels of padding on each side, since this item hides its label.
        teselectionReleveReponseAuxLCRAPayerCodeAgence.Location = New System.Drawing.Point(440, 67)
        teselectionReleveReponseAuxLCRAPayerCodeAgence.Name = "teselectionReleveReponseAuxLCRAPayerCodeAgence"
        ' Upper casing converts letters entered in the box to capitals; the same setting is
        ' repeated on all four RIB boxes.
        teselectionReleveReponseAuxLCRAPayerCodeAgence.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' The lengths 5 here, 5 for the bank code, 11 for the account number and 2 for the key
        ' follow the French RIB layout of bank code, branch code, account number and key, 23
        ' characters in all.
        teselectionReleveReponseAuxLCRAPayerCodeAgence.Properties.MaxLength = 5
        ' Read-only, like the other three RIB boxes, so the user cannot type a RIB here; their
        ' values can only come from code setting EditValue or Text.
        teselectionReleveReponseAuxLCRAPayerCodeAgence.Properties.ReadOnly = True
        teselectionReleveReponseAuxLCRAPayerCodeAgence.Size = New System.Drawing.Size(57, 20)
        teselectionReleveReponseAuxLCRAPayerCodeAgence.StyleController = lcselectionReleveReponseAuxLCRAPayer
        teselectionReleveReponseAuxLCRAPayerCodeAgence.TabIndex = 9
        '
        'teselectionReleveReponseAuxLCRAPayerCleRib
        '
        teselectionReleveReponseAuxLCRAPayerCleRib.EditValue = ""
        ' x 632 is the key item's 630 plus 2 of padding, and width 36 is its 40 minus 4, the
        ' narrowest box in the row since it holds two characters.
        teselectionReleveReponseAuxLCRAPayerCleRib.Location = New System.Drawing.Point(632, 67)
        teselectionReleveReponseAuxLCRAPayerCleRib.Name = "teselectionReleveReponseAuxLCRAPayerCleRib"
        teselectionReleveReponseAuxLCRAPayerCleRib.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionReleveReponseAuxLCRAPayerCleRib.Properties.MaxLength = 2
        teselectionReleveReponseAuxLCRAPayerCleRib.Properties.ReadOnly = True
        teselectionReleveReponseAuxLCRAPayerCleRib.Size = New System.Drawing.Size(36, 20)
        teselectionReleveReponseAuxLCRAPayerCleRib.StyleController = lcselectionReleveReponseAuxLCRAPayer
        teselectionReleveReponseAuxLCRAPayerCleRib.TabIndex = 8
        '
        'teselectionReleveReponseAuxLCRAPayerNumCompte
        '
        teselectionReleveReponseAuxLCRAPayerNumCompte.EditValue = ""
        ' The account number box sits between the agency item (ending at x 499) and the key item
        ' (starting at 630): 499 + 2 gives x 501, and 131 − 4 gives width 127.
        teselectionReleveReponseAuxLCRAPayerNumCompte.Location = New System.Drawing.Point(501, 67)
        teselectionReleveReponseAuxLCRAPayerNumCompte.Name = "teselectionReleveReponseAuxLCRAPayerNumCompte"
        teselectionReleveReponseAuxLCRAPayerNumCompte.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionReleveReponseAuxLCRAPayerNumCompte.Properties.Mask.EditMask = "\p{Lu}+"
        ' Eleven characters is the longest RIB part, which is why this box is the widest of the
        ' four.
        teselectionReleveReponseAuxLCRAPayerNumCompte.Properties.MaxLength = 11
        teselectionReleveReponseAuxLCRAPayerNumCompte.Properties.ReadOnly = True
        teselectionReleveReponseAuxLCRAPayerNumCompte.Size = New System.Drawing.Size(127, 20)
        teselectionReleveReponseAuxLCRAPayerNumCompte.StyleController = lcselectionReleveReponseAuxLCRAPayer
        teselectionReleveReponseAuxLCRAPayerNumCompte.TabIndex = 7
        '
        'teselectionReleveReponseAuxLCRAPayerCodeBanque
        '
        teselectionReleveReponseAuxLCRAPayerCodeBanque.EditValue = ""
        ' The bank code is the only RIB box whose layout item shows a label. x 378 is the item's
        ' left edge 253, plus 2 of padding, the 119-pixel label and 4 pixels between label and
        ' editor; 185 − 2 − 119 − 4 − 2 leaves the width of 58.
        teselectionReleveReponseAuxLCRAPayerCodeBanque.Location = New System.Drawing.Point(378, 67)
        teselectionReleveReponseAuxLCRAPayerCodeBanque.Name = "teselectionReleveReponseAuxLCRAPayerCodeBanque"
        teselectionReleveReponseAuxLCRAPayerCodeBanque.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionReleveReponseAuxLCRAPayerCodeBanque.Properties.MaxLength = 5
        teselectionReleveReponseAuxLCRAPayerCodeBanque.Properties.ReadOnly = True
        teselectionReleveReponseAuxLCRAPayerCodeBanque.Size = New System.Drawing.Size(58, 20)
        teselectionReleveReponseAuxLCRAPayerCodeBanque.StyleController = lcselectionReleveReponseAuxLCRAPayer
        teselectionReleveReponseAuxLCRAPayerCodeBanque.TabIndex = 6
        '
        'ceselectionReleveReponseAuxLCRAPayerAfficherLesLCR
        '
        ceselectionReleveReponseAuxLCRAPayerAfficherLesLCR.EditValue = True
        ' Position 2,5 is the item's 0,0 plus 2 of left and 5 of top padding; width 243 is the
        ' 247-pixel column minus 4 pixels of padding.
        ceselectionReleveReponseAuxLCRAPayerAfficherLesLCR.Location = New System.Drawing.Point(2, 5)
        ceselectionReleveReponseAuxLCRAPayerAfficherLesLCR.Name = "ceselectionReleveReponseAuxLCRAPayerAfficherLesLCR"
        ceselectionReleveReponseAuxLCRAPayerAfficherLesLCR.Properties.Caption = "Afficher les LCR à payer"
        ceselectionReleveReponseAuxLCRAPayerAfficherLesLCR.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        ' Same group index as the history check box; with EditValue True set above, items to pay
        ' start selected and history starts cleared.
        ceselectionReleveReponseAuxLCRAPayerAfficherLesLCR.Properties.RadioGroupIndex = 1
        ceselectionReleveReponseAuxLCRAPayerAfficherLesLCR.Size = New System.Drawing.Size(243, 19)
        ceselectionReleveReponseAuxLCRAPayerAfficherLesLCR.StyleController = lcselectionReleveReponseAuxLCRAPayer
        ceselectionReleveReponseAuxLCRAPayerAfficherLesLCR.TabIndex = 1
        '
        'cboselectionReleveReponseAuxLCRAPayerCompteBancaire
        '
        cboselectionReleveReponseAuxLCRAPayerCompteBancaire.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' The DropDownList style set just above limits the choice to listed entries. The list
        ' opens at 464 pixels, wider than the 290-pixel box, so longer entries stay readable.
        cboselectionReleveReponseAuxLCRAPayerCompteBancaire.DropDownWidth = 464
        cboselectionReleveReponseAuxLCRAPayerCompteBancaire.Location = New System.Drawing.Point(378, 36)
        ' The Krypton combos get no StyleController, because that property belongs to the
        ' DevExpress editors; their look follows the Krypton toolkit instead.
        cboselectionReleveReponseAuxLCRAPayerCompteBancaire.MinimumSize = New System.Drawing.Size(100, 0)
        cboselectionReleveReponseAuxLCRAPayerCompteBancaire.Name = "cboselectionReleveReponseAuxLCRAPayerCompteBancaire"
        ' Width 290 is the 417-pixel item less 2 + 2 of padding, the 119-pixel label and the
        ' 4-pixel gap; x 378 and y 36 come from the item at 253,31 the same way.
        cboselectionReleveReponseAuxLCRAPayerCompteBancaire.Size = New System.Drawing.Size(290, 21)
        cboselectionReleveReponseAuxLCRAPayerCompteBancaire.TabIndex = 4
        '
        'cboselectionReleveReponseAuxLCRAPayerSociete
        '
        cboselectionReleveReponseAuxLCRAPayerSociete.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' Same settings as the account list; both share x 378 and width 290 so they line up, one
        ' row apart at y 5 and y 36.
        cboselectionReleveReponseAuxLCRAPayerSociete.DropDownWidth = 464
        cboselectionReleveReponseAuxLCRAPayerSociete.Location = New System.Drawing.Point(378, 5)
        cboselectionReleveReponseAuxLCRAPayerSociete.MinimumSize = New System.Drawing.Size(100, 0)
        cboselectionReleveReponseAuxLCRAPayerSociete.Name = "cboselectionReleveReponseAuxLCRAPayerSociete"
        cboselectionReleveReponseAuxLCRAPayerSociete.Size = New System.Drawing.Size(290, 21)
        cboselectionReleveReponseAuxLCRAPayerSociete.TabIndex = 3
        '
        'lcgselectionReleveReponseAuxLCRAPayer
        '
        lcgselectionReleveReponseAuxLCRAPayer.CustomizationFormText = "LayoutControlGroup47"
        ' Hidden borders and caption, together with zero spacing, make the root group invisible,
        ' so its items start at the layout control's own edge.
        lcgselectionReleveReponseAuxLCRAPayer.GroupBordersVisible = False
        ' Eleven items tile the 1054 by 98 grid with no gaps. The left column (0 to 247) holds the
        ' two radio check boxes and a 6-pixel spacer runs from 247 to 253. The middle column (253
        ' to 670) holds company, account and the RIB row, the right column (670 to 1054) holds the
        ' filter, and the 5-pixel strip spans the bottom. Moving one item means adjusting its
        ' neighbours so these sums still meet.
        lcgselectionReleveReponseAuxLCRAPayer.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciselectionReleveReponseAuxLCRAPayerSociete, lciselectionReleveReponseAuxLCRAPayerCompteBancaire, lciselectionReleveReponseAuxLCRAPayerRib, lciselectionReleveReponseAuxLCRAPayerNumCompte, lciselectionReleveReponseAuxLCRAPayerCleRib, lciselectionReleveReponseAuxLCRAPayerCodeAgence, esiselectionReleveReponseAuxLCRAPayer3, lciselectionReleveReponseAuxLCRAPayerAfficherLesLCR, lciselectionReleveReponseAuxLCRAPayerAfficherHistorique, esiselectionReleveReponseAuxLCRAPayer1, lciselectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo})
        lcgselectionReleveReponseAuxLCRAPayer.Location = New System.Drawing.Point(0, 0)
        lcgselectionReleveReponseAuxLCRAPayer.Name = "lcgselectionReleveReponseAuxLCRAPayer"
        lcgselectionReleveReponseAuxLCRAPayer.Size = New System.Drawing.Size(1054, 98)
        lcgselectionReleveReponseAuxLCRAPayer.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionReleveReponseAuxLCRAPayer.Text = "lcgselectionReleveReponseAuxLCRAPayer"
        lcgselectionReleveReponseAuxLCRAPayer.TextVisible = False
        '
        'lciselectionReleveReponseAuxLCRAPayerSociete
        '
        lciselectionReleveReponseAuxLCRAPayerSociete.Control = cboselectionReleveReponseAuxLCRAPayerSociete
        lciselectionReleveReponseAuxLCRAPayerSociete.CustomizationFormText = "LayoutControlItem22"
        ' The company item sits at the top of the middle column, just right of the spacer. Equal
        ' MinSize and MaxSize under custom constraints pin it at 417 by 31, so the column does not
        ' stretch.
        lciselectionReleveReponseAuxLCRAPayerSociete.Location = New System.Drawing.Point(253, 0)
        lciselectionReleveReponseAuxLCRAPayerSociete.MaxSize = New System.Drawing.Size(417, 31)
        lciselectionReleveReponseAuxLCRAPayerSociete.MinSize = New System.Drawing.Size(417, 31)
        lciselectionReleveReponseAuxLCRAPayerSociete.Name = "lciselectionReleveReponseAuxLCRAPayerSociete"
        ' Padding of 5 above and 2 below, plus 2 pixels of bottom spacing, gives each
        ' middle-column row the same 31-pixel pitch: company at y 0, account at 31, RIB at 62,
        ' ending at 93.
        lciselectionReleveReponseAuxLCRAPayerSociete.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionReleveReponseAuxLCRAPayerSociete.Size = New System.Drawing.Size(417, 31)
        lciselectionReleveReponseAuxLCRAPayerSociete.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveReponseAuxLCRAPayerSociete.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionReleveReponseAuxLCRAPayerSociete.Text = "Société :"
        ' The 119-pixel label width is shared by the company, account and RIB items, so their
        ' editors all start at the same x of 378.
        lciselectionReleveReponseAuxLCRAPayerSociete.TextSize = New System.Drawing.Size(119, 13)
        '
        'lciselectionReleveReponseAuxLCRAPayerCompteBancaire
        '
        lciselectionReleveReponseAuxLCRAPayerCompteBancaire.Control = cboselectionReleveReponseAuxLCRAPayerCompteBancaire
        lciselectionReleveReponseAuxLCRAPayerCompteBancaire.CustomizationFormText = "LayoutControlItem23"
        ' The account item sits directly under the company item, at y 31 = 0 + 31.
        lciselectionReleveReponseAuxLCRAPayerCompteBancaire.Location = New System.Drawing.Point(253, 31)
        lciselectionReleveReponseAuxLCRAPayerCompteBancaire.MaxSize = New System.Drawing.Size(417, 31)
        lciselectionReleveReponseAuxLCRAPayerCompteBancaire.MinSize = New System.Drawing.Size(417, 31)
        lciselectionReleveReponseAuxLCRAPayerCompteBancaire.Name = "lciselectionReleveReponseAuxLCRAPayerCompteBancaire"
        lciselectionReleveReponseAuxLCRAPayerCompteBancaire.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionReleveReponseAuxLCRAPayerCompteBancaire.Size = New System.Drawing.Size(417, 31)
        lciselectionReleveReponseAuxLCRAPayerCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveReponseAuxLCRAPayerCompteBancaire.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionReleveReponseAuxLCRAPayerCompteBancaire.Text = "Compte bancaire (EUR) :"
        lciselectionReleveReponseAuxLCRAPayerCompteBancaire.TextSize = New System.Drawing.Size(119, 13)
        '
        'lciselectionReleveReponseAuxLCRAPayerRib
        '
        lciselectionReleveReponseAuxLCRAPayerRib.Control = teselectionReleveReponseAuxLCRAPayerCodeBanque
        lciselectionReleveReponseAuxLCRAPayerRib.CustomizationFormText = "LayoutControlItem27"
        ' This item carries the "RIB :" label for the whole row but contains only the bank code
        ' box. The agency, account number and key items to its right hide their labels, so the
        ' four boxes read as one labelled field.
        lciselectionReleveReponseAuxLCRAPayerRib.Location = New System.Drawing.Point(253, 62)
        ' 185 + 61 + 131 + 40 = 417, so the four RIB items exactly fill the width of the company
        ' and account rows above them.
        lciselectionReleveReponseAuxLCRAPayerRib.MaxSize = New System.Drawing.Size(185, 31)
        lciselectionReleveReponseAuxLCRAPayerRib.MinSize = New System.Drawing.Size(185, 31)
        lciselectionReleveReponseAuxLCRAPayerRib.Name = "lciselectionReleveReponseAuxLCRAPayerRib"
        lciselectionReleveReponseAuxLCRAPayerRib.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionReleveReponseAuxLCRAPayerRib.Size = New System.Drawing.Size(185, 31)
        lciselectionReleveReponseAuxLCRAPayerRib.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveReponseAuxLCRAPayerRib.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 2)
        lciselectionReleveReponseAuxLCRAPayerRib.Text = "RIB :"
        lciselectionReleveReponseAuxLCRAPayerRib.TextSize = New System.Drawing.Size(119, 13)
        '
        'lciselectionReleveReponseAuxLCRAPayerNumCompte
        '
        lciselectionReleveReponseAuxLCRAPayerNumCompte.Control = teselectionReleveReponseAuxLCRAPayerNumCompte
        lciselectionReleveReponseAuxLCRAPayerNumCompte.CustomizationFormText = "lciselectionReleveReponseAuxLCRAPayerNumCompte"
        ' The account number item is third in the row at x 499, after the bank code item (253 to
        ' 438) and the agency item (438 to 499).
        lciselectionReleveReponseAuxLCRAPayerNumCompte.Location = New System.Drawing.Point(499, 62)
        lciselectionReleveReponseAuxLCRAPayerNumCompte.MaxSize = New System.Drawing.Size(131, 31)
        lciselectionReleveReponseAuxLCRAPayerNumCompte.MinSize = New System.Drawing.Size(131, 31)
        lciselectionReleveReponseAuxLCRAPayerNumCompte.Name = "lciselectionReleveReponseAuxLCRAPayerNumCompte"
        lciselectionReleveReponseAuxLCRAPayerNumCompte.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionReleveReponseAuxLCRAPayerNumCompte.Size = New System.Drawing.Size(131, 31)
        lciselectionReleveReponseAuxLCRAPayerNumCompte.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveReponseAuxLCRAPayerNumCompte.Text = "lciselectionReleveReponseAuxLCRAPayerNumCompte"
        lciselectionReleveReponseAuxLCRAPayerNumCompte.TextSize = New System.Drawing.Size(0, 0)
        ' With its label hidden, sized zero and no gap, the editor takes the whole item less
        ' padding: 131 − 4 gives the box's 127.
        lciselectionReleveReponseAuxLCRAPayerNumCompte.TextToControlDistance = 0
        lciselectionReleveReponseAuxLCRAPayerNumCompte.TextVisible = False
        '
        'lciselectionReleveReponseAuxLCRAPayerCleRib
        '
        lciselectionReleveReponseAuxLCRAPayerCleRib.Control = teselectionReleveReponseAuxLCRAPayerCleRib
        lciselectionReleveReponseAuxLCRAPayerCleRib.CustomizationFormText = "lciselectionReleveReponseAuxLCRAPayerCleRib"
        ' The key item is last in the row: 630 + 40 ends at 670, the right edge of the middle
        ' column and the left edge of the filter item.
        lciselectionReleveReponseAuxLCRAPayerCleRib.Location = New System.Drawing.Point(630, 62)
        lciselectionReleveReponseAuxLCRAPayerCleRib.MaxSize = New System.Drawing.Size(40, 31)
        lciselectionReleveReponseAuxLCRAPayerCleRib.MinSize = New System.Drawing.Size(40, 31)
        lciselectionReleveReponseAuxLCRAPayerCleRib.Name = "lciselectionReleveReponseAuxLCRAPayerCleRib"
        lciselectionReleveReponseAuxLCRAPayerCleRib.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionReleveReponseAuxLCRAPayerCleRib.Size = New System.Drawing.Size(40, 31)
        lciselectionReleveReponseAuxLCRAPayerCleRib.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveReponseAuxLCRAPayerCleRib.Text = "lciselectionReleveReponseAuxLCRAPayerCleRib"
        lciselectionReleveReponseAuxLCRAPayerCleRib.TextSize = New System.Drawing.Size(0, 0)
        lciselectionReleveReponseAuxLCRAPayerCleRib.TextToControlDistance = 0
        lciselectionReleveReponseAuxLCRAPayerCleRib.TextVisible = False
        '
        'lciselectionReleveReponseAuxLCRAPayerCodeAgence
        '
        lciselectionReleveReponseAuxLCRAPayerCodeAgence.Control = teselectionReleveReponseAuxLCRAPayerCodeAgence
        lciselectionReleveReponseAuxLCRAPayerCodeAgence.CustomizationFormText = "lciselectionReleveReponseAuxLCRAPayerCodeAgence"
        ' The agency item lies between the bank code item (ending at 438) and the account number
        ' item (starting at 499); its width of 61 leaves 57 for the five-character box.
        lciselectionReleveReponseAuxLCRAPayerCodeAgence.Location = New System.Drawing.Point(438, 62)
        lciselectionReleveReponseAuxLCRAPayerCodeAgence.MaxSize = New System.Drawing.Size(61, 31)
        lciselectionReleveReponseAuxLCRAPayerCodeAgence.MinSize = New System.Drawing.Size(61, 31)
        lciselectionReleveReponseAuxLCRAPayerCodeAgence.Name = "lciselectionReleveReponseAuxLCRAPayerCodeAgence"
        lciselectionReleveReponseAuxLCRAPayerCodeAgence.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionReleveReponseAuxLCRAPayerCodeAgence.Size = New System.Drawing.Size(61, 31)
        lciselectionReleveReponseAuxLCRAPayerCodeAgence.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveReponseAuxLCRAPayerCodeAgence.Text = "lciselectionReleveReponseAuxLCRAPayerCodeAgence"
        lciselectionReleveReponseAuxLCRAPayerCodeAgence.TextSize = New System.Drawing.Size(0, 0)
        lciselectionReleveReponseAuxLCRAPayerCodeAgence.TextToControlDistance = 0
        lciselectionReleveReponseAuxLCRAPayerCodeAgence.TextVisible = False
        '
        'esiselectionReleveReponseAuxLCRAPayer3
        '
        esiselectionReleveReponseAuxLCRAPayer3.CustomizationFormText = "esiselectionReleveReponseAuxLCRAPayer3"
        ' A vertical spacer between the left and middle columns, 6 pixels wide from x 247 to 253
        ' and 93 high, so it runs down to the bottom strip like both columns.
        esiselectionReleveReponseAuxLCRAPayer3.Location = New System.Drawing.Point(247, 0)
        ' A MaxSize width of 6 with a MinSize width of 6 fixes the spacer's width under custom
        ' constraints.
        esiselectionReleveReponseAuxLCRAPayer3.MaxSize = New System.Drawing.Size(6, 0)
        esiselectionReleveReponseAuxLCRAPayer3.MinSize = New System.Drawing.Size(6, 1)
        esiselectionReleveReponseAuxLCRAPayer3.Name = "esiselectionReleveReponseAuxLCRAPayer3"
        esiselectionReleveReponseAuxLCRAPayer3.Size = New System.Drawing.Size(6, 93)
        esiselectionReleveReponseAuxLCRAPayer3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionReleveReponseAuxLCRAPayer3.Text = "esiselectionReleveReponseAuxLCRAPayer3"
        esiselectionReleveReponseAuxLCRAPayer3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciselectionReleveReponseAuxLCRAPayerAfficherLesLCR
        '
        lciselectionReleveReponseAuxLCRAPayerAfficherLesLCR.Control = ceselectionReleveReponseAuxLCRAPayerAfficherLesLCR
        lciselectionReleveReponseAuxLCRAPayerAfficherLesLCR.CustomizationFormText = "LayoutControlItem1"
        ' The top-left slot, held at 247 by 29 by equal MinSize and MaxSize.
        lciselectionReleveReponseAuxLCRAPayerAfficherLesLCR.Location = New System.Drawing.Point(0, 0)
        lciselectionReleveReponseAuxLCRAPayerAfficherLesLCR.MaxSize = New System.Drawing.Size(247, 29)
        lciselectionReleveReponseAuxLCRAPayerAfficherLesLCR.MinSize = New System.Drawing.Size(247, 29)
        lciselectionReleveReponseAuxLCRAPayerAfficherLesLCR.Name = "lciselectionReleveReponseAuxLCRAPayerAfficherLesLCR"
        lciselectionReleveReponseAuxLCRAPayerAfficherLesLCR.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionReleveReponseAuxLCRAPayerAfficherLesLCR.Size = New System.Drawing.Size(247, 29)
        lciselectionReleveReponseAuxLCRAPayerAfficherLesLCR.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveReponseAuxLCRAPayerAfficherLesLCR.Text = "lciselectionReleveReponseAuxLCRAPayerAfficherLesLCR"
        lciselectionReleveReponseAuxLCRAPayerAfficherLesLCR.TextSize = New System.Drawing.Size(0, 0)
        lciselectionReleveReponseAuxLCRAPayerAfficherLesLCR.TextToControlDistance = 0
        lciselectionReleveReponseAuxLCRAPayerAfficherLesLCR.TextVisible = False
        '
        'lciselectionReleveReponseAuxLCRAPayerAfficherHistorique
        '
        lciselectionReleveReponseAuxLCRAPayerAfficherHistorique.Control = ceselectionReleveReponseAuxLCRAPayerAfficherHistorique
        lciselectionReleveReponseAuxLCRAPayerAfficherHistorique.CustomizationFormText = "LayoutControlItem2"
        ' The history item starts where the first check box item ends (29) and is sized 64 high,
        ' so 29 + 64 reaches 93, the bottom of the left column. Its check box still sits near the
        ' top, at y 34 = 29 + 5.
        lciselectionReleveReponseAuxLCRAPayerAfficherHistorique.Location = New System.Drawing.Point(0, 29)
        lciselectionReleveReponseAuxLCRAPayerAfficherHistorique.MaxSize = New System.Drawing.Size(247, 29)
        lciselectionReleveReponseAuxLCRAPayerAfficherHistorique.MinSize = New System.Drawing.Size(247, 29)
        lciselectionReleveReponseAuxLCRAPayerAfficherHistorique.Name = "lciselectionReleveReponseAuxLCRAPayerAfficherHistorique"
        lciselectionReleveReponseAuxLCRAPayerAfficherHistorique.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        lciselectionReleveReponseAuxLCRAPayerAfficherHistorique.Size = New System.Drawing.Size(247, 64)
        lciselectionReleveReponseAuxLCRAPayerAfficherHistorique.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionReleveReponseAuxLCRAPayerAfficherHistorique.Text = "lciselectionReleveReponseAuxLCRAPayerAfficherHistorique"
        lciselectionReleveReponseAuxLCRAPayerAfficherHistorique.TextSize = New System.Drawing.Size(0, 0)
        lciselectionReleveReponseAuxLCRAPayerAfficherHistorique.TextToControlDistance = 0
        lciselectionReleveReponseAuxLCRAPayerAfficherHistorique.TextVisible = False
        '
        'pcselectionReleveReponseAuxLCRAPayer
        '
        pcselectionReleveReponseAuxLCRAPayer.Controls.Add(lcselectionReleveReponseAuxLCRAPayer)
        ' The panel fills kpSelection_57 and frames the layout control: 1058 by 102 is the layout
        ' control's 1054 by 98 plus 2 pixels on each side.
        pcselectionReleveReponseAuxLCRAPayer.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionReleveReponseAuxLCRAPayer.Location = New System.Drawing.Point(0, 0)
        pcselectionReleveReponseAuxLCRAPayer.Name = "pcselectionReleveReponseAuxLCRAPayer"
        pcselectionReleveReponseAuxLCRAPayer.Size = New System.Drawing.Size(1058, 102)
        pcselectionReleveReponseAuxLCRAPayer.TabIndex = 12
        '
        'ceSelectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo
        '
        ceSelectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo.Location = New System.Drawing.Point(677, 7)
        ' Placed at 677,7: the item's x 670 plus 5 of spacing and 2 of padding, and y 0 plus the
        ' same 5 and 2. Width 370 is the item's 384 minus 10 of spacing and 4 of padding.
        ceSelectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo.Name = "ceSelectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo"
        ceSelectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo.Properties.Caption = "Afficher uniquement les comptes avec des informations"
        ceSelectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo.Size = New System.Drawing.Size(370, 19)
        ceSelectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo.StyleController = lcselectionReleveReponseAuxLCRAPayer
        ceSelectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo.TabIndex = 10
        ' Starts checked, so the filter is on by default. It has no radio group index, so it does
        ' not interact with the two left-hand check boxes.
        ceSelectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo.Checked = True
        '
        'lciselectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo
        '
        lciselectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo.Control = ceSelectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo
        lciselectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo.CustomizationFormText = "lciselectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo"
        ' The right-hand column runs from x 670 to 1054 over the full 93-pixel height, and this is
        ' the only item here with no custom size constraints.
        lciselectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo.Location = New System.Drawing.Point(670, 0)
        lciselectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo.Name = "lciselectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo"
        lciselectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo.Size = New System.Drawing.Size(384, 93)
        ' Spacing of 5 on every side keeps the check box off the column edges; the arithmetic for
        ' its position is traced on the editor above.
        lciselectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        lciselectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo.Text = "lciselectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo"
        lciselectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo.TextSize = New System.Drawing.Size(0, 0)
        lciselectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo.TextToControlDistance = 0
        lciselectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo.TextVisible = False
        '
        'Add to main form
        '
        gfrmMainForm.kpSelection_57.Controls.Add(pcselectionReleveReponseAuxLCRAPayer)

        ' The panel was added to kpSelection_57 just above, while every component was still
        ' initialising and suspended, so the container receives a finished panel when layout
        ' resumes. The EndInit calls follow the same order as the BeginInit calls at the top.
        CType(esiselectionReleveReponseAuxLCRAPayer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcselectionReleveReponseAuxLCRAPayer, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) resumes the layout control without an immediate layout pass; the
        ' panel and the container resume with True below, so layout is done for the whole tree
        ' together.
        lcselectionReleveReponseAuxLCRAPayer.ResumeLayout(False)
        CType(ceselectionReleveReponseAuxLCRAPayerAfficherHistorique.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionReleveReponseAuxLCRAPayerCodeAgence.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionReleveReponseAuxLCRAPayerCleRib.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionReleveReponseAuxLCRAPayerNumCompte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionReleveReponseAuxLCRAPayerCodeBanque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionReleveReponseAuxLCRAPayerAfficherLesLCR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cboselectionReleveReponseAuxLCRAPayerCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cboselectionReleveReponseAuxLCRAPayerSociete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionReleveReponseAuxLCRAPayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveReponseAuxLCRAPayerSociete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveReponseAuxLCRAPayerCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveReponseAuxLCRAPayerRib, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveReponseAuxLCRAPayerNumCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveReponseAuxLCRAPayerCleRib, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveReponseAuxLCRAPayerCodeAgence, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionReleveReponseAuxLCRAPayer3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveReponseAuxLCRAPayerAfficherLesLCR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveReponseAuxLCRAPayerAfficherHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionReleveReponseAuxLCRAPayer, System.ComponentModel.ISupportInitialize).EndInit()
        pcselectionReleveReponseAuxLCRAPayer.ResumeLayout(True)
        CType(ceSelectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo, System.ComponentModel.ISupportInitialize).EndInit()
        ' The container is resumed last, with a layout pass, which positions the new panel inside
        ' kpSelection_57.
        gfrmMainForm.kpSelection_57.ResumeLayout(True)

    End Sub

#End Region

#End Region

End Module

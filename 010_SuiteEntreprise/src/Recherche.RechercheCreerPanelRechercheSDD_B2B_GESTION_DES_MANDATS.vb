' Builds the search-criteria panel for the B2B direct-debit mandate screen in code, and places it
' inside gfrmMainForm.kpSelection_B2B9. One method creates DevExpress editors into module-level
' fields of Recherche and puts each one into initialization mode. It then sets positions, sizes
' and tab order, and nests the controls: host, then a filling panel, then a group box with three
' "de … à" range rows for mandate reference, recipient code and recipient name. At the end it
' closes every initialization bracket and resumes layout. The two lookup editors get their columns
' and display rules here, but no data source.
Imports TurboDLL

Partial Module Recherche


    ''' <summary>
    ''' The steps run in a fixed order: create every control, open all BeginInit/SuspendLayout
    ''' brackets, set properties, attach children, then close the brackets. Changes made inside the
    ''' brackets do not re-lay out or re-validate after each property. Each call creates a new set
    ''' of instances, overwrites the module fields, and adds another panel to kpSelection_B2B9
    ''' without removing an earlier one.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheSDD_B2B_GESTION_DES_MANDATS()
        ' Every object is created before any BeginInit, so each one exists when the init block
        ' below casts it.
        teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMin = New DevExpress.XtraEditors.TextEdit()
        lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe = New DevExpress.XtraEditors.LookUpEdit()
        lueselectionEuroPrel_B2BGestionDesMandatsPourLICS = New DevExpress.XtraEditors.LookUpEdit()
        pcselectionEuroPrel_B2BGestionDesMandats = New DevExpress.XtraEditors.PanelControl()
        sbselectionEuroPrel_B2BGestionDesMandatsChoixColonnes = New DevExpress.XtraEditors.SimpleButton()
        gpselectionEuroPrel_B2BGestionDesMandatsRecherche = New DevExpress.XtraEditors.GroupControl()
        lblselectionEuroPrel_B2BGestionDesMandatsNomDestMax = New DevExpress.XtraEditors.LabelControl()
        teselectionEuroPrel_B2BGestionDesMandatsNomDestMax = New DevExpress.XtraEditors.TextEdit()
        lblselectionEuroPrel_B2BGestionDesMandatsNomDestMin = New DevExpress.XtraEditors.LabelControl()
        teselectionEuroPrel_B2BGestionDesMandatsNomDestMin = New DevExpress.XtraEditors.TextEdit()
        lblselectionEuroPrel_B2BGestionDesMandatsCodeDestMax = New DevExpress.XtraEditors.LabelControl()
        teselectionEuroPrel_B2BGestionDesMandatsCodeDestMax = New DevExpress.XtraEditors.TextEdit()
        lblselectionEuroPrel_B2BGestionDesMandatsCodeDestMin = New DevExpress.XtraEditors.LabelControl()
        teselectionEuroPrel_B2BGestionDesMandatsCodeDestMin = New DevExpress.XtraEditors.TextEdit()
        lblselectionEuroPrel_B2BGestionDesMandatsRefMandatMax = New DevExpress.XtraEditors.LabelControl()
        teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMax = New DevExpress.XtraEditors.TextEdit()
        lblselectionEuroPrel_B2BGestionDesMandatsRefMandatMin = New DevExpress.XtraEditors.LabelControl()
        lblselectionEuroPrel_B2BGestionDesMandatsGroupe = New DevExpress.XtraEditors.LabelControl()
        lblselectionEuroPrel_B2BGestionDesMandatsICS = New DevExpress.XtraEditors.LabelControl()
        lblselectionEuroPrel_B2BGestionDesMandatsTitre = New DevExpress.XtraEditors.LabelControl()
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMin = New DevExpress.XtraLayout.LayoutControlItem()
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMax = New DevExpress.XtraLayout.LayoutControlItem()
        lcisearchEuroPrel_B2BGestionDesMandatsNomMin = New DevExpress.XtraLayout.LayoutControlItem()
        lcisearchEuroPrel_B2BGestionDesMandatsNomMax = New DevExpress.XtraLayout.LayoutControlItem()
        ' For text and lookup editors the init bracket is opened on Properties, the repository
        ' item holding the editor settings. The panel, the group box and the layout items are cast
        ' directly. Labels and the button get no bracket.
        CType(teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lueselectionEuroPrel_B2BGestionDesMandatsPourLICS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionEuroPrel_B2BGestionDesMandats, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout on the panel and the group box pairs with the
        ' ResumeLayout(False)/PerformLayout calls at the end. Without the pair, each Controls.Add
        ' below would trigger its own layout pass.
        pcselectionEuroPrel_B2BGestionDesMandats.SuspendLayout()
        CType(gpselectionEuroPrel_B2BGestionDesMandatsRecherche, System.ComponentModel.ISupportInitialize).BeginInit()
        gpselectionEuroPrel_B2BGestionDesMandatsRecherche.SuspendLayout()
        CType(teselectionEuroPrel_B2BGestionDesMandatsNomDestMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionEuroPrel_B2BGestionDesMandatsNomDestMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionEuroPrel_B2BGestionDesMandatsCodeDestMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionEuroPrel_B2BGestionDesMandatsCodeDestMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchEuroPrel_B2BGestionDesMandatsNomMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchEuroPrel_B2BGestionDesMandatsNomMax, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host container is suspended last and resumed last with ResumeLayout(True), so the
        ' final layout pass runs once the new panel is already inside it.
        gfrmMainForm.kpSelection_B2B9.SuspendLayout()
        '
        'teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMin
        '
        teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMin.Location = New System.Drawing.Point(122, 22)
        ' Name repeats the field identifier, so a search by control name finds it under the same
        ' word used in code.
        teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMin.Name = "teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMin"
        teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMin.Size = New System.Drawing.Size(153, 20)
        ' In the group box the six editors have TabIndex 4, 7, 9, 11, 13 and 15. Tab therefore
        ' goes reference min→max, then code min→max, then name min→max.
        teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMin.TabIndex = 4
        '
        'lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe
        '
        lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.Location = New System.Drawing.Point(86, 49)
        lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.Name = "lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe"
        ' The single Combo button draws the drop-down arrow that opens the list.
        lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' DEST_REPERE is the only column, captioned "Groupe". Unlike the ICS lookup, this method
        ' sets no DisplayMember or ValueMember here, only the drop-down column.
        lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEST_REPERE", "Groupe")})
        ' An empty NullText makes the box look blank, with no placeholder caption, while EditValue
        ' holds no group.
        lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.Properties.NullText = ""
        lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.Properties.ShowFooter = False
        ' With header and footer hidden, the drop-down is a bare one-column list.
        lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.Properties.ShowHeader = False
        lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.Size = New System.Drawing.Size(174, 20)
        lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.TabIndex = 8
        '
        'lueselectionEuroPrel_B2BGestionDesMandatsPourLICS
        '
        lueselectionEuroPrel_B2BGestionDesMandatsPourLICS.Location = New System.Drawing.Point(86, 25)
        lueselectionEuroPrel_B2BGestionDesMandatsPourLICS.Name = "lueselectionEuroPrel_B2BGestionDesMandatsPourLICS"
        ' BestFit sizes the drop-down column to its content when the list is shown.
        lueselectionEuroPrel_B2BGestionDesMandatsPourLICS.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        lueselectionEuroPrel_B2BGestionDesMandatsPourLICS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        lueselectionEuroPrel_B2BGestionDesMandatsPourLICS.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MANDAT_ICS", "MANDAT_ICS")})
        ' DisplayMember and ValueMember both name MANDAT_ICS, so the value read from the editor is
        ' the same ICS string the user sees in the box.
        lueselectionEuroPrel_B2BGestionDesMandatsPourLICS.Properties.DisplayMember = "MANDAT_ICS"
        lueselectionEuroPrel_B2BGestionDesMandatsPourLICS.Properties.NullText = ""
        lueselectionEuroPrel_B2BGestionDesMandatsPourLICS.Properties.ShowFooter = False
        lueselectionEuroPrel_B2BGestionDesMandatsPourLICS.Properties.ShowHeader = False
        lueselectionEuroPrel_B2BGestionDesMandatsPourLICS.Properties.ValueMember = "MANDAT_ICS"
        ' Both lookups start at x=86 and are 174 wide, so they end at x=260. That leaves 6 pixels
        ' before the group box, which starts at x=266.
        lueselectionEuroPrel_B2BGestionDesMandatsPourLICS.Size = New System.Drawing.Size(174, 20)
        ' Inside the panel, TabIndex 7 for ICS and 8 for the group lookup come before the group
        ' box (12) and the column button (13). Tab therefore moves ICS → group → range editors →
        ' button.
        lueselectionEuroPrel_B2BGestionDesMandatsPourLICS.TabIndex = 7
        '
        'pcselectionEuroPrel_B2BGestionDesMandats
        '
        pcselectionEuroPrel_B2BGestionDesMandats.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The panel owns the column button, the search group box, three captions and the two
        ' lookups. The group box owns the six range editors and their captions, so the tree is
        ' host → panel → group box → editors.
        pcselectionEuroPrel_B2BGestionDesMandats.Controls.Add(sbselectionEuroPrel_B2BGestionDesMandatsChoixColonnes)
        pcselectionEuroPrel_B2BGestionDesMandats.Controls.Add(gpselectionEuroPrel_B2BGestionDesMandatsRecherche)
        pcselectionEuroPrel_B2BGestionDesMandats.Controls.Add(lblselectionEuroPrel_B2BGestionDesMandatsGroupe)
        pcselectionEuroPrel_B2BGestionDesMandats.Controls.Add(lblselectionEuroPrel_B2BGestionDesMandatsICS)
        pcselectionEuroPrel_B2BGestionDesMandats.Controls.Add(lblselectionEuroPrel_B2BGestionDesMandatsTitre)
        pcselectionEuroPrel_B2BGestionDesMandats.Controls.Add(lueselectionEuroPrel_B2BGestionDesMandatsPourLICS)
        pcselectionEuroPrel_B2BGestionDesMandats.Controls.Add(lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe)
        ' Dock Fill makes the panel cover the host's whole client area once added. The Location
        ' and Size below are only starting values, replaced by the host's size at layout time.
        pcselectionEuroPrel_B2BGestionDesMandats.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionEuroPrel_B2BGestionDesMandats.Location = New System.Drawing.Point(0, 0)
        pcselectionEuroPrel_B2BGestionDesMandats.Name = "pcselectionEuroPrel_B2BGestionDesMandats"
        ' The anchored button's margins below are measured against this 1139 by 98 starting size.
        pcselectionEuroPrel_B2BGestionDesMandats.Size = New System.Drawing.Size(1139, 98)
        pcselectionEuroPrel_B2BGestionDesMandats.TabIndex = 10
        '
        'sbselectionEuroPrel_B2BGestionDesMandatsChoixColonnes
        '
        sbselectionEuroPrel_B2BGestionDesMandatsChoixColonnes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' The image is centered in the button (ImageLocation MiddleCenter) and the button has no
        ' caption, so the icon is all that is drawn.
        sbselectionEuroPrel_B2BGestionDesMandatsChoixColonnes.Image = My.Resources.Resources.preferences_24x24
        sbselectionEuroPrel_B2BGestionDesMandatsChoixColonnes.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        ' The button is anchored Bottom and Right, so it keeps its margins to the panel's
        ' lower-right corner when the docked panel resizes. At 1139×98, its right edge is
        ' 1097+30=1127 (a 12 px margin) and its bottom is 59+30=89 (a 9 px margin).
        sbselectionEuroPrel_B2BGestionDesMandatsChoixColonnes.Location = New System.Drawing.Point(1097, 59)
        ' Equal Minimum and Maximum sizes of 30×30 hold the button at exactly that size whatever
        ' the layout does.
        sbselectionEuroPrel_B2BGestionDesMandatsChoixColonnes.MaximumSize = New System.Drawing.Size(30, 30)
        sbselectionEuroPrel_B2BGestionDesMandatsChoixColonnes.MinimumSize = New System.Drawing.Size(30, 30)
        sbselectionEuroPrel_B2BGestionDesMandatsChoixColonnes.Name = "sbselectionEuroPrel_B2BGestionDesMandatsChoixColonnes"
        sbselectionEuroPrel_B2BGestionDesMandatsChoixColonnes.Size = New System.Drawing.Size(30, 30)
        sbselectionEuroPrel_B2BGestionDesMandatsChoixColonnes.TabIndex = 13
        ' With no caption on the button, the tooltip is its only text for the user.
        sbselectionEuroPrel_B2BGestionDesMandatsChoixColonnes.ToolTip = "Choisir les colonnes"
        '
        'gpselectionEuroPrel_B2BGestionDesMandatsRecherche
        '
        gpselectionEuroPrel_B2BGestionDesMandatsRecherche.Controls.Add(lblselectionEuroPrel_B2BGestionDesMandatsNomDestMax)
        ' Each row pairs a "de" caption and min editor on the left with an "à" caption and max
        ' editor on the right, so every criterion is a from/to range.
        gpselectionEuroPrel_B2BGestionDesMandatsRecherche.Controls.Add(teselectionEuroPrel_B2BGestionDesMandatsNomDestMax)
        gpselectionEuroPrel_B2BGestionDesMandatsRecherche.Controls.Add(lblselectionEuroPrel_B2BGestionDesMandatsNomDestMin)
        gpselectionEuroPrel_B2BGestionDesMandatsRecherche.Controls.Add(teselectionEuroPrel_B2BGestionDesMandatsNomDestMin)
        gpselectionEuroPrel_B2BGestionDesMandatsRecherche.Controls.Add(lblselectionEuroPrel_B2BGestionDesMandatsCodeDestMax)
        gpselectionEuroPrel_B2BGestionDesMandatsRecherche.Controls.Add(teselectionEuroPrel_B2BGestionDesMandatsCodeDestMax)
        gpselectionEuroPrel_B2BGestionDesMandatsRecherche.Controls.Add(lblselectionEuroPrel_B2BGestionDesMandatsCodeDestMin)
        gpselectionEuroPrel_B2BGestionDesMandatsRecherche.Controls.Add(teselectionEuroPrel_B2BGestionDesMandatsCodeDestMin)
        gpselectionEuroPrel_B2BGestionDesMandatsRecherche.Controls.Add(lblselectionEuroPrel_B2BGestionDesMandatsRefMandatMax)
        gpselectionEuroPrel_B2BGestionDesMandatsRecherche.Controls.Add(teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMax)
        gpselectionEuroPrel_B2BGestionDesMandatsRecherche.Controls.Add(lblselectionEuroPrel_B2BGestionDesMandatsRefMandatMin)
        gpselectionEuroPrel_B2BGestionDesMandatsRecherche.Controls.Add(teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMin)
        ' The box starts at x=266, right of the lookups, and its 456 width fits each row. Min
        ' editors span x=122–275, the "à" captions start at x=281, and max editors span x=293–446.
        ' That leaves 10 px inside the right edge.
        gpselectionEuroPrel_B2BGestionDesMandatsRecherche.Location = New System.Drawing.Point(266, 3)
        gpselectionEuroPrel_B2BGestionDesMandatsRecherche.Name = "gpselectionEuroPrel_B2BGestionDesMandatsRecherche"
        ' Height 91 holds three rows at y=22, 46 and 70 (24-pixel steps) with 20-pixel-high
        ' editors. The last row ends at y=90.
        gpselectionEuroPrel_B2BGestionDesMandatsRecherche.Size = New System.Drawing.Size(456, 91)
        gpselectionEuroPrel_B2BGestionDesMandatsRecherche.TabIndex = 12
        gpselectionEuroPrel_B2BGestionDesMandatsRecherche.Text = "Rechercher vos mandats"
        '
        'lblselectionEuroPrel_B2BGestionDesMandatsNomDestMax
        '
        lblselectionEuroPrel_B2BGestionDesMandatsNomDestMax.Location = New System.Drawing.Point(281, 73)
        ' Each "à" caption is 3 px lower than its editor (73 vs 70). A 13-high label then sits
        ' near the vertical middle of the 20-high editor: label 73–86, editor 70–90.
        lblselectionEuroPrel_B2BGestionDesMandatsNomDestMax.Name = "lblselectionEuroPrel_B2BGestionDesMandatsNomDestMax"
        lblselectionEuroPrel_B2BGestionDesMandatsNomDestMax.Size = New System.Drawing.Size(6, 13)
        lblselectionEuroPrel_B2BGestionDesMandatsNomDestMax.TabIndex = 16
        lblselectionEuroPrel_B2BGestionDesMandatsNomDestMax.Text = "à"
        '
        'teselectionEuroPrel_B2BGestionDesMandatsNomDestMax
        '
        teselectionEuroPrel_B2BGestionDesMandatsNomDestMax.Location = New System.Drawing.Point(293, 70)
        teselectionEuroPrel_B2BGestionDesMandatsNomDestMax.Name = "teselectionEuroPrel_B2BGestionDesMandatsNomDestMax"
        teselectionEuroPrel_B2BGestionDesMandatsNomDestMax.Size = New System.Drawing.Size(153, 20)
        teselectionEuroPrel_B2BGestionDesMandatsNomDestMax.TabIndex = 15
        '
        'lblselectionEuroPrel_B2BGestionDesMandatsNomDestMin
        '
        lblselectionEuroPrel_B2BGestionDesMandatsNomDestMin.Location = New System.Drawing.Point(5, 73)
        lblselectionEuroPrel_B2BGestionDesMandatsNomDestMin.Name = "lblselectionEuroPrel_B2BGestionDesMandatsNomDestMin"
        lblselectionEuroPrel_B2BGestionDesMandatsNomDestMin.Size = New System.Drawing.Size(109, 13)
        lblselectionEuroPrel_B2BGestionDesMandatsNomDestMin.TabIndex = 14
        ' The extra spaces before "de" pad the caption. The label runs from x=5 at width 109, so
        ' it ends at x=114, before the min editor at x=122.
        lblselectionEuroPrel_B2BGestionDesMandatsNomDestMin.Text = "Nom destinataire :   de"
        '
        'teselectionEuroPrel_B2BGestionDesMandatsNomDestMin
        '
        teselectionEuroPrel_B2BGestionDesMandatsNomDestMin.Location = New System.Drawing.Point(122, 70)
        teselectionEuroPrel_B2BGestionDesMandatsNomDestMin.Name = "teselectionEuroPrel_B2BGestionDesMandatsNomDestMin"
        teselectionEuroPrel_B2BGestionDesMandatsNomDestMin.Size = New System.Drawing.Size(153, 20)
        teselectionEuroPrel_B2BGestionDesMandatsNomDestMin.TabIndex = 13
        '
        'lblselectionEuroPrel_B2BGestionDesMandatsCodeDestMax
        '
        lblselectionEuroPrel_B2BGestionDesMandatsCodeDestMax.Location = New System.Drawing.Point(281, 49)
        lblselectionEuroPrel_B2BGestionDesMandatsCodeDestMax.Name = "lblselectionEuroPrel_B2BGestionDesMandatsCodeDestMax"
        lblselectionEuroPrel_B2BGestionDesMandatsCodeDestMax.Size = New System.Drawing.Size(6, 13)
        lblselectionEuroPrel_B2BGestionDesMandatsCodeDestMax.TabIndex = 12
        lblselectionEuroPrel_B2BGestionDesMandatsCodeDestMax.Text = "à"
        '
        'teselectionEuroPrel_B2BGestionDesMandatsCodeDestMax
        '
        teselectionEuroPrel_B2BGestionDesMandatsCodeDestMax.Location = New System.Drawing.Point(293, 46)
        teselectionEuroPrel_B2BGestionDesMandatsCodeDestMax.Name = "teselectionEuroPrel_B2BGestionDesMandatsCodeDestMax"
        teselectionEuroPrel_B2BGestionDesMandatsCodeDestMax.Size = New System.Drawing.Size(153, 20)
        teselectionEuroPrel_B2BGestionDesMandatsCodeDestMax.TabIndex = 11
        '
        'lblselectionEuroPrel_B2BGestionDesMandatsCodeDestMin
        '
        lblselectionEuroPrel_B2BGestionDesMandatsCodeDestMin.Location = New System.Drawing.Point(5, 49)
        lblselectionEuroPrel_B2BGestionDesMandatsCodeDestMin.Name = "lblselectionEuroPrel_B2BGestionDesMandatsCodeDestMin"
        lblselectionEuroPrel_B2BGestionDesMandatsCodeDestMin.Size = New System.Drawing.Size(110, 13)
        lblselectionEuroPrel_B2BGestionDesMandatsCodeDestMin.TabIndex = 10
        ' This caption is 110 wide from x=5 and ends at x=115. All three left captions end between
        ' 114 and 116, so the min editors can share x=122.
        lblselectionEuroPrel_B2BGestionDesMandatsCodeDestMin.Text = "Code destinataire :  de"
        '
        'teselectionEuroPrel_B2BGestionDesMandatsCodeDestMin
        '
        teselectionEuroPrel_B2BGestionDesMandatsCodeDestMin.Location = New System.Drawing.Point(122, 46)
        teselectionEuroPrel_B2BGestionDesMandatsCodeDestMin.Name = "teselectionEuroPrel_B2BGestionDesMandatsCodeDestMin"
        teselectionEuroPrel_B2BGestionDesMandatsCodeDestMin.Size = New System.Drawing.Size(153, 20)
        teselectionEuroPrel_B2BGestionDesMandatsCodeDestMin.TabIndex = 9
        '
        'lblselectionEuroPrel_B2BGestionDesMandatsRefMandatMax
        '
        lblselectionEuroPrel_B2BGestionDesMandatsRefMandatMax.Location = New System.Drawing.Point(281, 25)
        lblselectionEuroPrel_B2BGestionDesMandatsRefMandatMax.Name = "lblselectionEuroPrel_B2BGestionDesMandatsRefMandatMax"
        lblselectionEuroPrel_B2BGestionDesMandatsRefMandatMax.Size = New System.Drawing.Size(6, 13)
        lblselectionEuroPrel_B2BGestionDesMandatsRefMandatMax.TabIndex = 8
        lblselectionEuroPrel_B2BGestionDesMandatsRefMandatMax.Text = "à"
        '
        'teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMax
        '
        teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMax.Location = New System.Drawing.Point(293, 22)
        teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMax.Name = "teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMax"
        teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMax.Size = New System.Drawing.Size(153, 20)
        teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMax.TabIndex = 7
        '
        'lblselectionEuroPrel_B2BGestionDesMandatsRefMandatMin
        '
        lblselectionEuroPrel_B2BGestionDesMandatsRefMandatMin.Location = New System.Drawing.Point(5, 25)
        lblselectionEuroPrel_B2BGestionDesMandatsRefMandatMin.Name = "lblselectionEuroPrel_B2BGestionDesMandatsRefMandatMin"
        lblselectionEuroPrel_B2BGestionDesMandatsRefMandatMin.Size = New System.Drawing.Size(111, 13)
        lblselectionEuroPrel_B2BGestionDesMandatsRefMandatMin.TabIndex = 6
        ' At 111 wide from x=5, this is the widest left caption, ending at x=116, still 6 px
        ' before the min editors.
        lblselectionEuroPrel_B2BGestionDesMandatsRefMandatMin.Text = "Référence mandat : de"
        '
        'lblselectionEuroPrel_B2BGestionDesMandatsGroupe
        '
        lblselectionEuroPrel_B2BGestionDesMandatsGroupe.Location = New System.Drawing.Point(3, 52)
        lblselectionEuroPrel_B2BGestionDesMandatsGroupe.Name = "lblselectionEuroPrel_B2BGestionDesMandatsGroupe"
        lblselectionEuroPrel_B2BGestionDesMandatsGroupe.Size = New System.Drawing.Size(77, 13)
        lblselectionEuroPrel_B2BGestionDesMandatsGroupe.TabIndex = 11
        ' The lookup captions sit at x=3, 3 px below their editors' tops (52 vs 49, 28 vs 25), to
        ' line the text up with the editor text.
        lblselectionEuroPrel_B2BGestionDesMandatsGroupe.Text = "Pour le groupe :"
        '
        'lblselectionEuroPrel_B2BGestionDesMandatsICS
        '
        lblselectionEuroPrel_B2BGestionDesMandatsICS.Location = New System.Drawing.Point(3, 28)
        lblselectionEuroPrel_B2BGestionDesMandatsICS.Name = "lblselectionEuroPrel_B2BGestionDesMandatsICS"
        lblselectionEuroPrel_B2BGestionDesMandatsICS.Size = New System.Drawing.Size(53, 13)
        lblselectionEuroPrel_B2BGestionDesMandatsICS.TabIndex = 10
        lblselectionEuroPrel_B2BGestionDesMandatsICS.Text = "Pour l'ICS :"
        '
        'lblselectionEuroPrel_B2BGestionDesMandatsTitre
        '
        lblselectionEuroPrel_B2BGestionDesMandatsTitre.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        ' UseFont must be True for Appearance.Font to apply. Without it the title keeps the
        ' default, non-bold font.
        lblselectionEuroPrel_B2BGestionDesMandatsTitre.Appearance.Options.UseFont = True
        lblselectionEuroPrel_B2BGestionDesMandatsTitre.Location = New System.Drawing.Point(3, 3)
        lblselectionEuroPrel_B2BGestionDesMandatsTitre.Name = "lblselectionEuroPrel_B2BGestionDesMandatsTitre"
        lblselectionEuroPrel_B2BGestionDesMandatsTitre.Size = New System.Drawing.Size(233, 13)
        lblselectionEuroPrel_B2BGestionDesMandatsTitre.TabIndex = 9
        ' The title at (3,3) is 13 high, so it ends at y=16, above the ICS row at y=25.
        lblselectionEuroPrel_B2BGestionDesMandatsTitre.Text = "Sélectionnez vos critères de visualisation"
        '
        'lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMin
        '
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMin.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        ' CustomizationFormText is the caption shown in the layout customization form, while Text
        ' is the caption drawn beside the control. The two are set separately and hold different
        ' words here.
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMin.CustomizationFormText = "Code bénéficiaire :"
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMin.Location = New System.Drawing.Point(0, 0)
        ' With these limits the item can stretch from 270 to 300 pixels wide but stays fixed at 27
        ' high.
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMin.MaxSize = New System.Drawing.Size(300, 27)
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMin.MinSize = New System.Drawing.Size(270, 27)
        ' The layout items' Name strings are not their field identifiers. A search by name must
        ' use these exact strings.
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMin.Name = "lcisearchVirementDestinatairesCodeDestinataireMin"
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMin.Size = New System.Drawing.Size(270, 27)
        ' SizeConstraintsType Custom is the setting under which the MinSize and MaxSize values
        ' above are applied, instead of constraints taken from the control.
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Padding arguments go left, right, top, bottom, so this Spacing adds 3 px below the item
        ' only.
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMin.Text = "Code destinataire :"
        ' A TextSize of 92 plus a TextToControlDistance of 5 places the control 97 px into the
        ' item, after the caption.
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMin.TextSize = New System.Drawing.Size(92, 13)
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMin.TextToControlDistance = 5
        '
        'lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMax
        '
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMax.CustomizationFormText = "à"
        ' The min item is 270 wide from x=0, so x=270 places this max item directly beside it on
        ' row y=0.
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMax.Location = New System.Drawing.Point(270, 0)
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMax.MaxSize = New System.Drawing.Size(200, 27)
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMax.MinSize = New System.Drawing.Size(170, 27)
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMax.Name = "lcisearchVirementDestinatairesCodeDestinataireMax"
        ' A left padding of 5 instead of 2 gives extra room between the preceding min item and
        ' this item's "à" caption.
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMax.Size = New System.Drawing.Size(170, 27)
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMax.Text = "à"
        ' UseParentOptions makes the item follow its parent group's caption-alignment settings
        ' rather than its own.
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.UseParentOptions
        ' A TextSize of 6 wide is enough for the single "à" caption.
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMax.TextToControlDistance = 5
        '
        'lcisearchEuroPrel_B2BGestionDesMandatsNomMin
        '
        lcisearchEuroPrel_B2BGestionDesMandatsNomMin.CustomizationFormText = "Nom :"
        ' y=27 starts the name row just below the code row, whose items are 27 high.
        lcisearchEuroPrel_B2BGestionDesMandatsNomMin.Location = New System.Drawing.Point(0, 27)
        lcisearchEuroPrel_B2BGestionDesMandatsNomMin.MaxSize = New System.Drawing.Size(300, 27)
        lcisearchEuroPrel_B2BGestionDesMandatsNomMin.MinSize = New System.Drawing.Size(270, 27)
        lcisearchEuroPrel_B2BGestionDesMandatsNomMin.Name = "lcisearchVirementDestinatairesNomMin"
        lcisearchEuroPrel_B2BGestionDesMandatsNomMin.Size = New System.Drawing.Size(270, 29)
        lcisearchEuroPrel_B2BGestionDesMandatsNomMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroPrel_B2BGestionDesMandatsNomMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchEuroPrel_B2BGestionDesMandatsNomMin.Text = "Nom :"
        lcisearchEuroPrel_B2BGestionDesMandatsNomMin.TextSize = New System.Drawing.Size(92, 13)
        lcisearchEuroPrel_B2BGestionDesMandatsNomMin.TextToControlDistance = 5
        '
        'lcisearchEuroPrel_B2BGestionDesMandatsNomMax
        '
        lcisearchEuroPrel_B2BGestionDesMandatsNomMax.CustomizationFormText = "à"
        ' x=270 aligns the name max item under the code max item, beside the 270-wide name min
        ' item.
        lcisearchEuroPrel_B2BGestionDesMandatsNomMax.Location = New System.Drawing.Point(270, 27)
        lcisearchEuroPrel_B2BGestionDesMandatsNomMax.MaxSize = New System.Drawing.Size(300, 27)
        lcisearchEuroPrel_B2BGestionDesMandatsNomMax.MinSize = New System.Drawing.Size(170, 27)
        lcisearchEuroPrel_B2BGestionDesMandatsNomMax.Name = "lcisearchVirementDestinatairesNomMax"
        lcisearchEuroPrel_B2BGestionDesMandatsNomMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchEuroPrel_B2BGestionDesMandatsNomMax.Size = New System.Drawing.Size(170, 29)
        lcisearchEuroPrel_B2BGestionDesMandatsNomMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroPrel_B2BGestionDesMandatsNomMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchEuroPrel_B2BGestionDesMandatsNomMax.Text = "à"
        lcisearchEuroPrel_B2BGestionDesMandatsNomMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.UseParentOptions
        lcisearchEuroPrel_B2BGestionDesMandatsNomMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchEuroPrel_B2BGestionDesMandatsNomMax.TextToControlDistance = 5
        '
        'gfrmMainForm.kpSelection_B2B9
        '
        gfrmMainForm.kpSelection_B2B9.Controls.Add(pcselectionEuroPrel_B2BGestionDesMandats)
        ' The EndInit calls mirror the BeginInit calls: editor Properties first, then each
        ' container, with each container's EndInit followed directly by its layout resume.
        CType(teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lueselectionEuroPrel_B2BGestionDesMandatsPourLICS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionEuroPrel_B2BGestionDesMandats, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) turns layout back on without running it, and the explicit
        ' PerformLayout then runs one pass with every child already placed.
        pcselectionEuroPrel_B2BGestionDesMandats.ResumeLayout(False)
        pcselectionEuroPrel_B2BGestionDesMandats.PerformLayout()
        CType(gpselectionEuroPrel_B2BGestionDesMandatsRecherche, System.ComponentModel.ISupportInitialize).EndInit()
        gpselectionEuroPrel_B2BGestionDesMandatsRecherche.ResumeLayout(False)
        gpselectionEuroPrel_B2BGestionDesMandatsRecherche.PerformLayout()
        CType(teselectionEuroPrel_B2BGestionDesMandatsNomDestMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionEuroPrel_B2BGestionDesMandatsNomDestMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionEuroPrel_B2BGestionDesMandatsCodeDestMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionEuroPrel_B2BGestionDesMandatsCodeDestMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ' The layout items close their init brackets last, after every editor and container is
        ' already initialized.
        CType(lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchEuroPrel_B2BGestionDesMandatsNomMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchEuroPrel_B2BGestionDesMandatsNomMax, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) turns layout back on for the host and runs it at once. The docked
        ' panel then takes the host's size, and the anchored button moves to match.
        gfrmMainForm.kpSelection_B2B9.ResumeLayout(True)
    End Sub
End Module

' Builds the filter strip of the treasury reconciliation search view at run time and docks it into
' the main form's kpSelection_TRESORAPPRO container. The single method creates every control and
' stores it in a field declared outside the method. It places the controls on a 952 by 118 grid
' through a DevExpress LayoutControl, and only then hands the finished panel to the host. The
' strip has three lookups for company, bank and account, four shown option check boxes, two bold
' counter labels that start empty, and a plain panel with an analysis-limit combo read from an INI
' setting and a free-text search box. Setup follows the designer pattern: BeginInit and
' SuspendLayout before any property is set, then EndInit and ResumeLayout after the panel is
' attached.
Partial Module Recherche
    ''' <summary>
    ''' Each call builds a complete new set of controls, overwrites the shared fields with them and
    ''' adds one more panel to kpSelection_TRESORAPPRO. Code that reads these fields after a second
    ''' call therefore reaches only the newest set, while the earlier panel stays in the host's
    ''' Controls collection.
    ''' </summary>
    Public Sub RechercheCreerPanelRechercheTRESO_RAPPROCHEMENT()
        ' None of these names is declared here, so each New replaces whatever control the field
        ' held before. Every control must exist before the BeginInit calls below, because those
        ' casts and calls dereference the fields.
        lcselectionTresorerie_Rapprochement = New DevExpress.XtraLayout.LayoutControl
        CheckEditInclureEcrNonAffectees = New DevExpress.XtraEditors.CheckEdit
        lbl_Tresorerie_Rapprochement_NbEcritureRealisee = New DevExpress.XtraEditors.LabelControl
        lueSelectionTresorerieRapprochementCompte = New DevExpress.XtraEditors.LookUpEdit
        lueSelectionTresorerieRapprochementBanque = New DevExpress.XtraEditors.LookUpEdit
        lueSelectionTresorerieRapprochementSociete = New DevExpress.XtraEditors.LookUpEdit
        CheckEditRegroupementParTypeOpe = New DevExpress.XtraEditors.CheckEdit
        CheckEditRegroupementParCompte = New DevExpress.XtraEditors.CheckEdit
        CheckEditInclureToutEcritureNonRapprochee = New DevExpress.XtraEditors.CheckEdit
        CheckEditAfficherEcritureRapprocheeAutomatiquement = New DevExpress.XtraEditors.CheckEdit
        lbl_Tresorerie_Rapprochement_NbEcriturePrevisionelle = New DevExpress.XtraEditors.LabelControl
        lcgselectionTresorerie_Rapprochement = New DevExpress.XtraLayout.LayoutControlGroup
        lcSelectionTresorerieRapprochement1 = New DevExpress.XtraLayout.LayoutControlItem
        lcSelectionTresorerieRapprochement2 = New DevExpress.XtraLayout.LayoutControlItem
        lcSelectionTresorerieRapprochement3 = New DevExpress.XtraLayout.LayoutControlItem
        lcSelectionTresorerieRapprochement4 = New DevExpress.XtraLayout.LayoutControlItem
        lcSelectionTresorerieRapprochement5 = New DevExpress.XtraLayout.LayoutControlItem
        lcSelectionTresorerieRapprochement6 = New DevExpress.XtraLayout.LayoutControlItem
        lcSelectionTresorerieRapprochement7 = New DevExpress.XtraLayout.LayoutControlItem
        lcSelectionTresorerieRapprochement8 = New DevExpress.XtraLayout.LayoutControlItem
        lcSelectionTresorerieRapprochement10 = New DevExpress.XtraLayout.LayoutControlItem
        pcselectionTresorerie_Rapprochement = New DevExpress.XtraEditors.PanelControl
        PanelRechercheRappro = New System.Windows.Forms.Panel
        LcRecherche = New DevExpress.XtraLayout.LayoutControlItem
        LblLimiteAnalyse = New System.Windows.Forms.Label
        CboLimiteAnalyse = New DevExpress.XtraEditors.ComboBoxEdit
        LblRechercheRappro = New System.Windows.Forms.Label
        txtSelectionTresorerieRapprochementRecherche = New DevExpress.XtraEditors.TextEdit
        ' BeginInit on the layout control, on each editor's Properties object and on each layout
        ' item defers their internal validation and recalculation until the matching EndInit at
        ' the end of the method. This lets properties be set in any order without intermediate
        ' layouts. CboLimiteAnalyse and the search text box get no BeginInit/EndInit pair, so
        ' their properties take effect as soon as they are assigned.
        CType(lcselectionTresorerie_Rapprochement, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionTresorerie_Rapprochement.SuspendLayout()
        CType(CheckEditInclureEcrNonAffectees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lueSelectionTresorerieRapprochementCompte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lueSelectionTresorerieRapprochementBanque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lueSelectionTresorerieRapprochementSociete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CheckEditRegroupementParTypeOpe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CheckEditRegroupementParCompte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CheckEditInclureToutEcritureNonRapprochee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CheckEditAfficherEcritureRapprocheeAutomatiquement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionTresorerie_Rapprochement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcSelectionTresorerieRapprochement1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcSelectionTresorerieRapprochement2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcSelectionTresorerieRapprochement3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcSelectionTresorerieRapprochement4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcSelectionTresorerieRapprochement5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcSelectionTresorerieRapprochement6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcSelectionTresorerieRapprochement7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcSelectionTresorerieRapprochement8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcSelectionTresorerieRapprochement10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionTresorerie_Rapprochement, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionTresorerie_Rapprochement.SuspendLayout()
        ' The host container is suspended too, so that attaching the docked panel near the end
        ' triggers no layout pass until the final ResumeLayout(True).
        gfrmMainForm.kpSelection_TRESORAPPRO.SuspendLayout()
        '
        'lcselectionTresorerie_Rapprochement
        '
        lcselectionTresorerie_Rapprochement.AllowCustomizationMenu = False
        ' All eleven controls are children of the layout control, but the root group below lists
        ' only ten layout items. CheckEditInclureEcrNonAffectees is the one child without an item,
        ' and it is also set invisible, so it takes no place in the grid.
        lcselectionTresorerie_Rapprochement.Controls.Add(PanelRechercheRappro)
        lcselectionTresorerie_Rapprochement.Controls.Add(lbl_Tresorerie_Rapprochement_NbEcritureRealisee)
        lcselectionTresorerie_Rapprochement.Controls.Add(lueSelectionTresorerieRapprochementCompte)
        lcselectionTresorerie_Rapprochement.Controls.Add(lueSelectionTresorerieRapprochementBanque)
        lcselectionTresorerie_Rapprochement.Controls.Add(lueSelectionTresorerieRapprochementSociete)
        lcselectionTresorerie_Rapprochement.Controls.Add(CheckEditRegroupementParTypeOpe)
        lcselectionTresorerie_Rapprochement.Controls.Add(CheckEditRegroupementParCompte)
        lcselectionTresorerie_Rapprochement.Controls.Add(CheckEditInclureToutEcritureNonRapprochee)
        lcselectionTresorerie_Rapprochement.Controls.Add(CheckEditAfficherEcritureRapprocheeAutomatiquement)
        lcselectionTresorerie_Rapprochement.Controls.Add(lbl_Tresorerie_Rapprochement_NbEcriturePrevisionelle)
        lcselectionTresorerie_Rapprochement.Controls.Add(CheckEditInclureEcrNonAffectees)
        ' Fill docking inside the borderless panel, which is itself filled into the host, lets the
        ' layout control stretch with the container; the 952 by 118 size below is only the
        ' starting size.
        lcselectionTresorerie_Rapprochement.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionTresorerie_Rapprochement.Location = New System.Drawing.Point(0, 0)
        lcselectionTresorerie_Rapprochement.Name = "lcselectionTresorerie_Rapprochement"
        ' The root group holds the item geometry. The Location and Size values on the hosted
        ' controls are overridden by the positions the layout control computes from its items.
        lcselectionTresorerie_Rapprochement.Root = lcgselectionTresorerie_Rapprochement
        lcselectionTresorerie_Rapprochement.Size = New System.Drawing.Size(952, 118)
        lcselectionTresorerie_Rapprochement.TabIndex = 6
        lcselectionTresorerie_Rapprochement.Text = "lcselectionVirementGroupeDeBenef"
        '
        'CheckEditInclureEcrNonAffectees
        '
        CheckEditInclureEcrNonAffectees.AutoSizeInLayoutControl = True
        ' This check box sits at x 805 with width 187, which would reach past the 952-pixel width.
        ' Because it is invisible and has no layout item, that position is never used for a
        ' visible control.
        CheckEditInclureEcrNonAffectees.Location = New System.Drawing.Point(805, 35)
        CheckEditInclureEcrNonAffectees.Name = "CheckEditInclureEcrNonAffectees"
        CheckEditInclureEcrNonAffectees.Properties.Caption = "Inclure les écritures non affectées"
        CheckEditInclureEcrNonAffectees.Size = New System.Drawing.Size(187, 19)
        CheckEditInclureEcrNonAffectees.StyleController = lcselectionTresorerie_Rapprochement
        CheckEditInclureEcrNonAffectees.TabIndex = 11
        CheckEditInclureEcrNonAffectees.Visible = False
        '
        'lbl_Tresorerie_Rapprochement_NbEcritureRealisee
        '
        lbl_Tresorerie_Rapprochement_NbEcritureRealisee.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        ' UseFont must be True for the bold Tahoma font in Appearance to override the layout
        ' control's style. Without it the label falls back to the StyleController font.
        lbl_Tresorerie_Rapprochement_NbEcritureRealisee.Appearance.Options.UseFont = True
        lbl_Tresorerie_Rapprochement_NbEcritureRealisee.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        lbl_Tresorerie_Rapprochement_NbEcritureRealisee.Location = New System.Drawing.Point(10, 100)
        lbl_Tresorerie_Rapprochement_NbEcritureRealisee.Name = "lbl_Tresorerie_Rapprochement_NbEcritureRealisee"
        lbl_Tresorerie_Rapprochement_NbEcritureRealisee.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        lbl_Tresorerie_Rapprochement_NbEcritureRealisee.Size = New System.Drawing.Size(528, 13)
        lbl_Tresorerie_Rapprochement_NbEcritureRealisee.StyleController = lcselectionTresorerie_Rapprochement
        lbl_Tresorerie_Rapprochement_NbEcritureRealisee.TabIndex = 6
        ' Both counter labels start with empty text, and horizontal auto-size lets them grow to
        ' fit whatever text is assigned to them later.
        lbl_Tresorerie_Rapprochement_NbEcritureRealisee.Text = ""
        '
        'lueSelectionTresorerieRapprochementCompte
        '
        lueSelectionTresorerieRapprochementCompte.Location = New System.Drawing.Point(52, 65)
        lueSelectionTresorerieRapprochementCompte.Name = "lueSelectionTresorerieRapprochementCompte"
        ' The Delete button lets the user clear the selection back to null. With NullText set to
        ' the empty string, a cleared lookup shows a blank box rather than the default null
        ' prompt.
        lueSelectionTresorerieRapprochementCompte.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        ' The single column shows DOS_INTITULE, and ShowHeader/ShowFooter False hide the header
        ' and footer of the drop-down list. Any list later bound to this editor must expose fields
        ' named DOS_INTITULE and DOS_CODE, or the column and value lookups find nothing.
        lueSelectionTresorerieRapprochementCompte.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_INTITULE", "DOS_INTITULE")})
        lueSelectionTresorerieRapprochementCompte.Properties.DisplayMember = "DOS_INTITULE"
        lueSelectionTresorerieRapprochementCompte.Properties.NullText = ""
        lueSelectionTresorerieRapprochementCompte.Properties.ShowFooter = False
        lueSelectionTresorerieRapprochementCompte.Properties.ShowHeader = False
        ' EditValue carries DOS_CODE while the box shows DOS_INTITULE. Code that filters on this
        ' editor receives the account code, not the label the user sees.
        lueSelectionTresorerieRapprochementCompte.Properties.ValueMember = "DOS_CODE"
        lueSelectionTresorerieRapprochementCompte.Size = New System.Drawing.Size(286, 20)
        lueSelectionTresorerieRapprochementCompte.StyleController = lcselectionTresorerie_Rapprochement
        lueSelectionTresorerieRapprochementCompte.TabIndex = 10
        '
        'lueSelectionTresorerieRapprochementBanque
        '
        lueSelectionTresorerieRapprochementBanque.Location = New System.Drawing.Point(52, 35)
        lueSelectionTresorerieRapprochementBanque.Name = "lueSelectionTresorerieRapprochementBanque"
        lueSelectionTresorerieRapprochementBanque.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        lueSelectionTresorerieRapprochementBanque.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_BANQUE", "DOS_BANQUE")})
        lueSelectionTresorerieRapprochementBanque.Properties.DisplayMember = "DOS_BANQUE"
        lueSelectionTresorerieRapprochementBanque.Properties.NullText = ""
        lueSelectionTresorerieRapprochementBanque.Properties.ShowFooter = False
        lueSelectionTresorerieRapprochementBanque.Properties.ShowHeader = False
        ' For the bank, DisplayMember and ValueMember are the same field, DOS_BANQUE. The
        ' EditValue is therefore the same text the user sees, unlike the account and company
        ' lookups.
        lueSelectionTresorerieRapprochementBanque.Properties.ValueMember = "DOS_BANQUE"
        lueSelectionTresorerieRapprochementBanque.Size = New System.Drawing.Size(286, 20)
        lueSelectionTresorerieRapprochementBanque.StyleController = lcselectionTresorerie_Rapprochement
        lueSelectionTresorerieRapprochementBanque.TabIndex = 9
        '
        'lueSelectionTresorerieRapprochementSociete
        '
        lueSelectionTresorerieRapprochementSociete.Location = New System.Drawing.Point(52, 5)
        lueSelectionTresorerieRapprochementSociete.Name = "lueSelectionTresorerieRapprochementSociete"
        lueSelectionTresorerieRapprochementSociete.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        ' The column reads the SOC_NOM field under the caption "Soc_Nom". The caption is hidden
        ' anyway because ShowHeader is False.
        lueSelectionTresorerieRapprochementSociete.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SOC_NOM", "Soc_Nom")})
        lueSelectionTresorerieRapprochementSociete.Properties.DisplayMember = "SOC_NOM"
        lueSelectionTresorerieRapprochementSociete.Properties.NullText = ""
        lueSelectionTresorerieRapprochementSociete.Properties.ShowFooter = False
        lueSelectionTresorerieRapprochementSociete.Properties.ShowHeader = False
        ' The company lookup returns SOC_CODE as its EditValue while it displays SOC_NOM.
        lueSelectionTresorerieRapprochementSociete.Properties.ValueMember = "SOC_CODE"
        lueSelectionTresorerieRapprochementSociete.Size = New System.Drawing.Size(286, 20)
        lueSelectionTresorerieRapprochementSociete.StyleController = lcselectionTresorerie_Rapprochement
        lueSelectionTresorerieRapprochementSociete.TabIndex = 8
        '
        'CheckEditRegroupementParTypeOpe
        '
        CheckEditRegroupementParTypeOpe.AutoSizeInLayoutControl = True
        ' AutoSizeInLayoutControl lets the check box report its caption-based width to the layout
        ' item. Long captions such as the one on
        ' CheckEditAfficherEcritureRapprocheeAutomatiquement (272 pixels) still fit their 281-wide
        ' item.
        CheckEditRegroupementParTypeOpe.Location = New System.Drawing.Point(628, 34)
        CheckEditRegroupementParTypeOpe.Name = "CheckEditRegroupementParTypeOpe"
        CheckEditRegroupementParTypeOpe.Properties.Caption = "Grouper par type d'opération"
        CheckEditRegroupementParTypeOpe.Size = New System.Drawing.Size(163, 19)
        CheckEditRegroupementParTypeOpe.StyleController = lcselectionTresorerie_Rapprochement
        CheckEditRegroupementParTypeOpe.TabIndex = 7
        '
        'CheckEditRegroupementParCompte
        '
        CheckEditRegroupementParCompte.AutoSizeInLayoutControl = True
        CheckEditRegroupementParCompte.Location = New System.Drawing.Point(628, 5)
        CheckEditRegroupementParCompte.Name = "CheckEditRegroupementParCompte"
        CheckEditRegroupementParCompte.Properties.Caption = "Grouper les écritures par compte"
        CheckEditRegroupementParCompte.Size = New System.Drawing.Size(180, 19)
        CheckEditRegroupementParCompte.StyleController = lcselectionTresorerie_Rapprochement
        CheckEditRegroupementParCompte.TabIndex = 6
        '
        'CheckEditInclureToutEcritureNonRapprochee
        '
        CheckEditInclureToutEcritureNonRapprochee.AutoSizeInLayoutControl = True
        CheckEditInclureToutEcritureNonRapprochee.Location = New System.Drawing.Point(347, 34)
        CheckEditInclureToutEcritureNonRapprochee.Name = "CheckEditInclureToutEcritureNonRapprochee"
        CheckEditInclureToutEcritureNonRapprochee.Properties.Caption = "Inclure les écritures anciennes non-rapprochées"
        CheckEditInclureToutEcritureNonRapprochee.Size = New System.Drawing.Size(253, 19)
        CheckEditInclureToutEcritureNonRapprochee.StyleController = lcselectionTresorerie_Rapprochement
        CheckEditInclureToutEcritureNonRapprochee.TabIndex = 5
        '
        'CheckEditAfficherEcritureRapprocheeAutomatiquement
        '
        CheckEditAfficherEcritureRapprocheeAutomatiquement.AutoSizeInLayoutControl = True
        CheckEditAfficherEcritureRapprocheeAutomatiquement.Location = New System.Drawing.Point(347, 5)
        CheckEditAfficherEcritureRapprocheeAutomatiquement.Name = "CheckEditAfficherEcritureRapprocheeAutomatiquement"
        CheckEditAfficherEcritureRapprocheeAutomatiquement.Properties.Caption = "Afficher les écritures rapprochées automatiquement"
        CheckEditAfficherEcritureRapprocheeAutomatiquement.Size = New System.Drawing.Size(272, 19)
        CheckEditAfficherEcritureRapprocheeAutomatiquement.StyleController = lcselectionTresorerie_Rapprochement
        CheckEditAfficherEcritureRapprocheeAutomatiquement.TabIndex = 4
        '
        'lbl_Tresorerie_Rapprochement_NbEcriturePrevisionelle
        '
        lbl_Tresorerie_Rapprochement_NbEcriturePrevisionelle.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lbl_Tresorerie_Rapprochement_NbEcriturePrevisionelle.Appearance.Options.UseFont = True
        ' UseTextOptions must be True for TextOptions.HAlignment to apply. Far alignment
        ' right-justifies this counter so its text ends against the right edge of the 952-wide
        ' strip, mirroring the left-aligned counter beside it.
        lbl_Tresorerie_Rapprochement_NbEcriturePrevisionelle.Appearance.Options.UseTextOptions = True
        lbl_Tresorerie_Rapprochement_NbEcriturePrevisionelle.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        lbl_Tresorerie_Rapprochement_NbEcriturePrevisionelle.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        lbl_Tresorerie_Rapprochement_NbEcriturePrevisionelle.Location = New System.Drawing.Point(542, 100)
        lbl_Tresorerie_Rapprochement_NbEcriturePrevisionelle.Name = "lbl_Tresorerie_Rapprochement_NbEcriturePrevisionelle"
        lbl_Tresorerie_Rapprochement_NbEcriturePrevisionelle.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        lbl_Tresorerie_Rapprochement_NbEcriturePrevisionelle.Size = New System.Drawing.Size(400, 13)
        lbl_Tresorerie_Rapprochement_NbEcriturePrevisionelle.StyleController = lcselectionTresorerie_Rapprochement
        lbl_Tresorerie_Rapprochement_NbEcriturePrevisionelle.TabIndex = 7
        lbl_Tresorerie_Rapprochement_NbEcriturePrevisionelle.Text = ""
        '
        'lcgselectionTresorerie_Rapprochement
        '
        lcgselectionTresorerie_Rapprochement.CustomizationFormText = "Root"
        ' The root group draws no border or caption and adds no spacing, so the items tile the
        ' whole 952 by 118 client area edge to edge.
        lcgselectionTresorerie_Rapprochement.GroupBordersVisible = False
        ' The ten items tile the grid exactly. The left column is 340 wide with rows at y 0, 30
        ' and 60. The middle column starts at x 340 and is 281 wide, and the right column starts
        ' at x 621 and is 331 wide (340 + 281 + 331 = 952), both with rows at y 0 and 29.
        ' LcRecherche fills x 340 to 952 from y 58 to 90. The two counter labels share the bottom
        ' row from y 90 to 118.
        lcgselectionTresorerie_Rapprochement.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lcSelectionTresorerieRapprochement1, lcSelectionTresorerieRapprochement2, lcSelectionTresorerieRapprochement3, lcSelectionTresorerieRapprochement4, lcSelectionTresorerieRapprochement5, lcSelectionTresorerieRapprochement6, lcSelectionTresorerieRapprochement7, lcSelectionTresorerieRapprochement8, lcSelectionTresorerieRapprochement10, LcRecherche})
        lcgselectionTresorerie_Rapprochement.Location = New System.Drawing.Point(0, 0)
        lcgselectionTresorerie_Rapprochement.Name = "Root"
        lcgselectionTresorerie_Rapprochement.Size = New System.Drawing.Size(952, 118)
        lcgselectionTresorerie_Rapprochement.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionTresorerie_Rapprochement.Text = "Root"
        lcgselectionTresorerie_Rapprochement.TextVisible = False
        '
        'lcSelectionTresorerieRapprochement1
        '
        lcSelectionTresorerieRapprochement1.Control = CheckEditAfficherEcritureRapprocheeAutomatiquement
        lcSelectionTresorerieRapprochement1.CustomizationFormText = "LayoutControlItem1"
        lcSelectionTresorerieRapprochement1.Location = New System.Drawing.Point(340, 0)
        lcSelectionTresorerieRapprochement1.Name = "lcSelectionTresorerieRapprochement1"
        ' Padding is left, right, top, bottom, so each check box row gets 5 pixels above and
        ' below. With 19-pixel check boxes, 5 + 19 + 5 = 29, the item height used for both check
        ' box rows.
        lcSelectionTresorerieRapprochement1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        lcSelectionTresorerieRapprochement1.Size = New System.Drawing.Size(281, 29)
        ' Spacing adds 5 pixels on the left outside the padding, keeping the check boxes clear of
        ' the lookup column that ends at x 340.
        lcSelectionTresorerieRapprochement1.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 0, 0, 0)
        lcSelectionTresorerieRapprochement1.Text = "lcSelectionTresorerieRapprochement1"
        lcSelectionTresorerieRapprochement1.TextSize = New System.Drawing.Size(0, 0)
        lcSelectionTresorerieRapprochement1.TextToControlDistance = 0
        lcSelectionTresorerieRapprochement1.TextVisible = False
        '
        'lcSelectionTresorerieRapprochement2
        '
        lcSelectionTresorerieRapprochement2.Control = CheckEditInclureToutEcritureNonRapprochee
        lcSelectionTresorerieRapprochement2.CustomizationFormText = "LayoutControlItem2"
        lcSelectionTresorerieRapprochement2.Location = New System.Drawing.Point(340, 29)
        lcSelectionTresorerieRapprochement2.Name = "lcSelectionTresorerieRapprochement2"
        lcSelectionTresorerieRapprochement2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        lcSelectionTresorerieRapprochement2.Size = New System.Drawing.Size(281, 29)
        lcSelectionTresorerieRapprochement2.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 0, 0, 0)
        lcSelectionTresorerieRapprochement2.Text = "lcSelectionTresorerieRapprochement2"
        lcSelectionTresorerieRapprochement2.TextSize = New System.Drawing.Size(0, 0)
        lcSelectionTresorerieRapprochement2.TextToControlDistance = 0
        lcSelectionTresorerieRapprochement2.TextVisible = False
        '
        'lcSelectionTresorerieRapprochement3
        '
        lcSelectionTresorerieRapprochement3.Control = CheckEditRegroupementParCompte
        lcSelectionTresorerieRapprochement3.CustomizationFormText = "LayoutControlItem3"
        ' The right column takes the remaining width, 952 - 621 = 331, so any change to the middle
        ' column's 281 width must shift this x as well to keep the grid gap-free.
        lcSelectionTresorerieRapprochement3.Location = New System.Drawing.Point(621, 0)
        lcSelectionTresorerieRapprochement3.Name = "lcSelectionTresorerieRapprochement3"
        lcSelectionTresorerieRapprochement3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        lcSelectionTresorerieRapprochement3.Size = New System.Drawing.Size(331, 29)
        lcSelectionTresorerieRapprochement3.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 0, 0, 0)
        lcSelectionTresorerieRapprochement3.Text = "lcSelectionTresorerieRapprochement3"
        lcSelectionTresorerieRapprochement3.TextSize = New System.Drawing.Size(0, 0)
        lcSelectionTresorerieRapprochement3.TextToControlDistance = 0
        lcSelectionTresorerieRapprochement3.TextVisible = False
        '
        'lcSelectionTresorerieRapprochement4
        '
        lcSelectionTresorerieRapprochement4.Control = CheckEditRegroupementParTypeOpe
        lcSelectionTresorerieRapprochement4.CustomizationFormText = "LayoutControlItem4"
        lcSelectionTresorerieRapprochement4.Location = New System.Drawing.Point(621, 29)
        lcSelectionTresorerieRapprochement4.Name = "lcSelectionTresorerieRapprochement4"
        lcSelectionTresorerieRapprochement4.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        lcSelectionTresorerieRapprochement4.Size = New System.Drawing.Size(331, 29)
        lcSelectionTresorerieRapprochement4.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 0, 0, 0)
        lcSelectionTresorerieRapprochement4.Text = "lcSelectionTresorerieRapprochement4"
        lcSelectionTresorerieRapprochement4.TextSize = New System.Drawing.Size(0, 0)
        lcSelectionTresorerieRapprochement4.TextToControlDistance = 0
        lcSelectionTresorerieRapprochement4.TextVisible = False
        '
        'lcSelectionTresorerieRapprochement5
        '
        lcSelectionTresorerieRapprochement5.Control = lueSelectionTresorerieRapprochementSociete
        lcSelectionTresorerieRapprochement5.CustomizationFormText = "Société :"
        lcSelectionTresorerieRapprochement5.Location = New System.Drawing.Point(0, 0)
        ' In a DevExpress MaxSize a zero width means no width limit, so the company item may widen
        ' while its height is held between the 30 of MinSize and MaxSize. SizeConstraintsType must
        ' be Custom for these Min/Max values to be honoured.
        lcSelectionTresorerieRapprochement5.MaxSize = New System.Drawing.Size(0, 30)
        lcSelectionTresorerieRapprochement5.MinSize = New System.Drawing.Size(104, 30)
        lcSelectionTresorerieRapprochement5.Name = "lcSelectionTresorerieRapprochement5"
        lcSelectionTresorerieRapprochement5.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        lcSelectionTresorerieRapprochement5.Size = New System.Drawing.Size(340, 30)
        lcSelectionTresorerieRapprochement5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcSelectionTresorerieRapprochement5.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 0, 0, 0)
        lcSelectionTresorerieRapprochement5.Text = "Société :"
        ' All three labelled lookups use the same 44-pixel text width, which makes the "Société
        ' :", "Banque :" and "Compte :" captions share one column. The three editors then all
        ' start at x 52.
        lcSelectionTresorerieRapprochement5.TextSize = New System.Drawing.Size(44, 13)
        '
        'lcSelectionTresorerieRapprochement6
        '
        lcSelectionTresorerieRapprochement6.Control = lueSelectionTresorerieRapprochementBanque
        lcSelectionTresorerieRapprochement6.CustomizationFormText = "Banque :"
        lcSelectionTresorerieRapprochement6.Location = New System.Drawing.Point(0, 30)
        ' Unlike the company item, bank and account have equal MinSize and MaxSize of 340 by 30,
        ' so they can neither shrink nor grow. The left column therefore stays 340 wide below the
        ' first row.
        lcSelectionTresorerieRapprochement6.MaxSize = New System.Drawing.Size(340, 30)
        lcSelectionTresorerieRapprochement6.MinSize = New System.Drawing.Size(340, 30)
        lcSelectionTresorerieRapprochement6.Name = "lcSelectionTresorerieRapprochement6"
        lcSelectionTresorerieRapprochement6.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        lcSelectionTresorerieRapprochement6.Size = New System.Drawing.Size(340, 30)
        lcSelectionTresorerieRapprochement6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcSelectionTresorerieRapprochement6.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 0, 0, 0)
        lcSelectionTresorerieRapprochement6.Text = "Banque :"
        lcSelectionTresorerieRapprochement6.TextSize = New System.Drawing.Size(44, 13)
        '
        'lcSelectionTresorerieRapprochement7
        '
        lcSelectionTresorerieRapprochement7.Control = lueSelectionTresorerieRapprochementCompte
        lcSelectionTresorerieRapprochement7.CustomizationFormText = "Compte :"
        lcSelectionTresorerieRapprochement7.Location = New System.Drawing.Point(0, 60)
        lcSelectionTresorerieRapprochement7.MaxSize = New System.Drawing.Size(340, 30)
        lcSelectionTresorerieRapprochement7.MinSize = New System.Drawing.Size(340, 30)
        lcSelectionTresorerieRapprochement7.Name = "lcSelectionTresorerieRapprochement7"
        lcSelectionTresorerieRapprochement7.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        lcSelectionTresorerieRapprochement7.Size = New System.Drawing.Size(340, 30)
        lcSelectionTresorerieRapprochement7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcSelectionTresorerieRapprochement7.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 0, 0, 0)
        lcSelectionTresorerieRapprochement7.Text = "Compte :"
        lcSelectionTresorerieRapprochement7.TextSize = New System.Drawing.Size(44, 13)
        '
        'lcSelectionTresorerieRapprochement8
        '
        lcSelectionTresorerieRapprochement8.Control = lbl_Tresorerie_Rapprochement_NbEcritureRealisee
        lcSelectionTresorerieRapprochement8.CustomizationFormText = "LayoutControlItem1"
        lcSelectionTresorerieRapprochement8.Location = New System.Drawing.Point(0, 90)
        lcSelectionTresorerieRapprochement8.Name = "lcSelectionTresorerieRapprochement8"
        ' The 10-pixel left and top padding push the first counter inward from the strip's edge
        ' and down from the search row. A 13-pixel label plus 10 top and 2 bottom padding gives
        ' 25, which fits the 28-pixel row.
        lcSelectionTresorerieRapprochement8.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 2, 10, 2)
        lcSelectionTresorerieRapprochement8.Size = New System.Drawing.Size(540, 28)
        lcSelectionTresorerieRapprochement8.Text = "lcSelectionTresorerieRapprochement8"
        lcSelectionTresorerieRapprochement8.TextSize = New System.Drawing.Size(0, 0)
        lcSelectionTresorerieRapprochement8.TextToControlDistance = 0
        lcSelectionTresorerieRapprochement8.TextVisible = False
        '
        'lcSelectionTresorerieRapprochement10
        '
        lcSelectionTresorerieRapprochement10.Control = lbl_Tresorerie_Rapprochement_NbEcriturePrevisionelle
        lcSelectionTresorerieRapprochement10.CustomizationFormText = "LayoutControlItem2"
        ' This item starts where the first counter's item ends (0 + 540) and its width 412
        ' completes the row to 952. Its padding is mirrored (10 on the right) so the right-aligned
        ' text stays 10 pixels from the edge.
        lcSelectionTresorerieRapprochement10.Location = New System.Drawing.Point(540, 90)
        lcSelectionTresorerieRapprochement10.Name = "lcSelectionTresorerieRapprochement10"
        lcSelectionTresorerieRapprochement10.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 10, 2)
        lcSelectionTresorerieRapprochement10.Size = New System.Drawing.Size(412, 28)
        lcSelectionTresorerieRapprochement10.Text = "lcSelectionTresorerieRapprochement10"
        lcSelectionTresorerieRapprochement10.TextSize = New System.Drawing.Size(0, 0)
        lcSelectionTresorerieRapprochement10.TextToControlDistance = 0
        lcSelectionTresorerieRapprochement10.TextVisible = False
        '
        'pcselectionTresorerie_Rapprochement
        '
        pcselectionTresorerie_Rapprochement.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The hierarchy is host container, then this borderless panel, then the layout control,
        ' then the editors. Only this panel is added to the host, at the end of the method.
        pcselectionTresorerie_Rapprochement.Controls.Add(lcselectionTresorerie_Rapprochement)
        pcselectionTresorerie_Rapprochement.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionTresorerie_Rapprochement.Location = New System.Drawing.Point(0, 0)
        pcselectionTresorerie_Rapprochement.Name = "pcselectionTresorerie_Rapprochement"
        pcselectionTresorerie_Rapprochement.Size = New System.Drawing.Size(952, 118)
        pcselectionTresorerie_Rapprochement.TabIndex = 5
        '
        'PanelRechercheRappro
        '
        PanelRechercheRappro.Controls.Add(txtSelectionTresorerieRapprochementRecherche)
        PanelRechercheRappro.Controls.Add(LblRechercheRappro)
        PanelRechercheRappro.Controls.Add(CboLimiteAnalyse)
        PanelRechercheRappro.Controls.Add(LblLimiteAnalyse)
        ' PanelRechercheRappro is a plain WinForms Panel, not a layout control. Its four children
        ' are placed by absolute coordinates: label at x 3, combo from 84 to 205, label at 285,
        ' text box from 356 to 600, all inside a 608-wide panel.
        PanelRechercheRappro.Location = New System.Drawing.Point(342, 60)
        PanelRechercheRappro.Name = "PanelRechercheRappro"
        PanelRechercheRappro.Size = New System.Drawing.Size(608, 28)
        PanelRechercheRappro.TabIndex = 12
        '
        'LcRecherche
        '
        LcRecherche.Control = PanelRechercheRappro
        LcRecherche.CustomizationFormText = "LcRecherche"
        ' The item spans x 340 to 952 (340 + 612) and y 58 to 90 (58 + 32). It thereby closes the
        ' gap between the two check box rows ending at 58 and the counter row starting at 90.
        ' Custom constraints with MinSize 104 by 24 let it shrink if the strip is resized.
        LcRecherche.Location = New System.Drawing.Point(340, 58)
        LcRecherche.MinSize = New System.Drawing.Size(104, 24)
        LcRecherche.Name = "LcRecherche"
        LcRecherche.Size = New System.Drawing.Size(612, 32)
        LcRecherche.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        LcRecherche.Text = "LcRecherche"
        LcRecherche.TextSize = New System.Drawing.Size(0, 0)
        LcRecherche.TextToControlDistance = 0
        LcRecherche.TextVisible = False
        '
        'LblLimiteAnalyse
        '
        LblLimiteAnalyse.AutoSize = True
        LblLimiteAnalyse.Location = New System.Drawing.Point(3, 6)
        LblLimiteAnalyse.Name = "LblLimiteAnalyse"
        LblLimiteAnalyse.Size = New System.Drawing.Size(82, 13)
        LblLimiteAnalyse.TabIndex = 0
        LblLimiteAnalyse.Text = "Limite Analyse :"
        '
        'CboLimiteAnalyse
        '
        CboLimiteAnalyse.EditValue = "Pas de limite"
        CboLimiteAnalyse.Location = New System.Drawing.Point(84, 3)
        CboLimiteAnalyse.Name = "CboLimiteAnalyse"
        CboLimiteAnalyse.Properties.DropDownRows = 9
        ' These six strings are the only choices offered. The INI mapping below relies on exactly
        ' the same spellings.
        CboLimiteAnalyse.Properties.Items.AddRange(New Object() {"Pas de limite", "1 Mois", "2 Mois", "3 Mois", "6 Mois", "12 Mois"})

        ' LireINI reads key DATELIMITEFUTURE from section RELEVES with "Pas de limite" as its
        ' fallback. Each matching case writes the same string back into EditValue. A stored value
        ' such as "3 Mois" selects that item, while any value matching none of the six cases
        ' leaves the earlier default in place.
        Select Case GBPEuroIni.LireINI("RELEVES", "DATELIMITEFUTURE", "Pas de limite")
            Case "Pas de limite"
                CboLimiteAnalyse.EditValue = "Pas de limite"
            Case "1 Mois"
                CboLimiteAnalyse.EditValue = "1 Mois"
            Case "2 Mois"
                CboLimiteAnalyse.EditValue = "2 Mois"
            Case "3 Mois"
                CboLimiteAnalyse.EditValue = "3 Mois"
            Case "6 Mois"
                CboLimiteAnalyse.EditValue = "6 Mois"
            Case "12 Mois"
                CboLimiteAnalyse.EditValue = "12 Mois"
        End Select
        ' DisableTextEditor blocks typing, so the user can change the value only by picking one of
        ' the six list items.
        CboLimiteAnalyse.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        CboLimiteAnalyse.Size = New System.Drawing.Size(121, 21)
        CboLimiteAnalyse.TabIndex = 1
        '
        'LblRechercheRappro
        '
        LblRechercheRappro.AutoSize = True
        ' At x 285 this label sits 80 pixels to the right of the combo's right edge (84 + 121 =
        ' 205). The text box starts at 356, just past the label's 65-pixel auto-sized width.
        LblRechercheRappro.Location = New System.Drawing.Point(285, 8)
        LblRechercheRappro.Name = "LblRechercheRappro"
        LblRechercheRappro.Size = New System.Drawing.Size(65, 13)
        LblRechercheRappro.TabIndex = 2
        LblRechercheRappro.Text = "Recherche :"
        '
        'txtSelectionTresorerieRapprochementRecherche
        '
        txtSelectionTresorerieRapprochementRecherche.Location = New System.Drawing.Point(356, 3)
        txtSelectionTresorerieRapprochementRecherche.Name = "txtSelectionTresorerieRapprochementRecherche"
        txtSelectionTresorerieRapprochementRecherche.Size = New System.Drawing.Size(244, 21)
        txtSelectionTresorerieRapprochementRecherche.TabIndex = 3
        ' The tooltip tells the user that an amount typed here is matched within plus or minus 5
        ' percent. This method only sets the hint text and does no matching.
        txtSelectionTresorerieRapprochementRecherche.ToolTip = "Si vous indiquez un montant, une plage de +/- 5 % sera automatiquement appliquée"
        txtSelectionTresorerieRapprochementRecherche.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information

        ' The panel is attached while the host, the panel and the layout control are all still
        ' suspended, so docking and item sizing are resolved together in the resume calls that
        ' follow.
        gfrmMainForm.kpSelection_TRESORAPPRO.Controls.Add(pcselectionTresorerie_Rapprochement)

        ' EndInit is called on every object that received BeginInit, in the same order. Each one
        ' then validates and applies the properties set since BeginInit.
        CType(lcselectionTresorerie_Rapprochement, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout on the layout control without forcing an immediate
        ' pass. The forced passes come from the two ResumeLayout(True) calls on its parents below.
        lcselectionTresorerie_Rapprochement.ResumeLayout(False)
        CType(CheckEditInclureEcrNonAffectees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lueSelectionTresorerieRapprochementCompte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lueSelectionTresorerieRapprochementBanque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lueSelectionTresorerieRapprochementSociete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CheckEditRegroupementParTypeOpe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CheckEditRegroupementParCompte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CheckEditInclureToutEcritureNonRapprochee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CheckEditAfficherEcritureRapprocheeAutomatiquement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionTresorerie_Rapprochement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcSelectionTresorerieRapprochement1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcSelectionTresorerieRapprochement2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcSelectionTresorerieRapprochement3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcSelectionTresorerieRapprochement4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcSelectionTresorerieRapprochement5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcSelectionTresorerieRapprochement6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcSelectionTresorerieRapprochement7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcSelectionTresorerieRapprochement8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcSelectionTresorerieRapprochement10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionTresorerie_Rapprochement, System.ComponentModel.ISupportInitialize).EndInit()
        ' Resuming the panel and then the host with True performs the pending layouts from the
        ' inside out. The Fill docking then sizes the panel and the layout control to the host's
        ' actual client area.
        pcselectionTresorerie_Rapprochement.ResumeLayout(True)
        gfrmMainForm.kpSelection_TRESORAPPRO.ResumeLayout(True)

    End Sub


End Module

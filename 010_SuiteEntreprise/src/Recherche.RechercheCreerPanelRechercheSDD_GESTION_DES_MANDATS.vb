' Builds the search-criteria strip for the mandate management screen and docks it into the main
' form's kpSelection_SDD9 container. A single method creates each editor, label, button and layout
' item, assigns them to variables declared outside it, and sets their position, size, tab order
' and captions. It then attaches the finished panel to the host. It follows the designer pattern:
' components are put in initialization mode and their layouts suspended before any property is
' set, then released in matching order at the end, so all changes are applied in one pass. The
' criteria are an ICS lookup, a group lookup and three from/to ranges: mandate reference,
' recipient code and recipient name.
Imports TurboDLL
Imports SuiteEntreprise.Frames
Imports SuiteEntreprise.ClasseImpressions
Imports DevExpress.XtraLayout
Imports SuiteEntreprise.ClassBanqueViaWeb.Jason
Imports SuiteEntreprise.Outils
Imports DevExpress.XtraCharts
Imports SuiteEntreprise.Dossier
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports SuiteEntreprise.ClassTransfertDroit


Partial Module Recherche


    ''' <summary>
    ''' Each call creates new control instances and adds another panel to kpSelection_SDD9, so a
    ''' second call would leave two panels in the host and the variables would point at the newest
    ''' set. General.gfrmMainForm must already refer to the main form when this runs; if it is
    ''' Nothing, the first access to kpSelection_SDD9 throws a NullReferenceException.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheSDD_GESTION_DES_MANDATS()

        '-------------------
        'Panel Recherche 
        '-------------------
        teselectionEuroPrelGestionDesMandatsReferenceMandatMin = New DevExpress.XtraEditors.TextEdit
        ' The controls are assigned to variables declared outside this method, so they stay
        ' reachable through those names after it returns. The reference from-field was created
        ' just above, along with these.
        lueselectionEuroPrelGestionDesMandatsPourLeGroupe = New DevExpress.XtraEditors.LookUpEdit
        lueselectionEuroPrelGestionDesMandatsPourLICS = New DevExpress.XtraEditors.LookUpEdit
        pcselectionEuroPrelGestionDesMandats = New DevExpress.XtraEditors.PanelControl
        sbselectionEuroPrelGestionDesMandatsChoixColonnes = New DevExpress.XtraEditors.SimpleButton
        gpselectionEuroPrelGestionDesMandatsRecherche = New DevExpress.XtraEditors.GroupControl
        lblselectionEuroPrelGestionDesMandatsNomDestMax = New DevExpress.XtraEditors.LabelControl
        teselectionEuroPrelGestionDesMandatsNomDestMax = New DevExpress.XtraEditors.TextEdit
        lblselectionEuroPrelGestionDesMandatsNomDestMin = New DevExpress.XtraEditors.LabelControl
        teselectionEuroPrelGestionDesMandatsNomDestMin = New DevExpress.XtraEditors.TextEdit
        lblselectionEuroPrelGestionDesMandatsCodeDestMax = New DevExpress.XtraEditors.LabelControl
        teselectionEuroPrelGestionDesMandatsCodeDestMax = New DevExpress.XtraEditors.TextEdit
        lblselectionEuroPrelGestionDesMandatsCodeDestMin = New DevExpress.XtraEditors.LabelControl
        teselectionEuroPrelGestionDesMandatsCodeDestMin = New DevExpress.XtraEditors.TextEdit
        lblselectionEuroPrelGestionDesMandatsRefMandatMax = New DevExpress.XtraEditors.LabelControl
        teselectionEuroPrelGestionDesMandatsReferenceMandatMax = New DevExpress.XtraEditors.TextEdit
        lblselectionEuroPrelGestionDesMandatsRefMandatMin = New DevExpress.XtraEditors.LabelControl
        lblselectionEuroPrelGestionDesMandatsGroupe = New DevExpress.XtraEditors.LabelControl
        lblselectionEuroPrelGestionDesMandatsICS = New DevExpress.XtraEditors.LabelControl
        lblselectionEuroPrelGestionDesMandatsTitre = New DevExpress.XtraEditors.LabelControl
        ' The four layout items are XtraLayout cells for a code row and a name row, each split
        ' into a from-part and a to-part. They get their own captions and size limits further
        ' down.
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMin = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMax = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchEuroPrelGestionDesMandatsNomMin = New DevExpress.XtraLayout.LayoutControlItem
        lcisearchEuroPrelGestionDesMandatsNomMax = New DevExpress.XtraLayout.LayoutControlItem
        ' BeginInit on each editor's Properties object, the panel, the group box and the layout
        ' items defers change processing until the matching EndInit at the end of the method.
        ' Every BeginInit here has an EndInit partner below, and removing one would leave that
        ' component's deferred updates unapplied.
        CType(teselectionEuroPrelGestionDesMandatsReferenceMandatMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lueselectionEuroPrelGestionDesMandatsPourLeGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lueselectionEuroPrelGestionDesMandatsPourLICS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionEuroPrelGestionDesMandats, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the panel's layout stops it from recomputing child positions each time a
        ' child is added or moved below. ResumeLayout(False) followed by PerformLayout near the
        ' end does that work once.
        pcselectionEuroPrelGestionDesMandats.SuspendLayout()
        CType(gpselectionEuroPrelGestionDesMandatsRecherche, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The group box is suspended for the same reason, because its six editors and six labels
        ' are added and placed one by one below.
        gpselectionEuroPrelGestionDesMandatsRecherche.SuspendLayout()
        CType(teselectionEuroPrelGestionDesMandatsNomDestMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionEuroPrelGestionDesMandatsNomDestMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionEuroPrelGestionDesMandatsCodeDestMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionEuroPrelGestionDesMandatsCodeDestMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionEuroPrelGestionDesMandatsReferenceMandatMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchEuroPrelGestionDesMandatsCodeDestinataireMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchEuroPrelGestionDesMandatsCodeDestinataireMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchEuroPrelGestionDesMandatsNomMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcisearchEuroPrelGestionDesMandatsNomMax, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host container is suspended as well, so adding the Fill-docked panel to it does not
        ' trigger an intermediate layout. ResumeLayout(True) at the end of the method applies it.
        General.gfrmMainForm.kpSelection_SDD9.SuspendLayout()
        '
        'teselectionEuroPrelGestionDesMandatsReferenceMandatMin
        '
        teselectionEuroPrelGestionDesMandatsReferenceMandatMin.Location = New System.Drawing.Point(122, 22)
        teselectionEuroPrelGestionDesMandatsReferenceMandatMin.Name = "teselectionEuroPrelGestionDesMandatsReferenceMandatMin"
        ' Range editors follow a grid inside the group box: from-fields at x=122 and to-fields at
        ' x=293, all 153 wide, on rows y=22, 46 and 70 with a 24-pixel pitch. A from-field ends at
        ' 122+153=275, and a to-field ends at 293+153=446, which leaves 10 pixels inside the
        ' 456-wide group box.
        teselectionEuroPrelGestionDesMandatsReferenceMandatMin.Size = New System.Drawing.Size(153, 20)
        ' TabIndex is relative to the parent. Inside the group box the editors run 4, 7, 9, 11, 13
        ' and 15 from the reference row down to the name row, with the from-field before the
        ' to-field, so Tab moves left to right and then down.
        teselectionEuroPrelGestionDesMandatsReferenceMandatMin.TabIndex = 4
        '
        'lueselectionEuroPrelGestionDesMandatsPourLeGroupe
        '
        lueselectionEuroPrelGestionDesMandatsPourLeGroupe.Location = New System.Drawing.Point(86, 49)
        lueselectionEuroPrelGestionDesMandatsPourLeGroupe.Name = "lueselectionEuroPrelGestionDesMandatsPourLeGroupe"
        ' Adds the standard drop-down arrow that opens the list.
        lueselectionEuroPrelGestionDesMandatsPourLeGroupe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' The popup shows one column, bound to the DEST_REPERE field of the data source the lookup
        ' is given. Because ShowHeader is turned off below, its caption Groupe is never drawn.
        lueselectionEuroPrelGestionDesMandatsPourLeGroupe.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEST_REPERE", "Groupe")})
        ' With NullText empty, the editor shows nothing instead of the default placeholder text
        ' while its value is null.
        lueselectionEuroPrelGestionDesMandatsPourLeGroupe.Properties.NullText = ""
        ' With footer and header both off, the popup lists only the rows, with no column captions
        ' or footer bar.
        lueselectionEuroPrelGestionDesMandatsPourLeGroupe.Properties.ShowFooter = False
        lueselectionEuroPrelGestionDesMandatsPourLeGroupe.Properties.ShowHeader = False
        ' At x=86 and 174 wide, the lookup ends at 260, six pixels left of the group box at x=266,
        ' so the two never overlap.
        lueselectionEuroPrelGestionDesMandatsPourLeGroupe.Size = New System.Drawing.Size(174, 20)
        ' TabIndex 8 puts this lookup after the ICS lookup (7), even though it is set up first
        ' here, so focus goes ICS, then group, then the group box (12) and the column button (13).
        lueselectionEuroPrelGestionDesMandatsPourLeGroupe.TabIndex = 8
        ' Every group, until the panel fills the list: the mandates' query reads it from the first refresh.
        lueselectionEuroPrelGestionDesMandatsPourLeGroupe.EditValue = "TOUS"
        '
        'lueselectionEuroPrelGestionDesMandatsPourLICS
        '
        lueselectionEuroPrelGestionDesMandatsPourLICS.Location = New System.Drawing.Point(86, 25)
        lueselectionEuroPrelGestionDesMandatsPourLICS.Name = "lueselectionEuroPrelGestionDesMandatsPourLICS"
        ' BestFit sizes the popup column to its content, so long ICS values are not cut off in the
        ' list.
        lueselectionEuroPrelGestionDesMandatsPourLICS.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        lueselectionEuroPrelGestionDesMandatsPourLICS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        lueselectionEuroPrelGestionDesMandatsPourLICS.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MANDAT_ICS", "MANDAT_ICS")})
        ' Display and value members are the same field, so after a pick the EditValue is the very
        ' ICS value the user sees, with no hidden key behind it.
        lueselectionEuroPrelGestionDesMandatsPourLICS.Properties.DisplayMember = "MANDAT_ICS"
        lueselectionEuroPrelGestionDesMandatsPourLICS.Properties.NullText = ""
        lueselectionEuroPrelGestionDesMandatsPourLICS.Properties.ShowFooter = False
        lueselectionEuroPrelGestionDesMandatsPourLICS.Properties.ShowHeader = False
        lueselectionEuroPrelGestionDesMandatsPourLICS.Properties.ValueMember = "MANDAT_ICS"
        ' The ICS lookup sits at (86,25), one 24-pixel row above the group lookup at (86,49). This
        ' matches its label at y=28, three pixels lower so the 13-pixel text centres on the
        ' 20-pixel editor: (20-13)/2 = 3.5, rounded down.
        lueselectionEuroPrelGestionDesMandatsPourLICS.Size = New System.Drawing.Size(174, 20)
        lueselectionEuroPrelGestionDesMandatsPourLICS.TabIndex = 7
        '
        'pcselectionEuroPrelGestionDesMandats
        '
        pcselectionEuroPrelGestionDesMandats.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The panel directly holds the button, the group box, three labels and the two lookups.
        ' The range labels and editors are children of the group box, so they move with it.
        pcselectionEuroPrelGestionDesMandats.Controls.Add(sbselectionEuroPrelGestionDesMandatsChoixColonnes)
        pcselectionEuroPrelGestionDesMandats.Controls.Add(gpselectionEuroPrelGestionDesMandatsRecherche)
        pcselectionEuroPrelGestionDesMandats.Controls.Add(lblselectionEuroPrelGestionDesMandatsGroupe)
        pcselectionEuroPrelGestionDesMandats.Controls.Add(lblselectionEuroPrelGestionDesMandatsICS)
        pcselectionEuroPrelGestionDesMandats.Controls.Add(lblselectionEuroPrelGestionDesMandatsTitre)
        pcselectionEuroPrelGestionDesMandats.Controls.Add(lueselectionEuroPrelGestionDesMandatsPourLICS)
        pcselectionEuroPrelGestionDesMandats.Controls.Add(lueselectionEuroPrelGestionDesMandatsPourLeGroupe)
        ' Fill docking lets the host set the panel's bounds once it is added to kpSelection_SDD9.
        ' Location (0,0) and 1139x98 are only the starting bounds against which children and the
        ' button's anchor are first laid out.
        pcselectionEuroPrelGestionDesMandats.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionEuroPrelGestionDesMandats.Location = New System.Drawing.Point(0, 0)
        pcselectionEuroPrelGestionDesMandats.Name = "pcselectionEuroPrelGestionDesMandats"
        pcselectionEuroPrelGestionDesMandats.Size = New System.Drawing.Size(1139, 98)
        pcselectionEuroPrelGestionDesMandats.TabIndex = 10
        '
        'sbselectionEuroPrelGestionDesMandatsChoixColonnes
        '
        sbselectionEuroPrelGestionDesMandatsChoixColonnes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' Anchored bottom-right, the button keeps its offset from the panel's lower-right corner
        ' when the docked panel is resized. At x 1097+30=1127 it sits 12 pixels from the 1139
        ' edge, and at y 59+30=89 it sits 9 pixels above the 98 bottom.
        sbselectionEuroPrelGestionDesMandatsChoixColonnes.Image = My.Resources.Resources.preferences_24x24
        ' A 24x24 image centred in the 30x30 button leaves a 3-pixel margin on each side.
        sbselectionEuroPrelGestionDesMandatsChoixColonnes.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        sbselectionEuroPrelGestionDesMandatsChoixColonnes.Location = New System.Drawing.Point(1097, 59)
        ' Equal minimum and maximum sizes pin the button at 30x30, whatever size the layout would
        ' otherwise give it.
        sbselectionEuroPrelGestionDesMandatsChoixColonnes.MaximumSize = New System.Drawing.Size(30, 30)
        sbselectionEuroPrelGestionDesMandatsChoixColonnes.MinimumSize = New System.Drawing.Size(30, 30)
        sbselectionEuroPrelGestionDesMandatsChoixColonnes.Name = "sbselectionEuroPrelGestionDesMandatsChoixColonnes"
        sbselectionEuroPrelGestionDesMandatsChoixColonnes.Size = New System.Drawing.Size(30, 30)
        sbselectionEuroPrelGestionDesMandatsChoixColonnes.TabIndex = 13
        ' The button shows only an icon, so this tooltip is the only text that tells the user what
        ' it is for.
        sbselectionEuroPrelGestionDesMandatsChoixColonnes.ToolTip = "Choisir les colonnes"
        '
        'gpselectionEuroPrelGestionDesMandatsRecherche
        '
        gpselectionEuroPrelGestionDesMandatsRecherche.Controls.Add(lblselectionEuroPrelGestionDesMandatsNomDestMax)
        ' Once added to the group box, these controls measure Location from the group box's
        ' top-left corner. For example, the reference from-field at (122,22) lies inside a box
        ' that itself sits at (266,3) in the panel.
        gpselectionEuroPrelGestionDesMandatsRecherche.Controls.Add(teselectionEuroPrelGestionDesMandatsNomDestMax)
        gpselectionEuroPrelGestionDesMandatsRecherche.Controls.Add(lblselectionEuroPrelGestionDesMandatsNomDestMin)
        gpselectionEuroPrelGestionDesMandatsRecherche.Controls.Add(teselectionEuroPrelGestionDesMandatsNomDestMin)
        gpselectionEuroPrelGestionDesMandatsRecherche.Controls.Add(lblselectionEuroPrelGestionDesMandatsCodeDestMax)
        gpselectionEuroPrelGestionDesMandatsRecherche.Controls.Add(teselectionEuroPrelGestionDesMandatsCodeDestMax)
        gpselectionEuroPrelGestionDesMandatsRecherche.Controls.Add(lblselectionEuroPrelGestionDesMandatsCodeDestMin)
        gpselectionEuroPrelGestionDesMandatsRecherche.Controls.Add(teselectionEuroPrelGestionDesMandatsCodeDestMin)
        gpselectionEuroPrelGestionDesMandatsRecherche.Controls.Add(lblselectionEuroPrelGestionDesMandatsRefMandatMax)
        gpselectionEuroPrelGestionDesMandatsRecherche.Controls.Add(teselectionEuroPrelGestionDesMandatsReferenceMandatMax)
        gpselectionEuroPrelGestionDesMandatsRecherche.Controls.Add(lblselectionEuroPrelGestionDesMandatsRefMandatMin)
        gpselectionEuroPrelGestionDesMandatsRecherche.Controls.Add(teselectionEuroPrelGestionDesMandatsReferenceMandatMin)
        ' The group box spans 266 to 266+456=722 across the panel and 3 to 3+91=94 down, so it
        ' stays within the 98-high panel.
        gpselectionEuroPrelGestionDesMandatsRecherche.Location = New System.Drawing.Point(266, 3)
        gpselectionEuroPrelGestionDesMandatsRecherche.Name = "gpselectionEuroPrelGestionDesMandatsRecherche"
        gpselectionEuroPrelGestionDesMandatsRecherche.Size = New System.Drawing.Size(456, 91)
        gpselectionEuroPrelGestionDesMandatsRecherche.TabIndex = 12
        ' The caption is drawn in the group box header. The first editor row starts at y=22, below
        ' it.
        gpselectionEuroPrelGestionDesMandatsRecherche.Text = "Rechercher vos mandats"
        '
        'lblselectionEuroPrelGestionDesMandatsNomDestMax
        '
        lblselectionEuroPrelGestionDesMandatsNomDestMax.Location = New System.Drawing.Point(281, 73)
        lblselectionEuroPrelGestionDesMandatsNomDestMax.Name = "lblselectionEuroPrelGestionDesMandatsNomDestMax"
        ' Each "à" label is 6 wide at x=281 and ends at 287. That leaves 6 pixels after the
        ' from-field end at 275 and 6 before the to-field at 293.
        lblselectionEuroPrelGestionDesMandatsNomDestMax.Size = New System.Drawing.Size(6, 13)
        lblselectionEuroPrelGestionDesMandatsNomDestMax.TabIndex = 16
        lblselectionEuroPrelGestionDesMandatsNomDestMax.Text = "à"
        '
        'teselectionEuroPrelGestionDesMandatsNomDestMax
        '
        teselectionEuroPrelGestionDesMandatsNomDestMax.Location = New System.Drawing.Point(293, 70)
        teselectionEuroPrelGestionDesMandatsNomDestMax.Name = "teselectionEuroPrelGestionDesMandatsNomDestMax"
        teselectionEuroPrelGestionDesMandatsNomDestMax.Size = New System.Drawing.Size(153, 20)
        teselectionEuroPrelGestionDesMandatsNomDestMax.TabIndex = 15
        '
        'lblselectionEuroPrelGestionDesMandatsNomDestMin
        '
        lblselectionEuroPrelGestionDesMandatsNomDestMin.Location = New System.Drawing.Point(5, 73)
        ' Like every range label, it sits 3 pixels below its editor row (73 against 70) so the
        ' text lines up vertically with the editor.
        lblselectionEuroPrelGestionDesMandatsNomDestMin.Name = "lblselectionEuroPrelGestionDesMandatsNomDestMin"
        lblselectionEuroPrelGestionDesMandatsNomDestMin.Size = New System.Drawing.Size(109, 13)
        lblselectionEuroPrelGestionDesMandatsNomDestMin.TabIndex = 14
        lblselectionEuroPrelGestionDesMandatsNomDestMin.Text = "Nom destinataire :   de"
        '
        'teselectionEuroPrelGestionDesMandatsNomDestMin
        '
        teselectionEuroPrelGestionDesMandatsNomDestMin.Location = New System.Drawing.Point(122, 70)
        teselectionEuroPrelGestionDesMandatsNomDestMin.Name = "teselectionEuroPrelGestionDesMandatsNomDestMin"
        teselectionEuroPrelGestionDesMandatsNomDestMin.Size = New System.Drawing.Size(153, 20)
        teselectionEuroPrelGestionDesMandatsNomDestMin.TabIndex = 13
        '
        'lblselectionEuroPrelGestionDesMandatsCodeDestMax
        '
        lblselectionEuroPrelGestionDesMandatsCodeDestMax.Location = New System.Drawing.Point(281, 49)
        lblselectionEuroPrelGestionDesMandatsCodeDestMax.Name = "lblselectionEuroPrelGestionDesMandatsCodeDestMax"
        lblselectionEuroPrelGestionDesMandatsCodeDestMax.Size = New System.Drawing.Size(6, 13)
        lblselectionEuroPrelGestionDesMandatsCodeDestMax.TabIndex = 12
        lblselectionEuroPrelGestionDesMandatsCodeDestMax.Text = "à"
        '
        'teselectionEuroPrelGestionDesMandatsCodeDestMax
        '
        teselectionEuroPrelGestionDesMandatsCodeDestMax.Location = New System.Drawing.Point(293, 46)
        teselectionEuroPrelGestionDesMandatsCodeDestMax.Name = "teselectionEuroPrelGestionDesMandatsCodeDestMax"
        teselectionEuroPrelGestionDesMandatsCodeDestMax.Size = New System.Drawing.Size(153, 20)
        ' The code row is the middle row at y=46. Its TabIndex values 9 and 11 place it after the
        ' reference range and before the name range.
        teselectionEuroPrelGestionDesMandatsCodeDestMax.TabIndex = 11
        '
        'lblselectionEuroPrelGestionDesMandatsCodeDestMin
        '
        lblselectionEuroPrelGestionDesMandatsCodeDestMin.Location = New System.Drawing.Point(5, 49)
        lblselectionEuroPrelGestionDesMandatsCodeDestMin.Name = "lblselectionEuroPrelGestionDesMandatsCodeDestMin"
        lblselectionEuroPrelGestionDesMandatsCodeDestMin.Size = New System.Drawing.Size(110, 13)
        lblselectionEuroPrelGestionDesMandatsCodeDestMin.TabIndex = 10
        lblselectionEuroPrelGestionDesMandatsCodeDestMin.Text = "Code destinataire :  de"
        '
        'teselectionEuroPrelGestionDesMandatsCodeDestMin
        '
        teselectionEuroPrelGestionDesMandatsCodeDestMin.Location = New System.Drawing.Point(122, 46)
        teselectionEuroPrelGestionDesMandatsCodeDestMin.Name = "teselectionEuroPrelGestionDesMandatsCodeDestMin"
        teselectionEuroPrelGestionDesMandatsCodeDestMin.Size = New System.Drawing.Size(153, 20)
        teselectionEuroPrelGestionDesMandatsCodeDestMin.TabIndex = 9
        '
        'lblselectionEuroPrelGestionDesMandatsRefMandatMax
        '
        lblselectionEuroPrelGestionDesMandatsRefMandatMax.Location = New System.Drawing.Point(281, 25)
        lblselectionEuroPrelGestionDesMandatsRefMandatMax.Name = "lblselectionEuroPrelGestionDesMandatsRefMandatMax"
        lblselectionEuroPrelGestionDesMandatsRefMandatMax.Size = New System.Drawing.Size(6, 13)
        lblselectionEuroPrelGestionDesMandatsRefMandatMax.TabIndex = 8
        lblselectionEuroPrelGestionDesMandatsRefMandatMax.Text = "à"
        '
        'teselectionEuroPrelGestionDesMandatsReferenceMandatMax
        '
        teselectionEuroPrelGestionDesMandatsReferenceMandatMax.Location = New System.Drawing.Point(293, 22)
        teselectionEuroPrelGestionDesMandatsReferenceMandatMax.Name = "teselectionEuroPrelGestionDesMandatsReferenceMandatMax"
        teselectionEuroPrelGestionDesMandatsReferenceMandatMax.Size = New System.Drawing.Size(153, 20)
        teselectionEuroPrelGestionDesMandatsReferenceMandatMax.TabIndex = 7
        '
        'lblselectionEuroPrelGestionDesMandatsRefMandatMin
        '
        lblselectionEuroPrelGestionDesMandatsRefMandatMin.Location = New System.Drawing.Point(5, 25)
        lblselectionEuroPrelGestionDesMandatsRefMandatMin.Name = "lblselectionEuroPrelGestionDesMandatsRefMandatMin"
        lblselectionEuroPrelGestionDesMandatsRefMandatMin.Size = New System.Drawing.Size(111, 13)
        ' Range labels start at x=5 and are 109 to 111 wide. The widest ends at 5+111=116, six
        ' pixels before the from-fields at 122.
        lblselectionEuroPrelGestionDesMandatsRefMandatMin.TabIndex = 6
        ' The captions end in "de", and the small labels read "à", so each row reads as a from/to
        ' pair. Only the captions and positions tie a from-field to its to-field; nothing here
        ' links them.
        lblselectionEuroPrelGestionDesMandatsRefMandatMin.Text = "Référence mandat : de"
        '
        'lblselectionEuroPrelGestionDesMandatsGroupe
        '
        lblselectionEuroPrelGestionDesMandatsGroupe.Location = New System.Drawing.Point(3, 52)
        lblselectionEuroPrelGestionDesMandatsGroupe.Name = "lblselectionEuroPrelGestionDesMandatsGroupe"
        lblselectionEuroPrelGestionDesMandatsGroupe.Size = New System.Drawing.Size(77, 13)
        lblselectionEuroPrelGestionDesMandatsGroupe.TabIndex = 11
        ' The group and ICS labels share the strip left of the lookups at x=86. At widths 77 and
        ' 53 they end at 80 and 56, both clear of the editors.
        lblselectionEuroPrelGestionDesMandatsGroupe.Text = "Pour le groupe :"
        '
        'lblselectionEuroPrelGestionDesMandatsICS
        '
        lblselectionEuroPrelGestionDesMandatsICS.Location = New System.Drawing.Point(3, 28)
        lblselectionEuroPrelGestionDesMandatsICS.Name = "lblselectionEuroPrelGestionDesMandatsICS"
        lblselectionEuroPrelGestionDesMandatsICS.Size = New System.Drawing.Size(53, 13)
        lblselectionEuroPrelGestionDesMandatsICS.TabIndex = 10
        lblselectionEuroPrelGestionDesMandatsICS.Text = "Pour l'ICS :"
        '
        'lblselectionEuroPrelGestionDesMandatsTitre
        '
        lblselectionEuroPrelGestionDesMandatsTitre.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        ' Appearance.Font only takes effect when UseFont is True, so without this line the title
        ' would use the default, non-bold font.
        lblselectionEuroPrelGestionDesMandatsTitre.Appearance.Options.UseFont = True
        lblselectionEuroPrelGestionDesMandatsTitre.Location = New System.Drawing.Point(3, 3)
        lblselectionEuroPrelGestionDesMandatsTitre.Name = "lblselectionEuroPrelGestionDesMandatsTitre"
        lblselectionEuroPrelGestionDesMandatsTitre.Size = New System.Drawing.Size(233, 13)
        lblselectionEuroPrelGestionDesMandatsTitre.TabIndex = 9
        ' The title sits at (3,3), above the ICS row at y=25, and stays left of the group box at
        ' x=266.
        lblselectionEuroPrelGestionDesMandatsTitre.Text = "Sélectionnez vos critères de visualisation"
        '
        'lcisearchEuroPrelGestionDesMandatsCodeDestinataireMin
        '
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMin.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        ' CustomizationFormText is what the layout customization window lists for the item, while
        ' Text is the caption drawn beside the control. They are set independently and need not
        ' match.
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMin.CustomizationFormText = "Code bénéficiaire :"
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMin.Location = New System.Drawing.Point(0, 0)
        ' MaxSize and MinSize only apply because SizeConstraintsType is Custom below. The item may
        ' stretch between 270 and 300 wide at a fixed height of 27.
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMin.MaxSize = New System.Drawing.Size(300, 27)
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMin.MinSize = New System.Drawing.Size(270, 27)
        ' Lookups by Name use this string, not the variable name used in the code.
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMin.Name = "lcisearchVirementDestinatairesCodeDestinataireMin"
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMin.Size = New System.Drawing.Size(270, 27)
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Spacing adds 3 pixels below the item, outside its padding, which separates the code row
        ' from the name row.
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMin.Text = "Code destinataire :"
        ' TextSize 92 plus TextToControlDistance 5 reserves 97 pixels before the editor. Both
        ' left-hand items use these values, so their editors start at the same x.
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMin.TextSize = New System.Drawing.Size(92, 13)
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMin.TextToControlDistance = 5
        '
        'lcisearchEuroPrelGestionDesMandatsCodeDestinataireMax
        '
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMax.CustomizationFormText = "à"
        ' X=270 equals the width of the left item, so the to-part starts exactly where the
        ' from-part ends on the same row.
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMax.Location = New System.Drawing.Point(270, 0)
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMax.MaxSize = New System.Drawing.Size(200, 27)
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMax.MinSize = New System.Drawing.Size(170, 27)
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMax.Name = "lcisearchVirementDestinatairesCodeDestinataireMax"
        ' A left padding of 5 separates the "à" caption from the from-part beside it.
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMax.Size = New System.Drawing.Size(170, 27)
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMax.Text = "à"
        ' CustomSize keeps the caption at the 6-pixel TextSize given below, instead of widening it
        ' to match the 92-pixel captions of the left items. The to-editor therefore starts about
        ' 5+6+5 pixels into the item.
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchEuroPrelGestionDesMandatsCodeDestinataireMax.TextToControlDistance = 5
        '
        'lcisearchEuroPrelGestionDesMandatsNomMin
        '
        lcisearchEuroPrelGestionDesMandatsNomMin.CustomizationFormText = "Nom :"
        ' Y=27 equals the code row's height, so the name row begins directly under it.
        lcisearchEuroPrelGestionDesMandatsNomMin.Location = New System.Drawing.Point(0, 27)
        lcisearchEuroPrelGestionDesMandatsNomMin.MaxSize = New System.Drawing.Size(300, 27)
        lcisearchEuroPrelGestionDesMandatsNomMin.MinSize = New System.Drawing.Size(270, 27)
        lcisearchEuroPrelGestionDesMandatsNomMin.Name = "lcisearchVirementDestinatairesNomMin"
        lcisearchEuroPrelGestionDesMandatsNomMin.Size = New System.Drawing.Size(270, 29)
        lcisearchEuroPrelGestionDesMandatsNomMin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroPrelGestionDesMandatsNomMin.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchEuroPrelGestionDesMandatsNomMin.Text = "Nom :"
        lcisearchEuroPrelGestionDesMandatsNomMin.TextSize = New System.Drawing.Size(92, 13)
        lcisearchEuroPrelGestionDesMandatsNomMin.TextToControlDistance = 5
        '
        'lcisearchEuroPrelGestionDesMandatsNomMax
        '
        lcisearchEuroPrelGestionDesMandatsNomMax.CustomizationFormText = "à"
        ' Same x=270 as the code to-part, so the two to-parts line up in one column.
        lcisearchEuroPrelGestionDesMandatsNomMax.Location = New System.Drawing.Point(270, 27)
        lcisearchEuroPrelGestionDesMandatsNomMax.MaxSize = New System.Drawing.Size(300, 27)
        lcisearchEuroPrelGestionDesMandatsNomMax.MinSize = New System.Drawing.Size(170, 27)
        lcisearchEuroPrelGestionDesMandatsNomMax.Name = "lcisearchVirementDestinatairesNomMax"
        lcisearchEuroPrelGestionDesMandatsNomMax.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lcisearchEuroPrelGestionDesMandatsNomMax.Size = New System.Drawing.Size(170, 29)
        lcisearchEuroPrelGestionDesMandatsNomMax.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lcisearchEuroPrelGestionDesMandatsNomMax.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        lcisearchEuroPrelGestionDesMandatsNomMax.Text = "à"
        ' As with the code to-part, a custom text size keeps the "à" caption narrow.
        lcisearchEuroPrelGestionDesMandatsNomMax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        lcisearchEuroPrelGestionDesMandatsNomMax.TextSize = New System.Drawing.Size(6, 13)
        lcisearchEuroPrelGestionDesMandatsNomMax.TextToControlDistance = 5
        '
        'kpSelection_SDD9
        '
        General.gfrmMainForm.kpSelection_SDD9.Controls.Add(pcselectionEuroPrelGestionDesMandats)
        ' These EndInit calls mirror the BeginInit calls one for one. They run after the panel has
        ' joined the host, so each component completes initialization with its final parent and
        ' settings.
        CType(teselectionEuroPrelGestionDesMandatsReferenceMandatMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lueselectionEuroPrelGestionDesMandatsPourLeGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lueselectionEuroPrelGestionDesMandatsPourLICS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionEuroPrelGestionDesMandats, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) releases the suspension without laying out immediately.
        ' PerformLayout right after then positions the children once.
        pcselectionEuroPrelGestionDesMandats.ResumeLayout(False)
        pcselectionEuroPrelGestionDesMandats.PerformLayout()
        CType(gpselectionEuroPrelGestionDesMandatsRecherche, System.ComponentModel.ISupportInitialize).EndInit()
        ' The group box is released the same way, laying out its twelve children in a single pass.
        gpselectionEuroPrelGestionDesMandatsRecherche.ResumeLayout(False)
        gpselectionEuroPrelGestionDesMandatsRecherche.PerformLayout()
        CType(teselectionEuroPrelGestionDesMandatsNomDestMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionEuroPrelGestionDesMandatsNomDestMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionEuroPrelGestionDesMandatsCodeDestMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionEuroPrelGestionDesMandatsCodeDestMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionEuroPrelGestionDesMandatsReferenceMandatMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchEuroPrelGestionDesMandatsCodeDestinataireMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchEuroPrelGestionDesMandatsCodeDestinataireMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchEuroPrelGestionDesMandatsNomMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcisearchEuroPrelGestionDesMandatsNomMax, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs the host's pending layout at once. This is when Fill docking
        ' sizes the new panel to kpSelection_SDD9 and the anchored button takes its final
        ' position.
        General.gfrmMainForm.kpSelection_SDD9.ResumeLayout(True)

    End Sub

End Module

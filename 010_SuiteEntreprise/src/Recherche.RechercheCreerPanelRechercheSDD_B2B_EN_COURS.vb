' Builds the selection-criteria panel for the SEPA B2B in-progress view and installs it in the
' main form's kpSelection_B2B7 host. One routine creates a DevExpress layout control holding two
' drop-down lists (a destination code and a group) and three check boxes for entry states,
' arranges them in a fixed grid of layout items, wraps the result in a borderless panel and docks
' it into the host. The editors are stored in module-level variables of Recherche, where other
' members of the module can read them. Every BeginInit/SuspendLayout call at the start is paired
' with an EndInit/ResumeLayout at the end.
Imports VB = Microsoft.VisualBasic
Imports TurboDLL.Sql

Imports DevExpress.XtraCharts
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid


Imports System.Data.SqlClient

Partial Module Recherche

#Region "SEPA B2B"

    ''' <summary>
    ''' Creates, configures and attaches the controls in designer order: instantiate, suspend, set
    ''' properties, add to the host, then resume. Each call builds a new set of controls and adds
    ''' another panel to the host. Controls from an earlier call stay in the host, while the module
    ''' variables then point at the new ones.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheSDD_B2B_EN_COURS()

        ' The assignments target module-level variables rather than locals, so the editors stay
        ' reachable after this routine returns; the names themselves are declared elsewhere in the
        ' Recherche module.
        lcselectionEuroPrel_B2BEncours = New DevExpress.XtraLayout.LayoutControl()
        ceselectionEuroPrel_B2BEncoursRemisEtNonExecutes = New DevExpress.XtraEditors.CheckEdit()
        ceselectionEuroPrel_B2BEncoursEnAttente = New DevExpress.XtraEditors.CheckEdit()
        cboselectionEuroPrel_B2BEncoursGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        cboselectionEuroPrel_B2BEncoursCodeDest = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        ceselectionEuroPrel_B2BEncoursRemisEtExecutes = New DevExpress.XtraEditors.CheckEdit()
        lcgselectionEuroPrel_B2BEncours = New DevExpress.XtraLayout.LayoutControlGroup()
        esiselectionEuroPrel_B2BEncoursSelectionnezVosCriteres = New DevExpress.XtraLayout.EmptySpaceItem()
        lciselectionEuroPrel_B2BEncoursCodeDestinataire = New DevExpress.XtraLayout.LayoutControlItem()
        esiselectionEuroPrel_B2BEncours4 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciselectionEuroPrel_B2BEncoursEnAttente = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionEuroPrel_B2BEncoursRemisEtNonExecutes = New DevExpress.XtraLayout.LayoutControlItem()
        esiselectionEuroPrel_B2BEncours2 = New DevExpress.XtraLayout.EmptySpaceItem()
        lciselectionEuroPrel_B2BEncoursPourLeGroupe = New DevExpress.XtraLayout.LayoutControlItem()
        lciselectionEuroPrel_B2BEncoursRemisEtExecutes = New DevExpress.XtraLayout.LayoutControlItem()
        esiselectionEuroPrel_B2BEncours1 = New DevExpress.XtraLayout.EmptySpaceItem()
        esiselectionEuroPrel_B2BEncours3 = New DevExpress.XtraLayout.EmptySpaceItem()
        pcselectionEuroPrel_B2BEncours = New DevExpress.XtraEditors.PanelControl()
        ' Entering initialisation mode on every component defers property validation and layout
        ' until EndInit, so the layout items can reference controls and positions that are only
        ' set further down.
        CType(lcselectionEuroPrel_B2BEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        lcselectionEuroPrel_B2BEncours.SuspendLayout()
        CType(ceselectionEuroPrel_B2BEncoursRemisEtNonExecutes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionEuroPrel_B2BEncoursEnAttente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ceselectionEuroPrel_B2BEncoursRemisEtExecutes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgselectionEuroPrel_B2BEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroPrel_B2BEncoursSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroPrel_B2BEncoursCodeDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroPrel_B2BEncours4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroPrel_B2BEncoursEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroPrel_B2BEncoursRemisEtNonExecutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroPrel_B2BEncours2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroPrel_B2BEncoursPourLeGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciselectionEuroPrel_B2BEncoursRemisEtExecutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroPrel_B2BEncours1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiselectionEuroPrel_B2BEncours3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcselectionEuroPrel_B2BEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionEuroPrel_B2BEncours.SuspendLayout()
        ' The host panel on the main form is suspended too, so adding the new panel near the end
        ' causes one layout pass instead of several.
        General.gfrmMainForm.kpSelection_B2B7.SuspendLayout()

        'lcselectionEuroPrel_B2BEncours
        '
        lcselectionEuroPrel_B2BEncours.AllowCustomizationMenu = False
        ' The five editors must be children of the layout control before the layout items take
        ' them through their Control property. Items that are not bound to a control, the
        ' EmptySpaceItems, are not added here.
        lcselectionEuroPrel_B2BEncours.Controls.Add(ceselectionEuroPrel_B2BEncoursRemisEtNonExecutes)
        lcselectionEuroPrel_B2BEncours.Controls.Add(ceselectionEuroPrel_B2BEncoursEnAttente)
        lcselectionEuroPrel_B2BEncours.Controls.Add(cboselectionEuroPrel_B2BEncoursGroupe)
        lcselectionEuroPrel_B2BEncours.Controls.Add(cboselectionEuroPrel_B2BEncoursCodeDest)
        lcselectionEuroPrel_B2BEncours.Controls.Add(ceselectionEuroPrel_B2BEncoursRemisEtExecutes)
        ' Docked to fill the panel, which itself fills the host, so the 1086×121 sizes below are
        ' only the starting size and the real size follows the host.
        lcselectionEuroPrel_B2BEncours.Dock = System.Windows.Forms.DockStyle.Fill
        lcselectionEuroPrel_B2BEncours.Location = New System.Drawing.Point(0, 0)
        lcselectionEuroPrel_B2BEncours.Name = "lcselectionEuroPrel_B2BEncours"
        ' The root group supplies the item tree; without it the added controls would have no
        ' layout items to place them.
        lcselectionEuroPrel_B2BEncours.Root = lcgselectionEuroPrel_B2BEncours
        ' 1086 is the sum of the column widths set on the items: 307 for the labelled combos, a
        ' 9-pixel gap, 417 for the check boxes and 353 of trailing space (307+9+417+353). 121 is
        ' the height of the tallest column.
        lcselectionEuroPrel_B2BEncours.Size = New System.Drawing.Size(1086, 121)
        lcselectionEuroPrel_B2BEncours.TabIndex = 5
        lcselectionEuroPrel_B2BEncours.Text = "lcselectionVirementEuropeenEnAttente"
        '
        'ceselectionEuroPrel_B2BEncoursRemisEtNonExecutes
        '
        ceselectionEuroPrel_B2BEncoursRemisEtNonExecutes.Location = New System.Drawing.Point(318, 57)
        ' The minimum width of 100 keeps the check box usable if the layout shrinks its column.
        ' The layout item's own MinSize of 111 sits above it.
        ceselectionEuroPrel_B2BEncoursRemisEtNonExecutes.MinimumSize = New System.Drawing.Size(100, 0)
        ceselectionEuroPrel_B2BEncoursRemisEtNonExecutes.Name = "ceselectionEuroPrel_B2BEncoursRemisEtNonExecutes"
        ceselectionEuroPrel_B2BEncoursRemisEtNonExecutes.Properties.Caption = "Remis et non exécutés"
        ceselectionEuroPrel_B2BEncoursRemisEtNonExecutes.Size = New System.Drawing.Size(413, 18)
        ' Taking the layout control as StyleController gives the check boxes its appearance
        ' settings. The Krypton combo boxes have no such property and keep their own look.
        ceselectionEuroPrel_B2BEncoursRemisEtNonExecutes.StyleController = lcselectionEuroPrel_B2BEncours
        ceselectionEuroPrel_B2BEncoursRemisEtNonExecutes.TabIndex = 8
        '
        'ceselectionEuroPrel_B2BEncoursEnAttente
        '
        ceselectionEuroPrel_B2BEncoursEnAttente.EditValue = True
        ' Set just above, EditValue = True makes "En attente" the only one of the three check
        ' boxes that starts checked; the other two start unchecked.
        ceselectionEuroPrel_B2BEncoursEnAttente.Location = New System.Drawing.Point(318, 29)
        ceselectionEuroPrel_B2BEncoursEnAttente.MinimumSize = New System.Drawing.Size(100, 0)
        ceselectionEuroPrel_B2BEncoursEnAttente.Name = "ceselectionEuroPrel_B2BEncoursEnAttente"
        ceselectionEuroPrel_B2BEncoursEnAttente.Properties.Caption = "En attente"
        ceselectionEuroPrel_B2BEncoursEnAttente.Size = New System.Drawing.Size(413, 18)
        ceselectionEuroPrel_B2BEncoursEnAttente.StyleController = lcselectionEuroPrel_B2BEncours
        ceselectionEuroPrel_B2BEncoursEnAttente.TabIndex = 6
        '
        'cboselectionEuroPrel_B2BEncoursGroupe
        '
        cboselectionEuroPrel_B2BEncoursGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' With DropDownList the user can only pick an existing entry, not type free text. No items
        ' are added to this combo box here.
        cboselectionEuroPrel_B2BEncoursGroupe.DropDownWidth = 372
        cboselectionEuroPrel_B2BEncoursGroupe.FormattingEnabled = False
        cboselectionEuroPrel_B2BEncoursGroupe.Location = New System.Drawing.Point(101, 59)
        cboselectionEuroPrel_B2BEncoursGroupe.MinimumSize = New System.Drawing.Size(100, 20)
        cboselectionEuroPrel_B2BEncoursGroupe.Name = "cboselectionEuroPrel_B2BEncoursGroupe"
        cboselectionEuroPrel_B2BEncoursGroupe.Size = New System.Drawing.Size(204, 21)
        cboselectionEuroPrel_B2BEncoursGroupe.TabIndex = 5
        '
        'cboselectionEuroPrel_B2BEncoursCodeDest
        '
        cboselectionEuroPrel_B2BEncoursCodeDest.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboselectionEuroPrel_B2BEncoursCodeDest.DropDownWidth = 372
        cboselectionEuroPrel_B2BEncoursCodeDest.FormattingEnabled = False
        ' The y of 28 comes from the layout item: item top 24, plus Spacing top 2, plus Padding
        ' top 2. The group combo below gets 59 the same way (55 + 2 + 2).
        cboselectionEuroPrel_B2BEncoursCodeDest.Location = New System.Drawing.Point(101, 28)
        cboselectionEuroPrel_B2BEncoursCodeDest.MinimumSize = New System.Drawing.Size(100, 20)
        cboselectionEuroPrel_B2BEncoursCodeDest.Name = "cboselectionEuroPrel_B2BEncoursCodeDest"
        cboselectionEuroPrel_B2BEncoursCodeDest.Size = New System.Drawing.Size(204, 21)
        cboselectionEuroPrel_B2BEncoursCodeDest.TabIndex = 4
        '
        'ceselectionEuroPrel_B2BEncoursRemisEtExecutes
        '
        ceselectionEuroPrel_B2BEncoursRemisEtExecutes.Location = New System.Drawing.Point(318, 85)
        ' The same 100-pixel minimum width used by the other two check boxes.
        ceselectionEuroPrel_B2BEncoursRemisEtExecutes.MinimumSize = New System.Drawing.Size(100, 0)
        ceselectionEuroPrel_B2BEncoursRemisEtExecutes.Name = "ceselectionEuroPrel_B2BEncoursRemisEtExecutes"
        ceselectionEuroPrel_B2BEncoursRemisEtExecutes.Properties.Caption = "Remis et exécutés"
        ceselectionEuroPrel_B2BEncoursRemisEtExecutes.Size = New System.Drawing.Size(413, 18)
        ceselectionEuroPrel_B2BEncoursRemisEtExecutes.StyleController = lcselectionEuroPrel_B2BEncours
        ceselectionEuroPrel_B2BEncoursRemisEtExecutes.TabIndex = 7
        '
        'lcgselectionEuroPrel_B2BEncours
        '
        lcgselectionEuroPrel_B2BEncours.CustomizationFormText = "LayoutControlGroup30"
        lcgselectionEuroPrel_B2BEncours.GroupBordersVisible = False
        ' Ten items in all: five bound to editors and five EmptySpaceItems acting as header, gap
        ' and fillers. An item left out of this list would not be placed, even though its control
        ' is in Controls.
        lcgselectionEuroPrel_B2BEncours.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {esiselectionEuroPrel_B2BEncoursSelectionnezVosCriteres, lciselectionEuroPrel_B2BEncoursCodeDestinataire, esiselectionEuroPrel_B2BEncours4, lciselectionEuroPrel_B2BEncoursEnAttente, lciselectionEuroPrel_B2BEncoursRemisEtNonExecutes, esiselectionEuroPrel_B2BEncours2, lciselectionEuroPrel_B2BEncoursPourLeGroupe, lciselectionEuroPrel_B2BEncoursRemisEtExecutes, esiselectionEuroPrel_B2BEncours1, esiselectionEuroPrel_B2BEncours3})
        lcgselectionEuroPrel_B2BEncours.Location = New System.Drawing.Point(0, 0)
        ' The root group keeps the name "Root". Many item Name strings below differ from their
        ' variable names, so a lookup by Name must use the string as written.
        lcgselectionEuroPrel_B2BEncours.Name = "Root"
        lcgselectionEuroPrel_B2BEncours.Size = New System.Drawing.Size(1086, 121)
        ' Zero spacing on the root lets the item coordinates below add up exactly to the control's
        ' 1086×121.
        lcgselectionEuroPrel_B2BEncours.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgselectionEuroPrel_B2BEncours.Text = "Root"
        lcgselectionEuroPrel_B2BEncours.TextVisible = False
        '
        'esiselectionEuroPrel_B2BEncoursSelectionnezVosCriteres
        '
        esiselectionEuroPrel_B2BEncoursSelectionnezVosCriteres.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont must be True for the bold Tahoma font set just above to replace the inherited
        ' caption font.
        esiselectionEuroPrel_B2BEncoursSelectionnezVosCriteres.AppearanceItemCaption.Options.UseFont = True
        esiselectionEuroPrel_B2BEncoursSelectionnezVosCriteres.CustomizationFormText = "Sélectionnez vos critères de visualisation"
        esiselectionEuroPrel_B2BEncoursSelectionnezVosCriteres.Location = New System.Drawing.Point(0, 0)
        ' A maximum width of 0 leaves the width unconstrained, while min and max both at 24 fix
        ' the header row height at 24 pixels.
        esiselectionEuroPrel_B2BEncoursSelectionnezVosCriteres.MaxSize = New System.Drawing.Size(0, 24)
        esiselectionEuroPrel_B2BEncoursSelectionnezVosCriteres.MinSize = New System.Drawing.Size(10, 24)
        esiselectionEuroPrel_B2BEncoursSelectionnezVosCriteres.Name = "esiselectionVirementEncoursSelectionnezVosCriteres"
        esiselectionEuroPrel_B2BEncoursSelectionnezVosCriteres.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        esiselectionEuroPrel_B2BEncoursSelectionnezVosCriteres.Size = New System.Drawing.Size(733, 24)
        ' Custom constraints make the MinSize/MaxSize pairs take effect instead of the sizes the
        ' layout would compute itself. The same setting is used on every item here.
        esiselectionEuroPrel_B2BEncoursSelectionnezVosCriteres.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroPrel_B2BEncoursSelectionnezVosCriteres.Text = "Sélectionnez vos critères de visualisation"
        ' The 92-pixel text width matches the two labelled combo items, so the header caption
        ' lines up with "Code destinataire :" and "Pour le groupe :".
        esiselectionEuroPrel_B2BEncoursSelectionnezVosCriteres.TextSize = New System.Drawing.Size(92, 0)
        esiselectionEuroPrel_B2BEncoursSelectionnezVosCriteres.TextVisible = True
        '
        'lciselectionEuroPrel_B2BEncoursCodeDestinataire
        '
        lciselectionEuroPrel_B2BEncoursCodeDestinataire.Control = cboselectionEuroPrel_B2BEncoursCodeDest
        ' CustomizationFormText only appears in the layout's customization form. The caption shown
        ' next to the combo box is the Text property set further down.
        lciselectionEuroPrel_B2BEncoursCodeDestinataire.CustomizationFormText = "Code bénéficiaire :"
        ' The left column stacks under the 24-pixel header: destination code at y=24 (height 31,
        ' ends at 55), group at y=55 (ends at 86), then the filler esi…1 from 86 to 121.
        lciselectionEuroPrel_B2BEncoursCodeDestinataire.Location = New System.Drawing.Point(0, 24)
        ' The item may stretch from 206 to 330 pixels wide at a fixed 31-pixel height. It starts
        ' at 307, which the 9-pixel gap at x=307 then continues.
        lciselectionEuroPrel_B2BEncoursCodeDestinataire.MaxSize = New System.Drawing.Size(330, 31)
        lciselectionEuroPrel_B2BEncoursCodeDestinataire.MinSize = New System.Drawing.Size(206, 31)
        lciselectionEuroPrel_B2BEncoursCodeDestinataire.Name = "lciselectionVirementEncoursCodeBenef"
        lciselectionEuroPrel_B2BEncoursCodeDestinataire.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciselectionEuroPrel_B2BEncoursCodeDestinataire.Size = New System.Drawing.Size(307, 31)
        lciselectionEuroPrel_B2BEncoursCodeDestinataire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A 2-pixel top spacing plus the 2-pixel padding puts the combo 4 pixels below the item's
        ' top edge.
        lciselectionEuroPrel_B2BEncoursCodeDestinataire.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
        lciselectionEuroPrel_B2BEncoursCodeDestinataire.Text = "Code destinataire :"
        lciselectionEuroPrel_B2BEncoursCodeDestinataire.TextSize = New System.Drawing.Size(92, 13)
        '
        'esiselectionEuroPrel_B2BEncours4
        '
        esiselectionEuroPrel_B2BEncours4.CustomizationFormText = "esiselectionVirementEncours4"
        ' The trailing filler starts where the check-box column ends (316 + 417 = 733) and runs
        ' the full 121-pixel height. It takes up surplus width so the editors keep their sizes
        ' when the panel widens.
        esiselectionEuroPrel_B2BEncours4.Location = New System.Drawing.Point(733, 0)
        esiselectionEuroPrel_B2BEncours4.MinSize = New System.Drawing.Size(1, 1)
        esiselectionEuroPrel_B2BEncours4.Name = "esiselectionVirementEncours4"
        ' 353 = 1086 − 733, the width left over at the initial size.
        esiselectionEuroPrel_B2BEncours4.Size = New System.Drawing.Size(353, 121)
        esiselectionEuroPrel_B2BEncours4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroPrel_B2BEncours4.Text = "esiselectionVirementEncours4"
        esiselectionEuroPrel_B2BEncours4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciselectionEuroPrel_B2BEncoursEnAttente
        '
        lciselectionEuroPrel_B2BEncoursEnAttente.Control = ceselectionEuroPrel_B2BEncoursEnAttente
        lciselectionEuroPrel_B2BEncoursEnAttente.CustomizationFormText = "lciselectionVirementEncoursEnAttente"
        ' The check-box column starts at x=316 (307 + 9 gap) and stacks three 28-pixel rows from
        ' y=24: 24–52, 52–80 and 80–108. Each check box then sits 5 pixels lower (3 spacing + 2
        ' padding), which gives the control y values 29, 57 and 85.
        lciselectionEuroPrel_B2BEncoursEnAttente.Location = New System.Drawing.Point(316, 24)
        lciselectionEuroPrel_B2BEncoursEnAttente.MaxSize = New System.Drawing.Size(0, 28)
        lciselectionEuroPrel_B2BEncoursEnAttente.MinSize = New System.Drawing.Size(111, 28)
        lciselectionEuroPrel_B2BEncoursEnAttente.Name = "lciselectionVirementEncoursEnAttente"
        lciselectionEuroPrel_B2BEncoursEnAttente.Size = New System.Drawing.Size(417, 28)
        lciselectionEuroPrel_B2BEncoursEnAttente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A top spacing of 3 pushes each check box down within its 28-pixel row; the same value is
        ' used on all three rows.
        lciselectionEuroPrel_B2BEncoursEnAttente.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        lciselectionEuroPrel_B2BEncoursEnAttente.Text = "lciselectionVirementEncoursEnAttente"
        lciselectionEuroPrel_B2BEncoursEnAttente.TextSize = New System.Drawing.Size(0, 0)
        ' With the caption hidden and no text-to-control gap, the check box fills the item's
        ' width: 417 minus 2+2 padding gives the 413-pixel control width.
        lciselectionEuroPrel_B2BEncoursEnAttente.TextToControlDistance = 0
        lciselectionEuroPrel_B2BEncoursEnAttente.TextVisible = False
        '
        'lciselectionEuroPrel_B2BEncoursRemisEtNonExecutes
        '
        lciselectionEuroPrel_B2BEncoursRemisEtNonExecutes.Control = ceselectionEuroPrel_B2BEncoursRemisEtNonExecutes
        lciselectionEuroPrel_B2BEncoursRemisEtNonExecutes.CustomizationFormText = "lciselectionVirementEncoursRemisEtNonExecutes"
        lciselectionEuroPrel_B2BEncoursRemisEtNonExecutes.Location = New System.Drawing.Point(316, 52)
        lciselectionEuroPrel_B2BEncoursRemisEtNonExecutes.MaxSize = New System.Drawing.Size(0, 28)
        lciselectionEuroPrel_B2BEncoursRemisEtNonExecutes.MinSize = New System.Drawing.Size(111, 28)
        lciselectionEuroPrel_B2BEncoursRemisEtNonExecutes.Name = "lciselectionVirementEncoursRemisEtNonExecutes"
        lciselectionEuroPrel_B2BEncoursRemisEtNonExecutes.Size = New System.Drawing.Size(417, 28)
        lciselectionEuroPrel_B2BEncoursRemisEtNonExecutes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroPrel_B2BEncoursRemisEtNonExecutes.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        lciselectionEuroPrel_B2BEncoursRemisEtNonExecutes.Text = "lciselectionVirementEncoursRemisEtNonExecutes"
        lciselectionEuroPrel_B2BEncoursRemisEtNonExecutes.TextSize = New System.Drawing.Size(0, 0)
        lciselectionEuroPrel_B2BEncoursRemisEtNonExecutes.TextToControlDistance = 0
        lciselectionEuroPrel_B2BEncoursRemisEtNonExecutes.TextVisible = False
        '
        'esiselectionEuroPrel_B2BEncours2
        '
        esiselectionEuroPrel_B2BEncours2.CustomizationFormText = "esiselectionVirementEncours2"
        ' A fixed 9-pixel vertical gap between the two columns, from just below the header (y=24)
        ' to the bottom (24 + 97 = 121).
        esiselectionEuroPrel_B2BEncours2.Location = New System.Drawing.Point(307, 24)
        ' Min and max width both 9 keep the gap from stretching; a max height of 0 leaves its
        ' height free.
        esiselectionEuroPrel_B2BEncours2.MaxSize = New System.Drawing.Size(9, 0)
        esiselectionEuroPrel_B2BEncours2.MinSize = New System.Drawing.Size(9, 1)
        esiselectionEuroPrel_B2BEncours2.Name = "esiselectionVirementEncours2"
        esiselectionEuroPrel_B2BEncours2.Size = New System.Drawing.Size(9, 97)
        esiselectionEuroPrel_B2BEncours2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroPrel_B2BEncours2.Text = "esiselectionVirementEncours2"
        esiselectionEuroPrel_B2BEncours2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciselectionEuroPrel_B2BEncoursPourLeGroupe
        '
        lciselectionEuroPrel_B2BEncoursPourLeGroupe.Control = cboselectionEuroPrel_B2BEncoursGroupe
        lciselectionEuroPrel_B2BEncoursPourLeGroupe.CustomizationFormText = "Pour le groupe :"
        ' Placed right under the destination-code item (24 + 31 = 55), with the same width limits
        ' and text size so the two combo boxes line up.
        lciselectionEuroPrel_B2BEncoursPourLeGroupe.Location = New System.Drawing.Point(0, 55)
        lciselectionEuroPrel_B2BEncoursPourLeGroupe.MaxSize = New System.Drawing.Size(330, 31)
        lciselectionEuroPrel_B2BEncoursPourLeGroupe.MinSize = New System.Drawing.Size(206, 31)
        lciselectionEuroPrel_B2BEncoursPourLeGroupe.Name = "lciselectionVirementEncoursPourLeGroupe"
        lciselectionEuroPrel_B2BEncoursPourLeGroupe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciselectionEuroPrel_B2BEncoursPourLeGroupe.Size = New System.Drawing.Size(307, 31)
        lciselectionEuroPrel_B2BEncoursPourLeGroupe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroPrel_B2BEncoursPourLeGroupe.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
        lciselectionEuroPrel_B2BEncoursPourLeGroupe.Text = "Pour le groupe :"
        lciselectionEuroPrel_B2BEncoursPourLeGroupe.TextSize = New System.Drawing.Size(92, 13)
        '
        'lciselectionEuroPrel_B2BEncoursRemisEtExecutes
        '
        lciselectionEuroPrel_B2BEncoursRemisEtExecutes.Control = ceselectionEuroPrel_B2BEncoursRemisEtExecutes
        lciselectionEuroPrel_B2BEncoursRemisEtExecutes.CustomizationFormText = "lciselectionVirementEncoursRemisEtExecutes"
        ' The third check box takes the last 28-pixel row (80–108), which leaves 13 pixels for
        ' esi…3 down to 121.
        lciselectionEuroPrel_B2BEncoursRemisEtExecutes.Location = New System.Drawing.Point(316, 80)
        lciselectionEuroPrel_B2BEncoursRemisEtExecutes.MaxSize = New System.Drawing.Size(0, 28)
        lciselectionEuroPrel_B2BEncoursRemisEtExecutes.MinSize = New System.Drawing.Size(111, 28)
        lciselectionEuroPrel_B2BEncoursRemisEtExecutes.Name = "lciselectionVirementEncoursRemisEtExecutes"
        lciselectionEuroPrel_B2BEncoursRemisEtExecutes.Size = New System.Drawing.Size(417, 28)
        lciselectionEuroPrel_B2BEncoursRemisEtExecutes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciselectionEuroPrel_B2BEncoursRemisEtExecutes.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        lciselectionEuroPrel_B2BEncoursRemisEtExecutes.Text = "lciselectionVirementEncoursRemisEtExecutes"
        lciselectionEuroPrel_B2BEncoursRemisEtExecutes.TextSize = New System.Drawing.Size(0, 0)
        lciselectionEuroPrel_B2BEncoursRemisEtExecutes.TextToControlDistance = 0
        lciselectionEuroPrel_B2BEncoursRemisEtExecutes.TextVisible = False
        '
        'esiselectionEuroPrel_B2BEncours1
        '
        esiselectionEuroPrel_B2BEncours1.CustomizationFormText = "esiselectionVirementEncours1"
        ' Fills the left column below the group combo, from y=86 to 121 (height 35).
        esiselectionEuroPrel_B2BEncours1.Location = New System.Drawing.Point(0, 86)
        esiselectionEuroPrel_B2BEncours1.MinSize = New System.Drawing.Size(1, 1)
        esiselectionEuroPrel_B2BEncours1.Name = "esiselectionVirementEncours1"
        esiselectionEuroPrel_B2BEncours1.Size = New System.Drawing.Size(307, 35)
        esiselectionEuroPrel_B2BEncours1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroPrel_B2BEncours1.Text = "esiselectionVirementEncours1"
        esiselectionEuroPrel_B2BEncours1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiselectionEuroPrel_B2BEncours3
        '
        esiselectionEuroPrel_B2BEncours3.CustomizationFormText = "esiselectionVirementEncours3"
        ' Fills the right column below the last check box, from y=108 to 121 (height 13).
        esiselectionEuroPrel_B2BEncours3.Location = New System.Drawing.Point(316, 108)
        esiselectionEuroPrel_B2BEncours3.MinSize = New System.Drawing.Size(1, 1)
        esiselectionEuroPrel_B2BEncours3.Name = "esiselectionVirementEncours3"
        esiselectionEuroPrel_B2BEncours3.Size = New System.Drawing.Size(417, 13)
        esiselectionEuroPrel_B2BEncours3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiselectionEuroPrel_B2BEncours3.Text = "esiselectionVirementEncours3"
        esiselectionEuroPrel_B2BEncours3.TextSize = New System.Drawing.Size(0, 0)
        '
        'pcselectionEuroPrel_B2BEncours
        '
        pcselectionEuroPrel_B2BEncours.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The borderless panel holds the layout control and is what gets placed on the main form,
        ' so the whole selection block is added or removed as one control.
        pcselectionEuroPrel_B2BEncours.Controls.Add(lcselectionEuroPrel_B2BEncours)
        pcselectionEuroPrel_B2BEncours.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionEuroPrel_B2BEncours.Location = New System.Drawing.Point(0, 0)
        pcselectionEuroPrel_B2BEncours.Name = "pcselectionEuroPrel_B2BEncours"
        pcselectionEuroPrel_B2BEncours.Size = New System.Drawing.Size(1086, 121)
        pcselectionEuroPrel_B2BEncours.TabIndex = 9
        ' Adding to the host happens while both the host and the panel are still suspended, so the
        ' panel only gets laid out once on resume.
        General.gfrmMainForm.kpSelection_B2B7.Controls.Add(pcselectionEuroPrel_B2BEncours)

        ' EndInit follows the same component order as the BeginInit calls, which applies the
        ' deferred property values and lets the layout control build its items.
        CType(lcselectionEuroPrel_B2BEncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' The layout control resumes without forcing a layout here; the forced passes on the panel
        ' and the host below lay out the whole tree.
        lcselectionEuroPrel_B2BEncours.ResumeLayout(False)
        CType(ceselectionEuroPrel_B2BEncoursRemisEtNonExecutes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionEuroPrel_B2BEncoursEnAttente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ceselectionEuroPrel_B2BEncoursRemisEtExecutes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgselectionEuroPrel_B2BEncours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroPrel_B2BEncoursSelectionnezVosCriteres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroPrel_B2BEncoursCodeDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroPrel_B2BEncours4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroPrel_B2BEncoursEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroPrel_B2BEncoursRemisEtNonExecutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroPrel_B2BEncours2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroPrel_B2BEncoursPourLeGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciselectionEuroPrel_B2BEncoursRemisEtExecutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroPrel_B2BEncours1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiselectionEuroPrel_B2BEncours3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcselectionEuroPrel_B2BEncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' Resuming with True forces an immediate layout of the panel, so the docked layout control
        ' takes the panel's real size.
        pcselectionEuroPrel_B2BEncours.ResumeLayout(True)
        ' Last of all the host resumes and lays out the new panel. After this the criteria editors
        ' are visible and usable.
        General.gfrmMainForm.kpSelection_B2B7.ResumeLayout(True)

    End Sub

#End Region

End Module

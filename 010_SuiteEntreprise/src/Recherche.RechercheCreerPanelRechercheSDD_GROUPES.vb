' Builds the groups selection panel for the SDD screen in code and docks it into the main form's
' kpSelection_SDD6 host. RechercheCreerPanelRechercheSDD_GROUPES first creates every control and
' suspends initialization and layout. It then sets position, size and text on each control, nests
' the controls in two group boxes inside a fill-docked panel and adds that panel to the host.
' Last, it ends initialization and resumes layout. The left group holds the viewing criteria (a
' group list and an ICS lookup). The right group holds the reference and motif text boxes shared
' by the group, plus apply and reset buttons. The controls are kept in module-level WithEvents
' fields, so any Handles clause on them follows the instances created here.
Imports Microsoft.Win32
Imports Microsoft.Win32.TaskScheduler
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid
Imports ComponentFactory.Krypton.Toolkit

Partial Module Recherche

    ''' <summary>
    ''' These fields are declared WithEvents so Handles clauses can bind to them. The method below
    ''' never assigns them, so they stay Nothing until some code sets them.
    ''' </summary>
    Friend WithEvents cboselectionEuroPrelGenerationAutoGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cboselectionEuroPrelGenerationAutoMois As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lcgselectionEuroPrelGenerationAuto As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionEuroPrelGenerationAutoPrelevementsAGenerer As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionEuroPrelGenerationAuto2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionEuroPrelGenerationAutoSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionEuroPrelGenerationAutoPourLeGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionEuroPrelGenerationAuto3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcselectionEuroPrelGenerationAuto As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lueselectionEuroPrelGenerationAutoICS As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lciselectionEuroPrelGenerationAutoICS As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Needs the main form to exist, since it reaches the host through
    ''' General.gfrmMainForm.kpSelection_SDD6 and adds its new panel there as a child.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheSDD_GROUPES()

        ' Every control is created before any BeginInit call, because the CType(...).BeginInit
        ' casts below need live objects; a field still Nothing would throw there.
        pcselectionEuroPrelEuroPrelGroupes = New DevExpress.XtraEditors.PanelControl
        SDDGCGroupControl2 = New DevExpress.XtraEditors.GroupControl
        SDDGroupesLabelControl3 = New DevExpress.XtraEditors.LabelControl
        SDDGroupesLabelControl2 = New DevExpress.XtraEditors.LabelControl
        cboselectionEuroPrelEuroPrelGroupesGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        lueselectionEuroPrelEuroPrelGroupesICS = New DevExpress.XtraEditors.LookUpEdit
        SDDGCGroupControl1 = New DevExpress.XtraEditors.GroupControl
        SDD_Groupes_btnReinitialiser = New DevExpress.XtraEditors.SimpleButton
        SDD_Groupes_txtReinitialiser = New DevExpress.XtraEditors.LabelControl
        SDDGroupesLabelControl4 = New DevExpress.XtraEditors.LabelControl
        SDDGroupesLabelControl1 = New DevExpress.XtraEditors.LabelControl
        teselectionEuroPrelEuroPrelGroupesMotif = New ControlUtil.TextboxAlphaNum
        teselectionEuroPrelEuroPrelGroupesReference = New ControlUtil.TextboxAlphaNum
        sbselectionEuroPrelEuroPrelGroupesBouttonAppliquer = New DevExpress.XtraEditors.SimpleButton
        SDD_Groupes_btnAppliquer = New DevExpress.XtraEditors.SimpleButton

        ' BeginInit defers each editor's processing of property changes until the matching
        ' EndInit. SuspendLayout stops each container from re-laying out its children after every
        ' Add or resize. Both are paired with calls at the end of the method.
        CType(pcselectionEuroPrelEuroPrelGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionEuroPrelEuroPrelGroupes.SuspendLayout()
        CType(SDDGCGroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        SDDGCGroupControl2.SuspendLayout()
        CType(cboselectionEuroPrelEuroPrelGroupesGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        ' For the lookup and the two text boxes the Properties object is what gets initialized,
        ' since their columns, casing and length settings live there.
        CType(lueselectionEuroPrelEuroPrelGroupesICS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SDDGCGroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        SDDGCGroupControl1.SuspendLayout()
        CType(teselectionEuroPrelEuroPrelGroupesMotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionEuroPrelEuroPrelGroupesReference.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host is suspended as well, so adding the panel causes no layout pass until the final
        ' ResumeLayout(True).
        General.gfrmMainForm.kpSelection_SDD6.SuspendLayout()

        pcselectionEuroPrelEuroPrelGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcselectionEuroPrelEuroPrelGroupes.Controls.Add(SDDGCGroupControl2)
        ' The two group boxes do not overlap (see their locations below), so the z-order given by
        ' this Add order has no visible effect.
        pcselectionEuroPrelEuroPrelGroupes.Controls.Add(SDDGCGroupControl1)

        ' With Dock Fill the host sizes the panel, so the Location and Size set here hold only
        ' until the host's first layout pass.
        pcselectionEuroPrelEuroPrelGroupes.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionEuroPrelEuroPrelGroupes.Location = New System.Drawing.Point(0, 0)
        pcselectionEuroPrelEuroPrelGroupes.Name = "pcselectionEuroPrelEuroPrelGroupes"
        pcselectionEuroPrelEuroPrelGroupes.Size = New System.Drawing.Size(1106, 137)
        pcselectionEuroPrelEuroPrelGroupes.TabIndex = 11

        ' SDDGCGroupControl2
        SDDGCGroupControl2.Controls.Add(SDDGroupesLabelControl3)
        SDDGCGroupControl2.Controls.Add(SDDGroupesLabelControl2)
        SDDGCGroupControl2.Controls.Add(cboselectionEuroPrelEuroPrelGroupesGroupe)
        SDDGCGroupControl2.Controls.Add(lueselectionEuroPrelEuroPrelGroupesICS)
        ' At x 12 with width 362 this box ends at x 374, leaving a 6 pixel gap before the second
        ' box at x 380.
        SDDGCGroupControl2.Location = New System.Drawing.Point(12, 12)
        SDDGCGroupControl2.Name = "SDDGCGroupControl2"
        SDDGCGroupControl2.Size = New System.Drawing.Size(362, 115)
        SDDGCGroupControl2.TabIndex = 23
        SDDGCGroupControl2.Text = "Critères de visualisation"
        ' SDDGroupesLabelControl3
        SDDGroupesLabelControl3.Location = New System.Drawing.Point(8, 57)
        SDDGroupesLabelControl3.Name = "SDDGroupesLabelControl3"
        SDDGroupesLabelControl3.Size = New System.Drawing.Size(132, 13)
        SDDGroupesLabelControl3.TabIndex = 23
        SDDGroupesLabelControl3.Text = "Identifiant créancier (ICS) :"
        ' Label y values center each label on the editor beside it: this 13 pixel label at y 31
        ' has its middle at 37.5, the same as the 21 pixel combo at y 27.
        SDDGroupesLabelControl2.Location = New System.Drawing.Point(9, 31)
        SDDGroupesLabelControl2.Name = "SDDGroupesLabelControl2"
        SDDGroupesLabelControl2.Size = New System.Drawing.Size(77, 13)
        SDDGroupesLabelControl2.TabIndex = 22
        SDDGroupesLabelControl2.Text = "Pour le groupe :"

        ' cboselectionEuroPrelEuroPrelGroupesGroupe
        cboselectionEuroPrelEuroPrelGroupesGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' DropDownList lets the user only pick one of the combo's items, never type free text. Its
        ' list (170) is narrower than the box itself (209).
        cboselectionEuroPrelEuroPrelGroupesGroupe.DropDownWidth = 170
        cboselectionEuroPrelEuroPrelGroupesGroupe.Location = New System.Drawing.Point(146, 27)
        cboselectionEuroPrelEuroPrelGroupesGroupe.Name = "cboselectionEuroPrelEuroPrelGroupesGroupe"
        cboselectionEuroPrelEuroPrelGroupesGroupe.Size = New System.Drawing.Size(209, 21)
        cboselectionEuroPrelEuroPrelGroupesGroupe.TabIndex = 20
        ' lueselectionEuroPrelEuroPrelGroupesICS
        lueselectionEuroPrelEuroPrelGroupesICS.Location = New System.Drawing.Point(146, 54)
        ' The ICS label at y 57 centers at 63.5, within half a pixel of this 20 pixel lookup at y
        ' 54, whose middle is 64.
        lueselectionEuroPrelEuroPrelGroupesICS.Name = "lueselectionEuroPrelEuroPrelGroupesICS"
        ' A single Combo button gives the lookup its drop-down arrow.
        lueselectionEuroPrelEuroPrelGroupesICS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' One column reads the MANDAT_ICS field of whatever list is bound as DataSource, 110
        ' pixels wide and sorted ascending. With header and footer hidden below, the drop-down
        ' shows only that sorted list of values.
        lueselectionEuroPrelEuroPrelGroupesICS.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MANDAT_ICS", "ICS", 110, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)})
        ' An empty NullText keeps the box blank while no ICS is selected.
        lueselectionEuroPrelEuroPrelGroupesICS.Properties.NullText = ""
        lueselectionEuroPrelEuroPrelGroupesICS.Properties.ShowFooter = False
        lueselectionEuroPrelEuroPrelGroupesICS.Properties.ShowHeader = False
        lueselectionEuroPrelEuroPrelGroupesICS.Size = New System.Drawing.Size(209, 20)
        lueselectionEuroPrelEuroPrelGroupesICS.TabIndex = 21
        ' SDDGCGroupControl1
        SDDGCGroupControl1.Controls.Add(SDD_Groupes_btnAppliquer)
        ' Controls added first sit on top of the z-order, so SDD_Groupes_btnAppliquer lies above
        ' sbselectionEuroPrelEuroPrelGroupesBouttonAppliquer, which shares its location (373, 40).
        SDDGCGroupControl1.Controls.Add(SDD_Groupes_btnReinitialiser)
        SDDGCGroupControl1.Controls.Add(SDD_Groupes_txtReinitialiser)
        SDDGCGroupControl1.Controls.Add(SDDGroupesLabelControl4)
        SDDGCGroupControl1.Controls.Add(SDDGroupesLabelControl1)
        SDDGCGroupControl1.Controls.Add(teselectionEuroPrelEuroPrelGroupesMotif)
        SDDGCGroupControl1.Controls.Add(teselectionEuroPrelEuroPrelGroupesReference)
        SDDGCGroupControl1.Controls.Add(sbselectionEuroPrelEuroPrelGroupesBouttonAppliquer)
        ' Starting at x 380 with width 546, this box ends at x 926, within the panel's initial
        ' width of 1106.
        SDDGCGroupControl1.Location = New System.Drawing.Point(380, 12)
        SDDGCGroupControl1.Name = "SDDGCGroupControl1"
        SDDGCGroupControl1.Size = New System.Drawing.Size(546, 115)
        SDDGCGroupControl1.TabIndex = 22
        SDDGCGroupControl1.Text = "Rubriques communes au groupe"
        ' SDD_Groupes_btnReinitialiser
        SDD_Groupes_btnReinitialiser.Image = Global.SuiteEntreprise.My.Resources.Resources.undo
        ' The reset button and its explanatory label line up on one row: the 23 pixel button at y
        ' 80 and the 13 pixel label at y 85 both center at 91.5.
        SDD_Groupes_btnReinitialiser.Location = New System.Drawing.Point(5, 80)
        SDD_Groupes_btnReinitialiser.Name = "SDD_Groupes_btnReinitialiser"
        SDD_Groupes_btnReinitialiser.Size = New System.Drawing.Size(106, 23)
        SDD_Groupes_btnReinitialiser.TabIndex = 22
        SDD_Groupes_btnReinitialiser.Text = "Réinitialiser"
        ' SDD_Groupes_txtReinitialiser
        SDD_Groupes_txtReinitialiser.Location = New System.Drawing.Point(125, 85)
        SDD_Groupes_txtReinitialiser.Name = "SDD_Groupes_txtReinitialiser"
        SDD_Groupes_txtReinitialiser.Size = New System.Drawing.Size(390, 13)
        SDD_Groupes_txtReinitialiser.TabIndex = 23
        ' The doubled quotes inside the literal display as quote marks around Réinitialiser.
        SDD_Groupes_txtReinitialiser.Text = "Données en cache, cliquer sur ""Réinitialiser"" pour revenir aux données par défaut"
        SDDGroupesLabelControl4.Location = New System.Drawing.Point(5, 57)
        SDDGroupesLabelControl4.Name = "SDDGroupesLabelControl4"
        SDDGroupesLabelControl4.Size = New System.Drawing.Size(31, 13)
        SDDGroupesLabelControl4.TabIndex = 24
        SDDGroupesLabelControl4.Text = "Motif :"
        ' SDDGroupesLabelControl1
        SDDGroupesLabelControl1.Location = New System.Drawing.Point(5, 31)
        SDDGroupesLabelControl1.Name = "SDDGroupesLabelControl1"
        SDDGroupesLabelControl1.Size = New System.Drawing.Size(57, 13)
        SDDGroupesLabelControl1.TabIndex = 23
        SDDGroupesLabelControl1.Text = "Référence :"
        ' teselectionEuroPrelEuroPrelGroupesMotif
        teselectionEuroPrelEuroPrelGroupesMotif.AutoriserCaractEspace = True
        ' The Autoriser settings match for motif and reference: spaces and non-alphanumeric
        ' characters are allowed, the SEPA variant is off, and the plus sign is listed as an
        ' allowed special character.
        teselectionEuroPrelEuroPrelGroupesMotif.AutoriserCaractNonAlphaNum = True
        teselectionEuroPrelEuroPrelGroupesMotif.AutoriserCaractNonAlphaNumSEPA = False
        teselectionEuroPrelEuroPrelGroupesMotif.AutoriserCaractSpeciaux = New String() {"+"}
        teselectionEuroPrelEuroPrelGroupesMotif.CharacterCasing = Nothing
        teselectionEuroPrelEuroPrelGroupesMotif.EditValue = ""
        teselectionEuroPrelEuroPrelGroupesMotif.Location = New System.Drawing.Point(68, 54)
        teselectionEuroPrelEuroPrelGroupesMotif.MaxLength = 0
        teselectionEuroPrelEuroPrelGroupesMotif.Name = "teselectionEuroPrelEuroPrelGroupesMotif"
        teselectionEuroPrelEuroPrelGroupesMotif.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        teselectionEuroPrelEuroPrelGroupesMotif.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' Typed motif input is capped at 140 characters. Upper casing converts letters as they are
        ' typed, so "abc" is stored as "ABC".
        teselectionEuroPrelEuroPrelGroupesMotif.Properties.MaxLength = 140
        teselectionEuroPrelEuroPrelGroupesMotif.ReadOnlyTexte = False
        teselectionEuroPrelEuroPrelGroupesMotif.Size = New System.Drawing.Size(289, 20)
        teselectionEuroPrelEuroPrelGroupesMotif.TabIndex = 15
        teselectionEuroPrelEuroPrelGroupesMotif.TextAlign = ""
        ' teselectionEuroPrelEuroPrelGroupesReference
        teselectionEuroPrelEuroPrelGroupesReference.AutoriserCaractEspace = True
        teselectionEuroPrelEuroPrelGroupesReference.AutoriserCaractNonAlphaNum = True
        teselectionEuroPrelEuroPrelGroupesReference.AutoriserCaractNonAlphaNumSEPA = False
        teselectionEuroPrelEuroPrelGroupesReference.AutoriserCaractSpeciaux = New String() {"+"}
        ' The reference starts prefilled with "ref", while the motif starts empty.
        teselectionEuroPrelEuroPrelGroupesReference.EditValue = "ref"
        teselectionEuroPrelEuroPrelGroupesReference.Location = New System.Drawing.Point(68, 28)
        teselectionEuroPrelEuroPrelGroupesReference.Name = "teselectionEuroPrelEuroPrelGroupesReference"
        teselectionEuroPrelEuroPrelGroupesReference.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' Reference input is capped at 35 characters, against 140 for the motif.
        teselectionEuroPrelEuroPrelGroupesReference.Properties.MaxLength = 35
        teselectionEuroPrelEuroPrelGroupesReference.Size = New System.Drawing.Size(289, 20)
        ' Within the group, TabIndex runs reference 13, the zero-width apply button 14, motif 15,
        ' reset 22, then SDD_Groupes_btnAppliquer 25.
        teselectionEuroPrelEuroPrelGroupesReference.TabIndex = 13
        sbselectionEuroPrelEuroPrelGroupesBouttonAppliquer.Location = New System.Drawing.Point(373, 40)
        ' MaximumSize caps the height at 24, while its width of 0 sets no limit. Size gives the
        ' button a width of 0, so it takes no visible area.
        sbselectionEuroPrelEuroPrelGroupesBouttonAppliquer.MaximumSize = New System.Drawing.Size(0, 24)
        sbselectionEuroPrelEuroPrelGroupesBouttonAppliquer.Name = "sbselectionEuroPrelEuroPrelGroupesBouttonAppliquer"
        sbselectionEuroPrelEuroPrelGroupesBouttonAppliquer.Size = New System.Drawing.Size(0, 24)
        sbselectionEuroPrelEuroPrelGroupesBouttonAppliquer.TabIndex = 14
        sbselectionEuroPrelEuroPrelGroupesBouttonAppliquer.Text = "Appliquer"

        ' At 106 by 23, this is the visible Appliquer button at the shared point (373, 40). It
        ' ends at x 479, inside the 546 pixel box.
        SDD_Groupes_btnAppliquer.Location = New System.Drawing.Point(373, 40)
        SDD_Groupes_btnAppliquer.Name = "SDD_Groupes_btnAppliquer"
        SDD_Groupes_btnAppliquer.Size = New System.Drawing.Size(106, 23)
        SDD_Groupes_btnAppliquer.TabIndex = 25
        SDD_Groupes_btnAppliquer.Text = "Appliquer"

        ' This Add puts the whole panel on screen. It runs while the host is still suspended, so
        ' the docked size is applied only at the final resume.
        General.gfrmMainForm.kpSelection_SDD6.Controls.Add(pcselectionEuroPrelEuroPrelGroupes)

        ' EndInit and ResumeLayout follow the same order as the BeginInit and SuspendLayout calls
        ' above. ResumeLayout(False) skips an immediate pass here because the host's final resume
        ' lays everything out.
        CType(pcselectionEuroPrelEuroPrelGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        pcselectionEuroPrelEuroPrelGroupes.ResumeLayout(False)
        CType(SDDGCGroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        SDDGCGroupControl2.ResumeLayout(False)
        ' PerformLayout lays out the children that were added to this box while its layout was
        ' suspended.
        SDDGCGroupControl2.PerformLayout()
        CType(cboselectionEuroPrelEuroPrelGroupesGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lueselectionEuroPrelEuroPrelGroupesICS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SDDGCGroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        SDDGCGroupControl1.ResumeLayout(False)
        SDDGCGroupControl1.PerformLayout()
        CType(teselectionEuroPrelEuroPrelGroupesMotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionEuroPrelEuroPrelGroupesReference.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ' The host resumes with an immediate layout pass, which sizes the docked panel to fill
        ' it.
        General.gfrmMainForm.kpSelection_SDD6.ResumeLayout(True)


    End Sub

    ''' <summary>
    ''' These fields are declared after the method that assigns them; in a module, a field's
    ''' position has no effect on its use.
    ''' </summary>
    Friend WithEvents pcselectionEuroPrelEuroPrelGroupes As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SDDGCGroupControl2 As DevExpress.XtraEditors.GroupControl

End Module

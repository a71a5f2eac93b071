' Builds in code the group-selection search panel for the SMR section and places it in the main
' form's kpSelection_SMR5 container. One procedure creates every control, then suspends
' initialization and layout on the containers and editors. It sets positions, sizes, tab indexes
' and captions, and nests the controls in two group boxes inside one docked panel. Finally it ends
' initialization and resumes layout. The module-level WithEvents fields hold the created controls,
' and gfrmMainForm with its kpSelection_SMR5 container must exist before the call.
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Microsoft.Office.Interop
Imports ADODB
Imports System.Windows.Forms
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports DevExpress.XtraEditors.Repository

Partial Module Recherche

#Region "Variables SMR"

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses in the module bind to these controls. Assigning
    ''' a new instance moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents SMRGroupesLabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SMRGCGroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SMRGroupesLabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboselectionSMRDREGroupesSelectionnezUnGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents SMRGCGroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SMR_Groupes_btnReinitialiser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SMR_Groupes_txtReinitialiser As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SMRGroupesLabelControl4 As DevExpress.XtraEditors.LabelControl
#End Region

#Region "Recherche : interface graphique SMR    "
    ''' <summary>
    ''' Each call builds a fresh set of controls and adds one more panel to kpSelection_SMR5.
    ''' Nothing here removes a panel added by an earlier call.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheSMR_GROUPES()


        ' Every control is instantiated before any property is set, so the Controls.Add calls
        ' below can refer to any child regardless of the order in which the children are
        ' configured.
        sbselectionSMRDREGroupesBoutonAppliquer = New DevExpress.XtraEditors.SimpleButton
        pcselectionSMRDREGroupes = New DevExpress.XtraEditors.PanelControl
        SMRGCGroupControl2 = New DevExpress.XtraEditors.GroupControl
        SMRGroupesLabelControl2 = New DevExpress.XtraEditors.LabelControl
        cboselectionSMRDREGroupesSelectionnezUnGroupe = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        SMRGCGroupControl1 = New DevExpress.XtraEditors.GroupControl
        SMR_Groupes_btnReinitialiser = New DevExpress.XtraEditors.SimpleButton
        SMR_Groupes_txtReinitialiser = New DevExpress.XtraEditors.LabelControl
        SMRGroupesLabelControl4 = New DevExpress.XtraEditors.LabelControl
        SMRGroupesLabelControl1 = New DevExpress.XtraEditors.LabelControl
        teselectionSMRDREGroupesMotif = New ControlUtil.TextboxAlphaNum
        teselectionSMRDREGroupesReference = New DevExpress.XtraEditors.TextEdit
        sbselectionEuroPrelEuroPrelGroupesBouttonAppliquer = New DevExpress.XtraEditors.SimpleButton

        ' BeginInit and SuspendLayout defer validation and layout passes until all properties are
        ' set. Each one is paired with an EndInit or ResumeLayout at the end of the procedure.
        CType(pcselectionSMRDREGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        pcselectionSMRDREGroupes.SuspendLayout()
        CType(SMRGCGroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        SMRGCGroupControl2.SuspendLayout()
        CType(cboselectionSMRDREGroupesSelectionnezUnGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SMRGCGroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        SMRGCGroupControl1.SuspendLayout()
        ' For DevExpress editors, initialization is bracketed on the Properties repository item
        ' rather than on the editor control itself.
        CType(teselectionSMRDREGroupesMotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(teselectionSMRDREGroupesReference.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host container is suspended too, because the panel is added to it further down and
        ' should be laid out only once.
        gfrmMainForm.kpSelection_SMR5.SuspendLayout()
        '
        'sbselectionSMRDREGroupesBoutonAppliquer
        '
        sbselectionSMRDREGroupesBoutonAppliquer.Location = New System.Drawing.Point(379, 42)
        sbselectionSMRDREGroupesBoutonAppliquer.Name = "sbselectionSMRDREGroupesBoutonAppliquer"
        sbselectionSMRDREGroupesBoutonAppliquer.Size = New System.Drawing.Size(87, 23)
        sbselectionSMRDREGroupesBoutonAppliquer.TabIndex = 3
        sbselectionSMRDREGroupesBoutonAppliquer.Text = "Appliquer"
        '
        'pcselectionSMRDREGroupes
        '
        pcselectionSMRDREGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The panel holds both group boxes. Because it is docked Fill, it takes the container's
        ' whole client area, and the designed size of 1198 by 137 is only a starting value.
        pcselectionSMRDREGroupes.Controls.Add(SMRGCGroupControl2)
        pcselectionSMRDREGroupes.Controls.Add(SMRGCGroupControl1)
        pcselectionSMRDREGroupes.Dock = System.Windows.Forms.DockStyle.Fill
        pcselectionSMRDREGroupes.Location = New System.Drawing.Point(0, 0)
        pcselectionSMRDREGroupes.Name = "pcselectionSMRDREGroupes"
        pcselectionSMRDREGroupes.Size = New System.Drawing.Size(1198, 137)
        pcselectionSMRDREGroupes.TabIndex = 10

        '
        'SMRGCGroupControl2
        '
        SMRGCGroupControl2.Controls.Add(SMRGroupesLabelControl2)
        ' The left group box holds only the group label and the group selector.
        SMRGCGroupControl2.Controls.Add(cboselectionSMRDREGroupesSelectionnezUnGroupe)
        SMRGCGroupControl2.Location = New System.Drawing.Point(12, 12)
        SMRGCGroupControl2.Name = "SMRGCGroupControl2"
        SMRGCGroupControl2.Size = New System.Drawing.Size(362, 115)
        SMRGCGroupControl2.TabIndex = 25
        SMRGCGroupControl2.Text = "Critères de visualisation"
        '
        'SMRGroupesLabelControl2
        '
        SMRGroupesLabelControl2.Location = New System.Drawing.Point(9, 31)
        SMRGroupesLabelControl2.Name = "SMRGroupesLabelControl2"
        SMRGroupesLabelControl2.Size = New System.Drawing.Size(77, 13)
        SMRGroupesLabelControl2.TabIndex = 22
        SMRGroupesLabelControl2.Text = "Pour le groupe :"
        '
        'cboselectionSMRDREGroupesSelectionnezUnGroupe
        '
        cboselectionSMRDREGroupesSelectionnezUnGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' DropDownList limits the choice to items in the list and forbids free typing. No items
        ' are added to the list in this procedure.
        cboselectionSMRDREGroupesSelectionnezUnGroupe.DropDownWidth = 170
        cboselectionSMRDREGroupesSelectionnezUnGroupe.Location = New System.Drawing.Point(146, 27)
        cboselectionSMRDREGroupesSelectionnezUnGroupe.Name = "cboselectionSMRDREGroupesSelectionnezUnGroupe"
        cboselectionSMRDREGroupesSelectionnezUnGroupe.Size = New System.Drawing.Size(209, 21)
        cboselectionSMRDREGroupesSelectionnezUnGroupe.TabIndex = 20
        '
        'SMRGCGroupControl1
        '
        SMRGCGroupControl1.Controls.Add(SMR_Groupes_btnReinitialiser)
        ' The right group box starts at x 380, just past the left box, which ends at 12 plus 362,
        ' or 374, leaving a 6 pixel gap.
        SMRGCGroupControl1.Controls.Add(SMR_Groupes_txtReinitialiser)
        ' This button sits at x 379 inside the right box, to the right of the text boxes: they
        ' start at x 68 and are 289 wide, so they end at 357, leaving 22 pixels.
        SMRGCGroupControl1.Controls.Add(sbselectionSMRDREGroupesBoutonAppliquer)
        SMRGCGroupControl1.Controls.Add(SMRGroupesLabelControl4)
        SMRGCGroupControl1.Controls.Add(SMRGroupesLabelControl1)
        SMRGCGroupControl1.Controls.Add(teselectionSMRDREGroupesMotif)
        SMRGCGroupControl1.Controls.Add(teselectionSMRDREGroupesReference)
        ' The second Appliquer button gets width 0. Its MaximumSize of 0 by 24 caps only the
        ' height at 24, since a zero width in MaximumSize means no width limit.
        SMRGCGroupControl1.Controls.Add(sbselectionEuroPrelEuroPrelGroupesBouttonAppliquer)
        SMRGCGroupControl1.Location = New System.Drawing.Point(380, 12)
        SMRGCGroupControl1.Name = "SMRGCGroupControl1"
        SMRGCGroupControl1.Size = New System.Drawing.Size(546, 115)
        SMRGCGroupControl1.TabIndex = 24
        SMRGCGroupControl1.Text = "Rubriques communes au groupe"
        '
        'SMR_Groupes_btnReinitialiser
        '
        SMR_Groupes_btnReinitialiser.Image = Global.SuiteEntreprise.My.Resources.Resources.undo
        ' The reset button and the label beside it at x 125 share the bottom row of the box, at y
        ' 80 and y 85, below the reference and motif rows.
        SMR_Groupes_btnReinitialiser.Location = New System.Drawing.Point(5, 80)
        SMR_Groupes_btnReinitialiser.Name = "SMR_Groupes_btnReinitialiser"
        SMR_Groupes_btnReinitialiser.Size = New System.Drawing.Size(106, 23)
        SMR_Groupes_btnReinitialiser.TabIndex = 22
        SMR_Groupes_btnReinitialiser.Text = "Réinitialiser"
        '
        'SMR_Groupes_txtReinitialiser
        '
        SMR_Groupes_txtReinitialiser.Location = New System.Drawing.Point(125, 85)
        SMR_Groupes_txtReinitialiser.Name = "SMR_Groupes_txtReinitialiser"
        SMR_Groupes_txtReinitialiser.Size = New System.Drawing.Size(390, 13)
        SMR_Groupes_txtReinitialiser.TabIndex = 23
        ' The doubled quotes inside the VB string literal produce literal quote characters around
        ' the word Réinitialiser in the displayed text.
        SMR_Groupes_txtReinitialiser.Text = "Données en cache, cliquer sur ""Réinitialiser"" pour revenir aux données par défaut"
        '
        'SMRGroupesLabelControl4
        '
        SMRGroupesLabelControl4.Location = New System.Drawing.Point(5, 57)
        SMRGroupesLabelControl4.Name = "SMRGroupesLabelControl4"
        SMRGroupesLabelControl4.Size = New System.Drawing.Size(31, 13)
        SMRGroupesLabelControl4.TabIndex = 24
        SMRGroupesLabelControl4.Text = "Motif :"
        '
        'SMRGroupesLabelControl1
        '
        SMRGroupesLabelControl1.Location = New System.Drawing.Point(5, 31)
        SMRGroupesLabelControl1.Name = "SMRGroupesLabelControl1"
        SMRGroupesLabelControl1.Size = New System.Drawing.Size(57, 13)
        SMRGroupesLabelControl1.TabIndex = 23
        SMRGroupesLabelControl1.Text = "Référence :"
        '
        'teselectionSMRDREGroupesMotif
        '
        teselectionSMRDREGroupesMotif.AutoriserCaractEspace = True
        teselectionSMRDREGroupesMotif.AutoriserCaractNonAlphaNum = True
        teselectionSMRDREGroupesMotif.AutoriserCaractNonAlphaNumSEPA = False
        ' New String(-1) {} declares an upper bound of -1, giving an array with zero elements
        ' rather than Nothing.
        teselectionSMRDREGroupesMotif.AutoriserCaractSpeciaux = New String(-1) {}
        teselectionSMRDREGroupesMotif.CharacterCasing = Nothing
        teselectionSMRDREGroupesMotif.EditValue = ""
        teselectionSMRDREGroupesMotif.Location = New System.Drawing.Point(68, 54)
        ' The control-level MaxLength is set to 0, while the DevExpress Properties.MaxLength below
        ' is set to 140. Both limits are assigned, one on each object.
        teselectionSMRDREGroupesMotif.MaxLength = 0
        teselectionSMRDREGroupesMotif.Name = "teselectionSMRDREGroupesMotif"
        teselectionSMRDREGroupesMotif.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ' Upper casing converts letters to upper case as they are typed into the motif field.
        teselectionSMRDREGroupesMotif.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionSMRDREGroupesMotif.Properties.MaxLength = 140
        teselectionSMRDREGroupesMotif.ReadOnlyTexte = False
        teselectionSMRDREGroupesMotif.Size = New System.Drawing.Size(289, 20)
        teselectionSMRDREGroupesMotif.TabIndex = 15
        teselectionSMRDREGroupesMotif.TextAlign = ""
        '
        'teselectionSMRDREGroupesReference
        '
        teselectionSMRDREGroupesReference.EditValue = "ref"
        teselectionSMRDREGroupesReference.Location = New System.Drawing.Point(68, 28)
        teselectionSMRDREGroupesReference.Name = "teselectionSMRDREGroupesReference"
        teselectionSMRDREGroupesReference.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        teselectionSMRDREGroupesReference.Properties.MaxLength = 25
        teselectionSMRDREGroupesReference.Size = New System.Drawing.Size(289, 20)
        teselectionSMRDREGroupesReference.TabIndex = 13
        '
        'sbselectionEuroPrelEuroPrelGroupesBouttonAppliquer
        '
        sbselectionEuroPrelEuroPrelGroupesBouttonAppliquer.Location = New System.Drawing.Point(373, 40)
        sbselectionEuroPrelEuroPrelGroupesBouttonAppliquer.MaximumSize = New System.Drawing.Size(0, 24)
        sbselectionEuroPrelEuroPrelGroupesBouttonAppliquer.Name = "sbselectionEuroPrelEuroPrelGroupesBouttonAppliquer"
        sbselectionEuroPrelEuroPrelGroupesBouttonAppliquer.Size = New System.Drawing.Size(0, 24)
        sbselectionEuroPrelEuroPrelGroupesBouttonAppliquer.TabIndex = 14
        sbselectionEuroPrelEuroPrelGroupesBouttonAppliquer.Text = "Appliquer"
        '
        'kpSelection_SMR5
        '
        gfrmMainForm.kpSelection_SMR5.Controls.Add(pcselectionSMRDREGroupes)

        ' Initialization ends in the same order it began. ResumeLayout(False) on the inner
        ' containers skips an immediate pass, while PerformLayout on each group box lays out its
        ' children at once.
        CType(pcselectionSMRDREGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        pcselectionSMRDREGroupes.ResumeLayout(False)
        CType(SMRGCGroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        SMRGCGroupControl2.ResumeLayout(False)
        SMRGCGroupControl2.PerformLayout()
        CType(cboselectionSMRDREGroupesSelectionnezUnGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SMRGCGroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        SMRGCGroupControl1.ResumeLayout(False)
        SMRGCGroupControl1.PerformLayout()
        CType(teselectionSMRDREGroupesMotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(teselectionSMRDREGroupesReference.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ' Only the outer container resumes with True, which performs one layout pass now and sizes
        ' the docked panel and everything inside it.
        gfrmMainForm.kpSelection_SMR5.ResumeLayout(True) ' 14/10/2010 : Pourquoi à True mais pas dans les autres panels? ... patch provisoire pour lancement ...

    End Sub
#End Region

    ''' <summary>
    ''' These four controls are declared outside the region above but are created and configured by
    ''' the same procedure, so they follow the same WithEvents binding rule.
    ''' </summary>
    Friend WithEvents sbselectionSMRDREGroupesBoutonAppliquer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pcselectionSMRDREGroupes As DevExpress.XtraEditors.PanelControl
    Friend WithEvents teselectionSMRDREGroupesMotif As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionSMRDREGroupesReference As DevExpress.XtraEditors.TextEdit
End Module

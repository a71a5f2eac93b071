' Builds in code a detail panel made of two stacked parts. On top is a bar holding a fixed notice
' text and a risk band with a date, score and trend row. Below it is a two-column layout of
' captioned labels for the bill and its drawee. The sub first creates every component into
' module-level fields and opens initialisation on all of them. It then sets their properties,
' links layout items to controls and groups, and hangs the outer panel on kpFrame3_131. Finally it
' ends initialisation in matching order, performing layout only on the last two calls. Every value
' label is created blank.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraTab
Imports DevExpress.XtraNavBar
Imports DevExpress.Utils.Frames
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports DevExpress.XtraEditors.Repository
Imports SuiteEntreprise.Enums
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.ComponentModel
Imports System.Windows.Forms.VisualStyles
Imports System.Data.OleDb

Partial Module Details

#Region "PORT EN COURS CC"

    ''' <summary>
    ''' Builds the detail panel of the bills being collected (PORT_EN_COURS_CC) and adds it to
    ''' gfrmMainForm.kpFrame3_131: the bill and its drawee laid out as the pending bills' panel
    ''' (CreerDetailPORT_PORTEFEUILLE) with its rating band, and two more lines that
    ''' MAJDetailPORT_EN_COURS_CC fills, the equivalent of the amount and the drawee's score.
    ''' </summary>
    Public Sub CreerDetailPORT_EN_COURS_CC()

#Region "Variables"

        ' Every component is created anew into a module-level field, so each call replaces the
        ' references held by the module. The outer panel built at the end is added to kpFrame3_131
        ' alongside whatever that panel already holds.
        lcFrame3PortEncoursEffet = New DevExpress.XtraLayout.LayoutControl
        lcFrame3PortEncoursCategorie = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEncoursRefTire = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEncoursEcheance = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEncoursRefTireur = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEncoursAcceptation = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEncoursCreation = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEncoursMontant = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEncoursTelephone = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEncoursComplement = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEncoursMail = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEncoursCPVille = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEncoursNom = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEncoursAdresse = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEncoursRib = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEncoursCompteBancaire = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEncoursCodeClient = New DevExpress.XtraEditors.LabelControl
        ' These two labels and their items (created just below) make up the two extra rows under
        ' Catégorie. They are named lbl rather than lc like the other value labels, so code that
        ' reaches them must use these field names.
        lblFrame3PortEncoursEquivalent = New DevExpress.XtraEditors.LabelControl
        lblFrame3PortEncoursLeScoreDuclient = New DevExpress.XtraEditors.LabelControl
        lciFrame3PortEncoursEquivalent = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortEncoursLeScoreDuclient = New DevExpress.XtraLayout.LayoutControlItem
        lcgFrame3PortEncours = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3PortEncoursMontant = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortEncoursCreation = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortEncoursAcceptation = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortEncoursRefTireur = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortEncoursEcheance = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortEncoursRefTire = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortEncoursCategorie = New DevExpress.XtraLayout.LayoutControlItem
        ' Six two-pixel SimpleSeparators draw the thin rules between groups of rows: ss1, ss5 and
        ' ss6 on the left column, and ss2, ss3 and ss4 on the right.
        ssFrame3PortEncours5 = New DevExpress.XtraLayout.SimpleSeparator
        ssFrame3PortEncours6 = New DevExpress.XtraLayout.SimpleSeparator
        lciFrame3PortEncoursCodeClient = New DevExpress.XtraLayout.LayoutControlItem
        ' The SplitterItem sits between the two columns and lets the user drag the boundary. The
        ' MinSize of each column's items limits how far it can move.
        splitterFrame3PortEncours = New DevExpress.XtraLayout.SplitterItem
        lciFrame3PortEncoursNom = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortEncoursCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem
        ssFrame3PortEncours4 = New DevExpress.XtraLayout.SimpleSeparator
        lciFrame3PortEncoursRib = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortEncoursAdresse = New DevExpress.XtraLayout.LayoutControlItem
        ssFrame3PortEncours1 = New DevExpress.XtraLayout.SimpleSeparator
        ssFrame3PortEncours2 = New DevExpress.XtraLayout.SimpleSeparator
        lciFrame3PortEncoursComplement = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortEncoursCPVille = New DevExpress.XtraLayout.LayoutControlItem
        ssFrame3PortEncours3 = New DevExpress.XtraLayout.SimpleSeparator
        lciFrame3PortEncoursTelephone = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortEncoursMail = New DevExpress.XtraLayout.LayoutControlItem
        ' The two EmptySpaceItems fill the bottom of each column, so that the stacked rows end
        ' flush with the group's 236-pixel height.
        esiFrame3PortEncours1 = New DevExpress.XtraLayout.EmptySpaceItem
        esiFrame3PortEncours2 = New DevExpress.XtraLayout.EmptySpaceItem
        ' A second LayoutControl for the top bar, separate from lcFrame3PortEncoursEffet. The bar
        ' keeps its own root group and item grid and is not affected by dragging the splitter
        ' below.
        lcFrame3PortEncoursTurboRating = New DevExpress.XtraLayout.LayoutControl
        pcFrame3PortEncoursTurboRating = New DevExpress.XtraEditors.PanelControl
        ' A toolkit group whose inner Panel hosts the small layout of date, score and trend. It
        ' provides the black frame drawn around that row.
        kgFrame3PortEncoursTurboRatingScoreTendance = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        lcFrame3PortEncoursTurboRatingScoreTendance = New DevExpress.XtraLayout.LayoutControl
        peFrame3PortEncoursTurboRatingTendance = New DevExpress.XtraEditors.PictureEdit
        lbcFrame3PortEncoursTurboRatingScore = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEncoursTurboRatingDateScore = New DevExpress.XtraEditors.LabelControl
        lcgFrame3PortEncoursTurboRatingScoreTendance = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3PortEncoursTurboRatingTendance = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortEncoursTurboRatingScore = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortEncoursTurboRatingDateScore = New DevExpress.XtraLayout.LayoutControlItem
        lbcFrame3PortEncoursTurboRatingRisque = New DevExpress.XtraEditors.LabelControl
        lcgFrame3PortEncoursTurboRating = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3PortEncoursTurboRatingRisque = New DevExpress.XtraLayout.LayoutControlItem
        sliFrame3PortEncoursTurboRatingLesInformationsTurboRating = New DevExpress.XtraLayout.SimpleLabelItem
        ' The outer borderless panel that holds both layout controls. It is the only control this
        ' sub adds to kpFrame3_131.
        pcFrame3PortEncoursEffet = New DevExpress.XtraEditors.PanelControl

#End Region

        ' Every layout control, group and item is put into BeginInit before any property is set.
        ' Sizes, locations and the links between items and groups are thus applied as a whole at
        ' EndInit, and no half-configured layout is computed along the way.
        CType(lcFrame3PortEncoursEffet, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout pairs with the ResumeLayout calls at the end. It keeps each control and
        ' the three panels from relaying out their children as controls are added one by one.
        lcFrame3PortEncoursEffet.SuspendLayout()
        CType(lcgFrame3PortEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEncoursMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEncoursCreation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEncoursAcceptation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEncoursRefTireur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEncoursEcheance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEncoursRefTire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEncoursCategorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ssFrame3PortEncours5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ssFrame3PortEncours6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEncoursCodeClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(splitterFrame3PortEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEncoursNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEncoursCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ssFrame3PortEncours4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEncoursRib, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEncoursAdresse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ssFrame3PortEncours1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ssFrame3PortEncours2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEncoursComplement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEncoursCPVille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ssFrame3PortEncours3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEncoursTelephone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEncoursMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3PortEncours1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3PortEncours2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3PortEncoursTurboRating, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3PortEncoursTurboRating.SuspendLayout()
        CType(pcFrame3PortEncoursTurboRating, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3PortEncoursTurboRating.SuspendLayout()
        CType(kgFrame3PortEncoursTurboRatingScoreTendance, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The toolkit group and its inner Panel each take part in initialisation separately. Both
        ' are begun here and both are ended near the end, Panel first.
        CType(kgFrame3PortEncoursTurboRatingScoreTendance.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        kgFrame3PortEncoursTurboRatingScoreTendance.Panel.SuspendLayout()
        kgFrame3PortEncoursTurboRatingScoreTendance.SuspendLayout()
        CType(lcFrame3PortEncoursTurboRatingScoreTendance, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3PortEncoursTurboRatingScoreTendance.SuspendLayout()
        ' For the PictureEdit, initialisation is opened on its Properties object, which carries
        ' the editor's settings set further down.
        CType(peFrame3PortEncoursTurboRatingTendance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3PortEncoursTurboRatingScoreTendance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEncoursTurboRatingTendance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEncoursTurboRatingScore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEncoursTurboRatingDateScore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3PortEncoursTurboRating, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEncoursTurboRatingRisque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(sliFrame3PortEncoursTurboRatingLesInformationsTurboRating, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3PortEncoursEffet, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3PortEncoursEffet.SuspendLayout()
        ' The host panel is suspended too, so adding pcFrame3PortEncoursEffet to it near the end
        ' triggers no layout until the final ResumeLayout(True).
        gfrmMainForm.kpFrame3_131.SuspendLayout()

#Region "Demarrage"

#Region "LayOut Control Group"

#Region "Frame 3 Port En Cours Effet"

#Region "Banniere Frame 3 Port En Cours"

#Region "Frame 3 Port Banniere Bordeaux"

        '
        'lcFrame3PortEncoursEffet
        '
        lcFrame3PortEncoursEffet.AllowCustomizationMenu = False
        ' Disabled group captions and items take the system grey text colour. The same four
        ' appearance lines are repeated for both other layout controls.
        lcFrame3PortEncoursEffet.Appearance.DisabledLayoutGroupCaption.ForeColor = System.Drawing.SystemColors.GrayText
        lcFrame3PortEncoursEffet.Appearance.DisabledLayoutGroupCaption.Options.UseForeColor = True
        lcFrame3PortEncoursEffet.Appearance.DisabledLayoutItem.ForeColor = System.Drawing.SystemColors.GrayText
        lcFrame3PortEncoursEffet.Appearance.DisabledLayoutItem.Options.UseForeColor = True
        ' The value labels must be children of the LayoutControl before the items that point to
        ' them through .Control are realised at EndInit. They are added here in a block, in no
        ' layout order.
        lcFrame3PortEncoursEffet.Controls.Add(lcFrame3PortEncoursCategorie)
        lcFrame3PortEncoursEffet.Controls.Add(lcFrame3PortEncoursRefTire)
        lcFrame3PortEncoursEffet.Controls.Add(lcFrame3PortEncoursEcheance)
        lcFrame3PortEncoursEffet.Controls.Add(lcFrame3PortEncoursRefTireur)
        lcFrame3PortEncoursEffet.Controls.Add(lcFrame3PortEncoursAcceptation)
        lcFrame3PortEncoursEffet.Controls.Add(lcFrame3PortEncoursCreation)
        lcFrame3PortEncoursEffet.Controls.Add(lcFrame3PortEncoursMontant)
        lcFrame3PortEncoursEffet.Controls.Add(lcFrame3PortEncoursTelephone)
        lcFrame3PortEncoursEffet.Controls.Add(lcFrame3PortEncoursComplement)
        lcFrame3PortEncoursEffet.Controls.Add(lcFrame3PortEncoursMail)
        lcFrame3PortEncoursEffet.Controls.Add(lcFrame3PortEncoursCPVille)
        lcFrame3PortEncoursEffet.Controls.Add(lcFrame3PortEncoursNom)
        lcFrame3PortEncoursEffet.Controls.Add(lcFrame3PortEncoursAdresse)
        lcFrame3PortEncoursEffet.Controls.Add(lcFrame3PortEncoursRib)
        lcFrame3PortEncoursEffet.Controls.Add(lcFrame3PortEncoursCompteBancaire)
        lcFrame3PortEncoursEffet.Controls.Add(lcFrame3PortEncoursCodeClient)
        lcFrame3PortEncoursEffet.Controls.Add(lblFrame3PortEncoursEquivalent)
        lcFrame3PortEncoursEffet.Controls.Add(lblFrame3PortEncoursLeScoreDuclient)
        ' Fill docking makes the layout take whatever space the panel leaves under the 46-pixel
        ' bar. The location (0, 46) is the place where docking puts it.
        lcFrame3PortEncoursEffet.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3PortEncoursEffet.Location = New System.Drawing.Point(0, 46)
        lcFrame3PortEncoursEffet.Name = "lcFrame3PortEncoursEffet"
        ' The root group is the container into which every item of the two columns is placed. Its
        ' own size, 971 by 236, matches this control's.
        lcFrame3PortEncoursEffet.Root = lcgFrame3PortEncours
        lcFrame3PortEncoursEffet.Size = New System.Drawing.Size(971, 236)
        lcFrame3PortEncoursEffet.TabIndex = 4
        lcFrame3PortEncoursEffet.Text = "lcFrame2DemarrageSuiteEntreprise"
        '
        'lcFrame3PortEncoursCategorie
        '
        lcFrame3PortEncoursCategorie.Location = New System.Drawing.Point(147, 156)
        ' The value labels are given a location and size matching their item's slot. Every one
        ' starts 6 pixels below its item's top and 147 pixels from its item's left, in both
        ' columns: for example, 655 = 508 + 147 on the right.
        lcFrame3PortEncoursCategorie.Name = "lcFrame3PortEncoursCategorie"
        ' Left labels are 352 wide and right ones 311, each ending 5 pixels before its item's
        ' right edge: 352 = 504 − 152 and 311 = 463 − 152.
        lcFrame3PortEncoursCategorie.Size = New System.Drawing.Size(352, 13)
        ' StyleController ties the label's appearance to the layout control that hosts it. Each
        ' value label in this layout uses the same controller.
        lcFrame3PortEncoursCategorie.StyleController = lcFrame3PortEncoursEffet
        lcFrame3PortEncoursCategorie.TabIndex = 10
        '
        'lcFrame3PortEncoursRefTire
        '
        lcFrame3PortEncoursRefTire.Location = New System.Drawing.Point(147, 130)
        lcFrame3PortEncoursRefTire.Name = "lcFrame3PortEncoursRefTire"
        lcFrame3PortEncoursRefTire.Size = New System.Drawing.Size(352, 13)
        lcFrame3PortEncoursRefTire.StyleController = lcFrame3PortEncoursEffet
        lcFrame3PortEncoursRefTire.TabIndex = 9
        '
        'lcFrame3PortEncoursEcheance
        '
        lcFrame3PortEncoursEcheance.Location = New System.Drawing.Point(147, 32)
        lcFrame3PortEncoursEcheance.Name = "lcFrame3PortEncoursEcheance"
        lcFrame3PortEncoursEcheance.Size = New System.Drawing.Size(352, 13)
        lcFrame3PortEncoursEcheance.StyleController = lcFrame3PortEncoursEffet
        ' The left labels' TabIndex runs from 4 to 10 in the order the controls were declared, not
        ' in their vertical order. Échéance is 8 although it is the second row.
        lcFrame3PortEncoursEcheance.TabIndex = 8
        '
        'lcFrame3PortEncoursRefTireur
        '
        lcFrame3PortEncoursRefTireur.Location = New System.Drawing.Point(147, 106)
        lcFrame3PortEncoursRefTireur.Name = "lcFrame3PortEncoursRefTireur"
        lcFrame3PortEncoursRefTireur.Size = New System.Drawing.Size(352, 13)
        lcFrame3PortEncoursRefTireur.StyleController = lcFrame3PortEncoursEffet
        lcFrame3PortEncoursRefTireur.TabIndex = 7
        '
        'lcFrame3PortEncoursAcceptation
        '
        lcFrame3PortEncoursAcceptation.Location = New System.Drawing.Point(147, 80)
        lcFrame3PortEncoursAcceptation.Name = "lcFrame3PortEncoursAcceptation"
        lcFrame3PortEncoursAcceptation.Size = New System.Drawing.Size(352, 13)
        lcFrame3PortEncoursAcceptation.StyleController = lcFrame3PortEncoursEffet
        lcFrame3PortEncoursAcceptation.TabIndex = 6
        '
        'lcFrame3PortEncoursCreation
        '
        lcFrame3PortEncoursCreation.Location = New System.Drawing.Point(147, 56)
        lcFrame3PortEncoursCreation.Name = "lcFrame3PortEncoursCreation"
        lcFrame3PortEncoursCreation.Size = New System.Drawing.Size(352, 13)
        lcFrame3PortEncoursCreation.StyleController = lcFrame3PortEncoursEffet
        lcFrame3PortEncoursCreation.TabIndex = 5
        '
        'lcFrame3PortEncoursMontant
        '
        lcFrame3PortEncoursMontant.Location = New System.Drawing.Point(147, 6)
        lcFrame3PortEncoursMontant.Name = "lcFrame3PortEncoursMontant"
        lcFrame3PortEncoursMontant.Size = New System.Drawing.Size(352, 13)
        lcFrame3PortEncoursMontant.StyleController = lcFrame3PortEncoursEffet
        lcFrame3PortEncoursMontant.TabIndex = 4
        '
        'lcFrame3PortEncoursTelephone
        '
        lcFrame3PortEncoursTelephone.Location = New System.Drawing.Point(655, 180)
        lcFrame3PortEncoursTelephone.Name = "lcFrame3PortEncoursTelephone"
        ' The right column starts at x 508, past the 504-pixel left column and the 4-pixel
        ' splitter. All its labels use that same offset.
        lcFrame3PortEncoursTelephone.Size = New System.Drawing.Size(311, 13)
        lcFrame3PortEncoursTelephone.StyleController = lcFrame3PortEncoursEffet
        lcFrame3PortEncoursTelephone.TabIndex = 12
        '
        'lcFrame3PortEncoursComplement
        '
        lcFrame3PortEncoursComplement.Location = New System.Drawing.Point(655, 130)
        lcFrame3PortEncoursComplement.Name = "lcFrame3PortEncoursComplement"
        lcFrame3PortEncoursComplement.Size = New System.Drawing.Size(311, 13)
        lcFrame3PortEncoursComplement.StyleController = lcFrame3PortEncoursEffet
        lcFrame3PortEncoursComplement.TabIndex = 11
        '
        'lcFrame3PortEncoursMail
        '
        lcFrame3PortEncoursMail.Location = New System.Drawing.Point(655, 204)
        lcFrame3PortEncoursMail.Name = "lcFrame3PortEncoursMail"
        lcFrame3PortEncoursMail.Size = New System.Drawing.Size(311, 13)
        lcFrame3PortEncoursMail.StyleController = lcFrame3PortEncoursEffet
        ' The right labels' TabIndex values, 4 to 12, overlap the left column's values and again
        ' follow declaration order rather than position.
        lcFrame3PortEncoursMail.TabIndex = 10
        '
        'lcFrame3PortEncoursCPVille
        '
        lcFrame3PortEncoursCPVille.Location = New System.Drawing.Point(655, 154)
        lcFrame3PortEncoursCPVille.Name = "lcFrame3PortEncoursCPVille"
        lcFrame3PortEncoursCPVille.Size = New System.Drawing.Size(311, 13)
        lcFrame3PortEncoursCPVille.StyleController = lcFrame3PortEncoursEffet
        lcFrame3PortEncoursCPVille.TabIndex = 9
        '
        'lcFrame3PortEncoursNom
        '
        lcFrame3PortEncoursNom.Location = New System.Drawing.Point(655, 30)
        lcFrame3PortEncoursNom.Name = "lcFrame3PortEncoursNom"
        lcFrame3PortEncoursNom.Size = New System.Drawing.Size(311, 13)
        lcFrame3PortEncoursNom.StyleController = lcFrame3PortEncoursEffet
        lcFrame3PortEncoursNom.TabIndex = 8
        '
        'lcFrame3PortEncoursAdresse
        '
        lcFrame3PortEncoursAdresse.Location = New System.Drawing.Point(655, 106)
        lcFrame3PortEncoursAdresse.Name = "lcFrame3PortEncoursAdresse"
        lcFrame3PortEncoursAdresse.Size = New System.Drawing.Size(311, 13)
        lcFrame3PortEncoursAdresse.StyleController = lcFrame3PortEncoursEffet
        lcFrame3PortEncoursAdresse.TabIndex = 7
        '
        'lcFrame3PortEncoursRib
        '
        lcFrame3PortEncoursRib.Location = New System.Drawing.Point(655, 80)
        lcFrame3PortEncoursRib.Name = "lcFrame3PortEncoursRib"
        lcFrame3PortEncoursRib.Size = New System.Drawing.Size(311, 13)
        lcFrame3PortEncoursRib.StyleController = lcFrame3PortEncoursEffet
        lcFrame3PortEncoursRib.TabIndex = 6
        '
        'lcFrame3PortEncoursCompteBancaire
        '
        lcFrame3PortEncoursCompteBancaire.Location = New System.Drawing.Point(655, 56)
        lcFrame3PortEncoursCompteBancaire.Name = "lcFrame3PortEncoursCompteBancaire"
        lcFrame3PortEncoursCompteBancaire.Size = New System.Drawing.Size(311, 13)
        lcFrame3PortEncoursCompteBancaire.StyleController = lcFrame3PortEncoursEffet
        lcFrame3PortEncoursCompteBancaire.TabIndex = 5
        '
        'lcFrame3PortEncoursCodeClient
        '
        lcFrame3PortEncoursCodeClient.Location = New System.Drawing.Point(655, 6)
        lcFrame3PortEncoursCodeClient.Name = "lcFrame3PortEncoursCodeClient"
        lcFrame3PortEncoursCodeClient.Size = New System.Drawing.Size(311, 13)
        lcFrame3PortEncoursCodeClient.StyleController = lcFrame3PortEncoursEffet
        lcFrame3PortEncoursCodeClient.TabIndex = 4
        '
        'lcgFrame3PortEncours
        '
        lcgFrame3PortEncours.CustomizationFormText = "LayoutControlGroup2"
        ' The root group draws no frame or caption, so the two columns appear directly on the
        ' panel.
        lcgFrame3PortEncours.GroupBordersVisible = False
        ' The grid is set by each item's Location and Size below, assigned while the group is
        ' still in BeginInit. The order of this array does not place the items. The left column
        ' stacks, top to bottom: Montant 0-24, ssFrame3PortEncours1 24-26, Echeance 26-50,
        ' Creation 50-74, Acceptation 74-98, ssFrame3PortEncours5 98-100, RefTireur 100-124,
        ' RefTire 124-148, ssFrame3PortEncours6 148-150, Categorie 150-174, and
        ' esiFrame3PortEncours1 174-236. Any gap or overlap in these figures breaks the grid.
        lcgFrame3PortEncours.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3PortEncoursMontant, _
                    lciFrame3PortEncoursCreation, lciFrame3PortEncoursAcceptation, lciFrame3PortEncoursRefTireur, _
                    lciFrame3PortEncoursEcheance, lciFrame3PortEncoursRefTire, lciFrame3PortEncoursCategorie, _
                    ssFrame3PortEncours5, ssFrame3PortEncours6, lciFrame3PortEncoursCodeClient, _
                    splitterFrame3PortEncours, lciFrame3PortEncoursNom, lciFrame3PortEncoursCompteBancaire, _
                    ssFrame3PortEncours4, lciFrame3PortEncoursRib, lciFrame3PortEncoursAdresse, _
                    ssFrame3PortEncours1, ssFrame3PortEncours2, lciFrame3PortEncoursComplement, _
                    lciFrame3PortEncoursCPVille, ssFrame3PortEncours3, lciFrame3PortEncoursTelephone, _
                    lciFrame3PortEncoursMail, esiFrame3PortEncours1, esiFrame3PortEncours2, _
                    lciFrame3PortEncoursEquivalent, lciFrame3PortEncoursLeScoreDuclient})
        ' The root group sits at the origin of lcFrame3PortEncoursEffet and covers it wholly.
        lcgFrame3PortEncours.Location = New System.Drawing.Point(0, 0)
        lcgFrame3PortEncours.Name = "lcgFrame3PortEncours"
        ' The group-wide 10-pixel gap between caption and control. Each item below repeats the
        ' same value on its own.
        lcgFrame3PortEncours.OptionsItemText.TextToControlDistance = 10
        ' Three pixels of padding on each side of the root group.
        lcgFrame3PortEncours.Padding = New DevExpress.XtraLayout.Utils.Padding(3, _
                3, 3, 3)
        lcgFrame3PortEncours.Size = New System.Drawing.Size(971, 236)
        ' Zero spacing makes the items abut, so each row's 24 pixels and each separator's 2 pixels
        ' add up exactly to the y positions that follow.
        lcgFrame3PortEncours.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, _
                0, 0, 0)
        lcgFrame3PortEncours.Text = "lcgFrame3PortEncours"
        ' With the text hidden, the group takes no caption height, so the first row starts at y 0.
        lcgFrame3PortEncours.TextVisible = False
        '
        'lciFrame3PortEncoursMontant
        '
        lciFrame3PortEncoursMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        ' The bold caption font only applies because UseFont is set. Without it the appearance's
        ' Font is ignored and the caption is drawn in the default font.
        lciFrame3PortEncoursMontant.AppearanceItemCaption.Options.UseFont = True
        ' Links the item to the value label. At EndInit the layout places the label in the area to
        ' the right of the caption.
        lciFrame3PortEncoursMontant.Control = lcFrame3PortEncoursMontant
        lciFrame3PortEncoursMontant.CustomizationFormText = "Montant : "
        lciFrame3PortEncoursMontant.Location = New System.Drawing.Point(0, 0)
        ' A MaxSize width of 0 leaves the width unlimited while the height is pinned to 24. Rows
        ' can widen with the splitter or the window but never grow taller.
        lciFrame3PortEncoursMontant.MaxSize = New System.Drawing.Size(0, 24)
        ' The left rows cannot shrink below 270 pixels wide, and the right rows below 315. These
        ' minimums stop the splitter from crushing a column.
        lciFrame3PortEncoursMontant.MinSize = New System.Drawing.Size(270, 24)
        lciFrame3PortEncoursMontant.Name = "lciFrame3PortEncoursMontant"
        ' 504 wide for every left-column item. With the splitter's 4 and the right column's 463,
        ' this makes 971 = 504 + 4 + 463, the root group's width.
        lciFrame3PortEncoursMontant.Size = New System.Drawing.Size(504, 24)
        ' Custom constraints make the MinSize and MaxSize set above apply, instead of limits
        ' derived from the label control itself.
        lciFrame3PortEncoursMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEncoursMontant.Text = "Montant : "
        lciFrame3PortEncoursMontant.TextLocation = DevExpress.Utils.Locations.Left
        ' Every caption in both columns has the same 131-pixel text width, so values line up
        ' vertically whatever the length of the caption.
        lciFrame3PortEncoursMontant.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEncoursMontant.TextToControlDistance = 10
        '
        'lciFrame3PortEncoursCreation
        '
        lciFrame3PortEncoursCreation.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEncoursCreation.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEncoursCreation.Control = lcFrame3PortEncoursCreation
        lciFrame3PortEncoursCreation.CustomizationFormText = "Création : "
        ' Création is placed at y 50, right under Échéance (26 to 50), although it is added to the
        ' group second.
        lciFrame3PortEncoursCreation.Location = New System.Drawing.Point(0, 50)
        lciFrame3PortEncoursCreation.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEncoursCreation.MinSize = New System.Drawing.Size(270, 24)
        lciFrame3PortEncoursCreation.Name = "lciFrame3PortEncoursCreation"
        lciFrame3PortEncoursCreation.Size = New System.Drawing.Size(504, 24)
        lciFrame3PortEncoursCreation.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEncoursCreation.Text = "Création : "
        lciFrame3PortEncoursCreation.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEncoursCreation.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEncoursCreation.TextToControlDistance = 10
        '
        'lciFrame3PortEncoursAcceptation
        '
        lciFrame3PortEncoursAcceptation.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEncoursAcceptation.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEncoursAcceptation.Control = lcFrame3PortEncoursAcceptation
        lciFrame3PortEncoursAcceptation.CustomizationFormText = "Acceptation : "
        ' Acceptation occupies 74 to 98 and ends where separator ss5 begins.
        lciFrame3PortEncoursAcceptation.Location = New System.Drawing.Point(0, 74)
        lciFrame3PortEncoursAcceptation.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEncoursAcceptation.MinSize = New System.Drawing.Size(270, 24)
        lciFrame3PortEncoursAcceptation.Name = "lciFrame3PortEncoursAcceptation"
        lciFrame3PortEncoursAcceptation.Size = New System.Drawing.Size(504, 24)
        lciFrame3PortEncoursAcceptation.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEncoursAcceptation.Text = "Acceptation : "
        lciFrame3PortEncoursAcceptation.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEncoursAcceptation.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEncoursAcceptation.TextToControlDistance = 10
        '
        'lciFrame3PortEncoursRefTireur
        '
        lciFrame3PortEncoursRefTireur.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEncoursRefTireur.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEncoursRefTireur.Control = lcFrame3PortEncoursRefTireur
        lciFrame3PortEncoursRefTireur.CustomizationFormText = "Référence Tireur : "
        ' Référence Tireur starts at 100, right after the two-pixel separator at 98. The left and
        ' right separators at y 98 line up across the splitter.
        lciFrame3PortEncoursRefTireur.Location = New System.Drawing.Point(0, 100)
        lciFrame3PortEncoursRefTireur.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEncoursRefTireur.MinSize = New System.Drawing.Size(270, 24)
        lciFrame3PortEncoursRefTireur.Name = "lciFrame3PortEncoursRefTireur"
        lciFrame3PortEncoursRefTireur.Size = New System.Drawing.Size(504, 24)
        lciFrame3PortEncoursRefTireur.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEncoursRefTireur.Text = "Référence Tireur : "
        lciFrame3PortEncoursRefTireur.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEncoursRefTireur.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEncoursRefTireur.TextToControlDistance = 10
        '
        'lciFrame3PortEncoursEcheance
        '
        lciFrame3PortEncoursEcheance.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEncoursEcheance.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEncoursEcheance.Control = lcFrame3PortEncoursEcheance
        lciFrame3PortEncoursEcheance.CustomizationFormText = "Echéance : "
        ' Échéance sits at 26, right under separator ss1 (24 to 26), so the amount stands apart at
        ' the top.
        lciFrame3PortEncoursEcheance.Location = New System.Drawing.Point(0, 26)
        lciFrame3PortEncoursEcheance.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEncoursEcheance.MinSize = New System.Drawing.Size(270, 24)
        lciFrame3PortEncoursEcheance.Name = "lciFrame3PortEncoursEcheance"
        lciFrame3PortEncoursEcheance.Size = New System.Drawing.Size(504, 24)
        lciFrame3PortEncoursEcheance.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEncoursEcheance.Text = "Echéance : "
        lciFrame3PortEncoursEcheance.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEncoursEcheance.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEncoursEcheance.TextToControlDistance = 10
        '
        'lciFrame3PortEncoursRefTire
        '
        lciFrame3PortEncoursRefTire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEncoursRefTire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEncoursRefTire.Control = lcFrame3PortEncoursRefTire
        lciFrame3PortEncoursRefTire.CustomizationFormText = "Référence Tiré : "
        ' Référence Tiré occupies 124 to 148 and ends on separator ss6.
        lciFrame3PortEncoursRefTire.Location = New System.Drawing.Point(0, 124)
        lciFrame3PortEncoursRefTire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEncoursRefTire.MinSize = New System.Drawing.Size(270, 24)
        lciFrame3PortEncoursRefTire.Name = "lciFrame3PortEncoursRefTire"
        lciFrame3PortEncoursRefTire.Size = New System.Drawing.Size(504, 24)
        lciFrame3PortEncoursRefTire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEncoursRefTire.Text = "Référence Tiré : "
        lciFrame3PortEncoursRefTire.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEncoursRefTire.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEncoursRefTire.TextToControlDistance = 10
        '
        'lciFrame3PortEncoursCategorie
        '
        lciFrame3PortEncoursCategorie.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEncoursCategorie.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEncoursCategorie.Control = lcFrame3PortEncoursCategorie
        lciFrame3PortEncoursCategorie.CustomizationFormText = "Catégorie : "
        ' Catégorie, at 150 to 174, is the last fixed row of the left column; the Equivalent line
        ' begins below it.
        lciFrame3PortEncoursCategorie.Location = New System.Drawing.Point(0, 150)
        lciFrame3PortEncoursCategorie.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEncoursCategorie.MinSize = New System.Drawing.Size(270, 24)
        lciFrame3PortEncoursCategorie.Name = "lciFrame3PortEncoursCategorie"
        lciFrame3PortEncoursCategorie.Size = New System.Drawing.Size(504, 24)
        lciFrame3PortEncoursCategorie.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEncoursCategorie.Text = "Catégorie : "
        lciFrame3PortEncoursCategorie.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEncoursCategorie.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEncoursCategorie.TextToControlDistance = 10
        '
        'ssFrame3PortEncours5
        '
        ssFrame3PortEncours5.CustomizationFormText = "ssFrame3PortEncours5"
        ' Separators are 2 pixels tall and span their column's full width: 504 on the left and 463
        ' on the right.
        ssFrame3PortEncours5.Location = New System.Drawing.Point(0, 98)
        ssFrame3PortEncours5.Name = "ssFrame3PortEncours5"
        ssFrame3PortEncours5.Size = New System.Drawing.Size(504, 2)
        ' Custom constraints here let the separator keep the two-pixel height set above.
        ssFrame3PortEncours5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ssFrame3PortEncours5.Text = "ssFrame3PortEncours5"
        '
        'ssFrame3PortEncours6
        '
        ssFrame3PortEncours6.CustomizationFormText = "ssFrame3PortEncours6"
        ssFrame3PortEncours6.Location = New System.Drawing.Point(0, 148)
        ssFrame3PortEncours6.Name = "ssFrame3PortEncours6"
        ssFrame3PortEncours6.Size = New System.Drawing.Size(504, 2)
        ssFrame3PortEncours6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ssFrame3PortEncours6.Text = "ssFrame3PortEncours6"
        '
        'lciFrame3PortEncoursCodeClient
        '
        lciFrame3PortEncoursCodeClient.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEncoursCodeClient.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEncoursCodeClient.Control = lcFrame3PortEncoursCodeClient
        lciFrame3PortEncoursCodeClient.CustomizationFormText = "Code Client :"
        ' Code Client heads the right column at x 508, so the right items start at the same y
        ' values as the left ones, from 0.
        lciFrame3PortEncoursCodeClient.Location = New System.Drawing.Point(508, 0)
        lciFrame3PortEncoursCodeClient.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEncoursCodeClient.MinSize = New System.Drawing.Size(315, 24)
        lciFrame3PortEncoursCodeClient.Name = "lciFrame3PortEncoursCodeClient"
        lciFrame3PortEncoursCodeClient.Size = New System.Drawing.Size(463, 24)
        lciFrame3PortEncoursCodeClient.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEncoursCodeClient.Text = "Code Client :"
        lciFrame3PortEncoursCodeClient.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEncoursCodeClient.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEncoursCodeClient.TextToControlDistance = 10
        '
        'splitterFrame3PortEncours
        '
        splitterFrame3PortEncours.CustomizationFormText = "SplitterItem1"
        ' The splitter fills 504 to 508, the gap between the two columns.
        splitterFrame3PortEncours.Location = New System.Drawing.Point(504, 0)
        splitterFrame3PortEncours.Name = "splitterFrame3PortEncours"
        ' The splitter is 236 tall, the full group height, so dragging it resizes every row of
        ' both columns at once.
        splitterFrame3PortEncours.Size = New System.Drawing.Size(4, 236)
        '
        'lciFrame3PortEncoursNom
        '
        lciFrame3PortEncoursNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEncoursNom.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEncoursNom.Control = lcFrame3PortEncoursNom
        lciFrame3PortEncoursNom.CustomizationFormText = "Nom ou Raison social :"
        ' Nom follows Code Client directly at 24, with no separator between them.
        lciFrame3PortEncoursNom.Location = New System.Drawing.Point(508, 24)
        lciFrame3PortEncoursNom.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEncoursNom.MinSize = New System.Drawing.Size(315, 24)
        lciFrame3PortEncoursNom.Name = "lciFrame3PortEncoursNom"
        lciFrame3PortEncoursNom.Size = New System.Drawing.Size(463, 24)
        lciFrame3PortEncoursNom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Text is the caption actually drawn. CustomizationFormText is used only in the layout's
        ' customisation list, which this control hides through AllowCustomizationMenu False.
        lciFrame3PortEncoursNom.Text = "Nom ou Raison sociale :"
        lciFrame3PortEncoursNom.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEncoursNom.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEncoursNom.TextToControlDistance = 10
        '
        'lciFrame3PortEncoursCompteBancaire
        '
        lciFrame3PortEncoursCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEncoursCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEncoursCompteBancaire.Control = lcFrame3PortEncoursCompteBancaire
        lciFrame3PortEncoursCompteBancaire.CustomizationFormText = "Compte bancaire :"
        lciFrame3PortEncoursCompteBancaire.Location = New System.Drawing.Point(508, 50)
        lciFrame3PortEncoursCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEncoursCompteBancaire.MinSize = New System.Drawing.Size(315, 24)
        lciFrame3PortEncoursCompteBancaire.Name = "lciFrame3PortEncoursCompteBancaire"
        lciFrame3PortEncoursCompteBancaire.Size = New System.Drawing.Size(463, 24)
        lciFrame3PortEncoursCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEncoursCompteBancaire.Text = "Compte bancaire :"
        lciFrame3PortEncoursCompteBancaire.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEncoursCompteBancaire.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEncoursCompteBancaire.TextToControlDistance = 10
        '
        'ssFrame3PortEncours4
        '
        ssFrame3PortEncours4.CustomizationFormText = "ssFrame3PortEncours4"
        ' ss4 at 48 to 50 separates the client's identity from its bank details.
        ssFrame3PortEncours4.Location = New System.Drawing.Point(508, 48)
        ssFrame3PortEncours4.Name = "ssFrame3PortEncours4"
        ssFrame3PortEncours4.Size = New System.Drawing.Size(463, 2)
        ssFrame3PortEncours4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ssFrame3PortEncours4.Text = "ssFrame3PortEncours4"
        '
        'lciFrame3PortEncoursRib
        '
        lciFrame3PortEncoursRib.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEncoursRib.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEncoursRib.Control = lcFrame3PortEncoursRib
        lciFrame3PortEncoursRib.CustomizationFormText = "RIB :"
        ' RIB occupies 74 to 98, level with Acceptation on the left.
        lciFrame3PortEncoursRib.Location = New System.Drawing.Point(508, 74)
        lciFrame3PortEncoursRib.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEncoursRib.MinSize = New System.Drawing.Size(315, 24)
        lciFrame3PortEncoursRib.Name = "lciFrame3PortEncoursRib"
        lciFrame3PortEncoursRib.Size = New System.Drawing.Size(463, 24)
        lciFrame3PortEncoursRib.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEncoursRib.Text = "RIB :"
        lciFrame3PortEncoursRib.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEncoursRib.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEncoursRib.TextToControlDistance = 10
        '
        'lciFrame3PortEncoursAdresse
        '
        lciFrame3PortEncoursAdresse.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEncoursAdresse.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEncoursAdresse.Control = lcFrame3PortEncoursAdresse
        lciFrame3PortEncoursAdresse.CustomizationFormText = "Adesse : "
        lciFrame3PortEncoursAdresse.Location = New System.Drawing.Point(508, 100)
        lciFrame3PortEncoursAdresse.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEncoursAdresse.MinSize = New System.Drawing.Size(315, 24)
        lciFrame3PortEncoursAdresse.Name = "lciFrame3PortEncoursAdresse"
        lciFrame3PortEncoursAdresse.Size = New System.Drawing.Size(463, 24)
        lciFrame3PortEncoursAdresse.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEncoursAdresse.Text = "Adresse : "
        lciFrame3PortEncoursAdresse.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEncoursAdresse.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEncoursAdresse.TextToControlDistance = 10
        '
        'ssFrame3PortEncours1
        '
        ssFrame3PortEncours1.CustomizationFormText = "ssFrame3PortEncours1"
        ssFrame3PortEncours1.Location = New System.Drawing.Point(0, 24)
        ssFrame3PortEncours1.Name = "ssFrame3PortEncours1"
        ssFrame3PortEncours1.Size = New System.Drawing.Size(504, 2)
        ssFrame3PortEncours1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ssFrame3PortEncours1.Text = "ssFrame3PortEncours1"
        '
        'ssFrame3PortEncours2
        '
        ssFrame3PortEncours2.CustomizationFormText = "ssFrame3PortEncours2"
        ' ss2 at 98 to 100 mirrors ss5 on the left, so both columns show a rule at the same
        ' height.
        ssFrame3PortEncours2.Location = New System.Drawing.Point(508, 98)
        ssFrame3PortEncours2.Name = "ssFrame3PortEncours2"
        ssFrame3PortEncours2.Size = New System.Drawing.Size(463, 2)
        ssFrame3PortEncours2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ssFrame3PortEncours2.Text = "ssFrame3PortEncours2"
        '
        'lciFrame3PortEncoursComplement
        '
        lciFrame3PortEncoursComplement.Control = lcFrame3PortEncoursComplement
        ' This item has no bold font and a one-space caption. Its label therefore sits under the
        ' Adresse value as a second address line, with no caption showing.
        lciFrame3PortEncoursComplement.CustomizationFormText = " "
        lciFrame3PortEncoursComplement.Location = New System.Drawing.Point(508, 124)
        lciFrame3PortEncoursComplement.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEncoursComplement.MinSize = New System.Drawing.Size(315, 24)
        lciFrame3PortEncoursComplement.Name = "lciFrame3PortEncoursComplement"
        lciFrame3PortEncoursComplement.Size = New System.Drawing.Size(463, 24)
        lciFrame3PortEncoursComplement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEncoursComplement.Text = " "
        lciFrame3PortEncoursComplement.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEncoursComplement.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEncoursComplement.TextToControlDistance = 10
        '
        'lciFrame3PortEncoursCPVille
        '
        lciFrame3PortEncoursCPVille.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEncoursCPVille.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEncoursCPVille.Control = lcFrame3PortEncoursCPVille
        lciFrame3PortEncoursCPVille.CustomizationFormText = "CP - Ville : "
        ' CP - Ville occupies 148 to 172. It is two pixels higher than Catégorie on the left,
        ' because the right column has one separator fewer above it.
        lciFrame3PortEncoursCPVille.Location = New System.Drawing.Point(508, 148)
        lciFrame3PortEncoursCPVille.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEncoursCPVille.MinSize = New System.Drawing.Size(315, 24)
        lciFrame3PortEncoursCPVille.Name = "lciFrame3PortEncoursCPVille"
        lciFrame3PortEncoursCPVille.Size = New System.Drawing.Size(463, 24)
        lciFrame3PortEncoursCPVille.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEncoursCPVille.Text = "CP - Ville : "
        lciFrame3PortEncoursCPVille.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEncoursCPVille.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEncoursCPVille.TextToControlDistance = 10
        '
        'ssFrame3PortEncours3
        '
        ssFrame3PortEncours3.CustomizationFormText = "ssFrame3PortEncours4"
        ' ss3 at 172 to 174 separates the postal address from the contact lines.
        ssFrame3PortEncours3.Location = New System.Drawing.Point(508, 172)
        ssFrame3PortEncours3.Name = "ssFrame3PortEncours3"
        ssFrame3PortEncours3.Size = New System.Drawing.Size(463, 2)
        ssFrame3PortEncours3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ssFrame3PortEncours3.Text = "ssFrame3PortEncours3"
        '
        'lciFrame3PortEncoursTelephone
        '
        lciFrame3PortEncoursTelephone.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEncoursTelephone.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEncoursTelephone.Control = lcFrame3PortEncoursTelephone
        lciFrame3PortEncoursTelephone.CustomizationFormText = "lciFrame3PortEncoursTelephone"
        ' Téléphone occupies 174 to 198 and Mail 198 to 222, leaving 14 pixels for the filler.
        lciFrame3PortEncoursTelephone.Location = New System.Drawing.Point(508, 174)
        lciFrame3PortEncoursTelephone.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEncoursTelephone.MinSize = New System.Drawing.Size(315, 24)
        lciFrame3PortEncoursTelephone.Name = "lciFrame3PortEncoursTelephone"
        lciFrame3PortEncoursTelephone.Size = New System.Drawing.Size(463, 24)
        lciFrame3PortEncoursTelephone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEncoursTelephone.Text = "Téléphone : "
        lciFrame3PortEncoursTelephone.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEncoursTelephone.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEncoursTelephone.TextToControlDistance = 10
        '
        'lciFrame3PortEncoursMail
        '
        lciFrame3PortEncoursMail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEncoursMail.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEncoursMail.Control = lcFrame3PortEncoursMail
        lciFrame3PortEncoursMail.CustomizationFormText = "E-Mail : "
        lciFrame3PortEncoursMail.Location = New System.Drawing.Point(508, 198)
        lciFrame3PortEncoursMail.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEncoursMail.MinSize = New System.Drawing.Size(315, 24)
        lciFrame3PortEncoursMail.Name = "lciFrame3PortEncoursMail"
        lciFrame3PortEncoursMail.Size = New System.Drawing.Size(463, 24)
        lciFrame3PortEncoursMail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEncoursMail.Text = "E-Mail : "
        lciFrame3PortEncoursMail.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEncoursMail.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEncoursMail.TextToControlDistance = 10
        '
        'lciFrame3PortEncoursEquivalent: the amount in francs, under the dates (shown when the
        'suite shows the equivalents); lciFrame3PortEncoursLeScoreDuclient: the drawee's score.
        '
        lblFrame3PortEncoursEquivalent.Name = "lblFrame3PortEncoursEquivalent"
        ' Unlike the other value labels, this one is given no location, size or TabIndex. The
        ' layout item decides where and how large it is.
        lblFrame3PortEncoursEquivalent.StyleController = lcFrame3PortEncoursEffet
        lciFrame3PortEncoursEquivalent.Control = lblFrame3PortEncoursEquivalent
        lciFrame3PortEncoursEquivalent.CustomizationFormText = " "
        ' Equivalent occupies 174 to 198 of the left column, directly under Catégorie. No Min or
        ' Max size or constraints type is set, so the item keeps its defaults.
        lciFrame3PortEncoursEquivalent.Location = New System.Drawing.Point(0, 174)
        lciFrame3PortEncoursEquivalent.Name = "lciFrame3PortEncoursEquivalent"
        lciFrame3PortEncoursEquivalent.Size = New System.Drawing.Size(504, 24)
        lciFrame3PortEncoursEquivalent.Text = " "
        lciFrame3PortEncoursEquivalent.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEncoursEquivalent.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEncoursEquivalent.TextToControlDistance = 10
        ' ContentVisible False hides the caption and label but keeps the item's slot in the
        ' layout. Showing it later does not move the rows around it.
        lciFrame3PortEncoursEquivalent.ContentVisible = False
        ' The score label is set up like the Equivalent label: no location, size or TabIndex of
        ' its own.
        lblFrame3PortEncoursLeScoreDuclient.Name = "lblFrame3PortEncoursLeScoreDuclient"
        lblFrame3PortEncoursLeScoreDuclient.StyleController = lcFrame3PortEncoursEffet
        lciFrame3PortEncoursLeScoreDuclient.Control = lblFrame3PortEncoursLeScoreDuclient
        lciFrame3PortEncoursLeScoreDuclient.CustomizationFormText = "Score du client : "
        ' Score occupies 198 to 222. With Equivalent above it, the left column is then stacked row
        ' for row like the right one down to 222.
        lciFrame3PortEncoursLeScoreDuclient.Location = New System.Drawing.Point(0, 198)
        lciFrame3PortEncoursLeScoreDuclient.Name = "lciFrame3PortEncoursLeScoreDuclient"
        lciFrame3PortEncoursLeScoreDuclient.Size = New System.Drawing.Size(504, 24)
        lciFrame3PortEncoursLeScoreDuclient.Text = "Score du client : "
        lciFrame3PortEncoursLeScoreDuclient.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEncoursLeScoreDuclient.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEncoursLeScoreDuclient.TextToControlDistance = 10
        ' Also starts hidden, keeping its slot, like the Equivalent row.
        lciFrame3PortEncoursLeScoreDuclient.ContentVisible = False
        '
        'esiFrame3PortEncours1
        '
        esiFrame3PortEncours1.CustomizationFormText = "EmptySpaceItem1"
        ' The left filler occupies 222 to 236, 14 pixels, ending at the group's height as the
        ' right filler does.
        esiFrame3PortEncours1.Location = New System.Drawing.Point(0, 222)
        ' A 1-by-1 minimum lets the filler shrink to almost nothing, so it yields space before any
        ' 24-pixel row has to.
        esiFrame3PortEncours1.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3PortEncours1.Name = "esiFrame3PortEncours1"
        esiFrame3PortEncours1.Size = New System.Drawing.Size(504, 14)
        esiFrame3PortEncours1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3PortEncours1.Text = "esiFrame3PortEncours1"
        ' A zero text size gives the filler no caption area.
        esiFrame3PortEncours1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiFrame3PortEncours2
        '
        esiFrame3PortEncours2.CustomizationFormText = "EmptySpaceItem8"
        ' The right column stacks CodeClient 0-24, Nom 24-48, ssFrame3PortEncours4 48-50,
        ' CompteBancaire 50-74, Rib 74-98, ssFrame3PortEncours2 98-100, Adresse 100-124,
        ' Complement 124-148, CPVille 148-172, ssFrame3PortEncours3 172-174, Telephone 174-198,
        ' Mail 198-222, and this filler 222-236 (14 px). The filler must end exactly at 236.
        esiFrame3PortEncours2.Location = New System.Drawing.Point(508, 222)
        ' Same one-pixel minimum as the left filler, so both columns give way evenly at the
        ' bottom.
        esiFrame3PortEncours2.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3PortEncours2.Name = "esiFrame3PortEncours2"
        esiFrame3PortEncours2.Size = New System.Drawing.Size(463, 14)
        esiFrame3PortEncours2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3PortEncours2.Text = "esiFrame3PortEncours2"
        esiFrame3PortEncours2.TextSize = New System.Drawing.Size(0, 0)

#End Region

#End Region

#Region "Barre de service Frame 3 Port En Cours"

#Region "Frame 3 Port Barre de service Bordeaux"

        '
        'lcFrame3PortEncoursTurboRating
        '
        lcFrame3PortEncoursTurboRating.AllowCustomizationMenu = False
        lcFrame3PortEncoursTurboRating.Appearance.DisabledLayoutGroupCaption.ForeColor = System.Drawing.SystemColors.GrayText
        lcFrame3PortEncoursTurboRating.Appearance.DisabledLayoutGroupCaption.Options.UseForeColor = True
        lcFrame3PortEncoursTurboRating.Appearance.DisabledLayoutItem.ForeColor = System.Drawing.SystemColors.GrayText
        lcFrame3PortEncoursTurboRating.Appearance.DisabledLayoutItem.Options.UseForeColor = True
        ' The risk panel is the bar's only child control. The notice text is a SimpleLabelItem
        ' drawn by the layout itself, with no control behind it.
        lcFrame3PortEncoursTurboRating.Controls.Add(pcFrame3PortEncoursTurboRating)
        ' Docked to the top at 46 pixels, the height the main layout's location (0, 46) starts
        ' below.
        lcFrame3PortEncoursTurboRating.Dock = System.Windows.Forms.DockStyle.Top
        lcFrame3PortEncoursTurboRating.Location = New System.Drawing.Point(0, 0)
        lcFrame3PortEncoursTurboRating.Name = "lcFrame3PortEncoursTurboRating"
        ' The bar's root group holds just two items side by side, the notice and the risk panel.
        lcFrame3PortEncoursTurboRating.Root = lcgFrame3PortEncoursTurboRating
        lcFrame3PortEncoursTurboRating.Size = New System.Drawing.Size(971, 46)
        lcFrame3PortEncoursTurboRating.TabIndex = 5
        lcFrame3PortEncoursTurboRating.Text = "lcFrame2DemarrageSauvegarde"
        '
        'pcFrame3PortEncoursTurboRating
        '
        pcFrame3PortEncoursTurboRating.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The Fill group is added before the Top-docked risk label. WinForms docks the last-added
        ' control first, so the risk label takes the top 17 pixels and the group fills the 26
        ' below: 17 + 26 = 43, the panel's height.
        pcFrame3PortEncoursTurboRating.Controls.Add(kgFrame3PortEncoursTurboRatingScoreTendance)
        pcFrame3PortEncoursTurboRating.Controls.Add(lbcFrame3PortEncoursTurboRatingRisque)
        ' The panel's location is where its item places it within the bar, at the right, after the
        ' item's 5-pixel left padding.
        pcFrame3PortEncoursTurboRating.Location = New System.Drawing.Point(740, 2)
        pcFrame3PortEncoursTurboRating.Name = "pcFrame3PortEncoursTurboRating"
        ' 230 by 43, the space the 236-by-44 item leaves after its padding.
        pcFrame3PortEncoursTurboRating.Size = New System.Drawing.Size(230, 43)
        pcFrame3PortEncoursTurboRating.TabIndex = 6
        '
        'kgFrame3PortEncoursTurboRatingScoreTendance
        '
        kgFrame3PortEncoursTurboRatingScoreTendance.Dock = System.Windows.Forms.DockStyle.Fill
        kgFrame3PortEncoursTurboRatingScoreTendance.Location = New System.Drawing.Point(0, 17)
        kgFrame3PortEncoursTurboRatingScoreTendance.Name = "kgFrame3PortEncoursTurboRatingScoreTendance"
        kgFrame3PortEncoursTurboRatingScoreTendance.Panel.Controls.Add(lcFrame3PortEncoursTurboRatingScoreTendance)
        ' 230 by 26, the height left under the 17-pixel risk label.
        kgFrame3PortEncoursTurboRatingScoreTendance.Size = New System.Drawing.Size(230, 26)
        kgFrame3PortEncoursTurboRatingScoreTendance.StateNormal.Border.Color1 = System.Drawing.Color.Black
        ' Borders are drawn on all four sides in black, framing the date, score and trend row.
        kgFrame3PortEncoursTurboRatingScoreTendance.StateNormal.Border.DrawBorders = CType((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        kgFrame3PortEncoursTurboRatingScoreTendance.TabIndex = 4
        '
        'lcFrame3PortEncoursTurboRatingScoreTendance
        '
        lcFrame3PortEncoursTurboRatingScoreTendance.AllowCustomizationMenu = False
        lcFrame3PortEncoursTurboRatingScoreTendance.Appearance.DisabledLayoutGroupCaption.ForeColor = System.Drawing.SystemColors.GrayText
        lcFrame3PortEncoursTurboRatingScoreTendance.Appearance.DisabledLayoutGroupCaption.Options.UseForeColor = True
        lcFrame3PortEncoursTurboRatingScoreTendance.Appearance.DisabledLayoutItem.ForeColor = System.Drawing.SystemColors.GrayText
        lcFrame3PortEncoursTurboRatingScoreTendance.Appearance.DisabledLayoutItem.Options.UseForeColor = True
        ' Scrolling is off, so the 24-pixel row never shows scroll bars when the panel is tight.
        lcFrame3PortEncoursTurboRatingScoreTendance.AutoScroll = False
        lcFrame3PortEncoursTurboRatingScoreTendance.Controls.Add(peFrame3PortEncoursTurboRatingTendance)
        lcFrame3PortEncoursTurboRatingScoreTendance.Controls.Add(lbcFrame3PortEncoursTurboRatingScore)
        lcFrame3PortEncoursTurboRatingScoreTendance.Controls.Add(lcFrame3PortEncoursTurboRatingDateScore)
        lcFrame3PortEncoursTurboRatingScoreTendance.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3PortEncoursTurboRatingScoreTendance.Location = New System.Drawing.Point(0, 0)
        lcFrame3PortEncoursTurboRatingScoreTendance.Name = "lcFrame3PortEncoursTurboRatingScoreTendance"
        lcFrame3PortEncoursTurboRatingScoreTendance.Root = lcgFrame3PortEncoursTurboRatingScoreTendance
        ' 228 by 24, the group's 230 by 26 less one pixel of border on each side. The inner items
        ' add up to the same 228.
        lcFrame3PortEncoursTurboRatingScoreTendance.Size = New System.Drawing.Size(228, 24)
        lcFrame3PortEncoursTurboRatingScoreTendance.TabIndex = 6
        lcFrame3PortEncoursTurboRatingScoreTendance.Text = "lcFrame2DemarrageIntervention"
        '
        'peFrame3PortEncoursTurboRatingTendance
        '
        peFrame3PortEncoursTurboRatingTendance.Location = New System.Drawing.Point(193, 1)
        peFrame3PortEncoursTurboRatingTendance.Name = "peFrame3PortEncoursTurboRatingTendance"
        peFrame3PortEncoursTurboRatingTendance.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        peFrame3PortEncoursTurboRatingTendance.Properties.Appearance.Options.UseBackColor = True
        peFrame3PortEncoursTurboRatingTendance.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' A one-space null text keeps the picture box blank instead of showing a placeholder when
        ' no image is set.
        peFrame3PortEncoursTurboRatingTendance.Properties.NullText = " "
        ' Read-only with no context menu, so the user cannot load, paste or clear an image.
        peFrame3PortEncoursTurboRatingTendance.Properties.ReadOnly = True
        peFrame3PortEncoursTurboRatingTendance.Properties.ShowMenu = False
        peFrame3PortEncoursTurboRatingTendance.Size = New System.Drawing.Size(35, 23)
        peFrame3PortEncoursTurboRatingTendance.StyleController = lcFrame3PortEncoursTurboRatingScoreTendance
        peFrame3PortEncoursTurboRatingTendance.TabIndex = 6
        ' The trend picture starts hidden; its item still holds the rightmost 36 pixels of the
        ' row.
        peFrame3PortEncoursTurboRatingTendance.Visible = False
        '
        'lbcFrame3PortEncoursTurboRatingScore
        '
        lbcFrame3PortEncoursTurboRatingScore.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        ' The score starts in green, and UseForeColor must be set for that colour to apply.
        lbcFrame3PortEncoursTurboRatingScore.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        lbcFrame3PortEncoursTurboRatingScore.Appearance.Options.UseFont = True
        lbcFrame3PortEncoursTurboRatingScore.Appearance.Options.UseForeColor = True
        lbcFrame3PortEncoursTurboRatingScore.Appearance.Options.UseTextOptions = True
        lbcFrame3PortEncoursTurboRatingScore.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Vertical auto-size lets the label grow in height to fit its text while its width stays
        ' set by the layout.
        lbcFrame3PortEncoursTurboRatingScore.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        ' The score sits in the middle slot, 143 to 192, between the date and the trend.
        lbcFrame3PortEncoursTurboRatingScore.Location = New System.Drawing.Point(149, 1)
        lbcFrame3PortEncoursTurboRatingScore.Name = "lbcFrame3PortEncoursTurboRatingScore"
        lbcFrame3PortEncoursTurboRatingScore.Size = New System.Drawing.Size(38, 23)
        lbcFrame3PortEncoursTurboRatingScore.StyleController = lcFrame3PortEncoursTurboRatingScoreTendance
        lbcFrame3PortEncoursTurboRatingScore.TabIndex = 5
        '
        'lcFrame3PortEncoursTurboRatingDateScore
        '
        lcFrame3PortEncoursTurboRatingDateScore.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lcFrame3PortEncoursTurboRatingDateScore.Appearance.Options.UseFont = True
        lcFrame3PortEncoursTurboRatingDateScore.Appearance.Options.UseTextOptions = True
        lcFrame3PortEncoursTurboRatingDateScore.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        lcFrame3PortEncoursTurboRatingDateScore.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        ' The date label takes the left slot, 0 to 143, the widest of the three.
        lcFrame3PortEncoursTurboRatingDateScore.Location = New System.Drawing.Point(6, 1)
        lcFrame3PortEncoursTurboRatingDateScore.Name = "lcFrame3PortEncoursTurboRatingDateScore"
        lcFrame3PortEncoursTurboRatingDateScore.Size = New System.Drawing.Size(132, 23)
        lcFrame3PortEncoursTurboRatingDateScore.StyleController = lcFrame3PortEncoursTurboRatingScoreTendance
        lcFrame3PortEncoursTurboRatingDateScore.TabIndex = 4
        '
        'lcgFrame3PortEncoursTurboRatingScoreTendance
        '
        lcgFrame3PortEncoursTurboRatingScoreTendance.CustomizationFormText = "LayoutControlGroup13"
        ' No borders on this inner group: the toolkit group around it already draws the frame.
        lcgFrame3PortEncoursTurboRatingScoreTendance.GroupBordersVisible = False
        lcgFrame3PortEncoursTurboRatingScoreTendance.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3PortEncoursTurboRatingTendance, _
         lciFrame3PortEncoursTurboRatingScore, lciFrame3PortEncoursTurboRatingDateScore})
        lcgFrame3PortEncoursTurboRatingScoreTendance.Location = New System.Drawing.Point(0, 0)
        lcgFrame3PortEncoursTurboRatingScoreTendance.Name = "lcgFrame3PortEncoursTurboRatingScoreTendance"
        lcgFrame3PortEncoursTurboRatingScoreTendance.Size = New System.Drawing.Size(228, 24)
        ' Zero spacing lets the three slots fill the 228 pixels exactly: 143 + 49 + 36.
        lcgFrame3PortEncoursTurboRatingScoreTendance.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3PortEncoursTurboRatingScoreTendance.Text = "lcgFrame3PortEncoursTurboRatingScoreTendance"
        lcgFrame3PortEncoursTurboRatingScoreTendance.TextVisible = False
        '
        'lciFrame3PortEncoursTurboRatingTendance
        '
        lciFrame3PortEncoursTurboRatingTendance.Control = peFrame3PortEncoursTurboRatingTendance
        lciFrame3PortEncoursTurboRatingTendance.CustomizationFormText = "lciFrame3PortEncoursTurboRatingTendance"
        ' The trend slot begins at 192, where the score slot ends.
        lciFrame3PortEncoursTurboRatingTendance.Location = New System.Drawing.Point(192, 0)
        lciFrame3PortEncoursTurboRatingTendance.MinSize = New System.Drawing.Size(31, 20)
        ' The item is registered under a name containing PortClients, not PortEncours. Any search
        ' by name must use this exact string.
        lciFrame3PortEncoursTurboRatingTendance.Name = "lciFrame3PortClientsTurboRatingTendance"
        ' No padding, so the 35-pixel picture fills its 36-pixel slot almost fully.
        lciFrame3PortEncoursTurboRatingTendance.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lciFrame3PortEncoursTurboRatingTendance.Size = New System.Drawing.Size(36, 24)
        lciFrame3PortEncoursTurboRatingTendance.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEncoursTurboRatingTendance.Text = "lciFrame3PortClientsTurboRatingTendance"
        lciFrame3PortEncoursTurboRatingTendance.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEncoursTurboRatingTendance.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3PortEncoursTurboRatingTendance.TextToControlDistance = 0
        ' Captions are hidden on all three inner items, so each control takes its whole slot.
        lciFrame3PortEncoursTurboRatingTendance.TextVisible = False
        '
        'lciFrame3PortEncoursTurboRatingScore
        '
        lciFrame3PortEncoursTurboRatingScore.AppearanceItemCaption.Options.UseTextOptions = True
        lciFrame3PortEncoursTurboRatingScore.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        lciFrame3PortEncoursTurboRatingScore.Control = lbcFrame3PortEncoursTurboRatingScore
        lciFrame3PortEncoursTurboRatingScore.CustomizationFormText = "lciFrame3PortEncoursTurboRatingScore"
        ' The score slot, 49 wide, sits between date (0 to 143) and trend (192 to 228).
        lciFrame3PortEncoursTurboRatingScore.Location = New System.Drawing.Point(143, 0)
        lciFrame3PortEncoursTurboRatingScore.MinSize = New System.Drawing.Size(21, 14)
        lciFrame3PortEncoursTurboRatingScore.Name = "lciFrame3PortEncoursTurboRatingScore"
        ' Five pixels left and right keep the score clear of its neighbours.
        lciFrame3PortEncoursTurboRatingScore.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 0, 0)
        lciFrame3PortEncoursTurboRatingScore.Size = New System.Drawing.Size(49, 24)
        lciFrame3PortEncoursTurboRatingScore.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEncoursTurboRatingScore.Text = "lciFrame3PortEncoursTurboRatingScore"
        lciFrame3PortEncoursTurboRatingScore.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEncoursTurboRatingScore.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3PortEncoursTurboRatingScore.TextToControlDistance = 0
        lciFrame3PortEncoursTurboRatingScore.TextVisible = False
        '
        'lciFrame3PortEncoursTurboRatingDateScore
        '
        lciFrame3PortEncoursTurboRatingDateScore.AppearanceItemCaption.Options.UseTextOptions = True
        lciFrame3PortEncoursTurboRatingDateScore.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        lciFrame3PortEncoursTurboRatingDateScore.Control = lcFrame3PortEncoursTurboRatingDateScore
        lciFrame3PortEncoursTurboRatingDateScore.CustomizationFormText = "lciFrame3PortEncoursTurboRatingDateScore"
        lciFrame3PortEncoursTurboRatingDateScore.Location = New System.Drawing.Point(0, 0)
        lciFrame3PortEncoursTurboRatingDateScore.MinSize = New System.Drawing.Size(21, 14)
        lciFrame3PortEncoursTurboRatingDateScore.Name = "lciFrame3PortEncoursTurboRatingDateScore"
        lciFrame3PortEncoursTurboRatingDateScore.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 0, 0)
        ' 143 wide, starting at 0, with the same 5-pixel side padding as the score.
        lciFrame3PortEncoursTurboRatingDateScore.Size = New System.Drawing.Size(143, 24)
        lciFrame3PortEncoursTurboRatingDateScore.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEncoursTurboRatingDateScore.Text = "lciFrame3PortEncoursTurboRatingDateScore"
        lciFrame3PortEncoursTurboRatingDateScore.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEncoursTurboRatingDateScore.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3PortEncoursTurboRatingDateScore.TextToControlDistance = 0
        lciFrame3PortEncoursTurboRatingDateScore.TextVisible = False
        '
        'lbcFrame3PortEncoursTurboRatingRisque
        '
        lbcFrame3PortEncoursTurboRatingRisque.Appearance.BackColor = System.Drawing.Color.Black
        ' The risk band shows white bold text on black; each appearance value applies only because
        ' its Use option is set.
        lbcFrame3PortEncoursTurboRatingRisque.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lbcFrame3PortEncoursTurboRatingRisque.Appearance.ForeColor = System.Drawing.Color.White
        lbcFrame3PortEncoursTurboRatingRisque.Appearance.Options.UseBackColor = True
        lbcFrame3PortEncoursTurboRatingRisque.Appearance.Options.UseFont = True
        lbcFrame3PortEncoursTurboRatingRisque.Appearance.Options.UseForeColor = True
        lbcFrame3PortEncoursTurboRatingRisque.Appearance.Options.UseTextOptions = True
        lbcFrame3PortEncoursTurboRatingRisque.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        lbcFrame3PortEncoursTurboRatingRisque.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        ' Docked to the top of the risk panel, 17 pixels high, above the framed row.
        lbcFrame3PortEncoursTurboRatingRisque.Dock = System.Windows.Forms.DockStyle.Top
        lbcFrame3PortEncoursTurboRatingRisque.Location = New System.Drawing.Point(0, 0)
        lbcFrame3PortEncoursTurboRatingRisque.Name = "lbcFrame3PortEncoursTurboRatingRisque"
        lbcFrame3PortEncoursTurboRatingRisque.Size = New System.Drawing.Size(230, 17)
        lbcFrame3PortEncoursTurboRatingRisque.TabIndex = 5
        ' The risk band is created with this text and shows it until other code sets one.
        lbcFrame3PortEncoursTurboRatingRisque.Text = "N.C"
        '
        'lcgFrame3PortEncoursTurboRating
        '
        lcgFrame3PortEncoursTurboRating.CustomizationFormText = "Root"
        ' The notice takes the left part of the bar and the risk panel the right part; their
        ' widths add up to 969.
        lcgFrame3PortEncoursTurboRating.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3PortEncoursTurboRatingRisque, _
         sliFrame3PortEncoursTurboRatingLesInformationsTurboRating})
        lcgFrame3PortEncoursTurboRating.Location = New System.Drawing.Point(0, 0)
        lcgFrame3PortEncoursTurboRating.Name = "lcgFrame3PortEncoursTurboRating"
        lcgFrame3PortEncoursTurboRating.Size = New System.Drawing.Size(971, 46)
        lcgFrame3PortEncoursTurboRating.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3PortEncoursTurboRating.Text = "lcgFrame3PortEncoursTurboRating"
        lcgFrame3PortEncoursTurboRating.TextVisible = False
        ' No group border, so the bar shows only its text and the risk panel.
        lcgFrame3PortEncoursTurboRating.GroupBordersVisible = False
        '
        'lciFrame3PortEncoursTurboRatingRisque
        '
        lciFrame3PortEncoursTurboRatingRisque.Control = pcFrame3PortEncoursTurboRating
        lciFrame3PortEncoursTurboRatingRisque.CustomizationFormText = "lciFrame3PortEncoursTurboRatingRisque"
        ' Placed at 733, right after the 733-pixel notice item.
        lciFrame3PortEncoursTurboRatingRisque.Location = New System.Drawing.Point(733, 0)
        ' MaxSize equals MinSize, so the risk item is fixed at 236 by 44. When the bar resizes,
        ' only the notice item changes width.
        lciFrame3PortEncoursTurboRatingRisque.MaxSize = New System.Drawing.Size(236, 44)
        lciFrame3PortEncoursTurboRatingRisque.MinSize = New System.Drawing.Size(236, 44)
        lciFrame3PortEncoursTurboRatingRisque.Name = "lciFrame3PortEncoursTurboRatingRisque"
        ' Five pixels of left padding separate the risk panel from the notice text.
        lciFrame3PortEncoursTurboRatingRisque.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 0, 0, 0)
        lciFrame3PortEncoursTurboRatingRisque.Size = New System.Drawing.Size(236, 44)
        lciFrame3PortEncoursTurboRatingRisque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEncoursTurboRatingRisque.Text = "lciFrame3PortEncoursTurboRatingRisque"
        lciFrame3PortEncoursTurboRatingRisque.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEncoursTurboRatingRisque.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3PortEncoursTurboRatingRisque.TextToControlDistance = 0
        lciFrame3PortEncoursTurboRatingRisque.TextVisible = False
        '
        'sliFrame3PortEncoursTurboRatingLesInformationsTurboRating
        '
        sliFrame3PortEncoursTurboRatingLesInformationsTurboRating.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        sliFrame3PortEncoursTurboRatingLesInformationsTurboRating.AppearanceItemCaption.Options.UseFont = True
        sliFrame3PortEncoursTurboRatingLesInformationsTurboRating.CustomizationFormText = "Les informations Ellisphere sont mises à jours quotidiennement."
        sliFrame3PortEncoursTurboRatingLesInformationsTurboRating.Location = New System.Drawing.Point(0, 0)
        ' The notice cannot shrink below 399 by 30, a little more than its 389-by-20 text area.
        sliFrame3PortEncoursTurboRatingLesInformationsTurboRating.MinSize = New System.Drawing.Size(399, 30)
        sliFrame3PortEncoursTurboRatingLesInformationsTurboRating.Name = "sliFrame3PortEncoursTurboRatingLesInformationsTurboRating"
        ' 733 by 44, starting at 0, the bar's width left of the fixed risk item.
        sliFrame3PortEncoursTurboRatingLesInformationsTurboRating.Size = New System.Drawing.Size(733, 44)
        sliFrame3PortEncoursTurboRatingLesInformationsTurboRating.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        sliFrame3PortEncoursTurboRatingLesInformationsTurboRating.Text = "Les informations Ellisphere sont mises à jours quotidiennement."
        ' The notice's text area is fixed at 389 by 20.
        sliFrame3PortEncoursTurboRatingLesInformationsTurboRating.TextSize = New System.Drawing.Size(389, 20)

#End Region

#End Region

#End Region

#Region "Panel Frame 3 Port En Cours"

#Region "Panel Frame 3 Port Bordeaux"

        '
        'pcFrame3PortEncoursEffet
        '
        pcFrame3PortEncoursEffet.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The Fill layout is added before the Top-docked bar. Docking handles the bar first,
        ' giving it the top 46 pixels and leaving the remaining 236 to the two columns.
        pcFrame3PortEncoursEffet.Controls.Add(lcFrame3PortEncoursEffet)
        pcFrame3PortEncoursEffet.Controls.Add(lcFrame3PortEncoursTurboRating)
        ' The outer panel fills kpFrame3_131 wholly.
        pcFrame3PortEncoursEffet.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3PortEncoursEffet.Location = New System.Drawing.Point(0, 0)
        pcFrame3PortEncoursEffet.Name = "pcFrame3PortEncoursEffet"
        ' 282 pixels tall: the 46 of the bar plus the 236 of the columns.
        pcFrame3PortEncoursEffet.Size = New System.Drawing.Size(971, 282)
        pcFrame3PortEncoursEffet.TabIndex = 6

        ' The only link to the main form: everything built above becomes visible through this
        ' panel.
        gfrmMainForm.kpFrame3_131.Controls.Add(pcFrame3PortEncoursEffet)

#End Region

#End Region

#End Region

#End Region

        ' EndInit on the main layout control realises its items and groups with the sizes and
        ' links set above.
        CType(lcFrame3PortEncoursEffet, System.ComponentModel.ISupportInitialize).EndInit()
        ' False defers the layout pass; the final ResumeLayout(True) calls on the outer panel and
        ' its host perform it once for the whole tree.
        lcFrame3PortEncoursEffet.ResumeLayout(False)
        CType(lcgFrame3PortEncours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEncoursMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEncoursCreation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEncoursAcceptation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEncoursRefTireur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEncoursEcheance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEncoursRefTire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEncoursCategorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ssFrame3PortEncours5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ssFrame3PortEncours6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEncoursCodeClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(splitterFrame3PortEncours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEncoursNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEncoursCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ssFrame3PortEncours4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEncoursRib, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEncoursAdresse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ssFrame3PortEncours1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ssFrame3PortEncours2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEncoursComplement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEncoursCPVille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ssFrame3PortEncours3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEncoursTelephone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEncoursMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3PortEncours1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3PortEncours2, System.ComponentModel.ISupportInitialize).EndInit()
        ' The bar is ended the same way as the main layout: EndInit first, then ResumeLayout
        ' without relayout.
        CType(lcFrame3PortEncoursTurboRating, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3PortEncoursTurboRating.ResumeLayout(False)
        CType(pcFrame3PortEncoursTurboRating, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3PortEncoursTurboRating.ResumeLayout(False)
        ' The toolkit group's inner Panel is ended before the group itself, the reverse of the
        ' order they were begun in.
        CType(kgFrame3PortEncoursTurboRatingScoreTendance.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        kgFrame3PortEncoursTurboRatingScoreTendance.Panel.ResumeLayout(False)
        CType(kgFrame3PortEncoursTurboRatingScoreTendance, System.ComponentModel.ISupportInitialize).EndInit()
        kgFrame3PortEncoursTurboRatingScoreTendance.ResumeLayout(False)
        CType(lcFrame3PortEncoursTurboRatingScoreTendance, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3PortEncoursTurboRatingScoreTendance.ResumeLayout(False)
        ' The trend editor's Properties close their initialisation after the editor's hosts have
        ' been resumed.
        CType(peFrame3PortEncoursTurboRatingTendance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3PortEncoursTurboRatingScoreTendance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEncoursTurboRatingTendance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEncoursTurboRatingScore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEncoursTurboRatingDateScore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3PortEncoursTurboRating, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEncoursTurboRatingRisque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(sliFrame3PortEncoursTurboRatingLesInformationsTurboRating, System.ComponentModel.ISupportInitialize).EndInit()
        ' The outer panel is ended last of the components, after everything inside it.
        CType(pcFrame3PortEncoursEffet, System.ComponentModel.ISupportInitialize).EndInit()
        ' True here performs the pending layout of the outer panel, docking the bar and the
        ' columns at once.
        pcFrame3PortEncoursEffet.ResumeLayout(True)
        ' Resuming the host last, with layout, sizes the outer panel to kpFrame3_131 and shows the
        ' finished detail panel.
        gfrmMainForm.kpFrame3_131.ResumeLayout(True)

    End Sub

#End Region

End Module

' Builds in code a read-only detail panel: a 46-pixel header bar above a two-column grid of
' captioned value labels, and attaches it to gfrmMainForm.kpFrame3_11.
' CreerDetailPORT_PORTEFEUILLE puts a new instance of every control and layout item into the
' Details module fields. It then opens an initialization batch on all of them, sets their geometry
' and appearance, nests them, and closes the batch from the inner containers outward. The left
' column holds the amount, due date, creation, acceptance, drawer and drawee references and
' category. The right column holds the client code, name, bank account, RIB, address, complement,
' postal code and city, phone and e-mail, with a draggable splitter between the columns. No value
' text is assigned here, except the header's risk label, which starts at "N.C", and the trend
' picture, which starts hidden.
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


#Region "PORTEFEUILLE"

#Region "FEUILLE_PORT_PORTEFEUILLE"

    ''' <summary>
    ''' Takes no arguments and returns nothing; its only effects are on the module fields and on
    ''' gfrmMainForm.kpFrame3_11. gfrmMainForm and its kpFrame3_11 must already exist, or the
    ''' SuspendLayout call on the container throws NullReferenceException. Each call overwrites the
    ''' fields with new controls and adds one more built panel to that container's Controls
    ''' collection. A control built by an earlier call stays wherever it was parented.
    ''' </summary>
    Public Sub CreerDetailPORT_PORTEFEUILLE()

#Region "Variables"

        ' Every field is given a fresh instance before any property is set, because later steps
        ' link them to each other: items point at labels, groups list items, and containers add
        ' children. Reordering a property block ahead of its New would touch the previous instance
        ' or Nothing.
        lcFrame3PortEnAttenteEffet = New DevExpress.XtraLayout.LayoutControl
        lcFrame3PortEnAttenteCategorie = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEnAttenteRefTire = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEnAttenteEcheance = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEnAttenteRefTireur = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEnAttenteAcceptation = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEnAttenteCreation = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEnAttenteMontant = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEnAttenteTelephone = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEnAttenteComplement = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEnAttenteMail = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEnAttenteCPVille = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEnAttenteNom = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEnAttenteAdresse = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEnAttenteRib = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEnAttenteCompteBancaire = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEnAttenteCodeClient = New DevExpress.XtraEditors.LabelControl
        lcgFrame3PortEnAttente = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3PortEnAttenteMontant = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortEnAttenteCreation = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortEnAttenteAcceptation = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortEnAttenteRefTireur = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortEnAttenteEcheance = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortEnAttenteRefTire = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortEnAttenteCategorie = New DevExpress.XtraLayout.LayoutControlItem
        ssFrame3PortEnAttente5 = New DevExpress.XtraLayout.SimpleSeparator
        ssFrame3PortEnAttente6 = New DevExpress.XtraLayout.SimpleSeparator
        lciFrame3PortEnAttenteCodeClient = New DevExpress.XtraLayout.LayoutControlItem
        splitterFrame3PortEnAttente = New DevExpress.XtraLayout.SplitterItem
        lciFrame3PortEnAttenteNom = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortEnAttenteCompteBancaire = New DevExpress.XtraLayout.LayoutControlItem
        ssFrame3PortEnAttente4 = New DevExpress.XtraLayout.SimpleSeparator
        lciFrame3PortEnAttenteRib = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortEnAttenteAdresse = New DevExpress.XtraLayout.LayoutControlItem
        ssFrame3PortEnAttente1 = New DevExpress.XtraLayout.SimpleSeparator
        ssFrame3PortEnAttente2 = New DevExpress.XtraLayout.SimpleSeparator
        lciFrame3PortEnAttenteComplement = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortEnAttenteCPVille = New DevExpress.XtraLayout.LayoutControlItem
        ssFrame3PortEnAttente3 = New DevExpress.XtraLayout.SimpleSeparator
        lciFrame3PortEnAttenteTelephone = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortEnAttenteMail = New DevExpress.XtraLayout.LayoutControlItem
        esiFrame3PortEnAttente1 = New DevExpress.XtraLayout.EmptySpaceItem
        esiFrame3PortEnAttente2 = New DevExpress.XtraLayout.EmptySpaceItem
        ' This second layout control and the objects after it make up the header bar. They are
        ' built independently of the grid above and only meet it when both are added to
        ' pcFrame3PortEnAttenteEffet.
        lcFrame3PortEnAttenteTurboRating = New DevExpress.XtraLayout.LayoutControl
        pcFrame3PortEnAttenteTurboRating = New DevExpress.XtraEditors.PanelControl
        ' A Krypton toolkit group is used here only as a bordered frame around the score and trend
        ' row. Its inner Panel is a separate control that gets its own init and layout calls.
        kgFrame3PortEnAttenteTurboRatingScoreTendance = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        lcFrame3PortEnAttenteTurboRatingScoreTendance = New DevExpress.XtraLayout.LayoutControl
        peFrame3PortEnAttenteTurboRatingTendance = New DevExpress.XtraEditors.PictureEdit
        lbcFrame3PortEnAttenteTurboRatingScore = New DevExpress.XtraEditors.LabelControl
        lcFrame3PortEnAttenteTurboRatingDateScore = New DevExpress.XtraEditors.LabelControl
        lcgFrame3PortEnAttenteTurboRatingScoreTendance = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3PortEnAttenteTurboRatingTendance = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortEnAttenteTurboRatingScore = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortEnAttenteTurboRatingDateScore = New DevExpress.XtraLayout.LayoutControlItem
        lbcFrame3PortEnAttenteTurboRatingRisque = New DevExpress.XtraEditors.LabelControl
        lcgFrame3PortEnAttenteTurboRating = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3PortEnAttenteTurboRatingRisque = New DevExpress.XtraLayout.LayoutControlItem
        sliFrame3PortEnAttenteTurboRatingLesInformationsTurboRating = New DevExpress.XtraLayout.SimpleLabelItem
        ' Created last, but it becomes the parent of both layout controls and the single control
        ' handed to the main form container.
        pcFrame3PortEnAttenteEffet = New DevExpress.XtraEditors.PanelControl

#End Region

        ' BeginInit puts each component into batch mode so that property assignments do not
        ' trigger intermediate recalculation. SuspendLayout does the same for child placement on
        ' containers. Every BeginInit and SuspendLayout here is matched by an EndInit or
        ' ResumeLayout near the end of the method, so any early exit added between them would
        ' leave components half-initialized.
        CType(lcFrame3PortEnAttenteEffet, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3PortEnAttenteEffet.SuspendLayout()
        CType(lcgFrame3PortEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEnAttenteMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEnAttenteCreation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEnAttenteAcceptation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEnAttenteRefTireur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEnAttenteEcheance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEnAttenteRefTire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEnAttenteCategorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ssFrame3PortEnAttente5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ssFrame3PortEnAttente6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEnAttenteCodeClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(splitterFrame3PortEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEnAttenteNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEnAttenteCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ssFrame3PortEnAttente4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEnAttenteRib, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEnAttenteAdresse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ssFrame3PortEnAttente1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ssFrame3PortEnAttente2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEnAttenteComplement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEnAttenteCPVille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ssFrame3PortEnAttente3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEnAttenteTelephone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEnAttenteMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3PortEnAttente1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(esiFrame3PortEnAttente2, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The header's nested containers (layout control, panel, Krypton group and its panel,
        ' inner layout control) are each suspended, because each one owns children whose docking
        ' or item layout would otherwise recompute on every assignment.
        CType(lcFrame3PortEnAttenteTurboRating, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3PortEnAttenteTurboRating.SuspendLayout()
        CType(pcFrame3PortEnAttenteTurboRating, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3PortEnAttenteTurboRating.SuspendLayout()
        CType(kgFrame3PortEnAttenteTurboRatingScoreTendance, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The Krypton group and its Panel both implement ISupportInitialize and are batched
        ' separately. The Panel is the actual parent of the inner layout control.
        CType(kgFrame3PortEnAttenteTurboRatingScoreTendance.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        kgFrame3PortEnAttenteTurboRatingScoreTendance.Panel.SuspendLayout()
        kgFrame3PortEnAttenteTurboRatingScoreTendance.SuspendLayout()
        CType(lcFrame3PortEnAttenteTurboRatingScoreTendance, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3PortEnAttenteTurboRatingScoreTendance.SuspendLayout()
        ' For the picture edit, the batch is opened on its Properties object, which holds the
        ' editor settings configured further down.
        CType(peFrame3PortEnAttenteTurboRatingTendance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3PortEnAttenteTurboRatingScoreTendance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEnAttenteTurboRatingTendance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEnAttenteTurboRatingScore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEnAttenteTurboRatingDateScore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3PortEnAttenteTurboRating, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEnAttenteTurboRatingRisque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(sliFrame3PortEnAttenteTurboRatingLesInformationsTurboRating, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3PortEnAttenteEffet, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3PortEnAttenteEffet.SuspendLayout()
        ' The destination container is suspended as well, so adding the finished panel does not
        ' lay it out until the final ResumeLayout(True).
        gfrmMainForm.kpFrame3_11.SuspendLayout()

#Region "Demarrage"

#Region "LayOut Control Group"

#Region "Frame 3 Port En Attente Effet"

#Region "Banniere Frame 3 Port En Attente"

#Region "Frame 3 Port Banniere Bordeaux"

        '
        'lcFrame3PortEnAttenteEffet
        '
        lcFrame3PortEnAttenteEffet.AllowCustomizationMenu = False
        ' The ForeColor values only take effect because the matching Options.UseForeColor flags
        ' are set to True. Without the flag, DevExpress ignores the colour and keeps the skin
        ' default for disabled captions and items.
        lcFrame3PortEnAttenteEffet.Appearance.DisabledLayoutGroupCaption.ForeColor = System.Drawing.SystemColors.GrayText
        lcFrame3PortEnAttenteEffet.Appearance.DisabledLayoutGroupCaption.Options.UseForeColor = True
        lcFrame3PortEnAttenteEffet.Appearance.DisabledLayoutItem.ForeColor = System.Drawing.SystemColors.GrayText
        lcFrame3PortEnAttenteEffet.Appearance.DisabledLayoutItem.Options.UseForeColor = True
        ' Adding the sixteen labels to Controls only makes them children of the layout control.
        ' Each must also be bound to a LayoutControlItem through .Control below, or it would not
        ' be placed by the grid.
        lcFrame3PortEnAttenteEffet.Controls.Add(lcFrame3PortEnAttenteCategorie)
        lcFrame3PortEnAttenteEffet.Controls.Add(lcFrame3PortEnAttenteRefTire)
        lcFrame3PortEnAttenteEffet.Controls.Add(lcFrame3PortEnAttenteEcheance)
        lcFrame3PortEnAttenteEffet.Controls.Add(lcFrame3PortEnAttenteRefTireur)
        lcFrame3PortEnAttenteEffet.Controls.Add(lcFrame3PortEnAttenteAcceptation)
        lcFrame3PortEnAttenteEffet.Controls.Add(lcFrame3PortEnAttenteCreation)
        lcFrame3PortEnAttenteEffet.Controls.Add(lcFrame3PortEnAttenteMontant)
        lcFrame3PortEnAttenteEffet.Controls.Add(lcFrame3PortEnAttenteTelephone)
        lcFrame3PortEnAttenteEffet.Controls.Add(lcFrame3PortEnAttenteComplement)
        lcFrame3PortEnAttenteEffet.Controls.Add(lcFrame3PortEnAttenteMail)
        lcFrame3PortEnAttenteEffet.Controls.Add(lcFrame3PortEnAttenteCPVille)
        lcFrame3PortEnAttenteEffet.Controls.Add(lcFrame3PortEnAttenteNom)
        lcFrame3PortEnAttenteEffet.Controls.Add(lcFrame3PortEnAttenteAdresse)
        lcFrame3PortEnAttenteEffet.Controls.Add(lcFrame3PortEnAttenteRib)
        lcFrame3PortEnAttenteEffet.Controls.Add(lcFrame3PortEnAttenteCompteBancaire)
        lcFrame3PortEnAttenteEffet.Controls.Add(lcFrame3PortEnAttenteCodeClient)
        ' Dock Fill combined with the add order at the end of the method places this grid below
        ' the 46-pixel header, which is why its Location is (0, 46) and not (0, 0).
        lcFrame3PortEnAttenteEffet.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3PortEnAttenteEffet.Location = New System.Drawing.Point(0, 46)
        lcFrame3PortEnAttenteEffet.Name = "lcFrame3PortEnAttenteEffet"
        ' The root group defines the whole grid. All item positions further down are relative to
        ' it.
        lcFrame3PortEnAttenteEffet.Root = lcgFrame3PortEnAttente
        ' 971 by 236 is the grid's share of the 971 by 282 outer panel, left after the header
        ' takes 46 pixels.
        lcFrame3PortEnAttenteEffet.Size = New System.Drawing.Size(971, 236)
        lcFrame3PortEnAttenteEffet.TabIndex = 4
        lcFrame3PortEnAttenteEffet.Text = "lcFrame2DemarrageSuiteEntreprise"
        '
        'lcFrame3PortEnAttenteCategorie
        '
        lcFrame3PortEnAttenteCategorie.Location = New System.Drawing.Point(147, 156)
        ' The layout control places each hosted control inside its item's bounds, so these
        ' coordinates follow from the item geometry. The label starts 147 pixels into the left
        ' column and is 152 pixels narrower than its 504-pixel item: 504 - 152 = 352.
        lcFrame3PortEnAttenteCategorie.Name = "lcFrame3PortEnAttenteCategorie"
        lcFrame3PortEnAttenteCategorie.Size = New System.Drawing.Size(352, 13)
        ' Using the layout control as StyleController makes the label take its appearance defaults
        ' from that control, the same source every value label in this grid uses.
        lcFrame3PortEnAttenteCategorie.StyleController = lcFrame3PortEnAttenteEffet
        lcFrame3PortEnAttenteCategorie.TabIndex = 10
        '
        'lcFrame3PortEnAttenteRefTire
        '
        lcFrame3PortEnAttenteRefTire.Location = New System.Drawing.Point(147, 130)
        lcFrame3PortEnAttenteRefTire.Name = "lcFrame3PortEnAttenteRefTire"
        lcFrame3PortEnAttenteRefTire.Size = New System.Drawing.Size(352, 13)
        lcFrame3PortEnAttenteRefTire.StyleController = lcFrame3PortEnAttenteEffet
        lcFrame3PortEnAttenteRefTire.TabIndex = 9
        '
        'lcFrame3PortEnAttenteEcheance
        '
        lcFrame3PortEnAttenteEcheance.Location = New System.Drawing.Point(147, 32)
        ' The due date value sits at y = 32, six pixels below its item's top at 26. Every value
        ' label in both columns keeps this same six-pixel offset from its row.
        lcFrame3PortEnAttenteEcheance.Name = "lcFrame3PortEnAttenteEcheance"
        lcFrame3PortEnAttenteEcheance.Size = New System.Drawing.Size(352, 13)
        lcFrame3PortEnAttenteEcheance.StyleController = lcFrame3PortEnAttenteEffet
        lcFrame3PortEnAttenteEcheance.TabIndex = 8
        '
        'lcFrame3PortEnAttenteRefTireur
        '
        lcFrame3PortEnAttenteRefTireur.Location = New System.Drawing.Point(147, 106)
        lcFrame3PortEnAttenteRefTireur.Name = "lcFrame3PortEnAttenteRefTireur"
        lcFrame3PortEnAttenteRefTireur.Size = New System.Drawing.Size(352, 13)
        lcFrame3PortEnAttenteRefTireur.StyleController = lcFrame3PortEnAttenteEffet
        lcFrame3PortEnAttenteRefTireur.TabIndex = 7
        '
        'lcFrame3PortEnAttenteAcceptation
        '
        lcFrame3PortEnAttenteAcceptation.Location = New System.Drawing.Point(147, 80)
        lcFrame3PortEnAttenteAcceptation.Name = "lcFrame3PortEnAttenteAcceptation"
        lcFrame3PortEnAttenteAcceptation.Size = New System.Drawing.Size(352, 13)
        lcFrame3PortEnAttenteAcceptation.StyleController = lcFrame3PortEnAttenteEffet
        lcFrame3PortEnAttenteAcceptation.TabIndex = 6
        '
        'lcFrame3PortEnAttenteCreation
        '
        lcFrame3PortEnAttenteCreation.Location = New System.Drawing.Point(147, 56)
        lcFrame3PortEnAttenteCreation.Name = "lcFrame3PortEnAttenteCreation"
        lcFrame3PortEnAttenteCreation.Size = New System.Drawing.Size(352, 13)
        lcFrame3PortEnAttenteCreation.StyleController = lcFrame3PortEnAttenteEffet
        lcFrame3PortEnAttenteCreation.TabIndex = 5
        '
        'lcFrame3PortEnAttenteMontant
        '
        lcFrame3PortEnAttenteMontant.Location = New System.Drawing.Point(147, 6)
        lcFrame3PortEnAttenteMontant.Name = "lcFrame3PortEnAttenteMontant"
        lcFrame3PortEnAttenteMontant.Size = New System.Drawing.Size(352, 13)
        lcFrame3PortEnAttenteMontant.StyleController = lcFrame3PortEnAttenteEffet
        lcFrame3PortEnAttenteMontant.TabIndex = 4
        '
        'lcFrame3PortEnAttenteTelephone
        '
        lcFrame3PortEnAttenteTelephone.Location = New System.Drawing.Point(655, 180)
        ' Right-column labels start at 655 = 508 + 147, the same 147-pixel inset used on the left.
        ' Their width is 311 = 463 - 152, matching the left column's 152-pixel difference.
        lcFrame3PortEnAttenteTelephone.Name = "lcFrame3PortEnAttenteTelephone"
        lcFrame3PortEnAttenteTelephone.Size = New System.Drawing.Size(311, 13)
        lcFrame3PortEnAttenteTelephone.StyleController = lcFrame3PortEnAttenteEffet
        lcFrame3PortEnAttenteTelephone.TabIndex = 12
        '
        'lcFrame3PortEnAttenteComplement
        '
        lcFrame3PortEnAttenteComplement.Location = New System.Drawing.Point(655, 130)
        ' At y = 130 the complement line falls between the address at 106 and the postal code and
        ' city at 154, so it reads as the second line of the address.
        lcFrame3PortEnAttenteComplement.Name = "lcFrame3PortEnAttenteComplement"
        lcFrame3PortEnAttenteComplement.Size = New System.Drawing.Size(311, 13)
        lcFrame3PortEnAttenteComplement.StyleController = lcFrame3PortEnAttenteEffet
        lcFrame3PortEnAttenteComplement.TabIndex = 11
        '
        'lcFrame3PortEnAttenteMail
        '
        lcFrame3PortEnAttenteMail.Location = New System.Drawing.Point(655, 204)
        lcFrame3PortEnAttenteMail.Name = "lcFrame3PortEnAttenteMail"
        lcFrame3PortEnAttenteMail.Size = New System.Drawing.Size(311, 13)
        lcFrame3PortEnAttenteMail.StyleController = lcFrame3PortEnAttenteEffet
        lcFrame3PortEnAttenteMail.TabIndex = 10
        '
        'lcFrame3PortEnAttenteCPVille
        '
        lcFrame3PortEnAttenteCPVille.Location = New System.Drawing.Point(655, 154)
        lcFrame3PortEnAttenteCPVille.Name = "lcFrame3PortEnAttenteCPVille"
        lcFrame3PortEnAttenteCPVille.Size = New System.Drawing.Size(311, 13)
        lcFrame3PortEnAttenteCPVille.StyleController = lcFrame3PortEnAttenteEffet
        lcFrame3PortEnAttenteCPVille.TabIndex = 9
        '
        'lcFrame3PortEnAttenteNom
        '
        lcFrame3PortEnAttenteNom.Location = New System.Drawing.Point(655, 30)
        lcFrame3PortEnAttenteNom.Name = "lcFrame3PortEnAttenteNom"
        lcFrame3PortEnAttenteNom.Size = New System.Drawing.Size(311, 13)
        lcFrame3PortEnAttenteNom.StyleController = lcFrame3PortEnAttenteEffet
        lcFrame3PortEnAttenteNom.TabIndex = 8
        '
        'lcFrame3PortEnAttenteAdresse
        '
        lcFrame3PortEnAttenteAdresse.Location = New System.Drawing.Point(655, 106)
        lcFrame3PortEnAttenteAdresse.Name = "lcFrame3PortEnAttenteAdresse"
        lcFrame3PortEnAttenteAdresse.Size = New System.Drawing.Size(311, 13)
        lcFrame3PortEnAttenteAdresse.StyleController = lcFrame3PortEnAttenteEffet
        lcFrame3PortEnAttenteAdresse.TabIndex = 7
        '
        'lcFrame3PortEnAttenteRib
        '
        lcFrame3PortEnAttenteRib.Location = New System.Drawing.Point(655, 80)
        lcFrame3PortEnAttenteRib.Name = "lcFrame3PortEnAttenteRib"
        lcFrame3PortEnAttenteRib.Size = New System.Drawing.Size(311, 13)
        lcFrame3PortEnAttenteRib.StyleController = lcFrame3PortEnAttenteEffet
        lcFrame3PortEnAttenteRib.TabIndex = 6
        '
        'lcFrame3PortEnAttenteCompteBancaire
        '
        lcFrame3PortEnAttenteCompteBancaire.Location = New System.Drawing.Point(655, 56)
        lcFrame3PortEnAttenteCompteBancaire.Name = "lcFrame3PortEnAttenteCompteBancaire"
        lcFrame3PortEnAttenteCompteBancaire.Size = New System.Drawing.Size(311, 13)
        lcFrame3PortEnAttenteCompteBancaire.StyleController = lcFrame3PortEnAttenteEffet
        lcFrame3PortEnAttenteCompteBancaire.TabIndex = 5
        '
        'lcFrame3PortEnAttenteCodeClient
        '
        lcFrame3PortEnAttenteCodeClient.Location = New System.Drawing.Point(655, 6)
        lcFrame3PortEnAttenteCodeClient.Name = "lcFrame3PortEnAttenteCodeClient"
        lcFrame3PortEnAttenteCodeClient.Size = New System.Drawing.Size(311, 13)
        lcFrame3PortEnAttenteCodeClient.StyleController = lcFrame3PortEnAttenteEffet
        lcFrame3PortEnAttenteCodeClient.TabIndex = 4
        '
        'lcgFrame3PortEnAttente
        '
        lcgFrame3PortEnAttente.CustomizationFormText = "LayoutControlGroup2"
        ' With group borders hidden and the caption hidden below, the root group draws no frame or
        ' title. Only the items and separators are visible.
        lcgFrame3PortEnAttente.GroupBordersVisible = False
        ' This list decides which items belong to the grid. Each item's on-screen position comes
        ' from its own Location and Size set below, so an item added here without them would be
        ' auto-placed. An item left out here would not appear, even if its label is in Controls.
        lcgFrame3PortEnAttente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3PortEnAttenteMontant, _
                    lciFrame3PortEnAttenteCreation, lciFrame3PortEnAttenteAcceptation, lciFrame3PortEnAttenteRefTireur, _
                    lciFrame3PortEnAttenteEcheance, lciFrame3PortEnAttenteRefTire, lciFrame3PortEnAttenteCategorie, _
                    ssFrame3PortEnAttente5, ssFrame3PortEnAttente6, lciFrame3PortEnAttenteCodeClient, _
                    splitterFrame3PortEnAttente, lciFrame3PortEnAttenteNom, lciFrame3PortEnAttenteCompteBancaire, _
                    ssFrame3PortEnAttente4, lciFrame3PortEnAttenteRib, lciFrame3PortEnAttenteAdresse, _
                    ssFrame3PortEnAttente1, ssFrame3PortEnAttente2, lciFrame3PortEnAttenteComplement, _
                    lciFrame3PortEnAttenteCPVille, ssFrame3PortEnAttente3, lciFrame3PortEnAttenteTelephone, _
                    lciFrame3PortEnAttenteMail, esiFrame3PortEnAttente1, esiFrame3PortEnAttente2})
        lcgFrame3PortEnAttente.Location = New System.Drawing.Point(0, 0)
        lcgFrame3PortEnAttente.Name = "lcgFrame3PortEnAttente"
        ' Sets the default 10-pixel gap between caption and value for items in this group. Each
        ' item also sets the same 10 explicitly.
        lcgFrame3PortEnAttente.OptionsItemText.TextToControlDistance = 10
        ' A 3-pixel padding on every side of the root group, inside the 971 by 236 client area.
        lcgFrame3PortEnAttente.Padding = New DevExpress.XtraLayout.Utils.Padding(3, _
                3, 3, 3)
        lcgFrame3PortEnAttente.Size = New System.Drawing.Size(971, 236)
        lcgFrame3PortEnAttente.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, _
                0, 0, 0)
        lcgFrame3PortEnAttente.Text = "lcgFrame3PortEnAttente"
        lcgFrame3PortEnAttente.TextVisible = False
        '
        'lciFrame3PortEnAttenteMontant
        '
        lciFrame3PortEnAttenteMontant.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEnAttenteMontant.AppearanceItemCaption.Options.UseFont = True
        ' Binding .Control is what connects this caption item to the value label it positions. A
        ' label with no item binding would not be laid out by the grid.
        lciFrame3PortEnAttenteMontant.Control = lcFrame3PortEnAttenteMontant
        lciFrame3PortEnAttenteMontant.CustomizationFormText = "Montant : "
        lciFrame3PortEnAttenteMontant.Location = New System.Drawing.Point(0, 0)
        ' A MaxSize width of 0 means no upper limit, so the row can widen with the window. Height
        ' is pinned at 24 by both MaxSize and MinSize. The 270 minimum width is the narrowest this
        ' column can be dragged by the splitter.
        lciFrame3PortEnAttenteMontant.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEnAttenteMontant.MinSize = New System.Drawing.Size(270, 24)
        lciFrame3PortEnAttenteMontant.Name = "lciFrame3PortEnAttenteMontant"
        lciFrame3PortEnAttenteMontant.Size = New System.Drawing.Size(504, 24)
        ' SizeConstraintsType.Custom is what makes the MinSize and MaxSize above apply. Under the
        ' default constraint type they would be ignored.
        lciFrame3PortEnAttenteMontant.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEnAttenteMontant.Text = "Montant : "
        lciFrame3PortEnAttenteMontant.TextLocation = DevExpress.Utils.Locations.Left
        ' A fixed 131-pixel caption area, used by every captioned row in both columns, keeps all
        ' value labels starting at the same x inside their column whatever the caption length.
        lciFrame3PortEnAttenteMontant.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEnAttenteMontant.TextToControlDistance = 10
        '
        'lciFrame3PortEnAttenteCreation
        '
        lciFrame3PortEnAttenteCreation.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEnAttenteCreation.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEnAttenteCreation.Control = lcFrame3PortEnAttenteCreation
        lciFrame3PortEnAttenteCreation.CustomizationFormText = "Création : "
        ' Row y = 50 follows directly after the due date row at 26 + 24, with no separator in
        ' between, so creation and acceptance form one block with the due date.
        lciFrame3PortEnAttenteCreation.Location = New System.Drawing.Point(0, 50)
        lciFrame3PortEnAttenteCreation.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEnAttenteCreation.MinSize = New System.Drawing.Size(270, 24)
        lciFrame3PortEnAttenteCreation.Name = "lciFrame3PortEnAttenteCreation"
        lciFrame3PortEnAttenteCreation.Size = New System.Drawing.Size(504, 24)
        lciFrame3PortEnAttenteCreation.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEnAttenteCreation.Text = "Création : "
        lciFrame3PortEnAttenteCreation.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEnAttenteCreation.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEnAttenteCreation.TextToControlDistance = 10
        '
        'lciFrame3PortEnAttenteAcceptation
        '
        lciFrame3PortEnAttenteAcceptation.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEnAttenteAcceptation.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEnAttenteAcceptation.Control = lcFrame3PortEnAttenteAcceptation
        lciFrame3PortEnAttenteAcceptation.CustomizationFormText = "Acceptation : "
        ' y = 74 = 50 + 24. The next row starts only at 100, because the 2-pixel separator
        ' ssFrame3PortEnAttente5 occupies 98 to 100.
        lciFrame3PortEnAttenteAcceptation.Location = New System.Drawing.Point(0, 74)
        lciFrame3PortEnAttenteAcceptation.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEnAttenteAcceptation.MinSize = New System.Drawing.Size(270, 24)
        lciFrame3PortEnAttenteAcceptation.Name = "lciFrame3PortEnAttenteAcceptation"
        lciFrame3PortEnAttenteAcceptation.Size = New System.Drawing.Size(504, 24)
        lciFrame3PortEnAttenteAcceptation.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEnAttenteAcceptation.Text = "Acceptation : "
        lciFrame3PortEnAttenteAcceptation.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEnAttenteAcceptation.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEnAttenteAcceptation.TextToControlDistance = 10
        '
        'lciFrame3PortEnAttenteRefTireur
        '
        lciFrame3PortEnAttenteRefTireur.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEnAttenteRefTireur.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEnAttenteRefTireur.Control = lcFrame3PortEnAttenteRefTireur
        lciFrame3PortEnAttenteRefTireur.CustomizationFormText = "Référence Tireur : "
        ' Starts a new block at y = 100, right under the separator at 98.
        lciFrame3PortEnAttenteRefTireur.Location = New System.Drawing.Point(0, 100)
        lciFrame3PortEnAttenteRefTireur.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEnAttenteRefTireur.MinSize = New System.Drawing.Size(270, 24)
        lciFrame3PortEnAttenteRefTireur.Name = "lciFrame3PortEnAttenteRefTireur"
        lciFrame3PortEnAttenteRefTireur.Size = New System.Drawing.Size(504, 24)
        lciFrame3PortEnAttenteRefTireur.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEnAttenteRefTireur.Text = "Référence Tireur : "
        lciFrame3PortEnAttenteRefTireur.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEnAttenteRefTireur.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEnAttenteRefTireur.TextToControlDistance = 10
        '
        'lciFrame3PortEnAttenteEcheance
        '
        lciFrame3PortEnAttenteEcheance.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEnAttenteEcheance.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEnAttenteEcheance.Control = lcFrame3PortEnAttenteEcheance
        lciFrame3PortEnAttenteEcheance.CustomizationFormText = "Echéance : "
        ' Although listed after the references in the item list, the due date is the second row
        ' visually: it sits at y = 26, after the amount row and the 2-pixel separator at 24.
        lciFrame3PortEnAttenteEcheance.Location = New System.Drawing.Point(0, 26)
        lciFrame3PortEnAttenteEcheance.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEnAttenteEcheance.MinSize = New System.Drawing.Size(270, 24)
        lciFrame3PortEnAttenteEcheance.Name = "lciFrame3PortEnAttenteEcheance"
        lciFrame3PortEnAttenteEcheance.Size = New System.Drawing.Size(504, 24)
        lciFrame3PortEnAttenteEcheance.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEnAttenteEcheance.Text = "Echéance : "
        lciFrame3PortEnAttenteEcheance.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEnAttenteEcheance.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEnAttenteEcheance.TextToControlDistance = 10
        '
        'lciFrame3PortEnAttenteRefTire
        '
        lciFrame3PortEnAttenteRefTire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEnAttenteRefTire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEnAttenteRefTire.Control = lcFrame3PortEnAttenteRefTire
        lciFrame3PortEnAttenteRefTire.CustomizationFormText = "Référence Tiré : "
        ' y = 124 = 100 + 24. Drawer and drawee references are stacked without a separator,
        ' closing at 148 where ssFrame3PortEnAttente6 begins.
        lciFrame3PortEnAttenteRefTire.Location = New System.Drawing.Point(0, 124)
        lciFrame3PortEnAttenteRefTire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEnAttenteRefTire.MinSize = New System.Drawing.Size(270, 24)
        lciFrame3PortEnAttenteRefTire.Name = "lciFrame3PortEnAttenteRefTire"
        lciFrame3PortEnAttenteRefTire.Size = New System.Drawing.Size(504, 24)
        lciFrame3PortEnAttenteRefTire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEnAttenteRefTire.Text = "Référence Tiré : "
        lciFrame3PortEnAttenteRefTire.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEnAttenteRefTire.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEnAttenteRefTire.TextToControlDistance = 10
        '
        'lciFrame3PortEnAttenteCategorie
        '
        lciFrame3PortEnAttenteCategorie.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEnAttenteCategorie.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEnAttenteCategorie.Control = lcFrame3PortEnAttenteCategorie
        lciFrame3PortEnAttenteCategorie.CustomizationFormText = "Catégorie : "
        ' Last captioned row on the left, from 150 to 174. The remaining 62 pixels of the
        ' 236-pixel column go to esiFrame3PortEnAttente1.
        lciFrame3PortEnAttenteCategorie.Location = New System.Drawing.Point(0, 150)
        lciFrame3PortEnAttenteCategorie.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEnAttenteCategorie.MinSize = New System.Drawing.Size(270, 24)
        lciFrame3PortEnAttenteCategorie.Name = "lciFrame3PortEnAttenteCategorie"
        lciFrame3PortEnAttenteCategorie.Size = New System.Drawing.Size(504, 24)
        lciFrame3PortEnAttenteCategorie.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEnAttenteCategorie.Text = "Catégorie : "
        lciFrame3PortEnAttenteCategorie.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEnAttenteCategorie.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEnAttenteCategorie.TextToControlDistance = 10
        '
        'ssFrame3PortEnAttente5
        '
        ssFrame3PortEnAttente5.CustomizationFormText = "ssFrame3PortEnAttente5"
        ' Separators are 2 pixels high and as wide as their column (504 on the left, 463 on the
        ' right). They split the left column into amount | due date, creation, acceptance |
        ' drawer, drawee | category.
        ssFrame3PortEnAttente5.Location = New System.Drawing.Point(0, 98)
        ssFrame3PortEnAttente5.Name = "ssFrame3PortEnAttente5"
        ssFrame3PortEnAttente5.Size = New System.Drawing.Size(504, 2)
        ssFrame3PortEnAttente5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ssFrame3PortEnAttente5.Text = "ssFrame3PortEnAttente5"
        '
        'ssFrame3PortEnAttente6
        '
        ssFrame3PortEnAttente6.CustomizationFormText = "ssFrame3PortEnAttente6"
        ' Sits at 148 to 150, between the drawee row ending at 148 and the category row starting
        ' at 150.
        ssFrame3PortEnAttente6.Location = New System.Drawing.Point(0, 148)
        ssFrame3PortEnAttente6.Name = "ssFrame3PortEnAttente6"
        ssFrame3PortEnAttente6.Size = New System.Drawing.Size(504, 2)
        ssFrame3PortEnAttente6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ssFrame3PortEnAttente6.Text = "ssFrame3PortEnAttente6"
        '
        'lciFrame3PortEnAttenteCodeClient
        '
        lciFrame3PortEnAttenteCodeClient.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEnAttenteCodeClient.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEnAttenteCodeClient.Control = lcFrame3PortEnAttenteCodeClient
        lciFrame3PortEnAttenteCodeClient.CustomizationFormText = "Code Client :"
        ' The right column starts at x = 508: the left column's 504 pixels plus the 4-pixel
        ' splitter. 508 + 463 = 971, the full grid width.
        lciFrame3PortEnAttenteCodeClient.Location = New System.Drawing.Point(508, 0)
        lciFrame3PortEnAttenteCodeClient.MaxSize = New System.Drawing.Size(0, 24)
        ' Right-column rows have a 315-pixel minimum width against 270 on the left. The splitter
        ' therefore stops earlier when dragged toward the right-hand side.
        lciFrame3PortEnAttenteCodeClient.MinSize = New System.Drawing.Size(315, 24)
        lciFrame3PortEnAttenteCodeClient.Name = "lciFrame3PortEnAttenteCodeClient"
        lciFrame3PortEnAttenteCodeClient.Size = New System.Drawing.Size(463, 24)
        lciFrame3PortEnAttenteCodeClient.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEnAttenteCodeClient.Text = "Code Client :"
        lciFrame3PortEnAttenteCodeClient.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEnAttenteCodeClient.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEnAttenteCodeClient.TextToControlDistance = 10
        '
        'splitterFrame3PortEnAttente
        '
        splitterFrame3PortEnAttente.CustomizationFormText = "SplitterItem1"
        ' The splitter spans the full 236-pixel height and lets the user drag the boundary between
        ' the two columns at run time. Both columns resize within their MinSize limits.
        splitterFrame3PortEnAttente.Location = New System.Drawing.Point(504, 0)
        splitterFrame3PortEnAttente.Name = "splitterFrame3PortEnAttente"
        splitterFrame3PortEnAttente.Size = New System.Drawing.Size(4, 236)
        '
        'lciFrame3PortEnAttenteNom
        '
        lciFrame3PortEnAttenteNom.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEnAttenteNom.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEnAttenteNom.Control = lcFrame3PortEnAttenteNom
        lciFrame3PortEnAttenteNom.CustomizationFormText = "Nom ou Raison social :"
        ' Second row of the right column, directly under the client code at 0 + 24, with no
        ' separator between them.
        lciFrame3PortEnAttenteNom.Location = New System.Drawing.Point(508, 24)
        lciFrame3PortEnAttenteNom.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEnAttenteNom.MinSize = New System.Drawing.Size(315, 24)
        lciFrame3PortEnAttenteNom.Name = "lciFrame3PortEnAttenteNom"
        lciFrame3PortEnAttenteNom.Size = New System.Drawing.Size(463, 24)
        lciFrame3PortEnAttenteNom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' Text is the caption drawn on screen. CustomizationFormText is only the label used when
        ' the item is listed in a customization form, so the two need not match for display.
        lciFrame3PortEnAttenteNom.Text = "Nom ou Raison sociale :"
        lciFrame3PortEnAttenteNom.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEnAttenteNom.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEnAttenteNom.TextToControlDistance = 10
        '
        'lciFrame3PortEnAttenteCompteBancaire
        '
        lciFrame3PortEnAttenteCompteBancaire.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEnAttenteCompteBancaire.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEnAttenteCompteBancaire.Control = lcFrame3PortEnAttenteCompteBancaire
        lciFrame3PortEnAttenteCompteBancaire.CustomizationFormText = "Compte bancaire :"
        lciFrame3PortEnAttenteCompteBancaire.Location = New System.Drawing.Point(508, 50)
        lciFrame3PortEnAttenteCompteBancaire.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEnAttenteCompteBancaire.MinSize = New System.Drawing.Size(315, 24)
        lciFrame3PortEnAttenteCompteBancaire.Name = "lciFrame3PortEnAttenteCompteBancaire"
        lciFrame3PortEnAttenteCompteBancaire.Size = New System.Drawing.Size(463, 24)
        lciFrame3PortEnAttenteCompteBancaire.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEnAttenteCompteBancaire.Text = "Compte bancaire :"
        lciFrame3PortEnAttenteCompteBancaire.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEnAttenteCompteBancaire.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEnAttenteCompteBancaire.TextToControlDistance = 10
        '
        'ssFrame3PortEnAttente4
        '
        ssFrame3PortEnAttente4.CustomizationFormText = "ssFrame3PortEnAttente4"
        ' Separator at 48 to 50 on the right, closing the client code and name block before the
        ' bank account row at 50.
        ssFrame3PortEnAttente4.Location = New System.Drawing.Point(508, 48)
        ssFrame3PortEnAttente4.Name = "ssFrame3PortEnAttente4"
        ssFrame3PortEnAttente4.Size = New System.Drawing.Size(463, 2)
        ssFrame3PortEnAttente4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ssFrame3PortEnAttente4.Text = "ssFrame3PortEnAttente4"
        '
        'lciFrame3PortEnAttenteRib
        '
        lciFrame3PortEnAttenteRib.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEnAttenteRib.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEnAttenteRib.Control = lcFrame3PortEnAttenteRib
        lciFrame3PortEnAttenteRib.CustomizationFormText = "RIB :"
        ' y = 74 = 50 + 24, so the bank account and RIB rows form one block ending at the
        ' separator at 98.
        lciFrame3PortEnAttenteRib.Location = New System.Drawing.Point(508, 74)
        lciFrame3PortEnAttenteRib.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEnAttenteRib.MinSize = New System.Drawing.Size(315, 24)
        lciFrame3PortEnAttenteRib.Name = "lciFrame3PortEnAttenteRib"
        lciFrame3PortEnAttenteRib.Size = New System.Drawing.Size(463, 24)
        lciFrame3PortEnAttenteRib.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEnAttenteRib.Text = "RIB :"
        lciFrame3PortEnAttenteRib.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEnAttenteRib.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEnAttenteRib.TextToControlDistance = 10
        '
        'lciFrame3PortEnAttenteAdresse
        '
        lciFrame3PortEnAttenteAdresse.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEnAttenteAdresse.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEnAttenteAdresse.Control = lcFrame3PortEnAttenteAdresse
        lciFrame3PortEnAttenteAdresse.CustomizationFormText = "Adesse : "
        ' Starts the address block at y = 100, after ssFrame3PortEnAttente2 at 98 to 100.
        lciFrame3PortEnAttenteAdresse.Location = New System.Drawing.Point(508, 100)
        lciFrame3PortEnAttenteAdresse.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEnAttenteAdresse.MinSize = New System.Drawing.Size(315, 24)
        lciFrame3PortEnAttenteAdresse.Name = "lciFrame3PortEnAttenteAdresse"
        lciFrame3PortEnAttenteAdresse.Size = New System.Drawing.Size(463, 24)
        lciFrame3PortEnAttenteAdresse.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEnAttenteAdresse.Text = "Adresse : "
        lciFrame3PortEnAttenteAdresse.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEnAttenteAdresse.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEnAttenteAdresse.TextToControlDistance = 10
        '
        'ssFrame3PortEnAttente1
        '
        ssFrame3PortEnAttente1.CustomizationFormText = "ssFrame3PortEnAttente1"
        ' Despite the numbering, this is the first separator from the top of the left column: it
        ' sits at 24 to 26, right under the amount row.
        ssFrame3PortEnAttente1.Location = New System.Drawing.Point(0, 24)
        ssFrame3PortEnAttente1.Name = "ssFrame3PortEnAttente1"
        ssFrame3PortEnAttente1.Size = New System.Drawing.Size(504, 2)
        ssFrame3PortEnAttente1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ssFrame3PortEnAttente1.Text = "ssFrame3PortEnAttente1"
        '
        'ssFrame3PortEnAttente2
        '
        ssFrame3PortEnAttente2.CustomizationFormText = "ssFrame3PortEnAttente2"
        ' Right-column separator at 98 to 100. Its y matches the left column's
        ' ssFrame3PortEnAttente5, so the two block boundaries line up across the splitter.
        ssFrame3PortEnAttente2.Location = New System.Drawing.Point(508, 98)
        ssFrame3PortEnAttente2.Name = "ssFrame3PortEnAttente2"
        ssFrame3PortEnAttente2.Size = New System.Drawing.Size(463, 2)
        ssFrame3PortEnAttente2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ssFrame3PortEnAttente2.Text = "ssFrame3PortEnAttente2"
        '
        'lciFrame3PortEnAttenteComplement
        '
        lciFrame3PortEnAttenteComplement.Control = lcFrame3PortEnAttenteComplement
        lciFrame3PortEnAttenteComplement.CustomizationFormText = " "
        lciFrame3PortEnAttenteComplement.Location = New System.Drawing.Point(508, 124)
        lciFrame3PortEnAttenteComplement.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEnAttenteComplement.MinSize = New System.Drawing.Size(315, 24)
        lciFrame3PortEnAttenteComplement.Name = "lciFrame3PortEnAttenteComplement"
        lciFrame3PortEnAttenteComplement.Size = New System.Drawing.Size(463, 24)
        lciFrame3PortEnAttenteComplement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' A one-space caption keeps the 131-pixel caption area in place, so the complement value
        ' lines up under the address value with no visible label.
        lciFrame3PortEnAttenteComplement.Text = " "
        lciFrame3PortEnAttenteComplement.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEnAttenteComplement.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEnAttenteComplement.TextToControlDistance = 10
        '
        'lciFrame3PortEnAttenteCPVille
        '
        lciFrame3PortEnAttenteCPVille.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEnAttenteCPVille.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEnAttenteCPVille.Control = lcFrame3PortEnAttenteCPVille
        lciFrame3PortEnAttenteCPVille.CustomizationFormText = "CP - Ville : "
        ' y = 148 = 124 + 24. This ends the three-row address block (address, complement, postal
        ' code and city) at 172.
        lciFrame3PortEnAttenteCPVille.Location = New System.Drawing.Point(508, 148)
        lciFrame3PortEnAttenteCPVille.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEnAttenteCPVille.MinSize = New System.Drawing.Size(315, 24)
        lciFrame3PortEnAttenteCPVille.Name = "lciFrame3PortEnAttenteCPVille"
        lciFrame3PortEnAttenteCPVille.Size = New System.Drawing.Size(463, 24)
        lciFrame3PortEnAttenteCPVille.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEnAttenteCPVille.Text = "CP - Ville : "
        lciFrame3PortEnAttenteCPVille.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEnAttenteCPVille.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEnAttenteCPVille.TextToControlDistance = 10
        '
        'ssFrame3PortEnAttente3
        '
        ssFrame3PortEnAttente3.CustomizationFormText = "ssFrame3PortEnAttente4"
        ' Separator at 172 to 174, between the address block and the contact rows.
        ssFrame3PortEnAttente3.Location = New System.Drawing.Point(508, 172)
        ssFrame3PortEnAttente3.Name = "ssFrame3PortEnAttente3"
        ssFrame3PortEnAttente3.Size = New System.Drawing.Size(463, 2)
        ssFrame3PortEnAttente3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ssFrame3PortEnAttente3.Text = "ssFrame3PortEnAttente3"
        '
        'lciFrame3PortEnAttenteTelephone
        '
        lciFrame3PortEnAttenteTelephone.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEnAttenteTelephone.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEnAttenteTelephone.Control = lcFrame3PortEnAttenteTelephone
        lciFrame3PortEnAttenteTelephone.CustomizationFormText = "lciFrame3PortEnAttenteTelephone"
        ' Contact block: the phone row at 174 to 198, then e-mail at 198 to 222.
        lciFrame3PortEnAttenteTelephone.Location = New System.Drawing.Point(508, 174)
        lciFrame3PortEnAttenteTelephone.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEnAttenteTelephone.MinSize = New System.Drawing.Size(315, 24)
        lciFrame3PortEnAttenteTelephone.Name = "lciFrame3PortEnAttenteTelephone"
        lciFrame3PortEnAttenteTelephone.Size = New System.Drawing.Size(463, 24)
        lciFrame3PortEnAttenteTelephone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEnAttenteTelephone.Text = "Téléphone : "
        lciFrame3PortEnAttenteTelephone.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEnAttenteTelephone.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEnAttenteTelephone.TextToControlDistance = 10
        '
        'lciFrame3PortEnAttenteMail
        '
        lciFrame3PortEnAttenteMail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3PortEnAttenteMail.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEnAttenteMail.Control = lcFrame3PortEnAttenteMail
        lciFrame3PortEnAttenteMail.CustomizationFormText = "E-Mail : "
        ' Last captioned row on the right. It ends at 222, leaving 236 - 222 = 14 pixels for
        ' esiFrame3PortEnAttente2.
        lciFrame3PortEnAttenteMail.Location = New System.Drawing.Point(508, 198)
        lciFrame3PortEnAttenteMail.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3PortEnAttenteMail.MinSize = New System.Drawing.Size(315, 24)
        lciFrame3PortEnAttenteMail.Name = "lciFrame3PortEnAttenteMail"
        lciFrame3PortEnAttenteMail.Size = New System.Drawing.Size(463, 24)
        lciFrame3PortEnAttenteMail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEnAttenteMail.Text = "E-Mail : "
        lciFrame3PortEnAttenteMail.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEnAttenteMail.TextSize = New System.Drawing.Size(131, 20)
        lciFrame3PortEnAttenteMail.TextToControlDistance = 10
        '
        'esiFrame3PortEnAttente1
        '
        esiFrame3PortEnAttente1.CustomizationFormText = "EmptySpaceItem1"
        ' The empty space fills the rest of the left column: 236 - 174 = 62 pixels, under the
        ' category row.
        esiFrame3PortEnAttente1.Location = New System.Drawing.Point(0, 174)
        ' A 1 by 1 minimum lets the filler shrink almost to nothing when the grid gets shorter,
        ' before any captioned row has to lose height.
        esiFrame3PortEnAttente1.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3PortEnAttente1.Name = "esiFrame3PortEnAttente1"
        esiFrame3PortEnAttente1.Size = New System.Drawing.Size(504, 62)
        esiFrame3PortEnAttente1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3PortEnAttente1.Text = "esiFrame3PortEnAttente1"
        esiFrame3PortEnAttente1.TextSize = New System.Drawing.Size(0, 0)
        '
        'esiFrame3PortEnAttente2
        '
        esiFrame3PortEnAttente2.CustomizationFormText = "EmptySpaceItem8"
        ' Right-column filler from 222 to 236, 14 pixels high. The right column's rows reach lower
        ' than the left column's, which is why its filler is smaller.
        esiFrame3PortEnAttente2.Location = New System.Drawing.Point(508, 222)
        esiFrame3PortEnAttente2.MinSize = New System.Drawing.Size(1, 1)
        esiFrame3PortEnAttente2.Name = "esiFrame3PortEnAttente2"
        esiFrame3PortEnAttente2.Size = New System.Drawing.Size(463, 14)
        esiFrame3PortEnAttente2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        esiFrame3PortEnAttente2.Text = "esiFrame3PortEnAttente2"
        esiFrame3PortEnAttente2.TextSize = New System.Drawing.Size(0, 0)

#End Region

#End Region

#Region "Barre de service Frame 3 Port En Attente"

#Region "Frame 3 Port Barre de service Bordeaux"

        '
        'lcFrame3PortEnAttenteTurboRating
        '
        lcFrame3PortEnAttenteTurboRating.AllowCustomizationMenu = False
        ' Same disabled-state appearance as the grid's layout control. Each colour again depends
        ' on its UseForeColor flag.
        lcFrame3PortEnAttenteTurboRating.Appearance.DisabledLayoutGroupCaption.ForeColor = System.Drawing.SystemColors.GrayText
        lcFrame3PortEnAttenteTurboRating.Appearance.DisabledLayoutGroupCaption.Options.UseForeColor = True
        lcFrame3PortEnAttenteTurboRating.Appearance.DisabledLayoutItem.ForeColor = System.Drawing.SystemColors.GrayText
        lcFrame3PortEnAttenteTurboRating.Appearance.DisabledLayoutItem.Options.UseForeColor = True
        ' The header layout control hosts only the panel. The risk label, group and score row are
        ' children of that panel, not of the layout control.
        lcFrame3PortEnAttenteTurboRating.Controls.Add(pcFrame3PortEnAttenteTurboRating)
        ' Docked to the top at 46 pixels high, which is the offset the grid's Location (0, 46) and
        ' the outer 282 height account for.
        lcFrame3PortEnAttenteTurboRating.Dock = System.Windows.Forms.DockStyle.Top
        lcFrame3PortEnAttenteTurboRating.Location = New System.Drawing.Point(0, 0)
        lcFrame3PortEnAttenteTurboRating.Name = "lcFrame3PortEnAttenteTurboRating"
        lcFrame3PortEnAttenteTurboRating.Root = lcgFrame3PortEnAttenteTurboRating
        lcFrame3PortEnAttenteTurboRating.Size = New System.Drawing.Size(971, 46)
        lcFrame3PortEnAttenteTurboRating.TabIndex = 5
        lcFrame3PortEnAttenteTurboRating.Text = "lcFrame2DemarrageSauvegarde"
        '
        'pcFrame3PortEnAttenteTurboRating
        '
        pcFrame3PortEnAttenteTurboRating.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The Fill-docked group is added before the Top-docked risk label. WinForms docks the
        ' later-added control first, so the label claims the top 17 pixels and the group fills the
        ' remaining 43 - 17 = 26, hence its Location (0, 17) and Size 230 by 26.
        pcFrame3PortEnAttenteTurboRating.Controls.Add(kgFrame3PortEnAttenteTurboRatingScoreTendance)
        pcFrame3PortEnAttenteTurboRating.Controls.Add(lbcFrame3PortEnAttenteTurboRatingRisque)
        ' x = 740 puts the panel inside the fixed 236-pixel item that begins at 733, after its
        ' 5-pixel left padding. This places the whole rating box in the header's right-hand
        ' corner.
        pcFrame3PortEnAttenteTurboRating.Location = New System.Drawing.Point(740, 2)
        pcFrame3PortEnAttenteTurboRating.Name = "pcFrame3PortEnAttenteTurboRating"
        pcFrame3PortEnAttenteTurboRating.Size = New System.Drawing.Size(230, 43)
        pcFrame3PortEnAttenteTurboRating.TabIndex = 6
        '
        'kgFrame3PortEnAttenteTurboRatingScoreTendance
        '
        kgFrame3PortEnAttenteTurboRatingScoreTendance.Dock = System.Windows.Forms.DockStyle.Fill
        kgFrame3PortEnAttenteTurboRatingScoreTendance.Location = New System.Drawing.Point(0, 17)
        kgFrame3PortEnAttenteTurboRatingScoreTendance.Name = "kgFrame3PortEnAttenteTurboRatingScoreTendance"
        kgFrame3PortEnAttenteTurboRatingScoreTendance.Panel.Controls.Add(lcFrame3PortEnAttenteTurboRatingScoreTendance)
        kgFrame3PortEnAttenteTurboRatingScoreTendance.Size = New System.Drawing.Size(230, 26)
        ' A black border on all four sides, one pixel each, leaves 230 - 2 = 228 by 26 - 2 = 24
        ' for the inner layout control. This matches its Size below.
        kgFrame3PortEnAttenteTurboRatingScoreTendance.StateNormal.Border.Color1 = System.Drawing.Color.Black
        ' The four PaletteDrawBorders flags are combined with Or. The CType converts the combined
        ' value back to the enum type, which the property requires.
        kgFrame3PortEnAttenteTurboRatingScoreTendance.StateNormal.Border.DrawBorders = CType((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        kgFrame3PortEnAttenteTurboRatingScoreTendance.TabIndex = 4
        '
        'lcFrame3PortEnAttenteTurboRatingScoreTendance
        '
        lcFrame3PortEnAttenteTurboRatingScoreTendance.AllowCustomizationMenu = False
        lcFrame3PortEnAttenteTurboRatingScoreTendance.Appearance.DisabledLayoutGroupCaption.ForeColor = System.Drawing.SystemColors.GrayText
        lcFrame3PortEnAttenteTurboRatingScoreTendance.Appearance.DisabledLayoutGroupCaption.Options.UseForeColor = True
        lcFrame3PortEnAttenteTurboRatingScoreTendance.Appearance.DisabledLayoutItem.ForeColor = System.Drawing.SystemColors.GrayText
        lcFrame3PortEnAttenteTurboRatingScoreTendance.Appearance.DisabledLayoutItem.Options.UseForeColor = True
        ' AutoScroll is off, so the 24-pixel-high row never shows scroll bars even if the header
        ' is squeezed.
        lcFrame3PortEnAttenteTurboRatingScoreTendance.AutoScroll = False
        lcFrame3PortEnAttenteTurboRatingScoreTendance.Controls.Add(peFrame3PortEnAttenteTurboRatingTendance)
        lcFrame3PortEnAttenteTurboRatingScoreTendance.Controls.Add(lbcFrame3PortEnAttenteTurboRatingScore)
        lcFrame3PortEnAttenteTurboRatingScoreTendance.Controls.Add(lcFrame3PortEnAttenteTurboRatingDateScore)
        lcFrame3PortEnAttenteTurboRatingScoreTendance.Dock = System.Windows.Forms.DockStyle.Fill
        lcFrame3PortEnAttenteTurboRatingScoreTendance.Location = New System.Drawing.Point(0, 0)
        lcFrame3PortEnAttenteTurboRatingScoreTendance.Name = "lcFrame3PortEnAttenteTurboRatingScoreTendance"
        lcFrame3PortEnAttenteTurboRatingScoreTendance.Root = lcgFrame3PortEnAttenteTurboRatingScoreTendance
        lcFrame3PortEnAttenteTurboRatingScoreTendance.Size = New System.Drawing.Size(228, 24)
        lcFrame3PortEnAttenteTurboRatingScoreTendance.TabIndex = 6
        lcFrame3PortEnAttenteTurboRatingScoreTendance.Text = "lcFrame2DemarrageIntervention"
        '
        'peFrame3PortEnAttenteTurboRatingTendance
        '
        peFrame3PortEnAttenteTurboRatingTendance.Location = New System.Drawing.Point(193, 1)
        peFrame3PortEnAttenteTurboRatingTendance.Name = "peFrame3PortEnAttenteTurboRatingTendance"
        peFrame3PortEnAttenteTurboRatingTendance.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        peFrame3PortEnAttenteTurboRatingTendance.Properties.Appearance.Options.UseBackColor = True
        peFrame3PortEnAttenteTurboRatingTendance.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' NullText " " shows a blank instead of the editor's default empty-image text while no
        ' picture is assigned.
        peFrame3PortEnAttenteTurboRatingTendance.Properties.NullText = " "
        ' ReadOnly together with ShowMenu = False stops the user from changing or clearing the
        ' image through the editor or its context menu.
        peFrame3PortEnAttenteTurboRatingTendance.Properties.ReadOnly = True
        peFrame3PortEnAttenteTurboRatingTendance.Properties.ShowMenu = False
        peFrame3PortEnAttenteTurboRatingTendance.Size = New System.Drawing.Size(35, 23)
        peFrame3PortEnAttenteTurboRatingTendance.StyleController = lcFrame3PortEnAttenteTurboRatingScoreTendance
        peFrame3PortEnAttenteTurboRatingTendance.TabIndex = 6
        ' Hidden at creation, so the trend cell stays blank until something sets Visible to True.
        peFrame3PortEnAttenteTurboRatingTendance.Visible = False
        '
        'lbcFrame3PortEnAttenteTurboRatingScore
        '
        lbcFrame3PortEnAttenteTurboRatingScore.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        ' FromArgb(Integer, Integer, Integer) takes red, green and blue as Integer. The nested
        ' CType widens each Byte literal (0, 192, 0) to Integer to match that overload.
        lbcFrame3PortEnAttenteTurboRatingScore.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        lbcFrame3PortEnAttenteTurboRatingScore.Appearance.Options.UseFont = True
        lbcFrame3PortEnAttenteTurboRatingScore.Appearance.Options.UseForeColor = True
        lbcFrame3PortEnAttenteTurboRatingScore.Appearance.Options.UseTextOptions = True
        lbcFrame3PortEnAttenteTurboRatingScore.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        ' With vertical auto-size, the label keeps the width given by its item and only its height
        ' follows the text.
        lbcFrame3PortEnAttenteTurboRatingScore.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        ' The score occupies the middle cell: its layout item spans 143 to 192, and the label sits
        ' inside that after the item's 5-pixel side padding.
        lbcFrame3PortEnAttenteTurboRatingScore.Location = New System.Drawing.Point(149, 1)
        lbcFrame3PortEnAttenteTurboRatingScore.Name = "lbcFrame3PortEnAttenteTurboRatingScore"
        lbcFrame3PortEnAttenteTurboRatingScore.Size = New System.Drawing.Size(38, 23)
        lbcFrame3PortEnAttenteTurboRatingScore.StyleController = lcFrame3PortEnAttenteTurboRatingScoreTendance
        lbcFrame3PortEnAttenteTurboRatingScore.TabIndex = 5
        '
        'lcFrame3PortEnAttenteTurboRatingDateScore
        '
        lcFrame3PortEnAttenteTurboRatingDateScore.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lcFrame3PortEnAttenteTurboRatingDateScore.Appearance.Options.UseFont = True
        lcFrame3PortEnAttenteTurboRatingDateScore.Appearance.Options.UseTextOptions = True
        lcFrame3PortEnAttenteTurboRatingDateScore.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        lcFrame3PortEnAttenteTurboRatingDateScore.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        ' The date label fills the left cell, whose item spans 0 to 143. After the 5-pixel padding
        ' on each side, about 132 pixels remain for text.
        lcFrame3PortEnAttenteTurboRatingDateScore.Location = New System.Drawing.Point(6, 1)
        lcFrame3PortEnAttenteTurboRatingDateScore.Name = "lcFrame3PortEnAttenteTurboRatingDateScore"
        lcFrame3PortEnAttenteTurboRatingDateScore.Size = New System.Drawing.Size(132, 23)
        lcFrame3PortEnAttenteTurboRatingDateScore.StyleController = lcFrame3PortEnAttenteTurboRatingScoreTendance
        lcFrame3PortEnAttenteTurboRatingDateScore.TabIndex = 4
        '
        'lcgFrame3PortEnAttenteTurboRatingScoreTendance
        '
        lcgFrame3PortEnAttenteTurboRatingScoreTendance.CustomizationFormText = "LayoutControlGroup13"
        ' No borders and no caption, so the inner group is invisible and only the three cells show
        ' inside the Krypton frame.
        lcgFrame3PortEnAttenteTurboRatingScoreTendance.GroupBordersVisible = False
        ' The three cells add up to the inner width: date 143 + score 49 + trend 36 = 228.
        lcgFrame3PortEnAttenteTurboRatingScoreTendance.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3PortEnAttenteTurboRatingTendance, _
         lciFrame3PortEnAttenteTurboRatingScore, lciFrame3PortEnAttenteTurboRatingDateScore})
        lcgFrame3PortEnAttenteTurboRatingScoreTendance.Location = New System.Drawing.Point(0, 0)
        lcgFrame3PortEnAttenteTurboRatingScoreTendance.Name = "lcgFrame3PortEnAttenteTurboRatingScoreTendance"
        lcgFrame3PortEnAttenteTurboRatingScoreTendance.Size = New System.Drawing.Size(228, 24)
        lcgFrame3PortEnAttenteTurboRatingScoreTendance.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3PortEnAttenteTurboRatingScoreTendance.Text = "lcgFrame3PortEnAttenteTurboRatingScoreTendance"
        lcgFrame3PortEnAttenteTurboRatingScoreTendance.TextVisible = False
        '
        'lciFrame3PortEnAttenteTurboRatingTendance
        '
        lciFrame3PortEnAttenteTurboRatingTendance.Control = peFrame3PortEnAttenteTurboRatingTendance
        lciFrame3PortEnAttenteTurboRatingTendance.CustomizationFormText = "lciFrame3PortEnAttenteTurboRatingTendance"
        ' The trend item spans 192 to 228. Its padding is zero, so the picture uses nearly all of
        ' the 36 pixels.
        lciFrame3PortEnAttenteTurboRatingTendance.Location = New System.Drawing.Point(192, 0)
        ' A 31 by 20 minimum, with custom constraints enabled, is how small this cell may shrink
        ' when the row is compressed.
        lciFrame3PortEnAttenteTurboRatingTendance.MinSize = New System.Drawing.Size(31, 20)
        lciFrame3PortEnAttenteTurboRatingTendance.Name = "lciFrame3PortClientsTurboRatingTendance"
        lciFrame3PortEnAttenteTurboRatingTendance.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lciFrame3PortEnAttenteTurboRatingTendance.Size = New System.Drawing.Size(36, 24)
        lciFrame3PortEnAttenteTurboRatingTendance.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEnAttenteTurboRatingTendance.Text = "lciFrame3PortClientsTurboRatingTendance"
        lciFrame3PortEnAttenteTurboRatingTendance.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEnAttenteTurboRatingTendance.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3PortEnAttenteTurboRatingTendance.TextToControlDistance = 0
        ' All three score-row items hide their captions and have a 0 by 0 text size, so the hosted
        ' controls take the full cell.
        lciFrame3PortEnAttenteTurboRatingTendance.TextVisible = False
        '
        'lciFrame3PortEnAttenteTurboRatingScore
        '
        lciFrame3PortEnAttenteTurboRatingScore.AppearanceItemCaption.Options.UseTextOptions = True
        lciFrame3PortEnAttenteTurboRatingScore.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        lciFrame3PortEnAttenteTurboRatingScore.Control = lbcFrame3PortEnAttenteTurboRatingScore
        lciFrame3PortEnAttenteTurboRatingScore.CustomizationFormText = "lciFrame3PortEnAttenteTurboRatingScore"
        lciFrame3PortEnAttenteTurboRatingScore.Location = New System.Drawing.Point(143, 0)
        lciFrame3PortEnAttenteTurboRatingScore.MinSize = New System.Drawing.Size(21, 14)
        lciFrame3PortEnAttenteTurboRatingScore.Name = "lciFrame3PortEnAttenteTurboRatingScore"
        ' Five pixels of horizontal padding on each side of the score cell separates the score
        ' text from the date and trend cells. Vertical padding is zero, so the row stays 24 high.
        lciFrame3PortEnAttenteTurboRatingScore.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 0, 0)
        lciFrame3PortEnAttenteTurboRatingScore.Size = New System.Drawing.Size(49, 24)
        lciFrame3PortEnAttenteTurboRatingScore.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEnAttenteTurboRatingScore.Text = "lciFrame3PortEnAttenteTurboRatingScore"
        lciFrame3PortEnAttenteTurboRatingScore.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEnAttenteTurboRatingScore.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3PortEnAttenteTurboRatingScore.TextToControlDistance = 0
        lciFrame3PortEnAttenteTurboRatingScore.TextVisible = False
        '
        'lciFrame3PortEnAttenteTurboRatingDateScore
        '
        lciFrame3PortEnAttenteTurboRatingDateScore.AppearanceItemCaption.Options.UseTextOptions = True
        lciFrame3PortEnAttenteTurboRatingDateScore.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        lciFrame3PortEnAttenteTurboRatingDateScore.Control = lcFrame3PortEnAttenteTurboRatingDateScore
        lciFrame3PortEnAttenteTurboRatingDateScore.CustomizationFormText = "lciFrame3PortEnAttenteTurboRatingDateScore"
        lciFrame3PortEnAttenteTurboRatingDateScore.Location = New System.Drawing.Point(0, 0)
        lciFrame3PortEnAttenteTurboRatingDateScore.MinSize = New System.Drawing.Size(21, 14)
        lciFrame3PortEnAttenteTurboRatingDateScore.Name = "lciFrame3PortEnAttenteTurboRatingDateScore"
        lciFrame3PortEnAttenteTurboRatingDateScore.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 0, 0)
        ' At 143 pixels this is the widest cell. The date text gets the room left after the score
        ' and trend cells: 228 - 49 - 36 = 143.
        lciFrame3PortEnAttenteTurboRatingDateScore.Size = New System.Drawing.Size(143, 24)
        lciFrame3PortEnAttenteTurboRatingDateScore.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEnAttenteTurboRatingDateScore.Text = "lciFrame3PortEnAttenteTurboRatingDateScore"
        lciFrame3PortEnAttenteTurboRatingDateScore.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEnAttenteTurboRatingDateScore.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3PortEnAttenteTurboRatingDateScore.TextToControlDistance = 0
        lciFrame3PortEnAttenteTurboRatingDateScore.TextVisible = False
        '
        'lbcFrame3PortEnAttenteTurboRatingRisque
        '
        lbcFrame3PortEnAttenteTurboRatingRisque.Appearance.BackColor = System.Drawing.Color.Black
        lbcFrame3PortEnAttenteTurboRatingRisque.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lbcFrame3PortEnAttenteTurboRatingRisque.Appearance.ForeColor = System.Drawing.Color.White
        lbcFrame3PortEnAttenteTurboRatingRisque.Appearance.Options.UseBackColor = True
        lbcFrame3PortEnAttenteTurboRatingRisque.Appearance.Options.UseFont = True
        lbcFrame3PortEnAttenteTurboRatingRisque.Appearance.Options.UseForeColor = True
        lbcFrame3PortEnAttenteTurboRatingRisque.Appearance.Options.UseTextOptions = True
        lbcFrame3PortEnAttenteTurboRatingRisque.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        lbcFrame3PortEnAttenteTurboRatingRisque.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        ' Docked to the top of the rating panel with a height of 17. This height is what pushes
        ' the Krypton group down to y = 17.
        lbcFrame3PortEnAttenteTurboRatingRisque.Dock = System.Windows.Forms.DockStyle.Top
        lbcFrame3PortEnAttenteTurboRatingRisque.Location = New System.Drawing.Point(0, 0)
        lbcFrame3PortEnAttenteTurboRatingRisque.Name = "lbcFrame3PortEnAttenteTurboRatingRisque"
        lbcFrame3PortEnAttenteTurboRatingRisque.Size = New System.Drawing.Size(230, 17)
        lbcFrame3PortEnAttenteTurboRatingRisque.TabIndex = 5
        ' "N.C" is the only value text this method assigns. The risk band shows it until its Text
        ' is changed.
        lbcFrame3PortEnAttenteTurboRatingRisque.Text = "N.C"
        '
        'lcgFrame3PortEnAttenteTurboRating
        '
        lcgFrame3PortEnAttenteTurboRating.CustomizationFormText = "Root"
        ' The header row holds just two items: the notice caption from x = 0 to 733, then the
        ' rating box from 733, for 733 + 236 = 969 pixels of items.
        lcgFrame3PortEnAttenteTurboRating.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3PortEnAttenteTurboRatingRisque, _
         sliFrame3PortEnAttenteTurboRatingLesInformationsTurboRating})
        lcgFrame3PortEnAttenteTurboRating.Location = New System.Drawing.Point(0, 0)
        lcgFrame3PortEnAttenteTurboRating.Name = "lcgFrame3PortEnAttenteTurboRating"
        lcgFrame3PortEnAttenteTurboRating.Size = New System.Drawing.Size(971, 46)
        lcgFrame3PortEnAttenteTurboRating.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3PortEnAttenteTurboRating.Text = "lcgFrame3PortEnAttenteTurboRating"
        lcgFrame3PortEnAttenteTurboRating.TextVisible = False
        ' With borders and caption hidden, the header's root group draws nothing of its own.
        lcgFrame3PortEnAttenteTurboRating.GroupBordersVisible = False
        '
        'lciFrame3PortEnAttenteTurboRatingRisque
        '
        lciFrame3PortEnAttenteTurboRatingRisque.Control = pcFrame3PortEnAttenteTurboRating
        lciFrame3PortEnAttenteTurboRatingRisque.CustomizationFormText = "lciFrame3PortEnAttenteTurboRatingRisque"
        ' x = 733 is exactly where the 733-pixel notice item ends, so the rating box sits flush to
        ' its right.
        lciFrame3PortEnAttenteTurboRatingRisque.Location = New System.Drawing.Point(733, 0)
        ' MinSize and MaxSize are equal at 236 by 44, so with Custom constraints the rating box
        ' never resizes. Any width change of the header goes to the notice item.
        lciFrame3PortEnAttenteTurboRatingRisque.MaxSize = New System.Drawing.Size(236, 44)
        lciFrame3PortEnAttenteTurboRatingRisque.MinSize = New System.Drawing.Size(236, 44)
        lciFrame3PortEnAttenteTurboRatingRisque.Name = "lciFrame3PortEnAttenteTurboRatingRisque"
        ' Only a 5-pixel left padding, which accounts for the panel starting at 740 instead of
        ' 733.
        lciFrame3PortEnAttenteTurboRatingRisque.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 0, 0, 0)
        lciFrame3PortEnAttenteTurboRatingRisque.Size = New System.Drawing.Size(236, 44)
        lciFrame3PortEnAttenteTurboRatingRisque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEnAttenteTurboRatingRisque.Text = "lciFrame3PortEnAttenteTurboRatingRisque"
        lciFrame3PortEnAttenteTurboRatingRisque.TextLocation = DevExpress.Utils.Locations.Left
        lciFrame3PortEnAttenteTurboRatingRisque.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3PortEnAttenteTurboRatingRisque.TextToControlDistance = 0
        lciFrame3PortEnAttenteTurboRatingRisque.TextVisible = False
        '
        'sliFrame3PortEnAttenteTurboRatingLesInformationsTurboRating
        '
        sliFrame3PortEnAttenteTurboRatingLesInformationsTurboRating.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        sliFrame3PortEnAttenteTurboRatingLesInformationsTurboRating.AppearanceItemCaption.Options.UseFont = True
        ' A SimpleLabelItem draws its caption as the whole item and hosts no control. This notice
        ' is fixed text set right here.
        sliFrame3PortEnAttenteTurboRatingLesInformationsTurboRating.CustomizationFormText = "Les informations Ellisphere sont mises à jours quotidiennement."
        sliFrame3PortEnAttenteTurboRatingLesInformationsTurboRating.Location = New System.Drawing.Point(0, 0)
        ' The minimum width of 399 is the 389-pixel caption width plus 10. The notice cannot be
        ' squeezed below its own text, and in turn it limits how far the header can shrink.
        sliFrame3PortEnAttenteTurboRatingLesInformationsTurboRating.MinSize = New System.Drawing.Size(399, 30)
        sliFrame3PortEnAttenteTurboRatingLesInformationsTurboRating.Name = "sliFrame3PortEnAttenteTurboRatingLesInformationsTurboRating"
        ' 733 wide by 44 high, filling the header's row to the left of the fixed rating box.
        sliFrame3PortEnAttenteTurboRatingLesInformationsTurboRating.Size = New System.Drawing.Size(733, 44)
        sliFrame3PortEnAttenteTurboRatingLesInformationsTurboRating.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        sliFrame3PortEnAttenteTurboRatingLesInformationsTurboRating.Text = "Les informations Ellisphere sont mises à jours quotidiennement."
        sliFrame3PortEnAttenteTurboRatingLesInformationsTurboRating.TextSize = New System.Drawing.Size(389, 20)

#End Region

#End Region

#End Region

#Region "Panel Frame 3 Port En Attente"

#Region "Panel Frame 3 Port Bordeaux"

        '
        'pcFrame3PortEnAttenteEffet
        '
        pcFrame3PortEnAttenteEffet.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Same docking rule as in the rating panel: the Fill-docked grid is added before the
        ' Top-docked header. The header is therefore docked first at 46 pixels, and the grid takes
        ' the remaining 282 - 46 = 236. Swapping these two Add calls would let the grid cover the
        ' header area.
        pcFrame3PortEnAttenteEffet.Controls.Add(lcFrame3PortEnAttenteEffet)
        pcFrame3PortEnAttenteEffet.Controls.Add(lcFrame3PortEnAttenteTurboRating)
        pcFrame3PortEnAttenteEffet.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3PortEnAttenteEffet.Location = New System.Drawing.Point(0, 0)
        pcFrame3PortEnAttenteEffet.Name = "pcFrame3PortEnAttenteEffet"
        ' 282 = 46 for the header + 236 for the grid. The panel itself is docked Fill into the
        ' main form container.
        pcFrame3PortEnAttenteEffet.Size = New System.Drawing.Size(971, 282)
        pcFrame3PortEnAttenteEffet.TabIndex = 6

        ' The single hand-off point to the rest of the form: only this panel is added to
        ' kpFrame3_11, and everything else reaches the screen through it.
        gfrmMainForm.kpFrame3_11.Controls.Add(pcFrame3PortEnAttenteEffet)

#End Region

#End Region

#End Region

#End Region

        ' The batch closes roughly in the order it was opened. Each layout control ends its init,
        ' then resumes with ResumeLayout(False), which re-enables layout without running a pass
        ' yet.
        CType(lcFrame3PortEnAttenteEffet, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3PortEnAttenteEffet.ResumeLayout(False)
        CType(lcgFrame3PortEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEnAttenteMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEnAttenteCreation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEnAttenteAcceptation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEnAttenteRefTireur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEnAttenteEcheance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEnAttenteRefTire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEnAttenteCategorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ssFrame3PortEnAttente5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ssFrame3PortEnAttente6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEnAttenteCodeClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(splitterFrame3PortEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEnAttenteNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEnAttenteCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ssFrame3PortEnAttente4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEnAttenteRib, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEnAttenteAdresse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ssFrame3PortEnAttente1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ssFrame3PortEnAttente2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEnAttenteComplement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEnAttenteCPVille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ssFrame3PortEnAttente3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEnAttenteTelephone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEnAttenteMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3PortEnAttente1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(esiFrame3PortEnAttente2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcFrame3PortEnAttenteTurboRating, System.ComponentModel.ISupportInitialize).EndInit()
        ' Header containers resume with False, like the grid, so no layout pass runs until the
        ' outer panel resumes.
        lcFrame3PortEnAttenteTurboRating.ResumeLayout(False)
        CType(pcFrame3PortEnAttenteTurboRating, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3PortEnAttenteTurboRating.ResumeLayout(False)
        ' The Krypton group's Panel ends its init and resumes before the group itself, mirroring
        ' how its BeginInit and SuspendLayout were opened.
        CType(kgFrame3PortEnAttenteTurboRatingScoreTendance.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        kgFrame3PortEnAttenteTurboRatingScoreTendance.Panel.ResumeLayout(False)
        CType(kgFrame3PortEnAttenteTurboRatingScoreTendance, System.ComponentModel.ISupportInitialize).EndInit()
        kgFrame3PortEnAttenteTurboRatingScoreTendance.ResumeLayout(False)
        CType(lcFrame3PortEnAttenteTurboRatingScoreTendance, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3PortEnAttenteTurboRatingScoreTendance.ResumeLayout(False)
        ' The picture editor's Properties close after its inner layout control, ending the batch
        ' opened on Properties at the start.
        CType(peFrame3PortEnAttenteTurboRatingTendance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3PortEnAttenteTurboRatingScoreTendance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEnAttenteTurboRatingTendance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEnAttenteTurboRatingScore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEnAttenteTurboRatingDateScore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3PortEnAttenteTurboRating, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEnAttenteTurboRatingRisque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(sliFrame3PortEnAttenteTurboRatingLesInformationsTurboRating, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3PortEnAttenteEffet, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) on the outer panel forces the pending layout, so the docking of
        ' header and grid and all inner item placement are computed here in one pass.
        pcFrame3PortEnAttenteEffet.ResumeLayout(True)
        ' Resuming the main form container last, with True, lays out the newly added panel inside
        ' it. Only after this does the built panel take its final size on screen.
        gfrmMainForm.kpFrame3_11.ResumeLayout(True)

    End Sub

#End Region

#End Region

End Module

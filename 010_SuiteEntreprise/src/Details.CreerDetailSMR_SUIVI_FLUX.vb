' Builds a read-only detail view for one payment-request tracking record and places it in
' gfrmMainForm.kpFrame3_SMR7. A root panel docked to fill its host holds three parts: a left
' "Détails" panel, a right "Evolution" panel, and a history grid below them. Each panel has bold
' caption labels in one column and value labels in another, and each value label's initial text is
' its own control name. The procedure first creates every control, then suspends initialization
' and layout, sets properties, attaches the root panel to the host, and last ends initialization
' and resumes layout.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraBars
Imports DevExpress.XtraNavBar
Imports DevExpress.Data

Partial Module Details

    ''' <summary>
    ''' Each call assigns new instances to the shared, non-local control fields and adds another
    ''' root panel to kpFrame3_SMR7. This procedure removes nothing, so an earlier root panel stays
    ''' in the host while the fields now point at the new controls.
    ''' </summary>
    Public Sub CreerDetailSMR_SUIVI_FLUX()

        ' None of these names is declared with Dim here, so each assignment replaces a field that
        ' other procedures of the Details module read and write.
        pcFrame3SMR_SuiviFluxDetail = New PanelControl
        PanelControl2 = New PanelControl
        LabelControl29 = New LabelControl
        Frame3SMR_SuiviFlux_DerniereModification = New LabelControl
        LabelControl12 = New LabelControl
        Frame3SMR_SuiviFlux_EtatDRE = New LabelControl
        Frame3SMR_SuiviFlux_DateDeDecision = New LabelControl
        LabelControl1 = New LabelControl
        LabelControl8 = New LabelControl
        PanelControl1 = New PanelControl
        Frame3SMR_SuiviFlux_RemiseSurPaiementInitial = New LabelControl
        Frame3SMR_SuiviFlux_DateDExpiration = New LabelControl
        LabelControl17 = New LabelControl
        LabelControl10 = New LabelControl
        LabelControl16 = New LabelControl
        Frame3SMR_SuiviFlux_ReferenceClient = New LabelControl
        Frame3SMR_SuiviFlux_PaiementImmediat = New LabelControl
        LabelControl14 = New LabelControl
        LabelControl6 = New LabelControl
        Frame3SMR_SuiviFlux_MethodePaiement = New LabelControl
        LabelControl4 = New LabelControl
        LabelControl18 = New LabelControl
        ' The grid control and its view are created separately and linked at 301, 306 and 313; the
        ' six columns below exist only once they are added to the view at 311.
        gcFrame3SMR_SuiviFlux = New DevExpress.XtraGrid.GridControl
        gvFrame3SMR_SuiviFlux = New DevExpress.XtraGrid.Views.Grid.GridView
        colSMR_SuiviFluxFrame3GrilleDateAction = New DevExpress.XtraGrid.Columns.GridColumn
        colSMR_SuiviFluxFrame3GrilleProfil = New DevExpress.XtraGrid.Columns.GridColumn
        colSMR_SuiviFluxFrame3GrilleLibelleInfo = New DevExpress.XtraGrid.Columns.GridColumn
        colSMR_SuiviFluxFrame3GrilleTypeInfo = New DevExpress.XtraGrid.Columns.GridColumn
        colSMR_SuiviFluxFrame3GrilleLibelleAction = New DevExpress.XtraGrid.Columns.GridColumn
        colSMR_SuiviFluxFrame3GrilleTypeAction = New DevExpress.XtraGrid.Columns.GridColumn
        Frame3SMR_SuiviFlux_DatePaiement = New DevExpress.XtraEditors.LabelControl
        LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Frame3SMR_SuiviFlux_MontantPaye = New DevExpress.XtraEditors.LabelControl
        LabelControl7 = New DevExpress.XtraEditors.LabelControl
        ' Each BeginInit here pairs with an EndInit at 431–440, and each SuspendLayout pairs with
        ' a ResumeLayout there. Between them, property changes are batched instead of triggering a
        ' layout pass one by one; dropping one half of a pair leaves the control uninitialized or
        ' with layout suspended.
        CType(pcFrame3SMR_SuiviFluxDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3SMR_SuiviFluxDetail.SuspendLayout()
        CType(PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl2.SuspendLayout()
        CType(PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl1.SuspendLayout()
        CType(gcFrame3SMR_SuiviFlux, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame3SMR_SuiviFlux, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout of the host is suspended as well, because the root panel is added to it at 430
        ' while the children are still being configured.
        gfrmMainForm.kpFrame3_SMR7.SuspendLayout()
        '
        'pcFrame3SMR_SuiviFluxDetail
        '
        pcFrame3SMR_SuiviFluxDetail.BorderStyle = BorderStyles.NoBorder
        ' Order of Controls.Add sets z-order; the panels and the grid do not overlap in the
        ' coordinates below, so this order does not change what is visible.
        pcFrame3SMR_SuiviFluxDetail.Controls.Add(PanelControl2)
        pcFrame3SMR_SuiviFluxDetail.Controls.Add(PanelControl1)
        pcFrame3SMR_SuiviFluxDetail.Controls.Add(gcFrame3SMR_SuiviFlux)
        ' Dock Fill makes the host's size decide this panel's size; the Size at 72 is only the
        ' starting value that the anchors of the children are measured against.
        pcFrame3SMR_SuiviFluxDetail.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3SMR_SuiviFluxDetail.Location = New System.Drawing.Point(0, 0)
        pcFrame3SMR_SuiviFluxDetail.Name = "pcFrame3SMR_SuiviFluxDetail"
        pcFrame3SMR_SuiviFluxDetail.Size = New System.Drawing.Size(1035, 441)
        pcFrame3SMR_SuiviFluxDetail.TabIndex = 7
        '
        'PanelControl2
        '
        PanelControl2.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        ' Anchored Top, Left and Right, this panel keeps its height and stretches in width with
        ' the root panel: it starts at x 493 with width 538, ending at 1031 of 1035, so a 4 pixel
        ' right margin is kept.
        PanelControl2.BorderStyle = BorderStyles.NoBorder
        PanelControl2.Controls.Add(Frame3SMR_SuiviFlux_MontantPaye)
        PanelControl2.Controls.Add(LabelControl7)
        PanelControl2.Controls.Add(Frame3SMR_SuiviFlux_DatePaiement)
        PanelControl2.Controls.Add(LabelControl3)
        PanelControl2.Controls.Add(LabelControl29)
        PanelControl2.Controls.Add(Frame3SMR_SuiviFlux_DerniereModification)
        PanelControl2.Controls.Add(LabelControl12)
        PanelControl2.Controls.Add(Frame3SMR_SuiviFlux_EtatDRE)
        PanelControl2.Controls.Add(Frame3SMR_SuiviFlux_DateDeDecision)
        PanelControl2.Controls.Add(LabelControl1)
        PanelControl2.Controls.Add(LabelControl8)
        ' The right panel sits 4 pixels after the left panel, which spans x 12 to 489 (12 + 477).
        PanelControl2.Location = New System.Drawing.Point(493, 9)
        PanelControl2.Name = "PanelControl2"
        PanelControl2.Size = New System.Drawing.Size(538, 140)
        PanelControl2.TabIndex = 17
        '
        'LabelControl29
        '
        LabelControl29.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        ' UseFont must be True, otherwise the bold font set on Appearance.Font above is ignored
        ' and the default font is drawn.
        LabelControl29.Appearance.Options.UseFont = True
        ' With AutoSizeMode None, the label keeps the full panel width from Dock Top instead of
        ' shrinking to its text, so the line drawn by LineVisible runs across the whole panel as a
        ' section header.
        LabelControl29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl29.Dock = System.Windows.Forms.DockStyle.Top
        LabelControl29.LineVisible = True
        LabelControl29.Location = New System.Drawing.Point(0, 0)
        LabelControl29.Name = "LabelControl29"
        LabelControl29.Size = New System.Drawing.Size(538, 13)
        LabelControl29.TabIndex = 7
        LabelControl29.Text = "Evolution"
        '
        'Frame3SMR_SuiviFlux_DerniereModification
        '
        Frame3SMR_SuiviFlux_DerniereModification.Location = New System.Drawing.Point(190, 60)
        ' Value labels in this panel sit at x 190, right of the bold captions at x 8, on rows at y
        ' 22, 41, 60, 79 and 98, 19 pixels apart; this one shares row 60 with LabelControl8.
        Frame3SMR_SuiviFlux_DerniereModification.Name = "Frame3SMR_SuiviFlux_DerniereModification"
        Frame3SMR_SuiviFlux_DerniereModification.Size = New System.Drawing.Size(209, 13)
        Frame3SMR_SuiviFlux_DerniereModification.TabIndex = 11
        ' Text starts as the control's own name and stays so until it is replaced, which makes an
        ' unfilled field visible on screen.
        Frame3SMR_SuiviFlux_DerniereModification.Text = "Frame3SMR_SuiviFlux_DerniereModification"
        '
        'LabelControl12
        '
        LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        LabelControl12.Appearance.Options.UseFont = True
        ' Row y 41 pairs this caption with Frame3SMR_SuiviFlux_DateDeDecision at the same height.
        LabelControl12.Location = New System.Drawing.Point(8, 41)
        LabelControl12.Name = "LabelControl12"
        LabelControl12.Size = New System.Drawing.Size(99, 13)
        LabelControl12.TabIndex = 10
        LabelControl12.Text = "Date de décision :"
        '
        'Frame3SMR_SuiviFlux_EtatDRE
        '
        Frame3SMR_SuiviFlux_EtatDRE.Location = New System.Drawing.Point(190, 22)
        ' Row y 22, the first row under the 13 pixel high header, pairs with the caption
        ' LabelControl1.
        Frame3SMR_SuiviFlux_EtatDRE.Name = "Frame3SMR_SuiviFlux_EtatDRE"
        Frame3SMR_SuiviFlux_EtatDRE.Size = New System.Drawing.Size(151, 13)
        Frame3SMR_SuiviFlux_EtatDRE.TabIndex = 1
        Frame3SMR_SuiviFlux_EtatDRE.Text = "Frame3SMR_SuiviFlux_EtatDRE"
        '
        'Frame3SMR_SuiviFlux_DateDeDecision
        '
        Frame3SMR_SuiviFlux_DateDeDecision.Location = New System.Drawing.Point(190, 41)
        Frame3SMR_SuiviFlux_DateDeDecision.Name = "Frame3SMR_SuiviFlux_DateDeDecision"
        Frame3SMR_SuiviFlux_DateDeDecision.Size = New System.Drawing.Size(186, 13)
        Frame3SMR_SuiviFlux_DateDeDecision.TabIndex = 7
        Frame3SMR_SuiviFlux_DateDeDecision.Text = "Frame3SMR_SuiviFlux_DateDeDecision"
        '
        'LabelControl1
        '
        LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        LabelControl1.Appearance.Options.UseFont = True
        ' Captions and values are matched only by equal Y coordinates; moving one without the
        ' other breaks the pairing on screen.
        LabelControl1.Location = New System.Drawing.Point(8, 22)
        LabelControl1.Name = "LabelControl1"
        LabelControl1.Size = New System.Drawing.Size(29, 13)
        LabelControl1.TabIndex = 0
        LabelControl1.Text = "Etat :"
        '
        'LabelControl8
        '
        LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        LabelControl8.Appearance.Options.UseFont = True
        LabelControl8.Location = New System.Drawing.Point(8, 60)
        LabelControl8.Name = "LabelControl8"
        LabelControl8.Size = New System.Drawing.Size(174, 13)
        ' Width 174 is the widest caption in this panel and ends at x 182, which is why the value
        ' column starts at x 190.
        LabelControl8.TabIndex = 6
        LabelControl8.Text = "Date de dernière modification :"
        '
        'PanelControl1
        '
        PanelControl1.BorderStyle = BorderStyles.NoBorder
        PanelControl1.Controls.Add(Frame3SMR_SuiviFlux_RemiseSurPaiementInitial)
        PanelControl1.Controls.Add(Frame3SMR_SuiviFlux_DateDExpiration)
        PanelControl1.Controls.Add(LabelControl17)
        PanelControl1.Controls.Add(LabelControl10)
        PanelControl1.Controls.Add(LabelControl16)
        PanelControl1.Controls.Add(Frame3SMR_SuiviFlux_ReferenceClient)
        PanelControl1.Controls.Add(Frame3SMR_SuiviFlux_PaiementImmediat)
        PanelControl1.Controls.Add(LabelControl14)
        PanelControl1.Controls.Add(LabelControl6)
        PanelControl1.Controls.Add(Frame3SMR_SuiviFlux_MethodePaiement)
        PanelControl1.Controls.Add(LabelControl4)
        PanelControl1.Controls.Add(LabelControl18)
        ' Both panels start at y 9 with height 140, ending at y 149, just above the grid placed at
        ' y 152.
        PanelControl1.Location = New System.Drawing.Point(12, 9)
        PanelControl1.Name = "PanelControl1"
        PanelControl1.Size = New System.Drawing.Size(477, 140)
        PanelControl1.TabIndex = 16
        '
        'Frame3SMR_SuiviFlux_RemiseSurPaiementInitial
        '
        Frame3SMR_SuiviFlux_RemiseSurPaiementInitial.Location = New System.Drawing.Point(178, 60)
        ' In this panel the value column is at x 178, not 190 as on the right; captions here start
        ' at x 3, and the widest one, LabelControl17 at width 229, sits on its own row at y 120
        ' with no value beside it.
        Frame3SMR_SuiviFlux_RemiseSurPaiementInitial.Name = "Frame3SMR_SuiviFlux_RemiseSurPaiementInitial"
        Frame3SMR_SuiviFlux_RemiseSurPaiementInitial.Size = New System.Drawing.Size(231, 13)
        Frame3SMR_SuiviFlux_RemiseSurPaiementInitial.TabIndex = 15
        Frame3SMR_SuiviFlux_RemiseSurPaiementInitial.Text = "Frame3SMR_SuiviFlux_RemiseSurPaiementInitial"
        '
        'Frame3SMR_SuiviFlux_DateDExpiration
        '
        Frame3SMR_SuiviFlux_DateDExpiration.Location = New System.Drawing.Point(178, 79)
        Frame3SMR_SuiviFlux_DateDExpiration.Name = "Frame3SMR_SuiviFlux_DateDExpiration"
        Frame3SMR_SuiviFlux_DateDExpiration.Size = New System.Drawing.Size(189, 13)
        ' Several controls in this panel share TabIndex values (15, 14, 13, 12, 10); among equal
        ' values WinForms falls back to z-order, which is why these labels work as read-only text.
        Frame3SMR_SuiviFlux_DateDExpiration.TabIndex = 15
        Frame3SMR_SuiviFlux_DateDExpiration.Text = "Frame3SMR_SuiviFlux_DateDExpiration"
        '
        'LabelControl17
        '
        LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        LabelControl17.Appearance.Options.UseFont = True
        ' At y 120 this caption sits below the last value row (98) and directly above the grid,
        ' naming the grid as the request's history.
        LabelControl17.Location = New System.Drawing.Point(3, 120)
        LabelControl17.Name = "LabelControl17"
        LabelControl17.Size = New System.Drawing.Size(229, 13)
        LabelControl17.TabIndex = 10
        LabelControl17.Text = "Historique de la demande de règlement :"
        '
        'LabelControl10
        '
        LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        LabelControl10.Appearance.Options.UseFont = True
        ' Rows here follow the same 19 pixel step as on the right: y 22 method, 41 immediate
        ' payment, 60 discount, 79 expiry, 98 client reference.
        LabelControl10.Location = New System.Drawing.Point(3, 60)
        LabelControl10.Name = "LabelControl10"
        LabelControl10.Size = New System.Drawing.Size(160, 13)
        LabelControl10.TabIndex = 14
        LabelControl10.Text = "Remise sur paiement initial :"
        '
        'LabelControl16
        '
        LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        LabelControl16.Appearance.Options.UseFont = True
        LabelControl16.Location = New System.Drawing.Point(3, 79)
        LabelControl16.Name = "LabelControl16"
        LabelControl16.Size = New System.Drawing.Size(104, 13)
        LabelControl16.TabIndex = 14
        LabelControl16.Text = "Date d'expiration :"
        '
        'Frame3SMR_SuiviFlux_ReferenceClient
        '
        Frame3SMR_SuiviFlux_ReferenceClient.Location = New System.Drawing.Point(178, 98)
        Frame3SMR_SuiviFlux_ReferenceClient.Name = "Frame3SMR_SuiviFlux_ReferenceClient"
        Frame3SMR_SuiviFlux_ReferenceClient.Size = New System.Drawing.Size(188, 13)
        Frame3SMR_SuiviFlux_ReferenceClient.TabIndex = 13
        Frame3SMR_SuiviFlux_ReferenceClient.Text = "Frame3SMR_SuiviFlux_ReferenceClient"
        '
        'Frame3SMR_SuiviFlux_PaiementImmediat
        '
        Frame3SMR_SuiviFlux_PaiementImmediat.Location = New System.Drawing.Point(178, 41)
        Frame3SMR_SuiviFlux_PaiementImmediat.Name = "Frame3SMR_SuiviFlux_PaiementImmediat"
        Frame3SMR_SuiviFlux_PaiementImmediat.Size = New System.Drawing.Size(199, 13)
        Frame3SMR_SuiviFlux_PaiementImmediat.TabIndex = 13
        Frame3SMR_SuiviFlux_PaiementImmediat.Text = "Frame3SMR_SuiviFlux_PaiementImmediat"
        '
        'LabelControl14
        '
        LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        LabelControl14.Appearance.Options.UseFont = True
        LabelControl14.Location = New System.Drawing.Point(3, 98)
        LabelControl14.Name = "LabelControl14"
        LabelControl14.Size = New System.Drawing.Size(98, 13)
        LabelControl14.TabIndex = 12
        LabelControl14.Text = "Référence client :"
        '
        'LabelControl6
        '
        LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        LabelControl6.Appearance.Options.UseFont = True
        ' Pairs with the value label Frame3SMR_SuiviFlux_PaiementImmediat at y 41.
        LabelControl6.Location = New System.Drawing.Point(3, 41)
        LabelControl6.Name = "LabelControl6"
        LabelControl6.Size = New System.Drawing.Size(117, 13)
        LabelControl6.TabIndex = 12
        LabelControl6.Text = "Paiement immédiat :"
        '
        'Frame3SMR_SuiviFlux_MethodePaiement
        '
        Frame3SMR_SuiviFlux_MethodePaiement.Location = New System.Drawing.Point(178, 22)
        Frame3SMR_SuiviFlux_MethodePaiement.Name = "Frame3SMR_SuiviFlux_MethodePaiement"
        Frame3SMR_SuiviFlux_MethodePaiement.Size = New System.Drawing.Size(197, 13)
        Frame3SMR_SuiviFlux_MethodePaiement.TabIndex = 11
        Frame3SMR_SuiviFlux_MethodePaiement.Text = "Frame3SMR_SuiviFlux_MethodePaiement"
        '
        'LabelControl4
        '
        LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        LabelControl4.Appearance.Options.UseFont = True
        ' First row of this panel, y 22, pairs with Frame3SMR_SuiviFlux_MethodePaiement.
        LabelControl4.Location = New System.Drawing.Point(3, 22)
        LabelControl4.Name = "LabelControl4"
        LabelControl4.Size = New System.Drawing.Size(130, 13)
        LabelControl4.TabIndex = 10
        LabelControl4.Text = "Méthode de paiement :"
        '
        'LabelControl18
        '
        LabelControl18.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        LabelControl18.Appearance.Options.UseFont = True
        ' Same header pattern as LabelControl29: fixed size, docked top, with a rule across the
        ' panel width of 477.
        LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl18.Dock = System.Windows.Forms.DockStyle.Top
        LabelControl18.LineVisible = True
        LabelControl18.Location = New System.Drawing.Point(0, 0)
        LabelControl18.Name = "LabelControl18"
        LabelControl18.Size = New System.Drawing.Size(477, 13)
        LabelControl18.TabIndex = 7
        LabelControl18.Text = "Détails"
        '
        'gcFrame3SMR_SuiviFlux
        '
        gcFrame3SMR_SuiviFlux.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        ' Anchored on all four sides, the grid grows in both directions with the root panel; it
        ' spans y 152 to 432 (152 + 280), leaving 9 pixels at the bottom of the initial 441.
        gcFrame3SMR_SuiviFlux.Location = New System.Drawing.Point(0, 152)
        ' MainView decides which view the grid draws; the same view must also be in ViewCollection
        ' (306) and point back through GridControl (313).
        gcFrame3SMR_SuiviFlux.MainView = gvFrame3SMR_SuiviFlux
        gcFrame3SMR_SuiviFlux.Margin = New System.Windows.Forms.Padding(0)
        gcFrame3SMR_SuiviFlux.Name = "gcFrame3SMR_SuiviFlux"
        gcFrame3SMR_SuiviFlux.Size = New System.Drawing.Size(1035, 280)
        gcFrame3SMR_SuiviFlux.TabIndex = 8
        gcFrame3SMR_SuiviFlux.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame3SMR_SuiviFlux})
        '
        'gvFrame3SMR_SuiviFlux
        '
        gvFrame3SMR_SuiviFlux.BorderStyle = BorderStyles.NoBorder
        ' AddRange order is not display order: VisibleIndex gives Date 0, Profil 1, Type
        ' d'information 2, Libellé de l'information 3, Type d'action 4, Libellé de l'action 5.
        gvFrame3SMR_SuiviFlux.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMR_SuiviFluxFrame3GrilleDateAction, colSMR_SuiviFluxFrame3GrilleProfil, colSMR_SuiviFluxFrame3GrilleLibelleInfo, colSMR_SuiviFluxFrame3GrilleTypeInfo, colSMR_SuiviFluxFrame3GrilleLibelleAction, colSMR_SuiviFluxFrame3GrilleTypeAction})
        ' RowFocus draws the focus frame around the whole row, matching
        ' EnableAppearanceFocusedCell False at 320, so no single cell is highlighted.
        gvFrame3SMR_SuiviFlux.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame3SMR_SuiviFlux.GridControl = gcFrame3SMR_SuiviFlux
        gvFrame3SMR_SuiviFlux.Name = "gvFrame3SMR_SuiviFlux"
        gvFrame3SMR_SuiviFlux.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame3SMR_SuiviFlux.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable False makes the whole view read-only, which also covers the two columns below
        ' that leave AllowEdit at its default.
        gvFrame3SMR_SuiviFlux.OptionsBehavior.Editable = False
        gvFrame3SMR_SuiviFlux.OptionsCustomization.AllowFilter = False
        ' LayoutVersion is compared with the version stored in a saved layout when it is restored;
        ' changing it marks older saved layouts as outdated.
        gvFrame3SMR_SuiviFlux.OptionsLayout.LayoutVersion = "1"
        gvFrame3SMR_SuiviFlux.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets several history rows be selected at once, with Ctrl or Shift clicks.
        gvFrame3SMR_SuiviFlux.OptionsSelection.MultiSelect = True
        ' Filtering is off in two ways: AllowFilter False at 318 removes the column filter
        ' buttons, and Never hides the filter panel.
        gvFrame3SMR_SuiviFlux.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        gvFrame3SMR_SuiviFlux.OptionsView.ShowGroupPanel = False
        gvFrame3SMR_SuiviFlux.OptionsView.ShowIndicator = False
        gvFrame3SMR_SuiviFlux.PaintStyleName = "Skin"
        ' Rows are sorted by the Date column, newest first, so the latest action is on top without
        ' any user sort.
        gvFrame3SMR_SuiviFlux.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSMR_SuiviFluxFrame3GrilleDateAction, DevExpress.Data.ColumnSortOrder.Descending)})
        gvFrame3SMR_SuiviFlux.ViewCaption = "Portefeuille"
        '
        'colSMR_SuiviFluxFrame3GrilleDateAction
        '
        colSMR_SuiviFluxFrame3GrilleDateAction.Caption = "Date"
        ' Example: an action at 14:05:09 on 3 July 2024 shows as 03/07/24 14:05:09, with a
        ' two-digit year and a 24-hour clock.
        colSMR_SuiviFluxFrame3GrilleDateAction.DisplayFormat.FormatString = "dd/MM/yy HH:mm:ss"
        colSMR_SuiviFluxFrame3GrilleDateAction.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        ' FieldName is the name the column reads from each data row; the data source must expose
        ' DATE_INFO for values to appear.
        colSMR_SuiviFluxFrame3GrilleDateAction.FieldName = "DATE_INFO"
        ' MaxWidth equals Width (121), so automatic column widening cannot make the date column
        ' wider than its starting size.
        colSMR_SuiviFluxFrame3GrilleDateAction.MaxWidth = 121
        colSMR_SuiviFluxFrame3GrilleDateAction.Name = "colSMR_SuiviFluxFrame3GrilleDateAction"
        colSMR_SuiviFluxFrame3GrilleDateAction.OptionsColumn.AllowEdit = False
        colSMR_SuiviFluxFrame3GrilleDateAction.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSMR_SuiviFluxFrame3GrilleDateAction.Visible = True
        colSMR_SuiviFluxFrame3GrilleDateAction.VisibleIndex = 0
        colSMR_SuiviFluxFrame3GrilleDateAction.Width = 121
        '
        'colSMR_SuiviFluxFrame3GrilleProfil
        '
        colSMR_SuiviFluxFrame3GrilleProfil.Caption = "Profil"
        ' PROFIL_SE is read from each row; the column starts at 91 pixels and may widen to at most
        ' 164.
        colSMR_SuiviFluxFrame3GrilleProfil.FieldName = "PROFIL_SE"
        colSMR_SuiviFluxFrame3GrilleProfil.MaxWidth = 164
        colSMR_SuiviFluxFrame3GrilleProfil.Name = "colSMR_SuiviFluxFrame3GrilleProfil"
        colSMR_SuiviFluxFrame3GrilleProfil.OptionsColumn.AllowEdit = False
        colSMR_SuiviFluxFrame3GrilleProfil.Visible = True
        colSMR_SuiviFluxFrame3GrilleProfil.VisibleIndex = 1
        colSMR_SuiviFluxFrame3GrilleProfil.Width = 91
        '
        'colSMR_SuiviFluxFrame3GrilleLibelleInfo
        '
        colSMR_SuiviFluxFrame3GrilleLibelleInfo.Caption = "Libellé de l'information"
        ' This column has no MaxWidth, so when columns auto-stretch to fill the grid it can absorb
        ' extra width; it is still read-only through Editable False.
        colSMR_SuiviFluxFrame3GrilleLibelleInfo.FieldName = "LIBELLE_INFO"
        colSMR_SuiviFluxFrame3GrilleLibelleInfo.Name = "colSMR_SuiviFluxFrame3GrilleLibelleInfo"
        colSMR_SuiviFluxFrame3GrilleLibelleInfo.Visible = True
        colSMR_SuiviFluxFrame3GrilleLibelleInfo.VisibleIndex = 3
        colSMR_SuiviFluxFrame3GrilleLibelleInfo.Width = 166
        '
        'colSMR_SuiviFluxFrame3GrilleTypeInfo
        '
        colSMR_SuiviFluxFrame3GrilleTypeInfo.Caption = "Type d'information"
        ' Shown at VisibleIndex 2, before the information label at 3, although it was added after
        ' it.
        colSMR_SuiviFluxFrame3GrilleTypeInfo.FieldName = "TYPE_INFO"
        colSMR_SuiviFluxFrame3GrilleTypeInfo.MaxWidth = 153
        colSMR_SuiviFluxFrame3GrilleTypeInfo.Name = "colSMR_SuiviFluxFrame3GrilleTypeInfo"
        colSMR_SuiviFluxFrame3GrilleTypeInfo.OptionsColumn.AllowEdit = False
        colSMR_SuiviFluxFrame3GrilleTypeInfo.Visible = True
        colSMR_SuiviFluxFrame3GrilleTypeInfo.VisibleIndex = 2
        colSMR_SuiviFluxFrame3GrilleTypeInfo.Width = 100
        '
        'colSMR_SuiviFluxFrame3GrilleLibelleAction
        '
        colSMR_SuiviFluxFrame3GrilleLibelleAction.Caption = "Libellé de l'action"
        ' Widest column at 234 pixels with no MaxWidth. Starting widths sum to 812 (121 + 91 + 166
        ' + 100 + 234 + 100); with the grid's default auto width the remaining space up to the
        ' grid width is shared out, limited by each MaxWidth.
        colSMR_SuiviFluxFrame3GrilleLibelleAction.FieldName = "LIBELLE_ACTION"
        colSMR_SuiviFluxFrame3GrilleLibelleAction.Name = "colSMR_SuiviFluxFrame3GrilleLibelleAction"
        colSMR_SuiviFluxFrame3GrilleLibelleAction.Visible = True
        colSMR_SuiviFluxFrame3GrilleLibelleAction.VisibleIndex = 5
        colSMR_SuiviFluxFrame3GrilleLibelleAction.Width = 234
        '
        'colSMR_SuiviFluxFrame3GrilleTypeAction
        '
        colSMR_SuiviFluxFrame3GrilleTypeAction.Caption = "Type d'action"
        ' Shown at VisibleIndex 4, just left of the action label at 5.
        colSMR_SuiviFluxFrame3GrilleTypeAction.FieldName = "TYPE_ACTION"
        colSMR_SuiviFluxFrame3GrilleTypeAction.Name = "colSMR_SuiviFluxFrame3GrilleTypeAction"
        colSMR_SuiviFluxFrame3GrilleTypeAction.Visible = True
        colSMR_SuiviFluxFrame3GrilleTypeAction.VisibleIndex = 4
        colSMR_SuiviFluxFrame3GrilleTypeAction.Width = 100
        '
        'Frame3SMR_SuiviFlux_DatePaiement
        '
        Frame3SMR_SuiviFlux_DatePaiement.Location = New System.Drawing.Point(190, 79)
        Frame3SMR_SuiviFlux_DatePaiement.Name = "Frame3SMR_SuiviFlux_DatePaiement"
        Frame3SMR_SuiviFlux_DatePaiement.Size = New System.Drawing.Size(178, 13)
        Frame3SMR_SuiviFlux_DatePaiement.TabIndex = 13
        Frame3SMR_SuiviFlux_DatePaiement.Text = "Frame3SMR_SuiviFlux_DatePaiement"
        '
        'LabelControl3
        '
        LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        LabelControl3.Appearance.Options.UseFont = True
        ' Pairs with Frame3SMR_SuiviFlux_DatePaiement on row y 79.
        LabelControl3.Location = New System.Drawing.Point(8, 79)
        LabelControl3.Name = "LabelControl3"
        LabelControl3.Size = New System.Drawing.Size(107, 13)
        LabelControl3.TabIndex = 12
        LabelControl3.Text = "Date de paiement :"
        '
        'Frame3SMR_SuiviFlux_MontantPaye
        '
        Frame3SMR_SuiviFlux_MontantPaye.Location = New System.Drawing.Point(190, 98)
        Frame3SMR_SuiviFlux_MontantPaye.Name = "Frame3SMR_SuiviFlux_MontantPaye"
        Frame3SMR_SuiviFlux_MontantPaye.Size = New System.Drawing.Size(175, 13)
        Frame3SMR_SuiviFlux_MontantPaye.TabIndex = 15
        Frame3SMR_SuiviFlux_MontantPaye.Text = "Frame3SMR_SuiviFlux_MontantPaye"
        '
        'LabelControl7
        '
        LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        LabelControl7.Appearance.Options.UseFont = True
        LabelControl7.Location = New System.Drawing.Point(8, 98)
        LabelControl7.Name = "LabelControl7"
        LabelControl7.Size = New System.Drawing.Size(85, 13)
        LabelControl7.TabIndex = 14
        LabelControl7.Text = "Montant payé :"
        '
        'Frame3SMR_SuiviFlux
        '
        gfrmMainForm.kpFrame3_SMR7.Controls.Add(pcFrame3SMR_SuiviFluxDetail)
        ' EndInit runs in the same order as BeginInit at 53–60, so each panel and the grid finish
        ' initializing before the host resumes layout at 441.
        CType(pcFrame3SMR_SuiviFluxDetail, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3SMR_SuiviFluxDetail.ResumeLayout(False)
        CType(PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl2.ResumeLayout(False)
        ' ResumeLayout(False) re-enables layout without running it; PerformLayout then lays out
        ' this panel once with all labels in place.
        PanelControl2.PerformLayout()
        CType(PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl1.ResumeLayout(False)
        PanelControl1.PerformLayout()
        ' EndInit on the grid and then on its view lets the grid apply the columns, the sort and
        ' the view options set above in one pass.
        CType(gcFrame3SMR_SuiviFlux, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame3SMR_SuiviFlux, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) resumes the host and lays it out right away, which sizes the docked
        ' root panel and, through the anchors, the right panel and the grid.
        gfrmMainForm.kpFrame3_SMR7.ResumeLayout(True)

    End Sub

End Module

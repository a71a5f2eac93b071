' Builds, in code, the surplus-placement detail shown in the main form's kpFrame3_TRESOPLACEMENT
' container. One routine creates every panel and label, sets their geometry and texts, and only
' then attaches the result to that host. The outer panel fills the host and holds a 48-pixel strip
' at the top with the old and new balance of the placement account, plus a DAT panel and a SICAV
' panel that share one rectangle below the strip. Layout is suspended on all four panels and on
' the host before any property is set, and resumed only after the host owns the outer panel, so
' docking and anchoring are worked out together at the end. Every control is stored in module
' variables, which keeps it reachable after the call returns.
Partial Module Details

#Region "Frame3_TresoreriePlacement"
    ''' <summary>
    ''' Runs as one pass with no inputs and no return value. It needs General.gfrmMainForm to be
    ''' set, because the host container is reached through it, and a Nothing form raises a
    ''' NullReferenceException at the host's SuspendLayout. Each call creates fresh controls and
    ''' adds a further outer panel to the host, while panels from an earlier call stay in the host's
    ''' Controls, so running it twice leaves two outer panels in the host.
    ''' </summary>
    Private Sub CreerDetailTRESO_Placement_Excedent()
        'Panels
        pFrame3TresoreriePlacementExcedent = New System.Windows.Forms.Panel
        ' The three inner panels are created next to the outer one because the lines below add
        ' them to it. The DAT and SICAV panels later receive identical bounds, and only the
        ' summary strip is docked.
        pFrame3TresoreriePlacementExcedentDAT = New System.Windows.Forms.Panel
        pFrame3TresoreriePlacementExcedentSICAV = New System.Windows.Forms.Panel
        pFrame3TresoreriePlacementExcedentResumePivot = New System.Windows.Forms.Panel

        'Labels
        'pFrame3TresoreriePlacementExcedentDAT
        lblFrame3TresoreriePlacementExcedentDATDateOuverture_Value = New DevExpress.XtraEditors.LabelControl
        ' The DAT labels come in pairs: a caption label, and a _Value label holding the figure
        ' next to it. Only the _Value labels get the bold fonts, the right alignment or the
        ' vertical auto-size set below; the header label without a suffix titles the section.
        lblFrame3TresoreriePlacementExcedentDATDateOuverture = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresoreriePlacementExcedentDATModeVersement_Value = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresoreriePlacementExcedentDATModeVersement = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresoreriePlacementExcedentDATDuree_Value = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresoreriePlacementExcedentDATDuree = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresoreriePlacementExcedentDATCapital_Value = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresoreriePlacementExcedentDATCapital = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresoreriePlacementExcedentDAT = New DevExpress.XtraEditors.LabelControl

        'pFrame3TresoreriePlacementExcedentSICAV
        lblFrame3TresoreriePlacementExcedentSICAVStockFinal_Value = New DevExpress.XtraEditors.LabelControl
        ' The SICAV panel gets fifteen labels: seven caption and _Value pairs plus the section
        ' header. That matches the fifteen Controls.Add calls made on that panel further down, so
        ' adding a pair means creating it here and adding it there.
        lblFrame3TresoreriePlacementExcedentSICAVStockFinal = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresoreriePlacementExcedentSICAVMontant_Value = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresoreriePlacementExcedentSICAVMontant = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresoreriePlacementExcedentSICAVQuantite_Value = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresoreriePlacementExcedentSICAVQuantite = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresoreriePlacementExcedentSICAVMontantUnitaire_Value = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresoreriePlacementExcedentSICAVMontantUnitaire = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresoreriePlacementExcedentSICAVOperation_Value = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresoreriePlacementExcedentSICAVOperation = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresoreriePlacementExcedentSICAVStockInitial_Value = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresoreriePlacementExcedentSICAVStockInitial = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresoreriePlacementExcedentSICAVNom_Value = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresoreriePlacementExcedentSICAVNom = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresoreriePlacementExcedentSICAV = New DevExpress.XtraEditors.LabelControl

        'pFrame3TresoreriePlacementExcedentResumePivot
        lblFrame3TresoreriePlacementExcedentNouveauSoldeComptePivot_value = New DevExpress.XtraEditors.LabelControl
        ' The summary strip gets two caption and value pairs. The new-balance value keeps its
        ' lowercase "_value" suffix, and any reference to that variable must spell it exactly as
        ' written.
        lblFrame3TresoreriePlacementExcedentNouveauSoldeComptePivot = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresoreriePlacementExcedentAncienSoldeComptePivot_Value = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresoreriePlacementExcedentAncienSoldeComptePivot = New DevExpress.XtraEditors.LabelControl

        'Init
        'pFrame3TresoreriePlacementExcedentDAT
        lblFrame3TresoreriePlacementExcedentDATTaux = New DevExpress.XtraEditors.LabelControl
        lblFrame3TresoreriePlacementExcedentDATTaux_Value = New DevExpress.XtraEditors.LabelControl

        'Suspendu Layout
        'Frame
        pFrame3TresoreriePlacementExcedent.SuspendLayout()

        'pFrame3TresoreriePlacementExcedentDAT
        pFrame3TresoreriePlacementExcedentDAT.SuspendLayout()


        'pFrame3TresoreriePlacementExcedentSICAV
        pFrame3TresoreriePlacementExcedentSICAV.SuspendLayout()

        'pFrame3TresoreriePlacementExcedentResumePivot
        pFrame3TresoreriePlacementExcedentResumePivot.SuspendLayout()

        ' The host is suspended as well, so adding the outer panel to it at the end does not start
        ' a layout pass before every child has its final bounds. Each SuspendLayout here pairs
        ' with a ResumeLayout at the end of the routine, and an exception in between would leave
        ' those containers suspended.
        General.gfrmMainForm.kpFrame3_TRESOPLACEMENT.SuspendLayout()

        'Panels 
        pFrame3TresoreriePlacementExcedent.Controls.Add(pFrame3TresoreriePlacementExcedentDAT)
        ' The add order sets the z-order, and index 0 is drawn in front. The DAT panel therefore
        ' covers the SICAV panel where their identical bounds overlap, and the summary strip is
        ' last in the collection.
        pFrame3TresoreriePlacementExcedent.Controls.Add(pFrame3TresoreriePlacementExcedentSICAV)
        pFrame3TresoreriePlacementExcedent.Controls.Add(pFrame3TresoreriePlacementExcedentResumePivot)
        ' Fill makes the outer panel take the host's whole client area once layout resumes. The
        ' 965 by 166 size set below is the design size the children were laid out against. It
        ' equals the 48-pixel strip plus the 118-pixel DAT or SICAV panel that starts at y 48 (48
        ' + 118 = 166).
        pFrame3TresoreriePlacementExcedent.Dock = System.Windows.Forms.DockStyle.Fill
        pFrame3TresoreriePlacementExcedent.Location = New System.Drawing.Point(0, 0)
        pFrame3TresoreriePlacementExcedent.Name = "pFrame3TresoreriePlacementExcedent"
        pFrame3TresoreriePlacementExcedent.Size = New System.Drawing.Size(965, 166)
        pFrame3TresoreriePlacementExcedent.TabIndex = 0


        '
        ' pFrame3TresoreriePlacementExcedentDAT
        '
        pFrame3TresoreriePlacementExcedentDAT.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' Anchored on all four sides, the DAT panel keeps zero margins to the outer panel's left,
        ' right and bottom edges. If the outer panel grows from 965 by 166 to 1165 by 200, this
        ' panel becomes 1165 by 152 at the same origin (0, 48).
        pFrame3TresoreriePlacementExcedentDAT.Controls.Add(lblFrame3TresoreriePlacementExcedentDATTaux_Value)
        pFrame3TresoreriePlacementExcedentDAT.Controls.Add(lblFrame3TresoreriePlacementExcedentDATTaux)
        pFrame3TresoreriePlacementExcedentDAT.Controls.Add(lblFrame3TresoreriePlacementExcedentDATDateOuverture_Value)
        pFrame3TresoreriePlacementExcedentDAT.Controls.Add(lblFrame3TresoreriePlacementExcedentDATDateOuverture)
        pFrame3TresoreriePlacementExcedentDAT.Controls.Add(lblFrame3TresoreriePlacementExcedentDATModeVersement_Value)
        pFrame3TresoreriePlacementExcedentDAT.Controls.Add(lblFrame3TresoreriePlacementExcedentDATModeVersement)
        pFrame3TresoreriePlacementExcedentDAT.Controls.Add(lblFrame3TresoreriePlacementExcedentDATDuree_Value)
        pFrame3TresoreriePlacementExcedentDAT.Controls.Add(lblFrame3TresoreriePlacementExcedentDATDuree)
        pFrame3TresoreriePlacementExcedentDAT.Controls.Add(lblFrame3TresoreriePlacementExcedentDATCapital_Value)
        pFrame3TresoreriePlacementExcedentDAT.Controls.Add(lblFrame3TresoreriePlacementExcedentDATCapital)
        pFrame3TresoreriePlacementExcedentDAT.Controls.Add(lblFrame3TresoreriePlacementExcedentDAT)
        pFrame3TresoreriePlacementExcedentDAT.Location = New System.Drawing.Point(0, 48)
        pFrame3TresoreriePlacementExcedentDAT.Name = "pFrame3TresoreriePlacementExcedentDAT"
        pFrame3TresoreriePlacementExcedentDAT.Size = New System.Drawing.Size(965, 118)
        ' TabIndex 15 puts this panel after the SICAV panel (0) and the summary strip (1) in the
        ' outer panel's tab order.
        pFrame3TresoreriePlacementExcedentDAT.TabIndex = 15
        '
        'lblFrame3TresoreriePlacementExcedentDATDateOuverture_Value
        '
        lblFrame3TresoreriePlacementExcedentDATDateOuverture_Value.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' AutoSizeMode Vertical keeps the width fixed at the 61 pixels set below and lets only the
        ' height follow the text. A longer value therefore grows downward instead of widening past
        ' the right margin.
        lblFrame3TresoreriePlacementExcedentDATDateOuverture_Value.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        ' The DAT right column puts captions at x 650 and values at x 851, on rows y 42, 61 and
        ' 80. With the Top|Right anchor this value keeps its 53-pixel gap to the panel's right
        ' edge (965 - 851 - 61 = 53) as the panel widens.
        lblFrame3TresoreriePlacementExcedentDATDateOuverture_Value.Location = New System.Drawing.Point(851, 61)
        lblFrame3TresoreriePlacementExcedentDATDateOuverture_Value.Name = "lblFrame3TresoreriePlacementExcedentDATDateOuverture_Value"
        lblFrame3TresoreriePlacementExcedentDATDateOuverture_Value.Size = New System.Drawing.Size(61, 13)
        lblFrame3TresoreriePlacementExcedentDATDateOuverture_Value.TabIndex = 11
        lblFrame3TresoreriePlacementExcedentDATDateOuverture_Value.Text = "01/01/0000"
        '
        'lblFrame3TresoreriePlacementExcedentDATDateOuverture
        '
        lblFrame3TresoreriePlacementExcedentDATDateOuverture.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' The caption has the same Top|Right anchor as its value, so the pair slides right
        ' together. A caption left at the default Top|Left would stay behind and open a gap as the
        ' panel widens.
        lblFrame3TresoreriePlacementExcedentDATDateOuverture.Location = New System.Drawing.Point(650, 61)
        lblFrame3TresoreriePlacementExcedentDATDateOuverture.Name = "lblFrame3TresoreriePlacementExcedentDATDateOuverture"
        lblFrame3TresoreriePlacementExcedentDATDateOuverture.Size = New System.Drawing.Size(89, 13)
        lblFrame3TresoreriePlacementExcedentDATDateOuverture.TabIndex = 10
        lblFrame3TresoreriePlacementExcedentDATDateOuverture.Text = "Date d'ouverture :"
        '
        'lblFrame3TresoreriePlacementExcedentDATModeVersement_Value
        '
        lblFrame3TresoreriePlacementExcedentDATModeVersement_Value.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        lblFrame3TresoreriePlacementExcedentDATModeVersement_Value.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        lblFrame3TresoreriePlacementExcedentDATModeVersement_Value.Location = New System.Drawing.Point(851, 42)
        lblFrame3TresoreriePlacementExcedentDATModeVersement_Value.Name = "lblFrame3TresoreriePlacementExcedentDATModeVersement_Value"
        lblFrame3TresoreriePlacementExcedentDATModeVersement_Value.Size = New System.Drawing.Size(79, 13)
        lblFrame3TresoreriePlacementExcedentDATModeVersement_Value.TabIndex = 9
        lblFrame3TresoreriePlacementExcedentDATModeVersement_Value.Text = "à terme"
        '
        'lblFrame3TresoreriePlacementExcedentDATModeVersement
        '
        lblFrame3TresoreriePlacementExcedentDATModeVersement.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        lblFrame3TresoreriePlacementExcedentDATModeVersement.Location = New System.Drawing.Point(650, 42)
        lblFrame3TresoreriePlacementExcedentDATModeVersement.Name = "lblFrame3TresoreriePlacementExcedentDATModeVersement"
        ' The 195-pixel width ends this caption at x 845, six pixels before the value column at x
        ' 851. A longer caption text would run into the value.
        lblFrame3TresoreriePlacementExcedentDATModeVersement.Size = New System.Drawing.Size(195, 13)
        lblFrame3TresoreriePlacementExcedentDATModeVersement.TabIndex = 8
        lblFrame3TresoreriePlacementExcedentDATModeVersement.Text = "Mode de versement de la rémunération :"
        '
        'lblFrame3TresoreriePlacementExcedentDATDuree_Value
        '
        lblFrame3TresoreriePlacementExcedentDATDuree_Value.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        ' UseFont and UseTextOptions must be True for the DevExpress Appearance to apply the bold
        ' Tahoma 9 font and the Far alignment set around them. The ! suffix makes 9.0 a Single,
        ' the type the Font constructor takes for its size. Far right-justifies the text inside
        ' the fixed 135-pixel box, so the figure's right edge sits at x 311 (176 + 135).
        lblFrame3TresoreriePlacementExcedentDATDuree_Value.Appearance.Options.UseFont = True
        lblFrame3TresoreriePlacementExcedentDATDuree_Value.Appearance.Options.UseTextOptions = True
        lblFrame3TresoreriePlacementExcedentDATDuree_Value.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        lblFrame3TresoreriePlacementExcedentDATDuree_Value.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        ' The DAT left column sets no Anchor, so it keeps the default Top|Left. Captions stay at x
        ' 55 and values at x 176 whatever the panel's width.
        lblFrame3TresoreriePlacementExcedentDATDuree_Value.Location = New System.Drawing.Point(176, 60)
        lblFrame3TresoreriePlacementExcedentDATDuree_Value.Name = "lblFrame3TresoreriePlacementExcedentDATDuree_Value"
        lblFrame3TresoreriePlacementExcedentDATDuree_Value.Size = New System.Drawing.Size(135, 13)
        lblFrame3TresoreriePlacementExcedentDATDuree_Value.TabIndex = 7
        lblFrame3TresoreriePlacementExcedentDATDuree_Value.Text = "1 mois"
        '
        'lblFrame3TresoreriePlacementExcedentDATDuree
        '
        lblFrame3TresoreriePlacementExcedentDATDuree.Location = New System.Drawing.Point(55, 61)
        lblFrame3TresoreriePlacementExcedentDATDuree.Name = "lblFrame3TresoreriePlacementExcedentDATDuree"
        lblFrame3TresoreriePlacementExcedentDATDuree.Size = New System.Drawing.Size(103, 13)
        lblFrame3TresoreriePlacementExcedentDATDuree.TabIndex = 6
        lblFrame3TresoreriePlacementExcedentDATDuree.Text = "Durée de placement :"
        '
        'lblFrame3TresoreriePlacementExcedentDATCapital_Value
        '
        lblFrame3TresoreriePlacementExcedentDATCapital_Value.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        ' The capital value is styled like the duration value: bold, right-justified in 135
        ' pixels, with its height following the text. Both boxes end at x 311, so the capital and
        ' the duration line up on their last character.
        lblFrame3TresoreriePlacementExcedentDATCapital_Value.Appearance.Options.UseFont = True
        lblFrame3TresoreriePlacementExcedentDATCapital_Value.Appearance.Options.UseTextOptions = True
        lblFrame3TresoreriePlacementExcedentDATCapital_Value.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        lblFrame3TresoreriePlacementExcedentDATCapital_Value.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        lblFrame3TresoreriePlacementExcedentDATCapital_Value.Location = New System.Drawing.Point(176, 43)
        lblFrame3TresoreriePlacementExcedentDATCapital_Value.Name = "lblFrame3TresoreriePlacementExcedentDATCapital_Value"
        lblFrame3TresoreriePlacementExcedentDATCapital_Value.Size = New System.Drawing.Size(135, 13)
        lblFrame3TresoreriePlacementExcedentDATCapital_Value.TabIndex = 5
        lblFrame3TresoreriePlacementExcedentDATCapital_Value.Text = "000 000 000,00 EUR"
        '
        'lblFrame3TresoreriePlacementExcedentDATCapital
        '
        lblFrame3TresoreriePlacementExcedentDATCapital.Location = New System.Drawing.Point(55, 42)
        lblFrame3TresoreriePlacementExcedentDATCapital.Name = "lblFrame3TresoreriePlacementExcedentDATCapital"
        lblFrame3TresoreriePlacementExcedentDATCapital.Size = New System.Drawing.Size(40, 13)
        lblFrame3TresoreriePlacementExcedentDATCapital.TabIndex = 4
        lblFrame3TresoreriePlacementExcedentDATCapital.Text = "Capital :"
        '
        'lblFrame3TresoreriePlacementExcedentDAT
        '
        lblFrame3TresoreriePlacementExcedentDAT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' The section header spans 959 pixels, three pixels in from each side of the 965-pixel
        ' panel, and its Top|Left|Right anchor stretches it with the panel. LineVisible draws a
        ' horizontal rule alongside the text, which is what sets the section apart.
        lblFrame3TresoreriePlacementExcedentDAT.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        lblFrame3TresoreriePlacementExcedentDAT.LineVisible = True
        lblFrame3TresoreriePlacementExcedentDAT.Location = New System.Drawing.Point(3, 6)
        lblFrame3TresoreriePlacementExcedentDAT.Name = "lblFrame3TresoreriePlacementExcedentDAT"
        lblFrame3TresoreriePlacementExcedentDAT.Size = New System.Drawing.Size(959, 13)
        lblFrame3TresoreriePlacementExcedentDAT.TabIndex = 0
        lblFrame3TresoreriePlacementExcedentDAT.Text = "Dépôt À Terme (DAT)"
        '
        ' pFrame3TresoreriePlacementExcedentSICAV
        '
        pFrame3TresoreriePlacementExcedentSICAV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' The SICAV panel lays its pairs out in three columns. Captions sit at x 44, 428 and 756
        ' and values at x 136, 489 and 818, on rows y 42, 61 and 80; the third column holds only
        ' the stock-final pair.
        pFrame3TresoreriePlacementExcedentSICAV.Controls.Add(lblFrame3TresoreriePlacementExcedentSICAVStockFinal_Value)
        pFrame3TresoreriePlacementExcedentSICAV.Controls.Add(lblFrame3TresoreriePlacementExcedentSICAVStockFinal)
        pFrame3TresoreriePlacementExcedentSICAV.Controls.Add(lblFrame3TresoreriePlacementExcedentSICAVMontant_Value)
        pFrame3TresoreriePlacementExcedentSICAV.Controls.Add(lblFrame3TresoreriePlacementExcedentSICAVMontant)
        pFrame3TresoreriePlacementExcedentSICAV.Controls.Add(lblFrame3TresoreriePlacementExcedentSICAVQuantite_Value)
        pFrame3TresoreriePlacementExcedentSICAV.Controls.Add(lblFrame3TresoreriePlacementExcedentSICAVQuantite)
        pFrame3TresoreriePlacementExcedentSICAV.Controls.Add(lblFrame3TresoreriePlacementExcedentSICAVMontantUnitaire_Value)
        pFrame3TresoreriePlacementExcedentSICAV.Controls.Add(lblFrame3TresoreriePlacementExcedentSICAVMontantUnitaire)
        pFrame3TresoreriePlacementExcedentSICAV.Controls.Add(lblFrame3TresoreriePlacementExcedentSICAVOperation_Value)
        pFrame3TresoreriePlacementExcedentSICAV.Controls.Add(lblFrame3TresoreriePlacementExcedentSICAVOperation)
        pFrame3TresoreriePlacementExcedentSICAV.Controls.Add(lblFrame3TresoreriePlacementExcedentSICAVStockInitial_Value)
        pFrame3TresoreriePlacementExcedentSICAV.Controls.Add(lblFrame3TresoreriePlacementExcedentSICAVStockInitial)
        pFrame3TresoreriePlacementExcedentSICAV.Controls.Add(lblFrame3TresoreriePlacementExcedentSICAVNom_Value)
        pFrame3TresoreriePlacementExcedentSICAV.Controls.Add(lblFrame3TresoreriePlacementExcedentSICAVNom)
        pFrame3TresoreriePlacementExcedentSICAV.Controls.Add(lblFrame3TresoreriePlacementExcedentSICAV)
        ' The location, size and all-sides anchor match the DAT panel's, so both panels cover
        ' exactly the same rectangle under the summary strip. Nothing in this routine hides either
        ' one, so while both are visible the DAT panel, earlier in the outer panel's Controls, is
        ' drawn in front.
        pFrame3TresoreriePlacementExcedentSICAV.Location = New System.Drawing.Point(0, 48)
        pFrame3TresoreriePlacementExcedentSICAV.Name = "pFrame3TresoreriePlacementExcedentSICAV"
        pFrame3TresoreriePlacementExcedentSICAV.Size = New System.Drawing.Size(965, 118)
        ' TabIndex 0 makes this panel the first of the three inner panels in tab order, ahead of
        ' the strip (1) and the DAT panel (15).
        pFrame3TresoreriePlacementExcedentSICAV.TabIndex = 0
        '
        'lblFrame3TresoreriePlacementExcedentSICAVStockFinal_Value
        '
        lblFrame3TresoreriePlacementExcedentSICAVStockFinal_Value.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' Only the stock-final pair is anchored Top|Right in this panel. That keeps the value's
        ' right edge 133 pixels from the panel's edge (965 - 818 - 14 = 133) as the panel widens.
        lblFrame3TresoreriePlacementExcedentSICAVStockFinal_Value.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        ' Unlike the DAT values, the SICAV value labels set no AutoSizeMode and no text alignment.
        ' They rely on the label defaults and differ only by a bold font of 8.25 or 9 points.
        lblFrame3TresoreriePlacementExcedentSICAVStockFinal_Value.Appearance.Options.UseFont = True
        lblFrame3TresoreriePlacementExcedentSICAVStockFinal_Value.Location = New System.Drawing.Point(818, 61)
        lblFrame3TresoreriePlacementExcedentSICAVStockFinal_Value.Name = "lblFrame3TresoreriePlacementExcedentSICAVStockFinal_Value"
        lblFrame3TresoreriePlacementExcedentSICAVStockFinal_Value.Size = New System.Drawing.Size(14, 13)
        lblFrame3TresoreriePlacementExcedentSICAVStockFinal_Value.TabIndex = 14
        lblFrame3TresoreriePlacementExcedentSICAVStockFinal_Value.Text = "15"
        '
        'lblFrame3TresoreriePlacementExcedentSICAVStockFinal
        '
        lblFrame3TresoreriePlacementExcedentSICAVStockFinal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        lblFrame3TresoreriePlacementExcedentSICAVStockFinal.Location = New System.Drawing.Point(756, 61)
        lblFrame3TresoreriePlacementExcedentSICAVStockFinal.Name = "lblFrame3TresoreriePlacementExcedentSICAVStockFinal"
        lblFrame3TresoreriePlacementExcedentSICAVStockFinal.Size = New System.Drawing.Size(56, 13)
        lblFrame3TresoreriePlacementExcedentSICAVStockFinal.TabIndex = 13
        lblFrame3TresoreriePlacementExcedentSICAVStockFinal.Text = "Stock final :"
        '
        'lblFrame3TresoreriePlacementExcedentSICAVMontant_Value
        '
        lblFrame3TresoreriePlacementExcedentSICAVMontant_Value.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' The middle column's labels are anchored Top|Left|Right, so they keep their left position
        ' and widen with the panel. This 100-pixel value keeps a 376-pixel right margin (965 - 489
        ' - 100 = 376), so a panel 200 pixels wider makes it 300 pixels wide.
        lblFrame3TresoreriePlacementExcedentSICAVMontant_Value.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        lblFrame3TresoreriePlacementExcedentSICAVMontant_Value.Appearance.Options.UseFont = True
        lblFrame3TresoreriePlacementExcedentSICAVMontant_Value.Location = New System.Drawing.Point(489, 80)
        lblFrame3TresoreriePlacementExcedentSICAVMontant_Value.Name = "lblFrame3TresoreriePlacementExcedentSICAVMontant_Value"
        ' A height of 14 rather than 13 matches the 9-point bold font, the larger of the two sizes
        ' used in this panel. The operation value uses the same font and height.
        lblFrame3TresoreriePlacementExcedentSICAVMontant_Value.Size = New System.Drawing.Size(100, 14)
        lblFrame3TresoreriePlacementExcedentSICAVMontant_Value.TabIndex = 12
        lblFrame3TresoreriePlacementExcedentSICAVMontant_Value.Text = "000 000,00 EUR"
        '
        'lblFrame3TresoreriePlacementExcedentSICAVMontant
        '
        lblFrame3TresoreriePlacementExcedentSICAVMontant.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        lblFrame3TresoreriePlacementExcedentSICAVMontant.Location = New System.Drawing.Point(428, 80)
        lblFrame3TresoreriePlacementExcedentSICAVMontant.Name = "lblFrame3TresoreriePlacementExcedentSICAVMontant"
        lblFrame3TresoreriePlacementExcedentSICAVMontant.Size = New System.Drawing.Size(47, 13)
        lblFrame3TresoreriePlacementExcedentSICAVMontant.TabIndex = 11
        lblFrame3TresoreriePlacementExcedentSICAVMontant.Text = "Montant :"
        '
        'lblFrame3TresoreriePlacementExcedentSICAVQuantite_Value
        '
        lblFrame3TresoreriePlacementExcedentSICAVQuantite_Value.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        lblFrame3TresoreriePlacementExcedentSICAVQuantite_Value.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lblFrame3TresoreriePlacementExcedentSICAVQuantite_Value.Appearance.Options.UseFont = True
        lblFrame3TresoreriePlacementExcedentSICAVQuantite_Value.Location = New System.Drawing.Point(489, 61)
        lblFrame3TresoreriePlacementExcedentSICAVQuantite_Value.Name = "lblFrame3TresoreriePlacementExcedentSICAVQuantite_Value"
        lblFrame3TresoreriePlacementExcedentSICAVQuantite_Value.Size = New System.Drawing.Size(14, 13)
        lblFrame3TresoreriePlacementExcedentSICAVQuantite_Value.TabIndex = 10
        lblFrame3TresoreriePlacementExcedentSICAVQuantite_Value.Text = "15"
        '
        'lblFrame3TresoreriePlacementExcedentSICAVQuantite
        '
        lblFrame3TresoreriePlacementExcedentSICAVQuantite.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        lblFrame3TresoreriePlacementExcedentSICAVQuantite.Location = New System.Drawing.Point(428, 61)
        lblFrame3TresoreriePlacementExcedentSICAVQuantite.Name = "lblFrame3TresoreriePlacementExcedentSICAVQuantite"
        lblFrame3TresoreriePlacementExcedentSICAVQuantite.Size = New System.Drawing.Size(49, 13)
        lblFrame3TresoreriePlacementExcedentSICAVQuantite.TabIndex = 9
        lblFrame3TresoreriePlacementExcedentSICAVQuantite.Text = "Quantité :"
        '
        'lblFrame3TresoreriePlacementExcedentSICAVMontantUnitaire_Value
        '
        lblFrame3TresoreriePlacementExcedentSICAVMontantUnitaire_Value.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        ' The left column has no anchor, so it stays at x 44 for captions and x 136 for values
        ' whatever the width. This value's 87-pixel box ends at x 223, well before the middle
        ' column at x 428.
        lblFrame3TresoreriePlacementExcedentSICAVMontantUnitaire_Value.Appearance.Options.UseFont = True
        lblFrame3TresoreriePlacementExcedentSICAVMontantUnitaire_Value.Location = New System.Drawing.Point(136, 80)
        lblFrame3TresoreriePlacementExcedentSICAVMontantUnitaire_Value.Name = "lblFrame3TresoreriePlacementExcedentSICAVMontantUnitaire_Value"
        lblFrame3TresoreriePlacementExcedentSICAVMontantUnitaire_Value.Size = New System.Drawing.Size(87, 13)
        lblFrame3TresoreriePlacementExcedentSICAVMontantUnitaire_Value.TabIndex = 8
        lblFrame3TresoreriePlacementExcedentSICAVMontantUnitaire_Value.Text = "000 000,00 EUR"
        '
        'lblFrame3TresoreriePlacementExcedentSICAVMontantUnitaire
        '
        lblFrame3TresoreriePlacementExcedentSICAVMontantUnitaire.Location = New System.Drawing.Point(44, 80)
        lblFrame3TresoreriePlacementExcedentSICAVMontantUnitaire.Name = "lblFrame3TresoreriePlacementExcedentSICAVMontantUnitaire"
        lblFrame3TresoreriePlacementExcedentSICAVMontantUnitaire.Size = New System.Drawing.Size(86, 13)
        lblFrame3TresoreriePlacementExcedentSICAVMontantUnitaire.TabIndex = 7
        lblFrame3TresoreriePlacementExcedentSICAVMontantUnitaire.Text = "Montant unitaire :"
        '
        'lblFrame3TresoreriePlacementExcedentSICAVOperation_Value
        '
        lblFrame3TresoreriePlacementExcedentSICAVOperation_Value.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        lblFrame3TresoreriePlacementExcedentSICAVOperation_Value.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        lblFrame3TresoreriePlacementExcedentSICAVOperation_Value.Appearance.Options.UseFont = True
        lblFrame3TresoreriePlacementExcedentSICAVOperation_Value.Location = New System.Drawing.Point(489, 42)
        lblFrame3TresoreriePlacementExcedentSICAVOperation_Value.Name = "lblFrame3TresoreriePlacementExcedentSICAVOperation_Value"
        lblFrame3TresoreriePlacementExcedentSICAVOperation_Value.Size = New System.Drawing.Size(77, 14)
        lblFrame3TresoreriePlacementExcedentSICAVOperation_Value.TabIndex = 6
        lblFrame3TresoreriePlacementExcedentSICAVOperation_Value.Text = "Souscription"
        '
        'lblFrame3TresoreriePlacementExcedentSICAVOperation
        '
        lblFrame3TresoreriePlacementExcedentSICAVOperation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        lblFrame3TresoreriePlacementExcedentSICAVOperation.Location = New System.Drawing.Point(428, 42)
        lblFrame3TresoreriePlacementExcedentSICAVOperation.Name = "lblFrame3TresoreriePlacementExcedentSICAVOperation"
        lblFrame3TresoreriePlacementExcedentSICAVOperation.Size = New System.Drawing.Size(55, 13)
        lblFrame3TresoreriePlacementExcedentSICAVOperation.TabIndex = 5
        lblFrame3TresoreriePlacementExcedentSICAVOperation.Text = "Opération :"
        '
        'lblFrame3TresoreriePlacementExcedentSICAVStockInitial_Value
        '
        lblFrame3TresoreriePlacementExcedentSICAVStockInitial_Value.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lblFrame3TresoreriePlacementExcedentSICAVStockInitial_Value.Appearance.Options.UseFont = True
        lblFrame3TresoreriePlacementExcedentSICAVStockInitial_Value.Location = New System.Drawing.Point(136, 61)
        lblFrame3TresoreriePlacementExcedentSICAVStockInitial_Value.Name = "lblFrame3TresoreriePlacementExcedentSICAVStockInitial_Value"
        lblFrame3TresoreriePlacementExcedentSICAVStockInitial_Value.Size = New System.Drawing.Size(14, 13)
        lblFrame3TresoreriePlacementExcedentSICAVStockInitial_Value.TabIndex = 4
        lblFrame3TresoreriePlacementExcedentSICAVStockInitial_Value.Text = "15"
        '
        'lblFrame3TresoreriePlacementExcedentSICAVStockInitial
        '
        lblFrame3TresoreriePlacementExcedentSICAVStockInitial.Location = New System.Drawing.Point(44, 61)
        lblFrame3TresoreriePlacementExcedentSICAVStockInitial.Name = "lblFrame3TresoreriePlacementExcedentSICAVStockInitial"
        lblFrame3TresoreriePlacementExcedentSICAVStockInitial.Size = New System.Drawing.Size(62, 13)
        lblFrame3TresoreriePlacementExcedentSICAVStockInitial.TabIndex = 3
        lblFrame3TresoreriePlacementExcedentSICAVStockInitial.Text = "Stock Initial :"
        '
        'lblFrame3TresoreriePlacementExcedentSICAVNom_Value
        '
        lblFrame3TresoreriePlacementExcedentSICAVNom_Value.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lblFrame3TresoreriePlacementExcedentSICAVNom_Value.Appearance.Options.UseFont = True
        lblFrame3TresoreriePlacementExcedentSICAVNom_Value.Location = New System.Drawing.Point(136, 42)
        lblFrame3TresoreriePlacementExcedentSICAVNom_Value.Name = "lblFrame3TresoreriePlacementExcedentSICAVNom_Value"
        lblFrame3TresoreriePlacementExcedentSICAVNom_Value.Size = New System.Drawing.Size(61, 13)
        lblFrame3TresoreriePlacementExcedentSICAVNom_Value.TabIndex = 2
        lblFrame3TresoreriePlacementExcedentSICAVNom_Value.Text = "Mon SICAV"
        '
        'lblFrame3TresoreriePlacementExcedentSICAVNom
        '
        lblFrame3TresoreriePlacementExcedentSICAVNom.Location = New System.Drawing.Point(44, 42)
        lblFrame3TresoreriePlacementExcedentSICAVNom.Name = "lblFrame3TresoreriePlacementExcedentSICAVNom"
        lblFrame3TresoreriePlacementExcedentSICAVNom.Size = New System.Drawing.Size(28, 13)
        lblFrame3TresoreriePlacementExcedentSICAVNom.TabIndex = 1
        lblFrame3TresoreriePlacementExcedentSICAVNom.Text = "Nom :"
        '
        'lblFrame3TresoreriePlacementExcedentSICAV
        '
        lblFrame3TresoreriePlacementExcedentSICAV.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        lblFrame3TresoreriePlacementExcedentSICAV.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        lblFrame3TresoreriePlacementExcedentSICAV.LineVisible = True
        lblFrame3TresoreriePlacementExcedentSICAV.Location = New System.Drawing.Point(3, 6)
        lblFrame3TresoreriePlacementExcedentSICAV.Name = "lblFrame3TresoreriePlacementExcedentSICAV"
        lblFrame3TresoreriePlacementExcedentSICAV.Size = New System.Drawing.Size(959, 13)
        lblFrame3TresoreriePlacementExcedentSICAV.TabIndex = 0
        lblFrame3TresoreriePlacementExcedentSICAV.Text = "Opération sur SICAV"
        '
        'pFrame3TresoreriePlacementExcedentResumePivot
        '
        pFrame3TresoreriePlacementExcedentResumePivot.Controls.Add(lblFrame3TresoreriePlacementExcedentNouveauSoldeComptePivot_value)
        ' The summary strip is docked to the top rather than anchored, so it keeps its height and
        ' always takes the outer panel's full width. The DAT and SICAV panels start at y 48,
        ' directly under it.
        pFrame3TresoreriePlacementExcedentResumePivot.Controls.Add(lblFrame3TresoreriePlacementExcedentNouveauSoldeComptePivot)
        pFrame3TresoreriePlacementExcedentResumePivot.Controls.Add(lblFrame3TresoreriePlacementExcedentAncienSoldeComptePivot_Value)
        pFrame3TresoreriePlacementExcedentResumePivot.Controls.Add(lblFrame3TresoreriePlacementExcedentAncienSoldeComptePivot)
        pFrame3TresoreriePlacementExcedentResumePivot.Dock = System.Windows.Forms.DockStyle.Top
        pFrame3TresoreriePlacementExcedentResumePivot.Location = New System.Drawing.Point(0, 0)
        pFrame3TresoreriePlacementExcedentResumePivot.Name = "pFrame3TresoreriePlacementExcedentResumePivot"
        ' Docking overrides the 965-pixel width, but the 48-pixel height is what reserves the band
        ' above the two section panels.
        pFrame3TresoreriePlacementExcedentResumePivot.Size = New System.Drawing.Size(965, 48)
        pFrame3TresoreriePlacementExcedentResumePivot.TabIndex = 1
        '
        'lblFrame3TresoreriePlacementExcedentNouveauSoldeComptePivot_value
        '
        lblFrame3TresoreriePlacementExcedentNouveauSoldeComptePivot_value.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' The new balance is the strip's emphasized figure: bold 9-point, right-justified in a
        ' 135-pixel box. The Top|Right anchor keeps its right edge 16 pixels from the strip's edge
        ' (965 - 814 - 135 = 16).
        lblFrame3TresoreriePlacementExcedentNouveauSoldeComptePivot_value.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        lblFrame3TresoreriePlacementExcedentNouveauSoldeComptePivot_value.Appearance.Options.UseFont = True
        lblFrame3TresoreriePlacementExcedentNouveauSoldeComptePivot_value.Appearance.Options.UseTextOptions = True
        lblFrame3TresoreriePlacementExcedentNouveauSoldeComptePivot_value.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        lblFrame3TresoreriePlacementExcedentNouveauSoldeComptePivot_value.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        lblFrame3TresoreriePlacementExcedentNouveauSoldeComptePivot_value.Location = New System.Drawing.Point(814, 16)
        lblFrame3TresoreriePlacementExcedentNouveauSoldeComptePivot_value.Name = "lblFrame3TresoreriePlacementExcedentNouveauSoldeComptePivot_value"
        lblFrame3TresoreriePlacementExcedentNouveauSoldeComptePivot_value.Size = New System.Drawing.Size(135, 13)
        lblFrame3TresoreriePlacementExcedentNouveauSoldeComptePivot_value.TabIndex = 3
        lblFrame3TresoreriePlacementExcedentNouveauSoldeComptePivot_value.Text = "000 000 000,00 EUR"
        '
        'lblFrame3TresoreriePlacementExcedentNouveauSoldeComptePivot
        '
        lblFrame3TresoreriePlacementExcedentNouveauSoldeComptePivot.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' The caption ends at x 768 (610 + 158), which leaves a 46-pixel gap before the value at x
        ' 814. It carries the same anchor, so the pair moves together.
        lblFrame3TresoreriePlacementExcedentNouveauSoldeComptePivot.Location = New System.Drawing.Point(610, 16)
        lblFrame3TresoreriePlacementExcedentNouveauSoldeComptePivot.Name = "lblFrame3TresoreriePlacementExcedentNouveauSoldeComptePivot"
        lblFrame3TresoreriePlacementExcedentNouveauSoldeComptePivot.Size = New System.Drawing.Size(158, 13)
        lblFrame3TresoreriePlacementExcedentNouveauSoldeComptePivot.TabIndex = 2
        lblFrame3TresoreriePlacementExcedentNouveauSoldeComptePivot.Text = "Nouveau solde du compte de placement :"
        '
        'lblFrame3TresoreriePlacementExcedentAncienSoldeComptePivot_Value
        '
        lblFrame3TresoreriePlacementExcedentAncienSoldeComptePivot_Value.Appearance.Options.UseTextOptions = True
        ' The old balance keeps the regular font but uses the same Far alignment, in a 99-pixel
        ' box from x 205 to 304. Without an anchor it stays on the left as the strip widens, so
        ' the two balances move apart on a wide host.
        lblFrame3TresoreriePlacementExcedentAncienSoldeComptePivot_Value.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        lblFrame3TresoreriePlacementExcedentAncienSoldeComptePivot_Value.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        lblFrame3TresoreriePlacementExcedentAncienSoldeComptePivot_Value.Location = New System.Drawing.Point(205, 16)
        lblFrame3TresoreriePlacementExcedentAncienSoldeComptePivot_Value.Name = "lblFrame3TresoreriePlacementExcedentAncienSoldeComptePivot_Value"
        lblFrame3TresoreriePlacementExcedentAncienSoldeComptePivot_Value.Size = New System.Drawing.Size(99, 13)
        lblFrame3TresoreriePlacementExcedentAncienSoldeComptePivot_Value.TabIndex = 1
        lblFrame3TresoreriePlacementExcedentAncienSoldeComptePivot_Value.Text = "000 000 000,00 EUR"
        '
        'lblFrame3TresoreriePlacementExcedentAncienSoldeComptePivot
        '
        lblFrame3TresoreriePlacementExcedentAncienSoldeComptePivot.Location = New System.Drawing.Point(12, 16)
        lblFrame3TresoreriePlacementExcedentAncienSoldeComptePivot.Name = "lblFrame3TresoreriePlacementExcedentAncienSoldeComptePivot"
        lblFrame3TresoreriePlacementExcedentAncienSoldeComptePivot.Size = New System.Drawing.Size(147, 13)
        lblFrame3TresoreriePlacementExcedentAncienSoldeComptePivot.TabIndex = 0
        lblFrame3TresoreriePlacementExcedentAncienSoldeComptePivot.Text = "Ancien solde du compte de placement :"
        '
        'lblFrame3TresoreriePlacementExcedentDATTaux
        '
        lblFrame3TresoreriePlacementExcedentDATTaux.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' The rate adds a third row to the DAT right column at y 80. It is anchored Top|Right like
        ' the payment-mode and opening-date pairs above it, and its TabIndex values 12 and 13
        ' follow the opening date's 10 and 11.
        lblFrame3TresoreriePlacementExcedentDATTaux.Location = New System.Drawing.Point(650, 80)
        lblFrame3TresoreriePlacementExcedentDATTaux.Name = "lblFrame3TresoreriePlacementExcedentDATTaux"
        lblFrame3TresoreriePlacementExcedentDATTaux.Size = New System.Drawing.Size(31, 13)
        lblFrame3TresoreriePlacementExcedentDATTaux.TabIndex = 12
        lblFrame3TresoreriePlacementExcedentDATTaux.Text = "Taux :"
        '
        'lblFrame3TresoreriePlacementExcedentDATTaux_Value
        '
        lblFrame3TresoreriePlacementExcedentDATTaux_Value.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' Unlike the other DAT values, this one sets no AutoSizeMode, font or alignment. It keeps
        ' the label defaults in a 56-pixel box while following the right edge through its
        ' Top|Right anchor.
        lblFrame3TresoreriePlacementExcedentDATTaux_Value.Location = New System.Drawing.Point(851, 81)
        lblFrame3TresoreriePlacementExcedentDATTaux_Value.Name = "lblFrame3TresoreriePlacementExcedentDATTaux_Value"
        lblFrame3TresoreriePlacementExcedentDATTaux_Value.Size = New System.Drawing.Size(56, 13)
        lblFrame3TresoreriePlacementExcedentDATTaux_Value.TabIndex = 13
        lblFrame3TresoreriePlacementExcedentDATTaux_Value.Text = "Non précisé"
        '
        'Panel
        '
        General.gfrmMainForm.kpFrame3_TRESOPLACEMENT.Controls.Add(pFrame3TresoreriePlacementExcedent)

        'Reprise layout
        pFrame3TresoreriePlacementExcedent.ResumeLayout(False)

        '-Dat
        pFrame3TresoreriePlacementExcedentDAT.ResumeLayout(False)
        ' Each inner panel is resumed with False so no layout runs on the spot, and PerformLayout
        ' then places, in one pass, the labels whose bounds were set while it was suspended. The
        ' outer panel, resumed above without PerformLayout, is laid out when the host resumes.
        pFrame3TresoreriePlacementExcedentDAT.PerformLayout()

        '-Sicav
        pFrame3TresoreriePlacementExcedentSICAV.ResumeLayout(False)
        ' The SICAV panel's fifteen labels are placed in one pass here. The order relative to the
        ' DAT panel does not matter, because the two panels share no children.
        pFrame3TresoreriePlacementExcedentSICAV.PerformLayout()

        '-Resume pivot
        pFrame3TresoreriePlacementExcedentResumePivot.ResumeLayout(False)
        ' The strip's four labels are laid out before the host pass sets the strip's final width.
        ' The Top|Right-anchored pair therefore shifts again when that pass widens the strip.
        pFrame3TresoreriePlacementExcedentResumePivot.PerformLayout()

        ' True makes the host run its pending layout at once. The outer panel, added while the
        ' host was suspended, is now docked to fill the host, and the change from its 965 by 166
        ' design size reaches the strip through docking and the DAT and SICAV panels and their
        ' labels through anchoring. For a host 200 pixels wider, the opening-date value moves from
        ' x 851 to x 1051, while the old-balance value stays at x 205.
        General.gfrmMainForm.kpFrame3_TRESOPLACEMENT.ResumeLayout(True)
    End Sub

#End Region

End Module

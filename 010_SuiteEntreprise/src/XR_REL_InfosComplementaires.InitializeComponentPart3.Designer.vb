Partial Public Class XR_REL_InfosComplementaires
    Inherits DevExpress.XtraReports.UI.XtraReport

    'REMARQUE : la procédure suivante est requise par le Concepteur d'états
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'lblECR_DATE1_12
        '
        Me.lblECR_DATE1_12.Font = New System.Drawing.Font("Arial", 7)
        Me.lblECR_DATE1_12.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATE1_12.Location = New System.Drawing.Point(300, 0)
        Me.lblECR_DATE1_12.Name = "lblECR_DATE1_12"
        Me.lblECR_DATE1_12.Size = New System.Drawing.Size(50, 14)
        Me.lblECR_DATE1_12.StylePriority.UseBackColor = False
        Me.lblECR_DATE1_12.Text = "ECR_DATE1"
        Me.lblECR_DATE1_12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblECR_MONTANT_ECR_MONNAIE12
        '
        Me.lblECR_MONTANT_ECR_MONNAIE12.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_MONTANT_ECR_MONNAIE12.BorderColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_ECR_MONNAIE12.CanGrow = False
        Me.lblECR_MONTANT_ECR_MONNAIE12.Font = New System.Drawing.Font("Arial", 7)
        Me.lblECR_MONTANT_ECR_MONNAIE12.ForeColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_ECR_MONNAIE12.Location = New System.Drawing.Point(358, 0)
        Me.lblECR_MONTANT_ECR_MONNAIE12.Name = "lblECR_MONTANT_ECR_MONNAIE12"
        Me.lblECR_MONTANT_ECR_MONNAIE12.Size = New System.Drawing.Size(150, 14)
        Me.lblECR_MONTANT_ECR_MONNAIE12.StylePriority.UseBackColor = False
        Me.lblECR_MONTANT_ECR_MONNAIE12.Text = "ECR_MONTANT_ECR_MONNAIE"
        Me.lblECR_MONTANT_ECR_MONNAIE12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblMONTANT_TOTAL_ECR_MONNAIE12
        '
        Me.lblMONTANT_TOTAL_ECR_MONNAIE12.BackColor = System.Drawing.Color.Transparent
        Me.lblMONTANT_TOTAL_ECR_MONNAIE12.BorderColor = System.Drawing.Color.Black
        Me.lblMONTANT_TOTAL_ECR_MONNAIE12.CanGrow = False
        Me.lblMONTANT_TOTAL_ECR_MONNAIE12.Font = New System.Drawing.Font("Arial", 7)
        Me.lblMONTANT_TOTAL_ECR_MONNAIE12.ForeColor = System.Drawing.Color.Black
        Me.lblMONTANT_TOTAL_ECR_MONNAIE12.Location = New System.Drawing.Point(515, 0)
        Me.lblMONTANT_TOTAL_ECR_MONNAIE12.Name = "lblMONTANT_TOTAL_ECR_MONNAIE12"
        Me.lblMONTANT_TOTAL_ECR_MONNAIE12.Size = New System.Drawing.Size(150, 14)
        Me.lblMONTANT_TOTAL_ECR_MONNAIE12.StylePriority.UseBackColor = False
        Me.lblMONTANT_TOTAL_ECR_MONNAIE12.Text = "MONTANT_TOTAL_ECR_MONNAIE"
        Me.lblMONTANT_TOTAL_ECR_MONNAIE12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblECR_DATE2_13
        '
        Me.lblECR_DATE2_13.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATE2_13.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATE2_13.CanGrow = False
        Me.lblECR_DATE2_13.Font = New System.Drawing.Font("Arial", 7)
        Me.lblECR_DATE2_13.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATE2_13.Location = New System.Drawing.Point(2, 0)
        Me.lblECR_DATE2_13.Name = "lblECR_DATE2_13"
        Me.lblECR_DATE2_13.Size = New System.Drawing.Size(50, 14)
        Me.lblECR_DATE2_13.StylePriority.UseBackColor = False
        Me.lblECR_DATE2_13.Text = "ECR_DATE2"
        Me.lblECR_DATE2_13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE3_13_
        '
        Me.lblECR_LIBELLE3_13_.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE3_13_.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE3_13_.CanGrow = False
        Me.lblECR_LIBELLE3_13_.Font = New System.Drawing.Font("Arial", 7)
        Me.lblECR_LIBELLE3_13_.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE3_13_.Location = New System.Drawing.Point(58, 0)
        Me.lblECR_LIBELLE3_13_.Name = "lblECR_LIBELLE3_13_"
        Me.lblECR_LIBELLE3_13_.Size = New System.Drawing.Size(250, 14)
        Me.lblECR_LIBELLE3_13_.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE3_13_.Text = "ECR_LIBELLE3"
        Me.lblECR_LIBELLE3_13_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_MONTANT_ECR_MONNAIE13
        '
        Me.lblECR_MONTANT_ECR_MONNAIE13.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_MONTANT_ECR_MONNAIE13.BorderColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_ECR_MONNAIE13.CanGrow = False
        Me.lblECR_MONTANT_ECR_MONNAIE13.Font = New System.Drawing.Font("Arial", 7)
        Me.lblECR_MONTANT_ECR_MONNAIE13.ForeColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_ECR_MONNAIE13.Location = New System.Drawing.Point(392, 0)
        Me.lblECR_MONTANT_ECR_MONNAIE13.Name = "lblECR_MONTANT_ECR_MONNAIE13"
        Me.lblECR_MONTANT_ECR_MONNAIE13.Size = New System.Drawing.Size(142, 14)
        Me.lblECR_MONTANT_ECR_MONNAIE13.StylePriority.UseBackColor = False
        Me.lblECR_MONTANT_ECR_MONNAIE13.Text = "ECR_MONTANT_ECR_MONNAIE"
        Me.lblECR_MONTANT_ECR_MONNAIE13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblMONTANT_TOTAL_ECR_MONNAIE13
        '
        Me.lblMONTANT_TOTAL_ECR_MONNAIE13.BackColor = System.Drawing.Color.Transparent
        Me.lblMONTANT_TOTAL_ECR_MONNAIE13.BorderColor = System.Drawing.Color.Black
        Me.lblMONTANT_TOTAL_ECR_MONNAIE13.CanGrow = False
        Me.lblMONTANT_TOTAL_ECR_MONNAIE13.Font = New System.Drawing.Font("Arial", 7)
        Me.lblMONTANT_TOTAL_ECR_MONNAIE13.ForeColor = System.Drawing.Color.Black
        Me.lblMONTANT_TOTAL_ECR_MONNAIE13.Location = New System.Drawing.Point(533, 0)
        Me.lblMONTANT_TOTAL_ECR_MONNAIE13.Name = "lblMONTANT_TOTAL_ECR_MONNAIE13"
        Me.lblMONTANT_TOTAL_ECR_MONNAIE13.Size = New System.Drawing.Size(133, 14)
        Me.lblMONTANT_TOTAL_ECR_MONNAIE13.StylePriority.UseBackColor = False
        Me.lblMONTANT_TOTAL_ECR_MONNAIE13.Text = "MONTANT_TOTAL_ECR_MONNAIE"
        Me.lblMONTANT_TOTAL_ECR_MONNAIE13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblECR_LIBELLE2_13_
        '
        Me.lblECR_LIBELLE2_13_.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE2_13_.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE2_13_.CanGrow = False
        Me.lblECR_LIBELLE2_13_.Font = New System.Drawing.Font("Arial", 7)
        Me.lblECR_LIBELLE2_13_.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE2_13_.Location = New System.Drawing.Point(308, 0)
        Me.lblECR_LIBELLE2_13_.Name = "lblECR_LIBELLE2_13_"
        Me.lblECR_LIBELLE2_13_.Size = New System.Drawing.Size(83, 14)
        Me.lblECR_LIBELLE2_13_.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE2_13_.Text = "ECR_LIBELLE2"
        Me.lblECR_LIBELLE2_13_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE1_
        '
        Me.lblECR_LIBELLE1_.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE1_.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE1_.CanGrow = False
        Me.lblECR_LIBELLE1_.Font = New System.Drawing.Font("Arial", 7)
        Me.lblECR_LIBELLE1_.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE1_.Location = New System.Drawing.Point(2, 0)
        Me.lblECR_LIBELLE1_.Name = "lblECR_LIBELLE1_"
        Me.lblECR_LIBELLE1_.Size = New System.Drawing.Size(665, 14)
        Me.lblECR_LIBELLE1_.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE1_.Text = "ECR_LIBELLE1"
        Me.lblECR_LIBELLE1_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEquivalentTous
        '
        Me.lblEquivalentTous.BackColor = System.Drawing.Color.Transparent
        Me.lblEquivalentTous.BorderColor = System.Drawing.Color.Black
        Me.lblEquivalentTous.CanGrow = False
        Me.lblEquivalentTous.Font = New System.Drawing.Font("Arial", 7)
        Me.lblEquivalentTous.ForeColor = System.Drawing.Color.Black
        Me.lblEquivalentTous.Location = New System.Drawing.Point(333, 0)
        Me.lblEquivalentTous.Name = "lblEquivalentTous"
        Me.lblEquivalentTous.Size = New System.Drawing.Size(333, 12)
        Me.lblEquivalentTous.StylePriority.UseBackColor = False
        Me.lblEquivalentTous.Text = "Equivalent à ECR_MONTANT FRF"
        Me.lblEquivalentTous.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE2_3_
        '
        Me.lblECR_LIBELLE2_3_.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE2_3_.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE2_3_.CanGrow = False
        Me.lblECR_LIBELLE2_3_.Font = New System.Drawing.Font("Arial", 7)
        Me.lblECR_LIBELLE2_3_.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE2_3_.Location = New System.Drawing.Point(450, 0)
        Me.lblECR_LIBELLE2_3_.Name = "lblECR_LIBELLE2_3_"
        Me.lblECR_LIBELLE2_3_.Size = New System.Drawing.Size(217, 14)
        Me.lblECR_LIBELLE2_3_.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE2_3_.Text = "ECR_LIBELLE2"
        Me.lblECR_LIBELLE2_3_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE3_3_
        '
        Me.lblECR_LIBELLE3_3_.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE3_3_.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE3_3_.CanGrow = False
        Me.lblECR_LIBELLE3_3_.Font = New System.Drawing.Font("Arial", 7)
        Me.lblECR_LIBELLE3_3_.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE3_3_.Location = New System.Drawing.Point(2, 0)
        Me.lblECR_LIBELLE3_3_.Name = "lblECR_LIBELLE3_3_"
        Me.lblECR_LIBELLE3_3_.Size = New System.Drawing.Size(186, 14)
        Me.lblECR_LIBELLE3_3_.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE3_3_.Text = "ECR_LIBELLE3"
        Me.lblECR_LIBELLE3_3_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEquivalent3
        '
        Me.lblEquivalent3.BackColor = System.Drawing.Color.Transparent
        Me.lblEquivalent3.BorderColor = System.Drawing.Color.Black
        Me.lblEquivalent3.CanGrow = False
        Me.lblEquivalent3.Font = New System.Drawing.Font("Arial", 7)
        Me.lblEquivalent3.ForeColor = System.Drawing.Color.Black
        Me.lblEquivalent3.Location = New System.Drawing.Point(192, 0)
        Me.lblEquivalent3.Name = "lblEquivalent3"
        Me.lblEquivalent3.Size = New System.Drawing.Size(250, 14)
        Me.lblEquivalent3.StylePriority.UseBackColor = False
        Me.lblEquivalent3.Text = "Equivalent à ECR_MONTANT FRF"
        Me.lblEquivalent3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_MOTIF_REJET6_
        '
        Me.lblECR_MOTIF_REJET6_.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_MOTIF_REJET6_.BorderColor = System.Drawing.Color.Black
        Me.lblECR_MOTIF_REJET6_.CanGrow = False
        Me.lblECR_MOTIF_REJET6_.Font = New System.Drawing.Font("Arial", 7)
        Me.lblECR_MOTIF_REJET6_.ForeColor = System.Drawing.Color.Black
        Me.lblECR_MOTIF_REJET6_.Location = New System.Drawing.Point(2, 0)
        Me.lblECR_MOTIF_REJET6_.Name = "lblECR_MOTIF_REJET6_"
        Me.lblECR_MOTIF_REJET6_.Size = New System.Drawing.Size(166, 14)
        Me.lblECR_MOTIF_REJET6_.StylePriority.UseBackColor = False
        Me.lblECR_MOTIF_REJET6_.Text = "ECR_MOTIF_REJET"
        Me.lblECR_MOTIF_REJET6_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEquivalent6
        '
        Me.lblEquivalent6.BackColor = System.Drawing.Color.Transparent
        Me.lblEquivalent6.BorderColor = System.Drawing.Color.Black
        Me.lblEquivalent6.CanGrow = False
        Me.lblEquivalent6.Font = New System.Drawing.Font("Arial", 7)
        Me.lblEquivalent6.ForeColor = System.Drawing.Color.Black
        Me.lblEquivalent6.Location = New System.Drawing.Point(171, 0)
        Me.lblEquivalent6.Name = "lblEquivalent6"
        Me.lblEquivalent6.Size = New System.Drawing.Size(496, 14)
        Me.lblEquivalent6.StylePriority.UseBackColor = False
        Me.lblEquivalent6.Text = "Equivalent à "
        Me.lblEquivalent6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeader1
        '
        Me.GroupHeader1.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("NOM_FICHIER", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader1.Height = 0
        Me.GroupHeader1.Level = 1
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'GroupHeader
        '
        Me.GroupHeader.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("ID_RELEVE", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader.Height = 16
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'Text116
        '
        Me.Text116.BackColor = System.Drawing.Color.Transparent
        Me.Text116.BorderColor = System.Drawing.Color.Black
        Me.Text116.CanGrow = False
        Me.Text116.Font = New System.Drawing.Font("Arial", 12, System.Drawing.FontStyle.Bold)
        Me.Text116.ForeColor = System.Drawing.Color.Black
        Me.Text116.Location = New System.Drawing.Point(0, 0)
        Me.Text116.Name = "Text116"
        Me.Text116.Size = New System.Drawing.Size(667, 25)
        Me.Text116.StylePriority.UseBackColor = False
        Me.Text116.StylePriority.UseTextAlignment = False
        Me.Text116.Text = "Fichier d'informations complémentaires"
        Me.Text116.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text117
        '
        Me.Text117.BackColor = System.Drawing.Color.Transparent
        Me.Text117.BorderColor = System.Drawing.Color.Black
        Me.Text117.CanGrow = False
        Me.Text117.Font = New System.Drawing.Font("Arial", 8)
        Me.Text117.ForeColor = System.Drawing.Color.Black
        Me.Text117.Location = New System.Drawing.Point(0, 33)
        Me.Text117.Name = "Text117"
        Me.Text117.Size = New System.Drawing.Size(150, 14)
        Me.Text117.StylePriority.UseBackColor = False
        Me.Text117.Text = "Fichier analysé :"
        Me.Text117.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNOM_FICHIER1
        '
        Me.lblNOM_FICHIER1.BackColor = System.Drawing.Color.Transparent
        Me.lblNOM_FICHIER1.BorderColor = System.Drawing.Color.Black
        Me.lblNOM_FICHIER1.CanGrow = False
        Me.lblNOM_FICHIER1.Font = New System.Drawing.Font("Arial", 8)
        Me.lblNOM_FICHIER1.ForeColor = System.Drawing.Color.Black
        Me.lblNOM_FICHIER1.Location = New System.Drawing.Point(155, 33)
        Me.lblNOM_FICHIER1.Name = "lblNOM_FICHIER1"
        Me.lblNOM_FICHIER1.Size = New System.Drawing.Size(511, 14)
        Me.lblNOM_FICHIER1.StylePriority.UseBackColor = False
        Me.lblNOM_FICHIER1.Text = "NOM_FICHIER"
        Me.lblNOM_FICHIER1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text118
        '
        Me.Text118.BackColor = System.Drawing.Color.Transparent
        Me.Text118.BorderColor = System.Drawing.Color.Black
        Me.Text118.CanGrow = False
        Me.Text118.Font = New System.Drawing.Font("Arial", 8)
        Me.Text118.ForeColor = System.Drawing.Color.Black
        Me.Text118.Location = New System.Drawing.Point(0, 45)
        Me.Text118.Name = "Text118"
        Me.Text118.Size = New System.Drawing.Size(150, 14)
        Me.Text118.StylePriority.UseBackColor = False
        Me.Text118.Text = "Reçu le :"
        Me.Text118.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDATE_RECEPTION1
        '
        Me.lblDATE_RECEPTION1.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_RECEPTION1.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_RECEPTION1.CanGrow = False
        Me.lblDATE_RECEPTION1.Font = New System.Drawing.Font("Arial", 8)
        Me.lblDATE_RECEPTION1.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_RECEPTION1.Location = New System.Drawing.Point(155, 45)
        Me.lblDATE_RECEPTION1.Name = "lblDATE_RECEPTION1"
        Me.lblDATE_RECEPTION1.Size = New System.Drawing.Size(511, 14)
        Me.lblDATE_RECEPTION1.StylePriority.UseBackColor = False
        Me.lblDATE_RECEPTION1.Text = "DATE_RECEPTION"
        Me.lblDATE_RECEPTION1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box8
        '
        Me.Box8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box8.BorderColor = System.Drawing.Color.Black
        Me.Box8.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Box8.Location = New System.Drawing.Point(0, 0)
        Me.Box8.Name = "Box8"
        Me.Box8.Size = New System.Drawing.Size(667, 25)
        Me.Box8.StylePriority.UseBackColor = False
        Me.Box8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDATE_RELEVE2
        '
        Me.lblDATE_RELEVE2.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_RELEVE2.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_RELEVE2.CanGrow = False
        Me.lblDATE_RELEVE2.Font = New System.Drawing.Font("Arial", 7)
        Me.lblDATE_RELEVE2.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_RELEVE2.Location = New System.Drawing.Point(0, 67)
        Me.lblDATE_RELEVE2.Name = "lblDATE_RELEVE2"
        Me.lblDATE_RELEVE2.Size = New System.Drawing.Size(667, 14)
        Me.lblDATE_RELEVE2.StylePriority.UseBackColor = False
        Me.lblDATE_RELEVE2.Text = "Relevés des effets à payer du DATE_RELEVE"
        Me.lblDATE_RELEVE2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 7)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(0, 81)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(118, 14)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.Text = "Destinataire du relevé : "
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text20
        '
        Me.Text20.BackColor = System.Drawing.Color.Transparent
        Me.Text20.BorderColor = System.Drawing.Color.Black
        Me.Text20.CanGrow = False
        Me.Text20.Font = New System.Drawing.Font("Arial", 7)
        Me.Text20.ForeColor = System.Drawing.Color.Black
        Me.Text20.Location = New System.Drawing.Point(0, 108)
        Me.Text20.Name = "Text20"
        Me.Text20.Size = New System.Drawing.Size(190, 14)
        Me.Text20.StylePriority.UseBackColor = False
        Me.Text20.Text = "Tireur"
        Me.Text20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text21
        '
        Me.Text21.BackColor = System.Drawing.Color.Transparent
        Me.Text21.BorderColor = System.Drawing.Color.Black
        Me.Text21.CanGrow = False
        Me.Text21.Font = New System.Drawing.Font("Arial", 7)
        Me.Text21.ForeColor = System.Drawing.Color.Black
        Me.Text21.Location = New System.Drawing.Point(198, 108)
        Me.Text21.Name = "Text21"
        Me.Text21.Size = New System.Drawing.Size(50, 14)
        Me.Text21.StylePriority.UseBackColor = False
        Me.Text21.Text = "Echéance"
        Me.Text21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text22
        '
        Me.Text22.BackColor = System.Drawing.Color.Transparent
        Me.Text22.BorderColor = System.Drawing.Color.Black
        Me.Text22.CanGrow = False
        Me.Text22.Font = New System.Drawing.Font("Arial", 7)
        Me.Text22.ForeColor = System.Drawing.Color.Black
        Me.Text22.Location = New System.Drawing.Point(256, 108)
        Me.Text22.Name = "Text22"
        Me.Text22.Size = New System.Drawing.Size(50, 14)
        Me.Text22.StylePriority.UseBackColor = False
        Me.Text22.Text = "Création"
        Me.Text22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text27
        '
        Me.Text27.BackColor = System.Drawing.Color.Transparent
        Me.Text27.BorderColor = System.Drawing.Color.Black
        Me.Text27.CanGrow = False
        Me.Text27.Font = New System.Drawing.Font("Arial", 7)
        Me.Text27.ForeColor = System.Drawing.Color.Black
        Me.Text27.Location = New System.Drawing.Point(590, 108)
        Me.Text27.Name = "Text27"
        Me.Text27.Size = New System.Drawing.Size(77, 14)
        Me.Text27.StylePriority.UseBackColor = False
        Me.Text27.Text = "Réf Tireur"
        Me.Text27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text26
        '
        Me.Text26.BackColor = System.Drawing.Color.Transparent
        Me.Text26.BorderColor = System.Drawing.Color.Black
        Me.Text26.CanGrow = False
        Me.Text26.Font = New System.Drawing.Font("Arial", 7)
        Me.Text26.ForeColor = System.Drawing.Color.Black
        Me.Text26.Location = New System.Drawing.Point(515, 108)
        Me.Text26.Name = "Text26"
        Me.Text26.Size = New System.Drawing.Size(75, 14)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "Réf Tiré"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text25
        '
        Me.Text25.BackColor = System.Drawing.Color.Transparent
        Me.Text25.BorderColor = System.Drawing.Color.Black
        Me.Text25.CanGrow = False
        Me.Text25.Font = New System.Drawing.Font("Arial", 7)
        Me.Text25.ForeColor = System.Drawing.Color.Black
        Me.Text25.Location = New System.Drawing.Point(456, 108)
        Me.Text25.Name = "Text25"
        Me.Text25.Size = New System.Drawing.Size(50, 14)
        Me.Text25.StylePriority.UseBackColor = False
        Me.Text25.Text = "Acceptation"
        Me.Text25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text24
        '
        Me.Text24.BackColor = System.Drawing.Color.Transparent
        Me.Text24.BorderColor = System.Drawing.Color.Black
        Me.Text24.CanGrow = False
        Me.Text24.Font = New System.Drawing.Font("Arial", 7)
        Me.Text24.ForeColor = System.Drawing.Color.Black
        Me.Text24.Location = New System.Drawing.Point(315, 108)
        Me.Text24.Name = "Text24"
        Me.Text24.Size = New System.Drawing.Size(133, 14)
        Me.Text24.StylePriority.UseBackColor = False
        Me.Text24.Text = "Montant    "
        Me.Text24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 12, System.Drawing.FontStyle.Bold)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(0, 0)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(667, 25)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.StylePriority.UseTextAlignment = False
        Me.Text2.Text = "Relevés des effets à payer"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblNOM_FICHIER2
        '
        Me.lblNOM_FICHIER2.BackColor = System.Drawing.Color.Transparent
        Me.lblNOM_FICHIER2.BorderColor = System.Drawing.Color.Black
        Me.lblNOM_FICHIER2.CanGrow = False
        Me.lblNOM_FICHIER2.Font = New System.Drawing.Font("Arial", 8)
        Me.lblNOM_FICHIER2.ForeColor = System.Drawing.Color.Black
        Me.lblNOM_FICHIER2.Location = New System.Drawing.Point(123, 33)
        Me.lblNOM_FICHIER2.Name = "lblNOM_FICHIER2"
        Me.lblNOM_FICHIER2.Size = New System.Drawing.Size(544, 14)
        Me.lblNOM_FICHIER2.StylePriority.UseBackColor = False
        Me.lblNOM_FICHIER2.StylePriority.UseTextAlignment = False
        Me.lblNOM_FICHIER2.Text = "NOM_FICHIER"
        Me.lblNOM_FICHIER2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 8)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(0, 47)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(118, 14)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.Text = "Reçu le :"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDATE_RECEPTION2
        '
        Me.lblDATE_RECEPTION2.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_RECEPTION2.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_RECEPTION2.CanGrow = False
        Me.lblDATE_RECEPTION2.Font = New System.Drawing.Font("Arial", 8)
        Me.lblDATE_RECEPTION2.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_RECEPTION2.Location = New System.Drawing.Point(123, 47)
        Me.lblDATE_RECEPTION2.Name = "lblDATE_RECEPTION2"
        Me.lblDATE_RECEPTION2.Size = New System.Drawing.Size(544, 14)
        Me.lblDATE_RECEPTION2.StylePriority.UseBackColor = False
        Me.lblDATE_RECEPTION2.Text = "DATE_RECEPTION"
        Me.lblDATE_RECEPTION2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box20
        '
        Me.Box20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box20.BorderColor = System.Drawing.Color.Black
        Me.Box20.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Box20.Location = New System.Drawing.Point(0, 0)
        Me.Box20.Name = "Box20"
        Me.Box20.Size = New System.Drawing.Size(667, 25)
        Me.Box20.StylePriority.UseBackColor = False
        Me.Box20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 8)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(0, 33)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(118, 14)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.Text = "Fichier analysé :"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box21
        '
        Me.Box21.BackColor = System.Drawing.Color.Transparent
        Me.Box21.BorderColor = System.Drawing.Color.Black
        Me.Box21.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Box21.Location = New System.Drawing.Point(0, 108)
        Me.Box21.Name = "Box21"
        Me.Box21.Size = New System.Drawing.Size(667, 14)
        Me.Box21.StylePriority.UseBackColor = False
        Me.Box21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEMETEUR2
        '
        Me.lblEMETEUR2.BackColor = System.Drawing.Color.Transparent
        Me.lblEMETEUR2.BorderColor = System.Drawing.Color.Black
        Me.lblEMETEUR2.CanGrow = False
        Me.lblEMETEUR2.Font = New System.Drawing.Font("Arial", 8)
        Me.lblEMETEUR2.ForeColor = System.Drawing.Color.Black
        Me.lblEMETEUR2.Location = New System.Drawing.Point(123, 81)
        Me.lblEMETEUR2.Name = "lblEMETEUR2"
        Me.lblEMETEUR2.Size = New System.Drawing.Size(544, 14)
        Me.lblEMETEUR2.StylePriority.UseBackColor = False
        Me.lblEMETEUR2.Text = "EMETEUR"
        Me.lblEMETEUR2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDATE_RELEVE3
        '
        Me.lblDATE_RELEVE3.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_RELEVE3.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_RELEVE3.CanGrow = False
        Me.lblDATE_RELEVE3.Font = New System.Drawing.Font("Arial", 7)
        Me.lblDATE_RELEVE3.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_RELEVE3.Location = New System.Drawing.Point(0, 70)
        Me.lblDATE_RELEVE3.Name = "lblDATE_RELEVE3"
        Me.lblDATE_RELEVE3.Size = New System.Drawing.Size(667, 14)
        Me.lblDATE_RELEVE3.StylePriority.UseBackColor = False
        Me.lblDATE_RELEVE3.Text = "Effets de commerce rejetés du DATE_RELEVE"
        Me.lblDATE_RELEVE3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 7)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.Location = New System.Drawing.Point(0, 84)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(116, 14)
        Me.Text17.StylePriority.UseBackColor = False
        Me.Text17.Text = "Tireur :"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text23
        '
        Me.Text23.BackColor = System.Drawing.Color.Transparent
        Me.Text23.BorderColor = System.Drawing.Color.Black
        Me.Text23.CanGrow = False
        Me.Text23.Font = New System.Drawing.Font("Arial", 7)
        Me.Text23.ForeColor = System.Drawing.Color.Black
        Me.Text23.Location = New System.Drawing.Point(0, 98)
        Me.Text23.Name = "Text23"
        Me.Text23.Size = New System.Drawing.Size(116, 14)
        Me.Text23.StylePriority.UseBackColor = False
        Me.Text23.Text = "Domiciliation bancaire :"
        Me.Text23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text28
        '
        Me.Text28.BackColor = System.Drawing.Color.Transparent
        Me.Text28.BorderColor = System.Drawing.Color.Black
        Me.Text28.CanGrow = False
        Me.Text28.Font = New System.Drawing.Font("Arial", 7)
        Me.Text28.ForeColor = System.Drawing.Color.Black
        Me.Text28.Location = New System.Drawing.Point(2, 120)
        Me.Text28.Name = "Text28"
        Me.Text28.Size = New System.Drawing.Size(183, 14)
        Me.Text28.StylePriority.UseBackColor = False
        Me.Text28.Text = "Tiré"
        Me.Text28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text29
        '
        Me.Text29.BackColor = System.Drawing.Color.Transparent
        Me.Text29.BorderColor = System.Drawing.Color.Black
        Me.Text29.CanGrow = False
        Me.Text29.Font = New System.Drawing.Font("Arial", 7)
        Me.Text29.ForeColor = System.Drawing.Color.Black
        Me.Text29.Location = New System.Drawing.Point(192, 120)
        Me.Text29.Name = "Text29"
        Me.Text29.Size = New System.Drawing.Size(50, 14)
        Me.Text29.StylePriority.UseBackColor = False
        Me.Text29.Text = "Echéance"
        Me.Text29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text30
        '
        Me.Text30.BackColor = System.Drawing.Color.Transparent
        Me.Text30.BorderColor = System.Drawing.Color.Black
        Me.Text30.CanGrow = False
        Me.Text30.Font = New System.Drawing.Font("Arial", 7)
        Me.Text30.ForeColor = System.Drawing.Color.Black
        Me.Text30.Location = New System.Drawing.Point(250, 120)
        Me.Text30.Name = "Text30"
        Me.Text30.Size = New System.Drawing.Size(50, 14)
        Me.Text30.StylePriority.UseBackColor = False
        Me.Text30.Text = "Création"
        Me.Text30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text31
        '
        Me.Text31.BackColor = System.Drawing.Color.Transparent
        Me.Text31.BorderColor = System.Drawing.Color.Black
        Me.Text31.CanGrow = False
        Me.Text31.Font = New System.Drawing.Font("Arial", 7)
        Me.Text31.ForeColor = System.Drawing.Color.Black
        Me.Text31.Location = New System.Drawing.Point(308, 120)
        Me.Text31.Name = "Text31"
        Me.Text31.Size = New System.Drawing.Size(133, 14)
        Me.Text31.StylePriority.UseBackColor = False
        Me.Text31.Text = "Montant"
        Me.Text31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text32
        '
        Me.Text32.BackColor = System.Drawing.Color.Transparent
        Me.Text32.BorderColor = System.Drawing.Color.Black
        Me.Text32.CanGrow = False
        Me.Text32.Font = New System.Drawing.Font("Arial", 7)
        Me.Text32.ForeColor = System.Drawing.Color.Black
        Me.Text32.Location = New System.Drawing.Point(450, 120)
        Me.Text32.Name = "Text32"
    End Sub

End Class

Imports ComponentFactory.Krypton.Toolkit

Imports System.Resources

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraCharts
Imports DevExpress.XtraBars


Partial Public Class XR_REL_InfosComplementaires
    Inherits DevExpress.XtraReports.UI.XtraReport

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'lblECR_DATE1_4
        '
        Me.lblECR_DATE1_4.Name = "lblECR_DATE1_4"
        Me.lblECR_DATE1_4.Size = New System.Drawing.Size(50, 14)
        Me.lblECR_DATE1_4.StylePriority.UseBackColor = False
        Me.lblECR_DATE1_4.Text = "ECR_DATE1"
        Me.lblECR_DATE1_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE1_4
        '
        Me.lblECR_LIBELLE1_4.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE1_4.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE1_4.CanGrow = False
        Me.lblECR_LIBELLE1_4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE1_4.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE1_4.Location = New System.Drawing.Point(333, 0)
        Me.lblECR_LIBELLE1_4.Name = "lblECR_LIBELLE1_4"
        Me.lblECR_LIBELLE1_4.Size = New System.Drawing.Size(125, 14)
        Me.lblECR_LIBELLE1_4.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE1_4.Text = "ECR_LIBELLE1"
        Me.lblECR_LIBELLE1_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE2_4
        '
        Me.lblECR_LIBELLE2_4.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE2_4.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE2_4.CanGrow = False
        Me.lblECR_LIBELLE2_4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE2_4.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE2_4.Location = New System.Drawing.Point(458, 0)
        Me.lblECR_LIBELLE2_4.Name = "lblECR_LIBELLE2_4"
        Me.lblECR_LIBELLE2_4.Size = New System.Drawing.Size(67, 14)
        Me.lblECR_LIBELLE2_4.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE2_4.Text = "ECR_LIBELLE2"
        Me.lblECR_LIBELLE2_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_MOTIF_REJET4
        '
        Me.lblECR_MOTIF_REJET4.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_MOTIF_REJET4.BorderColor = System.Drawing.Color.Black
        Me.lblECR_MOTIF_REJET4.CanGrow = False
        Me.lblECR_MOTIF_REJET4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_MOTIF_REJET4.ForeColor = System.Drawing.Color.Black
        Me.lblECR_MOTIF_REJET4.Location = New System.Drawing.Point(525, 0)
        Me.lblECR_MOTIF_REJET4.Name = "lblECR_MOTIF_REJET4"
        Me.lblECR_MOTIF_REJET4.Size = New System.Drawing.Size(142, 14)
        Me.lblECR_MOTIF_REJET4.StylePriority.UseBackColor = False
        Me.lblECR_MOTIF_REJET4.Text = "ECR_MOTIF_REJET"
        Me.lblECR_MOTIF_REJET4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_MONTANT_ECR_MONNAIE4
        '
        Me.lblECR_MONTANT_ECR_MONNAIE4.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_MONTANT_ECR_MONNAIE4.BorderColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_ECR_MONNAIE4.CanGrow = False
        Me.lblECR_MONTANT_ECR_MONNAIE4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_MONTANT_ECR_MONNAIE4.ForeColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_ECR_MONNAIE4.Location = New System.Drawing.Point(217, 0)
        Me.lblECR_MONTANT_ECR_MONNAIE4.Name = "lblECR_MONTANT_ECR_MONNAIE4"
        Me.lblECR_MONTANT_ECR_MONNAIE4.Size = New System.Drawing.Size(108, 14)
        Me.lblECR_MONTANT_ECR_MONNAIE4.StylePriority.UseBackColor = False
        Me.lblECR_MONTANT_ECR_MONNAIE4.Text = "ECR_MONTANT_ECR_MONNAIE"
        Me.lblECR_MONTANT_ECR_MONNAIE4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblECR_DESTINATAIRE4_
        '
        Me.lblECR_DESTINATAIRE4_.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DESTINATAIRE4_.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DESTINATAIRE4_.CanGrow = False
        Me.lblECR_DESTINATAIRE4_.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DESTINATAIRE4_.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DESTINATAIRE4_.Location = New System.Drawing.Point(2, 0)
        Me.lblECR_DESTINATAIRE4_.Name = "lblECR_DESTINATAIRE4_"
        Me.lblECR_DESTINATAIRE4_.Size = New System.Drawing.Size(150, 14)
        Me.lblECR_DESTINATAIRE4_.StylePriority.UseBackColor = False
        Me.lblECR_DESTINATAIRE4_.Text = "ECR_DESTINATAIRE"
        Me.lblECR_DESTINATAIRE4_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'ECR_DATE1_4_
        '
        Me.ECR_DATE1_4_.BackColor = System.Drawing.Color.Transparent
        Me.ECR_DATE1_4_.BorderColor = System.Drawing.Color.Black
        Me.ECR_DATE1_4_.CanGrow = False
        Me.ECR_DATE1_4_.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ECR_DATE1_4_.ForeColor = System.Drawing.Color.Black
        Me.ECR_DATE1_4_.Location = New System.Drawing.Point(158, 0)
        Me.ECR_DATE1_4_.Name = "ECR_DATE1_4_"
        Me.ECR_DATE1_4_.Size = New System.Drawing.Size(50, 14)
        Me.ECR_DATE1_4_.StylePriority.UseBackColor = False
        Me.ECR_DATE1_4_.Text = "ECR_DATE1"
        Me.ECR_DATE1_4_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_MONTANT_ECR_MONNAIE4_
        '
        Me.lblECR_MONTANT_ECR_MONNAIE4_.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_MONTANT_ECR_MONNAIE4_.BorderColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_ECR_MONNAIE4_.CanGrow = False
        Me.lblECR_MONTANT_ECR_MONNAIE4_.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_MONTANT_ECR_MONNAIE4_.ForeColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_ECR_MONNAIE4_.Location = New System.Drawing.Point(217, 0)
        Me.lblECR_MONTANT_ECR_MONNAIE4_.Name = "lblECR_MONTANT_ECR_MONNAIE4_"
        Me.lblECR_MONTANT_ECR_MONNAIE4_.Size = New System.Drawing.Size(100, 14)
        Me.lblECR_MONTANT_ECR_MONNAIE4_.StylePriority.UseBackColor = False
        Me.lblECR_MONTANT_ECR_MONNAIE4_.Text = "ECR_MONTANT_ECR_MONNAIE"
        Me.lblECR_MONTANT_ECR_MONNAIE4_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblECR_LIBELLE1_4_
        '
        Me.lblECR_LIBELLE1_4_.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE1_4_.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE1_4_.CanGrow = False
        Me.lblECR_LIBELLE1_4_.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE1_4_.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE1_4_.Location = New System.Drawing.Point(325, 0)
        Me.lblECR_LIBELLE1_4_.Name = "lblECR_LIBELLE1_4_"
        Me.lblECR_LIBELLE1_4_.Size = New System.Drawing.Size(133, 14)
        Me.lblECR_LIBELLE1_4_.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE1_4_.Text = "ECR_LIBELLE1"
        Me.lblECR_LIBELLE1_4_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE2_4_
        '
        Me.lblECR_LIBELLE2_4_.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE2_4_.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE2_4_.CanGrow = False
        Me.lblECR_LIBELLE2_4_.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE2_4_.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE2_4_.Location = New System.Drawing.Point(458, 0)
        Me.lblECR_LIBELLE2_4_.Name = "lblECR_LIBELLE2_4_"
        Me.lblECR_LIBELLE2_4_.Size = New System.Drawing.Size(67, 14)
        Me.lblECR_LIBELLE2_4_.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE2_4_.Text = "ECR_LIBELLE2"
        Me.lblECR_LIBELLE2_4_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_MOTIF_REJET4_
        '
        Me.lblECR_MOTIF_REJET4_.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_MOTIF_REJET4_.BorderColor = System.Drawing.Color.Black
        Me.lblECR_MOTIF_REJET4_.CanGrow = False
        Me.lblECR_MOTIF_REJET4_.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_MOTIF_REJET4_.ForeColor = System.Drawing.Color.Black
        Me.lblECR_MOTIF_REJET4_.Location = New System.Drawing.Point(525, 0)
        Me.lblECR_MOTIF_REJET4_.Name = "lblECR_MOTIF_REJET4_"
        Me.lblECR_MOTIF_REJET4_.Size = New System.Drawing.Size(142, 14)
        Me.lblECR_MOTIF_REJET4_.StylePriority.UseBackColor = False
        Me.lblECR_MOTIF_REJET4_.Text = "ECR_MOTIF_REJET"
        Me.lblECR_MOTIF_REJET4_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE3_4_
        '
        Me.lblECR_LIBELLE3_4_.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE3_4_.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE3_4_.CanGrow = False
        Me.lblECR_LIBELLE3_4_.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE3_4_.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE3_4_.Location = New System.Drawing.Point(158, 13)
        Me.lblECR_LIBELLE3_4_.Name = "lblECR_LIBELLE3_4_"
        Me.lblECR_LIBELLE3_4_.Size = New System.Drawing.Size(508, 14)
        Me.lblECR_LIBELLE3_4_.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE3_4_.Text = "ECR_LIBELLE3"
        Me.lblECR_LIBELLE3_4_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_DESTINATAIRE5
        '
        Me.lblECR_DESTINATAIRE5.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DESTINATAIRE5.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DESTINATAIRE5.CanGrow = False
        Me.lblECR_DESTINATAIRE5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DESTINATAIRE5.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DESTINATAIRE5.Location = New System.Drawing.Point(0, 0)
        Me.lblECR_DESTINATAIRE5.Name = "lblECR_DESTINATAIRE5"
        Me.lblECR_DESTINATAIRE5.Size = New System.Drawing.Size(183, 14)
        Me.lblECR_DESTINATAIRE5.StylePriority.UseBackColor = False
        Me.lblECR_DESTINATAIRE5.Text = "ECR_DESTINATAIRE"
        Me.lblECR_DESTINATAIRE5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE1_5
        '
        Me.lblECR_LIBELLE1_5.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE1_5.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE1_5.CanGrow = False
        Me.lblECR_LIBELLE1_5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE1_5.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE1_5.Location = New System.Drawing.Point(183, 0)
        Me.lblECR_LIBELLE1_5.Name = "lblECR_LIBELLE1_5"
        Me.lblECR_LIBELLE1_5.Size = New System.Drawing.Size(150, 14)
        Me.lblECR_LIBELLE1_5.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE1_5.Text = "ECR_LIBELLE1"
        Me.lblECR_LIBELLE1_5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_MOTIF_REJET5
        '
        Me.lblECR_MOTIF_REJET5.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_MOTIF_REJET5.BorderColor = System.Drawing.Color.Black
        Me.lblECR_MOTIF_REJET5.CanGrow = False
        Me.lblECR_MOTIF_REJET5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_MOTIF_REJET5.ForeColor = System.Drawing.Color.Black
        Me.lblECR_MOTIF_REJET5.Location = New System.Drawing.Point(417, 0)
        Me.lblECR_MOTIF_REJET5.Name = "lblECR_MOTIF_REJET5"
        Me.lblECR_MOTIF_REJET5.Size = New System.Drawing.Size(125, 14)
        Me.lblECR_MOTIF_REJET5.StylePriority.UseBackColor = False
        Me.lblECR_MOTIF_REJET5.Text = "ECR_MOTIF_REJET"
        Me.lblECR_MOTIF_REJET5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE3_5
        '
        Me.lblECR_LIBELLE3_5.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE3_5.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE3_5.CanGrow = False
        Me.lblECR_LIBELLE3_5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE3_5.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE3_5.Location = New System.Drawing.Point(333, 0)
        Me.lblECR_LIBELLE3_5.Name = "lblECR_LIBELLE3_5"
        Me.lblECR_LIBELLE3_5.Size = New System.Drawing.Size(83, 14)
        Me.lblECR_LIBELLE3_5.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE3_5.Text = "ECR_LIBELLE3"
        Me.lblECR_LIBELLE3_5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE2_5
        '
        Me.lblECR_LIBELLE2_5.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE2_5.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE2_5.CanGrow = False
        Me.lblECR_LIBELLE2_5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE2_5.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE2_5.Location = New System.Drawing.Point(417, 13)
        Me.lblECR_LIBELLE2_5.Name = "lblECR_LIBELLE2_5"
        Me.lblECR_LIBELLE2_5.Size = New System.Drawing.Size(125, 14)
        Me.lblECR_LIBELLE2_5.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE2_5.Text = "ECR_LIBELLE2"
        Me.lblECR_LIBELLE2_5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_MONTANT_ECR_MONNAIE5
        '
        Me.lblECR_MONTANT_ECR_MONNAIE5.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_MONTANT_ECR_MONNAIE5.BorderColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_ECR_MONNAIE5.CanGrow = False
        Me.lblECR_MONTANT_ECR_MONNAIE5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_MONTANT_ECR_MONNAIE5.ForeColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_ECR_MONNAIE5.Location = New System.Drawing.Point(550, 0)
        Me.lblECR_MONTANT_ECR_MONNAIE5.Name = "lblECR_MONTANT_ECR_MONNAIE5"
        Me.lblECR_MONTANT_ECR_MONNAIE5.Size = New System.Drawing.Size(117, 14)
        Me.lblECR_MONTANT_ECR_MONNAIE5.StylePriority.UseBackColor = False
        Me.lblECR_MONTANT_ECR_MONNAIE5.Text = "ECR_MONTANT_ECR_MONNAIE"
        Me.lblECR_MONTANT_ECR_MONNAIE5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblECR_DESTINATAIRE6
        '
        Me.lblECR_DESTINATAIRE6.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DESTINATAIRE6.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DESTINATAIRE6.CanGrow = False
        Me.lblECR_DESTINATAIRE6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DESTINATAIRE6.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DESTINATAIRE6.Location = New System.Drawing.Point(2, 0)
        Me.lblECR_DESTINATAIRE6.Name = "lblECR_DESTINATAIRE6"
        Me.lblECR_DESTINATAIRE6.Size = New System.Drawing.Size(215, 14)
        Me.lblECR_DESTINATAIRE6.StylePriority.UseBackColor = False
        Me.lblECR_DESTINATAIRE6.Text = "ECR_DESTINATAIRE"
        Me.lblECR_DESTINATAIRE6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_DATE1_6
        '
        Me.lblECR_DATE1_6.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATE1_6.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATE1_6.CanGrow = False
        Me.lblECR_DATE1_6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATE1_6.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATE1_6.Location = New System.Drawing.Point(225, 0)
        Me.lblECR_DATE1_6.Name = "lblECR_DATE1_6"
        Me.lblECR_DATE1_6.Size = New System.Drawing.Size(50, 14)
        Me.lblECR_DATE1_6.StylePriority.UseBackColor = False
        Me.lblECR_DATE1_6.Text = "ECR_DATE1"
        Me.lblECR_DATE1_6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_DATE2_6
        '
        Me.lblECR_DATE2_6.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATE2_6.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATE2_6.CanGrow = False
        Me.lblECR_DATE2_6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATE2_6.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATE2_6.Location = New System.Drawing.Point(283, 0)
        Me.lblECR_DATE2_6.Name = "lblECR_DATE2_6"
        Me.lblECR_DATE2_6.Size = New System.Drawing.Size(54, 14)
        Me.lblECR_DATE2_6.StylePriority.UseBackColor = False
        Me.lblECR_DATE2_6.Text = "ECR_DATE2"
        Me.lblECR_DATE2_6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE1_6
        '
        Me.lblECR_LIBELLE1_6.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE1_6.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE1_6.CanGrow = False
        Me.lblECR_LIBELLE1_6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE1_6.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE1_6.Location = New System.Drawing.Point(483, 0)
        Me.lblECR_LIBELLE1_6.Name = "lblECR_LIBELLE1_6"
        Me.lblECR_LIBELLE1_6.Size = New System.Drawing.Size(92, 14)
        Me.lblECR_LIBELLE1_6.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE1_6.Text = "ECR_LIBELLE1"
        Me.lblECR_LIBELLE1_6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE2_6
        '
        Me.lblECR_LIBELLE2_6.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE2_6.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE2_6.CanGrow = False
        Me.lblECR_LIBELLE2_6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE2_6.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE2_6.Location = New System.Drawing.Point(575, 0)
        Me.lblECR_LIBELLE2_6.Name = "lblECR_LIBELLE2_6"
        Me.lblECR_LIBELLE2_6.Size = New System.Drawing.Size(92, 14)
        Me.lblECR_LIBELLE2_6.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE2_6.Text = "ECR_LIBELLE2"
        Me.lblECR_LIBELLE2_6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_MONTANT_ECR_MONNAIE6
        '
        Me.lblECR_MONTANT_ECR_MONNAIE6.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_MONTANT_ECR_MONNAIE6.BorderColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_ECR_MONNAIE6.CanGrow = False
        Me.lblECR_MONTANT_ECR_MONNAIE6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_MONTANT_ECR_MONNAIE6.ForeColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_ECR_MONNAIE6.Location = New System.Drawing.Point(342, 0)
        Me.lblECR_MONTANT_ECR_MONNAIE6.Name = "lblECR_MONTANT_ECR_MONNAIE6"
        Me.lblECR_MONTANT_ECR_MONNAIE6.Size = New System.Drawing.Size(133, 14)
        Me.lblECR_MONTANT_ECR_MONNAIE6.StylePriority.UseBackColor = False
        Me.lblECR_MONTANT_ECR_MONNAIE6.Text = "ECR_MONTANT_ECR_MONNAIE"
        Me.lblECR_MONTANT_ECR_MONNAIE6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblECR_MOTIF_REJET6
        '
        Me.lblECR_MOTIF_REJET6.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_MOTIF_REJET6.BorderColor = System.Drawing.Color.Black
        Me.lblECR_MOTIF_REJET6.CanGrow = False
        Me.lblECR_MOTIF_REJET6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_MOTIF_REJET6.ForeColor = System.Drawing.Color.Black
        Me.lblECR_MOTIF_REJET6.Location = New System.Drawing.Point(2, 0)
        Me.lblECR_MOTIF_REJET6.Name = "lblECR_MOTIF_REJET6"
        Me.lblECR_MOTIF_REJET6.Size = New System.Drawing.Size(665, 14)
        Me.lblECR_MOTIF_REJET6.StylePriority.UseBackColor = False
        Me.lblECR_MOTIF_REJET6.Text = "ECR_MOTIF_REJET"
        Me.lblECR_MOTIF_REJET6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_DESTINATAIRE7
        '
        Me.lblECR_DESTINATAIRE7.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DESTINATAIRE7.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DESTINATAIRE7.CanGrow = False
        Me.lblECR_DESTINATAIRE7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DESTINATAIRE7.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DESTINATAIRE7.Location = New System.Drawing.Point(2, 0)
        Me.lblECR_DESTINATAIRE7.Name = "lblECR_DESTINATAIRE7"
        Me.lblECR_DESTINATAIRE7.Size = New System.Drawing.Size(200, 14)
        Me.lblECR_DESTINATAIRE7.StylePriority.UseBackColor = False
        Me.lblECR_DESTINATAIRE7.Text = "ECR_DESTINATAIRE"
        Me.lblECR_DESTINATAIRE7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_DATE1_7
        '
        Me.lblECR_DATE1_7.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATE1_7.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATE1_7.CanGrow = False
        Me.lblECR_DATE1_7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATE1_7.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATE1_7.Location = New System.Drawing.Point(208, 0)
        Me.lblECR_DATE1_7.Name = "lblECR_DATE1_7"
        Me.lblECR_DATE1_7.Size = New System.Drawing.Size(50, 14)
        Me.lblECR_DATE1_7.StylePriority.UseBackColor = False
        Me.lblECR_DATE1_7.Text = "ECR_DATE1"
        Me.lblECR_DATE1_7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE1_7
        '
        Me.lblECR_LIBELLE1_7.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE1_7.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE1_7.CanGrow = False
        Me.lblECR_LIBELLE1_7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE1_7.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE1_7.Location = New System.Drawing.Point(383, 0)
        Me.lblECR_LIBELLE1_7.Name = "lblECR_LIBELLE1_7"
        Me.lblECR_LIBELLE1_7.Size = New System.Drawing.Size(200, 14)
        Me.lblECR_LIBELLE1_7.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE1_7.Text = "ECR_LIBELLE1"
        Me.lblECR_LIBELLE1_7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE2_7
        '
        Me.lblECR_LIBELLE2_7.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE2_7.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE2_7.CanGrow = False
        Me.lblECR_LIBELLE2_7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE2_7.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE2_7.Location = New System.Drawing.Point(583, 0)
        Me.lblECR_LIBELLE2_7.Name = "lblECR_LIBELLE2_7"
        Me.lblECR_LIBELLE2_7.Size = New System.Drawing.Size(83, 14)
        Me.lblECR_LIBELLE2_7.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE2_7.Text = "ECR_LIBELLE2"
        Me.lblECR_LIBELLE2_7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_MOTIF_REJET7
        '
        Me.lblECR_MOTIF_REJET7.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_MOTIF_REJET7.BorderColor = System.Drawing.Color.Black
        Me.lblECR_MOTIF_REJET7.CanGrow = False
        Me.lblECR_MOTIF_REJET7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_MOTIF_REJET7.ForeColor = System.Drawing.Color.Black
        Me.lblECR_MOTIF_REJET7.Location = New System.Drawing.Point(383, 13)
        Me.lblECR_MOTIF_REJET7.Name = "lblECR_MOTIF_REJET7"
        Me.lblECR_MOTIF_REJET7.Size = New System.Drawing.Size(200, 14)
        Me.lblECR_MOTIF_REJET7.StylePriority.UseBackColor = False
        Me.lblECR_MOTIF_REJET7.Text = "ECR_MOTIF_REJET"
        Me.lblECR_MOTIF_REJET7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_MONTANT_ECR_MONNAIE7
        '
        Me.lblECR_MONTANT_ECR_MONNAIE7.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_MONTANT_ECR_MONNAIE7.BorderColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_ECR_MONNAIE7.CanGrow = False
        Me.lblECR_MONTANT_ECR_MONNAIE7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_MONTANT_ECR_MONNAIE7.ForeColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_ECR_MONNAIE7.Location = New System.Drawing.Point(267, 0)
        Me.lblECR_MONTANT_ECR_MONNAIE7.Name = "lblECR_MONTANT_ECR_MONNAIE7"
        Me.lblECR_MONTANT_ECR_MONNAIE7.Size = New System.Drawing.Size(106, 14)
        Me.lblECR_MONTANT_ECR_MONNAIE7.StylePriority.UseBackColor = False
        Me.lblECR_MONTANT_ECR_MONNAIE7.Text = "ECR_MONTANT_ECR_MONNAIE"
        Me.lblECR_MONTANT_ECR_MONNAIE7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblECR_DESTINATAIRE8
        '
        Me.lblECR_DESTINATAIRE8.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DESTINATAIRE8.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DESTINATAIRE8.CanGrow = False
        Me.lblECR_DESTINATAIRE8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DESTINATAIRE8.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DESTINATAIRE8.Location = New System.Drawing.Point(2, 0)
        Me.lblECR_DESTINATAIRE8.Name = "lblECR_DESTINATAIRE8"
        Me.lblECR_DESTINATAIRE8.Size = New System.Drawing.Size(200, 14)
        Me.lblECR_DESTINATAIRE8.StylePriority.UseBackColor = False
        Me.lblECR_DESTINATAIRE8.Text = "ECR_DESTINATAIRE"
        Me.lblECR_DESTINATAIRE8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_DATE1_8
        '
        Me.lblECR_DATE1_8.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATE1_8.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATE1_8.CanGrow = False
        Me.lblECR_DATE1_8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATE1_8.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATE1_8.Location = New System.Drawing.Point(208, 0)
        Me.lblECR_DATE1_8.Name = "lblECR_DATE1_8"
        Me.lblECR_DATE1_8.Size = New System.Drawing.Size(50, 14)
        Me.lblECR_DATE1_8.StylePriority.UseBackColor = False
        Me.lblECR_DATE1_8.Text = "ECR_DATE1"
        Me.lblECR_DATE1_8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_MONTANT_ECR_MONNAIE8
        '
        Me.lblECR_MONTANT_ECR_MONNAIE8.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_MONTANT_ECR_MONNAIE8.BorderColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_ECR_MONNAIE8.CanGrow = False
        Me.lblECR_MONTANT_ECR_MONNAIE8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_MONTANT_ECR_MONNAIE8.ForeColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_ECR_MONNAIE8.Location = New System.Drawing.Point(267, 0)
        Me.lblECR_MONTANT_ECR_MONNAIE8.Name = "lblECR_MONTANT_ECR_MONNAIE8"
        Me.lblECR_MONTANT_ECR_MONNAIE8.Size = New System.Drawing.Size(133, 14)
        Me.lblECR_MONTANT_ECR_MONNAIE8.StylePriority.UseBackColor = False
        Me.lblECR_MONTANT_ECR_MONNAIE8.Text = "ECR_MONTANT_ECR_MONNAIE"
        Me.lblECR_MONTANT_ECR_MONNAIE8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblECR_LIBELLE2_8
        '
        Me.lblECR_LIBELLE2_8.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE2_8.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE2_8.CanGrow = False
        Me.lblECR_LIBELLE2_8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE2_8.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE2_8.Location = New System.Drawing.Point(408, 13)
        Me.lblECR_LIBELLE2_8.Name = "lblECR_LIBELLE2_8"
        Me.lblECR_LIBELLE2_8.Size = New System.Drawing.Size(258, 14)
        Me.lblECR_LIBELLE2_8.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE2_8.Text = "ECR_LIBELLE2"
        Me.lblECR_LIBELLE2_8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE1_8
        '
        Me.lblECR_LIBELLE1_8.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE1_8.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE1_8.CanGrow = False
        Me.lblECR_LIBELLE1_8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE1_8.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE1_8.Location = New System.Drawing.Point(2, 13)
        Me.lblECR_LIBELLE1_8.Name = "lblECR_LIBELLE1_8"
        Me.lblECR_LIBELLE1_8.Size = New System.Drawing.Size(200, 14)
        Me.lblECR_LIBELLE1_8.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE1_8.Text = "ECR_LIBELLE1"
        Me.lblECR_LIBELLE1_8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_MOTIF_REJET8
        '
        Me.lblECR_MOTIF_REJET8.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_MOTIF_REJET8.BorderColor = System.Drawing.Color.Black
        Me.lblECR_MOTIF_REJET8.CanGrow = False
        Me.lblECR_MOTIF_REJET8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_MOTIF_REJET8.ForeColor = System.Drawing.Color.Black
        Me.lblECR_MOTIF_REJET8.Location = New System.Drawing.Point(408, 0)
        Me.lblECR_MOTIF_REJET8.Name = "lblECR_MOTIF_REJET8"
        Me.lblECR_MOTIF_REJET8.Size = New System.Drawing.Size(258, 14)
        Me.lblECR_MOTIF_REJET8.StylePriority.UseBackColor = False
        Me.lblECR_MOTIF_REJET8.Text = "ECR_MOTIF_REJET"
        Me.lblECR_MOTIF_REJET8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_DESTINATAIRE
        '
        Me.lblECR_DESTINATAIRE.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DESTINATAIRE.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DESTINATAIRE.CanGrow = False
        Me.lblECR_DESTINATAIRE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DESTINATAIRE.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DESTINATAIRE.Location = New System.Drawing.Point(2, 0)
        Me.lblECR_DESTINATAIRE.Name = "lblECR_DESTINATAIRE"
        Me.lblECR_DESTINATAIRE.Size = New System.Drawing.Size(225, 14)
        Me.lblECR_DESTINATAIRE.StylePriority.UseBackColor = False
        Me.lblECR_DESTINATAIRE.Text = "ECR_DESTINATAIRE"
        Me.lblECR_DESTINATAIRE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE1
        '
        Me.lblECR_LIBELLE1.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE1.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE1.CanGrow = False
        Me.lblECR_LIBELLE1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE1.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE1.Location = New System.Drawing.Point(233, 0)
        Me.lblECR_LIBELLE1.Name = "lblECR_LIBELLE1"
        Me.lblECR_LIBELLE1.Size = New System.Drawing.Size(217, 14)
        Me.lblECR_LIBELLE1.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE1.Text = "ECR_LIBELLE1"
        Me.lblECR_LIBELLE1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE2
        '
        Me.lblECR_LIBELLE2.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE2.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE2.CanGrow = False
        Me.lblECR_LIBELLE2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE2.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE2.Location = New System.Drawing.Point(458, 0)
        Me.lblECR_LIBELLE2.Name = "lblECR_LIBELLE2"
        Me.lblECR_LIBELLE2.Size = New System.Drawing.Size(208, 14)
        Me.lblECR_LIBELLE2.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE2.Text = "ECR_LIBELLE2"
        Me.lblECR_LIBELLE2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE2_12
        '
        Me.lblECR_LIBELLE2_12.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE2_12.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE2_12.CanGrow = False
        Me.lblECR_LIBELLE2_12.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE2_12.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE2_12.Location = New System.Drawing.Point(2, 0)
        Me.lblECR_LIBELLE2_12.Name = "lblECR_LIBELLE2_12"
        Me.lblECR_LIBELLE2_12.Size = New System.Drawing.Size(81, 14)
        Me.lblECR_LIBELLE2_12.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE2_12.Text = "ECR_LIBELLE2"
        Me.lblECR_LIBELLE2_12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE1_12
        '
        Me.lblECR_LIBELLE1_12.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE1_12.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE1_12.CanGrow = False
        Me.lblECR_LIBELLE1_12.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE1_12.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE1_12.Location = New System.Drawing.Point(83, 0)
        Me.lblECR_LIBELLE1_12.Name = "lblECR_LIBELLE1_12"
        Me.lblECR_LIBELLE1_12.Size = New System.Drawing.Size(208, 14)
        Me.lblECR_LIBELLE1_12.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE1_12.Text = "ECR_LIBELLE1"
        Me.lblECR_LIBELLE1_12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE3_12
        '
        Me.lblECR_LIBELLE3_12.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE3_12.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE3_12.CanGrow = False
        Me.lblECR_LIBELLE3_12.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE3_12.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE3_12.Location = New System.Drawing.Point(83, 13)
        Me.lblECR_LIBELLE3_12.Name = "lblECR_LIBELLE3_12"
        Me.lblECR_LIBELLE3_12.Size = New System.Drawing.Size(208, 14)
        Me.lblECR_LIBELLE3_12.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE3_12.Text = "ECR_LIBELLE3"
        Me.lblECR_LIBELLE3_12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_DATE1_12
        '
        Me.lblECR_DATE1_12.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATE1_12.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATE1_12.CanGrow = False
    End Sub

End Class

Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils

Imports DevExpress.XtraPrinting.BarCode
Imports DevExpress.XtraPrinting

Partial Public Class XR_REL_InfosComplementaires
    Inherits DevExpress.XtraReports.UI.XtraReport

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB5.ForeColor = System.Drawing.Color.Black
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB5.Location = New System.Drawing.Point(115, 94)
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB5.Name = "lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB5"
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB5.Size = New System.Drawing.Size(552, 14)
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB5.StylePriority.UseBackColor = False
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB5.Text = "DOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB"
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box9
        '
        Me.Box9.BackColor = System.Drawing.Color.Transparent
        Me.Box9.BorderColor = System.Drawing.Color.Black
        Me.Box9.Borders = (((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom)
        Me.Box9.Location = New System.Drawing.Point(0, 117)
        Me.Box9.Name = "Box9"
        Me.Box9.Size = New System.Drawing.Size(667, 28)
        Me.Box9.StylePriority.UseBackColor = False
        Me.Box9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text142
        '
        Me.Text142.BackColor = System.Drawing.Color.Transparent
        Me.Text142.BorderColor = System.Drawing.Color.Black
        Me.Text142.CanGrow = False
        Me.Text142.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text142.ForeColor = System.Drawing.Color.Black
        Me.Text142.Location = New System.Drawing.Point(2, 117)
        Me.Text142.Name = "Text142"
        Me.Text142.Size = New System.Drawing.Size(181, 14)
        Me.Text142.StylePriority.UseBackColor = False
        Me.Text142.Text = "Destinataire"
        Me.Text142.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text143
        '
        Me.Text143.BackColor = System.Drawing.Color.Transparent
        Me.Text143.BorderColor = System.Drawing.Color.Black
        Me.Text143.CanGrow = False
        Me.Text143.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text143.ForeColor = System.Drawing.Color.Black
        Me.Text143.Location = New System.Drawing.Point(183, 117)
        Me.Text143.Name = "Text143"
        Me.Text143.Size = New System.Drawing.Size(150, 14)
        Me.Text143.StylePriority.UseBackColor = False
        Me.Text143.Text = "RIB"
        Me.Text143.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text144
        '
        Me.Text144.BackColor = System.Drawing.Color.Transparent
        Me.Text144.BorderColor = System.Drawing.Color.Black
        Me.Text144.CanGrow = False
        Me.Text144.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text144.ForeColor = System.Drawing.Color.Black
        Me.Text144.Location = New System.Drawing.Point(417, 117)
        Me.Text144.Name = "Text144"
        Me.Text144.Size = New System.Drawing.Size(125, 14)
        Me.Text144.StylePriority.UseBackColor = False
        Me.Text144.Text = "Libellé 1"
        Me.Text144.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text145
        '
        Me.Text145.BackColor = System.Drawing.Color.Transparent
        Me.Text145.BorderColor = System.Drawing.Color.Black
        Me.Text145.CanGrow = False
        Me.Text145.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text145.ForeColor = System.Drawing.Color.Black
        Me.Text145.Location = New System.Drawing.Point(417, 131)
        Me.Text145.Name = "Text145"
        Me.Text145.Size = New System.Drawing.Size(125, 14)
        Me.Text145.StylePriority.UseBackColor = False
        Me.Text145.Text = "Libellé 2"
        Me.Text145.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text146
        '
        Me.Text146.BackColor = System.Drawing.Color.Transparent
        Me.Text146.BorderColor = System.Drawing.Color.Black
        Me.Text146.CanGrow = False
        Me.Text146.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text146.ForeColor = System.Drawing.Color.Black
        Me.Text146.Location = New System.Drawing.Point(333, 117)
        Me.Text146.Name = "Text146"
        Me.Text146.Size = New System.Drawing.Size(83, 14)
        Me.Text146.StylePriority.UseBackColor = False
        Me.Text146.Text = "Libellé abreviatif"
        Me.Text146.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text147
        '
        Me.Text147.BackColor = System.Drawing.Color.Transparent
        Me.Text147.BorderColor = System.Drawing.Color.Black
        Me.Text147.CanGrow = False
        Me.Text147.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text147.ForeColor = System.Drawing.Color.Black
        Me.Text147.Location = New System.Drawing.Point(548, 117)
        Me.Text147.Name = "Text147"
        Me.Text147.Size = New System.Drawing.Size(117, 14)
        Me.Text147.StylePriority.UseBackColor = False
        Me.Text147.Text = "Montant"
        Me.Text147.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE_RELEVE6
        '
        Me.lblDATE_RELEVE6.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_RELEVE6.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_RELEVE6.CanGrow = False
        Me.lblDATE_RELEVE6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE_RELEVE6.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_RELEVE6.Location = New System.Drawing.Point(0, 67)
        Me.lblDATE_RELEVE6.Name = "lblDATE_RELEVE6"
        Me.lblDATE_RELEVE6.Size = New System.Drawing.Size(667, 14)
        Me.lblDATE_RELEVE6.StylePriority.UseBackColor = False
        Me.lblDATE_RELEVE6.Text = "Impayés de Télérèglements du DATE_RELEVE"
        Me.lblDATE_RELEVE6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text56
        '
        Me.Text56.BackColor = System.Drawing.Color.Transparent
        Me.Text56.BorderColor = System.Drawing.Color.Black
        Me.Text56.CanGrow = False
        Me.Text56.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text56.ForeColor = System.Drawing.Color.Black
        Me.Text56.Location = New System.Drawing.Point(0, 81)
        Me.Text56.Name = "Text56"
        Me.Text56.Size = New System.Drawing.Size(116, 14)
        Me.Text56.StylePriority.UseBackColor = False
        Me.Text56.Text = "Emetteur : "
        Me.Text56.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text57
        '
        Me.Text57.BackColor = System.Drawing.Color.Transparent
        Me.Text57.BorderColor = System.Drawing.Color.Black
        Me.Text57.CanGrow = False
        Me.Text57.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text57.ForeColor = System.Drawing.Color.Black
        Me.Text57.Location = New System.Drawing.Point(0, 94)
        Me.Text57.Name = "Text57"
        Me.Text57.Size = New System.Drawing.Size(116, 14)
        Me.Text57.StylePriority.UseBackColor = False
        Me.Text57.Text = "Domiciliation bancaire : "
        Me.Text57.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text58
        '
        Me.Text58.BackColor = System.Drawing.Color.Transparent
        Me.Text58.BorderColor = System.Drawing.Color.Black
        Me.Text58.CanGrow = False
        Me.Text58.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text58.ForeColor = System.Drawing.Color.Black
        Me.Text58.Location = New System.Drawing.Point(2, 117)
        Me.Text58.Name = "Text58"
        Me.Text58.Size = New System.Drawing.Size(215, 14)
        Me.Text58.StylePriority.UseBackColor = False
        Me.Text58.Text = "Destinataire"
        Me.Text58.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text59
        '
        Me.Text59.BackColor = System.Drawing.Color.Transparent
        Me.Text59.BorderColor = System.Drawing.Color.Black
        Me.Text59.CanGrow = False
        Me.Text59.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text59.ForeColor = System.Drawing.Color.Black
        Me.Text59.Location = New System.Drawing.Point(225, 117)
        Me.Text59.Name = "Text59"
        Me.Text59.Size = New System.Drawing.Size(50, 14)
        Me.Text59.StylePriority.UseBackColor = False
        Me.Text59.Text = "Echéance"
        Me.Text59.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text60
        '
        Me.Text60.BackColor = System.Drawing.Color.Transparent
        Me.Text60.BorderColor = System.Drawing.Color.Black
        Me.Text60.CanGrow = False
        Me.Text60.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text60.ForeColor = System.Drawing.Color.Black
        Me.Text60.Location = New System.Drawing.Point(283, 117)
        Me.Text60.Name = "Text60"
        Me.Text60.Size = New System.Drawing.Size(50, 14)
        Me.Text60.StylePriority.UseBackColor = False
        Me.Text60.Text = "Validation"
        Me.Text60.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text61
        '
        Me.Text61.BackColor = System.Drawing.Color.Transparent
        Me.Text61.BorderColor = System.Drawing.Color.Black
        Me.Text61.CanGrow = False
        Me.Text61.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text61.ForeColor = System.Drawing.Color.Black
        Me.Text61.Location = New System.Drawing.Point(342, 117)
        Me.Text61.Name = "Text61"
        Me.Text61.Size = New System.Drawing.Size(133, 14)
        Me.Text61.StylePriority.UseBackColor = False
        Me.Text61.Text = "Montant"
        Me.Text61.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text62
        '
        Me.Text62.BackColor = System.Drawing.Color.Transparent
        Me.Text62.BorderColor = System.Drawing.Color.Black
        Me.Text62.CanGrow = False
        Me.Text62.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text62.ForeColor = System.Drawing.Color.Black
        Me.Text62.Location = New System.Drawing.Point(483, 117)
        Me.Text62.Name = "Text62"
        Me.Text62.Size = New System.Drawing.Size(92, 14)
        Me.Text62.StylePriority.UseBackColor = False
        Me.Text62.Text = "Libellé"
        Me.Text62.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text63
        '
        Me.Text63.BackColor = System.Drawing.Color.Transparent
        Me.Text63.BorderColor = System.Drawing.Color.Black
        Me.Text63.CanGrow = False
        Me.Text63.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text63.ForeColor = System.Drawing.Color.Black
        Me.Text63.Location = New System.Drawing.Point(575, 117)
        Me.Text63.Name = "Text63"
        Me.Text63.Size = New System.Drawing.Size(92, 14)
        Me.Text63.StylePriority.UseBackColor = False
        Me.Text63.Text = "Référence"
        Me.Text63.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text64
        '
        Me.Text64.BackColor = System.Drawing.Color.Transparent
        Me.Text64.BorderColor = System.Drawing.Color.Black
        Me.Text64.CanGrow = False
        Me.Text64.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text64.ForeColor = System.Drawing.Color.Black
        Me.Text64.Location = New System.Drawing.Point(2, 130)
        Me.Text64.Name = "Text64"
        Me.Text64.Size = New System.Drawing.Size(665, 14)
        Me.Text64.StylePriority.UseBackColor = False
        Me.Text64.Text = "Motif de non-paiement"
        Me.Text64.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEMETEUR6
        '
        Me.lblEMETEUR6.BackColor = System.Drawing.Color.Transparent
        Me.lblEMETEUR6.BorderColor = System.Drawing.Color.Black
        Me.lblEMETEUR6.CanGrow = False
        Me.lblEMETEUR6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEMETEUR6.ForeColor = System.Drawing.Color.Black
        Me.lblEMETEUR6.Location = New System.Drawing.Point(120, 81)
        Me.lblEMETEUR6.Name = "lblEMETEUR6"
        Me.lblEMETEUR6.Size = New System.Drawing.Size(547, 14)
        Me.lblEMETEUR6.StylePriority.UseBackColor = False
        Me.lblEMETEUR6.Text = "EMETEUR"
        Me.lblEMETEUR6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text14
        '
        Me.Text14.BackColor = System.Drawing.Color.Transparent
        Me.Text14.BorderColor = System.Drawing.Color.Black
        Me.Text14.CanGrow = False
        Me.Text14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text14.ForeColor = System.Drawing.Color.Black
        Me.Text14.Location = New System.Drawing.Point(0, 0)
        Me.Text14.Name = "Text14"
        Me.Text14.Size = New System.Drawing.Size(667, 25)
        Me.Text14.StylePriority.UseBackColor = False
        Me.Text14.StylePriority.UseTextAlignment = False
        Me.Text14.Text = "Impayés de Télérèglements"
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblNOM_FICHIER6
        '
        Me.lblNOM_FICHIER6.BackColor = System.Drawing.Color.Transparent
        Me.lblNOM_FICHIER6.BorderColor = System.Drawing.Color.Black
        Me.lblNOM_FICHIER6.CanGrow = False
        Me.lblNOM_FICHIER6.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNOM_FICHIER6.ForeColor = System.Drawing.Color.Black
        Me.lblNOM_FICHIER6.Location = New System.Drawing.Point(155, 33)
        Me.lblNOM_FICHIER6.Name = "lblNOM_FICHIER6"
        Me.lblNOM_FICHIER6.Size = New System.Drawing.Size(511, 14)
        Me.lblNOM_FICHIER6.StylePriority.UseBackColor = False
        Me.lblNOM_FICHIER6.Text = "NOM_FICHIER"
        Me.lblNOM_FICHIER6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDATE_RECEPTION6
        '
        Me.lblDATE_RECEPTION6.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_RECEPTION6.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_RECEPTION6.CanGrow = False
        Me.lblDATE_RECEPTION6.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDATE_RECEPTION6.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_RECEPTION6.Location = New System.Drawing.Point(155, 47)
        Me.lblDATE_RECEPTION6.Name = "lblDATE_RECEPTION6"
        Me.lblDATE_RECEPTION6.Size = New System.Drawing.Size(511, 14)
        Me.lblDATE_RECEPTION6.StylePriority.UseBackColor = False
        Me.lblDATE_RECEPTION6.Text = "DATE_RECEPTION"
        Me.lblDATE_RECEPTION6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB6
        '
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB6.BackColor = System.Drawing.Color.Transparent
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB6.BorderColor = System.Drawing.Color.Black
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB6.CanGrow = False
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB6.ForeColor = System.Drawing.Color.Black
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB6.Location = New System.Drawing.Point(120, 94)
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB6.Name = "lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB6"
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB6.Size = New System.Drawing.Size(547, 14)
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB6.StylePriority.UseBackColor = False
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB6.Text = "DOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB"
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box32
        '
        Me.Box32.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box32.BorderColor = System.Drawing.Color.Black
        Me.Box32.Borders = (((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom)
        Me.Box32.Location = New System.Drawing.Point(0, 0)
        Me.Box32.Name = "Box32"
        Me.Box32.Size = New System.Drawing.Size(667, 25)
        Me.Box32.StylePriority.UseBackColor = False
        Me.Box32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text37
        '
        Me.Text37.BackColor = System.Drawing.Color.Transparent
        Me.Text37.BorderColor = System.Drawing.Color.Black
        Me.Text37.CanGrow = False
        Me.Text37.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text37.ForeColor = System.Drawing.Color.Black
        Me.Text37.Location = New System.Drawing.Point(0, 33)
        Me.Text37.Name = "Text37"
        Me.Text37.Size = New System.Drawing.Size(150, 14)
        Me.Text37.StylePriority.UseBackColor = False
        Me.Text37.Text = "Fichier analysé :"
        Me.Text37.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text38
        '
        Me.Text38.BackColor = System.Drawing.Color.Transparent
        Me.Text38.BorderColor = System.Drawing.Color.Black
        Me.Text38.CanGrow = False
        Me.Text38.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text38.ForeColor = System.Drawing.Color.Black
        Me.Text38.Location = New System.Drawing.Point(0, 47)
        Me.Text38.Name = "Text38"
        Me.Text38.Size = New System.Drawing.Size(150, 14)
        Me.Text38.StylePriority.UseBackColor = False
        Me.Text38.Text = "Reçu le :"
        Me.Text38.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box33
        '
        Me.Box33.BackColor = System.Drawing.Color.Transparent
        Me.Box33.BorderColor = System.Drawing.Color.Black
        Me.Box33.Borders = (((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom)
        Me.Box33.Location = New System.Drawing.Point(0, 117)
        Me.Box33.Name = "Box33"
        Me.Box33.Size = New System.Drawing.Size(667, 28)
        Me.Box33.StylePriority.UseBackColor = False
        Me.Box33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDATE_RELEVE7
        '
        Me.lblDATE_RELEVE7.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_RELEVE7.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_RELEVE7.CanGrow = False
        Me.lblDATE_RELEVE7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE_RELEVE7.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_RELEVE7.Location = New System.Drawing.Point(0, 67)
        Me.lblDATE_RELEVE7.Name = "lblDATE_RELEVE7"
        Me.lblDATE_RELEVE7.Size = New System.Drawing.Size(667, 14)
        Me.lblDATE_RELEVE7.StylePriority.UseBackColor = False
        Me.lblDATE_RELEVE7.Text = "Virements rejetés du DATE_RELEVE"
        Me.lblDATE_RELEVE7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text69
        '
        Me.Text69.BackColor = System.Drawing.Color.Transparent
        Me.Text69.BorderColor = System.Drawing.Color.Black
        Me.Text69.CanGrow = False
        Me.Text69.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text69.ForeColor = System.Drawing.Color.Black
        Me.Text69.Location = New System.Drawing.Point(0, 81)
        Me.Text69.Name = "Text69"
        Me.Text69.Size = New System.Drawing.Size(116, 14)
        Me.Text69.StylePriority.UseBackColor = False
        Me.Text69.Text = "Emetteur :"
        Me.Text69.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text70
        '
        Me.Text70.BackColor = System.Drawing.Color.Transparent
        Me.Text70.BorderColor = System.Drawing.Color.Black
        Me.Text70.CanGrow = False
        Me.Text70.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text70.ForeColor = System.Drawing.Color.Black
        Me.Text70.Location = New System.Drawing.Point(0, 95)
        Me.Text70.Name = "Text70"
        Me.Text70.Size = New System.Drawing.Size(116, 14)
        Me.Text70.StylePriority.UseBackColor = False
        Me.Text70.Text = "Domiciliation bancaire : "
        Me.Text70.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text71
        '
        Me.Text71.BackColor = System.Drawing.Color.Transparent
        Me.Text71.BorderColor = System.Drawing.Color.Black
        Me.Text71.CanGrow = False
        Me.Text71.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text71.ForeColor = System.Drawing.Color.Black
        Me.Text71.Location = New System.Drawing.Point(2, 117)
        Me.Text71.Name = "Text71"
        Me.Text71.Size = New System.Drawing.Size(198, 14)
        Me.Text71.StylePriority.UseBackColor = False
        Me.Text71.Text = "Bénéficiaire"
        Me.Text71.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text72
        '
        Me.Text72.BackColor = System.Drawing.Color.Transparent
        Me.Text72.BorderColor = System.Drawing.Color.Black
        Me.Text72.CanGrow = False
        Me.Text72.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text72.ForeColor = System.Drawing.Color.Black
        Me.Text72.Location = New System.Drawing.Point(208, 117)
        Me.Text72.Name = "Text72"
        Me.Text72.Size = New System.Drawing.Size(50, 14)
        Me.Text72.StylePriority.UseBackColor = False
        Me.Text72.Text = "Exécution"
        Me.Text72.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text73
        '
        Me.Text73.BackColor = System.Drawing.Color.Transparent
        Me.Text73.BorderColor = System.Drawing.Color.Black
        Me.Text73.CanGrow = False
        Me.Text73.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text73.ForeColor = System.Drawing.Color.Black
        Me.Text73.Location = New System.Drawing.Point(267, 117)
        Me.Text73.Name = "Text73"
        Me.Text73.Size = New System.Drawing.Size(106, 14)
        Me.Text73.StylePriority.UseBackColor = False
        Me.Text73.Text = "Montant"
        Me.Text73.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text74
        '
        Me.Text74.BackColor = System.Drawing.Color.Transparent
        Me.Text74.BorderColor = System.Drawing.Color.Black
        Me.Text74.CanGrow = False
        Me.Text74.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text74.ForeColor = System.Drawing.Color.Black
        Me.Text74.Location = New System.Drawing.Point(383, 130)
        Me.Text74.Name = "Text74"
        Me.Text74.Size = New System.Drawing.Size(200, 14)
        Me.Text74.StylePriority.UseBackColor = False
        Me.Text74.Text = "Motif de rejet"
        Me.Text74.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text75
        '
        Me.Text75.BackColor = System.Drawing.Color.Transparent
        Me.Text75.BorderColor = System.Drawing.Color.Black
        Me.Text75.CanGrow = False
        Me.Text75.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text75.ForeColor = System.Drawing.Color.Black
        Me.Text75.Location = New System.Drawing.Point(583, 117)
        Me.Text75.Name = "Text75"
        Me.Text75.Size = New System.Drawing.Size(83, 14)
        Me.Text75.StylePriority.UseBackColor = False
        Me.Text75.Text = "Référence"
        Me.Text75.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text76
        '
        Me.Text76.BackColor = System.Drawing.Color.Transparent
        Me.Text76.BorderColor = System.Drawing.Color.Black
        Me.Text76.CanGrow = False
        Me.Text76.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text76.ForeColor = System.Drawing.Color.Black
        Me.Text76.Location = New System.Drawing.Point(383, 117)
        Me.Text76.Name = "Text76"
        Me.Text76.Size = New System.Drawing.Size(200, 14)
        Me.Text76.StylePriority.UseBackColor = False
        Me.Text76.Text = "Libellé"
        Me.Text76.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEMETEUR7
        '
        Me.lblEMETEUR7.BackColor = System.Drawing.Color.Transparent
        Me.lblEMETEUR7.BorderColor = System.Drawing.Color.Black
        Me.lblEMETEUR7.CanGrow = False
        Me.lblEMETEUR7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEMETEUR7.ForeColor = System.Drawing.Color.Black
        Me.lblEMETEUR7.Location = New System.Drawing.Point(120, 81)
        Me.lblEMETEUR7.Name = "lblEMETEUR7"
        Me.lblEMETEUR7.Size = New System.Drawing.Size(547, 14)
        Me.lblEMETEUR7.StylePriority.UseBackColor = False
        Me.lblEMETEUR7.Text = "EMETEUR"
        Me.lblEMETEUR7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text19
        '
        Me.Text19.BackColor = System.Drawing.Color.Transparent
        Me.Text19.BorderColor = System.Drawing.Color.Black
        Me.Text19.CanGrow = False
        Me.Text19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text19.ForeColor = System.Drawing.Color.Black
        Me.Text19.Location = New System.Drawing.Point(0, 0)
        Me.Text19.Name = "Text19"
        Me.Text19.Size = New System.Drawing.Size(667, 25)
        Me.Text19.StylePriority.UseBackColor = False
        Me.Text19.StylePriority.UseTextAlignment = False
        Me.Text19.Text = "Virements rejetés"
        Me.Text19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB7
        '
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB7.BackColor = System.Drawing.Color.Transparent
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB7.BorderColor = System.Drawing.Color.Black
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB7.CanGrow = False
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB7.ForeColor = System.Drawing.Color.Black
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB7.Location = New System.Drawing.Point(120, 95)
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB7.Name = "lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB7"
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB7.Size = New System.Drawing.Size(547, 14)
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB7.StylePriority.UseBackColor = False
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB7.Text = "DOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB"
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box34
        '
        Me.Box34.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box34.BorderColor = System.Drawing.Color.Black
        Me.Box34.Borders = (((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom)
        Me.Box34.Location = New System.Drawing.Point(0, 0)
        Me.Box34.Name = "Box34"
        Me.Box34.Size = New System.Drawing.Size(667, 25)
        Me.Box34.StylePriority.UseBackColor = False
        Me.Box34.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text39
        '
        Me.Text39.BackColor = System.Drawing.Color.Transparent
        Me.Text39.BorderColor = System.Drawing.Color.Black
        Me.Text39.CanGrow = False
        Me.Text39.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text39.ForeColor = System.Drawing.Color.Black
        Me.Text39.Location = New System.Drawing.Point(0, 33)
        Me.Text39.Name = "Text39"
        Me.Text39.Size = New System.Drawing.Size(150, 14)
        Me.Text39.StylePriority.UseBackColor = False
        Me.Text39.Text = "Fichier analysé :"
        Me.Text39.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNOM_FICHIER7
        '
        Me.lblNOM_FICHIER7.BackColor = System.Drawing.Color.Transparent
        Me.lblNOM_FICHIER7.BorderColor = System.Drawing.Color.Black
        Me.lblNOM_FICHIER7.CanGrow = False
        Me.lblNOM_FICHIER7.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNOM_FICHIER7.ForeColor = System.Drawing.Color.Black
        Me.lblNOM_FICHIER7.Location = New System.Drawing.Point(155, 33)
        Me.lblNOM_FICHIER7.Name = "lblNOM_FICHIER7"
        Me.lblNOM_FICHIER7.Size = New System.Drawing.Size(511, 14)
        Me.lblNOM_FICHIER7.StylePriority.UseBackColor = False
        Me.lblNOM_FICHIER7.Text = "NOM_FICHIER"
        Me.lblNOM_FICHIER7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text40
        '
        Me.Text40.BackColor = System.Drawing.Color.Transparent
        Me.Text40.BorderColor = System.Drawing.Color.Black
        Me.Text40.CanGrow = False
        Me.Text40.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text40.ForeColor = System.Drawing.Color.Black
        Me.Text40.Location = New System.Drawing.Point(0, 46)
        Me.Text40.Name = "Text40"
        Me.Text40.Size = New System.Drawing.Size(150, 14)
        Me.Text40.StylePriority.UseBackColor = False
        Me.Text40.Text = "Reçu le :"
        Me.Text40.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDATE_RECEPTION7
        '
        Me.lblDATE_RECEPTION7.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_RECEPTION7.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_RECEPTION7.CanGrow = False
        Me.lblDATE_RECEPTION7.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDATE_RECEPTION7.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_RECEPTION7.Location = New System.Drawing.Point(155, 46)
        Me.lblDATE_RECEPTION7.Name = "lblDATE_RECEPTION7"
        Me.lblDATE_RECEPTION7.Size = New System.Drawing.Size(511, 14)
        Me.lblDATE_RECEPTION7.StylePriority.UseBackColor = False
        Me.lblDATE_RECEPTION7.Text = "DATE_RECEPTION"
        Me.lblDATE_RECEPTION7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box35
        '
        Me.Box35.BackColor = System.Drawing.Color.Transparent
        Me.Box35.BorderColor = System.Drawing.Color.Black
        Me.Box35.Borders = (((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom)
        Me.Box35.Location = New System.Drawing.Point(0, 117)
        Me.Box35.Name = "Box35"
        Me.Box35.Size = New System.Drawing.Size(667, 28)
        Me.Box35.StylePriority.UseBackColor = False
        Me.Box35.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box1
        '
        Me.Box1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box1.BorderColor = System.Drawing.Color.Black
        Me.Box1.Borders = (((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom)
        Me.Box1.Location = New System.Drawing.Point(0, 0)
        Me.Box1.Name = "Box1"
        Me.Box1.Size = New System.Drawing.Size(667, 25)
        Me.Box1.StylePriority.UseBackColor = False
        Me.Box1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.Transparent
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(0, 0)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(667, 25)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.StylePriority.UseTextAlignment = False
        Me.Text1.Text = "Virements"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(0, 33)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(150, 14)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.Text = "Fichier analysé :"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNOM_FICHIER8
        '
        Me.lblNOM_FICHIER8.BackColor = System.Drawing.Color.Transparent
        Me.lblNOM_FICHIER8.BorderColor = System.Drawing.Color.Black
        Me.lblNOM_FICHIER8.CanGrow = False
        Me.lblNOM_FICHIER8.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNOM_FICHIER8.ForeColor = System.Drawing.Color.Black
        Me.lblNOM_FICHIER8.Location = New System.Drawing.Point(155, 33)
        Me.lblNOM_FICHIER8.Name = "lblNOM_FICHIER8"
        Me.lblNOM_FICHIER8.Size = New System.Drawing.Size(511, 14)
        Me.lblNOM_FICHIER8.StylePriority.UseBackColor = False
        Me.lblNOM_FICHIER8.Text = "NOM_FICHIER"
        Me.lblNOM_FICHIER8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text15
        '
        Me.Text15.BackColor = System.Drawing.Color.Transparent
        Me.Text15.BorderColor = System.Drawing.Color.Black
        Me.Text15.CanGrow = False
End Sub
End Class

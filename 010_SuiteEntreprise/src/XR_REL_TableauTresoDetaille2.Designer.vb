<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class XR_REL_TableauTresoDetaille2
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le concepteur XtraReport
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur XtraReport
    'Pour la modifier, utilisez le Concepteur XtraReport.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblNomSociete = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBanque = New DevExpress.XtraReports.UI.XRLabel
        Me.lblComptes_text = New DevExpress.XtraReports.UI.XRLabel
        Me.lblComptes = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDevise = New DevExpress.XtraReports.UI.XRLabel
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEcritures = New DevExpress.XtraReports.UI.XRLabel
        Me.Text34 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne6 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne7 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblIntitule_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE2_IMP_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE3_IMP_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE4_IMP_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE6_IMP_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE7_IMP_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMONTANT_TOTAL_IMP_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE1_IMP_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE5_IMP_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblIntitule_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE7_IMP_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE5_IMP_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE4_IMP_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE2_IMP_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE3_IMP_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMONTANT_TOTAL_IMP_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE1_IMP_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE6_IMP_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text18 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand
        Me.XrTable1 = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCell1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.DetailReport2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail2 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailFooter = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport3 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailHeader = New DevExpress.XtraReports.UI.DetailBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Height = 17
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNomSociete, Me.Text3, Me.lblBanque, Me.lblComptes_text, Me.lblComptes, Me.Text5, Me.lblDevise, Me.Text1, Me.Text2, Me.Text6, Me.lblEcritures, Me.Text34, Me.lblColonne1, Me.lblColonne2, Me.lblColonne3, Me.lblColonne4, Me.lblColonne5, Me.lblColonne6, Me.lblColonne7, Me.lblDate, Me.XrPageInfo1, Me.lblTitre, Me.Text9})
        Me.PageHeader.Height = 167
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
        '
        'lblNomSociete
        '
        Me.lblNomSociete.BackColor = System.Drawing.Color.Transparent
        Me.lblNomSociete.BorderColor = System.Drawing.Color.Black
        Me.lblNomSociete.CanGrow = False
        Me.lblNomSociete.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNomSociete.ForeColor = System.Drawing.Color.Black
        Me.lblNomSociete.Location = New System.Drawing.Point(226, 58)
        Me.lblNomSociete.Name = "lblNomSociete"
        Me.lblNomSociete.Size = New System.Drawing.Size(782, 13)
        Me.lblNomSociete.StylePriority.UseBackColor = False
        Me.lblNomSociete.Text = "Nom_Societe"
        Me.lblNomSociete.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(108, 73)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(117, 13)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseFont = False
        Me.Text3.Text = "Banque :"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBanque
        '
        Me.lblBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque.BorderColor = System.Drawing.Color.Black
        Me.lblBanque.CanGrow = False
        Me.lblBanque.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblBanque.ForeColor = System.Drawing.Color.Black
        Me.lblBanque.Location = New System.Drawing.Point(226, 73)
        Me.lblBanque.Name = "lblBanque"
        Me.lblBanque.Size = New System.Drawing.Size(782, 13)
        Me.lblBanque.StylePriority.UseBackColor = False
        Me.lblBanque.Text = "Banque"
        Me.lblBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblComptes_text
        '
        Me.lblComptes_text.BackColor = System.Drawing.Color.Transparent
        Me.lblComptes_text.BorderColor = System.Drawing.Color.Black
        Me.lblComptes_text.CanGrow = False
        Me.lblComptes_text.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComptes_text.ForeColor = System.Drawing.Color.Black
        Me.lblComptes_text.Location = New System.Drawing.Point(108, 89)
        Me.lblComptes_text.Name = "lblComptes_text"
        Me.lblComptes_text.Size = New System.Drawing.Size(117, 13)
        Me.lblComptes_text.StylePriority.UseBackColor = False
        Me.lblComptes_text.StylePriority.UseFont = False
        Me.lblComptes_text.Text = "Comptes bancaires :"
        Me.lblComptes_text.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblComptes
        '
        Me.lblComptes.BackColor = System.Drawing.Color.Transparent
        Me.lblComptes.BorderColor = System.Drawing.Color.Black
        Me.lblComptes.CanGrow = False
        Me.lblComptes.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblComptes.ForeColor = System.Drawing.Color.Black
        Me.lblComptes.Location = New System.Drawing.Point(226, 89)
        Me.lblComptes.Name = "lblComptes"
        Me.lblComptes.Size = New System.Drawing.Size(782, 13)
        Me.lblComptes.StylePriority.UseBackColor = False
        Me.lblComptes.Text = "Comptes"
        Me.lblComptes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(108, 104)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(114, 13)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.StylePriority.UseFont = False
        Me.Text5.Text = "Devise :"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDevise
        '
        Me.lblDevise.BackColor = System.Drawing.Color.Transparent
        Me.lblDevise.BorderColor = System.Drawing.Color.Black
        Me.lblDevise.CanGrow = False
        Me.lblDevise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDevise.ForeColor = System.Drawing.Color.Black
        Me.lblDevise.Location = New System.Drawing.Point(226, 104)
        Me.lblDevise.Name = "lblDevise"
        Me.lblDevise.Size = New System.Drawing.Size(782, 13)
        Me.lblDevise.StylePriority.UseBackColor = False
        Me.lblDevise.Text = "Devise"
        Me.lblDevise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.Transparent
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(0, 58)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(108, 13)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.Text = "Sélection :"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(108, 58)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(117, 13)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.StylePriority.UseFont = False
        Me.Text2.Text = "Société :"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(108, 120)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(117, 13)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.StylePriority.UseFont = False
        Me.Text6.Text = "Type d'écritures :"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEcritures
        '
        Me.lblEcritures.BackColor = System.Drawing.Color.Transparent
        Me.lblEcritures.BorderColor = System.Drawing.Color.Black
        Me.lblEcritures.CanGrow = False
        Me.lblEcritures.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblEcritures.ForeColor = System.Drawing.Color.Black
        Me.lblEcritures.Location = New System.Drawing.Point(226, 120)
        Me.lblEcritures.Name = "lblEcritures"
        Me.lblEcritures.Size = New System.Drawing.Size(782, 13)
        Me.lblEcritures.StylePriority.UseBackColor = False
        Me.lblEcritures.Text = "Ecritures"
        Me.lblEcritures.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text34
        '
        Me.Text34.BackColor = System.Drawing.Color.Transparent
        Me.Text34.BorderColor = System.Drawing.Color.Black
        Me.Text34.CanGrow = False
        Me.Text34.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text34.ForeColor = System.Drawing.Color.Black
        Me.Text34.Location = New System.Drawing.Point(1, 143)
        Me.Text34.Name = "Text34"
        Me.Text34.Size = New System.Drawing.Size(139, 17)
        Me.Text34.StylePriority.UseBackColor = False
        Me.Text34.Text = "Nature des opérations"
        Me.Text34.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblColonne1
        '
        Me.lblColonne1.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne1.BorderColor = System.Drawing.Color.Black
        Me.lblColonne1.CanGrow = False
        Me.lblColonne1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne1.ForeColor = System.Drawing.Color.Black
        Me.lblColonne1.Location = New System.Drawing.Point(142, 143)
        Me.lblColonne1.Name = "lblColonne1"
        Me.lblColonne1.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne1.StylePriority.UseBackColor = False
        Me.lblColonne1.Text = "lblColonne_1"
        Me.lblColonne1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne2
        '
        Me.lblColonne2.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne2.BorderColor = System.Drawing.Color.Black
        Me.lblColonne2.CanGrow = False
        Me.lblColonne2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne2.ForeColor = System.Drawing.Color.Black
        Me.lblColonne2.Location = New System.Drawing.Point(250, 143)
        Me.lblColonne2.Name = "lblColonne2"
        Me.lblColonne2.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne2.StylePriority.UseBackColor = False
        Me.lblColonne2.Text = "lblColonne_2"
        Me.lblColonne2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne3
        '
        Me.lblColonne3.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne3.BorderColor = System.Drawing.Color.Black
        Me.lblColonne3.CanGrow = False
        Me.lblColonne3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne3.ForeColor = System.Drawing.Color.Black
        Me.lblColonne3.Location = New System.Drawing.Point(358, 143)
        Me.lblColonne3.Name = "lblColonne3"
        Me.lblColonne3.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne3.StylePriority.UseBackColor = False
        Me.lblColonne3.Text = "lblColonne_3"
        Me.lblColonne3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne4
        '
        Me.lblColonne4.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne4.BorderColor = System.Drawing.Color.Black
        Me.lblColonne4.CanGrow = False
        Me.lblColonne4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne4.ForeColor = System.Drawing.Color.Black
        Me.lblColonne4.Location = New System.Drawing.Point(467, 143)
        Me.lblColonne4.Name = "lblColonne4"
        Me.lblColonne4.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne4.StylePriority.UseBackColor = False
        Me.lblColonne4.Text = "lblColonne_4"
        Me.lblColonne4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne5
        '
        Me.lblColonne5.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne5.BorderColor = System.Drawing.Color.Black
        Me.lblColonne5.CanGrow = False
        Me.lblColonne5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne5.ForeColor = System.Drawing.Color.Black
        Me.lblColonne5.Location = New System.Drawing.Point(575, 143)
        Me.lblColonne5.Name = "lblColonne5"
        Me.lblColonne5.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne5.StylePriority.UseBackColor = False
        Me.lblColonne5.Text = "lblColonne_5"
        Me.lblColonne5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne6
        '
        Me.lblColonne6.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne6.BorderColor = System.Drawing.Color.Black
        Me.lblColonne6.CanGrow = False
        Me.lblColonne6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne6.ForeColor = System.Drawing.Color.Black
        Me.lblColonne6.Location = New System.Drawing.Point(683, 143)
        Me.lblColonne6.Name = "lblColonne6"
        Me.lblColonne6.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne6.StylePriority.UseBackColor = False
        Me.lblColonne6.Text = "lblColonne_6"
        Me.lblColonne6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne7
        '
        Me.lblColonne7.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne7.BorderColor = System.Drawing.Color.Black
        Me.lblColonne7.CanGrow = False
        Me.lblColonne7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne7.ForeColor = System.Drawing.Color.Black
        Me.lblColonne7.Location = New System.Drawing.Point(792, 143)
        Me.lblColonne7.Name = "lblColonne7"
        Me.lblColonne7.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne7.StylePriority.UseBackColor = False
        Me.lblColonne7.Text = "lblColonne_7"
        Me.lblColonne7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblDate.Location = New System.Drawing.Point(0, 0)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblDate.Size = New System.Drawing.Size(508, 17)
        Me.lblDate.StylePriority.UseFont = False
        Me.lblDate.StylePriority.UsePadding = False
        Me.lblDate.StylePriority.UseTextAlignment = False
        Me.lblDate.Text = "Date"
        Me.lblDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrPageInfo1.Format = "Page {0} / {1}"
        Me.XrPageInfo1.Location = New System.Drawing.Point(508, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(500, 17)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.Color.LightGray
        Me.lblTitre.BorderColor = System.Drawing.Color.Black
        Me.lblTitre.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 25)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(1008, 25)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.Text = "Titre"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(900, 143)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(106, 17)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.Text = "Total"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblIntitule_1
        '
        Me.lblIntitule_1.BackColor = System.Drawing.Color.Transparent
        Me.lblIntitule_1.BorderColor = System.Drawing.Color.Black
        Me.lblIntitule_1.CanGrow = False
        Me.lblIntitule_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIntitule_1.ForeColor = System.Drawing.Color.Black
        Me.lblIntitule_1.Location = New System.Drawing.Point(2, 0)
        Me.lblIntitule_1.Name = "lblIntitule_1"
        Me.lblIntitule_1.Size = New System.Drawing.Size(140, 17)
        Me.lblIntitule_1.StylePriority.UseBackColor = False
        Me.lblIntitule_1.StylePriority.UseFont = False
        Me.lblIntitule_1.Text = "lblIntitule_1"
        Me.lblIntitule_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDATE2_IMP_1
        '
        Me.lblDATE2_IMP_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE2_IMP_1.BorderColor = System.Drawing.Color.Black
        Me.lblDATE2_IMP_1.CanGrow = False
        Me.lblDATE2_IMP_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE2_IMP_1.ForeColor = System.Drawing.Color.Black
        Me.lblDATE2_IMP_1.Location = New System.Drawing.Point(250, 0)
        Me.lblDATE2_IMP_1.Name = "lblDATE2_IMP_1"
        Me.lblDATE2_IMP_1.Size = New System.Drawing.Size(108, 17)
        Me.lblDATE2_IMP_1.StylePriority.UseBackColor = False
        Me.lblDATE2_IMP_1.StylePriority.UseTextAlignment = False
        Me.lblDATE2_IMP_1.Text = "DATE2_IMP"
        Me.lblDATE2_IMP_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE3_IMP_1
        '
        Me.lblDATE3_IMP_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE3_IMP_1.BorderColor = System.Drawing.Color.Black
        Me.lblDATE3_IMP_1.CanGrow = False
        Me.lblDATE3_IMP_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE3_IMP_1.ForeColor = System.Drawing.Color.Black
        Me.lblDATE3_IMP_1.Location = New System.Drawing.Point(358, 0)
        Me.lblDATE3_IMP_1.Name = "lblDATE3_IMP_1"
        Me.lblDATE3_IMP_1.Size = New System.Drawing.Size(108, 17)
        Me.lblDATE3_IMP_1.StylePriority.UseBackColor = False
        Me.lblDATE3_IMP_1.StylePriority.UseTextAlignment = False
        Me.lblDATE3_IMP_1.Text = "DATE3_IMP"
        Me.lblDATE3_IMP_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE4_IMP_1
        '
        Me.lblDATE4_IMP_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE4_IMP_1.BorderColor = System.Drawing.Color.Black
        Me.lblDATE4_IMP_1.CanGrow = False
        Me.lblDATE4_IMP_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE4_IMP_1.ForeColor = System.Drawing.Color.Black
        Me.lblDATE4_IMP_1.Location = New System.Drawing.Point(467, 0)
        Me.lblDATE4_IMP_1.Name = "lblDATE4_IMP_1"
        Me.lblDATE4_IMP_1.Size = New System.Drawing.Size(108, 17)
        Me.lblDATE4_IMP_1.StylePriority.UseBackColor = False
        Me.lblDATE4_IMP_1.StylePriority.UseTextAlignment = False
        Me.lblDATE4_IMP_1.Text = "DATE4_IMP"
        Me.lblDATE4_IMP_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE6_IMP_1
        '
        Me.lblDATE6_IMP_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE6_IMP_1.BorderColor = System.Drawing.Color.Black
        Me.lblDATE6_IMP_1.CanGrow = False
        Me.lblDATE6_IMP_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE6_IMP_1.ForeColor = System.Drawing.Color.Black
        Me.lblDATE6_IMP_1.Location = New System.Drawing.Point(683, 0)
        Me.lblDATE6_IMP_1.Name = "lblDATE6_IMP_1"
        Me.lblDATE6_IMP_1.Size = New System.Drawing.Size(108, 17)
        Me.lblDATE6_IMP_1.StylePriority.UseBackColor = False
        Me.lblDATE6_IMP_1.StylePriority.UseTextAlignment = False
        Me.lblDATE6_IMP_1.Text = "DATE6_IMP"
        Me.lblDATE6_IMP_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE7_IMP_1
        '
        Me.lblDATE7_IMP_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE7_IMP_1.BorderColor = System.Drawing.Color.Black
        Me.lblDATE7_IMP_1.CanGrow = False
        Me.lblDATE7_IMP_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE7_IMP_1.ForeColor = System.Drawing.Color.Black
        Me.lblDATE7_IMP_1.Location = New System.Drawing.Point(792, 0)
        Me.lblDATE7_IMP_1.Name = "lblDATE7_IMP_1"
        Me.lblDATE7_IMP_1.Size = New System.Drawing.Size(108, 17)
        Me.lblDATE7_IMP_1.StylePriority.UseBackColor = False
        Me.lblDATE7_IMP_1.StylePriority.UseTextAlignment = False
        Me.lblDATE7_IMP_1.Text = "DATE7_IMP"
        Me.lblDATE7_IMP_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblMONTANT_TOTAL_IMP_1
        '
        Me.lblMONTANT_TOTAL_IMP_1.BackColor = System.Drawing.Color.Transparent
        Me.lblMONTANT_TOTAL_IMP_1.BorderColor = System.Drawing.Color.Black
        Me.lblMONTANT_TOTAL_IMP_1.CanGrow = False
        Me.lblMONTANT_TOTAL_IMP_1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblMONTANT_TOTAL_IMP_1.ForeColor = System.Drawing.Color.Black
        Me.lblMONTANT_TOTAL_IMP_1.Location = New System.Drawing.Point(900, 0)
        Me.lblMONTANT_TOTAL_IMP_1.Name = "lblMONTANT_TOTAL_IMP_1"
        Me.lblMONTANT_TOTAL_IMP_1.Size = New System.Drawing.Size(106, 17)
        Me.lblMONTANT_TOTAL_IMP_1.StylePriority.UseBackColor = False
        Me.lblMONTANT_TOTAL_IMP_1.StylePriority.UseTextAlignment = False
        Me.lblMONTANT_TOTAL_IMP_1.Text = "MONTANT_TOTAL_IMP"
        Me.lblMONTANT_TOTAL_IMP_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE1_IMP_1
        '
        Me.lblDATE1_IMP_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE1_IMP_1.BorderColor = System.Drawing.Color.Black
        Me.lblDATE1_IMP_1.CanGrow = False
        Me.lblDATE1_IMP_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE1_IMP_1.ForeColor = System.Drawing.Color.Black
        Me.lblDATE1_IMP_1.Location = New System.Drawing.Point(142, 0)
        Me.lblDATE1_IMP_1.Name = "lblDATE1_IMP_1"
        Me.lblDATE1_IMP_1.Size = New System.Drawing.Size(108, 17)
        Me.lblDATE1_IMP_1.StylePriority.UseBackColor = False
        Me.lblDATE1_IMP_1.StylePriority.UseTextAlignment = False
        Me.lblDATE1_IMP_1.Text = "DATE1_IMP"
        Me.lblDATE1_IMP_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE5_IMP_1
        '
        Me.lblDATE5_IMP_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE5_IMP_1.BorderColor = System.Drawing.Color.Black
        Me.lblDATE5_IMP_1.CanGrow = False
        Me.lblDATE5_IMP_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE5_IMP_1.ForeColor = System.Drawing.Color.Black
        Me.lblDATE5_IMP_1.Location = New System.Drawing.Point(575, 0)
        Me.lblDATE5_IMP_1.Name = "lblDATE5_IMP_1"
        Me.lblDATE5_IMP_1.Size = New System.Drawing.Size(108, 17)
        Me.lblDATE5_IMP_1.StylePriority.UseBackColor = False
        Me.lblDATE5_IMP_1.StylePriority.UseTextAlignment = False
        Me.lblDATE5_IMP_1.Text = "DATE5_IMP"
        Me.lblDATE5_IMP_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblIntitule_2
        '
        Me.lblIntitule_2.BackColor = System.Drawing.Color.Transparent
        Me.lblIntitule_2.BorderColor = System.Drawing.Color.Black
        Me.lblIntitule_2.CanGrow = False
        Me.lblIntitule_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIntitule_2.ForeColor = System.Drawing.Color.Black
        Me.lblIntitule_2.Location = New System.Drawing.Point(2, 0)
        Me.lblIntitule_2.Name = "lblIntitule_2"
        Me.lblIntitule_2.Size = New System.Drawing.Size(140, 17)
        Me.lblIntitule_2.StylePriority.UseBackColor = False
        Me.lblIntitule_2.StylePriority.UseFont = False
        Me.lblIntitule_2.Text = "lblIntitule_2"
        Me.lblIntitule_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDATE7_IMP_2
        '
        Me.lblDATE7_IMP_2.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE7_IMP_2.BorderColor = System.Drawing.Color.Black
        Me.lblDATE7_IMP_2.CanGrow = False
        Me.lblDATE7_IMP_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE7_IMP_2.ForeColor = System.Drawing.Color.Black
        Me.lblDATE7_IMP_2.Location = New System.Drawing.Point(792, 0)
        Me.lblDATE7_IMP_2.Name = "lblDATE7_IMP_2"
        Me.lblDATE7_IMP_2.Size = New System.Drawing.Size(108, 17)
        Me.lblDATE7_IMP_2.StylePriority.UseBackColor = False
        Me.lblDATE7_IMP_2.StylePriority.UseTextAlignment = False
        Me.lblDATE7_IMP_2.Text = "DATE7_IMP"
        Me.lblDATE7_IMP_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE5_IMP_2
        '
        Me.lblDATE5_IMP_2.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE5_IMP_2.BorderColor = System.Drawing.Color.Black
        Me.lblDATE5_IMP_2.CanGrow = False
        Me.lblDATE5_IMP_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE5_IMP_2.ForeColor = System.Drawing.Color.Black
        Me.lblDATE5_IMP_2.Location = New System.Drawing.Point(575, 0)
        Me.lblDATE5_IMP_2.Name = "lblDATE5_IMP_2"
        Me.lblDATE5_IMP_2.Size = New System.Drawing.Size(108, 17)
        Me.lblDATE5_IMP_2.StylePriority.UseBackColor = False
        Me.lblDATE5_IMP_2.StylePriority.UseTextAlignment = False
        Me.lblDATE5_IMP_2.Text = "DATE5_IMP"
        Me.lblDATE5_IMP_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE4_IMP_2
        '
        Me.lblDATE4_IMP_2.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE4_IMP_2.BorderColor = System.Drawing.Color.Black
        Me.lblDATE4_IMP_2.CanGrow = False
        Me.lblDATE4_IMP_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE4_IMP_2.ForeColor = System.Drawing.Color.Black
        Me.lblDATE4_IMP_2.Location = New System.Drawing.Point(467, 0)
        Me.lblDATE4_IMP_2.Name = "lblDATE4_IMP_2"
        Me.lblDATE4_IMP_2.Size = New System.Drawing.Size(108, 17)
        Me.lblDATE4_IMP_2.StylePriority.UseBackColor = False
        Me.lblDATE4_IMP_2.StylePriority.UseTextAlignment = False
        Me.lblDATE4_IMP_2.Text = "DATE4_IMP"
        Me.lblDATE4_IMP_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE2_IMP_2
        '
        Me.lblDATE2_IMP_2.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE2_IMP_2.BorderColor = System.Drawing.Color.Black
        Me.lblDATE2_IMP_2.CanGrow = False
        Me.lblDATE2_IMP_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE2_IMP_2.ForeColor = System.Drawing.Color.Black
        Me.lblDATE2_IMP_2.Location = New System.Drawing.Point(250, 0)
        Me.lblDATE2_IMP_2.Name = "lblDATE2_IMP_2"
        Me.lblDATE2_IMP_2.Size = New System.Drawing.Size(108, 17)
        Me.lblDATE2_IMP_2.StylePriority.UseBackColor = False
        Me.lblDATE2_IMP_2.StylePriority.UseTextAlignment = False
        Me.lblDATE2_IMP_2.Text = "DATE2_IMP"
        Me.lblDATE2_IMP_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE3_IMP_2
        '
        Me.lblDATE3_IMP_2.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE3_IMP_2.BorderColor = System.Drawing.Color.Black
        Me.lblDATE3_IMP_2.CanGrow = False
        Me.lblDATE3_IMP_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE3_IMP_2.ForeColor = System.Drawing.Color.Black
        Me.lblDATE3_IMP_2.Location = New System.Drawing.Point(358, 0)
        Me.lblDATE3_IMP_2.Name = "lblDATE3_IMP_2"
        Me.lblDATE3_IMP_2.Size = New System.Drawing.Size(108, 17)
        Me.lblDATE3_IMP_2.StylePriority.UseBackColor = False
        Me.lblDATE3_IMP_2.StylePriority.UseTextAlignment = False
        Me.lblDATE3_IMP_2.Text = "DATE3_IMP"
        Me.lblDATE3_IMP_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblMONTANT_TOTAL_IMP_2
        '
        Me.lblMONTANT_TOTAL_IMP_2.BackColor = System.Drawing.Color.Transparent
        Me.lblMONTANT_TOTAL_IMP_2.BorderColor = System.Drawing.Color.Black
        Me.lblMONTANT_TOTAL_IMP_2.CanGrow = False
        Me.lblMONTANT_TOTAL_IMP_2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblMONTANT_TOTAL_IMP_2.ForeColor = System.Drawing.Color.Black
        Me.lblMONTANT_TOTAL_IMP_2.Location = New System.Drawing.Point(900, 0)
        Me.lblMONTANT_TOTAL_IMP_2.Name = "lblMONTANT_TOTAL_IMP_2"
        Me.lblMONTANT_TOTAL_IMP_2.Size = New System.Drawing.Size(106, 17)
        Me.lblMONTANT_TOTAL_IMP_2.StylePriority.UseBackColor = False
        Me.lblMONTANT_TOTAL_IMP_2.StylePriority.UseTextAlignment = False
        Me.lblMONTANT_TOTAL_IMP_2.Text = "MONTANT_TOTAL_IMP"
        Me.lblMONTANT_TOTAL_IMP_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE1_IMP_2
        '
        Me.lblDATE1_IMP_2.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE1_IMP_2.BorderColor = System.Drawing.Color.Black
        Me.lblDATE1_IMP_2.CanGrow = False
        Me.lblDATE1_IMP_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE1_IMP_2.ForeColor = System.Drawing.Color.Black
        Me.lblDATE1_IMP_2.Location = New System.Drawing.Point(142, 0)
        Me.lblDATE1_IMP_2.Name = "lblDATE1_IMP_2"
        Me.lblDATE1_IMP_2.Size = New System.Drawing.Size(108, 17)
        Me.lblDATE1_IMP_2.StylePriority.UseBackColor = False
        Me.lblDATE1_IMP_2.StylePriority.UseTextAlignment = False
        Me.lblDATE1_IMP_2.Text = "DATE1_IMP"
        Me.lblDATE1_IMP_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE6_IMP_2
        '
        Me.lblDATE6_IMP_2.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE6_IMP_2.BorderColor = System.Drawing.Color.Black
        Me.lblDATE6_IMP_2.CanGrow = False
        Me.lblDATE6_IMP_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE6_IMP_2.ForeColor = System.Drawing.Color.Black
        Me.lblDATE6_IMP_2.Location = New System.Drawing.Point(683, 0)
        Me.lblDATE6_IMP_2.Name = "lblDATE6_IMP_2"
        Me.lblDATE6_IMP_2.Size = New System.Drawing.Size(108, 17)
        Me.lblDATE6_IMP_2.StylePriority.UseBackColor = False
        Me.lblDATE6_IMP_2.StylePriority.UseTextAlignment = False
        Me.lblDATE6_IMP_2.Text = "DATE6_IMP"
        Me.lblDATE6_IMP_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text7, Me.Text18})
        Me.PageFooter.Height = 15
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.StylePriority.UseBackColor = False
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(508, 0)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(500, 15)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.Text = "TURBO Suite Entreprise v2"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text18
        '
        Me.Text18.BackColor = System.Drawing.Color.Transparent
        Me.Text18.BorderColor = System.Drawing.Color.Black
        Me.Text18.CanGrow = False
        Me.Text18.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text18.ForeColor = System.Drawing.Color.Black
        Me.Text18.Location = New System.Drawing.Point(0, 0)
        Me.Text18.Name = "Text18"
        Me.Text18.Size = New System.Drawing.Size(508, 14)
        Me.Text18.StylePriority.UseBackColor = False
        Me.Text18.Text = "Les soldes en italique ne sont pas recalculés et correspondent au dernier solde c" & _
            "onnu."
        Me.Text18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReport1
        '
        Me.DetailReport1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1})
        Me.DetailReport1.Level = 1
        Me.DetailReport1.Name = "DetailReport1"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable1})
        Me.Detail1.Height = 17
        Me.Detail1.Name = "Detail1"
        '
        'XrTable1
        '
        Me.XrTable1.Location = New System.Drawing.Point(1, 0)
        Me.XrTable1.Name = "XrTable1"
        Me.XrTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1})
        Me.XrTable1.Size = New System.Drawing.Size(1006, 17)
        '
        'XrTableRow1
        '
        Me.XrTableRow1.BackColor = System.Drawing.Color.LightGray
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell1})
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.StylePriority.UseBackColor = False
        Me.XrTableRow1.Weight = 1.0R
        '
        'XrTableCell1
        '
        Me.XrTableCell1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblIntitule_1, Me.lblDATE1_IMP_1, Me.lblDATE7_IMP_1, Me.lblDATE6_IMP_1, Me.lblDATE4_IMP_1, Me.lblDATE3_IMP_1, Me.lblDATE2_IMP_1, Me.lblDATE5_IMP_1, Me.lblMONTANT_TOTAL_IMP_1})
        Me.XrTableCell1.Name = "XrTableCell1"
        Me.XrTableCell1.Text = "XrTableCell1"
        Me.XrTableCell1.Weight = 1.0R
        '
        'DetailReport2
        '
        Me.DetailReport2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail2})
        Me.DetailReport2.Level = 2
        Me.DetailReport2.Name = "DetailReport2"
        '
        'Detail2
        '
        Me.Detail2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblIntitule_2, Me.lblDATE6_IMP_2, Me.lblDATE1_IMP_2, Me.lblMONTANT_TOTAL_IMP_2, Me.lblDATE3_IMP_2, Me.lblDATE2_IMP_2, Me.lblDATE4_IMP_2, Me.lblDATE5_IMP_2, Me.lblDATE7_IMP_2})
        Me.Detail2.Height = 17
        Me.Detail2.Name = "Detail2"
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailFooter})
        Me.DetailReport.Level = 3
        Me.DetailReport.Name = "DetailReport"
        '
        'DetailFooter
        '
        Me.DetailFooter.Height = 2
        Me.DetailFooter.Name = "DetailFooter"
        '
        'DetailReport3
        '
        Me.DetailReport3.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailHeader})
        Me.DetailReport3.Level = 0
        Me.DetailReport3.Name = "DetailReport3"
        '
        'DetailHeader
        '
        Me.DetailHeader.Height = 2
        Me.DetailHeader.Name = "DetailHeader"
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.DetailFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.DetailHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox1.Width = 1008
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.PageHeader
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 163)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.PageHeader
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 140)
        Me.XrCrossBandBox2.Width = 1008
        '
        'XR_REL_TableauTresoDetaille2
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.DetailReport1, Me.DetailReport2, Me.DetailReport, Me.DetailReport3})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 827
        Me.PageWidth = 1169
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.SnapToGrid = False
        Me.Version = "9.2"
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblIntitule_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE2_IMP_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE3_IMP_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE4_IMP_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE6_IMP_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE7_IMP_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMONTANT_TOTAL_IMP_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE1_IMP_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE5_IMP_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIntitule_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE7_IMP_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE5_IMP_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE4_IMP_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE2_IMP_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE3_IMP_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMONTANT_TOTAL_IMP_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE1_IMP_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE6_IMP_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomSociete As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblComptes_text As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblComptes As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDevise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEcritures As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text34 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblColonne1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblColonne2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblColonne3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblColonne4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblColonne5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblColonne6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblColonne7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReport1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailFooter As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport3 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailHeader As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class

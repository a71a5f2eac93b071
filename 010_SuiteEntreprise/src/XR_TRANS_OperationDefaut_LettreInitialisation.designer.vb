<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_TRANS_OperationDefaut_LettreInitialisation
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
     Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le concepteur de création de rapports
    Private components As System.ComponentModel.IContainer

    ' REMARQUE : la procédure suivante est requise par le Concepteur de création de rapports
    'Elle peut être modifiée à l'aide du Concepteur de création de rapports.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XR_TRANS_OperationDefaut_LettreInitialisation))
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.pbStatusProfil = New DevExpress.XtraReports.UI.XRPictureBox
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.lblHostId = New DevExpress.XtraReports.UI.XRLabel
        Me.lblUserId = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPartnerId = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelHostId = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblESVersion = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelESVersion = New DevExpress.XtraReports.UI.XRLabel
        Me.XrTable1 = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow4 = New DevExpress.XtraReports.UI.XRTableRow
        Me.lblCertificate = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableRow20 = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCellCertificate = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableRow3 = New DevExpress.XtraReports.UI.XRTableRow
        Me.lblBeginCertificate = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow
        Me.rtbCertificate = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableRow6 = New DevExpress.XtraReports.UI.XRTableRow
        Me.lblEndCertificate = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableRow5 = New DevExpress.XtraReports.UI.XRTableRow
        Me.lblHash = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableRow7 = New DevExpress.XtraReports.UI.XRTableRow
        Me.rtbHash1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableRow9 = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCell9 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableRow10 = New DevExpress.XtraReports.UI.XRTableRow
        Me.lblConfirm = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableRow11 = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCell11 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableRow12 = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCell12 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableRow8 = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCell8 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableRow16 = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCell5 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableRow13 = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCell1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableRow14 = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCell2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelServeur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblServeur = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.pbStatusProfil, Me.lblDate, Me.lblHostId, Me.lblUserId, Me.lblPartnerId, Me.XrLabel4, Me.XrLabelHostId, Me.XrLabel7, Me.XrLabel8, Me.lblESVersion, Me.XrLabelESVersion, Me.XrTable1, Me.lblTitre, Me.XrLabelServeur, Me.lblServeur, Me.XrPageBreak1})
        Me.Detail.Height = 669
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.StylePriority.UseTextAlignment = False
        resources.ApplyResources(Me.Detail, "Detail")
        '
        'pbStatusProfil
        '
        Me.pbStatusProfil.Image = CType(resources.GetObject("pbStatusProfil.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.pbStatusProfil, "pbStatusProfil")
        Me.pbStatusProfil.Name = "pbStatusProfil"
        Me.pbStatusProfil.Sizing = DevExpress.XtraPrinting.ImageSizeMode.StretchImage
        '
        'lblDate
        '
        resources.ApplyResources(Me.lblDate, "lblDate")
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblDate.StylePriority.UseFont = False
        Me.lblDate.StylePriority.UsePadding = False
        Me.lblDate.StylePriority.UseTextAlignment = False
        '
        'lblHostId
        '
        resources.ApplyResources(Me.lblHostId, "lblHostId")
        Me.lblHostId.Name = "lblHostId"
        Me.lblHostId.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblHostId.StylePriority.UseFont = False
        Me.lblHostId.StylePriority.UsePadding = False
        Me.lblHostId.StylePriority.UseTextAlignment = False
        '
        'lblUserId
        '
        resources.ApplyResources(Me.lblUserId, "lblUserId")
        Me.lblUserId.Name = "lblUserId"
        Me.lblUserId.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblUserId.StylePriority.UseFont = False
        Me.lblUserId.StylePriority.UsePadding = False
        Me.lblUserId.StylePriority.UseTextAlignment = False
        '
        'lblPartnerId
        '
        resources.ApplyResources(Me.lblPartnerId, "lblPartnerId")
        Me.lblPartnerId.Name = "lblPartnerId"
        Me.lblPartnerId.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblPartnerId.StylePriority.UseFont = False
        Me.lblPartnerId.StylePriority.UsePadding = False
        Me.lblPartnerId.StylePriority.UseTextAlignment = False
        '
        'XrLabel4
        '
        resources.ApplyResources(Me.XrLabel4, "XrLabel4")
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.StylePriority.UsePadding = False
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        '
        'XrLabelHostId
        '
        resources.ApplyResources(Me.XrLabelHostId, "XrLabelHostId")
        Me.XrLabelHostId.Name = "XrLabelHostId"
        Me.XrLabelHostId.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.XrLabelHostId.StylePriority.UseFont = False
        Me.XrLabelHostId.StylePriority.UsePadding = False
        Me.XrLabelHostId.StylePriority.UseTextAlignment = False
        '
        'XrLabel7
        '
        resources.ApplyResources(Me.XrLabel7, "XrLabel7")
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.StylePriority.UsePadding = False
        Me.XrLabel7.StylePriority.UseTextAlignment = False
        '
        'XrLabel8
        '
        resources.ApplyResources(Me.XrLabel8, "XrLabel8")
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.StylePriority.UsePadding = False
        Me.XrLabel8.StylePriority.UseTextAlignment = False
        '
        'lblESVersion
        '
        resources.ApplyResources(Me.lblESVersion, "lblESVersion")
        Me.lblESVersion.Name = "lblESVersion"
        Me.lblESVersion.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblESVersion.StylePriority.UseFont = False
        Me.lblESVersion.StylePriority.UsePadding = False
        Me.lblESVersion.StylePriority.UseTextAlignment = False
        '
        'XrLabelESVersion
        '
        resources.ApplyResources(Me.XrLabelESVersion, "XrLabelESVersion")
        Me.XrLabelESVersion.Name = "XrLabelESVersion"
        Me.XrLabelESVersion.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.XrLabelESVersion.StylePriority.UseFont = False
        Me.XrLabelESVersion.StylePriority.UsePadding = False
        Me.XrLabelESVersion.StylePriority.UseTextAlignment = False
        '
        'XrTable1
        '
        Me.XrTable1.Borders = DevExpress.XtraPrinting.BorderSide.None
        resources.ApplyResources(Me.XrTable1, "XrTable1")
        Me.XrTable1.Name = "XrTable1"
        Me.XrTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow4, Me.XrTableRow20, Me.XrTableRow3, Me.XrTableRow1, Me.XrTableRow6, Me.XrTableRow5, Me.XrTableRow7, Me.XrTableRow9, Me.XrTableRow10, Me.XrTableRow11, Me.XrTableRow12, Me.XrTableRow8, Me.XrTableRow16, Me.XrTableRow13, Me.XrTableRow14})
        Me.XrTable1.StylePriority.UseBorders = False
        Me.XrTable1.StylePriority.UseFont = False
        Me.XrTable1.StylePriority.UseTextAlignment = False
        '
        'XrTableRow4
        '
        Me.XrTableRow4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.lblCertificate})
        Me.XrTableRow4.Name = "XrTableRow4"
        Me.XrTableRow4.Weight = 1
        '
        'lblCertificate
        '
        Me.lblCertificate.Borders = DevExpress.XtraPrinting.BorderSide.None
        resources.ApplyResources(Me.lblCertificate, "lblCertificate")
        Me.lblCertificate.Multiline = True
        Me.lblCertificate.Name = "lblCertificate"
        Me.lblCertificate.StylePriority.UseBorders = False
        Me.lblCertificate.StylePriority.UseFont = False
        Me.lblCertificate.Weight = 0.842911877394636
        '
        'XrTableRow20
        '
        Me.XrTableRow20.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCellCertificate})
        Me.XrTableRow20.Name = "XrTableRow20"
        Me.XrTableRow20.Weight = 1
        '
        'XrTableCellCertificate
        '
        Me.XrTableCellCertificate.CanShrink = True
        resources.ApplyResources(Me.XrTableCellCertificate, "XrTableCellCertificate")
        Me.XrTableCellCertificate.Multiline = True
        Me.XrTableCellCertificate.Name = "XrTableCellCertificate"
        Me.XrTableCellCertificate.StylePriority.UseFont = False
        Me.XrTableCellCertificate.Weight = 0.842911877394636
        '
        'XrTableRow3
        '
        Me.XrTableRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.lblBeginCertificate})
        Me.XrTableRow3.Name = "XrTableRow3"
        Me.XrTableRow3.Weight = 1
        '
        'lblBeginCertificate
        '
        Me.lblBeginCertificate.CanGrow = False
        resources.ApplyResources(Me.lblBeginCertificate, "lblBeginCertificate")
        Me.lblBeginCertificate.Name = "lblBeginCertificate"
        Me.lblBeginCertificate.StylePriority.UseFont = False
        Me.lblBeginCertificate.StylePriority.UseTextAlignment = False
        Me.lblBeginCertificate.Weight = 0.842911877394636
        Me.lblBeginCertificate.WordWrap = False
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.rtbCertificate})
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.Weight = 1
        '
        'rtbCertificate
        '
        resources.ApplyResources(Me.rtbCertificate, "rtbCertificate")
        Me.rtbCertificate.Multiline = True
        Me.rtbCertificate.Name = "rtbCertificate"
        Me.rtbCertificate.StylePriority.UseFont = False
        Me.rtbCertificate.Weight = 0.842911877394636
        '
        'XrTableRow6
        '
        Me.XrTableRow6.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.lblEndCertificate})
        Me.XrTableRow6.Name = "XrTableRow6"
        Me.XrTableRow6.Weight = 1
        '
        'lblEndCertificate
        '
        Me.lblEndCertificate.CanGrow = False
        resources.ApplyResources(Me.lblEndCertificate, "lblEndCertificate")
        Me.lblEndCertificate.Name = "lblEndCertificate"
        Me.lblEndCertificate.StylePriority.UseFont = False
        Me.lblEndCertificate.Weight = 0.842911877394636
        Me.lblEndCertificate.WordWrap = False
        '
        'XrTableRow5
        '
        Me.XrTableRow5.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.lblHash})
        Me.XrTableRow5.Name = "XrTableRow5"
        Me.XrTableRow5.Weight = 1
        '
        'lblHash
        '
        Me.lblHash.CanGrow = False
        resources.ApplyResources(Me.lblHash, "lblHash")
        Me.lblHash.Name = "lblHash"
        Me.lblHash.StylePriority.UseFont = False
        Me.lblHash.Weight = 0.842911877394636
        Me.lblHash.WordWrap = False
        '
        'XrTableRow7
        '
        Me.XrTableRow7.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.rtbHash1})
        Me.XrTableRow7.Name = "XrTableRow7"
        Me.XrTableRow7.Weight = 1
        '
        'rtbHash1
        '
        resources.ApplyResources(Me.rtbHash1, "rtbHash1")
        Me.rtbHash1.Multiline = True
        Me.rtbHash1.Name = "rtbHash1"
        Me.rtbHash1.StylePriority.UseFont = False
        Me.rtbHash1.Weight = 0.842911877394636
        '
        'XrTableRow9
        '
        Me.XrTableRow9.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell9})
        Me.XrTableRow9.Name = "XrTableRow9"
        Me.XrTableRow9.Weight = 1
        '
        'XrTableCell9
        '
        Me.XrTableCell9.Name = "XrTableCell9"
        Me.XrTableCell9.Weight = 0.842911877394636
        '
        'XrTableRow10
        '
        Me.XrTableRow10.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.lblConfirm})
        Me.XrTableRow10.Name = "XrTableRow10"
        Me.XrTableRow10.Weight = 1
        '
        'lblConfirm
        '
        Me.lblConfirm.CanGrow = False
        resources.ApplyResources(Me.lblConfirm, "lblConfirm")
        Me.lblConfirm.Name = "lblConfirm"
        Me.lblConfirm.StylePriority.UseFont = False
        Me.lblConfirm.Weight = 0.842911877394636
        Me.lblConfirm.WordWrap = False
        '
        'XrTableRow11
        '
        Me.XrTableRow11.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell11})
        Me.XrTableRow11.Name = "XrTableRow11"
        Me.XrTableRow11.Weight = 1
        '
        'XrTableCell11
        '
        Me.XrTableCell11.Name = "XrTableCell11"
        Me.XrTableCell11.Weight = 0.842911877394636
        '
        'XrTableRow12
        '
        Me.XrTableRow12.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell12})
        Me.XrTableRow12.Name = "XrTableRow12"
        Me.XrTableRow12.Weight = 1
        '
        'XrTableCell12
        '
        Me.XrTableCell12.CanGrow = False
        resources.ApplyResources(Me.XrTableCell12, "XrTableCell12")
        Me.XrTableCell12.Name = "XrTableCell12"
        Me.XrTableCell12.StylePriority.UseFont = False
        Me.XrTableCell12.StylePriority.UseTextAlignment = False
        Me.XrTableCell12.Weight = 0.842911877394636
        Me.XrTableCell12.WordWrap = False
        '
        'XrTableRow8
        '
        Me.XrTableRow8.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell8})
        Me.XrTableRow8.Name = "XrTableRow8"
        Me.XrTableRow8.Weight = 1
        '
        'XrTableCell8
        '
        Me.XrTableCell8.CanGrow = False
        resources.ApplyResources(Me.XrTableCell8, "XrTableCell8")
        Me.XrTableCell8.Name = "XrTableCell8"
        Me.XrTableCell8.StylePriority.UseFont = False
        Me.XrTableCell8.StylePriority.UseTextAlignment = False
        Me.XrTableCell8.Weight = 0.842911877394636
        Me.XrTableCell8.WordWrap = False
        '
        'XrTableRow16
        '
        Me.XrTableRow16.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell5})
        Me.XrTableRow16.Name = "XrTableRow16"
        Me.XrTableRow16.Weight = 1
        '
        'XrTableCell5
        '
        Me.XrTableCell5.Name = "XrTableCell5"
        Me.XrTableCell5.Weight = 0.842911877394636
        '
        'XrTableRow13
        '
        Me.XrTableRow13.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell1})
        Me.XrTableRow13.Name = "XrTableRow13"
        Me.XrTableRow13.Weight = 1
        '
        'XrTableCell1
        '
        Me.XrTableCell1.CanGrow = False
        resources.ApplyResources(Me.XrTableCell1, "XrTableCell1")
        Me.XrTableCell1.Name = "XrTableCell1"
        Me.XrTableCell1.StylePriority.UseFont = False
        Me.XrTableCell1.Weight = 0.842911877394636
        Me.XrTableCell1.WordWrap = False
        '
        'XrTableRow14
        '
        Me.XrTableRow14.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell2})
        Me.XrTableRow14.Name = "XrTableRow14"
        Me.XrTableRow14.Weight = 1
        '
        'XrTableCell2
        '
        Me.XrTableCell2.CanGrow = False
        resources.ApplyResources(Me.XrTableCell2, "XrTableCell2")
        Me.XrTableCell2.Name = "XrTableCell2"
        Me.XrTableCell2.StylePriority.UseFont = False
        Me.XrTableCell2.Weight = 0.842911877394636
        Me.XrTableCell2.WordWrap = False
        '
        'lblTitre
        '
        resources.ApplyResources(Me.lblTitre, "lblTitre")
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.lblTitre.StylePriority.UseFont = False
        Me.lblTitre.StylePriority.UseForeColor = False
        Me.lblTitre.StylePriority.UsePadding = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        '
        'XrLabelServeur
        '
        resources.ApplyResources(Me.XrLabelServeur, "XrLabelServeur")
        Me.XrLabelServeur.Name = "XrLabelServeur"
        Me.XrLabelServeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.XrLabelServeur.StylePriority.UseFont = False
        Me.XrLabelServeur.StylePriority.UsePadding = False
        Me.XrLabelServeur.StylePriority.UseTextAlignment = False
        '
        'lblServeur
        '
        resources.ApplyResources(Me.lblServeur, "lblServeur")
        Me.lblServeur.Name = "lblServeur"
        Me.lblServeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblServeur.StylePriority.UseFont = False
        Me.lblServeur.StylePriority.UsePadding = False
        Me.lblServeur.StylePriority.UseTextAlignment = False
        '
        'XrPageBreak1
        '
        resources.ApplyResources(Me.XrPageBreak1, "XrPageBreak1")
        Me.XrPageBreak1.Name = "XrPageBreak1"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1})
        Me.PageFooter.Height = 20
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        resources.ApplyResources(Me.PageFooter, "PageFooter")
        '
        'XrPageInfo1
        '
        resources.ApplyResources(Me.XrPageInfo1, "XrPageInfo1")
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UsePadding = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        '
        'XR_TRANS_OperationDefaut_LettreInitialisation
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageFooter})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 80)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.SnapToGrid = False
        Me.Version = "9.1"
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPartnerId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUserId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblHostId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelESVersion As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblESVersion As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelHostId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents lblCertificate As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents lblBeginCertificate As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents rtbCertificate As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow6 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents lblEndCertificate As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow5 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents lblHash As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow7 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents rtbHash1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow9 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow10 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents lblConfirm As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow11 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow12 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow8 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrLabelServeur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblServeur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents pbStatusProfil As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents XrTableRow13 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow14 As DevExpress.XtraReports.UI.XRTableRow
    Protected WithEvents XrTableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow16 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow20 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCellCertificate As DevExpress.XtraReports.UI.XRTableCell
End Class

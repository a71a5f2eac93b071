Partial Public Class XR_VIRINT_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    'REMARQUE : la procédure suivante est requise par le Concepteur de rapports
    'Elle peut être modifiée à l'aide du Concepteur de rapports Win Forms. 
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        CType(XrCrossBandBox3, DevExpress.XtraReports.UI.XRCrossBandControl).EndBand = Me.DetailTraitFinDetail1
        Me.XrCrossBandBox3.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox3.Name = "XrCrossBandBox3"
        CType(XrCrossBandBox3, DevExpress.XtraReports.UI.XRCrossBandControl).StartBand = Me.DetailTousSelectionBeneficiaireTousSelectionGroupe
        Me.XrCrossBandBox3.StartPoint = New System.Drawing.Point(0, 67)
        CType(XrCrossBandBox3, DevExpress.XtraReports.UI.XRCrossBandControl).Width = 667
        XrCrossBandBox4.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        XrCrossBandBox4.BorderWidth = 1
        CType(XrCrossBandBox4, DevExpress.XtraReports.UI.XRCrossBandControl).EndBand = Me.DetailTraitFinDetail2
        Me.XrCrossBandBox4.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox4.Name = "XrCrossBandBox4"
        CType(XrCrossBandBox4, DevExpress.XtraReports.UI.XRCrossBandControl).StartBand = Me.DetailSelectionBeneficiaireTousSelectionGroupe
        Me.XrCrossBandBox4.StartPoint = New System.Drawing.Point(0, 67)
        CType(XrCrossBandBox4, DevExpress.XtraReports.UI.XRCrossBandControl).Width = 667
        XrCrossBandBox5.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        XrCrossBandBox5.BorderWidth = 1
        CType(XrCrossBandBox5, DevExpress.XtraReports.UI.XRCrossBandControl).EndBand = Me.DetailTraitFinDetail3
        Me.XrCrossBandBox5.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox5.Name = "XrCrossBandBox5"
        CType(XrCrossBandBox5, DevExpress.XtraReports.UI.XRCrossBandControl).StartBand = Me.DetailTousSelectionBeneficiaireSelectionGroupe
        Me.XrCrossBandBox5.StartPoint = New System.Drawing.Point(0, 67)
        CType(XrCrossBandBox5, DevExpress.XtraReports.UI.XRCrossBandControl).Width = 667
        XrCrossBandBox7.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        XrCrossBandBox7.BorderWidth = 1
        CType(XrCrossBandBox7, DevExpress.XtraReports.UI.XRCrossBandControl).EndBand = Me.GroupHeaderSelectionBeneficiaireTousSelectionGroupe
        Me.XrCrossBandBox7.EndPoint = New System.Drawing.Point(0, 53)
        Me.XrCrossBandBox7.Name = "XrCrossBandBox7"
        CType(XrCrossBandBox7, DevExpress.XtraReports.UI.XRCrossBandControl).StartBand = Me.GroupHeaderSelectionBeneficiaireTousSelectionGroupe
        Me.XrCrossBandBox7.StartPoint = New System.Drawing.Point(0, 23)
        CType(XrCrossBandBox7, DevExpress.XtraReports.UI.XRCrossBandControl).Width = 667
        XrCrossBandBox8.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        XrCrossBandBox8.BorderWidth = 1
        CType(XrCrossBandBox8, DevExpress.XtraReports.UI.XRCrossBandControl).EndBand = Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe
        Me.XrCrossBandBox8.EndPoint = New System.Drawing.Point(0, 53)
        Me.XrCrossBandBox8.Name = "XrCrossBandBox8"
        CType(XrCrossBandBox8, DevExpress.XtraReports.UI.XRCrossBandControl).StartBand = Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe
        Me.XrCrossBandBox8.StartPoint = New System.Drawing.Point(0, 23)
        CType(XrCrossBandBox8, DevExpress.XtraReports.UI.XRCrossBandControl).Width = 667
        XrCrossBandBox9.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        XrCrossBandBox9.BorderWidth = 1
        CType(XrCrossBandBox9, DevExpress.XtraReports.UI.XRCrossBandControl).EndBand = Me.GroupHeaderSelectionBeneficiaireSelectionGroupe
        Me.XrCrossBandBox9.EndPoint = New System.Drawing.Point(0, 52)
        Me.XrCrossBandBox9.Name = "XrCrossBandBox9"
        CType(XrCrossBandBox9, DevExpress.XtraReports.UI.XRCrossBandControl).StartBand = Me.GroupHeaderSelectionBeneficiaireSelectionGroupe
        Me.XrCrossBandBox9.StartPoint = New System.Drawing.Point(0, 22)
        CType(XrCrossBandBox9, DevExpress.XtraReports.UI.XRCrossBandControl).Width = 667
        XrCrossBandBox10.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        XrCrossBandBox10.BorderWidth = 1
        CType(XrCrossBandBox10, DevExpress.XtraReports.UI.XRCrossBandControl).EndBand = Me.DetailTousSelectionBeneficiaireTousSelectionGroupe
        Me.XrCrossBandBox10.EndPoint = New System.Drawing.Point(0, 57)
        Me.XrCrossBandBox10.Name = "XrCrossBandBox10"
        CType(XrCrossBandBox10, DevExpress.XtraReports.UI.XRCrossBandControl).StartBand = Me.DetailTousSelectionBeneficiaireTousSelectionGroupe
        Me.XrCrossBandBox10.StartPoint = New System.Drawing.Point(0, 27)
        CType(XrCrossBandBox10, DevExpress.XtraReports.UI.XRCrossBandControl).Width = 667
        XrCrossBandBox11.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        XrCrossBandBox11.BorderWidth = 1
        CType(XrCrossBandBox11, DevExpress.XtraReports.UI.XRCrossBandControl).EndBand = Me.DetailSelectionBeneficiaireTousSelectionGroupe
        Me.XrCrossBandBox11.EndPoint = New System.Drawing.Point(0, 57)
        Me.XrCrossBandBox11.Name = "XrCrossBandBox11"
        CType(XrCrossBandBox11, DevExpress.XtraReports.UI.XRCrossBandControl).StartBand = Me.DetailSelectionBeneficiaireTousSelectionGroupe
        Me.XrCrossBandBox11.StartPoint = New System.Drawing.Point(0, 27)
        CType(XrCrossBandBox11, DevExpress.XtraReports.UI.XRCrossBandControl).Width = 667
        XrCrossBandBox12.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        XrCrossBandBox12.BorderWidth = 1
        CType(XrCrossBandBox12, DevExpress.XtraReports.UI.XRCrossBandControl).EndBand = Me.DetailTousSelectionBeneficiaireSelectionGroupe
        Me.XrCrossBandBox12.EndPoint = New System.Drawing.Point(0, 56)
        Me.XrCrossBandBox12.Name = "XrCrossBandBox12"
        CType(XrCrossBandBox12, DevExpress.XtraReports.UI.XRCrossBandControl).StartBand = Me.DetailTousSelectionBeneficiaireSelectionGroupe
        Me.XrCrossBandBox12.StartPoint = New System.Drawing.Point(0, 26)
        CType(XrCrossBandBox12, DevExpress.XtraReports.UI.XRCrossBandControl).Width = 667
        XrCrossBandBox13.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        XrCrossBandBox13.BorderWidth = 1
        CType(XrCrossBandBox13, DevExpress.XtraReports.UI.XRCrossBandControl).EndBand = Me.DetailSelectionBeneficiaireSelectionGroupe
        Me.XrCrossBandBox13.EndPoint = New System.Drawing.Point(0, 56)
        Me.XrCrossBandBox13.Name = "XrCrossBandBox13"
        CType(XrCrossBandBox13, DevExpress.XtraReports.UI.XRCrossBandControl).StartBand = Me.DetailSelectionBeneficiaireSelectionGroupe
        Me.XrCrossBandBox13.StartPoint = New System.Drawing.Point(0, 26)
        CType(XrCrossBandBox13, DevExpress.XtraReports.UI.XRCrossBandControl).Width = 667
        XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        XrCrossBandBox1.BorderWidth = 1
        CType(XrCrossBandBox1, DevExpress.XtraReports.UI.XRCrossBandControl).EndBand = Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 53)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        CType(XrCrossBandBox1, DevExpress.XtraReports.UI.XRCrossBandControl).StartBand = Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 23)
        CType(XrCrossBandBox1, DevExpress.XtraReports.UI.XRCrossBandControl).Visible = False
        CType(XrCrossBandBox1, DevExpress.XtraReports.UI.XRCrossBandControl).Width = 667
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeaderSelection, Me.GroupHeaderTri, Me.DetailReportTousSelectionBeneficiaireTousSelectionGroupe, Me.DetailReportSelectionBeneficiaireTousSelectionGroupe, Me.DetailReportTousSelectionBeneficiaireSelectionGroupe, Me.DetailReportSelectionBeneficiaireSelectionGroupe, Me.GroupHeaderSelectionBeneficiaireSelectionGroupe, Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe, Me.GroupHeaderSelectionBeneficiaireTousSelectionGroupe, Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe, Me.GroupFooterTousSelectionBeneficiaireTousSelectionGroupe, Me.GroupFooterSelectionBeneficiaireTousSelectionGroupe, Me.GroupFooterTousSelectionBeneficiaireSelectionGroupe, Me.GroupFooterSelectionBeneficiaireSelectionGroupe})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox2, Me.XrCrossBandBox3, Me.XrCrossBandBox4, Me.XrCrossBandBox5, Me.XrCrossBandBox7, Me.XrCrossBandBox8, Me.XrCrossBandBox9, Me.XrCrossBandBox10, Me.XrCrossBandBox11, Me.XrCrossBandBox12, Me.XrCrossBandBox13, Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class

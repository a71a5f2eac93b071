<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_TRANS_Operations
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de composants
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de composants
    'Elle peut être modifiée à l'aide du Concepteur de composants.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.Text39 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box1 = New DevExpress.XtraReports.UI.XRControl
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblServeur = New DevExpress.XtraReports.UI.XRLabel
        Me.Box5 = New DevExpress.XtraReports.UI.XRControl
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.lblNbTotalOperations = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportEtebac = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailEtebac = New DevExpress.XtraReports.UI.DetailBand
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomOperationEtebac = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSensTransfertEtebac = New DevExpress.XtraReports.UI.XRLabel
        Me.Text15 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTailleEtebac = New DevExpress.XtraReports.UI.XRLabel
        Me.Text20 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomFichierEtebac = New DevExpress.XtraReports.UI.XRLabel
        Me.Text22 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCarteParametreEtebac = New DevExpress.XtraReports.UI.XRLabel
        Me.Text25 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTameEtebac = New DevExpress.XtraReports.UI.XRLabel
        Me.Text28 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text30 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPageHoraireEtebac = New DevExpress.XtraReports.UI.XRLabel
        Me.Text32 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text33 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblHeureOuvertureEtebac = New DevExpress.XtraReports.UI.XRLabel
        Me.lblHeureFermetureEtebac = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRangEtebac = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomServeurEtebac = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControl4 = New DevExpress.XtraReports.UI.XRControl
        Me.DetailReportEBICS = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailEBICS = New DevExpress.XtraReports.UI.DetailBand
        Me.lblNomServeurEbics = New DevExpress.XtraReports.UI.XRLabel
        Me.lblHeureFermetureEbics = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTitreParametreEBICS = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPlageHoraireEbics = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomFichierEbics = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSensTranfertEbics = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomOperationEbics = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel21 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel22 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel23 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblHeureOuvertureEbics = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFileFormat = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControl3 = New DevExpress.XtraReports.UI.XRControl
        Me.lblParametresEBICS = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportFTP = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailFTP = New DevExpress.XtraReports.UI.DetailBand
        Me.lblFTP = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControl2 = New DevExpress.XtraReports.UI.XRControl
        Me.DetailReportServeur = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailServeur = New DevExpress.XtraReports.UI.DetailBand
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControl1 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupHeaderServeur = New DevExpress.XtraReports.UI.GroupHeaderBand
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        Me.Detail.PrintOnEmptyDataSource = False
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text39, Me.Box1})
        Me.GroupHeader.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("ID_OPERATION", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader.Height = 43
        Me.GroupHeader.Name = "GroupHeader"
        '
        'Text39
        '
        Me.Text39.BackColor = System.Drawing.Color.Transparent
        Me.Text39.BorderColor = System.Drawing.Color.Black
        Me.Text39.CanGrow = False
        Me.Text39.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text39.ForeColor = System.Drawing.Color.Black
        Me.Text39.Location = New System.Drawing.Point(0, 0)
        Me.Text39.Name = "Text39"
        Me.Text39.Size = New System.Drawing.Size(667, 33)
        Me.Text39.StylePriority.UseBackColor = False
        Me.Text39.StylePriority.UseTextAlignment = False
        Me.Text39.Text = "Liste de toutes les opérations paramétrées"
        Me.Text39.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Box1
        '
        Me.Box1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box1.BorderColor = System.Drawing.Color.Black
        Me.Box1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Box1.Location = New System.Drawing.Point(0, 0)
        Me.Box1.Name = "Box1"
        Me.Box1.Size = New System.Drawing.Size(667, 33)
        Me.Box1.StylePriority.UseBackColor = False
        Me.Box1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDate, Me.XrPageInfo1})
        Me.PageHeader.Height = 25
        Me.PageHeader.Name = "PageHeader"
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblDate.Location = New System.Drawing.Point(0, 0)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblDate.Size = New System.Drawing.Size(333, 17)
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
        Me.XrPageInfo1.Location = New System.Drawing.Point(333, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(333, 17)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblServeur
        '
        Me.lblServeur.BackColor = System.Drawing.Color.Transparent
        Me.lblServeur.BorderColor = System.Drawing.Color.Black
        Me.lblServeur.CanGrow = False
        Me.lblServeur.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblServeur.ForeColor = System.Drawing.Color.Black
        Me.lblServeur.Location = New System.Drawing.Point(0, 0)
        Me.lblServeur.Name = "lblServeur"
        Me.lblServeur.Size = New System.Drawing.Size(667, 33)
        Me.lblServeur.StylePriority.UseBackColor = False
        Me.lblServeur.StylePriority.UseTextAlignment = False
        Me.lblServeur.Text = "Liste des opérations paramétrées pour le serveur Serveur"
        Me.lblServeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Box5
        '
        Me.Box5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box5.BorderColor = System.Drawing.Color.Black
        Me.Box5.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Box5.Location = New System.Drawing.Point(0, 0)
        Me.Box5.Name = "Box5"
        Me.Box5.Size = New System.Drawing.Size(667, 33)
        Me.Box5.StylePriority.UseBackColor = False
        Me.Box5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNbTotalOperations})
        Me.ReportFooter.Height = 23
        Me.ReportFooter.Name = "ReportFooter"
        '
        'lblNbTotalOperations
        '
        Me.lblNbTotalOperations.BackColor = System.Drawing.Color.Transparent
        Me.lblNbTotalOperations.BorderColor = System.Drawing.Color.Black
        Me.lblNbTotalOperations.CanGrow = False
        Me.lblNbTotalOperations.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNbTotalOperations.ForeColor = System.Drawing.Color.Black
        Me.lblNbTotalOperations.Location = New System.Drawing.Point(0, 8)
        Me.lblNbTotalOperations.Name = "lblNbTotalOperations"
        Me.lblNbTotalOperations.Size = New System.Drawing.Size(667, 15)
        Me.lblNbTotalOperations.StylePriority.UseBackColor = False
        Me.lblNbTotalOperations.Text = "Nombre Total d'Opérations"
        Me.lblNbTotalOperations.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text1})
        Me.PageFooter.Height = 28
        Me.PageFooter.Name = "PageFooter"
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.Transparent
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(0, 17)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(667, 11)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.Text = "TURBO Suite Entreprise v2"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'DetailReportEtebac
        '
        Me.DetailReportEtebac.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailEtebac})
        Me.DetailReportEtebac.Level = 0
        Me.DetailReportEtebac.Name = "DetailReportEtebac"
        '
        'DetailEtebac
        '
        Me.DetailEtebac.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text2, Me.Text3, Me.Text4, Me.lblNomOperationEtebac, Me.lblSensTransfertEtebac, Me.Text15, Me.lblTailleEtebac, Me.Text20, Me.lblNomFichierEtebac, Me.Text22, Me.lblCarteParametreEtebac, Me.Text25, Me.lblTameEtebac, Me.Text28, Me.Text30, Me.lblPageHoraireEtebac, Me.Text32, Me.Text33, Me.lblHeureOuvertureEtebac, Me.lblHeureFermetureEtebac, Me.lblRangEtebac, Me.lblNomServeurEtebac, Me.XrControl4})
        Me.DetailEtebac.Height = 195
        Me.DetailEtebac.KeepTogether = True
        Me.DetailEtebac.Name = "DetailEtebac"
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(0, 8)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(201, 17)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.StylePriority.UseTextAlignment = False
        Me.Text2.Text = "Nom du serveur :"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(0, 25)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(201, 17)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseTextAlignment = False
        Me.Text3.Text = "Nom de l'opération :"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(0, 58)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(201, 17)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.StylePriority.UseTextAlignment = False
        Me.Text4.Text = "Sens du transfert :"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNomOperationEtebac
        '
        Me.lblNomOperationEtebac.BackColor = System.Drawing.Color.Transparent
        Me.lblNomOperationEtebac.BorderColor = System.Drawing.Color.Black
        Me.lblNomOperationEtebac.CanGrow = False
        Me.lblNomOperationEtebac.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNomOperationEtebac.ForeColor = System.Drawing.Color.Black
        Me.lblNomOperationEtebac.Location = New System.Drawing.Point(200, 25)
        Me.lblNomOperationEtebac.Name = "lblNomOperationEtebac"
        Me.lblNomOperationEtebac.Size = New System.Drawing.Size(467, 17)
        Me.lblNomOperationEtebac.StylePriority.UseBackColor = False
        Me.lblNomOperationEtebac.StylePriority.UseTextAlignment = False
        Me.lblNomOperationEtebac.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSensTransfertEtebac
        '
        Me.lblSensTransfertEtebac.BackColor = System.Drawing.Color.Transparent
        Me.lblSensTransfertEtebac.BorderColor = System.Drawing.Color.Black
        Me.lblSensTransfertEtebac.CanGrow = False
        Me.lblSensTransfertEtebac.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSensTransfertEtebac.ForeColor = System.Drawing.Color.Black
        Me.lblSensTransfertEtebac.Location = New System.Drawing.Point(200, 58)
        Me.lblSensTransfertEtebac.Name = "lblSensTransfertEtebac"
        Me.lblSensTransfertEtebac.Size = New System.Drawing.Size(467, 17)
        Me.lblSensTransfertEtebac.StylePriority.UseBackColor = False
        Me.lblSensTransfertEtebac.StylePriority.UseTextAlignment = False
        Me.lblSensTransfertEtebac.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text15
        '
        Me.Text15.BackColor = System.Drawing.Color.Transparent
        Me.Text15.BorderColor = System.Drawing.Color.Black
        Me.Text15.CanGrow = False
        Me.Text15.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text15.ForeColor = System.Drawing.Color.Black
        Me.Text15.Location = New System.Drawing.Point(0, 75)
        Me.Text15.Name = "Text15"
        Me.Text15.Size = New System.Drawing.Size(201, 17)
        Me.Text15.StylePriority.UseBackColor = False
        Me.Text15.StylePriority.UseTextAlignment = False
        Me.Text15.Text = "Taille des enregistrements :"
        Me.Text15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTailleEtebac
        '
        Me.lblTailleEtebac.BackColor = System.Drawing.Color.Transparent
        Me.lblTailleEtebac.BorderColor = System.Drawing.Color.Black
        Me.lblTailleEtebac.CanGrow = False
        Me.lblTailleEtebac.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTailleEtebac.ForeColor = System.Drawing.Color.Black
        Me.lblTailleEtebac.Location = New System.Drawing.Point(200, 75)
        Me.lblTailleEtebac.Name = "lblTailleEtebac"
        Me.lblTailleEtebac.Size = New System.Drawing.Size(467, 17)
        Me.lblTailleEtebac.StylePriority.UseBackColor = False
        Me.lblTailleEtebac.StylePriority.UseTextAlignment = False
        Me.lblTailleEtebac.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text20
        '
        Me.Text20.BackColor = System.Drawing.Color.Transparent
        Me.Text20.BorderColor = System.Drawing.Color.Black
        Me.Text20.CanGrow = False
        Me.Text20.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text20.ForeColor = System.Drawing.Color.Black
        Me.Text20.Location = New System.Drawing.Point(0, 92)
        Me.Text20.Name = "Text20"
        Me.Text20.Size = New System.Drawing.Size(201, 17)
        Me.Text20.StylePriority.UseBackColor = False
        Me.Text20.StylePriority.UseTextAlignment = False
        Me.Text20.Text = "Nom du fichier :"
        Me.Text20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNomFichierEtebac
        '
        Me.lblNomFichierEtebac.BackColor = System.Drawing.Color.Transparent
        Me.lblNomFichierEtebac.BorderColor = System.Drawing.Color.Black
        Me.lblNomFichierEtebac.CanGrow = False
        Me.lblNomFichierEtebac.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNomFichierEtebac.ForeColor = System.Drawing.Color.Black
        Me.lblNomFichierEtebac.Location = New System.Drawing.Point(200, 92)
        Me.lblNomFichierEtebac.Name = "lblNomFichierEtebac"
        Me.lblNomFichierEtebac.Size = New System.Drawing.Size(467, 17)
        Me.lblNomFichierEtebac.StylePriority.UseBackColor = False
        Me.lblNomFichierEtebac.StylePriority.UseTextAlignment = False
        Me.lblNomFichierEtebac.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text22
        '
        Me.Text22.BackColor = System.Drawing.Color.Transparent
        Me.Text22.BorderColor = System.Drawing.Color.Black
        Me.Text22.CanGrow = False
        Me.Text22.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text22.ForeColor = System.Drawing.Color.Black
        Me.Text22.Location = New System.Drawing.Point(0, 108)
        Me.Text22.Name = "Text22"
        Me.Text22.Size = New System.Drawing.Size(92, 17)
        Me.Text22.StylePriority.UseBackColor = False
        Me.Text22.StylePriority.UseTextAlignment = False
        Me.Text22.Text = "Carte paramètre :"
        Me.Text22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCarteParametreEtebac
        '
        Me.lblCarteParametreEtebac.BackColor = System.Drawing.Color.Transparent
        Me.lblCarteParametreEtebac.BorderColor = System.Drawing.Color.Black
        Me.lblCarteParametreEtebac.CanGrow = False
        Me.lblCarteParametreEtebac.Font = New System.Drawing.Font("Courier New", 8.0!)
        Me.lblCarteParametreEtebac.ForeColor = System.Drawing.Color.Black
        Me.lblCarteParametreEtebac.Location = New System.Drawing.Point(200, 108)
        Me.lblCarteParametreEtebac.Name = "lblCarteParametreEtebac"
        Me.lblCarteParametreEtebac.Size = New System.Drawing.Size(467, 33)
        Me.lblCarteParametreEtebac.StylePriority.UseBackColor = False
        Me.lblCarteParametreEtebac.StylePriority.UseTextAlignment = False
        Me.lblCarteParametreEtebac.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text25
        '
        Me.Text25.BackColor = System.Drawing.Color.Transparent
        Me.Text25.BorderColor = System.Drawing.Color.Black
        Me.Text25.CanGrow = False
        Me.Text25.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text25.ForeColor = System.Drawing.Color.Black
        Me.Text25.Location = New System.Drawing.Point(0, 142)
        Me.Text25.Name = "Text25"
        Me.Text25.Size = New System.Drawing.Size(201, 17)
        Me.Text25.StylePriority.UseBackColor = False
        Me.Text25.StylePriority.UseTextAlignment = False
        Me.Text25.Text = "Trame :"
        Me.Text25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTameEtebac
        '
        Me.lblTameEtebac.BackColor = System.Drawing.Color.Transparent
        Me.lblTameEtebac.BorderColor = System.Drawing.Color.Black
        Me.lblTameEtebac.CanGrow = False
        Me.lblTameEtebac.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTameEtebac.ForeColor = System.Drawing.Color.Black
        Me.lblTameEtebac.Location = New System.Drawing.Point(200, 142)
        Me.lblTameEtebac.Name = "lblTameEtebac"
        Me.lblTameEtebac.Size = New System.Drawing.Size(109, 17)
        Me.lblTameEtebac.StylePriority.UseBackColor = False
        Me.lblTameEtebac.StylePriority.UseTextAlignment = False
        Me.lblTameEtebac.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text28
        '
        Me.Text28.BackColor = System.Drawing.Color.Transparent
        Me.Text28.BorderColor = System.Drawing.Color.Black
        Me.Text28.CanGrow = False
        Me.Text28.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text28.ForeColor = System.Drawing.Color.Black
        Me.Text28.Location = New System.Drawing.Point(308, 142)
        Me.Text28.Name = "Text28"
        Me.Text28.Size = New System.Drawing.Size(108, 17)
        Me.Text28.StylePriority.UseBackColor = False
        Me.Text28.StylePriority.UseTextAlignment = False
        Me.Text28.Text = "Rang :"
        Me.Text28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text30
        '
        Me.Text30.BackColor = System.Drawing.Color.Transparent
        Me.Text30.BorderColor = System.Drawing.Color.Black
        Me.Text30.CanGrow = False
        Me.Text30.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text30.ForeColor = System.Drawing.Color.Black
        Me.Text30.Location = New System.Drawing.Point(0, 158)
        Me.Text30.Name = "Text30"
        Me.Text30.Size = New System.Drawing.Size(201, 17)
        Me.Text30.StylePriority.UseBackColor = False
        Me.Text30.StylePriority.UseTextAlignment = False
        Me.Text30.Text = "Plage horaire d'ouverture du serveur :"
        Me.Text30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPageHoraireEtebac
        '
        Me.lblPageHoraireEtebac.BackColor = System.Drawing.Color.Transparent
        Me.lblPageHoraireEtebac.BorderColor = System.Drawing.Color.Black
        Me.lblPageHoraireEtebac.CanGrow = False
        Me.lblPageHoraireEtebac.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblPageHoraireEtebac.ForeColor = System.Drawing.Color.Black
        Me.lblPageHoraireEtebac.Location = New System.Drawing.Point(200, 158)
        Me.lblPageHoraireEtebac.Name = "lblPageHoraireEtebac"
        Me.lblPageHoraireEtebac.Size = New System.Drawing.Size(467, 17)
        Me.lblPageHoraireEtebac.StylePriority.UseBackColor = False
        Me.lblPageHoraireEtebac.StylePriority.UseTextAlignment = False
        Me.lblPageHoraireEtebac.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text32
        '
        Me.Text32.BackColor = System.Drawing.Color.Transparent
        Me.Text32.BorderColor = System.Drawing.Color.Black
        Me.Text32.CanGrow = False
        Me.Text32.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text32.ForeColor = System.Drawing.Color.Black
        Me.Text32.Location = New System.Drawing.Point(0, 175)
        Me.Text32.Name = "Text32"
        Me.Text32.Size = New System.Drawing.Size(201, 17)
        Me.Text32.StylePriority.UseBackColor = False
        Me.Text32.StylePriority.UseTextAlignment = False
        Me.Text32.Text = "Heure d'ouverture :"
        Me.Text32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text33
        '
        Me.Text33.BackColor = System.Drawing.Color.Transparent
        Me.Text33.BorderColor = System.Drawing.Color.Black
        Me.Text33.CanGrow = False
        Me.Text33.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text33.ForeColor = System.Drawing.Color.Black
        Me.Text33.Location = New System.Drawing.Point(308, 175)
        Me.Text33.Name = "Text33"
        Me.Text33.Size = New System.Drawing.Size(108, 17)
        Me.Text33.StylePriority.UseBackColor = False
        Me.Text33.StylePriority.UseTextAlignment = False
        Me.Text33.Text = "Heure de fermeture :"
        Me.Text33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblHeureOuvertureEtebac
        '
        Me.lblHeureOuvertureEtebac.BackColor = System.Drawing.Color.Transparent
        Me.lblHeureOuvertureEtebac.BorderColor = System.Drawing.Color.Black
        Me.lblHeureOuvertureEtebac.CanGrow = False
        Me.lblHeureOuvertureEtebac.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblHeureOuvertureEtebac.ForeColor = System.Drawing.Color.Black
        Me.lblHeureOuvertureEtebac.Location = New System.Drawing.Point(200, 175)
        Me.lblHeureOuvertureEtebac.Name = "lblHeureOuvertureEtebac"
        Me.lblHeureOuvertureEtebac.Size = New System.Drawing.Size(109, 17)
        Me.lblHeureOuvertureEtebac.StylePriority.UseBackColor = False
        Me.lblHeureOuvertureEtebac.StylePriority.UseTextAlignment = False
        Me.lblHeureOuvertureEtebac.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblHeureFermetureEtebac
        '
        Me.lblHeureFermetureEtebac.BackColor = System.Drawing.Color.Transparent
        Me.lblHeureFermetureEtebac.BorderColor = System.Drawing.Color.Black
        Me.lblHeureFermetureEtebac.CanGrow = False
        Me.lblHeureFermetureEtebac.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblHeureFermetureEtebac.ForeColor = System.Drawing.Color.Black
        Me.lblHeureFermetureEtebac.Location = New System.Drawing.Point(417, 175)
        Me.lblHeureFermetureEtebac.Name = "lblHeureFermetureEtebac"
        Me.lblHeureFermetureEtebac.Size = New System.Drawing.Size(250, 17)
        Me.lblHeureFermetureEtebac.StylePriority.UseBackColor = False
        Me.lblHeureFermetureEtebac.StylePriority.UseTextAlignment = False
        Me.lblHeureFermetureEtebac.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRangEtebac
        '
        Me.lblRangEtebac.BackColor = System.Drawing.Color.Transparent
        Me.lblRangEtebac.BorderColor = System.Drawing.Color.Black
        Me.lblRangEtebac.CanGrow = False
        Me.lblRangEtebac.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRangEtebac.ForeColor = System.Drawing.Color.Black
        Me.lblRangEtebac.Location = New System.Drawing.Point(417, 142)
        Me.lblRangEtebac.Name = "lblRangEtebac"
        Me.lblRangEtebac.Size = New System.Drawing.Size(250, 17)
        Me.lblRangEtebac.StylePriority.UseBackColor = False
        Me.lblRangEtebac.StylePriority.UseTextAlignment = False
        Me.lblRangEtebac.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNomServeurEtebac
        '
        Me.lblNomServeurEtebac.BackColor = System.Drawing.Color.Transparent
        Me.lblNomServeurEtebac.BorderColor = System.Drawing.Color.Black
        Me.lblNomServeurEtebac.CanGrow = False
        Me.lblNomServeurEtebac.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNomServeurEtebac.ForeColor = System.Drawing.Color.Black
        Me.lblNomServeurEtebac.Location = New System.Drawing.Point(200, 8)
        Me.lblNomServeurEtebac.Name = "lblNomServeurEtebac"
        Me.lblNomServeurEtebac.Size = New System.Drawing.Size(467, 17)
        Me.lblNomServeurEtebac.StylePriority.UseBackColor = False
        Me.lblNomServeurEtebac.StylePriority.UseTextAlignment = False
        Me.lblNomServeurEtebac.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl4
        '
        Me.XrControl4.BackColor = System.Drawing.Color.Transparent
        Me.XrControl4.BorderColor = System.Drawing.Color.Black
        Me.XrControl4.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrControl4.Location = New System.Drawing.Point(0, 192)
        Me.XrControl4.Name = "XrControl4"
        Me.XrControl4.Size = New System.Drawing.Size(667, 2)
        Me.XrControl4.StylePriority.UseBackColor = False
        Me.XrControl4.StylePriority.UseBorderColor = False
        Me.XrControl4.StylePriority.UseBorders = False
        Me.XrControl4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportEBICS
        '
        Me.DetailReportEBICS.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailEBICS})
        Me.DetailReportEBICS.Level = 1
        Me.DetailReportEBICS.Name = "DetailReportEBICS"
        '
        'DetailEBICS
        '
        Me.DetailEBICS.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNomServeurEbics, Me.lblHeureFermetureEbics, Me.lblTitreParametreEBICS, Me.XrLabel7, Me.lblPlageHoraireEbics, Me.XrLabel9, Me.lblNomFichierEbics, Me.XrLabel16, Me.lblSensTranfertEbics, Me.lblNomOperationEbics, Me.XrLabel21, Me.XrLabel22, Me.XrLabel23, Me.XrLabel3, Me.lblHeureOuvertureEbics, Me.lblFileFormat, Me.XrLabel4, Me.XrControl3, Me.lblParametresEBICS})
        Me.DetailEBICS.Height = 185
        Me.DetailEBICS.KeepTogether = True
        Me.DetailEBICS.Name = "DetailEBICS"
        '
        'lblNomServeurEbics
        '
        Me.lblNomServeurEbics.BackColor = System.Drawing.Color.Transparent
        Me.lblNomServeurEbics.BorderColor = System.Drawing.Color.Black
        Me.lblNomServeurEbics.CanGrow = False
        Me.lblNomServeurEbics.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNomServeurEbics.ForeColor = System.Drawing.Color.Black
        Me.lblNomServeurEbics.Location = New System.Drawing.Point(200, 8)
        Me.lblNomServeurEbics.Name = "lblNomServeurEbics"
        Me.lblNomServeurEbics.Size = New System.Drawing.Size(467, 17)
        Me.lblNomServeurEbics.StylePriority.UseBackColor = False
        Me.lblNomServeurEbics.StylePriority.UseTextAlignment = False
        Me.lblNomServeurEbics.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblHeureFermetureEbics
        '
        Me.lblHeureFermetureEbics.BackColor = System.Drawing.Color.Transparent
        Me.lblHeureFermetureEbics.BorderColor = System.Drawing.Color.Black
        Me.lblHeureFermetureEbics.CanGrow = False
        Me.lblHeureFermetureEbics.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblHeureFermetureEbics.ForeColor = System.Drawing.Color.Black
        Me.lblHeureFermetureEbics.Location = New System.Drawing.Point(200, 125)
        Me.lblHeureFermetureEbics.Name = "lblHeureFermetureEbics"
        Me.lblHeureFermetureEbics.Size = New System.Drawing.Size(467, 17)
        Me.lblHeureFermetureEbics.StylePriority.UseBackColor = False
        Me.lblHeureFermetureEbics.StylePriority.UseTextAlignment = False
        Me.lblHeureFermetureEbics.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTitreParametreEBICS
        '
        Me.lblTitreParametreEBICS.BackColor = System.Drawing.Color.Transparent
        Me.lblTitreParametreEBICS.BorderColor = System.Drawing.Color.Black
        Me.lblTitreParametreEBICS.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblTitreParametreEBICS.CanGrow = False
        Me.lblTitreParametreEBICS.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTitreParametreEBICS.ForeColor = System.Drawing.Color.Black
        Me.lblTitreParametreEBICS.Location = New System.Drawing.Point(0, 158)
        Me.lblTitreParametreEBICS.Name = "lblTitreParametreEBICS"
        Me.lblTitreParametreEBICS.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 2, 0, 100.0!)
        Me.lblTitreParametreEBICS.Size = New System.Drawing.Size(201, 17)
        Me.lblTitreParametreEBICS.StylePriority.UseBackColor = False
        Me.lblTitreParametreEBICS.StylePriority.UseBorders = False
        Me.lblTitreParametreEBICS.StylePriority.UsePadding = False
        Me.lblTitreParametreEBICS.StylePriority.UseTextAlignment = False
        Me.lblTitreParametreEBICS.Text = "Paramètres :"
        Me.lblTitreParametreEBICS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel7
        '
        Me.XrLabel7.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel7.BorderColor = System.Drawing.Color.Black
        Me.XrLabel7.CanGrow = False
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel7.ForeColor = System.Drawing.Color.Black
        Me.XrLabel7.Location = New System.Drawing.Point(0, 108)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Size = New System.Drawing.Size(201, 17)
        Me.XrLabel7.StylePriority.UseBackColor = False
        Me.XrLabel7.StylePriority.UseTextAlignment = False
        Me.XrLabel7.Text = "Heure d'ouverture :"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPlageHoraireEbics
        '
        Me.lblPlageHoraireEbics.BackColor = System.Drawing.Color.Transparent
        Me.lblPlageHoraireEbics.BorderColor = System.Drawing.Color.Black
        Me.lblPlageHoraireEbics.CanGrow = False
        Me.lblPlageHoraireEbics.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblPlageHoraireEbics.ForeColor = System.Drawing.Color.Black
        Me.lblPlageHoraireEbics.Location = New System.Drawing.Point(200, 92)
        Me.lblPlageHoraireEbics.Name = "lblPlageHoraireEbics"
        Me.lblPlageHoraireEbics.Size = New System.Drawing.Size(467, 17)
        Me.lblPlageHoraireEbics.StylePriority.UseBackColor = False
        Me.lblPlageHoraireEbics.StylePriority.UseTextAlignment = False
        Me.lblPlageHoraireEbics.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel9
        '
        Me.XrLabel9.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel9.BorderColor = System.Drawing.Color.Black
        Me.XrLabel9.CanGrow = False
        Me.XrLabel9.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel9.ForeColor = System.Drawing.Color.Black
        Me.XrLabel9.Location = New System.Drawing.Point(0, 92)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Size = New System.Drawing.Size(201, 17)
        Me.XrLabel9.StylePriority.UseBackColor = False
        Me.XrLabel9.StylePriority.UseTextAlignment = False
        Me.XrLabel9.Text = "Plage horaire d'ouverture du serveur :"
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNomFichierEbics
        '
        Me.lblNomFichierEbics.BackColor = System.Drawing.Color.Transparent
        Me.lblNomFichierEbics.BorderColor = System.Drawing.Color.Black
        Me.lblNomFichierEbics.CanGrow = False
        Me.lblNomFichierEbics.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNomFichierEbics.ForeColor = System.Drawing.Color.Black
        Me.lblNomFichierEbics.Location = New System.Drawing.Point(200, 75)
        Me.lblNomFichierEbics.Name = "lblNomFichierEbics"
        Me.lblNomFichierEbics.Size = New System.Drawing.Size(467, 17)
        Me.lblNomFichierEbics.StylePriority.UseBackColor = False
        Me.lblNomFichierEbics.StylePriority.UseTextAlignment = False
        Me.lblNomFichierEbics.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel16
        '
        Me.XrLabel16.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel16.BorderColor = System.Drawing.Color.Black
        Me.XrLabel16.CanGrow = False
        Me.XrLabel16.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel16.ForeColor = System.Drawing.Color.Black
        Me.XrLabel16.Location = New System.Drawing.Point(0, 75)
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Size = New System.Drawing.Size(201, 17)
        Me.XrLabel16.StylePriority.UseBackColor = False
        Me.XrLabel16.StylePriority.UseTextAlignment = False
        Me.XrLabel16.Text = "Nom du fichier :"
        Me.XrLabel16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSensTranfertEbics
        '
        Me.lblSensTranfertEbics.BackColor = System.Drawing.Color.Transparent
        Me.lblSensTranfertEbics.BorderColor = System.Drawing.Color.Black
        Me.lblSensTranfertEbics.CanGrow = False
        Me.lblSensTranfertEbics.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSensTranfertEbics.ForeColor = System.Drawing.Color.Black
        Me.lblSensTranfertEbics.Location = New System.Drawing.Point(200, 58)
        Me.lblSensTranfertEbics.Name = "lblSensTranfertEbics"
        Me.lblSensTranfertEbics.Size = New System.Drawing.Size(467, 17)
        Me.lblSensTranfertEbics.StylePriority.UseBackColor = False
        Me.lblSensTranfertEbics.StylePriority.UseTextAlignment = False
        Me.lblSensTranfertEbics.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNomOperationEbics
        '
        Me.lblNomOperationEbics.BackColor = System.Drawing.Color.Transparent
        Me.lblNomOperationEbics.BorderColor = System.Drawing.Color.Black
        Me.lblNomOperationEbics.CanGrow = False
        Me.lblNomOperationEbics.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNomOperationEbics.ForeColor = System.Drawing.Color.Black
        Me.lblNomOperationEbics.Location = New System.Drawing.Point(200, 25)
        Me.lblNomOperationEbics.Name = "lblNomOperationEbics"
        Me.lblNomOperationEbics.Size = New System.Drawing.Size(467, 17)
        Me.lblNomOperationEbics.StylePriority.UseBackColor = False
        Me.lblNomOperationEbics.StylePriority.UseTextAlignment = False
        Me.lblNomOperationEbics.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel21
        '
        Me.XrLabel21.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel21.BorderColor = System.Drawing.Color.Black
        Me.XrLabel21.CanGrow = False
        Me.XrLabel21.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel21.ForeColor = System.Drawing.Color.Black
        Me.XrLabel21.Location = New System.Drawing.Point(0, 58)
        Me.XrLabel21.Name = "XrLabel21"
        Me.XrLabel21.Size = New System.Drawing.Size(201, 17)
        Me.XrLabel21.StylePriority.UseBackColor = False
        Me.XrLabel21.StylePriority.UseTextAlignment = False
        Me.XrLabel21.Text = "Sens du transfert :"
        Me.XrLabel21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel22
        '
        Me.XrLabel22.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel22.BorderColor = System.Drawing.Color.Black
        Me.XrLabel22.CanGrow = False
        Me.XrLabel22.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel22.ForeColor = System.Drawing.Color.Black
        Me.XrLabel22.Location = New System.Drawing.Point(0, 25)
        Me.XrLabel22.Name = "XrLabel22"
        Me.XrLabel22.Size = New System.Drawing.Size(201, 17)
        Me.XrLabel22.StylePriority.UseBackColor = False
        Me.XrLabel22.StylePriority.UseTextAlignment = False
        Me.XrLabel22.Text = "Nom de l'opération :"
        Me.XrLabel22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel23
        '
        Me.XrLabel23.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel23.BorderColor = System.Drawing.Color.Black
        Me.XrLabel23.CanGrow = False
        Me.XrLabel23.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel23.ForeColor = System.Drawing.Color.Black
        Me.XrLabel23.Location = New System.Drawing.Point(0, 8)
        Me.XrLabel23.Name = "XrLabel23"
        Me.XrLabel23.Size = New System.Drawing.Size(201, 17)
        Me.XrLabel23.StylePriority.UseBackColor = False
        Me.XrLabel23.StylePriority.UseTextAlignment = False
        Me.XrLabel23.Text = "Nom du serveur :"
        Me.XrLabel23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(0, 125)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(201, 17)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "Heure de fermeture :"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblHeureOuvertureEbics
        '
        Me.lblHeureOuvertureEbics.BackColor = System.Drawing.Color.Transparent
        Me.lblHeureOuvertureEbics.BorderColor = System.Drawing.Color.Black
        Me.lblHeureOuvertureEbics.CanGrow = False
        Me.lblHeureOuvertureEbics.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblHeureOuvertureEbics.ForeColor = System.Drawing.Color.Black
        Me.lblHeureOuvertureEbics.Location = New System.Drawing.Point(200, 108)
        Me.lblHeureOuvertureEbics.Name = "lblHeureOuvertureEbics"
        Me.lblHeureOuvertureEbics.Size = New System.Drawing.Size(467, 17)
        Me.lblHeureOuvertureEbics.StylePriority.UseBackColor = False
        Me.lblHeureOuvertureEbics.StylePriority.UseTextAlignment = False
        Me.lblHeureOuvertureEbics.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblFileFormat
        '
        Me.lblFileFormat.BackColor = System.Drawing.Color.Transparent
        Me.lblFileFormat.BorderColor = System.Drawing.Color.Black
        Me.lblFileFormat.CanGrow = False
        Me.lblFileFormat.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblFileFormat.ForeColor = System.Drawing.Color.Black
        Me.lblFileFormat.Location = New System.Drawing.Point(200, 142)
        Me.lblFileFormat.Name = "lblFileFormat"
        Me.lblFileFormat.Size = New System.Drawing.Size(467, 17)
        Me.lblFileFormat.StylePriority.UseBackColor = False
        Me.lblFileFormat.StylePriority.UseTextAlignment = False
        Me.lblFileFormat.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel4.BorderColor = System.Drawing.Color.Black
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel4.ForeColor = System.Drawing.Color.Black
        Me.XrLabel4.Location = New System.Drawing.Point(0, 142)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Size = New System.Drawing.Size(201, 17)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        Me.XrLabel4.Text = "File format :"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl3
        '
        Me.XrControl3.BackColor = System.Drawing.Color.Transparent
        Me.XrControl3.BorderColor = System.Drawing.Color.Black
        Me.XrControl3.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrControl3.Location = New System.Drawing.Point(0, 183)
        Me.XrControl3.Name = "XrControl3"
        Me.XrControl3.Size = New System.Drawing.Size(667, 2)
        Me.XrControl3.StylePriority.UseBackColor = False
        Me.XrControl3.StylePriority.UseBorderColor = False
        Me.XrControl3.StylePriority.UseBorders = False
        Me.XrControl3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblParametresEBICS
        '
        Me.lblParametresEBICS.BackColor = System.Drawing.Color.Transparent
        Me.lblParametresEBICS.BorderColor = System.Drawing.Color.Black
        Me.lblParametresEBICS.CanGrow = False
        Me.lblParametresEBICS.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblParametresEBICS.ForeColor = System.Drawing.Color.Black
        Me.lblParametresEBICS.Location = New System.Drawing.Point(200, 158)
        Me.lblParametresEBICS.Name = "lblParametresEBICS"
        Me.lblParametresEBICS.Size = New System.Drawing.Size(467, 17)
        Me.lblParametresEBICS.StylePriority.UseBackColor = False
        Me.lblParametresEBICS.StylePriority.UseTextAlignment = False
        Me.lblParametresEBICS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportFTP
        '
        Me.DetailReportFTP.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailFTP})
        Me.DetailReportFTP.Level = 2
        Me.DetailReportFTP.Name = "DetailReportFTP"
        '
        'DetailFTP
        '
        Me.DetailFTP.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblFTP, Me.XrControl2})
        Me.DetailFTP.Height = 19
        Me.DetailFTP.Name = "DetailFTP"
        '
        'lblFTP
        '
        Me.lblFTP.BackColor = System.Drawing.Color.Transparent
        Me.lblFTP.BorderColor = System.Drawing.Color.Black
        Me.lblFTP.CanGrow = False
        Me.lblFTP.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblFTP.ForeColor = System.Drawing.Color.Black
        Me.lblFTP.Location = New System.Drawing.Point(0, 0)
        Me.lblFTP.Name = "lblFTP"
        Me.lblFTP.Size = New System.Drawing.Size(667, 17)
        Me.lblFTP.StylePriority.UseBackColor = False
        Me.lblFTP.StylePriority.UseTextAlignment = False
        Me.lblFTP.Text = "FTP"
        Me.lblFTP.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl2
        '
        Me.XrControl2.BackColor = System.Drawing.Color.Transparent
        Me.XrControl2.BorderColor = System.Drawing.Color.Black
        Me.XrControl2.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrControl2.Location = New System.Drawing.Point(0, 17)
        Me.XrControl2.Name = "XrControl2"
        Me.XrControl2.Size = New System.Drawing.Size(667, 2)
        Me.XrControl2.StylePriority.UseBackColor = False
        Me.XrControl2.StylePriority.UseBorderColor = False
        Me.XrControl2.StylePriority.UseBorders = False
        Me.XrControl2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportServeur
        '
        Me.DetailReportServeur.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailServeur})
        Me.DetailReportServeur.Level = 3
        Me.DetailReportServeur.Name = "DetailReportServeur"
        '
        'DetailServeur
        '
        Me.DetailServeur.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1, Me.XrControl1})
        Me.DetailServeur.Height = 19
        Me.DetailServeur.Name = "DetailServeur"
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(0, 0)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(667, 17)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "Autre serveur"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl1
        '
        Me.XrControl1.BackColor = System.Drawing.Color.Transparent
        Me.XrControl1.BorderColor = System.Drawing.Color.Black
        Me.XrControl1.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrControl1.Location = New System.Drawing.Point(0, 17)
        Me.XrControl1.Name = "XrControl1"
        Me.XrControl1.Size = New System.Drawing.Size(667, 2)
        Me.XrControl1.StylePriority.UseBackColor = False
        Me.XrControl1.StylePriority.UseBorderColor = False
        Me.XrControl1.StylePriority.UseBorders = False
        Me.XrControl1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderServeur
        '
        Me.GroupHeaderServeur.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblServeur, Me.Box5})
        Me.GroupHeaderServeur.Height = 43
        Me.GroupHeaderServeur.Name = "GroupHeaderServeur"
        '
        'XR_TRANS_Operations
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeader, Me.PageHeader, Me.ReportFooter, Me.PageFooter, Me.DetailReportEtebac, Me.DetailReportEBICS, Me.DetailReportFTP, Me.DetailReportServeur, Me.GroupHeaderServeur})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Box1 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text39 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box5 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblServeur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents lblNbTotalOperations As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReportEtebac As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailEtebac As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportEBICS As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailEBICS As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportFTP As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailFTP As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportServeur As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailServeur As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblFTP As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomOperationEtebac As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSensTransfertEtebac As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTailleEtebac As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomFichierEtebac As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCarteParametreEtebac As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTameEtebac As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text28 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text30 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPageHoraireEtebac As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text32 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text33 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblHeureOuvertureEtebac As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblHeureFermetureEtebac As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRangEtebac As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomServeurEtebac As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents GroupHeaderServeur As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblNomServeurEbics As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblHeureFermetureEbics As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTitreParametreEBICS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPlageHoraireEbics As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomFichierEbics As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSensTranfertEbics As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomOperationEbics As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblHeureOuvertureEbics As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFileFormat As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl4 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblParametresEBICS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl1 As DevExpress.XtraReports.UI.XRControl
End Class

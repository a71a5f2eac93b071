' Prints the detail sheet of one bill ("effet") as an A4 DevExpress report. The page header holds
' the print time, the page count and the company name. The detail band is laid out in three boxed
' blocks: client, bank account and bill. The footer shows the product name. The report-level
' BeforePrint handler queries the EFFET table for the globally selected number, keeps the rows in
' objDataTable and sets how often the detail band repeats. Detail_BeforePrint then copies the row
' at intParcourir into the labels and advances that index, so both handlers share the table and
' cursor and depend on running in that order.
Imports TurboDLL
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class XR_PORT_EffetsStockDetail

    Inherits DevExpress.XtraReports.UI.XtraReport

#Region "Déclaration variables"

    ''' <summary>
    ''' Index of the next row Detail_BeforePrint will copy into the labels; reset to 0 by
    ''' XR_BeforePrint so every print run starts again from the first row.
    ''' </summary>
    Dim intParcourir As Integer = 0
    Dim intIdProfil As Integer = 0
    ''' <summary>
    ''' Rows fetched by XR_BeforePrint; stays Nothing until then, and Detail_BeforePrint checks for
    ''' that before reading it.
    ''' </summary>
    Dim objDataTable As DataTable = Nothing

#End Region

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base class is disposed whether or not disposing is True; only the designer container
        ' depends on the flag.
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le concepteur
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur
    'Elle peut être modifiée à l'aide du Concepteur.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text15 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCategorie = New DevExpress.XtraReports.UI.XRLabel
        Me.lblReferenceTire = New DevExpress.XtraReports.UI.XRLabel
        Me.lblReferenceTireur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTelephone = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCompteBancaire = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRaisonSociale = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCodeClient = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateEcheance = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAdresse = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRIB = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAcceptation = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontant = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEquivalent = New DevExpress.XtraReports.UI.XRLabel
        Me.Text40 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text39 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text38 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text37 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text36 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text32 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text18 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box1 = New DevExpress.XtraReports.UI.XRControl
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl
        Me.Box4 = New DevExpress.XtraReports.UI.XRControl
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblSociete = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDetailDeLEffet = New DevExpress.XtraReports.UI.XRLabel
        Me.Box5 = New DevExpress.XtraReports.UI.XRControl
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text6, Me.Text15, Me.Text8, Me.lblCategorie, Me.lblReferenceTire, Me.lblReferenceTireur, Me.lblTelephone, Me.lblCompteBancaire, Me.lblRaisonSociale, Me.lblCodeClient, Me.lblDateEcheance, Me.lblAdresse, Me.lblRIB, Me.lblAcceptation, Me.lblMontant, Me.lblEquivalent, Me.Text40, Me.Text39, Me.Text38, Me.Text37, Me.Text36, Me.Text32, Me.Text18, Me.Text14, Me.Text13, Me.Text12, Me.Text11, Me.Text10, Me.Box1, Me.Box2, Me.Box4})
        Me.Detail.Height = 409
        Me.Detail.Name = "Detail"
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.White
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(17, 258)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(317, 17)
        Me.Text6.Text = " EFFET"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text15
        '
        Me.Text15.BackColor = System.Drawing.Color.White
        Me.Text15.BorderColor = System.Drawing.Color.Black
        Me.Text15.CanGrow = False
        Me.Text15.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Text15.ForeColor = System.Drawing.Color.Black
        Me.Text15.Location = New System.Drawing.Point(25, 167)
        Me.Text15.Name = "Text15"
        Me.Text15.Size = New System.Drawing.Size(308, 17)
        Me.Text15.Text = " COMPTE BANCAIRE"
        Me.Text15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.White
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(25, 0)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(308, 17)
        Me.Text8.Text = " CLIENT"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCategorie
        '
        Me.lblCategorie.BackColor = System.Drawing.Color.Transparent
        Me.lblCategorie.BorderColor = System.Drawing.Color.Black
        Me.lblCategorie.CanGrow = False
        Me.lblCategorie.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCategorie.ForeColor = System.Drawing.Color.Black
        Me.lblCategorie.Location = New System.Drawing.Point(133, 383)
        Me.lblCategorie.Name = "lblCategorie"
        Me.lblCategorie.Size = New System.Drawing.Size(533, 17)
        Me.lblCategorie.StylePriority.UseBackColor = False
        Me.lblCategorie.Text = "Catégorie"
        Me.lblCategorie.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblReferenceTire
        '
        Me.lblReferenceTire.BackColor = System.Drawing.Color.Transparent
        Me.lblReferenceTire.BorderColor = System.Drawing.Color.Black
        Me.lblReferenceTire.CanGrow = False
        Me.lblReferenceTire.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblReferenceTire.ForeColor = System.Drawing.Color.Black
        Me.lblReferenceTire.Location = New System.Drawing.Point(133, 367)
        Me.lblReferenceTire.Name = "lblReferenceTire"
        Me.lblReferenceTire.Size = New System.Drawing.Size(533, 17)
        Me.lblReferenceTire.StylePriority.UseBackColor = False
        Me.lblReferenceTire.Text = "Référence Tiré"
        Me.lblReferenceTire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblReferenceTireur
        '
        Me.lblReferenceTireur.BackColor = System.Drawing.Color.Transparent
        Me.lblReferenceTireur.BorderColor = System.Drawing.Color.Black
        Me.lblReferenceTireur.CanGrow = False
        Me.lblReferenceTireur.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblReferenceTireur.ForeColor = System.Drawing.Color.Black
        Me.lblReferenceTireur.Location = New System.Drawing.Point(133, 350)
        Me.lblReferenceTireur.Name = "lblReferenceTireur"
        Me.lblReferenceTireur.Size = New System.Drawing.Size(533, 17)
        Me.lblReferenceTireur.StylePriority.UseBackColor = False
        Me.lblReferenceTireur.Text = "Référence Tireur"
        Me.lblReferenceTireur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTelephone
        '
        Me.lblTelephone.BackColor = System.Drawing.Color.Transparent
        Me.lblTelephone.BorderColor = System.Drawing.Color.Black
        Me.lblTelephone.CanGrow = False
        Me.lblTelephone.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblTelephone.ForeColor = System.Drawing.Color.Black
        Me.lblTelephone.Location = New System.Drawing.Point(133, 125)
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblTelephone.Size = New System.Drawing.Size(533, 17)
        Me.lblTelephone.StylePriority.UseBackColor = False
        Me.lblTelephone.Text = "Téléphone"
        Me.lblTelephone.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCompteBancaire
        '
        Me.lblCompteBancaire.BackColor = System.Drawing.Color.Transparent
        Me.lblCompteBancaire.BorderColor = System.Drawing.Color.Black
        Me.lblCompteBancaire.CanGrow = False
        Me.lblCompteBancaire.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCompteBancaire.ForeColor = System.Drawing.Color.Black
        Me.lblCompteBancaire.Location = New System.Drawing.Point(133, 192)
        Me.lblCompteBancaire.Name = "lblCompteBancaire"
        Me.lblCompteBancaire.Size = New System.Drawing.Size(533, 19)
        Me.lblCompteBancaire.StylePriority.UseBackColor = False
        Me.lblCompteBancaire.Text = "Compte bancaire"
        Me.lblCompteBancaire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRaisonSociale
        '
        Me.lblRaisonSociale.BackColor = System.Drawing.Color.Transparent
        Me.lblRaisonSociale.BorderColor = System.Drawing.Color.Black
        Me.lblRaisonSociale.CanGrow = False
        Me.lblRaisonSociale.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblRaisonSociale.ForeColor = System.Drawing.Color.Black
        Me.lblRaisonSociale.Location = New System.Drawing.Point(133, 42)
        Me.lblRaisonSociale.Name = "lblRaisonSociale"
        Me.lblRaisonSociale.Size = New System.Drawing.Size(533, 17)
        Me.lblRaisonSociale.StylePriority.UseBackColor = False
        Me.lblRaisonSociale.Text = "Raison sociale"
        Me.lblRaisonSociale.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCodeClient
        '
        Me.lblCodeClient.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeClient.BorderColor = System.Drawing.Color.Black
        Me.lblCodeClient.CanGrow = False
        Me.lblCodeClient.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCodeClient.ForeColor = System.Drawing.Color.Black
        Me.lblCodeClient.Location = New System.Drawing.Point(133, 25)
        Me.lblCodeClient.Name = "lblCodeClient"
        Me.lblCodeClient.Size = New System.Drawing.Size(533, 17)
        Me.lblCodeClient.StylePriority.UseBackColor = False
        Me.lblCodeClient.Text = "Code client"
        Me.lblCodeClient.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateEcheance
        '
        Me.lblDateEcheance.BackColor = System.Drawing.Color.Transparent
        Me.lblDateEcheance.BorderColor = System.Drawing.Color.Black
        Me.lblDateEcheance.CanGrow = False
        Me.lblDateEcheance.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDateEcheance.ForeColor = System.Drawing.Color.Black
        Me.lblDateEcheance.Location = New System.Drawing.Point(133, 317)
        Me.lblDateEcheance.Name = "lblDateEcheance"
        Me.lblDateEcheance.Size = New System.Drawing.Size(533, 17)
        Me.lblDateEcheance.StylePriority.UseBackColor = False
        Me.lblDateEcheance.Text = "Date d'échéance"
        Me.lblDateEcheance.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAdresse
        '
        Me.lblAdresse.BackColor = System.Drawing.Color.Transparent
        Me.lblAdresse.BorderColor = System.Drawing.Color.Black
        Me.lblAdresse.CanGrow = False
        Me.lblAdresse.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblAdresse.ForeColor = System.Drawing.Color.Black
        Me.lblAdresse.Location = New System.Drawing.Point(133, 58)
        Me.lblAdresse.Multiline = True
        Me.lblAdresse.Name = "lblAdresse"
        Me.lblAdresse.Size = New System.Drawing.Size(533, 67)
        Me.lblAdresse.StylePriority.UseBackColor = False
        Me.lblAdresse.Text = "Adresse"
        Me.lblAdresse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRIB
        '
        Me.lblRIB.BackColor = System.Drawing.Color.Transparent
        Me.lblRIB.BorderColor = System.Drawing.Color.Black
        Me.lblRIB.CanGrow = False
        Me.lblRIB.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblRIB.ForeColor = System.Drawing.Color.Black
        Me.lblRIB.Location = New System.Drawing.Point(133, 208)
        Me.lblRIB.Name = "lblRIB"
        Me.lblRIB.Size = New System.Drawing.Size(533, 19)
        Me.lblRIB.StylePriority.UseBackColor = False
        Me.lblRIB.Text = "RIB"
        Me.lblRIB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAcceptation
        '
        Me.lblAcceptation.BackColor = System.Drawing.Color.Transparent
        Me.lblAcceptation.BorderColor = System.Drawing.Color.Black
        Me.lblAcceptation.CanGrow = False
        Me.lblAcceptation.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblAcceptation.ForeColor = System.Drawing.Color.Black
        Me.lblAcceptation.Location = New System.Drawing.Point(133, 333)
        Me.lblAcceptation.Name = "lblAcceptation"
        Me.lblAcceptation.Size = New System.Drawing.Size(533, 17)
        Me.lblAcceptation.StylePriority.UseBackColor = False
        Me.lblAcceptation.Text = "Acceptation"
        Me.lblAcceptation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontant
        '
        Me.lblMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblMontant.BorderColor = System.Drawing.Color.Black
        Me.lblMontant.CanGrow = False
        Me.lblMontant.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblMontant.ForeColor = System.Drawing.Color.Black
        Me.lblMontant.Location = New System.Drawing.Point(133, 283)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(533, 17)
        Me.lblMontant.StylePriority.UseBackColor = False
        Me.lblMontant.Text = "Montant"
        Me.lblMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEquivalent
        '
        Me.lblEquivalent.BackColor = System.Drawing.Color.Transparent
        Me.lblEquivalent.BorderColor = System.Drawing.Color.Black
        Me.lblEquivalent.CanGrow = False
        Me.lblEquivalent.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblEquivalent.ForeColor = System.Drawing.Color.Black
        Me.lblEquivalent.Location = New System.Drawing.Point(133, 300)
        Me.lblEquivalent.Name = "lblEquivalent"
        Me.lblEquivalent.Size = New System.Drawing.Size(533, 17)
        Me.lblEquivalent.StylePriority.UseBackColor = False
        Me.lblEquivalent.Text = "Equivalent"
        Me.lblEquivalent.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text40
        '
        Me.Text40.BackColor = System.Drawing.Color.Transparent
        Me.Text40.BorderColor = System.Drawing.Color.Black
        Me.Text40.CanGrow = False
        Me.Text40.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text40.ForeColor = System.Drawing.Color.Black
        Me.Text40.Location = New System.Drawing.Point(17, 383)
        Me.Text40.Name = "Text40"
        Me.Text40.Size = New System.Drawing.Size(118, 17)
        Me.Text40.StylePriority.UseBackColor = False
        Me.Text40.Text = "Catégorie :"
        Me.Text40.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text39
        '
        Me.Text39.BackColor = System.Drawing.Color.Transparent
        Me.Text39.BorderColor = System.Drawing.Color.Black
        Me.Text39.CanGrow = False
        Me.Text39.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text39.ForeColor = System.Drawing.Color.Black
        Me.Text39.Location = New System.Drawing.Point(17, 350)
        Me.Text39.Name = "Text39"
        Me.Text39.Size = New System.Drawing.Size(118, 17)
        Me.Text39.StylePriority.UseBackColor = False
        Me.Text39.Text = "Référence Tireur :"
        Me.Text39.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text38
        '
        Me.Text38.BackColor = System.Drawing.Color.Transparent
        Me.Text38.BorderColor = System.Drawing.Color.Black
        Me.Text38.CanGrow = False
        Me.Text38.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text38.ForeColor = System.Drawing.Color.Black
        Me.Text38.Location = New System.Drawing.Point(17, 367)
        Me.Text38.Name = "Text38"
        Me.Text38.Size = New System.Drawing.Size(118, 17)
        Me.Text38.StylePriority.UseBackColor = False
        Me.Text38.Text = "Référence Tiré :"
        Me.Text38.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text37
        '
        Me.Text37.BackColor = System.Drawing.Color.Transparent
        Me.Text37.BorderColor = System.Drawing.Color.Black
        Me.Text37.CanGrow = False
        Me.Text37.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text37.ForeColor = System.Drawing.Color.Black
        Me.Text37.Location = New System.Drawing.Point(17, 333)
        Me.Text37.Name = "Text37"
        Me.Text37.Size = New System.Drawing.Size(118, 17)
        Me.Text37.StylePriority.UseBackColor = False
        Me.Text37.Text = "Acceptation :"
        Me.Text37.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text36
        '
        Me.Text36.BackColor = System.Drawing.Color.Transparent
        Me.Text36.BorderColor = System.Drawing.Color.Black
        Me.Text36.CanGrow = False
        Me.Text36.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text36.ForeColor = System.Drawing.Color.Black
        Me.Text36.Location = New System.Drawing.Point(17, 317)
        Me.Text36.Name = "Text36"
        Me.Text36.Size = New System.Drawing.Size(118, 17)
        Me.Text36.StylePriority.UseBackColor = False
        Me.Text36.Text = "Date d'echéance : "
        Me.Text36.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text32
        '
        Me.Text32.BackColor = System.Drawing.Color.Transparent
        Me.Text32.BorderColor = System.Drawing.Color.Black
        Me.Text32.CanGrow = False
        Me.Text32.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text32.ForeColor = System.Drawing.Color.Black
        Me.Text32.Location = New System.Drawing.Point(17, 283)
        Me.Text32.Name = "Text32"
        Me.Text32.Size = New System.Drawing.Size(118, 33)
        Me.Text32.StylePriority.UseBackColor = False
        Me.Text32.Text = "Montant :"
        Me.Text32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text18
        '
        Me.Text18.BackColor = System.Drawing.Color.Transparent
        Me.Text18.BorderColor = System.Drawing.Color.Black
        Me.Text18.CanGrow = False
        Me.Text18.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text18.ForeColor = System.Drawing.Color.Black
        Me.Text18.Location = New System.Drawing.Point(17, 125)
        Me.Text18.Name = "Text18"
        Me.Text18.Size = New System.Drawing.Size(118, 17)
        Me.Text18.StylePriority.UseBackColor = False
        Me.Text18.Text = "Téléphone :"
        Me.Text18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text14
        '
        Me.Text14.BackColor = System.Drawing.Color.Transparent
        Me.Text14.BorderColor = System.Drawing.Color.Black
        Me.Text14.CanGrow = False
        Me.Text14.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text14.ForeColor = System.Drawing.Color.Black
        Me.Text14.Location = New System.Drawing.Point(17, 58)
        Me.Text14.Name = "Text14"
        Me.Text14.Size = New System.Drawing.Size(118, 67)
        Me.Text14.StylePriority.UseBackColor = False
        Me.Text14.Text = "Adresse :"
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(17, 208)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(118, 19)
        Me.Text13.StylePriority.UseBackColor = False
        Me.Text13.Text = "RIB :"
        Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.Transparent
        Me.Text12.BorderColor = System.Drawing.Color.Black
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.Location = New System.Drawing.Point(17, 192)
        Me.Text12.Name = "Text12"
        Me.Text12.Size = New System.Drawing.Size(118, 19)
        Me.Text12.StylePriority.UseBackColor = False
        Me.Text12.Text = "Compte Bancaire :"
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(17, 42)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(118, 17)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.Text = "Raison Sociale :"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(17, 25)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(118, 17)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.Text = "Code client : "
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box1
        '
        Me.Box1.BackColor = System.Drawing.Color.Transparent
        Me.Box1.BorderColor = System.Drawing.Color.Black
        Me.Box1.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box1.Location = New System.Drawing.Point(0, 8)
        Me.Box1.Name = "Box1"
        Me.Box1.Size = New System.Drawing.Size(667, 142)
        Me.Box1.StylePriority.UseBackColor = False
        Me.Box1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box2
        '
        Me.Box2.BackColor = System.Drawing.Color.Transparent
        Me.Box2.BorderColor = System.Drawing.Color.Black
        Me.Box2.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box2.Location = New System.Drawing.Point(0, 175)
        Me.Box2.Name = "Box2"
        Me.Box2.Size = New System.Drawing.Size(667, 67)
        Me.Box2.StylePriority.UseBackColor = False
        Me.Box2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box4
        '
        Me.Box4.BackColor = System.Drawing.Color.Transparent
        Me.Box4.BorderColor = System.Drawing.Color.Black
        Me.Box4.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box4.Location = New System.Drawing.Point(0, 267)
        Me.Box4.Name = "Box4"
        Me.Box4.Size = New System.Drawing.Size(667, 142)
        Me.Box4.StylePriority.UseBackColor = False
        Me.Box4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDate, Me.XrPageInfo1, Me.lblSociete, Me.lblDetailDeLEffet, Me.Box5})
        Me.PageHeader.Height = 86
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
        'lblSociete
        '
        Me.lblSociete.BackColor = System.Drawing.Color.Transparent
        Me.lblSociete.BorderColor = System.Drawing.Color.Black
        Me.lblSociete.CanGrow = False
        Me.lblSociete.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSociete.ForeColor = System.Drawing.Color.Black
        Me.lblSociete.Location = New System.Drawing.Point(0, 50)
        Me.lblSociete.Name = "lblSociete"
        Me.lblSociete.Size = New System.Drawing.Size(667, 25)
        Me.lblSociete.StylePriority.UseBackColor = False
        Me.lblSociete.StylePriority.UseTextAlignment = False
        Me.lblSociete.Text = "Société : Société"
        Me.lblSociete.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblDetailDeLEffet
        '
        Me.lblDetailDeLEffet.BackColor = System.Drawing.Color.Transparent
        Me.lblDetailDeLEffet.BorderColor = System.Drawing.Color.Black
        Me.lblDetailDeLEffet.CanGrow = False
        Me.lblDetailDeLEffet.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDetailDeLEffet.ForeColor = System.Drawing.Color.Black
        Me.lblDetailDeLEffet.Location = New System.Drawing.Point(0, 25)
        Me.lblDetailDeLEffet.Name = "lblDetailDeLEffet"
        Me.lblDetailDeLEffet.Size = New System.Drawing.Size(667, 25)
        Me.lblDetailDeLEffet.StylePriority.UseBackColor = False
        Me.lblDetailDeLEffet.StylePriority.UseTextAlignment = False
        Me.lblDetailDeLEffet.Text = "Détail de l'effet"
        Me.lblDetailDeLEffet.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Box5
        '
        Me.Box5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box5.BorderColor = System.Drawing.Color.Black
        Me.Box5.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box5.Location = New System.Drawing.Point(0, 25)
        Me.Box5.Name = "Box5"
        Me.Box5.Size = New System.Drawing.Size(667, 51)
        Me.Box5.StylePriority.UseBackColor = False
        Me.Box5.StylePriority.UseTextAlignment = False
        Me.Box5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text2})
        Me.PageFooter.Height = 27
        Me.PageFooter.Name = "PageFooter"
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(0, 17)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(667, 10)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.Text = "TURBO Suite Entreprise v2"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XR_PORT_EffetsStockDetail
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box4 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Box1 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblCategorie As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReferenceTire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReferenceTireur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTelephone As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCompteBancaire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRaisonSociale As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodeClient As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateEcheance As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAdresse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRIB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAcceptation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEquivalent As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text40 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text39 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text38 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text37 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text36 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text32 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents lblSociete As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDetailDeLEffet As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box5 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Protected WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel

#Region "Constructeur"

    ''' <summary>
    ''' InitializeComponent has to run before Text2 is assigned, because it is what creates the
    ''' label.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        Try
            InitializeComponent()

            ' Replaces the designer footer text with the product name, then translates the
            ' report's controls.
            Text2.Text = TurboDLL.General.gstrNomProduit
            'traduction------------------------
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Rebuilds the error message by dropping its last character and appending the class's
            ' short name, taken from ToString after the last dot. For example, "Erreur." becomes
            ' "Erreur dans la création de XR_PORT_EffetsStockDetail".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) + " dans la création de " + Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

#End Region

#Region "Evènements"

    ''' <summary>
    ''' Runs before the detail band and prepares the shared table, the cursor and the repeat count.
    ''' </summary>
    Private Sub XR_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        intParcourir = 0
        ' These settings make the detail band print once even without a data source, so the layout
        ' still appears when no row is found.
        Detail.RepeatCountOnEmptyDataSource = 1
        Detail.PrintOnEmptyDataSource = True

        Dim strSQL As String
        ' Filters EFFET on EFF_NUM using the element currently selected elsewhere in the
        ' application.
        strSQL = "SELECT * " _
            & "FROM EFFET " _
            & "WHERE EFF_NUM = " & General.gintIdElementSelectionne & ";"


        objDataTable = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' When there is no table or no row, the alert shows the query text and the handler stops.
        ' The repeat count stays 1, the date and company keep their designer text, and
        ' Detail_BeforePrint leaves the labels unchanged.
        If objDataTable Is Nothing OrElse objDataTable.Rows.Count = 0 Then
            Alerte1.AlerteAfficherMessage(8108, strSQL, "", "")
            Exit Sub
        End If

        ' The band repeats once per fetched row, and each pass prints the next one. For example, 2
        ' rows give two printed copies of the detail block.
        Me.Detail.RepeatCountOnEmptyDataSource = objDataTable.Rows.Count

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblSociete.Text = TurboDLL.General.Traduire("Société :") + " " + TurboDLL.General.gstrSocieteSelectionne

    End Sub

    ''' <summary>
    ''' Fills the labels from the current row on each repetition of the detail band.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        ' Guards against a failed query and against more repetitions than rows.
        If objDataTable Is Nothing OrElse intParcourir >= objDataTable.Rows.Count Then
            Exit Sub
        End If

        lblCodeClient.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir).Item("CLI_CODE"), False, True)
        lblRaisonSociale.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir).Item("EFF_RS"), False, True)
        ' Without a second address line the address prints on two lines, street then postcode and
        ' city; otherwise it prints on three.
        If TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir).Item("EFF_AD2"), False, True) = "" Then
            lblAdresse.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir).Item("EFF_AD1"), False, True) & vbCrLf & TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir).Item("EFF_CP"), False, True) & " " & TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir).Item("EFF_VILLE"), False, True)
        Else
            lblAdresse.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir).Item("EFF_AD1"), False, True) & vbCrLf & TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir).Item("EFF_AD2"), False, True) & vbCrLf & TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir).Item("EFF_CP"), False, True) & " " & TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir).Item("EFF_VILLE"), False, True)
        End If
        ' The telephone label is always printed blank.
        lblTelephone.Text = ""
        lblCompteBancaire.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir).Item("EFF_AGENCE"), False, True)
        ' Joins the four bank fields with single spaces into one RIB line.
        lblRIB.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir).Item("EFF_CB"), False, True) & " " & TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir).Item("EFF_CG"), False, True) & " " & TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir).Item("EFF_COMPTE"), False, True) & " " & TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir).Item("EFF_CLERIB"), False, True)
        ' Two decimals with group separators, using the current culture's symbols, followed by "
        ' EUR".
        lblMontant.Text = Format(TurboDLL.General.TransformeCDbl(objDataTable.Rows(intParcourir).Item("EFF_MONTANT"), 0.0R), "###,###,###,###,###,##0.00") + " EUR"
        If General.gblnAfficherEquivalent Then
            ' Applies a fixed factor of 6.55957 to the amount. For example, 100 gives 655.957,
            ' which is printed rounded to 655.96 followed by " FRF".
            lblEquivalent.Text = "Equivalent à " & Format(TurboDLL.General.TransformeCDbl(objDataTable.Rows(intParcourir).Item("EFF_MONTANT"), 0.0R) * 6.55957, "###,###,###,###,###,##0.00") + " FRF"
        Else
            lblEquivalent.Text = ""
        End If
        ' An empty due date prints "Effet à vue"; otherwise the stored value is formatted as
        ' day/month/year.
        If TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir).Item("EFF_ECHEANCE"), False, True) = "" Then
            lblDateEcheance.Text = "Effet à vue"
        Else
            lblDateEcheance.Text = Format(objDataTable.Rows(intParcourir).Item("EFF_ECHEANCE"), "dd/MM/yyyy")
        End If
        ' Codes 0 to 3 each map to one wording. Any other value leaves the label unchanged,
        ' showing either its designer text or the previous row's wording.
        If TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir).Item("EFF_ACCEPT"), False, True) = "0" Then
            lblAcceptation.Text = "Non accepté"
        End If
        If TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir).Item("EFF_ACCEPT"), False, True) = "1" Then
            lblAcceptation.Text = "Accepté"
        End If
        If TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir).Item("EFF_ACCEPT"), False, True) = "2" Then
            lblAcceptation.Text = "Billet à ordre"
        End If
        If TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir).Item("EFF_ACCEPT"), False, True) = "3" Then
            lblAcceptation.Text = "En Attente"
        End If

        lblReferenceTireur.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir).Item("EFF_REFTIREUR"), False, True)
        lblReferenceTire.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir).Item("EFF_REFTIRE"), False, True)
        lblCategorie.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir).Item("EFF_CATEGORIE"), False, True)

        ' Moves the cursor forward so the next repetition of the band reads the following row.
        intParcourir += 1

    End Sub

#End Region

End Class

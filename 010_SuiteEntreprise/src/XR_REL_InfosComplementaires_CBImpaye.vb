' Prints a statement of unpaid bank-card transactions for one file. BeforePrint selects the
' supplied table's rows whose NOM_FICHIER matches the file name, and a shared cursor,
' intLigneFichier, walks through them. The report has no data source, so the zero-height Detail
' band is set to repeat, and each repeat drives the nested detail bands. Their BeforePrint
' handlers read the row under the cursor and advance it. A "10" row saves statement header data, a
' "44" row fills the line labels, and a "49" row switches to the closing line and page break,
' while the page header copies the saved header data into its labels.
Imports DevExpress.XtraReports.UI
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class XR_REL_InfosComplementaires_CBImpaye
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' InitializeComponent never assigns components, so it stays Nothing and only the base
        ' Dispose does any work.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Microsoft Reports Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Microsoft Reports Designer
    'It can be modified using the Microsoft Reports Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtTitre = New DevExpress.XtraReports.UI.XRLabel()
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PH_NOM_FICHIER = New DevExpress.XtraReports.UI.XRLabel()
        Me.PH_DATE_RECEPTION = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PH_BANQUE = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PH_DOMICILIATION_BANCAIRE = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PH_NUMERO_RELEVE = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.txtfooter = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine()
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblPorteur = New DevExpress.XtraReports.UI.XRLabel()
        Me.LblDateVente = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNatureImpaye = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblInfosAdd = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRefDossier = New DevExpress.XtraReports.UI.XRLabel()
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl()
        Me.XrLine4 = New DevExpress.XtraReports.UI.XRLine()
        Me.lblDateimpaye = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblReseau = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblinterbancaire = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblopposition = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMontant = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCodeImpaye = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.DT_REF_DOSSIER = New DevExpress.XtraReports.UI.XRLabel()
        Me.DT_NATURE_IMPAYE = New DevExpress.XtraReports.UI.XRLabel()
        Me.DT_INFOS_ADD = New DevExpress.XtraReports.UI.XRLabel()
        Me.DT_DATE_VENTE = New DevExpress.XtraReports.UI.XRLabel()
        Me.DT_NUMERO_CARTE = New DevExpress.XtraReports.UI.XRLabel()
        Me.DT_IMPAYE = New DevExpress.XtraReports.UI.XRLabel()
        Me.DT_RESEAU = New DevExpress.XtraReports.UI.XRLabel()
        Me.DT_SIRET = New DevExpress.XtraReports.UI.XRLabel()
        Me.DT_OPPOSITION = New DevExpress.XtraReports.UI.XRLabel()
        Me.DT_MONTANT_IMPAYE = New DevExpress.XtraReports.UI.XRLabel()
        Me.DT_CODE_IMPAYE = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrCrossBandLine1 = New DevExpress.XtraReports.UI.XRCrossBandLine()
        Me.Detail2 = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrCrossBandLine2 = New DevExpress.XtraReports.UI.XRCrossBandLine()
        Me.DetailReport1 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailReport2 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail3 = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.KeepTogetherWithDetailReports = True
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.txtTitre, Me.Box2, Me.XrLabel1, Me.PH_NOM_FICHIER, Me.PH_DATE_RECEPTION, Me.XrLabel13, Me.XrLabel3, Me.PH_BANQUE, Me.XrLabel4, Me.PH_DOMICILIATION_BANCAIRE, Me.XrLabel7, Me.PH_NUMERO_RELEVE})
        Me.PageHeader.Height = 186
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageHeader.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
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
        'txtTitre
        '
        Me.txtTitre.BackColor = System.Drawing.Color.Transparent
        Me.txtTitre.BorderColor = System.Drawing.Color.Black
        Me.txtTitre.CanGrow = False
        Me.txtTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtTitre.ForeColor = System.Drawing.Color.Black
        Me.txtTitre.Location = New System.Drawing.Point(0, 25)
        Me.txtTitre.Name = "txtTitre"
        Me.txtTitre.Size = New System.Drawing.Size(667, 25)
        Me.txtTitre.StylePriority.UseBackColor = False
        Me.txtTitre.StylePriority.UseTextAlignment = False
        Me.txtTitre.Text = "Relevé Impayés Carte Bancaire"
        Me.txtTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Box2
        '
        Me.Box2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box2.BorderColor = System.Drawing.Color.Black
        Me.Box2.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box2.Location = New System.Drawing.Point(0, 25)
        Me.Box2.Name = "Box2"
        Me.Box2.Size = New System.Drawing.Size(667, 25)
        Me.Box2.StylePriority.UseBackColor = False
        Me.Box2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel1
        '
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel1.Location = New System.Drawing.Point(0, 58)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.Size = New System.Drawing.Size(92, 17)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "Fichier analysé :"
        '
        'PH_NOM_FICHIER
        '
        Me.PH_NOM_FICHIER.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_NOM_FICHIER.Location = New System.Drawing.Point(150, 58)
        Me.PH_NOM_FICHIER.Name = "PH_NOM_FICHIER"
        Me.PH_NOM_FICHIER.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_NOM_FICHIER.Size = New System.Drawing.Size(510, 17)
        Me.PH_NOM_FICHIER.StylePriority.UseFont = False
        Me.PH_NOM_FICHIER.Text = "NOM_FICHIER"
        '
        'PH_DATE_RECEPTION
        '
        Me.PH_DATE_RECEPTION.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_DATE_RECEPTION.Location = New System.Drawing.Point(150, 83)
        Me.PH_DATE_RECEPTION.Name = "PH_DATE_RECEPTION"
        Me.PH_DATE_RECEPTION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_DATE_RECEPTION.Size = New System.Drawing.Size(510, 17)
        Me.PH_DATE_RECEPTION.StylePriority.UseFont = False
        Me.PH_DATE_RECEPTION.Text = "DATE_RECEPTION"
        '
        'XrLabel13
        '
        Me.XrLabel13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel13.Location = New System.Drawing.Point(0, 83)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel13.Size = New System.Drawing.Size(92, 17)
        Me.XrLabel13.StylePriority.UseFont = False
        Me.XrLabel13.Text = "Reçu le :"
        '
        'XrLabel3
        '
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel3.Location = New System.Drawing.Point(2, 107)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.Size = New System.Drawing.Size(92, 17)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.Text = "Banque : "
        '
        'PH_BANQUE
        '
        Me.PH_BANQUE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_BANQUE.Location = New System.Drawing.Point(152, 107)
        Me.PH_BANQUE.Name = "PH_BANQUE"
        Me.PH_BANQUE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_BANQUE.Size = New System.Drawing.Size(516, 17)
        Me.PH_BANQUE.StylePriority.UseFont = False
        Me.PH_BANQUE.Text = "BANQUE"
        '
        'XrLabel4
        '
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel4.Location = New System.Drawing.Point(2, 132)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.Size = New System.Drawing.Size(131, 17)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.Text = "Domiciliation Bancaire :"
        '
        'PH_DOMICILIATION_BANCAIRE
        '
        Me.PH_DOMICILIATION_BANCAIRE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_DOMICILIATION_BANCAIRE.Location = New System.Drawing.Point(152, 132)
        Me.PH_DOMICILIATION_BANCAIRE.Name = "PH_DOMICILIATION_BANCAIRE"
        Me.PH_DOMICILIATION_BANCAIRE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_DOMICILIATION_BANCAIRE.Size = New System.Drawing.Size(506, 17)
        Me.PH_DOMICILIATION_BANCAIRE.StylePriority.UseFont = False
        Me.PH_DOMICILIATION_BANCAIRE.Text = "DOMICILIATION_BANCAIRE"
        '
        'XrLabel7
        '
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel7.Location = New System.Drawing.Point(2, 157)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel7.Size = New System.Drawing.Size(131, 17)
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.Text = "N° Relevé :"
        '
        'PH_NUMERO_RELEVE
        '
        Me.PH_NUMERO_RELEVE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_NUMERO_RELEVE.Location = New System.Drawing.Point(152, 157)
        Me.PH_NUMERO_RELEVE.Name = "PH_NUMERO_RELEVE"
        Me.PH_NUMERO_RELEVE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_NUMERO_RELEVE.Size = New System.Drawing.Size(506, 17)
        Me.PH_NUMERO_RELEVE.StylePriority.UseFont = False
        Me.PH_NUMERO_RELEVE.Text = "NUMERO_RELEVE"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtfooter, Me.XrLine2})
        Me.PageFooter.Height = 48
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageFooter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtfooter
        '
        Me.txtfooter.BackColor = System.Drawing.Color.Transparent
        Me.txtfooter.BorderColor = System.Drawing.Color.Black
        Me.txtfooter.CanGrow = False
        Me.txtfooter.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtfooter.ForeColor = System.Drawing.Color.Black
        Me.txtfooter.Location = New System.Drawing.Point(0, 25)
        Me.txtfooter.Name = "txtfooter"
        Me.txtfooter.Size = New System.Drawing.Size(666, 15)
        Me.txtfooter.StylePriority.UseBackColor = False
        Me.txtfooter.Text = "TURBO Suite Entreprise v2"
        Me.txtfooter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLine2
        '
        Me.XrLine2.Location = New System.Drawing.Point(0, 0)
        Me.XrLine2.Name = "XrLine2"
        Me.XrLine2.Size = New System.Drawing.Size(667, 2)
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblPorteur, Me.LblDateVente, Me.lblNatureImpaye, Me.lblInfosAdd, Me.lblRefDossier, Me.Box3, Me.XrLine4, Me.lblDateimpaye, Me.lblReseau, Me.lblinterbancaire, Me.lblopposition, Me.lblMontant, Me.lblCodeImpaye})
        Me.GroupHeader1.Height = 67
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.RepeatEveryPage = True
        '
        'lblPorteur
        '
        Me.lblPorteur.BackColor = System.Drawing.Color.Transparent
        Me.lblPorteur.BorderColor = System.Drawing.Color.Black
        Me.lblPorteur.CanGrow = False
        Me.lblPorteur.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.lblPorteur.ForeColor = System.Drawing.Color.Black
        Me.lblPorteur.Location = New System.Drawing.Point(161, 7)
        Me.lblPorteur.Name = "lblPorteur"
        Me.lblPorteur.Size = New System.Drawing.Size(100, 10)
        Me.lblPorteur.StylePriority.UseBackColor = False
        Me.lblPorteur.StylePriority.UseFont = False
        Me.lblPorteur.StylePriority.UseTextAlignment = False
        Me.lblPorteur.Text = "N° Porteur"
        Me.lblPorteur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'LblDateVente
        '
        Me.LblDateVente.BackColor = System.Drawing.Color.Transparent
        Me.LblDateVente.BorderColor = System.Drawing.Color.Black
        Me.LblDateVente.CanGrow = False
        Me.LblDateVente.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.LblDateVente.ForeColor = System.Drawing.Color.Black
        Me.LblDateVente.Location = New System.Drawing.Point(8, 6)
        Me.LblDateVente.Name = "LblDateVente"
        Me.LblDateVente.Size = New System.Drawing.Size(77, 10)
        Me.LblDateVente.StylePriority.UseBackColor = False
        Me.LblDateVente.StylePriority.UseFont = False
        Me.LblDateVente.StylePriority.UseTextAlignment = False
        Me.LblDateVente.Text = "Date de vente"
        Me.LblDateVente.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblNatureImpaye
        '
        Me.lblNatureImpaye.BackColor = System.Drawing.Color.Transparent
        Me.lblNatureImpaye.BorderColor = System.Drawing.Color.Black
        Me.lblNatureImpaye.CanGrow = False
        Me.lblNatureImpaye.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.lblNatureImpaye.ForeColor = System.Drawing.Color.Black
        Me.lblNatureImpaye.Location = New System.Drawing.Point(270, 6)
        Me.lblNatureImpaye.Name = "lblNatureImpaye"
        Me.lblNatureImpaye.Size = New System.Drawing.Size(109, 10)
        Me.lblNatureImpaye.StylePriority.UseBackColor = False
        Me.lblNatureImpaye.StylePriority.UseFont = False
        Me.lblNatureImpaye.StylePriority.UseTextAlignment = False
        Me.lblNatureImpaye.Text = "Nature de l'impayé"
        Me.lblNatureImpaye.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblInfosAdd
        '
        Me.lblInfosAdd.BackColor = System.Drawing.Color.Transparent
        Me.lblInfosAdd.BorderColor = System.Drawing.Color.Black
        Me.lblInfosAdd.CanGrow = False
        Me.lblInfosAdd.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.lblInfosAdd.ForeColor = System.Drawing.Color.Black
        Me.lblInfosAdd.Location = New System.Drawing.Point(384, 25)
        Me.lblInfosAdd.Name = "lblInfosAdd"
        Me.lblInfosAdd.Size = New System.Drawing.Size(211, 10)
        Me.lblInfosAdd.StylePriority.UseBackColor = False
        Me.lblInfosAdd.StylePriority.UseFont = False
        Me.lblInfosAdd.StylePriority.UseTextAlignment = False
        Me.lblInfosAdd.Text = "Informations Additionnelles"
        Me.lblInfosAdd.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblRefDossier
        '
        Me.lblRefDossier.BackColor = System.Drawing.Color.Transparent
        Me.lblRefDossier.BorderColor = System.Drawing.Color.Black
        Me.lblRefDossier.CanGrow = False
        Me.lblRefDossier.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.lblRefDossier.ForeColor = System.Drawing.Color.Black
        Me.lblRefDossier.Location = New System.Drawing.Point(95, 7)
        Me.lblRefDossier.Name = "lblRefDossier"
        Me.lblRefDossier.Size = New System.Drawing.Size(57, 10)
        Me.lblRefDossier.StylePriority.UseBackColor = False
        Me.lblRefDossier.StylePriority.UseFont = False
        Me.lblRefDossier.StylePriority.UseTextAlignment = False
        Me.lblRefDossier.Text = "Réf. dossier"
        Me.lblRefDossier.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Box3
        '
        Me.Box3.BackColor = System.Drawing.Color.Transparent
        Me.Box3.BorderColor = System.Drawing.Color.Black
        Me.Box3.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box3.Location = New System.Drawing.Point(0, 0)
        Me.Box3.Name = "Box3"
        Me.Box3.Size = New System.Drawing.Size(663, 50)
        Me.Box3.StylePriority.UseBackColor = False
        Me.Box3.StylePriority.UseTextAlignment = False
        Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLine4
        '
        Me.XrLine4.Location = New System.Drawing.Point(3, 55)
        Me.XrLine4.Name = "XrLine4"
        Me.XrLine4.Size = New System.Drawing.Size(661, 2)
        '
        'lblDateimpaye
        '
        Me.lblDateimpaye.BackColor = System.Drawing.Color.Transparent
        Me.lblDateimpaye.BorderColor = System.Drawing.Color.Black
        Me.lblDateimpaye.CanGrow = False
        Me.lblDateimpaye.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.lblDateimpaye.ForeColor = System.Drawing.Color.Black
        Me.lblDateimpaye.Location = New System.Drawing.Point(8, 24)
        Me.lblDateimpaye.Name = "lblDateimpaye"
        Me.lblDateimpaye.Size = New System.Drawing.Size(77, 10)
        Me.lblDateimpaye.StylePriority.UseBackColor = False
        Me.lblDateimpaye.StylePriority.UseFont = False
        Me.lblDateimpaye.StylePriority.UseTextAlignment = False
        Me.lblDateimpaye.Text = "Date impayé"
        Me.lblDateimpaye.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblReseau
        '
        Me.lblReseau.BackColor = System.Drawing.Color.Transparent
        Me.lblReseau.BorderColor = System.Drawing.Color.Black
        Me.lblReseau.CanGrow = False
        Me.lblReseau.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.lblReseau.ForeColor = System.Drawing.Color.Black
        Me.lblReseau.Location = New System.Drawing.Point(95, 25)
        Me.lblReseau.Name = "lblReseau"
        Me.lblReseau.Size = New System.Drawing.Size(57, 10)
        Me.lblReseau.StylePriority.UseBackColor = False
        Me.lblReseau.StylePriority.UseFont = False
        Me.lblReseau.StylePriority.UseTextAlignment = False
        Me.lblReseau.Text = "Réseau"
        Me.lblReseau.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblinterbancaire
        '
        Me.lblinterbancaire.BackColor = System.Drawing.Color.Transparent
        Me.lblinterbancaire.BorderColor = System.Drawing.Color.Black
        Me.lblinterbancaire.CanGrow = False
        Me.lblinterbancaire.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.lblinterbancaire.ForeColor = System.Drawing.Color.Black
        Me.lblinterbancaire.Location = New System.Drawing.Point(161, 24)
        Me.lblinterbancaire.Name = "lblinterbancaire"
        Me.lblinterbancaire.Size = New System.Drawing.Size(101, 10)
        Me.lblinterbancaire.StylePriority.UseBackColor = False
        Me.lblinterbancaire.StylePriority.UseFont = False
        Me.lblinterbancaire.StylePriority.UseTextAlignment = False
        Me.lblinterbancaire.Text = "Identifiant Interbancaire"
        Me.lblinterbancaire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblopposition
        '
        Me.lblopposition.BackColor = System.Drawing.Color.Transparent
        Me.lblopposition.BorderColor = System.Drawing.Color.Black
        Me.lblopposition.CanGrow = False
        Me.lblopposition.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.lblopposition.ForeColor = System.Drawing.Color.Black
        Me.lblopposition.Location = New System.Drawing.Point(270, 25)
        Me.lblopposition.Name = "lblopposition"
        Me.lblopposition.Size = New System.Drawing.Size(42, 10)
        Me.lblopposition.StylePriority.UseBackColor = False
        Me.lblopposition.StylePriority.UseFont = False
        Me.lblopposition.StylePriority.UseTextAlignment = False
        Me.lblopposition.Text = "Opposition"
        Me.lblopposition.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblMontant
        '
        Me.lblMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblMontant.BorderColor = System.Drawing.Color.Black
        Me.lblMontant.CanGrow = False
        Me.lblMontant.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.lblMontant.ForeColor = System.Drawing.Color.Black
        Me.lblMontant.Location = New System.Drawing.Point(320, 25)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(60, 10)
        Me.lblMontant.StylePriority.UseBackColor = False
        Me.lblMontant.StylePriority.UseFont = False
        Me.lblMontant.StylePriority.UseTextAlignment = False
        Me.lblMontant.Text = "Montant impayé"
        Me.lblMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblCodeImpaye
        '
        Me.lblCodeImpaye.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeImpaye.BorderColor = System.Drawing.Color.Black
        Me.lblCodeImpaye.CanGrow = False
        Me.lblCodeImpaye.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.lblCodeImpaye.ForeColor = System.Drawing.Color.Black
        Me.lblCodeImpaye.Location = New System.Drawing.Point(384, 6)
        Me.lblCodeImpaye.Name = "lblCodeImpaye"
        Me.lblCodeImpaye.Size = New System.Drawing.Size(211, 10)
        Me.lblCodeImpaye.StylePriority.UseBackColor = False
        Me.lblCodeImpaye.StylePriority.UseFont = False
        Me.lblCodeImpaye.StylePriority.UseTextAlignment = False
        Me.lblCodeImpaye.Text = "Code impayé"
        Me.lblCodeImpaye.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLine1
        '
        Me.XrLine1.Location = New System.Drawing.Point(3, 0)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.Size = New System.Drawing.Size(661, 2)
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DT_REF_DOSSIER, Me.DT_NATURE_IMPAYE, Me.DT_INFOS_ADD, Me.DT_DATE_VENTE, Me.DT_NUMERO_CARTE, Me.DT_IMPAYE, Me.DT_RESEAU, Me.DT_SIRET, Me.DT_OPPOSITION, Me.DT_MONTANT_IMPAYE, Me.DT_CODE_IMPAYE})
        Me.Detail1.Height = 33
        Me.Detail1.KeepTogether = True
        Me.Detail1.Name = "Detail1"
        Me.Detail1.Visible = False
        '
        'DT_REF_DOSSIER
        '
        Me.DT_REF_DOSSIER.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_REF_DOSSIER.Location = New System.Drawing.Point(94, 2)
        Me.DT_REF_DOSSIER.Name = "DT_REF_DOSSIER"
        Me.DT_REF_DOSSIER.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_REF_DOSSIER.Size = New System.Drawing.Size(57, 10)
        Me.DT_REF_DOSSIER.StylePriority.UseFont = False
        Me.DT_REF_DOSSIER.Text = "DT_REF_DOSSIER"
        '
        'DT_NATURE_IMPAYE
        '
        Me.DT_NATURE_IMPAYE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_NATURE_IMPAYE.Location = New System.Drawing.Point(270, 1)
        Me.DT_NATURE_IMPAYE.Name = "DT_NATURE_IMPAYE"
        Me.DT_NATURE_IMPAYE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_NATURE_IMPAYE.Size = New System.Drawing.Size(109, 10)
        Me.DT_NATURE_IMPAYE.StylePriority.UseFont = False
        Me.DT_NATURE_IMPAYE.Text = "DT_NATURE_IMPAYE"
        '
        'DT_INFOS_ADD
        '
        Me.DT_INFOS_ADD.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_INFOS_ADD.Location = New System.Drawing.Point(384, 17)
        Me.DT_INFOS_ADD.Multiline = True
        Me.DT_INFOS_ADD.Name = "DT_INFOS_ADD"
        Me.DT_INFOS_ADD.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_INFOS_ADD.Size = New System.Drawing.Size(211, 10)
        Me.DT_INFOS_ADD.StylePriority.UseFont = False
        Me.DT_INFOS_ADD.Text = "DT_INFOS_ADD"
        '
        'DT_DATE_VENTE
        '
        Me.DT_DATE_VENTE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_DATE_VENTE.Location = New System.Drawing.Point(6, 1)
        Me.DT_DATE_VENTE.Name = "DT_DATE_VENTE"
        Me.DT_DATE_VENTE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_DATE_VENTE.Size = New System.Drawing.Size(78, 10)
        Me.DT_DATE_VENTE.StylePriority.UseFont = False
        Me.DT_DATE_VENTE.Text = "DT_DATE_VENTE"
        '
        'DT_NUMERO_CARTE
        '
        Me.DT_NUMERO_CARTE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_NUMERO_CARTE.Location = New System.Drawing.Point(160, 2)
        Me.DT_NUMERO_CARTE.Name = "DT_NUMERO_CARTE"
        Me.DT_NUMERO_CARTE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_NUMERO_CARTE.Size = New System.Drawing.Size(105, 10)
        Me.DT_NUMERO_CARTE.StylePriority.UseFont = False
        Me.DT_NUMERO_CARTE.Text = "DT_NUMERO_CARTE"
        '
        'DT_IMPAYE
        '
        Me.DT_IMPAYE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_IMPAYE.Location = New System.Drawing.Point(7, 16)
        Me.DT_IMPAYE.Name = "DT_IMPAYE"
        Me.DT_IMPAYE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_IMPAYE.Size = New System.Drawing.Size(77, 10)
        Me.DT_IMPAYE.StylePriority.UseFont = False
        Me.DT_IMPAYE.Text = "DT_IMPAYE"
        '
        'DT_RESEAU
        '
        Me.DT_RESEAU.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_RESEAU.Location = New System.Drawing.Point(94, 16)
        Me.DT_RESEAU.Name = "DT_RESEAU"
        Me.DT_RESEAU.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_RESEAU.Size = New System.Drawing.Size(57, 10)
        Me.DT_RESEAU.StylePriority.UseFont = False
        Me.DT_RESEAU.Text = "DT_RESEAU"
        '
        'DT_SIRET
        '
        Me.DT_SIRET.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_SIRET.Location = New System.Drawing.Point(160, 17)
        Me.DT_SIRET.Name = "DT_SIRET"
        Me.DT_SIRET.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_SIRET.Size = New System.Drawing.Size(105, 10)
        Me.DT_SIRET.StylePriority.UseFont = False
        Me.DT_SIRET.Text = "DT_SIRET"
        '
        'DT_OPPOSITION
        '
        Me.DT_OPPOSITION.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_OPPOSITION.Location = New System.Drawing.Point(270, 17)
        Me.DT_OPPOSITION.Name = "DT_OPPOSITION"
        Me.DT_OPPOSITION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_OPPOSITION.Size = New System.Drawing.Size(42, 10)
        Me.DT_OPPOSITION.StylePriority.UseFont = False
        Me.DT_OPPOSITION.Text = "DT_OPPOSITION"
        '
        'DT_MONTANT_IMPAYE
        '
        Me.DT_MONTANT_IMPAYE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_MONTANT_IMPAYE.Location = New System.Drawing.Point(320, 17)
        Me.DT_MONTANT_IMPAYE.Name = "DT_MONTANT_IMPAYE"
        Me.DT_MONTANT_IMPAYE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_MONTANT_IMPAYE.Size = New System.Drawing.Size(60, 10)
        Me.DT_MONTANT_IMPAYE.StylePriority.UseFont = False
        Me.DT_MONTANT_IMPAYE.Text = "DT_MONTANT_IMPAYE"
        '
        'DT_CODE_IMPAYE
        '
        Me.DT_CODE_IMPAYE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_CODE_IMPAYE.Location = New System.Drawing.Point(385, 1)
        Me.DT_CODE_IMPAYE.Multiline = True
        Me.DT_CODE_IMPAYE.Name = "DT_CODE_IMPAYE"
        Me.DT_CODE_IMPAYE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_CODE_IMPAYE.Size = New System.Drawing.Size(211, 10)
        Me.DT_CODE_IMPAYE.StylePriority.UseFont = False
        Me.DT_CODE_IMPAYE.Text = "DT_CODE_IMPAYE"
        '
        'XrCrossBandLine1
        '
        Me.XrCrossBandLine1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandLine1.EndBand = Me.Detail2
        Me.XrCrossBandLine1.EndPoint = New System.Drawing.Point(663, 1)
        Me.XrCrossBandLine1.Name = "XrCrossBandLine1"
        Me.XrCrossBandLine1.StartBand = Me.GroupHeader1
        Me.XrCrossBandLine1.StartPoint = New System.Drawing.Point(663, 57)
        Me.XrCrossBandLine1.Width = 1
        '
        'Detail2
        '
        Me.Detail2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLine1})
        Me.Detail2.Height = 4
        Me.Detail2.Name = "Detail2"
        '
        'XrCrossBandLine2
        '
        Me.XrCrossBandLine2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandLine2.EndBand = Me.Detail2
        Me.XrCrossBandLine2.EndPoint = New System.Drawing.Point(2, 0)
        Me.XrCrossBandLine2.Name = "XrCrossBandLine2"
        Me.XrCrossBandLine2.StartBand = Me.GroupHeader1
        Me.XrCrossBandLine2.StartPoint = New System.Drawing.Point(2, 56)
        Me.XrCrossBandLine2.Width = 1
        '
        'DetailReport1
        '
        Me.DetailReport1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail2})
        Me.DetailReport1.Level = 1
        Me.DetailReport1.Name = "DetailReport1"
        '
        'DetailReport2
        '
        Me.DetailReport2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail3})
        Me.DetailReport2.Level = 2
        Me.DetailReport2.Name = "DetailReport2"
        '
        'Detail3
        '
        Me.Detail3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageBreak1})
        Me.Detail3.Height = 2
        Me.Detail3.Name = "Detail3"
        '
        'XrPageBreak1
        '
        Me.XrPageBreak1.Location = New System.Drawing.Point(0, 0)
        Me.XrPageBreak1.Name = "XrPageBreak1"
        '
        'XR_REL_InfosComplementaires_CB
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeader1, Me.DetailReport, Me.DetailReport1, Me.DetailReport2})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandLine1, Me.XrCrossBandLine2})
        Me.Margins = New System.Drawing.Printing.Margins(100, 58, 100, 100)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.SnapToGrid = False
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_NOM_FICHIER As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_DATE_RECEPTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Box3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblPorteur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LblDateVente As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtfooter As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_BANQUE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_DOMICILIATION_BANCAIRE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNatureImpaye As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblInfosAdd As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRefDossier As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine4 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrCrossBandLine1 As DevExpress.XtraReports.UI.XRCrossBandLine
    Friend WithEvents XrCrossBandLine2 As DevExpress.XtraReports.UI.XRCrossBandLine
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_NUMERO_RELEVE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_NUMERO_CARTE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_REF_DOSSIER As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_NATURE_IMPAYE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_DATE_VENTE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReport1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail3 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents DT_IMPAYE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_RESEAU As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_SIRET As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_OPPOSITION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_MONTANT_IMPAYE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateimpaye As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReseau As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblinterbancaire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblopposition As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodeImpaye As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_CODE_IMPAYE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_INFOS_ADD As DevExpress.XtraReports.UI.XRLabel

#Region "Constructeur"

    ''' <summary>
    ''' Only stores the table and file name; the table is not read until the report's BeforePrint
    ''' filters it.
    ''' </summary>
    Public Sub New(ByVal dtDataTableTraitementPP As DataTable, ByVal strNomFichierPP As String)
        MyBase.New()

        Try
            ' Cet appel est requis par le concepteur.
            InitializeComponent()

            ' Used as the filter key in BeforePrint, then overwritten by sub_entete_BackupInfos
            ' with the matching row's NOM_FICHIER, which is the same value.
            entete_strNomFichier = strNomFichierPP

            ' Ajoutez une initialisation quelconque après l'appel InitializeComponent()
            dtDataTableTraitement = dtDataTableTraitementPP

            ' Afficher le texte de l'entreprise
            txtfooter.Text = gstrNomProduit

            ' Traduire le rapport
            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Drops the last character of the inner message and appends the text after the last
            ' dot of Me.ToString, e.g. "Valeur invalide." becomes "Valeur invalide dans la
            ' création de …".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

#End Region

#Region "Attributs"

    ''' <summary>
    ''' Header values saved from a row by sub_entete_BackupInfos and later copied to the page header
    ''' labels by sub_entete_RemplirInfos, so the header can show them after the cursor has moved
    ''' on.
    ''' </summary>
    Private entete_strNomFichier As String = Nothing
    Private entete_DateReception As Date = Nothing
    Private entete_strDomiciliationBancaire As String = Nothing
    Private entete_strBanque As String = Nothing
    Private entete_strNumeroReleve As String = Nothing

    Private intIDReleve As Integer = -1
    ''' <summary>
    ''' Index into drLignesFichierComplet of the row the next handler reads; shared by every
    ''' BeforePrint handler below.
    ''' </summary>
    Private intLigneFichier As Integer = -1

    'ListeTableTraitement
    Private dtDataTableTraitement As DataTable = Nothing

    ''' <summary>
    ''' Rows of the current file in sorted order; filled once in the report's BeforePrint.
    ''' </summary>
    Private drLignesFichierComplet() As DataRow = Nothing
    Private drLignesFichierLignesUniques() As DataRow = Nothing

    ''' <summary>
    ''' Index of the last row (count minus one), not the count; Detail1_BeforePrint never moves the
    ''' cursor past it.
    ''' </summary>
    Private intNombreLignes As Integer = -1

    ''' <summary>
    ''' Set the first time Detail2 prints with the cursor on the last row, so any later Detail2
    ''' print is hidden.
    ''' </summary>
    Private blnTerminerDocument As Boolean = False
    ''' <summary>
    ''' Makes the next sub_detail_remplirdetails call step past the "10" row the page header has
    ''' just read.
    ''' </summary>
    Private blnNouveauReleve As Boolean = False

#End Region

    ''' <summary>
    ''' Runs before any band, so the rows and the first header values exist before the first page
    ''' header is printed.
    ''' </summary>
    Private Sub XR_REL_InfosComplementaires_CB_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        ' Quotes in the name are doubled for the filter expression. The sort puts each statement's
        ' rows together, with "10" before "44" before "49" in both text and numeric order.
        drLignesFichierComplet = dtDataTableTraitement.Select("NOM_FICHIER='" & Replace(entete_strNomFichier, "'", "''") & "'", "NOM_FICHIER, ID_RELEVE, CODE_ENREGISTREMENT")

        intNombreLignes = drLignesFichierComplet.Length - 1

        ' With 5 selected rows, intNombreLignes is 4, so the empty Detail band repeats 4 times,
        ' and each repeat prints the detail report bands once.
        Me.Detail.RepeatCountOnEmptyDataSource = intNombreLignes

        intLigneFichier = 0

        Me.Detail1.Visible = True

        AfficherDetails()

        ' Saves header data from row 0 while the cursor is still 0; the cursor then moves to 1 for
        ' the first page header.
        sub_entete_BackupInfos()

        intLigneFichier = 1
    End Sub

    Private Sub PageHeader_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PageHeader.BeforePrint

        ' Printed time is taken anew for each page.
        Me.lblDate.Text = Date.Now.ToString

        'Test 2 : nombre de lignes restant à traiter
        If Not IsNothing(drLignesFichierComplet) AndAlso drLignesFichierComplet.Length > 0 Then

            ' A "10" row under the cursor starts a statement, so its data replaces the saved
            ' header. Only at index 1 are the detail bands made visible again first; elsewhere no
            ' detail labels are filled here.
            If drLignesFichierComplet(intLigneFichier).Item("CODE_ENREGISTREMENT").ToString = "10" AndAlso intLigneFichier = 1 Then

                'Il y a plusieurs relevé de compte pour cette image
                'Afficher d'abord les informations du relevé courant
                AfficherDetails()

                'Sauvegarder les difféntes informations liées à l'entête
                'pour les afficher par la suite
                sub_entete_BackupInfos()

                'Vider les champs de l'entête et y mettre les informations liées au relevé courant
                sub_entete_RemplirInfos()

            ElseIf drLignesFichierComplet(intLigneFichier).Item("CODE_ENREGISTREMENT").ToString = "10" AndAlso intLigneFichier <> 1 Then
                'Il y a plusieurs relevé de compte pour cette image

                'Sauvegarder les différentes informations liées à l'entête
                'pour les afficher par la suite
                sub_entete_BackupInfos()

                'Vider les champs de l'entête et y mettre les informations liées au relevé courant
                sub_entete_RemplirInfos()

                ' The cursor still points at the "10" row; the flag makes
                ' sub_detail_remplirdetails move one row on before filling the line labels.
                blnNouveauReleve = True
                sub_detail_remplirdetails()
            Else
                'Vider les champs de l'entête et y mettre les informations liées au relevé courant
                sub_entete_RemplirInfos()
            End If

            'Afin de savoir si c'est le dernier de la série
            intIDReleve = drLignesFichierComplet(intLigneFichier).Item("ID_RELEVE")

            'Afficher même si la source de données est vide 
            Detail1.PrintOnEmptyDataSource = True

            ' Only reached when the cursor is 0; moving it to 1 keeps the next page from
            ' re-reading row 0.
            If intLigneFichier = 0 Then
                intLigneFichier += 1
                Me.Detail1.Visible = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Reads the row under the cursor, so the caller must position intLigneFichier on the
    ''' statement's row first.
    ''' </summary>
    Private Sub sub_entete_BackupInfos()
        ' Only the day is kept; the value stays a Date, so no text is parsed back.
        entete_DateReception = CDate(drLignesFichierComplet(intLigneFichier).Item("DATE_RECEPTION")).Date

        ' Joins the four fields with single spaces; an empty field gives a double space. Example:
        ' "12345", "00001", "0123", "45" gives "12345 00001 0123 45".
        entete_strDomiciliationBancaire = drLignesFichierComplet(intLigneFichier).Item("DOS_CB").ToString & " " & drLignesFichierComplet(intLigneFichier).Item("DOS_CG").ToString & " " & drLignesFichierComplet(intLigneFichier).Item("DOS_COMPTE").ToString & " " & drLignesFichierComplet(intLigneFichier).Item("DOS_CLERIB").ToString

        entete_strBanque = GetBanqueFromCodeBanque(drLignesFichierComplet(intLigneFichier).Item("DOS_CB"), Nothing)

        entete_strNomFichier = drLignesFichierComplet(intLigneFichier).Item("NOM_FICHIER")

        ' The header's statement number comes from ID_RELEVE; NUMERO_RELEVE is printed per line in
        ' DT_SIRET instead.
        entete_strNumeroReleve = drLignesFichierComplet(intLigneFichier).Item("ID_RELEVE")

    End Sub

    Private Sub sub_entete_RemplirInfos()
        Me.PH_NOM_FICHIER.Text = entete_strNomFichier

        ' The Date is converted to text implicitly; since the saved value has no time part, only
        ' the date is shown.
        Me.PH_DATE_RECEPTION.Text = entete_DateReception

        Me.PH_DOMICILIATION_BANCAIRE.Text = entete_strDomiciliationBancaire

        Me.PH_BANQUE.Text = entete_strBanque

        Me.PH_NUMERO_RELEVE.Text = entete_strNumeroReleve
    End Sub

    ''' <summary>
    ''' Fills every Detail1 label from the row under the cursor. Empty values print "-" and coded
    ''' values are translated to text. It finishes by making Detail1 visible again.
    ''' </summary>
    Private Sub sub_detail_remplirdetails()
        'Détail des opérations du relevé courant
        Dim strTempMotifRejet As String
        Dim strTempMotifSecondaire As String
        Dim dblEcrDate1 As Date
        Dim dblEcrDate2 As Date

        If blnNouveauReleve Then
            'Cette condition a été mise en place suite à un problème d'affichage
            'avec un relevé courant dont le code enregistement est 10
            intLigneFichier += 1
            ' Cleared at once so only the first line after a new statement skips a row.
            blnNouveauReleve = False
        End If

        'Affecter les informations aux différentes zones de texte
        If drLignesFichierComplet(intLigneFichier).Item("ECR_DATE1") IsNot DBNull.Value Then
            dblEcrDate1 = drLignesFichierComplet(intLigneFichier).Item("ECR_DATE1")
            ' Example: a value of 5 March 2010 prints as "05/03/2010".
            Me.DT_IMPAYE.Text = Format(dblEcrDate1, "dd/MM/yyyy")
        Else
            Me.DT_IMPAYE.Text = "-"
        End If

        If drLignesFichierComplet(intLigneFichier).Item("ECR_DATE2") IsNot DBNull.Value Then
            dblEcrDate2 = drLignesFichierComplet(intLigneFichier).Item("ECR_DATE2")
            Me.DT_DATE_VENTE.Text = Format(dblEcrDate2, "dd/MM/yyyy")
        Else
            Me.DT_DATE_VENTE.Text = "-"
        End If

        Me.DT_NUMERO_CARTE.Text = drLignesFichierComplet(intLigneFichier).Item("EMETEUR").ToString

        Me.DT_RESEAU.Text = drLignesFichierComplet(intLigneFichier).Item("ECR_LIBELLE1").ToString

        Me.DT_REF_DOSSIER.Text = drLignesFichierComplet(intLigneFichier).Item("ECR_LIBELLE2").ToString

        ' Printed under the "Identifiant Interbancaire" heading.
        Me.DT_SIRET.Text = drLignesFichierComplet(intLigneFichier).Item("NUMERO_RELEVE").ToString

        ' The amount is passed to FormaterMontant as text with 2 decimals, and " EUR" is appended.
        Me.DT_MONTANT_IMPAYE.Text = FormaterMontant(drLignesFichierComplet(intLigneFichier).Item("ECR_MONTANT").ToString, 2) & " EUR"

        If drLignesFichierComplet(intLigneFichier).Item("INFOS_ADD").ToString <> "" Then
            DT_INFOS_ADD.Text = drLignesFichierComplet(intLigneFichier).Item("INFOS_ADD").ToString
        Else
            DT_INFOS_ADD.Text = "-"
        End If

        ' The first character of ECR_LIBELLE3 decides opposition, e.g. "O21" gives "Oui"; any
        ' other first character, or an empty value, gives "Non".
        If Trim(Mid(drLignesFichierComplet(intLigneFichier).Item("ECR_LIBELLE3").ToString, 1, 1)) = "O" Then
            Me.DT_OPPOSITION.Text = "Oui"
        Else
            Me.DT_OPPOSITION.Text = "Non"
        End If

        ' Characters 2 and 3 of ECR_LIBELLE3, trimmed: "O21" gives "21", and "N 4" gives "4",
        ' which matches no case below.
        strTempMotifSecondaire = Trim(Mid(drLignesFichierComplet(intLigneFichier).Item("ECR_LIBELLE3").ToString, 2, 2))

        ' Reason codes are translated only for the FRANCE network, after trimming. Other networks
        ' and unlisted codes print "-", because the label is reused for each item and is reset
        ' first.
        Me.DT_CODE_IMPAYE.Text = "-"
        If Trim(drLignesFichierComplet(intLigneFichier).Item("ECR_LIBELLE1").ToString) = "FRANCE" Then
            Select Case strTempMotifSecondaire
                Case "12" : Me.DT_CODE_IMPAYE.Text = "Transaction non autorisée pour une C.A.S"
                Case "13" : Me.DT_CODE_IMPAYE.Text = "Forçage"
                Case "14" : Me.DT_CODE_IMPAYE.Text = "Transaction non autorisée par l'émetteur"
                Case "15" : Me.DT_CODE_IMPAYE.Text = "Garantie par carte, par jour, par SIRET"
                Case "16" : Me.DT_CODE_IMPAYE.Text = "Non contrôle du code confidentiel"
                Case "17" : Me.DT_CODE_IMPAYE.Text = "SIRET invalide"
                Case "18" : Me.DT_CODE_IMPAYE.Text = "Certificat non vérifiable"
                Case "21" : Me.DT_CODE_IMPAYE.Text = "Carte périmée"
                Case "22" : Me.DT_CODE_IMPAYE.Text = "Présentation tardive"
                Case "23" : Me.DT_CODE_IMPAYE.Text = "Empreinte manquante"
                Case "25" : Me.DT_CODE_IMPAYE.Text = "Signature manquante ou non conforme"
                Case "27" : Me.DT_CODE_IMPAYE.Text = "Facture crédit non reçue"
                Case "28" : Me.DT_CODE_IMPAYE.Text = "Facture crédit traité en débit"
                Case "40" : Me.DT_CODE_IMPAYE.Text = "Carte annulée"
                Case "41" : Me.DT_CODE_IMPAYE.Text = "Demande de documentation insatisfaite ou justificatif illisible"
                Case "42" : Me.DT_CODE_IMPAYE.Text = "Opération duppliquée"
                Case "43" : Me.DT_CODE_IMPAYE.Text = "Numéro de carte inexistant"
                Case "44" : Me.DT_CODE_IMPAYE.Text = "Montant contesté"
                Case "45" : Me.DT_CODE_IMPAYE.Text = "Transaction contestée"
                Case "46" : Me.DT_CODE_IMPAYE.Text = "procédure de sauvegarde, redressement ou liquidation judiciaire de l'accepteur"
                Case "61" : Me.DT_CODE_IMPAYE.Text = "Accepteur suspendu ou radié"
                Case "62" : Me.DT_CODE_IMPAYE.Text = "Transaction non admise"
            End Select
        End If

        ' Not trimmed, so " 1" or "1" fall to the "-" case.
        strTempMotifRejet = drLignesFichierComplet(intLigneFichier).Item("ECR_MOTIF_REJET").ToString


        ' Unlisted codes likewise print "-".
        Select Case strTempMotifRejet
            Case "01" : Me.DT_NATURE_IMPAYE.Text = "Impayé sur facture achat"
            Case "02" : Me.DT_NATURE_IMPAYE.Text = "Impayé sur facture crédit"
            Case "03" : Me.DT_NATURE_IMPAYE.Text = "Annulation impayé CB sur facture achat"
            Case "04" : Me.DT_NATURE_IMPAYE.Text = "Annulation impayé CB sur facture crédit"
            Case Else : Me.DT_NATURE_IMPAYE.Text = "-"
        End Select

        ' Restores Detail1 and hides the closing bands in case an earlier "49" row had switched
        ' them.
        AfficherDetails()

    End Sub

    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail1.BeforePrint

        ' Rows with any other code change no label, so the labels keep the previous row's values.
        Select Case drLignesFichierComplet(intLigneFichier).Item("CODE_ENREGISTREMENT").ToString
            Case "10" 'Début du relevé
                sub_entete_BackupInfos()
            Case "44" 'Remplir les détails
                sub_detail_remplirdetails()
            Case "49" 'Fin du releve
                AfficherRecap()
        End Select

        ' The cursor stops at the last row, so later Detail2 and Detail3 handlers can detect the
        ' end by comparing it with intNombreLignes.
        If intLigneFichier < intNombreLignes Then
            intLigneFichier += 1
        End If

    End Sub

    Private Sub Detail2_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail2.BeforePrint

        ' On the last row, the first Detail2 print draws the closing line that meets the two
        ' cross-band lines, and any later repeat is hidden.
        If intNombreLignes = intLigneFichier Then
            If Not blnTerminerDocument Then
                blnTerminerDocument = True
            Else
                Detail2.Visible = False
            End If
        End If

    End Sub

    Private Sub Detail3_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail3.BeforePrint
        ' On the last row the page break is hidden, so no blank page follows the last statement.
        If intLigneFichier = intNombreLignes Then
            XrPageBreak1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Closing layout for a "49" row: hides the line band, shows the closing line and page break,
    ''' and hides the page-footer rule.
    ''' </summary>
    Public Sub AfficherRecap()
        Me.Detail1.Visible = False
        Me.Detail2.Visible = True
        Me.Detail3.Visible = True
        Me.XrLine2.Visible = False
    End Sub

    ''' <summary>
    ''' Line layout: the reverse of AfficherRecap, showing Detail1 and the footer rule and hiding
    ''' the closing bands.
    ''' </summary>
    Public Sub AfficherDetails()
        Me.Detail2.Visible = False
        Me.Detail3.Visible = False
        Me.Detail1.Visible = True
        Me.XrLine2.Visible = True
    End Sub

    ''' <summary>
    ''' Both codes are passed through Crypter and quote-doubled before being compared with the
    ''' AGENCE table's stored columns. A match is passed through DeCrypter, and no match returns "".
    ''' </summary>
    Public Function GetNomBanque(ByVal CodeBanque As String, ByVal CodeGuichet As String) As String
        Dim strResultat As String

        strResultat = RecupererDonneeChamp(ListeBDD.BPBQUEAG, "AGENCE", "libelle2_agence", "code_banque = '" & Replace(Crypter(CodeBanque), "'", "''") & "' AND code_agence = '" & Replace(Crypter(CodeGuichet), "'", "''") & "'", "", Nothing)

        If strResultat IsNot Nothing Then
            Return DeCrypter(strResultat)
        Else
            Return ""
        End If
    End Function

End Class

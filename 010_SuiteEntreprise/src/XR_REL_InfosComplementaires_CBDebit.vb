' Prints a CB debit statement report from the rows of a DataTable whose NOM_FICHIER matches the
' file name given to the constructor, sorted by statement and record code. The report's
' BeforePrint selects those rows, caches the header values of the first row and sets a row cursor,
' intLigneFichier, which the page-header and band BeforePrint handlers then read and advance. Each
' row is handled by its CODE_ENREGISTREMENT: "01" refreshes the header and prints a recap of the
' total gathered so far, "04" prints a transaction and adds its amount to the running net total,
' and "07" prints a recap with the row's MONTANT_TOTAL. What appears is chosen by switching band
' visibility through AfficherDetails, AfficherRecap and AfficherLastRecap, so the handlers depend
' on the order in which the report engine fires them.
#Region "XR_REL_InfosComplementaires_CBDebit"

Public Class XR_REL_InfosComplementaires_CBDebit

    Inherits DevExpress.XtraReports.UI.XtraReport

#Region " Déclarations des DLL "
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_NOM_FICHIER As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_DATE_RECEPTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Box3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_NUMERO_CARTE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_BANQUE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_DOMICILIATION_BANCAIRE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine4 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrCrossBandLine1 As DevExpress.XtraReports.UI.XRCrossBandLine
    Friend WithEvents XrCrossBandLine2 As DevExpress.XtraReports.UI.XRCrossBandLine
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_NUMERO_RELEVE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_BENEFICIAIRE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_SENS_TRANSACTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_MONTANT_TRANSACTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_NUMERO_PIECE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_DATE_VENTE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_LBL1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_LBL2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_MONTANT_TOTAL_NET As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_CADRE As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents DetailReport1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail3 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents DT_NOM_TITULARE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_NOM_TITULAIRE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_LIBELLE_TRANS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_TYPE_TRANSACTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_MCC As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_DATE_DEBIT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandLine3 As DevExpress.XtraReports.UI.XRCrossBandLine
    Friend WithEvents XrCrossBandLine4 As DevExpress.XtraReports.UI.XRCrossBandLine
    Friend WithEvents XrCrossBandLine5 As DevExpress.XtraReports.UI.XRCrossBandLine
    Friend WithEvents DT_MONT_ORI As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_COMMI As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_MONT_CONV As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
#End Region

#Region " Déclarations des variables "

    ''' <summary>
    ''' Header values cached by sub_entete_BackupInfos and written to the PH_ labels by
    ''' sub_entete_RemplirInfos; entete_strNomFichier first holds the constructor's file name, which
    ''' BeforePrint uses as the filter before it is overwritten from the first row.
    ''' </summary>
    Private entete_strNomFichier As String = Nothing
    Private entete_DateReception As Date = Nothing
    Private entete_strNumeroCommercant As String = Nothing
    Private entete_strDomiciliationBancaire As String = Nothing
    Private entete_strBanque As String = Nothing
    Private entete_strNumeroReleve As String = Nothing

    Private recapitulatif_strMontantTotalNet As String = Nothing
    Private recapitulatif_strMontantTotalDebit As String = Nothing
    Private recapitulatif_strMontantTotalCredit As String = Nothing
    Private recapitulatif_strCommissionDebit As String = Nothing
    Private recapitulatif_strCommissionCredit As String = Nothing
    ''' <summary>
    ''' Running sum of ECR_MONTANT over the "04" rows; it is reset to 0 each time a "01" row prints
    ''' its recap.
    ''' </summary>
    Private recapitulatif_dblMontantTotalNet As Double = 0

    Private intIDReleve As Integer = -1

    ''' <summary>
    ''' Index into drLignesFichierComplet of the row the next handler works on; it starts at 0 in
    ''' the report BeforePrint and is never advanced past intNombreLignes.
    ''' </summary>
    Private intLigneFichier As Integer = -1
    Private dtDataTableTraitement As DataTable = Nothing
    Private drLignesFichierComplet As DataRow() = Nothing
    Private drLignesFichierLignesUniques As DataRow() = Nothing
    ''' <summary>
    ''' Index of the last matching row, that is Length - 1: 4 with 5 rows, -1 with none.
    ''' </summary>
    Private intNombreLignes As Integer = -1

    Private strNomTitulaire As String = ""
    ''' <summary>
    ''' Set on the first Detail2 print at the last row so that any later print hides the recap,
    ''' letting the final recap appear once.
    ''' </summary>
    Private blnTerminerDocument As Boolean = False
    ''' <summary>
    ''' Set and cleared within the same "01" case of Detail1_BeforePrint, so it is False whenever
    ''' sub_detail_remplirdetails is reached from the "04" case.
    ''' </summary>
    Private blnNouveauReleve As Boolean = False
    Private blnNouveauReleveLigne1 As Boolean = False
#End Region

#Region " Code généré par le Concepteur de composants "
    ''' <summary>
    ''' Keeps the table and file name for BeforePrint, puts the product name into footer label
    ''' Text26, and passes the whole report to GeneralRechercherControlATraduireEtat.
    ''' </summary>
    Public Sub New(ByVal dtDataTableTraitementPP As DataTable, ByVal strNomFichierPP As String)


        Try
            InitializeComponent()
            entete_strNomFichier = strNomFichierPP
            dtDataTableTraitement = dtDataTableTraitementPP
            Text26.Text = TurboDLL.General.gstrNomProduit
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Rethrows with the message minus its last character, then " dans la création de " and
            ' the text after the last dot of Me.ToString; e.g. "Accès refusé." becomes "Accès
            ' refusé dans la création de " plus that name. The caught exception is not kept as
            ' InnerException.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) + " dans la " + "création de " + Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub


    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are disposed only on an explicit Dispose; the base report then
        ' releases its own resources.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'REMARQUE : la procédure suivante est requise par le Concepteur de composants
    'Elle peut être modifiée à l'aide du Concepteur de composants.  Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_NOM_FICHIER = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_DATE_RECEPTION = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_NUMERO_CARTE = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_BANQUE = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_DOMICILIATION_BANCAIRE = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_NUMERO_RELEVE = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine4 = New DevExpress.XtraReports.UI.XRLine
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand
        Me.DT_SENS_TRANSACTION = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_MONTANT_TRANSACTION = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_NUMERO_PIECE = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_DATE_VENTE = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_BENEFICIAIRE = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_NOM_TITULAIRE = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_LIBELLE_TRANS = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_TYPE_TRANSACTION = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_MCC = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_DATE_DEBIT = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_MONT_ORI = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_COMMI = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_MONT_CONV = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak
        Me.RECAP_LBL1 = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_LBL2 = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_MONTANT_TOTAL_NET = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandLine1 = New DevExpress.XtraReports.UI.XRCrossBandLine
        Me.Detail2 = New DevExpress.XtraReports.UI.DetailBand
        Me.RECAP_CADRE = New DevExpress.XtraReports.UI.XRControl
        Me.XrCrossBandLine2 = New DevExpress.XtraReports.UI.XRCrossBandLine
        Me.DetailReport1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailReport2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail3 = New DevExpress.XtraReports.UI.DetailBand
        Me.XrCrossBandLine3 = New DevExpress.XtraReports.UI.XRCrossBandLine
        Me.XrCrossBandLine4 = New DevExpress.XtraReports.UI.XRCrossBandLine
        Me.XrCrossBandLine5 = New DevExpress.XtraReports.UI.XRCrossBandLine
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.KeepTogetherWithDetailReports = True
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.Detail.Visible = False
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.Text16, Me.Box2, Me.XrLabel1, Me.PH_NOM_FICHIER, Me.PH_DATE_RECEPTION, Me.XrLabel13, Me.XrLabel2, Me.PH_NUMERO_CARTE, Me.XrLabel3, Me.PH_BANQUE, Me.XrLabel4, Me.PH_DOMICILIATION_BANCAIRE, Me.XrLabel7, Me.PH_NUMERO_RELEVE})
        Me.PageHeader.Height = 232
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
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.Transparent
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(0, 25)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(667, 25)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.StylePriority.UseTextAlignment = False
        Me.Text16.Text = "Relevé CB Débit"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Box2
        '
        Me.Box2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box2.BorderColor = System.Drawing.Color.Black
        Me.Box2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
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
        'XrLabel2
        '
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel2.Location = New System.Drawing.Point(0, 117)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.Size = New System.Drawing.Size(135, 17)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.Text = "N° Carte :"
        '
        'PH_NUMERO_CARTE
        '
        Me.PH_NUMERO_CARTE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_NUMERO_CARTE.Location = New System.Drawing.Point(150, 117)
        Me.PH_NUMERO_CARTE.Name = "PH_NUMERO_CARTE"
        Me.PH_NUMERO_CARTE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_NUMERO_CARTE.Size = New System.Drawing.Size(510, 17)
        Me.PH_NUMERO_CARTE.StylePriority.UseFont = False
        Me.PH_NUMERO_CARTE.Text = "NUMERO_CARTE"
        '
        'XrLabel3
        '
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel3.Location = New System.Drawing.Point(0, 142)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.Size = New System.Drawing.Size(92, 17)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.Text = "Banque : "
        '
        'PH_BANQUE
        '
        Me.PH_BANQUE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_BANQUE.Location = New System.Drawing.Point(150, 142)
        Me.PH_BANQUE.Name = "PH_BANQUE"
        Me.PH_BANQUE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_BANQUE.Size = New System.Drawing.Size(516, 17)
        Me.PH_BANQUE.StylePriority.UseFont = False
        Me.PH_BANQUE.Text = "BANQUE"
        '
        'XrLabel4
        '
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel4.Location = New System.Drawing.Point(0, 167)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.Size = New System.Drawing.Size(131, 17)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.Text = "Domiciliation Bancaire :"
        '
        'PH_DOMICILIATION_BANCAIRE
        '
        Me.PH_DOMICILIATION_BANCAIRE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_DOMICILIATION_BANCAIRE.Location = New System.Drawing.Point(150, 167)
        Me.PH_DOMICILIATION_BANCAIRE.Name = "PH_DOMICILIATION_BANCAIRE"
        Me.PH_DOMICILIATION_BANCAIRE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_DOMICILIATION_BANCAIRE.Size = New System.Drawing.Size(506, 17)
        Me.PH_DOMICILIATION_BANCAIRE.StylePriority.UseFont = False
        Me.PH_DOMICILIATION_BANCAIRE.Text = "DOMICILIATION_BANCAIRE"
        '
        'XrLabel7
        '
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel7.Location = New System.Drawing.Point(0, 192)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel7.Size = New System.Drawing.Size(131, 17)
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.Text = "N° Relevé :"
        '
        'PH_NUMERO_RELEVE
        '
        Me.PH_NUMERO_RELEVE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_NUMERO_RELEVE.Location = New System.Drawing.Point(150, 192)
        Me.PH_NUMERO_RELEVE.Name = "PH_NUMERO_RELEVE"
        Me.PH_NUMERO_RELEVE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_NUMERO_RELEVE.Size = New System.Drawing.Size(506, 17)
        Me.PH_NUMERO_RELEVE.StylePriority.UseFont = False
        Me.PH_NUMERO_RELEVE.Text = "NUMERO_RELEVE"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26, Me.XrLine2})
        Me.PageFooter.Height = 48
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageFooter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text26
        '
        Me.Text26.BackColor = System.Drawing.Color.Transparent
        Me.Text26.BorderColor = System.Drawing.Color.Black
        Me.Text26.CanGrow = False
        Me.Text26.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text26.ForeColor = System.Drawing.Color.Black
        Me.Text26.Location = New System.Drawing.Point(0, 25)
        Me.Text26.Name = "Text26"
        Me.Text26.Size = New System.Drawing.Size(666, 15)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "TURBO Suite Entreprise v2"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLine2
        '
        Me.XrLine2.Location = New System.Drawing.Point(0, 0)
        Me.XrLine2.Name = "XrLine2"
        Me.XrLine2.Size = New System.Drawing.Size(667, 2)
        Me.XrLine2.Visible = False
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text10, Me.Text3, Me.XrLabel5, Me.XrLabel10, Me.XrLabel11, Me.XrLine4, Me.XrLabel6, Me.XrLabel8, Me.Box3, Me.XrLabel9, Me.XrLabel12, Me.XrLabel14, Me.XrLabel15})
        Me.GroupHeader1.Height = 42
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.RepeatEveryPage = True
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(110, 8)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(100, 10)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.StylePriority.UseFont = False
        Me.Text10.StylePriority.UseTextAlignment = False
        Me.Text10.Text = "Bénéficiaire"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(5, 8)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(100, 10)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseFont = False
        Me.Text3.StylePriority.UseTextAlignment = False
        Me.Text3.Text = "Date de vente / debit "
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel5.BorderColor = System.Drawing.Color.Black
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.Location = New System.Drawing.Point(460, 3)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Size = New System.Drawing.Size(100, 10)
        Me.XrLabel5.StylePriority.UseBackColor = False
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "Montant de la transaction"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel10
        '
        Me.XrLabel10.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel10.BorderColor = System.Drawing.Color.Black
        Me.XrLabel10.CanGrow = False
        Me.XrLabel10.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel10.ForeColor = System.Drawing.Color.Black
        Me.XrLabel10.Location = New System.Drawing.Point(580, 8)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Size = New System.Drawing.Size(80, 10)
        Me.XrLabel10.StylePriority.UseBackColor = False
        Me.XrLabel10.StylePriority.UseFont = False
        Me.XrLabel10.StylePriority.UseTextAlignment = False
        Me.XrLabel10.Text = "N° de Pièce"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel11
        '
        Me.XrLabel11.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel11.BorderColor = System.Drawing.Color.Black
        Me.XrLabel11.CanGrow = False
        Me.XrLabel11.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel11.ForeColor = System.Drawing.Color.Black
        Me.XrLabel11.Location = New System.Drawing.Point(315, 3)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Size = New System.Drawing.Size(70, 10)
        Me.XrLabel11.StylePriority.UseBackColor = False
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.StylePriority.UseTextAlignment = False
        Me.XrLabel11.Text = "Sens transaction"
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLine4
        '
        Me.XrLine4.Location = New System.Drawing.Point(1, 30)
        Me.XrLine4.Name = "XrLine4"
        Me.XrLine4.Size = New System.Drawing.Size(667, 2)
        '
        'XrLabel6
        '
        Me.XrLabel6.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel6.BorderColor = System.Drawing.Color.Black
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel6.ForeColor = System.Drawing.Color.Black
        Me.XrLabel6.Location = New System.Drawing.Point(210, 3)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Size = New System.Drawing.Size(100, 10)
        Me.XrLabel6.StylePriority.UseBackColor = False
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        Me.XrLabel6.Text = "Titulaire"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel8
        '
        Me.XrLabel8.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel8.BorderColor = System.Drawing.Color.Black
        Me.XrLabel8.CanGrow = False
        Me.XrLabel8.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel8.ForeColor = System.Drawing.Color.Black
        Me.XrLabel8.Location = New System.Drawing.Point(315, 15)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Size = New System.Drawing.Size(55, 10)
        Me.XrLabel8.StylePriority.UseBackColor = False
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.StylePriority.UseTextAlignment = False
        Me.XrLabel8.Text = "MCC"
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Box3
        '
        Me.Box3.BackColor = System.Drawing.Color.Transparent
        Me.Box3.BorderColor = System.Drawing.Color.Black
        Me.Box3.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Box3.Location = New System.Drawing.Point(0, 0)
        Me.Box3.Name = "Box3"
        Me.Box3.Size = New System.Drawing.Size(669, 30)
        Me.Box3.StylePriority.UseBackColor = False
        Me.Box3.StylePriority.UseTextAlignment = False
        Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel9
        '
        Me.XrLabel9.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel9.Location = New System.Drawing.Point(390, 3)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel9.Size = New System.Drawing.Size(100, 10)
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.Text = "Montant d'origine"
        '
        'XrLabel12
        '
        Me.XrLabel12.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel12.BorderColor = System.Drawing.Color.Black
        Me.XrLabel12.CanGrow = False
        Me.XrLabel12.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel12.ForeColor = System.Drawing.Color.Black
        Me.XrLabel12.Location = New System.Drawing.Point(460, 15)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Size = New System.Drawing.Size(100, 10)
        Me.XrLabel12.StylePriority.UseBackColor = False
        Me.XrLabel12.StylePriority.UseFont = False
        Me.XrLabel12.StylePriority.UseTextAlignment = False
        Me.XrLabel12.Text = "Commission"
        Me.XrLabel12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel14
        '
        Me.XrLabel14.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel14.Location = New System.Drawing.Point(390, 15)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel14.Size = New System.Drawing.Size(100, 10)
        Me.XrLabel14.StylePriority.UseFont = False
        Me.XrLabel14.Text = "Montant converti"
        '
        'XrLabel15
        '
        Me.XrLabel15.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel15.BorderColor = System.Drawing.Color.Black
        Me.XrLabel15.CanGrow = False
        Me.XrLabel15.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel15.ForeColor = System.Drawing.Color.Black
        Me.XrLabel15.Location = New System.Drawing.Point(210, 15)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.Size = New System.Drawing.Size(100, 10)
        Me.XrLabel15.StylePriority.UseBackColor = False
        Me.XrLabel15.StylePriority.UseFont = False
        Me.XrLabel15.StylePriority.UseTextAlignment = False
        Me.XrLabel15.Text = "Transaction"
        Me.XrLabel15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLine1
        '
        Me.XrLine1.Location = New System.Drawing.Point(0, 1)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.Size = New System.Drawing.Size(667, 2)
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DT_SENS_TRANSACTION, Me.DT_MONTANT_TRANSACTION, Me.DT_NUMERO_PIECE, Me.DT_DATE_VENTE, Me.DT_BENEFICIAIRE, Me.DT_NOM_TITULAIRE, Me.DT_LIBELLE_TRANS, Me.DT_TYPE_TRANSACTION, Me.DT_MCC, Me.DT_DATE_DEBIT, Me.DT_MONT_ORI, Me.DT_COMMI, Me.DT_MONT_CONV})
        Me.Detail1.Height = 60
        Me.Detail1.KeepTogether = True
        Me.Detail1.Name = "Detail1"
        Me.Detail1.Visible = False
        '
        'DT_SENS_TRANSACTION
        '
        Me.DT_SENS_TRANSACTION.CanShrink = True
        Me.DT_SENS_TRANSACTION.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.DT_SENS_TRANSACTION.ForeColor = System.Drawing.SystemColors.Highlight
        Me.DT_SENS_TRANSACTION.Location = New System.Drawing.Point(315, 5)
        Me.DT_SENS_TRANSACTION.Name = "DT_SENS_TRANSACTION"
        Me.DT_SENS_TRANSACTION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_SENS_TRANSACTION.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.DT_SENS_TRANSACTION.Size = New System.Drawing.Size(70, 10)
        Me.DT_SENS_TRANSACTION.StylePriority.UseFont = False
        Me.DT_SENS_TRANSACTION.StylePriority.UseForeColor = False
        Me.DT_SENS_TRANSACTION.Text = "DT_SENS"
        '
        'DT_MONTANT_TRANSACTION
        '
        Me.DT_MONTANT_TRANSACTION.CanShrink = True
        Me.DT_MONTANT_TRANSACTION.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.DT_MONTANT_TRANSACTION.ForeColor = System.Drawing.Color.DarkBlue
        Me.DT_MONTANT_TRANSACTION.Location = New System.Drawing.Point(460, 5)
        Me.DT_MONTANT_TRANSACTION.Name = "DT_MONTANT_TRANSACTION"
        Me.DT_MONTANT_TRANSACTION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_MONTANT_TRANSACTION.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.DT_MONTANT_TRANSACTION.Size = New System.Drawing.Size(100, 10)
        Me.DT_MONTANT_TRANSACTION.StylePriority.UseFont = False
        Me.DT_MONTANT_TRANSACTION.StylePriority.UseForeColor = False
        Me.DT_MONTANT_TRANSACTION.StylePriority.UseTextAlignment = False
        Me.DT_MONTANT_TRANSACTION.Text = "DT_MONTANT_TRANSACTION"
        Me.DT_MONTANT_TRANSACTION.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DT_NUMERO_PIECE
        '
        Me.DT_NUMERO_PIECE.CanShrink = True
        Me.DT_NUMERO_PIECE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_NUMERO_PIECE.Location = New System.Drawing.Point(580, 5)
        Me.DT_NUMERO_PIECE.Name = "DT_NUMERO_PIECE"
        Me.DT_NUMERO_PIECE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_NUMERO_PIECE.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.DT_NUMERO_PIECE.Size = New System.Drawing.Size(80, 10)
        Me.DT_NUMERO_PIECE.StylePriority.UseFont = False
        Me.DT_NUMERO_PIECE.StylePriority.UseTextAlignment = False
        Me.DT_NUMERO_PIECE.Text = "DT_NUMERO_PIECE"
        Me.DT_NUMERO_PIECE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DT_DATE_VENTE
        '
        Me.DT_DATE_VENTE.CanShrink = True
        Me.DT_DATE_VENTE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_DATE_VENTE.Location = New System.Drawing.Point(5, 5)
        Me.DT_DATE_VENTE.Name = "DT_DATE_VENTE"
        Me.DT_DATE_VENTE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_DATE_VENTE.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.DT_DATE_VENTE.Size = New System.Drawing.Size(100, 10)
        Me.DT_DATE_VENTE.StylePriority.UseFont = False
        Me.DT_DATE_VENTE.Text = "DT_DATE_VENTE"
        '
        'DT_BENEFICIAIRE
        '
        Me.DT_BENEFICIAIRE.CanShrink = True
        Me.DT_BENEFICIAIRE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_BENEFICIAIRE.ForeColor = System.Drawing.Color.DarkBlue
        Me.DT_BENEFICIAIRE.Location = New System.Drawing.Point(110, 5)
        Me.DT_BENEFICIAIRE.Name = "DT_BENEFICIAIRE"
        Me.DT_BENEFICIAIRE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_BENEFICIAIRE.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.DT_BENEFICIAIRE.Size = New System.Drawing.Size(100, 25)
        Me.DT_BENEFICIAIRE.StylePriority.UseFont = False
        Me.DT_BENEFICIAIRE.StylePriority.UseForeColor = False
        Me.DT_BENEFICIAIRE.Text = "DT_BENEFICIAIRE"
        '
        'DT_NOM_TITULAIRE
        '
        Me.DT_NOM_TITULAIRE.CanShrink = True
        Me.DT_NOM_TITULAIRE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_NOM_TITULAIRE.ForeColor = System.Drawing.Color.DarkBlue
        Me.DT_NOM_TITULAIRE.Location = New System.Drawing.Point(210, 5)
        Me.DT_NOM_TITULAIRE.Name = "DT_NOM_TITULAIRE"
        Me.DT_NOM_TITULAIRE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_NOM_TITULAIRE.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.DT_NOM_TITULAIRE.Size = New System.Drawing.Size(100, 10)
        Me.DT_NOM_TITULAIRE.StylePriority.UseFont = False
        Me.DT_NOM_TITULAIRE.StylePriority.UseForeColor = False
        Me.DT_NOM_TITULAIRE.Text = "DT_NOM_TITULAIRE"
        '
        'DT_LIBELLE_TRANS
        '
        Me.DT_LIBELLE_TRANS.CanShrink = True
        Me.DT_LIBELLE_TRANS.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_LIBELLE_TRANS.Location = New System.Drawing.Point(210, 20)
        Me.DT_LIBELLE_TRANS.Name = "DT_LIBELLE_TRANS"
        Me.DT_LIBELLE_TRANS.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_LIBELLE_TRANS.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.DT_LIBELLE_TRANS.Size = New System.Drawing.Size(100, 10)
        Me.DT_LIBELLE_TRANS.StylePriority.UseFont = False
        Me.DT_LIBELLE_TRANS.Text = "DT_LIBELLE_TRANS"
        '
        'DT_TYPE_TRANSACTION
        '
        Me.DT_TYPE_TRANSACTION.CanShrink = True
        Me.DT_TYPE_TRANSACTION.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_TYPE_TRANSACTION.ForeColor = System.Drawing.Color.DarkBlue
        Me.DT_TYPE_TRANSACTION.Location = New System.Drawing.Point(315, 15)
        Me.DT_TYPE_TRANSACTION.Name = "DT_TYPE_TRANSACTION"
        Me.DT_TYPE_TRANSACTION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_TYPE_TRANSACTION.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.DT_TYPE_TRANSACTION.Size = New System.Drawing.Size(70, 10)
        Me.DT_TYPE_TRANSACTION.StylePriority.UseFont = False
        Me.DT_TYPE_TRANSACTION.StylePriority.UseForeColor = False
        Me.DT_TYPE_TRANSACTION.Text = "DT_TYPE_TRANSACTION"
        Me.DT_TYPE_TRANSACTION.Visible = False
        '
        'DT_MCC
        '
        Me.DT_MCC.CanShrink = True
        Me.DT_MCC.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_MCC.Location = New System.Drawing.Point(315, 20)
        Me.DT_MCC.Name = "DT_MCC"
        Me.DT_MCC.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_MCC.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.DT_MCC.Size = New System.Drawing.Size(55, 10)
        Me.DT_MCC.StylePriority.UseFont = False
        Me.DT_MCC.Text = "DT_MCC"
        '
        'DT_DATE_DEBIT
        '
        Me.DT_DATE_DEBIT.CanShrink = True
        Me.DT_DATE_DEBIT.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_DATE_DEBIT.Location = New System.Drawing.Point(5, 20)
        Me.DT_DATE_DEBIT.Name = "DT_DATE_DEBIT"
        Me.DT_DATE_DEBIT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_DATE_DEBIT.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.DT_DATE_DEBIT.Size = New System.Drawing.Size(100, 10)
        Me.DT_DATE_DEBIT.StylePriority.UseFont = False
        Me.DT_DATE_DEBIT.Text = "DT_DATE_DEBIT"
        '
        'DT_MONT_ORI
        '
        Me.DT_MONT_ORI.CanShrink = True
        Me.DT_MONT_ORI.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_MONT_ORI.Location = New System.Drawing.Point(390, 5)
        Me.DT_MONT_ORI.Name = "DT_MONT_ORI"
        Me.DT_MONT_ORI.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_MONT_ORI.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.DT_MONT_ORI.Size = New System.Drawing.Size(70, 10)
        Me.DT_MONT_ORI.StylePriority.UseFont = False
        Me.DT_MONT_ORI.StylePriority.UseTextAlignment = False
        Me.DT_MONT_ORI.Text = "DT_MONT_ORI"
        Me.DT_MONT_ORI.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DT_COMMI
        '
        Me.DT_COMMI.CanShrink = True
        Me.DT_COMMI.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_COMMI.Location = New System.Drawing.Point(460, 20)
        Me.DT_COMMI.Name = "DT_COMMI"
        Me.DT_COMMI.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_COMMI.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.DT_COMMI.Size = New System.Drawing.Size(100, 10)
        Me.DT_COMMI.StylePriority.UseFont = False
        Me.DT_COMMI.StylePriority.UseTextAlignment = False
        Me.DT_COMMI.Text = "DT_COMMI"
        Me.DT_COMMI.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DT_MONT_CONV
        '
        Me.DT_MONT_CONV.CanShrink = True
        Me.DT_MONT_CONV.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_MONT_CONV.Location = New System.Drawing.Point(390, 20)
        Me.DT_MONT_CONV.Name = "DT_MONT_CONV"
        Me.DT_MONT_CONV.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_MONT_CONV.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.DT_MONT_CONV.Size = New System.Drawing.Size(70, 10)
        Me.DT_MONT_CONV.StylePriority.UseFont = False
        Me.DT_MONT_CONV.StylePriority.UseTextAlignment = False
        Me.DT_MONT_CONV.Text = "DT_MONT_CONV"
        Me.DT_MONT_CONV.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrPageBreak1
        '
        Me.XrPageBreak1.Location = New System.Drawing.Point(0, 100)
        Me.XrPageBreak1.Name = "XrPageBreak1"
        Me.XrPageBreak1.Visible = False
        '
        'RECAP_LBL1
        '
        Me.RECAP_LBL1.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RECAP_LBL1.Location = New System.Drawing.Point(27, 34)
        Me.RECAP_LBL1.Name = "RECAP_LBL1"
        Me.RECAP_LBL1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_LBL1.Size = New System.Drawing.Size(74, 19)
        Me.RECAP_LBL1.StylePriority.UseFont = False
        Me.RECAP_LBL1.Text = "Récapitulatif :"
        '
        'RECAP_LBL2
        '
        Me.RECAP_LBL2.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_LBL2.Location = New System.Drawing.Point(143, 34)
        Me.RECAP_LBL2.Name = "RECAP_LBL2"
        Me.RECAP_LBL2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_LBL2.Size = New System.Drawing.Size(90, 19)
        Me.RECAP_LBL2.StylePriority.UseFont = False
        Me.RECAP_LBL2.Text = "Montant total net :"
        '
        'RECAP_MONTANT_TOTAL_NET
        '
        Me.RECAP_MONTANT_TOTAL_NET.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_MONTANT_TOTAL_NET.Location = New System.Drawing.Point(243, 34)
        Me.RECAP_MONTANT_TOTAL_NET.Name = "RECAP_MONTANT_TOTAL_NET"
        Me.RECAP_MONTANT_TOTAL_NET.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_MONTANT_TOTAL_NET.Size = New System.Drawing.Size(90, 19)
        Me.RECAP_MONTANT_TOTAL_NET.StylePriority.UseFont = False
        Me.RECAP_MONTANT_TOTAL_NET.Text = "MONTANT_TOTAL_NET"
        '
        'XrCrossBandLine1
        '
        Me.XrCrossBandLine1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandLine1.EndBand = Me.Detail2
        Me.XrCrossBandLine1.EndPoint = New System.Drawing.Point(667, 2)
        Me.XrCrossBandLine1.Name = "XrCrossBandLine1"
        Me.XrCrossBandLine1.StartBand = Me.GroupHeader1
        Me.XrCrossBandLine1.StartPoint = New System.Drawing.Point(667, 31)
        Me.XrCrossBandLine1.Width = 1
        '
        'Detail2
        '
        Me.Detail2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.RECAP_MONTANT_TOTAL_NET, Me.RECAP_LBL2, Me.RECAP_LBL1, Me.RECAP_CADRE, Me.XrLine1, Me.XrPageBreak1})
        Me.Detail2.Height = 102
        Me.Detail2.Name = "Detail2"
        '
        'RECAP_CADRE
        '
        Me.RECAP_CADRE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RECAP_CADRE.BorderColor = System.Drawing.Color.Black
        Me.RECAP_CADRE.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.RECAP_CADRE.Location = New System.Drawing.Point(18, 28)
        Me.RECAP_CADRE.Name = "RECAP_CADRE"
        Me.RECAP_CADRE.Size = New System.Drawing.Size(632, 35)
        Me.RECAP_CADRE.StylePriority.UseBackColor = False
        Me.RECAP_CADRE.StylePriority.UseTextAlignment = False
        Me.RECAP_CADRE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrCrossBandLine2
        '
        Me.XrCrossBandLine2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandLine2.EndBand = Me.Detail2
        Me.XrCrossBandLine2.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandLine2.Name = "XrCrossBandLine2"
        Me.XrCrossBandLine2.StartBand = Me.GroupHeader1
        Me.XrCrossBandLine2.StartPoint = New System.Drawing.Point(0, 31)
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
        Me.Detail3.Height = 34
        Me.Detail3.Name = "Detail3"
        '
        'XrCrossBandLine3
        '
        Me.XrCrossBandLine3.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandLine3.EndBand = Me.Detail1
        Me.XrCrossBandLine3.EndPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandLine3.Name = "XrCrossBandLine3"
        Me.XrCrossBandLine3.StartBand = Me.Detail1
        Me.XrCrossBandLine3.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandLine3.Width = 665
        '
        'XrCrossBandLine4
        '
        Me.XrCrossBandLine4.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandLine4.EndBand = Me.Detail1
        Me.XrCrossBandLine4.EndPoint = New System.Drawing.Point(0, 57)
        Me.XrCrossBandLine4.Name = "XrCrossBandLine4"
        Me.XrCrossBandLine4.StartBand = Me.Detail1
        Me.XrCrossBandLine4.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandLine4.Width = 1
        '
        'XrCrossBandLine5
        '
        Me.XrCrossBandLine5.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandLine5.EndBand = Me.Detail1
        Me.XrCrossBandLine5.EndPoint = New System.Drawing.Point(667, 57)
        Me.XrCrossBandLine5.Name = "XrCrossBandLine5"
        Me.XrCrossBandLine5.StartBand = Me.Detail1
        Me.XrCrossBandLine5.StartPoint = New System.Drawing.Point(667, 0)
        Me.XrCrossBandLine5.Width = 1
        '
        'XR_REL_InfosComplementaires_CBDebit
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeader1, Me.DetailReport, Me.DetailReport1, Me.DetailReport2})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandLine1, Me.XrCrossBandLine2, Me.XrCrossBandLine4, Me.XrCrossBandLine5})
        Me.Margins = New System.Drawing.Printing.Margins(100, 58, 100, 100)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.SnapToGrid = False
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

#End Region

#Region " Evènements "

    ''' <summary>
    ''' Runs once before the document is built. Quotes in the file name are doubled for the filter
    ''' expression (l'an becomes 'l''an'), and sorting by NOM_FICHIER, ID_RELEVE then
    ''' CODE_ENREGISTREMENT puts each statement's "01" row before its "04" rows and its "07" row.
    ''' </summary>
    Private Sub XR_REL_InfosComplementaires_CB_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        'Charge toutes les lignes du fichier d'imports CB (Definitif) qui ont le meme nom (unique)
        drLignesFichierComplet = dtDataTableTraitement.Select("NOM_FICHIER='" & Replace(entete_strNomFichier, "'", "''") & "'", "NOM_FICHIER, ID_RELEVE, CODE_ENREGISTREMENT")

        'Initialise les variables de traitement
        intNombreLignes = drLignesFichierComplet.Length - 1
        ' The hidden zero-height Detail band repeats intNombreLignes times, e.g. 4 for 5 rows,
        ' which matches rows 1 to 4 left once row 0 is consumed below.
        Detail.RepeatCountOnEmptyDataSource = intNombreLignes
        intLigneFichier = 0
        AfficherDetails()
        ' Reads row 0, so at least one row must match the file name.
        Call sub_entete_BackupInfos()
        ' Moves the cursor past row 0: the first page header comes from the cached row 0 while the
        ' band handlers start at row 1.
        intLigneFichier += 1
    End Sub

    ''' <summary>
    ''' Fires at the top of each page, before that page's bands, so it decides from the cursor row
    ''' whether the page shows transactions and refreshes the header from the cache.
    ''' </summary>
    Private Sub PageHeader_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PageHeader.BeforePrint
        'Infos page
        lblDate.Text = Date.Now.ToString
        'Infos de l'entete (Company)
        If Not IsNothing(drLignesFichierComplet) AndAlso drLignesFichierComplet.Length > 0 Then
            ' First page whose row 1 is a transaction: row 0 was the statement header, so details
            ' are shown straight away.
            If (drLignesFichierComplet(intLigneFichier)("CODE_ENREGISTREMENT").ToString = "04" AndAlso intLigneFichier = 1) Then
                'Affiche les lignes de details
                Call AfficherDetails()
                'Rempli l'entete avec le backup
                Call sub_entete_RemplirInfos()

            ElseIf (drLignesFichierComplet(intLigneFichier)("CODE_ENREGISTREMENT").ToString = "01" AndAlso intLigneFichier < intNombreLignes) Then
                'Affiche les lignes de details
                Call AfficherDetails()
                'Rempli l'entete avec le backup
                Call sub_entete_RemplirInfos()

            ElseIf Detail2.Visible AndAlso intLigneFichier < intNombreLignes Then
                'Affiche les lignes de details
                Call AfficherDetails()
                'Rempli l'entete avec le backup
                Call sub_entete_RemplirInfos()
            Else
                ' Reached when none of the cases above applies; a "07" row leaves the header as it
                ' is, since that row only closes the statement with a recap.
                If drLignesFichierComplet(intLigneFichier)("CODE_ENREGISTREMENT").ToString <> "07" Then
                    Call sub_entete_RemplirInfos()
                End If

            End If
            ' Keeps the statement id of the row the page starts on.
            intIDReleve = CType(drLignesFichierComplet(intLigneFichier)("ID_RELEVE"), Integer)
            ' Lets Detail1 print although its detail report has no data rows; all of its values
            ' come from drLignesFichierComplet through the handlers.
            Detail1.PrintOnEmptyDataSource = True
            ' The report BeforePrint leaves the cursor at 1, so this branch runs only while the
            ' cursor is still at 0.
            If intLigneFichier = 0 Then
                intLigneFichier += 1
                Detail1.Visible = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Copies header fields from the cursor row into the entete_ fields ahead of printing, so a
    ''' page header printed later still shows this statement after the cursor has moved on.
    ''' </summary>
    Private Sub sub_entete_BackupInfos()
        'Enregistre pour l'entete avant de les afficher (supprimer le décalage en sauvegardant en avance)
        Dim dtDateReception As Date = TurboDLL.General.TransformeCDateTime(drLignesFichierComplet(intLigneFichier)("DATE_RECEPTION"))
        entete_DateReception = dtDateReception
        ' Joins DOS_CB, DOS_CG, DOS_COMPTE and DOS_CLERIB with single spaces, e.g. "A B C D".
        entete_strDomiciliationBancaire = drLignesFichierComplet(intLigneFichier)("DOS_CB").ToString & " " + drLignesFichierComplet(intLigneFichier)("DOS_CG").ToString & " " + drLignesFichierComplet(intLigneFichier)("DOS_COMPTE").ToString & " " + drLignesFichierComplet(intLigneFichier)("DOS_CLERIB").ToString
        ' The bank name is looked up with the bank code only; the agency code passed is Nothing.
        entete_strBanque = GetNomBanque(drLignesFichierComplet(intLigneFichier)("DOS_CB"), Nothing)
        entete_strNomFichier = drLignesFichierComplet(intLigneFichier)("NOM_FICHIER")
        entete_strNumeroCommercant = drLignesFichierComplet(intLigneFichier)("EMETEUR")
        entete_strNumeroReleve = drLignesFichierComplet(intLigneFichier)("ID_RELEVE")

    End Sub

    ''' <summary>
    ''' Reads no rows, so the labels show whatever sub_entete_BackupInfos last stored.
    ''' </summary>
    Private Sub sub_entete_RemplirInfos()
        'Parametres ENTETE
        Me.PH_NOM_FICHIER.Text = entete_strNomFichier
        ' If no backup has run, entete_DateReception still holds Date's default and prints as
        ' 01/01/0001.
        Me.PH_DATE_RECEPTION.Text = Format(entete_DateReception, "dd/MM/yyyy")
        Me.PH_NUMERO_CARTE.Text = entete_strNumeroCommercant
        Me.PH_DOMICILIATION_BANCAIRE.Text = entete_strDomiciliationBancaire
        Me.PH_BANQUE.Text = entete_strBanque
        Me.PH_NUMERO_RELEVE.Text = entete_strNumeroReleve
    End Sub

    ''' <summary>
    ''' Fills the Detail1 labels from the cursor "04" row and adds its amount to the net total.
    ''' </summary>
    Private Sub sub_detail_remplirdetails()
        'Réinitialise les champs à vide
        Me.DT_DATE_VENTE.Text = String.Empty
        Me.DT_DATE_DEBIT.Text = String.Empty
        Me.DT_BENEFICIAIRE.Text = String.Empty
        Me.DT_NOM_TITULAIRE.Text = String.Empty
        Me.DT_LIBELLE_TRANS.Text = String.Empty
        Me.DT_MCC.Text = String.Empty
        Me.DT_SENS_TRANSACTION.Text = String.Empty
        Me.DT_TYPE_TRANSACTION.Text = String.Empty
        Me.DT_MONT_CONV.Text = String.Empty
        Me.DT_MONT_ORI.Text = String.Empty
        Me.DT_COMMI.Text = String.Empty
        Me.DT_MONTANT_TRANSACTION.Text = String.Empty
        Me.DT_NUMERO_PIECE.Text = String.Empty
        'Déplace l'affichage à la page suivante lorsque que la nouvelle ligne est un nouveau dossier
        If Not blnNouveauReleve Then
            XrPageBreak1.Visible = False

            ' An empty DATE_REGLEMENT or DATE_DEBIT gives an empty label instead of a formatted
            ' date.
            Me.DT_DATE_VENTE.Text = If(TurboDLL.General.IsEmpty(drLignesFichierComplet(intLigneFichier)("DATE_REGLEMENT"), True) = True, "", Format(drLignesFichierComplet(intLigneFichier)("DATE_REGLEMENT"), "dd/MM/yyyy"))
            Me.DT_DATE_DEBIT.Text = If(TurboDLL.General.IsEmpty(drLignesFichierComplet(intLigneFichier)("DATE_DEBIT"), True) = True, "", Format(drLignesFichierComplet(intLigneFichier)("DATE_DEBIT"), "dd/MM/yyyy"))
            Me.DT_BENEFICIAIRE.Text = drLignesFichierComplet(intLigneFichier)("ECR_LIBELLE1").ToString
            Me.DT_NOM_TITULAIRE.Text = drLignesFichierComplet(intLigneFichier)("NOM_TITULAIRE").ToString
            Me.DT_LIBELLE_TRANS.Text = drLignesFichierComplet(intLigneFichier)("LIBELLE_TRANS").ToString
            Me.DT_MCC.Text = drLignesFichierComplet(intLigneFichier)("MCC").ToString
            Me.DT_SENS_TRANSACTION.Text = "Débit " + drLignesFichierComplet(intLigneFichier)("TYPE_TRANS").ToString
            ' Only a value whose text is exactly "0" prints dashes; a DBNull ECR_MONT_CONV gives
            ' "", which is not "0", so this branch runs and the empty text also drops the " €"
            ' suffix.
            If drLignesFichierComplet(intLigneFichier)("ECR_MONT_CONV").ToString <> "0" Then
                Me.DT_MONT_CONV.Text = drLignesFichierComplet(intLigneFichier)("ECR_MONT_CONV").ToString & If(drLignesFichierComplet(intLigneFichier)("ECR_MONT_CONV").ToString <> "", " €", "")
                Me.DT_MONT_ORI.Text = drLignesFichierComplet(intLigneFichier)("ECR_MONT_ORI").ToString
                Me.DT_COMMI.Text = drLignesFichierComplet(intLigneFichier)("COMMISSION").ToString & If(drLignesFichierComplet(intLigneFichier)("COMMISSION").ToString <> "", " €", "")
            Else
                Me.DT_MONT_CONV.Text = "-"
                Me.DT_MONT_ORI.Text = "-"
                Me.DT_COMMI.Text = "-"
            End If
            Dim strMontant As String = TurboDLL.General.FormaterMontant(drLignesFichierComplet(intLigneFichier)("ECR_MONTANT").ToString, 2)
            Dim strMonnaie As String = drLignesFichierComplet(intLigneFichier)("ECR_MONNAIE").ToString
            ' Joins strMontant, a space, ECR_MONNAIE and "€" with no space before the euro sign,
            ' so an empty currency column gives the amount followed by " €".
            Me.DT_MONTANT_TRANSACTION.Text = strMontant + " " + strMonnaie + "€"
            Me.DT_NUMERO_PIECE.Text = drLignesFichierComplet(intLigneFichier)("ECR_LIBELLE2")

            Dim dblMoney As Double = 0
            If drLignesFichierComplet(intLigneFichier)("ECR_MONTANT") IsNot DBNull.Value Then
                ' A value that does not parse leaves dblMoney at 0, so the row adds nothing; e.g.
                ' amounts 10 and 5.5 give a total of 15.5.
                Double.TryParse(drLignesFichierComplet(intLigneFichier)("ECR_MONTANT"), dblMoney)
            End If
            recapitulatif_dblMontantTotalNet += dblMoney
            Call AfficherDetails()
        End If
        ' On the last row the recap label gets the total including this row, with this row's
        ' currency and " €".
        If intLigneFichier = intNombreLignes Then
            Me.RECAP_MONTANT_TOTAL_NET.Text = TurboDLL.General.FormaterMontant(recapitulatif_dblMontantTotalNet.ToString, 2) + " " + drLignesFichierComplet(intLigneFichier)("ECR_MONNAIE").ToString & " €"
        End If
    End Sub

#End Region

#Region "Détail"

    ''' <summary>
    ''' Fires for each Detail1 print, dispatches on the cursor row's record code, then advances the
    ''' cursor.
    ''' </summary>
    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail1.BeforePrint

        Select Case drLignesFichierComplet(intLigneFichier)("CODE_ENREGISTREMENT").ToString
            'Nouveau relevé
            Case "01"
                ' Caches and shows this statement's header before the recap of the preceding rows
                ' is printed.
                Call sub_entete_BackupInfos()
                Call sub_entete_RemplirInfos()
                blnNouveauReleve = True
                Me.DT_DATE_VENTE.Text = String.Empty
                Me.DT_DATE_DEBIT.Text = String.Empty
                Me.DT_BENEFICIAIRE.Text = String.Empty
                Me.DT_NOM_TITULAIRE.Text = String.Empty
                Me.DT_LIBELLE_TRANS.Text = String.Empty
                Me.DT_MCC.Text = String.Empty
                Me.DT_SENS_TRANSACTION.Text = String.Empty
                Me.DT_TYPE_TRANSACTION.Text = String.Empty
                Me.DT_MONT_CONV.Text = String.Empty
                Me.DT_MONT_ORI.Text = String.Empty
                Me.DT_COMMI.Text = String.Empty
                Me.DT_MONTANT_TRANSACTION.Text = String.Empty
                Me.DT_NUMERO_PIECE.Text = String.Empty
                If blnNouveauReleve = True Then
                    ' The recap shows the total gathered before this "01" row, with this row's
                    ' ECR_MONNAIE; the total then restarts at 0 for the new statement.
                    Me.RECAP_MONTANT_TOTAL_NET.Text = TurboDLL.General.FormaterMontant(recapitulatif_dblMontantTotalNet.ToString, 2) + " " + drLignesFichierComplet(intLigneFichier)("ECR_MONNAIE").ToString & " €"
                    Call AfficherRecap()
                    recapitulatif_dblMontantTotalNet = 0
                    blnNouveauReleve = False
                End If

                'Détails des transactions
            Case "04"
                ' Shows Detail1 and hides the recap bands before the labels are filled.
                Call AfficherDetails()
                Call sub_detail_remplirdetails()
                'Affiche un récapitulatif si c'est la dernière ligne du fichier
                If intLigneFichier = intNombreLignes Then
                    Me.RECAP_MONTANT_TOTAL_NET.Text = TurboDLL.General.FormaterMontant(recapitulatif_dblMontantTotalNet.ToString, 2) + " " + drLignesFichierComplet(intLigneFichier)("ECR_MONNAIE").ToString & " €"
                    ' Last row: shows the transaction and the final recap together, without the
                    ' page break.
                    Call AfficherLastRecap()
                End If

                'Fin d'un relevé sur le store
            Case "07"
                ' The recap here shows the row's own MONTANT_TOTAL rather than the running total,
                ' with no " €" suffix, and the running total is not reset.
                Call AfficherRecap()
                Me.RECAP_MONTANT_TOTAL_NET.Text = TurboDLL.General.FormaterMontant(drLignesFichierComplet(intLigneFichier)("MONTANT_TOTAL").ToString, 2) + " " + drLignesFichierComplet(intLigneFichier)("ECR_MONNAIE").ToString

        End Select
        ' The cursor stops at the last index, so later handlers see intLigneFichier =
        ' intNombreLignes and the end-of-document checks in Detail2 and Detail3 hold.
        If intLigneFichier < intNombreLignes Then
            intLigneFichier += 1
        End If
    End Sub

#End Region

#Region "Recap"

    ''' <summary>
    ''' At the last row, the first recap print goes through and any later one hides Detail2.
    ''' </summary>
    Private Sub Detail2_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail2.BeforePrint
        If intNombreLignes = intLigneFichier Then
            If blnTerminerDocument Then
                Detail2.Visible = False
            Else
                blnTerminerDocument = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes the page break carried by Detail2 at the last row so no blank page follows the final
    ''' recap.
    ''' </summary>
    Private Sub Detail3_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail3.BeforePrint
        'Cache la page suivante si final du document
        If intLigneFichier = intNombreLignes Then
            XrPageBreak1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Recap mode: hides transactions and shows the recap, the spacer band Detail3 and a page break
    ''' so the next statement starts on a new page; the footer line XrLine2 is hidden.
    ''' </summary>
    Public Sub AfficherRecap()
        Detail1.Visible = False
        Detail2.Visible = True
        XrPageBreak1.Visible = True
        Detail3.Visible = True
        PageFooter.Visible = True
        XrLine2.Visible = False
    End Sub

    ''' <summary>
    ''' Transaction mode: hides the recap, break and spacer, and shows Detail1 and the footer line.
    ''' </summary>
    Public Sub AfficherDetails()
        Detail2.Visible = False
        XrPageBreak1.Visible = False
        Detail3.Visible = False
        Detail1.Visible = True
        XrLine2.Visible = True
    End Sub

    ''' <summary>
    ''' End-of-file mode: transactions and recap together, with no page break.
    ''' </summary>
    Public Sub AfficherLastRecap()
        XrPageBreak1.Visible = False
        Detail3.Visible = True
        Detail1.Visible = True
        Detail2.Visible = True
        XrLine2.Visible = False
    End Sub

#End Region

#Region "Façons de faire"

    ''' <summary>
    ''' Returns the decrypted libelle2_agence of the BPBQUEAG agency row matching the bank and
    ''' agency codes, or "" when the lookup returns Nothing.
    ''' </summary>
    Public Function GetNomBanque(ByVal CodeBanque As String, ByVal CodeGuichet As String) As String
        Dim strLibelleBanque As String = TurboDLL.BaseDeDonnees.ListeBDD.BPBQUEAG
        Dim strTypeChampRecherche As String = "AGENCE"
        Dim strNomChampAValeurARetourner As String = "libelle2_agence"
        Dim strCriteresSuppSQL As String

        ' The codes are passed through Crypter before comparison, so the compared columns hold
        ' values in that form; quotes are doubled after encryption to keep each SQL literal
        ' closed.
        strCriteresSuppSQL = "code_banque = '" & Replace(TurboDLL.General.Crypter(CodeBanque), "'", "''") & "' AND code_agence = '" & Replace(TurboDLL.General.Crypter(CodeGuichet), "'", "''") & "'"
        Dim Nom_Banque As String = TurboDLL.BaseDeDonnees.RecupererDonneeChamp(strLibelleBanque, strTypeChampRecherche, strNomChampAValeurARetourner, strCriteresSuppSQL, "", Nothing)
        If Nom_Banque IsNot Nothing Then
            Return TurboDLL.General.DeCrypter(Nom_Banque)
        Else
            Return ""
        End If
    End Function

#End Region


End Class
#End Region

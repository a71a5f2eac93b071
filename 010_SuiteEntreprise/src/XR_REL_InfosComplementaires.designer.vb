Imports DevExpress
Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI

Partial Class XR_REL_InfosComplementaires
    Inherits DevExpress.XtraReports.UI.XtraReport

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblRAPPORT_CONFORMITE1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATE1_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATE2_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DESTINATAIRE2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE2_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE3_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_MONTANT_ECR_MONNAIE2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE1_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DESTINATAIRE3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATE1_3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATE2_3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_MOTIF_REJET3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_MONTANT_ECR_MONNAIE_3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE1_3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE2_3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE3_3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DESTINATAIRE4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATE1_4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE1_4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE2_4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_MOTIF_REJET4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_MONTANT_ECR_MONNAIE4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DESTINATAIRE4_ = New DevExpress.XtraReports.UI.XRLabel
        Me.ECR_DATE1_4_ = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_MONTANT_ECR_MONNAIE4_ = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE1_4_ = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE2_4_ = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_MOTIF_REJET4_ = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE3_4_ = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DESTINATAIRE5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE1_5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_MOTIF_REJET5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE3_5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE2_5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_MONTANT_ECR_MONNAIE5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DESTINATAIRE6 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATE1_6 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATE2_6 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE1_6 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE2_6 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_MONTANT_ECR_MONNAIE6 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_MOTIF_REJET6 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DESTINATAIRE7 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATE1_7 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE1_7 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE2_7 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_MOTIF_REJET7 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_MONTANT_ECR_MONNAIE7 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DESTINATAIRE8 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATE1_8 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_MONTANT_ECR_MONNAIE8 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE2_8 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE1_8 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_MOTIF_REJET8 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DESTINATAIRE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE2_12 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE1_12 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE3_12 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATE1_12 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_MONTANT_ECR_MONNAIE12 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMONTANT_TOTAL_ECR_MONNAIE12 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATE2_13 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE3_13_ = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_MONTANT_ECR_MONNAIE13 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMONTANT_TOTAL_ECR_MONNAIE13 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE2_13_ = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE1_ = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEquivalentTous = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE2_3_ = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE3_3_ = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEquivalent3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_MOTIF_REJET6_ = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEquivalent6 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.Text116 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text117 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNOM_FICHIER1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text118 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_RECEPTION1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box8 = New DevExpress.XtraReports.UI.XRControl
        Me.lblDATE_RELEVE2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text20 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text21 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text22 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text27 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text25 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text24 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNOM_FICHIER2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_RECEPTION2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box20 = New DevExpress.XtraReports.UI.XRControl
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box21 = New DevExpress.XtraReports.UI.XRControl
        Me.lblEMETEUR2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_RELEVE3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text23 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text28 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text29 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text30 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text31 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text32 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text33 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text34 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text35 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEMETEUR3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNOM_FICHIER3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_RECEPTION3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box22 = New DevExpress.XtraReports.UI.XRControl
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box27 = New DevExpress.XtraReports.UI.XRControl
        Me.lblDATE_RELEVE4 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text44 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text45 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEMETEUR4 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNOM_FICHIER4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_RECEPTION4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB4 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box28 = New DevExpress.XtraReports.UI.XRControl
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box30 = New DevExpress.XtraReports.UI.XRControl
        Me.Text46 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text47 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text48 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text49 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text50 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text51 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box13 = New DevExpress.XtraReports.UI.XRControl
        Me.Text166 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text167 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text168 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text169 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text170 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text171 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text172 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box6 = New DevExpress.XtraReports.UI.XRControl
        Me.Text136 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text137 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNOM_FICHIER5 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text138 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_RECEPTION5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_RELEVE5 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text140 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEMETEUR5 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text141 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB5 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box9 = New DevExpress.XtraReports.UI.XRControl
        Me.Text142 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text143 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text144 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text145 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text146 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text147 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_RELEVE6 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text56 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text57 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text58 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text59 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text60 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text61 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text62 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text63 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text64 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEMETEUR6 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNOM_FICHIER6 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_RECEPTION6 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB6 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box32 = New DevExpress.XtraReports.UI.XRControl
        Me.Text37 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text38 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box33 = New DevExpress.XtraReports.UI.XRControl
        Me.lblDATE_RELEVE7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text69 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text70 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text71 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text72 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text73 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text74 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text75 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text76 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEMETEUR7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text19 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box34 = New DevExpress.XtraReports.UI.XRControl
        Me.Text39 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNOM_FICHIER7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text40 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_RECEPTION7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box35 = New DevExpress.XtraReports.UI.XRControl
        Me.Box1 = New DevExpress.XtraReports.UI.XRControl
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNOM_FICHIER8 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text15 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_RECEPTION8 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_RELEVE8 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text36 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEMETEUR8 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text101 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB8 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl
        Me.Text102 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text103 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text104 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text105 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text106 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text107 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_RELEVE9 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text85 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text86 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text87 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text88 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text89 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEMETEUR9 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text42 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB9 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box36 = New DevExpress.XtraReports.UI.XRControl
        Me.Text41 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNOM_FICHIER9 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text52 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_RECEPTION9 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box37 = New DevExpress.XtraReports.UI.XRControl
        Me.Text54 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_RELEVE10 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text77 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEMETEUR10 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text78 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text79 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text80 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text81 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB10 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box38 = New DevExpress.XtraReports.UI.XRControl
        Me.Text53 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNOM_FICHIER10 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text65 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_RECEPTION10 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box39 = New DevExpress.XtraReports.UI.XRControl
        Me.Text82 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_RELEVE11 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text96 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEMETEUR11 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text97 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text98 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text99 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text100 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB11 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box40 = New DevExpress.XtraReports.UI.XRControl
        Me.Text66 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNOM_FICHIER11 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text83 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_RECEPTION11 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box41 = New DevExpress.XtraReports.UI.XRControl
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl
        Me.Text108 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text109 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNOM_FICHIER12 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text110 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_RECEPTION12 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_RELEVE12 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text112 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEMETEUR12 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text114 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB12 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box4 = New DevExpress.XtraReports.UI.XRControl
        Me.Text115 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text128 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text129 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text130 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text131 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text132 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box10 = New DevExpress.XtraReports.UI.XRControl
        Me.Text148 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text149 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNOM_FICHIER13 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text150 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_RECEPTION13 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text152 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE1_13 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text153 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE2_13 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box11 = New DevExpress.XtraReports.UI.XRControl
        Me.Text154 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNUMERO_RELEVE13 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text155 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text156 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text157 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text158 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text159 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text165 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB13 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTYPE_EXTRAIT = New DevExpress.XtraReports.UI.XRLabel
        Me.Box42 = New DevExpress.XtraReports.UI.XRControl
        Me.Text92 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNOM_FICHIER14 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text93 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_RECEPTION14 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION21_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION41_CODE_OPERATION_CB = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.Text119 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text120 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field115 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text121 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field135 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text122 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field117 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text123 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field18 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.Text124 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field118 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field119 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text125 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field120 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box24 = New DevExpress.XtraReports.UI.XRControl
        Me.Text126 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text127 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field121 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box25 = New DevExpress.XtraReports.UI.XRControl
        Me.Box5 = New DevExpress.XtraReports.UI.XRControl
        Me.Text133 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text134 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field99 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text135 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field100 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box12 = New DevExpress.XtraReports.UI.XRControl
        Me.Text160 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text161 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text162 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text163 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.Field144 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field145 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text151 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text164 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field146 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field147 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooterCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT39 = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.GroupFooterCODE_OPERATION41_CODE_ENREGISTREMENT39 = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderCODE_OPERATION41 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderCODE_OPERATION83 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderCODE_OPERATION63 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderCODE_OPERATION23 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderCODE_OPERATION20 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderCODE_OPERATION21 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderCODE_OPERATION88 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderCODE_OPERATION80 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderCODE_OPERATION81strblnInfosComplTrue = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderCODE_OPERATION81strblnInfosComplFalse = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderCODE_OPERATION81 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderCODE_OPERATION = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.DetailReportCODE_ENREGISTREMENT31_RAPPORT_CONFORMITE = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailCODE_ENREGISTREMENT31_RAPPORT_CONFORMITE = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportCODE_OPERATION60_CODE_ENREGISTREMENT34 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailCODE_OPERATION60_CODE_ENREGISTREMENT34 = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeaderCODE_OPERATION_60 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.DetailReportCODE_OPERATION61_CODE_ENREGISTREMENT34 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailCODE_OPERATION61_CODE_ENREGISTREMENT34 = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeaderCODE_OPERATION61 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.DetailReportCODE_OPERATION61_CODE_ENREGISTREMENT34_strblnEquivalentTrue_ECR_MONNAIE_EUR = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailCODE_OPERATION61_CODE_ENREGISTREMENT34_strblnEquivalentTrue_ECR_MONNAIE_EUR = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplFalse = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplFalse = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplTrue = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplTrue = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportCODE_OPERATION80_CODE_ENREGISTREMENT34 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailCODE_OPERATION80_CODE_ENREGISTREMENT34 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportCODE_OPERATION88_CODE_ENREGISTREMENT34 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailCODE_OPERATION88_CODE_ENREGISTREMENT34 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportCODE_OPERATION21_CODE_ENREGISTREMENT34 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailCODE_OPERATION21_CODE_ENREGISTREMENT34 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportCODE_OPERATION20_CODE_ENREGISTREMENT34_CODE_OPERATION77_CODE_ENREGISTREMENT34 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailCODE_OPERATION20_CODE_ENREGISTREMENT34_CODE_OPERATION77_CODE_ENREGISTREMENT34 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT34 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT34 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportCODE_OPERATION41_CODE_ENREGISTREMENT34 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailCODE_OPERATION41_CODE_ENREGISTREMENT34 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportCODE_OPERATION_CB_CODE_ENREGISTREMENT33 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailCODE_OPERATION_CB_CODE_ENREGISTREMENT33 = New DevExpress.XtraReports.UI.DetailBand
        Me.XrControl4 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupHeaderCODE_OPERATION_CB = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrControl2 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupFooterCB33 = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.lblMontantCommCreditCB33 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantTotalCB33 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantDebitCB33 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantCreditCB33 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantCommDebitCB33 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControl1 = New DevExpress.XtraReports.UI.XRControl
        Me.XrControl3 = New DevExpress.XtraReports.UI.XRControl
        Me.DetailReportCODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION21_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41_CODE_ENREGISTREMENT34 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailCODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION21_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41_CODE_ENREGISTREMENT34 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportCODE_OPERATION60_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION21_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailCODE_OPERATION60_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION21_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportCODE_OPERATION61_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailCODE_OPERATION61_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR_ = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR_ = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport18 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail19 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport19 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail20 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport20 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail21 = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupFooterCODE_OPERATION60_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41 = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.GroupFooterCODE_ENREGISTREMENT36 = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.GroupFooterCODE_OPERATIONCB_CODE_ENREGISTREMENT35 = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.GroupFooter6 = New DevExpress.XtraReports.UI.GroupFooterBand
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'lblRAPPORT_CONFORMITE1
        '
        Me.lblRAPPORT_CONFORMITE1.BackColor = System.Drawing.Color.Transparent
        Me.lblRAPPORT_CONFORMITE1.BorderColor = System.Drawing.Color.Black
        Me.lblRAPPORT_CONFORMITE1.CanGrow = False
        Me.lblRAPPORT_CONFORMITE1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRAPPORT_CONFORMITE1.ForeColor = System.Drawing.Color.Black
        Me.lblRAPPORT_CONFORMITE1.Location = New System.Drawing.Point(2, 0)
        Me.lblRAPPORT_CONFORMITE1.Name = "lblRAPPORT_CONFORMITE1"
        Me.lblRAPPORT_CONFORMITE1.Size = New System.Drawing.Size(665, 14)
        Me.lblRAPPORT_CONFORMITE1.StylePriority.UseBackColor = False
        Me.lblRAPPORT_CONFORMITE1.Text = "RAPPORT_CONFORMITE"
        Me.lblRAPPORT_CONFORMITE1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_DATE1_2
        '
        Me.lblECR_DATE1_2.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATE1_2.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATE1_2.CanGrow = False
        Me.lblECR_DATE1_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATE1_2.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATE1_2.Location = New System.Drawing.Point(200, 0)
        Me.lblECR_DATE1_2.Name = "lblECR_DATE1_2"
        Me.lblECR_DATE1_2.Size = New System.Drawing.Size(50, 14)
        Me.lblECR_DATE1_2.StylePriority.UseBackColor = False
        Me.lblECR_DATE1_2.Text = "ECR_DATE1"
        Me.lblECR_DATE1_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_DATE2_2
        '
        Me.lblECR_DATE2_2.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATE2_2.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATE2_2.CanGrow = False
        Me.lblECR_DATE2_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATE2_2.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATE2_2.Location = New System.Drawing.Point(258, 0)
        Me.lblECR_DATE2_2.Name = "lblECR_DATE2_2"
        Me.lblECR_DATE2_2.Size = New System.Drawing.Size(50, 14)
        Me.lblECR_DATE2_2.StylePriority.UseBackColor = False
        Me.lblECR_DATE2_2.Text = "ECR_DATE2"
        Me.lblECR_DATE2_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_DESTINATAIRE2
        '
        Me.lblECR_DESTINATAIRE2.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DESTINATAIRE2.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DESTINATAIRE2.CanGrow = False
        Me.lblECR_DESTINATAIRE2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DESTINATAIRE2.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DESTINATAIRE2.Location = New System.Drawing.Point(2, 0)
        Me.lblECR_DESTINATAIRE2.Name = "lblECR_DESTINATAIRE2"
        Me.lblECR_DESTINATAIRE2.Size = New System.Drawing.Size(192, 14)
        Me.lblECR_DESTINATAIRE2.StylePriority.UseBackColor = False
        Me.lblECR_DESTINATAIRE2.Text = "ECR_DESTINATAIRE"
        Me.lblECR_DESTINATAIRE2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE2_2
        '
        Me.lblECR_LIBELLE2_2.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE2_2.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE2_2.CanGrow = False
        Me.lblECR_LIBELLE2_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE2_2.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE2_2.Location = New System.Drawing.Point(517, 0)
        Me.lblECR_LIBELLE2_2.Name = "lblECR_LIBELLE2_2"
        Me.lblECR_LIBELLE2_2.Size = New System.Drawing.Size(75, 14)
        Me.lblECR_LIBELLE2_2.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE2_2.Text = "ECR_LIBELLE2"
        Me.lblECR_LIBELLE2_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE3_2
        '
        Me.lblECR_LIBELLE3_2.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE3_2.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE3_2.CanGrow = False
        Me.lblECR_LIBELLE3_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE3_2.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE3_2.Location = New System.Drawing.Point(592, 0)
        Me.lblECR_LIBELLE3_2.Name = "lblECR_LIBELLE3_2"
        Me.lblECR_LIBELLE3_2.Size = New System.Drawing.Size(75, 14)
        Me.lblECR_LIBELLE3_2.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE3_2.Text = "ECR_LIBELLE3"
        Me.lblECR_LIBELLE3_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_MONTANT_ECR_MONNAIE2
        '
        Me.lblECR_MONTANT_ECR_MONNAIE2.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_MONTANT_ECR_MONNAIE2.BorderColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_ECR_MONNAIE2.CanGrow = False
        Me.lblECR_MONTANT_ECR_MONNAIE2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_MONTANT_ECR_MONNAIE2.ForeColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_ECR_MONNAIE2.Location = New System.Drawing.Point(317, 0)
        Me.lblECR_MONTANT_ECR_MONNAIE2.Name = "lblECR_MONTANT_ECR_MONNAIE2"
        Me.lblECR_MONTANT_ECR_MONNAIE2.Size = New System.Drawing.Size(133, 14)
        Me.lblECR_MONTANT_ECR_MONNAIE2.StylePriority.UseBackColor = False
        Me.lblECR_MONTANT_ECR_MONNAIE2.Text = "ECR_MONTANT_ECR_MONNAIE"
        Me.lblECR_MONTANT_ECR_MONNAIE2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblECR_LIBELLE1_2
        '
        Me.lblECR_LIBELLE1_2.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE1_2.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE1_2.CanGrow = False
        Me.lblECR_LIBELLE1_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE1_2.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE1_2.Location = New System.Drawing.Point(458, 0)
        Me.lblECR_LIBELLE1_2.Name = "lblECR_LIBELLE1_2"
        Me.lblECR_LIBELLE1_2.Size = New System.Drawing.Size(58, 14)
        Me.lblECR_LIBELLE1_2.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE1_2.Text = "ECR_LIBELLE1"
        Me.lblECR_LIBELLE1_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_DESTINATAIRE3
        '
        Me.lblECR_DESTINATAIRE3.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DESTINATAIRE3.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DESTINATAIRE3.CanGrow = False
        Me.lblECR_DESTINATAIRE3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DESTINATAIRE3.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DESTINATAIRE3.Location = New System.Drawing.Point(2, 0)
        Me.lblECR_DESTINATAIRE3.Name = "lblECR_DESTINATAIRE3"
        Me.lblECR_DESTINATAIRE3.Size = New System.Drawing.Size(183, 14)
        Me.lblECR_DESTINATAIRE3.StylePriority.UseBackColor = False
        Me.lblECR_DESTINATAIRE3.Text = "ECR_DESTINATAIRE"
        Me.lblECR_DESTINATAIRE3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_DATE1_3
        '
        Me.lblECR_DATE1_3.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATE1_3.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATE1_3.CanGrow = False
        Me.lblECR_DATE1_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATE1_3.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATE1_3.Location = New System.Drawing.Point(192, 0)
        Me.lblECR_DATE1_3.Name = "lblECR_DATE1_3"
        Me.lblECR_DATE1_3.Size = New System.Drawing.Size(50, 14)
        Me.lblECR_DATE1_3.StylePriority.UseBackColor = False
        Me.lblECR_DATE1_3.Text = "ECR_DATE1"
        Me.lblECR_DATE1_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_DATE2_3
        '
        Me.lblECR_DATE2_3.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATE2_3.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATE2_3.CanGrow = False
        Me.lblECR_DATE2_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATE2_3.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATE2_3.Location = New System.Drawing.Point(250, 0)
        Me.lblECR_DATE2_3.Name = "lblECR_DATE2_3"
        Me.lblECR_DATE2_3.Size = New System.Drawing.Size(50, 14)
        Me.lblECR_DATE2_3.StylePriority.UseBackColor = False
        Me.lblECR_DATE2_3.Text = "ECR_DATE2"
        Me.lblECR_DATE2_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_MOTIF_REJET3
        '
        Me.lblECR_MOTIF_REJET3.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_MOTIF_REJET3.BorderColor = System.Drawing.Color.Black
        Me.lblECR_MOTIF_REJET3.CanGrow = False
        Me.lblECR_MOTIF_REJET3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_MOTIF_REJET3.ForeColor = System.Drawing.Color.Black
        Me.lblECR_MOTIF_REJET3.Location = New System.Drawing.Point(508, 0)
        Me.lblECR_MOTIF_REJET3.Name = "lblECR_MOTIF_REJET3"
        Me.lblECR_MOTIF_REJET3.Size = New System.Drawing.Size(158, 14)
        Me.lblECR_MOTIF_REJET3.StylePriority.UseBackColor = False
        Me.lblECR_MOTIF_REJET3.Text = "ECR_MOTIF_REJET"
        Me.lblECR_MOTIF_REJET3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_MONTANT_ECR_MONNAIE_3
        '
        Me.lblECR_MONTANT_ECR_MONNAIE_3.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_MONTANT_ECR_MONNAIE_3.BorderColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_ECR_MONNAIE_3.CanGrow = False
        Me.lblECR_MONTANT_ECR_MONNAIE_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_MONTANT_ECR_MONNAIE_3.ForeColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_ECR_MONNAIE_3.Location = New System.Drawing.Point(308, 0)
        Me.lblECR_MONTANT_ECR_MONNAIE_3.Name = "lblECR_MONTANT_ECR_MONNAIE_3"
        Me.lblECR_MONTANT_ECR_MONNAIE_3.Size = New System.Drawing.Size(133, 14)
        Me.lblECR_MONTANT_ECR_MONNAIE_3.StylePriority.UseBackColor = False
        Me.lblECR_MONTANT_ECR_MONNAIE_3.Text = "ECR_MONTANT_ECR_MONNAIE"
        Me.lblECR_MONTANT_ECR_MONNAIE_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblECR_LIBELLE1_3
        '
        Me.lblECR_LIBELLE1_3.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE1_3.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE1_3.CanGrow = False
        Me.lblECR_LIBELLE1_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE1_3.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE1_3.Location = New System.Drawing.Point(450, 0)
        Me.lblECR_LIBELLE1_3.Name = "lblECR_LIBELLE1_3"
        Me.lblECR_LIBELLE1_3.Size = New System.Drawing.Size(50, 14)
        Me.lblECR_LIBELLE1_3.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE1_3.Text = "ECR_LIBELLE1"
        Me.lblECR_LIBELLE1_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE2_3
        '
        Me.lblECR_LIBELLE2_3.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE2_3.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE2_3.CanGrow = False
        Me.lblECR_LIBELLE2_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE2_3.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE2_3.Location = New System.Drawing.Point(450, 0)
        Me.lblECR_LIBELLE2_3.Name = "lblECR_LIBELLE2_3"
        Me.lblECR_LIBELLE2_3.Size = New System.Drawing.Size(217, 12)
        Me.lblECR_LIBELLE2_3.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE2_3.Text = "ECR_LIBELLE2"
        Me.lblECR_LIBELLE2_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE3_3
        '
        Me.lblECR_LIBELLE3_3.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE3_3.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE3_3.CanGrow = False
        Me.lblECR_LIBELLE3_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE3_3.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE3_3.Location = New System.Drawing.Point(2, 0)
        Me.lblECR_LIBELLE3_3.Name = "lblECR_LIBELLE3_3"
        Me.lblECR_LIBELLE3_3.Size = New System.Drawing.Size(448, 12)
        Me.lblECR_LIBELLE3_3.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE3_3.Text = "ECR_LIBELLE3"
        Me.lblECR_LIBELLE3_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_DESTINATAIRE4
        '
        Me.lblECR_DESTINATAIRE4.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DESTINATAIRE4.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DESTINATAIRE4.CanGrow = False
        Me.lblECR_DESTINATAIRE4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DESTINATAIRE4.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DESTINATAIRE4.Location = New System.Drawing.Point(2, 0)
        Me.lblECR_DESTINATAIRE4.Name = "lblECR_DESTINATAIRE4"
        Me.lblECR_DESTINATAIRE4.Size = New System.Drawing.Size(150, 14)
        Me.lblECR_DESTINATAIRE4.StylePriority.UseBackColor = False
        Me.lblECR_DESTINATAIRE4.Text = "ECR_DESTINATAIRE"
        Me.lblECR_DESTINATAIRE4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_DATE1_4
        '
        Me.lblECR_DATE1_4.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATE1_4.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATE1_4.CanGrow = False
        Me.lblECR_DATE1_4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATE1_4.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATE1_4.Location = New System.Drawing.Point(158, 0)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
        Me.InitializeComponentPart9()
        Me.InitializeComponentPart10()
    End Sub
End Class

Partial Class FormConversionSE2005
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormConversionSE2005))
        Me.lblEnTete = New DevExpress.XtraEditors.LabelControl()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.btnAide = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnRapport = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnApropos = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl()
        Me.pbGroupe = New System.Windows.Forms.PictureBox()
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        Me.gcSociete = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCOMPTE_TURBORATING2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCOMPTE_TURBORATING1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDOM_SOCIETE_RFT2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtDOM_SOCIETE_RFT1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCONTACT2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCONTACT1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNO_EMETTEUR2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtDOM_SOCIETE2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtNO_EMETTEUR1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSOCIETE2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtDOM_SOCIETE1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSOCIETE1 = New DevExpress.XtraEditors.TextEdit()
        Me.gcPrelevement = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.txtREPERE_DEST2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtREPERE_DEST1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPREL2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPREL1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtREMISE_PREL2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtREMISE_PREL1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtDOM_DEST2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtDOM_DEST1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSOC_DEST2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSOC_DEST1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtDEST2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtDEST1 = New DevExpress.XtraEditors.TextEdit()
        Me.gcReleve = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.txtECRITURE2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtECRITURE1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtREL2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtREL1 = New DevExpress.XtraEditors.TextEdit()
        Me.gcPortefeuille = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEFFET2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtEFFET1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtREMISE_EFFET2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtREMISE_EFFET1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtDOM_CLIENT2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtDOM_CLIENT1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSOC_CLIENT2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSOC_CLIENT1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCLIENT2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCLIENT1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.gcVirement = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.txtVIR_REPERE_BENEF2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtVIR_REPERE_BENEF1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtVIR_VIREMENT2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtVIR_VIREMENT1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtVIR_REMISE_VIREMENT2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtVIR_REMISE_VIREMENT1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtVIR_DOM_BENEF2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtVIR_DOM_BENEF1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtVIR_SOC_BENEF2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtVIR_SOC_BENEF1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtVIR_BENEF2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtVIR_BENEF1 = New DevExpress.XtraEditors.TextEdit()
        Me.gcTransmission = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRELANCE2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtRELANCE1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSCE_OPE2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSCE_OPE1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSCENARIO2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSCENARIO1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtOPERATION2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtOPERATION1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSERVEUR2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSERVEUR1 = New DevExpress.XtraEditors.TextEdit()
        Me.bgwConversion = New System.ComponentModel.BackgroundWorker()
        Me.LayoutControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.pbgAvancementTotal = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.pgbAvancementTacheEncours = New DevExpress.XtraEditors.ProgressBarControl()
        Me.lblTacheEffectuee = New DevExpress.XtraEditors.LabelControl()
        Me.lblCheminBases = New DevExpress.XtraEditors.LabelControl()
        Me.lblProfilTraite = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcgInfoGeneral = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciProfilTraite = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.gcVirementEtranges = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.txtVIRINT_BANQUE2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtVIRINT_BANQUE1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.txtVIRINT_REPERE_BENEF2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtVIRINT_REPERE_BENEF1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtVIRINT_VIREMENT2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtVIRINT_VIREMENT1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtVIRINT_REMISE_VIREMENT2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtVIRINT_REMISE_VIREMENT1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtVIRINT_DOM_BENEF2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtVIRINT_DOM_BENEF1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtVIRINT_SOC_BENEF2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtVIRINT_SOC_BENEF1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtVIRINT_BENEF2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtVIRINT_BENEF1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl45 = New DevExpress.XtraEditors.LabelControl()
        Me.gcSCT = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl57 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSCT_UD2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSCT_UD1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl55 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSCT_UC2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSCT_UC1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl46 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSCT_BANQUE2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSCT_BANQUE1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl48 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl49 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl50 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl51 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl52 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSCT_REPERE_BENEF2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSCT_REPERE_BENEF1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSCT_VIREMENT2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSCT_VIREMENT1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSCT_REMISE_VIREMENT2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSCT_REMISE_VIREMENT1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSCT_DOM_BENEF2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSCT_DOM_BENEF1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSCT_SOC_BENEF2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSCT_SOC_BENEF1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSCT_BENEF2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSCT_BENEF1 = New DevExpress.XtraEditors.TextEdit()
        Me.gcReleveLCR = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl53 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRELLCR_ECR2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtRELLCR_ECR1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtRELLCR_REL2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtRELLCR_REL1 = New DevExpress.XtraEditors.TextEdit()
        Me.gcTurboRating = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl56 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTURBORATING2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTURBORATING1 = New DevExpress.XtraEditors.TextEdit()
        Me.bgwEditionRapport = New System.ComponentModel.BackgroundWorker()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.pbGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcSociete.SuspendLayout()
        CType(Me.txtCOMPTE_TURBORATING2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCOMPTE_TURBORATING1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDOM_SOCIETE_RFT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDOM_SOCIETE_RFT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCONTACT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCONTACT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNO_EMETTEUR2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDOM_SOCIETE2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNO_EMETTEUR1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSOCIETE2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDOM_SOCIETE1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSOCIETE1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcPrelevement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcPrelevement.SuspendLayout()
        CType(Me.txtREPERE_DEST2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtREPERE_DEST1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPREL2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPREL1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtREMISE_PREL2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtREMISE_PREL1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDOM_DEST2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDOM_DEST1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSOC_DEST2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSOC_DEST1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDEST2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDEST1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcReleve, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcReleve.SuspendLayout()
        CType(Me.txtECRITURE2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtECRITURE1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtREL2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtREL1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcPortefeuille, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcPortefeuille.SuspendLayout()
        CType(Me.txtEFFET2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEFFET1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtREMISE_EFFET2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtREMISE_EFFET1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDOM_CLIENT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDOM_CLIENT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSOC_CLIENT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSOC_CLIENT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCLIENT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCLIENT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcVirement.SuspendLayout()
        CType(Me.txtVIR_REPERE_BENEF2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIR_REPERE_BENEF1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIR_VIREMENT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIR_VIREMENT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIR_REMISE_VIREMENT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIR_REMISE_VIREMENT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIR_DOM_BENEF2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIR_DOM_BENEF1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIR_SOC_BENEF2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIR_SOC_BENEF1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIR_BENEF2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIR_BENEF1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcTransmission, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcTransmission.SuspendLayout()
        CType(Me.txtRELANCE2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRELANCE1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCE_OPE2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCE_OPE1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCENARIO2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCENARIO1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOPERATION2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOPERATION1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSERVEUR2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSERVEUR1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.pbgAvancementTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pgbAvancementTacheEncours.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgInfoGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciProfilTraite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcVirementEtranges, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcVirementEtranges.SuspendLayout()
        CType(Me.txtVIRINT_BANQUE2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIRINT_BANQUE1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIRINT_REPERE_BENEF2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIRINT_REPERE_BENEF1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIRINT_VIREMENT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIRINT_VIREMENT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIRINT_REMISE_VIREMENT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIRINT_REMISE_VIREMENT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIRINT_DOM_BENEF2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIRINT_DOM_BENEF1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIRINT_SOC_BENEF2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIRINT_SOC_BENEF1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIRINT_BENEF2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIRINT_BENEF1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcSCT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcSCT.SuspendLayout()
        CType(Me.txtSCT_UD2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCT_UD1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCT_UC2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCT_UC1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCT_BANQUE2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCT_BANQUE1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCT_REPERE_BENEF2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCT_REPERE_BENEF1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCT_VIREMENT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCT_VIREMENT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCT_REMISE_VIREMENT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCT_REMISE_VIREMENT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCT_DOM_BENEF2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCT_DOM_BENEF1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCT_SOC_BENEF2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCT_SOC_BENEF1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCT_BENEF2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCT_BENEF1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcReleveLCR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcReleveLCR.SuspendLayout()
        CType(Me.txtRELLCR_ECR2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRELLCR_ECR1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRELLCR_REL2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRELLCR_REL1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcTurboRating, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcTurboRating.SuspendLayout()
        CType(Me.txtTURBORATING2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTURBORATING1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblEnTete
        '
        Me.lblEnTete.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblEnTete.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnTete.Appearance.Options.UseBackColor = True
        Me.lblEnTete.Appearance.Options.UseFont = True
        Me.lblEnTete.Appearance.Options.UseTextOptions = True
        Me.lblEnTete.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblEnTete.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblEnTete.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblEnTete.Location = New System.Drawing.Point(134, 10)
        Me.lblEnTete.Name = "lblEnTete"
        Me.lblEnTete.Size = New System.Drawing.Size(581, 52)
        Me.lblEnTete.TabIndex = 121
        Me.lblEnTete.Text = "Conversion des bases de données de la Suite Entreprise 2005"
        '
        'btnAide
        '
        Me.btnAide.Image = CType(resources.GetObject("btnAide.Image"), System.Drawing.Image)
        Me.btnAide.Location = New System.Drawing.Point(136, 6)
        Me.btnAide.LookAndFeel.SkinName = "Office 2007 Blue"
        Me.btnAide.Name = "btnAide"
        Me.HelpProvider1.SetShowHelp(Me.btnAide, False)
        Me.btnAide.Size = New System.Drawing.Size(34, 29)
        Me.btnAide.TabIndex = 10
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.Controls.Add(Me.btnRapport)
        Me.Panel1.Controls.Add(Me.btnAide)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.btnApropos)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 695)
        Me.Panel1.LookAndFeel.SkinName = "Office 2007 Blue"
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(969, 40)
        Me.Panel1.TabIndex = 123
        '
        'btnRapport
        '
        Me.btnRapport.Image = My.Resources.Resources.document_info
        Me.btnRapport.Location = New System.Drawing.Point(646, 6)
        Me.btnRapport.Name = "btnRapport"
        Me.btnRapport.Size = New System.Drawing.Size(202, 29)
        Me.btnRapport.TabIndex = 11
        Me.btnRapport.Text = "Rapport de conversion"
        Me.btnRapport.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(128, 36)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'btnApropos
        '
        Me.btnApropos.Location = New System.Drawing.Point(176, 6)
        Me.btnApropos.LookAndFeel.SkinName = "Office 2007 Blue"
        Me.btnApropos.Name = "btnApropos"
        Me.btnApropos.Size = New System.Drawing.Size(147, 29)
        Me.btnApropos.TabIndex = 7
        Me.btnApropos.Text = "A propos.."
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Enabled = False
        Me.btnQuitter.Location = New System.Drawing.Point(868, 6)
        Me.btnQuitter.LookAndFeel.SkinName = "Office 2007 Blue"
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(77, 29)
        Me.btnQuitter.TabIndex = 6
        Me.btnQuitter.Text = "Quitter"
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Panel2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel2.Appearance.Options.UseBackColor = True
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.pbLogo)
        Me.Panel2.Controls.Add(Me.pbGroupe)
        Me.Panel2.Controls.Add(Me.lblEnTete)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.LookAndFeel.SkinName = "Office 2007 Blue"
        Me.Panel2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Panel2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(969, 112)
        Me.Panel2.TabIndex = 127
        '
        'pbGroupe
        '
        Me.pbGroupe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbGroupe.BackColor = System.Drawing.Color.Transparent
        Me.pbGroupe.Image = CType(resources.GetObject("pbGroupe.Image"), System.Drawing.Image)
        Me.pbGroupe.Location = New System.Drawing.Point(721, 0)
        Me.pbGroupe.Name = "pbGroupe"
        Me.pbGroupe.Size = New System.Drawing.Size(248, 52)
        Me.pbGroupe.TabIndex = 119
        Me.pbGroupe.TabStop = False
        '
        'pbLogo
        '
        Me.pbLogo.BackColor = System.Drawing.Color.Transparent
        Me.pbLogo.Image = CType(resources.GetObject("pbLogo.Image"), System.Drawing.Image)
        Me.pbLogo.Location = New System.Drawing.Point(24, 0)
        Me.pbLogo.Name = "pbLogo"
        Me.pbLogo.Size = New System.Drawing.Size(104, 112)
        Me.pbLogo.TabIndex = 4
        Me.pbLogo.TabStop = False
        '
        'gcSociete
        '
        Me.gcSociete.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gcSociete.Appearance.Options.UseBorderColor = True
        Me.gcSociete.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcSociete.Controls.Add(Me.LabelControl34)
        Me.gcSociete.Controls.Add(Me.txtCOMPTE_TURBORATING2)
        Me.gcSociete.Controls.Add(Me.txtCOMPTE_TURBORATING1)
        Me.gcSociete.Controls.Add(Me.LabelControl33)
        Me.gcSociete.Controls.Add(Me.txtDOM_SOCIETE_RFT2)
        Me.gcSociete.Controls.Add(Me.txtDOM_SOCIETE_RFT1)
        Me.gcSociete.Controls.Add(Me.LabelControl32)
        Me.gcSociete.Controls.Add(Me.txtCONTACT2)
        Me.gcSociete.Controls.Add(Me.txtCONTACT1)
        Me.gcSociete.Controls.Add(Me.LabelControl7)
        Me.gcSociete.Controls.Add(Me.LabelControl6)
        Me.gcSociete.Controls.Add(Me.LabelControl5)
        Me.gcSociete.Controls.Add(Me.txtNO_EMETTEUR2)
        Me.gcSociete.Controls.Add(Me.txtDOM_SOCIETE2)
        Me.gcSociete.Controls.Add(Me.txtNO_EMETTEUR1)
        Me.gcSociete.Controls.Add(Me.txtSOCIETE2)
        Me.gcSociete.Controls.Add(Me.txtDOM_SOCIETE1)
        Me.gcSociete.Controls.Add(Me.txtSOCIETE1)
        Me.gcSociete.Location = New System.Drawing.Point(24, 221)
        Me.gcSociete.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gcSociete.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcSociete.Name = "gcSociete"
        Me.gcSociete.Size = New System.Drawing.Size(305, 164)
        Me.gcSociete.TabIndex = 128
        Me.gcSociete.Text = "Société"
        '
        'LabelControl34
        '
        Me.LabelControl34.Appearance.Options.UseTextOptions = True
        Me.LabelControl34.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl34.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl34.Location = New System.Drawing.Point(19, 135)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(105, 24)
        Me.LabelControl34.TabIndex = 149
        Me.LabelControl34.Text = "Compte(s) @rating :"
        '
        'txtCOMPTE_TURBORATING2
        '
        Me.txtCOMPTE_TURBORATING2.Location = New System.Drawing.Point(222, 137)
        Me.txtCOMPTE_TURBORATING2.Name = "txtCOMPTE_TURBORATING2"
        Me.txtCOMPTE_TURBORATING2.Properties.ReadOnly = True
        Me.txtCOMPTE_TURBORATING2.Size = New System.Drawing.Size(77, 20)
        Me.txtCOMPTE_TURBORATING2.TabIndex = 148
        '
        'txtCOMPTE_TURBORATING1
        '
        Me.txtCOMPTE_TURBORATING1.Location = New System.Drawing.Point(125, 137)
        Me.txtCOMPTE_TURBORATING1.Name = "txtCOMPTE_TURBORATING1"
        Me.txtCOMPTE_TURBORATING1.Properties.ReadOnly = True
        Me.txtCOMPTE_TURBORATING1.Size = New System.Drawing.Size(77, 20)
        Me.txtCOMPTE_TURBORATING1.TabIndex = 147
        '
        'LabelControl33
        '
        Me.LabelControl33.Appearance.Options.UseTextOptions = True
        Me.LabelControl33.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl33.Location = New System.Drawing.Point(19, 66)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(87, 24)
        Me.LabelControl33.TabIndex = 146
        Me.LabelControl33.Text = "Compte(s) RFT :"
        '
        'txtDOM_SOCIETE_RFT2
        '
        Me.txtDOM_SOCIETE_RFT2.Location = New System.Drawing.Point(222, 68)
        Me.txtDOM_SOCIETE_RFT2.Name = "txtDOM_SOCIETE_RFT2"
        Me.txtDOM_SOCIETE_RFT2.Properties.ReadOnly = True
        Me.txtDOM_SOCIETE_RFT2.Size = New System.Drawing.Size(77, 20)
        Me.txtDOM_SOCIETE_RFT2.TabIndex = 145
        '
        'txtDOM_SOCIETE_RFT1
        '
        Me.txtDOM_SOCIETE_RFT1.Location = New System.Drawing.Point(125, 68)
        Me.txtDOM_SOCIETE_RFT1.Name = "txtDOM_SOCIETE_RFT1"
        Me.txtDOM_SOCIETE_RFT1.Properties.ReadOnly = True
        Me.txtDOM_SOCIETE_RFT1.Size = New System.Drawing.Size(77, 20)
        Me.txtDOM_SOCIETE_RFT1.TabIndex = 144
        '
        'LabelControl32
        '
        Me.LabelControl32.Location = New System.Drawing.Point(19, 117)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl32.TabIndex = 143
        Me.LabelControl32.Text = "Contact(s) :"
        '
        'txtCONTACT2
        '
        Me.txtCONTACT2.Location = New System.Drawing.Point(222, 114)
        Me.txtCONTACT2.Name = "txtCONTACT2"
        Me.txtCONTACT2.Properties.ReadOnly = True
        Me.txtCONTACT2.Size = New System.Drawing.Size(77, 20)
        Me.txtCONTACT2.TabIndex = 142
        '
        'txtCONTACT1
        '
        Me.txtCONTACT1.Location = New System.Drawing.Point(125, 114)
        Me.txtCONTACT1.Name = "txtCONTACT1"
        Me.txtCONTACT1.Properties.ReadOnly = True
        Me.txtCONTACT1.Size = New System.Drawing.Size(77, 20)
        Me.txtCONTACT1.TabIndex = 141
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(19, 94)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl7.TabIndex = 140
        Me.LabelControl7.Text = "N° Emetteur :"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(19, 48)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl6.TabIndex = 139
        Me.LabelControl6.Text = "Compte(s) :"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(19, 25)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl5.TabIndex = 138
        Me.LabelControl5.Text = "Société(s) :"
        '
        'txtNO_EMETTEUR2
        '
        Me.txtNO_EMETTEUR2.Location = New System.Drawing.Point(222, 91)
        Me.txtNO_EMETTEUR2.Name = "txtNO_EMETTEUR2"
        Me.txtNO_EMETTEUR2.Properties.ReadOnly = True
        Me.txtNO_EMETTEUR2.Size = New System.Drawing.Size(77, 20)
        Me.txtNO_EMETTEUR2.TabIndex = 137
        '
        'txtDOM_SOCIETE2
        '
        Me.txtDOM_SOCIETE2.Location = New System.Drawing.Point(222, 45)
        Me.txtDOM_SOCIETE2.Name = "txtDOM_SOCIETE2"
        Me.txtDOM_SOCIETE2.Properties.ReadOnly = True
        Me.txtDOM_SOCIETE2.Size = New System.Drawing.Size(77, 20)
        Me.txtDOM_SOCIETE2.TabIndex = 137
        '
        'txtNO_EMETTEUR1
        '
        Me.txtNO_EMETTEUR1.Location = New System.Drawing.Point(125, 91)
        Me.txtNO_EMETTEUR1.Name = "txtNO_EMETTEUR1"
        Me.txtNO_EMETTEUR1.Properties.ReadOnly = True
        Me.txtNO_EMETTEUR1.Size = New System.Drawing.Size(77, 20)
        Me.txtNO_EMETTEUR1.TabIndex = 136
        '
        'txtSOCIETE2
        '
        Me.txtSOCIETE2.Location = New System.Drawing.Point(222, 22)
        Me.txtSOCIETE2.Name = "txtSOCIETE2"
        Me.txtSOCIETE2.Properties.ReadOnly = True
        Me.txtSOCIETE2.Size = New System.Drawing.Size(77, 20)
        Me.txtSOCIETE2.TabIndex = 1
        '
        'txtDOM_SOCIETE1
        '
        Me.txtDOM_SOCIETE1.Location = New System.Drawing.Point(125, 45)
        Me.txtDOM_SOCIETE1.Name = "txtDOM_SOCIETE1"
        Me.txtDOM_SOCIETE1.Properties.ReadOnly = True
        Me.txtDOM_SOCIETE1.Size = New System.Drawing.Size(77, 20)
        Me.txtDOM_SOCIETE1.TabIndex = 136
        '
        'txtSOCIETE1
        '
        Me.txtSOCIETE1.Location = New System.Drawing.Point(125, 22)
        Me.txtSOCIETE1.Name = "txtSOCIETE1"
        Me.txtSOCIETE1.Properties.ReadOnly = True
        Me.txtSOCIETE1.Size = New System.Drawing.Size(77, 20)
        Me.txtSOCIETE1.TabIndex = 0
        '
        'gcPrelevement
        '
        Me.gcPrelevement.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gcPrelevement.Appearance.Options.UseBorderColor = True
        Me.gcPrelevement.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcPrelevement.Controls.Add(Me.LabelControl18)
        Me.gcPrelevement.Controls.Add(Me.LabelControl13)
        Me.gcPrelevement.Controls.Add(Me.LabelControl14)
        Me.gcPrelevement.Controls.Add(Me.LabelControl15)
        Me.gcPrelevement.Controls.Add(Me.LabelControl16)
        Me.gcPrelevement.Controls.Add(Me.LabelControl17)
        Me.gcPrelevement.Controls.Add(Me.txtREPERE_DEST2)
        Me.gcPrelevement.Controls.Add(Me.txtREPERE_DEST1)
        Me.gcPrelevement.Controls.Add(Me.txtPREL2)
        Me.gcPrelevement.Controls.Add(Me.txtPREL1)
        Me.gcPrelevement.Controls.Add(Me.txtREMISE_PREL2)
        Me.gcPrelevement.Controls.Add(Me.txtREMISE_PREL1)
        Me.gcPrelevement.Controls.Add(Me.txtDOM_DEST2)
        Me.gcPrelevement.Controls.Add(Me.txtDOM_DEST1)
        Me.gcPrelevement.Controls.Add(Me.txtSOC_DEST2)
        Me.gcPrelevement.Controls.Add(Me.txtSOC_DEST1)
        Me.gcPrelevement.Controls.Add(Me.txtDEST2)
        Me.gcPrelevement.Controls.Add(Me.txtDEST1)
        Me.gcPrelevement.Location = New System.Drawing.Point(24, 386)
        Me.gcPrelevement.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gcPrelevement.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcPrelevement.Name = "gcPrelevement"
        Me.gcPrelevement.Size = New System.Drawing.Size(305, 164)
        Me.gcPrelevement.TabIndex = 129
        Me.gcPrelevement.Text = "Prélèvement"
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(19, 140)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl18.TabIndex = 165
        Me.LabelControl18.Text = "Repère(s) :"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(19, 117)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl13.TabIndex = 164
        Me.LabelControl13.Text = "Prélèvement(s) :"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(19, 94)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl14.TabIndex = 163
        Me.LabelControl14.Text = "Remise(s) :"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(19, 70)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl15.TabIndex = 162
        Me.LabelControl15.Text = "Compte(s) :"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(19, 48)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl16.TabIndex = 161
        Me.LabelControl16.Text = "Société(s) :"
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(19, 25)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl17.TabIndex = 160
        Me.LabelControl17.Text = "Destinataire(s) :"
        '
        'txtREPERE_DEST2
        '
        Me.txtREPERE_DEST2.Location = New System.Drawing.Point(222, 137)
        Me.txtREPERE_DEST2.Name = "txtREPERE_DEST2"
        Me.txtREPERE_DEST2.Properties.ReadOnly = True
        Me.txtREPERE_DEST2.Size = New System.Drawing.Size(77, 20)
        Me.txtREPERE_DEST2.TabIndex = 159
        '
        'txtREPERE_DEST1
        '
        Me.txtREPERE_DEST1.Location = New System.Drawing.Point(125, 137)
        Me.txtREPERE_DEST1.Name = "txtREPERE_DEST1"
        Me.txtREPERE_DEST1.Properties.ReadOnly = True
        Me.txtREPERE_DEST1.Size = New System.Drawing.Size(77, 20)
        Me.txtREPERE_DEST1.TabIndex = 158
        '
        'txtPREL2
        '
        Me.txtPREL2.Location = New System.Drawing.Point(222, 114)
        Me.txtPREL2.Name = "txtPREL2"
        Me.txtPREL2.Properties.ReadOnly = True
        Me.txtPREL2.Size = New System.Drawing.Size(77, 20)
        Me.txtPREL2.TabIndex = 157
        '
        'txtPREL1
        '
        Me.txtPREL1.Location = New System.Drawing.Point(125, 114)
        Me.txtPREL1.Name = "txtPREL1"
        Me.txtPREL1.Properties.ReadOnly = True
        Me.txtPREL1.Size = New System.Drawing.Size(77, 20)
        Me.txtPREL1.TabIndex = 156
        '
        'txtREMISE_PREL2
        '
        Me.txtREMISE_PREL2.Location = New System.Drawing.Point(222, 91)
        Me.txtREMISE_PREL2.Name = "txtREMISE_PREL2"
        Me.txtREMISE_PREL2.Properties.ReadOnly = True
        Me.txtREMISE_PREL2.Size = New System.Drawing.Size(77, 20)
        Me.txtREMISE_PREL2.TabIndex = 155
        '
        'txtREMISE_PREL1
        '
        Me.txtREMISE_PREL1.Location = New System.Drawing.Point(125, 91)
        Me.txtREMISE_PREL1.Name = "txtREMISE_PREL1"
        Me.txtREMISE_PREL1.Properties.ReadOnly = True
        Me.txtREMISE_PREL1.Size = New System.Drawing.Size(77, 20)
        Me.txtREMISE_PREL1.TabIndex = 154
        '
        'txtDOM_DEST2
        '
        Me.txtDOM_DEST2.Location = New System.Drawing.Point(222, 68)
        Me.txtDOM_DEST2.Name = "txtDOM_DEST2"
        Me.txtDOM_DEST2.Properties.ReadOnly = True
        Me.txtDOM_DEST2.Size = New System.Drawing.Size(77, 20)
        Me.txtDOM_DEST2.TabIndex = 153
        '
        'txtDOM_DEST1
        '
        Me.txtDOM_DEST1.Location = New System.Drawing.Point(125, 68)
        Me.txtDOM_DEST1.Name = "txtDOM_DEST1"
        Me.txtDOM_DEST1.Properties.ReadOnly = True
        Me.txtDOM_DEST1.Size = New System.Drawing.Size(77, 20)
        Me.txtDOM_DEST1.TabIndex = 152
        '
        'txtSOC_DEST2
        '
        Me.txtSOC_DEST2.Location = New System.Drawing.Point(222, 45)
        Me.txtSOC_DEST2.Name = "txtSOC_DEST2"
        Me.txtSOC_DEST2.Properties.ReadOnly = True
        Me.txtSOC_DEST2.Size = New System.Drawing.Size(77, 20)
        Me.txtSOC_DEST2.TabIndex = 151
        '
        'txtSOC_DEST1
        '
        Me.txtSOC_DEST1.Location = New System.Drawing.Point(125, 45)
        Me.txtSOC_DEST1.Name = "txtSOC_DEST1"
        Me.txtSOC_DEST1.Properties.ReadOnly = True
        Me.txtSOC_DEST1.Size = New System.Drawing.Size(77, 20)
        Me.txtSOC_DEST1.TabIndex = 150
        '
        'txtDEST2
        '
        Me.txtDEST2.Location = New System.Drawing.Point(222, 22)
        Me.txtDEST2.Name = "txtDEST2"
        Me.txtDEST2.Properties.ReadOnly = True
        Me.txtDEST2.Size = New System.Drawing.Size(77, 20)
        Me.txtDEST2.TabIndex = 149
        '
        'txtDEST1
        '
        Me.txtDEST1.Location = New System.Drawing.Point(125, 22)
        Me.txtDEST1.Name = "txtDEST1"
        Me.txtDEST1.Properties.ReadOnly = True
        Me.txtDEST1.Size = New System.Drawing.Size(77, 20)
        Me.txtDEST1.TabIndex = 148
        '
        'gcReleve
        '
        Me.gcReleve.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gcReleve.Appearance.Options.UseBorderColor = True
        Me.gcReleve.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcReleve.Controls.Add(Me.LabelControl25)
        Me.gcReleve.Controls.Add(Me.LabelControl26)
        Me.gcReleve.Controls.Add(Me.txtECRITURE2)
        Me.gcReleve.Controls.Add(Me.txtECRITURE1)
        Me.gcReleve.Controls.Add(Me.txtREL2)
        Me.gcReleve.Controls.Add(Me.txtREL1)
        Me.gcReleve.Location = New System.Drawing.Point(646, 409)
        Me.gcReleve.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gcReleve.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcReleve.Name = "gcReleve"
        Me.gcReleve.Size = New System.Drawing.Size(305, 71)
        Me.gcReleve.TabIndex = 131
        Me.gcReleve.Text = "Relevé"
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(19, 48)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl25.TabIndex = 171
        Me.LabelControl25.Text = "Ecriture(s) :"
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(19, 25)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl26.TabIndex = 170
        Me.LabelControl26.Text = "Relevé(s) :"
        '
        'txtECRITURE2
        '
        Me.txtECRITURE2.Location = New System.Drawing.Point(222, 45)
        Me.txtECRITURE2.Name = "txtECRITURE2"
        Me.txtECRITURE2.Properties.ReadOnly = True
        Me.txtECRITURE2.Size = New System.Drawing.Size(77, 20)
        Me.txtECRITURE2.TabIndex = 169
        '
        'txtECRITURE1
        '
        Me.txtECRITURE1.Location = New System.Drawing.Point(125, 45)
        Me.txtECRITURE1.Name = "txtECRITURE1"
        Me.txtECRITURE1.Properties.ReadOnly = True
        Me.txtECRITURE1.Size = New System.Drawing.Size(77, 20)
        Me.txtECRITURE1.TabIndex = 168
        '
        'txtREL2
        '
        Me.txtREL2.Location = New System.Drawing.Point(222, 22)
        Me.txtREL2.Name = "txtREL2"
        Me.txtREL2.Properties.ReadOnly = True
        Me.txtREL2.Size = New System.Drawing.Size(77, 20)
        Me.txtREL2.TabIndex = 167
        '
        'txtREL1
        '
        Me.txtREL1.Location = New System.Drawing.Point(125, 22)
        Me.txtREL1.Name = "txtREL1"
        Me.txtREL1.Properties.ReadOnly = True
        Me.txtREL1.Size = New System.Drawing.Size(77, 20)
        Me.txtREL1.TabIndex = 166
        '
        'gcPortefeuille
        '
        Me.gcPortefeuille.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gcPortefeuille.Appearance.Options.UseBorderColor = True
        Me.gcPortefeuille.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcPortefeuille.Controls.Add(Me.LabelControl11)
        Me.gcPortefeuille.Controls.Add(Me.LabelControl12)
        Me.gcPortefeuille.Controls.Add(Me.LabelControl8)
        Me.gcPortefeuille.Controls.Add(Me.LabelControl9)
        Me.gcPortefeuille.Controls.Add(Me.LabelControl10)
        Me.gcPortefeuille.Controls.Add(Me.txtEFFET2)
        Me.gcPortefeuille.Controls.Add(Me.txtEFFET1)
        Me.gcPortefeuille.Controls.Add(Me.txtREMISE_EFFET2)
        Me.gcPortefeuille.Controls.Add(Me.txtREMISE_EFFET1)
        Me.gcPortefeuille.Controls.Add(Me.txtDOM_CLIENT2)
        Me.gcPortefeuille.Controls.Add(Me.txtDOM_CLIENT1)
        Me.gcPortefeuille.Controls.Add(Me.txtSOC_CLIENT2)
        Me.gcPortefeuille.Controls.Add(Me.txtSOC_CLIENT1)
        Me.gcPortefeuille.Controls.Add(Me.txtCLIENT2)
        Me.gcPortefeuille.Controls.Add(Me.txtCLIENT1)
        Me.gcPortefeuille.Location = New System.Drawing.Point(24, 551)
        Me.gcPortefeuille.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gcPortefeuille.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcPortefeuille.Name = "gcPortefeuille"
        Me.gcPortefeuille.Size = New System.Drawing.Size(305, 141)
        Me.gcPortefeuille.TabIndex = 129
        Me.gcPortefeuille.Text = "Portefeuille"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(19, 117)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl11.TabIndex = 152
        Me.LabelControl11.Text = "Effet(s) :"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(19, 94)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl12.TabIndex = 151
        Me.LabelControl12.Text = "Remise(s) :"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(19, 71)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl8.TabIndex = 150
        Me.LabelControl8.Text = "Compte(s) :"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(19, 48)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl9.TabIndex = 149
        Me.LabelControl9.Text = "Société(s) :"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(19, 25)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl10.TabIndex = 148
        Me.LabelControl10.Text = "Client(s) :"
        '
        'txtEFFET2
        '
        Me.txtEFFET2.Location = New System.Drawing.Point(222, 114)
        Me.txtEFFET2.Name = "txtEFFET2"
        Me.txtEFFET2.Properties.ReadOnly = True
        Me.txtEFFET2.Size = New System.Drawing.Size(77, 20)
        Me.txtEFFET2.TabIndex = 147
        '
        'txtEFFET1
        '
        Me.txtEFFET1.Location = New System.Drawing.Point(125, 114)
        Me.txtEFFET1.Name = "txtEFFET1"
        Me.txtEFFET1.Properties.ReadOnly = True
        Me.txtEFFET1.Size = New System.Drawing.Size(77, 20)
        Me.txtEFFET1.TabIndex = 146
        '
        'txtREMISE_EFFET2
        '
        Me.txtREMISE_EFFET2.Location = New System.Drawing.Point(222, 91)
        Me.txtREMISE_EFFET2.Name = "txtREMISE_EFFET2"
        Me.txtREMISE_EFFET2.Properties.ReadOnly = True
        Me.txtREMISE_EFFET2.Size = New System.Drawing.Size(77, 20)
        Me.txtREMISE_EFFET2.TabIndex = 145
        '
        'txtREMISE_EFFET1
        '
        Me.txtREMISE_EFFET1.Location = New System.Drawing.Point(125, 91)
        Me.txtREMISE_EFFET1.Name = "txtREMISE_EFFET1"
        Me.txtREMISE_EFFET1.Properties.ReadOnly = True
        Me.txtREMISE_EFFET1.Size = New System.Drawing.Size(77, 20)
        Me.txtREMISE_EFFET1.TabIndex = 144
        '
        'txtDOM_CLIENT2
        '
        Me.txtDOM_CLIENT2.Location = New System.Drawing.Point(222, 68)
        Me.txtDOM_CLIENT2.Name = "txtDOM_CLIENT2"
        Me.txtDOM_CLIENT2.Properties.ReadOnly = True
        Me.txtDOM_CLIENT2.Size = New System.Drawing.Size(77, 20)
        Me.txtDOM_CLIENT2.TabIndex = 143
        '
        'txtDOM_CLIENT1
        '
        Me.txtDOM_CLIENT1.Location = New System.Drawing.Point(125, 68)
        Me.txtDOM_CLIENT1.Name = "txtDOM_CLIENT1"
        Me.txtDOM_CLIENT1.Properties.ReadOnly = True
        Me.txtDOM_CLIENT1.Size = New System.Drawing.Size(77, 20)
        Me.txtDOM_CLIENT1.TabIndex = 142
        '
        'txtSOC_CLIENT2
        '
        Me.txtSOC_CLIENT2.Location = New System.Drawing.Point(222, 45)
        Me.txtSOC_CLIENT2.Name = "txtSOC_CLIENT2"
        Me.txtSOC_CLIENT2.Properties.ReadOnly = True
        Me.txtSOC_CLIENT2.Size = New System.Drawing.Size(77, 20)
        Me.txtSOC_CLIENT2.TabIndex = 141
        '
        'txtSOC_CLIENT1
        '
        Me.txtSOC_CLIENT1.Location = New System.Drawing.Point(125, 45)
        Me.txtSOC_CLIENT1.Name = "txtSOC_CLIENT1"
        Me.txtSOC_CLIENT1.Properties.ReadOnly = True
        Me.txtSOC_CLIENT1.Size = New System.Drawing.Size(77, 20)
        Me.txtSOC_CLIENT1.TabIndex = 140
        '
        'txtCLIENT2
        '
        Me.txtCLIENT2.Location = New System.Drawing.Point(222, 22)
        Me.txtCLIENT2.Name = "txtCLIENT2"
        Me.txtCLIENT2.Properties.ReadOnly = True
        Me.txtCLIENT2.Size = New System.Drawing.Size(77, 20)
        Me.txtCLIENT2.TabIndex = 139
        '
        'txtCLIENT1
        '
        Me.txtCLIENT1.Location = New System.Drawing.Point(125, 22)
        Me.txtCLIENT1.Name = "txtCLIENT1"
        Me.txtCLIENT1.Properties.ReadOnly = True
        Me.txtCLIENT1.Size = New System.Drawing.Size(77, 20)
        Me.txtCLIENT1.TabIndex = 138
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(149, 215)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl1.TabIndex = 132
        Me.LabelControl1.Text = "Anciennes bases"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(246, 215)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl2.TabIndex = 133
        Me.LabelControl2.Text = "Nouvelles bases"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(557, 215)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl3.TabIndex = 135
        Me.LabelControl3.Text = "Nouvelles bases"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Location = New System.Drawing.Point(460, 215)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl4.TabIndex = 134
        Me.LabelControl4.Text = "Anciennes bases"
        '
        'gcVirement
        '
        Me.gcVirement.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gcVirement.Appearance.Options.UseBorderColor = True
        Me.gcVirement.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcVirement.Controls.Add(Me.LabelControl19)
        Me.gcVirement.Controls.Add(Me.LabelControl20)
        Me.gcVirement.Controls.Add(Me.LabelControl21)
        Me.gcVirement.Controls.Add(Me.LabelControl22)
        Me.gcVirement.Controls.Add(Me.LabelControl23)
        Me.gcVirement.Controls.Add(Me.LabelControl24)
        Me.gcVirement.Controls.Add(Me.txtVIR_REPERE_BENEF2)
        Me.gcVirement.Controls.Add(Me.txtVIR_REPERE_BENEF1)
        Me.gcVirement.Controls.Add(Me.txtVIR_VIREMENT2)
        Me.gcVirement.Controls.Add(Me.txtVIR_VIREMENT1)
        Me.gcVirement.Controls.Add(Me.txtVIR_REMISE_VIREMENT2)
        Me.gcVirement.Controls.Add(Me.txtVIR_REMISE_VIREMENT1)
        Me.gcVirement.Controls.Add(Me.txtVIR_DOM_BENEF2)
        Me.gcVirement.Controls.Add(Me.txtVIR_DOM_BENEF1)
        Me.gcVirement.Controls.Add(Me.txtVIR_SOC_BENEF2)
        Me.gcVirement.Controls.Add(Me.txtVIR_SOC_BENEF1)
        Me.gcVirement.Controls.Add(Me.txtVIR_BENEF2)
        Me.gcVirement.Controls.Add(Me.txtVIR_BENEF1)
        Me.gcVirement.Location = New System.Drawing.Point(335, 270)
        Me.gcVirement.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gcVirement.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcVirement.Name = "gcVirement"
        Me.gcVirement.Size = New System.Drawing.Size(305, 164)
        Me.gcVirement.TabIndex = 136
        Me.gcVirement.Text = "Virement"
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(19, 140)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl19.TabIndex = 165
        Me.LabelControl19.Text = "Repère(s) :"
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(19, 117)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl20.TabIndex = 164
        Me.LabelControl20.Text = "Virement(s) :"
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(19, 94)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl21.TabIndex = 163
        Me.LabelControl21.Text = "Remise(s) :"
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(19, 71)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl22.TabIndex = 162
        Me.LabelControl22.Text = "Compte(s) :"
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(19, 48)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl23.TabIndex = 161
        Me.LabelControl23.Text = "Société(s) :"
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(19, 25)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl24.TabIndex = 160
        Me.LabelControl24.Text = "Bénéficiaire(s) :"
        '
        'txtVIR_REPERE_BENEF2
        '
        Me.txtVIR_REPERE_BENEF2.Location = New System.Drawing.Point(222, 137)
        Me.txtVIR_REPERE_BENEF2.Name = "txtVIR_REPERE_BENEF2"
        Me.txtVIR_REPERE_BENEF2.Properties.ReadOnly = True
        Me.txtVIR_REPERE_BENEF2.Size = New System.Drawing.Size(77, 20)
        Me.txtVIR_REPERE_BENEF2.TabIndex = 159
        '
        'txtVIR_REPERE_BENEF1
        '
        Me.txtVIR_REPERE_BENEF1.Location = New System.Drawing.Point(125, 137)
        Me.txtVIR_REPERE_BENEF1.Name = "txtVIR_REPERE_BENEF1"
        Me.txtVIR_REPERE_BENEF1.Properties.ReadOnly = True
        Me.txtVIR_REPERE_BENEF1.Size = New System.Drawing.Size(77, 20)
        Me.txtVIR_REPERE_BENEF1.TabIndex = 158
        '
        'txtVIR_VIREMENT2
        '
        Me.txtVIR_VIREMENT2.Location = New System.Drawing.Point(222, 114)
        Me.txtVIR_VIREMENT2.Name = "txtVIR_VIREMENT2"
        Me.txtVIR_VIREMENT2.Properties.ReadOnly = True
        Me.txtVIR_VIREMENT2.Size = New System.Drawing.Size(77, 20)
        Me.txtVIR_VIREMENT2.TabIndex = 157
        '
        'txtVIR_VIREMENT1
        '
        Me.txtVIR_VIREMENT1.Location = New System.Drawing.Point(125, 114)
        Me.txtVIR_VIREMENT1.Name = "txtVIR_VIREMENT1"
        Me.txtVIR_VIREMENT1.Properties.ReadOnly = True
        Me.txtVIR_VIREMENT1.Size = New System.Drawing.Size(77, 20)
        Me.txtVIR_VIREMENT1.TabIndex = 156
        '
        'txtVIR_REMISE_VIREMENT2
        '
        Me.txtVIR_REMISE_VIREMENT2.Location = New System.Drawing.Point(222, 91)
        Me.txtVIR_REMISE_VIREMENT2.Name = "txtVIR_REMISE_VIREMENT2"
        Me.txtVIR_REMISE_VIREMENT2.Properties.ReadOnly = True
        Me.txtVIR_REMISE_VIREMENT2.Size = New System.Drawing.Size(77, 20)
        Me.txtVIR_REMISE_VIREMENT2.TabIndex = 155
        '
        'txtVIR_REMISE_VIREMENT1
        '
        Me.txtVIR_REMISE_VIREMENT1.Location = New System.Drawing.Point(125, 91)
        Me.txtVIR_REMISE_VIREMENT1.Name = "txtVIR_REMISE_VIREMENT1"
        Me.txtVIR_REMISE_VIREMENT1.Properties.ReadOnly = True
        Me.txtVIR_REMISE_VIREMENT1.Size = New System.Drawing.Size(77, 20)
        Me.txtVIR_REMISE_VIREMENT1.TabIndex = 154
        '
        'txtVIR_DOM_BENEF2
        '
        Me.txtVIR_DOM_BENEF2.Location = New System.Drawing.Point(222, 68)
        Me.txtVIR_DOM_BENEF2.Name = "txtVIR_DOM_BENEF2"
        Me.txtVIR_DOM_BENEF2.Properties.ReadOnly = True
        Me.txtVIR_DOM_BENEF2.Size = New System.Drawing.Size(77, 20)
        Me.txtVIR_DOM_BENEF2.TabIndex = 153
        '
        'txtVIR_DOM_BENEF1
        '
        Me.txtVIR_DOM_BENEF1.Location = New System.Drawing.Point(125, 68)
        Me.txtVIR_DOM_BENEF1.Name = "txtVIR_DOM_BENEF1"
        Me.txtVIR_DOM_BENEF1.Properties.ReadOnly = True
        Me.txtVIR_DOM_BENEF1.Size = New System.Drawing.Size(77, 20)
        Me.txtVIR_DOM_BENEF1.TabIndex = 152
        '
        'txtVIR_SOC_BENEF2
        '
        Me.txtVIR_SOC_BENEF2.Location = New System.Drawing.Point(222, 45)
        Me.txtVIR_SOC_BENEF2.Name = "txtVIR_SOC_BENEF2"
        Me.txtVIR_SOC_BENEF2.Properties.ReadOnly = True
        Me.txtVIR_SOC_BENEF2.Size = New System.Drawing.Size(77, 20)
        Me.txtVIR_SOC_BENEF2.TabIndex = 151
        '
        'txtVIR_SOC_BENEF1
        '
        Me.txtVIR_SOC_BENEF1.Location = New System.Drawing.Point(125, 45)
        Me.txtVIR_SOC_BENEF1.Name = "txtVIR_SOC_BENEF1"
        Me.txtVIR_SOC_BENEF1.Properties.ReadOnly = True
        Me.txtVIR_SOC_BENEF1.Size = New System.Drawing.Size(77, 20)
        Me.txtVIR_SOC_BENEF1.TabIndex = 150
        '
        'txtVIR_BENEF2
        '
        Me.txtVIR_BENEF2.EditValue = ""
        Me.txtVIR_BENEF2.Location = New System.Drawing.Point(222, 22)
        Me.txtVIR_BENEF2.Name = "txtVIR_BENEF2"
        Me.txtVIR_BENEF2.Properties.ReadOnly = True
        Me.txtVIR_BENEF2.Size = New System.Drawing.Size(77, 20)
        Me.txtVIR_BENEF2.TabIndex = 149
        '
        'txtVIR_BENEF1
        '
        Me.txtVIR_BENEF1.EditValue = ""
        Me.txtVIR_BENEF1.Location = New System.Drawing.Point(125, 22)
        Me.txtVIR_BENEF1.Name = "txtVIR_BENEF1"
        Me.txtVIR_BENEF1.Properties.ReadOnly = True
        Me.txtVIR_BENEF1.Size = New System.Drawing.Size(77, 20)
        Me.txtVIR_BENEF1.TabIndex = 148
        '
        'gcTransmission
        '
        Me.gcTransmission.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gcTransmission.Appearance.Options.UseBorderColor = True
        Me.gcTransmission.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcTransmission.Controls.Add(Me.LabelControl27)
        Me.gcTransmission.Controls.Add(Me.LabelControl28)
        Me.gcTransmission.Controls.Add(Me.LabelControl29)
        Me.gcTransmission.Controls.Add(Me.LabelControl30)
        Me.gcTransmission.Controls.Add(Me.LabelControl31)
        Me.gcTransmission.Controls.Add(Me.txtRELANCE2)
        Me.gcTransmission.Controls.Add(Me.txtRELANCE1)
        Me.gcTransmission.Controls.Add(Me.txtSCE_OPE2)
        Me.gcTransmission.Controls.Add(Me.txtSCE_OPE1)
        Me.gcTransmission.Controls.Add(Me.txtSCENARIO2)
        Me.gcTransmission.Controls.Add(Me.txtSCENARIO1)
        Me.gcTransmission.Controls.Add(Me.txtOPERATION2)
        Me.gcTransmission.Controls.Add(Me.txtOPERATION1)
        Me.gcTransmission.Controls.Add(Me.txtSERVEUR2)
        Me.gcTransmission.Controls.Add(Me.txtSERVEUR1)
        Me.gcTransmission.Location = New System.Drawing.Point(646, 553)
        Me.gcTransmission.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gcTransmission.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcTransmission.Name = "gcTransmission"
        Me.gcTransmission.Size = New System.Drawing.Size(305, 140)
        Me.gcTransmission.TabIndex = 137
        Me.gcTransmission.Text = "Transmission"
        '
        'LabelControl27
        '
        Me.LabelControl27.Location = New System.Drawing.Point(19, 117)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl27.TabIndex = 152
        Me.LabelControl27.Text = "Relance(s) :"
        '
        'LabelControl28
        '
        Me.LabelControl28.Location = New System.Drawing.Point(19, 94)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl28.TabIndex = 151
        Me.LabelControl28.Text = "Opé/scénario(s) :"
        '
        'LabelControl29
        '
        Me.LabelControl29.Location = New System.Drawing.Point(19, 71)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl29.TabIndex = 150
        Me.LabelControl29.Text = "Scénario(s) :"
        '
        'LabelControl30
        '
        Me.LabelControl30.Location = New System.Drawing.Point(19, 48)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl30.TabIndex = 149
        Me.LabelControl30.Text = "Opération(s) :"
        '
        'LabelControl31
        '
        Me.LabelControl31.Location = New System.Drawing.Point(19, 25)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl31.TabIndex = 148
        Me.LabelControl31.Text = "Serveur(s) :"
        '
        'txtRELANCE2
        '
        Me.txtRELANCE2.Location = New System.Drawing.Point(222, 114)
        Me.txtRELANCE2.Name = "txtRELANCE2"
        Me.txtRELANCE2.Properties.ReadOnly = True
        Me.txtRELANCE2.Size = New System.Drawing.Size(77, 20)
        Me.txtRELANCE2.TabIndex = 147
        '
        'txtRELANCE1
        '
        Me.txtRELANCE1.Location = New System.Drawing.Point(125, 114)
        Me.txtRELANCE1.Name = "txtRELANCE1"
        Me.txtRELANCE1.Properties.ReadOnly = True
        Me.txtRELANCE1.Size = New System.Drawing.Size(77, 20)
        Me.txtRELANCE1.TabIndex = 146
        '
        'txtSCE_OPE2
        '
        Me.txtSCE_OPE2.Location = New System.Drawing.Point(222, 91)
        Me.txtSCE_OPE2.Name = "txtSCE_OPE2"
        Me.txtSCE_OPE2.Properties.ReadOnly = True
        Me.txtSCE_OPE2.Size = New System.Drawing.Size(77, 20)
        Me.txtSCE_OPE2.TabIndex = 145
        '
        'txtSCE_OPE1
        '
        Me.txtSCE_OPE1.Location = New System.Drawing.Point(125, 91)
        Me.txtSCE_OPE1.Name = "txtSCE_OPE1"
        Me.txtSCE_OPE1.Properties.ReadOnly = True
        Me.txtSCE_OPE1.Size = New System.Drawing.Size(77, 20)
        Me.txtSCE_OPE1.TabIndex = 144
        '
        'txtSCENARIO2
        '
        Me.txtSCENARIO2.Location = New System.Drawing.Point(222, 68)
        Me.txtSCENARIO2.Name = "txtSCENARIO2"
        Me.txtSCENARIO2.Properties.ReadOnly = True
        Me.txtSCENARIO2.Size = New System.Drawing.Size(77, 20)
        Me.txtSCENARIO2.TabIndex = 143
        '
        'txtSCENARIO1
        '
        Me.txtSCENARIO1.Location = New System.Drawing.Point(125, 68)
        Me.txtSCENARIO1.Name = "txtSCENARIO1"
        Me.txtSCENARIO1.Properties.ReadOnly = True
        Me.txtSCENARIO1.Size = New System.Drawing.Size(77, 20)
        Me.txtSCENARIO1.TabIndex = 142
        '
        'txtOPERATION2
        '
        Me.txtOPERATION2.Location = New System.Drawing.Point(222, 45)
        Me.txtOPERATION2.Name = "txtOPERATION2"
        Me.txtOPERATION2.Properties.ReadOnly = True
        Me.txtOPERATION2.Size = New System.Drawing.Size(77, 20)
        Me.txtOPERATION2.TabIndex = 141
        '
        'txtOPERATION1
        '
        Me.txtOPERATION1.Location = New System.Drawing.Point(125, 45)
        Me.txtOPERATION1.Name = "txtOPERATION1"
        Me.txtOPERATION1.Properties.ReadOnly = True
        Me.txtOPERATION1.Size = New System.Drawing.Size(77, 20)
        Me.txtOPERATION1.TabIndex = 140
        '
        'txtSERVEUR2
        '
        Me.txtSERVEUR2.Location = New System.Drawing.Point(222, 22)
        Me.txtSERVEUR2.Name = "txtSERVEUR2"
        Me.txtSERVEUR2.Properties.ReadOnly = True
        Me.txtSERVEUR2.Size = New System.Drawing.Size(77, 20)
        Me.txtSERVEUR2.TabIndex = 139
        '
        'txtSERVEUR1
        '
        Me.txtSERVEUR1.Location = New System.Drawing.Point(125, 22)
        Me.txtSERVEUR1.Name = "txtSERVEUR1"
        Me.txtSERVEUR1.Properties.ReadOnly = True
        Me.txtSERVEUR1.Size = New System.Drawing.Size(77, 20)
        Me.txtSERVEUR1.TabIndex = 138
        '
        'bgwConversion
        '
        Me.bgwConversion.WorkerReportsProgress = True
        Me.bgwConversion.WorkerSupportsCancellation = True
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.LayoutControl1.Appearance.Options.UseBorderColor = True
        Me.LayoutControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.LayoutControl1.Controls.Add(Me.pbgAvancementTotal)
        Me.LayoutControl1.Controls.Add(Me.LabelControl36)
        Me.LayoutControl1.Controls.Add(Me.pgbAvancementTacheEncours)
        Me.LayoutControl1.Controls.Add(Me.lblTacheEffectuee)
        Me.LayoutControl1.Controls.Add(Me.lblCheminBases)
        Me.LayoutControl1.Controls.Add(Me.lblProfilTraite)
        Me.LayoutControl1.Location = New System.Drawing.Point(24, 113)
        Me.LayoutControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.LayoutControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Size = New System.Drawing.Size(927, 90)
        Me.LayoutControl1.TabIndex = 140
        Me.LayoutControl1.Text = "Conversion"
        '
        'pbgAvancementTotal
        '
        Me.pbgAvancementTotal.Location = New System.Drawing.Point(747, 26)
        Me.pbgAvancementTotal.Name = "pbgAvancementTotal"
        Me.pbgAvancementTotal.Properties.Maximum = 1
        Me.pbgAvancementTotal.Properties.Step = 1
        Me.pbgAvancementTotal.Size = New System.Drawing.Size(174, 27)
        Me.pbgAvancementTotal.TabIndex = 11
        '
        'LabelControl36
        '
        Me.LabelControl36.Location = New System.Drawing.Point(641, 32)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(94, 13)
        Me.LabelControl36.TabIndex = 10
        Me.LabelControl36.Text = "Progression totale :"
        '
        'pgbAvancementTacheEncours
        '
        Me.pgbAvancementTacheEncours.Location = New System.Drawing.Point(748, 57)
        Me.pgbAvancementTacheEncours.Name = "pgbAvancementTacheEncours"
        Me.pgbAvancementTacheEncours.Properties.Maximum = 82
        Me.pgbAvancementTacheEncours.Size = New System.Drawing.Size(173, 27)
        Me.pgbAvancementTacheEncours.TabIndex = 9
        '
        'lblTacheEffectuee
        '
        Me.lblTacheEffectuee.Appearance.Options.UseTextOptions = True
        Me.lblTacheEffectuee.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblTacheEffectuee.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTacheEffectuee.Location = New System.Drawing.Point(19, 57)
        Me.lblTacheEffectuee.Name = "lblTacheEffectuee"
        Me.lblTacheEffectuee.Size = New System.Drawing.Size(597, 27)
        Me.lblTacheEffectuee.TabIndex = 7
        '
        'lblCheminBases
        '
        Me.lblCheminBases.Appearance.Options.UseTextOptions = True
        Me.lblCheminBases.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblCheminBases.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCheminBases.Location = New System.Drawing.Point(19, 26)
        Me.lblCheminBases.Name = "lblCheminBases"
        Me.lblCheminBases.Size = New System.Drawing.Size(286, 27)
        Me.lblCheminBases.TabIndex = 5
        '
        'lblProfilTraite
        '
        Me.lblProfilTraite.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblProfilTraite.Location = New System.Drawing.Point(330, 26)
        Me.lblProfilTraite.Name = "lblProfilTraite"
        Me.lblProfilTraite.Size = New System.Drawing.Size(286, 25)
        Me.lblProfilTraite.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgInfoGeneral})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(925, 90)
        Me.LayoutControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lcgInfoGeneral
        '
        Me.lcgInfoGeneral.CustomizationFormText = "Informations général sur la conversion"
        Me.lcgInfoGeneral.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciProfilTraite, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem3, Me.LayoutControlItem7, Me.LayoutControlItem2})
        Me.lcgInfoGeneral.Location = New System.Drawing.Point(0, 0)
        Me.lcgInfoGeneral.Name = "lcgInfoGeneral"
        Me.lcgInfoGeneral.OptionsItemText.TextToControlDistance = 5
        Me.lcgInfoGeneral.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 1)
        Me.lcgInfoGeneral.Size = New System.Drawing.Size(925, 90)
        Me.lcgInfoGeneral.Text = "Informations général sur la conversion"
        '
        'lciProfilTraite
        '
        Me.lciProfilTraite.Control = Me.lblProfilTraite
        Me.lciProfilTraite.CustomizationFormText = "Profil traité :"
        Me.lciProfilTraite.Location = New System.Drawing.Point(0, 0)
        Me.lciProfilTraite.MinSize = New System.Drawing.Size(216, 24)
        Me.lciProfilTraite.Name = "lciProfilTraite"
        Me.lciProfilTraite.Size = New System.Drawing.Size(226, 31)
        Me.lciProfilTraite.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciProfilTraite.Text = "Profil traité :"
        Me.lciProfilTraite.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciProfilTraite.TextSize = New System.Drawing.Size(100, 13)
        Me.lciProfilTraite.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.lblTacheEffectuee
        Me.LayoutControlItem4.CustomizationFormText = "Tâche en cours :"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(251, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(629, 31)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Tâche en cours :"
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(100, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.pgbAvancementTacheEncours
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(629, 31)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(61, 23)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(270, 31)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Prog. tâche en cours :"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(107, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.LabelControl36
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(629, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(83, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(110, 31)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.pbgAvancementTotal
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(739, 0)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(61, 23)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(160, 31)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.lblCheminBases
        Me.LayoutControlItem2.CustomizationFormText = "Chemin des bases  :"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(226, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(251, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(403, 31)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Chemin des bases  :"
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(100, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'gcVirementEtranges
        '
        Me.gcVirementEtranges.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gcVirementEtranges.Appearance.Options.UseBorderColor = True
        Me.gcVirementEtranges.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcVirementEtranges.Controls.Add(Me.LabelControl43)
        Me.gcVirementEtranges.Controls.Add(Me.txtVIRINT_BANQUE2)
        Me.gcVirementEtranges.Controls.Add(Me.txtVIRINT_BANQUE1)
        Me.gcVirementEtranges.Controls.Add(Me.LabelControl37)
        Me.gcVirementEtranges.Controls.Add(Me.LabelControl38)
        Me.gcVirementEtranges.Controls.Add(Me.LabelControl39)
        Me.gcVirementEtranges.Controls.Add(Me.LabelControl40)
        Me.gcVirementEtranges.Controls.Add(Me.LabelControl41)
        Me.gcVirementEtranges.Controls.Add(Me.LabelControl42)
        Me.gcVirementEtranges.Controls.Add(Me.txtVIRINT_REPERE_BENEF2)
        Me.gcVirementEtranges.Controls.Add(Me.txtVIRINT_REPERE_BENEF1)
        Me.gcVirementEtranges.Controls.Add(Me.txtVIRINT_VIREMENT2)
        Me.gcVirementEtranges.Controls.Add(Me.txtVIRINT_VIREMENT1)
        Me.gcVirementEtranges.Controls.Add(Me.txtVIRINT_REMISE_VIREMENT2)
        Me.gcVirementEtranges.Controls.Add(Me.txtVIRINT_REMISE_VIREMENT1)
        Me.gcVirementEtranges.Controls.Add(Me.txtVIRINT_DOM_BENEF2)
        Me.gcVirementEtranges.Controls.Add(Me.txtVIRINT_DOM_BENEF1)
        Me.gcVirementEtranges.Controls.Add(Me.txtVIRINT_SOC_BENEF2)
        Me.gcVirementEtranges.Controls.Add(Me.txtVIRINT_SOC_BENEF1)
        Me.gcVirementEtranges.Controls.Add(Me.txtVIRINT_BENEF2)
        Me.gcVirementEtranges.Controls.Add(Me.txtVIRINT_BENEF1)
        Me.gcVirementEtranges.Location = New System.Drawing.Point(646, 221)
        Me.gcVirementEtranges.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gcVirementEtranges.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcVirementEtranges.Name = "gcVirementEtranges"
        Me.gcVirementEtranges.Size = New System.Drawing.Size(305, 187)
        Me.gcVirementEtranges.TabIndex = 141
        Me.gcVirementEtranges.Text = "Vir. Eur. / Int. / MT101"
        '
        'LabelControl43
        '
        Me.LabelControl43.Location = New System.Drawing.Point(19, 163)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl43.TabIndex = 168
        Me.LabelControl43.Text = "Banque(s) :"
        '
        'txtVIRINT_BANQUE2
        '
        Me.txtVIRINT_BANQUE2.Location = New System.Drawing.Point(222, 160)
        Me.txtVIRINT_BANQUE2.Name = "txtVIRINT_BANQUE2"
        Me.txtVIRINT_BANQUE2.Properties.ReadOnly = True
        Me.txtVIRINT_BANQUE2.Size = New System.Drawing.Size(77, 20)
        Me.txtVIRINT_BANQUE2.TabIndex = 167
        '
        'txtVIRINT_BANQUE1
        '
        Me.txtVIRINT_BANQUE1.Location = New System.Drawing.Point(125, 160)
        Me.txtVIRINT_BANQUE1.Name = "txtVIRINT_BANQUE1"
        Me.txtVIRINT_BANQUE1.Properties.ReadOnly = True
        Me.txtVIRINT_BANQUE1.Size = New System.Drawing.Size(77, 20)
        Me.txtVIRINT_BANQUE1.TabIndex = 166
        '
        'LabelControl37
        '
        Me.LabelControl37.Location = New System.Drawing.Point(19, 140)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl37.TabIndex = 165
        Me.LabelControl37.Text = "Repère(s) :"
        '
        'LabelControl38
        '
        Me.LabelControl38.Location = New System.Drawing.Point(19, 117)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl38.TabIndex = 164
        Me.LabelControl38.Text = "Virement(s) :"
        '
        'LabelControl39
        '
        Me.LabelControl39.Location = New System.Drawing.Point(19, 94)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl39.TabIndex = 163
        Me.LabelControl39.Text = "Remise(s) :"
        '
        'LabelControl40
        '
        Me.LabelControl40.Location = New System.Drawing.Point(19, 71)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl40.TabIndex = 162
        Me.LabelControl40.Text = "Compte(s) :"
        '
        'LabelControl41
        '
        Me.LabelControl41.Location = New System.Drawing.Point(19, 48)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl41.TabIndex = 161
        Me.LabelControl41.Text = "Société(s) :"
        '
        'LabelControl42
        '
        Me.LabelControl42.Location = New System.Drawing.Point(19, 25)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl42.TabIndex = 160
        Me.LabelControl42.Text = "Bénéficiaire(s) :"
        '
        'txtVIRINT_REPERE_BENEF2
        '
        Me.txtVIRINT_REPERE_BENEF2.Location = New System.Drawing.Point(222, 137)
        Me.txtVIRINT_REPERE_BENEF2.Name = "txtVIRINT_REPERE_BENEF2"
        Me.txtVIRINT_REPERE_BENEF2.Properties.ReadOnly = True
        Me.txtVIRINT_REPERE_BENEF2.Size = New System.Drawing.Size(77, 20)
        Me.txtVIRINT_REPERE_BENEF2.TabIndex = 159
        '
        'txtVIRINT_REPERE_BENEF1
        '
        Me.txtVIRINT_REPERE_BENEF1.Location = New System.Drawing.Point(125, 137)
        Me.txtVIRINT_REPERE_BENEF1.Name = "txtVIRINT_REPERE_BENEF1"
        Me.txtVIRINT_REPERE_BENEF1.Properties.ReadOnly = True
        Me.txtVIRINT_REPERE_BENEF1.Size = New System.Drawing.Size(77, 20)
        Me.txtVIRINT_REPERE_BENEF1.TabIndex = 158
        '
        'txtVIRINT_VIREMENT2
        '
        Me.txtVIRINT_VIREMENT2.Location = New System.Drawing.Point(222, 114)
        Me.txtVIRINT_VIREMENT2.Name = "txtVIRINT_VIREMENT2"
        Me.txtVIRINT_VIREMENT2.Properties.ReadOnly = True
        Me.txtVIRINT_VIREMENT2.Size = New System.Drawing.Size(77, 20)
        Me.txtVIRINT_VIREMENT2.TabIndex = 157
        '
        'txtVIRINT_VIREMENT1
        '
        Me.txtVIRINT_VIREMENT1.Location = New System.Drawing.Point(125, 114)
        Me.txtVIRINT_VIREMENT1.Name = "txtVIRINT_VIREMENT1"
        Me.txtVIRINT_VIREMENT1.Properties.ReadOnly = True
        Me.txtVIRINT_VIREMENT1.Size = New System.Drawing.Size(77, 20)
        Me.txtVIRINT_VIREMENT1.TabIndex = 156
        '
        'txtVIRINT_REMISE_VIREMENT2
        '
        Me.txtVIRINT_REMISE_VIREMENT2.Location = New System.Drawing.Point(222, 91)
        Me.txtVIRINT_REMISE_VIREMENT2.Name = "txtVIRINT_REMISE_VIREMENT2"
        Me.txtVIRINT_REMISE_VIREMENT2.Properties.ReadOnly = True
        Me.txtVIRINT_REMISE_VIREMENT2.Size = New System.Drawing.Size(77, 20)
        Me.txtVIRINT_REMISE_VIREMENT2.TabIndex = 155
        '
        'txtVIRINT_REMISE_VIREMENT1
        '
        Me.txtVIRINT_REMISE_VIREMENT1.Location = New System.Drawing.Point(125, 91)
        Me.txtVIRINT_REMISE_VIREMENT1.Name = "txtVIRINT_REMISE_VIREMENT1"
        Me.txtVIRINT_REMISE_VIREMENT1.Properties.ReadOnly = True
        Me.txtVIRINT_REMISE_VIREMENT1.Size = New System.Drawing.Size(77, 20)
        Me.txtVIRINT_REMISE_VIREMENT1.TabIndex = 154
        '
        'txtVIRINT_DOM_BENEF2
        '
        Me.txtVIRINT_DOM_BENEF2.Location = New System.Drawing.Point(222, 68)
        Me.txtVIRINT_DOM_BENEF2.Name = "txtVIRINT_DOM_BENEF2"
        Me.txtVIRINT_DOM_BENEF2.Properties.ReadOnly = True
        Me.txtVIRINT_DOM_BENEF2.Size = New System.Drawing.Size(77, 20)
        Me.txtVIRINT_DOM_BENEF2.TabIndex = 153
        '
        'txtVIRINT_DOM_BENEF1
        '
        Me.txtVIRINT_DOM_BENEF1.Location = New System.Drawing.Point(125, 68)
        Me.txtVIRINT_DOM_BENEF1.Name = "txtVIRINT_DOM_BENEF1"
        Me.txtVIRINT_DOM_BENEF1.Properties.ReadOnly = True
        Me.txtVIRINT_DOM_BENEF1.Size = New System.Drawing.Size(77, 20)
        Me.txtVIRINT_DOM_BENEF1.TabIndex = 152
        '
        'txtVIRINT_SOC_BENEF2
        '
        Me.txtVIRINT_SOC_BENEF2.Location = New System.Drawing.Point(222, 45)
        Me.txtVIRINT_SOC_BENEF2.Name = "txtVIRINT_SOC_BENEF2"
        Me.txtVIRINT_SOC_BENEF2.Properties.ReadOnly = True
        Me.txtVIRINT_SOC_BENEF2.Size = New System.Drawing.Size(77, 20)
        Me.txtVIRINT_SOC_BENEF2.TabIndex = 151
        '
        'txtVIRINT_SOC_BENEF1
        '
        Me.txtVIRINT_SOC_BENEF1.Location = New System.Drawing.Point(125, 45)
        Me.txtVIRINT_SOC_BENEF1.Name = "txtVIRINT_SOC_BENEF1"
        Me.txtVIRINT_SOC_BENEF1.Properties.ReadOnly = True
        Me.txtVIRINT_SOC_BENEF1.Size = New System.Drawing.Size(77, 20)
        Me.txtVIRINT_SOC_BENEF1.TabIndex = 150
        '
        'txtVIRINT_BENEF2
        '
        Me.txtVIRINT_BENEF2.Location = New System.Drawing.Point(222, 22)
        Me.txtVIRINT_BENEF2.Name = "txtVIRINT_BENEF2"
        Me.txtVIRINT_BENEF2.Properties.ReadOnly = True
        Me.txtVIRINT_BENEF2.Size = New System.Drawing.Size(77, 20)
        Me.txtVIRINT_BENEF2.TabIndex = 149
        '
        'txtVIRINT_BENEF1
        '
        Me.txtVIRINT_BENEF1.Location = New System.Drawing.Point(125, 22)
        Me.txtVIRINT_BENEF1.Name = "txtVIRINT_BENEF1"
        Me.txtVIRINT_BENEF1.Properties.ReadOnly = True
        Me.txtVIRINT_BENEF1.Size = New System.Drawing.Size(77, 20)
        Me.txtVIRINT_BENEF1.TabIndex = 148
        '
        'LabelControl44
        '
        Me.LabelControl44.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.LabelControl44.Appearance.Options.UseForeColor = True
        Me.LabelControl44.Location = New System.Drawing.Point(868, 212)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl44.TabIndex = 143
        Me.LabelControl44.Text = "Nouvelles bases"
        '
        'LabelControl45
        '
        Me.LabelControl45.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl45.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.LabelControl45.Appearance.Options.UseBackColor = True
        Me.LabelControl45.Appearance.Options.UseForeColor = True
        Me.LabelControl45.Location = New System.Drawing.Point(771, 215)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl45.TabIndex = 142
        Me.LabelControl45.Text = "Anciennes bases"
        '
        'gcSCT
        '
        Me.gcSCT.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gcSCT.Appearance.Options.UseBorderColor = True
        Me.gcSCT.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcSCT.Controls.Add(Me.LabelControl57)
        Me.gcSCT.Controls.Add(Me.txtSCT_UD2)
        Me.gcSCT.Controls.Add(Me.txtSCT_UD1)
        Me.gcSCT.Controls.Add(Me.LabelControl55)
        Me.gcSCT.Controls.Add(Me.txtSCT_UC2)
        Me.gcSCT.Controls.Add(Me.txtSCT_UC1)
        Me.gcSCT.Controls.Add(Me.LabelControl46)
        Me.gcSCT.Controls.Add(Me.txtSCT_BANQUE2)
        Me.gcSCT.Controls.Add(Me.txtSCT_BANQUE1)
        Me.gcSCT.Controls.Add(Me.LabelControl47)
        Me.gcSCT.Controls.Add(Me.LabelControl48)
        Me.gcSCT.Controls.Add(Me.LabelControl49)
        Me.gcSCT.Controls.Add(Me.LabelControl50)
        Me.gcSCT.Controls.Add(Me.LabelControl51)
        Me.gcSCT.Controls.Add(Me.LabelControl52)
        Me.gcSCT.Controls.Add(Me.txtSCT_REPERE_BENEF2)
        Me.gcSCT.Controls.Add(Me.txtSCT_REPERE_BENEF1)
        Me.gcSCT.Controls.Add(Me.txtSCT_VIREMENT2)
        Me.gcSCT.Controls.Add(Me.txtSCT_VIREMENT1)
        Me.gcSCT.Controls.Add(Me.txtSCT_REMISE_VIREMENT2)
        Me.gcSCT.Controls.Add(Me.txtSCT_REMISE_VIREMENT1)
        Me.gcSCT.Controls.Add(Me.txtSCT_DOM_BENEF2)
        Me.gcSCT.Controls.Add(Me.txtSCT_DOM_BENEF1)
        Me.gcSCT.Controls.Add(Me.txtSCT_SOC_BENEF2)
        Me.gcSCT.Controls.Add(Me.txtSCT_SOC_BENEF1)
        Me.gcSCT.Controls.Add(Me.txtSCT_BENEF2)
        Me.gcSCT.Controls.Add(Me.txtSCT_BENEF1)
        Me.gcSCT.Location = New System.Drawing.Point(335, 435)
        Me.gcSCT.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gcSCT.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcSCT.Name = "gcSCT"
        Me.gcSCT.Size = New System.Drawing.Size(305, 234)
        Me.gcSCT.TabIndex = 144
        Me.gcSCT.Text = "Eurovirement SEPA"
        '
        'LabelControl57
        '
        Me.LabelControl57.Location = New System.Drawing.Point(19, 209)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(83, 13)
        Me.LabelControl57.TabIndex = 174
        Me.LabelControl57.Text = "Ultimate debitor :"
        '
        'txtSCT_UD2
        '
        Me.txtSCT_UD2.Location = New System.Drawing.Point(222, 206)
        Me.txtSCT_UD2.Name = "txtSCT_UD2"
        Me.txtSCT_UD2.Properties.ReadOnly = True
        Me.txtSCT_UD2.Size = New System.Drawing.Size(77, 20)
        Me.txtSCT_UD2.TabIndex = 173
        '
        'txtSCT_UD1
        '
        Me.txtSCT_UD1.Location = New System.Drawing.Point(125, 206)
        Me.txtSCT_UD1.Name = "txtSCT_UD1"
        Me.txtSCT_UD1.Properties.ReadOnly = True
        Me.txtSCT_UD1.Size = New System.Drawing.Size(77, 20)
        Me.txtSCT_UD1.TabIndex = 172
        '
        'LabelControl55
        '
        Me.LabelControl55.Location = New System.Drawing.Point(19, 186)
        Me.LabelControl55.Name = "LabelControl55"
        Me.LabelControl55.Size = New System.Drawing.Size(86, 13)
        Me.LabelControl55.TabIndex = 171
        Me.LabelControl55.Text = "Ultimate creditor :"
        '
        'txtSCT_UC2
        '
        Me.txtSCT_UC2.Location = New System.Drawing.Point(222, 183)
        Me.txtSCT_UC2.Name = "txtSCT_UC2"
        Me.txtSCT_UC2.Properties.ReadOnly = True
        Me.txtSCT_UC2.Size = New System.Drawing.Size(77, 20)
        Me.txtSCT_UC2.TabIndex = 170
        '
        'txtSCT_UC1
        '
        Me.txtSCT_UC1.Location = New System.Drawing.Point(125, 183)
        Me.txtSCT_UC1.Name = "txtSCT_UC1"
        Me.txtSCT_UC1.Properties.ReadOnly = True
        Me.txtSCT_UC1.Size = New System.Drawing.Size(77, 20)
        Me.txtSCT_UC1.TabIndex = 169
        '
        'LabelControl46
        '
        Me.LabelControl46.Location = New System.Drawing.Point(19, 163)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl46.TabIndex = 168
        Me.LabelControl46.Text = "Banque(s) :"
        '
        'txtSCT_BANQUE2
        '
        Me.txtSCT_BANQUE2.Location = New System.Drawing.Point(222, 160)
        Me.txtSCT_BANQUE2.Name = "txtSCT_BANQUE2"
        Me.txtSCT_BANQUE2.Properties.ReadOnly = True
        Me.txtSCT_BANQUE2.Size = New System.Drawing.Size(77, 20)
        Me.txtSCT_BANQUE2.TabIndex = 167
        '
        'txtSCT_BANQUE1
        '
        Me.txtSCT_BANQUE1.Location = New System.Drawing.Point(125, 160)
        Me.txtSCT_BANQUE1.Name = "txtSCT_BANQUE1"
        Me.txtSCT_BANQUE1.Properties.ReadOnly = True
        Me.txtSCT_BANQUE1.Size = New System.Drawing.Size(77, 20)
        Me.txtSCT_BANQUE1.TabIndex = 166
        '
        'LabelControl47
        '
        Me.LabelControl47.Location = New System.Drawing.Point(19, 140)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl47.TabIndex = 165
        Me.LabelControl47.Text = "Repère(s) :"
        '
        'LabelControl48
        '
        Me.LabelControl48.Location = New System.Drawing.Point(19, 117)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl48.TabIndex = 164
        Me.LabelControl48.Text = "Virement(s) :"
        '
        'LabelControl49
        '
        Me.LabelControl49.Location = New System.Drawing.Point(19, 94)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl49.TabIndex = 163
        Me.LabelControl49.Text = "Remise(s) :"
        '
        'LabelControl50
        '
        Me.LabelControl50.Location = New System.Drawing.Point(19, 71)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl50.TabIndex = 162
        Me.LabelControl50.Text = "Compte(s) :"
        '
        'LabelControl51
        '
        Me.LabelControl51.Location = New System.Drawing.Point(19, 48)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl51.TabIndex = 161
        Me.LabelControl51.Text = "Société(s) :"
        '
        'LabelControl52
        '
        Me.LabelControl52.Location = New System.Drawing.Point(19, 25)
        Me.LabelControl52.Name = "LabelControl52"
        Me.LabelControl52.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl52.TabIndex = 160
        Me.LabelControl52.Text = "Bénéficiaire(s) :"
        '
        'txtSCT_REPERE_BENEF2
        '
        Me.txtSCT_REPERE_BENEF2.Location = New System.Drawing.Point(222, 137)
        Me.txtSCT_REPERE_BENEF2.Name = "txtSCT_REPERE_BENEF2"
        Me.txtSCT_REPERE_BENEF2.Properties.ReadOnly = True
        Me.txtSCT_REPERE_BENEF2.Size = New System.Drawing.Size(77, 20)
        Me.txtSCT_REPERE_BENEF2.TabIndex = 159
        '
        'txtSCT_REPERE_BENEF1
        '
        Me.txtSCT_REPERE_BENEF1.Location = New System.Drawing.Point(125, 137)
        Me.txtSCT_REPERE_BENEF1.Name = "txtSCT_REPERE_BENEF1"
        Me.txtSCT_REPERE_BENEF1.Properties.ReadOnly = True
        Me.txtSCT_REPERE_BENEF1.Size = New System.Drawing.Size(77, 20)
        Me.txtSCT_REPERE_BENEF1.TabIndex = 158
        '
        'txtSCT_VIREMENT2
        '
        Me.txtSCT_VIREMENT2.Location = New System.Drawing.Point(222, 114)
        Me.txtSCT_VIREMENT2.Name = "txtSCT_VIREMENT2"
        Me.txtSCT_VIREMENT2.Properties.ReadOnly = True
        Me.txtSCT_VIREMENT2.Size = New System.Drawing.Size(77, 20)
        Me.txtSCT_VIREMENT2.TabIndex = 157
        '
        'txtSCT_VIREMENT1
        '
        Me.txtSCT_VIREMENT1.Location = New System.Drawing.Point(125, 114)
        Me.txtSCT_VIREMENT1.Name = "txtSCT_VIREMENT1"
        Me.txtSCT_VIREMENT1.Properties.ReadOnly = True
        Me.txtSCT_VIREMENT1.Size = New System.Drawing.Size(77, 20)
        Me.txtSCT_VIREMENT1.TabIndex = 156
        '
        'txtSCT_REMISE_VIREMENT2
        '
        Me.txtSCT_REMISE_VIREMENT2.Location = New System.Drawing.Point(222, 91)
        Me.txtSCT_REMISE_VIREMENT2.Name = "txtSCT_REMISE_VIREMENT2"
        Me.txtSCT_REMISE_VIREMENT2.Properties.ReadOnly = True
        Me.txtSCT_REMISE_VIREMENT2.Size = New System.Drawing.Size(77, 20)
        Me.txtSCT_REMISE_VIREMENT2.TabIndex = 155
        '
        'txtSCT_REMISE_VIREMENT1
        '
        Me.txtSCT_REMISE_VIREMENT1.Location = New System.Drawing.Point(125, 91)
        Me.txtSCT_REMISE_VIREMENT1.Name = "txtSCT_REMISE_VIREMENT1"
        Me.txtSCT_REMISE_VIREMENT1.Properties.ReadOnly = True
        Me.txtSCT_REMISE_VIREMENT1.Size = New System.Drawing.Size(77, 20)
        Me.txtSCT_REMISE_VIREMENT1.TabIndex = 154
        '
        'txtSCT_DOM_BENEF2
        '
        Me.txtSCT_DOM_BENEF2.Location = New System.Drawing.Point(222, 68)
        Me.txtSCT_DOM_BENEF2.Name = "txtSCT_DOM_BENEF2"
        Me.txtSCT_DOM_BENEF2.Properties.ReadOnly = True
        Me.txtSCT_DOM_BENEF2.Size = New System.Drawing.Size(77, 20)
        Me.txtSCT_DOM_BENEF2.TabIndex = 153
        '
        'txtSCT_DOM_BENEF1
        '
        Me.txtSCT_DOM_BENEF1.Location = New System.Drawing.Point(125, 68)
        Me.txtSCT_DOM_BENEF1.Name = "txtSCT_DOM_BENEF1"
        Me.txtSCT_DOM_BENEF1.Properties.ReadOnly = True
        Me.txtSCT_DOM_BENEF1.Size = New System.Drawing.Size(77, 20)
        Me.txtSCT_DOM_BENEF1.TabIndex = 152
        '
        'txtSCT_SOC_BENEF2
        '
        Me.txtSCT_SOC_BENEF2.Location = New System.Drawing.Point(222, 45)
        Me.txtSCT_SOC_BENEF2.Name = "txtSCT_SOC_BENEF2"
        Me.txtSCT_SOC_BENEF2.Properties.ReadOnly = True
        Me.txtSCT_SOC_BENEF2.Size = New System.Drawing.Size(77, 20)
        Me.txtSCT_SOC_BENEF2.TabIndex = 151
        '
        'txtSCT_SOC_BENEF1
        '
        Me.txtSCT_SOC_BENEF1.Location = New System.Drawing.Point(125, 45)
        Me.txtSCT_SOC_BENEF1.Name = "txtSCT_SOC_BENEF1"
        Me.txtSCT_SOC_BENEF1.Properties.ReadOnly = True
        Me.txtSCT_SOC_BENEF1.Size = New System.Drawing.Size(77, 20)
        Me.txtSCT_SOC_BENEF1.TabIndex = 150
        '
        'txtSCT_BENEF2
        '
        Me.txtSCT_BENEF2.Location = New System.Drawing.Point(222, 22)
        Me.txtSCT_BENEF2.Name = "txtSCT_BENEF2"
        Me.txtSCT_BENEF2.Properties.ReadOnly = True
        Me.txtSCT_BENEF2.Size = New System.Drawing.Size(77, 20)
        Me.txtSCT_BENEF2.TabIndex = 149
        '
        'txtSCT_BENEF1
        '
        Me.txtSCT_BENEF1.Location = New System.Drawing.Point(125, 22)
        Me.txtSCT_BENEF1.Name = "txtSCT_BENEF1"
        Me.txtSCT_BENEF1.Properties.ReadOnly = True
        Me.txtSCT_BENEF1.Size = New System.Drawing.Size(77, 20)
        Me.txtSCT_BENEF1.TabIndex = 148
        '
        'gcReleveLCR
        '
        Me.gcReleveLCR.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gcReleveLCR.Appearance.Options.UseBorderColor = True
        Me.gcReleveLCR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcReleveLCR.Controls.Add(Me.LabelControl53)
        Me.gcReleveLCR.Controls.Add(Me.LabelControl54)
        Me.gcReleveLCR.Controls.Add(Me.txtRELLCR_ECR2)
        Me.gcReleveLCR.Controls.Add(Me.txtRELLCR_ECR1)
        Me.gcReleveLCR.Controls.Add(Me.txtRELLCR_REL2)
        Me.gcReleveLCR.Controls.Add(Me.txtRELLCR_REL1)
        Me.gcReleveLCR.Location = New System.Drawing.Point(646, 481)
        Me.gcReleveLCR.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gcReleveLCR.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcReleveLCR.Name = "gcReleveLCR"
        Me.gcReleveLCR.Size = New System.Drawing.Size(305, 71)
        Me.gcReleveLCR.TabIndex = 145
        Me.gcReleveLCR.Text = "Relevé de LCR"
        '
        'LabelControl53
        '
        Me.LabelControl53.Location = New System.Drawing.Point(19, 48)
        Me.LabelControl53.Name = "LabelControl53"
        Me.LabelControl53.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl53.TabIndex = 171
        Me.LabelControl53.Text = "Ecriture(s) :"
        '
        'LabelControl54
        '
        Me.LabelControl54.Location = New System.Drawing.Point(19, 25)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl54.TabIndex = 170
        Me.LabelControl54.Text = "Relevé(s) :"
        '
        'txtRELLCR_ECR2
        '
        Me.txtRELLCR_ECR2.Location = New System.Drawing.Point(222, 45)
        Me.txtRELLCR_ECR2.Name = "txtRELLCR_ECR2"
        Me.txtRELLCR_ECR2.Properties.ReadOnly = True
        Me.txtRELLCR_ECR2.Size = New System.Drawing.Size(77, 20)
        Me.txtRELLCR_ECR2.TabIndex = 169
        '
        'txtRELLCR_ECR1
        '
        Me.txtRELLCR_ECR1.Location = New System.Drawing.Point(125, 45)
        Me.txtRELLCR_ECR1.Name = "txtRELLCR_ECR1"
        Me.txtRELLCR_ECR1.Properties.ReadOnly = True
        Me.txtRELLCR_ECR1.Size = New System.Drawing.Size(77, 20)
        Me.txtRELLCR_ECR1.TabIndex = 168
        '
        'txtRELLCR_REL2
        '
        Me.txtRELLCR_REL2.Location = New System.Drawing.Point(222, 22)
        Me.txtRELLCR_REL2.Name = "txtRELLCR_REL2"
        Me.txtRELLCR_REL2.Properties.ReadOnly = True
        Me.txtRELLCR_REL2.Size = New System.Drawing.Size(77, 20)
        Me.txtRELLCR_REL2.TabIndex = 167
        '
        'txtRELLCR_REL1
        '
        Me.txtRELLCR_REL1.Location = New System.Drawing.Point(125, 22)
        Me.txtRELLCR_REL1.Name = "txtRELLCR_REL1"
        Me.txtRELLCR_REL1.Properties.ReadOnly = True
        Me.txtRELLCR_REL1.Size = New System.Drawing.Size(77, 20)
        Me.txtRELLCR_REL1.TabIndex = 166
        '
        'gcTurboRating
        '
        Me.gcTurboRating.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gcTurboRating.Appearance.Options.UseBorderColor = True
        Me.gcTurboRating.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcTurboRating.Controls.Add(Me.LabelControl56)
        Me.gcTurboRating.Controls.Add(Me.txtTURBORATING2)
        Me.gcTurboRating.Controls.Add(Me.txtTURBORATING1)
        Me.gcTurboRating.Location = New System.Drawing.Point(335, 221)
        Me.gcTurboRating.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gcTurboRating.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcTurboRating.Name = "gcTurboRating"
        Me.gcTurboRating.Size = New System.Drawing.Size(305, 48)
        Me.gcTurboRating.TabIndex = 146
        Me.gcTurboRating.Text = "Turbo@Rating"
        '
        'LabelControl56
        '
        Me.LabelControl56.Location = New System.Drawing.Point(19, 25)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl56.TabIndex = 170
        Me.LabelControl56.Text = "Information(s) :"
        '
        'txtTURBORATING2
        '
        Me.txtTURBORATING2.Location = New System.Drawing.Point(222, 22)
        Me.txtTURBORATING2.Name = "txtTURBORATING2"
        Me.txtTURBORATING2.Properties.ReadOnly = True
        Me.txtTURBORATING2.Size = New System.Drawing.Size(77, 20)
        Me.txtTURBORATING2.TabIndex = 167
        '
        'txtTURBORATING1
        '
        Me.txtTURBORATING1.Location = New System.Drawing.Point(125, 22)
        Me.txtTURBORATING1.Name = "txtTURBORATING1"
        Me.txtTURBORATING1.Properties.ReadOnly = True
        Me.txtTURBORATING1.Size = New System.Drawing.Size(77, 20)
        Me.txtTURBORATING1.TabIndex = 166
        '
        'bgwEditionRapport
        '
        Me.bgwEditionRapport.WorkerReportsProgress = True
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(923, 90)
        Me.Root.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.Root.Text = "Root"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(923, 90)
        Me.LayoutControlGroup2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl44)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl45)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl3)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl4)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl2)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl1)
        Me.XtraScrollableControl1.Controls.Add(Me.Panel2)
        Me.XtraScrollableControl1.Controls.Add(Me.gcSociete)
        Me.XtraScrollableControl1.Controls.Add(Me.gcPrelevement)
        Me.XtraScrollableControl1.Controls.Add(Me.gcReleve)
        Me.XtraScrollableControl1.Controls.Add(Me.gcPortefeuille)
        Me.XtraScrollableControl1.Controls.Add(Me.gcVirement)
        Me.XtraScrollableControl1.Controls.Add(Me.gcTransmission)
        Me.XtraScrollableControl1.Controls.Add(Me.gcVirementEtranges)
        Me.XtraScrollableControl1.Controls.Add(Me.gcSCT)
        Me.XtraScrollableControl1.Controls.Add(Me.gcReleveLCR)
        Me.XtraScrollableControl1.Controls.Add(Me.gcTurboRating)
        Me.XtraScrollableControl1.Controls.Add(Me.LayoutControl1)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(969, 695)
        Me.XtraScrollableControl1.TabIndex = 147
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        '
        'FormConversionSE2005
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ClientSize = New System.Drawing.Size(969, 735)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.Panel1)
        Me.LookAndFeel.SkinName = "Seven"
        Me.MaximizeBox = False
        Me.Name = "FormConversionSE2005"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Utilitaire de conversion"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.pbGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcSociete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcSociete.ResumeLayout(False)
        Me.gcSociete.PerformLayout()
        CType(Me.txtCOMPTE_TURBORATING2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCOMPTE_TURBORATING1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDOM_SOCIETE_RFT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDOM_SOCIETE_RFT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCONTACT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCONTACT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNO_EMETTEUR2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDOM_SOCIETE2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNO_EMETTEUR1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSOCIETE2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDOM_SOCIETE1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSOCIETE1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcPrelevement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcPrelevement.ResumeLayout(False)
        Me.gcPrelevement.PerformLayout()
        CType(Me.txtREPERE_DEST2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtREPERE_DEST1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPREL2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPREL1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtREMISE_PREL2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtREMISE_PREL1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDOM_DEST2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDOM_DEST1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSOC_DEST2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSOC_DEST1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDEST2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDEST1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcReleve, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcReleve.ResumeLayout(False)
        Me.gcReleve.PerformLayout()
        CType(Me.txtECRITURE2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtECRITURE1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtREL2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtREL1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcPortefeuille, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcPortefeuille.ResumeLayout(False)
        Me.gcPortefeuille.PerformLayout()
        CType(Me.txtEFFET2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEFFET1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtREMISE_EFFET2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtREMISE_EFFET1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDOM_CLIENT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDOM_CLIENT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSOC_CLIENT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSOC_CLIENT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCLIENT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCLIENT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcVirement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcVirement.ResumeLayout(False)
        Me.gcVirement.PerformLayout()
        CType(Me.txtVIR_REPERE_BENEF2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIR_REPERE_BENEF1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIR_VIREMENT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIR_VIREMENT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIR_REMISE_VIREMENT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIR_REMISE_VIREMENT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIR_DOM_BENEF2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIR_DOM_BENEF1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIR_SOC_BENEF2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIR_SOC_BENEF1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIR_BENEF2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIR_BENEF1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcTransmission, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcTransmission.ResumeLayout(False)
        Me.gcTransmission.PerformLayout()
        CType(Me.txtRELANCE2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRELANCE1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCE_OPE2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCE_OPE1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCENARIO2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCENARIO1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOPERATION2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOPERATION1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSERVEUR2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSERVEUR1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.pbgAvancementTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pgbAvancementTacheEncours.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgInfoGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciProfilTraite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcVirementEtranges, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcVirementEtranges.ResumeLayout(False)
        Me.gcVirementEtranges.PerformLayout()
        CType(Me.txtVIRINT_BANQUE2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIRINT_BANQUE1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIRINT_REPERE_BENEF2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIRINT_REPERE_BENEF1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIRINT_VIREMENT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIRINT_VIREMENT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIRINT_REMISE_VIREMENT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIRINT_REMISE_VIREMENT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIRINT_DOM_BENEF2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIRINT_DOM_BENEF1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIRINT_SOC_BENEF2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIRINT_SOC_BENEF1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIRINT_BENEF2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIRINT_BENEF1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcSCT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcSCT.ResumeLayout(False)
        Me.gcSCT.PerformLayout()
        CType(Me.txtSCT_UD2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCT_UD1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCT_UC2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCT_UC1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCT_BANQUE2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCT_BANQUE1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCT_REPERE_BENEF2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCT_REPERE_BENEF1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCT_VIREMENT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCT_VIREMENT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCT_REMISE_VIREMENT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCT_REMISE_VIREMENT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCT_DOM_BENEF2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCT_DOM_BENEF1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCT_SOC_BENEF2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCT_SOC_BENEF1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCT_BENEF2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCT_BENEF1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcReleveLCR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcReleveLCR.ResumeLayout(False)
        Me.gcReleveLCR.PerformLayout()
        CType(Me.txtRELLCR_ECR2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRELLCR_ECR1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRELLCR_REL2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRELLCR_REL1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcTurboRating, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcTurboRating.ResumeLayout(False)
        Me.gcTurboRating.PerformLayout()
        CType(Me.txtTURBORATING2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTURBORATING1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class

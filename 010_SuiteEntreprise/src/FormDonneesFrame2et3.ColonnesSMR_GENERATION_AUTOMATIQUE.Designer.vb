Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraLayout
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGauges.Core.Base
Imports DevExpress.XtraGauges.Win
Imports DevExpress.XtraGauges.Core.Drawing
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Skins
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports Microsoft.Win32.TaskScheduler
Imports System.Resources
Imports System.Net.Mail

Partial Class FormDonneesFrame2et3
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents DOS_INTITULE_SMR_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents DRE_IBAN_SMR_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents DRE_QXBAN_SMR_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents REDRE_REF_ID_SMR_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents CODE_OPE_SMR_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents CATEGORY_PURPOSE_SMR_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents DataTableFrame3SMR_DESTINATAIRES As System.Data.DataTable
    Friend WithEvents DOD_AGENCE_FRAME_3_SMR_DESTINATAIRES As System.Data.DataColumn
    Private WithEvents IBAN_FRAME_3_SMR_DESTINATAIRES As System.Data.DataColumn
    Friend WithEvents QXBAN_FRAME_3_SMR_DESTINATAIRES As System.Data.DataColumn
    Friend WithEvents REPERE_FRAME_3_SMR_DESTINATAIRES As System.Data.DataColumn
    Friend WithEvents BQE_NOM_FRAME_3_SMR_DESTINATAIRES As System.Data.DataColumn
    Friend WithEvents BQE_CODEPAYS_FRAME_3_SMR_DESTINATAIRES As System.Data.DataColumn
    Friend WithEvents DataTableFrame3SMR_HISTORIQUE As System.Data.DataTable
    Friend WithEvents BQE_BIC_FRAME_3_SMR_DESTINATAIRES As System.Data.DataColumn
    Friend WithEvents DRE_RS_FRAME3_SMR_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents DRE_MONTANT_FRAME3_SMR_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents DRE_REF_ID_FRAME3_SMR_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents DRE_EXECUTION_FRAME3_SMR_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents DataTableSMR_GENERATION_AUTOMATIQUE As System.Data.DataTable
    Friend WithEvents DRE_NUM_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents IMAGE_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents SOC_NOM_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DEST_CODE_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DRE_RS_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DRE_MONTANT_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DRE_REPERE_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DRE_AGENCE_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DRE_IBAN As System.Data.DataColumn
    Friend WithEvents DRE_REF_ID As System.Data.DataColumn
    Friend WithEvents DRE_TEL_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents ID_DEST_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DRE_QXBAN_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DRE_AD1_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DRE_AD2_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents SOC_CODE_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DOD_CODE_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DRE_BQE_NOM_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DRE_BQE_BIC_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DRE_BQE_CODEPAYS_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DRE_DEST_CODEPAYS_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DRE_EXECUTION_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DRE_IBAN_FORMAT_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents ID_BANQUE_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DRE_RI_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DRE_DEST_REF_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DRE_DEST_MAIL_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DRE_ECO_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DRE_CODEPAYS_BDF_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DRE_DEST_TYPE_JURIDIQUE_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DRE_ICQX_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn

    Friend WithEvents DRE_PIECE_JOINTE_SMR_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents DRE_ID_PIECE_JOINTE_SMR_EN_ATTENTE As System.Data.DataColumn

    Friend WithEvents APPL_RATTACHEE_SMR_SOC_COMPTE_BANCAIRE As System.Data.DataColumn
    Friend WithEvents APPL_RATTACHEE_SMR_SOC_COMPTE_BANCAIRE_DEVISE As System.Data.DataColumn
    Friend WithEvents APPL_RATTACHEE_SDD_B2B_SOC_COMPTE_BANCAIRE_DEVISE As System.Data.DataColumn
    Friend WithEvents SEQUENCE_MANDAT As System.Data.DataColumn

    Friend WithEvents MODIF_MONTANT_ACCEPTEE_SMR_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents PAIEMENT_IMMEDIAT_SMR_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents DRE_EXPIRATION_SMR_EN_ATTENTE As System.Data.DataColumn

    Friend WithEvents MODIF_MONTANT_ACCEPTEE_SMR_GROUPES As System.Data.DataColumn
    Friend WithEvents PAIEMENT_IMMEDIAT_SMR_GROUPES As System.Data.DataColumn
    Friend WithEvents NB_JOURS_AVANT_EXPIRATION_SMR_GROUPES As System.Data.DataColumn

    Friend WithEvents MODIF_MONTANT_ACCEPTEE_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents PAIEMENT_IMMEDIAT_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents NB_JOURS_AVANT_EXPIRATION_SMR_GENERATION_AUTOMATIQUE As System.Data.DataColumn

    Friend WithEvents DataTableFrame3SMR_INFORMATIONS_COMPLEMENTAIRES As System.Data.DataTable
    Friend WithEvents DATE_RELEVE As System.Data.DataColumn
    Friend WithEvents EMETEUR As System.Data.DataColumn
    Friend WithEvents RIB As System.Data.DataColumn
    Friend WithEvents NB_ECRITURES As System.Data.DataColumn
    Friend WithEvents MONTANT As System.Data.DataColumn
    Friend WithEvents SMR_TYPE_INFO As System.Data.DataColumn

End Class

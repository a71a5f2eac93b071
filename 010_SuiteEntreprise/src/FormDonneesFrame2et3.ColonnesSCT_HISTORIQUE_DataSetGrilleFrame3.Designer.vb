Partial Public Class FormDonneesFrame2et3
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents CT_EXECUTION_SCT_GROUPES As System.Data.DataColumn
    Friend WithEvents CT_IBAN_FORMAT_SCT_GROUPES As System.Data.DataColumn
    Friend WithEvents ID_BANQUE_SCT_GROUPES As System.Data.DataColumn
    Friend WithEvents CT_RI_SCT_GROUPES As System.Data.DataColumn
    Friend WithEvents CT_BENEF_REF_SCT_GROUPES As System.Data.DataColumn
    Friend WithEvents CT_BENEF_MAIL_SCT_GROUPES As System.Data.DataColumn
    Friend WithEvents CT_ECO_SCT_GROUPES As System.Data.DataColumn
    Friend WithEvents CT_CODEPAYS_BDF_SCT_GROUPES As System.Data.DataColumn

    Friend WithEvents DataTableSCT_EN_COURS As System.Data.DataTable
    Friend WithEvents CT_NUM_SCT_EN_COURS As System.Data.DataColumn
    Friend WithEvents CT_EXECUTION_SCT_EN_COURS As System.Data.DataColumn
    Friend WithEvents CT_MONTANT_SCT_EN_COURS As System.Data.DataColumn
    Friend WithEvents CT_REPERE_SCT_EN_COURS As System.Data.DataColumn
    Friend WithEvents BENEF_CODE_SCT_EN_COURS As System.Data.DataColumn
    Friend WithEvents CT_RS_SCT_EN_COURS As System.Data.DataColumn
    Friend WithEvents CT_REF_ID_SCT_EN_COURS As System.Data.DataColumn
    Friend WithEvents CT_RI_SCT_EN_COURS As System.Data.DataColumn

    Friend WithEvents DataTableSCT_HISTORIQUE As System.Data.DataTable
    Friend WithEvents RECT_NUM_SCT_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents RECT_CREATION_SCT_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents RECT_DATE_SCT_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents CT_MONTANT_SCT_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents NB_SCT_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents RECT_BANQUE_SCT_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents DOS_INTITULE_SCT_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents CT_IBAN_SCT_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents RECT_REF_ID_SCT_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents CATEGORY_PURPOSE_SCT_HISTORIQUE As System.Data.DataColumn

    Friend WithEvents DataTableSCT_BANQUE As System.Data.DataTable
    Friend WithEvents ID_BANQUE_SCT_BANQUE As System.Data.DataColumn
    Friend WithEvents IMAGE_SCT_BANQUE As System.Data.DataColumn
    Friend WithEvents BQE_NOM_SCT_BANQUE As System.Data.DataColumn
    Friend WithEvents BQE_PAYS_SCT_BANQUE As System.Data.DataColumn
    Friend WithEvents BQE_CODEPAYS_SCT_BANQUE As System.Data.DataColumn
    Friend WithEvents BQE_AD1_SCT_BANQUE As System.Data.DataColumn
    Friend WithEvents BQE_AD2_SCT_BANQUE As System.Data.DataColumn
    Friend WithEvents BQE_AD3_SCT_BANQUE As System.Data.DataColumn
    Friend WithEvents BQE_BIC_SCT_BANQUE As System.Data.DataColumn

    Friend WithEvents DataSetGrilleFrame3 As System.Data.DataSet

    Friend WithEvents DataTableFrame3PORT_EN_COURS_CB As System.Data.DataTable
    Friend WithEvents EFF_MONTANT_PORT_EN_COURS_CB_FRAME3 As System.Data.DataColumn
    Friend WithEvents EFF_ACCEPT_PORT_EN_COURS_CB_FRAME3 As System.Data.DataColumn
    Friend WithEvents CLI_CODE_PORT_EN_COURS_CB_FRAME3 As System.Data.DataColumn
    Friend WithEvents EFF_RS_PORT_EN_COURS_CB_FRAME3 As System.Data.DataColumn
    Friend WithEvents EFF_REFTIRE_PORT_EN_COURS_CB_FRAME3 As System.Data.DataColumn
    Friend WithEvents EFF_ACCEPT2_PORT_EN_COURS_CB_FRAME3 As System.Data.DataColumn
    Friend WithEvents CLI_RATING_PORT_EN_COURS_CB_FRAME3 As System.Data.DataColumn
    Friend WithEvents CLI_TENDANCE_PORT_EN_COURS_CB_FRAME3 As System.Data.DataColumn

    Friend WithEvents DataTableFrame3PORT_HISTORIQUE As System.Data.DataTable
    Friend WithEvents EFF_RS_PORT_HISTORIQUE_FRAME3 As System.Data.DataColumn
    Friend WithEvents EFF_MONTANT_PORT_HISTORIQUE_FRAME3 As System.Data.DataColumn
    Friend WithEvents EFF_ECHEANCE_PORT_HISTORIQUE_FRAME3 As System.Data.DataColumn
    Friend WithEvents EFF_ACCEPT_PORT_HISTORIQUE_FRAME3 As System.Data.DataColumn
    Friend WithEvents CLI_RATING_PORT_HISTORIQUE_FRAME3 As System.Data.DataColumn
    Friend WithEvents EFF_CREATION_PORT_HISTORIQUE_FRAME3 As System.Data.DataColumn

    Friend WithEvents DataTableFrame3VIR_HISTORIQUE As System.Data.DataTable
    Friend WithEvents VIR_RS_VIR_HISTORIQUE_FRAME3 As System.Data.DataColumn
    Friend WithEvents VIR_MONTANT_VIR_HISTORIQUE_FRAME3 As System.Data.DataColumn
    Friend WithEvents VIR_LIBELLE_VIR_HISTORIQUE_FRAME3 As System.Data.DataColumn
    Friend WithEvents VIR_REF_VIR_HISTORIQUE_FRAME3 As System.Data.DataColumn

    Friend WithEvents DataTableFrame3PREL_HISTORIQUE As System.Data.DataTable
    Friend WithEvents PRE_RS_PREL_HISTORIQUE_FRAME3 As System.Data.DataColumn
    Friend WithEvents PRE_MONTANT_PREL_HISTORIQUE_FRAME3 As System.Data.DataColumn
    Friend WithEvents PRE_LIBELLE_PREL_HISTORIQUE_FRAME3 As System.Data.DataColumn
    Friend WithEvents PRE_REF_PREL_HISTORIQUE_FRAME3 As System.Data.DataColumn

    Friend WithEvents DataTableFrame3REL_FICHIERS_A_INTEGRER As System.Data.DataTable
    Friend WithEvents MONNAIE_REL_FICHIERS_A_INTEGRER_FRAME3 As System.Data.DataColumn
    Friend WithEvents DATE_DEBUT_REL_FICHIERS_A_INTEGRER_FRAME3 As System.Data.DataColumn
    Friend WithEvents ANCIEN_SOLDE_REL_FICHIERS_A_INTEGRER_FRAME3 As System.Data.DataColumn
    Friend WithEvents NB_ECRITURE_REL_FICHIERS_A_INTEGRER_FRAME3 As System.Data.DataColumn
    Friend WithEvents DATE_FIN_REL_FICHIERS_A_INTEGRER_FRAME3 As System.Data.DataColumn
    Friend WithEvents NOUVEAU_SOLDE_REL_FICHIERS_A_INTEGRER_FRAME3 As System.Data.DataColumn
    Friend WithEvents RIB_REL_FICHIERS_A_INTEGRER_FRAME3 As System.Data.DataColumn
    Friend WithEvents DOS_NBDECIMALE_REL_FICHIERS_A_INTEGRER_FRAME3 As System.Data.DataColumn

    Friend WithEvents DataTableFrame3REL_RELEVE As System.Data.DataTable
    Friend WithEvents ECR_DATEOPE_REL_RELEVE_FRAME3 As System.Data.DataColumn
    Friend WithEvents LIBREF_REL_RELEVE_FRAME3 As System.Data.DataColumn

End Class

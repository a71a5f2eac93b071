Partial Class FormDonneesFrame2et3
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents NB_OPERATIONS_PARAPH_FICHIERS_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents MONTANT_TOTAL_PARAPH_FICHIERS_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents DATE_REMISE_PARAPH_FICHIERS_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents TYPE_REMISE_PARAPH_FICHIERS_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents REF_REMISE_PARAPH_FICHIERS_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents NOM_FICHIER_FRAME3_PARAPH_FICHIERS_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents NUM_DEBUT_REMISE_PARAPH_FICHIERS_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents NUM_FIN_REMISE_PARAPH_FICHIERS_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents MONTANT_TOTAL_FICHIER_PARAPH_FICHIERS_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_DEVISE_PARAPH_FICHIERS_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents DATEHEURE_PARAPH_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents CHEMIN_COMPLET_TRANS_BOITE_DENVOI As System.Data.DataColumn
    Friend WithEvents CHEMIN_COMPLET_PARAPH_FICHIERS_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents DEST_RS_FRAME2_SDD_GESTION_DES_MANDATS As System.Data.DataColumn
    Friend WithEvents DEST_AD1_FRAME2_SDD_GESTION_DES_MANDATS As System.Data.DataColumn
    Friend WithEvents DEST_AD2_FRAME2_SDD_GESTION_DES_MANDATS As System.Data.DataColumn
    Friend WithEvents DEST_CODEPAYS_FRAME2_SDD_GESTION_DES_MANDATS As System.Data.DataColumn
    Friend WithEvents BQE_NOM_FRAME2_SDD_GESTION_DES_MANDATS As System.Data.DataColumn
    Friend WithEvents BQE_BIC_FRAME2_SDD_GESTION_DES_MANDATS As System.Data.DataColumn
    Friend WithEvents BQE_CODEPAYS_FRAME2_SDD_GESTION_DES_MANDATS As System.Data.DataColumn
    Friend WithEvents DOD_IBAN_FRAME2_SDD_GESTION_DES_MANDATS As System.Data.DataColumn
    Friend WithEvents DD_MIGRATION_SDD_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents DD_MANDAT_REF_SDD_GROUPES As System.Data.DataColumn
    Friend WithEvents DD_ETAT_MANDAT_SDD_GROUPES As System.Data.DataColumn
    Friend WithEvents DD_MANDAT_DATE_SIGN_SDD_GROUPES As System.Data.DataColumn
    Friend WithEvents DD_DEST_TYPE_JURIDIQUE_SDD_GROUPES As System.Data.DataColumn
    Friend WithEvents DD_MIGRATION_SDD_GROUPES As System.Data.DataColumn
    Friend WithEvents DD_MANDAT_REF_SDD_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DD_ETAT_MANDAT_SDD_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DD_MANDAT_DATE_SIGN_SDD_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DD_DEST_TYPE_JURIDIQUE_SDD_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DD_MIGRATION_SDD_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents DD_MIGRATION_EFFECTUEE_SDD_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents DD_MIGRATION_EFFECTUEE_SDD_GROUPES As System.Data.DataColumn
    Friend WithEvents DD_MIGRATION_EFFECTUEE_SDD_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents ISSU_AVP_FRAME2_SDD_GESTION_DES_MANDATS As System.Data.DataColumn
    Friend WithEvents FLUX_SIGNE_TRANS_BOITE_DENVOI As System.Data.DataColumn
    Friend WithEvents FLUX_VALIDE_TRANS_BOITE_DENVOI As System.Data.DataColumn
    Friend WithEvents SYNCHRO_TRANS_BOITE_DENVOI As System.Data.DataColumn
    Friend WithEvents FLUX_SIGNE_TRANS_OPERATION As System.Data.DataColumn
    Friend WithEvents CHEMIN_COMPLET_TRANS_OPERATION As System.Data.DataColumn
    Friend WithEvents MANDAT_ICS_SDD_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents MANDAT_ICS_SDD_GROUPES As System.Data.DataColumn
    Friend WithEvents MANDAT_REF_SDD_GROUPES As System.Data.DataColumn
    Friend WithEvents MANDAT_ICS_SDD_GENERATION_AUTOMATIQUE As System.Data.DataColumn
    Friend WithEvents MANDAT_ICS_FRAME2_SDD_GESTION_DES_MANDATS As System.Data.DataColumn
    Friend WithEvents APPL_RATTACHEE_SDD_SOC_COMPTE_BANCAIRE_DEVISE As System.Data.DataColumn
    Friend WithEvents APPL_RATTACHEE_SCT_SOC_COMPTE_BANCAIRE_DEVISE As System.Data.DataColumn
    Friend WithEvents OLD_CREDITOR_NAME_FRAME2_SDD_GESTION_DES_MANDATS As System.Data.DataColumn
    Friend WithEvents OLD_CREDITOR_ICS_FRAME2_SDD_GESTION_DES_MANDATS As System.Data.DataColumn
    Friend WithEvents DOS_INTITULE_REL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3 As System.Data.DataColumn
    Friend WithEvents TYPE_TRANS_OPERATION As System.Data.DataColumn
    Friend WithEvents REL_TYPE_RELEVE_REL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3 As System.Data.DataColumn

    'Graphiques = > V13
    Friend WithEvents DataTableFrame3REL_FICHIERS_A_INTEGRER_ECRITURES_COMPTABLES As System.Data.DataTable
    Friend WithEvents NB_ECRITURE As System.Data.DataColumn
    Friend WithEvents IS_INTEGRABLE As System.Data.DataColumn
    'Graphiques = > V13

    'WITH EVENTS
    'FONCTIONNALITE JOURNAL DES ACTIONS
    Friend WithEvents DATEHEURE_TRANS_JOURNAL_ACTION As System.Data.DataColumn
    Friend WithEvents NOM_PROFIL_TRANS_JOURNAL_ACTION As System.Data.DataColumn
    Friend WithEvents ACTION_EFFECTUEE_TRANS_JOURNAL_ACTION As System.Data.DataColumn
    Friend WithEvents TYPE_ACTION_TRANS_JOURNAL_ACTION As System.Data.DataColumn
    Friend WithEvents PRIORITAIRE_TRANS_JOURNAL_ACTION As System.Data.DataColumn
    'FONCTIONNALITE JOURNAL DES ACTIONS

    Friend WithEvents PIECE_JOINTE As System.Data.DataColumn
    Friend WithEvents PIECE_JOINTE_PRH As System.Data.DataColumn
    Friend WithEvents DD_MANDAT_DEMAT As System.Data.DataColumn
    Friend WithEvents DATE_CREATION As System.Data.DataColumn
    Friend WithEvents MANDAT_LAST_DATE_USE As System.Data.DataColumn
    Friend WithEvents CODE_OPE As System.Data.DataColumn
    'WITH EVENTS

    Friend WithEvents APPL_RATTACHEE_SDD_B2B_SOC_COMPTE_BANCAIRE As System.Data.DataColumn

    'DataTable SDD_B2B_EN_ATTENTE
    Friend WithEvents DataTableSDD_B2B_EN_ATTENTE As System.Data.DataTable
    Friend WithEvents DD_NUM_SDD_B2B_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents IMAGE_SDD_B2B_EN_ATTENTE As System.Data.DataColumn
    'DataTable SDD_B2B_EN_ATTENTE
End Class

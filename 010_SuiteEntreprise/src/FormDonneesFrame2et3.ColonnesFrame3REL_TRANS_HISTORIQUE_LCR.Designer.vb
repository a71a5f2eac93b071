Imports ComponentFactory.Krypton.Toolkit
Partial Public Class FormDonneesFrame2et3
    Inherits DevExpress.XtraEditors.XtraForm
    Friend WithEvents ECR_NUMPIECE_REL_RELEVE_FRAME3 As System.Data.DataColumn
    Friend WithEvents ECR_DATEVAL_REL_RELEVE_FRAME3 As System.Data.DataColumn
    Friend WithEvents ECR_MONTANT_DEBIT_REL_RELEVE_FRAME3 As System.Data.DataColumn
    Friend WithEvents ECR_MONTANT_CREDIT_REL_RELEVE_FRAME3 As System.Data.DataColumn
    Friend WithEvents ECR_05_REL_RELEVE_FRAME3 As System.Data.DataColumn
    Friend WithEvents ECR_COMMENTAIRE_REL_RELEVE_FRAME3 As System.Data.DataColumn
    Friend WithEvents DataTableFrame3REL_INFORMATIONS_COMPLEMENTAIRES As System.Data.DataTable
    Friend WithEvents DATE_RELEVE_REL_INFORMATIONS_COMPLEMENTAIRES As System.Data.DataColumn
    Friend WithEvents EMETEUR_REL_INFORMATIONS_COMPLEMENTAIRES As System.Data.DataColumn
    Friend WithEvents RIB_REL_INFORMATIONS_COMPLEMENTAIRES As System.Data.DataColumn
    Friend WithEvents NB_ECRITURES_REL_INFORMATIONS_COMPLEMENTAIRES As System.Data.DataColumn
    Friend WithEvents MONTANT_REL_INFORMATIONS_COMPLEMENTAIRES As System.Data.DataColumn
    Friend WithEvents TYPE_INFO As System.Data.DataColumn
    Friend WithEvents DataTableFrame3TRANS_BOITE_DENVOI As System.Data.DataTable
    Friend WithEvents NUM_REMISE_TRANS_BOITE_DENVOI As System.Data.DataColumn
    Friend WithEvents NB_OPERATIONS_TRANS_BOITE_DENVOI As System.Data.DataColumn
    Friend WithEvents MONTANT_TOTAL_TRANS_BOITE_DENVOI As System.Data.DataColumn
    Friend WithEvents DATE_REMISE_TRANS_BOITE_DENVOI As System.Data.DataColumn
    Friend WithEvents TYPE_REMISE_TRANS_BOITE_DENVOI As System.Data.DataColumn
    Friend WithEvents REF_REMISE_TRANS_BOITE_DENVOI As System.Data.DataColumn
    Friend WithEvents NUM_DEBUT_REMISE_TRANS_BOITE_DENVOI As System.Data.DataColumn
    Friend WithEvents NUM_FIN_REMISE_TRANS_BOITE_DENVOI As System.Data.DataColumn
    Friend WithEvents NOM_FICHIER_FRAME3_TRANS_BOITE_DENVOI As System.Data.DataColumn
    Friend WithEvents VIR_DEVISE_FRAME3_TRANS_BOITE_DENVOI As System.Data.DataColumn
    Friend WithEvents DataTableFrame3TRANS_SCENARIO As System.Data.DataTable
    Friend WithEvents ID_OPERATION_TRANS_SCENARIO As System.Data.DataColumn
    Friend WithEvents NOM_SERVEUR_TRANS_SCENARIO As System.Data.DataColumn
    Friend WithEvents NOM_OPERATION_TRANS_SCENARIO As System.Data.DataColumn
    Friend WithEvents SENS_TRANSFERT_TRANS_SCENARIO As System.Data.DataColumn
    Friend WithEvents NOM_FICHIER_TRANS_SCENARIO As System.Data.DataColumn
    Friend WithEvents DataTableFrame3VIREUR_HISTORIQUE As System.Data.DataTable
    Friend WithEvents VIR_RS_VIREUR_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents VIR_MONTANT__VIREUR_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents VIR_REF_OPE_VIREUR_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents VIR_EXECUTION_VIREUR_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents DataTableFrame3VIRINT_HISTORIQUE As System.Data.DataTable
    Friend WithEvents VIR_RS_VIRINT_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents VIR_MONTANT__VIRINT_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents VIR_REF_OPE_VIRINT_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents VIR_EXECUTION_VIRINT_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents VIR_DEVISE_VIRINT_HISTORIQUE_FRAME3 As System.Data.DataColumn
    Friend WithEvents VIR_NBDECIMALE_VIRINT_HISTORIQUE_FRAME3 As System.Data.DataColumn
    Friend WithEvents DataTableFrame3REL_TABLEAU_DE_TRESORERIE_DETAILLE As System.Data.DataTable
    Friend WithEvents ECR_DATEOPE_REL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3 As System.Data.DataColumn
    Friend WithEvents LIBREF_REL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3 As System.Data.DataColumn
    Friend WithEvents ECR_NUMPIECE_REL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3 As System.Data.DataColumn
    Friend WithEvents ECR_DATEVAL_REL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3 As System.Data.DataColumn
    Friend WithEvents ECR_MONTANT_DEBIT_REL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3 As System.Data.DataColumn
    Friend WithEvents ECR_MONTANT_CREDIT_REL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3 As System.Data.DataColumn
    Friend WithEvents ECR_05_REL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3 As System.Data.DataColumn
    Friend WithEvents ECR_CODEOPE_REL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3 As System.Data.DataColumn
    Friend WithEvents DataTableFrame3PORT_RISQUE_CLIENT As System.Data.DataTable
    Friend WithEvents EFF_RS_PORT_RISQUE_CLIENT_FRAME3 As System.Data.DataColumn
    Friend WithEvents EFF_MONTANT_PORT_RISQUE_CLIENT_FRAME3 As System.Data.DataColumn
    Friend WithEvents EFF_ECHEANCE_PORT_RISQUE_CLIENT_FRAME3 As System.Data.DataColumn
    Friend WithEvents EFF_ACCEPT_PORT_RISQUE_CLIENT_FRAME3 As System.Data.DataColumn
    Friend WithEvents EFF_ETAT_PORT_RISQUE_CLIENT_FRAME3 As System.Data.DataColumn
    Friend WithEvents EFF_CREATION_PORT_RISQUE_CLIENT_FRAME3 As System.Data.DataColumn

    'declaration des colones de la table des lcr à choisir
    Friend WithEvents DataTableFrame3REL_REPONSE_AUX_LCR As System.Data.DataTable
    Friend WithEvents ID_LCR_A_PAYER As System.Data.DataColumn
    Friend WithEvents LCR_NOM_TIREUR As System.Data.DataColumn
    Friend WithEvents LCR_DATE_ECHEANCE As System.Data.DataColumn
    Friend WithEvents LCR_REF_TIRE As System.Data.DataColumn
    Friend WithEvents LCR_ACCEPTATION As System.Data.DataColumn
    Friend WithEvents LCR_MONTANT_INITIAL As System.Data.DataColumn
    Friend WithEvents LCR_MONTANT_ACC As System.Data.DataColumn
    Friend WithEvents LCR_MONTANT_REFUS As System.Data.DataColumn
    Friend WithEvents LCR_MOTIF_REFUS As System.Data.DataColumn

    'declaration des colones de la table des fichiers a integrer
    Friend WithEvents DataTableFrame3REL_FICHIERS_A_INTEGRER_RELEVE_LCR As System.Data.DataTable
    Friend WithEvents DATE_RELEVE_REL_FICHIERS_A_INTEGRER_RELEVE_LCR As System.Data.DataColumn
    Friend WithEvents EMETEUR_REL_FICHIERS_A_INTEGRER_RELEVE_LCR As System.Data.DataColumn
    Friend WithEvents RIB_REL_FICHIERS_A_INTEGRER_RELEVE_LCR As System.Data.DataColumn
End Class

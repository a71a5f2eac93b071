Imports System.Data.OleDb
Imports System.Net.Mail
Imports System.Data.Sql

Partial Public Class FormDonneesFrame2et3
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents TYPE_SERVEUR_TRANS_SERVEUR As System.Data.DataColumn
    Friend WithEvents DataTableTRANS_BOITE_DENVOI As System.Data.DataTable
    Friend WithEvents ID_LIGNE_TRANS_BOITE_DENVOI As System.Data.DataColumn
    Friend WithEvents DATE_ANALYSE_TRANS_BOITE_DENVOI As System.Data.DataColumn
    Friend WithEvents NOM_FICHIER_TRANS_BOITE_DENVOI As System.Data.DataColumn
    Friend WithEvents TYPE_OPERATION_TRANS_BOITE_DENVOI As System.Data.DataColumn
    Friend WithEvents BANQUE_TRANS_BOITE_DENVOI As System.Data.DataColumn
    Friend WithEvents SOCIETE_TRANS_BOITE_DENVOI As System.Data.DataColumn
    Friend WithEvents MONTANT_TOTAL_TRANS_BOITE_DENVOI_FRAME2 As System.Data.DataColumn
    Friend WithEvents LIBELLE_TRANS_BOITE_DENVOI As System.Data.DataColumn
    Friend WithEvents RIB_TRANS_BOITE_DENVOI As System.Data.DataColumn
    Friend WithEvents COMMENTAIRES_TRANS_BOITE_DENVOI As System.Data.DataColumn
    Friend WithEvents DataTableTRANS_OPERATION As System.Data.DataTable
    Friend WithEvents ID_OPERATION_TRANS_OPERATION As System.Data.DataColumn
    Friend WithEvents NOM_SERVEUR_TRANS_OPERATION As System.Data.DataColumn
    Friend WithEvents FLUX_VALIDE_TRANS_OPERATION As System.Data.DataColumn
    Friend WithEvents NOM_OPERATION_TRANS_OPERATION As System.Data.DataColumn
    Friend WithEvents SENS_TRANSFERT_TRANS_OPERATION As System.Data.DataColumn
    Friend WithEvents NOM_FICHIER_TRANS_OPERATION As System.Data.DataColumn
    Friend WithEvents DataTableTRANS_SCENARIO As System.Data.DataTable
    Friend WithEvents ID_SCENARIO_TRANS_SCENARIO As System.Data.DataColumn
    Friend WithEvents NOM_SCENARIO_TRANS_SCENARIO As System.Data.DataColumn
    Friend WithEvents HEURE_LANCE_TRANS_SCENARIO As System.Data.DataColumn
    Friend WithEvents SCENARIO_DEFAUT_TRANS_SCENARIO As System.Data.DataColumn
    Friend WithEvents PROGRAM_TRANS_SCENARIO As System.Data.DataColumn
    Friend WithEvents DataTableTRANS_JOURNAL_ACTION As System.Data.DataTable
    Friend WithEvents ID_LIGNE_TRANS_JOURNAL_ACTION As System.Data.DataColumn
    'DataTable pour les virements en attente
    Friend WithEvents DataTableVIREUR_VIREMENT_EN_ATTENTE As System.Data.DataTable
    Friend WithEvents VIR_NUM_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents IMAGE_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents BENEF_CODE_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_RS_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_MONTANT_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_EXECUTION_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_BQE_NOM_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_REF_OPE_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_AGENCE_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_IBAN_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_BENEF_CODEPAYS_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_IDNAT_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_CODEPAYS_BDF_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_ECO_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_FRAIS_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_MODE_REG_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_MOTIF1_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_MOTIF2_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_MOTIF3_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_MOTIF4_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_BQE_AD1_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_BQE_AD2_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_BQE_AD3_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_BQE_BIC_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_BQE_CODEPAYS_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_AD1_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_AD2_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_AD3_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_IBAN_FORMAT_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_MODE_REG_TEXT_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_FRAIS_TEXT_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents VIR_REPERE_VIREUR_VIREMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents DataTableVIREUR_BENEFICIAIRES As System.Data.DataTable
    Friend WithEvents ID_BENEF_VIREUR_BENEFICIAIRES As System.Data.DataColumn
    Friend WithEvents IMAGE_VIREUR_BENEFICIAIRES As System.Data.DataColumn
    Friend WithEvents BENEF_CODE_VIREUR_BENEFICIAIRES As System.Data.DataColumn
    Friend WithEvents BENEF_RS_VIREUR_BENEFICIAIRES As System.Data.DataColumn
    Friend WithEvents BENEF_CODEPAYS_VIREUR_BENEFICIAIRES As System.Data.DataColumn
    Friend WithEvents BQE_NOM_VIREUR_BENEFICIAIRES As System.Data.DataColumn
    Friend WithEvents DOB_AGENCE_VIREUR_BENEFICIAIRES As System.Data.DataColumn
    Friend WithEvents DOB_IBAN_VIREUR_BENEFICIAIRES As System.Data.DataColumn
    'DataTable pour les beneficiaires dans les groupes
    Friend WithEvents DataTableVIREUR_GROUPE_BENEF As System.Data.DataTable
    Friend WithEvents ID_LIGNE_VIREUR_GROUPE_BENEF As System.Data.DataColumn
    Friend WithEvents BENEF_CODE_VIREUR_GROUPE_BENEF As System.Data.DataColumn

End Class

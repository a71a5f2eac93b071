Partial Public Class FormDonneesFrame2et3
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclaration colonnes datatable "

    Friend WithEvents DEST_AUTO_SMR_GROUPES_DEST As DataColumn
    Friend WithEvents DESTINATAIRE_SMR_INFOS_COMPLEMENTAIRES As DataColumn
    Friend WithEvents RIBDEST_SMR_INFOS_COMPLEMENTAIRES As DataColumn
    Friend WithEvents PAYE_SMR_SUIVI_FLUX As DataColumn
    Friend WithEvents MONTANT_ACCEPTE_SMR_SUIVI_FLUX As DataColumn
    Friend WithEvents DATE_ACCEPTE_SMR_SUIVI_FLUX As DataColumn
    Friend WithEvents INTEGRABLE_SMR_INFOS_COMPLEMENTAIRES As DataColumn
    Friend WithEvents INTEGRABLE_SMR_DETAIL_INFOS_COMPLEMENTAIRES As DataColumn
    Friend WithEvents REDRE_ICQX_SMR_HISTORIQUE As DataColumn
    Friend WithEvents ETAT_DRE_SMR_SUIVI_FLUX As DataColumn
    Friend WithEvents DOD_QXBAN_SMR_SUIVI_FLUX As DataColumn
    Friend WithEvents ETAT_DRE_TXT_SMR_SUIVI_FLUX As DataColumn
    Friend WithEvents DRE_EXPIRATION_SMR_SUIVI_FLUX As DataColumn
    Friend WithEvents MSGID_SMR_GROUPES As DataColumn
    Friend WithEvents MSVID_SMR_GROUPES As DataColumn
    Friend WithEvents MSGID_SMR_EN_ATTENTE As DataColumn
    Friend WithEvents MSVID_SMR_EN_ATTENTE As DataColumn
    Friend WithEvents MSGID_SMR_GENERATION_AUTOMATIQUE As DataColumn
    Friend WithEvents MSVID_SMR_GENERATION_AUTOMATIQUE As DataColumn
    Friend WithEvents NOM_GROUPE_VIRINT_BENEFICIAIRES As DataColumn
    Friend WithEvents NOM_GROUPE_SCT_BENEFICIAIRES As DataColumn
    Friend WithEvents NOM_GROUPE_SDD_DESTINATAIRES As DataColumn
    Friend WithEvents NOM_GROUPE_SDD_B2B_DESTINATAIRES As DataColumn
    Friend WithEvents NOM_GROUPE_SMR_DESTINATAIRES As DataColumn
    Friend WithEvents PAYE_TXT_SMR_SUIVI_FLUX As DataColumn
    Friend WithEvents MOIS_EXECUTION_SMR_SUIVI_FLUX As DataColumn
    Friend WithEvents ANNEE_EXECUTION_SMR_SUIVI_FLUX As DataColumn
    Friend WithEvents ETAT_MANDAT_TXT_B2B_GESTION_DES_MANDATS As DataColumn
    Friend WithEvents MONTANT_PAYE_SMR_SUIVI_FLUX As DataColumn
    Friend WithEvents HIGH_PRIORITY_SCT_HISTORIQUE As DataColumn
    Friend WithEvents ID_PIECE_JOINTE_SMR_EN_ATTENTE As DataColumn
    Friend WithEvents DEST_CP_FRAME2_SDD_B2B_GESTION_DES_MANDATS As DataColumn
    Friend WithEvents DEST_VILLE_FRAME2_SDD_B2B_GESTION_DES_MANDATS As DataColumn
    Friend WithEvents CODE_PAYS_TRANS_BOITE_ENVOI As DataColumn
    Friend WithEvents MONTANT_MAX_TRANS_BOITE_ENVOI As DataColumn
    Friend WithEvents CODE_PAYS_PARAPH_FICHIERS_EN_ATTENTE As DataColumn
    Friend WithEvents MONTANT_MAX_PARAPH_FICHIERS_EN_ATTENTE As DataColumn
    Friend WithEvents DEVISE_PARAPH_FICHIERS_EN_ATTENTE As DataColumn
    Friend WithEvents DATE_REMISE_TRANS_BOITE_DENVOI_FRAME2 As DataColumn
    Friend WithEvents DATE_REMISE_PARAPH_FICHIERS_EN_ATTENTE_FRAME2 As DataColumn

#End Region

End Class

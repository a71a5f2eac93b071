Partial Public Class FormDonneesFrame2et3
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()

        'ECR_05_REL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3
        '
        Me.ECR_05_REL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3.ColumnName = "ECR_05"
        Me.ECR_05_REL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3.DataType = GetType(Boolean)
        '
        'ECR_CODEOPE_REL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3
        '
        Me.ECR_CODEOPE_REL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3.Caption = "Type d'opération"
        Me.ECR_CODEOPE_REL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3.ColumnName = "ECR_CODEOPE"
        '
        'ECR_NUMREL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3
        '
        Me.ECR_NUMREL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3.ColumnName = "ECR_NUM"
        Me.ECR_NUMREL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3.DataType = GetType(Integer)
        '
        'ECR_PREVREL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3
        '
        Me.ECR_PREVREL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3.ColumnName = "ECR_PREV"
        Me.ECR_PREVREL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3.DataType = GetType(Boolean)
        '
        'DOS_CODEREL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3
        '
        Me.DOS_CODEREL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3.ColumnName = "DOS_CODE"
        Me.DOS_CODEREL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3.DataType = GetType(Integer)
        '
        'DOS_INTITULE_REL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3
        '
        Me.DOS_INTITULE_REL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3.ColumnName = "DOS_INTITULE"
        '
        'REL_TYPE_RELEVE_REL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3
        '
        Me.REL_TYPE_RELEVE_REL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3.ColumnName = "REL_TYPE_RELEVE"
        Me.REL_TYPE_RELEVE_REL_TABLEAU_DE_TRESORERIE_DETAILLE_FRAME3.DataType = GetType(Integer)
        '
        'DataTableFrame3PORT_RISQUE_CLIENT
        '
        Me.DataTableFrame3PORT_RISQUE_CLIENT.Columns.AddRange(New System.Data.DataColumn() {Me.EFF_RS_PORT_RISQUE_CLIENT_FRAME3, Me.EFF_MONTANT_PORT_RISQUE_CLIENT_FRAME3, Me.EFF_ECHEANCE_PORT_RISQUE_CLIENT_FRAME3, Me.EFF_ACCEPT_PORT_RISQUE_CLIENT_FRAME3, Me.EFF_ETAT_PORT_RISQUE_CLIENT_FRAME3, Me.EFF_CREATION_PORT_RISQUE_CLIENT_FRAME3})
        Me.DataTableFrame3PORT_RISQUE_CLIENT.TableName = "DataTableFrame3PORT_RISQUE_CLIENT"
        '
        'EFF_RS_PORT_RISQUE_CLIENT_FRAME3
        '
        Me.EFF_RS_PORT_RISQUE_CLIENT_FRAME3.Caption = "Nom ou Raison sociale"
        Me.EFF_RS_PORT_RISQUE_CLIENT_FRAME3.ColumnName = "EFF_RS"
        '
        'EFF_MONTANT_PORT_RISQUE_CLIENT_FRAME3
        '
        Me.EFF_MONTANT_PORT_RISQUE_CLIENT_FRAME3.Caption = "Montant (EUR)"
        Me.EFF_MONTANT_PORT_RISQUE_CLIENT_FRAME3.ColumnName = "EFF_MONTANT"
        Me.EFF_MONTANT_PORT_RISQUE_CLIENT_FRAME3.DataType = GetType(Double)
        '
        'EFF_ECHEANCE_PORT_RISQUE_CLIENT_FRAME3
        '
        Me.EFF_ECHEANCE_PORT_RISQUE_CLIENT_FRAME3.Caption = "Echéance"
        Me.EFF_ECHEANCE_PORT_RISQUE_CLIENT_FRAME3.ColumnName = "EFF_ECHEANCE"
        Me.EFF_ECHEANCE_PORT_RISQUE_CLIENT_FRAME3.DataType = GetType(Date)
        '
        'EFF_ACCEPT_PORT_RISQUE_CLIENT_FRAME3
        '
        Me.EFF_ACCEPT_PORT_RISQUE_CLIENT_FRAME3.Caption = "Acceptation"
        Me.EFF_ACCEPT_PORT_RISQUE_CLIENT_FRAME3.ColumnName = "EFF_ACCEPT"
        '
        'EFF_ETAT_PORT_RISQUE_CLIENT_FRAME3
        '
        Me.EFF_ETAT_PORT_RISQUE_CLIENT_FRAME3.Caption = "Etat"
        Me.EFF_ETAT_PORT_RISQUE_CLIENT_FRAME3.ColumnName = "EFF_ETAT"
        '
        'EFF_CREATION_PORT_RISQUE_CLIENT_FRAME3
        '
        Me.EFF_CREATION_PORT_RISQUE_CLIENT_FRAME3.Caption = "Création"
        Me.EFF_CREATION_PORT_RISQUE_CLIENT_FRAME3.ColumnName = "EFF_CREATION"
        Me.EFF_CREATION_PORT_RISQUE_CLIENT_FRAME3.DataType = GetType(Date)
        '
        'DataTableFrame3REL_REPONSE_AUX_LCR
        '
        Me.DataTableFrame3REL_REPONSE_AUX_LCR.Columns.AddRange(New System.Data.DataColumn() {Me.ID_LCR_A_PAYER, Me.LCR_NOM_TIREUR, Me.LCR_DATE_ECHEANCE, Me.LCR_REF_TIRE, Me.LCR_ACCEPTATION, Me.LCR_MONTANT_INITIAL, Me.LCR_MONTANT_ACC, Me.LCR_MONTANT_REFUS, Me.LCR_MOTIF_REFUS})
        Me.DataTableFrame3REL_REPONSE_AUX_LCR.TableName = "DataTableFrame3REL_REPONSE_AUX_LCR"
        '
        'ID_LCR_A_PAYER
        '
        Me.ID_LCR_A_PAYER.ColumnName = "ID_LCR_A_PAYER"
        Me.ID_LCR_A_PAYER.DataType = GetType(Integer)
        '
        'LCR_NOM_TIREUR
        '
        Me.LCR_NOM_TIREUR.ColumnName = "LCR_NOM_TIREUR"
        '
        'LCR_DATE_ECHEANCE
        '
        Me.LCR_DATE_ECHEANCE.ColumnName = "LCR_DATE_ECHEANCE"
        Me.LCR_DATE_ECHEANCE.DataType = GetType(Date)
        '
        'LCR_REF_TIRE
        '
        Me.LCR_REF_TIRE.ColumnName = "LCR_REF_TIRE"
        '
        'LCR_ACCEPTATION
        '
        Me.LCR_ACCEPTATION.ColumnName = "LCR_ACCEPTATION"
        '
        'LCR_MONTANT_INITIAL
        '
        Me.LCR_MONTANT_INITIAL.ColumnName = "LCR_MONTANT_INITIAL"
        Me.LCR_MONTANT_INITIAL.DataType = GetType(Double)
        '
        'LCR_MONTANT_ACC
        '
        Me.LCR_MONTANT_ACC.ColumnName = "LCR_MONTANT_ACC"
        Me.LCR_MONTANT_ACC.DataType = GetType(Double)
        '
        'LCR_MONTANT_REFUS
        '
        Me.LCR_MONTANT_REFUS.ColumnName = "LCR_MONTANT_REFUS"
        Me.LCR_MONTANT_REFUS.DataType = GetType(Double)
        '
        'LCR_MOTIF_REFUS
        '
        Me.LCR_MOTIF_REFUS.ColumnName = "LCR_MOTIF_REFUS"
        '
        'DataTableFrame3REL_FICHIERS_A_INTEGRER_RELEVE_LCR
        '
        Me.DataTableFrame3REL_FICHIERS_A_INTEGRER_RELEVE_LCR.Columns.AddRange(New System.Data.DataColumn() {Me.DATE_RELEVE_REL_FICHIERS_A_INTEGRER_RELEVE_LCR, Me.EMETEUR_REL_FICHIERS_A_INTEGRER_RELEVE_LCR, Me.RIB_REL_FICHIERS_A_INTEGRER_RELEVE_LCR, Me.NB_ECRITURES_REL_FICHIERS_A_INTEGRER_RELEVE_LCR, Me.MONTANT_REL_FICHIERS_A_INTEGRER_RELEVE_LCR})
        Me.DataTableFrame3REL_FICHIERS_A_INTEGRER_RELEVE_LCR.Namespace = ""
        Me.DataTableFrame3REL_FICHIERS_A_INTEGRER_RELEVE_LCR.Prefix = "LCR"
        Me.DataTableFrame3REL_FICHIERS_A_INTEGRER_RELEVE_LCR.TableName = "DataTableFrame3REL_FICHIERS_A_INTEGRER_RELEVE_LCR"
        '
        'DATE_RELEVE_REL_FICHIERS_A_INTEGRER_RELEVE_LCR
        '
        Me.DATE_RELEVE_REL_FICHIERS_A_INTEGRER_RELEVE_LCR.Caption = "Date de l'extrait"
        Me.DATE_RELEVE_REL_FICHIERS_A_INTEGRER_RELEVE_LCR.ColumnName = "DATE_RELEVE"
        Me.DATE_RELEVE_REL_FICHIERS_A_INTEGRER_RELEVE_LCR.DataType = GetType(Date)
        '
        'EMETEUR_REL_FICHIERS_A_INTEGRER_RELEVE_LCR
        '
        Me.EMETEUR_REL_FICHIERS_A_INTEGRER_RELEVE_LCR.ColumnName = "EMETEUR"
        '
        'RIB_REL_FICHIERS_A_INTEGRER_RELEVE_LCR
        '
        Me.RIB_REL_FICHIERS_A_INTEGRER_RELEVE_LCR.Caption = "RIB de l'emeteur"
        Me.RIB_REL_FICHIERS_A_INTEGRER_RELEVE_LCR.ColumnName = "RIB"
        '
        'NB_ECRITURES_REL_FICHIERS_A_INTEGRER_RELEVE_LCR
        '
        Me.NB_ECRITURES_REL_FICHIERS_A_INTEGRER_RELEVE_LCR.Caption = "Nombre d'écritures"
        Me.NB_ECRITURES_REL_FICHIERS_A_INTEGRER_RELEVE_LCR.ColumnName = "NB_ECRITURES"
        Me.NB_ECRITURES_REL_FICHIERS_A_INTEGRER_RELEVE_LCR.DataType = GetType(Integer)
        '
        'MONTANT_REL_FICHIERS_A_INTEGRER_RELEVE_LCR
        '
        Me.MONTANT_REL_FICHIERS_A_INTEGRER_RELEVE_LCR.Caption = "Montant (EUR)"
        Me.MONTANT_REL_FICHIERS_A_INTEGRER_RELEVE_LCR.ColumnName = "MONTANT"
        Me.MONTANT_REL_FICHIERS_A_INTEGRER_RELEVE_LCR.DataType = GetType(Double)
        '
        'DataTableFrame3SCT_HISTORIQUE
        '
        Me.DataTableFrame3SCT_HISTORIQUE.Columns.AddRange(New System.Data.DataColumn() {Me.CT_RS_FRAME3_SCT_HISTORIQUE, Me.CT_MONTANT_FRAME3_SCT_HISTORIQUE, Me.CT_REF_ID_FRAME3_SCT_HISTORIQUE, Me.CT_EXECUTION_FRAME3_SCT_HISTORIQUE})
        Me.DataTableFrame3SCT_HISTORIQUE.TableName = "DataTableFrame3SCT_HISTORIQUE"
        '
        'CT_RS_FRAME3_SCT_HISTORIQUE
        '
        Me.CT_RS_FRAME3_SCT_HISTORIQUE.ColumnName = "CT_RS"
        '
        'CT_MONTANT_FRAME3_SCT_HISTORIQUE
        '
        Me.CT_MONTANT_FRAME3_SCT_HISTORIQUE.ColumnName = "CT_MONTANT"
        Me.CT_MONTANT_FRAME3_SCT_HISTORIQUE.DataType = GetType(Double)
        '
        'CT_REF_ID_FRAME3_SCT_HISTORIQUE
        '
        Me.CT_REF_ID_FRAME3_SCT_HISTORIQUE.ColumnName = "CT_REF_ID"
        '
        'CT_EXECUTION_FRAME3_SCT_HISTORIQUE
        '
        Me.CT_EXECUTION_FRAME3_SCT_HISTORIQUE.ColumnName = "CT_EXECUTION"
        Me.CT_EXECUTION_FRAME3_SCT_HISTORIQUE.DataType = GetType(Date)
        '
        'DataTableFrame3CompteBancairePORT_CLIENTS
        '
        Me.DataTableFrame3CompteBancairePORT_CLIENTS.Columns.AddRange(New System.Data.DataColumn() {Me.DOC_AGENCECompteBancairePORT_CLIENTS, Me.RIBCompteBancairePORT_CLIENTS})
        Me.DataTableFrame3CompteBancairePORT_CLIENTS.TableName = "DataTableFrame3CompteBancairePORT_CLIENTS"
        '
        'DOC_AGENCECompteBancairePORT_CLIENTS
        '
        Me.DOC_AGENCECompteBancairePORT_CLIENTS.Caption = "Libellé du compte"
        Me.DOC_AGENCECompteBancairePORT_CLIENTS.ColumnName = "DOC_AGENCE"
        '
        'RIBCompteBancairePORT_CLIENTS
        '
        Me.RIBCompteBancairePORT_CLIENTS.Caption = "RIB"
        Me.RIBCompteBancairePORT_CLIENTS.ColumnName = "RIB"
        '
        'DataTableFrame3VIR_BENFICIAIRES
        '
        Me.DataTableFrame3VIR_BENFICIAIRES.Columns.AddRange(New System.Data.DataColumn() {Me.LIBELLE_COMPTE_FRAME3_VIR_BENEFICIAIRES, Me.RIB_FRAME3_VIR_BENEFICIAIRES, Me.GROUPES_FRAME3_VIR_BENEFICIAIRES})
        Me.DataTableFrame3VIR_BENFICIAIRES.TableName = "DataTableFrame3VIR_BENFICIAIRES"
        '
        'LIBELLE_COMPTE_FRAME3_VIR_BENEFICIAIRES
        '
        Me.LIBELLE_COMPTE_FRAME3_VIR_BENEFICIAIRES.ColumnName = "LIBELLE_COMPTE"
        '
        'RIB_FRAME3_VIR_BENEFICIAIRES
        '
        Me.RIB_FRAME3_VIR_BENEFICIAIRES.ColumnName = "RIB"
        '
        'GROUPES_FRAME3_VIR_BENEFICIAIRES
        '
        Me.GROUPES_FRAME3_VIR_BENEFICIAIRES.ColumnName = "GROUPES"
        '
        'DataTableFrame3PREL_DESTINATAIRES
        '
        Me.DataTableFrame3PREL_DESTINATAIRES.Columns.AddRange(New System.Data.DataColumn() {Me.LIBELLE_COMPTE_FRAME3_PREL_DESTINATAIRES, Me.RIB_FRAME3_PREL_DESTINATAIRES, Me.GROUPES_FRAME3_PREL_DESTINATAIRES})
        Me.DataTableFrame3PREL_DESTINATAIRES.TableName = "DataTableFrame3PREL_DESTINATAIRES"
        '
        'LIBELLE_COMPTE_FRAME3_PREL_DESTINATAIRES
        '
        Me.LIBELLE_COMPTE_FRAME3_PREL_DESTINATAIRES.ColumnName = "LIBELLE_COMPTE"
        '
        'RIB_FRAME3_PREL_DESTINATAIRES
        '
        Me.RIB_FRAME3_PREL_DESTINATAIRES.ColumnName = "RIB"
        '
        'GROUPES_FRAME3_PREL_DESTINATAIRES
        '
        Me.GROUPES_FRAME3_PREL_DESTINATAIRES.ColumnName = "GROUPES"
        '
        'DataTableFrame3VIREUR_BENFICIAIRES
        '
        Me.DataTableFrame3VIREUR_BENFICIAIRES.Columns.AddRange(New System.Data.DataColumn() {Me.DOB_AGENCE_FRAME3_VIREURO_BENEFICIAIRES, Me.IBAN_FRAME3_VIREURO_BENEFICIAIRES, Me.REPERE_FRAME3_VIREURO_BENEFICIAIRES, Me.BQE_NOM_FRAME3_VIREURO_BENEFICIAIRES, Me.BQE_CODEPAYS_FRAME3_VIREURO_BENEFICIAIRES, Me.BQE_BIC_FRAME3_VIREURO_BENEFICIAIRES})
        Me.DataTableFrame3VIREUR_BENFICIAIRES.TableName = "DataTableFrame3VIREUR_BENFICIAIRES"
        '
        'DOB_AGENCE_FRAME3_VIREURO_BENEFICIAIRES
        '
        Me.DOB_AGENCE_FRAME3_VIREURO_BENEFICIAIRES.ColumnName = "DOB_AGENCE"
        '
        'IBAN_FRAME3_VIREURO_BENEFICIAIRES
        '
        Me.IBAN_FRAME3_VIREURO_BENEFICIAIRES.ColumnName = "IBAN"
        '
        'REPERE_FRAME3_VIREURO_BENEFICIAIRES
        '
        Me.REPERE_FRAME3_VIREURO_BENEFICIAIRES.ColumnName = "REPERE"
        '
        'BQE_NOM_FRAME3_VIREURO_BENEFICIAIRES
        '
        Me.BQE_NOM_FRAME3_VIREURO_BENEFICIAIRES.ColumnName = "BQE_NOM"
        '
        'BQE_CODEPAYS_FRAME3_VIREURO_BENEFICIAIRES
        '
        Me.BQE_CODEPAYS_FRAME3_VIREURO_BENEFICIAIRES.ColumnName = "BQE_CODEPAYS"
        '
        'BQE_BIC_FRAME3_VIREURO_BENEFICIAIRES
        '
        Me.BQE_BIC_FRAME3_VIREURO_BENEFICIAIRES.ColumnName = "BQE_BIC"
        '
        'DataTableFrame3SCT_BENFICIAIRES
        '
        Me.DataTableFrame3SCT_BENFICIAIRES.Columns.AddRange(New System.Data.DataColumn() {Me.DOB_AGENCE_FRAME3_SCT_BENEFICIAIRES, Me.IBAN_FRAME3_SCT_BENEFICIAIRES, Me.REPERE_FRAME3_SCT_BENEFICIAIRES, Me.BQE_NOM_FRAME3_SCT_BENEFICIAIRES, Me.BQE_CODEPAYS_FRAME3_SCT_BENEFICIAIRES, Me.BQE_BIC_FRAME3_SCT_BENEFICIAIRES})
        Me.DataTableFrame3SCT_BENFICIAIRES.TableName = "DataTableFrame3SCT_BENFICIAIRES"
        '
        'DOB_AGENCE_FRAME3_SCT_BENEFICIAIRES
        '
        Me.DOB_AGENCE_FRAME3_SCT_BENEFICIAIRES.ColumnName = "DOB_AGENCE"
        '
        'IBAN_FRAME3_SCT_BENEFICIAIRES
        '
        Me.IBAN_FRAME3_SCT_BENEFICIAIRES.ColumnName = "IBAN"
        '
        'REPERE_FRAME3_SCT_BENEFICIAIRES
        '
        Me.REPERE_FRAME3_SCT_BENEFICIAIRES.ColumnName = "REPERE"
        '
        'BQE_NOM_FRAME3_SCT_BENEFICIAIRES
        '
        Me.BQE_NOM_FRAME3_SCT_BENEFICIAIRES.ColumnName = "BQE_NOM"
        '
        'BQE_CODEPAYS_FRAME3_SCT_BENEFICIAIRES
        '
        Me.BQE_CODEPAYS_FRAME3_SCT_BENEFICIAIRES.ColumnName = "BQE_CODEPAYS"
        '
        'BQE_BIC_FRAME3_SCT_BENEFICIAIRES
        '
        Me.BQE_BIC_FRAME3_SCT_BENEFICIAIRES.ColumnName = "BQE_BIC"
        '
        'DataTableFrame3SDD_DESTINATAIRES
        '
        Me.DataTableFrame3SDD_DESTINATAIRES.Columns.AddRange(New System.Data.DataColumn() {Me.DOD_AGENCE, Me.IBAN, Me.REPERE, Me.BQE_NOM, Me.BQE_CODEPAYS, Me.BQE_BIC})
        Me.DataTableFrame3SDD_DESTINATAIRES.TableName = "DataTableFrame3SDD_DESTINATAIRES"
        '
        'DOD_AGENCE
        '
        Me.DOD_AGENCE.ColumnName = "DOD_AGENCE"
        '
        'IBAN
        '
        Me.IBAN.ColumnName = "IBAN"
        '
        'REPERE
        '
        Me.REPERE.ColumnName = "REPERE"
        '
        'BQE_NOM
        '
        Me.BQE_NOM.ColumnName = "BQE_NOM"
        '
        'BQE_CODEPAYS
        '
        Me.BQE_CODEPAYS.ColumnName = "BQE_CODEPAYS"
        '
        'BQE_BIC
        '
        Me.BQE_BIC.ColumnName = "BQE_BIC"
        '
        'DataTableFrame3SDD_B2B_DESTINATAIRES
        '
        Me.DataTableFrame3SDD_B2B_DESTINATAIRES.Columns.AddRange(New System.Data.DataColumn() {Me.DOD_AGENCE_B2B, Me.IBAN_B2B, Me.REPERE_B2B, Me.BQE_NOM_B2B, Me.BQE_CODEPAYS_B2B, Me.BQE_BIC_B2B})
        Me.DataTableFrame3SDD_B2B_DESTINATAIRES.TableName = "DataTableFrame3SDD_B2B_DESTINATAIRES"
        '
        'DOD_AGENCE_B2B
        '
        Me.DOD_AGENCE_B2B.ColumnName = "DOD_AGENCE"
        '
        'IBAN_B2B
        '
        Me.IBAN_B2B.ColumnName = "IBAN"
        '
        'REPERE_B2B
        '
        Me.REPERE_B2B.ColumnName = "REPERE"
        '
        'BQE_NOM_B2B
        '
        Me.BQE_NOM_B2B.ColumnName = "BQE_NOM"
        '
        'BQE_CODEPAYS_B2B
        '
        Me.BQE_CODEPAYS_B2B.ColumnName = "BQE_CODEPAYS"
        '
        'BQE_BIC_B2B
        '
        Me.BQE_BIC_B2B.ColumnName = "BQE_BIC"
        '
        'DataTableFrame3TRANS_SERVEURS
        '
        Me.DataTableFrame3TRANS_SERVEURS.Columns.AddRange(New System.Data.DataColumn() {Me.NOM_PROFIL_SE_TRANS_SERVEURS, Me.PARTNERID_TRANS_SERVEURS, Me.USERID_TRANS_SERVEURS})
        Me.DataTableFrame3TRANS_SERVEURS.TableName = "DataTableFrame3TRANS_SERVEURS"
        '
        'NOM_PROFIL_SE_TRANS_SERVEURS
        '
        Me.NOM_PROFIL_SE_TRANS_SERVEURS.ColumnName = "NOM_PROFIL_SE"
        '
        'PARTNERID_TRANS_SERVEURS
        '
        Me.PARTNERID_TRANS_SERVEURS.ColumnName = "PARTNERID"
        '
        'USERID_TRANS_SERVEURS
        '
        Me.USERID_TRANS_SERVEURS.ColumnName = "USERID"
        '
        'DataTableFrame3SDD_HISTORIQUE
        '
        Me.DataTableFrame3SDD_HISTORIQUE.Columns.AddRange(New System.Data.DataColumn() {Me.DD_RS_FRAME3_SDD_HISTORIQUE, Me.DD_MONTANT_FRAME3_SDD_HISTORIQUE, Me.DD_EXECUTION_FRAME3_SDD_HISTORIQUE, Me.DD_REF_OPE_FRAME3_SDD_HISTORIQUE})
        Me.DataTableFrame3SDD_HISTORIQUE.TableName = "DataTableFrame3SDD_HISTORIQUE"
        '
        'DD_RS_FRAME3_SDD_HISTORIQUE
        '
        Me.DD_RS_FRAME3_SDD_HISTORIQUE.ColumnName = "DD_RS"
        '
        'DD_MONTANT_FRAME3_SDD_HISTORIQUE
        '
        Me.DD_MONTANT_FRAME3_SDD_HISTORIQUE.ColumnName = "DD_MONTANT"
        Me.DD_MONTANT_FRAME3_SDD_HISTORIQUE.DataType = GetType(Double)
        '
        'DD_EXECUTION_FRAME3_SDD_HISTORIQUE
        '
        Me.DD_EXECUTION_FRAME3_SDD_HISTORIQUE.ColumnName = "DD_EXECUTION"
        Me.DD_EXECUTION_FRAME3_SDD_HISTORIQUE.DataType = GetType(Date)
        '
        'DD_REF_OPE_FRAME3_SDD_HISTORIQUE
        '
        Me.DD_REF_OPE_FRAME3_SDD_HISTORIQUE.ColumnName = "DD_REF_OPE"
        '
        'DataTableFrame3PARAPH_FICHIERS_EN_ATTENTE
        '
        Me.DataTableFrame3PARAPH_FICHIERS_EN_ATTENTE.Columns.AddRange(New System.Data.DataColumn() {Me.NUM_REMISE_PARAPH_FICHIERS_EN_ATTENTE, Me.NB_OPERATIONS_PARAPH_FICHIERS_EN_ATTENTE, Me.MONTANT_TOTAL_PARAPH_FICHIERS_EN_ATTENTE, Me.DATE_REMISE_PARAPH_FICHIERS_EN_ATTENTE, Me.TYPE_REMISE_PARAPH_FICHIERS_EN_ATTENTE, Me.REF_REMISE_PARAPH_FICHIERS_EN_ATTENTE, Me.NOM_FICHIER_FRAME3_PARAPH_FICHIERS_EN_ATTENTE, Me.NUM_DEBUT_REMISE_PARAPH_FICHIERS_EN_ATTENTE, Me.NUM_FIN_REMISE_PARAPH_FICHIERS_EN_ATTENTE, Me.VIR_DEVISE_PARAPH_FICHIERS_EN_ATTENTE})
        Me.DataTableFrame3PARAPH_FICHIERS_EN_ATTENTE.TableName = "DataTableFrame3PARAPH_FICHIERS_EN_ATTENTE"
        '
        'NUM_REMISE_PARAPH_FICHIERS_EN_ATTENTE
        '
        Me.NUM_REMISE_PARAPH_FICHIERS_EN_ATTENTE.ColumnName = "NUM_REMISE"
        Me.NUM_REMISE_PARAPH_FICHIERS_EN_ATTENTE.DataType = GetType(Integer)
        '
        'NB_OPERATIONS_PARAPH_FICHIERS_EN_ATTENTE
        '
        Me.NB_OPERATIONS_PARAPH_FICHIERS_EN_ATTENTE.ColumnName = "NB_OPERATIONS"
        Me.NB_OPERATIONS_PARAPH_FICHIERS_EN_ATTENTE.DataType = GetType(Integer)
        '
        'MONTANT_TOTAL_PARAPH_FICHIERS_EN_ATTENTE
        '
        Me.MONTANT_TOTAL_PARAPH_FICHIERS_EN_ATTENTE.ColumnName = "MONTANT_TOTAL"
        '
        'DATE_REMISE_PARAPH_FICHIERS_EN_ATTENTE
        '
        Me.DATE_REMISE_PARAPH_FICHIERS_EN_ATTENTE.ColumnName = "DATE_REMISE"
        Me.DATE_REMISE_PARAPH_FICHIERS_EN_ATTENTE.DataType = GetType(Date)
        '
        'TYPE_REMISE_PARAPH_FICHIERS_EN_ATTENTE
        '
        Me.TYPE_REMISE_PARAPH_FICHIERS_EN_ATTENTE.ColumnName = "TYPE_REMISE"
        '
        'REF_REMISE_PARAPH_FICHIERS_EN_ATTENTE
        '
        Me.REF_REMISE_PARAPH_FICHIERS_EN_ATTENTE.ColumnName = "REF_REMISE"
        '
        'NOM_FICHIER_FRAME3_PARAPH_FICHIERS_EN_ATTENTE
        '
        Me.NOM_FICHIER_FRAME3_PARAPH_FICHIERS_EN_ATTENTE.ColumnName = "NOM_FICHIER"
        '
        'NUM_DEBUT_REMISE_PARAPH_FICHIERS_EN_ATTENTE
        '
        Me.NUM_DEBUT_REMISE_PARAPH_FICHIERS_EN_ATTENTE.ColumnName = "NUM_DEBUT_REMISE"
        '
        'NUM_FIN_REMISE_PARAPH_FICHIERS_EN_ATTENTE
        '
        Me.NUM_FIN_REMISE_PARAPH_FICHIERS_EN_ATTENTE.ColumnName = "NUM_FIN_REMISE"
        '
        'VIR_DEVISE_PARAPH_FICHIERS_EN_ATTENTE
        '
        Me.VIR_DEVISE_PARAPH_FICHIERS_EN_ATTENTE.ColumnName = "VIR_DEVISE"
        '
        'DataTableFrame3REL_FICHIERS_A_INTEGRER_ECRITURES_COMPTABLES
        '
        Me.DataTableFrame3REL_FICHIERS_A_INTEGRER_ECRITURES_COMPTABLES.Columns.AddRange(New System.Data.DataColumn() {Me.NB_ECRITURE, Me.IS_INTEGRABLE})
        Me.DataTableFrame3REL_FICHIERS_A_INTEGRER_ECRITURES_COMPTABLES.TableName = "DataTableFrame3REL_FICHIERS_A_INTEGRER_ECRITURES_COMPTABLES"
        '
        'NB_ECRITURE
        '
        Me.NB_ECRITURE.ColumnName = "NB_ECRITURE"
        Me.NB_ECRITURE.DataType = GetType(Integer)
        '
        'IS_INTEGRABLE
        '
        Me.IS_INTEGRABLE.ColumnName = "IS_INTEGRABLE"
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.DD_RS_FRAME3_SDD_B2B_HISTORIQUE, Me.DD_MONTANT_FRAME3_SDD_B2B_HISTORIQUE, Me.DD_EXECUTION_FRAME3_SDD_B2B_HISTORIQUE, Me.DD_REF_OPE_FRAME3_SDD_B2B_HISTORIQUE})
        Me.DataTable1.TableName = "DataTableFrame3SDD_B2B_HISTORIQUE"
        '
        'DD_RS_FRAME3_SDD_B2B_HISTORIQUE
        '
        Me.DD_RS_FRAME3_SDD_B2B_HISTORIQUE.ColumnName = "DD_RS"
        '
        'DD_MONTANT_FRAME3_SDD_B2B_HISTORIQUE
        '
        Me.DD_MONTANT_FRAME3_SDD_B2B_HISTORIQUE.ColumnName = "DD_MONTANT"
        Me.DD_MONTANT_FRAME3_SDD_B2B_HISTORIQUE.DataType = GetType(Double)
        '
        'DD_EXECUTION_FRAME3_SDD_B2B_HISTORIQUE
        '
        Me.DD_EXECUTION_FRAME3_SDD_B2B_HISTORIQUE.ColumnName = "DD_EXECUTION"
        Me.DD_EXECUTION_FRAME3_SDD_B2B_HISTORIQUE.DataType = GetType(Date)
        '
        'DD_REF_OPE_FRAME3_SDD_B2B_HISTORIQUE
        '
        Me.DD_REF_OPE_FRAME3_SDD_B2B_HISTORIQUE.ColumnName = "DD_REF_OPE"
        '
        'DataTableFrame3SMR_DESTINATAIRES
        '
        Me.DataTableFrame3SMR_DESTINATAIRES.Columns.AddRange(New System.Data.DataColumn() {Me.DOD_AGENCE_FRAME_3_SMR_DESTINATAIRES, Me.IBAN_FRAME_3_SMR_DESTINATAIRES, Me.QXBAN_FRAME_3_SMR_DESTINATAIRES, Me.REPERE_FRAME_3_SMR_DESTINATAIRES, Me.BQE_NOM_FRAME_3_SMR_DESTINATAIRES, Me.BQE_CODEPAYS_FRAME_3_SMR_DESTINATAIRES, Me.BQE_BIC_FRAME_3_SMR_DESTINATAIRES})
        Me.DataTableFrame3SMR_DESTINATAIRES.TableName = "DataTableFrame3SMR_DESTINATAIRES"
        '
        'DOD_AGENCE_FRAME_3_SMR_DESTINATAIRES
        '
        Me.DOD_AGENCE_FRAME_3_SMR_DESTINATAIRES.ColumnName = "DOD_AGENCE"
        '
        'IBAN_FRAME_3_SMR_DESTINATAIRES
        '
        Me.IBAN_FRAME_3_SMR_DESTINATAIRES.ColumnName = "IBAN"
        '
        'QXBAN_FRAME_3_SMR_DESTINATAIRES
        '
        Me.QXBAN_FRAME_3_SMR_DESTINATAIRES.ColumnName = "QXBAN"
        '
        'REPERE_FRAME_3_SMR_DESTINATAIRES
        '
        Me.REPERE_FRAME_3_SMR_DESTINATAIRES.ColumnName = "REPERE"
        '
        'BQE_NOM_FRAME_3_SMR_DESTINATAIRES
        '
        Me.BQE_NOM_FRAME_3_SMR_DESTINATAIRES.ColumnName = "BQE_NOM"
        '
        'BQE_CODEPAYS_FRAME_3_SMR_DESTINATAIRES
        '
        Me.BQE_CODEPAYS_FRAME_3_SMR_DESTINATAIRES.ColumnName = "BQE_CODEPAYS"
        '
        'BQE_BIC_FRAME_3_SMR_DESTINATAIRES
        '
        Me.BQE_BIC_FRAME_3_SMR_DESTINATAIRES.ColumnName = "BQE_BIC"
        '
        'DataTableFrame3SMR_HISTORIQUE
        '
        Me.DataTableFrame3SMR_HISTORIQUE.Columns.AddRange(New System.Data.DataColumn() {Me.DRE_RS_FRAME3_SMR_HISTORIQUE, Me.DRE_MONTANT_FRAME3_SMR_HISTORIQUE, Me.DRE_REF_ID_FRAME3_SMR_HISTORIQUE, Me.DRE_EXECUTION_FRAME3_SMR_HISTORIQUE})
        Me.DataTableFrame3SMR_HISTORIQUE.TableName = "DataTableFrame3SMR_HISTORIQUE"
        '
        'DRE_RS_FRAME3_SMR_HISTORIQUE
        '
        Me.DRE_RS_FRAME3_SMR_HISTORIQUE.ColumnName = "DRE_RS"
        '
        'DRE_MONTANT_FRAME3_SMR_HISTORIQUE
        '
        Me.DRE_MONTANT_FRAME3_SMR_HISTORIQUE.ColumnName = "DRE_MONTANT"
        Me.DRE_MONTANT_FRAME3_SMR_HISTORIQUE.DataType = GetType(Double)
        '
        'DRE_REF_ID_FRAME3_SMR_HISTORIQUE
        '
        Me.DRE_REF_ID_FRAME3_SMR_HISTORIQUE.ColumnName = "DRE_REF_ID"
        '
        'DRE_EXECUTION_FRAME3_SMR_HISTORIQUE
        '
        Me.DRE_EXECUTION_FRAME3_SMR_HISTORIQUE.ColumnName = "DRE_EXECUTION"
        Me.DRE_EXECUTION_FRAME3_SMR_HISTORIQUE.DataType = GetType(Date)
        '
        'DataTableFrame3SMR_INFORMATIONS_COMPLEMENTAIRES
        '
        Me.DataTableFrame3SMR_INFORMATIONS_COMPLEMENTAIRES.Columns.AddRange(New System.Data.DataColumn() {Me.DATE_RELEVE, Me.EMETEUR, Me.RIB, Me.NB_ECRITURES, Me.MONTANT, Me.SMR_TYPE_INFO, Me.DESTINATAIRE_SMR_INFOS_COMPLEMENTAIRES, Me.RIBDEST_SMR_INFOS_COMPLEMENTAIRES, Me.INTEGRABLE_SMR_DETAIL_INFOS_COMPLEMENTAIRES})
        Me.DataTableFrame3SMR_INFORMATIONS_COMPLEMENTAIRES.TableName = "DataTableFrame3SMR_INFORMATIONS_COMPLEMENTAIRES"
        '
        'DATE_RELEVE
        '
        Me.DATE_RELEVE.Caption = "Date de l'extrait"
        Me.DATE_RELEVE.ColumnName = "DATE_RELEVE"
        Me.DATE_RELEVE.DataType = GetType(Date)
        '
        'EMETEUR
        '
        Me.EMETEUR.ColumnName = "EMETEUR"
        '
        'RIB
        '
        Me.RIB.Caption = "RIB de l'emeteur"
        Me.RIB.ColumnName = "RIB"
        '
        'NB_ECRITURES
        '
        Me.NB_ECRITURES.Caption = "Nombre d'écritures"
        Me.NB_ECRITURES.ColumnName = "NB_ECRITURES"
        '
        'MONTANT
        '
        Me.MONTANT.Caption = "Montant (EUR)"
        Me.MONTANT.ColumnName = "MONTANT"
        Me.MONTANT.DataType = GetType(Double)
        '
        'SMR_TYPE_INFO
        '
        Me.SMR_TYPE_INFO.Caption = "Type d'information"
        Me.SMR_TYPE_INFO.ColumnName = "TYPE_INFO"
        '
        'DESTINATAIRE_SMR_INFOS_COMPLEMENTAIRES
        '
        Me.DESTINATAIRE_SMR_INFOS_COMPLEMENTAIRES.Caption = "Destinataire"
        Me.DESTINATAIRE_SMR_INFOS_COMPLEMENTAIRES.ColumnName = "DESTINATAIRE"
        '
        'RIBDEST_SMR_INFOS_COMPLEMENTAIRES
        '
        Me.RIBDEST_SMR_INFOS_COMPLEMENTAIRES.Caption = "IBAN / QXBAN Destinataire"
        Me.RIBDEST_SMR_INFOS_COMPLEMENTAIRES.ColumnName = "RIBDEST"
        '
        'INTEGRABLE_SMR_DETAIL_INFOS_COMPLEMENTAIRES
        '
        Me.INTEGRABLE_SMR_DETAIL_INFOS_COMPLEMENTAIRES.ColumnName = "INTEGRABLE"
        '
        'DATE_REMISE_TRANS_BOITE_DENVOI_FRAME2
        '
        Me.DATE_REMISE_TRANS_BOITE_DENVOI_FRAME2.ColumnName = "DATE_REMISE"
        Me.DATE_REMISE_TRANS_BOITE_DENVOI_FRAME2.DataType = GetType(Date)
        '
        'DATE_REMISE_PARAPH_FICHIERS_EN_ATTENTE_FRAME2
        '
        Me.DATE_REMISE_PARAPH_FICHIERS_EN_ATTENTE_FRAME2.ColumnName = "DATE_REMISE"
        Me.DATE_REMISE_PARAPH_FICHIERS_EN_ATTENTE_FRAME2.DataType = GetType(Date)
        '
        'FormDonneesFrame2et3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 262)
        Me.Name = "FormDonneesFrame2et3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormDonneesFrame2et3"
        CType(Me.DataSetGrilleFrame2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTablePORT_PORTEFEUILLE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTablePORT_CLIENTS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTablePORT_EN_COURS_CC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTablePORT_EN_COURS_CB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTablePORT_HISTORIQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableVIR_VIREMENT_EN_ATTENTE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableVIR_BENEFICIAIRES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableVIR_GROUPE_BENEF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableVIR_VIREMENTS_GROUPES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableVIR_EN_COURS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableVIR_HISTORIQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTablePREL_PRELEVEMENT_EN_ATTENTE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTablePREL_DESTINATAIRES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTablePREL_GROUPE_DEST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTablePREL_GENERATION_AUTOMATIQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTablePREL_PRELEVEMENTS_GROUPES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTablePREL_EN_COURS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTablePREL_HISTORIQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableREL_FICHIERS_A_INTEGRER, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableREL_RELEVE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSOC_COMPTE_BANCAIRE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableREL_ECRITURES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableREL_INFORMATIONS_COMPLEMENTAIRES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSMR_INFORMATIONS_COMPLEMENTAIRES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableREL_TABLEAU_DE_TRESORERIE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableREL_TABLEAU_DE_TRESORERIE_DETAILLE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableTRANS_SERVEUR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableTRANS_BOITE_DENVOI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableTRANS_OPERATION, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableTRANS_SCENARIO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableTRANS_JOURNAL_ACTION, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableVIREUR_VIREMENT_EN_ATTENTE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableVIREUR_BENEFICIAIRES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableVIREUR_GROUPE_BENEF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableVIREUR_VIREMENTS_GROUPES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableVIREUR_EN_COURS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableVIREUR_HISTORIQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableVIREUR_BANQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableVIRINT_VIREMENT_EN_ATTENTE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableVIRINT_BENEFICIAIRES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableVIRINT_GROUPE_BENEF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableVIRINT_VIREMENTS_GROUPES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableVIRINT_EN_COURS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableVIRINT_HISTORIQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableVIRINT_BANQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableVIRINT_PAYS_DEVISES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSOC_COMPTE_BANCAIRE_DEVISE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTablePORT_RISQUE_CLIENT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableREL_REPONSE_AUX_LCR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSOC_COMPTE_BANCAIRE_RFT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSCT_GROUPE_BENEF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSCT_BENEFICIAIRES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSCT_EN_ATTENTE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSCT_GROUPES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSCT_EN_COURS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSCT_HISTORIQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSCT_BANQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSDD_EN_ATTENTE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSDD_DESTINATAIRES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSDD_GROUPE_DEST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSDD_GROUPES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSDD_BANQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSDD_EN_COURS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSDD_HISTORIQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSDD_GENERATION_AUTOMATIQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSDD_GESTION_DES_MANDATS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSDD_B2B_EN_ATTENTE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSDD_B2B_DESTINATAIRES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSDD_B2B_GROUPE_DEST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSDD_B2B_GROUPES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSDD_B2B_BANQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSDD_B2B_EN_COURS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSDD_B2B_HISTORIQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSDD_B2B_GENERATION_AUTOMATIQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSDD_B2B_GESTION_DES_MANDATS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTablePARAPH_FICHIERS_EN_ATTENTE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTablePARAPH_HISTORIQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSMR_EN_ATTENTE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSMR_DESTINATAIRES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSMR_GROUPES_DEST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSMR_GROUPES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSMR_EN_COURS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSMR_HISTORIQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSMR_SUIVI_FLUX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSMR_GENERATION_AUTOMATIQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetGrilleFrame3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3PORT_EN_COURS_CB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3PORT_HISTORIQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3VIR_HISTORIQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3PREL_HISTORIQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3REL_FICHIERS_A_INTEGRER, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3REL_RELEVE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3REL_INFORMATIONS_COMPLEMENTAIRES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3TRANS_BOITE_DENVOI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3TRANS_SCENARIO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3VIREUR_HISTORIQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3VIRINT_HISTORIQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3REL_TABLEAU_DE_TRESORERIE_DETAILLE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3PORT_RISQUE_CLIENT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3REL_REPONSE_AUX_LCR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3REL_FICHIERS_A_INTEGRER_RELEVE_LCR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3SCT_HISTORIQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3CompteBancairePORT_CLIENTS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3VIR_BENFICIAIRES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3PREL_DESTINATAIRES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3VIREUR_BENFICIAIRES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3SCT_BENFICIAIRES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3SDD_DESTINATAIRES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3SDD_B2B_DESTINATAIRES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3TRANS_SERVEURS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3SDD_HISTORIQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3PARAPH_FICHIERS_EN_ATTENTE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3REL_FICHIERS_A_INTEGRER_ECRITURES_COMPTABLES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3SMR_DESTINATAIRES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3SMR_HISTORIQUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrame3SMR_INFORMATIONS_COMPLEMENTAIRES, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

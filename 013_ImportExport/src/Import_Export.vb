''' <summary>
''' Holds pairs of shared, semicolon-separated column lists that describe tabular rows for import.
''' In each pair, the plain-named string gives the French column labels a person sees, and its Raw
''' partner gives the internal column names in the same order. A caller can split both strings on
''' ';' and pair the items by index. Every pair here splits into the same number of items on each
''' side. The "Mini" pairs hold a reduced column set. The "2" pairs use other column prefixes and
''' add per-row amount and execution-date columns. The file also declares an empty designer-marked
''' class.
''' </summary>
Public Class lstChampsImportParCopierColler
    ''' <summary>
    ''' Splits into 11 items on each side, paired by index. For example, item 9 is "RIB" in the
    ''' labels and "DOC_RIB" in the Raw list. The bank columns switch prefix from CLI_ to DOC_, so
    ''' the prefix alone does not tell which list a column came from.
    ''' </summary>
    Public Shared lstChampsPortefeuille As String = "Code Client;Raison Sociale;Adresse 1;Adresse 2;Code Postal;Ville;Téléphone;Référence Tiré;SIREN;RIB;Agence"
    Public Shared lstChampsPortefeuilleRaw As String = "CLI_CODE;CLI_RS;CLI_AD1;CLI_AD2;CLI_CP;CLI_VILLE;CLI_TEL;CLI_REFTIRE;CLI_SIREN;DOC_RIB;DOC_AGENCE"
    ''' <summary>
    ''' Splits into 13 items on each side. The label "Groupe" pairs with BENEF_REPERE and "Montant
    ''' dans le groupe" pairs with BENEF_MONTANT, so the label text is not a guide to the column
    ''' name.
    ''' </summary>
    Public Shared lstChampsVirement As String = "Code Bénéficiaire;Raison Sociale;Adresse 1;Adresse 2;Code Postal;Ville;Téléphone;RIB;Agence;Groupe;Montant dans le groupe;Libellé;Référence"
    Public Shared lstChampsVirementRaw As String = "BENEF_CODE;BENEF_RS;BENEF_AD1;BENEF_AD2;BENEF_CP;BENEF_VILLE;BENEF_TEL;DOB_RIB;DOB_AGENCE;BENEF_REPERE;BENEF_MONTANT;BENEF_LIBELLE;BENEF_REF"
    ''' <summary>
    ''' Splits into 29 items on each side. The label "Type (1 pour IBAN, 2 pour BBAN)" contains a
    ''' comma but no semicolon, so splitting on ';' still yields 29 items and it stays aligned with
    ''' DOB_TYPE.
    ''' </summary>
    Public Shared lstChampsVirInt As String = "Code Bénéficiaire;Raison Sociale;Adresse 1;Adresse 2;Adresse 3;Code Pays Bénéficiaire;Identifiant national;Téléphone;IBAN;Type (1 pour IBAN, 2 pour BBAN);Agence;BIC;Nom Banque;Adresse 1 Banque;Adresse 2 Banque;Adresse 3 Banque;Code Pays Banque;Groupe;Montant dans le groupe;Devise;Référence Opé;Code Pays BDF;Motif 1;Motif 2;Motif 3;Motif 4;Code Eco;Code Frais;Mode Réglement"
    Public Shared lstChampsVirIntRaw As String = "BENEF_CODE;BENEF_RS;BENEF_AD1;BENEF_AD2;BENEF_AD3;BENEF_CODEPAYS;BENEF_IDNAT;BENEF_TEL;DOB_IBAN;DOB_TYPE;DOB_AGENCE;BQE_BIC;BQE_NOM;BQE_AD1;BQE_AD2;BQE_AD3;BQE_CODEPAYS;BENEF_REPERE;BENEF_MONTANT;BENEF_DEVISE;BENEF_REF_OPE;BENEF_CODEPAYS_BDF;BENEF_MOTIF1;BENEF_MOTIF2;BENEF_MOTIF3;BENEF_MOTIF4;BENEF_ECO;BENEF_FRAIS;BENEF_MODE_REG"
    ''' <summary>
    ''' Splits into 19 items on each side. Similar-looking labels map to different columns:
    ''' "Référence Bénéfiaire" pairs with BENEF_REF, "Réference" with BENEF_REF_ID and "Motif" with
    ''' BENEF_RI. Match by position rather than by text.
    ''' </summary>
    Public Shared lstChampsVirSCT As String = "Code Bénéficiaire;Raison Sociale;Adresse 1;Adresse 2;Mail;Référence Bénéfiaire;Code Pays Bénéficiaire;IBAN;Agence;BIC;Nom Banque;Code Pays Banque;Groupe;Montant dans le groupe;Devise;Motif;Réference;Code Eco;Code Pays BDF"
    Public Shared lstChampsVirSCTRaw As String = "BENEF_CODE;BENEF_RS;BENEF_AD1;BENEF_AD2;BENEF_MAIL;BENEF_REF;BENEF_CODEPAYS;DOB_IBAN;DOB_AGENCE;BQE_BIC;BQE_NOM;BQE_CODEPAYS;BENEF_REPERE;BENEF_MONTANT;BENEF_DEVISE;BENEF_RI;BENEF_REF_ID;BENEF_ECO;BENEF_CODEPAYS_BDF"
    ''' <summary>
    ''' Splits into 20 items on each side. The last six Raw names, DEST_AUTO through DEST_TOP_DATE,
    ''' carry the recurring-debit schedule. The "fixed to E" currency rule exists only in the label
    ''' text.
    ''' </summary>
    Public Shared lstChampsAVP As String = "Code Destinataire;Raison Sociale;Adresse 1;Adresse 2;Code Postal;Ville;Téléphone;RIB;Agence;Groupe;Montant dans groupe;Devise Montant (Fixée à E);Libellé;Référence;Prélèvement automatique;Périodicité (mois);Date de premier Prélèvement;Nombre de Prélèvements;Date de dernier Prélèvement;Dernier Prélèvement Echu"
    Public Shared lstChampsAVPRaw As String = "DEST_CODE;DEST_RS;DEST_AD1;DEST_AD2;DEST_CP;DEST_VILLE;DEST_TEL;DOD_RIB;DOD_AGENCE;DEST_REPERE;DEST_MONTANT;DEST_MONNAIE;DEST_LIBELLE;DEST_REF;DEST_AUTO;DEST_PERIODICITE;DEST_PREMIER_AVP;DEST_NB_AVP;DEST_FIN_AVP;DEST_TOP_DATE"
    ''' <summary>
    ''' Splits into 37 items on each side. The yes/no columns are documented in the labels as -1 for
    ''' True and 0 for False. In this list the bank columns run name, BIC, then country code.
    ''' </summary>
    Public Shared lstChampsSDD As String = "Code destinataire;Raison Sociale;Adresse 1;Adresse 2;Mail;Référence Destinataire;Code Pays Destinataire;Type Juridique (CORE ou B2B);IBAN;Agence;Nom de la Banque;BIC;Code Pays de la Banque;Nom du Groupe;Montant dans le groupe;Devise (=EUR);Motif;Référence;Code éco (=90);Code Pays BDF (obsolète);Prélèvement automatique (-1 = True, 0 = False);Périodicité (en mois);Date de premier Prélèvement;Nombre de prélèvements total;Date de dernier prélèvement;Dernier prélèvement échu;RUM;Type de Mandat (= Ponctuel ou Recurrent);Date de signature du mandat;Mandat dématérialisé (=False);Première échéance du mandat (-1 = True, 0 = False);Date de dernière utilisation du mandat;Mandat obsolète (-1 = True, 0 = False);Etat du mandat (FRST, RCUR, FNAL ou OOFF);Issu d'une migration d'AVP;Migration d'AVP prise en compte (-1 = True, 0 = False);ICS"
    Public Shared lstChampsSDDRaw As String = "DEST_CODE;DEST_RS;DEST_AD1;DEST_AD2;DEST_MAIL;DEST_REF;DEST_CODEPAYS;DEST_TYPE_JURIDIQUE;DOD_IBAN;DOD_AGENCE;BQE_NOM;BQE_BIC;BQE_CODEPAYS;DEST_REPERE;DEST_MONTANT;DEST_DEVISE;DEST_RI;DEST_REF_ID;DEST_ECO;DEST_CODEPAYS_BDF;DEST_AUTO;DEST_PERIODICITE;DEST_PREMIER_AVP;DEST_NB_AVP;DEST_FIN_AVP;DEST_TOP_DATE;MANDAT_REF;MANDAT_TYPE;MANDAT_DATE_SIGN;MANDAT_DEMAT;MANDAT_FIRST;MANDAT_LAST_DATE_USE;MANDAT_TERMINE;ETAT_MANDAT;MIGRATION;MIGRATION_EFFECTUEE;MANDAT_ICS"
    ''' <summary>
    ''' Each Mini Raw list holds only names that also appear in its full Raw partner, but at other
    ''' positions. For example, DOC_RIB is item 4 here and item 9 in the full list, so an index
    ''' taken from one list cannot be used on the other.
    ''' </summary>
    Public Shared lstChampsMiniPortefeuille As String = "Code Client;Raison Sociale;Référence Tiré;SIREN;RIB"
    Public Shared lstChampsMiniPortefeuilleRaw As String = "CLI_CODE;CLI_RS;CLI_REFTIRE;CLI_SIREN;DOC_RIB"
    Public Shared lstChampsMiniVirement As String = "Code Bénéficiaire;Raison Sociale;RIB;Groupe;Montant dans groupe;Libellé;Référence"
    Public Shared lstChampsMiniVirementRaw As String = "BENEF_CODE;BENEF_RS;DOB_RIB;BENEF_REPERE;BENEF_MONTANT;BENEF_LIBELLE;BENEF_REF"
    Public Shared lstChampsMiniVirInt As String = "Code Bénéficiaire;Raison Sociale;IBAN;Type (1 pour IBAN, 2 pour BBAN);BIC;Code Pays Banque;Groupe;Montant dans Groupe;Devise;Référence Opération;Motif"
    Public Shared lstChampsMiniVirIntRaw As String = "BENEF_CODE;BENEF_RS;DOB_IBAN;DOB_TYPE;BQE_BIC;BQE_CODEPAYS;BENEF_REPERE;BENEF_MONTANT;BENEF_DEVISE;BENEF_REF_OPE;BENEF_MOTIF1"
    Public Shared lstChampsMiniVirSCT As String = "Code Bénéficiaire;Raison Sociale;IBAN;BIC;Groupe;Montant dans Groupe;Motif;Référence"
    Public Shared lstChampsMiniVirSCTRaw As String = "BENEF_CODE;BENEF_RS;DOB_IBAN;BQE_BIC;BENEF_REPERE;BENEF_MONTANT;BENEF_RI;BENEF_REF_ID"
    Public Shared lstChampsMiniAVP As String = "Code Destinataire;Raison Sociale;RIB;Groupe;Montant dans Groupe;Libellé;Référence"
    Public Shared lstChampsMiniAVPRaw As String = "DEST_CODE;DEST_RS;DOD_RIB;DEST_REPERE;DEST_MONTANT;DEST_LIBELLE;DEST_REF"
    Public Shared lstChampsMiniSDD As String = "Code destinataire;Raison Sociale;IBAN;Groupe;Montant dans Groupe;Motif;Référence;RUM;Date Signature Mandat;Etat du mandat(=FRST, RCUR, FNAL ou OOFF);ICS"
    Public Shared lstChampsMiniSDDRaw As String = "DEST_CODE;DEST_RS;DOD_IBAN;DEST_REPERE;DEST_MONTANT;DEST_RI;DEST_REF_ID;MANDAT_REF;MANDAT_DATE_SIGN;ETAT_MANDAT;MANDAT_ICS"
    ''' <summary>
    ''' Both strings are identical to the full ECR pair below. Each splits into 14 items.
    ''' </summary>
    Public Shared lstChampsMiniECR As String = "Date de Valeur;Date d'opération;Montant transmis;Devise Transmise;Montant d'origine;RIB;Libellé;Référence;Numéro de pièce;Code Opération;Code opération interne;Motif Rejet;Code Exo;Ecriture Complémentaire"
    Public Shared lstChampsMiniECRRaw As String = "ECR_DATEVAL;ECR_DATEOPE;ECR_MONTANT_TRANSMIS;ECR_DEVISE_TRANSMISE;ECR_MONTANT_ORIGINE;ECR_RIB;ECR_LIBELLE;ECR_REF;ECR_NUMPIECE;ECR_CODEOPE;ECR_OPE_INTERNE;ECR_MOTIF_REJET;ECR_EXO;ECR_COMPL"
    ''' <summary>
    ''' Identical to the Mini ECR pair above, so a change to one does not carry over to the other.
    ''' </summary>
    Public Shared lstChampsECR As String = "Date de Valeur;Date d'opération;Montant transmis;Devise Transmise;Montant d'origine;RIB;Libellé;Référence;Numéro de pièce;Code Opération;Code opération interne;Motif Rejet;Code Exo;Ecriture Complémentaire"
    Public Shared lstChampsECRRaw As String = "ECR_DATEVAL;ECR_DATEOPE;ECR_MONTANT_TRANSMIS;ECR_DEVISE_TRANSMISE;ECR_MONTANT_ORIGINE;ECR_RIB;ECR_LIBELLE;ECR_REF;ECR_NUMPIECE;ECR_CODEOPE;ECR_OPE_INTERNE;ECR_MOTIF_REJET;ECR_EXO;ECR_COMPL"
    ''' <summary>
    ''' Splits into 5 items on each side. All of them are also names in the full issuing-account
    ''' pair below.
    ''' </summary>
    Public Shared lstChampsMiniSocComptesEmetteurs As String = "Nom de la société;Intitulé du compte;IBAN;ICS (B2C);SCT activé"
    Public Shared lstChampsMiniSocComptesEmetteursRaw As String = "SOC_NOM;DOS_INTITULE;DOS_IBAN;DOS_ICS_B2C;SCT_ACTIVE"
    ''' <summary>
    ''' Splits into 18 items on each side. The defaults written into the labels (EUR, 2 decimals,
    ''' initial balance 0) are text only and are applied nowhere in this class.
    ''' </summary>
    Public Shared lstChampsSocComptesEmetteurs As String = "Nom de la Société;Adresse 1 Société;Adresse 2 Société;Code Postal Société;Ville Société;SIRET Société;Siège Compte;Intitulé Compte Bancaire;Devise (Défaut = EUR);Nombre de décimales (Défaut = 2);Solde Initial (Défaut = 0);IBAN;BIC;ICS (B2C);ICS (B2B);SCT Activé;Portefeuille Activé;Virement International Activé"
    Public Shared lstChampsSocComptesEmetteursRaw As String = "SOC_NOM;SOC_AD1;SOC_AD2;SOC_CP;SOC_VILLE;SOC_SIRET;DOS_SIEGE;DOS_INTITULE;DOS_DEVISE;DOS_NB_DECIMALE;DOS_SOLDE_INI;DOS_IBAN;DOS_BIC;DOS_ICS_B2C;DOS_ICS_B2B;SCT_ACTIVE;PORTEFEUILLE_ACTIVE;VIRINT_ACTIVE"

    ''' <summary>
    ''' Splits into 17 items on each side. The first Raw name keeps the CLI_ prefix while the rest
    ''' use EFF_. The acceptance flag is documented as -1 or 0, followed by two date columns.
    ''' </summary>
    Public Shared lstChampsPortefeuille2 As String = "Code Client;Raison Sociale;Adresse 1;Adresse 2;Code Postal;Ville;Téléphone;Référence Tiré;SIREN;RIB;Agence;Montant;Monnaie (E);Accepté (-1 = True, 0 = False);Référence Tireur;Date de Création;Date d'échéance"
    Public Shared lstChampsPortefeuilleRaw2 As String = "CLI_CODE;EFF_RS;EFF_AD1;EFF_AD2;EFF_CP;EFF_VILLE;EFF_TEL;EFF_REFTIRE;EFF_SIREN;EFF_RIB;EFF_AGENCE;EFF_MONTANT;EFF_MONNAIE;EFF_ACCEPT;EFF_REFTIREUR;EFF_CREATION;EFF_ECHEANCE"
    ''' <summary>
    ''' Splits into 14 items on each side. Unlike the first Virement pair, it has no group columns:
    ''' each row carries its own VIR_MONTANT and VIR_EXECUTION.
    ''' </summary>
    Public Shared lstChampsVirement2 As String = "Code Bénéficiaire;Raison Sociale;Adresse 1;Adresse 2;Code Postal;Ville;Téléphone;RIB;Agence;Montant;Monnaie (E);Libellé;Référence;Date d'exécution"
    Public Shared lstChampsVirementRaw2 As String = "BENEF_CODE;VIR_RS;VIR_AD1;VIR_AD2;VIR_CP;VIR_VILLE;VIR_TEL;VIR_RIB;VIR_AGENCE;VIR_MONTANT;VIR_MONNAIE;VIR_LIBELLE;VIR_REF;VIR_EXECUTION"
    ''' <summary>
    ''' Splits into 29 items on each side, like the first international pair. Here, though, the
    ''' group columns are gone and VIR_EXECUTION closes the list.
    ''' </summary>
    Public Shared lstChampsVirInt2 As String = "Code Bénéficiaire;Raison Sociale;Adresse 1;Adresse 2;Adresse 3;Code Pays Bénéficiaire;Identification Nationale;Téléphone;IBAN ou BBAN;Type (1 = IBAN,2 = BBAN);Agence;Code BIC;Nom Banque;Adresse 1 Banque;Adresse 2 Banque;Adresse 3 Banque;Code Pays Banque;Montant;Devise;Référence Opération;Code Pays BDF;Motif 1;Motif 2;Motif 3;Motif 4;Code Eco;Code Frais;Mode de règlement;Date d'exécution"
    Public Shared lstChampsVirIntRaw2 As String = "BENEF_CODE;VIR_RS;VIR_AD1;VIR_AD2;VIR_AD3;VIR_BENEF_CODEPAYS;VIR_IDNAT;VIR_TEL;VIR_IBAN;VIR_TYPE;VIR_AGENCE;VIR_BQE_BIC;VIR_BQE_NOM;VIR_BQE_AD1;VIR_BQE_AD2;VIR_BQE_AD3;VIR_BQE_CODEPAYS;VIR_MONTANT;VIR_DEVISE;VIR_REF_OPE;VIR_CODEPAYS_BDF;VIR_MOTIF1;VIR_MOTIF2;VIR_MOTIF3;VIR_MOTIF4;VIR_ECO;VIR_FRAIS;VIR_MODE_REG;VIR_EXECUTION"
    ''' <summary>
    ''' Splits into 25 items on each side. Items 1 to 18 are BENEF_CODE plus CT_ columns. Items 19
    ''' to 25 are BENEF_ group columns, so a single row feeds both sets of names.
    ''' </summary>
    Public Shared lstChampsVirSCT2 As String = "Code Bénéficiaire;Raison Sociale;Adresse 1;Adresse 2;Adresse Mail;Référence Bénéficiaire;Code Pays Bénéficiaire;IBAN;Agence;Code BIC;Nom Banque;Code Pays Banque;Montant;Date d'exécution;Référence;Code Pays BDF;Motif;Code Eco Virement (=90);Groupe;Montant dans Groupe;Devise (=EUR);Motif dans Groupe;Référence dans Groupe;Code Eco bénéficiaire (=90);Code Pays BDF Bénéficiaire"
    Public Shared lstChampsVirSCTRaw2 As String = "BENEF_CODE;CT_RS;CT_AD1;CT_AD2;CT_BENEF_MAIL;CT_BENEF_REF;CT_BENEF_CODEPAYS;CT_IBAN;CT_AGENCE;CT_BQE_BIC;CT_BQE_NOM;CT_BQE_CODEPAYS;CT_MONTANT;CT_EXECUTION;CT_REF_ID;CT_CODEPAYS_BDF;CT_RI;CT_ECO;BENEF_REPERE;BENEF_MONTANT;BENEF_DEVISE;BENEF_RI;BENEF_REF_ID;BENEF_ECO;BENEF_CODEPAYS_BDF"
    ''' <summary>
    ''' Splits into 14 items on each side, with PRE_ columns after DEST_CODE. Each row carries its
    ''' own amount and execution date.
    ''' </summary>
    Public Shared lstChampsAVP2 As String = "Code Destinataire;Raison Sociale;Adresse 1;Adresse 2;Code Postal;Ville;Téléphone;RIB;Agence;Montant;Monnaie (=E);Libellé;Référence;Date d'exécution"
    Public Shared lstChampsAVPRaw2 As String = "DEST_CODE;PRE_RS;PRE_AD1;PRE_AD2;PRE_CP;PRE_VILLE;PRE_TEL;PRE_RIB;PRE_AGENCE;PRE_MONTANT;PRE_MONNAIE;PRE_LIBELLE;PRE_REF;PRE_EXECUTION"
    ''' <summary>
    ''' Splits into 38 items on each side. The bank columns run country code, name, then BIC, unlike
    ''' the first SDD pair. ULTDBT_RS and DD_EXECUTION are added and DEST_TOP_DATE is absent, so
    ''' positions do not line up between the two SDD pairs.
    ''' </summary>
    Public Shared lstChampsSDD2 As String = "Code Destinataire;Raison Sociale;Adresse 1;Adresse 2;Mail;Référence Destinataire;Code Pays Destinataire;Type Juridique (=CORE ou B2B);IBAN;Agence;Code Pays Banque;Nom Banque;BIC;Montant;Devise (=EUR);Motif;Référence;Date d'exécution;Code Eco (=90);Code pays BDF;Raison sociale Ultimate Debtor;Groupe;Prélèvement Auto (-1 = True, 0 = False);Périodicité (Tous les x mois);Date de premier prélèvement;Nombre de prélèvements;Date de fin de prélèvement;RUM;Type Mandat (=Récurrent ou Ponctuel);Date de signature Mandat;Mandat Démat (=False);Mandat à FIRST;Date de dernière Uilisation du mandat;Mandat terminé;Etat du mandat (FRST, RCUR, FNAL ou OOFF);Issu d'une migration;Migration effectuée;ICS"
    Public Shared lstChampsSDDRaw2 As String = "DEST_CODE;DD_RS;DD_AD1;DD_AD2;DD_DEST_MAIL;DD_DEST_REF;DD_DEST_CODEPAYS;DD_DEST_TYPE_JURIDIQUE;DD_IBAN;DD_AGENCE;DD_BQE_CODEPAYS;DD_BQE_NOM;DD_BQE_BIC;DD_MONTANT;DD_DEVISE;DD_RI;DD_REF_ID;DD_EXECUTION;DD_ECO;DD_CODEPAYS_BDF;ULTDBT_RS;DD_REPERE;DEST_AUTO;DEST_PERIODICITE;DEST_PREMIER_AVP;DEST_NB_AVP;DEST_FIN_AVP;MANDAT_REF;MANDAT_TYPE;MANDAT_DATE_SIGN;MANDAT_DEMAT;MANDAT_FIRST;MANDAT_LAST_DATE_USE;MANDAT_TERMINE;ETAT_MANDAT;MIGRATION;MIGRATION_EFFECTUEE;MANDAT_ICS"
    ''' <summary>
    ''' Splits into 8 items on each side. Every Raw name also appears in the full second
    ''' Portefeuille list.
    ''' </summary>
    Public Shared lstChampsMiniPortefeuille2 As String = "Code Client;Raison Sociale;Référence Tiré;SIREN;RIB;Montant;Référence Tireur;Date d'échéance"
    Public Shared lstChampsMiniPortefeuilleRaw2 As String = "CLI_CODE;EFF_RS;EFF_REFTIRE;EFF_SIREN;EFF_RIB;EFF_MONTANT;EFF_REFTIREUR;EFF_ECHEANCE"
    Public Shared lstChampsMiniVirement2 As String = "Code Bénéficiaire;Raison Sociale;RIB;Montant;Libellé;Référence;Date d'exécution"
    Public Shared lstChampsMiniVirementRaw2 As String = "BENEF_CODE;VIR_RS;VIR_RIB;VIR_MONTANT;VIR_LIBELLE;VIR_REF;VIR_EXECUTION"
    ''' <summary>
    ''' Splits into 15 items on each side. All four motif columns and the execution date are kept
    ''' from the full list.
    ''' </summary>
    Public Shared lstChampsMiniVirInt2 As String = "Code Bénéficiaire;Raison Sociale;Code Pays Bénéficiaire;IBAN ou BBAN;Type (1=IBAN, 2=BBAN);BIC;Code Pays Banque;Montant;Devise;Référence Opération;Motif 1;Motif 2;Motif 3;Motif 4;Date d'exécution"
    Public Shared lstChampsMiniVirIntRaw2 As String = "BENEF_CODE;VIR_RS;VIR_BENEF_CODEPAYS;VIR_IBAN;VIR_TYPE;VIR_BQE_BIC;VIR_BQE_CODEPAYS;VIR_MONTANT;VIR_DEVISE;VIR_REF_OPE;VIR_MOTIF1;VIR_MOTIF2;VIR_MOTIF3;VIR_MOTIF4;VIR_EXECUTION"
    ''' <summary>
    ''' Splits into 8 items on each side. It keeps BENEF_CODE and CT_ columns only, with none of the
    ''' BENEF_ group columns of the full list.
    ''' </summary>
    Public Shared lstChampsMiniVirSCT2 As String = "Code Bénéficiaire;Raison Sociale;IBAN;BIC;Montant;Date d'exécution;Référence;Motif"
    Public Shared lstChampsMiniVirSCTRaw2 As String = "BENEF_CODE;CT_RS;CT_IBAN;CT_BQE_BIC;CT_MONTANT;CT_EXECUTION;CT_REF_ID;CT_RI"
    Public Shared lstChampsMiniAVP2 As String = "Code Destinataire;Raison Sociale;RIB;Montant;Libellé;Référence;Date d'exécution"
    Public Shared lstChampsMiniAVPRaw2 As String = "DEST_CODE;PRE_RS;PRE_RIB;PRE_MONTANT;PRE_LIBELLE;PRE_REF;PRE_EXECUTION"
    ''' <summary>
    ''' Splits into 12 items on each side. The mandate columns MANDAT_REF through MANDAT_ICS stay at
    ''' the end, as in the full list.
    ''' </summary>
    Public Shared lstChampsMiniSDD2 As String = "Code Destinataire;Raison Sociale;IBAN;Montant;Motif;Référence;Date d'exécution;RUM;Type Mandat (=Récurrent ou Ponctuel);Date de signature du mandat;Etat du mandat(=FRST, RCUR, FNAL ou OOFF);ICS"
    Public Shared lstChampsMiniSDDRaw2 As String = "DEST_CODE;DD_RS;DD_IBAN;DD_MONTANT;DD_RI;DD_REF_ID;DD_EXECUTION;MANDAT_REF;MANDAT_TYPE;MANDAT_DATE_SIGN;ETAT_MANDAT;MANDAT_ICS"

End Class

''' <summary>
''' Carries the designer-generated attribute but declares no members, and it does not use the column
''' lists above.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Public Class FormSkinSpecialKrypton
End Class

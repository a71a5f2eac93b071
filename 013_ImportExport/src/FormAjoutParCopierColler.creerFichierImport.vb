' Builds an import file from rows pasted into a grid. For the chosen import type it picks a header
' of semicolon-separated column keys, plus the keys that act as name, code, IBAN or RIB, BIC,
' bank, agency, country, date and mandate fields. Each validated row of dataTableEnreg is copied
' into a table keyed by that header. Missing values are then derived in a fixed order, because
' later steps read values filled by earlier ones. Progress goes to bgwCreationFichier, and rows
' are written to the path held in FormImport.strNomFichierImportParCopierColler. The file is kept
' only if at least one row passed the IBAN or RIB check.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports System.IO
Imports System.Globalization
Imports TurboDLL

Partial Public Class FormAjoutParCopierColler
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True when the file was written and at least one row had an accepted IBAN or RIB. It
    ''' returns False after a logged write error, or when no row passed that check. On each of these
    ''' return paths, strMessage holds a text and a title joined by "|". An unrecognised typeImport
    ''' throws before any file is opened, so that exception reaches the caller unlogged. The output
    ''' path comes from FormImport, and the rows come only from dataTableEnreg.
    ''' </summary>
    Public Function creerFichierImport(ByVal typeImport As General.enumTypeImport, ByVal dataTableEnreg As DataTable, ByRef strCheminFichierGenere As String, ByVal lstICS As List(Of String), ByVal blnImportSimplifie As Boolean, ByVal strFormatDate As String, ByVal blnActiverEvenement As Boolean, ByVal strNomFichierCSV As String, ByRef strMessage As String) As Boolean

        ' Holds the BIC looked up from the IBAN for the current row; it is overwritten each time a
        ' row needs a BIC.
        Dim strRawBic As String = String.Empty
        ' Semicolon-separated list of header keys; it is written as the first line and also used
        ' as the key set of each row's table.
        Dim strFormat As String = String.Empty
        ' Each strChamp variable names the header key playing one role for the chosen type. An
        ' empty string means the type has no such field, and each derivation step below tests for
        ' that before reading or writing the table.
        Dim strChampRaisonSocialeRaw As String = String.Empty
        Dim strChampBic As String = String.Empty
        Dim strChampNomBque As String = String.Empty
        Dim strChampAg As String = String.Empty
        Dim strChampBeneficiaire As String = String.Empty
        Dim strChampIBAN As String = String.Empty
        Dim strChampCodePaysBeneficiaire As String = String.Empty
        Dim strChampCodePaysBanqueTiers As String = String.Empty
        Dim strChampTypeDbt As String = String.Empty
        Dim strChampEtatMandat As String = String.Empty
        Dim strChampDateSignature As String = String.Empty
        Dim strChampMigration As String = String.Empty
        Dim strChampMigrationEffectuee As String = String.Empty
        Dim strChampFirstMandat As String = String.Empty
        Dim strChampTermineMandat As String = String.Empty
        Dim strChampTypeMandat As String = String.Empty
        ' Holds "IBAN", "RIB" or "IBAN-QXBAN". It decides whether a 23 or 27 character value is
        ' converted, and which bank lookup the agency step uses.
        Dim strLibelleChampIBAN As String = String.Empty
        Dim strChampDateOpe As String = String.Empty
        Dim strChampDateVal As String = String.Empty
        Dim strChampMtTransmis As String = String.Empty
        Dim strChampMtOrigine As String = String.Empty
        Dim strChampDevise As String = String.Empty
        ' Keys whose values are treated as dates when a non-default date format is given. The test
        ' is a substring Contains on this whole string, not an exact match on one item.
        Dim strChampsAvpExe As String = "DEST_PREMIER_AVP;DEST_FIN_AVP;DEST_TOP_DATE;MANDAT_DATE_SIGN;MANDAT_LAST_DATE_USE;CT_EXECUTION;DD_EXECUTION;VIR_EXECUTION;PRE_EXECUTION;ECR_DATEOPE;ECR_DATEVAL"
        ' Only the SEPAmail types set this. When it is non-empty, the IBAN step checks both the
        ' IBAN field and this second field instead of converting between RIB and IBAN.
        Dim strRawIbanEmail = ""

        Select Case typeImport

            ' International transfer beneficiaries use BENEF_, DOB_ and BQE_ keys. The record type
            ' key DOB_TYPE is read later to decide the bank country.
            Case General.enumTypeImport.Virements_Internationaux__Bénéficiaires
                strFormat = "BENEF_CODE;BENEF_RS;BENEF_AD1;BENEF_AD2;BENEF_AD3;BENEF_CODEPAYS;BENEF_IDNAT;BENEF_TEL;DOB_IBAN;DOB_TYPE;DOB_AGENCE;BQE_BIC;BQE_NOM;BQE_AD1;BQE_AD2;BQE_AD3;BQE_CODEPAYS;BENEF_REPERE;BENEF_MONTANT;BENEF_DEVISE;BENEF_REF_OPE;BENEF_CODEPAYS_BDF;BENEF_MOTIF1;BENEF_MOTIF2;BENEF_MOTIF3;BENEF_MOTIF4;BENEF_ECO;BENEF_FRAIS;BENEF_MODE_REG"
                strChampBic = "BQE_BIC"
                strChampNomBque = "BQE_NOM"
                strChampIBAN = "DOB_IBAN"
                strChampAg = "DOB_AGENCE"
                strLibelleChampIBAN = "IBAN"
                strChampBeneficiaire = "BENEF_CODE"
                strChampRaisonSocialeRaw = "BENEF_RS"
                strChampCodePaysBeneficiaire = "BENEF_CODEPAYS"
                strChampCodePaysBanqueTiers = "BQE_CODEPAYS"

            ' The combined beneficiary and transfer type uses VIR_ keys for every role, except the
            ' code, which stays BENEF_CODE. VIR_TYPE replaces DOB_TYPE in the later type checks.
            Case General.enumTypeImport.Virements_Internationaux__Bénéficiaires_et_Virements_Internationaux
                strFormat = "BENEF_CODE;VIR_RS;VIR_AD1;VIR_AD2;VIR_AD3;VIR_BENEF_CODEPAYS;VIR_IDNAT;VIR_TEL;VIR_IBAN;VIR_TYPE;VIR_AGENCE;VIR_BQE_BIC;VIR_BQE_NOM;VIR_BQE_AD1;VIR_BQE_AD2;VIR_BQE_AD3;VIR_BQE_CODEPAYS;VIR_MONTANT;VIR_DEVISE;VIR_REF_OPE;VIR_CODEPAYS_BDF;VIR_MOTIF1;VIR_MOTIF2;VIR_MOTIF3;VIR_MOTIF4;VIR_ECO;VIR_FRAIS;VIR_MODE_REG;VIR_EXECUTION"
                strChampBic = "VIR_BQE_BIC"
                strChampNomBque = "VIR_BQE_NOM"
                strChampIBAN = "VIR_IBAN"
                strChampAg = "VIR_AGENCE"
                strLibelleChampIBAN = "IBAN"
                strChampBeneficiaire = "BENEF_CODE"
                strChampRaisonSocialeRaw = "VIR_RS"
                strChampCodePaysBeneficiaire = "VIR_BENEF_CODEPAYS"
                strChampCodePaysBanqueTiers = "VIR_BQE_CODEPAYS"

            ' SEPA transfer beneficiaries share the international key names for IBAN, BIC, bank
            ' and countries, so the same derivation steps apply.
            Case General.enumTypeImport.Virements_SEPA__Bénéficiaires
                strFormat = "BENEF_CODE;BENEF_RS;BENEF_AD1;BENEF_AD2;BENEF_MAIL;BENEF_REF;BENEF_CODEPAYS;DOB_IBAN;DOB_AGENCE;BQE_BIC;BQE_NOM;BQE_CODEPAYS;BENEF_REPERE;BENEF_MONTANT;BENEF_DEVISE;BENEF_RI;BENEF_REF_ID;BENEF_ECO;BENEF_CODEPAYS_BDF"
                strChampBic = "BQE_BIC"
                strChampNomBque = "BQE_NOM"
                strChampIBAN = "DOB_IBAN"
                strChampAg = "DOB_AGENCE"
                strLibelleChampIBAN = "IBAN"
                strChampBeneficiaire = "BENEF_CODE"
                strChampRaisonSocialeRaw = "BENEF_RS"
                strChampCodePaysBeneficiaire = "BENEF_CODEPAYS"
                strChampCodePaysBanqueTiers = "BQE_CODEPAYS"

            ' The combined SEPA type uses CT_ keys for the account roles, while the header still
            ' carries BENEF_ columns for the beneficiary defaults.
            Case General.enumTypeImport.Virements_SEPA__Bénéficiaires_et_Virements_SEPA
                strFormat = "BENEF_CODE;CT_RS;CT_AD1;CT_AD2;CT_BENEF_MAIL;CT_BENEF_REF;CT_BENEF_CODEPAYS;CT_IBAN;CT_AGENCE;CT_BQE_BIC;CT_BQE_NOM;CT_BQE_CODEPAYS;" +
                    "CT_MONTANT;CT_EXECUTION;CT_REF_ID;CT_CODEPAYS_BDF;CT_RI;CT_ECO;BENEF_REPERE;BENEF_MONTANT;BENEF_DEVISE;BENEF_RI;BENEF_REF_ID;BENEF_ECO;BENEF_CODEPAYS_BDF"
                strChampBic = "CT_BQE_BIC"
                strChampNomBque = "CT_BQE_NOM"
                strChampIBAN = "CT_IBAN"
                strChampAg = "CT_AGENCE"
                strLibelleChampIBAN = "IBAN"
                strChampBeneficiaire = "BENEF_CODE"
                strChampRaisonSocialeRaw = "CT_RS"
                strChampCodePaysBeneficiaire = "CT_BENEF_CODEPAYS"
                strChampCodePaysBanqueTiers = "CT_BQE_CODEPAYS"

            ' Domestic transfers set no BIC, bank name or country keys, so those derivation steps
            ' are skipped, and the account field is labelled RIB.
            Case General.enumTypeImport.Virements__Bénéficiaires
                strFormat = "BENEF_CODE;BENEF_RS;BENEF_AD1;BENEF_AD2;BENEF_CP;BENEF_VILLE;BENEF_TEL;DOB_RIB;DOB_AGENCE;BENEF_REPERE;BENEF_MONTANT;BENEF_MONNAIE;BENEF_LIBELLE;BENEF_REF"
                strChampIBAN = "DOB_RIB"
                strChampAg = "DOB_AGENCE"
                strLibelleChampIBAN = "RIB"
                strChampBeneficiaire = "BENEF_CODE"
                strChampRaisonSocialeRaw = "BENEF_RS"

            ' Same roles as domestic beneficiaries, with VIR_ keys; BENEF_CODE is still the code
            ' key.
            Case General.enumTypeImport.Virements__Bénéficiaires_et_Virements
                strFormat = "BENEF_CODE;VIR_RS;VIR_AD1;VIR_AD2;VIR_CP;VIR_VILLE;VIR_TEL;VIR_RIB;VIR_AGENCE;VIR_MONTANT;VIR_MONNAIE;VIR_LIBELLE;VIR_REF;VIR_EXECUTION"
                strChampIBAN = "VIR_RIB"
                strChampAg = "VIR_AGENCE"
                strLibelleChampIBAN = "RIB"
                strChampBeneficiaire = "BENEF_CODE"
                strChampRaisonSocialeRaw = "VIR_RS"

            ' Client portfolio rows use CLI_ and DOC_ keys with a RIB account field.
            Case General.enumTypeImport.Portefeuille__Clients
                strFormat = "CLI_CODE;CLI_RS;CLI_AD1;CLI_AD2;CLI_CP;CLI_VILLE;CLI_TEL;CLI_REFTIRE;CLI_SIREN;DOC_RIB;DOC_AGENCE"
                strChampIBAN = "DOC_RIB"
                strChampAg = "DOC_AGENCE"
                strLibelleChampIBAN = "RIB"
                strChampBeneficiaire = "CLI_CODE"
                strChampRaisonSocialeRaw = "CLI_RS"

            ' Clients with bills use EFF_ keys for the account, agency and name; CLI_CODE remains
            ' the code key.
            Case General.enumTypeImport.Portefeuille__Clients_et_Effets
                strFormat = "CLI_CODE;EFF_RS;EFF_AD1;EFF_AD2;EFF_CP;EFF_VILLE;EFF_TEL;EFF_REFTIRE;EFF_SIREN;EFF_RIB;EFF_AGENCE;EFF_MONTANT;EFF_MONNAIE;EFF_ACCEPT;EFF_REFTIREUR;EFF_CREATION;EFF_ECHEANCE"
                strChampIBAN = "EFF_RIB"
                strChampAg = "EFF_AGENCE"
                strLibelleChampIBAN = "RIB"
                strChampBeneficiaire = "CLI_CODE"
                strChampRaisonSocialeRaw = "EFF_RS"

            ' Domestic direct debit recipients explicitly clear the BIC and bank name keys, so
            ' those two steps never run for this type.
            Case General.enumTypeImport.Prélèvements__Destinataires
                strFormat = "DEST_CODE;DEST_RS;DEST_AD1;DEST_AD2;DEST_CP;DEST_VILLE;DEST_TEL;DOD_RIB;DOD_AGENCE;DEST_REPERE;DEST_MONTANT;DEST_MONNAIE;DEST_LIBELLE;DEST_REF;DEST_AUTO;DEST_PERIODICITE;DEST_PREMIER_AVP;DEST_NB_AVP;DEST_FIN_AVP;DEST_TOP_DATE"
                strChampBic = String.Empty
                strChampNomBque = String.Empty
                strChampIBAN = "DOD_RIB"
                strChampAg = "DOD_AGENCE"
                strLibelleChampIBAN = "RIB"
                strChampBeneficiaire = "DEST_CODE"
                strChampRaisonSocialeRaw = "DEST_RS"

            Case General.enumTypeImport.Prélèvements__Destinataires_et_Prélèvements
                strFormat = "DEST_CODE;PRE_RS;PRE_AD1;PRE_AD2;PRE_CP;PRE_VILLE;PRE_TEL;PRE_RIB;PRE_AGENCE;PRE_MONTANT;PRE_MONNAIE;PRE_LIBELLE;PRE_REF;PRE_EXECUTION"
                strChampBic = String.Empty
                strChampNomBque = String.Empty
                strChampIBAN = "PRE_RIB"
                strChampAg = "PRE_AGENCE"
                strLibelleChampIBAN = "RIB"
                strChampBeneficiaire = "DEST_CODE"
                strChampRaisonSocialeRaw = "PRE_RS"

            ' SEPA B2C recipients, together with the three types that follow, are the only ones
            ' that set the legal-type and mandate keys. The defaults for those keys further down
            ' apply only to these four types.
            Case General.enumTypeImport.Prélèvements_SEPA_B2C__Destinataires
                strFormat = "DEST_CODE;DEST_RS;DEST_AD1;DEST_AD2;DEST_MAIL;DEST_REF;DEST_CODEPAYS;DEST_TYPE_JURIDIQUE;DOD_IBAN;DOD_AGENCE;BQE_NOM;BQE_BIC;" +
                    "BQE_CODEPAYS;DEST_REPERE;DEST_MONTANT;DEST_DEVISE;DEST_RI;DEST_REF_ID;DEST_ECO;DEST_CODEPAYS_BDF;DEST_AUTO;DEST_PERIODICITE;DEST_PREMIER_AVP;" +
                    "DEST_NB_AVP;DEST_FIN_AVP;DEST_TOP_DATE;MANDAT_REF;MANDAT_TYPE;MANDAT_DATE_SIGN;MANDAT_DEMAT;MANDAT_FIRST;" +
                    "MANDAT_LAST_DATE_USE;MANDAT_TERMINE;ETAT_MANDAT;" +
                    "MIGRATION;MIGRATION_EFFECTUEE;MANDAT_ICS"
                strChampBic = "BQE_BIC"
                strChampNomBque = "BQE_NOM"
                strChampIBAN = "DOD_IBAN"
                strChampAg = "DOD_AGENCE"
                strLibelleChampIBAN = "IBAN"
                strChampBeneficiaire = "DEST_CODE"
                strChampRaisonSocialeRaw = "DEST_RS"
                strChampCodePaysBeneficiaire = "DEST_CODEPAYS"
                strChampCodePaysBanqueTiers = "BQE_CODEPAYS"
                strChampTypeDbt = "DEST_TYPE_JURIDIQUE"
                strChampEtatMandat = "ETAT_MANDAT"
                strChampFirstMandat = "MANDAT_FIRST"
                strChampMigration = "MIGRATION"
                strChampMigrationEffectuee = "MIGRATION_EFFECTUEE"
                strChampTypeMandat = "MANDAT_TYPE"
                strChampDateSignature = "MANDAT_DATE_SIGN"
                strChampTermineMandat = "MANDAT_TERMINE"

            ' The combined B2C type uses DD_ keys for the account and name, but keeps the MANDAT_
            ' and migration keys unprefixed.
            Case General.enumTypeImport.Prélèvements_SEPA_B2C__Destinataires_et_Prélèvements_SEPA_B2C
                strFormat = "DEST_CODE;DD_RS;DD_AD1;DD_AD2;DD_DEST_MAIL;DD_DEST_REF;DD_DEST_CODEPAYS;DD_DEST_TYPE_JURIDIQUE;DD_IBAN;DD_AGENCE;DD_BQE_CODEPAYS;DD_BQE_NOM;" +
                    "DD_BQE_BIC;DD_MONTANT;DD_DEVISE;DD_RI;DD_REF_ID;DD_EXECUTION;DD_ECO;DD_CODEPAYS_BDF;ULTDBT_RS;DD_REPERE;DEST_AUTO;DEST_PERIODICITE;DEST_PREMIER_AVP;" +
                    "DEST_NB_AVP;DEST_FIN_AVP;MANDAT_REF;MANDAT_TYPE;MANDAT_DATE_SIGN;MANDAT_DEMAT;MANDAT_FIRST;" +
                    "MANDAT_LAST_DATE_USE;MANDAT_TERMINE;ETAT_MANDAT;" +
                    "MIGRATION;MIGRATION_EFFECTUEE;MANDAT_ICS"
                strChampBic = "DD_BQE_BIC"
                strChampNomBque = "DD_BQE_NOM"
                strChampIBAN = "DD_IBAN"
                strChampAg = "DD_AGENCE"
                strLibelleChampIBAN = "IBAN"
                strChampBeneficiaire = "DEST_CODE"
                strChampRaisonSocialeRaw = "DD_RS"
                strChampCodePaysBeneficiaire = "DD_DEST_CODEPAYS"
                strChampCodePaysBanqueTiers = "DD_BQE_CODEPAYS"
                strChampTypeDbt = "DD_DEST_TYPE_JURIDIQUE"
                strChampEtatMandat = "ETAT_MANDAT"
                strChampFirstMandat = "MANDAT_FIRST"
                strChampMigration = "MIGRATION"
                strChampMigrationEffectuee = "MIGRATION_EFFECTUEE"
                strChampTypeMandat = "MANDAT_TYPE"
                strChampDateSignature = "MANDAT_DATE_SIGN"
                strChampTermineMandat = "MANDAT_TERMINE"

            ' B2B recipients mirror the B2C keys exactly; only the default legal type written
            ' later differs.
            Case General.enumTypeImport.Prélèvements_SEPA_B2B__Destinataires
                strFormat = "DEST_CODE;DEST_RS;DEST_AD1;DEST_AD2;DEST_MAIL;DEST_REF;DEST_CODEPAYS;DEST_TYPE_JURIDIQUE;DOD_IBAN;DOD_AGENCE;BQE_NOM;BQE_BIC;" +
                    "BQE_CODEPAYS;DEST_REPERE;DEST_MONTANT;DEST_DEVISE;DEST_RI;DEST_REF_ID;DEST_ECO;DEST_CODEPAYS_BDF;DEST_AUTO;DEST_PERIODICITE;DEST_PREMIER_AVP;DEST_NB_AVP;" +
                    "DEST_FIN_AVP;DEST_TOP_DATE;MANDAT_REF;MANDAT_TYPE;MANDAT_DATE_SIGN;MANDAT_DEMAT;MANDAT_FIRST;" +
                    "MANDAT_LAST_DATE_USE;MANDAT_TERMINE;ETAT_MANDAT;" +
                    "MIGRATION;MIGRATION_EFFECTUEE;MANDAT_ICS"
                strChampBic = "BQE_BIC"
                strChampNomBque = "BQE_NOM"
                strChampIBAN = "DOD_IBAN"
                strChampAg = "DOD_AGENCE"
                strLibelleChampIBAN = "IBAN"
                strChampBeneficiaire = "DEST_CODE"
                strChampRaisonSocialeRaw = "DEST_RS"
                strChampCodePaysBeneficiaire = "DEST_CODEPAYS"
                strChampCodePaysBanqueTiers = "BQE_CODEPAYS"
                strChampTypeDbt = "DEST_TYPE_JURIDIQUE"
                strChampEtatMandat = "ETAT_MANDAT"
                strChampFirstMandat = "MANDAT_FIRST"
                strChampMigration = "MIGRATION"
                strChampMigrationEffectuee = "MIGRATION_EFFECTUEE"
                strChampTypeMandat = "MANDAT_TYPE"
                strChampDateSignature = "MANDAT_DATE_SIGN"
                strChampTermineMandat = "MANDAT_TERMINE"

            ' The combined B2B type mirrors the combined B2C keys.
            Case General.enumTypeImport.Prélèvements_SEPA_B2B__Destinataires_et_Prélèvements_SEPA_B2B
                strFormat = "DEST_CODE;DD_RS;DD_AD1;DD_AD2;DD_DEST_MAIL;DD_DEST_REF;DD_DEST_CODEPAYS;DD_DEST_TYPE_JURIDIQUE;DD_IBAN;DD_AGENCE;DD_BQE_CODEPAYS;DD_BQE_NOM;" +
                    "DD_BQE_BIC;DD_MONTANT;DD_DEVISE;DD_RI;DD_REF_ID;DD_EXECUTION;DD_ECO;DD_CODEPAYS_BDF;ULTDBT_RS;DD_REPERE;DEST_AUTO;DEST_PERIODICITE;DEST_PREMIER_AVP;" +
                    "DEST_NB_AVP;DEST_FIN_AVP;MANDAT_REF;MANDAT_TYPE;MANDAT_DATE_SIGN;MANDAT_DEMAT;MANDAT_FIRST;" +
                    "MANDAT_LAST_DATE_USE;MANDAT_TERMINE;ETAT_MANDAT;" +
                    "MIGRATION;MIGRATION_EFFECTUEE;MANDAT_ICS"

                strChampBic = "DD_BQE_BIC"
                strChampNomBque = "DD_BQE_NOM"
                strChampIBAN = "DD_IBAN"
                strChampAg = "DD_AGENCE"
                strLibelleChampIBAN = "IBAN"
                strChampBeneficiaire = "DEST_CODE"
                strChampRaisonSocialeRaw = "DD_RS"
                strChampCodePaysBeneficiaire = "DD_DEST_CODEPAYS"
                strChampCodePaysBanqueTiers = "DD_BQE_CODEPAYS"
                strChampTypeDbt = "DD_DEST_TYPE_JURIDIQUE"
                strChampEtatMandat = "ETAT_MANDAT"
                strChampFirstMandat = "MANDAT_FIRST"
                strChampMigration = "MIGRATION"
                strChampMigrationEffectuee = "MIGRATION_EFFECTUEE"
                strChampTypeMandat = "MANDAT_TYPE"
                strChampDateSignature = "MANDAT_DATE_SIGN"
                strChampTermineMandat = "MANDAT_TERMINE"

            ' Account statement entries are the only type with date, amount and currency keys.
            ' They have no name, code, BIC or agency key, so only the IBAN check and the statement
            ' defaults touch these rows.
            Case General.enumTypeImport.Relevés__Ecritures_Comptables
                strFormat = "ECR_DATEVAL;ECR_DATEOPE;ECR_MONTANT_TRANSMIS;ECR_DEVISE_TRANSMISE;ECR_MONTANT_ORIGINE;ECR_RIB;ECR_LIBELLE;ECR_REF;ECR_NUMPIECE;ECR_CODEOPE;ECR_OPE_INTERNE;ECR_MOTIF_REJET;ECR_EXO;ECR_COMPL"
                strChampIBAN = "ECR_RIB"
                strLibelleChampIBAN = "RIB"
                strChampDateOpe = "ECR_DATEOPE"
                strChampDateVal = "ECR_DATEVAL"
                strChampMtTransmis = "ECR_MONTANT_TRANSMIS"
                strChampMtOrigine = "ECR_MONTANT_ORIGINE"
                strChampDevise = "ECR_DEVISE_TRANSMISE"

            ' The header comes from a list kept elsewhere. Only the IBAN key is set here, so every
            ' other derivation step is skipped for this type.
            Case General.enumTypeImport.Sociétés__Sociétés_et_comptes_émetteurs
                strFormat = lstChampsImportParCopierColler.lstChampsSocComptesEmetteursRaw
                strChampIBAN = "DOS_IBAN"
                strLibelleChampIBAN = "IBAN"

            ' SEPAmail recipients carry both an IBAN field and a QXBAN field. The "IBAN-QXBAN"
            ' label matches neither "IBAN" nor "RIB", which changes how the IBAN and agency steps
            ' behave.
            Case General.enumTypeImport.SEPAmail__Destinataires
                strFormat = ImportExport.ImportSMR.Formats.Destinataires_Raw_Full
                strChampIBAN = "DOD_IBAN"
                strRawIbanEmail = "DOD_QXBAN"
                strChampRaisonSocialeRaw = "DEST_RS"
                strChampBeneficiaire = "DEST_CODE"
                strLibelleChampIBAN = "IBAN-QXBAN"
                ' Replaces the default date key list, so only these SEPAmail keys are reformatted
                ' as dates.
                strChampsAvpExe = "DEST_PREMIER_DRE;DEST_FIN_DRE;DEST_TOP_DATE"
                strChampBic = "BQE_BIC"
                strChampNomBque = "BQE_NOM"
                strChampAg = "DOD_AGENCE"
                strChampCodePaysBeneficiaire = "DEST_CODEPAYS"
                strChampCodePaysBanqueTiers = "BQE_CODEPAYS"

            Case General.enumTypeImport.SEPAmail__Destinataires_Et_Demandes_De_Reglement
                strFormat = ImportExport.ImportSMR.Formats.DRE_RAW_Full
                strChampIBAN = "DOD_IBAN"
                strRawIbanEmail = "DOD_QXBAN"
                strChampRaisonSocialeRaw = "DEST_RS"
                strChampBeneficiaire = "DEST_CODE"
                strLibelleChampIBAN = "IBAN-QXBAN"
                strChampsAvpExe = "DEST_PREMIER_DRE;DEST_FIN_DRE;DEST_TOP_DATE;DRE_EXECUTION;DRE_EXPIRATION;DATE_LAST_ETAT"
                strChampBic = "BQE_BIC"
                strChampNomBque = "BQE_NOM"
                strChampAg = "DOD_AGENCE"
                strChampCodePaysBeneficiaire = "DEST_CODEPAYS"
                strChampCodePaysBanqueTiers = "BQE_CODEPAYS"

            ' Any other type, including an unset one, stops here before the output file is opened.
            Case Else
                Throw New Exception("Type de fichier d'import non reconnu ou non renseigné")

        End Select

        ' Shared across all rows: it turns True as soon as any row passes the IBAN or RIB check,
        ' and decides at the end whether the file is kept.
        Dim blnRibCorrect As Boolean = False

        Try

            ' Opening a StreamWriter on a path replaces any existing file there. The Using block
            ' closes the file even when an exception jumps to the Catch below.
            Using objectWriter As New StreamWriter(FormImport.strNomFichierImportParCopierColler)

                'Ecriture de l'entete du fichier
                Dim arrChampsBenficiaire() As String = Nothing
                ' The header line is the exact key list chosen above, in the same order.
                objectWriter.WriteLine(strFormat)

                Dim intPourcentTraite As Integer = 0
                ' Starts at -1 so that the first selected row counts as iteration 0 and reports 0
                ' percent.
                Dim intPourcentIteration As Integer = -1

                ' Only rows whose Validation column equals 1 are written; all other rows are
                ' ignored.
                For Each dataRowEnreg In dataTableEnreg.Select("Validation = 1")

                    intPourcentIteration = intPourcentIteration + 1

                    Dim intPourcentCourant As Integer = 0

                    ' With a single row the denominator would be zero, so the percentage stays 0
                    ' in that case.
                    If dataTableEnreg.Rows.Count - 1 <> 0 Then
                        ' The percentage is relative to every row of the table, not only the
                        ' selected ones. Example: with 5 rows the denominator is 4, so iteration 1
                        ' gives 25 and iteration 4 gives 100.
                        intPourcentCourant = CInt((CSng(intPourcentIteration) / CSng(dataTableEnreg.Rows.Count - 1)) * 100.0F)
                    End If

                    ' Progress is reported only when the integer percentage rises, which avoids
                    ' repeated reports for the same value.
                    If intPourcentCourant > intPourcentTraite Then
                        intPourcentTraite = intPourcentCourant
                        bgwCreationFichier.ReportProgress(intPourcentCourant)
                    End If

                    Dim strLigneBeneficiaire As String = String.Empty
                    arrChampsBenficiaire = strFormat.Split(";")

                    'On efface tout le tableau pour n'avoir plus que des chaines vides
                    Array.Clear(arrChampsBenficiaire, 0, arrChampsBenficiaire.Length)

                    'Instanciation de la hashtable
                    Dim myHashTable As New HashTableWithToString

                    Dim strChamp As String
                    Dim strLigneBenef As String

                    'Chargement du tableau avec des chaines vides de la même taille que l'enregistrement
                    For Each strChamp In strFormat.Split(";")
                        ' Every header key starts with an empty value, so columns missing from the
                        ' paste still produce an empty field in the written line.
                        myHashTable.add(strChamp, String.Empty)
                    Next

                    'remplissage de la hash table
                    Dim dataColumnEnreg As DataColumn

                    For Each dataColumnEnreg In dataTableEnreg.Columns

                        ' getRaw maps a pasted column name to a header key for this type and mode.
                        ' An empty result means the column has no target.
                        Dim strRaw1 As String = getRaw(dataColumnEnreg.ColumnName, typeImport, blnImportSimplifie)

                        If strRaw1 <> String.Empty Then
                            ' Columns whose key is not in this type's header are dropped silently.
                            If myHashTable.h.Contains(strRaw1) Then
                                ' The raw cell value is stored as is, so it may be DBNull. This is
                                ' why the name and code steps test IsDBNull before calling Trim.
                                myHashTable.h.Item(strRaw1) = dataRowEnreg.Item(dataColumnEnreg.ColumnName)
                            End If
                        End If

                    Next

                    Try

                        ' Dates already in the "jj/mm/aaaa" format are left untouched. Any other
                        ' format makes every date key parsed and rewritten.
                        If strFormatDate <> "jj/mm/aaaa" Then

                            For Each dataColumnEnreg2 As DataColumn In dataTableEnreg.Columns

                                Dim strRaw2 As String = getRaw(dataColumnEnreg2.ColumnName, typeImport, blnImportSimplifie)
                                Dim strChaineAControler As String
                                Dim dateDateTest As DateTime

                                ' Substring test against the date key list, so the column's key
                                ' only needs to appear somewhere inside that list.
                                If strChampsAvpExe.Contains(strRaw2.ToUpper) Then

                                    If IsEmpty(myHashTable.h.Item(strRaw2), True) = False Then

                                        strChaineAControler = myHashTable.h.Item(strRaw2)
                                        dateDateTest = New DateTime

                                        ' Turns the French pattern letters into .NET ones. For
                                        ' example, "aaaa-mm-jj" becomes "yyyy-MM-dd". Because
                                        ' every "m" becomes "M", the user pattern cannot express
                                        ' minutes.
                                        Dim strFormatDateLocal As String = strFormatDate.Replace("a", "y").Replace("j", "d").Replace("m", "M")

                                        ' The parse uses InvariantCulture and the exact pattern.
                                        ' The Boolean result is ignored, and only the output value
                                        ' is checked below.
                                        DateTime.TryParseExact(strChaineAControler, strFormatDateLocal, CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, dateDateTest)

                                        ' A failed parse leaves the value at DateTime.MinValue, so
                                        ' an unreadable date is blanked instead of being passed
                                        ' through.
                                        If dateDateTest = DateTime.MinValue Then
                                            myHashTable.h.Item(strRaw2) = String.Empty
                                        Else
                                            ' ToShortDateString formats with the current culture
                                            ' of the running thread, so the written date follows
                                            ' the machine's short date pattern.
                                            myHashTable.h.Item(strRaw2) = dateDateTest.ToShortDateString
                                        End If

                                    End If

                                End If

                            Next

                        End If

                    Catch ex As Exception

                    End Try

                    'Remplissage du raison sociale si besoin. Indispensable à la création de comtpe destinataire
                    If IsEmpty(strChampRaisonSocialeRaw, True) = False Then

                        ' A missing company name is filled from the code. This runs before the
                        ' code step, so a row with only a name ends up with the name in both
                        ' fields.
                        If IsDBNull(myHashTable.h.Item(strChampRaisonSocialeRaw)) OrElse myHashTable.h.Item(strChampRaisonSocialeRaw).trim = String.Empty Then

                            ' The code is copied only when it is neither DBNull nor blank after
                            ' trimming; otherwise the name stays empty.
                            If IsDBNull(myHashTable.h.Item(strChampBeneficiaire)) = False AndAlso myHashTable.h.Item(strChampBeneficiaire).trim <> String.Empty Then
                                myHashTable.h.Item(strChampRaisonSocialeRaw) = myHashTable.h.Item(strChampBeneficiaire)
                            End If

                        End If

                    End If

                    'Remplissage du code dest si besoin. Indispensable à la création de comtpe destinataire
                    If IsEmpty(strChampBeneficiaire, True) = False Then

                        ' The reverse fill: a missing code takes the name, which by now may itself
                        ' have been copied from the code.
                        If IsDBNull(myHashTable.h.Item(strChampBeneficiaire)) OrElse myHashTable.h.Item(strChampBeneficiaire).trim = String.Empty Then

                            If IsDBNull(myHashTable.h.Item(strChampRaisonSocialeRaw)) = False AndAlso myHashTable.h.Item(strChampRaisonSocialeRaw).trim <> String.Empty Then
                                myHashTable.h.Item(strChampBeneficiaire) = myHashTable.h.Item(strChampRaisonSocialeRaw)
                            End If

                        End If

                    End If

                    'Le script contient des champs IBAN & IBAVN 
                    If IsEmpty(strChampIBAN, True) = False AndAlso IsEmpty(strRawIbanEmail, True) = False Then

                        ' Spaces are removed from both account fields before validation, so
                        ' grouped input validates the same as compact input.
                        myHashTable.h.Item(strChampIBAN) = myHashTable.h.Item(strChampIBAN).ToString().Replace(" ", "")

                        myHashTable.h.Item(strRawIbanEmail) = myHashTable.h.Item(strRawIbanEmail).ToString().Replace(" ", "")

                        ' Either field being a valid IBAN marks the run as having at least one
                        ' correct account. SEPAmail rows are never skipped here, even when both
                        ' fields fail.
                        If IsEmpty(myHashTable.h.Item(strChampIBAN), True) = False AndAlso General.isIBANCorrect(myHashTable.h.Item(strChampIBAN)) Then
                            blnRibCorrect = True
                        End If

                        ' The QXBAN field is validated with the same IBAN check as the main field.
                        If IsEmpty(myHashTable.h.Item(strRawIbanEmail), True) = False AndAlso General.isIBANCorrect(myHashTable.h.Item(strRawIbanEmail)) Then
                            blnRibCorrect = True
                        End If

                    ElseIf IsEmpty(strChampIBAN, True) = False AndAlso IsNothing(myHashTable.h.Item(strChampIBAN)) = False AndAlso myHashTable.h.Item(strChampIBAN).ToString().Length > 0 Then

                        ' For all other types, spaces are stripped before any length test.
                        ' Example: a RIB pasted in groups separated by spaces is measured at its
                        ' compact length.
                        myHashTable.h.Item(strChampIBAN) = myHashTable.h.Item(strChampIBAN).ToString().Replace(" ", "")

                        ' For both international types, any non-empty value is accepted as is,
                        ' whatever the record type holds, and no RIB or IBAN conversion is
                        ' attempted.
                        If typeImport = General.enumTypeImport.Virements_Internationaux__Bénéficiaires OrElse typeImport = General.enumTypeImport.Virements_Internationaux__Bénéficiaires_et_Virements_Internationaux Then

                            ' The record type key depends on which of the two international types
                            ' is being imported.
                            Dim typeEnregistrement As String = If(typeImport = General.enumTypeImport.Virements_Internationaux__Bénéficiaires, "DOB_TYPE", "VIR_TYPE")

                            If CStr(myHashTable.h.Item(typeEnregistrement)) = "2" Then

                                blnRibCorrect = True

                            Else

                                blnRibCorrect = True

                            End If

                        ElseIf myHashTable.h.Item(strChampIBAN).Length = 23 AndAlso strLibelleChampIBAN = "IBAN" Then

                            'Conversion de l'IBAN
                            myHashTable.h.Item(strChampIBAN) = General.getIBANFromRIB(myHashTable.h.Item(strChampIBAN), "FR")

                            ' A 23 character value in an IBAN-labelled type is treated as a French
                            ' RIB and converted with country "FR". If the result is not 27
                            ' characters, Continue For skips the row entirely, so it is never
                            ' written.
                            If myHashTable.h.Item(strChampIBAN) Is Nothing OrElse myHashTable.h.Item(strChampIBAN) = String.Empty OrElse myHashTable.h.Item(strChampIBAN).Length <> 27 Then
                                Continue For
                            End If

                            ' Only a successful conversion to 27 characters reaches this point.
                            blnRibCorrect = True

                        ElseIf myHashTable.h.Item(strChampIBAN).Length = 27 AndAlso strLibelleChampIBAN = "RIB" Then

                            'Conversion de l'IBAN
                            myHashTable.h.Item(strChampIBAN) = TurboDLL.General.getRibFromIBAN(myHashTable.h.Item(strChampIBAN))

                            ' A 27 character IBAN in a RIB-labelled type is converted back to a
                            ' RIB. A result that is not 23 characters skips the row without
                            ' writing it.
                            If myHashTable.h.Item(strChampIBAN) Is Nothing OrElse myHashTable.h.Item(strChampIBAN) = String.Empty OrElse myHashTable.h.Item(strChampIBAN).Length <> 23 Then
                                Continue For
                            End If

                            ' Only a successful 23 character RIB reaches this point.
                            blnRibCorrect = True

                        ElseIf myHashTable.h.Item(strChampIBAN).Trim.Length = 23 AndAlso strLibelleChampIBAN = "RIB" Then

                            ' A RIB that already has 23 characters, with surrounding spaces
                            ' ignored, is kept unchanged.
                            blnRibCorrect = True

                        ElseIf strLibelleChampIBAN = "IBAN" Then

                            ' Any other length in an IBAN-labelled type is kept unchanged and
                            ' still counts as correct.
                            blnRibCorrect = True

                        Else

                            ' A RIB-labelled value that has neither 23 nor 27 characters drops the
                            ' row from the file. Rows whose account field is empty are written
                            ' anyway, because neither branch above runs for them.
                            Continue For

                        End If

                    End If

                    ' The BIC is derived only when the type has a BIC key and the pasted value is
                    ' empty. A BIC supplied by the user is never replaced.
                    If strChampBic <> String.Empty AndAlso IsEmpty(myHashTable.h.Item(strChampBic), True) Then

                        ' First attempt: look the BIC up from the IBAN field, which has already
                        ' been normalised by the step above.
                        strRawBic = TurboDLL.General.GetBicFromIban(myHashTable.h.Item(strChampIBAN).ToString())

                        If IsNothing(strRawBic) OrElse strRawBic = String.Empty Then

                            If IsEmpty(myHashTable.h.Item(strRawIbanEmail), True) = False Then

                                ' Fallback used when the IBAN gives no BIC: a piece cut from the
                                ' QXBAN value with CutString(…, 4, 11).
                                Dim strTmpBic As String = TurboDLL.General.CutString(myHashTable.h.Item(strRawIbanEmail), 4, 11)

                                If IsEmpty(strTmpBic, True) = False Then

                                    myHashTable.h.Item(strChampBic) = strTmpBic

                                End If

                            End If

                        Else
                            ' A BIC found from the IBAN is written directly; the QXBAN fallback is
                            ' not tried.
                            myHashTable.h.Item(strChampBic) = strRawBic
                        End If

                    End If

                    ' Holds the beneficiary country derived for the current row; it starts empty
                    ' for each row.
                    Dim rawCPB As String = ""

                    ' The beneficiary country is filled only when its key exists and the value is
                    ' empty. This runs after the BIC step, so a BIC derived just above can be used
                    ' here.
                    If strChampCodePaysBeneficiaire <> String.Empty AndAlso IsEmpty(myHashTable.h.Item(strChampCodePaysBeneficiaire), True) Then

                        ' The bank country, when given, is copied to the beneficiary first.
                        If strChampCodePaysBanqueTiers <> String.Empty AndAlso IsEmpty(myHashTable.h.Item(strChampCodePaysBanqueTiers), True) = False Then

                            myHashTable.h.Item(strChampCodePaysBeneficiaire) = myHashTable.h.Item(strChampCodePaysBanqueTiers)

                        Else

                            ' Otherwise the country is cut from the IBAN field with CutString(…,
                            ' 2).
                            rawCPB = TurboDLL.General.CutString(myHashTable.h.Item(strChampIBAN).ToString, 2)

                            If IsEmpty(rawCPB, True) AndAlso IsEmpty(myHashTable.h.Item(strChampBic), True) = False Then

                                ' When the IBAN gives nothing, the country is taken from the BIC,
                                ' which may be the BIC derived above.
                                rawCPB = General.GetCodePaysFromCodeBic(myHashTable.h.Item(strChampBic))

                            End If

                            ' The result is written even when empty, so the field can stay blank
                            ' if neither source gave a value.
                            myHashTable.h.Item(strChampCodePaysBeneficiaire) = rawCPB

                        End If

                    End If

                    'remplissage de l'AG
                    If strChampAg <> String.Empty AndAlso IsEmpty(myHashTable.h.Item(strChampAg), True) Then

                        ' Agency resolution tries four sources in order and stops at the first
                        ' non-empty one.
                        Dim rawAG As String = String.Empty

                        ' First source: the agency from the BIC, whether the BIC was pasted or
                        ' derived.
                        If IsEmpty(myHashTable.h.Item(strChampBic), True) = False Then
                            rawAG = TurboDLL.General.GetAgenceFromCodeBic(myHashTable.h.Item(strChampBic))
                        End If

                        ' Second source: a bank name looked up from the account field, chosen by
                        ' its label. The "IBAN-QXBAN" label matches neither branch, so SEPAmail
                        ' rows skip this step.
                        If IsEmpty(rawAG, True) Then
                            If strLibelleChampIBAN = "RIB" Then
                                rawAG = General.ImportGeneralGetNomBankFromRIB(myHashTable.h.Item(strChampIBAN))
                            ElseIf strLibelleChampIBAN = "IBAN" Then
                                ' Any failure of the IBAN lookup is swallowed, and the next source
                                ' is tried.
                                Try
                                    rawAG = General.ImportGeneralGetNomBankFromIban(myHashTable.h.Item(strChampIBAN))
                                Catch : End Try
                            End If
                        End If

                        ' Third source, used only for SEPAmail rows.
                        If IsEmpty(rawAG, True) Then

                            If IsEmpty(strRawIbanEmail, True) = False Then
                                ' This looks up the agency from a BIC cut out of the QXBAN
                                ' field, and only for SEPAmail rows.
                                rawAG = TurboDLL.General.GetAgenceFromCodeBic(TurboDLL.General.CutString(myHashTable.h.Item(strRawIbanEmail), 4, 11))
                            End If

                        End If

                        If IsEmpty(rawAG, True) Then
                            ' Last resort: "AGENCE " followed by the account, cut with
                            ' CutString(…, 24). This gives a non-empty agency even when the
                            ' account field is empty.
                            rawAG = TurboDLL.General.CutString("AGENCE " + myHashTable.h.Item(strChampIBAN).ToString, 24)
                        End If

                        ' The agency is written only inside this block, so a pasted agency is
                        ' never replaced.
                        myHashTable.h.Item(strChampAg) = rawAG

                    End If

                    'remplissage du nom de l'AG
                    If strChampNomBque <> String.Empty AndAlso IsEmpty(myHashTable.h.Item(strChampNomBque), True) Then

                        ' The bank name is built from three sources in turn, like the agency, but
                        ' starting from the IBAN.
                        Dim rawNomBanque As String = String.Empty

                        ' First source: a bank name looked up from the IBAN field.
                        If IsEmpty(myHashTable.h.Item(strChampIBAN), True) = False Then
                            rawNomBanque = General.ImportGeneralGetNomBankFromIban(myHashTable.h.Item(strChampIBAN).ToString)
                        End If

                        ' Second source: the agency name from the BIC.
                        If IsEmpty(rawNomBanque, True) Then
                            If IsEmpty(myHashTable.h.Item(strChampBic), True) = False Then
                                rawNomBanque = TurboDLL.General.GetAgenceFromCodeBic(myHashTable.h.Item(strChampBic))
                            End If
                        End If

                        If IsEmpty(rawNomBanque, True) Then
                            ' Last resort: "BANQUE ", the account and a random number padded to
                            ' four digits. Random.Next(1000) gives 0 to 999, so 42 becomes "0042".
                            ' Two identical accounts can therefore get different bank names.
                            rawNomBanque = "BANQUE " + myHashTable.h.Item(strChampIBAN).ToString + " " & (New Random().Next(1000).ToString().PadLeft(4, "0"c))
                        End If

                        ' The bank name is written only when it was empty in the paste.
                        myHashTable.h.Item(strChampNomBque) = rawNomBanque

                        ' The bank country is filled inside the bank name block, so it is only
                        ' derived when the bank name was also empty.
                        If strChampCodePaysBanqueTiers <> String.Empty AndAlso IsEmpty(myHashTable.h.Item(strChampCodePaysBanqueTiers), True) Then

                            Dim rawCpbt As String = ""

                            Dim strTypeImport As String = String.Empty

                            ' Only the international types read a record type. For every other
                            ' type strTypeImport stays empty, which is never "2".
                            If typeImport = General.enumTypeImport.Virements_Internationaux__Bénéficiaires Then
                                strTypeImport = myHashTable.h.Item("DOB_TYPE")
                            ElseIf typeImport = General.enumTypeImport.Virements_Internationaux__Bénéficiaires_et_Virements_Internationaux Then
                                strTypeImport = myHashTable.h.Item("VIR_TYPE")
                            End If

                            ' A record type of "2" leaves the bank country empty; any other value
                            ' derives it.
                            If strTypeImport <> "2" Then

                                If IsEmpty(myHashTable.h.Item(strChampIBAN), True) = False Then
                                    ' The country is cut from the IBAN with CutString(…, 2), the
                                    ' same way as the beneficiary country.
                                    rawCpbt = TurboDLL.General.CutString(myHashTable.h.Item(strChampIBAN), 2)
                                End If

                                If IsEmpty(rawCpbt, True) AndAlso IsEmpty(myHashTable.h.Item(strChampBic), True) = False Then
                                    ' When the IBAN gives nothing, the bank country comes from the
                                    ' BIC through a separate lookup from the one used for the
                                    ' beneficiary.
                                    rawCpbt = General.GetCodePaysBanqueIntFromBIC(myHashTable.h.Item(strChampBic))
                                End If

                                ' The value is written even when both sources came back empty.
                                myHashTable.h.Item(strChampCodePaysBanqueTiers) = rawCpbt

                            End If

                        End If

                    End If

                    ' Only the SEPA direct debit types set strChampTypeDbt. An empty legal type
                    ' becomes the scheme that matches the type.
                    If IsEmpty(strChampTypeDbt, True) = False AndAlso IsEmpty(myHashTable.h.Item(strChampTypeDbt), True) Then

                        Select Case typeImport
                            Case General.enumTypeImport.Prélèvements_SEPA_B2C__Destinataires, General.enumTypeImport.Prélèvements_SEPA_B2C__Destinataires_et_Prélèvements_SEPA_B2C
                                ' Both B2C types default to "CORE".
                                myHashTable.h.Item(strChampTypeDbt) = "CORE"
                            Case General.enumTypeImport.Prélèvements_SEPA_B2B__Destinataires, General.enumTypeImport.Prélèvements_SEPA_B2B__Destinataires_et_Prélèvements_SEPA_B2B
                                ' Both B2B types default to "B2B".
                                myHashTable.h.Item(strChampTypeDbt) = "B2B"
                        End Select

                    End If

                    ' The mandate defaults below fill only empty values, so anything pasted by the
                    ' user is kept. An empty mandate state becomes "FRST".
                    If IsEmpty(strChampEtatMandat, True) = False AndAlso IsEmpty(myHashTable.h.Item(strChampEtatMandat), True) Then
                        myHashTable.h.Item(strChampEtatMandat) = "FRST"
                    End If

                    ' An empty first-use flag becomes the text "True".
                    If IsEmpty(strChampFirstMandat, True) = False AndAlso IsEmpty(myHashTable.h.Item(strChampFirstMandat), True) Then
                        myHashTable.h.Item(strChampFirstMandat) = "True"
                    End If

                    ' An empty migration flag becomes the text "False".
                    If IsEmpty(strChampMigration, True) = False AndAlso IsEmpty(myHashTable.h.Item(strChampMigration), True) Then
                        myHashTable.h.Item(strChampMigration) = "False"
                    End If

                    ' An empty completed-migration flag becomes the text "True".
                    If IsEmpty(strChampMigrationEffectuee, True) = False AndAlso IsEmpty(myHashTable.h.Item(strChampMigrationEffectuee), True) Then
                        myHashTable.h.Item(strChampMigrationEffectuee) = "True"
                    End If

                    ' An empty mandate type becomes "Recurrent".
                    If IsEmpty(strChampTypeMandat, True) = False AndAlso IsEmpty(myHashTable.h.Item(strChampTypeMandat), True) Then
                        myHashTable.h.Item(strChampTypeMandat) = "Recurrent"
                    End If

                    If IsEmpty(strChampDateSignature, True) = False AndAlso IsEmpty(myHashTable.h.Item(strChampDateSignature), True) Then
                        ' A missing signature date is set to 14 days before the current moment,
                        ' formatted with the short date pattern of the current culture.
                        myHashTable.h.Item(strChampDateSignature) = DateTime.Now.AddDays(-14).ToShortDateString
                    End If

                    ' An empty terminated flag becomes the text "False".
                    If IsEmpty(strChampTermineMandat, True) = False AndAlso IsEmpty(myHashTable.h.Item(strChampTermineMandat), True) Then
                        myHashTable.h.Item(strChampTermineMandat) = "False"
                    End If

                    'Ajout du remplissage
                    If strChampDateOpe <> String.Empty Then
                        ' Only the statement type sets strChampDateOpe. If exactly one of the
                        ' operation and value dates is given, it is copied to the other. When both
                        ' are empty, both stay empty.
                        If IsEmpty(myHashTable.h.Item(strChampDateOpe), True) AndAlso IsEmpty(myHashTable.h.Item(strChampDateVal), True) = False Then
                            myHashTable.h.Item(strChampDateOpe) = myHashTable.h.Item(strChampDateVal)
                        ElseIf IsEmpty(myHashTable.h.Item(strChampDateVal), True) AndAlso IsEmpty(myHashTable.h.Item(strChampDateOpe), True) = False Then
                            myHashTable.h.Item(strChampDateVal) = myHashTable.h.Item(strChampDateOpe)
                        End If
                        ' The same one-way fill applies to the two amounts: the one that is
                        ' present is copied to the one that is missing.
                        If IsEmpty(myHashTable.h.Item(strChampMtOrigine), True) AndAlso IsEmpty(myHashTable.h.Item(strChampMtTransmis), True) = False Then
                            myHashTable.h.Item(strChampMtOrigine) = myHashTable.h.Item(strChampMtTransmis)
                        ElseIf IsEmpty(myHashTable.h.Item(strChampMtTransmis), True) AndAlso IsEmpty(myHashTable.h.Item(strChampMtOrigine), True) = False Then
                            myHashTable.h.Item(strChampMtTransmis) = myHashTable.h.Item(strChampMtOrigine)
                        End If
                        ' An empty currency defaults to "EUR".
                        If IsEmpty(myHashTable.h.Item(strChampDevise), True) Then
                            myHashTable.h.Item(strChampDevise) = "EUR"
                        End If
                    End If

                    'Affectation des valeurs 
                    strLigneBenef = myHashTable.ToString

                    Try
                        'filtre des retours chariots sautés de lignes
                        strLigneBenef = strLigneBenef.Replace(vbCr, "")
                        ' Carriage returns and line feeds are removed separately, so a cell pasted
                        ' with an embedded line break cannot split one record over several lines.
                        strLigneBenef = strLigneBenef.Replace(vbLf, "")

                    Catch : End Try
                    'Ecriture de l'enregistrement
                    objectWriter.WriteLine(strLigneBenef)

                Next

            End Using

        Catch ex As Exception

            ' Any exception while writing ends the whole run with this message. The file already
            ' created at that path is not deleted on this path.
            strMessage = "Erreur bloquante lors de la création du fichier d'import, veuillez consulter le fichier " & Application.StartupPath & "\log\SEv2Erreur.log pour plus d'informations|Erreur lors de la création du fichier d'import"

            ' The log entry carries the exception message followed by its stack trace.
            TurboDLL.General.AddErreurSev2ToLog("Erreur lors de la création du fichier d'import par copier / coller : " & ex.Message & ex.StackTrace)

            ' Returning here skips the correct-account check below, so a failed write never
            ' deletes the file.
            Return False

        End Try

        'Si le fichier CSV n'est composé que de rib incorrects, on delete le fichier temporaire SEv2.csv généré plus haut
        If blnRibCorrect = False Then

            ' No row passed the IBAN or RIB check, so the generated file is removed. This includes
            ' runs where every pasted account was empty.
            System.IO.File.Delete(FormImport.strNomFichierImportParCopierColler)

            ' The two parts joined by "|" are the text shown to the user and its title.
            strMessage = "Le fichier d'import n'a pas pu être créé, les RIB ou IBAN indiqués sont tous incorrects|Création du fichier d'import terminée"

            Return False

        End If

        ' On success the message names the generated path, so the user can see where the file was
        ' written.
        strMessage = "Fichier " & FormImport.strNomFichierImportParCopierColler & " correctement créé, cliquez sur OK pour lancer l'importation|Création du fichier d'import terminée"

        ' Reached only when the loop finished and at least one row had an accepted account.
        Return True

    End Function

End Class

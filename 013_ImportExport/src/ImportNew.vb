' Imports a bank-debit file into the debit database and writes a report of every line; the file is
' either fixed-width records or a semicolon-separated CSV. The database receives destinataires,
' their company links, their domiciliations, their groups and their PRELEVEMENT rows. importe_AVP
' runs the steps in a fixed order: initialiserVariables resets shared state and picks the layout
' for Main.gstrModuleImp, and chargerDataView reads the current identifiers and opens the
' transaction. parseFichier then sends each line through parseAVP into a Hashtable and adds insert
' or update queries to the transaction. In-memory tables record each row as it is queued, so later
' lines of the same file find it before the commit. The commit and ecrireRapport end the run.
Imports System.IO
Imports TurboDLL
Imports TurboDLL.General
Imports System.IO.StreamReader
Imports ImportExport.Import
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.XtraMessageBox
Imports System.Drawing
Imports System.Text.RegularExpressions
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Access.Dao

Module ImportNew

    ''' <summary>
    ''' Matches every character other than ASCII letters, digits, '.', '-', ']' and space; parseAVP
    ''' deletes these matches from DEST_CODE. importe_AVP assigns it, and parseAVP uses it without a
    ''' null check.
    ''' </summary>
    Public RegExpFiltreRS As Regex

    Public gConnexionBQUEAG As OleDbConnection
    Public gConnexionBase As OleDbConnection

    ''' <summary>
    ''' initialiserVariables sets these back to Nothing, and intEnrMandatsCrees back to -1, at the
    ''' start of each run.
    ''' </summary>
    Public gstrCodeBic As String = Nothing
    Public gstrIBAN As String = Nothing
    Public gstrAgence As String = Nothing
    Public intEnrMandatsCrees As Integer = -1


    ''' <summary>
    ''' Last destinataire identifier handed out. chargerDataView seeds it from a probe row, and
    ''' parseFichier adds one before each new destinataire it queues. The result becomes the ID_DEST
    ''' of the SOCIETE_DESTINATAIRE link and of the in-memory row.
    ''' </summary>
    Dim intIndiceDestinataireCourant As Integer
    ''' <summary>
    ''' Same scheme as the destinataire counter, for DOD_CODE. parseFichier increments it before
    ''' each new domiciliation and uses the value in the group and PRELEVEMENT rows of that line.
    ''' </summary>
    Dim intIndiceDomiciliationCourant As Integer
    Dim intIndiceBanqueCourant As Integer
    Dim intIndiceSocieteDestinataireCourant As Integer

    ''' <summary>
    ''' Replaced by an empty list in initialiserVariables and again at the start of parseFichier.
    ''' creerRapport pairs its entries with Main.gRapport by position.
    ''' </summary>
    Public gListeEnregistrements As List(Of String()) = New List(Of String())
    Public Liste_Enregistrements As List(Of String) = New List(Of String)
    Public gIntMandatsCrees As Integer = 0

    Public gListeRequetesInsertDomiciliations As List(Of CLSRequeteInsert) = New List(Of CLSRequeteInsert)
    Public gListeRequetesInsertRemises As List(Of CLSRequeteInsert) = New List(Of CLSRequeteInsert)

    Public gListeICSSocieteEnCours As List(Of String)

    ''' <summary>
    ''' Only chargerDataView fills these views, and only for the Destinataires and Prélèvements
    ''' modules. For any other module they keep what they held before, which can be Nothing.
    ''' </summary>
    Dim dvDestinataire As DataView
    Dim dvSocieteDestinataire As DataView

    Dim dvDomiciliationDestinataire As DataView
    Dim dvRepere As DataView

    ''' <summary>
    ''' Runs one import and returns "OK" or the message from parseFichier. Each step has its own
    ''' Try, so an exception in initialiserVariables, connexionBDD or chargerDataView is only logged
    ''' and the next steps still run. The result is therefore "OK" unless parseFichier itself
    ''' returns a message.
    ''' </summary>
    Public Function importe_AVP(ByVal FormAttenteImport As FormAttenteUtilisateur) As String

        ' Built before parseFichier runs, because parseAVP applies it to the DEST_CODE of every
        ' accepted line.
        RegExpFiltreRS = New Regex("[^A-Za-z0-9\.\-\] ]")

        FormAttenteImport.clsDonneesUtilisateur.textTitreProgression = "Import de prélèvement domestiques"


        FormAttenteImport.clsDonneesUtilisateur.textLabelActionEnCours = "Initialisation des variables"
        FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)
        ' Must run first. It resets the shared lists that parseFichier and ecrireRapport fill, and
        ' it loads the field layout for the current module into Main.
        Try
            initialiserVariables()
        Catch ex As Exception
            General.wLog("Erreur bloquante dans initialiserVariables : " & Reflection.MethodBase.GetCurrentMethod.Name & ex.Message & ex.StackTrace)
        End Try
        FormAttenteImport.clsDonneesUtilisateur.textLabelActionEnCours = "Connexion à la base de Prélèvements"
        FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)
        Try
            connexionBDD()
        Catch ex As Exception
            General.wLog("Erreur bloquante dans connexionBDD : " & Reflection.MethodBase.GetCurrentMethod.Name & ex.Message & ex.StackTrace)
        End Try
        Try
            chargerDataView()
        Catch ex As Exception
            General.wLog("Erreur bloquante dans chargerDataView : " & Reflection.MethodBase.GetCurrentMethod.Name & ex.Message & ex.StackTrace)
        End Try
        FormAttenteImport.clsDonneesUtilisateur.textLabelActionEnCours = "Analyse du fichier à importer"
        FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)
        Try
            ' parseFichier returns either "OK" or the CSV-format message, so any other value is
            ' passed straight back to the caller.
            Dim strRetour As String = parseFichier(FormAttenteImport)
            If strRetour <> "OK" Then Return strRetour
        Catch ex As Exception
            General.wLog("Erreur bloquante dans parseFichierSDD : " & Reflection.MethodBase.GetCurrentMethod.Name & ex.Message & ex.StackTrace)
        End Try

        Return "OK"
    End Function
    ''' <summary>
    ''' Acts only for the Destinataires and Prélèvements modules. It loads the four destinataire
    ''' tables into sorted DataViews, then finds the current identity values by inserting and
    ''' deleting a probe row in DESTINATAIRE and in DOMICILIATION_DESTINATAIRE. Last, it opens the
    ''' transaction. For any other module it does nothing at all: no probe and no transaction.
    ''' </summary>
    Private Sub chargerDataView()

        Select Case Main.gstrModuleImp
            Case "Destinataires", "Prélèvements"

                ' The views are sorted as follows: destinataires by DEST_CODE, company links and
                ' domiciliations by ID_DEST, groups by DOD_CODE.
                dvDestinataire = New DataView(General.RecupererDonneesBase("SELECT * FROM DESTINATAIRE", AccesModules.ListeModule.ModulePrelevement.BDD))
                dvDestinataire.Sort = "DEST_CODE"
                dvSocieteDestinataire = New DataView(General.RecupererDonneesBase("SELECT * FROM SOCIETE_DESTINATAIRE", AccesModules.ListeModule.ModulePrelevement.BDD))
                dvSocieteDestinataire.Sort = "ID_DEST"
                ' The added DOD_IBAN column holds an empty string on every row.
                dvDomiciliationDestinataire = New DataView(General.RecupererDonneesBase("SELECT *, '' AS DOD_IBAN FROM DOMICILIATION_DESTINATAIRE", AccesModules.ListeModule.ModulePrelevement.BDD), "", "ID_DEST ASC", DataViewRowState.CurrentRows)
                dvRepere = New DataView(General.RecupererDonneesBase("SELECT * FROM REPERE_DESTINATAIRE", AccesModules.ListeModule.ModulePrelevement.BDD), "", "DOD_CODE ASC", DataViewRowState.CurrentRows)
                Dim strRequete As String = String.Empty
                'On créé un enregistrement bidon, pour retrouver l'ID_DEST_max
                BaseDeDonnees.ExecuterRequete("INSERT INTO DESTINATAIRE (DEST_CODE, DEST_RS) VALUES ('test','test')", AccesModules.ListeModule.ModulePrelevement.BDD)
                ' The probe row's identifier becomes the starting point; parseFichier adds one for
                ' each new destinataire. Example: a probe ID of 500 gives 501, then 502, to the
                ' next two new rows. These predicted values match the real ones only if the
                ' database assigns identities one after another and nothing else inserts in
                ' between.
                intIndiceDestinataireCourant = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(AccesModules.ListeModule.ModulePrelevement.BDD)
                'puis on le détruit
                BaseDeDonnees.ExecuterRequete("DELETE FROM DESTINATAIRE WHERE ID_DEST = " & intIndiceDestinataireCourant, AccesModules.ListeModule.ModulePrelevement.BDD)


                'On créé un enregistrement bidon, pour retrouver l'ID_DOM_max
                BaseDeDonnees.ExecuterRequete("INSERT INTO DOMICILIATION_DESTINATAIRE (DOD_CB, DOD_CG, DOD_COMPTE,DOD_CLERIB, DOD_AGENCE, ID_DEST) VALUES ('-1','-1','-1','-1','-1',-1)", AccesModules.ListeModule.ModulePrelevement.BDD)
                ' Works like the destinataire probe, with placeholder values and ID_DEST -1. Both
                ' probes run before the transaction is opened below, so their INSERT and DELETE
                ' are not part of it.
                intIndiceDomiciliationCourant = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(AccesModules.ListeModule.ModulePrelevement.BDD)
                'puis on le détruit
                BaseDeDonnees.ExecuterRequete("DELETE FROM DOMICILIATION_DESTINATAIRE WHERE DOD_CODE = " & intIndiceDomiciliationCourant, AccesModules.ListeModule.ModulePrelevement.BDD)

                ' Every AddRequeteTransaction call in parseFichier joins this transaction. It is
                ' committed at the end of parseFichier, or empty when the CSV header is refused.
                ' Only these two modules open it.
                BaseDeDonnees.OuvrirTransaction(AccesModules.ListeModule.ModulePrelevement.BDD)
        End Select

    End Sub

    ''' <summary>
    ''' Puts the shared state back to a blank run: new lists, new connection objects, and empty
    ''' report and recap lists in Main. It then loads the layout for the current module and purges
    ''' the four in-memory destinataire tables that parseFichier uses for its lookups.
    ''' </summary>
    Public Sub initialiserVariables()

        BaseDeDonnees.gstrCheminDonnees = Main.gstrCheminDonneesImp

        gstrCodeBic = Nothing
        gstrIBAN = Nothing
        gstrAgence = Nothing
        intEnrMandatsCrees = -1
        Liste_Enregistrements = New List(Of String)
        gIntMandatsCrees = 0
        gListeICSSocieteEnCours = New List(Of String)
        gListeRequetesInsertDomiciliations = New List(Of CLSRequeteInsert)
        gListeRequetesInsertRemises = New List(Of CLSRequeteInsert)
        ' New connection objects, not yet opened, replace those of the previous run.
        gConnexionBIC = New OleDbConnection
        import_SDD.gConnexionSwiftBicPlusIBAN = New OleDbConnection
        gConnexionBase = New OleDbConnection
        gListeEnregistrements = New List(Of String())
        Main.gRapport = New List(Of EntreeRapport)
        Main.gRecapitulatif = New List(Of clsRecapRapport)

        ' Runs after the resets above. It writes the table names and field layout for
        ' Main.gstrModuleImp into Main's shared fields.
        Renseigne_var_globales(Main.gstrModuleImp)

        BaseDeDonnees.objConnPREL.Close()

        ' These are the same four in-memory tables that parseFichier searches and adds to.
        ' parseFichier also purges one of them when adding a row to it fails.
        BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.PRE_DESTINATAIRE)
        BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.PRE_DOMICILIATION_DESTINATAIRE)
        BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.PRE_REPERE_DESTINATAIRE)
        BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.PRE_SOCIETE_DESTINATAIRE)

    End Sub


    ''' <summary>
    ''' Writes Main's layout fields for one module. gstrChampsBase lists the database columns and
    ''' gstrChampsFichier the file columns. Each Indice/Nbre pair gives the start and the width of
    ''' one block of columns: contact, bank, group, recurring or per-payment. A value of -1 means
    ''' the module has no such block. A module name not listed here leaves every field as it was.
    ''' </summary>
    Private Sub Renseigne_var_globales(ByVal strModule As String)
        Select Case strModule
            Case "Clients"
                Main.gstrNomTableCoord = "CLIENT"
                Main.gstrNomTableDom = "DOMICILIATION_CLIENT"
                Main.gstrNomTableSoc = "SOCIETE_CLIENT"
                Main.gstrNomTableRep = ""
                Main.gstrNomTableRem = "" 'pas de remises  pour les clients
                ' 14 columns: nine contact columns starting at 0, then five bank columns starting
                ' at 9 (DOC_CB to DOC_AGENCE).
                Main.gstrChampsBase = "CLI_CODE,CLI_RS,CLI_AD1,CLI_AD2,CLI_CP,CLI_VILLE,CLI_TEL,CLI_REFTIRE,CLI_SIREN,DOC_CB,DOC_CG,DOC_COMPTE,DOC_CLERIB,DOC_AGENCE".Split(",")
                Main.gstrChampsBaseRem = Nothing
                Main.gintNbreChampsBaseTotal = 14

                Main.gintIndiceChampsBaseCoord = 0
                Main.gintIndiceChampsBaseDom = 9
                Main.gintIndiceChampsBaseRep = -1
                Main.gintIndiceChampsBaseAuto = -1
                Main.gintIndiceChampsBaseBqe = -1
                Main.gintIndiceChampsBaseRem = -1

                Main.gintNbreChampsBaseCoord = 9
                Main.gintNbreChampsBaseDom = 5
                Main.gintNbreChampsBaseRep = -1
                Main.gintNbreChampsBaseBqe = -1
                Main.gintNbreChampsBaseRem = -1

                ' In the file, the bank block has two columns starting at 9 (DOC_RIB, DOC_AGENCE).
                ' The single RIB column becomes the four columns DOC_CB, DOC_CG, DOC_COMPTE and
                ' DOC_CLERIB. That is why 9 + 2 = 11 file fields map to 9 + 5 = 14 database
                ' fields.
                Main.gstrChampsFichier = "CLI_CODE,CLI_RS,CLI_AD1,CLI_AD2,CLI_CP,CLI_VILLE,CLI_TEL,CLI_REFTIRE,CLI_SIREN,DOC_RIB,DOC_AGENCE".Split(",")
                Main.gstrChampsFichierRem = Nothing
                Main.gintPositionChampRIBIBAN = 9
                Main.gintNbreChampsFichierTotal = 11

                Main.gintIndiceChampsFichierCoord = 0
                Main.gintIndiceChampsFichierDom = 9
                Main.gintIndiceChampsFichierRep = -1
                Main.gintIndiceChampsFichierAuto = -1
                Main.gintIndiceChampsFichierBqe = -1
                Main.gintIndiceChampsFichierRem = -1

                Main.gintNbreChampsFichierCoord = 9
                Main.gintNbreChampsFichierDom = 2
                Main.gintNbreChampsFichierRep = -1
                Main.gintNbreChampsFichierRem = -1


                Main.gstrChampId = "ID_CLIENT"
                Main.gstrChampIdDom = "DOC_CODE"

            ' The database side is identical to Bénéficiaires. The file has only three columns,
            ' with the IBAN at position 2, and every file block index and count is 0 rather than
            ' -1.
            Case "bénéficiaires depuis fichier BIC/IBAN"
                Main.gstrNomTableCoord = "BENEFICIAIRE"
                Main.gstrNomTableDom = "DOMICILIATION_BENEFICIAIRE"
                Main.gstrNomTableSoc = "SOCIETE_BENEFICIAIRE"
                Main.gstrNomTableRep = "REPERE_BENEFICIAIRE"
                Main.gstrNomTableRem = ""
                Main.gstrChampsBase = "BENEF_CODE,BENEF_RS,BENEF_AD1,BENEF_AD2,BENEF_CP,BENEF_VILLE,BENEF_TEL,DOB_CB,DOB_CG,DOB_COMPTE,DOB_CLERIB,DOB_AGENCE,BENEF_REPERE,BENEF_MONTANT,BENEF_MONNAIE,BENEF_LIBELLE,BENEF_REF".Split(",")
                Main.gstrChampsBaseRem = Nothing
                Main.gintNbreChampsBaseTotal = 17

                Main.gintIndiceChampsBaseCoord = 0
                Main.gintIndiceChampsBaseDom = 7
                Main.gintIndiceChampsBaseRep = 12
                Main.gintIndiceChampsBaseAuto = -1
                Main.gintIndiceChampsBaseBqe = -1
                Main.gintIndiceChampsBaseRem = -1

                Main.gintNbreChampsBaseCoord = 7
                Main.gintNbreChampsBaseDom = 5
                Main.gintNbreChampsBaseRep = 5
                Main.gintNbreChampsBaseBqe = -1
                Main.gintNbreChampsBaseRem = -1

                Main.gintPositionChampRIBIBAN = 2
                Main.gstrChampsFichier = "RAISON_SOCIALE,BIC,IBAN".Split(",")
                Main.gstrChampsFichierRem = Nothing
                Main.gintNbreChampsFichierTotal = 3

                Main.gintIndiceChampsFichierCoord = 0
                Main.gintIndiceChampsFichierDom = 0
                Main.gintIndiceChampsFichierRep = 0
                Main.gintIndiceChampsFichierAuto = -1
                Main.gintIndiceChampsFichierBqe = -1
                Main.gintIndiceChampsFichierRem = -1

                Main.gintNbreChampsFichierCoord = 0
                Main.gintNbreChampsFichierDom = 0
                Main.gintNbreChampsFichierRep = 0
                Main.gintNbreChampsFichierRem = -1


                Main.gstrChampId = "ID_BENEF"
                Main.gstrChampIdDom = "DOB_CODE"

            Case "Bénéficiaires"
                Main.gstrNomTableCoord = "BENEFICIAIRE"
                Main.gstrNomTableDom = "DOMICILIATION_BENEFICIAIRE"
                Main.gstrNomTableSoc = "SOCIETE_BENEFICIAIRE"
                Main.gstrNomTableRep = "REPERE_BENEFICIAIRE"
                Main.gstrNomTableRem = ""
                Main.gstrChampsBase = "BENEF_CODE,BENEF_RS,BENEF_AD1,BENEF_AD2,BENEF_CP,BENEF_VILLE,BENEF_TEL,DOB_CB,DOB_CG,DOB_COMPTE,DOB_CLERIB,DOB_AGENCE,BENEF_REPERE,BENEF_MONTANT,BENEF_MONNAIE,BENEF_LIBELLE,BENEF_REF".Split(",")
                Main.gstrChampsBaseRem = Nothing
                Main.gintNbreChampsBaseTotal = 17

                Main.gintIndiceChampsBaseCoord = 0
                Main.gintIndiceChampsBaseDom = 7
                Main.gintIndiceChampsBaseRep = 12
                Main.gintIndiceChampsBaseAuto = -1
                Main.gintIndiceChampsBaseBqe = -1
                Main.gintIndiceChampsBaseRem = -1

                Main.gintNbreChampsBaseCoord = 7
                Main.gintNbreChampsBaseDom = 5
                Main.gintNbreChampsBaseRep = 5
                Main.gintNbreChampsBaseBqe = -1
                Main.gintNbreChampsBaseRem = -1

                ' File blocks: contact at 0-6, RIB and agency at 7-8, then the five group columns
                ' BENEF_REPERE to BENEF_REF at 9-13, for 14 fields in all.
                Main.gstrChampsFichier = "BENEF_CODE,BENEF_RS,BENEF_AD1,BENEF_AD2,BENEF_CP,BENEF_VILLE,BENEF_TEL,DOB_RIB,DOB_AGENCE,BENEF_REPERE,BENEF_MONTANT,BENEF_MONNAIE,BENEF_LIBELLE,BENEF_REF".Split(",")
                Main.gstrChampsFichierRem = Nothing
                Main.gintPositionChampRIBIBAN = 7
                Main.gintNbreChampsFichierTotal = 14

                Main.gintIndiceChampsFichierCoord = 0
                Main.gintIndiceChampsFichierDom = 7
                Main.gintIndiceChampsFichierRep = 9
                Main.gintIndiceChampsFichierAuto = -1
                Main.gintIndiceChampsFichierBqe = -1
                Main.gintIndiceChampsFichierRem = -1

                Main.gintNbreChampsFichierCoord = 7
                Main.gintNbreChampsFichierDom = 2
                Main.gintNbreChampsFichierRep = 5
                Main.gintNbreChampsFichierRem = -1


                Main.gstrChampId = "ID_BENEF"
                Main.gstrChampIdDom = "DOB_CODE"

            Case "Destinataires"
                Main.gstrNomTableCoord = "DESTINATAIRE"
                Main.gstrNomTableDom = "DOMICILIATION_DESTINATAIRE"
                Main.gstrNomTableSoc = "SOCIETE_DESTINATAIRE"
                Main.gstrNomTableRep = "REPERE_DESTINATAIRE"
                Main.gstrNomTableRem = ""
                ' 23 columns: contact at 0-6 and bank at 7-11, then 11 columns from 12
                ' (DEST_REPERE to DEST_TOP_DATE). The recurring part of that block starts at 17
                ' with DEST_AUTO.
                Main.gstrChampsBase = "DEST_CODE,DEST_RS,DEST_AD1,DEST_AD2,DEST_CP,DEST_VILLE,DEST_TEL,DOD_CB,DOD_CG,DOD_COMPTE,DOD_CLERIB,DOD_AGENCE,DEST_REPERE,DEST_MONTANT,DEST_MONNAIE,DEST_LIBELLE,DEST_REF,DEST_AUTO,DEST_PERIODICITE,DEST_PREMIER_AVP,DEST_NB_AVP,DEST_FIN_AVP,DEST_TOP_DATE".Split(",")

                Main.gstrChampsBaseRem = Nothing
                Main.gintNbreChampsBaseTotal = 23

                Main.gintIndiceChampsBaseCoord = 0
                Main.gintIndiceChampsBaseDom = 7
                Main.gintIndiceChampsBaseRep = 12
                Main.gintIndiceChampsBaseAuto = 17
                Main.gintIndiceChampsBaseBqe = -1
                Main.gintIndiceChampsBaseRem = -1

                Main.gintNbreChampsBaseCoord = 7
                Main.gintNbreChampsBaseDom = 5
                Main.gintNbreChampsBaseRep = 11
                Main.gintNbreChampsBaseBqe = -1
                Main.gintNbreChampsBaseRem = -1

                ' 20 file columns, in the same order as the CSV header that parseFichier requires.
                ' The RIB is at 7 and the group block at 9-19, with DEST_AUTO at 14. The database
                ' has three more columns because DOD_RIB expands to four.
                Main.gstrChampsFichier = "DEST_CODE,DEST_RS,DEST_AD1,DEST_AD2,DEST_CP,DEST_VILLE,DEST_TEL,DOD_RIB,DOD_AGENCE,DEST_REPERE,DEST_MONTANT,DEST_MONNAIE,DEST_LIBELLE,DEST_REF,DEST_AUTO,DEST_PERIODICITE,DEST_PREMIER_AVP,DEST_NB_AVP,DEST_FIN_AVP,DEST_TOP_DATE".Split(",")
                Main.gstrChampsFichierRem = Nothing
                Main.gintPositionChampRIBIBAN = 7
                Main.gintNbreChampsFichierTotal = 20

                Main.gintIndiceChampsFichierCoord = 0
                Main.gintIndiceChampsFichierDom = 7
                Main.gintIndiceChampsFichierRep = 9
                Main.gintIndiceChampsFichierAuto = 14
                Main.gintIndiceChampsFichierBqe = -1
                Main.gintIndiceChampsFichierRem = -1

                Main.gintNbreChampsFichierCoord = 7
                Main.gintNbreChampsFichierDom = 2
                Main.gintNbreChampsFichierRep = 11
                Main.gintNbreChampsFichierRem = -1


                Main.gstrChampId = "ID_DEST"
                Main.gstrChampIdDom = "DOD_CODE"

            Case "Virements"
                Main.gstrNomTableCoord = "BENEFICIAIRE"
                Main.gstrNomTableDom = "DOMICILIATION_BENEFICIAIRE"
                Main.gstrNomTableSoc = "SOCIETE_BENEFICIAIRE"
                Main.gstrNomTableRep = ""
                Main.gstrNomTableRem = "VIREMENT"
                Main.gstrChampsBase = "BENEF_CODE,BENEF_RS,BENEF_AD1,BENEF_AD2,BENEF_CP,BENEF_VILLE,BENEF_TEL,DOB_CB,DOB_CG,DOB_COMPTE,DOB_CLERIB,DOB_AGENCE".Split(",")
                ' The per-payment list has its own indexing: BENEF_CODE at 0, copies of the
                ' contact and bank fields at 1-11, then five payment columns from 12 (VIR_MONTANT
                ' to VIR_EXECUTION). gintNbreChampsBaseTotal = 17 is the length of this list, not
                ' of gstrChampsBase, which has 12 entries.
                Main.gstrChampsBaseRem = "BENEF_CODE,VIR_RS,VIR_AD1,VIR_AD2,VIR_CP,VIR_VILLE,VIR_TEL,VIR_CB,VIR_CG,VIR_COMPTE,VIR_CLERIB,VIR_AGENCE,VIR_MONTANT,VIR_MONNAIE,VIR_LIBELLE,VIR_REF,VIR_EXECUTION".Split(",")
                Main.gintNbreChampsBaseTotal = 17

                Main.gintIndiceChampsBaseCoord = 0
                Main.gintIndiceChampsBaseDom = 7
                Main.gintIndiceChampsBaseRep = -1
                Main.gintIndiceChampsBaseAuto = -1
                Main.gintIndiceChampsBaseBqe = -1
                Main.gintIndiceChampsBaseRem = 12

                Main.gintNbreChampsBaseCoord = 7
                Main.gintNbreChampsBaseDom = 5
                Main.gintNbreChampsBaseRep = -1
                Main.gintNbreChampsBaseBqe = -1
                Main.gintNbreChampsBaseRem = 5

                Main.gstrChampsFichier = "BENEF_CODE,BENEF_RS,BENEF_AD1,BENEF_AD2,BENEF_CP,BENEF_VILLE,BENEF_TEL,DOB_RIB,DOB_AGENCE".Split(",")
                ' The file side works the same way: 14 per-payment fields with the payment block
                ' at 9-13, while gstrChampsFichier itself has only 9 entries.
                Main.gstrChampsFichierRem = "BENEF_CODE,VIR_RS,VIR_AD1,VIR_AD2,VIR_CP,VIR_VILLE,VIR_TEL,VIR_RIB,VIR_AGENCE,VIR_MONTANT,VIR_MONNAIE,VIR_LIBELLE,VIR_REF,VIR_EXECUTION".Split(",")
                Main.gintPositionChampRIBIBAN = 7
                Main.gintNbreChampsFichierTotal = 14

                Main.gintIndiceChampsFichierCoord = 0
                Main.gintIndiceChampsFichierDom = 7
                Main.gintIndiceChampsFichierRep = -1
                Main.gintIndiceChampsFichierAuto = -1
                Main.gintIndiceChampsFichierBqe = -1
                Main.gintIndiceChampsFichierRem = 9

                Main.gintNbreChampsFichierCoord = 7
                Main.gintNbreChampsFichierDom = 2
                Main.gintNbreChampsFichierRep = -1
                Main.gintNbreChampsFichierRem = 5

                Main.gstrChampId = "ID_BENEF"
                Main.gstrChampIdDom = "DOB_CODE"
                ' Only Virements, Prélèvements and Effets set gstrChampNumRem. The other modules
                ' leave the value from an earlier run in place.
                Main.gstrChampNumRem = "REV_NUM"

            Case "Prélèvements"

                Main.gstrNomTableCoord = "DESTINATAIRE"
                Main.gstrNomTableDom = "DOMICILIATION_DESTINATAIRE"
                Main.gstrNomTableSoc = "SOCIETE_DESTINATAIRE"
                Main.gstrNomTableRep = ""
                Main.gstrNomTableRem = "PRELEVEMENT"
                Main.gstrChampsBase = "DEST_CODE,DEST_RS,DEST_AD1,DEST_AD2,DEST_CP,DEST_VILLE,DEST_TEL,DOD_CB,DOD_CG,DOD_COMPTE,DOD_CLERIB,DOD_AGENCE".Split(",")
                ' Follows the Virements pattern, using DESTINATAIRE and PRELEVEMENT. The 14-field
                ' per-payment file list is exactly the CSV header that parseFichier requires for
                ' this module.
                Main.gstrChampsBaseRem = "DEST_CODE,PRE_RS,PRE_AD1,PRE_AD2,PRE_CP,PRE_VILLE,PRE_TEL,PRE_CB,PRE_CG,PRE_COMPTE,PRE_CLERIB,PRE_AGENCE,PRE_MONTANT,PRE_MONNAIE,PRE_LIBELLE,PRE_REF,PRE_EXECUTION".Split(",")
                Main.gintNbreChampsBaseTotal = 17

                Main.gintIndiceChampsBaseCoord = 0
                Main.gintIndiceChampsBaseDom = 7
                Main.gintIndiceChampsBaseRep = -1
                Main.gintIndiceChampsBaseAuto = -1
                Main.gintIndiceChampsBaseBqe = -1
                Main.gintIndiceChampsBaseRem = 12

                Main.gintNbreChampsBaseCoord = 7
                Main.gintNbreChampsBaseDom = 5
                Main.gintNbreChampsBaseRep = -1
                Main.gintNbreChampsBaseBqe = -1
                Main.gintNbreChampsBaseRem = 5

                Main.gintPositionChampRIBIBAN = 7
                Main.gstrChampsFichier = "DEST_CODE,DEST_RS,DEST_AD1,DEST_AD2,DEST_CP,DEST_VILLE,DEST_TEL,DOD_RIB,DOD_AGENCE".Split(",")
                Main.gstrChampsFichierRem = "DEST_CODE,PRE_RS,PRE_AD1,PRE_AD2,PRE_CP,PRE_VILLE,PRE_TEL,PRE_RIB,PRE_AGENCE,PRE_MONTANT,PRE_MONNAIE,PRE_LIBELLE,PRE_REF,PRE_EXECUTION".Split(",")
                Main.gintNbreChampsFichierTotal = 14

                Main.gintIndiceChampsFichierCoord = 0
                Main.gintIndiceChampsFichierDom = 7
                Main.gintIndiceChampsFichierRep = -1
                Main.gintIndiceChampsFichierAuto = -1
                Main.gintIndiceChampsFichierBqe = -1
                Main.gintIndiceChampsFichierRem = 9

                Main.gintNbreChampsFichierCoord = 7
                Main.gintNbreChampsFichierDom = 2
                Main.gintNbreChampsFichierRep = -1
                Main.gintNbreChampsFichierRem = 5

                Main.gstrChampId = "ID_DEST"
                Main.gstrChampIdDom = "DOD_CODE"
                Main.gstrChampNumRem = "REP_NUM"

            Case "Effets"
                Main.gstrNomTableCoord = "CLIENT"
                Main.gstrNomTableDom = "DOMICILIATION_CLIENT"
                Main.gstrNomTableSoc = "SOCIETE_CLIENT"
                Main.gstrNomTableRep = ""
                Main.gstrNomTableRem = "EFFET"
                Main.gstrChampsBase = "CLI_CODE,CLI_RS,CLI_AD1,CLI_AD2,CLI_CP,CLI_VILLE,CLI_TEL,CLI_REFTIRE,CLI_SIREN,DOC_CB,DOC_CG,DOC_COMPTE,DOC_CLERIB,DOC_AGENCE".Split(",")
                ' 20 per-payment columns: contact and bank copies at 0-13, then six columns from
                ' 14 (EFF_MONTANT, EFF_MONNAIE, EFF_ACCEPT, EFF_REFTIREUR, EFF_CREATION,
                ' EFF_ECHEANCE).
                Main.gstrChampsBaseRem = "CLI_CODE,EFF_RS,EFF_AD1,EFF_AD2,EFF_CP,EFF_VILLE,EFF_TEL,EFF_REFTIRE,EFF_SIREN,EFF_CB,EFF_CG,EFF_COMPTE,EFF_CLERIB,EFF_AGENCE,EFF_MONTANT,EFF_MONNAIE,EFF_ACCEPT,EFF_REFTIREUR,EFF_CREATION,EFF_ECHEANCE".Split(",")
                Main.gintNbreChampsBaseTotal = 20

                Main.gintIndiceChampsBaseCoord = 0
                Main.gintIndiceChampsBaseDom = 9
                Main.gintIndiceChampsBaseRep = -1
                Main.gintIndiceChampsBaseAuto = -1
                Main.gintIndiceChampsBaseBqe = -1
                Main.gintIndiceChampsBaseRem = 14

                Main.gintNbreChampsBaseCoord = 9
                Main.gintNbreChampsBaseDom = 5
                Main.gintNbreChampsBaseRep = -1
                Main.gintNbreChampsBaseBqe = -1
                Main.gintNbreChampsBaseRem = 6

                Main.gintPositionChampRIBIBAN = 9
                Main.gstrChampsFichier = "CLI_CODE,CLI_RS,CLI_AD1,CLI_AD2,CLI_CP,CLI_VILLE,CLI_TEL,CLI_REFTIRE,CLI_SIREN,DOC_RIB,DOC_AGENCE".Split(",")
                ' 17 file fields. The six-column block starts at 11 here because EFF_RIB at 9 is a
                ' single field in the file.
                Main.gstrChampsFichierRem = "CLI_CODE,EFF_RS,EFF_AD1,EFF_AD2,EFF_CP,EFF_VILLE,EFF_TEL,EFF_REFTIRE,EFF_SIREN,EFF_RIB,EFF_AGENCE,EFF_MONTANT,EFF_MONNAIE,EFF_ACCEPT,EFF_REFTIREUR,EFF_CREATION,EFF_ECHEANCE".Split(",")
                Main.gintNbreChampsFichierTotal = 17

                Main.gintIndiceChampsFichierCoord = 0
                Main.gintIndiceChampsFichierDom = 9
                Main.gintIndiceChampsFichierRep = -1
                Main.gintIndiceChampsFichierAuto = -1
                Main.gintIndiceChampsFichierBqe = -1
                Main.gintIndiceChampsFichierRem = 11

                Main.gintNbreChampsFichierCoord = 9
                Main.gintNbreChampsFichierDom = 2
                Main.gintNbreChampsFichierRep = -1
                Main.gintNbreChampsFichierRem = 6
                Main.gstrChampId = "ID_CLIENT"
                Main.gstrChampIdDom = "DOC_CODE"
                Main.gstrChampNumRem = "REE_NUM"
        End Select

    End Sub

#Region "IMPORT SDD"
    ''' <summary>
    ''' Reads the import file line by line and turns each accepted debit line into a report entry
    ''' and database changes. After the loop it adds the recap counts, commits the transaction and
    ''' writes the report. A type code is cut from each line: "03" sets the execution date used by
    ''' later lines, and "06" is a debit line. Within the shared transaction a line resolves or
    ''' creates, in order: the destinataire, its company link, its domiciliation, its group and its
    ''' PRELEVEMENT row. Each step needs the identifiers from the steps before it.
    ''' </summary>
    Public Function parseFichier(ByRef FormAttenteImport As FormAttenteUtilisateur) As String
        Main.gListeDizainesDejaInscritesEnProgression = New List(Of Integer)
        'Declaration des Variables 
        gListeEnregistrements = New List(Of String())
        Dim liste As New List(Of String)

        ' Counters for the recap lines. intNbDomExistantes goes up once per domiciliation queued
        ' for insert, and intRepExistants once per group queued.
        Dim strDateFichier As String = Nothing
        Dim intNbDest As Integer = 0
        Dim intRepExistants As Integer = 0
        Dim intNbDomExistantes As Integer = 0
        Dim intNbEnrMtx As Integer = 0
        Dim intNbSoc As Integer = 0

        'Pour le parcourt du fichier
        Try

            'Variable permettant de "stocker les enregistrements"
            Dim strLgEnCoursTrt As String

            'Pour la boucle de lecture
            Dim bPremiereLigne As Boolean = True


            Dim currentLine As Integer

            'on compte le nombre de lignes dans le fichier d'imput pour l'evolution de la progression
            Dim totalNombreLignesFichier As Integer
            ' The file is read once here only to count its lines, so progress can be scaled. An
            ' empty file gives 0, and the While below never runs.
            totalNombreLignesFichier = getNbLignesFichier(Main.gstrCheminCompletFichierImport)

            FormAttenteImport.clsDonneesUtilisateur.textLabelActionEnCours = "Analyse du fichier à importer : " & totalNombreLignesFichier & " lignes"
            FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)


            Dim StreamReaderLectureFicher As IO.StreamReader
            ' Read with Encoding.Default. Each line goes through ReplaceAccent before any parsing
            ' or header comparison.
            StreamReaderLectureFicher = New IO.StreamReader(Main.gstrCheminCompletFichierImport, System.Text.Encoding.Default)
            Try
                ' Starting at -1 makes the first line index 0. That matches the header tests in
                ' parseAVP (rap.intIndexLigne = 0) and at the currentLine = 0 check below.
                currentLine = -1
                While StreamReaderLectureFicher.Peek <> -1
                    currentLine += 1
                    General.evoluerProgression(currentLine, totalNombreLignesFichier, FormAttenteImport)
                    ' Each line gets a new report entry, marked correct until a step fails. The
                    ' entry reaches Main.gRapport only for debit lines other than the CSV header.
                    Dim tmpEntrerRapport As New EntreeRapport
                    tmpEntrerRapport.nomFichier = Main.gstrCheminCompletFichierImport
                    tmpEntrerRapport.isCorrect = True
                    'ligne courante du fichier
                    strLgEnCoursTrt = TurboDLL.General.ReplaceAccent(StreamReaderLectureFicher.ReadLine)

                    'si C'est la 1ere ligne du fichier
                    If bPremiereLigne Then
                        bPremiereLigne = False
                        ' Only the first line of a CSV is checked, and only for Destinataires and
                        ' Prélèvements. Spaces are removed and the text is uppercased, so
                        ' "dest_code; dest_rs;..." passes. Any missing, extra or reordered column
                        ' fails.
                        If Main.gstrExtFichierSource.ToUpper = ".CSV" Then
                            If Main.gstrModuleImp = "Destinataires" Then
                                If strLgEnCoursTrt.Replace(" ", "").Trim.ToUpper <> "DEST_CODE;DEST_RS;DEST_AD1;DEST_AD2;DEST_CP;DEST_VILLE;DEST_TEL;DOD_RIB;DOD_AGENCE;DEST_REPERE;DEST_MONTANT;DEST_MONNAIE;DEST_LIBELLE;DEST_REF;DEST_AUTO;DEST_PERIODICITE;DEST_PREMIER_AVP;DEST_NB_AVP;DEST_FIN_AVP;DEST_TOP_DATE" Then
                                    ' Returns before any query is queued; the empty transaction
                                    ' is committed and the BIC connection closed.
                                    ' The Finally below still closes the reader.
                                    BaseDeDonnees.CommitTransaction(AccesModules.ListeModule.ModulePrelevement.BDD)
                                    If import_SDD.gConnexionBIC.State = ConnectionState.Open Then import_SDD.gConnexionBIC.Close()
                                    Return "Le format CSV du fichier d'import n'est pas correct"
                                End If
                            ElseIf Main.gstrModuleImp = "Prélèvements" Then
                                If strLgEnCoursTrt.Replace(" ", "").Trim.ToUpper <> "DEST_CODE;PRE_RS;PRE_AD1;PRE_AD2;PRE_CP;PRE_VILLE;PRE_TEL;PRE_RIB;PRE_AGENCE;PRE_MONTANT;PRE_MONNAIE;PRE_LIBELLE;PRE_REF;PRE_EXECUTION" Then
                                    BaseDeDonnees.CommitTransaction(AccesModules.ListeModule.ModulePrelevement.BDD)
                                    If import_SDD.gConnexionBIC.State = ConnectionState.Open Then import_SDD.gConnexionBIC.Close()
                                    Return "Le format CSV du fichier d'import n'est pas correct"
                                End If
                            End If
                        End If
                    End If
                    'Récupération du type de ligne traitée
                    Dim strTypeLg As String = TurboDLL.General.CutString(strLgEnCoursTrt, 2)

                    ' A CSV has no type code, so every CSV line, the header included, is handled
                    ' as a "06" debit line. The header is then skipped by parseAVP and by the
                    ' currentLine = 0 test.
                    If Main.gstrExtFichierSource.ToUpper = ".CSV" Then strTypeLg = "06"

                    'Récupération du num CIC en cas de multisocités
                    Dim strNumCICCourant As String = String.Empty


                    Select Case strTypeLg
                        ' Sets strDateFichier for all later lines of a fixed-width file. A "06"
                        ' line that comes before any "03" line sees Nothing.
                        Case "03" 'Ligne en-tête Emetteur
                            'Récupération de la date du fichier de mouvements
                            strDateFichier = ConversionDate(TurboDLL.General.CutString(strLgEnCoursTrt, 25, 5))

                        Case "06" 'Ligne Avant premiere prélèvement

                            ' h collects the parsed values under database column names. For a
                            ' fixed-width file, PRE_EXECUTION is preset from the "03" line and
                            ' parseAVP fills in the rest.
                            Dim h As New Hashtable
                            tmpEntrerRapport.intIndexLigne = currentLine
                            If Main.gstrExtFichierSource.ToUpper <> ".CSV" Then h("PRE_EXECUTION") = strDateFichier
                            parseAVP(strLgEnCoursTrt, tmpEntrerRapport, h)
                            ' Skips the CSV header line. The first line of a fixed-width file is
                            ' processed like any other.
                            If Not (Main.gstrExtFichierSource.ToUpper = ".CSV" AndAlso currentLine = 0) Then
                                If Not tmpEntrerRapport.isCorrect Then
                                    ' A line that parseAVP rejected is reported with its messages
                                    ' and makes no database change.
                                    Main.gRapport.Add(tmpEntrerRapport)
                                Else
                                    ' The four RIB parts are joined back into one 23-character
                                    ' string for the report's IBAN column.
                                    tmpEntrerRapport.IBAN = h("DOD_CB") & h("DOD_CG") & h("DOD_COMPTE") & h("DOD_CLERIB")
                                    tmpEntrerRapport.raisonSociale = h("DEST_RS")
                                    tmpEntrerRapport.commentaire = "Traitement correct"
                                    tmpEntrerRapport.isCorrect = True


                                    Dim strIdDestCourant As Integer = -1
                                    Dim strIdDomCourant As Integer = -1

                                    Dim bDestinataireNouveau As Boolean = False

                                    'Cette table ne contient pas de doublon (DEST_CODE est unique)

                                    Dim drvDestinataire As DataRowView = BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {h("DEST_CODE")}, {"DEST_CODE"}, BaseDeDonnees.ListeBDDMemoire.PRE_DESTINATAIRE)
                                    If IsNothing(drvDestinataire) Then
                                        'Destinataire pas encore existant en base
                                        bDestinataireNouveau = True
                                        intNbDest += 1
                                        ' Incremented before use, so it equals the identity the
                                        ' queued INSERT is expected to receive (see the probe in
                                        ' chargerDataView).
                                        intIndiceDestinataireCourant = intIndiceDestinataireCourant + 1

                                        tmpEntrerRapport.listeMessages.Add("Ajout du code destinataire")
                                        'ajout du code destinataire
                                        Dim requeteInsertDest As New CLSRequeteInsert("DESTINATAIRE")
                                        ' The third argument is a length passed to
                                        ' CLSRequeteInsert. The values 20, 24, 32, 5, 27 and 20
                                        ' match the CutString limits that parseAVP applies to the
                                        ' CSV columns.
                                        requeteInsertDest.add("DEST_CODE", h("DEST_CODE"), 20)
                                        requeteInsertDest.add("DEST_RS", h("DEST_RS"), 24)
                                        requeteInsertDest.add("DEST_AD1", h("DEST_AD1"), 32)
                                        requeteInsertDest.add("DEST_AD2", h("DEST_AD2"), 32)
                                        requeteInsertDest.add("DEST_CP", h("DEST_CP"), 5)
                                        requeteInsertDest.add("DEST_VILLE", h("DEST_VILLE"), 27)
                                        requeteInsertDest.add("DEST_TEL", h("DEST_TEL"), 20)

                                        ' A failed AddRequeteTransaction marks the line incorrect,
                                        ' but processing goes on. The in-memory row and the
                                        ' company link are still added using the predicted ID.
                                        If Not BaseDeDonnees.AddRequeteTransaction(requeteInsertDest.ToRequeteString(True, False), AccesModules.ListeModule.ModulePrelevement.BDD, True) Then
                                            tmpEntrerRapport.isCorrect = False
                                            tmpEntrerRapport.listeMessages.Add("Erreur lors de l'insertion du destinataire")
                                        End If

                                        'on recupere l'ID du dernier ajout via les données de la table memoire
                                        strIdDestCourant = intIndiceDestinataireCourant

                                        ' Records the new destinataire under its predicted ID so
                                        ' later lines of the file find it.
                                        If Not BaseDeDonnees.InsertionDonneesMemoire({"ID_DEST", "DEST_CODE", "DEST_RS"}, {intIndiceDestinataireCourant, h("DEST_CODE"), h("DEST_CODE")}, BaseDeDonnees.ListeBDDMemoire.PRE_DESTINATAIRE) Then BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.PRE_DESTINATAIRE)

                                        'Gestion de l'appartenance à la société en cours
                                        Dim requeteInsertDestSoc As New CLSRequeteInsert("SOCIETE_DESTINATAIRE")
                                        ' Every new destinataire is linked to the company being
                                        ' imported into, Main.gstrNumSocImp.
                                        requeteInsertDestSoc.addInteger("SOC_CODE", Main.gstrNumSocImp)
                                        requeteInsertDestSoc.addInteger("ID_DEST", intIndiceDestinataireCourant)

                                        If Not BaseDeDonnees.AddRequeteTransaction(requeteInsertDestSoc.ToRequeteString(False, False), AccesModules.ListeModule.ModulePrelevement.BDD, True) Then
                                            tmpEntrerRapport.isCorrect = False
                                            tmpEntrerRapport.listeMessages.Add("Erreur lors du rattachement du destinataire à la société")
                                        Else
                                            tmpEntrerRapport.listeMessages.Add("Rattachement à la société '" & Main.gstrNomSocieteImport & "'")
                                            intNbSoc += 1
                                        End If


                                        ' Recorded so the existing-destinataire branch below does
                                        ' not link the same pair a second time during this run.
                                        If Not BaseDeDonnees.InsertionDonneesMemoire({"ID_DEST", "SOC_CODE"}, {strIdDestCourant, Main.gstrNumSocImp}, BaseDeDonnees.ListeBDDMemoire.PRE_SOCIETE_DESTINATAIRE) Then BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.PRE_SOCIETE_DESTINATAIRE)
                                    Else
                                        'Destinataire déjà inscrit en base
                                        strIdDestCourant = drvDestinataire.Item("ID_DEST")
                                        tmpEntrerRapport.listeMessages.Add("Destinataire déjà existant")

                                        Dim strRequeteUpdateDest As String = String.Empty

                                        Dim requeteUpdatetDest As New CLSRequeteUpdate("DESTINATAIRE")
                                        requeteUpdatetDest.add("DEST_RS", h("DEST_RS"), 24)
                                        requeteUpdatetDest.add("DEST_AD1", h("DEST_AD1"), 32)
                                        requeteUpdatetDest.add("DEST_AD2", h("DEST_AD2"), 32)
                                        requeteUpdatetDest.add("DEST_CP", h("DEST_CP"), 5)
                                        requeteUpdatetDest.add("DEST_VILLE", h("DEST_VILLE"), 27)
                                        requeteUpdatetDest.add("DEST_TEL", h("DEST_TEL"), 20)
                                        requeteUpdatetDest.addWhereInteger("ID_DEST", strIdDestCourant)

                                        If Not BaseDeDonnees.AddRequeteTransaction(requeteUpdatetDest.toRequeteString(True, True), AccesModules.ListeModule.ModulePrelevement.BDD, True) Then
                                            tmpEntrerRapport.isCorrect = False
                                            tmpEntrerRapport.listeMessages.Add("Erreur lors de la mise à jour des coordonnées du destinataire")
                                        End If

                                        'on recupere des données de la table memoire
                                        If IsNothing(BaseDeDonnees.RecupererDonneesDataRowMemoire({Main.gstrNumSocImp, strIdDestCourant}, {"SOC_CODE", "ID_DEST"}, BaseDeDonnees.ListeBDDMemoire.PRE_SOCIETE_DESTINATAIRE)) Then
                                            'Gestion de l'appartenance à la société en cours
                                            Dim requeteInsertDestSoc As New CLSRequeteInsert("SOCIETE_DESTINATAIRE")
                                            requeteInsertDestSoc.addInteger("SOC_CODE", Main.gstrNumSocImp)
                                            requeteInsertDestSoc.addInteger("ID_DEST", strIdDestCourant)

                                            If Not BaseDeDonnees.AddRequeteTransaction(requeteInsertDestSoc.ToRequeteString(False, False), AccesModules.ListeModule.ModulePrelevement.BDD, True) Then
                                                tmpEntrerRapport.isCorrect = False
                                                tmpEntrerRapport.listeMessages.Add("Erreur lors du rattachement du destinataire à la société '" & Main.gstrNomSocieteImport & "'")
                                            Else
                                                tmpEntrerRapport.listeMessages.Add("Rattachement à la société '" & Main.gstrNomSocieteImport & "'")
                                                intNbSoc += 1
                                            End If

                                            If Not BaseDeDonnees.InsertionDonneesMemoire({"ID_DEST", "SOC_CODE"}, {strIdDestCourant, Main.gstrNumSocImp}, BaseDeDonnees.ListeBDDMemoire.PRE_SOCIETE_DESTINATAIRE) Then BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.PRE_SOCIETE_DESTINATAIRE)

                                        End If


                                    End If

                                    'Gestion domiciliation
                                    Dim bDomiciliationNouvelle As Boolean = False

                                    'DOMICILIATION

                                    'Attention on ne traite pas les changements de domiciliations : le second RIB sera insérer. Par contre le test d'unicité permet de ne pas
                                    'ajouter un deuxième fois ce RIB

                                    If bDestinataireNouveau Then bDomiciliationNouvelle = True
                                    ' A new destinataire always gets a new domiciliation. For an
                                    ' existing one, the lookup uses only DOD_CB, DOD_CG and
                                    ' DOD_COMPTE, not ID_DEST. A matching account is therefore
                                    ' reused even if another destinataire recorded it.
                                    ' drvDestinataire now holds that domiciliation row.
                                    If Not bDestinataireNouveau Then
                                        drvDestinataire = BaseDeDonnees.RecupererDonneesDataRowMemoire({h("DOD_CB"), h("DOD_CG"), h("DOD_COMPTE")}, {"DOD_CB", "DOD_CG", "DOD_COMPTE"}, BaseDeDonnees.ListeBDDMemoire.PRE_DOMICILIATION_DESTINATAIRE)
                                        If IsNothing(drvDestinataire) Then bDomiciliationNouvelle = True
                                    End If
                                    If bDomiciliationNouvelle Then
                                        'domiciliation pas encore existante
                                        tmpEntrerRapport.listeMessages.Add("Ajout de la domiciliation")

                                        ' Predicted DOD_CODE, following the same rule as the
                                        ' destinataire identifier.
                                        intIndiceDomiciliationCourant = intIndiceDomiciliationCourant + 1
                                        intNbDomExistantes = intNbDomExistantes + 1


                                        Dim requeteInsertDom As New CLSRequeteInsert("DOMICILIATION_DESTINATAIRE")
                                        requeteInsertDom.addInteger("ID_DEST", strIdDestCourant)
                                        requeteInsertDom.add("DOD_CB", h("DOD_CB"), 5)
                                        requeteInsertDom.add("DOD_CG", h("DOD_CG"), 5)
                                        requeteInsertDom.add("DOD_COMPTE", h("DOD_COMPTE"), 11)
                                        ' Quotes are removed from the agency text before it goes
                                        ' into the query.
                                        requeteInsertDom.add("DOD_AGENCE", h("PRE_AGENCE").ToString.Replace("'", ""), 24)
                                        requeteInsertDom.add("DOD_CLERIB", h("DOD_CLERIB"), 2)

                                        If Not BaseDeDonnees.AddRequeteTransaction(requeteInsertDom.ToRequeteString(False, False), AccesModules.ListeModule.ModulePrelevement.BDD, True) Then
                                            tmpEntrerRapport.isCorrect = False
                                            tmpEntrerRapport.listeMessages.Add("Erreur lors de l'insertion de la domiciliation")
                                        End If
                                        'on lit la donnée dans la table memoire
                                        strIdDomCourant = intIndiceDomiciliationCourant

                                        ' Recorded so a later line with the same account reuses
                                        ' this DOD_CODE instead of inserting the account again.
                                        If Not BaseDeDonnees.InsertionDonneesMemoire({"DOD_CODE", "DOD_CB", "DOD_CG", "DOD_COMPTE"}, {intIndiceDomiciliationCourant, h("DOD_CB"), h("DOD_CG"), h("DOD_COMPTE")}, BaseDeDonnees.ListeBDDMemoire.PRE_DOMICILIATION_DESTINATAIRE) Then BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.PRE_DOMICILIATION_DESTINATAIRE)
                                    Else
                                        'domiciliation déjà existante
                                        strIdDomCourant = drvDestinataire.Item("DOD_CODE")
                                        tmpEntrerRapport.listeMessages.Add("Domiciliation déjà existante")
                                    End If

                                    'Gestion repere
                                    'valable uniquement pour les destinataires
                                    If Main.gstrExtFichierSource = ".CSV" AndAlso Main.gstrModuleImp = "Destinataires" Then
                                        drvDestinataire = BaseDeDonnees.RecupererDonneesDataRowMemoire({strIdDestCourant, strIdDomCourant, h("DEST_REPERE")}, {"ID_DEST", "DOD_CODE", "DEST_REPERE"}, BaseDeDonnees.ListeBDDMemoire.PRE_REPERE_DESTINATAIRE)

                                        ' A group is new when no in-memory row has the same
                                        ' ID_DEST, DOD_CODE and DEST_REPERE. An empty DEST_REPERE
                                        ' never creates a group.
                                        Dim bRepNouveau As Boolean = IsNothing(drvDestinataire) AndAlso h("DEST_REPERE") <> String.Empty
                                        If bRepNouveau Then
                                            intRepExistants = intRepExistants + 1
                                            Dim requeteInsertRep As New CLSRequeteInsert("REPERE_DESTINATAIRE")
                                            requeteInsertRep.addInteger("ID_DEST", strIdDestCourant)
                                            requeteInsertRep.addInteger("DOD_CODE", strIdDomCourant)
                                            requeteInsertRep.add("DEST_REPERE", h("DEST_REPERE"), 10)
                                            ' Inside this branch the module is always
                                            ' Destinataires, so the If picks h("DEST_MONTANT"),
                                            ' which is CSV column 10.
                                            requeteInsertRep.addMontant("DEST_MONTANT", If(Main.gstrModuleImp = "Prélèvements", h("PRE_MONTANT"), h("DEST_MONTANT")))
                                            requeteInsertRep.add("DEST_MONNAIE", "E", 0)
                                            requeteInsertRep.add("DEST_LIBELLE", If(IsNothing(h("PRE_LIBELLE")), "", h("PRE_LIBELLE").ToString), 31)
                                            requeteInsertRep.add("DEST_REF", If(IsNothing(h("PRE_REF")), "", h("PRE_REF").ToString), 12)

                                            ' DEST_AUTO is True only for the text "-1". Any other
                                            ' value, an empty or padded column included, gives
                                            ' False.
                                            requeteInsertRep.addBoolean("DEST_AUTO", If(h("DEST_AUTO") = "-1", "True", "False"))
                                            requeteInsertRep.addInteger("DEST_PERIODICITE", h("DEST_PERIODICITE"))
                                            requeteInsertRep.addDate("DEST_PREMIER_AVP", h("DEST_PREMIER_AVP"))
                                            requeteInsertRep.addInteger("DEST_NB_AVP", h("DEST_NB_AVP"), "0")
                                            requeteInsertRep.addDate("DEST_FIN_AVP", h("DEST_FIN_AVP"))
                                            requeteInsertRep.addDate("DEST_TOP_DATE", h("DEST_TOP_DATE"))


                                            If Not BaseDeDonnees.AddRequeteTransaction(requeteInsertRep.ToRequeteString(True, False), AccesModules.ListeModule.ModulePrelevement.BDD, True) Then
                                                tmpEntrerRapport.isCorrect = False
                                                tmpEntrerRapport.listeMessages.Add("Erreur lors de l'insertion du destinataire dans son groupe")
                                            End If


                                            If Not BaseDeDonnees.InsertionDonneesMemoire({"ID_DEST", "DOD_CODE", "DEST_REPERE"}, {strIdDestCourant, strIdDomCourant, h("DEST_REPERE")}, BaseDeDonnees.ListeBDDMemoire.PRE_REPERE_DESTINATAIRE) Then BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.PRE_REPERE_DESTINATAIRE)

                                        End If
                                    End If


                                    '***************************************************
                                    'PRELEVEMENT
                                    '***************************************************
                                    If Main.gstrModuleImp = "Prélèvements" Then
                                        'Gestion du prélèvement
                                        tmpEntrerRapport.listeMessages.Add("Ajout du prélèvement")
                                        ' Every accepted line of a Prélèvements import adds one
                                        ' PRELEVEMENT row, even when its destinataire and
                                        ' domiciliation already existed.
                                        intNbEnrMtx = intNbEnrMtx + 1

                                        Dim strPrelDestRS As String = h("DEST_CODE")
                                        ' PRE_RS falls back to DEST_CODE when the line has no
                                        ' name. For a fixed-width line, DEST_RS is already a copy
                                        ' of DEST_CODE.
                                        If h.ContainsKey("DEST_RS") AndAlso h("DEST_RS") <> String.Empty Then strPrelDestRS = h("DEST_RS")

                                        Dim requeteInsertPrel As New CLSRequeteInsert("PRELEVEMENT")
                                        requeteInsertPrel.addInteger("SOC_CODE", Main.gstrNumSocImp)
                                        requeteInsertPrel.addInteger("DOD_CODE", strIdDomCourant)
                                        requeteInsertPrel.add("DEST_CODE", h("DEST_CODE"), 20)
                                        requeteInsertPrel.addInteger("ID_DEST", strIdDestCourant)
                                        requeteInsertPrel.addMontant("PRE_MONTANT", h("PRE_MONTANT"))
                                        requeteInsertPrel.add("PRE_MONNAIE", "E", 0)
                                        requeteInsertPrel.add("PRE_LIBELLE", h("PRE_LIBELLE"), 31)
                                        requeteInsertPrel.add("PRE_REF", h("PRE_REF"), 12)
                                        ' For a CSV, strDateFichier stays Nothing. In VB, Nothing
                                        ' <> String.Empty is False for strings, so the If takes
                                        ' h("PRE_EXECUTION") from CSV column 13. A fixed-width
                                        ' file uses the date from its "03" line.
                                        requeteInsertPrel.addDate("PRE_EXECUTION", If(strDateFichier <> String.Empty, strDateFichier, h("PRE_EXECUTION")))
                                        requeteInsertPrel.add("PRE_RS", strPrelDestRS, 24)
                                        requeteInsertPrel.add("PRE_CB", h("DOD_CB"), 5)
                                        requeteInsertPrel.add("PRE_CG", h("DOD_CG"), 5)
                                        requeteInsertPrel.add("PRE_COMPTE", h("DOD_COMPTE"), 11)
                                        requeteInsertPrel.add("PRE_CLERIB", h("DOD_CLERIB"), 2)
                                        requeteInsertPrel.add("PRE_AGENCE", h("PRE_AGENCE"), 24)

                                        If Not BaseDeDonnees.AddRequeteTransaction(requeteInsertPrel.ToRequeteString(False, False), AccesModules.ListeModule.ModulePrelevement.BDD, True) Then
                                            tmpEntrerRapport.isCorrect = False
                                            tmpEntrerRapport.listeMessages.Add("Erreur lors de l'insertion du prélèvement")
                                        End If
                                    End If
                                    '***************************************************
                                    Main.gRapport.Add(tmpEntrerRapport)
                                    tmpEntrerRapport = New EntreeRapport


                                End If
                            End If

                    End Select
                End While
            Finally
                ' Disposes the reader in every case, including the early return on a refused
                ' header and an exception from a line.
                If StreamReaderLectureFicher IsNot Nothing Then
                    DirectCast(StreamReaderLectureFicher, IDisposable).Dispose()
                End If
            End Try


        Catch ex As Exception
            ' Any exception, including one raised from parseAVP, ends the whole loop here. Lines
            ' already handled stay in the transaction and are committed below along with the
            ' recap.
            AddErreurSev2ToLog("Erreur bloquante : " & ex.Message & ex.StackTrace)
        End Try
        'traitement prélèvement
        Main.gRecapitulatif.Add(New clsRecapRapport("Nombre de destinataires insérés", intNbDest))
        Main.gRecapitulatif.Add(New clsRecapRapport("Nombre de rattachements à la société cible ", intNbSoc))
        Main.gRecapitulatif.Add(New clsRecapRapport("Nombre de domiciliations insérése", intNbDomExistantes))
        Main.gRecapitulatif.Add(New clsRecapRapport("Nombre de prélèvements insérés", intNbEnrMtx))
        Main.gRecapitulatif.Add(New clsRecapRapport("Nombre de groupes créés", intRepExistants))
        ' Commits after the loop and before the report is written.
        BaseDeDonnees.CommitTransaction(AccesModules.ListeModule.ModulePrelevement.BDD)
        ecrireRapport(FormAttenteImport)

        'On termine la connexion OLE
        If import_SDD.gConnexionBIC.State = ConnectionState.Open Then
            import_SDD.gConnexionBIC.Close()
        End If
        Return "OK"
    End Function

    ''' <summary>
    ''' Checks one value against the rules that Recup_Info_Champ gives for its field, and cleans it
    ''' in place. Returns False when a mandatory value is blank, or when a non-modifiable mandatory
    ''' value fails cleaning. A non-modifiable optional value that fails becomes " " and is
    ''' accepted. Example: DEST_CP "75-001" has 6 characters for a size of 5. Cleaning turns it into
    ''' " ", and since the field is optional the result is True.
    ''' </summary>
    Private Function Verif_Validite_Donnees(ByVal strNomChamp As String, ByRef strDonnee As String) As Boolean
        Dim bChampOblig As Boolean
        Dim bDonneeModifiable As Boolean
        Dim strTypeDonnee As String = ""
        Dim intTailleChamp As Integer

        Recup_Info_Champ(strNomChamp, bChampOblig, bDonneeModifiable, strTypeDonnee, intTailleChamp)

        ' Trim(" ") removes only spaces. The And evaluates both sides.
        If strDonnee.Trim(" ") = "" And bChampOblig Then
            Return False
        End If

        ' A modifiable value that was truncated or had characters replaced also gets False from
        ' cleaning, but it is kept in its changed form.
        If Nettoyage_Donnee_Champ(strDonnee, intTailleChamp, strTypeDonnee, bDonneeModifiable) = False Then
            If Not bDonneeModifiable Then
                If bChampOblig Then
                    Return False
                Else
                    strDonnee = " "
                End If
            End If
        End If
        ' Checked again because cleaning can blank a value. Example: DEST_RS "@@" is modifiable,
        ' so each '@' becomes a space, and the now-blank mandatory field returns False.
        If strDonnee.Trim(" ") = "" And bChampOblig Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Trims spaces from each value and runs Verif_Validite_Donnees with the field name at the same
    ''' index, so strNomChamps needs at least as many entries as strDonneesEnr. The validity result
    ''' is discarded. Only the in-place cleaning takes effect, and the function returns True in
    ''' every case.
    ''' </summary>
    Private Function Nettoyage_Donnees_Enr(ByRef strDonneesEnr() As String, ByVal strNomChamps() As String) As Boolean
        Dim i As Integer

        For i = 0 To strDonneesEnr.Length - 1 ' & Suppression des blancs inutiles !
            strDonneesEnr(i) = strDonneesEnr(i).Trim(" ")
            Verif_Validite_Donnees(strNomChamps(i), strDonneesEnr(i))
        Next

        Return True
    End Function

    ''' <summary>
    ''' Uppercases the value, then checks or repairs it by type code: r, s, i/db, dt, mn, mt or bo.
    ''' Returns True when the value was valid and left untouched. Returns False when it was rejected
    ''' or had to be changed. Depending on the type, a rejected value is left as it was, set to ""
    ''' or set to " ".
    ''' </summary>
    Private Function Nettoyage_Donnee_Champ(ByRef strDonnee As String, ByVal intTailleChamp As Integer, ByVal strTypeDonnee As String, ByVal bDonneeModifiable As Boolean) As Boolean
        Nettoyage_Donnee_Champ = True
        Dim strSpeciaux As String = " *.-/)("

        strDonnee = strDonnee.ToUpper

        Select Case strTypeDonnee
            Case "r" 'Alphanumérique uniquement (RIB)
                ' Example: a 23-character RIB passes only if every character is a letter or digit.
                ' A 22-character RIB, or one with a space inside, fails and is left unchanged.
                If strDonnee.Length <> intTailleChamp Then
                    Return False
                End If
                For Each cCarATester In strDonnee
                    If Not Char.IsLetterOrDigit(cCarATester) Then
                        Return False
                    End If
                Next
            Case "s" 'Alphanumérique avec Espace Trim Strings = Souplesse
                'strSpeciaux : chaine contenant les caractères à ne pas supprimer de la chaine
                'exceptionellement ici sont tolérés : " *.-/)(" (espace, étoile, point, tiret, /, parenthèses)
                If strDonnee.Length > intTailleChamp Then
                    If bDonneeModifiable Then
                        strDonnee = strDonnee.Remove(intTailleChamp, strDonnee.Length - intTailleChamp)
                        Nettoyage_Donnee_Champ = False
                    Else
                        'Pas de tronquage du champ inmodifiable : on écrase tout pour indiquer une non validité supplémentaire au général
                        strDonnee = " "
                        Nettoyage_Donnee_Champ = False
                        Exit Function
                    End If
                End If
                ' For Each walks the string as it was when the loop began. Each Replace therefore
                ' changes every occurrence of that character in strDonnee, while the loop still
                ' visits the original characters.
                For Each cCarATester In strDonnee
                    If Not Char.IsLetterOrDigit(cCarATester) Then
                        If InStr(strSpeciaux, cCarATester) = 0 Then
                            If bDonneeModifiable Then
                                strDonnee = strDonnee.Replace(cCarATester, " ")
                                Nettoyage_Donnee_Champ = False
                            Else
                                strDonnee = " "
                                Nettoyage_Donnee_Champ = False
                                Exit Function
                            End If
                        End If
                    End If
                Next
            ' Numbers are always truncated to the field size, even when not modifiable. After
            ' that, a non-digit either becomes a space, if modifiable ("12A4" gives "12 4"), or
            ' blanks the whole value.
            Case "i", "db" ' Numerique
                'Tronquage
                If strDonnee.Length > intTailleChamp Then
                    strDonnee = strDonnee.Remove(intTailleChamp, strDonnee.Length - intTailleChamp)
                    Nettoyage_Donnee_Champ = False
                End If
                For Each cCarATester In strDonnee
                    If Not Char.IsDigit(cCarATester) Then
                        If bDonneeModifiable Then
                            strDonnee = strDonnee.Replace(cCarATester, " ")
                            Nettoyage_Donnee_Champ = False
                        Else
                            strDonnee = " "
                            Nettoyage_Donnee_Champ = False
                            Exit Function
                        End If
                    End If
                Next
            Case "dt" ' Date Uniquement
                ' A date must be exactly the field size (10 for every dt field in
                ' Recup_Info_Champ) and contain only digits and '/'. So dd/mm/yyyy passes, while
                ' d/m/yyyy or dd-mm-yyyy is set to "" and rejected. Whether the digits form a real
                ' date is not checked.
                If strDonnee.Length <> intTailleChamp Then
                    strDonnee = ""
                    Return False
                End If
                For Each cCarATester In strDonnee
                    If Not Char.IsDigit(cCarATester) Then
                        If cCarATester <> "/" Then
                            strDonnee = ""
                            Return False
                        End If
                    End If
                Next
            Case "mn" 'monnaie
                ' Only "E" is accepted; since the value was uppercased, "e" also passes. The field
                ' size is not used.
                If Not strDonnee = "E" Then Return False
            Case "mt" ' Numerique mais avec virgule ! Montant
                Import.FormaterMontantSQL(strDonnee)
                ' nbCarDec is one more than the index of the character being checked, so at a
                ' comma, Length - nbCarDec is the number of characters after it. "300,805" has its
                ' comma at index 3: 7 - 4 = 3 > 2, so it is rejected. "300,80" gives 6 - 4 = 2 and
                ' is accepted.
                Dim nbCarDec As Integer = 1
                Dim virgule As Boolean = False

                ' Points become commas, so "300.80" and "300,80" are treated the same. The size
                ' check that follows counts the comma.
                strDonnee = strDonnee.Replace(".", ",")
                If strDonnee.Length > intTailleChamp Then
                    strDonnee = " "
                    Nettoyage_Donnee_Champ = False
                    Exit Function
                End If
                For Each cCarATester In strDonnee
                    If Not Char.IsDigit(cCarATester) Then
                        ' Si ce n'est pas une virgule
                        If cCarATester <> "," Then
                            strDonnee = ""
                            Return False
                        Else ' Si on a une virgule dans le montant
                            ' A second comma empties the value and sets False without leaving the
                            ' loop. The remaining characters of the original text are still
                            ' checked.
                            If virgule Then
                                strDonnee = ""
                                Nettoyage_Donnee_Champ = False
                            Else
                                virgule = True
                                'au plus 2 décimales
                                If strDonnee.Length - nbCarDec > 2 Then
                                    strDonnee = ""
                                    Nettoyage_Donnee_Champ = False
                                End If
                            End If
                        End If
                    End If
                    nbCarDec += 1
                Next
            Case "bo" 'Booleen
                ' Only "0" and "-1" count as booleans, and the value is left unchanged.
                If strDonnee = "0" OrElse strDonnee = "-1" Then
                    'rien
                Else
                    Return False
                End If
            Case Else
                ' An unknown type code shows a modal error, and the function still returns True.
                ' This includes "" when Recup_Info_Champ did not recognise the field.
                Main.frmImport.XtraMessageBoxModal("Erreur dans le nettoyage des données...", "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Select
    End Function

    ''' <summary>
    ''' Maps a field name from any module's layout to four rules: mandatory, modifiable during
    ''' cleaning, type code and maximum size. The CLI_, BENEF_, DEST_, VIR_, PRE_ and EFF_ variants
    ''' of one column share their rules. An unknown name shows a modal error and leaves the ByRef
    ''' outputs as the caller passed them.
    ''' </summary>
    Private Sub Recup_Info_Champ(ByVal strNomChamp As String, ByRef bChampOblig As Boolean, ByRef bDonneeModifiable As Boolean, ByRef strTypeDonnee As String, ByRef intTailleChamp As Integer)
        Select Case strNomChamp
            Case "CLI_CODE", "BENEF_CODE", "DEST_CODE"
                bChampOblig = True
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 20
            Case "CLI_RS", "BENEF_RS", "DEST_RS", "VIR_RS", "PRE_RS", "EFF_RS", "RAISON_SOCIALE"
                bChampOblig = True
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 24
            Case "CLI_AD1", "CLI_AD2", "BENEF_AD1", "BENEF_AD2", "DEST_AD1", "DEST_AD2", "VIR_AD1", "VIR_AD2", "PRE_AD1", "PRE_AD2", "EFF_AD1", "EFF_AD2"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 32
            Case "CLI_CP", "BENEF_CP", "DEST_CP", "VIR_CP", "PRE_CP", "EFF_CP"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 5
            Case "CLI_VILLE", "BENEF_VILLE", "DEST_VILLE", "VIR_VILLE", "PRE_VILLE", "EFF_VILLE"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 27
            Case "CLI_TEL", "BENEF_TEL", "DEST_TEL", "VIR_TEL", "PRE_TEL", "EFF_TEL"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 20
            Case "CLI_REFTIRE", "EFF_REFTIRE"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 10
            Case "CLI_SIREN", "EFF_SIREN"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 9
            Case "DOC_RIB", "DOB_RIB", "DOD_RIB", "VIR_RIB", "PRE_RIB", "EFF_RIB"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "r"
                ' 23 = 5 + 5 + 11 + 2: the lengths of the DOD_CB, DOD_CG, DOD_COMPTE and
                ' DOD_CLERIB parts that parseAVP cuts from the RIB.
                intTailleChamp = 23
            Case "DOC_AGENCE", "DOB_AGENCE", "DOD_AGENCE", "VIR_AGENCE", "PRE_AGENCE", "EFF_AGENCE"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 24
            Case "BENEF_REPERE", "DEST_REPERE"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 10
            Case "BIC"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 11
            Case "IBAN"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 255
            Case "BENEF_MONTANT", "DEST_MONTANT"
                bChampOblig = True
                bDonneeModifiable = False  'On ne peut pas modifier les montants : à modifier pour tolérer le caractère "," (ex. 300,80 ou 300)
                strTypeDonnee = "mt"
                ' The size of 13 counts the digits plus the comma, after points have been turned
                ' into commas.
                intTailleChamp = 13
            Case "BENEF_MONNAIE", "DEST_MONNAIE"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "mn"
                intTailleChamp = 1
            Case "BENEF_LIBELLE", "DEST_LIBELLE"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 31
            Case "BENEF_REF", "DEST_REF"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 12
                ' référence = alphanumérique

            Case "BENEF_AUTO", "DEST_AUTO"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "bo"
                intTailleChamp = 1
            Case "BENEF_PERIODICITE", "DEST_PERIODICITE"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "i"
                intTailleChamp = 4
            Case "BENEF_PREMIER_VIR", "DEST_PREMIER_AVP"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "dt"
                intTailleChamp = 10
            'champs optionnels
            Case "BENEF_NB_VIR", "DEST_NB_AVP"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "i"
                intTailleChamp = 4
            Case "BENEF_FIN_VIR", "DEST_FIN_AVP"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "dt"
                intTailleChamp = 10

            Case "BENEF_TOP_DATE", "DEST_TOP_DATE"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "dt"
                intTailleChamp = 10

            Case "VIR_MONTANT", "PRE_MONTANT", "EFF_MONTANT" ' Virements
                bChampOblig = True
                bDonneeModifiable = False  'On ne peut pas modifier les montants : à modifier pour tolérer le caractère "," (ex. 300,80 ou 300)
                strTypeDonnee = "mt"
                intTailleChamp = 13
            Case "VIR_MONNAIE", "PRE_MONNAIE", "EFF_MONNAIE"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "mn"
                ' Size 10 here and size 1 for BENEF_MONNAIE and DEST_MONNAIE give the same result,
                ' because the mn check ignores the size.
                intTailleChamp = 10
            Case "VIR_LIBELLE", "PRE_LIBELLE"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 31
            Case "VIR_REF", "PRE_REF"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 12
            Case "EFF_REFTIREUR"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 10

            Case "EFF_ACCEPT"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "i"
                intTailleChamp = 1
            Case "EFF_CREATION"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "dt"
                intTailleChamp = 10
            Case "EFF_ECHEANCE"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "dt"
                intTailleChamp = 10
            Case "VIR_EXECUTION", "PRE_EXECUTION" 'Date d'exécution
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "dt"
                intTailleChamp = 10
            Case Else
                Main.frmImport.XtraMessageBoxModal("Erreur dans la fonction de récupération des informations du champ sur la valeur " & strNomChamp, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Select
    End Sub

    ''' <summary>
    ''' Appends to the report file in code page 1252; the True argument keeps earlier content. It
    ''' writes one tab-separated line per entry of gRapport, then a single line with every recap
    ''' pair as key:value#. Errors are caught at three levels: a failure while writing entries still
    ''' lets the recap line be tried, and a failure to open the file is only logged.
    ''' </summary>
    Private Sub ecrireRapport(ByRef FormAttenteImport As FormAttenteUtilisateur)

        wLog("Début de l'écriture du rapport")
        Try

            wLog("Ouverture du fichier " & Main.gstrCheminRapportImportation)

            Using streamRapportImport = New IO.StreamWriter(Main.gstrCheminRapportImportation, True, System.Text.Encoding.GetEncoding(1252))


                Try
                    Dim capCour As Integer = -1
                    For Each entreeRapportCour As EntreeRapport In gRapport
                        capCour += 1
                        ' Progress here counts report entries, not file lines.
                        evoluerProgression(capCour, gRapport.Count, FormAttenteImport)
                        Dim strBuild As New System.Text.StringBuilder
                        With strBuild
                            ' The file name is followed by four tabs, so a reader splitting on
                            ' tabs finds the line index in the fifth column. The message list ends
                            ' with a trailing "|".
                            .Append(entreeRapportCour.nomFichier).Append(vbTab & vbTab & vbTab & vbTab) 'nom fichier + TAB x4
                            .Append(entreeRapportCour.intIndexLigne).Append(vbTab) 'n°ligne + TAB
                            .Append(entreeRapportCour.raisonSociale).Append(vbTab) 'RS + TAB
                            .Append(entreeRapportCour.IBAN).Append(vbTab) 'IBAN + TAB
                            .Append(If(entreeRapportCour.isCorrect, "1", "0")).Append(vbTab) '"1"/"0" + TAB
                            .Append(vbTab) 'BIC : absent
                            .Append(entreeRapportCour.commentaire).Append(vbTab) 'commentaire + TAB
                            For Each strMsg As String In entreeRapportCour.listeMessages
                                .Append(strMsg).Append("|")
                            Next
                        End With
                        streamRapportImport.WriteLine(strBuild.ToString)
                    Next
                Catch ex As Exception
                    wLog("Erreur 1 bloquante dans " & Reflection.MethodBase.GetCurrentMethod.Name & ex.Message & ex.StackTrace)
                End Try

                Try
                    Dim strBuild As New System.Text.StringBuilder
                    For Each strRecap As clsRecapRapport In gRecapitulatif
                        ' Example: counts 3 and 2 for the first two keys give "Nombre de
                        ' destinataires insérés:3#Nombre de rattachements à la société cible
                        ' :2#..." on one line.
                        strBuild.Append(strRecap.cle).Append(":").Append(strRecap.valeur).Append("#")
                    Next
                    streamRapportImport.WriteLine(strBuild.ToString)
                Catch ex As Exception
                    wLog("Erreur 2 bloquante dans " & Reflection.MethodBase.GetCurrentMethod.Name & ex.Message & ex.StackTrace)
                End Try

            End Using
        Catch ex As Exception
            wLog("Erreur 3 bloquante dans " & Reflection.MethodBase.GetCurrentMethod.Name & ex.Message & ex.StackTrace)
        End Try
        wLog("Fin de l'écriture du rapport")
    End Sub

    ''' <summary>
    ''' Blanks the BIC of the first gListeEnregistrements.Count entries of gRapport, pairing the two
    ''' lists by position, then replaces gRecapitulatif with an empty list. gRapport must have at
    ''' least as many entries as gListeEnregistrements, or the index throws.
    ''' </summary>
    Private Sub creerRapport()
        Dim inti As Integer = -1

        For Each t As String() In gListeEnregistrements
            inti += 1
            gRapport(inti).BIC = ""
        Next
        gRecapitulatif = New List(Of clsRecapRapport)

    End Sub

    ''' <summary>
    ''' Counts lines by reading to the end of the file. A last line without a line break still
    ''' counts, and an empty file gives 0.
    ''' </summary>
    Public Function getNbLignesFichier(ByVal strCheminCompletFichier As String) As Integer
        Dim nbLignes As Integer = 0
        Using sr As IO.StreamReader = IO.File.OpenText(strCheminCompletFichier)
            While sr.ReadLine() IsNot Nothing
                nbLignes += 1
            End While
        End Using
        Return nbLignes
    End Function

#End Region

    ''' <summary>
    ''' Fills h with one debit line's values under database column names, and records any problems
    ''' in rap. A CSV line is split on ';' and its columns are read by position. A fixed-width line
    ''' is cut at fixed offsets, its RIB key comes from GeneralGenererCleRib, and its agency name is
    ''' looked up. A rejected RIB or amount sets rap.isCorrect to False and exits early, leaving h
    ''' partly filled.
    ''' </summary>
    Public Sub parseAVP(ByVal ligneTexte As String, ByRef rap As EntreeRapport, ByRef h As Hashtable)

        'Analyse du RIB non séparé en 4 champs mais en une seule chaine (longueur 5+5+11+2 = 23)
        If Main.gstrExtFichierSource.ToUpper = ".CSV" Then
            ' The CSV header line leaves both h and rap unchanged.
            If rap.intIndexLigne = 0 Then
                'ligne d'en-tête du fichier CSV, on ne la traite pas
                Exit Sub
            End If
            ' format CSV
            Dim tabL() As String = ligneTexte.Split(";"c)
            'raccourcissement des fichiers CSV dont la dernière colonne est vide
            If Main.gstrModuleImp = "Destinataires" AndAlso tabL.Length < 20 Then ' cas d'un raccourcissement du fichier csv dont la dernière colonne est vide
                ' A row whose last columns are empty can have fewer ';'-separated parts. Padding
                ' to 20 or 14 entries makes the later tabL(n) reads return Nothing instead of
                ' throwing. Other modules are not padded.
                ReDim Preserve tabL(19)
            ElseIf Main.gstrModuleImp = "Prélèvements" AndAlso tabL.Length < 14 Then
                ReDim Preserve tabL(13)
            End If


            ' For a Prélèvements CSV, the columns PRE_RS to PRE_TEL go under the DEST_ keys, since
            ' both layouts use the same positions 0-6.
            h("DEST_CODE") = TurboDLL.General.CutString(tabL(0), 20)
            h("DEST_RS") = TurboDLL.General.CutString(tabL(1), 24)
            h("DEST_AD1") = TurboDLL.General.CutString(tabL(2), 32)
            h("DEST_AD2") = TurboDLL.General.CutString(tabL(3), 32)
            h("DEST_CP") = TurboDLL.General.CutString(tabL(4), 5)
            h("DEST_VILLE") = TurboDLL.General.CutString(tabL(5), 27)
            h("DEST_TEL") = TurboDLL.General.CutString(tabL(6), 20)
            Dim erreurRIB As Boolean = False
            Dim rib As String = String.Empty
            Try
                rib = tabL(7).Trim
                ' Example: a 23-character RIB gives DOD_CB from characters 0-4, DOD_CG from 5-9,
                ' DOD_COMPTE from 10-20 and DOD_CLERIB from 21-22. A RIB of any other length is
                ' still cut, then rejected by the length test. An exception during cutting is
                ' treated the same way.
                h("DOD_CB") = TurboDLL.General.CutString(rib, 0, 5)
                h("DOD_CG") = TurboDLL.General.CutString(rib, 5, 5)
                h("DOD_COMPTE") = TurboDLL.General.CutString(rib, 10, 11)
                h("DOD_CLERIB") = TurboDLL.General.CutString(rib, 21, 2)
                If rib.Length <> 23 Then
                    erreurRIB = True
                End If

            Catch
                erreurRIB = True
            End Try
            rap.IBAN = rib
            If erreurRIB Then
                rap.listeMessages.Add("Donnée RIB incorrecte : " & rib & " (" & rib.Length & " caractère" & Pluriel(rib.Length) & " au lieu de 23)")
                rap.isCorrect = False
                ' raisonSociale is filled here because parseFichier reports rejected lines as they
                ' are, without adding anything.
                rap.raisonSociale = If(General.IsEmpty(h("DEST_RS"), True), "", h("DEST_RS"))
                Exit Sub
            End If
            h("PRE_AGENCE") = tabL(8)
            Try
                If Main.gstrModuleImp = "Destinataires" Then
                    ' After the padding above, both tests hold for Destinataires and Prélèvements.
                    ' The "1" default is reached only by a short row of another module.
                    If tabL.Length >= 11 Then
                        h("DEST_MONTANT") = tabL(10)
                    Else
                        h("DEST_MONTANT") = "1"
                    End If
                Else
                    If tabL.Length >= 10 Then
                        h("PRE_MONTANT") = tabL(9)
                    Else
                        h("PRE_MONTANT") = "1"
                    End If
                End If

            Catch
                rap.isCorrect = False
                rap.listeMessages.Add("Montant incorrect : " & TurboDLL.General.CutString(ligneTexte, 102, 16))
                Exit Sub
            End Try
            h("PRE_MONNAIE") = "E"
            If Main.gstrModuleImp = "Destinataires" Then
                ' Destinataires columns follow the CSV header order: 9 is DEST_REPERE, 12 the
                ' libellé, 13 the reference, 14-19 the recurring fields. Column 11 (DEST_MONNAIE)
                ' is not read, and the currency is always "E".
                h("PRE_LIBELLE") = tabL(12)
                h("PRE_REF") = tabL(13)
                h("DEST_REPERE") = tabL(9)
                h("DEST_AUTO") = tabL(14)
                h("DEST_PERIODICITE") = tabL(15)
                h("DEST_PREMIER_AVP") = tabL(16)
                h("DEST_NB_AVP") = tabL(17)
                h("DEST_FIN_AVP") = tabL(18)
                h("DEST_TOP_DATE") = tabL(19)
            Else
                ' For Prélèvements: 11 is PRE_LIBELLE, 12 PRE_REF and 13 PRE_EXECUTION. Column 10
                ' (PRE_MONNAIE) is ignored in the same way.
                h("PRE_LIBELLE") = tabL(11)
                h("PRE_REF") = tabL(12)
                h("PRE_EXECUTION") = tabL(13)
            End If
        Else
            ' The 24-character name zone at offset 30 is trimmed and cut to 20 to give DEST_CODE.
            ' The same text is used as DEST_RS and as the report name.
            h("DEST_CODE") = TurboDLL.General.CutString(TurboDLL.General.CutString(ligneTexte, 30, 24).Trim, 20)
            h("DEST_RS") = h("DEST_CODE")
            rap.raisonSociale = h("DEST_CODE")

            Dim erreurRIB As Boolean = False
            Dim rib As String = String.Empty
            Try
                ' DOD_CB comes from offset 149, while DOD_CG and DOD_COMPTE come from offsets 86
                ' and 91. The key is generated from these 5 + 5 + 11 = 21 characters followed by
                ' "00", not read from the line.
                h("DOD_CB") = TurboDLL.General.CutString(ligneTexte, 149, 5).Trim
                h("DOD_CG") = TurboDLL.General.CutString(ligneTexte, 86, 5).Trim
                h("DOD_COMPTE") = TurboDLL.General.CutString(ligneTexte, 91, 11).Trim
                h("DOD_CLERIB") = GeneralGenererCleRib(TurboDLL.General.CutString(ligneTexte, 149, 5).Trim & TurboDLL.General.CutString(ligneTexte, 86, 5).Trim & TurboDLL.General.CutString(ligneTexte, 91, 11).Trim & "00")

                rib = h("DOD_CB") & h("DOD_CG") & h("DOD_COMPTE") & h("DOD_CLERIB")
                ' Trimming can shorten a part, for example an account zone with trailing blanks.
                ' The joined RIB is then shorter than 23 and the line is rejected.
                If rib.Length <> 23 Then
                    erreurRIB = True
                End If
            Catch
                erreurRIB = True
            End Try
            rap.IBAN = rib
            If erreurRIB Then
                rap.listeMessages.Add("Donnée RIB incorrecte : " & TurboDLL.General.CutString(ligneTexte, 149, 5).Trim & TurboDLL.General.CutString(ligneTexte, 86, 5).Trim & TurboDLL.General.CutString(ligneTexte, 91, 11).Trim)
                rap.isCorrect = False
                Exit Sub
            End If

            'récupère le libellé de l'AGENCE
            h("PRE_AGENCE") = TurboDLL.General.GetAgenceFromCodeBanqueCodeGuichet(h("DOD_CB"), h("DOD_CG"))
            If General.IsEmpty(h("PRE_AGENCE"), True) Then
                ' Fallback order: the looked-up agency, else the 24-character zone at offset 54,
                ' else "AGENCE " followed by bank, branch and account, cut to 24. That last text
                ' is 7 + 5 + 5 + 11 = 28 characters, so the last four account characters are
                ' dropped. Substring(54, 24) throws on a line shorter than 78 characters; nothing
                ' here catches it, so it ends parseFichier's loop.
                h("PRE_AGENCE") = If(ligneTexte.Substring(54, 24).Trim = "", TurboDLL.General.CutString("AGENCE " & h("DOD_CB") & h("DOD_CG") & h("DOD_COMPTE"), 24), TurboDLL.General.CutString(ligneTexte, 54, 24))
            End If
            Try
                ' The 16-character amount zone at offset 102 goes through Double.Parse, which
                ' follows the current culture. A parse failure rejects the line.
                h("PRE_MONTANT") = General.LireMontant(Double.Parse(TurboDLL.General.CutString(ligneTexte, 102, 16)), 2)
            Catch
                rap.isCorrect = False
                rap.listeMessages.Add("Montant incorrect : " & TurboDLL.General.CutString(ligneTexte, 102, 16))
                Exit Sub
            End Try
            h("PRE_MONNAIE") = "E"
            h("PRE_LIBELLE") = TurboDLL.General.CutString(ligneTexte, 118, 31).Trim
            h("PRE_REF") = TurboDLL.General.CutString(ligneTexte, 18, 12).Trim
        End If
        If rap.isCorrect Then
            ' Example: DEST_CODE "AB/12_C" becomes "AB12C". If nothing is left, the code becomes
            ' "DEST. " plus the account number. For a fixed-width file the name is reset to match,
            ' since there it was a copy of the code; a CSV keeps its own DEST_RS.
            h("DEST_CODE") = RegExpFiltreRS.Replace(h("DEST_CODE"), "")
            If h("DEST_CODE").ToString.Trim = String.Empty Then
                h("DEST_CODE") = "DEST. " & h("DOD_COMPTE")
                If Main.gstrExtFichierSource.ToUpper <> ".CSV" Then
                    h("DEST_RS") = h("DEST_CODE")
                End If
            End If
        End If
    End Sub

End Module

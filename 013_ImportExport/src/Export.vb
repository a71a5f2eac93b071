' Exports data from the Access databases in three ways: a per-module semicolon-separated text
' export, a whole-database conversion from .accdb to .mdb, and a dump of every non-empty table of
' selected bases to CSV files. For the text export, Renseigne_var_globales_Exp first stores the
' table name, the special column names and the SQL text in shared globals for the chosen module.
' Exporte then opens the module-level connection, runs that query, fills the RIB column of
' statement entries, and writes one line per row through Extrait_Donnees_Dataset, which also
' appends one report entry per row to gRapport; ecrireRapport finally writes gRapport and the
' gRecapitulatif totals to the report file. The CFONB120 statement writer relies on the same
' shared state: the open objConnExp, the REL_NUM list gathered by RecupererDatesDebutFinReleve,
' and the parallel gListeComptes and gListeDosCode lists. The .mdb conversions walk the
' ListeBDDAExporter selection and build each file name from an enum value.
Option Explicit On

Imports System.IO
Imports System.Data.SqlClient
Imports System.Text
Imports System.Data.OleDb
Imports Microsoft.Office.Interop.Access.Dao
Imports GestionDesFichiers
Imports TurboDLL
Imports DevExpress.XtraEditors

''' <summary>
''' Module-level fields keep state between calls: Exporte resets ListeEcritures and
''' decMontantTotalReleve at each run, while the CFONB120 helpers read the connection and lists that
''' earlier steps left behind.
''' </summary>
Module Export

    ''' <summary>
    ''' Each value's name is placed between "SE_" and the extension to form a database file name, so
    ''' SEPA_CT stands for SE_SEPA_CT.accdb and SE_SEPA_CT.mdb; renaming a value changes the file
    ''' that is looked for. "/all" and ToutExporter add the values in declaration order, all twenty
    ''' of them.
    ''' </summary>
    Friend Enum ListeBDDExportable
        PtfW
        VIRW
        PREW
        RELW
        RELLCRW
        SEPA_CT
        SOCW
        VIRINTW
        ETEW
        SEPA_DD
        cofacerating
        LOGW
        PaysDevise
        CONNEXION
        Semaphore
        TSS
        SEPA_DD_B2B
        SMR
        PJ_SMR
        MANDATS
    End Enum

    ''' <summary>
    ''' Holds the selection of databases for the .mdb conversions; ExporteEnMDB and
    ''' ExportACCDBversMDB read it through objListeExportBDD.
    ''' </summary>
    Friend Class clsListeExportBDD
        ''' <summary>
        ''' Kept in the order items were added; Add never checks for duplicates, so a base selected
        ''' twice is converted twice.
        ''' </summary>
        Private _ListeBDDAExporter As List(Of ListeBDDExportable)
        ''' <summary>
        ''' Starts False in the constructor, matching the empty selection.
        ''' </summary>
        Private _blnToutExporter As Boolean

        Public Sub New()
            _ListeBDDAExporter = New List(Of ListeBDDExportable)
            _blnToutExporter = False
        End Sub

        ''' <summary>
        ''' Setting True clears the list and then adds every enum value through objListeExportBDD;
        ''' setting False keeps whatever is already selected, so switching back does not empty the
        ''' list.
        ''' </summary>
        Public Property ToutExporter() As Boolean
            Get
                Return _blnToutExporter
            End Get
            Set(ByVal value As Boolean)
                _blnToutExporter = value

                If _blnToutExporter = True Then
                    _ListeBDDAExporter.Clear()
                    With objListeExportBDD.ListeBDDAExporter
                        ' [Enum].GetValues returns the values sorted by their underlying number,
                        ' which here is declaration order from PtfW (0) to MANDATS (19).
                        For Each ValeurListeBDD As Export.ListeBDDExportable In [Enum].GetValues(GetType(ListeBDDExportable))
                            .Add(ValeurListeBDD)
                        Next
                    End With
                End If
            End Set
        End Property

        ''' <summary>
        ''' Callers change the selection by calling Add or Clear on the list this getter returns,
        ''' since it hands back the field itself.
        ''' </summary>
        Public Property ListeBDDAExporter() As List(Of ListeBDDExportable)
            Get
                Return _ListeBDDAExporter
            End Get
            Set(ByVal value As List(Of ListeBDDExportable))

            End Set
        End Property
    End Class

    ''' <summary>
    ''' Filled by recupererTableInfosComplementaires and searched by creerReleveCFONB120 with
    ''' DataTable.Select on ECR_NUM_04 to gather each entry's ECR_COMPL texts.
    ''' </summary>
    Dim DataTableInfosComplementaires As New DataTable
    ''' <summary>
    ''' Shared connection: Exporte opens it and closes it in its Finally, and getDatePremierReleve,
    ''' getREL_SOLDE_DEBUT, recupererTableInfosComplementaires and creerReleveCFONB120 query through
    ''' it, so they only work while it is open. RecupererDatesDebutFinReleve declares a local of the
    ''' same name and does not touch this one.
    ''' </summary>
    Dim objConnExp As OleDbConnection = Nothing
    ''' <summary>
    ''' Entries accepted by creerReleveCFONB120; getListeOperation and getMontantTotal filter it by
    ''' DosCode to build each account's operation lines and closing amount.
    ''' </summary>
    Dim ListeEcritures As New List(Of CLSEcriture)
    ''' <summary>
    ''' Running sum of accepted entry amounts; Exporte zeroes it at the start of each export, and
    ''' the CFONB120 writer overwrites it per account with getMontantTotal before using it.
    ''' </summary>
    Dim decMontantTotalReleve As Decimal = 0

    ''' <summary>
    ''' Sorted on ECR_NUM_04 so that FindRows in Extrait_Donnees_Dataset can search by that key; it
    ''' is only loaded for the Ecritures and Relevés modules and otherwise keeps its earlier value
    ''' or stays Nothing.
    ''' </summary>
    Dim DVEcrituresComplementaires As DataView = Nothing

    ''' <summary>
    ''' Runs one text export for the module named in gstrModuleExp, then writes the report after its
    ''' Try block. Errors inside the Try are shown in a message box instead of being thrown, so the
    ''' caller cannot tell success from failure by exceptions; the outcome is only visible in
    ''' gRecapitulatif and gRapport.
    ''' </summary>
    Public Sub Exporte(ByVal FormAttenteExport As FormAttenteUtilisateur, ByVal wndFormMere As System.Windows.Forms.IWin32Window)

        ' Création de la liste pour le rapport
        gRapport = New List(Of EntreeRapport)
        ' Both lists are created fresh so the report covers this run only; Extrait_Donnees_Dataset
        ' appends to gRapport and the summary lines go to gRecapitulatif.
        gRecapitulatif = New List(Of clsRecapRapport)

        Dim strExportPath As String
        ' The empty DataSet is replaced by the one Recup_Donnees_Base returns once the query runs.
        Dim DataSetExport As New DataSet("EXPORT")
        ListeEcritures = New List(Of CLSEcriture)

        ' suppression du rapport obsolete
        Dim GestioFich As New GestionFichier(gstrCheminFichierLogExp, gstrNomFichierLogExp)
        ' The old log file is deleted before anything else so an aborted run does not leave the
        ' previous run's file behind.
        If GestioFich.TestFichierExist Then GestioFich.SupprimeFichier()

        Dim strEnteteRapport As String
        ' Header text naming the source base and the target file, each path built with
        ' Path.Combine from the export globals.
        strEnteteRapport = "Rapport d'exportation " & vbCrLf & vbCrLf & _
     "Base source : " & vbTab & Path.Combine(gstrCheminDonneesExp, gstrNomBaseExp) & vbCrLf & _
     "Fichier cible : " & vbTab & Path.Combine(gstrCheminFichierCible, gstrNomFichierExp) & vbCrLf & " --------------------------------------------------------------- "

        ' Manip pour afficher le message d'attente
        FormAttenteExport.clsDonneesUtilisateur.textTitreProgression = MessageInfo(11000)
        ' The title is stored on the shared clsDonneesUtilisateur object first because that same
        ' object is passed as the progress state, which the worker's ProgressChanged handler then
        ' reads.
        FormAttenteExport.bgwExport.ReportProgress(-1, FormAttenteExport.clsDonneesUtilisateur)

        ' Must run before the query: it sets gsRequeteSQLExp, gstrNomTableExp, gstrNomChampRIBExp
        ' and gstrNomChampAutoExp for this module, and a module name it does not know leaves all
        ' four as an earlier run set them. It runs before the Try, so an exception raised there
        ' leaves Exporte without writing the report.
        Renseigne_var_globales_Exp(gstrModuleExp)

        Dim strTextLigneRapport As String
        Dim strPrefixeLigneRapport As String
        Dim intNbLignesExportees As Integer
        Dim strLigneSommaire As String

        Dim strChaineConnexionExp As String

        ' réinitialisation de la variable decMttRel pour ne pas accumuler les montants d'un export à l'autre
        decMontantTotalReleve = 0

        ' The data folder and base name are joined with a literal backslash; the password comes
        ' from TurboDLL.General.getBddPass and is part of the string handed to the ACE OLE DB
        ' provider.
        strChaineConnexionExp = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";data source=" & _
            gstrCheminDonneesExp & "\" & gstrNomBaseExp & ";persist security info=false"

        Try
            ' From here on, any failure is caught below and the Finally closes the connection
            ' whether or not the export completed.
            objConnExp = New OleDbConnection(strChaineConnexionExp)
            objConnExp.Open()

            ' The query result goes into a DataSet table named gstrNomTableExp, which is the name
            ' every later step uses to find it.
            DataSetExport = Fonctions_gestion_bdd.Recup_Donnees_Base(gsRequeteSQLExp, gstrNomTableExp, objConnExp)

            strPrefixeLigneRapport = String.Empty

            ' Pour chaque module, traitement particulier du titre de la zone récapitulative
            Select Case gstrModuleExp

                ' Module names must match the Case strings exactly, accents and case included
                ' ("bénéficiaires SEPA" starts lower-case), because with the default binary
                ' comparison Select Case compares strings character by character;
                ' Renseigne_var_globales_Exp uses the same strings. Unknown names fall to Case
                ' Else and get a generic label.
                Case "Bénéficiaires"
                    strPrefixeLigneRapport = "Nombre de bénéficiaires exportés"

                Case "Bénéficiaires Internationaux"
                    strPrefixeLigneRapport = "Nombre de bénéficiaires exportés"

                Case "bénéficiaires SEPA"
                    strPrefixeLigneRapport = "Nombre de bénéficiaires exportés"

                Case "Clients"
                    strPrefixeLigneRapport = "Nombre de clients exportés"

                Case "Destinataires"
                    strPrefixeLigneRapport = "Nombre de destinataires exportés"

                Case "Destinataires de Prélèvements SEPA Business to Business"
                    strPrefixeLigneRapport = "Nombre de destinataires exportés"

                Case "Destinataires de prélèvements SEPA Business to Client"
                    strPrefixeLigneRapport = "Nombre de destinataires exportés"

                Case "Effets"
                    strPrefixeLigneRapport = "Nombre d'effets exportés"

                Case "Prélèvements"
                    strPrefixeLigneRapport = "Nombre de prélèvements exportés"

                Case "Mandats SDD Business to Business"
                    strPrefixeLigneRapport = "Nombre de mandats exportés"

                Case "Mandats SDD Business to Client"
                    strPrefixeLigneRapport = "Nombre de mandats exportés"

                Case "Prélèvements SEPA Business to Business"
                    strPrefixeLigneRapport = "Nombre de prélèvements exportés"

                Case "Prélèvements SEPA Business to Client"
                    strPrefixeLigneRapport = "Nombre de prélèvements exportés"

                Case "SCT"
                    strPrefixeLigneRapport = "Nombre de virements exportés"

                Case "Informations relatives aux sociétés"
                    strPrefixeLigneRapport = "Nombre de sociétés exportées"

                Case "Virements"
                    strPrefixeLigneRapport = "Nombre de virements exportés"

                Case "Virements Internationaux"
                    strPrefixeLigneRapport = "Nombre de virements exportés"

                Case "Virements SEPA"
                    strPrefixeLigneRapport = "Nombre de virements exportés"

                ' Besides the label, the two statement modules load every ECR_NUM_04 / ECR_COMPL
                ' pair into a view sorted on ECR_NUM_04, which Extrait_Donnees_Dataset searches
                ' when it writes a column named ecr_compl. If this query fails the error is
                ' ignored and the view keeps its earlier value.
                Case "Ecritures"
                    strPrefixeLigneRapport = "Nombre d'écritures exportées"
                    Try
                        DVEcrituresComplementaires = New DataView(Fonctions_gestion_bdd.Recup_Donnees_Base("SELECT ECR_NUM_04, ECR_COMPL FROM ECRITURE", gstrNomTableExp, objConnExp).Tables(0))
                        DVEcrituresComplementaires.Sort = "ECR_NUM_04"
                    Catch
                    End Try
                ' Same complement lookup as for Ecritures; any failure here is also ignored.
                Case "Relevés"
                    strPrefixeLigneRapport = "Nombre d'écritures exportées"
                    Try
                        DVEcrituresComplementaires = New DataView(Fonctions_gestion_bdd.Recup_Donnees_Base("SELECT ECR_NUM_04, ECR_COMPL FROM ECRITURE", gstrNomTableExp, objConnExp).Tables(0))
                        DVEcrituresComplementaires.Sort = "ECR_NUM_04"
                    Catch
                    End Try

                Case "Destinataires SEPAmail"
                    strPrefixeLigneRapport = "Nombre de destinataires exportés"

                Case "Demandes de règlement SEPAmail"
                    strPrefixeLigneRapport = "Nombre de demandes de règlement exportées"

                ' Any other module name still exports, only with the generic summary label.
                Case Else
                    strPrefixeLigneRapport = "Nombre de données exportées"

            End Select

            ' When the table is missing or empty, only a summary line is recorded and no output
            ' file is written, so a file left by an earlier export stays as it was.
            If DataSetExport.Tables.Contains(gstrNomTableExp) = False OrElse DataSetExport.Tables(gstrNomTableExp).Rows.Count = 0 Then
                ' La requète ne renvoie rien
                gRecapitulatif.Add(New clsRecapRapport(strPrefixeLigneRapport, "Aucune donnée à exporter"))
            Else
                ' 2559 on a des données à exporter
                ' Dans le cas Relevés / Ecritures
                ' On cherche à remplacer le numéro de société par la bonne information de RIB
                ' suivant l'info domiciliation
                ' puis on supprime la première colonne renvoyée (DOS_CODE, qui ne sert à rien à l'export)
                If gstrModuleExp = "Relevés" OrElse gstrModuleExp = "Ecritures" Then
                    ' Statement rows carry a DOS_CODE; each is looked up in the in-memory
                    ' SE_SOC_DOMICILIATION data to put the company's account into the placeholder
                    ' RIB column. Rows whose DOS_CODE has no match get an empty string.
                    For Each uneLigne As DataRow In DataSetExport.Tables(gstrNomTableExp).Rows
                        Dim drDomSoc As System.Data.DataRowView
                        drDomSoc = BaseDeDonnees.RecupererDonneesDataRowMemoire( _
                           {General.TransformeCStr(uneLigne("DOS_CODE"), False, True)}, _
                           {"DOS_CODE"}, _
                           BaseDeDonnees.ListeBDDMemoire.SE_SOC_DOMICILIATION)

                        Dim strRIBExport As String
                        strRIBExport = String.Empty

                        If Not drDomSoc Is Nothing Then
                            ' The four parts are joined without separators; for example "11111",
                            ' "22222", "33333333333" and "44" give "11111222223333333333344".
                            ' DBNull parts format as empty text, so a missing part simply shortens
                            ' the result.
                            strRIBExport = String.Format("{0}{1}{2}{3}", drDomSoc.Item("DOS_CB"), drDomSoc.Item("DOS_CG"), _
                                                drDomSoc.Item("DOS_COMPTE"), drDomSoc.Item("DOS_CLERIB"))
                            ' Only when all four parts are empty is the RIB derived from the
                            ' stored IBAN through getRibFromIBAN.
                            If strRIBExport = "" Then
                                strRIBExport = TurboDLL.General.getRibFromIBAN(General.TransformeCStr(drDomSoc.Item("DOS_IBAN"), False, True))
                            End If
                        End If
                        ' For both Ecritures and Relevés, gstrNomChampRIBExp is ECR_RIB, the ' '
                        ' placeholder column their queries create.
                        uneLigne(gstrNomChampRIBExp) = strRIBExport
                    Next

                    ' DOS_CODE is dropped only when it is the first column, as in the Ecritures
                    ' query; the Relevés queries put DOS_CODE in a later position, so it stays in
                    ' their output.
                    If DataSetExport.Tables(gstrNomTableExp).Columns(0).ColumnName = "DOS_CODE" Then
                        DataSetExport.Tables(gstrNomTableExp).Columns.RemoveAt(0)
                    End If
                End If

                ' ici on met en place le traitement pour générer le fichier texte d'export
                ' D'abord, on fait le titre de la table (le nom des champs)
                Dim strTitreSBuilder As New StringBuilder
                ' The header lists the column names in table order, after any DOS_CODE removal,
                ' separated by ';'.
                With strTitreSBuilder
                    For intCounter As Integer = 0 To DataSetExport.Tables(gstrNomTableExp).Columns.Count - 1
                        .Append(DataSetExport.Tables(gstrNomTableExp).Columns(intCounter).ColumnName)
                        .Append(";")
                    Next intCounter
                    ' The trailing ';' is removed so the header has the same shape as the data
                    ' lines, which Extrait_Donnees_Dataset also returns without a final ';'.
                    .Remove(strTitreSBuilder.Length - 1, 1)
                End With

                Dim strLigneSBuilder_Titre As String = strTitreSBuilder.ToString

                ' Puis on génère le fichier texte contenant les données
                Using sw As New StreamWriter(Path.Combine(gstrCheminFichierCible, gstrNomFichierExp), False, System.Text.Encoding.GetEncoding(1252))

                    ' The file is opened in overwrite mode with code page 1252, and the header is
                    ' its first line.
                    sw.WriteLine(strLigneSBuilder_Titre)

                    ' One line per row in table order; each call also adds that row's report entry
                    ' to gRapport, so gRapport ends with one entry per exported row.
                    For intCountLignes As Integer = 0 To DataSetExport.Tables(gstrNomTableExp).Rows.Count - 1
                        sw.WriteLine(Extrait_Donnees_Dataset(DataSetExport, gstrNomTableExp, intCountLignes, gstrNomChampAutoExp))
                    Next intCountLignes
                End Using

                ' The count is the number of rows written, including rows that
                ' Extrait_Donnees_Dataset marked incorrect.
                intNbLignesExportees = DataSetExport.Tables(gstrNomTableExp).Rows.Count

                gRecapitulatif.Add(New clsRecapRapport(strPrefixeLigneRapport, CStr(intNbLignesExportees)))
            End If

        Catch ex As Exception
            ' Any exception from opening the connection up to writing the file lands here; a file
            ' written part-way stays on disk, and the report is still written after the Try.
            frmExport.XtraMessageBoxModal("Une erreur inconnue s'est produite dans la fonction exporte. Détail : " _
                                          & vbCrLf & vbCrLf & ex.Message, "Import/Export", Windows.Forms.MessageBoxButtons.OK, _
                                          Windows.Forms.MessageBoxIcon.Error, Windows.Forms.MessageBoxDefaultButton.Button1)

        Finally
            ' The module-level connection is closed whether the export succeeded or not; closing
            ' an OleDbConnection that is already closed does not throw.
            If Not objConnExp Is Nothing Then
                objConnExp.Close()
            End If
            ' In automatic mode no closing progress message is sent.
            If gblnExportAuto = False Then
                FormAttenteExport.clsDonneesUtilisateur.textTitreProgression = MessageInfo(11101)
                FormAttenteExport.bgwExport.ReportProgress(-1, FormAttenteExport.clsDonneesUtilisateur)
            End If
        End Try

        ' Placed after the Try block so that even a failed export produces a report of the entries
        ' gathered so far.
        ecrireRapport()
    End Sub

    ''' <summary>
    ''' Writes gRapport and gRecapitulatif to gstrCheminRapportImportation: each entry becomes one
    ''' line in one of two layouts, and the summary items follow on one final line. Failures are
    ''' only logged through General.wLog, never shown or rethrown.
    ''' </summary>
    Public Sub ecrireRapport(Optional ByRef FormAttenteImport As FormAttenteUtilisateur = Nothing)
        ' On regarde s'il existe au moins une ligne contenant une hashtable
        ' cela signifie que les cellule personnalisé ont été activé
        Dim isHashTableExistante As Boolean = False

        ' One entry with a non-empty key/value collection is enough to switch every line to that
        ' layout; the scan stops at the first such entry. In that layout an entry whose collection
        ' is Nothing makes the inner loop throw, which ends the writing of entries.
        For Each entreeRapportTmp In gRapport
            If Not IsNothing(entreeRapportTmp.hashTableCleValeur) AndAlso entreeRapportTmp.hashTableCleValeur.Count > 0 Then
                isHashTableExistante = True
                Exit For
            End If
        Next

        ' Log lines bracket the whole write, so the log shows whether the method reached its end.
        General.wLog("Début de l'écriture du rapport")
        Try
            General.wLog("Ouverture du fichier " & gstrCheminRapportImportation)
            ' The report file is overwritten, with code page 1252.
            Using wRapport As StreamWriter = New StreamWriter(gstrCheminRapportImportation, False, System.Text.Encoding.GetEncoding(1252))
                Try
                    ' The counter starts at -1 so the first progress call reports 0; with three
                    ' entries the calls pass 0, 1 and 2 against a total of 3.
                    Dim nbLignesATraiter As Integer = gRapport.Count
                    Dim nbLigneDejaTraite As Integer = -1

                    For Each entreeRapport In gRapport
                        nbLigneDejaTraite += 1
                        ' FormAttenteImport is Nothing when the method is called from Exporte,
                        ' which passes no argument.
                        General.evoluerProgression(nbLigneDejaTraite, nbLignesATraiter, FormAttenteImport)
                        Dim sb As New System.Text.StringBuilder

                        If isHashTableExistante Then
                            ' écriture du rapport sous la forme de la hashtable
                            For Each nomColonne As String In entreeRapport.hashTableCleValeur.Keys
                                ' Values are written in the order the collection enumerates its
                                ' keys, each followed by ';'; no header line with the key names is
                                ' written.
                                sb.Append(entreeRapport.hashTableCleValeur(nomColonne)).Append(";")
                            Next

                            ' Messages follow the values, each ending with '|', so a line with
                            ' messages ends in '|'.
                            For Each messageErreurOuWarning In entreeRapport.listeMessages
                                sb.Append(messageErreurOuWarning).Append("|")
                            Next

                            wRapport.WriteLine(sb.ToString)
                        Else
                            ' écriture du rapport sous la forme du merge procedure
                            sb.Append(entreeRapport.nomFichier).Append("" & vbTab & vbTab & vbTab & vbTab)
                            sb.Append(entreeRapport.intIndexLigne).Append(vbTab)
                            sb.Append(entreeRapport.raisonSociale).Append(vbTab)
                            sb.Append(entreeRapport.IBAN).Append(vbTab)
                            sb.Append(If(entreeRapport.isCorrect, "1", "0")).Append(vbTab)
                            sb.Append(vbTab)
                            sb.Append(entreeRapport.commentaire).Append(vbTab)

                            For Each messageErreurOuWarning In entreeRapport.listeMessages
                                sb.Append(messageErreurOuWarning).Append("|")
                            Next

                            wRapport.WriteLine(sb.ToString)
                        End If
                    Next
                Catch ex As Exception
                    ' A failure here stops the remaining entries, but the summary block below
                    ' still runs and the Using still closes the file.
                    General.wLog("Erreur 1 bloquante dans " & System.Reflection.MethodBase.GetCurrentMethod.Name & ex.Message & ex.StackTrace)
                End Try

                Try
                    Dim sb As New System.Text.StringBuilder
                    ' All summary items go on one line as "key:value#" pairs, for example "Nombre
                    ' de virements exportés:12#".
                    For Each recap In gRecapitulatif
                        sb.Append(recap.cle).Append(":").Append(recap.valeur).Append("#")
                    Next
                    wRapport.WriteLine(sb.ToString)
                Catch ex As Exception
                    General.wLog("Erreur 2 bloquante dans " & System.Reflection.MethodBase.GetCurrentMethod.Name & ex.Message & ex.StackTrace)
                End Try
            End Using
        Catch ex As Exception
            ' Reached when the file cannot be opened or closed; nothing is written and the caller
            ' is not told.
            General.wLog("Erreur 3 bloquante dans " & System.Reflection.MethodBase.GetCurrentMethod.Name & ex.Message & ex.StackTrace)
        End Try
        General.wLog("Fin de l'écriture du rapport")
    End Sub

#Region "Détermination bdd à exporter"

#Region "Export vers MDB"

    ''' <summary>
    ''' Converts each selected database from .accdb to .mdb and records one report entry per base. A
    ''' failed or missing base is recorded as incorrect and the loop moves on; the report is written
    ''' by General.ecrireRapport from a local list rather than from gRapport.
    ''' </summary>
    Public Sub ExporteEnMDB(ByVal FormAttenteExport As FormAttenteUtilisateur, ByVal wndFormMere As System.Windows.Forms.IWin32Window)

        Dim ListeEntree As New List(Of EntreeRapport)
        General.nouveauRapport()

        ' One DAO engine serves every conversion in the loop.
        Dim DBE As DBEngine = New DBEngineClass
        Dim strFichierATraiterSource As String = ""
        Dim strFichierATraiterCible As String = ""
        Dim strNomFichierSource As String = ""
        Dim strNomFichierCible As String = ""
        ' intIndex gives 1-based row numbers, so after the loop intIndex - 1 equals the number of
        ' bases visited.
        Dim intIndex As Integer = 1

        Try
            ' Manip pour afficher le message d'attente
            FormAttenteExport.clsDonneesUtilisateur.ProgressBarMaximum = objListeExportBDD.ListeBDDAExporter.Count
            FormAttenteExport.clsDonneesUtilisateur.ProgressBarMinimum = 0
            FormAttenteExport.clsDonneesUtilisateur.ProgressBarStep = 1

            FormAttenteExport.clsDonneesUtilisateur.textTitreProgression = MessageInfo(11100)
            FormAttenteExport.bgwExport.ReportProgress(2, FormAttenteExport.clsDonneesUtilisateur)

            For Each ValeurListeBDD As ListeBDDExportable In objListeExportBDD.ListeBDDAExporter
                Dim EntreeRapportExportActuelle As New EntreeRapport
                ' File names come from the enum name, so SEPA_CT gives SE_SEPA_CT.accdb as source
                ' and SE_SEPA_CT.mdb as target.
                strNomFichierSource = "SE_" & ValeurListeBDD.ToString & ".accdb"
                strNomFichierCible = "SE_" & ValeurListeBDD.ToString & ".mdb"
                FormAttenteExport.clsDonneesUtilisateur.textTitreProgression = ("Export de la base " & strNomFichierSource)
                FormAttenteExport.bgwExport.ReportProgress(1, FormAttenteExport.clsDonneesUtilisateur)
                strFichierATraiterSource = System.IO.Path.Combine(gstrCheminDonneesExp, strNomFichierSource)
                strFichierATraiterCible = System.IO.Path.Combine(gstrRepertoireCibleDonneesExportee, strNomFichierCible)

                EntreeRapportExportActuelle.intIndexLigne = intIndex
                intIndex += 1
                ' The entry's raisonSociale and IBAN fields carry the source and target file
                ' names, so those report columns show file names for this export.
                EntreeRapportExportActuelle.raisonSociale = strNomFichierSource
                EntreeRapportExportActuelle.IBAN = strNomFichierCible
                ' Starts correct and is set False only on a missing source or a failed conversion.
                EntreeRapportExportActuelle.isCorrect = True

                If System.IO.File.Exists(strFichierATraiterSource) Then
                    ' si le fichier en MDB existait, on le supprime avant de lancer l'export
                    If System.IO.File.Exists(strFichierATraiterCible) = True Then
                        ' DAO's CompactDatabase refuses a destination file that already exists, so
                        ' an earlier .mdb is deleted first.
                        System.IO.File.Delete(strFichierATraiterCible)
                    End If

                    ' lancement de la création du fichier en MDB
                    Try
                        ' The source is opened with the database password and written in Jet 4.0
                        ' format with dbDecrypt; the empty pwd in the locale argument gives the
                        ' new .mdb no password.
                        DBE.CompactDatabase(strFichierATraiterSource, strFichierATraiterCible, ";LANGID=0x0409;CP=1252;COUNTRY=0;pwd=", DatabaseTypeEnum.dbVersion40 Or DatabaseTypeEnum.dbDecrypt, ";pwd=" & TurboDLL.General.getBddPass())
                        EntreeRapportExportActuelle.ajouterMessage("Export de la base en MDB OK")
                    Catch ex As Exception
                        EntreeRapportExportActuelle.isCorrect = False
                        EntreeRapportExportActuelle.ajouterMessage("Erreur lors de l'exportation de la base de données : " & ex.Message)
                    End Try
                Else
                    ' A missing source is reported but raises no error.
                    EntreeRapportExportActuelle.isCorrect = False
                    EntreeRapportExportActuelle.ajouterMessage("Le fichier ACCDB n'était pas présent")
                End If

                ListeEntree.Add(EntreeRapportExportActuelle)
            Next

            Dim recapRapportNbFichiersExportes As New clsRecapRapport
            recapRapportNbFichiersExportes.cle = "Nombre de bases de données exportées"
            ' Counts every base visited, including failed and missing ones; with three bases
            ' selected and one missing the value is "3".
            recapRapportNbFichiersExportes.valeur = CStr(intIndex - 1)

            Dim ListeRecapRapportCalcul As New List(Of clsRecapRapport)
            ListeRecapRapportCalcul.Add(recapRapportNbFichiersExportes)

            General.ecrireRapport(Nothing, ListeEntree, ListeRecapRapportCalcul)
        Catch ex As Exception
            ' Only errors outside the per-base Try reach here, such as failures while setting up
            ' progress or writing the report.
            frmExport.XtraMessageBoxModal("Une erreur inconnue s'est produite dans la fonction exporteEnMDB. Détail : " _
                                          & vbCrLf & vbCrLf & ex.Message, "Import/Export", Windows.Forms.MessageBoxButtons.OK, _
                                          Windows.Forms.MessageBoxIcon.Error, Windows.Forms.MessageBoxDefaultButton.Button1)
        Finally
            ' Manip pour cacher le message d'attente
            FormAttenteExport.clsDonneesUtilisateur.textTitreProgression = MessageInfo(11101)
            ' Unlike Exporte, the closing message is sent in every mode.
            FormAttenteExport.bgwExport.ReportProgress(-1, FormAttenteExport.clsDonneesUtilisateur)
        End Try
    End Sub

    ''' <summary>
    ''' Command-line variant. Bases come from Arguments and the target folder from RalreRex.ini. Any
    ''' exception stops the remaining bases, and no report is written.
    ''' </summary>
    Public Sub ExportACCDBversMDB()
        ' One engine for all bases; unlike ExporteEnMDB, no report entries are built, and missing
        ' sources are skipped without any message.
        Dim DBE As DBEngine = New DBEngineClass
        Dim strFichierATraiterSource As String = ""
        Dim strFichierATraiterCible As String = ""
        Dim strNomFichierSource As String = ""
        Dim strNomFichierCible As String = ""

        Try
            ' Manip pour afficher le message d'attente
            Dim FormAttenteExport As New FormAttenteUtilisateur(gstrModuleExp, Nothing, Nothing, "Exportation en cours ...")
            FormAttenteExport.clsDonneesUtilisateur.ProgressBarMaximum = objListeExportBDD.ListeBDDAExporter.Count
            FormAttenteExport.clsDonneesUtilisateur.ProgressBarMinimum = 0
            FormAttenteExport.clsDonneesUtilisateur.ProgressBarStep = 1

            FormAttenteExport.clsDonneesUtilisateur.textTitreProgression = MessageInfo(11100)
            FormAttenteExport.bgwExport.ReportProgress(2, FormAttenteExport.clsDonneesUtilisateur)

            ' The source folder is reset to the main data folder, replacing any value left by an
            ' earlier export.
            gstrCheminDonneesExp = BaseDeDonnees.gstrCheminDonnees

            ' Switches add bases in the order given; a repeated switch converts that base again
            ' and unknown switches are ignored. "/all" replaces the list with every enum value and
            ' ignores later arguments. cofacerating, PaysDevise, CONNEXION, Semaphore, TSS, SMR,
            ' PJ_SMR and MANDATS have no switch of their own.
            For Each strArgument In Arguments
                ' With the default binary comparison matching is exact and case-sensitive, so
                ' "/ALL" or "/Vir" count as unknown switches.
                Select Case strArgument
                    Case "/ete"
                        objListeExportBDD.ListeBDDAExporter.Add(ListeBDDExportable.ETEW)
                    Case "/pre"
                        objListeExportBDD.ListeBDDAExporter.Add(ListeBDDExportable.PREW)
                    Case "/ptf"
                        objListeExportBDD.ListeBDDAExporter.Add(ListeBDDExportable.PtfW)
                    Case "/rlc"
                        objListeExportBDD.ListeBDDAExporter.Add(ListeBDDExportable.RELLCRW)
                    Case "/rel"
                        objListeExportBDD.ListeBDDAExporter.Add(ListeBDDExportable.RELW)
                    Case "/sct"
                        objListeExportBDD.ListeBDDAExporter.Add(ListeBDDExportable.SEPA_CT)
                    Case "/sdd"
                        objListeExportBDD.ListeBDDAExporter.Add(ListeBDDExportable.SEPA_DD)
                    Case "/b2b"
                        objListeExportBDD.ListeBDDAExporter.Add(ListeBDDExportable.SEPA_DD_B2B)
                    Case "/soc"
                        objListeExportBDD.ListeBDDAExporter.Add(ListeBDDExportable.SOCW)
                    Case "/int"
                        objListeExportBDD.ListeBDDAExporter.Add(ListeBDDExportable.VIRINTW)
                    Case "/vir"
                        objListeExportBDD.ListeBDDAExporter.Add(ListeBDDExportable.VIRW)
                    Case "/log"
                        objListeExportBDD.ListeBDDAExporter.Add(ListeBDDExportable.LOGW)
                    Case "/all"
                        ' La liste des bdd a exporter est videe
                        objListeExportBDD.ListeBDDAExporter.Clear()

                        ' on la remplit avec toutes les bdd disponibles
                        With objListeExportBDD.ListeBDDAExporter
                            For Each ValeurListeBDD As Export.ListeBDDExportable In [Enum].GetValues(GetType(ListeBDDExportable))
                                .Add(ValeurListeBDD)
                            Next
                        End With

                        Exit For
                End Select
            Next

            ' Est-ce que rien n'a ete sélectionne ?
            If objListeExportBDD.ListeBDDAExporter.Count = 0 Then
                ' Shown only when no switch matched; the text lists the switches this method
                ' accepts.
                Dim messAide As String
                messAide = "Paramétrage pour l'export : " & vbCrLf & _
                "  /all = exporte toutes les bases" & vbCrLf & _
                "  /ete : SE_ETEw.accdb " & vbTab & vbTab & " informations et paramétrage de la partie télétransmission" & vbCrLf & _
                "  /pre : SE_PREw.accdb " & vbTab & vbTab & " module prélèvement" & vbCrLf & _
                "  /ptf : SE_PTFw.accdb " & vbTab & vbTab & " module portefeuille" & vbCrLf & _
                "  /rlc : SE_RELCLRw.accdb " & vbTab & " relevés de LCR à payer" & vbCrLf & _
                "  /rel : SE_RELw.accdb " & vbTab & vbTab & " module relevé" & vbCrLf & _
                "  /sct : SE_SEPA_CT.accdb " & vbTab & " module SEPA Credit Transfert (SCT)" & vbCrLf & _
                "  /sdd : SE_SEPA_DD.accdb " & vbTab & " module SEPA Direct Debit (SDD)" & vbCrLf & _
                "  /soc ; SE_SOCw.accdb " & vbTab & vbTab & " module société" & vbCrLf & _
                "  /int : SE_VIRINTw.accdb " & vbTab & " module virements européens et internationaux" & vbCrLf & _
                "  /vir : SE_VIRw.accdb " & vbTab & vbTab & " module virements" & vbCrLf & _
                "  /log : SE_LOGw.accdb " & vbTab & vbTab & " Log d'action et de télétransmission" & vbCrLf
                ' The method returns after the message, before any file is touched.
                XtraMessageBox.Show("Erreur, les arguments pour l'export ACCDB sont incorrects." & vbCrLf & _
                                    "Veuillez indiquer une base à exporter dans la ligne de commande via les arguments de la liste ci-dessous :" _
                                    & vbCrLf & messAide, "Indiquer une base à exporter", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Si on arrive ici, c'est qu'au moins une base doit être traitée
            For Each ValeurListeBDD As ListeBDDExportable In objListeExportBDD.ListeBDDAExporter
                ' Upper-case extensions here name the same files as the lower-case ones in
                ' ExporteEnMDB because Windows file names ignore case.
                strNomFichierSource = "SE_" & ValeurListeBDD.ToString & ".ACCDB"
                strNomFichierCible = "SE_" & ValeurListeBDD.ToString & ".MDB"
                FormAttenteExport.clsDonneesUtilisateur.textTitreProgression = ("Export de la base " & strNomFichierSource)
                FormAttenteExport.bgwExport.ReportProgress(1, FormAttenteExport.clsDonneesUtilisateur)
                strFichierATraiterSource = System.IO.Path.Combine(gstrCheminDonneesExp, strNomFichierSource)

                ' The ini file is read again for each base; a missing key returns the "-1"
                ' default, which sends the .mdb to the data folder next to its source.
                Dim gestion As New GestionDesFichiersIni.GestionFichierIni(System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "RalreRex.ini"))
                Dim contenuFichier As String = gestion.LireINI("IMPEXP", "CheminMDB", "-1")

                If contenuFichier <> "-1" Then
                    strFichierATraiterCible = System.IO.Path.Combine(contenuFichier, strNomFichierCible)
                Else
                    strFichierATraiterCible = System.IO.Path.Combine(gstrCheminDonneesExp, strNomFichierCible)

                End If

                ' A missing source is skipped without a message or a log line.
                If System.IO.File.Exists(strFichierATraiterSource) Then
                    ' si le fichier en MDB existait, on le supprime avant de lancer l'export
                    If System.IO.File.Exists(strFichierATraiterCible) = True Then
                        ' Deleted first because CompactDatabase will not write over an existing
                        ' file.
                        System.IO.File.Delete(strFichierATraiterCible)
                    End If
                    ' lancement de la création du fichier en MDB
                    DBE.CompactDatabase(strFichierATraiterSource, strFichierATraiterCible, ";LANGID=0x0409;CP=1252;COUNTRY=0;pwd=", DatabaseTypeEnum.dbVersion40 Or DatabaseTypeEnum.dbDecrypt, ";pwd=" & TurboDLL.General.getBddPass())
                End If
            Next


        Catch ex As Exception
            ' The message and stack trace go to both the module log and the TurboDLL error log
            ' before the user sees the message box.
            General.wLog("Erreur dans la méthode ExportACCDBversMDB : " & ex.Message & ex.StackTrace)
            TurboDLL.General.AddErreurSev2ToLog("Erreur dans la méthode ExportACCDBversMDB : " & ex.Message & ex.StackTrace)
            frmExport.XtraMessageBoxModal("Une erreur inconnue s'est produite dans exportACCDBversMDB. Détail : " _
                                          & vbCrLf & vbCrLf & ex.Message, "Import/Export", Windows.Forms.MessageBoxButtons.OK, _
                                          Windows.Forms.MessageBoxIcon.Error, Windows.Forms.MessageBoxDefaultButton.Button1)
        End Try
    End Sub

#End Region

#Region "Export ACCDB vers CSV"

    ''' <summary>
    ''' Dumps every non-empty table of each selected database to a CSV file named after the base and
    ''' the table, in the application folder. Each base is handled in its own Try, so one unreadable
    ''' base is logged and the next one still runs.
    ''' </summary>
    Public Sub ExportACCDBversCSV()
        ' Vérifie si les paramètres de la ligne de commande sont corrects
        If Arguments.Length <= 1 Then
            ' Requires at least two command-line arguments; with fewer, this message is shown and
            ' nothing is created, not even the wait form.
            XtraMessageBox.Show("Erreur, aucune base renseignée pour l'export." & vbCrLf & _
                                "Veuillez indiquer une base à exporter dans la ligne de commande", _
                                "Indiquer une base à exporter", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim strNomFichierSource As String = ""

        ' Created before the Try, so it exists even if the argument handling below fails.
        Dim FormAttenteExport As New FormAttenteUtilisateur(gstrModuleExp, Nothing, Nothing, "Exportation en cours ...")
        Try
            ' Manip pour afficher le message d'attente
            FormAttenteExport.clsDonneesUtilisateur.ProgressBarMaximum = objListeExportBDD.ListeBDDAExporter.Count
            FormAttenteExport.clsDonneesUtilisateur.ProgressBarMinimum = 0
            FormAttenteExport.clsDonneesUtilisateur.ProgressBarStep = 1

            FormAttenteExport.clsDonneesUtilisateur.textTitreProgression = MessageInfo(11100)
            FormAttenteExport.bgwExport.ReportProgress(2, FormAttenteExport.clsDonneesUtilisateur)

            ' Détermine la liste des bases à exporter
            Dim listeBDDExporter As New List(Of String)

            ' Each switch maps to a file name; "/log" is only reached through "/all", and "/b2b"
            ' has no case in this method. A repeated switch adds the same base twice and exports
            ' it twice.
            For Each strArgument In Arguments
                Select Case strArgument
                    Case "/ete"
                        listeBDDExporter.Add("SE_ETEw.ACCDB")
                    Case "/pre"
                        listeBDDExporter.Add("SE_PREw.ACCDB")
                    Case "/ptf"
                        listeBDDExporter.Add("SE_PTFw.ACCDB")
                    Case "/rlc"
                        listeBDDExporter.Add("SE_RELLCRw.ACCDB")
                    Case "/rel"
                        listeBDDExporter.Add("SE_RELw.ACCDB")
                    Case "/sct"
                        listeBDDExporter.Add("SE_SEPA_CT.ACCDB")
                    Case "/sdd"
                        listeBDDExporter.Add("SE_SEPA_DD.ACCDB")
                    Case "/soc"
                        listeBDDExporter.Add("SE_SOCw.ACCDB")
                    Case "/int"
                        listeBDDExporter.Add("SE_VIRINTw.ACCDB")
                    Case "/vir"
                        listeBDDExporter.Add("SE_VIRw.ACCDB")
                    ' "/all" replaces anything gathered so far with eleven bases and ignores every
                    ' later argument.
                    Case "/all"
                        ' La liste des bdd a exporter est videe
                        listeBDDExporter.Clear()

                        ' on la remplit avec toutes les bdd disponibles

                        listeBDDExporter.Add("SE_ETEw.ACCDB")
                        listeBDDExporter.Add("SE_PREw.ACCDB")
                        listeBDDExporter.Add("SE_PTFw.ACCDB")
                        listeBDDExporter.Add("SE_RELLCRw.ACCDB")
                        listeBDDExporter.Add("SE_RELw.ACCDB")
                        listeBDDExporter.Add("SE_SEPA_CT.ACCDB")
                        listeBDDExporter.Add("SE_SEPA_DD.ACCDB")
                        listeBDDExporter.Add("SE_SOCw.ACCDB")
                        listeBDDExporter.Add("SE_VIRINTw.ACCDB")
                        listeBDDExporter.Add("SE_VIRw.ACCDB")
                        listeBDDExporter.Add("SE_LOGw.ACCDB")

                        Exit For
                End Select
            Next

            ' Est-ce que rien n'a ete sélectionne ?
            If listeBDDExporter.Count = 0 Then
                ' Reached when arguments were given but none matched a known switch.
                Dim messAide As String
                messAide = "Paramétrage pour l'export : " & vbCrLf & _
                               "  /all = exporte toutes les bases" & vbCrLf & _
                               "  /ete : SE_ETEw.accdb " & vbTab & vbTab & " informations et paramétrage de la partie télétransmission" & vbCrLf & _
                               "  /pre : SE_PREw.accdb " & vbTab & vbTab & " module prélèvement" & vbCrLf & _
                               "  /ptf : SE_PTFw.accdb " & vbTab & vbTab & " module portefeuille" & vbCrLf & _
                               "  /rlc : SE_RELCLRw.accdb " & vbTab & " relevés de LCR à payer" & vbCrLf & _
                               "  /rel : SE_RELw.accdb " & vbTab & vbTab & " module relevé" & vbCrLf & _
                               "  /sct : SE_SEPA_CT.accdb " & vbTab & " module SEPA Credit Transfert (SCT)" & vbCrLf & _
                               "  /sdd : SE_SEPA_DD.accdb " & vbTab & " module SEPA Direct Debit (SDD)" & vbCrLf & _
                               "  /soc ; SE_SOCw.accdb " & vbTab & vbTab & " module société" & vbCrLf & _
                               "  /int : SE_VIRINTw.accdb " & vbTab & " module virements européens et internationaux" & vbCrLf & _
                               "  /vir : SE_VIRw.accdb " & vbTab & vbTab & " module virements" & vbCrLf
                XtraMessageBox.Show("Erreur, les arguments pour l'export ACCDB sont incorrects." & vbCrLf & _
                                    "Veuillez indiquer une base à exporter dans la ligne de commande via les arguments de la liste ci-dessous :" _
                                    & vbCrLf & messAide, "Indiquer une base à exporter", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Ouverture d'une connexion afin de récuperer les noms des 
            ' tables à exporter en CSV

            Dim objConn_export As OleDbConnection
            ' Declared outside the loop so that the Finally of each base closes the connection
            ' that base opened.
            objConn_export = Nothing

            ' The connection string is rebuilt for each base from the main data folder and the
            ' database password.
            For Each uneBDD As String In listeBDDExporter
                Dim strChaineConnexion As String = Nothing
                strChaineConnexion = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";data source=" & _
                    System.IO.Path.Combine(BaseDeDonnees.gstrCheminDonnees, uneBDD) & ";persist security info=false"
                Try
                    objConn_export = New OleDbConnection(strChaineConnexion)
                    objConn_export.Open()

                    ' GetSchema("Tables") takes four restrictions: catalog, schema, table name and
                    ' table type. Only the fourth is set, so only rows whose type matches "Table"
                    ' are returned and rows of other types, such as views, are left out.
                    Dim RecupSchema(3) As String
                    RecupSchema(3) = "Table"

                    Dim objDTTableSchema As DataTable = objConn_export.GetSchema("Tables", RecupSchema)

                    Dim NomTableEnCours As String = String.Empty

                    For Each drNomTable As DataRow In objDTTableSchema.Rows
                        ' Column 2 of the OLE DB tables schema is TABLE_NAME.
                        NomTableEnCours = drNomTable.ItemArray(2).ToString
                        Dim dataTableEnCours As DataTable
                        ' The name is wrapped in brackets with any ']' doubled, so a table named
                        ' a]b is queried as [a]]b].
                        dataTableEnCours = General.RecupererDonneesBase("SELECT * FROM [" & NomTableEnCours.Replace("]", "]]") & "]", objConn_export)

                        ' Tables with no rows, or whose query returns Nothing, produce no file.
                        If Not IsNothing(dataTableEnCours) AndAlso dataTableEnCours.Rows.Count > 0 Then
                            ' For base SE_VIRw.ACCDB and table VIREMENT the file is
                            ' SE_VIRw_VIREMENT.CSV in the application's startup folder.
                            Main.CreerFichierExport(System.IO.Path.Combine(Application.StartupPath, IO.Path.GetFileNameWithoutExtension(uneBDD) & "_" & NomTableEnCours & ".CSV"), dataTableEnCours)
                        End If
                    Next
                Catch ex As Exception
                    ' The base is abandoned at the first failing table; files already written for
                    ' it remain.
                    General.wLog("Erreur lors de l'export ACCDB de la base " & uneBDD & vbCrLf & ex.Message)
                Finally
                    ' Close has its own Try because the connection may be Nothing when the
                    ' constructor failed on the first base; that error is discarded.
                    Try
                        objConn_export.Close()
                    Catch ex As Exception

                    End Try
                End Try

            Next

        Catch ex As Exception
            ' Only failures outside the per-base Try, such as in argument handling, reach this
            ' box.
            frmExport.XtraMessageBoxModal("Une erreur inconnue s'est produite dans ExporteACCDBVersCSV. Détail : " _
                                          & vbCrLf & vbCrLf & ex.Message, "Import/Export", Windows.Forms.MessageBoxButtons.OK, _
                                          Windows.Forms.MessageBoxIcon.Error, Windows.Forms.MessageBoxDefaultButton.Button1)
        End Try
    End Sub

#End Region

#End Region

    ''' <summary>
    ''' Sets the four globals the text export reads: gstrNomTableExp names the DataSet table,
    ''' gstrNomChampAutoExp names a column written as -1/0, gstrNomChampRIBExp names the RIB column,
    ''' and gsRequeteSQLExp holds the query. Values such as gstrNumSocExp and the dates are pasted
    ''' into the SQL text, so they must already be set and in a form Access accepts. An unknown
    ''' module name changes nothing.
    ''' </summary>
    Private Sub Renseigne_var_globales_Exp(ByVal strModule As String)

        ' 2105 Renseigner ici les variables pour le select et l'export (comment compter la clé auto sur l'export ?)
        ' en fonction du choix des modules et de l'option "efface RIB" pour modif des requetes SQL

        Select Case strModule

            ' Exports every company with each of its domiciliations; unlike most modules there is
            ' no SOC_CODE filter.
            Case "Informations relatives aux sociétés"
                gstrNomTableExp = "Informations relatives aux sociétés"
                gstrNomChampAutoExp = ""
                ' The alias DOS_RIB contains "RIB", so Extrait_Donnees_Dataset may reformat its
                ' value with spaces.
                gstrNomChampRIBExp = "DOS_RIB"
                ' In Access SQL the + operator yields Null when any operand is Null, so a
                ' domiciliation missing one of the four RIB parts exports an empty RIB rather than
                ' a partial one.
                gsRequeteSQLExp = "select SOCIETE.SOC_NOM, " & _
                                  "SOCIETE.SOC_AD1, " & _
                                  "SOCIETE.SOC_AD2, " & _
                                  "SOCIETE.SOC_CP, " & _
                                  "SOCIETE.SOC_VILLE, " & _
                                  "SOCIETE.SOC_SIRET, " & _
                                  "SOCIETE.SOC_CODEPAYS, " & _
                                  "DOMICILIATION_SOCIETE.DOS_BANQUE, " & _
                                  "DOMICILIATION_SOCIETE.DOS_BIC, " & _
                                  "DOMICILIATION_SOCIETE.DOS_AD1, " & _
                                  "DOMICILIATION_SOCIETE.DOS_AD2, " & _
                                  "DOMICILIATION_SOCIETE.DOS_AD3, " & _
                                  "DOMICILIATION_SOCIETE.DOS_NUMFAX, " & _
                                  "DOMICILIATION_SOCIETE.DOS_CODEPAYS, " & _
                                  "DOMICILIATION_SOCIETE.DOS_SIEGE, " & _
                                  "DOMICILIATION_SOCIETE.DOS_INTITULE, " & _
                                  "DOMICILIATION_SOCIETE.DOS_AGENCE, " & _
                                  "DOMICILIATION_SOCIETE.DOS_SIEGE, " & _
                                  "DOMICILIATION_SOCIETE.DOS_DEVISE, " & _
                                  "DOMICILIATION_SOCIETE.DOS_NBDECIMALE, " & _
                                  "DOMICILIATION_SOCIETE.DOS_CB + DOMICILIATION_SOCIETE.DOS_CG + DOMICILIATION_SOCIETE.DOS_COMPTE + DOMICILIATION_SOCIETE.DOS_CLERIB AS " & gstrNomChampRIBExp.ToString & ", " & _
                                  "DOMICILIATION_SOCIETE.DOS_IBAN, " & _
                                  "DOMICILIATION_SOCIETE.DOS_TYPE, " & _
                                  "DOMICILIATION_SOCIETE.DOS_ACC, " & _
                                  "DOMICILIATION_SOCIETE.DOS_NOMFIC, " & _
                                  "DOMICILIATION_SOCIETE.DOS_MAIL," & _
                                  "DOMICILIATION_SOCIETE.DOS_FRAIS_INTITULE, " & _
                                  "DOMICILIATION_SOCIETE.DOS_FRAIS_DEVISE, " & _
                                  "DOMICILIATION_SOCIETE.DOS_FRAIS_CODE_PAYS, " & _
                                  "DOMICILIATION_SOCIETE.DOS_FRAIS_NBDECIMALE, " & _
                                  "DOMICILIATION_SOCIETE.DOS_FRAIS_IBAN, " & _
                                  "DOMICILIATION_SOCIETE.DOS_FRAIS_TYPE " & _
                                  "FROM SOCIETE, DOMICILIATION_SOCIETE WHERE SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE"
                Exit Sub

            ' Clients linked to the selected company through SOCIETE_CLIENT, one row per client
            ' domiciliation, ordered by client code and then agency.
            Case "Clients"
                gstrNomTableExp = "Clients"
                gstrNomChampAutoExp = ""
                ' gstrNumSocExp is pasted into the WHERE clause without quotes, so it is read by
                ' Access as a number.
                gstrNomChampRIBExp = "DOC_RIB"
                gsRequeteSQLExp = "SELECT CLI_CODE, " & _
                    "CLI_RS, " & _
                    "CLI_AD1, " & _
                    "CLI_AD2, " & _
                    "CLI_CP, " & _
                    "CLI_VILLE, " & _
                    "CLI_TEL, " & _
                    "CLI_REFTIRE, " & _
                    "CLI_SIREN, " & _
                    "DOC_CB + DOC_CG + DOC_COMPTE + DOC_CLERIB AS " & gstrNomChampRIBExp.ToString & ", " & _
                    "DOC_AGENCE " & _
                    "FROM CLIENT, SOCIETE_CLIENT, DOMICILIATION_CLIENT " & _
                    "WHERE CLIENT.ID_CLIENT = DOMICILIATION_CLIENT.ID_CLIENT " & _
                    "AND CLIENT.ID_CLIENT = SOCIETE_CLIENT.ID_CLIENT " & _
                    "AND SOCIETE_CLIENT.SOC_CODE=" & gstrNumSocExp & " " & _
                    "ORDER BY CLIENT.CLI_CODE, DOMICILIATION_CLIENT.DOC_AGENCE ;"

                Exit Sub

            ' The LEFT JOIN keeps destinations that have no REPERE row, with Null group columns,
            ' and repeats a destination once per group row it has.
            Case "Destinataires"
                gstrNomTableExp = "Destinataires"
                ' DEST_AUTO is selected below, so Extrait_Donnees_Dataset writes it as -1 or 0.
                gstrNomChampAutoExp = "DEST_AUTO"
                gstrNomChampRIBExp = "DOD_RIB"
                gsRequeteSQLExp = "SELECT DESTINATAIRE.DEST_CODE, " & _
                                      "DESTINATAIRE.DEST_RS, " & _
                                      "DESTINATAIRE.DEST_AD1, " & _
                                      "DESTINATAIRE.DEST_AD2, " & _
                                      "DESTINATAIRE.DEST_CP, " & _
                                      "DESTINATAIRE.DEST_VILLE, " & _
                                      "DESTINATAIRE.DEST_TEL, " & _
                                      "DOMICILIATION_DESTINATAIRE.DOD_CB + DOMICILIATION_DESTINATAIRE.DOD_CG + DOMICILIATION_DESTINATAIRE.DOD_COMPTE + DOMICILIATION_DESTINATAIRE.DOD_CLERIB AS " & gstrNomChampRIBExp.ToString & ", " & _
                                      "DOMICILIATION_DESTINATAIRE.DOD_AGENCE, " & _
                                      "REPERE_DESTINATAIRE.DEST_REPERE, " & _
                                      "REPERE_DESTINATAIRE.DEST_MONTANT, " & _
                                      "REPERE_DESTINATAIRE.DEST_MONNAIE, " & _
                                      "REPERE_DESTINATAIRE.DEST_LIBELLE, " & _
                                      "REPERE_DESTINATAIRE.DEST_REF, " & _
                                      "REPERE_DESTINATAIRE.DEST_AUTO, " & _
                                      "REPERE_DESTINATAIRE.DEST_PERIODICITE, " & _
                                      "REPERE_DESTINATAIRE.DEST_PREMIER_AVP, " & _
                                      "REPERE_DESTINATAIRE.DEST_NB_AVP, " & _
                                      "REPERE_DESTINATAIRE.DEST_FIN_AVP, " & _
                                      "REPERE_DESTINATAIRE.DEST_TOP_DATE " & _
                                      " FROM ((DOMICILIATION_DESTINATAIRE LEFT JOIN REPERE_DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.DOD_CODE = REPERE_DESTINATAIRE.DOD_CODE) INNER JOIN DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST) " & _
                                "INNER JOIN SOCIETE_DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST" & _
                                " WHERE SOCIETE_DESTINATAIRE.SOC_CODE=" & gstrNumSocExp & _
                                " ORDER BY DESTINATAIRE.DEST_CODE, DOMICILIATION_DESTINATAIRE.DOD_AGENCE ;"

                Exit Sub

            ' Same shape as Destinataires, but ordered by agency first and then beneficiary code.
            Case "Bénéficiaires"
                gstrNomTableExp = "Bénéficiaires"
                gstrNomChampAutoExp = "BENEF_AUTO"
                gstrNomChampRIBExp = "DOB_RIB"
                gsRequeteSQLExp = "SELECT BENEFICIAIRE.BENEF_CODE, " & _
                    "BENEFICIAIRE.BENEF_RS, " & _
                    " BENEFICIAIRE.BENEF_AD1, " & _
                    "BENEFICIAIRE.BENEF_AD2, " & _
                    "BENEFICIAIRE.BENEF_CP, " & _
                    "BENEFICIAIRE.BENEF_VILLE, " & _
                    "BENEFICIAIRE.BENEF_TEL, " & _
                    " DOMICILIATION_BENEFICIAIRE.DOB_CB + DOMICILIATION_BENEFICIAIRE.DOB_CG + DOMICILIATION_BENEFICIAIRE.DOB_COMPTE + DOMICILIATION_BENEFICIAIRE.DOB_CLERIB AS " & gstrNomChampRIBExp.ToString & ", " & _
                    " DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, " & _
                    "REPERE_BENEFICIAIRE.BENEF_REPERE, " & _
                    "REPERE_BENEFICIAIRE.BENEF_MONTANT, " & _
                    "REPERE_BENEFICIAIRE.BENEF_MONNAIE, " & _
                    "REPERE_BENEFICIAIRE.BENEF_LIBELLE, " & _
                    " REPERE_BENEFICIAIRE.BENEF_REF " & _
                    " FROM ((DOMICILIATION_BENEFICIAIRE LEFT JOIN REPERE_BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE) INNER JOIN BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF) " & _
                                    " INNER JOIN SOCIETE_BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF " & _
                                    " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE=" & gstrNumSocExp & _
                                    " ORDER BY DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, BENEFICIAIRE.BENEF_CODE ;"
                Exit Sub

            ' gstrNomChampRIBExp is empty here, so no column is renamed or reformatted as a RIB
            ' and the IBAN is exported as stored. The INNER JOIN on BANQUE drops domiciliations
            ' with no matching bank.
            Case "Bénéficiaires Internationaux"
                gstrNomTableExp = "Bénéficiaires Internationaux"
                gstrNomChampAutoExp = "BENEF_AUTO"
                gstrNomChampRIBExp = ""
                gsRequeteSQLExp = "SELECT BENEFICIAIRE.BENEF_CODE, " & _
                    "BENEFICIAIRE.BENEF_RS, " & _
                    " BENEFICIAIRE.BENEF_AD1, " & _
                    "BENEFICIAIRE.BENEF_AD2, " & _
                    "BENEFICIAIRE.BENEF_AD3, " & _
                    "BENEFICIAIRE.BENEF_CODEPAYS, " & _
                    "BENEFICIAIRE.BENEF_IDNAT, " & _
                    "BENEFICIAIRE.BENEF_TEL, " & _
                    " DOMICILIATION_BENEFICIAIRE.DOB_IBAN, DOB_TYPE, " & _
                    " DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, " & _
                    " BANQUE.BQE_BIC, BANQUE.BQE_NOM, BANQUE.BQE_AD1, BANQUE.BQE_AD2, BANQUE.BQE_AD3, BANQUE.BQE_CODEPAYS, " & _
                    "REPERE_BENEFICIAIRE.BENEF_REPERE, " & _
                    "REPERE_BENEFICIAIRE.BENEF_MONTANT, " & _
                    "REPERE_BENEFICIAIRE.BENEF_DEVISE, " & _
                    "REPERE_BENEFICIAIRE.BENEF_REF_OPE, " & _
                    "REPERE_BENEFICIAIRE.BENEF_CODEPAYS_BDF, " & _
                    "REPERE_BENEFICIAIRE.BENEF_MOTIF1, " & _
                    "REPERE_BENEFICIAIRE.BENEF_MOTIF2, " & _
                    "REPERE_BENEFICIAIRE.BENEF_MOTIF3, " & _
                    "REPERE_BENEFICIAIRE.BENEF_MOTIF4, " & _
                    "REPERE_BENEFICIAIRE.BENEF_ECO, " & _
                    "REPERE_BENEFICIAIRE.BENEF_FRAIS, " & _
                    "REPERE_BENEFICIAIRE.BENEF_MODE_REG " & _
                    " FROM (((DOMICILIATION_BENEFICIAIRE LEFT JOIN REPERE_BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE) INNER JOIN BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF) " & _
                                    " INNER JOIN SOCIETE_BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF) " & _
                                    " INNER JOIN BANQUE ON DOMICILIATION_BENEFICIAIRE.ID_BANQUE = BANQUE.ID_BANQUE " & _
                                    " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE=" & gstrNumSocExp & _
                                    " ORDER BY DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, BENEFICIAIRE.BENEF_CODE ;"
                Exit Sub

            ' The query ends with "WHERE " and the conditions are appended below in a fixed order:
            ' the optional history filter ending in " AND ", then the company filter, then ORDER
            ' BY.
            Case "Effets"
                gstrNomTableExp = "Effets"
                gstrNomChampAutoExp = ""
                gstrNomChampRIBExp = "EFF_RIB"

                gsRequeteSQLExp = "SELECT EFFET.CLI_CODE, " & _
                    "EFF_RS, " & _
                    "EFF_AD1, " & _
                    "EFF_AD2, " & _
                    "EFF_CP, " & _
                    "EFF_VILLE, " & _
                    "EFF_TEL, " & _
                    "EFF_REFTIRE, " & _
                    "EFF_SIREN, " & _
                    "EFF_CB + EFF_CG + EFF_COMPTE + EFF_CLERIB AS " & gstrNomChampRIBExp.ToString & ", " & _
                    "EFF_AGENCE, " & _
                    "EFF_MONTANT, " & _
                    "EFF_MONNAIE, " & _
                    "EFF_ACCEPT, " & _
                    "EFF_REFTIREUR, " & _
                    "EFF_CREATION, " & _
                    "EFF_ECHEANCE " & _
                    "FROM EFFET WHERE "

                ' Intégration ou pas des données historisées
                If gblnInclureHistoDansExport = False Then
                    ' With history excluded the text reads "...FROM EFFET WHERE EFFET.REE_NUM IS
                    ' NULL AND  EFFET.SOC_CODE = 3 ORDER BY ..."; with history included the
                    ' REE_NUM condition is absent.
                    gsRequeteSQLExp = gsRequeteSQLExp & "EFFET.REE_NUM IS NULL AND "
                End If

                gsRequeteSQLExp = gsRequeteSQLExp & " EFFET.SOC_CODE = " & gstrNumSocExp & _
                    " ORDER BY EFFET.CLI_CODE, EFFET.EFF_AGENCE ;"
                Exit Sub

            ' Same pattern as Effets, with REP_NUM deciding which rows count as history.
            Case "Prélèvements"
                gstrNomTableExp = "Prélèvements"
                gstrNomChampAutoExp = ""
                gstrNomChampRIBExp = "PRE_RIB"
                gsRequeteSQLExp = "SELECT PRELEVEMENT.DEST_CODE, " & _
                    "PRE_RS, " & _
                    "PRE_AD1, " & _
                    "PRE_AD2, " & _
                    "PRE_CP, " & _
                    "PRE_VILLE, " & _
                    "PRE_TEL, " & _
                    "PRE_CB + PRE_CG + PRE_COMPTE + PRE_CLERIB AS " & gstrNomChampRIBExp.ToString & ", " & _
                    "PRE_AGENCE, " & _
                    "PRE_MONTANT, " & _
                    "PRE_MONNAIE, " & _
                    "PRE_LIBELLE, " & _
                    "PRE_REF, " & _
                    "PRE_EXECUTION " & _
                    "FROM PRELEVEMENT WHERE "

                ' Intégration ou pas des données historisées
                If gblnInclureHistoDansExport = False Then
                    gsRequeteSQLExp = gsRequeteSQLExp & "PRELEVEMENT.REP_NUM IS NULL AND "
                End If

                gsRequeteSQLExp = gsRequeteSQLExp & "PRELEVEMENT.SOC_CODE = " & gstrNumSocExp & _
                    " ORDER BY PRELEVEMENT.DEST_CODE, PRELEVEMENT.PRE_AGENCE ;"
                Exit Sub

            ' Same pattern as Effets, with REV_NUM deciding which rows count as history.
            Case "Virements"
                gstrNomTableExp = "Virements"
                gstrNomChampAutoExp = ""
                gstrNomChampRIBExp = "VIR_RIB"

                gsRequeteSQLExp = "SELECT VIREMENT.BENEF_CODE, " & _
                    "VIR_RS, " & _
                    "VIR_AD1, " & _
                    "VIR_AD2, " & _
                    "VIR_CP, " & _
                    "VIR_VILLE, " & _
                    "VIR_TEL, " & _
                    "VIR_CB + VIR_CG + VIR_COMPTE + VIR_CLERIB AS " & gstrNomChampRIBExp.ToString & ", " & _
                    "VIR_AGENCE, " & _
                    "VIR_MONTANT, " & _
                    "VIR_MONNAIE, " & _
                    "VIR_LIBELLE, " & _
                    "VIR_REF, " & _
                    "VIR_EXECUTION " & _
                    "FROM VIREMENT WHERE "

                ' Intégration ou pas des données historisées
                If gblnInclureHistoDansExport = False Then
                    gsRequeteSQLExp = gsRequeteSQLExp & "VIREMENT.REV_NUM IS NULL AND "
                End If

                gsRequeteSQLExp = gsRequeteSQLExp & "VIREMENT.SOC_CODE = " & gstrNumSocExp & _
                    " ORDER BY VIREMENT.BENEF_CODE, VIREMENT.VIR_AGENCE ;"
                Exit Sub

            ' The IBAN comes from the beneficiary domiciliation joined on DOB_CODE and is renamed
            ' VIR_IBAN; a transfer with no matching domiciliation is left out.
            Case "Virements Internationaux"
                gstrNomTableExp = "Virements Internationaux"
                gstrNomChampAutoExp = ""
                gstrNomChampRIBExp = "VIR_RIB"
                gsRequeteSQLExp = "SELECT VIREMENT.BENEF_CODE, " & _
                    "VIR_RS, " & _
                    "VIR_AD1, " & _
                    "VIR_AD2, " & _
                    "VIR_AD3, " & _
                    "VIR_BENEF_CODEPAYS, " & _
                    "VIR_IDNAT, " & _
                    "VIR_TEL, " & _
                    "DOMICILIATION_BENEFICIAIRE.DOB_IBAN AS VIR_IBAN, " & _
                    "VIR_TYPE, " & _
                    "VIR_AGENCE, " & _
                    "VIR_BQE_BIC, " & _
                    "VIR_BQE_NOM, " & _
                    "VIR_BQE_AD1, " & _
                    "VIR_BQE_AD2, " & _
                    "VIR_BQE_AD3, " & _
                    "VIR_BQE_CODEPAYS, " & _
                    "VIR_MONTANT, " & _
                    "VIR_DEVISE, " & _
                    "VIR_REF_OPE, " & _
                    "VIR_CODEPAYS_BDF, " & _
                    "VIR_MOTIF1, " & _
                    "VIR_MOTIF2, " & _
                    "VIR_MOTIF3, " & _
                    "VIR_MOTIF4, " & _
                    "VIR_ECO, " & _
                    "VIR_FRAIS, " & _
                    "VIR_MODE_REG, " & _
                    "VIR_EXECUTION " & _
                    "FROM VIREMENT, DOMICILIATION_BENEFICIAIRE " & _
                    "WHERE DOMICILIATION_BENEFICIAIRE.DOB_CODE = VIREMENT.DOB_CODE AND "

                ' Intégration ou pas des données historisées
                If gblnInclureHistoDansExport = False Then
                    gsRequeteSQLExp = gsRequeteSQLExp & "VIREMENT.REV_NUM IS NULL AND "
                End If

                gsRequeteSQLExp = gsRequeteSQLExp & "VIREMENT.SOC_CODE = " & gstrNumSocExp & _
                    " ORDER BY VIREMENT.BENEF_CODE, VIREMENT.VIR_AGENCE ;"
                Exit Sub

            ' DOS_CODE must stay the first column: Exporte uses it to fill the ' ' AS ECR_RIB
            ' placeholder with the account and then drops it only when it is column 0.
            Case "Ecritures"
                gstrNomTableExp = "Ecritures"
                gstrNomChampAutoExp = ""
                gstrNomChampRIBExp = "ECR_RIB"
                gsRequeteSQLExp = "SELECT DOS_CODE," & _
                    "ECR_DATEVAL, " & _
                    "ECR_DATEOPE, " & _
                    "ECR_MONTANT_TRANSMIS, " & _
                    "ECR_DEVISE_TRANSMISE, " & _
                    "ECR_MONTANT_ORIGINE, " & _
                     " ' ' AS " & gstrNomChampRIBExp & ", " & _
                    "ECR_LIBELLE, " & _
                    "ECR_REF, " & _
                    "ECR_NUMPIECE, " & _
                    "ECR_CODEOPE, " & _
                    "ECR_OPE_INTERNE, " & _
                    "ECR_MOTIF_REJET, " & _
                    "ECR_EXO, " & _
                    "ECR_NUM_04, " & _
                    "ECR_COMPL " & _
                    "FROM ECRITURE WHERE "
                ' Intégration ou pas des données prévisionnelles
                If gBlnEcrPrev = True Then
                    ' Access stores True as -1, so gBlnEcrPrev selects only forecast entries and
                    ' its absence only actual entries; the two are never exported together.
                    gsRequeteSQLExp = gsRequeteSQLExp & "ECR_PREV = -1 AND "
                Else
                    gsRequeteSQLExp = gsRequeteSQLExp & "ECR_PREV = 0 AND "
                End If

                ' The lower date bound is exclusive and the upper one inclusive; with bounds on
                ' the 1st and the 31st of a month, entries dated from the 2nd to the 31st are
                ' exported.
                gsRequeteSQLExp = gsRequeteSQLExp & "ECR_DATEOPE > " & General.FormaterDate(TurboDLL.General.TransformeCDateTime(gdtDateMinExp), False) & " AND ECR_DATEOPE <= " & General.FormaterDate(TurboDLL.General.TransformeCDateTime(gdtDateMaxExp), False)

                ' Without codes in gListeDosCode every account is exported; for codes 4 and 7 the
                ' text " AND DOS_CODE IN (4,7) " is appended.
                If Not gListeDosCode Is Nothing AndAlso gListeDosCode.Count > 0 Then
                    Dim sb As New System.Text.StringBuilder
                    For i As Integer = 0 To gListeDosCode.Count - 1
                        sb.Append(gListeDosCode.Item(i)).Append(",")
                    Next
                    sb.Remove(sb.Length - 1, 1)
                    gsRequeteSQLExp &= " AND DOS_CODE IN (" & sb.ToString & ") "
                End If

                ' gstrTypeDate is pasted as the sort column, so it must name a column of ECRITURE.
                gsRequeteSQLExp &= " ORDER BY " & gstrTypeDate & " ASC ;"
                Exit Sub

            ' Two query shapes depending on gFormatReleves; with any other format gsRequeteSQLExp
            ' keeps its earlier text.
            Case "Relevés"

                gstrNomTableExp = "Relevés"
                gstrNomChampAutoExp = ""
                gstrNomChampRIBExp = "ECR_RIB"
                ' sql avec date fin et date debut
                If gFormatReleves = gEnumFormatReleves.RELEVE Then

                    ' Only entries with ECR_05 = FALSE; DOS_CODE is third here, so Exporte fills
                    ' ECR_RIB but keeps DOS_CODE in the output.
                    gsRequeteSQLExp = "SELECT ECR_DATEVAL, ECR_DATEOPE, DOS_CODE," & _
                        "ECR_MONTANT_TRANSMIS, " & _
                        "ECR_DEVISE_TRANSMISE, " & _
                        "ECR_MONTANT_ORIGINE, " & _
                        " ' ' AS " & gstrNomChampRIBExp & ", " & _
                        "ECR_LIBELLE, " & _
                        "ECR_REF, " & _
                        "ECR_NUMPIECE, " & _
                        "ECR_CODEOPE, " & _
                        "ECR_OPE_INTERNE, " & _
                        "ECR_MOTIF_REJET, " & _
                        "ECR_EXO " & _
                    "FROM ECRITURE WHERE ECR_05 = FALSE "

                    ' Forecast entries are excluded unless gblnPrevisionnelReleves is set.
                    If gblnPrevisionnelReleves = False Then
                        ' Bien qu'on n'insère plus les prévisionnels Québec dans la base
                        ' cette condition est toujours possible
                        gsRequeteSQLExp = gsRequeteSQLExp & " AND ECR_PREV = 0 "
                    End If

                    ' gintNumsRelExp is filled by RecupererDatesDebutFinReleve; when it is Nothing
                    ' or empty no REL_NUM filter is added and entries of all statements match. For
                    ' numbers 12 and 15 the clause is " AND REL_NUM IN ( 12,15 )".
                    If Not gintNumsRelExp Is Nothing AndAlso gintNumsRelExp.Length > 0 Then
                        Dim sb As New System.Text.StringBuilder
                        For i As Integer = 0 To gintNumsRelExp.Length - 1
                            sb.Append(gintNumsRelExp(i)).Append(",")
                        Next
                        sb.Remove(sb.Length - 1, 1)
                        gsRequeteSQLExp &= " AND REL_NUM IN ( " & sb.ToString & " )"
                    End If


                    ' Same optional account filter as in Ecritures.
                    If Not gListeDosCode Is Nothing AndAlso gListeDosCode.Count > 0 Then
                        Dim sb As New System.Text.StringBuilder
                        For i As Integer = 0 To gListeDosCode.Count - 1
                            sb.Append(gListeDosCode.Item(i)).Append(",")
                        Next
                        sb.Remove(sb.Length - 1, 1)
                        gsRequeteSQLExp &= " AND DOS_CODE IN (" & sb.ToString & ")"
                    End If


                    ' Sorted by value date, oldest first.
                    gsRequeteSQLExp &= " ORDER BY ECR_DATEVAL ASC ;"

                ElseIf gFormatReleves = gEnumFormatReleves.CFONB120 Then
                    ' sql avec la liste des dos_code


                    gsRequeteSQLExp = "SELECT ECR_DATEVAL, ECR_DATEOPE," & _
                        " ECR_MONTANT_TRANSMIS, " & _
                        "ECR_DEVISE_TRANSMISE, " & _
                        "ECR_MONTANT_ORIGINE, " & _
                        " ' ' AS " & gstrNomChampRIBExp & ", " & _
                        "ECR_LIBELLE, " & _
                        "ECR_REF, " & _
                        "ECR_NUMPIECE, " & _
                        "ECR_CODEOPE, " & _
                        "ECR_OPE_INTERNE, " & _
                        "ECR_MOTIF_REJET, " & _
                        "ECR_EXO, " & _
                        "ECR_NUM_04, " & _
                        "DOS_CODE " & _
                    "FROM ECRITURE WHERE ECR_05 = FALSE AND ECR_PREV = 0 "

                    ' In this shape the column order is what creerReleveCFONB120 indexes: 0 value
                    ' date, 1 operation date, 2 amount, 5 RIB, 13 ECR_NUM_04, 14 DOS_CODE.
                    ' gListeDosCode must hold at least one code: the Substring below removes the
                    ' last character, which is a comma only when the loop added one, and Nothing
                    ' makes the loop throw.
                    gsRequeteSQLExp &= " AND DOS_CODE IN ("

                    For Each dosCode As Integer In gListeDosCode
                        gsRequeteSQLExp &= dosCode & ","
                    Next

                    ' With codes 4 and 7, " AND DOS_CODE IN (4,7," becomes " AND DOS_CODE IN (4,7"
                    ' before the closing ") " is added.
                    gsRequeteSQLExp = gsRequeteSQLExp.Substring(0, gsRequeteSQLExp.Length - 1)
                    gsRequeteSQLExp &= ") "

                    ' DateTime.MinValue means no bound; here both bounds are inclusive, unlike the
                    ' Ecritures query whose lower bound is exclusive.
                    If Not gdtDateMinExp.Equals(DateTime.MinValue) Then
                        gsRequeteSQLExp &= " AND ECR_DATEOPE >= " & General.FormaterDate(gdtDateMinExp, False)
                    End If

                    If Not gdtDateMaxExp.Equals(DateTime.MinValue) Then
                        gsRequeteSQLExp &= " AND ECR_DATEOPE <= " & General.FormaterDate(gdtDateMaxExp, False)
                    End If

                    gsRequeteSQLExp &= " ORDER BY ECR_DATEVAL ASC ;"

                End If
                Exit Sub

            ' gstrNumSocExp is compared with the number 0, so "0" selects the all-companies query,
            ' which adds SOC_CODE AS SOCIETE_BENEF; Extrait_Donnees_Dataset replaces that code
            ' with the company name taken from gstrDataSoc.
            Case "bénéficiaires SEPA"
                gstrNomTableExp = "bénéficiaires SEPA"
                gstrNomChampAutoExp = "BENEF_AUTO"
                gstrNomChampRIBExp = ""
                If Not gstrNumSocExp = 0 Then
                    gsRequeteSQLExp = "SELECT " & _
                        "BENEFICIAIRE.BENEF_CODE, " & _
                        " BENEFICIAIRE.BENEF_RS, " & _
                        " BENEFICIAIRE.BENEF_AD1, " & _
                        " BENEFICIAIRE.BENEF_AD2, " & _
                        " BENEFICIAIRE.BENEF_MAIL, " & _
                        " BENEFICIAIRE.BENEF_REF, " & _
                        " BENEFICIAIRE.BENEF_CODEPAYS, " & _
                        " DOMICILIATION_BENEFICIAIRE.DOB_IBAN, " & _
                        " DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, " & _
                        " BANQUE.BQE_BIC, " & _
                        " BANQUE.BQE_NOM, " & _
                        " BANQUE.BQE_CODEPAYS, " & _
                        " REPERE_BENEFICIAIRE.BENEF_REPERE, " & _
                        " REPERE_BENEFICIAIRE.BENEF_MONTANT, " & _
                        " REPERE_BENEFICIAIRE.BENEF_DEVISE, " & _
                        " REPERE_BENEFICIAIRE.BENEF_RI, " & _
                        " REPERE_BENEFICIAIRE.BENEF_REF_ID, " & _
                        " REPERE_BENEFICIAIRE.BENEF_ECO, " & _
                        " REPERE_BENEFICIAIRE.BENEF_CODEPAYS_BDF " & _
                        " FROM (((DOMICILIATION_BENEFICIAIRE LEFT JOIN REPERE_BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE) INNER JOIN BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF) " & _
                                        " INNER JOIN SOCIETE_BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF) " & _
                                        " INNER JOIN BANQUE ON DOMICILIATION_BENEFICIAIRE.ID_BANQUE = BANQUE.ID_BANQUE " & _
                                        " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE=" & gstrNumSocExp & _
                                        " ORDER BY DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, BENEFICIAIRE.BENEF_CODE ;"
                Else
                    ' Same columns as the single-company query plus SOCIETE_BENEF first, with no
                    ' company filter.
                    gsRequeteSQLExp = "SELECT " & _
                        "SOCIETE_BENEFICIAIRE.SOC_CODE AS SOCIETE_BENEF," & _
                        " BENEFICIAIRE.BENEF_CODE, " & _
                        " BENEFICIAIRE.BENEF_RS, " & _
                        " BENEFICIAIRE.BENEF_AD1, " & _
                        " BENEFICIAIRE.BENEF_AD2, " & _
                        " BENEFICIAIRE.BENEF_MAIL, " & _
                        " BENEFICIAIRE.BENEF_REF, " & _
                        " BENEFICIAIRE.BENEF_CODEPAYS, " & _
                        " DOMICILIATION_BENEFICIAIRE.DOB_IBAN, " & _
                        " DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, " & _
                        " BANQUE.BQE_BIC, " & _
                        " BANQUE.BQE_NOM, " & _
                        " BANQUE.BQE_CODEPAYS, " & _
                        " REPERE_BENEFICIAIRE.BENEF_REPERE, " & _
                        " REPERE_BENEFICIAIRE.BENEF_MONTANT, " & _
                        " REPERE_BENEFICIAIRE.BENEF_DEVISE, " & _
                        " REPERE_BENEFICIAIRE.BENEF_RI, " & _
                        " REPERE_BENEFICIAIRE.BENEF_REF_ID, " & _
                        " REPERE_BENEFICIAIRE.BENEF_ECO, " & _
                        " REPERE_BENEFICIAIRE.BENEF_CODEPAYS_BDF " & _
                        " FROM (((DOMICILIATION_BENEFICIAIRE LEFT JOIN REPERE_BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE) INNER JOIN BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF) " & _
                                        " INNER JOIN SOCIETE_BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF) " & _
                                        " INNER JOIN BANQUE ON DOMICILIATION_BENEFICIAIRE.ID_BANQUE = BANQUE.ID_BANQUE " & _
                                        " ORDER BY DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, BENEFICIAIRE.BENEF_CODE ;"

                End If
                Exit Sub

            Case "Virements SEPA"
                gstrNomTableExp = "Virements SEPA"
                gstrNomChampAutoExp = ""
                ' CT_IBAN contains "IBAN", so Extrait_Donnees_Dataset takes its value for the
                ' report entry, but does not reformat it, since that only applies to names
                ' containing "RIB".
                gstrNomChampRIBExp = "CT_IBAN"

                ' A non-zero company code restricts the export to that company's transfers.
                If Not gstrNumSocExp = 0 Then
                    gsRequeteSQLExp = "SELECT " & vbTab & "CREDIT_TRANSFERT.BENEF_CODE, "
                    ' The ini text is converted to Boolean implicitly; "True" or "False" work,
                    ' while other text throws out of Exporte, which calls this method before its
                    ' Try.
                    Dim refRemSCT As Boolean = GBPEuroIni.LireINI("IMPEXP", "chkSCTExporterRefRemise", "False")
                    If refRemSCT Then
                        ' The REFERENCE_REMISE column and the INNER JOIN on REMISE_CT below are
                        ' added together, so the column always has its table; the inner join keeps
                        ' only transfers that have a matching REMISE_CT row.
                        gsRequeteSQLExp &= " REMISE_CT.RECT_REF_ID AS REFERENCE_REMISE, "
                    End If
                    gsRequeteSQLExp &= "CREDIT_TRANSFERT.CT_RS, " & _
                        "CREDIT_TRANSFERT.CT_AD1, " & _
                        "CREDIT_TRANSFERT.CT_AD2, " & _
                        "CREDIT_TRANSFERT.CT_BENEF_MAIL," & _
                        "CREDIT_TRANSFERT.CT_BENEF_REF," & _
                        "CREDIT_TRANSFERT.CT_BENEF_CODEPAYS, " & _
                        "CREDIT_TRANSFERT.CT_IBAN, " & _
                        "CREDIT_TRANSFERT.CT_AGENCE, " & _
                        " CREDIT_TRANSFERT.CT_BQE_BIC, " & _
                        "CREDIT_TRANSFERT.CT_BQE_NOM, " & _
                        "CREDIT_TRANSFERT.CT_BQE_CODEPAYS, " & _
                        "CREDIT_TRANSFERT.CT_MONTANT, " & _
                        "CREDIT_TRANSFERT.CT_EXECUTION AS CT_EXECUTION, " & _
                        "CREDIT_TRANSFERT.CT_REF_ID, " & _
                        "CREDIT_TRANSFERT.CT_CODEPAYS_BDF, " & _
                        "CREDIT_TRANSFERT.CT_RI, " & _
                        "CREDIT_TRANSFERT.CT_ECO, " & _
                        "REPERE_BENEFICIAIRE.BENEF_REPERE," & _
                        "REPERE_BENEFICIAIRE.BENEF_MONTANT," & _
                        "REPERE_BENEFICIAIRE.BENEF_DEVISE," & _
                        "REPERE_BENEFICIAIRE.BENEF_RI," & _
                        "REPERE_BENEFICIAIRE.BENEF_REF_ID," & _
                        "REPERE_BENEFICIAIRE.BENEF_ECO," & _
                        "REPERE_BENEFICIAIRE.BENEF_CODEPAYS_BDF" & _
                        " FROM (CREDIT_TRANSFERT " & _
                        " LEFT JOIN REPERE_BENEFICIAIRE ON CREDIT_TRANSFERT.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE) "
                    If refRemSCT Then
                        gsRequeteSQLExp &= " INNER JOIN REMISE_CT ON CREDIT_TRANSFERT.RECT_NUM = REMISE_CT.RECT_NUM "
                    End If
                    gsRequeteSQLExp &= " WHERE CREDIT_TRANSFERT.SOC_CODE = " & gstrNumSocExp

                    ' Transfers with a RECT_NUM count as history and are left out unless history
                    ' is included.
                    If Not gblnInclureHistoDansExport Then
                        gsRequeteSQLExp &= " And CREDIT_TRANSFERT.RECT_NUM Is NULL"
                    End If
                    gsRequeteSQLExp &= " ORDER BY CREDIT_TRANSFERT.BENEF_CODE, CREDIT_TRANSFERT.CT_AGENCE ;"

                Else
                    ' All-companies variant: the company code is exported as SOCIETE_BENEF and
                    ' turned into a name by Extrait_Donnees_Dataset.
                    gsRequeteSQLExp = "SELECT " & vbTab & "CREDIT_TRANSFERT.BENEF_CODE, "
                    Dim refRemSCT As Boolean = GBPEuroIni.LireINI("IMPEXP", "chkSCTExporterRefRemise", "False")
                    If refRemSCT Then
                        gsRequeteSQLExp &= " REMISE_CT.RECT_REF_ID AS REFERENCE_REMISE, "
                    End If
                    gsRequeteSQLExp &= "CREDIT_TRANSFERT.SOC_CODE AS SOCIETE_BENEF , " & _
                    "CREDIT_TRANSFERT.CT_RS, " & _
                    "CREDIT_TRANSFERT.CT_AD1, " & _
                    "CREDIT_TRANSFERT.CT_AD2, " & _
                    "CREDIT_TRANSFERT.CT_BENEF_MAIL," & _
                    "CREDIT_TRANSFERT.CT_BENEF_REF," & _
                    "CREDIT_TRANSFERT.CT_BENEF_CODEPAYS, " & _
                    "CREDIT_TRANSFERT.CT_IBAN, " & _
                    "CREDIT_TRANSFERT.CT_AGENCE, " & _
                    " CREDIT_TRANSFERT.CT_BQE_BIC, " & _
                    "CREDIT_TRANSFERT.CT_BQE_NOM, " & _
                    "CREDIT_TRANSFERT.CT_BQE_CODEPAYS, " & _
                    "CREDIT_TRANSFERT.CT_MONTANT, " & _
                    "CREDIT_TRANSFERT.CT_EXECUTION As CT_EXECUTION, " & _
                    "CREDIT_TRANSFERT.CT_REF_ID, " & _
                    "CREDIT_TRANSFERT.CT_CODEPAYS_BDF, " & _
                    "CREDIT_TRANSFERT.CT_RI, " & _
                        "CREDIT_TRANSFERT.CT_ECO, " & _
                        "REPERE_BENEFICIAIRE.BENEF_REPERE," & _
                        "REPERE_BENEFICIAIRE.BENEF_MONTANT," & _
                        "REPERE_BENEFICIAIRE.BENEF_DEVISE," & _
                        "REPERE_BENEFICIAIRE.BENEF_RI," & _
                        "REPERE_BENEFICIAIRE.BENEF_REF_ID," & _
                        "REPERE_BENEFICIAIRE.BENEF_ECO," & _
                        "REPERE_BENEFICIAIRE.BENEF_CODEPAYS_BDF" & _
                        " FROM (CREDIT_TRANSFERT " & _
                        " LEFT JOIN REPERE_BENEFICIAIRE On CREDIT_TRANSFERT.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE) "

                    If refRemSCT Then
                        gsRequeteSQLExp &= " INNER JOIN REMISE_CT On CREDIT_TRANSFERT.RECT_NUM = REMISE_CT.RECT_NUM "
                    End If
                    ' With no company filter, WHERE is only needed when history is excluded, so it
                    ' is added here instead of AND.
                    If Not gblnInclureHistoDansExport Then
                        gsRequeteSQLExp &= " WHERE CREDIT_TRANSFERT.RECT_NUM Is NULL"
                    End If
                    ' Ordered by company first so that each company's transfers are grouped
                    ' together.
                    gsRequeteSQLExp &= " ORDER BY CREDIT_TRANSFERT.SOC_CODE, CREDIT_TRANSFERT.BENEF_CODE, CREDIT_TRANSFERT.CT_AGENCE ;"
                End If
                Exit Sub

            ' DEST_AUTO is not among the selected columns, so no column gets the -1/0 conversion;
            ' the INNER JOIN on BANQUE drops domiciliations with no matching bank.
            Case "Destinataires SEPAmail"
                gstrNomTableExp = "Destinataires SEPAmail"
                gstrNomChampAutoExp = "DEST_AUTO"
                gstrNomChampRIBExp = ""
                gsRequeteSQLExp = "Select " & _
                        "        DESTINATAIRE.DEST_CODE, " & _
                        "   DESTINATAIRE.DEST_RS, " & _
                        "   DESTINATAIRE.DEST_AD1, " & _
                        "   DESTINATAIRE.DEST_AD2, " & _
                        "   DESTINATAIRE.DEST_MAIL, " & _
                        "   DESTINATAIRE.DEST_REF, " & _
                        "   DESTINATAIRE.DEST_CODEPAYS, " & _
                        "   DOMICILIATION_DESTINATAIRE.DOD_AGENCE, " & _
                        "   DOMICILIATION_DESTINATAIRE.DOD_IBAN, " & _
                        "   DOMICILIATION_DESTINATAIRE.DOD_QXBAN, " & _
                        "   BANQUE.BQE_BIC, " & _
                        "   BANQUE.BQE_NOM, " & _
                        "   BANQUE.BQE_CODEPAYS, " & _
                        "   REPERE_DESTINATAIRE.DEST_REPERE, " & _
                        "   REPERE_DESTINATAIRE.DEST_MONTANT, " & _
                        "   REPERE_DESTINATAIRE.DEST_DEVISE, " & _
                        "   REPERE_DESTINATAIRE.DEST_RI, " & _
                        "   REPERE_DESTINATAIRE.DEST_REF_ID " & _
                        " FROM (((DOMICILIATION_DESTINATAIRE LEFT JOIN REPERE_DESTINATAIRE On DOMICILIATION_DESTINATAIRE.DOD_CODE = REPERE_DESTINATAIRE.DOD_CODE) INNER JOIN DESTINATAIRE On DOMICILIATION_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST)  " & _
                        " INNER JOIN SOCIETE_DESTINATAIRE On DOMICILIATION_DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST)  " & _
                        " INNER JOIN BANQUE On DOMICILIATION_DESTINATAIRE.ID_BANQUE = BANQUE.ID_BANQUE  " & _
                        " WHERE SOCIETE_DESTINATAIRE.SOC_CODE=" & gstrNumSocExp & _
                        " ORDER BY DOMICILIATION_DESTINATAIRE.DOD_AGENCE, DESTINATAIRE.DEST_CODE ;"
                Exit Sub

            ' Most columns are renamed so the file uses the DEST_, BQE_, DOD_, GROUPE_ and DRE_
            ' names; the LEFT JOIN on ID_DEST repeats a request once per group row of its
            ' destination.
            Case "Demandes de règlement SEPAmail"
                gstrNomTableExp = "Demandes de règlement SEPAmail"
                gstrNomChampAutoExp = ""
                gstrNomChampRIBExp = "DRE_IBAN"
                gsRequeteSQLExp = "Select " & vbTab & "DEMANDE_REGLEMENT.DEST_CODE," & _
                    " DEMANDE_REGLEMENT.DRE_RS As DEST_RS," & _
                    " DEMANDE_REGLEMENT.DRE_AD1 As DEST_AD1," & _
                    " DEMANDE_REGLEMENT.DRE_AD2 As DEST_AD2," & _
                    " DEMANDE_REGLEMENT.DRE_DEST_MAIL As DEST_MAIL," & _
                    "DEMANDE_REGLEMENT.DRE_DEST_REF As DEST_REF," & _
                    "DEMANDE_REGLEMENT.DRE_DEST_CODEPAYS As DEST_CODEPAYS,"
                gsRequeteSQLExp &= " DEMANDE_REGLEMENT.DRE_BQE_CODEPAYS As BQE_CODEPAYS," & _
                    " DEMANDE_REGLEMENT.DRE_BQE_NOM As BQE_NOM," & _
                    " DEMANDE_REGLEMENT.DRE_BQE_BIC As BQE_BIC,"
                gsRequeteSQLExp &= "DEMANDE_REGLEMENT.DRE_AGENCE As DOD_AGENCE, " & _
                    " DEMANDE_REGLEMENT.DRE_IBAN As DOD_IBAN," & _
                    " DEMANDE_REGLEMENT.DRE_QXBAN As DOD_QXBAN,"
                ' Aliases containing DATE, such as GROUPE_DATE_FIN_DRE, are written as short dates
                ' by Extrait_Donnees_Dataset because the match there is on the column name.
                gsRequeteSQLExp &= "REPERE_DESTINATAIRE.DEST_REPERE As GROUPE_NOM," & _
                    "REPERE_DESTINATAIRE.DEST_AUTO As GROUPE_AUTO," & _
                    "REPERE_DESTINATAIRE.DEST_MONTANT As GROUPE_MONTANT," & _
                    "REPERE_DESTINATAIRE.DEST_PERIODICITE As GROUPE_PERIODICITE," & _
                    "REPERE_DESTINATAIRE.DEST_PREMIER_DRE As GROUPE_DATE_PREMIER_DRE," & _
                    "REPERE_DESTINATAIRE.DEST_NB_DRE As GROUPE_NB_DRE," & _
                    "REPERE_DESTINATAIRE.DEST_FIN_DRE As GROUPE_DATE_FIN_DRE," & _
                    "REPERE_DESTINATAIRE.DEST_TOP_DATE As GROUPE_DATE_DERNIER_DRE," & _
                    "REPERE_DESTINATAIRE.NB_JOURS_AVANT_EXPIRATION As GROUPE_NB_JOURS_AVANT_EXPIRATION," & _
                    " REPERE_DESTINATAIRE.DEST_RI As GROUPE_RI," & _
                    " REPERE_DESTINATAIRE.DEST_REF_ID As GROUPE_REF_ID," & _
                    " REPERE_DESTINATAIRE.MODIF_MONTANT_ACCEPTEE As GROUPE_MODIF_MONTANT_ACCEPTEE," & _
                    " REPERE_DESTINATAIRE.PAIEMENT_IMMEDIAT As GROUPE_PAIEMENT_IMMEDIAT," & _
                    " REPERE_DESTINATAIRE.PREFERENCE_IMMEDIATE As GROUPE_PREFERENCE_IMMEDIATE," & _
                    " REPERE_DESTINATAIRE.ULTDEB_RS As GROUPE_ULTDBT_RS, "
                gsRequeteSQLExp &= "DEMANDE_REGLEMENT.DRE_MONTANT," & _
                    " DEMANDE_REGLEMENT.DRE_RI," & _
                    " DEMANDE_REGLEMENT.DRE_REF_ID," & _
                    " DEMANDE_REGLEMENT.MODIF_MONTANT_ACCEPTEE As DRE_MODIF_MONTANT_ACCEPTEE," & _
                    " DEMANDE_REGLEMENT.PAIEMENT_IMMEDIAT As DRE_PAIEMENT_IMMEDIAT," & _
                    " DEMANDE_REGLEMENT.PREFERENCE_IMMEDIATE As DRE_PREFERENCE_IMMEDIATE," & _
                    " DEMANDE_REGLEMENT.ULTDBT_RS As DRE_ULTDBT_RS," & _
                    " DEMANDE_REGLEMENT.DRE_EXECUTION As DRE_DATE_EXECUTION," & _
                    " DEMANDE_REGLEMENT.DRE_EXPIRATION As DRE_DATE_EXPIRATION," & _
                    " DEMANDE_REGLEMENT.DATE_ACCEPTE As DRE_DATE_ACCEPTE," & _
                    " DEMANDE_REGLEMENT.ETAT_DRE As DRE_ETAT_DRE," & _
                    " DEMANDE_REGLEMENT.DATE_LAST_ETAT As DRE_DATE_LAST_ETAT," & _
                    " DEMANDE_REGLEMENT.PAYE As DRE_PAYE," & _
                    " DEMANDE_REGLEMENT.MONTANT_ACCEPTE As DRE_MONTANT_ACCEPTE," & _
                    " DEMANDE_REGLEMENT.MONTANT_PAYE As DRE_MONTANT_PAYE," & _
                    " DEMANDE_REGLEMENT.DATE_PAYE As DRE_DATE_PAYE," & _
                    " DEMANDE_REGLEMENT.DRE_PARAMS_DIVERS As DRE_PARAMS_DIVERS," & _
                    " DEMANDE_REGLEMENT.DRE_COMMENTAIRE As DRE_COMMENTAIRE, " & _
                    " DEMANDE_REGLEMENT.CODE_OPE As DRE_CODE_OPE" & _
                    " FROM DEMANDE_REGLEMENT LEFT JOIN REPERE_DESTINATAIRE " & _
                    " On DEMANDE_REGLEMENT.ID_DEST = REPERE_DESTINATAIRE.ID_DEST" & _
                    " WHERE  DEMANDE_REGLEMENT.SOC_CODE = " & gstrNumSocExp
                ' Requests with a REDRE_NUM count as history and are excluded unless history is
                ' included.
                If gblnInclureHistoDansExport = False Then
                    gsRequeteSQLExp = gsRequeteSQLExp & " And DEMANDE_REGLEMENT.REDRE_NUM Is NULL"
                End If
                gsRequeteSQLExp = gsRequeteSQLExp & " ORDER BY DEMANDE_REGLEMENT.DEST_CODE, DEMANDE_REGLEMENT.DRE_AGENCE ;"
                Exit Sub

            ' The NULL AS DEST_AUTO and following columns give the file the same group columns as
            ' the destination export; since DEST_AUTO is gstrNomChampAutoExp and always Null here,
            ' it is written as 0.
            Case "Prélèvements SEPA Business to Client"
                gstrNomTableExp = "Prélèvements SEPA Business to Client"
                gstrNomChampAutoExp = "DEST_AUTO"
                gstrNomChampRIBExp = "DD_IBAN"
                ' ' ' & MANDAT.MANDAT_REF puts a space before every mandate reference; & treats
                ' Null as empty text, so a debit with no mandate gets a single space.
                gsRequeteSQLExp = "Select DEBIT_DIRECT.DEST_CODE, DEBIT_DIRECT.DD_RS, DEBIT_DIRECT.DD_AD1," & _
                    " DEBIT_DIRECT.DD_AD2, DEBIT_DIRECT.DD_DEST_MAIL, DEBIT_DIRECT.DD_DEST_REF, DEBIT_DIRECT.DD_DEST_CODEPAYS, DEBIT_DIRECT.DD_DEST_TYPE_JURIDIQUE," & _
                    "DEBIT_DIRECT.DD_IBAN, DEBIT_DIRECT.DD_AGENCE," & _
                    " DEBIT_DIRECT.DD_BQE_CODEPAYS, DEBIT_DIRECT.DD_BQE_NOM, DEBIT_DIRECT.DD_BQE_BIC," & _
                    " DEBIT_DIRECT.DD_MONTANT, DEBIT_DIRECT.DD_DEVISE, DEBIT_DIRECT.DD_RI, DEBIT_DIRECT.DD_REF_ID," & _
                    " DEBIT_DIRECT.DD_EXECUTION, DEBIT_DIRECT.DD_ECO, DEBIT_DIRECT.DD_CODEPAYS_BDF," & _
                    " DEBIT_DIRECT.ULTDBT_RS, DEBIT_DIRECT.DD_REPERE, NULL As DEST_AUTO, NULL As DEST_PERIODICITE, NULL As DEST_PREMIER_AVP, NULL As DEST_NB_AVP, NULL As DEST_FIN_AVP, ' ' & MANDAT.MANDAT_REF AS MANDAT_REF,MANDAT.MANDAT_TYPE,MANDAT.MANDAT_DATE_SIGN,MANDAT.MANDAT_DEMAT,MANDAT.MANDAT_FIRST,MANDAT_LAST_DATE_USE,MANDAT.MANDAT_TERMINE,MANDAT.ETAT_MANDAT,MANDAT.MIGRATION,MANDAT.MIGRATION_EFFECTUEE,MANDAT.MANDAT_ICS" & _
                    " FROM DEBIT_DIRECT LEFT JOIN MANDAT ON MANDAT.MANDAT_REF = DEBIT_DIRECT.DD_MANDAT_REF" & _
                    " WHERE DEBIT_DIRECT.SOC_CODE = " & gstrNumSocExp
                ' Debits with a REDD_NUM count as history and are excluded unless history is
                ' included.
                If gblnInclureHistoDansExport = False Then
                    gsRequeteSQLExp = gsRequeteSQLExp & " AND DEBIT_DIRECT.REDD_NUM IS NULL"
                End If
                gsRequeteSQLExp = gsRequeteSQLExp & " ORDER BY DEBIT_DIRECT.DEST_CODE, DEBIT_DIRECT.DD_AGENCE ;"
                Exit Sub

            ' Every join here is a LEFT JOIN, but the WHERE on SOCIETE_DESTINATAIRE.SOC_CODE still
            ' drops domiciliations with no company link; a destination with several mandates
            ' appears once per mandate.
            Case "Destinataires de prélèvements SEPA Business to Client"
                gstrNomTableExp = "Destinataires de prélèvements SEPA Business to Client"
                gstrNomChampAutoExp = "DEST_AUTO"
                gstrNomChampRIBExp = "DD_IBAN"
                gsRequeteSQLExp = "SELECT DESTINATAIRE.DEST_CODE, " & _
                                      " DESTINATAIRE.DEST_RS, " & _
                                      " DESTINATAIRE.DEST_AD1, " & _
                                      " DESTINATAIRE.DEST_AD2, " & _
                                      " DESTINATAIRE.DEST_MAIL, " & _
                                      " DESTINATAIRE.DEST_REF, " & _
                                      " DESTINATAIRE.DEST_CODEPAYS, " & _
                                      " DESTINATAIRE.DEST_TYPE_JURIDIQUE, " & _
                                      " DOMICILIATION_DESTINATAIRE.DOD_IBAN, " & _
                                      " DOMICILIATION_DESTINATAIRE.DOD_AGENCE , " & _
                                      " BANQUE.BQE_NOM, " & _
                                      " BANQUE.BQE_BIC, " & _
                                      " BANQUE.BQE_CODEPAYS, " & _
                                      " REPERE_DESTINATAIRE.DEST_REPERE, " & _
                                      " REPERE_DESTINATAIRE.DEST_MONTANT, " & _
                                      " REPERE_DESTINATAIRE.DEST_DEVISE, " & _
                                      " REPERE_DESTINATAIRE.DEST_RI, " & _
                                      " REPERE_DESTINATAIRE.DEST_REF_ID, " & _
                                      " REPERE_DESTINATAIRE.DEST_ECO, " & _
                                      " REPERE_DESTINATAIRE.DEST_CODEPAYS_BDF, " & _
                                      " REPERE_DESTINATAIRE.DEST_AUTO, " & _
                                      " REPERE_DESTINATAIRE.DEST_PERIODICITE, " & _
                                      " REPERE_DESTINATAIRE.DEST_PREMIER_AVP, " & _
                                      " REPERE_DESTINATAIRE.DEST_NB_AVP, " & _
                                      " REPERE_DESTINATAIRE.DEST_FIN_AVP, " & _
                                      " REPERE_DESTINATAIRE.DEST_TOP_DATE, " & _
                                      " ' ' & MANDAT.MANDAT_REF AS MANDAT_REF, " & _
                                      "MANDAT.MANDAT_TYPE, MANDAT.MANDAT_DATE_SIGN, MANDAT.MANDAT_DEMAT, MANDAT.MANDAT_FIRST, MANDAT.MANDAT_LAST_DATE_USE, MANDAT.MANDAT_TERMINE, MANDAT.ETAT_MANDAT, MANDAT.MIGRATION, MANDAT.MIGRATION_EFFECTUEE, MANDAT.MANDAT_ICS " & _
                                      " FROM  ((((       (         DOMICILIATION_DESTINATAIRE LEFT JOIN REPERE_DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.DOD_CODE = REPERE_DESTINATAIRE.DOD_CODE     )    " & _
                                     "LEFT JOIN DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST )  " & _
                                    "LEFT JOIN SOCIETE_DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST)  " & _
                                    "LEFT JOIN BANQUE ON BANQUE.ID_BANQUE = DOMICILIATION_DESTINATAIRE.ID_BANQUE)  " & _
                                    "LEFT JOIN MANDAT ON DOMICILIATION_DESTINATAIRE.DOD_CODE = MANDAT.DOD_CODE )  " & _
                                " WHERE SOCIETE_DESTINATAIRE.SOC_CODE=" & gstrNumSocExp & _
                                " ORDER BY DESTINATAIRE.DEST_CODE, DOMICILIATION_DESTINATAIRE.DOD_AGENCE ;"
                Exit Sub

            ' Exports mandates of CORE-type destinations of the company, one row per mandate,
            ' through implicit inner joins. gstrNomTableExp is reused from the destinations
            ' module, and it is the name Exporte looks up.
            Case "Mandats SDD Business to Client"
                gstrNomTableExp = "Destinataires de prélèvements SEPA Business to Client"
                gstrNomChampAutoExp = "DEST_AUTO"
                gstrNomChampRIBExp = "DD_IBAN"
                gsRequeteSQLExp = "SELECT  " &
                                "MANDAT.MANDAT_TYPE, " &
                                "MANDAT.MANDAT_DATE_SIGN, " &
                                "MANDAT.MANDAT_DEMAT, " &
                                "MANDAT.MANDAT_FIRST, " &
                                "MANDAT.MANDAT_LAST_DATE_USE, " &
                                "MANDAT.MANDAT_TERMINE, " &
                                "MANDAT.ETAT_MANDAT, " &
                                "MANDAT.MIGRATION, " &
                                "MANDAT.MIGRATION_EFFECTUEE, " &
                                "MANDAT.MANDAT_ICS, " &
                                "' ' & MANDAT.MANDAT_REF AS MANDAT_REF, " &
                                "DOMICILIATION_DESTINATAIRE.DOD_IBAN, DESTINATAIRE.DEST_RS " &
                                "FROM MANDAT, DESTINATAIRE, SOCIETE_DESTINATAIRE, DOMICILIATION_DESTINATAIRE " &
                                "WHERE MANDAT.DOD_CODE = DOMICILIATION_DESTINATAIRE.DOD_CODE " &
                                "AND DOMICILIATION_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST" &
                                " AND DESTINATAIRE.ID_DEST=SOCIETE_DESTINATAIRE.ID_DEST " &
                                " AND SOCIETE_DESTINATAIRE.SOC_CODE = " & gstrNumSocExp & " AND DESTINATAIRE.DEST_TYPE_JURIDIQUE = 'CORE'"
                Exit Sub

            ' Same column list as the Business to Client debits, so both files share a layout.
            Case "Prélèvements SEPA Business to Business"
                gstrNomTableExp = "Prélèvements SEPA Business to Business"
                gstrNomChampAutoExp = "DEST_AUTO"
                gstrNomChampRIBExp = "DD_IBAN"
                gsRequeteSQLExp = "SELECT DEBIT_DIRECT.DEST_CODE, DEBIT_DIRECT.DD_RS, DEBIT_DIRECT.DD_AD1," & _
                " DEBIT_DIRECT.DD_AD2, DEBIT_DIRECT.DD_DEST_MAIL, DEBIT_DIRECT.DD_DEST_REF, DEBIT_DIRECT.DD_DEST_CODEPAYS, DEBIT_DIRECT.DD_DEST_TYPE_JURIDIQUE," & _
                "DEBIT_DIRECT.DD_IBAN, DEBIT_DIRECT.DD_AGENCE," & _
                " DEBIT_DIRECT.DD_BQE_CODEPAYS, DEBIT_DIRECT.DD_BQE_NOM, DEBIT_DIRECT.DD_BQE_BIC," & _
                " DEBIT_DIRECT.DD_MONTANT, DEBIT_DIRECT.DD_DEVISE, DEBIT_DIRECT.DD_RI, DEBIT_DIRECT.DD_REF_ID," & _
                " DEBIT_DIRECT.DD_EXECUTION, DEBIT_DIRECT.DD_ECO, DEBIT_DIRECT.DD_CODEPAYS_BDF," & _
                " DEBIT_DIRECT.ULTDBT_RS, DEBIT_DIRECT.DD_REPERE, NULL AS DEST_AUTO, NULL AS DEST_PERIODICITE, NULL AS DEST_PREMIER_AVP, NULL AS DEST_NB_AVP, NULL AS DEST_FIN_AVP, " & _
                " ' ' & MANDAT.MANDAT_REF AS MANDAT_REF,MANDAT.MANDAT_TYPE,MANDAT.MANDAT_DATE_SIGN,MANDAT.MANDAT_DEMAT,MANDAT.MANDAT_FIRST,MANDAT_LAST_DATE_USE,MANDAT.MANDAT_TERMINE,MANDAT.ETAT_MANDAT,MANDAT.MIGRATION,MANDAT.MIGRATION_EFFECTUEE,MANDAT.MANDAT_ICS" &
                " FROM DEBIT_DIRECT LEFT JOIN  MANDAT ON DEBIT_DIRECT.DD_MANDAT_REF = MANDAT.MANDAT_REF " &
                " WHERE DEBIT_DIRECT.SOC_CODE = " & gstrNumSocExp

                If gblnInclureHistoDansExport = False Then
                    gsRequeteSQLExp = gsRequeteSQLExp & " AND DEBIT_DIRECT.REDD_NUM IS NULL"
                End If

                gsRequeteSQLExp = gsRequeteSQLExp & " ORDER BY DEBIT_DIRECT.DEST_CODE, DEBIT_DIRECT.DD_AGENCE ;"
                Exit Sub

            ' Unlike the Business to Client destination query, DESTINATAIRE, SOCIETE_DESTINATAIRE
            ' and BANQUE are joined with INNER JOIN, so a domiciliation with no bank row is left
            ' out.
            Case "Destinataires de Prélèvements SEPA Business to Business"
                gstrNomTableExp = "Destinataires de Prélèvements SEPA Business to Business"
                gstrNomChampAutoExp = "DEST_AUTO"
                gstrNomChampRIBExp = "DD_IBAN"
                gsRequeteSQLExp = "SELECT DESTINATAIRE.DEST_CODE, " & _
                                      " DESTINATAIRE.DEST_RS, " & _
                                      " DESTINATAIRE.DEST_AD1, " & _
                                      " DESTINATAIRE.DEST_AD2, " & _
                                      " DESTINATAIRE.DEST_MAIL, " & _
                                      " DESTINATAIRE.DEST_REF, " & _
                                      " DESTINATAIRE.DEST_CODEPAYS, " & _
                                      " DESTINATAIRE.DEST_TYPE_JURIDIQUE, " & _
                                      " DOMICILIATION_DESTINATAIRE.DOD_IBAN, " & _
                                      " DOMICILIATION_DESTINATAIRE.DOD_AGENCE , " & _
                                      " BANQUE.BQE_NOM, " & _
                                      " BANQUE.BQE_BIC, " & _
                                      " BANQUE.BQE_CODEPAYS, " & _
                                      " REPERE_DESTINATAIRE.DEST_REPERE, " & _
                                      " REPERE_DESTINATAIRE.DEST_MONTANT, " & _
                                      " REPERE_DESTINATAIRE.DEST_DEVISE, " & _
                                      " REPERE_DESTINATAIRE.DEST_RI, " & _
                                      " REPERE_DESTINATAIRE.DEST_REF_ID, " & _
                                      " REPERE_DESTINATAIRE.DEST_ECO, " & _
                                      " REPERE_DESTINATAIRE.DEST_CODEPAYS_BDF, " & _
                                      " REPERE_DESTINATAIRE.DEST_AUTO, " & _
                                      " REPERE_DESTINATAIRE.DEST_PERIODICITE, " & _
                                      " REPERE_DESTINATAIRE.DEST_PREMIER_AVP, " & _
                                      " REPERE_DESTINATAIRE.DEST_NB_AVP, " & _
                                      " REPERE_DESTINATAIRE.DEST_FIN_AVP, " & _
                                      " REPERE_DESTINATAIRE.DEST_TOP_DATE, " & _
                                      " " & _
                                      " ' ' & MANDAT.MANDAT_REF AS MANDAT_REF, " & _
                                      "MANDAT.MANDAT_TYPE, MANDAT.MANDAT_DATE_SIGN, MANDAT.MANDAT_DEMAT, MANDAT.MANDAT_FIRST, MANDAT.MANDAT_LAST_DATE_USE, MANDAT.MANDAT_TERMINE, MANDAT.ETAT_MANDAT, MANDAT.MIGRATION, MANDAT.MIGRATION_EFFECTUEE, MANDAT.MANDAT_ICS " & _
                                      " FROM  ((((       (         DOMICILIATION_DESTINATAIRE LEFT JOIN REPERE_DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.DOD_CODE = REPERE_DESTINATAIRE.DOD_CODE     )    " & _
                                     "INNER JOIN DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST )  " & _
                                    "INNER JOIN SOCIETE_DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST)  " & _
                                    "INNER JOIN BANQUE ON BANQUE.ID_BANQUE = DOMICILIATION_DESTINATAIRE.ID_BANQUE)  " & _
                                    "LEFT JOIN MANDAT ON DOMICILIATION_DESTINATAIRE.DOD_CODE = MANDAT.DOD_CODE )  " & _
                                " WHERE SOCIETE_DESTINATAIRE.SOC_CODE=" & gstrNumSocExp & _
                                " ORDER BY DESTINATAIRE.DEST_CODE, DOMICILIATION_DESTINATAIRE.DOD_AGENCE ;"
                Exit Sub


            ' Same as the Business to Client mandates, restricted to destinations of type 'B2B'.
            Case "Mandats SDD Business to Business"
                gstrNomTableExp = "Destinataires de Prélèvements SEPA Business to Business"
                gstrNomChampAutoExp = "DEST_AUTO"
                gstrNomChampRIBExp = "DD_IBAN"
                gsRequeteSQLExp = "SELECT  " &
                               "MANDAT.MANDAT_TYPE, " &
                               "MANDAT.MANDAT_DATE_SIGN, " &
                               "MANDAT.MANDAT_DEMAT, " &
                               "MANDAT.MANDAT_FIRST, " &
                               "MANDAT.MANDAT_LAST_DATE_USE, " &
                               "MANDAT.MANDAT_TERMINE, " &
                               "MANDAT.ETAT_MANDAT, " &
                               "MANDAT.MIGRATION, " &
                               "MANDAT.MIGRATION_EFFECTUEE, " &
                               "MANDAT.MANDAT_ICS, " &
                               "' ' & MANDAT.MANDAT_REF AS MANDAT_REF, " &
                               "DOMICILIATION_DESTINATAIRE.DOD_IBAN, DESTINATAIRE.DEST_RS " &
                               "FROM MANDAT, DESTINATAIRE, SOCIETE_DESTINATAIRE, DOMICILIATION_DESTINATAIRE " &
                               "WHERE MANDAT.DOD_CODE = DOMICILIATION_DESTINATAIRE.DOD_CODE " &
                               "AND DOMICILIATION_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST" & _
                                " AND DESTINATAIRE.ID_DEST=SOCIETE_DESTINATAIRE.ID_DEST " & _
                                " AND SOCIETE_DESTINATAIRE.SOC_CODE = " & gstrNumSocExp & " AND DESTINATAIRE.DEST_TYPE_JURIDIQUE = 'B2B'"
                Exit Sub

        End Select
    End Sub

    ''' <summary>
    ''' Fills gintNumsRelExp with the REL_NUM of every statement matching the company and
    ''' domiciliation filters and the date range; the Relevés query then uses that array. Any error
    ''' is swallowed, and when no statement matches the array keeps its earlier content.
    ''' </summary>
    Public Sub RecupererDatesDebutFinReleve()
        Dim strRequeteSQLGetNumReleve As String
        Dim blnClauseWhereAjoutee As Boolean

        ' Local connection with the same name as the module field; the module-level objConnExp is
        ' neither opened nor closed here.
        Dim objConnExp As OleDbConnection
        objConnExp = Nothing

        Try
            Dim strChaineConnexionExp As String
            strChaineConnexionExp = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";data source=" & _
                gstrCheminDonneesExp & "\" & gstrNomBaseExp & ";persist security info=false"

            objConnExp = New OleDbConnection(strChaineConnexionExp)
            objConnExp.Open()


            ' blnClauseWhereAjoutee records whether WHERE is already present, so that later
            ' conditions start with AND instead.
            strRequeteSQLGetNumReleve = "SELECT REL_NUM FROM RELEVE "
            blnClauseWhereAjoutee = False
            ' Construction de la requête pour récupérer les numéros de relevés

            ' Dans le cas où une société particulière est sélectionnée dans le filtre, il faut filtrer également

            If gstrNumSocExp <> "0" Then
                ' A domiciliation code of "0" means all the company's domiciliations, gathered
                ' from the company module database.
                If gstrCodeDomExp = "0" Then
                    ' Dans ce cas, on ajoute autant de code dos_code qu'il y a dans la societe

                    Dim GroupeDos_Code As New StringBuilder

                    strRequeteSQLGetNumReleve = strRequeteSQLGetNumReleve & " WHERE DOS_CODE IN ("
                    blnClauseWhereAjoutee = True

                    ' The company code is pasted into the SQL as it stands.
                    Dim dataTableDosCode As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT DOS_CODE FROM DOMICILIATION_SOCIETE WHERE SOC_CODE = " & gstrNumSocExp, AccesModules.ListeModule.ModuleSociete.BDD(), False, Nothing, -1, Nothing, Nothing)

                    If Not dataTableDosCode Is Nothing AndAlso dataTableDosCode.Rows.Count > 0 Then
                        For Each unDosCode As DataRow In dataTableDosCode.Rows
                            GroupeDos_Code.Append(unDosCode("DOS_CODE").ToString).Append(",")
                        Next
                    End If
                    ' If the company has no domiciliation the builder is empty, Remove(-1, 1)
                    ' throws, and the empty Catch below leaves gintNumsRelExp unchanged.
                    GroupeDos_Code.Remove(GroupeDos_Code.Length - 1, 1)
                    strRequeteSQLGetNumReleve = strRequeteSQLGetNumReleve & GroupeDos_Code.ToString & ")"
                Else
                    ' A single domiciliation is matched directly by its code.
                    strRequeteSQLGetNumReleve = strRequeteSQLGetNumReleve & " WHERE DOS_CODE = " & gstrCodeDomExp
                    blnClauseWhereAjoutee = True

                End If
            End If

            ' Dans le cas des relevés, on est obligé de sélectionner une date de début et fin
            ' au moins cela ne sert à rien de rappeler les mêmes informations dans le formulaire de saisie
            If gDateDebutReleve <> #12:00:00 AM# Or gDateFinReleves <> #12:00:00 AM# Then

                ' #12:00:00 AM# is the default Date value, used here as "no date chosen"; either
                ' bound alone still filters.
                Dim listeles_conditions As New List(Of String)
                If gDateDebutReleve <> #12:00:00 AM# Then
                    ' With both bounds, only statements lying wholly inside the range are kept:
                    ' start on or after the first date and end on or before the second.
                    listeles_conditions.Add("REL_DATE_DEBUT >= " & General.FormaterDate(gDateDebutReleve, False))
                End If

                If gDateFinReleves <> #12:00:00 AM# Then
                    listeles_conditions.Add("REL_DATE_FIN <= " & General.FormaterDate(gDateFinReleves, False))
                End If

                ' Always true here, because the enclosing test required at least one bound.
                If listeles_conditions.Count > 0 Then
                    Dim sbTmp As New StringBuilder
                    If blnClauseWhereAjoutee = True Then
                        sbTmp.Append(" AND ")
                    Else
                        sbTmp.Append(" WHERE ")
                        blnClauseWhereAjoutee = True
                    End If

                    For Each _condition As String In listeles_conditions
                        sbTmp.Append(_condition).Append(" AND ")
                    Next

                    ' on enlève le dernier AND
                    sbTmp.Remove(sbTmp.Length - 5, 5)

                    ' Without company filter and with both dates the query reads "SELECT REL_NUM
                    ' FROM RELEVE  WHERE REL_DATE_DEBUT >= d1 AND REL_DATE_FIN <= d2"; the last "
                    ' AND " (five characters) was removed just before.
                    strRequeteSQLGetNumReleve = strRequeteSQLGetNumReleve & sbTmp.ToString
                End If

            End If

            Dim dataTableGetNumRelevesExport As DataTable
            dataTableGetNumRelevesExport = General.RecupererDonneesBase(strRequeteSQLGetNumReleve, objConnExp)

            If dataTableGetNumRelevesExport.Rows.Count > 0 Then
                ' The array is resized to exactly the row count, in the order the database returns
                ' the rows, since the query has no ORDER BY.
                ReDim gintNumsRelExp(dataTableGetNumRelevesExport.Rows.Count - 1)
                Dim i As Integer = 0
                For Each dataRowNumRelevesExport As System.Data.DataRow In dataTableGetNumRelevesExport.Rows
                    ' CInt throws on a Null REL_NUM, which the empty Catch swallows, leaving the
                    ' array partly filled.
                    gintNumsRelExp(i) = CInt(dataRowNumRelevesExport("REL_NUM"))
                    i += 1
                Next
            End If
        Catch ex As Exception

        Finally
            objConnExp.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Only entries with a non-zero ECR_05 are loaded, through the module-level connection, which
    ''' must be open.
    ''' </summary>
    Private Sub recupererTableInfosComplementaires()
        DataTableInfosComplementaires = General.RecupererDonneesBase("SELECT ECR_NUM_04, ECR_COMPL FROM ECRITURE WHERE ECR_05 <> 0", objConnExp)
    End Sub

    ''' <summary>
    ''' Start date of the first statement in gintNumsRelExp. Any failure, including an empty array
    ''' or no matching row, returns Nothing, which for a Date is the minimum value.
    ''' </summary>
    Private Function getDatePremierReleve() As DateTime
        Try
            Return Date.Parse(General.RecupererDonneesBase("SELECT REL_DATE_DEBUT FROM RELEVE WHERE REL_NUM = " & gintNumsRelExp(0), objConnExp).Rows(0)("REL_DATE_DEBUT").ToString)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Opening balance of the same first statement, or 0 on any failure.
    ''' </summary>
    Private Function getREL_SOLDE_DEBUT() As Decimal
        Try
            Return Decimal.Parse(General.RecupererDonneesBase("SELECT REL_SOLDE_DEBUT FROM RELEVE WHERE REL_NUM = " & gintNumsRelExp(0), objConnExp).Rows(0)("REL_SOLDE_DEBUT").ToString)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Maps the account to its DOS_CODE by position, since gListeComptes and gListeDosCode are
    ''' parallel lists; an account absent from gListeComptes gives index -1 and the lookup throws.
    ''' Operations keep the order of ListeEcritures, which is the query's value-date order.
    ''' </summary>
    Public Function getListeOperation(ByVal strCompte As String) As List(Of ImportEcritures.Operation)
        Dim lstOperation As New List(Of ImportEcritures.Operation)

        Dim index As Integer = gListeComptes.IndexOf(strCompte)
        Dim intDosCode As Integer = gListeDosCode(index)

        For Each ecriture In ListeEcritures
            If ecriture.DosCode = intDosCode Then
                Dim tmpOperation As New ImportEcritures.Operation(ecriture)
                lstOperation.Add(tmpOperation)
            End If
        Next

        Return lstOperation
    End Function

    ''' <summary>
    ''' Sums EcrMontantTransmis over that account's entries, using the same position mapping as
    ''' getListeOperation; entries of +100.00 and -30.50 give 69.50.
    ''' </summary>
    Private Function getMontantTotal(ByVal strCompte As String) As Decimal
        Dim index As Integer = gListeComptes.IndexOf(strCompte)
        Dim intDosCode As Integer = gListeDosCode(index)
        Dim montant As Decimal = 0

        For Each ecriture In ListeEcritures
            If ecriture.DosCode = intDosCode Then
                montant += ecriture.EcrMontantTransmis
            End If
        Next

        Return montant
    End Function

    ''' <summary>
    ''' Builds a CFONB120 statement file from rows of the CFONB120-shaped Relevés query: it parses
    ''' each row into a CLSEcriture, keeps rows with valid dates inside the period, works out an
    ''' opening balance per account, then writes for each account an 01 record, its 04 operation
    ''' lines with their complement lines, and an 07 record. intCountLignes is the loop variable
    ''' itself, so the caller sees the row count afterward. It needs objConnExp open and
    ''' gintNumsRelExp filled.
    ''' </summary>
    Private Sub creerReleveCFONB120(ByRef DataSetExport As DataSet, ByRef intCountLignes As Integer, ByRef formAttenteExport As FormAttenteUtilisateur)
        ' Loads the complement texts that the row loop reads; the next lines also replace gRapport
        ' and gRecapitulatif, so entries from an earlier step are discarded.
        recupererTableInfosComplementaires()
        gRapport = New List(Of EntreeRapport)
        gRecapitulatif = New List(Of clsRecapRapport)

        ' 1) charger le tableau contenant les soldes pour chaque dos_code
        Dim hashtableSoldes As New Dictionary(Of Integer, Decimal)

        ' 1) one CLSEcriture per row; only accepted rows reach ListeEcritures.
        With DataSetExport.Tables(gstrNomTableExp)
            For intCountLignes = 0 To .Rows.Count - 1

                Try
                    ' One progress report per row, sent before the row is parsed.
                    formAttenteExport.bgwExport.ReportProgress(1, formAttenteExport.clsDonneesUtilisateur)
                    Dim ecritureCourante As New CLSEcriture

                    ' The row is rebuilt as text through Extrait_Donnees_Dataset and split on ';',
                    ' so a ';' inside any value shifts every later field and the row is misread.
                    ' That call also adds its own gRapport entry, so an accepted row gets two
                    ' entries. The vbCrLf added to the last field is removed by Trim.
                    Dim strTabInfosAnnexes As String() = (Extrait_Donnees_Dataset(DataSetExport, gstrNomTableExp, intCountLignes, gstrNomChampAutoExp) & vbCrLf).Split(";"c)
                    Dim isLigneIncorrecte = False

                    ' format de la requete :
                    ' SELECT ECR_DATEVAL,
                    ' ECR_DATEOPE, 
                    ' ECR_MONTANT_TRANSMIS, 
                    ' ECR_DEVISE_TRANSMISE, 
                    ' ECR_MONTANT_ORIGINE, 
                    '  ' ' AS RIB, 
                    ' ECR_LIBELLE, 
                    ' ECR_REF, 
                    ' ECR_NUMPIECE, 
                    ' ECR_CODEOPE, 
                    ' ECR_OPE_INTERNE, 
                    ' ECR_MOTIF_REJET, 
                    ' ECR_EXO, 
                    ' ECR_NUM_04, 
                    ' DOS_CODE"
                    ' FROM ECRITURE WHERE ECR_05 = FALSE
                    ' AND ECR_PREV = 0
                    Dim decMttEcritureTMP As Decimal

                    ' A failed check marks the row without stopping: all checks still run and the
                    ' flag decides at the end.
                    If Date.TryParse(strTabInfosAnnexes(0).Trim, ecritureCourante.DateVal) = False Then
                        isLigneIncorrecte = True
                    End If

                    If Date.TryParse(strTabInfosAnnexes(1).Trim, ecritureCourante.DateOpe) = False Then
                        isLigneIncorrecte = True
                    End If

                    ' Both dates must lie within [gDateDebutReleve, gDateFinReleves], bounds
                    ' included; with a period from the 1st to the 31st, an entry dated the last
                    ' day of the previous month is rejected.
                    If ecritureCourante.DateOpe > gDateFinReleves OrElse ecritureCourante.DateOpe < gDateDebutReleve Then
                        isLigneIncorrecte = True
                    End If

                    If ecritureCourante.DateVal > gDateFinReleves OrElse ecritureCourante.DateVal < gDateDebutReleve Then
                        isLigneIncorrecte = True
                    End If

                    ' A non-numeric transmitted amount rejects the row.
                    If Decimal.TryParse(strTabInfosAnnexes(2).Trim, ecritureCourante.EcrMontantTransmis) = False Then
                        isLigneIncorrecte = True
                    End If

                    ecritureCourante.EcrDeviseTransmise = strTabInfosAnnexes(3).Trim
                    decMttEcritureTMP = ecritureCourante.EcrMontantOrigine
                    ' Decimal.TryParse sets its output to 0 on failure, so an unreadable original
                    ' amount becomes 0 without rejecting the row; the value copied in just above
                    ' is overwritten either way.
                    Decimal.TryParse(strTabInfosAnnexes(4).Trim, decMttEcritureTMP)
                    ecritureCourante.EcrMontantOrigine = CDbl(decMttEcritureTMP)

                    ' The account code is derived from the RIB text in field 5.
                    Dim dosCodeLigneEcriture As String = TurboDLL.General.GetDosCodeFromRIB(strTabInfosAnnexes(5).Trim)

                    ' Every distinct account met gets a balance entry of 0 here, to be replaced
                    ' after the loop; rejected rows still register their account.
                    If Not dosCodeLigneEcriture Is Nothing AndAlso hashtableSoldes.ContainsKey(dosCodeLigneEcriture) = False Then
                        hashtableSoldes.Add(General.TransformeCInt(dosCodeLigneEcriture, 0D), 0)
                    End If

                    ecritureCourante.RIB = strTabInfosAnnexes(5).Trim
                    ecritureCourante.EcrLibelle = strTabInfosAnnexes(6).Trim
                    ecritureCourante.EcrRef = strTabInfosAnnexes(7).Trim
                    ecritureCourante.EcrNumPiece = strTabInfosAnnexes(8).Trim
                    ecritureCourante.EcrCodeOpe = strTabInfosAnnexes(9).Trim
                    ecritureCourante.CodeOpeInterne = strTabInfosAnnexes(10).Trim
                    ecritureCourante.EcrMotifRejet = strTabInfosAnnexes(11).Trim
                    ecritureCourante.EcrEXO = strTabInfosAnnexes(12).Trim

                    ' Field 14 is DOS_CODE; a non-numeric value rejects the row.
                    If Integer.TryParse(strTabInfosAnnexes(14).Trim, ecritureCourante.DosCode) = False Then
                        isLigneIncorrecte = True
                    End If

                    Dim ecr_num As Integer = 0
                    ' Field 13 (ECR_NUM_04) is converted to Integer implicitly; non-numeric or
                    ' empty text throws, and the empty Catch below skips the row entirely.
                    ecr_num = strTabInfosAnnexes(13).Trim


                    Dim strInfosCompl = String.Empty
                    ' For entry 57 the filter is "ECR_NUM_04 = 57"; several complement rows are
                    ' joined with "###", so "A" and "B" give "A###B".
                    Dim dataRows As DataRow() = DataTableInfosComplementaires.Select("ECR_NUM_04 = " & ecr_num)
                    For i As Integer = 0 To dataRows.Length - 1
                        Dim dataRow As DataRow = dataRows(i)
                        strInfosCompl &= dataRow("ECR_COMPL").ToString.Trim & "###"
                    Next
                    ' The trailing "###" is cut only when the text is longer than two characters,
                    ' which holds as soon as one row was appended.
                    strInfosCompl = If(strInfosCompl.Length > 2, strInfosCompl.Substring(0, strInfosCompl.Length - 3), strInfosCompl)
                    ecritureCourante.InfosComplementaires = strInfosCompl

                    ' Only accepted rows add to the running total, get a "Traitement correct"
                    ' entry and reach ListeEcritures.
                    If isLigneIncorrecte = False Then
                        decMontantTotalReleve += ecritureCourante.EcrMontantTransmis

                        ' raisonSociale receives the operation date, and intIndexLigne the
                        ' position of the row in the table.
                        gRapport.Add(New EntreeRapport With {.nomFichier = Path.Combine(gstrCheminFichierCible, gstrNomFichierExp),
                                                                                        .intIndexLigne = intCountLignes,
                                                                                        .IBAN = ecritureCourante.RIB,
                                                                                        .raisonSociale = ecritureCourante.DateOpe,
                                                                                        .isCorrect = True,
                                                                                        .commentaire = "Traitement correct",
                                                                                        .listeMessages = New List(Of String)(New String() {"Traitement correct"})})
                        ListeEcritures.Add(ecritureCourante)

                    End If

                Catch ex As Exception
                End Try
            Next
            ' Counts accepted entries only, not the rows read.
            gRecapitulatif.Add(New clsRecapRapport("Nombre d'écritures exportées", CStr(ListeEcritures.Count)))
        End With

        Dim strCheminComplet As String
        strCheminComplet = Path.Combine(gstrCheminFichierCible, gstrNomFichierExp)

        Dim montantTotalRel As Decimal

        ' Start date for the 01 records: the first statement's start, raised to the form's start
        ' date when earlier; when getDatePremierReleve fails it returns the minimum date, so the
        ' form's date is used.
        Dim dateDebutReleve As Date = getDatePremierReleve()
        If dateDebutReleve < frmExport.dateDebutReleve.EditValue Then
            dateDebutReleve = frmExport.dateDebutReleve.EditValue
        End If

        Dim solde_deb As Decimal = getREL_SOLDE_DEBUT()

        ' The keys are copied to a list because the loop below writes hashtableSoldes(dosCode),
        ' and changing the dictionary while enumerating its Keys can invalidate that enumeration.
        Dim listeCodeDossier As New List(Of Integer)
        For Each dosCode As Integer In hashtableSoldes.Keys
            listeCodeDossier.Add(dosCode)
        Next


        ' Opening balance per account, first case. Take the statement with the highest REL_NUM
        ' among this account's statements ending before gDateDebutReleve. Add to its closing balance this account's
        ' entries dated strictly between that statement's end and gDateDebutReleve. Example:
        ' closing balance 1000.00 with +200.00 and -50.00 in the gap gives 1150.00.
        For Each dosCode As Integer In listeCodeDossier
            Dim soldeDossierCode As Decimal = 0

            ' The placeholders are swapped in the text: {1} receives the account code and {0} the
            ' formatted start date.
            Dim dataTable As DataTable = General.RecupererDonneesBase(String.Format("SELECT REL_NUM, REL_DATE_FIN, REL_SOLDE_FIN FROM RELEVE WHERE DOS_CODE = {1} AND REL_DATE_FIN < {0} ORDER BY REL_NUM DESC", General.FormaterDate(gDateDebutReleve, False), dosCode), objConnExp)
            If Not dataTable Is Nothing AndAlso dataTable.Rows.Count > 0 Then
                Dim montantDernierReleveConnu As Decimal = TurboDLL.General.TransformeCDec(dataTable.Rows(0)("REL_SOLDE_FIN"), 0D)
                Dim dateDernierReleveConnu As Date = TurboDLL.General.TransformeCDateTime(dataTable.Rows(0)("REL_DATE_FIN"))

                soldeDossierCode = montantDernierReleveConnu

                dataTable = General.RecupererDonneesBase(String.Format("SELECT ECR_MONTANT_TRANSMIS FROM ECRITURE WHERE DOS_CODE = {0} AND ECR_DATEOPE < {1} AND ECR_DATEOPE > {2}", dosCode, General.FormaterDate(gDateDebutReleve, False), General.FormaterDate(dateDernierReleveConnu, False)), objConnExp)
                If Not dataTable Is Nothing AndAlso dataTable.Rows.Count > 0 Then
                    For Each dataRow As DataRow In dataTable.Rows
                        soldeDossierCode += TurboDLL.General.TransformeCDec(dataRow("ECR_MONTANT_TRANSMIS"), 0D)
                    Next
                End If
            Else
                ' Second case, when no statement ends before gDateDebutReleve. Take this account's lowest
                ' REL_NUM starting after gDateDebutReleve and add to its opening balance this
                ' account's entries dated strictly between gDateDebutReleve and that start. With
                ' neither kind of statement the balance stays 0.
                dataTable = General.RecupererDonneesBase(String.Format("SELECT REL_NUM, REL_DATE_DEBUT, REL_SOLDE_DEBUT FROM RELEVE WHERE DOS_CODE = {1} AND REL_DATE_DEBUT > {0} ORDER BY REL_NUM ASC", "#" & gDateDebutReleve.ToShortDateString & "#", dosCode), objConnExp)
                If Not dataTable Is Nothing AndAlso dataTable.Rows.Count > 0 Then
                    Dim date_debut_releve_plus_proche = TurboDLL.General.TransformeCDateTime(dataTable.Rows(0)("REL_DATE_DEBUT"))
                    Dim solde_debut_releve_plus_proche = TurboDLL.General.TransformeCDec(dataTable.Rows(0)("REL_SOLDE_DEBUT"), 0D)

                    soldeDossierCode = solde_debut_releve_plus_proche

                    dataTable = General.RecupererDonneesBase(String.Format("SELECT ECR_MONTANT_TRANSMIS FROM ECRITURE WHERE DOS_CODE = {0} AND ECR_DATEOPE > #{1}# AND ECR_DATEOPE < #{2}#", dosCode, gDateDebutReleve.ToShortDateString, date_debut_releve_plus_proche.ToShortDateString), objConnExp)
                    If Not dataTable Is Nothing AndAlso dataTable.Rows.Count > 0 Then
                        For Each dataRow As DataRow In dataTable.Rows
                            soldeDossierCode += TurboDLL.General.TransformeCDec(dataRow("ECR_MONTANT_TRANSMIS"), 0D)
                        Next
                    End If
                End If
            End If

            ' Stored back into the dictionary that the record writer reads.
            hashtableSoldes(dosCode) = soldeDossierCode
        Next


        ' Overwrites the target file with code page 1252.
        Using strWriter As New StreamWriter(strCheminComplet, False, System.Text.Encoding.GetEncoding(1252))
            Try
                Dim dateFinReleveDossierCodeEnCours = dateDebutReleve
                Dim counter As Integer = -1
                Dim dosCodeEnCours As Integer = -1
                ' Accounts are written in gListeComptes order; counter indexes the parallel
                ' gListeDosCode, so both lists must have the same length and order.
                For Each compte As String In gListeComptes
                    counter += 1

                    dosCodeEnCours = gListeDosCode(counter)
                    ' The key exists only when some parsed row's RIB gave this account code;
                    ' otherwise Item throws KeyNotFoundException, which the Catch below rethrows,
                    ' leaving the file incomplete.
                    montantTotalRel = hashtableSoldes.Item(dosCodeEnCours)

                    ' écriture du début de releve 01xxxxx
                    Dim stringBuilder As New StringBuilder
                    ' The account text must have at least 21 characters: 5 for the bank code, 5
                    ' for the branch and 11 for the account number. When the amount field takes 14
                    ' characters the record has 2+5+4+5+3+1+1+11+2+6+50+14+16 = 120 characters.
                    stringBuilder.Append("01")
                    stringBuilder.Append(compte.Substring(0, 5))
                    stringBuilder.Append(New String(" "c, 4))
                    stringBuilder.Append(compte.Substring(5, 5))
                    stringBuilder.Append("EUR")
                    stringBuilder.Append("2") ' indicateur de solde du releve
                    stringBuilder.Append(" ")
                    ' Characters 10 to 20 of the account text, the 11-character account number.
                    stringBuilder.Append(compte.Substring(10, 11))
                    stringBuilder.Append(New String(" "c, 2))
                    ' Day, month and the last two digits of the year, in that order, each padded
                    ' to two characters, giving a six-character DDMMYY date.
                    stringBuilder.Append(String.Format("{0}{1}{2}", ImportEcritures.ComblerString(dateFinReleveDossierCodeEnCours.Day.ToString, True, "0", 2), ImportEcritures.ComblerString(dateFinReleveDossierCodeEnCours.Month, True, "0", 2), ImportEcritures.ComblerString(dateFinReleveDossierCodeEnCours.Year.ToString.Substring(2, 2), True, "0", 2)))
                    stringBuilder.Append(New String(" "c, 50))
                    ' The opening balance goes through DecimalToString and ComblerString with
                    ' width 13 and filler "0", then CaractereDerniereDecimale supplies the final
                    ' character.
                    stringBuilder.Append(String.Format("{0}{1}", ImportEcritures.ComblerString(ImportEcritures.DecimalToString(montantTotalRel), True, "0", 13), ImportEcritures.CaractereDerniereDecimale(montantTotalRel)))
                    stringBuilder.Append(New String(" "c, 16))

                    strWriter.WriteLine(stringBuilder.ToString)

                    ' ecriture des operations 04
                    For Each operation In getListeOperation(compte)
                        Dim ligneCFONB As String = operation.ToStringWithCompte(compte)
                        Dim ecartCaracterePositif As Integer = 120 - ligneCFONB.Length
                        If ecartCaracterePositif > 0 Then
                            ligneCFONB &= New String(" "c, ecartCaracterePositif)
                        End If

                        strWriter.WriteLine(ligneCFONB)

                        ' Complement lines follow their operation line directly, in the order the
                        ' operation holds them.
                        For Each ligneComplementaire As String In operation.Ecritures_Complementaires
                            strWriter.WriteLine(operation.EcritureComplementaireToString(ligneComplementaire, compte))
                        Next
                    Next

                    ' écriture de la fin de releve 07xxxxx
                    stringBuilder = New StringBuilder
                    ' The 07 record repeats the 01 layout with the period's end date and the
                    ' closing amount.
                    stringBuilder.Append("07")
                    stringBuilder.Append(compte.Substring(0, 5))
                    stringBuilder.Append(New String(" "c, 4))
                    stringBuilder.Append(compte.Substring(5, 5))
                    stringBuilder.Append("EUR")
                    stringBuilder.Append("2") ' indicateur de solde du releve
                    stringBuilder.Append(" ")
                    stringBuilder.Append(compte.Substring(10, 11))
                    stringBuilder.Append(New String(" "c, 2))
                    ' The end date comes from gDateFinReleves, the same bound used to reject
                    ' entries.
                    stringBuilder.Append(String.Format("{0}{1}{2}", ImportEcritures.ComblerString(gDateFinReleves.Day.ToString, True, "0", 2), ImportEcritures.ComblerString(gDateFinReleves.Month, True, "0", 2), ImportEcritures.ComblerString(gDateFinReleves.Year.ToString.Substring(2, 2), True, "0", 2)))
                    stringBuilder.Append(New String(" "c, 50))
                    ' The running total from the parsing loop is replaced by this account's own
                    ' sum.
                    decMontantTotalReleve = getMontantTotal(compte)
                    ' Closing amount = opening balance + sum of the account's entries; an opening
                    ' 1150.00 with entries totalling 69.50 gives 1219.50.
                    stringBuilder.Append(String.Format("{0}{1}", ImportEcritures.ComblerString(ImportEcritures.DecimalToString(decMontantTotalReleve + montantTotalRel), True, "0", 13), ImportEcritures.CaractereDerniereDecimale(decMontantTotalReleve + montantTotalRel)))
                    stringBuilder.Append(New String(" "c, 16))

                    strWriter.WriteLine(stringBuilder.ToString)

                    dateFinReleveDossierCodeEnCours = dateDebutReleve

                Next
            Catch ex As Exception
                ' Rethrown as a plain Exception carrying only the message, so the original type
                ' and stack trace are not passed on.
                Throw New Exception(ex.Message)
            Finally
                ' Closing inside the Using is allowed; the Dispose that follows on a closed writer
                ' does nothing further.
                strWriter.Close()
            End Try

        End Using

    End Sub

    ''' <summary>
    ''' Code 1145 shows a saved-file message, with " sous &lt;path&gt;" when strErreur1 is not
    ''' blank; every other code shows "Erreur : " with both texts on two lines. The box uses the
    ''' information icon in both cases.
    ''' </summary>
    Public Sub AlerteAfficherMessage(ByVal intCodeErreur As Integer, Optional ByVal strErreur1 As String = "", Optional ByVal strErreur2 As String = "")
        Dim strMessageAAfficher As String = String.Empty
        Select Case intCodeErreur
            Case 1145
                strMessageAAfficher = "Fichier sauvegardé" & If(strErreur1.Trim.Length = 0, "", " sous " & strErreur1)
            Case Else
                strMessageAAfficher = "Erreur : " & strErreur1 & vbCrLf & strErreur2
        End Select

        XtraMessageBox.Show(strMessageAAfficher, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Builds one ';'-separated line for row intCountLignes, unquoted and without a trailing ';'.
    ''' It also adds one report entry for that row on every call. If a column throws, the
    ''' Catch returns the line built up to that column, and the entry is added marked incorrect.
    ''' </summary>
    Private Function Extrait_Donnees_Dataset(ByVal DataSetExport As DataSet, ByVal strNomTable As String, _
                                            ByVal intCountLignes As Integer, ByVal strNomChampAuto As String) As String

        ' Read from bpeuro.ini on every call, so once per exported row; a missing key gives
        ' "True", that is, spaced RIBs.
        Dim RIBSepare As Boolean = TurboDLL.General.TransformeCBool(New GestionDesFichiersIni.GestionFichierIni(Path.Combine(System.Windows.Forms.Application.StartupPath, "bpeuro.ini")).LireINI("IMPEXP", "chkExporterRibSeparesParDesEspaces", "True"))
        Dim intCountColonnes As Integer
        Dim ligneRapportModif As New EntreeRapport
        Dim strRIBParent As String = String.Empty
        ' Column index 1, the second column whatever its name, is copied into the report's
        ' raisonSociale.
        Dim colonneRIB As Integer = 1
        Dim sb As New System.Text.StringBuilder
        Dim strErreurColonne As String = String.Empty

        Try
            For intCountColonnes = 0 To DataSetExport.Tables(strNomTable).Columns.Count - 1

                If intCountColonnes = colonneRIB Then
                    ligneRapportModif.raisonSociale = DataSetExport.Tables(strNomTable).Rows(intCountLignes).Item(intCountColonnes)
                End If

                Dim strNomColonne As String = DataSetExport.Tables(strNomTable).Columns(intCountColonnes).ColumnName
                ' Only names containing "RIB", matched with case; the spaced value built from four
                ' CutString pieces is written back into the DataSet cell, so it replaces the
                ' original for anything reading the row later.
                If strNomColonne.Contains("RIB") Then
                    If RIBSepare Then
                        Dim ribSeparePar4Espaces As String = General.TransformeCStr(DataSetExport.Tables(strNomTable).Rows(intCountLignes).Item(intCountColonnes), False, True)
                        Dim ribSeparePar4Espaces2 As String = $"{TurboDLL.General.CutString(ribSeparePar4Espaces, 5)} {TurboDLL.General.CutString(ribSeparePar4Espaces, 5, 5)} {TurboDLL.General.CutString(ribSeparePar4Espaces, 10, 11)} {TurboDLL.General.CutString(ribSeparePar4Espaces, 21, 2)}"
                        DataSetExport.Tables(strNomTable).Rows(intCountLignes).Item(intCountColonnes) = ribSeparePar4Espaces2
                    End If
                End If
                ' The report IBAN is the first non-empty value among columns whose name contains
                ' RIB or IBAN; a Null or empty value lets a later such column supply it.
                If strNomColonne.Contains("RIB") OrElse strNomColonne.Contains("IBAN") Then
                    If strRIBParent = String.Empty Then
                        strRIBParent = If(IsDBNull(DataSetExport.Tables(strNomTable).Rows(intCountLignes).Item(intCountColonnes)), "", DataSetExport.Tables(strNomTable).Rows(intCountLignes).Item(intCountColonnes))
                    End If
                End If

                Dim strLigneCSV = String.Empty

                ' The auto column is written as "-1" when True and "0" when False or Null.
                If DataSetExport.Tables(strNomTable).Columns(intCountColonnes).ColumnName = strNomChampAuto Then
                    If IsDBNull(DataSetExport.Tables(strNomTable).Rows(intCountLignes).Item(intCountColonnes)) = True Then
                        strLigneCSV = "0;"
                    Else
                        strLigneCSV = CStr(IIf(DataSetExport.Tables(strNomTable).Rows(intCountLignes).Item(intCountColonnes) = True, "-1", "0") & ";")
                    End If

                ElseIf DataSetExport.Tables(strNomTable).Columns(intCountColonnes).ColumnName.ToLower.Contains("date") Then
                    ' Dans ce cas, on transforme la valeur avec le format mm/jj/aaaa car MS-Excel ne gère pas tout à fait le format ISO de la base ACCESS (aaaa-mm-jj)
                    Dim dateISO As New Date
                    dateISO = Nothing
                    ' Applies to every column whose name contains "date" in any case, including
                    ' names like DEST_TOP_DATE or MANDAT_DATE_SIGN. Null gives an empty field; a
                    ' parsable value is rewritten in the current culture's short date format, and
                    ' anything else is written unchanged.
                    strLigneCSV = If(IsDBNull(DataSetExport.Tables(strNomTable).Rows(intCountLignes).Item(intCountColonnes)) = True, "", DataSetExport.Tables(strNomTable).Rows(intCountLignes).Item(intCountColonnes))
                    If strLigneCSV <> String.Empty Then
                        If Date.TryParse(DataSetExport.Tables(strNomTable).Rows(intCountLignes).Item(intCountColonnes).ToString, dateISO) Then
                            strLigneCSV = dateISO.ToShortDateString
                        End If
                    End If

                    strLigneCSV &= ";"

                ElseIf DataSetExport.Tables(strNomTable).Columns(intCountColonnes).ColumnName.ToLower.Contains("societe_benef") Then

                    strLigneCSV = If(IsDBNull(DataSetExport.Tables(strNomTable).Rows(intCountLignes).Item(intCountColonnes)) = True, "", DataSetExport.Tables(strNomTable).Rows(intCountLignes).Item(intCountColonnes))
                    If strLigneCSV <> String.Empty Then
                        ' The code is quoted as text in the filter, and the second column of the
                        ' first matching row of gstrDataSoc is written. No match leaves an empty
                        ' array, indexing it throws, and the line ends at this column.
                        Dim filtre As String = "SOC_CODE = '" & strLigneCSV & "'"
                        strLigneCSV = gstrDataSoc.Select(filtre)(0).ItemArray(1)
                    End If
                    strLigneCSV &= ";"

                ElseIf DataSetExport.Tables(strNomTable).Columns(intCountColonnes).ColumnName.ToLower.Contains("ecr_compl") Then
                    Dim strecr_num As String = String.Empty
                    Dim sbInfoCompl As New System.Text.StringBuilder
                    Dim strInfosCompl As String = String.Empty

                    ' Complements are only looked up when the table also has an ECR_NUM_04 column,
                    ' otherwise the field stays empty; DVEcrituresComplementaires must have been
                    ' loaded, as Exporte does for the two statement modules.
                    If DataSetExport.Tables(strNomTable).Columns.Contains("ecr_num_04") Then

                        strecr_num = General.TransformeCStr(DataSetExport.Tables(strNomTable).Rows(intCountLignes).Item("ECR_NUM_04"), False, True)

                        ' FindRows searches the view's sort key, ECR_NUM_04, for this entry's
                        ' number.
                        Dim datarows As DataRowView() = DVEcrituresComplementaires.FindRows(strecr_num)

                        If Not IsNothing(datarows) AndAlso datarows.Length > 0 Then
                            For Each DataRowInfosComp As DataRowView In datarows
                                '3056 ne pas reporter infos complémentaires vides
                                If General.TransformeCStr(DataRowInfosComp("ECR_COMPL"), False, True).Trim <> String.Empty Then
                                    ' Non-blank complements are joined with '|'; "A", "" and "B"
                                    ' give "A|B".
                                    sbInfoCompl.Append(General.TransformeCStr(DataRowInfosComp("ECR_COMPL"), False, True)).Append("|")
                                End If
                            Next

                            If sbInfoCompl.Length > 0 Then
                                sbInfoCompl = sbInfoCompl.Remove(sbInfoCompl.Length - 1, 1)
                            End If
                            strInfosCompl = sbInfoCompl.ToString
                        End If
                    End If
                    ' The field is written even when no complement exists, so the column count
                    ' stays the same for every row.
                    strLigneCSV = strInfosCompl & ";"

                Else
                    ' Other values are written as they are, without quotes or escaping; a ';'
                    ' inside a value therefore adds a field, and Null becomes an empty field.
                    strLigneCSV = DataSetExport.Tables(strNomTable).Rows(intCountLignes).Item(intCountColonnes) & ";"
                End If

                sb.Append(strLigneCSV)

            Next intCountColonnes
        Catch ex As Exception
            ' Only the message is kept; the columns after the failing one are missing from the
            ' returned line.
            strErreurColonne = ex.Message
        End Try

        ' The entry is completed and added whether or not a column failed.
        ligneRapportModif.IBAN = strRIBParent
        ligneRapportModif.listeMessages.Add(If(strErreurColonne = String.Empty, "Traitement correct", "Erreur : " & strErreurColonne))
        ligneRapportModif.intIndexLigne = intCountLignes
        ligneRapportModif.isCorrect = (strErreurColonne = String.Empty)
        ligneRapportModif.nomFichier = Path.Combine(gstrCheminFichierCible, gstrNomFichierExp)
        gRapport.Add(ligneRapportModif)

        ' Removes the final ';'. If the very first column failed the builder is empty and Remove
        ' throws from here, after the entry was already added to gRapport.
        Return sb.Remove(sb.Length - 1, 1).ToString
    End Function

End Module

' Builds the DevExpress reports printed from the transmission and signing-book screens, and stores
' each one in the shared module-level Rapport. Each CreerReportDocument routine picks a report
' class from the selection state (blnElementSelectionne, gintIdElementSelectionne, the focused
' grid row) or from database queries, then turns off export options and sets the save dialog.
' Multi-file cases call CreerReportDocumentTRANS_BOITE_DENVOI once per file and append the
' resulting pages to an accumulator report, which then becomes Rapport. The habilitation list
' first fills dsMain through ordered Initialisation helpers. The two public routines also open the
' preview form themselves.
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports System.IO
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Partial Module Impression

#Region "Liste des variables utilisees pour detecter si plusieurs fichiers ont la meme extension, notamment pour la liste des habilitations"
#End Region

#Region "Fonctions de création des reports : Intilialisation des différentes valeurs"

    ''' <summary>
    ''' With a selection, a detail report is built for gintIdElementSelectionne; otherwise the
    ''' journal grid's DataView is copied with ToTable, so the report gets the rows as currently
    ''' filtered and sorted in the grid.
    ''' </summary>
    Private Sub CreerReportDocumentTRANS_JOURNAL_TELETRANSMISSION()
        If blnElementSelectionne Then
            Rapport = New XR_TRANS_JOURNAL_TRANSMISSION_Detail(gintIdElementSelectionne)
        Else
            Rapport = New XR_PRH_Historique(TryCast(CType(DataGrid1.gvFrame2TransmissionJournalTeletransmission, DevExpress.XtraGrid.Views.Base.BaseView).DataSource, System.Data.DataView).ToTable)
        End If
        If Not (Rapport Is Nothing) Then
            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
        End If
    End Sub
    ''' <summary>
    ''' Builds the servers report and resolves its sort field from the grid through
    ''' RecupererTriFrame2, with NOM_SERVEUR as the fallback.
    ''' </summary>
    Private Sub CreerReportDocumentTRANS_SERVEUR()
        Dim strNomBaseDeDonneeTransmission As String

        strNomBaseDeDonneeTransmission = "SE_ETEW.accdb"

        '25.05.2011 Mantis 1277 DevExpress au lieu de Rave
        Rapport = New XR_TRANS_Serveurs()
        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
        RecupererTriFrame2()
        ' In VB a String compared with = Nothing is also true for an empty string, so an empty
        ' sort field falls back to NOM_SERVEUR too.
        If strChampTri = Nothing Then
            strChampTri = "NOM_SERVEUR"
        End If

        Dim arrTri() As DevExpress.XtraReports.UI.XRColumnSortOrder
        Dim arrChampTri() As String

        Dim arrChampTri2() As String = {strChampTri}
        ReDim arrChampTri(0)
        ReDim arrTri(0)
        arrChampTri(0) = strChampTri
        arrTri(0) = SensTriDevExpress
    End Sub
    ''' <summary>
    ''' Has three paths: with no selection, an operations report built from the search criteria; for
    ''' a selected reception, a report on the newest matching local file, chosen by its content; for
    ''' a selected emission, one page set per pending file, merged into one report. Any exception is
    ''' logged at severity 2, and Rapport keeps whatever it held at that point.
    ''' </summary>
    Private Sub CreerReportDocumentTRANS_OPERATION()
        Dim strNomBaseDeDonneeTransmission As String

        Try
            strNomBaseDeDonneeTransmission = "SE_ETEW.accdb"
            If blnElementSelectionne = True Then
                Dim ViewGrid2 As GridView = DataGrid1.DatagridRecupererView()

                Dim drGridTransmission As DataRow = DataGrid1.DataGridRecupererLigneSelectionnee(ViewGrid2)
                Dim strCheminComplet As String

                Dim strNomFichier As String = CStr(drGridTransmission.Item("NOM_FICHIER"))
                strCheminComplet = CStr(drGridTransmission.Item("CHEMIN_COMPLET"))
                ' Only the value "R" counts as reception; any other direction, including an empty
                ' one, takes the emission path.
                Dim blnSensReception As Boolean = (TurboDLL.General.TransformeCStr(drGridTransmission.Item("SENS_TRANSFERT"), False, True) = "R")

                'Si c'est un report du scénario
                If blnSensReception Then
                    ' The stored path has "&QQ" turned into "*", so its file-name part becomes a
                    ' wildcard pattern for Directory.GetFiles, and its directory part is the
                    ' folder searched.
                    strCheminComplet = strCheminComplet.Replace("&QQ", "*")
                    Dim strNomFichierLePlusRecentDate As String = Nothing
                    Dim datFichierLePlusRecente As DateTime = System.DateTime.MinValue
                    Dim strFichierEnCours As String
                    Dim fiFichierEnCours As System.IO.FileInfo
                    ' Keeps the file with the latest LastAccessTime, not write time. Starting from
                    ' DateTime.MinValue lets the first readable file win, and on equal times the
                    ' earlier file found is kept.
                    For Each strFichierEnCours In System.IO.Directory.GetFiles(System.IO.Path.GetDirectoryName(strCheminComplet), System.IO.Path.GetFileName(strCheminComplet))
                        Try
                            fiFichierEnCours = New IO.FileInfo(strFichierEnCours)
                            If fiFichierEnCours.LastAccessTime > datFichierLePlusRecente Then
                                strNomFichierLePlusRecentDate = strFichierEnCours
                                datFichierLePlusRecente = fiFichierEnCours.LastAccessTime
                            End If
                        Catch excpError As Exception
                            ' Dans certaine condition le Windows Service "Indexation Windows" acces en écriture ou lecture sur les fichiers 
                            ' pour indexer le contenu des fichiers, ce service peut empecher l'acces à certain fichier
                            ' et donc la récuperation de fiFichierEnCours.LastAccessTime, dans ce cas on laisse passer ces fichiers.
                        End Try
                    Next
                    ' No readable file matched the pattern, so a message is shown and Rapport is
                    ' left untouched.
                    If strNomFichierLePlusRecentDate Is Nothing Then
                        AlerteAfficherMessage(1133, "", "", "") 'Aucun enregistrement trouvé
                        Exit Sub
                    End If
                    Dim confirmationCamt054 As TurboDLL.camt_054_001_02.Document = Nothing

                    ' Tests run in a fixed order: camt.054 first, then camt.053, then any name not
                    ' ending in .EXT is treated as LCR, and only .EXT files reach the last branch.
                    ' The document variable handed to IsCamt054 is the one analysed just below.
                    If (Releves.IsCamt054(strNomFichierLePlusRecentDate, confirmationCamt054)) Then
                        'L'utilisateur demande le rapport depuis le bandeau Avec Séléction d'un fichier dans le grid des fichiers en attente

                        Releves.RelevesAnalyseCamt054(confirmationCamt054, New System.IO.FileInfo(strNomFichierLePlusRecentDate))
                        ' Read after RelevesAnalyseCamt054, so the table reflects the file just
                        ' analysed.
                        Dim dt4 As DataTable = Releves.ReleveRecupererTableDetailFichierInfoComplementaire()
                        Rapport = New XR_REL_InfosComplementaires_RestitutionSepa(dt4, System.IO.Path.GetFileName(strNomFichierLePlusRecentDate))
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                    ElseIf (Releves.IsCamt053(strNomFichierLePlusRecentDate)) Then
                        '-----------------Camt 053 ------------------------
                        Releves.ReleveCreerTableFichierAInteger()
                        ' The table is created first, then filled by the conformity control, then
                        ' read back for the report.
                        Releves.RelevesControleConformiteFichiersExtraits(strNomFichierLePlusRecentDate, True)
                        Dim dt3 As DataTable = Releves.ReleveRecupererTableFichierAIntegrer
                        Rapport = New XR_REL_FichierDeReleve(dt3, gblnAfficherLibellesComp, gblnAfficherEquivalent, System.IO.Path.GetFileName(strNomFichierLePlusRecentDate))
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                    ElseIf Not (strNomFichierLePlusRecentDate.ToUpper.EndsWith(".EXT")) Then
                        '-----------------LCR -------------------------
                        Dim dt1 As DataTable = Releves.ReleveRecupererTableDetailFichierReleveLCR()
                        ' This report receives the full path, while the other branches pass only
                        ' the file name.
                        Rapport = New XR_REL_FichierDeReleveLCR(dt1, strNomFichierLePlusRecentDate)
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                    Else
                        '-----------------EXTERNAL ---------------------------
                        Releves.ReleveCreerTableFichierAInteger()
                        Releves.RelevesControleConformiteFichiersExtraits(strNomFichierLePlusRecentDate, True)
                        Dim dt2 As DataTable = Releves.ReleveRecupererTableFichierAIntegrer
                        Rapport = New XR_REL_FichierDeReleve(dt2, gblnAfficherLibellesComp, gblnAfficherEquivalent, System.IO.Path.GetFileName(strNomFichierLePlusRecentDate))
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog

                    End If

                Else

                    'Edition d'un Rapport déclenché depuis le bandeau --------------------------------------------------------
                    ' et non d'un scénario dans le ribbon "Suite de commande"
                    Dim strNomFichiersPCEnAttente() As String = Nothing

                    'récupérer les noms de fichiers
                    If InStr(CStr(drGridTransmission.Item("NOM_FICHIER")), "*") > 0 OrElse InStr(CStr(drGridTransmission.Item("NOM_FICHIER")), "?") > 0 Then
                        'Dans le cas où il y a plusieurs fichiers :
                        strNomFichiersPCEnAttente = IO.Directory.GetFiles(IO.Path.GetDirectoryName(drGridTransmission.Item("NOM_FICHIER")), _
                        IO.Path.GetFileName(drGridTransmission.Item("NOM_FICHIER")))
                        ' Here the directory and the pattern come from NOM_FICHIER itself, not
                        ' from CHEMIN_COMPLET.
                        blnProvientDePlusieursFichiers = True

                        'Cas où l'élément sélectionné est constitué d'un seul fichier
                    Else
                        ' ReDim Preserve on a Nothing array creates a one-element array holding
                        ' the single file name.
                        ReDim Preserve strNomFichiersPCEnAttente(0)
                        strNomFichiersPCEnAttente(0) = drGridTransmission.Item("NOM_FICHIER").ToString
                        blnProvientDePlusieursFichiers = True

                    End If
                    ' memo3 collects the pages of every per-file report. Rapport is reset to an
                    ' empty report so that no earlier report is merged by mistake.
                    Dim memo3 As DevExpress.XtraReports.UI.XtraReport = New XtraReport()
                    ' 25.05.2011 Mantis 1277 DevExpress au lieu de Rave
                    Rapport = New DevExpress.XtraReports.UI.XtraReport
                    If IsNothing(strNomFichiersPCEnAttente) Then
                        CreerReportDocumentTRANS_BOITE_DENVOI("", False)
                    Else
                        Dim listeSocDosCode As New List(Of String)
                        Dim bFiltreSOC_COMPTE_ACTIVE As Boolean = False
                        ' Restriction by company and folder applies only when profile management
                        ' decrypts to "oui" and the current user's profile asks for it. Each
                        ' company-account pair is collected.
                        If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                            Dim Profil As TurboDLL.GestionFichierXML.PROFILS = TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours))
                            bFiltreSOC_COMPTE_ACTIVE = Profil.RESTREINDRE_SOCIETES_COMPTES
                            If bFiltreSOC_COMPTE_ACTIVE Then
                                bFiltreSOC_COMPTE_ACTIVE = Profil.RESTREINDRE_SOCIETES_COMPTES
                                For Each pScctComptes As TurboDLL.GestionFichierXML.SOCIETE_COMPTE In Profil.LISTE_SOCIETES_COMPTES
                                    ' CInt normalises both codes before they are joined, so "001"
                                    ' and 10 give the key "1|10", the same key built later from
                                    ' the file's emitter account.
                                    listeSocDosCode.Add(CInt(pScctComptes.SOC_CODE) & "|" & CInt(pScctComptes.DOS_CODE))
                                Next
                            End If
                        End If
                        ' A file is printed only when its folder and the file itself may be read
                        ' and its extension is neither .BAK nor .SIG, compared case-insensitively
                        ' through ToUpper.
                        For Each strNomFichierPCEnAttente As String In strNomFichiersPCEnAttente
                            Try

                                If isLectureRepertoireAuthorisee(IO.Path.GetDirectoryName(strNomFichierPCEnAttente)) AndAlso _
                                    isLectureFichierAuthorisee(strNomFichierPCEnAttente) AndAlso _
                                    (IO.Path.GetExtension(strNomFichierPCEnAttente).ToUpper <> ".BAK") AndAlso _
                                    (IO.Path.GetExtension(strNomFichierPCEnAttente).ToUpper <> ".SIG") _
                                    Then
                                    ' The file content is loaded here to get the emitter account's
                                    ' company and folder codes, which the profile filter below
                                    ' checks.
                                    Dim ojbParapheurValideur As ParapheurValideur.ClassParapheurValideur = ContenuFichier.GetAvailableObjParapheurValideur(strNomFichierPCEnAttente)

                                    ' SOC_CODE and DOS_CODE are checked together as a pair. With
                                    ' profile pairs (SOC 1, DOS 10) and (SOC 2, DOS 20), a file
                                    ' from SOC 1, DOS 20 does not pass. When the profile sets no
                                    ' restriction, every readable file is printed.
                                    If Not bFiltreSOC_COMPTE_ACTIVE OrElse listeSocDosCode.Contains(CInt(ojbParapheurValideur.Contenu_Fichier.Compte_Emetteur.Soc_Code) & "|" & CInt(ojbParapheurValideur.Contenu_Fichier.Compte_Emetteur.Dos_Code)) Then
                                        Dim fi As New FileInfo(strNomFichierPCEnAttente)
                                        ' Files larger than gintTailleFichierMaxTransmission bytes
                                        ' raise message 5917 and are skipped; the loop goes on
                                        ' with the next file.
                                        If fi.Length > gintTailleFichierMaxTransmission Then 'Mantis 2371
                                            AlerteAfficherMessage(5917, "Problème lors de l'édition du fichier """ & fi.Name & """", "", "")
                                            Continue For
                                        End If

                                        TurboDLL.Transmission.TransmissionVerificationFichier(strNomFichierPCEnAttente)

                                        ' The shared grid row is pointed at the current file
                                        ' before CreerReportDocumentTRANS_BOITE_DENVOI is called
                                        ' with an empty name. CHEMIN_COMPLET keeps its folder but
                                        ' takes the current file name, e.g. C:\in\a.txt with file
                                        ' b.txt gives C:\in\b.txt. The original values are
                                        ' restored after the loop and on error.
                                        drGridTransmission.Item("NOM_FICHIER") = strNomFichierPCEnAttente
                                        drGridTransmission.Item("CHEMIN_COMPLET") = Path.Combine(Path.GetDirectoryName(CStr(drGridTransmission.Item("CHEMIN_COMPLET"))), Path.GetFileName(strNomFichierPCEnAttente))

                                        ' A failure while building the report shows message 8160,
                                        ' but execution continues and appends whatever Rapport
                                        ' holds.
                                        Try
                                            CreerReportDocumentTRANS_BOITE_DENVOI("", False)

                                        Catch e As Exception
                                            AlerteAfficherMessage(8160, strNomFichierPCEnAttente, e.Message, "")

                                        End Try
                                        ' CreateDocument must run before Pages is filled; the
                                        ' generated pages are then appended to memo3.
                                        If Not IsNothing(Rapport) Then
                                            Rapport.CreateDocument()
                                            memo3.Pages.AddRange(Rapport.Pages)
                                        End If

                                    End If
                                End If
                            Catch ex As Exception

                                ' On an error for one file, the row is put back to its original
                                ' name and path before the next file is handled.
                                AlerteAfficherMessage(8160, strNomFichierPCEnAttente, ex.Message, "")

                                'On remet les valeurs avant modification du report

                                drGridTransmission.Item("NOM_FICHIER") = strNomFichier
                                drGridTransmission.Item("CHEMIN_COMPLET") = strCheminComplet

                            End Try
                        Next
                        ' Rapport is replaced only when at least one page was collected; otherwise
                        ' it keeps the last per-file report or the empty one.
                        If Not (memo3 Is Nothing) AndAlso memo3.Pages.Count > 0 Then
                            Rapport = memo3
                        End If

                        drGridTransmission.Item("NOM_FICHIER") = strNomFichier
                        drGridTransmission.Item("CHEMIN_COMPLET") = strCheminComplet

                    End If

                End If

            Else
                ' Element 1 of the current search criteria is what the operations report receives.
                Dim varPa As Object() = Recherche.RechercheRecupererElementRecherche()
                Rapport = New XR_TRANS_Operations(varPa(1))
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog

            End If

        Catch ex As Exception
            TurboDLL.General.AddErreurSev2ToLog(ex.Message + vbNewLine + ex.StackTrace)
            Dim path As String = ""

        End Try
    End Sub
    ''' <summary>
    ''' Merges one report page set per given file into a single report, in the same way as the
    ''' emission path of CreerReportDocumentTRANS_OPERATION. The shared remittance table is created
    ''' when it is missing or has no columns, and is otherwise cleared, so each run starts empty.
    ''' Errors outside the per-file loop are swallowed.
    ''' </summary>
    Private Sub CreerReportDocumentTRANS_VIR_EQUI(ByVal strNomFichiers() As String)

        'Edition d'un Rapport déclenché depuis le bandeau --------------------------------------------------------
        Try

            Dim memo3 As New XtraReport()
            Rapport = New XtraReport()

            If Transmission.TransmissionRecupererTableFichierDeRemise Is Nothing OrElse _
                Transmission.TransmissionRecupererTableFichierDeRemise.Columns.Count = 0 Then Transmission.TransmissionCreerTableFichierDeRemise() Else Transmission.TransmissionRecupererTableFichierDeRemise.Clear()

            For Each strNomFichier As String In strNomFichiers
                Try

                    If isLectureRepertoireAuthorisee(Path.GetDirectoryName(strNomFichier)) AndAlso _
                        isLectureFichierAuthorisee(strNomFichier) AndAlso _
                        (Path.GetExtension(strNomFichier).ToUpper <> ".BAK") AndAlso _
                        (Path.GetExtension(strNomFichier).ToUpper <> ".SIG") Then
                        ' Here the remittance check runs before the size limit, and the file name
                        ' is passed straight to CreerReportDocumentTRANS_BOITE_DENVOI instead of
                        ' through the grid row.
                        Transmission.TransmissionVerifierLesFichiersDeRemise(strNomFichier, Nothing, False)

                        Dim fi As New FileInfo(strNomFichier)
                        If fi.Length > gintTailleFichierMaxTransmission Then 'Mantis 2371
                            AlerteAfficherMessage(5917, "Problème lors de l'édition du fichier """ & fi.Name & """", "", "")
                            Continue For
                        End If

                        Try

                            CreerReportDocumentTRANS_BOITE_DENVOI(strNomFichier, False)

                        Catch e As Exception
                            AlerteAfficherMessage(8160, strNomFichier, e.Message, "")
                        End Try

                        If Not IsNothing(Rapport) Then
                            Rapport.CreateDocument()
                            memo3.Pages.AddRange(Rapport.Pages)
                        End If
                    End If
                Catch ex As Exception
                    AlerteAfficherMessage(8160, strNomFichier, ex.Message, "")
                End Try
            Next
            ' Unlike the operation path, memo3 becomes Rapport even when no page was produced, so
            ' the result can be an empty report.
            Rapport = memo3
            Exit Sub

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reads the selected scenario's header, then its operations with their server names, from the
    ''' transmission database. With no scenario row Rapport is set to Nothing. When PROGRAM is "NON"
    ''' (case-insensitive), the current date and time fill the launch-time slot; otherwise
    ''' HEURE_LANCE is used. DBNull fields become "".
    ''' </summary>
    Private Sub CreerReportDocumentTRANS_SCENARIO()

        'rajout 09.01.2009
        Dim strNomBaseDeDonneeTransmission As String
        strNomBaseDeDonneeTransmission = "SE_ETEW.accdb"

        Dim strRequete As String
        Dim dtScenarioOperation As DataTable
        strRequete = "SELECT DISTINCTROW NOM_SCENARIO, PROGRAM, HEURE_LANCE " & _
                " FROM Scenario WHERE SCENARIO.ID_SCENARIO = " & gintIdElementSelectionne & ";"

        ' The scenario id is concatenated into the SQL as a number, taken from
        ' gintIdElementSelectionne.
        dtScenarioOperation = RecupererDonneesBase(strRequete, ListeModule.ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing)

        If dtScenarioOperation.Rows.Count = 0 Then
            Rapport = Nothing
        Else

            Dim dtOperation As DataTable

            ' The WHERE on Sce_Ope.ID_SCENARIO drops rows the LEFT JOIN left without a match, and
            ' the INNER JOIN drops operations whose server is not found, so only linked operations
            ' with a known server are listed.
            Dim strRequeteOperation As String = " SELECT DISTINCTROW OPERATION.ID_OPERATION, OPERATION.NOM_OPERATION, OPERATION.SENS_TRANSFERT, OPERATION.NOM_FICHIER, SERVEUR.NOM_SERVEUR " & _
            " FROM (Operation LEFT JOIN Sce_Ope ON Operation.ID_OPERATION = Sce_Ope.ID_OPERATION)" & _
            " INNER JOIN SERVEUR ON OPERATION.ID_SERVEUR = SERVEUR.ID_SERVEUR " & _
            " WHERE Sce_Ope.ID_SCENARIO = " & gintIdElementSelectionne & ";"

            dtOperation = RecupererDonneesBase(strRequeteOperation, ListeModule.ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing)
            ' 25.05.2011 Mantis 1277 DevExpress au lieu de Rave

            If dtScenarioOperation.Rows(0).Item("PROGRAM").ToString.ToUpper = "NON" Then
                'Il ne faut pas afficher le bloc de programmation

                Rapport = New XR_TRANS_Scenario(dtOperation, _
                IIf(dtScenarioOperation.Rows(0).Item("NOM_SCENARIO") Is DBNull.Value, "", dtScenarioOperation.Rows(0).Item("NOM_SCENARIO")), IIf(dtScenarioOperation.Rows(0).Item("PROGRAM") Is DBNull.Value, "", dtScenarioOperation.Rows(0).Item("PROGRAM")), _
                Date.Now, dtOperation.Rows.Count)
            Else
                'Il faut afficher le bloc de programmation
                Rapport = New XR_TRANS_Scenario(dtOperation, _
                IIf(dtScenarioOperation.Rows(0).Item("NOM_SCENARIO") Is DBNull.Value, "", dtScenarioOperation.Rows(0).Item("NOM_SCENARIO")), IIf(dtScenarioOperation.Rows(0).Item("PROGRAM") Is DBNull.Value, "", dtScenarioOperation.Rows(0).Item("PROGRAM")), _
                IIf(dtScenarioOperation.Rows(0).Item("HEURE_LANCE") Is DBNull.Value, "", dtScenarioOperation.Rows(0).Item("HEURE_LANCE")), _
                dtOperation.Rows.Count)

            End If
            ' Options are set only in this branch, because Rapport is Nothing when the scenario
            ' was not found.
            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
        End If

    End Sub
    ''' <summary>
    ''' Passing an empty name makes the boîte d'envoi report work from its own current selection
    ''' state.
    ''' </summary>
    Private Sub CreerReportDocumentPARAPH_FICHIERS_EN_ATTENTE()

        CreerReportDocumentTRANS_BOITE_DENVOI("", False)

    End Sub
    ''' <summary>
    ''' With a selection, the focused history row is printed with False as the second argument;
    ''' without one, the DataView's whole underlying Table is used, unfiltered, unlike the ToTable
    ''' copy in the journal report. A missing focused row leaves Rapport unassigned here.
    ''' </summary>
    Private Sub CreerReportDocumentPARAPH_HISTORIQUE()
        If blnElementSelectionne Then
            Dim drGridHistorique As DataRow = CType(CType(DataGrid1.gvFrame2ParapheurHistorique, DevExpress.XtraGrid.Views.Base.ColumnView).GetFocusedDataRow, DataRow)
            If drGridHistorique IsNot Nothing Then Rapport = New XR_PRH_HistoriqueElementSelectionne(drGridHistorique, False)
        Else
            Rapport = New XR_PRH_Historique(TryCast(DataGrid1.gcFrame2ParapheurHistorique.DataSource, System.Data.DataView).Table)

        End If
        If Not (Rapport Is Nothing) Then
            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
        End If
    End Sub

    ''' <summary>
    ''' From the history node the focused history row is printed with True; from any other node the
    ''' report is built from the CHEMIN_COMPLET of the row focused in the boîte d'envoi grid. The
    ''' preview form is opened here directly.
    ''' </summary>
    Public Sub CreerReportDocumentPARAPH_TICKET_SIGNATURE()

        If General.gstrNoeudSelectionne = ListeModule.ModuleParapheur.PARAPH_HISTORIQUE Then

            Dim drGridHistorique As DataRow = CType(CType(DataGrid1.gvFrame2ParapheurHistorique, DevExpress.XtraGrid.Views.Base.ColumnView).GetFocusedDataRow, DataRow)
            If drGridHistorique IsNot Nothing Then Rapport = New XR_PRH_HistoriqueElementSelectionne(drGridHistorique, True)
        Else
            Rapport = New XR_PRH_HistoriqueElementSelectionne(CType(DataGrid1.gvFrame2TransmissionBoiteEnvoi, DevExpress.XtraGrid.Views.Base.ColumnView).GetFocusedRowCellValue("CHEMIN_COMPLET").ToString)
        End If
        If Not (Rapport Is Nothing) Then
            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
            gfrmImpressionDevExpress = New FormImpressionDevExpress
            gfrmImpressionDevExpress.ShowPreview(Rapport)
        End If
    End Sub
    ''' <summary>
    ''' SIGN_SERVICE must load with at least one row. The four other tables must load, and at least
    ''' one of them must have rows, or message 1133 is shown and no report is built.
    ''' </summary>
    Public Sub CreerReportDocumentPARAPH_LISTE_HABILITATION()

        Dim dtSignP2P, dtSignCollege, dtSignService As DataTable
        Dim dtSignSuperSignataire As DataTable
        Dim dtSIGN_PANIER As DataTable

        dtSignService = RecupererDonneesBase("SELECT * FROM SIGN_SERVICE", ListeModule.ModuleParapheur.BDD, True, Nothing, -1, Nothing, Nothing)
        If dtSignService Is Nothing OrElse dtSignService.Rows.Count = 0 Then
            AlerteAfficherMessage(1133, "", "", "") 'Aucun enregistrement trouvé
            Exit Sub
        End If

        dtSIGN_PANIER = RecupererDonneesBase("SELECT * FROM SIGN_PANIER", ListeModule.ModuleParapheur.BDD, True, Nothing, -1, Nothing, Nothing)
        If dtSIGN_PANIER Is Nothing Then
            AlerteAfficherMessage(1133, "", "", "") 'Aucun enregistrement trouvé
            Exit Sub
        End If

        dtSignSuperSignataire = RecupererDonneesBase("SELECT * FROM SIGN_SUPER_SIGNATAIRE", ListeModule.ModuleParapheur.BDD, True, Nothing, -1, Nothing, Nothing)
        If dtSignSuperSignataire Is Nothing Then
            AlerteAfficherMessage(1133, "", "", "") 'Aucun enregistrement trouvé
            Exit Sub
        End If

        dtSignCollege = RecupererDonneesBase("SELECT * FROM SIGN_COLLEGE", ListeModule.ModuleParapheur.BDD, True, Nothing, -1, Nothing, Nothing)
        If dtSignCollege Is Nothing Then
            AlerteAfficherMessage(1133, "", "", "") 'Aucun enregistrement trouvé
            Exit Sub
        End If

        dtSignP2P = RecupererDonneesBase("SELECT * FROM SIGN_P2P", ListeModule.ModuleParapheur.BDD, True, Nothing, -1, Nothing, Nothing)
        If dtSignP2P Is Nothing Then
            AlerteAfficherMessage(1133, "", "", "") 'Aucun enregistrement trouvé
            Exit Sub
        End If

        ' Example: if SIGN_P2P, SIGN_COLLEGE, SIGN_PANIER and SIGN_SUPER_SIGNATAIRE are all empty,
        ' the message is shown; a single row in any one of them is enough to go on.
        If dtSignP2P.Rows.Count = 0 AndAlso dtSignCollege.Rows.Count = 0 AndAlso dtSIGN_PANIER.Rows.Count = 0 AndAlso dtSignSuperSignataire.Rows.Count = 0 Then
            AlerteAfficherMessage(1133, "", "", "") 'Aucun enregistrement trouvé
            Exit Sub
        End If

        ' A fresh DataSet is needed because the helpers add named tables such as SOCIETES, and
        ' adding a same-named table twice to one DataSet throws. The helpers run in this order on
        ' the sorted service table.
        dsMain = New DataSet
        OrderDataTableService(dtSignService)
        InitialisationSociete(dtSignService)
        InitialisationOperationParSociete(dtSignService)
        InitialisationUtilisateurParOperation(dtSignService, dtSIGN_PANIER, dtSignCollege, dtSignP2P, dtSignSuperSignataire)
        InitialisationHabilitationParUtilisateur(dtSignService)

        Rapport = New XR_PRH_ListeHabilitations(dsMain)
        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
        If Not (Rapport Is Nothing) Then
            gfrmImpressionDevExpress = New FormImpressionDevExpress
            gfrmImpressionDevExpress.ShowPreview(Rapport)
        End If
    End Sub

    ''' <summary>
    ''' Fills the SOCIETES table with every distinct company that the services use, each stored once
    ''' under its string code. A service with SOC_CODE "0" pulls in every row of SOCIETE. Example:
    ''' services with codes 3, 3, 0 give company 3 first, with its name looked up, and then every
    ''' other company, without 3 again.
    ''' </summary>
    Private Sub InitialisationSociete(ByRef dtService As DataTable)
        Dim lstSociete As List(Of String)
        Dim dtSOCIETE As DataTable
        Dim dtSOCIETE2 As DataTable
        Dim drService As DataRow
        Dim drSOCIETE As DataRow
        Dim drSOCIETELIGNE As DataRow


        lstSociete = New List(Of String)
        dtSOCIETE = New DataTable("SOCIETES")
        dtSOCIETE.Columns.Add("SOC_CODE")
        dtSOCIETE.Columns.Add("SOC_NOM", GetType(String))
        For Each drService In dtService.Rows

            If drService.Item("SOC_CODE").ToString <> "0" Then

                If lstSociete.Contains(drService.Item("SOC_CODE").ToString) = False Then
                    lstSociete.Add(drService.Item("SOC_CODE").ToString)
                    drSOCIETE = dtSOCIETE.NewRow
                    drSOCIETE.Item("SOC_CODE") = drService.Item("SOC_CODE").ToString
                    ' The name is read with one lookup per distinct code; lookups are not repeated
                    ' for duplicate codes.
                    drSOCIETE.Item("SOC_NOM") = RecupererDonneeChamp(ListeModule.ModuleSociete.BDD, "SOCIETE", "SOC_NOM", "SOC_CODE = " & drService.Item("SOC_CODE").ToString, "", Nothing)
                    dtSOCIETE.Rows.Add(drSOCIETE)
                End If

            Else
                ' This query runs again for each service row with code "0"; lstSociete keeps
                ' repeated companies out.
                dtSOCIETE2 = RecupererDonneesBase("SELECT SOC_CODE, SOC_NOM FROM SOCIETE", ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
                If dtSOCIETE2 IsNot Nothing Then
                    For Each drSOCIETELIGNE In dtSOCIETE2.Rows
                        If lstSociete.Contains(drSOCIETELIGNE.Item("SOC_CODE").ToString) = False Then
                            lstSociete.Add(drSOCIETELIGNE.Item("SOC_CODE").ToString)

                            drSOCIETE = dtSOCIETE.NewRow
                            drSOCIETE.Item("SOC_CODE") = drSOCIETELIGNE.Item("SOC_CODE").ToString
                            drSOCIETE.Item("SOC_NOM") = drSOCIETELIGNE.Item("SOC_NOM").ToString
                            dtSOCIETE.Rows.Add(drSOCIETE)
                        End If
                    Next
                End If


            End If

        Next
        ' The table is added under the name SOCIETES, which the habilitation report reads from
        ' dsMain.
        dsMain.Tables.Add(dtSOCIETE)
    End Sub

#End Region

End Module

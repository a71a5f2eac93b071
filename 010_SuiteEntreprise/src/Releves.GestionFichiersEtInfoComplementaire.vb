' Integrates bank files into the databases and records each file once it is integrated.
' IntegrerFichierInfoComplementaire reads the record code of the row focused in one of two grids.
' It asks for confirmation, runs the integration for that code and calls AjoutIntegrationFichier,
' so a later attempt on the same path triggers the already-integrated warning.
' RelevesGestionFichiersEcrituresComptables integrates accounting-entry files, either one given
' file or every matching file in a configured folder. RelevesGestionFichiersExtraits rebuilds the
' shared domiciliation DataView, then checks and integrates statement files one by one and may
' preview an integration report. Both of these last functions report progress through the waiting
' form's background worker, so callers must pass that form even though the parameter is Optional.
Partial Module Releves

#Region "NewImport"


    ''' <summary>
    ''' Handles one selected file. It first warns if the path was integrated before, then dispatches
    ''' on the focused grid row's record code. A row must be focused in the chosen grid, because its
    ''' CODE_ENREGISTREMENT is read without a check.
    ''' </summary>
    Public Sub IntegrerFichierInfoComplementaire(ByVal strCheminFichier As String, Optional ByVal isSMR As Boolean = False)

        'Si le fichier a deja été integré
        Dim drwFichierIntegre As DataRow = TurboDLL.Releve.IsFichierDejaIntegre(strCheminFichier)
        ' A returned row means the path is already recorded. Message 69686 shows the file name,
        ' the integration date and time and the profile that integrated it, and any answer other
        ' than Yes stops here.
        If (Not drwFichierIntegre Is Nothing) Then
            If (Alerte1.AlerteAfficherMessage(69686, System.IO.Path.GetFileName(strCheminFichier), "le " & TurboDLL.General.TransformeCDateTime(drwFichierIntegre("DATE_INTEGRATION")).ToShortDateString & " à " & TurboDLL.General.TransformeCDateTime(drwFichierIntegre("DATE_INTEGRATION")).ToShortTimeString, CStr(drwFichierIntegre("PROFIL_INTEGRATEUR"))) <> MsgBoxResult.Yes) Then
                Exit Sub
            End If
        End If

        ' isSMR switches from the statement grid to the SEPAmail grid. The same grid is read again
        ' after the Select to decide whether the search panel is refreshed.
        Dim grd As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.gvFrame2ReleveInfoCompl
        If isSMR Then
            grd = DataGrid1.gvFrame2SMRInfoCompl

        End If


        ' Codes not listed below do nothing, but they still reach the search panel refresh after
        ' the Select.
        Select Case grd.GetFocusedDataRow()("CODE_ENREGISTREMENT").ToString.Trim

            Case "COURS_DEVISE"

                Dim date_debut As DateTime = Now

                ' Parses the rate file into rows whose DEV_ISO_DEVISE, DEV_INTITULE_DEVISE,
                ' DEV_TAUX, DEV_DECIMALE and DEV_DATE_MAJ columns are read below.
                Dim dtDevises As DataTable = CoursDeDeviseToDataTable(strCheminFichier)

                '--Tri des données par date de mise a jour
                Dim dtvDevises As New DataView(dtDevises, "", "DEV_DATE_MAJ ASC", DataViewRowState.CurrentRows)
                ' ToTable copies the rows in ascending update-date order, so the loop below meets
                ' older rates before newer ones.
                dtDevises = dtvDevises.ToTable


                ' Starting from MinValue lets the first row's date replace it. After the loop it
                ' holds the latest DEV_DATE_MAJ in the file, which the "nothing to do" message
                ' uses.
                Dim dateDerniereIntegration As DateTime = DateTime.MinValue

                If (Not dtDevises Is Nothing AndAlso dtDevises.Rows.Count > 0) Then

                    ' Message 6954 asks for confirmation before the DEVISE table is read or
                    ' changed.
                    If (Alerte1.AlerteAfficherMessage(6954, "", "", "") = MsgBoxResult.Yes) Then


                        ' The whole DEVISE table is loaded once, and every file row is then
                        ' matched against it in memory rather than by one query per currency.
                        Dim dtBDDDevises As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM DEVISE", TurboDLL.BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)

                        Dim drwDevisesInexistante As DataRow() = Nothing

                        Dim tabRequeteSQL As String() = {}

                        Dim Requete As String = ""

                        For Each drwDevise As DataRow In dtDevises.Rows
                            ' Holds the existing DEVISE rows with this ISO code. An empty array
                            ' means the currency is not in the database yet.
                            drwDevisesInexistante = General.SelectionTable(dtBDDDevises, "DEV_ISO_DEVISE = '" & drwDevise("DEV_ISO_DEVISE").ToString & "'", "")

                            If (TurboDLL.General.TransformeCDateTime(drwDevise("DEV_DATE_MAJ")) > dateDerniereIntegration) Then
                                dateDerniereIntegration = TurboDLL.General.TransformeCDateTime(drwDevise("DEV_DATE_MAJ"))
                            End If

                            ' An existing currency is updated only when its stored date is
                            ' strictly older than the file's date, so equal or newer stored rates
                            ' produce no statement. The stored rate is the inverse of the file
                            ' rate rounded to 10 decimals, for example 1.25 gives 0.8.
                            If (drwDevisesInexistante.Length > 0 AndAlso TurboDLL.General.TransformeCDateTime(drwDevisesInexistante(0)("DEV_DATE_MAJ")) < TurboDLL.General.TransformeCDateTime(drwDevise("DEV_DATE_MAJ"))) Then

                                Requete = "UPDATE DEVISE SET DEV_TAUX = " & TurboDLL.BaseDeDonnees.FormaterMontantSQL(CStr(System.Math.Round(1 / CDec(drwDevise("DEV_TAUX")), 10))) & ", DEV_DATE_MAJ = " & TurboDLL.General.FormaterDate(CDate(drwDevise("DEV_DATE_MAJ")), False) & " WHERE DEV_ISO_DEVISE = '" & EchapperChaineSQL(drwDevise("DEV_ISO_DEVISE").ToString) & "'"
                                ' Grows the array by one slot, and the new last slot then receives
                                ' the statement just built.
                                ReDim Preserve tabRequeteSQL(tabRequeteSQL.Length)
                                tabRequeteSQL(tabRequeteSQL.Length - 1) = Requete

                            ElseIf (drwDevisesInexistante.Length = 0) Then

                                ' A new currency is inserted with its label upper-cased and
                                ' apostrophes turned into spaces, so "dollar d'Australie" is
                                ' stored as "DOLLAR D AUSTRALIE". The decimal count is stored as
                                ' an integer.
                                Requete = "INSERT INTO DEVISE (DEV_ISO_DEVISE,DEV_INTITULE_DEVISE,DEV_TAUX,DEV_DECIMALE,DEV_DATE_MAJ) VALUES ('" & EchapperChaineSQL(drwDevise("DEV_ISO_DEVISE").ToString) & "' , '" & drwDevise("DEV_INTITULE_DEVISE").ToString.Replace("'", " ").ToUpper & "' , " & TurboDLL.BaseDeDonnees.FormaterMontantSQL(CStr(System.Math.Round(1 / CDec(drwDevise("DEV_TAUX")), 10))) & " , " & CInt(drwDevise("DEV_DECIMALE")) & "," & TurboDLL.General.FormaterDate(CDate(drwDevise("DEV_DATE_MAJ")), False) & ")"
                                ReDim Preserve tabRequeteSQL(tabRequeteSQL.Length)
                                tabRequeteSQL(tabRequeteSQL.Length - 1) = Requete

                            End If

                        Next

                        ' All statements run in a single transaction, which counts as successful
                        ' when it returns more than zero. Only then is the file recorded as
                        ' integrated. AndAlso keeps the transaction from running when the array is
                        ' empty.
                        If (tabRequeteSQL.Length <> 0 AndAlso TurboDLL.BaseDeDonnees.ExecuterTransaction(tabRequeteSQL, TurboDLL.BaseDeDonnees.ListeBDD.PAYSDEVISE) > 0) Then

                            TurboDLL.Releve.AjoutIntegrationFichier(strCheminFichier)

                            ' Message 6955 offers to print the exchange-rate report after a
                            ' successful update.
                            If (Alerte1.AlerteAfficherMessage(6955, "", "", "") = MsgBoxResult.Yes) Then
                                Impression.CreerReportDocumentCOURS_DEVISE()
                            End If
                        ElseIf (tabRequeteSQL.Length = 0) Then
                            ' No statement was needed. Message 1142 receives the number of file
                            ' rows dated on the latest update date, so three rows dated that day
                            ' give "3". The file is not recorded in this case.
                            Alerte1.AlerteAfficherMessage(1142, CStr(General.SelectionTable(dtDevises, "DEV_DATE_MAJ = " & TurboDLL.General.FormaterDate(dateDerniereIntegration, False), "").Length), "", "")
                        Else
                            ' The transaction returned zero or less, so an error message is shown
                            ' and the file is not recorded.
                            Alerte1.AlerteAfficherMessage(8972, "", "", "")
                        End If

                    End If

                End If

            ' Processes the file's detail rows in order. A "31" record sets the operation code,
            ' and each following "34" record carries an old and a new bank account number.
            Case "CDM"

                If (Alerte1.AlerteAfficherMessage(6956, "", "", "") = MsgBoxResult.Yes) Then

                    Dim drwTabDetailToEnregistrement34 As DataRow()
                    ' The file name's apostrophes are doubled for the Select filter. Sorting by
                    ' statement and then by record code puts each statement's "31" record before
                    ' its "34" records, because "31" sorts before "34".
                    drwTabDetailToEnregistrement34 = ReleveRecupererTableDetailFichierInfoComplementaire().Select("NOM_FICHIER='" & System.IO.Path.GetFileName(strCheminFichier).Replace("'", "''") & "'", "ID_RELEVE ASC, CODE_ENREGISTREMENT ASC")

                    ' intMaj adds up the rows changed by every UPDATE, while intCMT counts the
                    ' "34" records, so the two can differ.
                    Dim intMaj As Integer = 0
                    Dim intCMT As Integer = 0
                    Dim strCodeOperation As String = ""
                    For Each drw As DataRow In drwTabDetailToEnregistrement34
                        ' The operation code stays in force for every later "34" record until the
                        ' next "31" record replaces it.
                        If drw("CODE_ENREGISTREMENT").ToString = "31" Then
                            'Récupération du code opération saisie lors de l'importation des lignes GAVIF
                            strCodeOperation = drw("CODE_OPERATION").ToString
                        ElseIf drw("CODE_ENREGISTREMENT").ToString = "34" Then
                            intCMT += 1
                            Dim Rib1, Rib2 As String
                            ' Spaces are removed from both numbers. ECR_LIBELLE2 supplies the new
                            ' values written by SET, and ECR_LIBELLE1 supplies the old values
                            ' matched by WHERE.
                            Rib1 = drw("ECR_LIBELLE2").ToString.Replace(" ", "")
                            Rib2 = drw("ECR_LIBELLE1").ToString.Replace(" ", "")


                            Dim strReq As String
                            'Selon le code opération, récupération de la bdd du domiciliation associé
                            'Remplacement éventuel du Rib par le rib correct.

                            Select Case strCodeOperation
                                ' Only codes 23, 63 and 83 lead to an update. A "34" record under
                                ' any other code changes nothing but is still counted in intCMT.
                                Case "23" '  23 = CMT Client prélèvement (13 + 20),
                                    ' Each number is split into bank code, branch code, account
                                    ' number and key. Every domiciliation matching all four old
                                    ' parts receives the four new ones, so one record can change
                                    ' several rows.
                                    strReq = String.Format("UPDATE DOMICILIATION_BENEFICIAIRE SET DOB_CB = '{0}', DOB_CG = '{1}', DOB_COMPTE = '{2}', DOB_CLERIB = '{3}' WHERE DOB_CB = '{4}' AND DOB_CG = '{5}' AND DOB_COMPTE = '{6}' AND DOB_CLERIB = '{7}'", EchapperChaineSQL(TurboDLL.General.GetCodeBanqueFromRIB(Rib1)), EchapperChaineSQL(TurboDLL.General.GetCodeGuichetFromRIB(Rib1)), EchapperChaineSQL(TurboDLL.General.GetNumeroDeCompteFromRIB(Rib1)), EchapperChaineSQL(TurboDLL.General.GetClefRibFromRIB(Rib1)), EchapperChaineSQL(TurboDLL.General.GetCodeBanqueFromRIB(Rib2)), EchapperChaineSQL(TurboDLL.General.GetCodeGuichetFromRIB(Rib2)), EchapperChaineSQL(TurboDLL.General.GetNumeroDeCompteFromRIB(Rib2)), EchapperChaineSQL(TurboDLL.General.GetClefRibFromRIB(Rib2)))
                                    ' The rows-affected count returned for each query is added to
                                    ' intMaj. Code 63 targets the portfolio database and code 83
                                    ' the direct-debit database.
                                    intMaj += TurboDLL.BaseDeDonnees.ExecuterRequete(strReq, TurboDLL.AccesModules.ListeModule.ModuleVirement.BDD(), True, Nothing, True, -1, Nothing)
                                Case "63" ' 63 = CMT Client commission (13 + 20)
                                    strReq = String.Format("UPDATE DOMICILIATION_CLIENT SET DOC_CB = '{0}', DOC_CG = '{1}', DOC_COMPTE = '{2}', DOC_CLERIB = '{3}' WHERE DOC_CB = '{4}' AND DOC_CG = '{5}' AND DOC_COMPTE = '{6}' AND DOC_CLERIB = '{7}'", EchapperChaineSQL(TurboDLL.General.GetCodeBanqueFromRIB(Rib1)), EchapperChaineSQL(TurboDLL.General.GetCodeGuichetFromRIB(Rib1)), EchapperChaineSQL(TurboDLL.General.GetNumeroDeCompteFromRIB(Rib1)), EchapperChaineSQL(TurboDLL.General.GetClefRibFromRIB(Rib1)), EchapperChaineSQL(TurboDLL.General.GetCodeBanqueFromRIB(Rib2)), EchapperChaineSQL(TurboDLL.General.GetCodeGuichetFromRIB(Rib2)), EchapperChaineSQL(TurboDLL.General.GetNumeroDeCompteFromRIB(Rib2)), EchapperChaineSQL(TurboDLL.General.GetClefRibFromRIB(Rib2)))
                                    intMaj += TurboDLL.BaseDeDonnees.ExecuterRequete(strReq, TurboDLL.AccesModules.ListeModule.ModulePortefeuille.BDD(), True, Nothing, True, -1, Nothing)
                                Case "83" '  83 =  CMT Fournisseur règlement (13 + 20)
                                    strReq = String.Format("UPDATE DOMICILIATION_DESTINATAIRE SET DOD_CB = '{0}', DOD_CG = '{1}', DOD_COMPTE = '{2}', DOD_CLERIB = '{3}' WHERE DOD_CB = '{4}' AND DOD_CG = '{5}' AND DOD_COMPTE = '{6}' AND DOD_CLERIB = '{7}'", EchapperChaineSQL(TurboDLL.General.GetCodeBanqueFromRIB(Rib1)), EchapperChaineSQL(TurboDLL.General.GetCodeGuichetFromRIB(Rib1)), EchapperChaineSQL(TurboDLL.General.GetNumeroDeCompteFromRIB(Rib1)), EchapperChaineSQL(TurboDLL.General.GetClefRibFromRIB(Rib1)), EchapperChaineSQL(TurboDLL.General.GetCodeBanqueFromRIB(Rib2)), EchapperChaineSQL(TurboDLL.General.GetCodeGuichetFromRIB(Rib2)), EchapperChaineSQL(TurboDLL.General.GetNumeroDeCompteFromRIB(Rib2)), EchapperChaineSQL(TurboDLL.General.GetClefRibFromRIB(Rib2)))
                                    intMaj += TurboDLL.BaseDeDonnees.ExecuterRequete(strReq, TurboDLL.AccesModules.ListeModule.ModulePrelevement.BDD(), True, Nothing, True, -1, Nothing)
                            End Select
                        End If
                    Next
                    ' Message 1139 shows updated rows against processed records. For example, 5
                    ' records whose old numbers appear twice each give 10 and 5.
                    Alerte1.AlerteAfficherMessage(1139, CStr(intMaj), CStr(intCMT), "")

                    ' The file is recorded even when no row was updated.
                    TurboDLL.Releve.AjoutIntegrationFichier(strCheminFichier)
                End If


            ' Parses the CFONB 240 unpaid direct-debit file, then converts its content to the
            ' pending direct-debit status and then to the pending transfer status, in that order.
            Case "IMP_PREL"

                If (Alerte1.AlerteAfficherMessage(6958, "", "", "") = MsgBoxResult.Yes) Then

                    ' The waiting form is shown without a modal loop while the conversion runs on
                    ' this thread, and it is closed before the report opens.
                    Dim frmEncours As New FormAttenteInfinieUtilisateur
                    frmEncours.Show()

                    Dim clsPivot As New SuiteEntreprise.Pivot.Pivot(strCheminFichier, SuiteEntreprise.Pivot.PivotGeneral.FormatDeFichierEnEntree.CFONB_240_Impaye_De_Prelevement)

                    '--On bascule en statut prélèvement en attente puis Virement en attente.
                    clsPivot.ToPrelevementEnAttente()
                    clsPivot.ToVirementEnAttente()

                    frmEncours.Close()

                    TurboDLL.Releve.AjoutIntegrationFichier(strCheminFichier)

                    ' The integration report for this path is shown after the file has been
                    ' recorded.
                    Convertisseur.AfficherRapport(strCheminFichier, "Rapport d'intégration", False)

                End If

            ' The work runs inside the modal waiting form, called with no file type here, and the
            ' migration report opens once it closes.
            Case "CDM_ACMT"

                If (Alerte1.AlerteAfficherMessage(6956, "", "", "") = MsgBoxResult.Yes) Then

                    ' ShowDialog blocks until the waiting form closes, so the file is recorded
                    ' only after its processing has finished.
                    Using frm As New FormAttenteUtilisateur3(Nothing, False)
                        frm.ShowDialog()
                    End Using

                    TurboDLL.Releve.AjoutIntegrationFichier(strCheminFichier)

                    'affichage du contenu migré
                    Using frmr As New FormRapportMigration(Nothing, "CDM_ACMT", Nothing)
                        frmr.ShowDialog()
                    End Using

                End If


            ' SEPA return files are processed by the waiting form. It receives "CAMT054_VRE" when
            ' IsCamt054VRE recognises the file, otherwise Nothing.
            Case "RETOUR_SEPA"

                If (Alerte1.AlerteAfficherMessage(69580, "", "", "") = MsgBoxResult.Yes) Then

                    Dim typeFichierCamt As String = Nothing
                    If IsCamt054VRE(strCheminFichier) Then
                        typeFichierCamt = "CAMT054_VRE"
                    End If

                    Using frm As New FormAttenteUtilisateur3(typeFichierCamt, False)
                        frm.ShowDialog()
                    End Using

                    TurboDLL.Releve.AjoutIntegrationFichier(strCheminFichier)

                End If

            ' SEPAmail files are processed first. If the run reports any enrolments, an enrolment
            ' form follows, and otherwise the missive report is shown.
            Case "SEPAmail"
                Dim gotoEnroll As Boolean

                If (Alerte1.AlerteAfficherMessage(69580, "", "", "") = MsgBoxResult.Yes) Then
                    gotoEnroll = False
                    Using frm As New FormAttenteUtilisateur3(Nothing, False)
                        frm.ShowDialog()
                        ' The enrolment total is read after the dialog has closed, so it reflects
                        ' the run just finished. Any positive count leads to the enrolment form.
                        If TurboDLL.Releve.intNbSMR_EnrollTotal > 0 Then
                            gotoEnroll = True
                        End If
                    End Using

                    TurboDLL.Releve.AjoutIntegrationFichier(strCheminFichier)


                    If gotoEnroll Then
                        ' FormEnroll's report (EntreeRapport) written where it is shown below, as the integration via SEPAmail (725) does.
                        TurboDLL.General.EntreeRapport.CheminRapport = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "log\RapportSMR.txt")
                        ' The report path is set and creerNouveau is called before FormEnroll
                        ' opens, so the enrolment report goes to the same log file that
                        ' FormRapport displays afterwards.
                        TurboDLL.General.EntreeRapport.creerNouveau()
                        Using frme As New FormEnroll()
                            frme.ShowDialog()

                            ' The report is shown only when FormEnroll leaves "OK" in its Tag.
                            If TurboDLL.General.TransformeCStr(frme.Tag, False, True) = "OK" Then
                                Using frmb As New FormRapport("Rapport d'intégration des enrôlements SEPAmail", _
                                                            System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "log\RapportSMR.txt"))
                                    frmb.ShowDialog()
                                End Using

                            End If
                        End Using
                    Else
                        ' Without enrolments, the same log file is shown under the missive report
                        ' title.
                        Using frmb As New FormRapport("Rapport d'intégration de missive SEPAmail", _
                                                      System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "log\RapportSMR.txt"))
                            frmb.ShowDialog()
                        End Using
                    End If


                    ' Archiving needs ArchiverReports set to True in the SEPAmail section of the
                    ' INI file, which defaults to False. It also needs the integration thread
                    ' object to mark the file as archivable. The folder defaults to an empty
                    ' string.
                    Dim strFolder As String = General.GBPEuroIni.LireINI("SEPAmail", "DossierArchivage", "")
                    Dim archiverReports As Boolean = TurboDLL.General.TransformeCBool(General.GBPEuroIni.LireINI("SEPAmail", "ArchiverReports", "False"))
                    If archiverReports Then
                        If threadClsIntegrationRetourSepaMail.isFichierArchivable Then
                            TurboDLL.General.archiverFichier(strCheminFichier, strFolder)
                        End If
                    End If

                End If

            ' RLCR delegates to the toolbar's integrate command. No confirmation or file record is
            ' made here, and the search panel refresh after the Select is skipped for this code.
            Case "RLCR"
                Toolbar1.ToolbarIntegrer()

            ' The waiting form processes the file with the "ZENMEVEL" type, then the migration
            ' report is opened for the file path.
            Case "ZENMEVEL"
                If (Alerte1.AlerteAfficherMessage(69580, "", "", "") = MsgBoxResult.Yes) Then

                    Using frm As New FormAttenteUtilisateur3("ZENMEVEL", False)
                        frm.ShowDialog()
                    End Using

                    TurboDLL.Releve.AjoutIntegrationFichier(strCheminFichier)

                    'affichage du contenu migré
                    Using frmLecA As New FormRapportMigration(strCheminFichier, Nothing, Nothing)
                        frmLecA.ShowDialog()
                    End Using

                End If

        End Select

        '--Mise a jour du panel de recherche
        If Not grd.GetFocusedDataRow() Is Nothing AndAlso Not grd.GetFocusedDataRow()("CODE_ENREGISTREMENT").ToString.Trim = "RLCR" Then Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)

    End Sub


#End Region


    ''' <summary>
    ''' Returns the label of a rejection reason by looking up its code in MOTIF_REJET. The code is
    ''' escaped before it goes into the filter, and the value found is passed through
    ''' TransformeCStr.
    ''' </summary>
    Public Function GetMotifRejetFromCode(ByVal strCode As String) As String
        Return TurboDLL.General.TransformeCStr(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, "MOTIF_REJET", "ECR_LIBMOTIF", "ECR_MOTIF_REJET = '" & EchapperChaineSQL(strCode) & "'", "", Nothing), True, True)
    End Function



#Region "Génération des écritures de frais"

#Region "Imports Types de Fichiers"



    ''' <summary>
    ''' Works in one of two modes. With a file given, it integrates that file. With no file and
    ''' automation enabled, it integrates every accepted file matching the configured path. The
    ''' waiting form is used in both modes.
    ''' </summary>
    Public Function RelevesGestionFichiersEcrituresComptables(Optional ByVal strFichierAIntegrer As String = Nothing, Optional ByRef FormAttenteIntegration As FormAttenteUtilisateur = Nothing) As Boolean


        ' The single-file call passes False as the last argument of IntegrerFichier, while the
        ' folder loop below passes True.
        If Not IsNothing(strFichierAIntegrer) Then

            General.clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre = "Intégration du fichier : " & System.IO.Path.GetFileName(strFichierAIntegrer)
            General.clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = "Traitement en cours ..."
            FormAttenteIntegration.bgwAttenteUtilisateur.ReportProgress(-1, General.clsDonneesUtilisateurAttenteUtilisateur)

            Dim strErreur As String = String.Empty
            IntegrationEcrituresComptables.IntegrerFichier(strFichierAIntegrer, strErreur, FormAttenteIntegration, False)

        ElseIf General.gblnDeclencherAutomatisationIntegrationEcrituresComptables And (strFichierAIntegrer = Nothing) Then

            Dim liste As New List(Of String)

            ' RecupererInfosIntegration fills both variables by reference. Only the path is used
            ' below, its folder and its file name acting as the search pattern.
            Dim formatImport As String = String.Empty
            Dim cheminFichier As String = String.Empty
            'recuperation du format d'import et du type de fichier
            IntegrationEcrituresComptables.RecupererInfosIntegration(formatImport, cheminFichier)

            Dim listeFichiersAIntegrer As String()
            ' Listing the folder first acts as a check that it can be read. Any exception returns
            ' False before any file is integrated.
            Try
                listeFichiersAIntegrer = System.IO.Directory.GetFiles(System.IO.Path.GetDirectoryName(cheminFichier))
            Catch ex As Exception
                Return False
            End Try
            Dim strErreur As String = String.Empty
            Dim strFichierComplet As String = String.Empty
            Dim strFichier As String
            ' The file-name part of the configured path is the search pattern, so a path ending in
            ' "Import\*.csv" visits every .csv file in that folder.
            For Each strFichier In System.IO.Directory.GetFiles(System.IO.Path.GetDirectoryName(cheminFichier), System.IO.Path.GetFileName(cheminFichier))
                ' strFichierComplet is reset for each file because the acceptance check below
                ' fills it by reference.
                strFichierComplet = String.Empty


                ' Only files accepted by this check are integrated, and rejected files are passed
                ' over.
                If IntegrationEcrituresComptables.isFichierEcritureComptableIntegrable(strFichier, strFichierComplet, "") Then
                    '--Affichage de l'action en cours
                    General.clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre = "Intégration du fichier : " & System.IO.Path.GetFileName(strFichier)
                    General.clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = "Traitement en cours ..."
                    FormAttenteIntegration.bgwAttenteUtilisateur.ReportProgress(-1, General.clsDonneesUtilisateurAttenteUtilisateur)


                    ' Errors are reset for each file and are not returned to the caller.
                    strErreur = String.Empty
                    IntegrationEcrituresComptables.IntegrerFichier(strFichier, strErreur, FormAttenteIntegration, True)
                End If

            Next

        End If
        ' Returns True whenever the folder could be listed, including when neither mode applied.
        Return True

    End Function

#End Region



#Region "Formatages des Fichiers d'Extraits"


#Region "Intégration d'un Fichier"


    ''' <summary>
    ''' Integrates bank statement files of types .EXT, .940, .EXJ and .942. In automatic mode with
    ''' no file given, it scans gstrCheminAFB. Otherwise it handles the given file. The return value
    ''' is set only in automatic mode.
    ''' </summary>
    Public Function RelevesGestionFichiersExtraits(Optional ByVal strFichierAInteger As String = Nothing, Optional ByRef FormAttenteIntegration As FormAttenteUtilisateur = Nothing) As Boolean

        ' The statement folder is only scanned in automatic mode.
        Dim dirReleve As New System.IO.DirectoryInfo(TurboDLL.General.gstrCheminAFB)
        Dim strMessageControleFichier As String = ""
        'Flag utilisé pour ne pas conditionner le lancement de l'intégration automatique de la conformité
        Dim blnFichiersFormatesOK As Boolean = False
        Dim blnIntegrationReleveOK As Boolean = False
        'variable permettant de définir, si 1 fichier au moins à été formaté
        Dim blnFichierAFormate As Boolean = False
        'Variable permettant de recuperer les données à partir d'une requete dans la base access
        Dim strRequeteSQL As String = ""
        Dim dtDt5 As New DataTable
        'Détermine le format du fichier à intègrer
        Dim TypeDeFichier As Integer = 0
        Dim dtTable As New DataTable

        ' The detail table gets its columns on first use, and later calls reuse it.
        If TurboDLL.Releve.TableDetailFichierAIntegrer.Columns.Count = 0 Then
            ReleveCreerTableFichierAInteger()
        End If


        ' Joins each company bank domiciliation to its company, so the shared view holds both.
        strRequeteSQL = "SELECT * FROM Domiciliation_Societe, Societe WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE;"

        ' The view is rebuilt from the database on every call and shared through TurboDLL.Releve.
        ' Sorting on bank, branch and account lets it be searched by those three keys.
        dtDt5 = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        'Creation d'une Dataview pour créer un index (de recherche dans le DT)
        TurboDLL.Releve.DataViewCompte = New DataView(dtDt5)
        'On oubie pas de définir les clés de tri
        TurboDLL.Releve.DataViewCompte.Sort = "DOS_CB, DOS_CG, DOS_COMPTE"

        ' Reset on every call, so a value left by an earlier run does not carry over.
        blnPoserQuestionForcage = True
        ' Automatic mode needs both the global flag and no given file.
        If gblnIntegrationAuto And strFichierAInteger = Nothing Then
            ' Clearing the detail table means the report below lists only files handled in this
            ' run.
            TurboDLL.Releve.TableDetailFichierAIntegrer.BeginInit()
            TurboDLL.Releve.TableDetailFichierAIntegrer.Clear()
            TurboDLL.Releve.TableDetailFichierAIntegrer.EndInit()

            ' Starts False and becomes True as soon as any file in the folder integrates.
            TurboDLL.Releve.gblnIntegrationOK = False

            For Each fichierAFB As System.IO.FileInfo In dirReleve.GetFiles("*.*")
                ' Extensions are compared in upper case, so ".ext" and ".EXT" are both accepted,
                ' and every other file is passed over.
                If UCase(fichierAFB.Extension) = ".EXT" OrElse UCase(fichierAFB.Extension) = ".EXJ" OrElse UCase(fichierAFB.Extension) = ".940" OrElse UCase(fichierAFB.Extension) = ".942" Then
                    'Détermine le type de fichier (.EXT ou .EXJ ou .940)


                    Select Case UCase(fichierAFB.Extension)
                        ' The type number passed to RelevesIntegrationExtrait is 0 for .EXT, 1 for
                        ' .940, 2 for .EXJ and 3 for .942.
                        Case ".EXT"
                            TypeDeFichier = 0
                        Case ".940"
                            TypeDeFichier = 1
                        Case ".EXJ"
                            TypeDeFichier = 2
                        Case ".942"
                            TypeDeFichier = 3
                    End Select

                    ' Set before the conformity check, so the report is produced even when every
                    ' file fails it.
                    blnFichierAFormate = True

                    General.clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre = "Intégration du fichier : " & fichierAFB.Name
                    General.clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = Nothing
                    FormAttenteIntegration.bgwAttenteUtilisateur.ReportProgress(-1, General.clsDonneesUtilisateurAttenteUtilisateur)
                    ' An empty message means the file passed the check. A file that fails is
                    ' passed over without any message in automatic mode.
                    strMessageControleFichier = RelevesControleConformiteFichiersExtraits(fichierAFB.FullName, True)
                    If strMessageControleFichier = "" Then
                        ' Overwritten for each file that passes the check, so it ends as the last
                        ' such file's result. For example, if the last one fails, it is False even
                        ' though an earlier file set gblnIntegrationOK.
                        blnIntegrationReleveOK = RelevesIntegrationExtrait(fichierAFB.FullName, True, FormAttenteIntegration, TypeDeFichier)
                        If blnIntegrationReleveOK Then TurboDLL.Releve.gblnIntegrationOK = True
                    End If
                End If
            Next

            ' The function returns True only when automatic statement editing is on and the last
            ' checked file integrated.
            If gblnEditionAutomatiqueReleve And blnIntegrationReleveOK Then
                blnFichiersFormatesOK = True
            Else
                blnFichiersFormatesOK = False
            End If
            'Traitement avec selection du fichier
        ElseIf strFichierAInteger <> Nothing Then
            ' An extension outside the four known ones leaves the type at 0.
            Select Case UCase(System.IO.Path.GetExtension(strFichierAInteger))
                Case ".EXT"
                    TypeDeFichier = 0
                Case ".940"
                    TypeDeFichier = 1
                Case ".EXJ"
                    TypeDeFichier = 2
                Case ".942"
                    TypeDeFichier = 3
            End Select
            blnFichierAFormate = True
            General.clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre = "Intégration du fichier : " & System.IO.Path.GetFileName(strFichierAInteger)
            General.clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = Nothing
            FormAttenteIntegration.bgwAttenteUtilisateur.ReportProgress(-1, General.clsDonneesUtilisateurAttenteUtilisateur)
            ' The second argument is False here, where the automatic loop passes True.
            strMessageControleFichier = RelevesControleConformiteFichiersExtraits(strFichierAInteger, False)
            ' Only the missing-file result gets message 8413. Any other non-empty result just
            ' stops the integration without a message here.
            If strMessageControleFichier = "Fichier inexistant." Then
                Alerte1.AlerteAfficherMessage(8413, "", "", "")
            End If
            If strMessageControleFichier = "" Then
                ' The result goes to gblnIntegrationOK only, so the function still returns False
                ' in this mode.
                TurboDLL.Releve.gblnIntegrationOK = RelevesIntegrationExtrait(strFichierAInteger, False, FormAttenteIntegration, TypeDeFichier)
            End If
        End If

        ' The report is produced when enabled and a file was handled in either mode. It passes
        ' False in automatic mode and True for a chosen file.
        If gblnEditionRapportIntegration And blnFichierAFormate Then
            If gblnIntegrationAuto Then
                Impression.ImpressionApercu(False, "RapportIntegration", TurboDLL.Releve.TableDetailFichierAIntegrer, FormAttenteIntegration, Nothing)
            Else
                Impression.ImpressionApercu(True, "RapportIntegration", TurboDLL.Releve.TableDetailFichierAIntegrer, FormAttenteIntegration, Nothing)
            End If

        End If

        ' Stays False for a chosen file and in automatic mode unless the condition above held.
        Return blnFichiersFormatesOK
    End Function


#End Region


#End Region


#End Region

End Module

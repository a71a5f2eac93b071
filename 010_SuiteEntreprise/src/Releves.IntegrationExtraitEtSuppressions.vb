' Integrates bank statement files into the statement database and deletes entries, statements and
' statement files on user request. RelevesIntegrationExtrait reads a fixed-width file line by
' line. Each "01" header is checked for account existence and continuity, and each line is then
' handed to Releve.RelevesIntegrationDesSoldesEtMouvements. Files detected as XML go to the
' CAMT.053 routine instead. The integration and deletion routines share state in the Releve module
' (offset view, last dossier code, counters, detail table) and General.gintIdElementSelectionne as
' the selected record id. The line-by-line integration and the entry and statement deletions call
' TSS.ActiverUpdateReleveTSS once they succeed.
Imports ADODB
Imports TurboDLL
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Text
Imports Microsoft.Win32

Partial Module Releves
    ''' <summary>
    ''' Returns False by default, so every Exit Function path, a missing file and an unrecognised
    ''' extension all report failure. On success the file is archived; on failure its partial data
    ''' is removed and a rejection row is added to Releve.TableDetailFichierAIntegrer.
    ''' </summary>
    Private Function RelevesIntegrationExtrait(ByVal strFichierAInteger As String, ByVal blnRenseignerTable As Boolean, Optional ByVal FormAttenteIntegration As FormAttenteUtilisateur = Nothing, Optional ByVal intTypeReleve As Integer = 0) As Boolean
        Dim sr As StreamReader
        Dim strData As String = ""
        Dim strParamRIB As String = ""
        Dim strComptesGuichetOrigine As String = ""
        Dim strComptePaysOrigine As String = ""
        Dim strCompteNumeroOrigine As String = ""
        Dim strNumerPivotCompte As String = Nothing
        Dim strDateAvant As String = ""
        Dim strDeviseRel As String = ""
        Dim dblMontantControle As Double
        Dim intQuestion As Integer = 2
        Dim intQuestionDoublon As Integer = 0
        ' Holds the outcome of the most recent line sent for integration, and alone decides
        ' between archiving the file and deleting what was written from it.
        Dim blnIntegraitonOK As Boolean = False
        ' Set by each "01" header and left set for the lines after it, so a whole extract is
        ' integrated or skipped according to the decision taken on its header.
        Dim blnExtraitAIntegrer As Boolean = False
        Dim intTypeDecimalDos As Integer = 2
        Dim blnAccesDossier As Boolean = False
        Dim blnCompteMono As Boolean = False
        Dim intEtapeCtlSoldes As Integer = 0
        Dim intCodeCompte As Integer = 0
        Dim dtDateReleve As Date = Nothing
        Dim intIDExtrait As Integer = 0
        Dim blnLigneReleveOK As Boolean = False
        Dim strMsg As String = ""
        Dim intCalculSolde As Integer

        Dim intNumeroEnregistrement As Integer = 0

        ' Defaulting to False here means the early exits below need no explicit return value.
        RelevesIntegrationExtrait = False

        'Reinitialise la table des decalages entre le releve et l'ecriture
        If Not Releve.dvListeDecalage Is Nothing Then
            Releve.dvListeDecalage.Dispose()
        End If
        Releve.dvListeDecalage = Nothing
        ' The same reset runs after the loop, so the offset view and last dossier code only live
        ' for the integration of one file.
        Releve.strLastDosCode = ""

        'Si le fichier existe
        If File.Exists(strFichierAInteger) Then
            ' Extensions are compared in upper case, so ".ext" and ".EXT" are both accepted.
            Dim fi As New System.IO.FileInfo(strFichierAInteger)

            'Si c'est un fichier de relevé
            If UCase(fi.Extension) = ".EXT" OrElse UCase(fi.Extension) = ".EXJ" OrElse UCase(fi.Extension) = ".940" OrElse UCase(fi.Extension) = ".942" Then
                'Si le fichier est compatible XML, on redirige la procedure d'integration
                If Transmission.isXML(strFichierAInteger) Then

                    Dim strDescriptionRejet As String = String.Empty
                    ' Accounts found in the XML must exist before the CAMT.053 integration runs;
                    ' if creation fails the user sees the rejection text and the function returns
                    ' False.
                    If Not General.creerComptesAvantIntegration(strFichierAInteger, General.enumTypeIntegration.CAMT053, strDescriptionRejet, False) Then
                        DevExpress.XtraEditors.XtraMessageBox.Show("Erreur lors de la création des comptes avant intégration : " & vbCrLf & strDescriptionRejet, "Erreur lors de la création des comptes", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Function
                    End If
                    ' The XML path returns the CAMT.053 result directly and skips the archiving,
                    ' cleanup and reporting done below for fixed-width files.
                    Return RelevesIntegrationCamt053(strFichierAInteger, FormAttenteIntegration)
                End If

                'Ouvre le fichier
                sr = New StreamReader(fi.FullName, Encoding.Default)
                ' The Finally block closes the reader even when a called routine throws; the
                ' exception itself still propagates to the caller.
                Try
                Dim intNumLine As Integer = 0
                Dim intID As Integer
                ' The counters are reset per file and later read by the integration report and the
                ' rejection row.
                Releve.intNBExtraitsIntegres = 0
                Releve.intNBExtraitsRejetes = 0
                ' The last inserted entry id is fetched once and passed to every integration call
                ' for this file.
                intID = Releve.RelevesRecupererIDDerniereEcritureInseree()

                'Attente réponse utilisateur
                Dim intNBLigneReleve As Integer = CInt(fi.Length / 120)

                ' The progress maximum is an estimate that assumes 120 bytes per line, e.g. a
                ' 12,000-byte file gives 100 steps; it only drives the progress bar.
                If Not IsNothing(FormAttenteIntegration) Then
                    General.clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMin = 0
                    General.clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMax = intNBLigneReleve
                    General.clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierStep = 1
                    FormAttenteIntegration.bgwAttenteUtilisateur.ReportProgress(2)
                End If
                'Parcours le fichier ligne par ligne
                Do While sr.Peek >= 0
                    intNumLine += 1                     'Intrementer le compteur et le nombre de lignes restantes
                    intNBLigneReleve -= 1
                    If Not IsNothing(FormAttenteIntegration) Then FormAttenteIntegration.bgwAttenteUtilisateur.ReportProgress(1)
                    'Lit la ligne en cours du fichier de relevé concerné
                    strData = sr.ReadLine
                    ' NUL characters become spaces so that the fixed-position Mid extractions and
                    ' the Trim calls below see ordinary blanks.
                    strData = Replace(strData, Chr(0), " ")

                    'Selon le code enregistrement de la ligne en cours
                    Select Case Left(strData, 2)
                        ' In a header, the bank code is read from characters 3–7, the branch code
                        ' from 12–16 and the account number from 22–32 (Mid is 1-based). Any
                        ' non-alphanumeric character in them is replaced by "0". The three parts
                        ' plus "00" are passed to GeneralControlerRib, and its result is used as
                        ' the RIB key.
                        Case Is = "01"

                            'Entête de compte
                            'Gestion du RIB
                            strComptePaysOrigine = Regex.Replace(Mid(strData, 3, 5), "[^A-Za-z0-9]", "0")
                            strComptesGuichetOrigine = Regex.Replace(Mid(strData, 12, 5), "[^A-Za-z0-9]", "0")
                            strCompteNumeroOrigine = Regex.Replace(Mid(strData, 22, 11), "[^A-Za-z0-9]", "0")
                            'Recalcul de la clé RIB
                            strParamRIB = TurboDLL.General.GeneralControlerRib(strComptePaysOrigine & strComptesGuichetOrigine & strCompteNumeroOrigine & "00")

                            'Contrôle du compte
                            strDeviseRel = Trim(Mid(strData, 17, 3))
                            ' The currency sits in characters 17–19 and the decimal count in
                            ' character 20. A blank decimal count gives 2 for EUR and -1 for any
                            ' other currency; the value is then passed to the amount parser and
                            ' the account checks.
                            If Trim(Mid(strData, 20, 1)) = "" Then
                                If strDeviseRel = "EUR" Then
                                    intTypeDecimalDos = 2
                                Else
                                    intTypeDecimalDos = -1
                                End If
                            Else
                                ' The character is converted implicitly to Integer, so a
                                ' non-numeric character here raises a conversion error.
                                intTypeDecimalDos = Trim(Mid(strData, 20, 1))
                            End If
                            General.clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = "Traitement du compte : " & strComptePaysOrigine & " " & strComptesGuichetOrigine & " " & strCompteNumeroOrigine & " " & strParamRIB
                            If Not IsNothing(FormAttenteIntegration) Then FormAttenteIntegration.bgwAttenteUtilisateur.ReportProgress(-1, "Traitement du compte : " & strComptePaysOrigine & " " & strComptesGuichetOrigine & " " & strCompteNumeroOrigine & " " & strParamRIB)
                            ' The statement date comes from the six characters starting at
                            ' position 35.
                            dtDateReleve = Releve.RelevesFormaterDates(Trim(Mid(strData, 35, 6)))

                            'Recuperation du montant de controle
                            dblMontantControle = RelevesControlerMontant(Trim(Mid(strData, 91, 14)), intTypeDecimalDos)

                            blnLigneReleveOK = True
                            blnExtraitAIntegrer = True
                        Case Else
                            ' Only "01" headers trigger the account and continuity checks; other
                            ' lines keep the decision and intQuestionDoublon taken on the last
                            ' header.
                            blnLigneReleveOK = False
                    End Select

                    ' intCodeCompte, blnCompteMono and strNumerPivotCompte are passed to the
                    ' existence check and then reused for the continuity check and every
                    ' integration call of this extract.
                    If blnLigneReleveOK Then
                        'Le Compte lu existe t-il en base ?
                        intQuestion = RelevesControleExistenceCompte(intCodeCompte, strComptePaysOrigine, strComptesGuichetOrigine, strCompteNumeroOrigine, strParamRIB, strDeviseRel, intTypeDecimalDos, blnCompteMono, dblMontantControle, fi.Name, intTypeReleve, strNumerPivotCompte, dtDateReleve)
                    End If

                    If blnLigneReleveOK Then
                        '4) Contrôle enchainement des extraits
                        Select Case intQuestion
                            ' Answer 0 runs the continuity check against the stored history of the
                            ' account. Answer 1 forces integration, and 2 forces rejection. Any
                            ' other answer leaves intQuestionDoublon as it was for the previous
                            ' extract.
                            Case 0
                                intQuestionDoublon = RelevesControleContinuite(intCodeCompte, dtDateReleve, dblMontantControle, fi.Name, intTypeReleve, False)
                            Case Is = 1
                                intQuestionDoublon = 1
                            Case Is = 2
                                intQuestionDoublon = 0
                            Case Else
                                Exit Select
                        End Select
                    End If

                    If blnExtraitAIntegrer Then
                        Select Case intQuestionDoublon
                            ' A rejected extract is counted once, on its header, and
                            ' blnExtraitAIntegrer being cleared makes every following line skip
                            ' integration until the next "01" header.
                            Case Is = 0
                                blnExtraitAIntegrer = False
                                Releve.intNBExtraitsRejetes += 1
                            Case Is = 1, 2
                                blnExtraitAIntegrer = True

                                ' Every line of an accepted extract, the header included, goes
                                ' through this call. Only a "07" line counts as an integrated
                                ' extract, so a file with two accepted extracts normally adds 2.
                                If Releve.RelevesIntegrationDesSoldesEtMouvements(strData, intCodeCompte, intIDExtrait, intID, intCalculSolde, strMsg, blnCompteMono, intTypeDecimalDos, fi.Name, intTypeReleve) Then
                                    blnIntegraitonOK = True
                                    If Left(strData, 2) = "07" Then
                                        Releve.intNBExtraitsIntegres += 1
                                    End If
                                Else
                                    blnIntegraitonOK = False
                                    Releve.intNBExtraitsRejetes += 1
                                    ' The first failed line stops the whole file, and
                                    ' blnIntegraitonOK being False leads to the cleanup branch
                                    ' below.
                                    Exit Do
                                End If

                            ' Answer 3 stops reading the file without changing blnIntegraitonOK,
                            ' so lines integrated before it still lead to archiving.
                            Case Is = 3
                                blnExtraitAIntegrer = False
                                Exit Do             'interdire les integrations au dela de de date status
                        End Select
                    End If
                Loop

                Finally
                    ' Closing here releases the file so that archiving or the cleanup below can
                    ' act on it.
                    sr.Close()
                End Try

            Else
                'Affiche un message comme quoi le fichier
                'specifié n'est ni un extrait
                'ni un rejet
                Alerte1.AlerteAfficherMessage(8415, "", "", "")

                ' An unrecognised extension returns False without touching the offset view, the
                ' counters or the detail table.
                Exit Function
            End If

            'Reinitialise la table des decalages entre le releve et l'ecriture (cette table ne sert qu'en memoire)
            If Not Releve.dvListeDecalage Is Nothing Then
                Releve.dvListeDecalage.Dispose()
            End If
            Releve.dvListeDecalage = Nothing
            Releve.strLastDosCode = ""

            ' The report is produced for both outcomes, before archiving or cleanup, using the
            ' counters filled during the loop.
            If General.gblnEditionRapportIntegration Then
                ReleveRenseignerExtraitIntegresOuRejetes(fi.Name)
            End If

            If blnIntegraitonOK Then
                Dim strMsgErreur As String

                ' ArchiverReleve signals success with the exact string "OK"; any other text is
                ' shown as the error and the function returns False.
                strMsgErreur = TurboDLL.General.ArchiverReleve(fi.FullName)
                If strMsgErreur <> "OK" Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Erreur lors de l'archivage du relevé : " & strMsgErreur, "Erreur lors de l'archivage", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                Else
                    ' The update is only triggered after a successful archive.
                    TSS.ActiverUpdateReleveTSS()
                    Return True
                End If
            Else
                'Supprimer toutes les infos correspondant au fichier
                Releve.ReleveSupprimerInfosReleve(intIDExtrait)

                'Supprimer les ecritures liees au releve
                ReleveSupprimerEnregistrementLiesAuFichier(fi.Name)

                '############################ Affiche de ce fichier sous le Datagrid ###############################
                'Remplir la datatable avec les infos lues
                Dim drNewLine As DataRow = Nothing

                ' The rejection row uses the same positions and zero substitution as the header
                ' parsing, applied to strData, the last line read, and a RIB key recomputed from
                ' the last header's parts.
                drNewLine = Releve.TableDetailFichierAIntegrer.NewRow
                drNewLine.Item("Code_Enregistrement") = "01"
                drNewLine.Item("REL_NUM") = 0
                drNewLine.Item("Nom_Fichier") = fi.Name
                drNewLine.Item("Date_Creation_Fichier") = fi.LastWriteTime.ToString
                drNewLine.Item("Rapport_Conformite_Extrait") = "Problème lors de l'intégration, réessayez une autre fois."
                drNewLine.Item("DOS_CB") = Regex.Replace(Mid(strData, 3, 5), "[^A-Za-z0-9]", "0")
                drNewLine.Item("DOS_CG") = Regex.Replace(Mid(strData, 12, 5), "[^A-Za-z0-9]", "0")
                drNewLine.Item("DOS_COMPTE") = Regex.Replace(Mid(strData, 22, 11), "[^A-Za-z0-9]", "0")
                drNewLine.Item("DOS_CLERIB") = TurboDLL.General.GeneralControlerRib(strComptePaysOrigine & strComptesGuichetOrigine & strCompteNumeroOrigine & "00")
                drNewLine.Item("DOS_INTITULE") = ""
                drNewLine.Item("CODE_INTEGRATION") = False
                ' The rejection count includes extracts refused by the checks as well as the line
                ' whose integration failed.
                drNewLine.Item("NB_EXTRAITS_REJETES") = Releve.intNBExtraitsRejetes

                Releve.TableDetailFichierAIntegrer.Rows.Add(drNewLine)

                Return False
            End If
        End If

    End Function


    ''' <summary>
    ''' Deletes the entries selected in the main grid, or in the detail view when blnEcritureFrame3
    ''' is True. Returns True only after a confirmed deletion, and False on refusal, cancellation or
    ''' a missing dossier.
    ''' </summary>
    Public Function RelevesSupprimerEcriture(Optional ByVal blnEcritureFrame3 As Boolean = False) As Boolean

        Dim ini As TurboDLL.GestionDesFichiersIni.GestionFichierIni
        Dim dtTmp As DataTable = New DataTable
        Dim dvListe As DataView = New DataView
        Dim MsgRes As MsgBoxResult
        Dim Lignes() As Integer = Nothing
        Dim drEcriture As DataRow
        ' Ralrerex.ini in the application directory controls deletion. Only the value "TRUE", in
        ' any case, allows deleting entries whose REL_TYPE_RELEVE is 0 or 1. The default is "-1".
        ini = New GestionDesFichiersIni.GestionFichierIni(Path.Combine(My.Application.Info.DirectoryPath, "RalreRex.ini"))

        Dim strRequete As String
        Dim intCodeDossier As Integer
        Dim intPos As Integer
        Dim Ligne As Integer
        Dim dv As DataRowView
        Dim ecr_num As Integer
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView

        If Not blnEcritureFrame3 Then
            Lignes = DataGrid1.DataGridRecupererIdLignesSelectionnees
            view = DataGrid1.DatagridRecupererView
            ' drEcriture is the focused row of the chosen view; it is only read on the
            ' single-selection path.
            drEcriture = DataGrid1.DataGridRecupererLigneSelectionnee(view)
        Else
            Lignes = Details.DetailRecupererIdLignesSelectionnees
            view = Details.DetailRecupererView
            drEcriture = Details.DetailRecupererLigneSelectionnee(view)
        End If

        'Charge les elements a supprimer dans la bdd
        If Lignes Is Nothing OrElse Lignes.Length = 1 Then
            If ini.LireINI("GENERAL", "SuppressionEcrituresAutorisees", "-1").ToUpper <> "TRUE" Then
                If Not IsDBNull(drEcriture("REL_TYPE_RELEVE")) Then
                    ' On the single path a protected statement type blocks the deletion outright,
                    ' while the batch path below only drops such rows from the selection.
                    If DirectCast(drEcriture("REL_TYPE_RELEVE"), Integer) = 0 OrElse DirectCast(drEcriture("REL_TYPE_RELEVE"), Integer) = 1 Then
                        'Affiche un message pour signifier que la suppression de la ligne est impossible
                        Alerte1.AlerteAfficherMessage(1137, "", "", "")

                        Exit Function
                    End If
                End If
            End If

            MsgRes = Alerte1.AlerteAfficherMessage(6426, "", "", "")
            General.gfrmMainForm.Refresh()
            If MsgRes = MsgBoxResult.Yes Then
                'Supprime la ligne selectionnee de la bdd
                If Not DirectCast(drEcriture("ECR_05"), Boolean) Then
                    'recuperer le dosCode
                    strRequete = "SELECT DOS_CODE FROM ECRITURE WHERE ECR_NUM = " & General.gintIdElementSelectionne & ";"
                    dtTmp = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)
                    If dtTmp.Rows.Count Then
                        intCodeDossier = CInt(dtTmp.Rows(0).Item("DOS_CODE"))
                    Else
                        Exit Function
                    End If

                    ' Entries whose ECR_NUM_04 points to this entry are deleted with it, and the
                    ' dossier balances are then recomputed.
                    strRequete = "DELETE * FROM ECRITURE WHERE ECR_NUM = " & General.gintIdElementSelectionne & " OR ECR_NUM_04 = " & General.gintIdElementSelectionne & ";"
                    BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)

                    'Recalcule le solde du compte concerne par cette ligne
                    Releve.ReleveActiverCalculSoldes(intCodeDossier)

                Else
                    ' When ECR_05 is True only the entry itself is removed and no balance
                    ' recalculation runs.
                    strRequete = "DELETE * FROM ECRITURE WHERE ECR_NUM = " & General.gintIdElementSelectionne & ";"
                    BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)
                End If
                DataGrid1.DatagridRemplirRafraichirDatagrid(Nothing)
                Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
            Else
                Exit Function
            End If
        Else
            If ini.LireINI("GENERAL", "SuppressionEcrituresAutorisees", "-1").ToUpper <> "TRUE" Then
                Dim aLignesTempo() As Integer = Nothing
                'Ne conserve que les lignes correspondant au test (REL_TYPE_RELEVE <> 0 et <> 1)
                Dim intNbElements As Integer = 0
                ' Row handles are kept only when the statement type is null, Nothing or neither 0
                ' nor 1. For example, selected rows with types 0, 2 and null keep the second and
                ' third handles.
                For Each intPos In If(blnEcritureFrame3, Details.DetailRecupererView.GetSelectedRows, DataGrid1.DatagridRecupererView.GetSelectedRows)
                    'Chercher le TYPE_RELEVE dans le datagrid
                    dv = (If(blnEcritureFrame3, Details.DetailRecupererView, DataGrid1.DatagridRecupererView)).GetRow(intPos)
                    If IsDBNull(dv("REL_TYPE_RELEVE")) _
                    OrElse dv("REL_TYPE_RELEVE") Is Nothing OrElse (DirectCast(dv("REL_TYPE_RELEVE"), Integer) <> 0 AndAlso DirectCast(dv("REL_TYPE_RELEVE"), Integer) <> 1) Then
                        ' ReDim Preserve grows the array by one slot per kept row, so it stays
                        ' Nothing when no row qualifies, which the check below relies on.
                        ReDim Preserve aLignesTempo(intNbElements)
                        aLignesTempo(intNbElements) = intPos
                        intNbElements += 1
                    End If
                Next intPos

                Lignes = aLignesTempo
            End If
            If Lignes Is Nothing Then
                Alerte1.AlerteAfficherMessage(1138, "", "", "")
                Exit Function
            End If

            ' The count shown for confirmation is the filtered count, not the raw selection.
            MsgRes = Alerte1.AlerteAfficherMessage(6435, Lignes.Length, "", "")
            General.gfrmMainForm.Refresh()
            If MsgRes = MsgBoxResult.Yes Then
                ' The IN list is built from every selected row, filtered or not. The trailing
                ' comma is cut afterwards, e.g. ids 10, 12 and 15 give "IN(10,12,15);".
                strRequete = "SELECT * FROM ECRITURE WHERE ECR_NUM IN("
                For Each intLigneSelectionnee As Integer In If(blnEcritureFrame3, Details.DetailRecupererView.GetSelectedRows, DataGrid1.DatagridRecupererView.GetSelectedRows)
                    strRequete &= TurboDLL.General.TransformeCStr(DirectCast((If(blnEcritureFrame3, Details.DetailRecupererView, DataGrid1.DatagridRecupererView)).GetRow(intLigneSelectionnee), DataRowView)("ECR_NUM"), False, True) & ","
                Next
                strRequete = Left(strRequete, strRequete.Length - 1) & ");"
                dtTmp = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)

                dvListe = New DataView(dtTmp)
                ' Sorting on ECR_NUM is what allows DataView.Find to look up each entry by its
                ' number; Find returns -1 when the number is absent, and that row is skipped.
                dvListe.Sort = "ECR_NUM"
                ' Each element of Lignes is used as a row handle of the chosen view to recover the
                ' entry number.
                For Each ecr_num In Lignes
                    'Supprimer la ligne dans la base (et dans IDEAL)
                    Ligne = dvListe.Find(DirectCast((If(blnEcritureFrame3, Details.DetailRecupererView, DataGrid1.DatagridRecupererView)).GetRow(ecr_num), DataRowView).Item("ECR_NUM"))

                    If Ligne <> -1 Then
                        If Not DirectCast(dvListe.Item(Ligne)("ECR_05"), Boolean) Then
                            ' Balances are recomputed after each deleted entry without the ECR_05
                            ' flag, so several entries from one dossier recompute it several
                            ' times.
                            intCodeDossier = CInt(dvListe.Item(Ligne)("DOS_CODE"))
                            strRequete = "DELETE * FROM ECRITURE WHERE ECR_NUM = " & dvListe.Item(Ligne)("ECR_NUM").ToString & " OR ECR_NUM_04 = " & dvListe.Item(Ligne)("ECR_NUM").ToString & ";"
                            BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)

                            'Recalcule le solde du compte concerne par cette ligne
                            Releve.ReleveActiverCalculSoldes(intCodeDossier)
                        Else
                            strRequete = "DELETE * FROM ECRITURE WHERE ECR_NUM = " & dvListe.Item(Ligne)("ECR_NUM").ToString & ";"
                            BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)
                        End If

                    End If
                Next ecr_num

                'vider la table memoire des identifiants d'ecritures selectionnees
                DataGrid1.DataGridInitialiserIdLignesSelectionnees()

                'mettre a jour les datas
                Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)

            Else
                Exit Function
            End If
        End If
        ' Reached only through a confirmed single or batch deletion; every refusal above has
        ' already returned False.
        TSS.ActiverUpdateReleveTSS()
        Return True
    End Function

    ''' <summary>
    ''' Deletes the statement whose REL_NUM is General.gintIdElementSelectionne, together with all
    ''' its entries, then logs the deletion and resynchronises the account.
    ''' </summary>
    Public Function RelevesSupprimerReleve() As Boolean

        Dim dt As DataTable
        Dim dtmp As New DataTable
        dt = New DataTable

        Dim intNbElements As Integer = 0
        Dim MsgRes As MsgBoxResult
        Dim sqlCommand As String = "SELECT DOS_CODE FROM RELEVE WHERE REL_NUM = " & General.gintIdElementSelectionne & ";"
        Dim cb As Integer
        Dim drReleve As DataRow
        ' The statement's dossier code is fetched first; -1, meaning no matching statement, ends
        ' the function with False.
        cb = TurboDLL.General.TransformeCInt(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleReleve.BDD, "RELEVE", "DOS_CODE", "REL_NUM = " & General.gintIdElementSelectionne, "", Nothing), -1D)

        If cb = -1 Then
            Exit Function
        End If

        ' Dossiers whose DOS_TYPE in the in-memory domiciliation table equals 3 cannot have
        ' statements deleted.
        If TurboDLL.General.TransformeCInt(BaseDeDonnees.RecupererDonneeChampMemoire(BaseDeDonnees.ListeBDDMemoire.SE_SOC_DOMICILIATION, "DOS_TYPE", New Object() {cb}, New String() {"DOS_CODE"}), 0D) = 3 Then
            Alerte1.AlerteAfficherMessage(1150, "", "", "")
            Exit Function
        End If

        MsgRes = Alerte1.AlerteAfficherMessage(6412, "", "", "")
        General.gfrmMainForm.Refresh()
        If MsgRes = MsgBoxResult.Yes Then

            'Selon la ligne selectionnee dans le datagrid, on recupere l'ID du releve et la correspondance entre le compte relevé et le dosCode
            drReleve = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM RELEVE WHERE REL_NUM = " & General.gintIdElementSelectionne, AccesModules.ListeModule.ModuleReleve.BDD, Nothing, True, -1, Nothing, Nothing)

            'supprimer les ecritures liees a ce releve
            sqlCommand = "DELETE * FROM ECRITURE WHERE REL_NUM = " & General.gintIdElementSelectionne & ";"
            ' Entries go first and the statement row second, so no entry is left pointing to a
            ' removed statement.
            BaseDeDonnees.ExecuterRequete(sqlCommand, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)

            'supprimer l'enregistrement dans la table releve
            sqlCommand = "DELETE * FROM RELEVE WHERE REL_NUM = " & General.gintIdElementSelectionne & ";"
            BaseDeDonnees.ExecuterRequete(sqlCommand, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)

            'log de suppression
            GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("Relevé"), GestionLogs.CodeActionLog.Suppression, GestionLogs.TypeElementLog.Releve, Nothing, True, Nothing, True, Nothing, Nothing, TurboDLL.General.Traduire("Suppression du relevé du") & " " & TurboDLL.General.TransformeCDateTime(drReleve("REL_DATE_DEBUT")).ToShortDateString & " " & TurboDLL.General.Traduire("au") & " " & TurboDLL.General.TransformeCDateTime(drReleve("REL_DATE_FIN")), True, Nothing, Nothing)

            ' The account is resynchronised with the dossier code captured before the deletion,
            ' since the statement row no longer exists.
            SynchronisationCompte(cb)
            'Remet a jour le panel de recherche
            Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
        Else
            Exit Function
        End If

        TSS.ActiverUpdateReleveTSS()
        Return True
    End Function

    ''' <summary>
    ''' Deletes one file after confirmation. Returns True only if the file existed and was deleted,
    ''' and False when the user declines or the file is missing.
    ''' </summary>
    Public Function ReleveSupprimerFichier(ByVal strFichierAIntegrer As String, ByVal blnFichierdeReleve As Boolean, Optional ByVal blnFichierEcritureComptable As Boolean = False) As Boolean
        Dim fi As IO.FileInfo
        Dim intRes As MsgBoxResult
        ' Statement and rejection files are looked for in the AFB folder by default.
        Dim strCheminFichier As String = TurboDLL.General.gstrCheminAFB & "\" & strFichierAIntegrer

        'Demander la confirmation de suppression du fichier
        If blnFichierEcritureComptable Then
            Dim strCheminFichierRejet As String = String.Empty
            Dim strIdentifiantRejet As String = String.Empty
            'Le fichier d'Écriture est à intégrer
            'Le fichier peut comporter un avertissement : il est donc déplacé dans le dossier de rejet
            'Le fichier peut avoir le statut À traiter s'il n'a jamais été intégré ou soumis à un compte existant
            'Il faut utiliser le chemin spécifié dans le fichier ini pour supprimer les fichiers
            IntegrationEcrituresComptables.RecupererInfosIntegration(strIdentifiantRejet, strCheminFichierRejet)
            ' For accounting-entry files the folder of the configured rejection path replaces the
            ' AFB folder; only its directory part is kept and the given file name is appended.
            strCheminFichier = Path.Combine(Path.GetDirectoryName(strCheminFichierRejet), strFichierAIntegrer)
            intRes = Alerte1.AlerteAfficherMessage(64421, "", "", "")
        Else
            If blnFichierdeReleve Then
                intRes = Alerte1.AlerteAfficherMessage(6442, "", "", "")
            Else
                intRes = Alerte1.AlerteAfficherMessage(6443, "", "", "")
            End If
        End If

        General.gfrmMainForm.Refresh()
        If intRes = MsgBoxResult.Yes Then
            'Supprimer le fichier
            If File.Exists(strCheminFichier) Then
                fi = New IO.FileInfo(strCheminFichier)

                ' Only the exact attribute sets ReadOnly and ReadOnly|Archive are matched; they
                ' are replaced by Archive alone because FileInfo.Delete fails on a read-only file.
                If File.GetAttributes(strCheminFichier) = (IO.FileAttributes.ReadOnly Or FileAttributes.Archive) _
                Or File.GetAttributes(strCheminFichier) = IO.FileAttributes.ReadOnly Then
                    File.SetAttributes(strCheminFichier, FileAttributes.Archive)
                End If

                ' An exception from the delete, such as a locked file, is not caught here and
                ' propagates to the caller.
                fi.Delete()
                Return True
            Else
                ' The not-found alert is chosen by blnFichierdeReleve alone, including for
                ' accounting-entry files.
                If blnFichierdeReleve Then
                    Alerte1.AlerteAfficherMessage(8413, "", "", "")
                Else
                    Alerte1.AlerteAfficherMessage(8414, "", "", "")
                End If

                General.gfrmMainForm.Refresh()
                Return False
            End If
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Deletes each listed path as given, with no confirmation and no folder prefix. A file that
    ''' cannot be deleted is reported and the loop goes on to the next one.
    ''' </summary>
    Public Function ReleveSupprimerFichier(ByVal lstFichiersAIntegrer As List(Of String), ByVal blnFichierdeReleve As Boolean, Optional ByVal blnFichierEcritureComptable As Boolean = False) As Boolean
        For Each strFichier As String In lstFichiersAIntegrer
            Try
                If File.Exists(strFichier) Then
                    File.Delete(strFichier)
                End If
            Catch ex As Exception
                'Afficher message indiquant que le fichier ne peut pas etre supprimé
                Alerte1.AlerteAfficherMessage(8728, strFichier, ex.Message, "")
            End Try
        Next
        General.gfrmMainForm.Refresh()

        ' Returns True even when some files could not be deleted; those failures are only reported
        ' through the alerts.
        Return True
    End Function

End Module

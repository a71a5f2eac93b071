' Reconciles bank statement entries with forecast entries shown in two treasury grids, and reads
' or writes the reconciliation settings. CreerUneRegleDeRapprochement turns the grid selection
' into a Regle and opens the rule dialog. ValidationRapprochement points the module-level
' DataViewEcritureRecue and DataViewEcriturePrev at the grids' data. It then has the two update
' procedures append SQL statements to one shared list, and runs that list in batched transactions
' only after the bookkeeping steps succeed. Both update procedures change the RowFilter of the
' statement view as they go, and the second one fills listDOS_CODE, which is later used to
' recompute balances. The remaining functions read or store values from the ini file and the
' PARAM_DIVERS settings.
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports TurboDLL.GestionDesFichiersIni
Imports TurboDLL.SQLHelper
Imports TurboDLL.General
Imports TurboDLL.AccesModules
Imports TurboDLL.Releve
Imports TurboDLL.BaseDeDonnees

Partial Module Trésorerie

#Region "REGLEMENT TRESORERIE"
    ' Clé privée
    ''' <summary>
    ''' Permet de créer une règle de rapprochement.
    ''' </summary>
    Public Function CreerUneRegleDeRapprochement() As Boolean
        ' Acts only when the reconciliation node is selected; any other node falls through to
        ' return False without opening anything.
        If gstrNoeudSelectionne = TurboDLL.AccesModules.ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT Then
            ' Created before the Try so that the Finally block always has a form whose
            ' blnChangementDansLaRegle it can read.
            Dim FormReglementTreso As New FormAjoutRegleRapprochement
            Try
                Dim EcritureRecu As EcritureRapprochee
                Dim EcriturePrev As EcritureRapprochee

                ' Each "Mauvaise sélection" exception thrown in these checks is caught by the
                ' Catch below, which opens an empty rule dialog instead of reporting an error.
                If DataGrid1.gvFrame2TresoRapprochementEcrRel.GetSelectedRows.Length = 0 OrElse DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetSelectedRows.Length = 0 Then
                    Throw New Exception("Mauvaise sélection")
                End If

                ' Negative row handles, as DevExpress grids give to group rows, are rejected the
                ' same way as an empty selection.
                For Each i As Integer In DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetSelectedRows
                    If i < 0 Then
                        Throw New Exception("Mauvaise sélection")
                    End If
                Next

                For Each i As Integer In DataGrid1.gvFrame2TresoRapprochementEcrRel.GetSelectedRows
                    If i < 0 Then
                        Throw New Exception("Mauvaise sélection")
                    End If
                Next

                ' Many-to-many is refused: 1 statement row with 3 forecast rows is accepted, but 2
                ' statement rows with 2 forecast rows throw.
                If DataGrid1.gvFrame2TresoRapprochementEcrRel.GetSelectedRows.Length > 1 AndAlso DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetSelectedRows.Length > 1 Then
                    Throw New Exception("Mauvaise sélection")
                End If
                ' The sign of the reference amount decides the letter: below zero gives "D", zero
                ' or above gives "C".
                Dim strDebitCredit As Char = ""
                ' Starts as a blank entry, so if no list item matches the selected ECR_NUM, the
                ' reference keeps default values.
                EcritureRecu = New EcritureRapprochee
                ' With exactly one statement row, that row is the reference, looked up by ECR_NUM
                ' in listEcritureRealisee. Otherwise the single forecast row is the reference,
                ' looked up in listEcriturePrevisionelle. When both grids have one row, the
                ' statement side wins.
                If DataGrid1.gvFrame2TresoRapprochementEcrRel.GetSelectedRows.Length = 1 Then
                    For Each rapproche As EcritureRapprochee In listEcritureRealisee
                        If rapproche.NumeroEcriture = DataGrid1.gvFrame2TresoRapprochementEcrRel.GetRowCellValue(DataGrid1.gvFrame2TresoRapprochementEcrRel.GetSelectedRows(0), "ECR_NUM").ToString Then
                            EcritureRecu = rapproche
                            If rapproche.Montant < 0 Then
                                strDebitCredit = "D"
                            Else
                                strDebitCredit = "C"
                            End If
                            Exit For
                        End If
                    Next
                Else
                    For Each prevision As EcritureRapprochee In listEcriturePrevisionelle
                        If prevision.NumeroEcriture = DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetRowCellValue(DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetSelectedRows(0), "ECR_NUM").ToString Then
                            EcritureRecu = prevision
                            If prevision.Montant < 0 Then
                                strDebitCredit = "D"
                            Else
                                strDebitCredit = "C"
                            End If
                            Exit For
                        End If
                    Next
                End If


                ' The rows of the other grid become the matched entries; they are rebuilt from
                ' grid cells rather than taken from the lists.
                Dim listEcritures As New List(Of EcritureRapprochee)
                If DataGrid1.gvFrame2TresoRapprochementEcrRel.GetSelectedRows.Length = 1 Then
                    For Each i As Integer In DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetSelectedRows
                        EcriturePrev = New EcritureRapprochee
                        EcriturePrev.CodeDomiciliation = DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetRowCellValue(i, "DOS_CODE").ToString
                        EcriturePrev.CodeOperation = DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetRowCellValue(i, "ECR_CODEOPE").ToString
                        EcriturePrev.DateDValeur = DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetRowCellValue(i, "ECR_DATEVAL")
                        If Not IsNothing(DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetRowCellValue(i, "LIBELLE")) Then
                            EcriturePrev.Libelle = DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetRowCellValue(i, "LIBELLE")
                        End If
                        ' A DBNull amount leaves Montant at its default, which then passes the
                        ' sign check below.
                        If Not IsDBNull(DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetRowCellValue(i, "ECR_MONTANT_TRANSMIS")) Then
                            EcriturePrev.Montant = DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetRowCellValue(i, "ECR_MONTANT_TRANSMIS")
                        End If
                        EcriturePrev.NumeroDePiece = DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetRowCellValue(i, "ECR_NUMPIECE").ToString
                        EcriturePrev.NumeroEcriture = DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetRowCellValue(i, "ECR_NUM").ToString
                        EcriturePrev.IsEcriturePrevisionelle = True
                        ' Opposite signs abort with message 5560. Example: reference -120 and
                        ' candidate 50 is refused, while a zero on either side is accepted. The
                        ' Return still runs the Finally block.
                        If (EcriturePrev.Montant < 0 AndAlso EcritureRecu.Montant > 0) OrElse (EcriturePrev.Montant > 0 AndAlso EcritureRecu.Montant < 0) Then
                            AlerteAfficherMessage(5560, "", "", "")
                            Return False
                        Else
                            listEcritures.Add(EcriturePrev)
                        End If
                    Next
                Else
                    ' Mirror of the branch above for the case where a single forecast row is the
                    ' reference; the statement rows are marked as not forecast.
                    For Each i As Integer In DataGrid1.gvFrame2TresoRapprochementEcrRel.GetSelectedRows
                        EcriturePrev = New EcritureRapprochee
                        EcriturePrev.CodeDomiciliation = DataGrid1.gvFrame2TresoRapprochementEcrRel.GetRowCellValue(i, "DOS_CODE").ToString
                        EcriturePrev.CodeOperation = DataGrid1.gvFrame2TresoRapprochementEcrRel.GetRowCellValue(i, "ECR_CODEOPE").ToString
                        EcriturePrev.DateDValeur = DataGrid1.gvFrame2TresoRapprochementEcrRel.GetRowCellValue(i, "ECR_DATEVAL")
                        If Not IsNothing(DataGrid1.gvFrame2TresoRapprochementEcrRel.GetRowCellValue(i, "LIBELLE")) Then
                            EcriturePrev.Libelle = DataGrid1.gvFrame2TresoRapprochementEcrRel.GetRowCellValue(i, "LIBELLE")
                        End If
                        If Not IsDBNull(DataGrid1.gvFrame2TresoRapprochementEcrRel.GetRowCellValue(i, "ECR_MONTANT_TRANSMIS")) Then
                            EcriturePrev.Montant = DataGrid1.gvFrame2TresoRapprochementEcrRel.GetRowCellValue(i, "ECR_MONTANT_TRANSMIS")
                        End If
                        EcriturePrev.NumeroDePiece = DataGrid1.gvFrame2TresoRapprochementEcrRel.GetRowCellValue(i, "ECR_NUMPIECE").ToString
                        EcriturePrev.NumeroEcriture = DataGrid1.gvFrame2TresoRapprochementEcrRel.GetRowCellValue(i, "ECR_NUM").ToString
                        EcriturePrev.IsEcriturePrevisionelle = False
                        If (EcriturePrev.Montant < 0 AndAlso EcritureRecu.Montant > 0) OrElse (EcriturePrev.Montant > 0 AndAlso EcritureRecu.Montant < 0) Then
                            AlerteAfficherMessage(5560, "", "", "")

                            Return False
                        Else
                            listEcritures.Add(EcriturePrev)
                        End If
                    Next
                End If
                ' The reference entry and its matched entries are handed to the dialog as one
                ' rule.
                Dim regle As New Regle(EcritureRecu, listEcritures)

                FormReglementTreso = New FormAjoutRegleRapprochement(regle)
                FormReglementTreso.ShowDialog()
                FormReglementTreso.Dispose()
                Return True
            Catch ex As Exception
                ' Any failure above, including a bad selection, still opens the dialog, only
                ' without a prefilled rule, and returns True.
                FormReglementTreso = New FormAjoutRegleRapprochement()
                FormReglementTreso.ShowDialog()
                FormReglementTreso.Dispose()
                Return True
            Finally
                ' Runs on every path, including the Return False of the sign checks, where the
                ' form is the first, never-shown instance. Rules are reloaded from the database
                ' only when the dialog reports a change.
                If FormReglementTreso.blnChangementDansLaRegle Then
                    listRegles = Regle.RecupererToutesLesReglesDeLaBaseDeDonnees()
                End If
            End Try
        End If
        Return False
    End Function
#End Region
#Region "GESTION DES RAPPROCHEMENTS"

    ' Clé privée
    ''' <summary>
    ''' Fonction lancée à l'appui du bouton 
    ''' valider du rapprocheemnt.
    ''' Permet la prise en compte des 
    ''' différentes rapprochements.
    ''' </summary>
    Public Function ValidationRapprochement() As Boolean
        ' These module fields are what the update procedures below read and refilter, so they must
        ' be assigned before those calls.
        DataViewEcriturePrev = CType(DataGrid1.gcFrame2TresoRapprochementEcrPrev.DataSource, System.Data.DataView)
        DataViewEcritureRecue = CType(DataGrid1.gcFrame2TresoRapprochementEcrRel.DataSource, System.Data.DataView)


        ' Nothing is done, and False is returned, unless both views exist and the statement view
        ' has at least one row.
        If Not DataViewEcriturePrev Is Nothing AndAlso Not DataViewEcritureRecue Is Nothing _
                    AndAlso DataViewEcritureRecue.Count > 0 Then

            CleanUncompleteRappro()

            Dim listeRequetes As New List(Of String)

            ' The ini file is looked for next to the executable.
            Dim fichierIni As New GestionFichierIni(IO.Path.GetDirectoryName(Application.ExecutablePath) & "\bpeuro.ini")
            ' Si le paramètre modèle n'est pas renseigné, initialisation à TRUE.
            Dim blnPurge As Boolean = CBool(fichierIni.LireINI("Releves", "PurgeEcritureRealiseRapprochement", "TRUE"))

            ' With the purge setting off, statement entries are not marked as passed or
            ' reconciled; only the forecast side is processed.
            If blnPurge Then
                MiseAJourDesEcrituresIntegreesApresRapprochement(listeRequetes)
            End If
            ' Up to here, statements are only collected in listeRequetes, in order: statement
            ' updates, then deletions and complementary entries, then value-date updates. A
            ' failure here writes nothing.
            If Not MiseAJourEtSuppressionDesEcrituresPrevisionellesApresRapprochement(listeRequetes, False) Then Return False
            ' Any result other than "OK" is treated as an error, and its text is shown in the
            ' message.
            Dim strResultatEnregistrement As String = EnregistrementDesRapprochementsEffectues(listeRequetes)
            If strResultatEnregistrement <> "OK" Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Erreur lors de l'enregistrement des rapprochements effectués : " & strResultatEnregistrement, "Erreur lors de l'enregistrement des rapprochements", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                Return False
            Else
                ' The reconciliations about to be made are printed first when the settings ask for
                ' it (Edition de confirmation avant validation).
                If CBool(fichierIni.LireINI("Releves", "EditionConfirmationRappro", "False")) AndAlso dtOperationsEffectuees.Rows.Count > 0 Then
                    Impression.gfrmImpressionDevExpress = New FormImpressionDevExpress
                    Impression.gfrmImpressionDevExpress.ShowPreview(Impression.CreerReportDocumentREL_RapproEffectues(dtOperationsEffectuees))
                End If
                ' Balance recalculation for the collected account codes is triggered before the
                ' collected statements are executed.
                TurboDLL.Releve.ReleveActiverCalculSoldes(listDOS_CODE)
                LiberationRessourceRapprochement()
                ' Valider les écritures modifiées
                If listeRequetes.Count > 0 Then
                    ' The statements run by batches of 100, each in its own transaction. A batch
                    ' that fails (-1) stops the run, the batches before it staying written, and the
                    ' failure is shown and returned instead of the success logged.
                    Dim resultat As Integer
                    ' Example: 250 statements give transactions of 100, 100, then the 50 left
                    ' over. With exactly 200, the last call receives an empty list, because the
                    ' batch was cleared after the second transaction.
                    If listeRequetes.Count > 100 Then
                        Dim test As New List(Of String)
                        For Each req As String In listeRequetes
                            test.Add(req)
                            If test.Count = 100 Then
                                resultat = BaseDeDonnees.ExecuterTransaction(test, ListeModule.ModuleReleve.BDD, Nothing)
                                If resultat = -1 Then Exit For
                                test.Clear()
                            End If
                        Next
                        ' The leftover batch runs only when no earlier batch returned -1.
                        If resultat <> -1 Then resultat = BaseDeDonnees.ExecuterTransaction(test, ListeModule.ModuleReleve.BDD, Nothing)
                    Else
                        resultat = BaseDeDonnees.ExecuterTransaction(listeRequetes, ListeModule.ModuleReleve.BDD, Nothing)
                    End If
                    If resultat = -1 Then
                        DevExpress.XtraEditors.XtraMessageBox.Show("Erreur lors de l'enregistrement des rapprochements effectués.", "Erreur lors de l'enregistrement des rapprochements", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                        Return False
                    End If
                    ' Log
                    TurboDLL.GestionLogs.GestionLog.InsertLog(
                        Traduire("Trésorerie"),
                        TurboDLL.GestionLogs.CodeActionLog.Execution,
                        TurboDLL.GestionLogs.TypeElementLog.RAPPROCHEMENT,
                        "", True, Nothing, True, Nothing, Nothing,
                        Traduire("Execution d'un rapprochement"),
                        True, Nothing, Nothing)
                End If
                Return True
            End If
        End If
        Return False
    End Function
#End Region
#Region "ENREGISTREMENTS DES RAPPROCHEMENTS"

    ' Clé privée
    ''' <summary>
    ''' Fonction permettant d'intègrer les écritures
    ''' du relevée à la table écriture, pour suppression
    ''' ultérieur des écritures du fichier Releves.xml local
    ''' </summary>
    Private Sub MiseAJourDesEcrituresIntegreesApresRapprochement(ByRef strRequetes As List(Of String))
        ' Stays True until the first number is written, so no comma comes before the first value.
        Dim blnSep As Boolean = True    ' séparateur de requetes
        ' Conversion des données pour le SGBD correspondant
        Dim strTableOperation As String = ""
        ' The boolean literal depends on the database type: "1" for a SQL base, "True" otherwise.
        Dim strValeurBase As String = If(IsBaseSQL(ListeModule.ModuleReleve.BDD), "1", "True")

        Dim strRequete As New StringBuilder("UPDATE ECRITURE SET PASSE_DANS_RAPPRO = " & strValeurBase & " WHERE ECR_NUM IN (")
        'Mise à jour des écritures dites réalisées
        Dim dvFILTERREC As String = "ECR_NUM IS NOT NULL" & If(IsEmpty(Treso_RowFilterBackup_Realisees, True), "", " AND " & Treso_RowFilterBackup_Realisees)
        DataViewEcritureRecue.RowFilter = dvFILTERREC
        Dim drv As DataRowView

        Dim ECR_NUM As String 'variable
        ' on parcours les écritures réalisées ayant un numéro
        For Each drv In DataViewEcritureRecue
            ' Rows whose ECR_NUM converts to an empty string are skipped.
            If TransformeCStr(drv("ECR_NUM"), False, True) <> ("") Then
                ' Statements are kept to about 1000 characters, and +2 reserves room for a comma
                ' and the closing parenthesis. Example: at length 993 with the five-digit number
                ' 12345, 993+7=1000 lets the comma in. Then 994+7=1001 closes the statement,
                ' leaving ",)". The number starts a new statement.
                If Not blnSep AndAlso (strRequete.Length + CInt(drv("ECR_NUM").ToString.Length) + 2 <= 1000) Then
                    strRequete.Append((","))
                End If
                If (strRequete.Length + CInt(drv("ECR_NUM").ToString.Length + 2) > 1000) Then
                    strRequete.Append((")"))
                    ' Removes the ",)" left by the edge case traced above.
                    ECR_NUM = strRequete.ToString.Replace((",)"), (")"))
                    strRequetes.Add(ECR_NUM)
                    strRequete = New StringBuilder("UPDATE ECRITURE SET PASSE_DANS_RAPPRO = " & strValeurBase & " WHERE ECR_NUM IN (" & drv("ECR_NUM").ToString)
                    blnSep = False      ' Réinitialisation du séparateur
                Else
                    strRequete.Append(drv("ECR_NUM").ToString)
                    blnSep = False
                End If
            End If
        Next
        ' The final statement is kept only if at least one number was appended after the prefix.
        If strRequete.ToString <> ("UPDATE ECRITURE SET PASSE_DANS_RAPPRO = " & strValeurBase & " WHERE ECR_NUM IN (") Then
            strRequete.Append((")"))
            ECR_NUM = strRequete.ToString.Replace((",)"), (")"))
            strRequetes.Add(ECR_NUM)
        End If
        'Mise à jour des écriture rapprochées 
        DataViewEcriturePrev.Sort = "RAPPRO ASC"
        ' The forecast view was just sorted by RAPPRO, which sets the order of the forecast loop
        ' in the next procedure.
        strRequete = New StringBuilder("UPDATE ECRITURE SET RAPPROCHE = " & strValeurBase & " WHERE ECR_NUM IN (")
        'On met les données des écritures prévis en view, pour réaliser RowFilter  et avoir uniquement les écritures à rapprocher.
        DataViewEcritureRecue.RowFilter = "RAPPRO IS NOT NULL AND RAPPRO <> ''" & If(IsEmpty(Treso_RowFilterBackup_Realisees, True), "", " AND " & Treso_RowFilterBackup_Realisees)

        ' Second pass: statement rows carrying a non-empty reconciliation key are marked
        ' RAPPROCHE, using the same 1000-character batching.
        blnSep = True
        For Each drv In DataViewEcritureRecue
            ' Rows with a DBNull or empty key are skipped, matching the filter applied just
            ' before.
            If drv("RAPPRO") Is DBNull.Value OrElse drv("RAPPRO").ToString = "" Then
                'ne pas prendre les lignes ou la cle est vide
            Else
                If Not blnSep AndAlso (strRequete.Length + CInt(drv("ECR_NUM").ToString.Length) + 2 <= 1000) Then
                    strRequete.Append((","))
                End If
                If (strRequete.Length + CInt(drv("ECR_NUM").ToString.Length) + 2 > 1000) Then
                    strRequete.Append((")"))
                    strRequetes.Add(strRequete.ToString)
                    strRequete = New StringBuilder("UPDATE ECRITURE SET RAPPROCHE = " & strValeurBase & " WHERE ECR_NUM IN (" & drv("ECR_NUM").ToString)
                    blnSep = False
                Else
                    ' on regarde le séparateur
                    strRequete.Append(drv("ECR_NUM").ToString)
                    blnSep = False
                End If
            End If
        Next
        'Si la reqête n'a pas été vidé place à la dernière 
        If strRequete.ToString <> ("UPDATE ECRITURE SET RAPPROCHE = " & strValeurBase & " WHERE ECR_NUM IN (") Then
            strRequete.Append((")"))
            ' Same removal of a trailing ",)" as in the first pass.
            ECR_NUM = strRequete.ToString.Replace((",)"), (")"))
            strRequetes.Add(ECR_NUM)
        End If
    End Sub
    ' Clé publique
    ''' <summary>
    ''' Fonction permettant de mettre à jour et l'affichage des écritures prévisionnelles
    ''' après le rapprochement.
    ''' Réalise également la suppression des écritures prévisionnelles
    ''' </summary>
    Public Function MiseAJourEtSuppressionDesEcrituresPrevisionellesApresRapprochement(ByRef strRequetes As List(Of String), Optional blnPreventFromDeleting As Boolean = False) As Boolean
        Try

            ' Created on demand. It collects each account code touched, without duplicates, for
            ' the balance recalculation after validation.
            If listDOS_CODE Is Nothing Then
                listDOS_CODE = New List(Of String)
            End If
            ' Initialisation
            InitialisationTableOperationEffectuee()
            Dim blnSep As Boolean = True
            ' Maps ECR_NUM to value date for unreconciled forecast rows whose value date differs
            ' from their operation date.
            Dim hshRepositionnementDate As New Hashtable

            Dim strRequete As New StringBuilder("DELETE FROM ECRITURE WHERE ECR_NUM IN (")
            'Mise à jour des écritures prévisionnels en dates valeurs identique à dateexe pour les lignes soldées 
            blnSep = True


            ' Each forecast row is either reconciled, and so deleted and given complementary
            ' entries, or checked for value-date repositioning.
            For Each drv As DataRowView In DataViewEcriturePrev
                ' traitement des lignes à rapprocher
                If drv("RAPPRO") IsNot DBNull.Value AndAlso drv("RAPPRO").ToString <> "" Then

                    ' With blnPreventFromDeleting set, reconciled rows produce nothing: no
                    ' deletion, no account code, no complementary entry. Only repositioning
                    ' remains.
                    If blnPreventFromDeleting = False Then
                        'memoriser le dos_code
                        If Not listDOS_CODE.Contains(drv("DOS_CODE").ToString) Then
                            listDOS_CODE.Add(drv("DOS_CODE").ToString)
                        End If

                        ' Same 1000-character batching rule as the statement updates, applied to
                        ' the DELETE list.
                        If Not blnSep AndAlso (strRequete.Length + drv("ECR_NUM").ToString.Length + 2 <= 1000) Then
                            strRequete.Append((","))
                        End If
                        If (strRequete.Length + drv("ECR_NUM").ToString.Length + 2 > 1000) Then
                            strRequete.Append((")"))
                            strRequetes.Add(strRequete.ToString)
                            strRequete = New StringBuilder("DELETE FROM ECRITURE WHERE ECR_NUM IN (" & drv("ECR_NUM").ToString)
                            blnSep = False
                        Else
                            ' on regarde le séparateur
                            strRequete.Append(drv("ECR_NUM").ToString)
                            blnSep = False
                        End If
                        ' Traiter les écritures complémentaires
                        DataViewEcritureRecue.RowFilter = "RAPPRO = '" & drv("RAPPRO").ToString & "'"
                        ' The statement view is refiltered to the statement rows that share this
                        ' forecast row's key; each one gets a complementary entry. The view keeps
                        ' the last key's filter afterwards.
                        For Each row As DataRowView In DataViewEcritureRecue
                            Dim strEcrCompl As String = TransformeCStr(drv("ECR_COMPL"), False, True)
                            Dim strNUM_04 As Integer
                            ' -1 stands for an empty ECR_NUM_04.
                            strNUM_04 = -1 'valeur par défault de ecr_num_04
                            If Not IsEmpty(drv("ECR_NUM_04"), True) Then
                                strNUM_04 = TransformeCInt(drv("ECR_NUM_04"))
                            End If
                            Dim strECR_NUM As String = row("ECR_NUM")
                            ' The text is built from the forecast row: its label when not blank,
                            ' then the amount, then the currency or "EUR" when empty, then "le"
                            ' and the value date. The result is cut to 70 characters.
                            Dim strEcritureComp As String() = Releves.AjouterEcritureComplementaire(strECR_NUM,
                                CutString(If(TransformeCStr(drv("ECR_LIBELLE"), False, True).Trim.Length = 0, "", TransformeCStr(drv("ECR_LIBELLE"), False, True).Trim & " ") &
                                          FormaterMontantSQL(CStr(drv("ECR_MONTANT_TRANSMIS"))) & " " &
                                          If(drv("ECR_DEVISE_TRANSMISE") Is DBNull.Value OrElse TransformeCStr(drv("ECR_DEVISE_TRANSMISE"), False, True).Trim = "", "EUR", TransformeCStr(drv("ECR_DEVISE_TRANSMISE"), False, True).Trim) &
                                          " le " & CDate(drv("ECR_DATEVAL")).ToShortDateString, 70),
                                False, strEcrCompl, strNUM_04)
                            ' All statements returned for the complementary entry are appended
                            ' after the ones already collected.
                            strRequetes.AddRange(strEcritureComp)
                        Next
                    End If
                Else
                    ' traitement du repositionnement a la date de valeur
                    ' on verifie si la date etait differente de la date operation
                    Try
                        ' A conversion error, such as a DBNull date, is swallowed, and the row is
                        ' simply not repositioned.
                        Dim dtDateVal As Date = drv("ECR_DATEVAL")
                        ' Comparing short date strings ignores the time of day.
                        If dtDateVal.ToShortDateString <> CType(drv("ECR_DATEOPE"), Date).ToShortDateString Then
                            If drv("ECR_NUM").ToString <> "" Then
                                ' Hashtable.Add throws on a duplicate key. A repeated ECR_NUM
                                ' therefore lands in the empty Catch, and its account code is not
                                ' added.
                                hshRepositionnementDate.Add(drv("ECR_NUM").ToString, CType(drv("ECR_DATEVAL"), Date))
                                If Not listDOS_CODE.Contains(drv("DOS_CODE").ToString) Then
                                    listDOS_CODE.Add(drv("DOS_CODE").ToString)
                                End If

                            End If
                        End If
                    Catch ex As Exception

                    End Try
                End If
            Next
            'Si la reqête n'a pas été vidé place à la dernière 
            If blnPreventFromDeleting = False AndAlso strRequete.ToString <> "DELETE FROM ECRITURE WHERE ECR_NUM IN (" Then
                ' The DELETE batch is closed and kept only when deletion is allowed and at least
                ' one number was appended.
                strRequete.Append((")"))
                strRequetes.Add(strRequete.ToString)
            End If
            'Repositionnement a date de valeur
            blnSep = True
            ' Repositioning runs only when PARAM_DIVERS holds REPOSITIONNEMENT_A_J set to true;
            ' otherwise the collected dates are dropped.
            Dim chParamDivers As New TurboDLL.General.Chaine(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, "PARAM_DIVERS", "PARAM_DIVERS", bProprieteModule:=True)
            Dim repositionnement_a_j As Boolean = False

            ' on vérifie si la propriété est présente
            If chParamDivers.IsClePresente("REPOSITIONNEMENT_A_J") Then
                ' The stored value is converted implicitly to Boolean.
                repositionnement_a_j = chParamDivers.GetValeur("REPOSITIONNEMENT_A_J")
            End If

            If repositionnement_a_j Then
                For Each entree As DictionaryEntry In hshRepositionnementDate
                    ' One UPDATE per collected row sets its value date in the database format
                    ' given by FormaterDate.
                    strRequetes.Add("UPDATE ECRITURE SET ECR_DATEVAL = " & FormaterDate(entree.Value, False) & " WHERE ECR_NUM = " & entree.Key.ToString)
                Next
            End If
        Catch ex As Exception
            ' Any error shows a message and returns False, so the caller runs none of the list.
            MessageBox.Show(ex.ToString)
            ' A failure in any row stops the whole procedure, even though the statements collected
            ' so far remain in the list.
            Return False
        End Try
        Return True
    End Function
#End Region
#Region "GRAPHES "

    ''' <summary>
    ''' Retourne la profondeur d'analyse des écritures
    ''' 
    ''' </summary>
    ''' <returns>profondeur d'analyse paramétrée, -1 si absente</returns>
    Public Function TresorerieGetProfondeurDAnalyse() As Integer
        ' Reads PROFONDEUR_ANALYSE_ECRITURE from the PARAM_DIVERS settings.
        Dim chParamDivers As New TurboDLL.General.Chaine(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, "PARAM_DIVERS", "PARAM_DIVERS", bProprieteModule:=True)
        Dim nbMonthAnalyse As Integer = -1
        ' on vérifie que l'onglet existe dans le paramétre divers
        If chParamDivers.IsClePresente("PROFONDEUR_ANALYSE_ECRITURE") Then
            ' The stored value is converted with TransformeCInt; when the key is absent, -1 is
            ' returned unchanged.
            nbMonthAnalyse = TurboDLL.General.TransformeCInt(chParamDivers.GetValeur("PROFONDEUR_ANALYSE_ECRITURE"))
        End If

        Return nbMonthAnalyse
    End Function
    ''' <summary>
    ''' Retourne la profondeur futur d'analyse des écritures
    ''' 
    ''' </summary>
    ''' <returns>nombre de jours de la profondeur future</returns>
    Public Function TresorerieGetProfondeurFUTUR(Optional strDateLimiteFutur As String = "") As Integer
        ' An explicit label takes priority; otherwise the label comes from
        ' RELEVES/DATELIMITEFUTURE in the ini file, defaulting to "Pas de limite".
        Dim strDateFutur As String = If(strDateLimiteFutur = "", GBPEuroIni.LireINI("RELEVES", "DATELIMITEFUTURE", "Pas de limite"), strDateLimiteFutur)
        Dim nbMonthAnalyse As Integer = -1

        ' The result is a number of days, with months counted as 30. Example: "6 Mois" gives 180
        ' and "2 Ans" gives 730. "Pas de limite" and any unknown label give 9999.
        Select Case strDateFutur
            Case "Pas de limite"
                nbMonthAnalyse = 9999
            Case "1 Mois"
                nbMonthAnalyse = 30
            Case "2 Mois"
                nbMonthAnalyse = 60
            Case "3 Mois"
                nbMonthAnalyse = 90
            Case "6 Mois"
                nbMonthAnalyse = 180
            Case "12 Mois"
                nbMonthAnalyse = 365
            Case "2 Ans"
                nbMonthAnalyse = 730
            Case Else
                nbMonthAnalyse = 9999
        End Select

        Return nbMonthAnalyse
    End Function
    ''' <summary>
    ''' permet de recuperer la date du dernier rapprochement
    ''' </summary>
    ''' <returns>DateTime</returns>
    Public Function TresorerieGetDateDernierRapprochementEffectue() As DateTime
        Dim chParamDivers As New TurboDLL.General.Chaine(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, "PARAM_DIVERS", "PARAM_DIVERS", bProprieteModule:=True)

        ' Without the key, Return Nothing yields DateTime.MinValue for this DateTime function.
        If chParamDivers.IsClePresente("DATE_DERNIER_RAPPRO") Then
            Dim dateDernierRappro As DateTime
            Dim strDateDernierRappro As String = TransformeCStr(chParamDivers.GetValeur("DATE_DERNIER_RAPPRO"))
            Dim strFormat As String = "dd/MM/yyyy HH:mm:ss"
            ' The stored text must match the format exactly under the invariant culture; any other
            ' text makes ParseExact throw.
            dateDernierRappro = Date.ParseExact(strDateDernierRappro, strFormat, System.Globalization.CultureInfo.InvariantCulture)
            Return dateDernierRappro
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' permet de sauvegarder la date du dernier rapprochement
    ''' </summary>
    ''' <param name="dateDernierRappro">datetime qui represente la date du dernier rapprochement</param>
    Public Sub TresorerieSetDateDernierRapprochementEffectue(dateDernierRappro As DateTime)
        Dim chParamDivers As New TurboDLL.General.Chaine(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, "PARAM_DIVERS", "PARAM_DIVERS", True)
        ' The date is stored only when the key already exists; without it, nothing is saved.
        If chParamDivers.IsClePresente("DATE_DERNIER_RAPPRO") Then
            Dim strDateDernierRappro As String
            Dim strFormat As String = "dd/MM/yyyy HH:mm:ss"

            ' Written with the same format and culture that the reader above parses, so the two
            ' stay compatible.
            strDateDernierRappro = dateDernierRappro.ToString(strFormat, System.Globalization.CultureInfo.InvariantCulture)
            ' The value is replaced by removing the key and adding it again.
            chParamDivers.Remove("DATE_DERNIER_RAPPRO")
            chParamDivers.Add("DATE_DERNIER_RAPPRO", strDateDernierRappro)
        End If
    End Sub

#End Region

End Module

' Finalises the preparation of a SEPA direct-debit remittance when the dialog is accepted, and
' drives the ultimate-creditor panel of the same form. The closing routine validates the fields
' and completes objTableSDD with execution dates, ultimate-debtor data and remittance columns. It
' builds the creditor row from a copy of objTableComptes and hands both to SDDGestionRemise. On
' success it splits the debits into one remittance per execution date, mandate state and
' representation flag, records and historises each, stamps totals back on the rows and returns a
' copy of the table through Tag. The account, date and show/hide handlers prepare the controls it
' reads, using blnActiverEventCboSelectChanged to keep selection events quiet during programmatic
' changes.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils
Imports TurboDLL.WinControls
Imports TurboDLL.SQLServer
Imports System.ComponentModel
Imports TurboDLL.AccessDAO
Imports TurboDLL.XMLDLL
Imports TurboDLL.AccesModules
Imports TurboDLL.AccessADO
Imports TurboDLL

Imports DevExpress.XtraExport
Imports DevExpress.XtraRichEdit
Imports ComponentFactory.Krypton.Toolkit


Partial Public Class FormPrepRemiseDebitDirect
    Inherits DevExpress.XtraEditors.XtraForm


    ' dans le cas où on masque la date, on ne vas pas traiter les clients dont la date d'echeance est inférieure à la date d'aujourd'hui
    'Declaration des variables du Formulaire par défaut

    Private Sub FormPrepRemiseDD_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        ' Receives a cancellable closing argument. On OK it either keeps the form open after a
        ' validation failure, or lets it close with Tag holding the result table or Nothing. On
        ' Cancel it only clears Tag.
        Dim intIndiceREDD As Integer = 0
        Dim intNbClientsTraites As Integer = 0
        Dim lngNumeroRemise As Integer = -1
        Dim intErr As Integer
        Dim blnValide As Boolean
        Dim blnIntegrerRIB As Boolean

        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            ' TestValidationChamps returns 0 when all fields pass. Any other value is a message
            ' code: it is shown, and the close is cancelled so the user can correct the form.
            intErr = TestValidationChamps()

            If intErr <> 0 Then
                AlerteAfficherMessage(intErr, "", "", "")
                e.Cancel = True
                Exit Sub
            End If
            Dim objRowUltimateCreditorDebitur As DataRow

            Dim objTableComptesAEnergistre As DataTable = Nothing

            ' Works on a copy, so the ultimate-creditor and SOC_CODE values written below never
            ' reach objTableComptes itself. Missing columns are added with the default string type
            ' so the DBNull checks further down have a column to test.
            objTableComptesAEnergistre = objTableComptes.Copy
            If objTableComptesAEnergistre.Columns.Contains("ULTCDT_RS") = False Then
                objTableComptesAEnergistre.Columns.Add(New DataColumn("ULTCDT_RS"))
            End If
            If objTableComptesAEnergistre.Columns.Contains("ULTCDT_AD1") = False Then
                objTableComptesAEnergistre.Columns.Add(New DataColumn("ULTCDT_AD1"))
            End If
            If objTableComptesAEnergistre.Columns.Contains("ULTCDT_AD2") = False Then
                objTableComptesAEnergistre.Columns.Add(New DataColumn("ULTCDT_AD2"))
            End If
            If objTableComptesAEnergistre.Columns.Contains("ULTCDT_CODEPAYS") = False Then
                objTableComptesAEnergistre.Columns.Add(New DataColumn("ULTCDT_CODEPAYS"))
            End If
            If objTableComptesAEnergistre.Columns.Contains("ULTCDT_IDENT") = False Then
                objTableComptesAEnergistre.Columns.Add(New DataColumn("ULTCDT_IDENT"))
            End If
            If objTableComptesAEnergistre.Columns.Contains("SOC_CODE") = False Then
                objTableComptesAEnergistre.Columns.Add(New DataColumn("SOC_CODE"))
            End If
            ' The lookup's ItemIndex is used as a row position in the copy. This row becomes the
            ' creditor data passed to SDDGestionRemise, HistorierSDD and the notification letters.
            objRowUltimateCreditorDebitur = objTableComptesAEnergistre.Rows(LookUpEditCompte.ItemIndex)

            ' Adds the columns that are stamped after each remittance is recorded. Only
            ' MONTANT_TOTAL is typed Double; the rest default to string. Columns that already
            ' exist are kept, so a repeated closing does not fail on duplicates.
            objTableSDD.BeginInit()

            If objTableSDD.Columns.Contains("REDD_DATE") = False Then
                objTableSDD.Columns.Add(New DataColumn("REDD_DATE"))
            End If
            If objTableSDD.Columns.Contains("REDD_NUM") = False Then
                objTableSDD.Columns.Add(New DataColumn("REDD_NUM"))
            End If
            If objTableSDD.Columns.Contains("REDD_REF_ID") = False Then
                objTableSDD.Columns.Add(New DataColumn("REDD_REF_ID"))
            End If
            If objTableSDD.Columns.Contains("MONTANT_TOTAL") = False Then
                objTableSDD.Columns.Add(New DataColumn("MONTANT_TOTAL", Type.GetType("System.Double")))
            End If
            If objTableSDD.Columns.Contains("NOMBRE_TOTAL") = False Then
                objTableSDD.Columns.Add(New DataColumn("NOMBRE_TOTAL"))
            End If
            If objTableSDD.Columns.Contains("NOM_OPERANT_BIS") = False Then
                objTableSDD.Columns.Add(New DataColumn("NOM_OPERANT_BIS"))
            End If
            If objTableSDD.Columns.Contains("ADRESSE1_OPERANT_BIS") = False Then
                objTableSDD.Columns.Add(New DataColumn("ADRESSE1_OPERANT_BIS"))
            End If
            If objTableSDD.Columns.Contains("ADRESSE2_OPERANT_BIS") = False Then
                objTableSDD.Columns.Add(New DataColumn("ADRESSE2_OPERANT_BIS"))
            End If
            If objTableSDD.Columns.Contains("CODE_PAYS_OPERANT_BIS") = False Then
                objTableSDD.Columns.Add(New DataColumn("CODE_PAYS_OPERANT_BIS"))
            End If
            If objTableSDD.Columns.Contains("IDENTIFIANT_OPERANT_BIS") = False Then
                objTableSDD.Columns.Add(New DataColumn("IDENTIFIANT_OPERANT_BIS"))
            End If
            If objTableSDD.Columns.Contains("ID_DEST") = False Then
                objTableSDD.Columns.Add(New DataColumn("ID_DEST"))
            End If
            objTableSDD.EndInit()


            ' Grouped nodes, or the first date option, force the picker date onto every debit. On
            ' pending nodes the picker only fills debits that have no execution date, and only
            ' while it is shown; radDate2 with blnMasquerDate hides it and leaves dates as they
            ' are.
            If (radDate1.Checked = True) Or General.gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GROUPES OrElse General.gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES Then
                For Each objRowDD As DataRow In objTableSDD.Rows
                    objRowDD.Item("DD_EXECUTION") = dtpDateExecution.DateTime
                Next

            ElseIf General.gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE OrElse General.gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE Then

                If dtpDateExecution.Visible Then
                    For Each objRowDD As DataRow In objTableSDD.Rows
                        If objRowDD.Item("DD_EXECUTION") Is DBNull.Value Then

                            objRowDD.Item("DD_EXECUTION") = dtpDateExecution.DateTime
                        End If
                    Next
                End If
            End If

            ' For each debit, reads its ultimate-debtor name and ID_DEST from DEBIT_DIRECT, then
            ' the full ULTIMATE_DEBTOR record for that name and destination, in the B2B or
            ' standard database according to blnIsB2b. Debits with no name are skipped. Only
            ' columns still DBNull are filled, so values already on the row take precedence.
            If gintUltimate = 1 Then

                For Each row As DataRow In objTableSDD.Rows
                    Dim objTableDD_Destinataire As DataTable = Nothing

                    Dim strSql As String = " select ULTDBT_RS,  ID_DEST  from DEBIT_DIRECT " & " where DEBIT_DIRECT.DD_NUM = " + row("DD_NUM").ToString + " ; "

                    objTableDD_Destinataire = RecupererDonneesBase(strSql, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)

                    If Not objTableDD_Destinataire Is Nothing AndAlso objTableDD_Destinataire.Rows.Count <> 0 Then

                        If objTableDD_Destinataire.Rows(0)("ULTDBT_RS") Is DBNull.Value Then
                            Continue For
                        End If
                        Dim objTableDD_Ulrimate_debtor As DataTable = Nothing
                        Dim strSqlUltimteDebtors As String
                        ' Single quotes in the name are doubled so it stays inside the SQL
                        ' literal. Only the first matching row is used below.
                        strSqlUltimteDebtors = " select ULTDBT_RS,  ULTDBT_AD1,  ULTDBT_AD2,  ULTDBT_CODEPAYS,  ULTDBT_IDENT,  ID_DEST" & "  from ULTIMATE_DEBTOR " & " where ULTDBT_RS = '" + Replace(objTableDD_Destinataire.Rows(0)("ULTDBT_RS").ToString, "'", "''") + "' " & " and ID_DEST = " + objTableDD_Destinataire.Rows(0)("ID_DEST").ToString + " ; "
                        objTableDD_Ulrimate_debtor = RecupererDonneesBase(strSqlUltimteDebtors, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)

                        If Not objTableDD_Ulrimate_debtor Is Nothing AndAlso objTableDD_Ulrimate_debtor.Rows.Count <> 0 Then
                            If (row("NOM_OPERANT_BIS") Is DBNull.Value) Then
                                row("NOM_OPERANT_BIS") = objTableDD_Ulrimate_debtor.Rows(0)("ULTDBT_RS")
                            End If
                            If (row("ADRESSE1_OPERANT_BIS") Is DBNull.Value) Then
                                row("ADRESSE1_OPERANT_BIS") = objTableDD_Ulrimate_debtor.Rows(0)("ULTDBT_AD1")
                            End If
                            If (row("ADRESSE2_OPERANT_BIS") Is DBNull.Value) Then
                                row("ADRESSE2_OPERANT_BIS") = objTableDD_Ulrimate_debtor.Rows(0)("ULTDBT_AD2")
                            End If
                            If (row("CODE_PAYS_OPERANT_BIS") Is DBNull.Value) Then
                                row("CODE_PAYS_OPERANT_BIS") = objTableDD_Ulrimate_debtor.Rows(0)("ULTDBT_CODEPAYS")
                            End If
                            If (row("IDENTIFIANT_OPERANT_BIS") Is DBNull.Value) Then
                                row("IDENTIFIANT_OPERANT_BIS") = objTableDD_Ulrimate_debtor.Rows(0)("ULTDBT_IDENT")
                            End If
                            If (row("ID_DEST") Is DBNull.Value) Then
                                row("ID_DEST") = objTableDD_Ulrimate_debtor.Rows(0)("ID_DEST")
                            End If
                        End If
                    End If

                Next

            End If

            ' Applied only when the feature is on, the panel is visible and the combo holds a real
            ' entry rather than blank text or the prompt text. Each field is taken from the
            ' controls only if the account row has no value for it.
            If gintUltimate = 1 And gbxUltimateCreditor.Visible = True AndAlso Not (TurboDLL.General.IsEmpty(cbosCodeUltimateCreditorDEST.Text, True) = True OrElse cbosCodeUltimateCreditorDEST.Text = "- Sélectionnez un créancier initial -") Then

                'En fait on prend la valeur tapée par le conseiller
                If objRowUltimateCreditorDebitur("ULTCDT_RS") Is DBNull.Value Then
                    objRowUltimateCreditorDebitur("ULTCDT_RS") = cbosCodeUltimateCreditorDEST.Text
                End If

                If objRowUltimateCreditorDebitur("ULTCDT_AD1") Is DBNull.Value Then
                    objRowUltimateCreditorDebitur("ULTCDT_AD1") = txtUltimateCreditorAdresse1.Text
                End If

                If objRowUltimateCreditorDebitur("ULTCDT_AD2") Is DBNull.Value Then
                    objRowUltimateCreditorDebitur("ULTCDT_AD2") = txtUltimateCreditorAdresse2.Text
                End If

                If objRowUltimateCreditorDebitur("ULTCDT_CODEPAYS") Is DBNull.Value Then
                    'On n'utilise pas le code mais le pays juste en dessous
                    objRowUltimateCreditorDebitur("ULTCDT_CODEPAYS") = cboUltimateCreditorCodePays.SelectedValue
                End If

                If objRowUltimateCreditorDebitur("ULTCDT_IDENT") Is DBNull.Value Then
                    objRowUltimateCreditorDebitur("ULTCDT_IDENT") = txtUltimateCreditorIdentification.Text
                End If

                If objRowUltimateCreditorDebitur("SOC_CODE") Is DBNull.Value Then
                    objRowUltimateCreditorDebitur("SOC_CODE") = gintSocieteSelectionne
                End If
            End If


            blnIntegrerRIB = False
            Dim strNomFichierRemise As String = String.Empty


            ' Sized to one slot per debit; with no debits the upper bound is -1, which gives an
            ' empty array. The statements are built now but run only after SDDGestionRemise
            ' succeeds.
            Dim ListRequeteLiaisonDestinationPourGenerationAuto(objTableSDD.Rows.Count - 1) As String
            If General.gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GENERATION_AUTOMATIQUE OrElse General.gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GENERATION_AUTOMATIQUE Then

                For intIndice As Integer = 0 To objTableSDD.Rows.Count - 1

                    ' Moves DEST_TOP_DATE forward to the debit's execution date, matching on
                    ' destination, DOD_CODE and the quote-escaped reference. The date condition
                    ' replaces an older or missing date but never pushes a later one back.
                    ' Example: if the stored date is later than the execution date, the row is
                    ' left unchanged.
                    ListRequeteLiaisonDestinationPourGenerationAuto(intIndice) = "UPDATE REPERE_DESTINATAIRE SET DEST_TOP_DATE = " & FormaterDate(objTableSDD.Rows(intIndice)("DD_EXECUTION"), False) & " WHERE ID_DEST = " & objTableSDD.Rows(intIndice)("ID_DEST").ToString & " AND DOD_CODE =  " & objTableSDD.Rows(intIndice)("DOD_CODE").ToString & " AND DEST_REPERE = '" & Replace(objTableSDD.Rows(intIndice)("DD_REPERE").ToString, "'", "''") & "' AND ( DEST_TOP_DATE < " & FormaterDate(objTableSDD.Rows(intIndice)("DD_EXECUTION"), False) & " OR DEST_TOP_DATE IS NULL) ;"
                Next
            End If

            ' SDDGestionRemise receives the completed table and the creditor row, together with
            ' the reference, attachment and comment fields. Its Boolean result decides between
            ' recording remittances and abandoning with Tag cleared.
            blnValide = SDDGestionRemise(objTableSDD, objRowUltimateCreditorDebitur, blnIsB2b, txtRefRemise.Text, CheckEditAddPieceJointe.Checked, TextEditPathPieceJointe.Text, TextEditCommentaire.Text, blnIntegrerRIB)
            Refresh()
            If (blnValide = True) Then

                'Attention ! ( l'UPDATE) concerne que les lignes à jour et On n'ajoute pas de lignes donc on execute la transaction, pas la peine de gérer les retours et messages d'erreurs
                If General.gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GENERATION_AUTOMATIQUE OrElse General.gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GENERATION_AUTOMATIQUE Then
                    ' ExecuterTransaction returning -1 is treated as failure. Message 88023 is
                    ' shown and the routine stops before any remittance is recorded, without
                    ' setting Tag.
                    If ExecuterTransaction(ListRequeteLiaisonDestinationPourGenerationAuto, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD)) = -1 Then
                        AlerteAfficherMessage(88023, "", "", "")
                        Exit Sub
                    End If
                End If

                ' AndAlso short-circuits, so the question is asked only when letters are enabled.
                ' DOS_CODE is read from the creditor row, so that column has to come from
                ' objTableComptes.
                If (gblnEditerLettresNotification AndAlso AlerteAfficherMessage(69091, "", "", "") = MsgBoxResult.Yes) Then
                    ApercuLettreNotificationRemise(objTableSDD, CInt(objRowUltimateCreditorDebitur("DOS_CODE")))
                End If


                ' Collects the distinct keys (execution date, mandate state, representation flag),
                ' each of which becomes one remittance. The view is sorted so keys come out
                ' ordered by mandate state, then date. Contains relies on clsSDDDateEtEtat's
                ' Equals, so duplicates collapse only as far as that equality allows.
                Dim objDataView As New DataView(objTableSDD)

                objDataView.Sort = "DD_ETAT_MANDAT, DD_EXECUTION"

                Dim ObjetDateDD As New clsSDDDateEtEtat
                Dim listeNouvelleDateValide As New List(Of clsSDDDateEtEtat)

                For intIndiceDDCourant As Integer = 0 To objDataView.Count - 1
                    ObjetDateDD = New clsSDDDateEtEtat

                    ' DirectCast requires DD_EXECUTION to hold a Date. A DBNull left by the date
                    ' step above would throw here.
                    ObjetDateDD.DateEcheance = DirectCast(objDataView(intIndiceDDCourant)("DD_EXECUTION"), Date)

                    ' ajout code spécial pour repres mandat
                    If Not (objDataView(intIndiceDDCourant)("DD_RI") Is DBNull.Value) AndAlso objDataView(intIndiceDDCourant)("DD_RI").ToString.Contains("+REPRESENTATION+") Then
                        ObjetDateDD.strCategoryPurpose = "RPRE"
                    End If

                    ObjetDateDD.EtatDuMandat = objDataView(intIndiceDDCourant)("DD_ETAT_MANDAT").ToString

                    If listeNouvelleDateValide.Contains(ObjetDateDD) = False Then
                        listeNouvelleDateValide.Add(ObjetDateDD)
                    End If
                Next

                Dim blnTraitementRepresentationMandat As Boolean = False
                For Each ItemCleDateEtatMandat As clsSDDDateEtEtat In listeNouvelleDateValide

                    If ItemCleDateEtatMandat.strCategoryPurpose.Contains("RPRE") Then

                        blnTraitementRepresentationMandat = True
                    Else
                        blnTraitementRepresentationMandat = False
                    End If
                    ' Builds the row filter for this key. Example: key with state S, date D and
                    ' flag RPRE selects only rows that carry the marker, have state S and date D.
                    ' The same state and date without RPRE selects rows whose DD_RI is null or
                    ' lacks the marker, so each debit falls in exactly one remittance.
                    Dim queryString As String = "DD_ETAT_MANDAT = '" & ItemCleDateEtatMandat.EtatDuMandat & "' AND DD_EXECUTION = " & FormaterDate(ItemCleDateEtatMandat.DateEcheance, False)

                    If blnTraitementRepresentationMandat Then
                        queryString = "DD_RI like '*+REPRESENTATION+*' AND DD_ETAT_MANDAT = '" & ItemCleDateEtatMandat.EtatDuMandat & "' AND DD_EXECUTION = " & FormaterDate(ItemCleDateEtatMandat.DateEcheance, False)
                    Else
                        queryString = "(DD_RI IS NULL OR DD_RI NOT like '*+REPRESENTATION+*') AND DD_ETAT_MANDAT = '" & ItemCleDateEtatMandat.EtatDuMandat & "' AND DD_EXECUTION = " & FormaterDate(ItemCleDateEtatMandat.DateEcheance, False)
                    End If
                    Dim objTableSelectionREDD As DataRow()

                    objTableSelectionREDD = objTableSDD.Select(queryString)

                    ' Rows are copied by value into a clone of the table, so HistorierSDD works on
                    ' a detached set holding only this key's debits.
                    Dim objDataViewREDD As New DataView(objDataView.Table.Clone)

                    For intIndiceREDDInsererDansDataViewCourant As Integer = 0 To objTableSelectionREDD.Length - 1
                        objDataViewREDD.Table.Rows.Add(objTableSelectionREDD(intIndiceREDDInsererDansDataViewCourant).ItemArray)
                    Next

                    Dim intNbREDD As Integer = objTableSelectionREDD.Length
                    Dim dblMontantTotal As Double = 0

                    For Each objRowREDD As DataRow In objTableSelectionREDD
                        dblMontantTotal = dblMontantTotal + CDbl(objRowREDD.Item("DD_MONTANT"))
                    Next

                    ' EnregistrerRemise returns the new remittance number. A positive value
                    ' continues; 0 means nothing to generate and the key is skipped; a negative
                    ' value shows 88023 and stops.
                    lngNumeroRemise = EnregistrerRemise(ItemCleDateEtatMandat.DateEcheance, False, ItemCleDateEtatMandat.EtatDuMandat, blnTraitementRepresentationMandat)

                    If (lngNumeroRemise > 0) Then

                        ' A failed history write stops the whole loop. No step here undoes
                        ' remittances already recorded for earlier keys.
                        If (HistorierSDD(objDataViewREDD.Table, lngNumeroRemise, objRowUltimateCreditorDebitur) = False) Then
                            AlerteAfficherMessage(88023, "", "", "")
                            Exit Sub
                        End If


                        objTableSDD.BeginInit()

                        VisuDataRow_DEBUG(objTableSDD, False)

                        ' Selects again from objTableSDD and recomputes count and amount after
                        ' history is written, so the stamped totals reflect the table as it stands
                        ' now.
                        objTableSelectionREDD = objTableSDD.Select(queryString)
                        intNbREDD = objTableSelectionREDD.Length
                        dblMontantTotal = 0

                        For Each objRowREDD As DataRow In objTableSelectionREDD
                            dblMontantTotal = dblMontantTotal + CDbl(objRowREDD.Item("DD_MONTANT"))
                        Next

                        For Each objRowREDD As DataRow In objTableSelectionREDD
                            ' Every matching row of the key gets the same remittance number, the
                            ' date as a short date string, and the totals. Example: three debits
                            ' of 10.50, 20.25 and 5.00 give MONTANT_TOTAL 35.75 (rounded to two
                            ' decimals by FormaterMontant) and NOMBRE_TOTAL 3. REDD_REF_ID is set
                            ' from txtRefRemise only where it was empty.
                            If (DirectCast(objRowREDD.Item("DD_EXECUTION"), Date) = ItemCleDateEtatMandat.DateEcheance AndAlso objRowREDD.Item("DD_ETAT_MANDAT").ToString = ItemCleDateEtatMandat.EtatDuMandat) Then
                                objRowREDD.Item("REDD_DATE") = ItemCleDateEtatMandat.DateEcheance.ToShortDateString
                                objRowREDD.Item("REDD_NUM") = lngNumeroRemise

                                If (IsNothing(objRowREDD.Item("REDD_REF_ID")) OrElse IsDBNull(objRowREDD.Item("REDD_REF_ID"))) Then
                                    objRowREDD.Item("REDD_REF_ID") = txtRefRemise.Text
                                End If

                                objRowREDD.Item("MONTANT_TOTAL") = CDbl(FormaterMontant(dblMontantTotal, 2))
                                objRowREDD.Item("NOMBRE_TOTAL") = intNbREDD
                            End If
                        Next

                        objTableSDD.EndInit()

                    ElseIf (lngNumeroRemise = 0) Then
                        ' Rien à générer
                    Else
                        AlerteAfficherMessage(88023, "", "", "")
                        Exit Sub
                    End If

                Next
            Else
                ' When generation fails, the form still closes (e.Cancel is False) with Tag
                ' cleared, so the caller sees no table. Message 88021 is skipped when
                ' blnIntegrerRIB is True.
                If blnIntegrerRIB = False Then
                    AlerteAfficherMessage(88021, "", "", "")
                End If
                Me.Tag = Nothing



                e.Cancel = False

                Exit Sub
            End If


            ' A copy rather than the table itself is handed back through Tag, so later edits to
            ' objTableSDD on this form do not alter what the caller reads.
            Me.Tag = objTableSDD.Copy

            'On ne log l'évènement que si la remise a été créée
            GestionLogs.GestionLog.InsertLog(Traduire("Prélèvement SEPA"), "1", "97", "97", True, Nothing, True, Nothing, Nothing, Traduire("Le fichier") & " """ & gstrCheminRemises & "\" & General.gstrNomFichierRemise & """ " & Traduire("a été créé par") & " " & gstrNomUtilisateurProfilEnCours, True, Nothing, Nothing)


            ' Refreshes the search panel after a remittance is made. Pending nodes also reset the
            ' main form layout first. During automatic generation at startup the refresh is
            ' skipped.
            If General.gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE OrElse General.gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE Then

                General.MiseEnFormeFormPrincipale(False, False)
                Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)

            ElseIf General.gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GROUPES OrElse General.gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES Then


                Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
            Else
                If gblnFaireGenerationAutoAuDemarrage Then
                    'Ne rien faire au cas où un grand nombre de remises doivent être traitées au démarrage
                Else
                    Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
                End If

            End If

        ElseIf Me.DialogResult = System.Windows.Forms.DialogResult.Cancel Then
            Me.Tag = Nothing
        End If

    End Sub

    Private Sub LookUpEditCompte_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LookUpEditCompte.EditValueChanged
        ' Reacts only when the guard flag allows it and an account is actually selected (ItemIndex
        ' -1 means none). The validate button is enabled once the account fields are filled.
        If blnActiverEventCboSelectChanged = True And Not (LookUpEditCompte.ItemIndex = -1) Then
            RemplirChampsCompte(LookUpEditCompte.ItemIndex)
            btnValider.Enabled = True
        End If
    End Sub

    Private Sub radDate2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDate2.CheckedChanged
        ' The picker is hidden only when the second date option is chosen and blnMasquerDate is
        ' set; any other combination shows it. The closing routine fills pending debits from the
        ' picker only while it is visible.
        If radDate2.Checked And blnMasquerDate = True Then
            dtpDateExecution.Visible = False
        Else
            dtpDateExecution.Visible = True
        End If
    End Sub

#Region "Commandes code base"
    Private Sub btnMasquerUltimate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMasquerUltimate.Click
        ' Acts only when the ultimate feature is on. Clears every creditor control and
        ' strUltimateRs, so nothing entered before hiding is carried into the closing routine,
        ' which needs a non-blank creditor combo before copying these fields.
        If gintUltimate = 1 Then
            Afficher(MASQUER_ULTIMATE)
            cbosCodeUltimateCreditorDEST.ResetText()
            txtUltimateCreditorAdresse1.Text = ""
            txtUltimateCreditorAdresse2.Text = ""

            ' The guard flag is lowered around the programmatic deselection so handlers that check
            ' it ignore the change. It is raised again afterwards.
            blnActiverEventCboSelectChanged = False
            cboUltimateCreditorCodePays.SelectedIndex = -1

            blnActiverEventCboSelectChanged = False
            cboUltimateCreditorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True

            cboUltimateCreditorCodePays.ResetText()
            txtUltimateCreditorIdentification.Text = ""
            cbosCodeUltimateCreditorDEST.DataSource = Nothing
            strUltimateRs = ""
            btnMasquerUltimate.Focus()
        End If
    End Sub

    Private Sub btnMontrerUltimate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMontrerUltimate.Click
        ' Shows the panel, then fills the country and creditor combos from
        ' objTableUltimateCreditor before deciding whether a creditor can be preselected.
        If gintUltimate = 1 Then
            Afficher(MONTRER_ULTIMATE)

            VirementsInternationauxRemplirComboPays(objTableUltimateCreditor, cboUltimateCreditorCodePays, Nothing, Nothing, Nothing, blnActiverEventCboSelectChanged, Nothing, Nothing)

            SDDRemplirComboultimatecreditorDest(objTableUltimateCreditor, cbosCodeUltimateCreditorDEST, blnActiverEventCboSelectChanged, blnIsB2b, False, "", 0)

            ' Preselects only when the table holds exactly two rows and the first has a name.
            ' Combo index 1 is chosen and the fields are filled from row 1, with events suppressed
            ' meanwhile and the delete button enabled.
            If objTableUltimateCreditor.Rows.Count = 2 AndAlso objTableUltimateCreditor.Rows(0)("ULTCDT_RS") IsNot DBNull.Value Then
                blnActiverEventCboSelectChanged = False
                cbosCodeUltimateCreditorDEST.SelectedIndex = 1
                RemplirChampsUltimateCreditor(objTableUltimateCreditor.Rows(1)("ULTCDT_RS"))
                btnSupprimerUltimateCreditorDEST.Enabled = True
                blnActiverEventCboSelectChanged = True
            Else
                ' Otherwise every field is cleared with events suppressed around the country
                ' reset, and deletion is disabled because no creditor is selected.
                cbosCodeUltimateCreditorDEST.ResetText()
                txtUltimateCreditorAdresse1.Text = ""
                txtUltimateCreditorAdresse2.Text = ""

                blnActiverEventCboSelectChanged = False
                cboUltimateCreditorCodePays.SelectedIndex = -1

                blnActiverEventCboSelectChanged = False
                cboUltimateCreditorCodePays.SelectedIndex = -1
                blnActiverEventCboSelectChanged = True

                cboUltimateCreditorCodePays.ResetText()

                txtUltimateCreditorIdentification.Text = ""
                strUltimateRs = ""
                btnSupprimerUltimateCreditorDEST.Enabled = False
            End If

            btnMontrerUltimate.Focus()
        End If

    End Sub
#End Region


End Class

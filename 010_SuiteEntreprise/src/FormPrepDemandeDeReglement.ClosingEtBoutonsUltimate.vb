' Finishes the payment-request preparation dialog. When it is confirmed, the selected requests get
' new reference IDs, extra columns and execution dates, and are passed to
' SEPAmailModule.SMRGestionMissives. They are then split into one remittance per distinct
' execution date, each saved with EnregistrerRemise and recorded with HistorierSMR. The result
' goes back to the caller through Me.Tag: a copy of objTableDRE on success, and Nothing on cancel
' or when message handling fails. Most steps branch on gstrNoeudSelectionne, so waiting, grouped
' and automatically generated requests take different paths through the same routine. The other
' handlers drive the account combo, the date picker and the ultimate-debtor panel, and they share
' blnActiverEventCboSelectChanged, which is switched off around programmatic combo changes.
Imports System.ComponentModel
Imports TurboDLL

Partial Public Class FormPrepDemandeDeReglement
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Only failed field validation sets e.Cancel to True. Every other exit, including the early
    ''' returns after a database error, lets the dialog close.
    ''' </summary>
    Private Sub FormPrepRemiseDRE_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

        Dim intRes As Integer = -1
        Dim x As Integer
        ' This variable is reused: it first holds the code from TestValidationChamps and later the
        ' result of SMRGestionMissives, and in both cases the test is simply zero or nonzero.
        Dim intTestValidationChamps As Integer
        Dim j As Integer
        Dim objDataRow As DataRow

        If Me.DialogResult = DialogResult.OK Then

            intTestValidationChamps = TestValidationChamps()

            ' Any nonzero code counts as a failure. It is shown as an alert message number, and
            ' the close is cancelled so the user can correct the fields.
            If intTestValidationChamps Then
                Alerte1.AlerteAfficherMessage(intTestValidationChamps, "", "", "")
                e.Cancel = True
                Exit Sub
            End If

            ' The code works on a copy, so the added ultimate-debtor and company columns, and the
            ' values later written into them, leave objTableComptes unchanged. Missing columns are
            ' added so that reads and writes by name further down cannot fail.
            Dim dtTable As DataTable = objTableComptes.Copy
            If Not dtTable.Columns.Contains("ULTDEB_RS") Then dtTable.Columns.Add(New DataColumn("ULTDEB_RS"))
            If Not dtTable.Columns.Contains("ULTDEB_AD1") Then dtTable.Columns.Add(New DataColumn("ULTDEB_AD1"))
            If Not dtTable.Columns.Contains("ULTDEB_AD2") Then dtTable.Columns.Add(New DataColumn("ULTDEB_AD2"))
            If Not dtTable.Columns.Contains("ULTDEB_CODEPAYS") Then dtTable.Columns.Add(New DataColumn("ULTDEB_CODEPAYS"))
            If Not dtTable.Columns.Contains("ULTDEB_IDENT") Then dtTable.Columns.Add(New DataColumn("ULTDEB_IDENT"))
            If Not dtTable.Columns.Contains("SOC_CODE") Then dtTable.Columns.Add(New DataColumn("SOC_CODE"))
            If Not dtTable.Columns.Contains("DOS_QXBAN") Then dtTable.Columns.Add(New DataColumn("DOS_QXBAN"))

            Dim objRowCompte As DataRow
            ' The combo's selected index is used directly as a row index, so the combo and
            ' objTableComptes must list accounts in the same order. This row is later handed to
            ' SMRGestionMissives.
            objRowCompte = dtTable.Rows.Item(cboCompte.SelectedIndex)


            ' With this operation type, no remittance is built. The caller gets an unchanged copy
            ' of the requests, the file creation is logged, the views are refreshed, and the
            ' method returns before any reference numbering.
            If cbeTypeOpe.SelectedIndex = 1 Then
                Me.Tag = objTableDRE.Copy


                GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("SEPAmail"), 1, 96, "96", True, , True, , , TurboDLL.General.Traduire("Le fichier") & " """ & gstrCheminRemises & "\" & gstrNomFichierRemise & """ " & TurboDLL.General.Traduire("a été créé par") & " " & TurboDLL.General.gstrNomUtilisateurProfilEnCours, True)

                If gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE Then
                    General.MiseEnFormeFormPrincipale(False, False)
                End If

                Call Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)

                Exit Sub

            End If


            objTableDRE.BeginInit()

            ' The shared reference counter is read once. Each row below takes the next value, and
            ' the final value is stored back only after the update transaction succeeds, so a
            ' failure leaves the counter as it was.
            Dim intnewIDSEPA As Integer = SMRGetIncrementRefID()
            Dim lstReq As New List(Of String)
            Dim objUpdate As CLSRequeteUpdate

            Dim strRefID As String
            For x = 0 To objTableDRE.Rows.Count - 1
                strRefID = TransformeCStr(objTableDRE.Rows(x).Item("DRE_REF_ID"))

                ' The reference is the cut original padded with spaces to 28 characters, then one
                ' space, then the counter zero-padded to 6 digits. For example, "REF1" with
                ' counter 42 becomes "REF1", 24 spaces, a space and "000042", 35 characters in
                ' all.
                strRefID = CutString(strRefID, 28).PadRight(28, Chr(32)) & Chr(32) & intnewIDSEPA.ToString.PadLeft(6, "0")

                ' Consecutive rows get consecutive numbers. Starting at 42, three rows receive
                ' 000042, 000043 and 000044, and 45 is the value written back.
                intnewIDSEPA += 1

                objUpdate = New CLSRequeteUpdate("DEMANDE_REGLEMENT")

                objUpdate.add("DRE_REF_ID", CleanSqlArgument(strRefID, True))
                objUpdate.addWhereInteger("DRE_NUM", objTableDRE.Rows(x).Item("DRE_NUM"))

                ' Only the waiting requests are rows of DEMANDE_REGLEMENT: the grouped and generated ones
                ' are numbered by their line in the grid and inserted with their reference afterwards.
                If gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE Then lstReq.Add(objUpdate.toRequeteString)
                objUpdate = Nothing

                ' The in-memory row gets the new reference in every node, even when no update was
                ' queued, so the message-handling and history steps see the same value.
                objTableDRE.Rows(x).Item("DRE_REF_ID") = strRefID

            Next x

            ' All queued updates run as one transaction, and -1 means it failed. The method then
            ' stops with an alert before the counter is advanced.
            If BaseDeDonnees.ExecuterTransaction(lstReq.ToArray, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD) = -1 Then
                Alerte1.AlerteAfficherMessage(88024, "", "", "")
                Exit Sub
            End If
            SMRSetIncrementRefID(intnewIDSEPA)


            '--------------- Ajout des champs manquants dans le tableau des lignes de demande de règlement --------------------------------------
            If Not objTableDRE.Columns.Contains("REDRE_DATE") Then objTableDRE.Columns.Add(New DataColumn("REDRE_DATE"))
            If Not objTableDRE.Columns.Contains("REDRE_NUM") Then objTableDRE.Columns.Add(New DataColumn("REDRE_NUM"))
            If Not objTableDRE.Columns.Contains("REDRE_REF_ID") Then objTableDRE.Columns.Add(New DataColumn("REDRE_REF_ID"))
            ' Only the total amount is typed as Double; the other added columns use the default
            ' String type.
            If Not objTableDRE.Columns.Contains("MONTANT_TOTAL") Then objTableDRE.Columns.Add(New DataColumn("MONTANT_TOTAL", Type.GetType("System.Double"), Nothing))
            If Not objTableDRE.Columns.Contains("NOMBRE_TOTAL") Then objTableDRE.Columns.Add(New DataColumn("NOMBRE_TOTAL"))

            If Not objTableDRE.Columns.Contains("NOM_OPERANT_BIS") Then objTableDRE.Columns.Add(New DataColumn("NOM_OPERANT_BIS"))
            If Not objTableDRE.Columns.Contains("ADRESSE1_OPERANT_BIS") Then objTableDRE.Columns.Add(New DataColumn("ADRESSE1_OPERANT_BIS"))
            If Not objTableDRE.Columns.Contains("ADRESSE2_OPERANT_BIS") Then objTableDRE.Columns.Add(New DataColumn("ADRESSE2_OPERANT_BIS"))
            If Not objTableDRE.Columns.Contains("CODE_PAYS_OPERANT_BIS") Then objTableDRE.Columns.Add(New DataColumn("CODE_PAYS_OPERANT_BIS"))
            If Not objTableDRE.Columns.Contains("IDENTIFIANT_OPERANT_BIS") Then objTableDRE.Columns.Add(New DataColumn("IDENTIFIANT_OPERANT_BIS"))

            If Not objTableDRE.Columns.Contains("ID_DEST") Then objTableDRE.Columns.Add(New DataColumn("ID_DEST"))
            If Not objTableDRE.Columns.Contains("MSGID_FICHIER") Then objTableDRE.Columns.Add(New DataColumn("MSGID_FICHIER"))
            '------------------------------------------------------------------------------------------------------------------------------------------

            objTableDRE.EndInit()

            'ajout date execution si vide
            'ajout de la vérification par rapport au noeud sélectionné
            If radDate1.Checked Or gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPES Then

                ' With the first date option, or for grouped requests, every row is overwritten
                ' with the picker's date, so all rows end up in a single remittance.
                For Each objDataRow In objTableDRE.Rows
                    objDataRow.Item("DRE_EXECUTION") = dtpDateExecution.DateTime

                Next

            ElseIf gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE Then

                ' For waiting requests, rows keep their own execution date and only empty ones
                ' take the picker's date. When radDate2_CheckedChanged has hidden the picker, no
                ' row is touched.
                If dtpDateExecution.Visible Then
                    For Each objDataRow In objTableDRE.Rows
                        If objDataRow.Item("DRE_EXECUTION") Is DBNull.Value Then
                            objDataRow.Item("DRE_EXECUTION") = dtpDateExecution.DateTime
                        End If
                    Next

                End If

            End If

            '----------------------------------------------------------------------------------------------------

            'Amélioration ComboAlphanumérique.
            'ajout de la récupération du nom du donneur d'ordre ultime (s'il ne l'était pas déjà)

            If gintUltimate = 1 Then

                ' For each row, this reads the ultimate-debtor name and ID_DEST stored on its
                ' DEMANDE_REGLEMENT record, then the matching ULTIMATE_DEBTOR record. The empty
                ' branches mean that a missing record or name leaves the row as it is.
                For Each objDataRow In objTableDRE.Rows

                    Dim strRequeteTestNomOpUlt As String

                    strRequeteTestNomOpUlt = " select ULTDBT_RS,  ID_DEST  from DEMANDE_REGLEMENT " & _
                                        " where DEMANDE_REGLEMENT.DRE_NUM = " & objDataRow.Item("DRE_NUM").ToString & " ; "

                    Dim objTableTestNomOpUlt As DataTable = Nothing
                    objTableTestNomOpUlt = BaseDeDonnees.RecupererDonneesBase(strRequeteTestNomOpUlt, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

                    If objTableTestNomOpUlt Is Nothing OrElse objTableTestNomOpUlt.Rows.Count = 0 Then

                    ElseIf objTableTestNomOpUlt.Rows(0).Item("ULTDBT_RS") Is DBNull.Value Then

                    Else

                        Dim strRequeteUltimateDeb As String

                        ' Single quotes in the name are doubled so the SQL literal stays well
                        ' formed, and only the first matching record is used.
                        strRequeteUltimateDeb = " select ULTDBT_RS,  ULTDBT_AD1,  ULTDBT_AD2,  ULTDBT_CODEPAYS,  ULTDBT_IDENT,  ID_DEST  from ULTIMATE_DEBTOR " & _
                                                " where ULTDBT_RS = '" & Replace(objTableTestNomOpUlt.Rows(0).Item("ULTDBT_RS").ToString, "'", "''") & "' " & _
                                                " and ID_DEST = " & objTableTestNomOpUlt.Rows(0).Item("ID_DEST").ToString & " ; "

                        Dim objTableUltimatedebtor As DataTable = Nothing

                        objTableUltimatedebtor = BaseDeDonnees.RecupererDonneesBase(strRequeteUltimateDeb, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True)

                        If objTableUltimatedebtor Is Nothing OrElse objTableUltimatedebtor.Rows.Count = 0 Then

                        Else

                            ' Only the empty operant BIS columns are filled, so values already on
                            ' the row win over the stored ultimate-debtor record.
                            If objDataRow.Item("NOM_OPERANT_BIS") Is DBNull.Value Then objDataRow.Item("NOM_OPERANT_BIS") = objTableUltimatedebtor.Rows(0).Item("ULTDBT_RS")

                            If objDataRow.Item("ADRESSE1_OPERANT_BIS") Is DBNull.Value Then objDataRow.Item("ADRESSE1_OPERANT_BIS") = objTableUltimatedebtor.Rows(0).Item("ULTDBT_AD1")

                            If objDataRow.Item("ADRESSE2_OPERANT_BIS") Is DBNull.Value Then objDataRow.Item("ADRESSE2_OPERANT_BIS") = objTableUltimatedebtor.Rows(0).Item("ULTDBT_AD2")

                            If objDataRow.Item("CODE_PAYS_OPERANT_BIS") Is DBNull.Value Then objDataRow.Item("CODE_PAYS_OPERANT_BIS") = objTableUltimatedebtor.Rows(0).Item("ULTDBT_CODEPAYS")

                            If objDataRow.Item("IDENTIFIANT_OPERANT_BIS") Is DBNull.Value Then objDataRow.Item("IDENTIFIANT_OPERANT_BIS") = objTableUltimatedebtor.Rows(0).Item("ULTDBT_IDENT")

                            If objDataRow.Item("ID_DEST") Is DBNull.Value Then objDataRow.Item("ID_DEST") = objTableUltimatedebtor.Rows(0).Item("ID_DEST")

                        End If


                    End If

                Next

            End If

            ' j is 1 only when the combo holds a real choice rather than nothing or the
            ' placeholder prompt. btnMasquerUltimate_Click empties this combo, which leads here to
            ' j = 0.
            If cbosCodeUltimateDebtorBenef.Text = Nothing OrElse cbosCodeUltimateDebtorBenef.Text = "" OrElse cbosCodeUltimateDebtorBenef.Text = "- Sélectionnez un Donneur d'ordre initial -" Then
                j = 0
            Else
                j = 1
            End If

            ' Panel values are copied onto the account row only where it has no value yet, and
            ' only into the copied account table. They reach SMRGestionMissives for this
            ' remittance without altering objTableComptes.
            If gintUltimate = 1 And gbxUltimateDebtor.Visible = True And j = 1 Then

                ' si l'ultimate debtor est affiché --> on récupère par la combo cbosCodeUltimateDebtorBenef

                If objRowCompte.Item("ULTDEB_RS") Is DBNull.Value Then objRowCompte.Item("ULTDEB_RS") = cbosCodeUltimateDebtorBenef.Text

                If objRowCompte.Item("ULTDEB_AD1") Is DBNull.Value Then objRowCompte.Item("ULTDEB_AD1") = txtUltimateDebtorAdresse1.Text

                If objRowCompte.Item("ULTDEB_AD2") Is DBNull.Value Then objRowCompte.Item("ULTDEB_AD2") = txtUltimateDebtorAdresse2.Text


                If objRowCompte.Item("ULTDEB_CODEPAYS") Is DBNull.Value Then objRowCompte.Item("ULTDEB_CODEPAYS") = cboUltimateDebtorCodePays.SelectedValue


                If objRowCompte.Item("ULTDEB_IDENT") Is DBNull.Value Then objRowCompte.Item("ULTDEB_IDENT") = txtUltimateDebtorIdentification.Text

                If objRowCompte.Item("SOC_CODE") Is DBNull.Value Then objRowCompte.Item("SOC_CODE") = gintSocieteSelectionne

            End If

            Dim bolHistoriqueModifie As Boolean = False
            Dim strMessageErreur = String.Empty

            ' The array is sized to hold one statement per row. It is filled, and executed, only
            ' for automatically generated requests.
            Dim strReqMAJRepere(objTableDRE.Rows.Count - 1) As String

            If gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GENERATION_AUTO Then

                'alimenter la requête suivante
                'UPDATE REPERE_DESTINATAIRE SET DEST_TOP_DATE = ##/##/#### WHERE ID_DEST = ## AND DOD_CODE =  ## AND DEST_REPERE = '********' AND DEST_TOP_DATE < ##/##/#### ; 

                For k As Integer = 0 To objTableDRE.Rows.Count - 1

                    ' The extra date condition means DEST_TOP_DATE can only move forward. A stored
                    ' date of the 10th with an execution date of the 5th is left alone, while an
                    ' empty date is set.
                    strReqMAJRepere(k) = "UPDATE REPERE_DESTINATAIRE SET DEST_TOP_DATE = " &
                                         TurboDLL.General.FormaterDate(objTableDRE.Rows(k).Item("DRE_EXECUTION")) &
                                         " WHERE ID_DEST = " & objTableDRE.Rows(k).Item("ID_DEST").ToString &
                                         " AND DOD_CODE =  " & objTableDRE.Rows(k).Item("DOD_CODE").ToString &
                                         " AND DEST_REPERE = '" & Replace(objTableDRE.Rows(k).Item("DRE_REPERE").ToString, "'", "''") & "'" &
                                         " AND ( DEST_TOP_DATE < " & TurboDLL.General.FormaterDate(objTableDRE.Rows(k).Item("DRE_EXECUTION")) &
                                         " OR DEST_TOP_DATE IS NULL) ;"

                Next

            End If


            ' These two suffixes and bolHistoriqueModifie are handed to SMRGestionMissives.
            ' bolHistoriqueModifie is checked again if that call reports failure.
            Dim strSuffixeIDExt As String = String.Empty
            Dim strSuffixeIDExtFichier As String = String.Empty

            'ajout du param alimenté par ref (STR)

            'gestion de la pièce jointe

            intTestValidationChamps = SEPAmailModule.SMRGestionMissives(objTableDRE, objRowCompte, txtRefRemise, CheckEditAddPieceJointe.Checked, TextEditPathPieceJointe.Text, TextEditCommentaire.Text,
                                                       bolHistoriqueModifie, strSuffixeIDExt, strSuffixeIDExtFichier)

            Me.Refresh()

            ' Here a nonzero result means the messages were handled. The REPERE_DESTINATAIRE
            ' updates run only after that success, all in one transaction.
            If intTestValidationChamps Then
                'J'envoi tout le tableau en une fois avec la meme requete a chaque lignes.
                'Remplacement de la boucle for  qui executait des updates encore bien trop longue dans le cas de beaucoup de repere
                If gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GENERATION_AUTO Then

                    If BaseDeDonnees.ExecuterTransaction(strReqMAJRepere, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD) = -1 Then
                        Alerte1.AlerteAfficherMessage(88024, "", "", "")
                        Exit Sub

                    End If

                End If

                '----------------------------- Dans le cas où il a y plusieurs remises -----------------------------------------

                'Tableau des dates d'exécution (pour savoir combien de remises vont être créées suivant la date d'exécution)
                Dim objTableAvecTriSurExec As DataView
                ' Sorting by execution date lets the loop keep distinct dates by comparing each
                ' row only with the last date kept. Dates 3, 3 and 5 give arrExec = {3, 5}, and
                ' each entry becomes one remittance.
                objTableAvecTriSurExec = New DataView(objTableDRE)
                objTableAvecTriSurExec.Sort = "DRE_EXECUTION"
                Dim arrExec() As DateTime = Nothing

                For i As Integer = 0 To objTableAvecTriSurExec.Count - 1

                    If arrExec Is Nothing Then
                        ReDim Preserve arrExec(0)
                        arrExec(arrExec.Length - 1) = objTableAvecTriSurExec(i).Item("DRE_EXECUTION")
                    Else
                        ' Every DRE_EXECUTION must hold a DateTime at this point, because
                        ' DirectCast cannot convert a DBNull.
                        If DirectCast(objTableAvecTriSurExec(i).Item("DRE_EXECUTION"), DateTime) <> arrExec(arrExec.Length - 1) Then
                            ReDim Preserve arrExec(arrExec.Length)
                            arrExec(arrExec.Length - 1) = objTableAvecTriSurExec(i).Item("DRE_EXECUTION")
                        End If
                    End If

                Next

                For k As Integer = 0 To arrExec.Length - 1

                    Dim strFiltre As String = "DRE_EXECUTION = " & FormaterDate(arrExec(k))

                    Dim arrRowResult() As DataRow = Nothing
                    Dim objTableResult As DataView
                    Dim dblTotalMontant As Double

                    ' Select returns the live rows for that date. Their values are copied into a
                    ' table cloned from objTableDRE's schema, so the marking done later in
                    ' objTableDRE does not reach the rows given to HistorierSMR.
                    arrRowResult = objTableDRE.Select(strFiltre)
                    objTableResult = New DataView(objTableAvecTriSurExec.Table.Clone)

                    For z As Integer = 0 To arrRowResult.Length - 1
                        objTableResult.Table.Rows.Add(arrRowResult(z).ItemArray)
                    Next

                    ' The count and sum cover this date only. Rows of 10.50 and 20.25 give
                    ' NOMBRE_TOTAL 2 and MONTANT_TOTAL 30.75.
                    Dim lngNbTotal As Integer = arrRowResult.Length

                    dblTotalMontant = 0
                    For Each objDataRow In arrRowResult
                        dblTotalMontant += CDbl(objDataRow.Item("DRE_MONTANT"))
                    Next

                    ' A positive return is the new remittance number. Zero or less is treated as
                    ' failure and stops the loop with an alert, and remittances already saved for
                    ' earlier dates stay in place.
                    intRes = EnregistrerRemise(arrExec(k), False)


                    'Dans le cas où il a y plusieurs remises, on refait un tableau result (avec seulement 
                    'les lignes ayant la même date d'exécution mais avec les numéros de remise...)
                    If intRes > 0 Then

                        ' HistorierSMR receives the per-date copy and the remittance number. A
                        ' False result stops everything with the same alert.
                        Dim objTableARenvoyer As DataTable = objTableResult.Table

                        '------------------------------------------------(Historique des remises et contreparties)------------------------------------------------

                        If Not HistorierSMR(objTableResult.Table, intRes, "SMR") Then
                            Alerte1.AlerteAfficherMessage(88024, "", "", "")
                            Exit Sub
                        End If

                        '------------------------------------------------(Marquage des lignes du tableau objTableDRE comme étant remisées)------------------------------------------------
                        objTableDRE.BeginInit()
                        ' Every row of this date in the full table, which the caller will receive,
                        ' is marked with the remittance date, number, reference and per-date
                        ' totals.
                        For Each objDataRow In objTableDRE.Rows

                            If DirectCast(objDataRow.Item("DRE_EXECUTION"), DateTime) = arrExec(k) Then

                                objDataRow.Item("REDRE_DATE") = arrExec(k).ToShortDateString
                                objDataRow.Item("REDRE_NUM") = intRes

                                ' The reference is set only when empty, so an existing value is
                                ' kept.
                                If IsNothing(objDataRow.Item("REDRE_REF_ID")) OrElse IsDBNull(objDataRow.Item("REDRE_REF_ID")) Then
                                    objDataRow.Item("REDRE_REF_ID") = txtRefRemise
                                End If

                                ' The total goes through FormaterMontant with 2 decimals and is
                                ' converted back to Double to match the typed column.
                                objDataRow.Item("MONTANT_TOTAL") = CDbl(FormaterMontant(dblTotalMontant, 2))
                                objDataRow.Item("NOMBRE_TOTAL") = lngNbTotal

                            End If

                        Next

                        objTableDRE.EndInit()


                    Else
                        Alerte1.AlerteAfficherMessage(88024, "", "", "")
                        Exit Sub
                    End If

                Next

            Else 'La gestion des missives n'a pas marchée..
                'Pas de message si le fichier de contrôle a été refusé à la création
                If Not bolHistoriqueModifie Then Call Alerte1.AlerteAfficherMessage(88021, "", "", "")


                ' When message handling fails, the dialog still closes, but Tag is set to Nothing
                ' so the caller receives no result.
                Me.Tag = Nothing
                e.Cancel = False
                Exit Sub
            End If

            ' This copy is taken after all remittances are saved, so it carries the REDRE columns
            ' and totals for the caller.
            Me.Tag = objTableDRE.Copy

            GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("Demande de règlement SEPAmail"), 1, 96, "96", True, , True, , , TurboDLL.General.Traduire("Le fichier") & " """ & gstrCheminRemises & "\" & gstrNomFichierRemise & """ " & TurboDLL.General.Traduire("a été créé par") & " " & TurboDLL.General.gstrNomUtilisateurProfilEnCours, True)

            ' Only the waiting-requests view needs the main form reformatted; the search panel is
            ' refreshed in both cases.
            If gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE Then
                General.MiseEnFormeFormPrincipale(False, False)
            End If

            Call Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)

        ElseIf Me.DialogResult = DialogResult.Cancel Then
            ' A cancelled dialog hands back no data.
            Me.Tag = Nothing
        End If

    End Sub

    ''' <summary>
    ''' blnActiverEventCboSelectChanged lets code change the combo without filling the account
    ''' fields, and -1 means no account is selected. Validation becomes possible only once an
    ''' account has been applied.
    ''' </summary>
    Private Sub cboCompte_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCompte.SelectedIndexChanged

        If blnActiverEventCboSelectChanged And cboCompte.SelectedIndex <> -1 Then
            RemplirChampsCompte(cboCompte.SelectedIndex)
            btnValider.Enabled = True
        End If

    End Sub

    Private Sub radDate2_CheckedChanged(sender As Object, e As EventArgs) Handles radDate2.CheckedChanged

        ' The picker is hidden only when the second date option is checked and blnMasquerDate
        ' allows it; every other combination shows it.
        If radDate2.Checked And blnMasquerDate Then
            dtpDateExecution.Visible = False
        Else
            dtpDateExecution.Visible = True
        End If

    End Sub

    'gestion du panneau Ultimate Debtor
#Region "Débiteur ultime"

    'déclaration de nouvelles constantes

    'Variables globales pour ajustements Ultimate Debtor

    Private Sub btnMasquerUltimate_Click(sender As Object, e As EventArgs) Handles btnMasquerUltimate.Click
        'sortie en xxl Ultimate Debtor

        If gintUltimate = 1 Then

            ' Hides the panel and clears every ultimate-debtor field. Because the debtor combo
            ' text is cleared, the closing handler skips copying panel values onto the account
            ' row.
            Call Afficher(MASQUER_ULTIMATE)

            'réinitialisation des différents contrôles
            cbosCodeUltimateDebtorBenef.ResetText()
            txtUltimateDebtorAdresse1.Text = ""
            txtUltimateDebtorAdresse2.Text = ""
            ' The flag is turned off while the country index is reset so the combo's handler does
            ' nothing, then turned back on.
            blnActiverEventCboSelectChanged = False
            cboUltimateDebtorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cboUltimateDebtorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cboUltimateDebtorCodePays.ResetText()
            txtUltimateDebtorIdentification.Text = ""
            ' Unbinding the data source leaves the debtor combo empty until
            ' btnMontrerUltimate_Click fills it again.
            cbosCodeUltimateDebtorBenef.DataSource = Nothing
            Dim strUltimateRs As String = ""

            btnMasquerUltimate.Focus()

        End If

    End Sub

    Private Sub btnMontrerUltimate_Click(sender As Object, e As EventArgs) Handles btnMontrerUltimate.Click
        'sortie en xxl Ultimate Debtor

        If gintUltimate = 1 Then

            ' Shows the panel and refills the country combo and the ultimate-debtor combo from
            ' objTableUltimateDebtor, passing the event flag to both.
            Call Afficher(MONTRER_ULTIMATE)

            VirementsInternationaux.VirementsInternationauxRemplirComboPays(objTableUltimateDebtor, cboUltimateDebtorCodePays, Nothing, Nothing, Nothing, blnActiverEventCboSelectChanged, Nothing, Nothing)
            'passage cbosCodeUltimateDebtorBenef en mode combo avec possibilité de saisie libre
            CreditTransfert.SCTRemplirComboUltimateDebtorBenef(objTableUltimateDebtor, cbosCodeUltimateDebtorBenef, blnActiverEventCboSelectChanged, False, "")

            'affichage de la 1ère ligne headline
            If objTableUltimateDebtor.Rows.Count = 2 AndAlso objTableUltimateDebtor.Rows(0).Item("ULTDEB_RS") IsNot DBNull.Value Then

                ' With exactly two rows, the second row is selected and its fields are loaded.
                ' Selection events are suppressed so that only this explicit call loads them.
                blnActiverEventCboSelectChanged = False
                cbosCodeUltimateDebtorBenef.SelectedIndex = 1
                RemplirChampsUltimateDebtor(objTableUltimateDebtor.Rows(1).Item("ULTDEB_RS"))
                btnSupprimerUltimateDebtorBenef.Enabled = True
                blnActiverEventCboSelectChanged = True

            Else

                ' Otherwise the panel opens with empty fields and deletion is disabled, since no
                ' ultimate debtor is selected.
                cbosCodeUltimateDebtorBenef.ResetText()
                txtUltimateDebtorAdresse1.Text = ""
                txtUltimateDebtorAdresse2.Text = ""
                blnActiverEventCboSelectChanged = False
                cboUltimateDebtorCodePays.SelectedIndex = -1 'déclenche RemplirChampsUltimateDebtor()
                blnActiverEventCboSelectChanged = False
                cboUltimateDebtorCodePays.SelectedIndex = -1 'déclenche RemplirChampsUltimateDebtor()
                blnActiverEventCboSelectChanged = True
                cboUltimateDebtorCodePays.ResetText()
                txtUltimateDebtorIdentification.Text = ""
                strUltimateRs = ""
                btnSupprimerUltimateDebtorBenef.Enabled = False

            End If

            btnMontrerUltimate.Focus()

        End If

    End Sub

#End Region


End Class

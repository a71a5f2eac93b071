Imports SuiteEntreprise.GestionFichierSDD
Imports ADODB
Imports System.Media
Imports Microsoft.Office.Interop
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports Microsoft.Win32
Imports DevExpress.XtraEditors.Controls
Imports System.Security.Cryptography
Imports SuiteEntreprise.Pays
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.GestionLogs
Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns


Partial Module DebitDirect


    ''' <summary>
    ''' Corrige la remise sélectionnée (retraitement des prélèvements rejetés), après avoir
    ''' vérifié que les destinataires des prélèvements ont bien une domiciliation, ainsi que les mandats associés.
    ''' </summary>
    Public Function SDDCorrigerRemise(ByVal blnIsB2B As Boolean) As Boolean
        Dim WReponse As MsgBoxResult
        Dim strreq As String
        Dim rsPrel As DataTable

        '----- Verification avant de corriger les prelevements rejetes

        WReponse = AlerteAfficherMessage(6705, "", "", "")

        If WReponse = vbYes Then

            ' Counts debits of the selected batch that lack a domiciliation or a mandate; a single
            ' one blocks the whole correction.
            strreq = " Select count(DEBIT_DIRECT.DD_NUM) AS NOMBRE " &
                " FROM (DEBIT_DIRECT LEFT JOIN DOMICILIATION_DESTINATAIRE ON DEBIT_DIRECT.DOD_CODE = DOMICILIATION_DESTINATAIRE.DOD_CODE) " &
                " LEFT JOIN MANDAT ON MANDAT.MANDAT_REF=DEBIT_DIRECT.DD_MANDAT_REF " &
                " WHERE ((DOMICILIATION_DESTINATAIRE.DOD_CODE) Is Null OR (MANDAT.MANDAT_REF) Is Null) " &
                " AND DEBIT_DIRECT.REDD_NUM = " & gintIdElementSelectionne.ToString & ";"
            rsPrel = New DataTable
            rsPrel = BaseDeDonnees.RecupererDonneesBase(strreq, If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, -1, Nothing, Nothing)
            If rsPrel Is Nothing Then
                Return False
            End If
            If rsPrel.Rows.Count = 0 Then
                Return False
            End If
            ' Returns True after the warning even though nothing was changed.
            If DirectCast(rsPrel.Rows(0).Item("NOMBRE"), Integer) > 0 Then
                AlerteAfficherMessage(8826, "", "", "")
                Return True
            End If

            ' The sum must be read before the UPDATE below: once REDD_NUM is set to NULL the rows
            ' no longer match this batch and the amount would be lost.
            Dim dblMontantRejete As Decimal = 0D

            Dim strselect As String = "SELECT SUM(DEBIT_DIRECT.DD_MONTANT) " &
                "FROM DEBIT_DIRECT " &
                "WHERE DEBIT_DIRECT.REDD_NUM=" & gintIdElementSelectionne.ToString & ";"
            Dim drSDDTempMontantRejete As DataRow
            drSDDTempMontantRejete = BaseDeDonnees.RecupererDonneesDataRow(strselect, If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), Nothing, True, -1, Nothing, Nothing)
            ' SUM returns NULL when the batch has no debits; the amount then stays 0 and the audit
            ' text leaves the amount out.
            If Not drSDDTempMontantRejete Is Nothing AndAlso Not drSDDTempMontantRejete.IsNull(0) Then
                dblMontantRejete = CDec(drSDDTempMontantRejete(0))
            End If

            'on remet a null le champ REDD_NUM des prélèvement rejete ainsi que l'indicateur d'envoi de mail
            strreq = "UPDATE DEBIT_DIRECT " &
                "SET REDD_NUM = NULL,  DD_MAIL_ENVOYE = 0 " &
                " WHERE REDD_NUM = " & gintIdElementSelectionne.ToString & ";"
            ' Debits are detached from the batch and their mail flag reset before the REMISE_DD
            ' row is deleted, so no debit keeps pointing at a deleted batch.
            BaseDeDonnees.ExecuterRequete(strreq, If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing)

            'on retire aussi la remise
            Dim strSuppressionRemise As String
            strSuppressionRemise = "DELETE * FROM REMISE_DD WHERE REDD_NUM = " & gintIdElementSelectionne.ToString & ";"
            BaseDeDonnees.ExecuterRequete(strSuppressionRemise, If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing)

            ' The amount is rounded to 5 decimals and then formatted with 2, e.g. 1250.5 gives the
            ' text "... de" followed by the formatted 1250.50 and "EUR"; a zero amount adds
            ' nothing.
            TurboDLL.GestionLogs.GestionLog.InsertLog(
                Traduire("Prélèvement SEPA"),
                TurboDLL.GestionLogs.CodeActionLog.ACODEPRES_Modification,
                TurboDLL.GestionLogs.TypeElementLog.EDD_RemiseDirect,
                "",
                True, Nothing, True, Nothing, Nothing,
                Traduire("Correction d'une remise de prélèvement SEPA") &
                IIf(dblMontantRejete = 0, "", " " & Traduire("de") & " " & FormaterMontant(CStr(Math.Round(dblMontantRejete, 5)), 2) & " EUR").ToString(),
                True, Nothing, Nothing
            )

            RechercheMAJPanelRecherche(False, Nothing, False, True)

        End If

        ' Also reached when the user does not answer Yes, so True does not mean the batch was
        ' corrected.
        Return True
    End Function


    ''' <summary>
    ''' intIdDEST and intIdCompte are overwritten from each selected row whose handle is not -1. The
    ''' parameter strRepere hides the module field of the same name.
    ''' </summary>
    Public Function SDDSupprimerDestinataireDuGroupe(ByVal intIdDEST As Integer, ByVal intIdCompte As Integer, ByVal strRepere As String, ByVal blnIsB2B As Boolean) As Boolean

        Dim WReponse As DialogResult
        Dim rowView As DataRowView

        Dim strsql As String
        Dim rsGroupe As DataTable

        Dim KList As List(Of Integer) = New List(Of Integer)(DataGrid1.DatagridRecupererView().GetSelectedRows())
        Dim DataView As GridView = DataGrid1.DatagridRecupererView()

        ' More than one selected row gets the plural message with the count.
        If KList.Count > 1 Then
            WReponse = AlerteAfficherMessage(64111, KList.Count, "", "")
        Else

            WReponse = AlerteAfficherMessage(6411, "", "", "") ' Tu es sûr de vouloir supprimer cet "élément" ?

        End If


        If WReponse = vbYes Then

            For Each K In KList

                gblnNeedRefresh = True

                'SAISIE AVEC PLUSIEURS LIGNES
                rowView = DataView.GetRow(K)


                ' When the handle is -1, the IDs passed in are used as they are.
                If K <> -1 Then '---- si aucune ligne de sélectionner
                    intIdDEST = rowView.Row.Item("ID_DEST")
                    intIdCompte = rowView.Row.Item("DOD_CODE")
                End If


                strsql = "DELETE * " &
                    " FROM REPERE_DESTINATAIRE " &
                    " WHERE ID_DEST = " & intIdDEST.ToString &
                    " AND REPERE_DESTINATAIRE.DOD_CODE = " & intIdCompte.ToString &
                    " AND DEST_REPERE = '" & Replace(strRepere, "'", "''") & "';"
                BaseDeDonnees.ExecuterRequete(strsql, If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing)

                ' Recounted after each delete so the last recipient removed from the group is
                ' detected.
                strsql = "SELECT COUNT(ID_DEST) FROM REPERE_DESTINATAIRE" &
                    " WHERE DEST_REPERE = '" & Replace(strRepere, "'", "''") & "';"

                rsGroupe = New DataTable
                rsGroupe = BaseDeDonnees.RecupererDonneesBase(strsql, If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, -1, Nothing, Nothing)

                ' An early return here leaves the rows already deleted in this loop in place and
                ' skips the panel refresh.
                If rsGroupe Is Nothing Then
                    Return False
                End If
                If rsGroupe.Rows.Count = 0 Then
                    Return False
                End If

                If DirectCast(rsGroupe.Rows(0).Item(0), Integer) = 0 Then
                    'c'était le dernier destinataire affecté à ce groupe, le repère doit donc être supprimé de la liste déroulante
                    SDDAjouterGroupe(strRepere, blnIsB2B)
                End If

            Next K

            RechercheMAJPanelRecherche(False, Nothing, False, True)

        Else
            Return False

        End If


        Return True

    End Function

    Public Function SDDSupprimerGroupe(blnIsB2B As Boolean) As Boolean

        Dim WReponse As MsgBoxResult
        Dim strsql As String

        WReponse = AlerteAfficherMessage(64362, "", "", "")

        If WReponse = vbYes Then

            ' The group name is the first search criterion, with single quotes doubled for the SQL
            ' literal. All recipient links of the group are deleted at once.
            strsql = "DELETE * FROM REPERE_DESTINATAIRE WHERE DEST_REPERE = '" & Replace(RechercheRecupererElementRecherche()(0).ToString, "'", "''") & "';"
            BaseDeDonnees.ExecuterRequete(strsql, If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing)

            RechercheMAJPanelRecherche(False, Nothing, False, True)

        Else
            Return False

        End If

        Return True

    End Function



    ''' <summary>
    ''' Supprime les mandats sélectionnés
    ''' </summary>
    ''' <remarks>- Vérification de présence d'un prélèvement basé sur le mandat supprimé.
    ''' </remarks>
    Public Function SDDSupprimerMandat(blnIsB2B As Boolean) As Boolean

        Dim strSqlActionMandat As String

        Dim rsActionMandat As DataTable

        Dim drGridDrow As DataRow

        Dim KList As List(Of Integer)
        Dim vueGrille As GridView

        Dim WReponse As MsgBoxResult
        ' 0 = delete, 1 = delete after some mandates were excluded or the repère prompt was
        ' accepted, 2 = stop (mandate in use or debit prompt declined), 3 = stop (repère prompt
        ' declined).
        Dim ActionCourante As Integer

        vueGrille = DataGrid1.DatagridRecupererView()

        'Cette méthode permet de récupérer un datarow spécifique
        'd'un datgarid et non, du datasource du datagrid.
        drGridDrow = DataGrid1.DataGridRecupererLigneSelectionnee(vueGrille)
        Dim drDatasource As DataRowView

        ActionCourante = 0
        strSqlActionMandat = vbNullString
        rsActionMandat = Nothing

        KList = New List(Of Integer)(DataGrid1.DatagridRecupererView().GetSelectedRows())

        'Correspond aux mandats à retirer de la suppression car utilisés par un prélèvement.
        Dim lstSelectionASupprimer As List(Of Integer) = New List(Of Integer)

        Dim dataView2 As GridView = DataGrid1.DatagridRecupererView()

        Dim MandatExist As Boolean = False

        If Not IsNothing(drGridDrow) Then
            ' Only debits not yet in a batch (REDD_NUM IS NULL) block deletion. The view is sorted
            ' on DD_MANDAT_REF so FindRows can search by mandate reference.
            Dim viewPrel As DataView = New DataView(BaseDeDonnees.RecupererDonneesBase("SELECT * FROM DEBIT_DIRECT WHERE REDD_NUM IS NULL",
                If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, -1, Nothing, Nothing),
                "", "DD_MANDAT_REF", DataViewRowState.CurrentRows)

            'On recupere les mandat unique - IMPORTANT que le prelevement ne soit pas dans une remise
            For Each indSel As Integer In KList
                drDatasource = CType(dataView2.GetRow(indSel), DataRowView)

                If viewPrel.FindRows(drDatasource("MANDAT_REF")).Length > 0 Then
                    MandatExist = True

                    If KList.Count = 1 Then
                        AlerteAfficherMessage(8958, "", "", "")
                        ActionCourante = 2
                    ElseIf KList.Count > 1 Then
                        'Message d'erreur d'impossibilité de suppression des mandats concernés par un prélèvement.
                        If ActionCourante = 0 AndAlso
                            AlerteAfficherMessage(9003, "", "", "") <> MsgBoxResult.Ok Then
                            ActionCourante = 2
                            Exit For
                        End If
                        'Ajouter l'idx du mandat concerné à la liste des mandats non supprimés
                        lstSelectionASupprimer.Add(indSel)
                        ActionCourante = 1
                    End If
                End If
            Next
        End If

        'On retire de la liste des mandats a supprimé, les mandats non supprimés
        For Each idxRetrait As Integer In lstSelectionASupprimer
            ' Remove works on the value, which is a grid row handle, not a position in KList.
            KList.Remove(idxRetrait)
        Next

        ' Set back to 0 so the remaining mandates still go through the confirmation prompts below,
        ' or to 2 when no mandate remains.
        If ActionCourante = 1 Then ActionCourante = If(KList.Count = 0, 2, 0)


        'On verifie si le mandat sélectionné a des repères associés (seulement s'il reste un seul mandat à supprimer)
        If ActionCourante = 0 AndAlso KList.Count = 1 Then

            ' --- Vérification que le Mandat n'est pas utilisé dans un Repère

            strSqlActionMandat = "SELECT * FROM REPERE_DESTINATAIRE WHERE ID_MANDAT=" & CType(dataView2.GetRow(KList(0)), DataRowView)("ID_MANDAT").ToString & ";"
            rsActionMandat = BaseDeDonnees.RecupererDonneesBase(strSqlActionMandat, If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, -1, Nothing, Nothing)

            'Verification de la PRESENCE d'un repère sur le Mandat.

            If Not IsNothing(rsActionMandat) AndAlso rsActionMandat.Rows.Count > 0 Then
                ' Answering Yes sets 1, which skips the 6438 confirmation below because that
                ' prompt needs 0.
                WReponse = AlerteAfficherMessage(6446, "", "", "")
                If WReponse = vbNo Then
                    ActionCourante = 3
                Else
                    ActionCourante = 1
                End If
            End If

        End If

        'On verifie si le mandat sélectionné a des prélèvements associés non intégrés à une remise
        If ActionCourante = 0 AndAlso KList.Count = 1 Then

            'Verification de la PRESENCE d'un prélèvement sur le Mandat.
            WReponse = AlerteAfficherMessage(6438, "", "", "")
            If WReponse = vbNo Then
                ActionCourante = 2
            End If

        ElseIf ActionCourante = 0 Then

            ' Used when several mandates remain, with their count in the message.
            WReponse = AlerteAfficherMessage(64460, KList.Count, "", "")
            If WReponse = vbNo Then
                ActionCourante = 2
            End If

        End If


        If ActionCourante <= 1 Then

            'Vérif OK. On récupère les identifiants des mandats à supprimer
            Dim lstIDMandat As List(Of Object) = New List(Of Object)
            For Each indMandat As Integer In KList
                drDatasource = CType(dataView2.GetRow(indMandat), DataRowView)
                lstIDMandat.Add(drDatasource("ID_MANDAT"))
            Next

            ' --------- Partie TurboAudit ---------
            '--------------------------------------

            If lstIDMandat.Count = 1 Then
                ' The log is written before the deletes because MANDAT_REF is read from the MANDAT
                ' row, which is deleted next.
                GestionLog.InsertLog(Traduire("Prélèvement SEPA"), TurboDLL.GestionLogs.CodeActionLog.ACODEPRES_Suppression, TurboDLL.GestionLogs.TypeElementLog.EDD_MandatSepa, "", True, Nothing, True, Nothing, Nothing, Traduire("Suppression du mandat") & " '" & TransformeCStr(BaseDeDonnees.RecupererDonneeChamp(If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), "MANDAT", "MANDAT_REF", "ID_MANDAT = " & TransformeCStr(lstIDMandat(0), False, True), "", Nothing), False, True) & "'", True, Nothing, Nothing)
            Else
                GestionLog.InsertLog(Traduire("Prélèvement SEPA"), TurboDLL.GestionLogs.CodeActionLog.ACODEPRES_Suppression, TurboDLL.GestionLogs.TypeElementLog.EDD_MandatSepa, "", True, Nothing, True, Nothing, Nothing, Traduire("Suppression de") & " " & lstIDMandat.Count & " " & Traduire("mandats"), True, Nothing, Nothing)
            End If

            ' The three deletes share one transaction. Group links are removed first, then the
            ' mandate, then its history.
            BaseDeDonnees.OuvrirTransaction(If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()))

            'Suppression du mandat dans les repères Bénéficiaires
            BaseDeDonnees.ExecuterRequeteManyIndices("DELETE * FROM REPERE_DESTINATAIRE WHERE ID_MANDAT IN ({0})",
                                                     lstIDMandat, If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, False, False)

            'Suppression du mandat du destinataire
            BaseDeDonnees.ExecuterRequeteManyIndices("DELETE * FROM MANDAT WHERE ID_MANDAT IN ({0})",
                                                     lstIDMandat, If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, False, False)

            'Suppression du mandat de l'historique des mandats supprimés
            BaseDeDonnees.ExecuterRequeteManyIndices("DELETE * FROM HISTO_MANDAT WHERE ID_MANDAT IN ({0})",
                                                     lstIDMandat, If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, False, False)

            BaseDeDonnees.CommitTransaction(If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()))

            gblnNeedRefresh = True
            RechercheTraitementRecherche(False, False, True)

        End If

        Select Case ActionCourante


            Case 0 'SUPPRESSION DU MANDAT
                Return True

            Case 1 'ON PASSE AU MANDAT SUIVANT SUPPRESSION DU MANDAT
                Return True

            Case 2 'FIN CAR LORS DE L'INTERROGATION SUR LES PRELEVEMENTS ASSOCIE, ON A REPONDU NON
                Return False

            Case 3 'FIN CAR LORS DE L'INTERROGATION SUR LES REPÈRES ASSOCIE, ON A REPONDU NON
                Return False

        End Select

    End Function

    ''' <summary>
    ''' Supprime de l'historique des Mandats les mandats dont l'ID est fourni en paramètre
    ''' </summary>
    Private Sub PurgeHistoriqueMandat(ByVal lstIdMandat As List(Of Object), blnIsB2B As Boolean)

        ' Returns early so no IN () clause with an empty list is built.
        If lstIdMandat.Count = 0 Then
            Exit Sub
        End If
        'Suppression du mandat de l'historique des mandats supprimés
        BaseDeDonnees.ExecuterRequeteManyIndices("DELETE FROM HISTO_MANDAT WHERE ID_MANDAT IN ({0})",
                                                     lstIdMandat, If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, False, False)

    End Sub


    Public Function SDDExistDESTLiesALaBanque(ByVal IdBanque As Integer, ByVal blnIsB2B As Boolean) As Boolean

        Dim strsql As String
        Dim rsDest As DataTable

        rsDest = New DataTable

        strsql = "  SELECT DESTINATAIRE.ID_DEST " &
            " FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE " &
            " WHERE DOMICILIATION_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST " &
            " AND DOMICILIATION_DESTINATAIRE.ID_BANQUE = " & IdBanque & ";"

        rsDest = BaseDeDonnees.RecupererDonneesBase(strsql, If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, -1, Nothing, Nothing)
        ' A failed query counts as "linked", so it blocks the bank deletion rather than allowing
        ' it.
        If rsDest Is Nothing Then
            Return True
        End If
        If rsDest.Rows.Count = 0 Then
            Return False
        End If

        Return True

    End Function

    Public Function SDDSupprimerBanque(blnIsB2B As Boolean, Optional ByVal IdBanqueASupprimer As Integer = -1) As Boolean

        Dim strsql As String

        Dim intIdBanque As Integer

        intIdBanque = gintIdElementSelectionne
        ' -1 means "use the element selected in the search panel".
        If IdBanqueASupprimer <> -1 Then intIdBanque = IdBanqueASupprimer

        'VERIFICATION
        If SDDExistDESTLiesALaBanque(intIdBanque, blnIsB2B) = True Then

            AlerteAfficherMessage(89161, "", "", "")
            Return False

        End If

        Dim WReponse As MsgBoxResult

        WReponse = AlerteAfficherMessage(6416, "", "", "")

        If WReponse = vbYes Then
            'ACTION
            strsql = "DELETE * FROM BANQUE WHERE ID_BANQUE = " & intIdBanque & ";"
            BaseDeDonnees.ExecuterRequete(strsql, If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing)

            RechercheMAJPanelRecherche(False, Nothing, False, True)

        Else
            Return False

        End If

        Return True

    End Function

    Public Sub SDDRemplirComboPays(ByRef objTableCodesPays As DataTable, ByRef cboCodePays1 As ControlUtil.ComboAlphaNum,
                                   Optional ByRef cboCodePays2 As ControlUtil.ComboAlphaNum = Nothing, Optional ByRef blnActiverEventCboSelectChanged As Boolean = False)

        ' Set to False during rebinding so the caller's SelectedIndexChanged handlers can ignore
        ' the events raised by changing DataSource. It is ByRef so the caller sees the change, and
        ' it is set back to True at the end.
        blnActiverEventCboSelectChanged = False

        Dim objData As DataTable
        Dim strSQL As String

        ' --- Lecture de la Base Pays
        strSQL = "SELECT FOR_CODE, FOR_LIBELLE, FOR_LONGUEUR FROM CODE_PAYS ORDER BY FOR_LIBELLE ;"
        objTableCodesPays = Nothing
        objTableCodesPays = BaseDeDonnees.RecupererDonneesBase(strSQL, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        ' --- Combo Pays DEST
        If Not cboCodePays1 Is Nothing Then
            ' DataSource is cleared first so the new table replaces the old binding.
            cboCodePays1.DataSource = Nothing
            cboCodePays1.DataSource = objTableCodesPays
            cboCodePays1.DisplayMember = "FOR_LIBELLE".ToUpper
            cboCodePays1.ValueMember = "FOR_CODE".ToUpper
        End If

        ' --- Combo Pays Bic Input Banque
        ' Perte du pays pour le BIC si on associe un nouveau pays à la banque
        objData = New DataTable
        If Not cboCodePays2 Is Nothing Then
            objData = Nothing
            ' The second combo gets its own copy. If both combos were bound to the same DataTable
            ' on one form, they would share a currency position, and picking a country in one
            ' would change the other.
            objData = objTableCodesPays.Copy
            If Not objData Is Nothing Then
                cboCodePays2.DataSource = Nothing
                cboCodePays2.DataSource = objData
                cboCodePays2.DisplayMember = "FOR_LIBELLE".ToUpper
                cboCodePays2.ValueMember = "FOR_CODE".ToUpper
            End If
        End If

        blnActiverEventCboSelectChanged = True

    End Sub

End Module

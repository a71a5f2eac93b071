' Builds the history report for one SEPAmail remittance, identified by gintIdElementSelectionne,
' and stores it in Rapport. With no special state requested, it loads the remittance's payment
' requests joined to their ultimate debtors, then the ordering party, then the issuing account and
' company. It derives the two sort keys from gstrTriBordereaux. It takes the remittance's summary
' row either from the selected history grid row or from an aggregate query. All of this goes into
' an XR_SMR_Historique report. Any missing piece sets Rapport to Nothing, and a special state
' hands over to one of two other report builders.
Imports System.Data.SqlClient
Imports ClassImpression
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI

Imports System.Drawing.Printing

Partial Module Impression

#Region "EtatsSMR"
    ''' <summary>
    ''' Rapport is the only result: it is either a fully built report or Nothing, and callers must
    ''' treat Nothing as "no report to show".
    ''' </summary>
    Private Sub CreerReportDocumentSMR_HISTORIQUE()
        Dim StrFichierMdb As String = "SE_SMR.accdb"
        ' A Nothing state means the standard history report; the Else branch at the bottom
        ' dispatches the named special states.
        If strEtatSpecial Is Nothing Then

            'Récupération de la ou les DRE liées au ordres de virements
            Dim strSQLAGARDER As String
            Dim DataTOrdre As DataTable
            ' The left join keeps requests that have no matching ultimate debtor. The debtor
            ' columns are re-exposed under _BIS aliases because both tables share column names
            ' such as ID_DEST and ULTDBT_RS. The remittance number is concatenated directly into
            ' the SQL text.
            strSQLAGARDER = " SELECT DEMANDE_REGLEMENT.*,  ULTIMATE_DEBTOR.*,  DEMANDE_REGLEMENT.ID_DEST AS ID_DEST,  " _
                    & "ULTIMATE_DEBTOR.ULTDBT_RS AS NOM_OPERANT_BIS,  DEMANDE_REGLEMENT.ULTDBT_RS AS ULTDBT_RS,  " _
                    & "ULTIMATE_DEBTOR.ULTDBT_AD1 AS ADRESSE1_OPERANT_BIS,  ULTIMATE_DEBTOR.ULTDBT_AD2 AS ADRESSE2_OPERANT_BIS,  " _
                    & "ULTIMATE_DEBTOR.ULTDBT_IDENT AS IDENTIFIANT_OPERANT_BIS  FROM DEMANDE_REGLEMENT LEFT JOIN ULTIMATE_DEBTOR ON  " _
                    & "(ULTIMATE_DEBTOR.ID_DEST = DEMANDE_REGLEMENT.ID_DEST AND DEMANDE_REGLEMENT.ULTDBT_RS = ULTIMATE_DEBTOR.ULTDBT_RS) " _
                    & " WHERE REDRE_NUM = " & gintIdElementSelectionne & ";"

            DataTOrdre = New DataTable

            DataTOrdre = Nothing
            DataTOrdre = BaseDeDonnees.RecupererDonneesBase(strSQLAGARDER, ListeModule.ModuleSEPAmailRUBIS.BDD)
            ' No requests for this remittance means there is nothing to print, so the method stops
            ' with Rapport set to Nothing.
            If DataTOrdre Is Nothing OrElse (Not DataTOrdre Is Nothing AndAlso DataTOrdre.Rows.Count = 0) Then
                Rapport = Nothing
                Exit Sub
            End If

            ' identifiant du donneur d'ordre
            Dim DataTDonneurOrdre As DataTable
            Dim RedreLigne As DataRow
            Dim StrSQLDO As String
            Dim intDosCode As Integer

            Dim drv As DataRowView
            Dim dvfIBAN As DataRowView()
            Dim ordre As DataRow

            'tableau de 2 cases pour le type de tri
            Dim strTabTri(1) As String
            Dim intTabTri(1) As XRColumnSortOrder
            Dim strSort1, strSort2 As String
            Dim blnNouvelleRCT, blnNouvelleDO As Boolean

            Dim NbDRE As Integer

            Dim intDRECount As Integer

            Dim blnEstUnSalaire As Boolean

            Dim IndexEmetteurSelectionne As Integer

            '---------------------------------------------------------------------------------

            Dim myGridView As DevExpress.XtraGrid.Views.Grid.GridView

            myGridView = DatagridRecupererView()
            'récuperation de la ligne sélectionnée de la grille
            RedreLigne = DataGrid1.DataGridRecupererLigneSelectionnee(myGridView)

            ' Récupération du donneur d'ordre
            StrSQLDO = "SELECT REMISE_DRE.DOS_CODE, ULTDEB_RS, ULTDEB_AD1, ULTDEB_AD2, CATEGORY_PURPOSE FROM REMISE_DRE " & " WHERE REMISE_DRE.REDRE_NUM = " & gintIdElementSelectionne & ";"
            DataTDonneurOrdre = New DataTable
            DataTDonneurOrdre = BaseDeDonnees.RecupererDonneesBase(StrSQLDO, ListeModule.ModuleSEPAmailRUBIS.BDD)
            ' Only the first row is read; its DOS_CODE selects the issuing account for the next
            ' query, and the same row later supplies the category purpose and ultimate debtor
            ' fields.
            intDosCode = CInt(DataTDonneurOrdre.Rows(0)("DOS_CODE"))

            ' A null DOS_TYPE defaults to '1', and an empty agency falls back to the account
            ' title. Only emitter numbers registered for application code 'SMR' are joined, so an
            ' account without one yields no row.
            strSQLAGARDER = "SELECT DISTINCTROW SOCIETE.SOC_NOM, SOCIETE.SOC_SIRET, DOMICILIATION_SOCIETE.DOS_IBAN, DOMICILIATION_SOCIETE.DOS_BANQUE, " &
                " IIF(DOMICILIATION_SOCIETE.DOS_TYPE IS NULL, '1', DOMICILIATION_SOCIETE.DOS_TYPE) AS DOS_TYPE2, DOMICILIATION_SOCIETE.DOS_CODEPAYS, " &
                " IIF(DOMICILIATION_SOCIETE.DOS_AGENCE Is NULL OR DOMICILIATION_SOCIETE.DOS_AGENCE = '' , DOMICILIATION_SOCIETE.DOS_INTITULE, DOMICILIATION_SOCIETE.DOS_AGENCE) AS DOS_AGENCE, " &
                "DOMICILIATION_SOCIETE.DOS_DEVISE, DOMICILIATION_SOCIETE.DOS_NUMFAX, NO_EMETTEUR.DOS_EMETTEUR, " &
                " CONTACT.CTC_NOM AS CONTACT, CONTACT.CTC_TEL, CONTACT.CTC_FAX, DOMICILIATION_SOCIETE.DOS_QXBAN " &
                " FROM ((SOCIETE LEFT JOIN CONTACT ON SOCIETE.ID_CONTACT = CONTACT.ID_CONTACT) INNER JOIN DOMICILIATION_SOCIETE ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE) INNER JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE " &
                " WHERE DOMICILIATION_SOCIETE.DOS_CODE =  " & intDosCode & " AND NO_EMETTEUR.APPL_CODE = 'SMR' ;"
            Dim dtTableCompte As New DataTable
            dtTableCompte = BaseDeDonnees.RecupererDonneesBase(strSQLAGARDER, ListeModule.ModuleSociete.BDD)


            'Si RECUPERATION DE LA TABLE DES COMPTES EMETTEUR = RIEN ALORS
            If dtTableCompte Is Nothing OrElse (Not dtTableCompte Is Nothing AndAlso dtTableCompte.Rows.Count = 0) Then
                Rapport = Nothing
                Exit Sub
            End If

            'un tableau à 2 cases pour d'abord un premier tri puis un second tri
            'le premier caractère du paramètre de tri donne la colonne du premier tri
            strSort1 = "DRE_MONTANT"
            ' gstrTriBordereaux is read as four characters: column 1, direction 1, column 2,
            ' direction 2. For each column, "1" gives DRE_RS, "2" gives DRE_EXECUTION and anything
            ' else gives DRE_MONTANT. For example, "1020" sorts by DRE_RS ascending, then
            ' DRE_EXECUTION ascending. The string must be at least four characters long or
            ' Substring throws.
            If gstrTriBordereaux.Substring(0, 1) = "1" Then 'on récupère le type de tri des bordereaux
                strSort1 = "DRE_RS"
            ElseIf gstrTriBordereaux.Substring(0, 1) = "2" Then 'on récupère le type de tri des bordereaux
                strSort1 = "DRE_EXECUTION"
            End If
            strSort2 = "DRE_MONTANT"
            If gstrTriBordereaux.Substring(2, 1) = "1" Then 'on récupère le type de tri des bordereaux
                strSort2 = "DRE_RS"
            ElseIf gstrTriBordereaux.Substring(2, 1) = "2" Then 'on récupère le type de tri des bordereaux
                strSort2 = "DRE_EXECUTION"
            End If
            ' This replaces the two-slot array with the resolved column names, in priority order,
            ' for the report's constructor.
            strTabTri = New String() {strSort1, strSort2}
            'ordre du tri : "0" pour croissant, sinon décroissant
            intTabTri(0) = IIf(gstrTriBordereaux.Substring(1, 1) = "0", XRColumnSortOrder.Ascending, XRColumnSortOrder.Descending)
            intTabTri(1) = IIf(gstrTriBordereaux.Substring(3, 1) = "0", XRColumnSortOrder.Ascending, XRColumnSortOrder.Descending)

            ' The grid row is re-read after the queries, so the branch below sees the current
            ' selection.
            RedreLigne = Nothing

            '---------------------------------------------------------------------------------
            'on récupère la bonne gridview
            myGridView = DatagridRecupererView()
            'récuperation de la ligne sélectionnée de la grille
            RedreLigne = DataGrid1.DataGridRecupererLigneSelectionnee(myGridView)

            'si on ne vient pas de l'historique virement
            If RedreLigne Is Nothing OrElse gstrNoeudSelectionne <> ListeModule.ModuleSEPAmailRUBIS.SMR_HISTORIQUE Then
                'on vérifie qu'il existe bien une grille SCT avant de la manipuler
                If DataGrid1.gcFrame2SCTHistorique Is Nothing _
                           OrElse DataGrid1.gcFrame2SCTHistorique.Parent Is Nothing Then

                    'Création des tabs gérant les virement DRE emis 
                    CreerGrilleSMR_HISTORIQUE()

                End If
                ' The selected node is swapped to the history node only while
                ' DatagridChargerSourceEtDesign runs, so that the history source is loaded. It is
                ' then restored, and the check at the end of the method still sees the original
                ' node.
                If gstrNoeudSelectionne <> ListeModule.ModuleSEPAmailRUBIS.SMR_HISTORIQUE Then
                    Dim strGstrNoeudSelectionneMemo As String = gstrNoeudSelectionne
                    gstrNoeudSelectionne = ListeModule.ModuleSEPAmailRUBIS.SMR_HISTORIQUE
                    'mettre à jour la datagrid DRE (avec les DRE traitées)
                    DatagridChargerSourceEtDesign()
                    gstrNoeudSelectionne = strGstrNoeudSelectionneMemo

                End If

                ' These are reset so that RedreLigne stays Nothing unless the loop below finds a
                ' matching issuing account.
                ordre = Nothing
                RedreLigne = Nothing
                blnNouvelleRCT = False
                intDRECount = 0
                NbDRE = 0
                blnNouvelleDO = False

                ' One row is produced per remittance. For example, three requests of 100, 50 and
                ' 25 give DRE_MONTANT 175 and NB_SCT 3, while FIRST picks the remittance's
                ' single-valued fields. The filter on the selected company restricts the
                ' remittance to that company's requests.
                strSQLAGARDER = "SELECT FIRST(REMISE_DRE.REDRE_NUM) AS REDRE_NUM, FIRST(REMISE_DRE.REDRE_CREATION) AS REDRE_CREATION, " _
                & "FIRST(REMISE_DRE.REDRE_DATE) AS REDRE_DATE, Sum(DEMANDE_REGLEMENT.DRE_MONTANT) AS DRE_MONTANT, COUNT(REMISE_DRE.REDRE_NUM) AS NB_SCT, " _
                & "FIRST(REMISE_DRE.REDRE_REF_ID) AS REDRE_REF_ID, FIRST(REMISE_DRE.DOS_CODE) AS DOS_CODE, FIRST(REMISE_DRE.REDRE_BANQUE) AS REDRE_BANQUE, " _
                & "FIRST(DEMANDE_REGLEMENT.CODE_OPE) AS CODE_OPE, FIRST(REMISE_DRE.CATEGORY_PURPOSE) AS CATEGORY_PURPOSE " _
                & "FROM REMISE_DRE, DEMANDE_REGLEMENT " _
                & "WHERE DEMANDE_REGLEMENT.REDRE_NUM=REMISE_DRE.REDRE_NUM " _
                & "AND REMISE_DRE.REDRE_NUM IS NOT NULL AND DEMANDE_REGLEMENT.SOC_CODE=" & gintSocieteSelectionne _
                & " AND REMISE_DRE.REDRE_NUM = " & gintIdElementSelectionne & " " _
                & "GROUP BY DEMANDE_REGLEMENT.REDRE_NUM " _
                & "ORDER BY FIRST(REMISE_DRE.REDRE_CREATION) ;"

                Dim DataT As DataTable = BaseDeDonnees.RecupererDonneesBase(strSQLAGARDER, ListeModule.ModuleSEPAmailRUBIS.BDD)

                Dim DvTmpDosEm As DataView

                Dim DtTmpDosEm As New DataTable
                ' These are the selected company's accounts. The view is sorted on DOS_CODE
                ' because DataView.Find searches by the sort key.
                strSQLAGARDER = "SELECT DOMICILIATION_SOCIETE.DOS_INTITULE AS DOS_INTITULE, DOMICILIATION_SOCIETE.DOS_IBAN AS DOS_IBAN, DOMICILIATION_SOCIETE.DOS_CODE FROM DOMICILIATION_SOCIETE WHERE DOMICILIATION_SOCIETE.SOC_CODE= " & gintSocieteSelectionne & ";"
                DtTmpDosEm = BaseDeDonnees.RecupererDonneesBase(strSQLAGARDER, ListeModule.ModuleSociete.BDD)

                DvTmpDosEm = New DataView(DtTmpDosEm)
                DvTmpDosEm.Sort = "DOS_CODE"

                'Récupération de certains champs de la TYPE_VIREMENT
                Dim DvTYV As DataView
                ' The view is sorted on TYV_CODE so that FindRows can look up an operation code's
                ' label.
                DvTYV = New DataView(BaseDeDonnees.RecupererDonneesBase("SELECT TYV_CODE, TYV_LIBELLE FROM TYPE_VIREMENT ;", BaseDeDonnees.ListeBDD.BPEURO), "", "TYV_CODE", DataViewRowState.CurrentRows)
                'ajout d'un moyen de trie ("SMR" associé au nom de module) dans la
                'liste des moyens utilisés par le virement si ca n'existe pas
                drv = DvTYV.AddNew
                drv("TYV_CODE") = "SMR"
                drv("TYV_LIBELLE") = "SEPAmail"
                ' EndEdit commits the added row, so a CODE_OPE of "SMR" resolves to "SEPAmail" in
                ' FindRows.
                drv.EndEdit()


                'Pour chaque DRE issu d'un ordre, on charge la datagrid
                For Each ordre In DataT.Rows
                    'Début du chargement de la datagrid :
                    TryCast(DataGrid1.gcFrame2SCTHistorique.DataSource, DataView).Table.BeginLoadData()

                    If Not DtTmpDosEm Is Nothing Then
                        ' Find returns -1 when the remittance's account is not among the company's
                        ' accounts, and then no row is built for it.
                        IndexEmetteurSelectionne = DvTmpDosEm.Find(ordre("DOS_CODE"))
                        If IndexEmetteurSelectionne <> -1 Then
                            'Traitement plus rapide sur les grid view
                            'Collecte des données à charger dans le datagrid
                            RedreLigne = TryCast(DataGrid1.gcFrame2SCTHistorique.DataSource, DataView).Table.NewRow

                            ' This row is what the report later reads for the amount, request
                            ' count, reference, date and operation label.
                            RedreLigne("REDRE_NUM") = ordre("REDRE_NUM")
                            RedreLigne("REDRE_CREATION") = ordre("REDRE_CREATION")
                            RedreLigne("REDRE_DATE") = ordre("REDRE_DATE")
                            ' The summed amount goes through TransformerMontant as text before
                            ' being stored as a Double.
                            RedreLigne("DRE_MONTANT") = CDbl(TransformerMontant(CStr(ordre("DRE_MONTANT"))))
                            RedreLigne("NB_DRE") = ordre("NB_SCT")
                            RedreLigne("REDRE_BANQUE") = ordre("REDRE_BANQUE")

                            If DtTmpDosEm.Rows.Count > 0 Then
                                RedreLigne("DOS_INTITULE") = DvTmpDosEm(IndexEmetteurSelectionne)("DOS_INTITULE")
                                RedreLigne("DRE_IBAN") = DvTmpDosEm(IndexEmetteurSelectionne)("DOS_IBAN")
                            Else
                                RedreLigne("DOS_INTITULE") = ""
                                RedreLigne("DRE_IBAN") = ""
                            End If

                            RedreLigne("REDRE_REF_ID") = ordre("REDRE_REF_ID")

                            ' An operation code that has no label in the view yields an empty
                            ' array, so the column is set to "".
                            dvfIBAN = DvTYV.FindRows(ordre("CODE_OPE"))

                            RedreLigne("CODE_OPE") = If(dvfIBAN.Length > 0, dvfIBAN(0)("TYV_LIBELLE"), "")

                            ' EndLoadData is called before the jump so that each BeginLoadData in
                            ' the loop is balanced.
                            TryCast(DataGrid1.gcFrame2SCTHistorique.DataSource, DataView).Table.EndLoadData()
                            ' The jump leaves the loop at the first remittance row that has a
                            ' known account, keeping RedreLigne set to that row.
                            GoTo PasDeChargementCompteFauxEmetteur
                        End If
                    End If


                    'Alimente la datagrid avec les DRE issues du dossier
                    TryCast(DataGrid1.gcFrame2SCTHistorique.DataSource, DataView).Table.EndLoadData()

                Next

            End If
' This point is reached after the loop, after the jump, or directly when a history row was already
' selected on the history node.
PasDeChargementCompteFauxEmetteur:

            ' RedreLigne is Nothing when no grid row was selected and no remittance row matched an
            ' account, so there is no summary to print.
            If RedreLigne Is Nothing Then
                Rapport = Nothing
                Exit Sub
            End If

            Dim strDateCreationFichier As String = ""
            ' A null execution date leaves the creation date as an empty string rather than
            ' failing in CDate.
            If Not RedreLigne("REDRE_DATE") Is DBNull.Value Then
                strDateCreationFichier = CDate(RedreLigne("REDRE_DATE")).ToShortDateString
            End If

            ' On the loop path this holds the type label set above. On the selected-row path it
            ' holds whatever the grid row carries.
            Dim strCodeOperation As String = CStr(RedreLigne("CODE_OPE"))

            Dim strCategoryPurposeSMR As String = String.Empty
            blnEstUnSalaire = False
            ' Without a category purpose the string stays empty, so the salary check below is
            ' false.
            If Not IsEmpty(DataTDonneurOrdre.Rows(0)("CATEGORY_PURPOSE")) Then
                strCategoryPurposeSMR = CStr(DataTDonneurOrdre.Rows(0)("CATEGORY_PURPOSE"))
            End If
            'Si les virements de salaire ne sont pas autorisés pour le profil connecté
            'et que la DRE est un salaire alors le montant est masqué
            If Not isProfilAutoriseVisuVirementsSalaire() AndAlso strCategoryPurposeSMR = "SALA" Then
                blnEstUnSalaire = True
            End If

            ' Each nullable column becomes "" before CStr, so DBNull never reaches the
            ' constructor. The IBAN is formatted according to the account type and country code. A
            ' null total prints as FormaterMontant(0). The sort arrays set the order of the
            ' request lines.
            Rapport = New XR_SMR_Historique(CStr(IIf(DataTDonneurOrdre.Rows(0)("CATEGORY_PURPOSE") Is DBNull.Value, "", DataTDonneurOrdre.Rows(0)("CATEGORY_PURPOSE"))),
                                            DataTOrdre, CStr(IIf(DataTDonneurOrdre.Rows(0)("ULTDEB_RS") Is DBNull.Value, "", DataTDonneurOrdre.Rows(0)("ULTDEB_RS"))), CStr(IIf(DataTDonneurOrdre.Rows(0)("ULTDEB_AD1") Is DBNull.Value, "", DataTDonneurOrdre.Rows(0)("ULTDEB_AD1"))), CStr(IIf(DataTDonneurOrdre.Rows(0)("ULTDEB_AD2") Is DBNull.Value, "", DataTDonneurOrdre.Rows(0)("ULTDEB_AD2"))),
                                            CStr(IIf(dtTableCompte.Rows(0)("SOC_NOM") Is DBNull.Value, "", dtTableCompte.Rows(0)("SOC_NOM"))), CStr(IIf(dtTableCompte.Rows(0)("SOC_SIRET") Is DBNull.Value, "", dtTableCompte.Rows(0)("SOC_SIRET"))),
                                            CStr(IIf(dtTableCompte.Rows(0)("DOS_AGENCE") Is DBNull.Value, "", dtTableCompte.Rows(0)("DOS_AGENCE"))), CStr(IIf(dtTableCompte.Rows(0)("DOS_IBAN") Is DBNull.Value, "", GeneralFormaterIbanBban(dtTableCompte.Rows(0)("DOS_IBAN"), dtTableCompte.Rows(0)("DOS_TYPE2"), dtTableCompte.Rows(0)("DOS_CODEPAYS")))),
                                            CStr(IIf(dtTableCompte.Rows(0)("DOS_QXBAN") Is DBNull.Value, "", dtTableCompte.Rows(0)("DOS_QXBAN"))),
                                            CStr(IIf(dtTableCompte.Rows(0)("DOS_NUMFAX") Is DBNull.Value, "", dtTableCompte.Rows(0)("DOS_NUMFAX"))), CStr(IIf(dtTableCompte.Rows(0)("DOS_EMETTEUR") Is DBNull.Value, "", dtTableCompte.Rows(0)("DOS_EMETTEUR"))),
                                            CStr(IIf(dtTableCompte.Rows(0)("CONTACT") Is DBNull.Value, "", dtTableCompte.Rows(0)("CONTACT"))), CStr(IIf(dtTableCompte.Rows(0)("CTC_TEL") Is DBNull.Value, "", dtTableCompte.Rows(0)("CTC_TEL"))), CStr(IIf(dtTableCompte.Rows(0)("CTC_FAX") Is DBNull.Value, "", dtTableCompte.Rows(0)("CTC_FAX"))),
                                            CStr(IIf(dtTableCompte.Rows(0)("DOS_BANQUE") Is DBNull.Value, "", dtTableCompte.Rows(0)("DOS_BANQUE"))), CStr(IIf(dtTableCompte.Rows(0)("DOS_DEVISE") Is DBNull.Value, "", dtTableCompte.Rows(0)("DOS_DEVISE"))),
                                            CStr(IIf(RedreLigne("DRE_MONTANT") Is DBNull.Value, FormaterMontant(0), FormaterMontant(RedreLigne("DRE_MONTANT")))),
                CStr(gintMediaUtilise), CStr(IIf(RedreLigne("NB_DRE") Is DBNull.Value, "", RedreLigne("NB_DRE"))),
                CStr(IIf(RedreLigne("REDRE_REF_ID") Is DBNull.Value, "", RedreLigne("REDRE_REF_ID"))), strDateCreationFichier,
                                            strCodeOperation, strTabTri, intTabTri, blnEstUnSalaire)


            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False 'Pour ne pas proposer la fenêtre d'export
            ' Exports from the preview go straight to a save-file dialog.
            Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            ' When the report was opened from another node, the search panel is refreshed after
            ' the history grid has been loaded.
            If gstrNoeudSelectionne <> ListeModule.ModuleSEPAmailRUBIS.SMR_HISTORIQUE Then
                RechercheMAJPanelRecherche(False, Nothing, False, True)
            End If


        Else

            ' Any other value matches no Case, so Rapport is left as it was before this call.
            Select Case strEtatSpecial
                Case "SMRAExecution"
                    CreerReportDocumentSMR_ARRIVANT_A_EXECUTION()
                Case "SMRAutoEcheance"
                    CreerReportDocumentSMR_AUTO_ARRIVANT_A_EXECUTION()
            End Select

        End If

    End Sub
#End Region
End Module

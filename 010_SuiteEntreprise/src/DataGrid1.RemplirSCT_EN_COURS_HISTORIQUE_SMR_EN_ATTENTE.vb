Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule
Imports System.Math
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports DevExpress.Utils
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit
Imports System.Drawing
Imports DevExpress.XtraGrid.Columns
Imports System.Data.DataRowState
Partial Module DataGrid1


#Region "Declaration des grilles (GridControl and GridView : gcFrameXLIn et gvFrameXLIn) "




    'Datagrid Frame "Remise de virements (SCT) en cours" et ses enfants




#End Region
    'Variable commune aux grilles de la frame courante


#Region "Gestion du datagrid :  Chargement, Rafraichissement et Détail"

    Friend Sub DatagridRemplirRafraichirDatagridSCT_EN_COURS(Optional ByVal strRequeteSQL As String = Nothing)

        'Traiter différent;est le ch argement par requete SQL
        Dim blnTrtChargementParRequete As Boolean = False

        'Variable commune aux grilles de la frame courante
        Dim NewRow As DataRow
        Dim strMessage As String
        Dim dblRecap() As Double = {0, 0}
        Dim intNbLignesIgnorees As Integer = 0

        Dim intPositionFocus As Integer = 0
        Dim intPositionFocusCur As Integer
        Dim blnPositionFocusOK As Boolean = False

        'Charger la DataTabe selon la requete donnée en paramètre
        If strRequeteSQL <> Nothing Then
            ' Visual Basic compares a string with Nothing as if it were empty, so an empty query
            ' also takes the Else branch.
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModuleSEPACreditTransfert.BDD) 'en_cours
        Else
            ' With no query the shared table is emptied and the loop adds nothing. Rows already in
            ' the grid's own table are not removed here.
            DataTableGrid.BeginLoadData()
            DataTableGrid.Clear()
            DataTableGrid.EndLoadData()
        End If

        Dim tableLigneTemp As DataTable

        'Si la récupération à retourner qlq chose 
        If (DataTableGrid IsNot Nothing) Then

            'Debut chargement
            DirectCast(gcFrame2SCTEncours.DataSource, DataView).Table.BeginLoadData()
            ' Stays True until EndLoadData at 135 has run.
            blnGrilleEnCoursDeChargement = True

            'Si le profil en cours ne permet pas de voir les virement de type Salaire, alors
            'Ecarter ces virements de la liste affichée dans la grille à l'utilisateur
            If Not isProfilAutoriseVisuVirementsSalaire() Then
                tableLigneTemp = DataTableGrid.Clone
                For Each rowTemp As DataRow In DataTableGrid.Rows
                    Dim strType As String = TransformeCStr(rowTemp("CATEGORY_PURPOSE"))
                    ' Only a "SALA" row is skipped, whatever its remittance number, as in the
                    ' other grids: (5, "SUPP"), (0, "") and (0, "SUPP") are kept, (5, "SALA") is not.
                    If strType = "SALA" Then Continue For
                    tableLigneTemp.ImportRow(rowTemp)
                Next
                ' From here the shared DataTableGrid holds only the filtered copy. Clone copies
                ' the schema only, and ImportRow copies each kept row's values.
                DataTableGrid = tableLigneTemp
            End If


            For Each row As DataRow In DataTableGrid.Rows
                'Remplir les données dans le datasource

                NewRow = DirectCast(gcFrame2SCTEncours.DataSource, DataView).Table.NewRow

                'Charger le groupe de données de la ligne courante dans datasource(newRow)
                NewRow("CT_NUM") = row.Item("CT_NUM")
                NewRow("CT_EXECUTION") = row.Item("CT_EXECUTION")
                NewRow("CT_MONTANT") = CDbl(TransformerMontant(CStr(row.Item("CT_MONTANT")), True, 2))
                NewRow("CT_REPERE") = row.Item("CT_REPERE")
                NewRow("BENEF_CODE") = row.Item("BENEF_CODE")
                NewRow("CT_RS") = row.Item("CT_RS")
                NewRow("CT_REF_ID") = row.Item("CT_REF_ID")
                NewRow("CT_RI") = row.Item("CT_RI")

                'Ajouter les données à la grille qsi le virement n'est pas un virement de salaire
                If Not row("CT_REPERE").ToString.ToUpper.StartsWith("SALAIRE") OrElse isProfilAutoriseVisuVirementsSalaire() Then
                    ' A row is added unless CT_REPERE starts with "SALAIRE" (compared in upper
                    ' case) and the profile may not see salary payments. This is a second filter
                    ' on top of the CATEGORY_PURPOSE filter above.
                    DirectCast(gcFrame2SCTEncours.DataSource, DataView).Table.Rows.Add(NewRow)

                    'Incrémenter le nombre de ligne chargée
                    dblRecap(0) = dblRecap(0) + 1
                    ' The total sums the raw CT_MONTANT, not the rounded value stored in the row.
                    dblRecap(1) = dblRecap(1) + CDbl(row.Item("CT_MONTANT")) 'Recap Montant
                End If


                'Tester si la ligne est celle à sélectionner , si elle l'a été , sauvegarder sa position  
                If CInt(NewRow("CT_NUM")) = gintIdElementSelectionne Then
                    ' IndexOf gives -1 when the row was not added at 123, yet the flag is still
                    ' set. The index is a position in the data source; GetRowHandle turns it into
                    ' the view's row handle, which differs once the view is sorted or filtered.
                    intPositionFocus = DirectCast(gcFrame2SCTEncours.DataSource, DataView).Table.Rows.IndexOf(NewRow)
                    blnPositionFocusOK = True
                End If

            Next

            DirectCast(gcFrame2SCTEncours.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False

        End If

        'Masquage/Affichage du controle propriétaire de la grille 
        If DirectCast(gcFrame2SCTEncours.DataSource, DataView).Table.Rows.Count = 0 Then

            'Display Message: table vide 
            DataGridAfficherPanelAucunElements(True, gcFrame2SCTEncours, "Aucun élément sélectionné.")


            ' -1 means no previous selection, so the next fill focuses the top row.
            gintIdElementSelectionne = -1

            strMessage = Traduire("Aucun élément sélectionné.")

            'Changer le texte de la barre d'état 
            StatusBarChangerTexte(strMessage, Brushes.Red)

            ' Leaving here skips the status totals and DetailMAJDetail, so the detail is not
            ' refreshed for an empty grid.
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2SCTEncours, "Aucun élément sélectionné.")
        End If

        'Message:Aucune ligne n'est sélectionnés 
        If blnTrtChargementParRequete Then


            strMessage = Traduire("Aucun élément sélectionné.")
            StatusBarChangerTexte(strMessage, Brushes.Red)
            Exit Sub
        End If

        'sélectionner la ligne 
        If gintIdElementSelectionne = -1 Then

            'Charger la grille avec la premiere ligne sélectionner
            DataGridSelectionnerPremiereLigneVisible(gvFrame2SCTEncours)

        ElseIf blnPositionFocusOK Then

            'Charger la grille avec l'élément précédemment sélectionner
            gvFrame2SCTEncours.FocusedRowHandle = gvFrame2SCTEncours.GetRowHandle(intPositionFocus)
            gvFrame2SCTEncours.SelectRow(gvFrame2SCTEncours.GetRowHandle(intPositionFocus))

        End If

        'Reccuperer l'id de  l'élément "focus" (sélectionné) 
        gintIdElementSelectionne = gvFrame2SCTEncours.GetFocusedRowCellValue("CT_NUM")


        ' For example, amounts of 100, 250.5 and 49.5 give "3 … 400 EUR." once formatted.
        strMessage = CStr(dblRecap(0)) & " " & Traduire("virement(s) SEPA sélectionné(s) pour un montant total de") & " " & FormaterMontant(CStr(dblRecap(1))) & " EUR. "
        If gblnAfficherEquivalent Then
            ' The franc equivalent is the euro total multiplied by ValeurEuro, added only when
            ' gblnAfficherEquivalent is set.
            strMessage = strMessage & Traduire("Equivalent à") & " " & FormaterMontant(dblRecap(1) * ValeurEuro) & " FRF."

        End If

        StatusBarChangerTexte(strMessage, Brushes.Black)

        'MISE à JOUR DU DETAIL
        DetailMAJDetail()

    End Sub


    ''' <summary>
    ''' Remplissage du datatable et Rafraichir le contenu du datagrid au niveau du datasource
    ''' </summary>
    ''' <strRequeteSQL>Requete SQL utilisée pour remplir DatatableGrid</strRequeteSQL>
    ''' <remarks></remarks>
    Friend Sub DatagridRemplirRafraichirDatagridSCT_HISTORIQUE(Optional ByVal strRequeteSQL As String = Nothing)

        'Traiter différent;est le chargement par requete SQL
        Dim blnTrtChargementParRequete As Boolean = False

        'variable recevant un DataRow d'un datatable 
        Dim NewRow As DataRow
        Dim row As DataRow = Nothing

        'declaration variable commune a toute les grille 
        Dim strMessage As String

        'Variable recevant le journal 
        Dim str As String = ""

        'Variable qui recevant le nombre d'element propre de la grille
        Dim intNbLignesIgnorees As Integer = 0

        'Variables qui comptent la position de l'élement sélectionner avant le rafraichissement
        Dim intPositionFocus As Integer = 0
        'recuperer Les données de la base 

        Dim blnPositionFocusOK As Boolean = False

        If strRequeteSQL = Nothing Then

            'Initialisation de la liste de toute les rémises et de tout leurs comptes 
            str = "SELECT FIRST(REMISE_CT.RECT_NUM) AS RECT_NUM, " &
                  "FIRST(REMISE_CT.RECT_CREATION) AS RECT_CREATION, " &
                  "FIRST(REMISE_CT.RECT_DATE) AS RECT_DATE, " &
                  "Sum(CREDIT_TRANSFERT.CT_MONTANT) AS CT_MONTANT, " &
                  "COUNT(REMISE_CT.RECT_NUM) AS NB_SCT, " &
                  "FIRST(REMISE_CT.RECT_REF_ID) AS RECT_REF_ID, " &
                  "FIRST(REMISE_CT.DOS_CODE) AS DOS_CODE, " &
                  "FIRST(REMISE_CT.RECT_BANQUE) AS RECT_BANQUE, " &
                  "FIRST(REMISE_CT.CATEGORY_PURPOSE) AS CATEGORY_PURPOSE, " &
                  "FIRST(REMISE_CT.HIGH_PRIORITY) AS HIGH_PRIORITY, " &
                  "FIRST(CREDIT_TRANSFERT.CODE_OPE) AS CODE_OPE " &
                  "FROM REMISE_CT, CREDIT_TRANSFERT " &
                  "WHERE CREDIT_TRANSFERT.RECT_NUM=REMISE_CT.RECT_NUM " &
                  "AND REMISE_CT.RECT_NUM IS NOT NULL " &
                  "AND CREDIT_TRANSFERT.SOC_CODE=" & gintSocieteSelectionne
            str = str & " GROUP BY CREDIT_TRANSFERT.RECT_NUM ORDER BY FIRST(REMISE_CT.RECT_CREATION);"

        End If


        If strRequeteSQL = Nothing Then
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(str, ModuleSEPACreditTransfert.BDD) 'Ajouter informations sur nombre de SCT par remise 
        Else
            ' A caller's query must return the same column names as the default query (DOS_CODE,
            ' NB_SCT, CODE_OPE, CATEGORY_PURPOSE, HIGH_PRIORITY, RECT_REF_ID), or copying a row
            ' fails.
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModuleSEPACreditTransfert.BDD)  'en_cours
        End If


        'Récuperer les informations du compte 
        Dim DataTableInfoCompte As New DataTable


        ' Accounts come from a separate base (ModuleSociete.BDD) and are matched to batches in
        ' memory by DOS_CODE.
        str = "SELECT DOMICILIATION_SOCIETE.DOS_INTITULE AS DOS_INTITULE, " &
              "DOMICILIATION_SOCIETE.DOS_IBAN AS DOS_IBAN, " &
              "DOMICILIATION_SOCIETE.DOS_CODE FROM DOMICILIATION_SOCIETE " &
              "WHERE DOMICILIATION_SOCIETE.SOC_CODE= " & gintSocieteSelectionne & ";"
        DataTableInfoCompte = BaseDeDonnees.RecupererDonneesBase(str, ModuleSociete.BDD)


        Dim viewDOS_CODE As New DataView(DataTableInfoCompte)
        ' The view must be sorted on DOS_CODE for Find below. A batch whose DOS_CODE has no
        ' matching account gives -1 and is left out of the grid.
        viewDOS_CODE.Sort = "DOS_CODE"
        'Récuperer le libeller du type de virement 

        'Important : tableau TYPE_VIREMENT en deux versions

        Dim DosInVir As New DataView(BaseDeDonnees.RecupererDonneesBase("SELECT TYV_CODE, TYV_LIBELLE FROM TYPE_VIREMENT ;", BaseDeDonnees.ListeBDD.BPEURO), "", "TYV_CODE", DataViewRowState.CurrentRows)

        ' DataViewRowState.CurrentRows includes added rows, so this extra "SCT" row is found by
        ' FindRows. A CODE_OPE of "SCT" then shows "Virement SEPA".
        Dim rowViewAdded As DataRowView = DosInVir.AddNew()
        rowViewAdded.Item("TYV_CODE") = "SCT"
        rowViewAdded.Item("TYV_LIBELLE") = "Virement SEPA"
        rowViewAdded.EndEdit()
        If (DataTableGrid IsNot Nothing) Then
            For Each row In DataTableGrid.Rows

                'Debut chargement
                DirectCast(gcFrame2SCTHistorique.DataSource, DataView).Table.BeginLoadData()
                blnGrilleEnCoursDeChargement = True

                If DataTableInfoCompte IsNot Nothing Then

                    Dim intposition As Integer = viewDOS_CODE.Find(row("DOS_CODE"))
                    If intposition <> -1 Then

                        'Remplir les données dans le datasource 
                        NewRow = DirectCast(gcFrame2SCTHistorique.DataSource, DataView).Table.NewRow()

                        'Charger le groupe de données de la ligne courante dans datasource(newRow)
                        NewRow("RECT_NUM") = row.Item("RECT_NUM")
                        NewRow("RECT_CREATION") = row.Item("RECT_CREATION")
                        NewRow("RECT_DATE") = row.Item("RECT_DATE")

                        'Montant total 
                        NewRow("CT_MONTANT") = Math.Round(TransformeCDec(row.Item("CT_MONTANT")), 2)

                        NewRow("NB_SCT") = row.Item("NB_SCT")
                        NewRow("RECT_BANQUE") = row.Item("RECT_BANQUE")

                        'information complémentaire concernant les comptes  
                        If DataTableInfoCompte.Rows.Count > 0 Then
                            NewRow("DOS_INTITULE") = viewDOS_CODE.Item(intposition)("DOS_INTITULE")
                            NewRow("CT_IBAN") = viewDOS_CODE.Item(intposition)("DOS_IBAN")
                        Else
                            NewRow("DOS_INTITULE") = ""
                            NewRow("CT_IBAN") = ""
                        End If

                        NewRow("RECT_REF_ID") = row.Item("RECT_REF_ID")

                        'Affectation Type de virment 
                        Dim myTyV_pos() As DataRowView = DosInVir.FindRows(row.Item("CODE_OPE"))
                        ' An unknown CODE_OPE shows an empty label.
                        NewRow("CODE_OPE") = If(myTyV_pos.Length > 0, myTyV_pos(0)("TYV_LIBELLE"), "")

                        'afficher en Histo que les remise de virement de non salaire 

                        If Not IsEmpty(row.Item("CATEGORY_PURPOSE"), True) Then
                            ' Salary batches are skipped after NewRow is filled but before it is
                            ' added, so the detached NewRow is simply discarded. The category test
                            ' is exact and case-sensitive.
                            If row("CATEGORY_PURPOSE").ToString = "SALA" AndAlso Not isProfilAutoriseVisuVirementsSalaire() Then Continue For
                        End If

                        ' Here RECT_REF_ID only has to contain "SALAIRE" anywhere, in any case,
                        ' unlike the StartsWith test on CT_REPERE in the transfers in progress.
                        If row("RECT_REF_ID").ToString.ToUpper.Contains("SALAIRE") AndAlso Not isProfilAutoriseVisuVirementsSalaire() Then Continue For

                        ' Stored as the code followed by its translated label in parentheses, or
                        ' empty when CATEGORY_PURPOSE is null or empty.
                        NewRow("CATEGORY_PURPOSE") = If(IsEmpty(row.Item("CATEGORY_PURPOSE"), True), _
                                 "", _
                                 String.Format("{0} - ({1})", row.Item("CATEGORY_PURPOSE"), General.TraduireCategoryPurpose(CStr(row.Item("CATEGORY_PURPOSE")))))


                        Dim blnHighPriority As Boolean
                        blnHighPriority = TransformeCBool(row.Item("HIGH_PRIORITY"))
                        If blnHighPriority = True Then
                            ' The grid shows text, not the boolean: "Elevée" or "Normale".
                            NewRow("HIGH_PRIORITY") = "Elevée"
                        Else
                            NewRow("HIGH_PRIORITY") = "Normale"
                        End If

                        'si le virement n'est pas un virement de type salaire

                        DirectCast(gcFrame2SCTHistorique.DataSource, DataView).Table.Rows.Add(NewRow)

                        If CInt(NewRow("RECT_NUM")) = gintIdElementSelectionne Then
                            intPositionFocus = DirectCast(gcFrame2SCTHistorique.DataSource, DataView).Table.Rows.IndexOf(NewRow)
                            blnPositionFocusOK = True
                        End If

                    End If

                End If
            Next

            DirectCast(gcFrame2SCTHistorique.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        'Test si la grille contient des données 
        If DirectCast(gcFrame2SCTHistorique.DataSource, DataView).Table.Rows.Count = 0 Then
            'Display Message: table vide 
            DataGridAfficherPanelAucunElements(True, gcFrame2SCTHistorique, "Aucun élément sélectionné.")
            gintIdElementSelectionne = -1
            strMessage = Traduire("Aucun élément sélectionné.")

            'Changer le texte de la barre d'état 
            StatusBarChangerTexte(strMessage, Brushes.Red)

            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2SCTHistorique, "Aucun élément sélectionné.")
        End If

        'Message:Aucune ligne n'est sélectionnés 
        If blnTrtChargementParRequete Then

            strMessage = Traduire("Aucun élément sélectionné.")
            StatusBarChangerTexte(strMessage, Brushes.Red)
            Exit Sub
        End If

        'Si l'Id de l'élement sélectionner est egale à -1 c'est le debut du chargement de la grille 
        If gintIdElementSelectionne = -1 Then    'pas de sélection
            'sélectionner la ligne 

            'Charger la grille avec la premiere ligne sélectionner
            DataGridSelectionnerPremiereLigneVisible(gvFrame2SCTHistorique)

        ElseIf blnPositionFocusOK Then


            'Charger la grille avec l'élément précédemment sélectionner
            gvFrame2SCTHistorique.FocusedRowHandle = gvFrame2SCTHistorique.GetRowHandle(intPositionFocus)
            gvFrame2SCTHistorique.SelectRow(gvFrame2SCTHistorique.GetRowHandle(intPositionFocus))

        End If

        'Reccupérer Id de l'élement sélectionner 
        gintIdElementSelectionne = gvFrame2SCTHistorique.GetFocusedRowCellValue("RECT_NUM")
        ' This counts the batches loaded in the grid's table.
        strMessage = DirectCast(gcFrame2SCTHistorique.DataSource, DataView).Table.Rows.Count.ToString() & " " & Traduire("remise(s) historisée(s).")


        'Changer le texte de la barre d'état 
        StatusBarChangerTexte(strMessage, Brushes.Black)

        'MISE à JOUR DU DETAIL
        DetailMAJDetail()

    End Sub

    ''' <summary>
    ''' Remplissage du datatable et Rafraichir le contenu du datagrid au niveau du datasource
    ''' </summary>
    ''' <strRequeteSQL>Requete SQL utilisée pour remplir DatatableGrid</strRequeteSQL>
    ''' <remarks></remarks>
    Friend Sub DatagridRemplirRafraichirDatagridSMR_EN_ATTENTE(Optional ByVal strRequeteSQL As String = Nothing)
        'Traiter différent;est le chargement par requete SQL
        Dim blnTrtChargementParRequete As Boolean = False

        'variable recevant un DataRow d'un datatable 
        Dim NewRow As DataRow
        Dim row As DataRow = Nothing

        'declaration variable commune a toute les grille 
        Dim strMessage As String

        'Variable recevant le journal 
        Dim str As String = ""

        'Variable qui recevant le nombre d'element propre de la grille
        Dim intNbLignesIgnorees As Integer = 0

        'Variables qui comptent la position de l'élement sélectionner avant le rafraichissement
        Dim intPositionFocus As Integer = 0
        'recuperer Les données de la base 

        Dim blnPositionFocusOK As Boolean = False
        Dim dblRecap() As Double = {0, 0}


        'Initialisation de la liste de toute les rémises et de tout leurs comptes 
        If strRequeteSQL = Nothing Then
            ' Pending requests are those with a null REDRE_NUM, limited to the selected company.
            str = "SELECT * FROM DEMANDE_REGLEMENT WHERE DEMANDE_REGLEMENT.REDRE_NUM IS NULL AND DEMANDE_REGLEMENT.SOC_CODE=" & gintSocieteSelectionne & ";"

        End If


        If strRequeteSQL = Nothing Then
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(str, ModuleSEPAmailRUBIS.BDD)
        Else
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModuleSEPAmailRUBIS.BDD) 'en_cours
        End If


        If (DataTableGrid IsNot Nothing) Then

            DirectCast(gcFrame2SMREnAttente.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True

            For Each row In DataTableGrid.Rows


                'Remplir les données dans le datasource 
                NewRow = DirectCast(gcFrame2SMREnAttente.DataSource, DataView).Table.NewRow()

                'Incrémenter le nombre de ligne chargée 
                dblRecap(0) = dblRecap(0) + 1

                'Charger le groupe de données de la ligne courante dans datasource(newRow)
                NewRow("DRE_NUM") = row.Item("DRE_NUM")
                NewRow("IMAGE") = 0

                NewRow("DEST_CODE") = row.Item("DEST_CODE")
                NewRow("DRE_RS") = row.Item("DRE_RS")
                NewRow("DRE_MONTANT") = CDbl(TransformerMontant(CStr(row.Item("DRE_MONTANT")), True, 2))


                ' As in the transfers in progress, the total sums the raw DRE_MONTANT, while the
                ' grid shows the value rounded to 2 decimals.
                dblRecap(1) = dblRecap(1) + CDbl(row.Item("DRE_MONTANT")) 'Recap Montant 

                NewRow("DRE_EXECUTION") = row.Item("DRE_EXECUTION")
                NewRow("DRE_BQE_NOM") = row.Item("DRE_BQE_NOM")
                NewRow("DRE_REF_ID") = row.Item("DRE_REF_ID")
                NewRow("DRE_AGENCE") = row.Item("DRE_AGENCE")

                ' The formatted IBAN is kept next to the raw DRE_IBAN, which is still stored for
                ' later use.
                NewRow("DRE_IBAN_FORMAT") = GeneralFormaterIbanBban(CStr(row("DRE_IBAN")), 1, "FR")
                NewRow("DRE_IBAN") = row("DRE_IBAN")
                NewRow("DRE_QXBAN") = row("DRE_QXBAN")
                ' With no QXBAN, DRE_QXBAN_FORMAT keeps the column's default value.
                If Not IsEmpty(row.Item("DRE_QXBAN"), True) Then
                    NewRow("DRE_QXBAN_FORMAT") = GeneralFormaterQXBAN(CStr(row("DRE_QXBAN")), "FR")

                End If
                NewRow("DRE_DEST_CODEPAYS") = row.Item("DRE_DEST_CODEPAYS")

                NewRow("DRE_BQE_BIC") = row.Item("DRE_BQE_BIC")

                NewRow("DRE_BQE_CODEPAYS") = row.Item("DRE_BQE_CODEPAYS")

                NewRow("DRE_AD1") = row.Item("DRE_AD1")
                NewRow("DRE_AD2") = row.Item("DRE_AD2")

                ' A null DRE_REPERE becomes an empty string.
                NewRow("DRE_REPERE") = IIf(row("DRE_REPERE") Is System.DBNull.Value, "", row.Item("DRE_REPERE"))
                NewRow("DRE_RI") = row.Item("DRE_RI")
                NewRow("DRE_ECO") = row.Item("DRE_ECO")

                NewRow("DRE_CODEPAYS_BDF") = row.Item("DRE_CODEPAYS_BDF")
                NewRow("DRE_DEST_REF") = row.Item("DRE_DEST_REF")


                'SEPA
                If Not IsEmpty(row.Item("ID_PIECE_JOINTE"), True) Then
                    ' 1 or 0 marks an attachment; its id is copied only when one exists.
                    NewRow("DRE_PIECE_JOINTE") = 1
                    NewRow("DRE_ID_PIECE_JOINTE") = row.Item("ID_PIECE_JOINTE")
                Else
                    NewRow("DRE_PIECE_JOINTE") = 0
                End If

                'MODIF_MONTANT_ACCEPTEE
                NewRow("MODIF_MONTANT_ACCEPTEE") = row.Item("MODIF_MONTANT_ACCEPTEE")

                'PAIEMENT_IMMEDIAT

                NewRow("PAIEMENT_IMMEDIAT") = row.Item("PAIEMENT_IMMEDIAT")

                'DRE_EXPIRATION

                If Not IsEmpty(row.Item("DRE_EXPIRATION"), True) Then
                    ' With no expiration, the column keeps its default value.
                    NewRow("DRE_EXPIRATION") = row.Item("DRE_EXPIRATION")
                End If

                'Ajouter NewRow au DataSource de la grille
                DirectCast(gcFrame2SMREnAttente.DataSource, DataView).Table.Rows.Add(NewRow)

                'Tester si la ligne est celle à sélectionner , si elle l'a été , sauvegarder sa position 
                If CInt(NewRow("DRE_NUM")) = gintIdElementSelectionne Then
                    intPositionFocus = DirectCast(gcFrame2SMREnAttente.DataSource, DataView).Table.Rows.IndexOf(NewRow)
                    blnPositionFocusOK = True
                End If
            Next

            DirectCast(gcFrame2SMREnAttente.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False

        End If

        'Test si la grille contient des données 
        If DirectCast(gcFrame2SMREnAttente.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2SMREnAttente, "Aucun élément sélectionné.")
            ' Resetting to -1 makes the next fill select the top row.
            gintIdElementSelectionne = -1
            strMessage = Traduire("Aucun élément sélectionné.")

            'Changer le texte de la barre d'état 
            StatusBarChangerTexte(strMessage, Brushes.Red)

            Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", False)
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2SMREnAttente, "Aucun élément sélectionné.")
        End If


        'Message:Aucune ligne n'est sélectionnés
        If blnTrtChargementParRequete Then
            strMessage = Traduire("Aucun élément sélectionné.")
            StatusBarChangerTexte(strMessage, Brushes.Red)
            ' PREPARER_REMISE is disabled on this path and enabled at 597 after a normal
            ' fill. When the grid is empty the method also disables it before exiting.
            Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", False)
            Exit Sub
        End If


        'sélectionner la ligne 
        If gintIdElementSelectionne = -1 Then    'pas de sélection
            'Charger la grille avec la premiere ligne sélectionner
            DataGridSelectionnerPremiereLigneVisible(gvFrame2SMREnAttente)
        ElseIf blnPositionFocusOK Then
            'Charger la grille avec l'élément précédemment sélectionner
            gvFrame2SMREnAttente.FocusedRowHandle = gvFrame2SMREnAttente.GetRowHandle(intPositionFocus)
            gvFrame2SMREnAttente.SelectRow(gvFrame2SMREnAttente.GetRowHandle(intPositionFocus))
        End If

        'Reccuperer l'id  de l'élement en focus
        gintIdElementSelectionne = gvFrame2SMREnAttente.GetFocusedRowCellValue("DRE_NUM")
        strMessage = CStr(dblRecap(0)) & " " & Traduire("demande(s) de règlement sélectionnée(s) pour un montant total de ") & " " & FormaterMontant(CStr(dblRecap(1))) & " EUR. "
        If gblnAfficherEquivalent Then
            strMessage = strMessage & Traduire("Equivalent à") & " " & FormaterMontant(dblRecap(1) * ValeurEuro) & " FRF."

        End If


        'Changer le texte de la barre d'état 
        StatusBarChangerTexte(strMessage, Brushes.Black)

        Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", True)

        'MISE à JOUR DU DETAIL
        DetailMAJDetail()

    End Sub


#End Region

End Module

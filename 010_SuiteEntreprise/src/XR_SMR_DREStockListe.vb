' Prints a list of payment requests grouped by the column the caller sorts on, with a subtotal for
' each group and grand totals at the end. The constructor wraps the caller's table in a sorted
' DataView. The report-level BeforePrint then counts the groups and repeats the Detail band that
' many times. Each Detail pass finds the next group and selects its rows, and the DetailListe band
' prints those rows one by one from the view. The three handlers share position counters, which
' are reset at the start of each print and must advance in step with the band order.
Imports TurboDLL.General
Public Class XR_SMR_DREStockListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''Déclaration des variables pour le passage des informations/paramètres entre le formulaire appelant et l'Etat
    ''================================================================================================================
    Dim viewDataView As DataView = Nothing
    ''' <summary>
    ''' Company name, shown after the translated "Société :" label.
    ''' </summary>
    Dim strNomSoc As String = ""
    Dim strEquivalent As String = ""
    ''' <summary>
    ''' Search value: its wording picks the lblRecherche sentence, and the search header shows only
    ''' when it is not empty.
    ''' </summary>
    Dim strRecherche As String = ""
    ''' <summary>
    ''' Column name used as the grouping key and to choose the sort and subtotal wording.
    ''' </summary>
    Dim strTri As String = ""
    ''' <summary>
    ''' Sort order text, shown as passed in the sort description.
    ''' </summary>
    Dim strOrdreTri As String = ""

    ''Initialisation des formules pour les totaux calculés
    ''====================================================
    ''Sous-total
    Private SousTotalNbVir As Integer = 0
    Private SousTotalMontant As Double = 0

    ''Création variables utiles pour le reporting
    Dim intCompteurDRE_NUM As Integer = 0
    ''' <summary>
    ''' Rows of the group being printed; their count sets how many DetailListe lines follow and
    ''' feeds the subtotal.
    ''' </summary>
    Dim tabDataRowEnTraitement() As DataRow = Nothing
    ''' <summary>
    ''' Key text of the last group started; "-1" marks that no group has been started yet in this
    ''' print.
    ''' </summary>
    Dim strDD_NUMPrecedent As String = "-1"
    ''' <summary>
    ''' View index of the first row of the last group started, so the next search only looks further
    ''' down.
    ''' </summary>
    Dim intPositionOperationTraitee As Integer = -1
    Dim intCompteurCompteurDRE_NUM As Integer = 0

    Dim intTotalNbVir As Integer = 0
    Dim dblTotalMontant As Double = 0
    ''' <summary>
    ''' Index into the view of the next row DetailListe prints; it only moves forward, so rows come
    ''' out in view order.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0

    Public Sub New(ByVal dTablePP As DataTable, ByVal NomSoc As String, ByVal Equivalent As String, ByVal Recherche As String, ByVal strTriPP As String _
                   , ByVal strOrdreTriPP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)
        ''=================================================================================================================================================================================
        Try
            Me.InitializeComponent()

            ' When the global language-administration flag is set, the report stops after building
            ' its controls and the view stays Nothing.
            If gblnAdministrationDesLanguesEnCours Then Return


            ' The view is sorted later, so the caller's table keeps its own row order.
            viewDataView = New DataView(dTablePP)
            strNomSoc = NomSoc
            strEquivalent = Equivalent
            strRecherche = Recherche

            strTri = strTriPP
            strOrdreTri = strOrdreTriPP
            Me.Name = "XR_SMR_DREStockListe"

            ''Trier le dataview pour qu'il puisse etre repris dans les réports dans le bon ordre
            Try
                ' A failing sort expression only shows a message, and the report continues with
                ' the unsorted view.
                viewDataView.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            Me.Text2.Text = gstrNomProduit

            ''Attribution du langage
            ''======================
            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            'On relance l'exception avec le nom de la feuille
            Throw New System.Exception(ex.Message.Remove(ex.Message.Length - 1) _
                                       & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        ''Pour faire le total du nombre de demandes de règlement pour une facture
        ''=======================================================================

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblSocNom.Text = Traduire("Société :") & " " & strNomSoc
        ''Recherche prise en compte
        ''Afficher ou masquer la barre de recherche
        If strRecherche <> "" Then
            GroupHeaderRecherche.Visible = True
        Else
            GroupHeaderRecherche.Visible = False
        End If

        ' Every counter is reset here so that regenerating the document starts again from the
        ' first group and the first row.
        Dim strCleEnTraitement As String = "-1"
        intCompteurDRE_NUM = 0
        intCompteurCompteurDRE_NUM = 0
        strDD_NUMPrecedent = "-1"
        intPositionOperationTraitee = -1
        intCompteurLigne = 0
        dblTotalMontant = 0

        ' Counts groups as runs of equal key text in view order: keys 10,10,12,15,15 give 3.
        For Each drvRow As DataRowView In viewDataView
            If TransformeCStr(drvRow.Item(strTri)) <> strCleEnTraitement OrElse strCleEnTraitement = "-1" Then
                strCleEnTraitement = TransformeCStr(drvRow.Item(strTri))
                intCompteurDRE_NUM += 1
            End If
        Next

        ' With PrintOnEmptyDataSource, the Detail band prints once per counted group when the
        ' report has no bound rows.
        Me.Detail.RepeatCountOnEmptyDataSource = intCompteurDRE_NUM
        Me.Detail.PrintOnEmptyDataSource = True

    End Sub

    ''' <summary>
    ''' Runs once per group and starts exactly one group per run.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        intCompteurCompteurDRE_NUM += 1

        ' Finds the first row after the last started group whose key differs from that group. For
        ' keys 10,10,12 with group 10 started at index 0, indexes 0 and 1 match, and index 2
        ' starts group 12.
        For intCompteur As Integer = 0 To viewDataView.Count - 1
            If TransformeCStr(viewDataView(intCompteur).Item(strTri)) <> strDD_NUMPrecedent OrElse strDD_NUMPrecedent = "-1" Then
                If intCompteur > intPositionOperationTraitee Then
                    strDD_NUMPrecedent = TransformeCStr(viewDataView(intCompteur).Item(strTri))
                    intPositionOperationTraitee = intCompteur
                    
                    ''Sauvegarder les datarows des lignes du sous-état à afficher
                    If strTri="DRE_EXECUTION" Then
                        ' An empty key text stands for a NULL date, which Select can only match
                        ' with "is NULL".
                        If strDD_NUMPrecedent = "" Then
                            tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " is NULL")
                        Else
                            ' The key text is turned back into a date and formatted by
                            ' FormaterDate so that Select compares it with the stored dates.
                            tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " = " & TurboDLL.General.FormaterDate(CDate(strDD_NUMPrecedent),False))
                        End If
                    ElseIf strTri="DRE_RI" Then
                            ' Blank or whitespace-only reasons are looked up together with NULL.
                            If strDD_NUMPrecedent.trim.length=0 Then
                                tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " is NULL OR " & strTri & " = ''")
                            Else
                                ' Apostrophes are doubled so that the key stays a single quoted
                                ' literal in the Select expression.
                                tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " = '" & strDD_NUMPrecedent.Replace("'", "''") & "'")
                            End If
                    ElseIf strTri="DRE_MONTANT" Then
                            tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " = '" & strDD_NUMPrecedent.Replace("'", "''") & "'")
                    Else
                        tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " = '" & strDD_NUMPrecedent.Replace("'", "''") & "'")
                    End If
                    
                    ''Déterminer le nombre de lignes à afficher pour le sous-état
                    Me.DetailListe.RepeatCountOnEmptyDataSource = tabDataRowEnTraitement.Length
                    ''Calculer le montant total à afficher pour une société
                    Dim dblMontant As Double = 0
                    ' Sums DRE_MONTANT over the selected rows; this sum is the group subtotal and
                    ' is also added to the report total.
                    For intCompteurLigneSousEtat As Integer = 0 To tabDataRowEnTraitement.Length - 1
                        dblMontant += TransformeCDbl(tabDataRowEnTraitement(intCompteurLigneSousEtat).Item("DRE_MONTANT"))
                    Next

                    ''Traitement pour le sous-total
                    ''==============================
                    Dim strTypeSousTotal As String = ""
                    Dim strDemandeReglement As String = " " & Traduire("demande de règlement")
                    ' There is no case for DRE_MONTANT, so a sort by amount leaves the subtotal
                    ' wording empty between "Sous-total" and the colon.
                    Select Case strTri
                        Case "DRE_EXECUTION"
                            strTypeSousTotal = Traduire("pour cette exécution")
                        Case "DEST_CODE"
                            strTypeSousTotal = Traduire("pour ce code destinataire")
                        Case "DRE_RS"
                            strTypeSousTotal = Traduire("pour ce destinataire")
                        Case "DRE_BQE_NOM"
                            strTypeSousTotal = Traduire("pour cette banque")
                        Case "DRE_REF_ID"
                            strTypeSousTotal = Traduire("pour cette référence")
                        Case "DRE_RI"
                            strTypeSousTotal = Traduire("pour ce libellé")
                        Case Else
                    End Select
                    ' One row gives the singular wording, and two or more rows give the plural.
                    If tabDataRowEnTraitement.Length > 1 Then
                        strDemandeReglement = " " & Traduire("demandes de règlement")
                    End If
                    ''Alimenter le champ sous-total de fin de ligne avec les informations obtenues
                    lblSousTotalFormule.Text = Traduire("Sous-total") & " " & strTypeSousTotal & " : " & tabDataRowEnTraitement.Length & strDemandeReglement & " " & Traduire("pour") _
                                            & " " & Format(dblMontant, "###,###,###,###,###,##0.00") & " EUR"

                    ''Traitement pour le total de fin de rapport
                    ''==========================================
                    lblNbTotalVir.Text = Traduire("Nombre total de demandes de règlement :") & " " & viewDataView.Count
                    ' Each pass adds its subtotal to the grand total and rewrites the label, so
                    ' the last group leaves the final sum. The count label always shows all rows
                    ' of the view.
                    dblTotalMontant += dblMontant
                    lblMontantTotal.Text = Traduire("Montant total :") & " " & Format(dblTotalMontant, "###,###,###,###,###,##0.00") & " EUR"

                    ' Stops after starting one group so that the next Detail pass picks the
                    ' following one.
                    Exit For
                End If

            End If
        Next

    End Sub

    ''' <summary>
    ''' Reads the view through its own counter rather than from tabDataRowEnTraitement. The lines
    ''' therefore match their group only while each group's Select count equals its run length in
    ''' the view.
    ''' </summary>
    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailListe.BeforePrint
        lblBenefCode.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DEST_CODE"))
        lblRaisonSociale.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DRE_RS"))
        lblPays.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DRE_DEST_CODEPAYS"))
        lblDateExecution.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DRE_EXECUTION"))
        lblBanque.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DRE_BQE_NOM"))
        ' Shows DRE_IBAN2 when DRE_QXBAN is empty according to IsEmpty or holds "QX", and
        ' DRE_QXBAN itself otherwise.
        If IsEmpty(viewDataView(intCompteurLigne).Item("DRE_QXBAN")) OrElse viewDataView(intCompteurLigne).Item("DRE_QXBAN").ToString = "QX" Then
            lblIBAN_QXBAN.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DRE_IBAN2"))
        Else
            lblIBAN_QXBAN.Text = CStr(viewDataView(intCompteurLigne).Item("DRE_QXBAN"))
        End If
        lblReference.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DRE_REF_ID"))
        lblMotif.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DRE_RI"))
        ' Groups digits and keeps two decimals; for example, 1234.5 shows as 1,234.50 under a
        ' culture that uses a comma and a point.
        lblMontant.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne).Item("DRE_MONTANT")), "###,###,###,###,###,##0.00")

        ' Moves to the next view row, which belongs to the same group or starts the next one.
        intCompteurLigne += 1
    End Sub

    ''' <summary>
    ''' Builds the sort description from the sort column and the order text passed in; a column not
    ''' listed gives an empty label.
    ''' </summary>
    Private Sub lblSelection_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblSelection.BeforePrint
        Dim strTexteTri As String = Traduire("Tri des demandes de règlement par") & " "

        Select Case strTri
            Case "DRE_MONTANT"
                strTexteTri = strTexteTri & Traduire("montant") & " " & strOrdreTri
            Case "DRE_EXECUTION"
                strTexteTri = strTexteTri & Traduire("date d'exécution") & " " & strOrdreTri
            Case "DEST_CODE"
                strTexteTri = strTexteTri & Traduire("code destinataire") & " " & strOrdreTri
            Case "DRE_RS"
                strTexteTri = strTexteTri & Traduire("raison sociale") & " " & strOrdreTri
            Case "DRE_BQE_NOM"
                strTexteTri = strTexteTri & Traduire("banque") & " " & strOrdreTri
            Case "DRE_REF_ID"
                strTexteTri = strTexteTri & Traduire("référence") & " " & strOrdreTri
            Case "DRE_RI"
                strTexteTri = strTexteTri & Traduire("libellé") & " " & strOrdreTri
            Case Else
                strTexteTri = ""
        End Select

        lblSelection.Text = strTexteTri
    End Sub

    Private Sub lblRecherche_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblRecherche.BeforePrint
        ' "TOUS" is compared untranslated, while the no-date value is compared after translation,
        ' so the caller must pass that value in the current language.
        If strRecherche = "TOUS" Then
            lblRecherche.Text = Traduire("Pour toutes les dates d'exécution")
        ElseIf strRecherche = Traduire("Non renseignée") Then
            lblRecherche.Text = Traduire("Pour les demandes de règlement sans date d'exécution")
        ElseIf strRecherche = "" Then
            ' An empty search gives empty text; the search header is hidden in that case by the
            ' report-level BeforePrint.
            lblRecherche.Text = ""
        Else
            ' Any other value is shown as an execution date, exactly as passed.
            lblRecherche.Text = Traduire("Pour les demandes de règlement à exécution du") & " " & strRecherche
        End If
    End Sub

End Class

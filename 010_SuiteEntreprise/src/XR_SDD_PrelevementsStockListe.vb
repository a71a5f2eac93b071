' Builds a printed list of pending SEPA direct debits, grouped into runs of consecutive rows that
' share the value of the column named by strTri in a sorted DataView. The report's BeforePrint
' counts those runs and sets how many times the main Detail band repeats. Each Detail print then
' finds the next run, sets how many times the DetailListe band repeats, and writes that run's
' sub-total and the running grand total. DetailListe prints rows through one shared counter that
' moves across all runs, so it depends on the runs printing in view order. Header labels describe
' the sort column and the execution-date filter.
Imports TurboDLL
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils
Imports System.Collections.Generic

Public Class XR_SDD_PrelevementsStockListe
    Private viewDataView As Data.DataView = Nothing
    Private strNomSoc As String = ""
    Private strEquivalent As String = ""
    Private strRecherche As String = ""
    Private strTri As String = ""
    Private strOrdreTri As String = ""
#Region "Variables"
    Dim SousTotalNbVir As Integer = 0
    Dim SousTotalMontant As Double = 0

    Private intCompteurCT_NUM As Integer = 0
    ''' <summary>
    ''' Rows of the group being printed, rebuilt by each Detail print; its length sets the
    ''' DetailListe repeat count and the sub-total count.
    ''' </summary>
    Private tabDataRowEnTraitement() As Data.DataRow = Nothing
    ''' <summary>
    ''' "-1" is a sentinel meaning no group has been taken yet, so the first row always opens a
    ''' group.
    ''' </summary>
    Private strDD_NUMPrecedent As String = "-1"
    ''' <summary>
    ''' Index in the view of the first row of the last group handled; starting at -1 lets index 0
    ''' qualify.
    ''' </summary>
    Private intPositionOperationTraitee As Integer = -1
    Private intCompteurCompteurCT_NUM As Integer = 0


    Dim intTotalNbVir As Integer = 0
    Dim dblTotalMontant As Double = 0

    ''' <summary>
    ''' Index in the sorted view of the next row DetailListe will print; it is shared across all
    ''' groups.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0

#End Region
    Public Sub New(ByVal dTablePP As DataTable, ByVal NomSoc As String, ByVal Equivalent As String, ByVal Recherche As String, ByVal strTriPP As String, ByVal strOrdreTriPP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)
        Try
            InitializeComponent()
            ' During language administration, construction stops once the layout exists, leaving
            ' the view as Nothing and the fields empty.
            If gblnAdministrationDesLanguesEnCours = True Then Exit Sub
            viewDataView = New DataView(dTablePP)
            strNomSoc = NomSoc
            strEquivalent = Equivalent
            strRecherche = Recherche
            strTri = strTriPP
            strOrdreTri = strOrdreTriPP

            Me.Name = "XR_SDD_PrelevementsStockListe"
            Try
                ' A sort failure only shows a message; construction continues with the view in
                ' table order.
                viewDataView.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try
            Text2.Text = gstrNomProduit
            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Rethrows with the message's last character dropped and the short class name
            ' appended, so the caller sees where creation failed.
            Throw (New System.Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1)))
        End Try
    End Sub

    '#Region "Général"
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        'Date du système
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblSocNom.Text = Traduire("Société :") & " " & strNomSoc
        'Visibilité des groupHeader uniquement s'ils sont remplis
        If strRecherche <> "" Then GroupHeaderRecherche.Visible = True Else GroupHeaderRecherche.Visible = False

        '#Region "DetailReport Principal"
        ' Détermination du nombre de répétitions du Détail principal de la Liste
        intCompteurCT_NUM = 0 : strDD_NUMPrecedent = "-1" : intPositionOperationTraitee = -1
        ' Reset here so that each print of the report restarts group detection, row reading and
        ' the running total from zero.
        intCompteurCompteurCT_NUM = 0 : dblTotalMontant = 0 : intCompteurLigne = 0
        Dim strPPNumPrecedent As String = "-1"
        For Each View1Row As DataRowView In viewDataView
            ' Counts runs of equal keys, not distinct keys. For example, keys A,A,B,B,B give 2.
            If TransformeCStr(View1Row.Item(strTri)) <> strPPNumPrecedent OrElse strPPNumPrecedent = "-1" Then 'le premier passage ne fonctionne pas sans
                strPPNumPrecedent = TransformeCStr(View1Row.Item(strTri))
                intCompteurCT_NUM += 1
            End If
        Next
        ' The band has no bound data, so it is told to print once per group.
        Detail.RepeatCountOnEmptyDataSource = intCompteurCT_NUM
        Detail.PrintOnEmptyDataSource = True
        '#End Region

    End Sub

    '#Region "Detail Principal"
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        intCompteurCompteurCT_NUM += 1
        For intCpt As Integer = 0 To viewDataView.Count
            ' A row opens a group when its key differs from the previous group's key. Rows at or
            ' before the last handled position are skipped, so each call moves on. With A,A,B,B,B,
            ' the first call takes index 0 and the second takes index 2.
            If TransformeCStr(viewDataView(intCpt).Item(strTri)) <> strDD_NUMPrecedent OrElse strDD_NUMPrecedent = "-1" Then 'le premier passage ne fonctionne pas sans
                If intCpt > intPositionOperationTraitee Then
                    strDD_NUMPrecedent = TransformeCStr(viewDataView(intCpt).Item(strTri))
                    intPositionOperationTraitee = intCpt
                    'extraction de toutes les lignes détails associées au précédent
                    ' Only the consecutive run of view rows that forms this group is taken.
                    Dim lstLignesGroupe As New List(Of Data.DataRow)
                    For intLigneGroupe As Integer = intCpt To viewDataView.Count - 1
                        ' Collection stops at the first row whose key differs, so a group is
                        ' exactly one consecutive run.
                        If TransformeCStr(viewDataView(intLigneGroupe).Item(strTri)) <> strDD_NUMPrecedent Then Exit For
                        lstLignesGroupe.Add(viewDataView(intLigneGroupe).Row)
                    Next
                    tabDataRowEnTraitement = lstLignesGroupe.ToArray()

                    '#Region "DetailReportListe"
                    '#Region "Traitement du sous-total"
                    DetailListe.RepeatCountOnEmptyDataSource = tabDataRowEnTraitement.Length
                    'Calcul du sous-total
                    Dim dblSousTotalMontant As Double = 0
                    For intDetailLigne As Integer = 0 To tabDataRowEnTraitement.Length - 1
                        dblSousTotalMontant += TransformeCDbl(tabDataRowEnTraitement(intDetailLigne).Item("DD_MONTANT"))
                    Next

                    Dim strPrecision As String = ""
                    Dim strSuite As String = " " & Traduire("prélèvement SEPA")
                    ' For DD_MONTANT or any column not listed, strPrecision stays empty and the
                    ' sub-total text has no qualifier.
                    Select Case strTri
                        Case "DD_EXECUTION"
                            strPrecision = Traduire("pour cette exécution")
                        Case "DEST_CODE"
                            strPrecision = Traduire("pour ce code bénéficiaire")
                        Case "DD_RS"
                            strPrecision = Traduire("pour ce bénéficiaire")
                        Case "DD_BQE_NOM"
                            strPrecision = Traduire("pour cette banque")
                        Case "DD_REF_ID"
                            strPrecision = Traduire("pour cette référence")
                    End Select
                    ' Switches the wording to plural when the group has more than one debit.
                    If tabDataRowEnTraitement.Length > 1 Then
                        strSuite = " " & Traduire("prélèvements SEPA")
                    End If

                    ' Three rows totalling 1234.5, sorted by bank, give "Sous-total pour cette
                    ' banque : 3 prélèvements SEPA pour 1,234.50 EUR", with separators following
                    ' the current culture.
                    lblSousTotalFormule.Text = Traduire("Sous-total") & " " & strPrecision & " : " & tabDataRowEnTraitement.Length & strSuite & " " & Traduire("pour") & " " & Format(dblSousTotalMontant, "###,###,###,###,###,##0.00") & " EUR"

                    '#End Region
                    lblNbTotalVir.Text = Traduire("Nombre total de prélèvement SEPA :") & " " & viewDataView.Count
                    ' Running total across groups; after the last group it equals the amount of
                    ' the whole list.
                    dblTotalMontant += dblSousTotalMontant
                    lblMontantTotal.Text = Traduire("Montant total :") & " " & Format(dblTotalMontant, "###,###,###,###,###,##0.00") & " EUR"
                    '#End Region
                    Exit For
                End If
            End If
        Next
    End Sub

    '#Region "DetailListe"
    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailListe.BeforePrint
        ' intCompteurLigne walks the sorted view once across all groups.
        lblBenefCode.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DEST_CODE"))
        lblRaisonSociale.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DD_RS"))
        lblPays.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DD_DEST_CODEPAYS"))
        lblDateExecution.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DD_EXECUTION"))
        lblBanque.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DD_BQE_NOM"))
        lblIBAN.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DD_IBAN2"))
        lblReference.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DD_REF_ID"))
        lblMotif.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DD_RI"))
        lblMontant.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne).Item("DD_MONTANT")), "###,###,###,###,###,##0.00")
        intCompteurLigne += 1
    End Sub
    '#End Region

    ' #End Region

    ' #End Region

    '#Region "GroupHeader -> Sélection"
    Private Sub lblSelection_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblSelection.BeforePrint
        Dim strSelection As String = ""
        ' The prefix depends on the selected module; any other module leaves it empty.
        If gstrModuleSelectionne = ListeModule.ModuleSEPADebitDirect.ValeurModule Then
            strSelection = Traduire("Tri des prélèvements SEPA par") & " "
        ElseIf gstrModuleSelectionne = ListeModule.ModuleSEPADebitDirectB2B.ValeurModule Then
            strSelection = Traduire("Tri des prélèvements SEPA B2B par") & " "
        End If

        Select Case strTri
            Case "DD_MONTANT"
                strSelection &= Traduire("montant") & " " & strOrdreTri
            Case "DD_EXECUTION"
                strSelection &= Traduire("date d'exécution") & " " & strOrdreTri
            Case "DEST_CODE"
                strSelection &= Traduire("code bénéficiaire") & " " & strOrdreTri
            Case "DD_RS"
                strSelection &= Traduire("raison sociale") & " " & strOrdreTri
            Case "DD_BQE_NOM"
                strSelection &= Traduire("banque") & " " & strOrdreTri
            Case "DD_REF_ID"
                strSelection &= Traduire("référence") & " " & strOrdreTri
            ' An unrecognised sort column clears the whole text, including the module prefix.
            Case Else
                strSelection = ""
        End Select
        ' The title follows the module on its own, even when the sort text is empty.
        If gstrModuleSelectionne = ListeModule.ModuleSEPADebitDirectB2B.ValeurModule Then
            Text16.Text = Traduire("Liste des prélèvements SEPA B2B en attente")
        Else
            Text16.Text = Traduire("Liste des prélèvements SEPA en attente")
        End If
        lblSelection.Text = strSelection
    End Sub
    '#End Region

    '#Region "GroupeHeader -> Recherche"
    Private Sub lblRecherche_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblRecherche.BeforePrint
        ' "TOUS" and "Non renseignée" are special filter values. An empty filter blanks the label,
        ' which matches the header being hidden in Me_BeforePrint. Any other value is shown as the
        ' execution date.
        If strRecherche = "TOUS" Then
            lblRecherche.Text = Traduire("Pour toutes les dates d'exécution")
        ElseIf strRecherche = "Non renseignée" Then
            lblRecherche.Text = Traduire("Pour les prélèvements SEPA sans date d'exécution")
        ElseIf strRecherche = "" Then
            lblRecherche.Text = ""
        Else
            lblRecherche.Text = Traduire("Pour les prélèvements SEPA à exécution du") & " " & strRecherche
        End If
    End Sub

End Class

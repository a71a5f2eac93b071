' Prints a list of SEPA transfers from a data table, grouped by the sort column named in strTri,
' with a subtotal line per group and running totals in the footer. The constructor wraps the table
' in a sorted view. The report's BeforePrint counts the groups in that view and makes the Detail
' band repeat once per group. Each Detail pass finds the next group, selects its rows and sets how
' often DetailListe repeats. DetailListe then reads view rows one by one through a shared counter,
' so the groups must be contiguous in the view's sort order.
Imports TurboDLL.General

Public Class XR_SCT_VirementsStockListe

    ' Membres privés de la classe
    Private viewDataView As DataView = Nothing
    Private strNomSoc As String = ""
    Private strEquivalent As String = ""
    Private strRecherche As String = ""
    Private strTri As String = ""
    Private strOrdreTri As String = ""

    Private SousTotalNbVir As Integer = 0
    Private SousTotalMontant As Double = 0

    Private intCompteurCT_NUM As Integer = 0
    Private tabDataRowEnTraitement() As DataRow = Nothing
    ''' <summary>
    ''' "-1" is a sentinel meaning no group has been handled yet; otherwise this holds the strTri
    ''' value of the group currently printing.
    ''' </summary>
    Private strDD_NUMPrecedent As String = "-1"
    ''' <summary>
    ''' Index in viewDataView of the first row of the current group; the next Detail pass only
    ''' accepts a group start after this index.
    ''' </summary>
    Private intPositionOperationTraitee As Integer = -1
    Private intCompteurCompteurCT_NUM As Integer = 0

    Private intTotalNbVir As Integer = 0
    ''' <summary>
    ''' Running total that adds each group's subtotal as the group prints, so the footer shows the
    ''' sum of the groups printed so far.
    ''' </summary>
    Private dblTotalMontant As Double = 0
    ''' <summary>
    ''' Index of the next view row for DetailListe; it advances once per printed transfer line
    ''' across all groups.
    ''' </summary>
    Private intCompteurLigne As Integer = 0

    Public Sub New(ByVal dTablePP As DataTable, ByVal NomSoc As String, ByVal Equivalent As String, ByVal Recherche As String, ByVal strTriPP As String, ByVal strOrdreTriPP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)
        MyBase.New()

        Try
            ' Cet appel est requis par le Concepteur de formulaires.
            InitializeComponent()

            'Si on est en mode Maintenance de Langue
            'Alors on n'execute pas le reste de la fonction New
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
                ' In language maintenance mode the report is built only so its controls can be
                ' translated, so viewDataView stays Nothing and no data fields are set.
                Exit Sub
            End If

            viewDataView = New DataView(dTablePP)
            strNomSoc = NomSoc
            strEquivalent = Equivalent

            strRecherche = Recherche
            strTri = strTriPP
            strOrdreTri = strOrdreTriPP

            Me.Name = "XR_SCT_VirementsStockListe"

            Try
                ' The view is sorted by the full sort arrays, while grouping uses strTri alone.
                ' Grouping only works if equal strTri values end up next to each other, so the
                ' first sort key must be that column.
                viewDataView.Sort = General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try
            Text2.Text = gstrNomProduit

            'Traduction des contrôles de l'état
            Dim objControl As DevExpress.XtraReports.UI.XRControl = Me
            GeneralRechercherControlATraduireEtat(objControl)

        Catch ex As Exception
            ' Rethrows with the original message minus its final character, followed by the short
            ' class name taken after the last dot of ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        Me.lblSocNom.Text = Traduire("Société :") & " " & strNomSoc

        'gestion de l'affichage de l'information de la recherche

        If strRecherche <> "" Then
            Me.GroupHeaderRecherche.Visible = True
        Else
            Me.GroupHeaderRecherche.Visible = False
        End If

        ' Resets all grouping state on each build, so a second render of the report starts from
        ' the first group and the first row again.
        Dim strDD_NUMTemp As String = "-1"
        Dim drvEnTraitement As DataRowView
        intCompteurCT_NUM = 0
        intCompteurCompteurCT_NUM = 0
        strDD_NUMPrecedent = "-1"
        intPositionOperationTraitee = -1
        dblTotalMontant = 0
        intCompteurLigne = 0
        For Each drvEnTraitement In viewDataView
            ' Counts changes of value between consecutive sorted rows, so a sorted view with A, A,
            ' B gives intCompteurCT_NUM = 2. The "-1" test makes the first row always open a
            ' group.
            If (TransformeCStr(drvEnTraitement.Item(strTri), False, True) <> strDD_NUMTemp) OrElse (strDD_NUMTemp = "-1") Then
                strDD_NUMTemp = TransformeCStr(drvEnTraitement.Item(strTri), False, True)
                intCompteurCT_NUM += 1
            End If
        Next

        ' With no bound data, the Detail band prints once per group. The values A, A, B above
        ' produce two Detail passes.
        Detail.RepeatCountOnEmptyDataSource = intCompteurCT_NUM
        Detail.PrintOnEmptyDataSource = True

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        intCompteurCompteurCT_NUM += 1
        For i As Integer = 0 To viewDataView.Count - 1
            ' A row starts a new group when its value differs from the last group's value. Rows
            ' before the current group also differ, which is why the index test below is needed as
            ' well.
            If (TransformeCStr(viewDataView.Item(i).Item(strTri), False, True) <> strDD_NUMPrecedent) OrElse (strDD_NUMPrecedent = "-1") Then
                'cas ou l'on doit créer une instruction de séparation
                'avant de passer au élément suivant on traite les nouvelles données
                If i > intPositionOperationTraitee Then
                    strDD_NUMPrecedent = TransformeCStr(viewDataView.Item(i).Item(strTri), False, True)
                    intPositionOperationTraitee = i
                    'gestion du sous total : 

                    If strTri = "CT_EXECUTION" Then
                        If strDD_NUMPrecedent = "" Then
                            ' Execution dates are matched by date. An empty value stands for a
                            ' NULL date, so those rows are selected with "is NULL".
                            tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " is NULL")
                        Else
                            tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " = " & FormaterDate(CDate(strDD_NUMPrecedent), False))
                        End If
                    ElseIf strTri = "CT_RI" Then
                        If (strDD_NUMPrecedent.Trim.Length = 0) Then
                            ' A blank or whitespace-only motif selects the rows where CT_RI is
                            ' NULL, blank or whitespace-only.
                            tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " is NULL OR " & strTri & " = ''")
                        Else
                            ' Single quotes are doubled so that a value containing an apostrophe
                            ' still forms a valid filter literal.
                            tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " = '" & strDD_NUMPrecedent.Replace("'", "''") & "'")
                        End If

                    ElseIf strTri = "CT_MONTANT" Then
                        tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " = '" & strDD_NUMPrecedent.Replace("'", "''") & "'")
                    Else
                        tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " = '" & strDD_NUMPrecedent.Replace("'", "''") & "'")
                    End If

                    ' DetailListe prints one line per row of the group. For A, A, B the first pass
                    ' repeats it twice and the second pass once. The rows come from the table, not
                    ' the view, so only the count is used here.
                    DetailListe.RepeatCountOnEmptyDataSource = tabDataRowEnTraitement.Length

                    'gestion du sous total de la page

                    Dim dblSousTotalMontant As Double = 0

                    For j As Integer = 0 To tabDataRowEnTraitement.Length - 1
                        ' The subtotal sums CT_MONTANT over the group's rows as returned by
                        ' Select.
                        dblSousTotalMontant += TransformeCDbl(tabDataRowEnTraitement(j)("CT_MONTANT"), 0)
                    Next

                    Dim strTempInfosComplementaireCT_NUM As String = ""
                    Dim strTempInfosComplementaireVirement As String = " " & Traduire("virement SEPA")
                    Select Case strTri
                        Case "CT_EXECUTION"
                            strTempInfosComplementaireCT_NUM = Traduire("pour cette exécution")
                        Case "BENEF_CODE"
                            strTempInfosComplementaireCT_NUM = Traduire("pour ce code bénéficiaire")
                        Case "CT_RS"
                            strTempInfosComplementaireCT_NUM = Traduire("pour ce bénéficiaire")
                        Case "CT_BQE_NOM"
                            strTempInfosComplementaireCT_NUM = Traduire("pour cette banque")
                        Case "CT_REF_ID"
                            strTempInfosComplementaireCT_NUM = Traduire("pour cette référence")
                        Case "CT_RI"
                            strTempInfosComplementaireCT_NUM = Traduire("pour ce libellé")
                    End Select
                    ' The label switches to the plural wording when a group holds more than one
                    ' transfer.
                    If tabDataRowEnTraitement.Length > 1 Then
                        strTempInfosComplementaireVirement = " " & Traduire("Virements SEPA")
                    End If
                    ' The amount format shows two decimals and digit grouping from the current
                    ' culture, so 1250.5 shows as 1,250.50 under English settings.
                    Me.lblSousTotalFormule.Text = Traduire("Sous-total") & " " & strTempInfosComplementaireCT_NUM & " : " & tabDataRowEnTraitement.Length & strTempInfosComplementaireVirement & " " & Traduire("pour") & " " & Format(dblSousTotalMontant, "###,###,###,###,###,##0.00") & " EUR"

                    'gestion des information en pied de page

                    Me.lblNbTotalVir.Text = Traduire("Nombre total de virements SEPA :") & " " & viewDataView.Count
                    ' Each Detail pass adds its group's subtotal. The footer total therefore
                    ' reaches the full sum only after the last group has printed.
                    dblTotalMontant = dblTotalMontant + dblSousTotalMontant
                    Me.lblMontantTotal.Text = Traduire("Montant total :") & " " & Format(dblTotalMontant, "###,###,###,###,###,##0.00") & " EUR"
                    Exit For
                End If
            End If
        Next i

    End Sub


    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailListe.BeforePrint

        ' intCompteurLigne walks the sorted view once across all groups and is reset with each
        ' build of the report. Its order must match the group order found in Detail_BeforePrint.
        Me.lblBenefCode.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("BENEF_CODE"), False, True)
        Me.lblRaisonSociale.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("CT_RS"), False, True)
        Me.lblPays.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("CT_BENEF_CODEPAYS"), False, True)
        Me.lblDateExecution.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("CT_EXECUTION"), False, True)
        Me.lblBanque.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("CT_BQE_NOM"), False, True)
        Me.lblIBAN.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("CT_IBAN2"), False, True)
        Me.lblReference.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("CT_REF_ID"), False, True)
        Me.lblMotif.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("CT_RI"), False, True)
        Me.lblMontant.Text = Format(TransformeCDbl(viewDataView.Item(intCompteurLigne).Item("CT_MONTANT"), 0), "###,###,###,###,###,##0.00")

        ' Advancing here hands the next view row to the next DetailListe line, whether it belongs
        ' to the same group or the next one.
        intCompteurLigne += 1
    End Sub


    Private Sub lblSelection_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblSelection.BeforePrint

        ' The heading names the sort column and appends the sort order text passed to the
        ' constructor as it stands.
        Dim strTriVirement As String = Traduire("Tri des Virements SEPA par") & " "

        Select Case strTri
            Case "CT_MONTANT"
                strTriVirement &= Traduire("montant") & " " & strOrdreTri
            Case "CT_EXECUTION"
                strTriVirement &= Traduire("date d'exécution") & " " & strOrdreTri
            Case "BENEF_CODE"
                strTriVirement &= Traduire("code bénéficiaire") & " " & strOrdreTri
            Case "CT_RS"
                strTriVirement &= Traduire("raison sociale") & " " & strOrdreTri
            Case "CT_BQE_NOM"
                strTriVirement &= Traduire("banque") & " " & strOrdreTri
            Case "CT_REF_ID"
                strTriVirement &= Traduire("référence") & " " & strOrdreTri
            Case "CT_RI"
                strTriVirement &= Traduire("libellé") & " " & strOrdreTri
            Case Else
                ' An unlisted sort column clears the whole heading, including the "Tri des
                ' Virements SEPA par" prefix.
                strTriVirement = ""
        End Select

        Me.lblSelection.Text = strTriVirement

    End Sub

    Private Sub lblRecherche_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblRecherche.BeforePrint
        ' "TOUS" and "Non renseignée" are special search values. An empty value leaves the label
        ' blank, matching the hidden GroupHeaderRecherche. Any other value is shown as the
        ' execution date text.
        Select Case strRecherche
            Case "TOUS"
                Me.lblRecherche.Text = Traduire("Pour toutes les dates d'exécution")
            Case "Non renseignée"
                Me.lblRecherche.Text = Traduire("Pour les Virements SEPA sans date d'exécution")
            Case ""
                Me.lblRecherche.Text = ""
            Case Else
                Me.lblRecherche.Text = Traduire("Pour les Virements SEPA à exécution du") & " " & strRecherche
        End Select
    End Sub
End Class

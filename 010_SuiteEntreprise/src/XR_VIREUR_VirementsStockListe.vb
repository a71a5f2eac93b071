' Prints a report of payment transfer rows from a DataTable, grouped by one sort column, with a
' subtotal per group and running grand totals. The constructor wraps the table in a sorted
' DataView and keeps the caption texts. Me_BeforePrint resets every shared counter and counts the
' groups, so the Detail band repeats once per group. Each Detail print finds the next group in the
' view, selects its rows from the table, sets DetailListe to repeat once per row and writes the
' subtotal and totals. Each DetailListe print then reads the next view row through a shared line
' counter, while the header labels describe the sort and search chosen by the caller.
Imports TurboDLL

Public Class XR_VIREUR_VirementsStockListe
    ''' <summary>
    ''' Sorted view over the caller's table; the band handlers read its rows by position, so its
    ''' order drives both the grouping and the line output.
    ''' </summary>
    Dim viewDataView As DataView = Nothing

    Dim strNomSoc As String = ""
    Dim strEquivalent As String = ""
    Dim strRecherche As String = ""
    Dim strTri As String = ""
    Dim strOrdreTri As String = ""

    Public Sub New(ByVal dTablePP As DataTable, ByVal strNomSocPP As String, ByVal strEquivalentPP As String, ByVal strTriPP As String, ByVal strOrdreTriPP As String, ByVal strRecherchePP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)

        Try

            ' Cet appel de méthode est requis par le concepteur.
            InitializeComponent()

            ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
            If gblnAdministrationDesLanguesEnCours = True Then Exit Sub

            ' While language administration is active, the early exit above leaves viewDataView as
            ' Nothing and sets none of the texts below.
            viewDataView = New DataView(dTablePP)
            strNomSoc = strNomSocPP
            strEquivalent = strEquivalentPP
            strRecherche = strRecherchePP
            strTri = strTriPP
            strOrdreTri = strOrdreTriPP

            Me.Name = "XR_VIREUR_VirementsStockListe"
            Try
                ' If the sort expression fails, a message box is shown and the view keeps table
                ' order, so one key spread over separate places counts as several groups.
                viewDataView.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            Text2.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Rethrows with the last character of the message dropped and the class name, taken
            ' after the last dot of ToString, appended; the caught exception is not passed on as
            ' inner exception.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))

        End Try
    End Sub
    ''' <summary>
    ''' Number of groups, meaning changes of sort-key value between consecutive view rows, used as
    ''' the Detail repeat count.
    ''' </summary>
    Dim intCompteurCT_NUM As Integer = 0

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        Dim varBookMark As DataRowView = Nothing

        ' Every counter shared by the band handlers is reset here, so printing the report again
        ' restarts from the first group and the first line.
        intCompteurCT_NUM = 0
        Me.strDD_NUMPrecedent = "-1"
        intPositionOperationTraitee = -1
        intCompteurCompteurCT_NUM = 0
        dblTotalMontant = 0
        intCompteurLigne = 0

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblSocNom.Text = Traduire("Société :") & " " & strNomSoc


        ' The search header is shown only for the exact text True.
        If strRecherche = "True" Then
            GroupHeaderRecherche.Visible = True
        Else
            GroupHeaderRecherche.Visible = False
        End If

        ' 27/04/2007 : Ajout du test <StrDD_NUM = "-1"> car avec le Cohort 8 ça déclanchait une erreure
        '              quand le dataview était vide (pas de virement = pas de ligne);

        Dim strDD_NUMPrecedent As String = "-1"
        ' The local -1 marks that no key has been seen yet, so the first row always opens a group;
        ' the comparison ignores case unless the table is case-sensitive. Keys A, a, B in a
        ' case-insensitive table give 2 groups, and an empty view gives 0.
        For Each varBookMark In viewDataView
            If String.Compare(TransformeCStr(varBookMark(strTri), False, True), strDD_NUMPrecedent, Not viewDataView.Table.CaseSensitive) <> 0 Or strDD_NUMPrecedent = "-1" Then
                strDD_NUMPrecedent = TransformeCStr(varBookMark(strTri), False, True)
                intCompteurCT_NUM = intCompteurCT_NUM + 1
            End If
        Next

        'Déclare à l'état le nombre de fois qu'il va devoir se répèter afin de construire
        'le rapport (c'est le nombre régulièrement différent de CT_NUM)
        Detail.RepeatCountOnEmptyDataSource = intCompteurCT_NUM
        Detail.PrintOnEmptyDataSource = True

    End Sub

    ''' <summary>
    ''' Rows of the group being printed, refilled by each Detail print and read for their count and
    ''' amount sum.
    ''' </summary>
    Dim tabDataRowEnTraitement() As DataRow = Nothing
    ''' <summary>
    ''' Key of the group last printed by Detail; -1 means none yet.
    ''' </summary>
    Dim strDD_NUMPrecedent As String = "-1"

    ''' <summary>
    ''' View index of the first row of the group last printed, so each Detail print moves past it.
    ''' </summary>
    Dim intPositionOperationTraitee As Integer = -1


    Dim intCompteurCompteurCT_NUM As Integer = 0
    Dim intTotalNbVir As Integer = 0
    Dim dblTotalMontant As Double = 0
    ''' <summary>
    ''' Index into viewDataView of the next line for DetailListe, advanced across all groups without
    ''' reset between them.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0

    Dim SousTotalNbVir As Int32 = 0
    Dim SousTotalMontant As Double = 0


    ''' <summary>
    ''' Each call handles one group: it scans from the top for the first row whose key differs from
    ''' the last printed key and lies after the last processed index. With keys A, A, B the first
    ''' call takes index 0, and the second skips indexes 0 and 1 as equal and takes index 2.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        Dim i As Int32
        Dim iThisMontant As Double
        intCompteurCompteurCT_NUM = intCompteurCompteurCT_NUM + 1
        For i = 0 To viewDataView.Count - 1
            If String.Compare(TransformeCStr(viewDataView.Item(i)(strTri), False, True), strDD_NUMPrecedent, Not viewDataView.Table.CaseSensitive) <> 0 Or strDD_NUMPrecedent = "-1" Then
                If i > intPositionOperationTraitee Then
                    strDD_NUMPrecedent = TransformeCStr(viewDataView.Item(i)(strTri), False, True)
                    intPositionOperationTraitee = i

                    Select Case strTri
                        Case "VIR_EXECUTION"

                            If strDD_NUMPrecedent = "" Then
                                ' An empty key stands for a missing execution date, which must be
                                ' matched with IS NULL rather than equality.
                                tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " is NULL")
                            Else
                                ' On modifie le Format ("iso") car à priori, l'initialisation du datetimepicker 
                                ' a permis de s'affranchire des pb de langue chez nos clients qui ont
                                ' planté avec le précédent Format.
                                tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " = " & FormaterDate(CDate(strDD_NUMPrecedent), False))
                            End If

                        Case "VIR_MONTANT"
                            ' Single quotes in the key are doubled so the value stays one literal
                            ' in the Select filter expression.
                            tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " = '" & strDD_NUMPrecedent.Replace("'", "''") & "'")

                        Case Else
                            tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " = '" & strDD_NUMPrecedent.Replace("'", "''") & "'")

                    End Select
                    ' Rows come from the whole table, not the view, and their count sets how many
                    ' times DetailListe prints for this group.
                    DetailListe.RepeatCountOnEmptyDataSource = tabDataRowEnTraitement.Length

                    iThisMontant = 0
                    Dim j As Int32
                    For j = 0 To tabDataRowEnTraitement.Length - 1
                        ' Group subtotal, the sum of VIR_MONTANT over the selected rows.
                        iThisMontant = iThisMontant + TransformeCDbl(tabDataRowEnTraitement(j).Item("VIR_MONTANT"), 0)
                    Next

                    Dim strEnSusVir, strVirements As String
                    strEnSusVir = ""
                    strVirements = " " & Traduire("virement")
                    ' Sorting by VIR_MONTANT matches no case here, so its subtotal text has no
                    ' qualifying phrase.
                    Select Case strTri
                        Case "VIR_EXECUTION"
                            strEnSusVir = Traduire("pour cette exécution")

                        Case "BENEF_CODE"
                            strEnSusVir = Traduire("pour ce code bénéficiaire")

                        Case "VIR_RS"
                            strEnSusVir = Traduire("pour ce bénéficiaire")

                        Case "VIR_BQE_NOM"
                            strEnSusVir = Traduire("pour cette banque")

                        Case "VIR_REF_OPE"
                            strEnSusVir = Traduire("pour cette référence")
                    End Select

                    ' Singular for zero or one row, plural above one.
                    If tabDataRowEnTraitement.Length > 1 Then
                        strVirements = " " & Traduire("virements")
                    End If

                    lblSousTotalFormule.Text = Traduire("Sous-total") & " " & strEnSusVir & " : " & tabDataRowEnTraitement.Length & strVirements & " " & Traduire("pour") & " " & Format(iThisMontant, "###,###,###,###,###,##0.00") & " EUR"
                    lblNbTotalVir.Text = Traduire("Nombre total de virements :") & " " & viewDataView.Count
                    ' The grand total grows by one subtotal per Detail print, so it reaches the
                    ' full amount only on the last group.
                    dblTotalMontant = dblTotalMontant + iThisMontant
                    lblMontantTotal.Text = Traduire("Montant total :") & " " & Format(dblTotalMontant, "###,###,###,###,###,##0.00") & " EUR"

                    ' Stop after one group; the next Detail print resumes past
                    ' intPositionOperationTraitee.
                    Exit For
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills one listing line from the view row at intCompteurLigne, then advances it. Lines match
    ''' their group only if each group's Select count equals the number of consecutive view rows
    ''' carrying that key.
    ''' </summary>
    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailListe.BeforePrint
        lblBENEF_CODE.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("BENEF_CODE"), False, True)
        lblVIR_RS.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("VIR_RS"), False, True)
        lblVIR_BQE_NOM.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("VIR_BQE_NOM"), False, True)
        lblVIR_REF_OPE.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("VIR_REF_OPE"), False, True)
        ' Two decimals with thousands grouping, so 1234.5 becomes 1,234.50 where the comma is the
        ' group separator, followed by EUR.
        lblVIR_MONTANT.Text = Format(TransformeCDbl(viewDataView.Item(intCompteurLigne)("VIR_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
        lblVIR_EXECUTION.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("VIR_EXECUTION"), False, True)

        intCompteurLigne = intCompteurLigne + 1
    End Sub


    Private Sub lblSelection_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblSelection.BeforePrint
        ' A sort column not listed leaves only the base phrase, and strOrdreTri is appended as
        ' given.
        Dim strTexteTri As String = "Tri des virements par "
        Select Case strTri
            Case "VIR_MONTANT"
                strTexteTri = strTexteTri & "montant " & strOrdreTri
            Case "VIR_EXECUTION"
                strTexteTri = strTexteTri & "date d'exécution " & strOrdreTri
            Case "BENEF_CODE"
                strTexteTri = strTexteTri & "code bénéficiaire " & strOrdreTri
            Case "VIR_RS"
                strTexteTri = strTexteTri & "raison sociale " & strOrdreTri
            Case "VIR_BQE_NOM"
                strTexteTri = strTexteTri & "banque " & strOrdreTri
            Case "VIR_REF_OPE"
                strTexteTri = strTexteTri & "référence " & strOrdreTri
        End Select

        lblSelection.Text = strTexteTri
    End Sub

    Private Sub lblRecherche_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblRecherche.BeforePrint
        ' TOUS means all dates, Non renseignée means no execution date, an empty value gives no
        ' text, and any other value is printed as the execution date.
        If strRecherche = "TOUS" Then
            lblRecherche.Text = "Pour toutes les dates d'exécution"
        ElseIf strRecherche = "Non renseignée" Then
            lblRecherche.Text = "Pour les virements sans date d'exécution"
        ElseIf strRecherche = "" Then
            lblRecherche.Text = ""
        Else
            lblRecherche.Text = "Pour les virements à exécution du " & strRecherche
        End If
    End Sub
End Class

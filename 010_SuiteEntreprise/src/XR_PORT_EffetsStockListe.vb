' Prints a list of stocked bills, grouped by one sort column, with a subtotal for each group and
' running totals, on a DevExpress XtraReports report. The constructor wraps the given table in a
' sorted DataView. Me_BeforePrint counts the groups and makes the empty-source Detail band repeat
' once per group. Each Detail_BeforePrint then picks the next group, selects its rows and sets how
' many times the nested line band repeats. Detail1_BeforePrint fills one line per repetition from
' a shared row cursor, so the bands must print in this order.
Imports TurboDLL
Imports System.Drawing.Printing

Public Class XR_PORT_EffetsStockListe

#Region "Variables"

    ''' <summary>
    ''' Sorted view over the caller's table; all group scanning and line filling read rows by
    ''' position from this view.
    ''' </summary>
    Dim viewDataView As DataView = Nothing
    Dim strNomSoc As String = ""
    Dim strEquivalent As String = ""
    Dim strTri As String = ""
    Dim strOrdreTri As String = ""
    Dim strRecherche As String = ""
    Dim strRechercheCategorie As String = ""
    Dim strRechercheAcceptation As String = ""

    Dim SousTotalNbVir As Integer = 0
    Dim SousTotalMontant As Double = 0

    ''' <summary>
    ''' Number of groups, meaning runs of equal values in the sort column, counted in
    ''' Me_BeforePrint.
    ''' </summary>
    Dim intCompteurCT_NUM As Integer = 0
    ''' <summary>
    ''' Rows of the group that Detail_BeforePrint is currently handling; its length sets the nested
    ''' band's repeat count.
    ''' </summary>
    Dim tabDataRowEnTraitement() As DataRow = Nothing

    ''' <summary>
    ''' Key of the last group handled; "-1" marks that no group has been handled yet.
    ''' </summary>
    Dim strDD_NUMPrecedent As String = "-1"
    ''' <summary>
    ''' View index where the last handled group starts, so the next scan moves forward only.
    ''' </summary>
    Dim intPositionOperationTraitee As Integer = -1
    Dim intCompteurCompteurCT_NUM As Integer = 0

    Dim intTotalNbVir As Integer = 0
    Dim dblTotalMontant As Double = 0

    ''' <summary>
    ''' Row cursor into viewDataView that is shared across all groups by the line handler.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0
#End Region

#Region "Sub New"

    Public Sub New(ByVal dTablePP As DataTable, ByVal strNomSocPP As String, ByVal strEquivalentPP As String, ByVal strTriPP As String, ByVal strOrdreTriPP As String, ByVal strRecherchePP As String, ByVal strRechercheCategoriePP As String, ByVal strRechercheAcceptationPP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)
        MyBase.New()

        Try

            'Cet appel est requis par le Concepteur de Rapports.
            InitializeComponent()

            ' When this is set, the method returns right after InitializeComponent, so
            ' viewDataView stays Nothing and every field keeps its default.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then

                Exit Sub

            End If

            viewDataView = New DataView(dTablePP)
            strNomSoc = strNomSocPP
            strEquivalent = strEquivalentPP
            strTri = strTriPP
            strOrdreTri = strOrdreTriPP
            strRecherche = strRecherchePP
            strRechercheCategorie = strRechercheCategoriePP
            strRechercheAcceptation = strRechercheAcceptationPP

            Me.Name = "XR_PORT_EffetsStockListe"

            'tri
            Try
                ' If sorting fails, a message is shown and the view stays unsorted, so equal keys
                ' may not sit next to each other and the group counts will not match.
                viewDataView.Sort = General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            XrLabel1.Text = TurboDLL.General.gstrNomProduit

            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' The rethrown message drops the last character of the original message and adds the
            ' report's short type name, taken after the last ".".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

#End Region

#Region "Méthodes"

#Region "Private"

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint


        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblSocNom.Text = "Société : " & strNomSoc

        ' The category and acceptation flags arrive as text, and only the exact string "True"
        ' shows their header.
        If strRechercheCategorie = "True" Then

            GroupHeaderRechercheCategorie.Visible = True

        Else

            GroupHeaderRechercheCategorie.Visible = False

        End If

        lblRechercheCategorie.Text = strRechercheCategorie

        If strRechercheAcceptation = "True" Then

            GroupHeaderRechercheAcceptation.Visible = True

        Else

            GroupHeaderRechercheAcceptation.Visible = False

        End If

        lblRechercheAcceptation.Text = strRechercheAcceptation

        ' Category and drawn-party reference sorts use the second layout, which has an extra
        ' column; every other sort uses the first layout.
        If strTri = "EFF_CATEGORIE" Or strTri = "EFF_REFTIRE" Then

            Me.GroupHeader_1.Visible = False
            Me.GroupHeader_2.Visible = True
        Else

            Me.GroupHeader_1.Visible = True
            Me.GroupHeader_2.Visible = False
        End If

        ' The counters are reset on every print, so a second print or preview starts from the
        ' first group again.
        intCompteurCT_NUM = 0
        intCompteurCompteurCT_NUM = 0
        intCompteurLigne = 0
        intPositionOperationTraitee = -1
        strDD_NUMPrecedent = "-1"
        dblTotalMontant = 0

        Dim strMemo As String = "-1"

        Dim rowView As DataRowView
        For Each rowView In viewDataView

            ' Counts changes of value in the sorted view. For example, the keys A, A, B, C, C give
            ' 3.
            If TurboDLL.General.TransformeCStr(rowView.Item(strTri)) <> strMemo OrElse strMemo = "-1" Then

                strMemo = TurboDLL.General.TransformeCStr(rowView.Item(strTri))
                intCompteurCT_NUM = intCompteurCT_NUM + 1

            End If

        Next

        ' The data source is empty, so this makes the Detail band print once per group, and
        ' Detail_BeforePrint runs that many times.
        Me.Detail.RepeatCountOnEmptyDataSource = intCompteurCT_NUM
        Me.Detail.PrintOnEmptyDataSource = True

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        ' This counter is incremented here but nothing in this class reads it.
        intCompteurCompteurCT_NUM = intCompteurCompteurCT_NUM + 1

        Dim intCompteur As Integer = 0
        For intCompteur = 0 To viewDataView.Count - 1


            ' Finds the first row after intPositionOperationTraitee whose key differs from the
            ' previous group. For keys A, A, B, the first call picks index 0 (A) and the second
            ' picks index 2 (B). When the previous key is B, index 0 (A) differs but is skipped
            ' because 0 is not greater than 2.
            If TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteur).Item(strTri)) <> strDD_NUMPrecedent OrElse strDD_NUMPrecedent = "-1" Then


                If intCompteur > intPositionOperationTraitee Then

                    strDD_NUMPrecedent = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteur).Item(strTri))
                    intPositionOperationTraitee = intCompteur

                    If strTri = "EFF_ECHEANCE" Then

                        If strDD_NUMPrecedent = "" Then
                            ' An empty due-date key is matched as NULL; any other date is turned
                            ' back into a filter literal through CDate and FormaterDate.
                            tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " is NULL")
                        Else
                            ' Select runs against the whole underlying DataTable, not the view, so
                            ' it does not apply the view's sort or any view filter.
                            tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " = " & TurboDLL.General.FormaterDate(CDate(strDD_NUMPrecedent)))
                        End If

                    ElseIf strTri = "EFF_MONTANT" Then

                        ' Single quotes are doubled so that the key can sit inside a quoted filter
                        ' literal.
                        tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " = " & "'" & strDD_NUMPrecedent.Replace("'", "''") & "'")

                    Else

                        ' An empty key string also stands for a null value, which an equality
                        ' filter cannot match, so IS NULL is added.
                        If strDD_NUMPrecedent = "" Then
                            tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " is NULL OR Convert(" & strTri & ", 'System.String') = ''")
                        Else
                            tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " = " & "'" & strDD_NUMPrecedent.Replace("'", "''") & "'")
                        End If

                    End If

                    If strTri = "EFF_CATEGORIE" OrElse strTri = "EFF_REFTIRE" Then

                        Me.DetailReport_1.Visible = False
                        Me.DetailReport_2.Visible = True
                        ' Only the visible line band gets the group's row count, which is how many
                        ' times Detail1_BeforePrint runs for this group.
                        Me.Detail_2.RepeatCountOnEmptyDataSource = tabDataRowEnTraitement.Length
                    Else

                        DetailReport_1.Visible = True
                        Me.DetailReport_2.Visible = False
                        Me.Detail_1.RepeatCountOnEmptyDataSource = tabDataRowEnTraitement.Length
                    End If

                    Dim dblMontant As Double = 0
                    Dim intCompteurMontant As Integer = 0
                    For intCompteurMontant = 0 To tabDataRowEnTraitement.Length - 1

                        ' Sums the amounts of the group's selected rows to give the subtotal.
                        dblMontant = dblMontant + TurboDLL.General.TransformeCDbl(tabDataRowEnTraitement(intCompteurMontant).Item("EFF_MONTANT"))

                    Next

                    Dim strContenuSousTotal As String = ""
                    Dim strPluriel As String = " effet"

                    ' Sorts by amount, or by any key not listed here, leave the descriptor empty,
                    ' which gives "Sous-total  : ...".
                    Select Case strTri
                        Case "EFF_ECHEANCE"

                            strContenuSousTotal = "pour cette échéance"

                        Case "CLI_CODE"

                            strContenuSousTotal = "client"

                        Case "EFF_RS"

                            strContenuSousTotal = "raison sociale"

                        Case "EFF_CATEGORIE"

                            strContenuSousTotal = "catégorie"

                        Case "EFF_REFTIRE"

                            strContenuSousTotal = "réf. tiré"

                        Case "EFF_ACCEPT2"

                            ' The acceptation label is taken from the group's first row, because
                            ' all rows in the group share that code.
                            Dim strCodeAcceptation As String = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteur).Item("EFF_ACCEPT2"))

                            If strCodeAcceptation = "4" Then

                                strContenuSousTotal = "effets non acceptés"

                            ElseIf strCodeAcceptation = "1" Then

                                strContenuSousTotal = "effets acceptés"

                            ElseIf strCodeAcceptation = "2" Then

                                strContenuSousTotal = "billets à ordre"

                            ElseIf strCodeAcceptation = "3" Then

                                strContenuSousTotal = "effets en attente d'acceptation"

                            End If

                    End Select

                    ' The word stays singular for a count of 0 or 1.
                    If tabDataRowEnTraitement.Length > 1 Then

                        strPluriel = " effets"

                    End If

                    lblSousTotal.Text = "Sous-total " & strContenuSousTotal & " : " & tabDataRowEnTraitement.Length & strPluriel & " pour " & Format(dblMontant, "###,###,###,###,###,##0.00") & " EUR"


                    ' This is rewritten for every group, but its value is always the same: the
                    ' number of rows in the view.
                    lblNombreTotal.Text = "Nombre total d'effets : " & viewDataView.Count


                    ' The running total builds up group by group, so the label shows the grand
                    ' total once the last group has printed.
                    dblTotalMontant = dblTotalMontant + dblMontant

                    Dim strMontant As String = "Montant total : " & Format(dblTotalMontant, "###,###,###,###,###,##0.00") & " EUR"

                    If strEquivalent = "True" Then

                        ' When the equivalent flag is "True", the running total is multiplied by
                        ' 6.55957 and shown as an FRF amount.
                        strMontant = strMontant & " équivalent à " & Format((dblTotalMontant * 6.55957), "###,###,###,###,###,##0.00") & " FRF"

                    End If

                    lblMontantTotal.Text = strMontant

                    Exit For
                End If
            End If


        Next

    End Sub

    ''' <summary>
    ''' One handler serves both line bands and fills both label sets. intCompteurLigne walks the
    ''' view rows in order across all groups and is reset only in Me_BeforePrint, so printing order
    ''' must match group order.
    ''' </summary>
    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail_1.BeforePrint, Detail_2.BeforePrint


        ' Fills both label sets whatever band is visible; the hidden band's labels are simply
        ' never printed.
        lblCliCode.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("CLI_CODE"))
        lblEffRs.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("EFF_RS"))
        lblEffMontant.Text = Format(TurboDLL.General.TransformeCDbl(viewDataView.Item(intCompteurLigne).Item("EFF_MONTANT")), "###,###,###,###,###,##0.00") & " EUR"
        lblEffEcheance.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("EFF_ECHEANCE"))

        ' Codes 4, 1, 2 and 3 map to NA, AC, BO and an empty label. Any other code leaves the text
        ' from the previous line.
        If TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("EFF_ACCEPT2")) = "4" Then

            lblEffAccept2.Text = "NA"

        ElseIf TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("EFF_ACCEPT2")) = "1" Then

            lblEffAccept2.Text = "AC"

        ElseIf TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("EFF_ACCEPT2")) = "2" Then

            lblEffAccept2.Text = "BO"

        ElseIf TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("EFF_ACCEPT2")) = "3" Then

            lblEffAccept2.Text = ""

        End If

        lblCliCode_2.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("CLI_CODE"))
        lblEffRs_2.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("EFF_RS"))
        lblEffMontant_2.Text = Format(TurboDLL.General.TransformeCDbl(viewDataView.Item(intCompteurLigne).Item("EFF_MONTANT")), "###,###,###,###,###,##0.00") & " EUR"

        ' The extra column shows the category or the drawn-party reference, matching the sort key,
        ' and is blank for every other sort.
        If strTri = "EFF_CATEGORIE" Then

            lblEffCategorie_EffRefTire_2.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("EFF_CATEGORIE"))

        ElseIf strTri = "EFF_REFTIRE" Then

            lblEffCategorie_EffRefTire_2.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("EFF_REFTIRE"))

        Else

            lblEffCategorie_EffRefTire_2.Text = ""

        End If

        lblEffEcheance_2.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("EFF_ECHEANCE"))

        If TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("EFF_ACCEPT2")) = "4" Then

            lblEffAccept2_2.Text = "NA"

        ElseIf TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("EFF_ACCEPT2")) = "1" Then

            lblEffAccept2_2.Text = "AC"

        ElseIf TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("EFF_ACCEPT2")) = "2" Then

            lblEffAccept2_2.Text = "BO"

        ElseIf TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("EFF_ACCEPT2")) = "3" Then

            lblEffAccept2_2.Text = ""

        End If

        ' The cursor moves one row for each printed line. This only stays in step if each group's
        ' Select count equals its run of rows in the sorted view.
        intCompteurLigne = intCompteurLigne + 1


    End Sub

    Private Sub lblSelection_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblSelection.BeforePrint

        ' Builds a header such as "Tri des effets par montant <order> <search>". For a sort key
        ' not listed below, only the prefix remains.
        Dim strTexte As String = "Tri des effets par "
        Dim strTexteRecherche As String = ""

        ' The search text, when present, is added after one space.
        If Not strRecherche = "" Then

            strTexteRecherche = " " & strRecherche

        End If

        Select Case strTri

            Case "EFF_MONTANT"

                strTexte = strTexte & "montant " & strOrdreTri & strTexteRecherche

            Case "EFF_ECHEANCE"

                strTexte = strTexte & "date d'échéance " & strOrdreTri & strTexteRecherche

            Case "CLI_CODE"

                strTexte = strTexte & "client " & strOrdreTri & strTexteRecherche

            Case "EFF_RS"

                strTexte = strTexte & "raison sociale " & strOrdreTri & strTexteRecherche

            Case "EFF_ACCEPT2"

                strTexte = strTexte & "code d'acceptation " & strOrdreTri & strTexteRecherche

            Case "EFF_CATEGORIE"

                strTexte = strTexte & "catégorie " & strOrdreTri & strTexteRecherche

            Case "EFF_REFTIRE"

                strTexte = strTexte & "référence tiré " & strOrdreTri & strTexteRecherche

        End Select

        lblSelection.Text = strTexte

    End Sub

    ''' <summary>
    ''' Heading for the extra column in the second layout; it must match what Detail1_BeforePrint
    ''' puts in lblEffCategorie_EffRefTire_2.
    ''' </summary>
    Private Sub lblEnteteFacultative_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblEnteteFacultative.BeforePrint


        If strTri = "EFF_CATEGORIE" Then

            lblEnteteFacultative.Text = "Catégorie"

        ElseIf strTri = "EFF_REFTIRE" Then

            lblEnteteFacultative.Text = "Ref. Tiré"

        Else

            lblEnteteFacultative.Text = ""

        End If

    End Sub

#End Region

#Region "Public"

#End Region

#End Region

End Class

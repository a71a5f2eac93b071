' Prints a list of stocked transfers grouped by the value of one sort column, with a sub-total
' line per group. The constructor wraps the table in a sorted DataView. At print start, the report
' counts the value changes in that column and makes the Detail band repeat once per group. Each
' Detail pass finds the next group, selects its rows and makes DetailListe repeat once per row.
' DetailListe then reads view rows in order through a shared line counter, so group sizes must add
' up in view order and the counters must be reset before printing.
Imports TurboDLL.General

Public Class XR_VIRINT_VirementsStockListe

    Dim viewDataView As DataView = Nothing
    Dim strNomSoc As String = ""
    Dim strTitre As String = ""
    Dim strTri As String = ""
    Dim strOrdreTri As String = ""
    Dim strRecherche As String = ""

    Dim SousTotalNbVir As Integer = 0
    Dim SousTotalMontant As Double = 0

    ''' <summary>
    ''' Number of groups, found by counting value changes of strTri in the view.
    ''' </summary>
    Dim intCompteurCT_NUM As Integer = 0
    ''' <summary>
    ''' Rows of the group being printed; their count sets the DetailListe repeat count and the
    ''' sub-total text.
    ''' </summary>
    Dim tabDataRowEnTraitement() As DataRow = Nothing
    ''' <summary>
    ''' "-1" marks that no group has been chosen yet, so the first row always starts a group.
    ''' </summary>
    Dim strDD_NUMPrecedent As String = "-1"
    ''' <summary>
    ''' View index where the current group starts; later searches only accept a greater index.
    ''' </summary>
    Dim intPositionOperationTraitee As Integer = -1
    Dim intCompteurCompteurCT_NUM As Integer = 0

    Dim intTotalNbVir As Integer = 0
    Dim dblTotalMontant As Double = 0

    ''' <summary>
    ''' Index of the next view row for DetailListe to print; it runs across all groups without reset
    ''' between them.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0

    Public Sub New(ByVal dTablePP As DataTable, ByVal strNomSocPP As String, ByVal strTitrePP As String, ByVal strRecherchePP As String,
                   ByVal strTriPP As String, ByVal strOrdreTriPP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)
        Try
            ' Cet appel est requis par le Concepteur.
            InitializeComponent()

            ' While languages are being administered, the report is only built for translation, so
            ' no data is bound.
            If gblnAdministrationDesLanguesEnCours = True Then Exit Sub

            viewDataView = New DataView(dTablePP)
            strNomSoc = strNomSocPP
            strTitre = strTitrePP
            strRecherche = strRecherchePP
            strTri = strTriPP
            strOrdreTri = strOrdreTriPP
            ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
            Me.Name = "XR_VIRINT_VirementsStockListe"
            Try
                ' If the sort expression fails, a message is shown and the view keeps its default
                ' order, which the grouping then follows.
                viewDataView.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            Text2.Text = Global.TurboDLL.General.gstrNomProduit

            'APPEL DE LA TRADUCTION 11/02/2007 v1.3.16
            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' The last character of the message is dropped before context is added, so "Erreur."
            ' becomes "Erreur dans la création de XR_VIRINT_VirementsStockListe".
            Throw New System.Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        Dim DD_NUMPrecedent As String
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblSocNom_Value.Text = Traduire("Société :") & " " & strNomSoc
        lblTitre_Value.Text = strTitre
        If strRecherche <> "" Then
            Me.GroupHeaderRecherche.Visible = True
        Else
            Me.GroupHeaderRecherche.Visible = False
        End If

        ' All counters are reset here so that printing again starts from the first group and the
        ' first row.
        DD_NUMPrecedent = "-1"
        intCompteurCT_NUM = 0
        intCompteurCompteurCT_NUM = 0
        intCompteurLigne = 0
        intPositionOperationTraitee = -1
        strDD_NUMPrecedent = "-1"
        For Each viewrowview As DataRowView In viewDataView
            ' Only changes between neighbouring rows count, so values A, A, B, A give three
            ' groups. Case is ignored unless the table is case-sensitive.
            If String.Compare(TransformeCStr(viewrowview(strTri), False, True), DD_NUMPrecedent, Not viewDataView.Table.CaseSensitive) <> 0 OrElse DD_NUMPrecedent = "-1" Then
                DD_NUMPrecedent = TransformeCStr(viewrowview(strTri), False, True)
                intCompteurCT_NUM += 1
            End If
        Next

        ' Detail has no data source of its own; it is printed once per group counted above.
        Detail.RepeatCountOnEmptyDataSource = intCompteurCT_NUM
        Detail.PrintOnEmptyDataSource = True

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        intCompteurCompteurCT_NUM += 1

        For intBoucleRowView As Integer = 0 To viewDataView.Count - 1
            ' The search starts at index 0 on each pass and looks for a value that differs from
            ' the previous group's. For values A, A, B it picks index 0 on the first pass and
            ' index 2 on the second.
            If String.Compare(TransformeCStr(viewDataView(intBoucleRowView)(strTri), False, True), strDD_NUMPrecedent, Not viewDataView.Table.CaseSensitive) <> 0 OrElse strDD_NUMPrecedent = "-1" Then

                'Ajout d'une condition pour ne pas avoir deux lignes identique car la clause de tri ne porte pas que sur des champs de Extrait_entete
                If intBoucleRowView > intPositionOperationTraitee Then

                    strDD_NUMPrecedent = TransformeCStr(viewDataView(intBoucleRowView)(strTri), False, True)
                    intPositionOperationTraitee = intBoucleRowView

                    If strTri = "VIR_EXECUTION" Then
                        ' An empty converted date is matched against NULL, since an equality
                        ' filter would not find missing dates.
                        If strDD_NUMPrecedent = "" Then
                            tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " is NULL")
                        Else
                            tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " = " & FormaterDate(strDD_NUMPrecedent, False))
                        End If
                    ElseIf strTri = "VIR_MONTANT" Then
                        ' Single quotes are doubled so the value stays one string literal in the
                        ' DataTable filter expression.
                        tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " = " & "'" & Replace(strDD_NUMPrecedent, "'", "''") & "'")
                    Else
                        tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " = " & "'" & Replace(strDD_NUMPrecedent, "'", "''") & "'")
                    End If

                    ' DetailListe is printed once for each row selected for this group.
                    DetailListe.RepeatCountOnEmptyDataSource = tabDataRowEnTraitement.Length

                    Dim strTraduction As String = ""
                    Dim strAccord As String = " " & Traduire("virement")
                    Select Case strTri
                        Case "VIR_EXECUTION"
                            strTraduction = Traduire("pour cette date d'exécution")
                        Case "BENEF_CODE"
                            strTraduction = Traduire("pour ce code bénéficiaire")
                        Case "VIR_RS"
                            strTraduction = Traduire("pour ce bénéficiaire")
                        Case "VIR_LIBELLE"
                            strTraduction = Traduire("pour ce libellé")
                        Case "VIR_REF"
                            strTraduction = Traduire("pour cette référence")
                    End Select

                    ' The plural "virements" is used only when the group holds more than one
                    ' transfer.
                    If tabDataRowEnTraitement.Length > 1 Then
                        strAccord = " " & Traduire("virements")
                    End If

                    lblSousTotalFormule.Text = Traduire("Sous-total") & " " & strTraduction & " : " & tabDataRowEnTraitement.Length & strAccord
                    ' The grand total counts every row in the view, not only the rows of the
                    ' current group.
                    lblNbTotalVir.Text = Traduire("Nombre total de virements :") & " " & viewDataView.Count

                    Exit For
                End If
            End If
        Next

    End Sub

    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailListe.BeforePrint

        ' Rows are taken in view order through intCompteurLigne, not from tabDataRowEnTraitement.
        lblCodeBenef_Value.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("BENEF_CODE"), False, True)
        lblRaisonSociale_Value.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("VIR_RS"), False, True)
        lblBanque_Value.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("VIR_BQE_NOM"), False, True)
        lblReference_Value.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("VIR_REF_OPE"), False, True)

        ' The number of decimals comes from VIR_NBDECIMALE, which must parse as an integer. A
        ' missing amount is shown as 0.
        lblMontant_Value.Text = FormaterMontant(TransformeCDbl(viewDataView(intCompteurLigne).Item("VIR_MONTANT"), 0), Integer.Parse(viewDataView(intCompteurLigne).Item("VIR_NBDECIMALE").ToString))
        lblExecution_Value.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("VIR_EXECUTION"), False, True)
        lblDevise_Value.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("VIR_DEVISE"), False, True)
        lblPays_Value.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("VIR_BENEF_CODEPAYS"), False, True)

        intCompteurLigne += 1

    End Sub

    Private Sub lblSelection_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblSelection.BeforePrint
        Dim strTrad As String = Traduire("Tri des virements par") & " "

        ' The order text is appended as given. Any other sort column leaves only the prefix.
        Select Case strTri
            Case "VIR_MONTANT"
                strTrad += Traduire("montant") & " " & strOrdreTri
            Case "VIR_EXECUTION"
                strTrad += Traduire("date d'exécution") & " " & strOrdreTri
            Case "BENEF_CODE"
                strTrad += Traduire("code bénéficiaire") & " " & strOrdreTri
            Case "VIR_RS"
                strTrad += Traduire("raison sociale") & " " & strOrdreTri
            Case "VIR_LIBELLE"
                strTrad += Traduire("libellé") & " " & strOrdreTri
            Case "VIR_REF"
                strTrad += Traduire("référence") & " " & strOrdreTri
        End Select

        lblSelection.Text = strTrad

    End Sub

    Private Sub lblRecherche_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblRecherche.BeforePrint
        ' "TOUS" and "Non renseignée" are special search values. Any other non-empty value is
        ' shown as an execution date.
        If strRecherche = "TOUS" Then
            lblRecherche.Text = Traduire("Pour toutes les dates d'exécution")
        ElseIf strRecherche = "Non renseignée" Then
            lblRecherche.Text = Traduire("Pour les virements sans date d'exécution")
        ElseIf strRecherche = "" Then
            lblRecherche.Text = ""
        Else
            lblRecherche.Text = Traduire("Pour les virements à exécution du") & " " & strRecherche
        End If
    End Sub

End Class

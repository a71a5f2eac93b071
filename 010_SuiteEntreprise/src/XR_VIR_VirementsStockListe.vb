' Prints the pending-transfer list as groups of transfers that share one value of the sort column,
' each group followed by a subtotal. The constructor sorts a DataView over the given table. The
' report's BeforePrint counts the runs of equal sort values and makes the Detail band repeat once
' per run. Each Detail pass finds the next run, selects its rows and sets how many times the row
' bands repeat; those row bands then walk the view with a shared row index, showing the subtotal
' band on each run's last row. All handlers share counters reset in the report's BeforePrint.
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports TurboDLL
Imports TurboDLL.General

Public Class XR_VIR_VirementsStockListe

    ''' <summary>
    ''' Sorted view over the table passed in; every handler reads rows from it by position, so its
    ''' order decides both the grouping and which row each band prints.
    ''' </summary>
    Private viewDataView As DataView = Nothing

    Private strNomSoc As String = ""
    Private strEquivalent As String = ""
    Private strRecherche As String = ""
    Private strTri As String = ""
    Private strOrdreTri As String = ""

    Private SousTotalNbVir As Integer = 0
    Private SousTotalMontant As Double = 0

    ''' <summary>
    ''' Number of runs of equal sort values, used as the Detail band's repeat count.
    ''' </summary>
    Private intCompteurCT_NUM As Integer = 0
    ''' <summary>
    ''' Rows of the underlying table whose sort column matches the current group key; its length
    ''' sets the row bands' repeat count.
    ''' </summary>
    Private tabDataRowEnTraitement() As DataRow = Nothing
    ''' <summary>
    ''' Key of the group being printed; "-1" marks that no group has been picked yet.
    ''' </summary>
    Private strDD_NUMPrecedent As String = "-1"
    ''' <summary>
    ''' View index of the first row of the current group, -1 before the first group;
    ''' Detail_BeforePrint only takes a new group found after this index, so it never goes back to
    ''' an earlier run.
    ''' </summary>
    Private intPositionOperationTraitee As Integer = -1
    Private intCompteurCompteurCT_NUM As Integer = 0

    Private intTotalNbVir As Integer = 0
    Private dblTotalMontant As Double = 0.0#

    ''' <summary>
    ''' Index in viewDataView of the next row to print, shared by both row bands and not reset
    ''' between groups.
    ''' </summary>
    Private intCompteurLigne As Integer = 0
    ''' <summary>
    ''' Position of the next row within the current group; set to -1 on a group's last row so the
    ''' following increment restarts it at 0.
    ''' </summary>
    Private intCompteurTemp As Integer = 0

    Public Sub New(ByVal dTablePP As DataTable, ByVal strNomSocPP As String, ByVal strEquivalentPP As String, ByVal strTriPP As String, _
                   ByVal strOrdreTriPP As String, ByVal strRecherchePP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As XRColumnSortOrder)
        MyBase.New()

        Try

            InitializeComponent()

            ' While language administration is running, only the components are created: the view
            ' stays Nothing and no field or sort is set.
            If gblnAdministrationDesLanguesEnCours Then Exit Sub

            viewDataView = New DataView(dTablePP)

            strNomSoc = strNomSocPP
            strEquivalent = strEquivalentPP
            strRecherche = strRecherchePP
            strTri = strTriPP
            strOrdreTri = strOrdreTriPP

            Me.Name = "XR_VIR_VirementsStockListe"
            Try
                ' A bad sort specification only shows a message, and the report is still built
                ' with the view in whatever order it then has.
                Me.viewDataView.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            Me.Text2.Text = gstrNomProduit

            'on cherche tous les controls à traduire
            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' A final period of the message is dropped before the report name is added.
            Throw New Exception(If(ex.Message.EndsWith("."), ex.Message.Remove(ex.Message.Length - 1), ex.Message) & " dans la création de " & Me.ToString().Substring(Me.ToString().LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        Me.lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm")
        Me.lblSocNom.Text = Traduire("Société :") & " " & strNomSoc

        ' For the three transfer modules, the normal header and list band are hidden and the
        ' SWIFT-style header and band shown instead, with the grand amount label hidden; other
        ' modules keep the designer's visibility.
        Select Case gstrModuleSelectionne
            Case AccesModules.ListeModule.ModuleVIREUR.ValeurModule
                Me.Text16.Text = Traduire("Liste des virements européens en attente")
                Me.GroupHeader_Normal.Visible = False
                Me.DetailReportListe.Visible = False
                Me.DetailINT_EUR_SWIFT.Visible = True
                Me.GroupHeader_INT_EUR_SWIFT.Visible = True
                Me.lblMontantTotal.Visible = False

            Case AccesModules.ListeModule.ModuleVIRINT.ValeurModule
                Me.Text16.Text = Traduire("Liste des virements internationaux en attente")
                Me.GroupHeader_Normal.Visible = False
                Me.DetailReportListe.Visible = False
                Me.DetailINT_EUR_SWIFT.Visible = True
                Me.GroupHeader_INT_EUR_SWIFT.Visible = True
                Me.lblMontantTotal.Visible = False

            Case AccesModules.ListeModule.ModuleMT101.ValeurModule
                Me.Text16.Text = Traduire("Liste des virements internationaux à exécution déplacée en attente")
                Me.GroupHeader_Normal.Visible = False
                Me.DetailReportListe.Visible = False
                Me.DetailINT_EUR_SWIFT.Visible = True
                Me.GroupHeader_INT_EUR_SWIFT.Visible = True
                Me.lblMontantTotal.Visible = False

        End Select


        If Me.strRecherche <> "" Then
            Me.GroupHeaderRecherche.Visible = True
        Else
            Me.GroupHeaderRecherche.Visible = False
        End If

        ' Counters are reset here so that printing or exporting the same report again starts from
        ' the first row and the first group.
        Me.intCompteurCT_NUM = 0
        Me.strDD_NUMPrecedent = "-1"
        Me.intPositionOperationTraitee = -1
        Me.intCompteurCompteurCT_NUM = 0
        Me.dblTotalMontant = 0.0#
        Me.intCompteurLigne = 0
        Me.intCompteurTemp = 0

        ' Counts runs of equal values in the sort column, compared as text: sorted keys A, A, B,
        ' C, C give 3 runs, so the Detail band repeats 3 times. The local variable shadows the
        ' field, so the field stays at -1 for Detail_BeforePrint.
        Dim strDD_NUMPrecedent As String = "-1"
        Dim drvVIR As DataRowView
        For Each drvVIR In viewDataView
            If TransformeCStr(drvVIR(Me.strTri), False, True) <> strDD_NUMPrecedent OrElse strDD_NUMPrecedent = "-1" Then
                strDD_NUMPrecedent = TransformeCStr(drvVIR(Me.strTri), False, True)
                Me.intCompteurCT_NUM += 1
            End If
        Next
        ' The bands print from the empty-data-source repeat counts rather than from bound rows, so
        ' this count decides how many groups print.
        Me.Detail.RepeatCountOnEmptyDataSource = Me.intCompteurCT_NUM
        Me.Detail.PrintOnEmptyDataSource = True

    End Sub

    ''' <summary>
    ''' Runs once per group: scans the view from the start for the first row whose key differs from
    ''' the current one and lies after the previous group's first row, then makes it the new group.
    ''' With keys A, A, B the first call takes A at index 0; the second skips indices 0 and 1 and
    ''' takes B at 2; a third call skips A at 0, as 0 is not after 2.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        Dim drvVIR As DataRowView

        Me.intCompteurCompteurCT_NUM += 1
        ' Position of the row being examined, held as text and converted to a number for each
        ' comparison and increment.
        Dim intPositionOperation As String = CStr(0)

        For Each drvVIR In viewDataView

            If TransformeCStr(drvVIR(Me.strTri), False, True) <> Me.strDD_NUMPrecedent OrElse Me.strDD_NUMPrecedent = "-1" Then
                If CDbl(intPositionOperation) > Me.intPositionOperationTraitee Then

                    Me.intPositionOperationTraitee = CInt(intPositionOperation)
                    Me.strDD_NUMPrecedent = TransformeCStr(drvVIR(Me.strTri), False, True)

                    Dim DblMontantTotalTemp As Double
                    Dim strPrecision As String = ""
                    Dim strVirement As String = " " & Traduire("virement")

                    If Me.strTri = "VIR_EXECUTION" Then

                        If Me.strDD_NUMPrecedent = "" Then
                            ' An empty key stands for a missing date, so rows with NULL form that
                            ' group; otherwise the date is written back into filter syntax through
                            ' FormaterDate.
                            Me.tabDataRowEnTraitement = Me.viewDataView.Table.Select(Me.strTri & " is NULL")
                        Else
                            Me.tabDataRowEnTraitement = Me.viewDataView.Table.Select(Me.strTri & " = " & FormaterDate(CDate(Me.strDD_NUMPrecedent), False))
                        End If

                    ElseIf Me.strTri = "VIR_MONTANT" Then
                        ' Amounts are compared as quoted text in the filter, with single quotes
                        ' doubled.
                        Me.tabDataRowEnTraitement = Me.viewDataView.Table.Select(Me.strTri & " = '" & Me.strDD_NUMPrecedent.Replace("'", "''") & "'")

                    Else
                        If Me.strDD_NUMPrecedent = "" Then
                            ' An empty key groups rows whose column is either NULL or an empty
                            ' string.
                            Me.tabDataRowEnTraitement = Me.viewDataView.Table.Select(Me.strTri & " is NULL OR " & Me.strTri & " = ''")
                        Else
                            Me.tabDataRowEnTraitement = Me.viewDataView.Table.Select(Me.strTri & " = '" & Me.strDD_NUMPrecedent.Replace("'", "''") & "'")
                        End If
                    End If

                    Select Case Me.strTri
                        Case "VIR_EXECUTION"
                            strPrecision = Traduire("pour cette exécution")
                        Case "BENEF_CODE"
                            strPrecision = Traduire("pour ce code bénéficiaire")
                        Case "VIR_RS"
                            strPrecision = Traduire("pour ce bénéficiaire")
                        Case "VIR_LIBELLE"
                            strPrecision = Traduire("pour ce libellé")
                        Case "VIR_REF"
                            strPrecision = Traduire("pour cette référence")
                    End Select

                    ' Plural wording only when the group holds more than one transfer; an empty
                    ' selection keeps the singular.
                    If Me.tabDataRowEnTraitement.Length > 1 Then
                        strVirement = " " & Traduire("virements")
                    End If

                    ' Both row bands repeat once per selected row, so the count taken from the
                    ' table must match the run length in the view for intCompteurLigne to stay
                    ' lined up with the groups.
                    Me.DetailListe.RepeatCountOnEmptyDataSource = Me.tabDataRowEnTraitement.Length
                    Me.DetailINT_EUR_SWIFT.RepeatCountOnEmptyDataSource = Me.tabDataRowEnTraitement.Length

                    DblMontantTotalTemp = 0
                    Dim i As Integer
                    ' Group amount: rows of 100.50 and 20 give 120.50, and a VIR_MONTANT that
                    ' TransformeCDbl cannot convert counts as its default of 0.
                    For i = 0 To Me.tabDataRowEnTraitement.Length - 1
                        DblMontantTotalTemp = DblMontantTotalTemp + TransformeCDbl(Me.tabDataRowEnTraitement(i).Item("VIR_MONTANT"), 0)
                    Next

                    ' The three transfer modules show counts only; other modules also add the
                    ' group amount to the running grand total, so groups of 120.50 then 30 show a
                    ' grand total of 150.50 EUR on the second group.
                    Select Case gstrModuleSelectionne
                        Case AccesModules.ListeModule.ModuleVIREUR.ValeurModule, AccesModules.ListeModule.ModuleMT101.ValeurModule, AccesModules.ListeModule.ModuleVIRINT.ValeurModule
                            Me.lblNbTotalVir.Text = Traduire("Nombre total de virements :") & " " & viewDataView.Count
                            Me.lblSousTotalFormule.Text = Traduire("Sous-total") & " " & strPrecision & " : " & Me.tabDataRowEnTraitement.Length & strVirement

                        Case Else
                            Me.lblNbTotalVir.Text = Traduire("Nombre total de virements :") & " " & viewDataView.Count
                            Me.dblTotalMontant += DblMontantTotalTemp
                            Me.lblMontantTotal.Text = Traduire("Montant total :") & " " & Format(Me.dblTotalMontant, "###,###,###,###,###,##0.00") & " EUR"
                            Me.lblSousTotalFormule.Text = Traduire("Sous-total") & " " & strPrecision & " : " & Me.tabDataRowEnTraitement.Length & strVirement & " " & Traduire("pour") & " " & Format(DblMontantTotalTemp, "###,###,###,###,###,##0.00") & " EUR"

                    End Select

                    ' Only one group is handled per Detail pass.
                    Exit For
                End If
            End If
            intPositionOperation = CStr(CDbl(intPositionOperation) + 1.0R)

        Next

    End Sub

    ''' <summary>
    ''' Prints one transfer of the current group from the view row at intCompteurLigne. The row is
    ''' the group's last when intCompteurTemp reaches the repeat count minus one, so the subtotal
    ''' band is shown: in a group of 3, positions 0 and 1 hide it and position 2 shows it.
    ''' </summary>
    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailListe.BeforePrint
        If Me.intCompteurTemp = (Me.DetailListe.RepeatCountOnEmptyDataSource - 1) OrElse Me.intCompteurLigne >= viewDataView.Count Then
            Me.DetailSousTotal.Visible = True
            Me.intCompteurTemp = -1

            ' Once every view row has been printed the band only shows the subtotal, which keeps
            ' the indexer below from reading past the last row.
            If Me.intCompteurLigne >= viewDataView.Count Then Exit Sub

        Else
            Me.DetailSousTotal.Visible = False
        End If

        Me.lblBENEF_CODE.Text = TransformeCStr(viewDataView.Item(Me.intCompteurLigne).Item("BENEF_CODE"), False, True)
        Me.lblVIR_RS.Text = TransformeCStr(viewDataView.Item(Me.intCompteurLigne).Item("VIR_RS"), False, True)
        Me.lblVIR_LIBELLE.Text = TransformeCStr(viewDataView.Item(Me.intCompteurLigne).Item("VIR_LIBELLE"), False, True)
        Me.lblVIR_REF_OPE.Text = TransformeCStr(viewDataView.Item(Me.intCompteurLigne).Item("VIR_REF"), False, True)
        ' This band always shows amounts with two decimals and EUR.
        Me.lblVIR_MONTANT.Text = Format(TransformeCDbl(viewDataView.Item(Me.intCompteurLigne).Item("VIR_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
        Me.lblVIR_EXECUTION.Text = TransformeCStr(viewDataView.Item(Me.intCompteurLigne).Item("VIR_EXECUTION"), False, True)

        Me.intCompteurLigne += 1
        Me.intCompteurTemp += 1

    End Sub

    ''' <summary>
    ''' Describes the sort column followed by the order text; any other column leaves only the
    ''' opening words.
    ''' </summary>
    Private Sub lblSelection_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblSelection.BeforePrint
        Dim strRes As String
        strRes = Traduire("Tri des virements par") & " "

        Select Case strTri
            Case "VIR_MONTANT"
                strRes &= Traduire("montant") & " " & strOrdreTri
            Case "VIR_EXECUTION"
                strRes &= Traduire("date d'exécution") & " " & strOrdreTri
            Case "BENEF_CODE"
                strRes &= Traduire("code bénéficiaire") & " " & strOrdreTri
            Case "VIR_RS"
                strRes &= Traduire("raison sociale") & " " & strOrdreTri
            Case "VIR_LIBELLE"
                strRes &= Traduire("libellé") & " " & strOrdreTri
            Case "VIR_REF"
                strRes &= Traduire("référence") & " " & strOrdreTri
        End Select

        lblSelection.Text = strRes
    End Sub

    ''' <summary>
    ''' "TOUS" and "Non renseignée" are the search values for every date and for no date; any other
    ''' non-empty value is printed after the wording as the execution date.
    ''' </summary>
    Private Sub lblRecherche_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblRecherche.BeforePrint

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

    ''' <summary>
    ''' Same row walk and subtotal rule as the list band, sharing intCompteurLigne and
    ''' intCompteurTemp, but with the transfer modules' columns for currency, bank and country code.
    ''' </summary>
    Private Sub DetailINT_EUR_SWIFT_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailINT_EUR_SWIFT.BeforePrint
        If Me.intCompteurTemp = (Me.DetailINT_EUR_SWIFT.RepeatCountOnEmptyDataSource - 1) OrElse Me.intCompteurLigne >= viewDataView.Count Then
            Me.DetailSousTotal.Visible = True
            Me.intCompteurTemp = -1

            If Me.intCompteurLigne >= viewDataView.Count Then Exit Sub

        Else
            Me.DetailSousTotal.Visible = False
        End If

        Dim iNbDecimale As Integer = 2
        Dim strDevise As String = "EUR"
        ' European transfers keep 2 decimals and EUR; other modules read both from the row, and
        ' Integer.Parse throws if VIR_NBDECIMALE is empty or not a whole number.
        Select Case gstrModuleSelectionne

            Case AccesModules.ListeModule.ModuleVIREUR.ValeurModule
                '## ON FORCE LA DEVISE ET LES DECIMALES 

            Case Else
                iNbDecimale = Integer.Parse(viewDataView.Item(Me.intCompteurLigne).Item("VIR_NBDECIMALE").ToString())
                strDevise = viewDataView.Item(Me.intCompteurLigne).Item("VIR_DEVISE").ToString()
        End Select

        Me.lblBenefCode_Value.Text = TransformeCStr(Me.viewDataView.Item(Me.intCompteurLigne).Item("BENEF_CODE"), False, True)
        Me.lblRaisonSocial_Value.Text = TransformeCStr(Me.viewDataView.Item(Me.intCompteurLigne).Item("VIR_RS"), False, True)
        ' This band shows VIR_REF_OPE where the list band shows VIR_REF.
        Me.lblReferenceOperation_Value.Text = TransformeCStr(Me.viewDataView.Item(Me.intCompteurLigne).Item("VIR_REF_OPE"), False, True)
        Me.lblMontant_Value.Text = FormaterMontant(CStr(TransformeCDbl(Me.viewDataView.Item(Me.intCompteurLigne).Item("VIR_MONTANT"), 0)), iNbDecimale) & " " & strDevise
        ' The date is passed straight to Format, so a date value prints as day/month/year.
        Me.lblDateExecution_Value.Text = Format(Me.viewDataView.Item(Me.intCompteurLigne).Item("VIR_EXECUTION"), "dd/MM/yyyy")
        Me.lblBanque_Value.Text = TransformeCStr(Me.viewDataView.Item(Me.intCompteurLigne).Item("VIR_BQE_NOM"), False, True)
        Me.lblCodePays_Value.Text = TransformeCStr(Me.viewDataView.Item(Me.intCompteurLigne).Item("VIR_BENEF_CODEPAYS"), False, True)

        Me.intCompteurLigne += 1
        Me.intCompteurTemp += 1

    End Sub

End Class

' Prints a report of payment requests in sections (pending, remitted and executed, remitted and
' not executed), filling labels by hand in BeforePrint handlers instead of through data binding.
' The detail handler moves a section cursor through lstAffichageAEffectuer, points drEnTraitement
' at that section's rows and makes the detail band repeat once per row. The sub-detail handler
' then moves a row cursor through drEnTraitement, one row per print, and counts rows per execution
' date to show sub-totals. The group header, total and group footer handlers pass Boolean flags to
' each other so a section title or footer is not printed twice. Each handler is wired to four
' variants of its band, and fields such as dbSousTotalAAfficher name the one in use.
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports TurboDLL

Partial Public Class XR_SMR_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

#Region "Enumerations"
    ''' <summary>
    ''' Kinds of section held in lstAffichageAEffectuer; the list's order sets the order in which
    ''' sections print, and each value selects a row array and its titles in
    ''' dbEnTeteAAfficher_BeforePrint.
    ''' </summary>
    Private Enum SelectionEnCoursDeTraitement
        EnAttente = 0
        RemiseEtNonExecute
        RemiseEtExecute
    End Enum
#End Region

#Region "Variables et objectifs d'autres classes"
#End Region

#Region "Variables globales"
#End Region

    ''' <summary>
    ''' Runs once per printed sub-detail and fills the labels from the next unprinted row of the
    ''' current section. It also decides whether that row closes a run of equal execution dates
    ''' (sub-total shown) and whether it closes the section (end band shown).
    ''' </summary>
    Private Sub dbSousTotalAAfficher_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles SousDetailTousSelectionBeneficiaireTousSelectionGroupe.BeforePrint, _
                                                                                                                                            SousDetailSelectionBeneficiaireTousSelectionGroupe.BeforePrint, _
                                                                                                                                            SousDetailTousSelectionBeneficiaireSelectionGroupe.BeforePrint, _
                                                                                                                                            SousDetailSelectionBeneficiaireSelectionGroupe.BeforePrint
        Dim intIndex As Integer
        ' The first index above intDetailPrecedent is intDetailPrecedent + 1, so each call uses
        ' exactly one row; once every row is used the loop finds nothing and the labels keep their
        ' last text.
        For intIndex = 0 To drEnTraitement.Length - 1
            If intIndex > intDetailPrecedent Then
                intDetailPrecedent = intIndex
                ' Every numbered copy of a label is filled, because any of the four band variants
                ' may be the one printing.
                lblDdExecution1.Text = TransformeCStr(drEnTraitement(intIndex).Item("DRE_EXECUTION"), False, True)
                lblDdExecution2.Text = TransformeCStr(drEnTraitement(intIndex).Item("DRE_EXECUTION"), False, True)
                lblDdExecution3.Text = TransformeCStr(drEnTraitement(intIndex).Item("DRE_EXECUTION"), False, True)
                lblDdExecution4.Text = TransformeCStr(drEnTraitement(intIndex).Item("DRE_EXECUTION"), False, True)
                ' Amounts get digit grouping, two decimals and a currency suffix; for example
                ' 1234.5 gives "1,234.50 EUR " under a culture that groups with commas.
                lblDdMontant1.Text = Format(TransformeCDbl(drEnTraitement(intIndex).Item("DRE_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
                lblDdMontant2.Text = Format(TransformeCDbl(drEnTraitement(intIndex).Item("DRE_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
                lblDdMontant3.Text = Format(TransformeCDbl(drEnTraitement(intIndex).Item("DRE_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
                lblDdMontant4.Text = Format(TransformeCDbl(drEnTraitement(intIndex).Item("DRE_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
                lblBenefCode1.Text = TransformeCStr(drEnTraitement(intIndex).Item("DEST_CODE"), False, True)
                lblBenefCode3.Text = TransformeCStr(drEnTraitement(intIndex).Item("DEST_CODE"), False, True)
                lblBqeNom1.Text = TransformeCStr(drEnTraitement(intIndex).Item("DRE_BQE_NOM"), False, True)
                lblBqeNom2.Text = TransformeCStr(drEnTraitement(intIndex).Item("DRE_BQE_NOM"), False, True)
                lblBqeNom4.Text = TransformeCStr(drEnTraitement(intIndex).Item("DRE_BQE_NOM"), False, True)
                lblDdIban2_1.Text = TransformeCStr(drEnTraitement(intIndex).Item("DRE_IBAN2"), False, True)
                lblDdIban2_2.Text = TransformeCStr(drEnTraitement(intIndex).Item("DRE_IBAN2"), False, True)
                lblDdIban2_3.Text = TransformeCStr(drEnTraitement(intIndex).Item("DRE_IBAN2"), False, True)
                lblDdIban2_4.Text = TransformeCStr(drEnTraitement(intIndex).Item("DRE_IBAN2"), False, True)
                lblddRs1.Text = TransformeCStr(drEnTraitement(intIndex).Item("DRE_RS"), False, True)
                lblDdRs3.Text = TransformeCStr(drEnTraitement(intIndex).Item("DRE_RS"), False, True)
                lblDdRefId1.Text = TransformeCStr(drEnTraitement(intIndex).Item("DRE_REF_ID"), False, True)
                lblDdRefId2.Text = TransformeCStr(drEnTraitement(intIndex).Item("DRE_REF_ID"), False, True)
                lblDdRefId3.Text = TransformeCStr(drEnTraitement(intIndex).Item("DRE_REF_ID"), False, True)
                lblDdRefId4.Text = TransformeCStr(drEnTraitement(intIndex).Item("DRE_REF_ID"), False, True)
                lblDdRi1.Text = TransformeCStr(drEnTraitement(intIndex).Item("DRE_RI"), False, True)
                lblDdRi2.Text = TransformeCStr(drEnTraitement(intIndex).Item("DRE_RI"), False, True)
                lblDdRi3.Text = TransformeCStr(drEnTraitement(intIndex).Item("DRE_RI"), False, True)
                lblDdRi4.Text = TransformeCStr(drEnTraitement(intIndex).Item("DRE_RI"), False, True)
                lblDdRepere1.Text = TransformeCStr(drEnTraitement(intIndex).Item("DRE_REPERE"), False, True)
                lblDdRepere2.Text = TransformeCStr(drEnTraitement(intIndex).Item("DRE_REPERE"), False, True)
                ' OrElse stops the comparison on the last row, so index intIndex + 1 is never read
                ' past the end. Rows must already be ordered by execution date for this to work.
                ' For dates A, A, B: row 0 hides the sub-total (count 1), row 1 shows 2, and row
                ' 2, the last, shows 1.
                If drEnTraitement.Length = intIndex + 1 OrElse drEnTraitement(intIndex).Item("DRE_EXECUTION").ToString <> drEnTraitement(intIndex + 1).Item("DRE_EXECUTION").ToString Then
                    ' The current row belongs to the run it closes, so it is counted before the
                    ' count is printed.
                    intCompteurDateExec += 1
                    dbSousTotalAAfficher.Visible = True
                    lblSousTotal1.Text = Traduire("Nombre de demandes de règlement pour cette date d'exécution :") & " " & intCompteurDateExec.ToString
                    lblSousTotal2.Text = Traduire("Nombre de demandes de règlement pour cette date d'exécution :") & " " & intCompteurDateExec.ToString
                    lblSousTotal3.Text = Traduire("Nombre de demandes de règlement pour cette date d'exécution :") & " " & intCompteurDateExec.ToString
                    lblSousTotal4.Text = Traduire("Nombre de demandes de règlement pour cette date d'exécution :") & " " & intCompteurDateExec.ToString
                    ' Resetting here starts the next date's run at zero. The last row always takes
                    ' this branch, so each section leaves the counter at zero for the next one.
                    intCompteurDateExec = 0
                Else
                    dbSousTotalAAfficher.Visible = False
                    intCompteurDateExec += 1
                End If
                ' The closing band of the section prints only after its final row.
                If drEnTraitement.Length = intIndex + 1 Then
                    dbDetailTraitFinDetail.Visible = True
                Else
                    dbDetailTraitFinDetail.Visible = False
                End If
                dbEnTeteAAfficher.Visible = True
                ' Clearing this flag means the next section will not treat its title as already
                ' printed by the group header.
                blnEnTeteGroupHeaderAffiche = False
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs once per printed detail band and switches the report to the next section in
    ''' lstAffichageAEffectuer. It sets that section's titles and total, chooses its row array and
    ''' decides whether the section title band prints.
    ''' </summary>
    Private Sub dbEnTeteAAfficher_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailTousSelectionBeneficiaireTousSelectionGroupe.BeforePrint, _
                                                                                                                                DetailSelectionBeneficiaireTousSelectionGroupe.BeforePrint, _
                                                                                                                                DetailTousSelectionBeneficiaireSelectionGroupe.BeforePrint, _
                                                                                                                                DetailSelectionBeneficiaireSelectionGroupe.BeforePrint
        Dim intIndex As Integer
        ' Like the row cursor, this picks index intEnTetePrecedent + 1, so each call moves forward
        ' exactly one section.
        For intIndex = 0 To lstAffichageAEffectuer.Count - 1
            If intIndex > intEnTetePrecedent Then
                intEnTetePrecedent = intIndex
                ' Setting the row cursor back to -1 makes the sub-detail handler start again at
                ' row 0 of the new array.
                intDetailPrecedent = -1
                Select Case lstAffichageAEffectuer(intIndex)
                    Case SelectionEnCoursDeTraitement.EnAttente
                        lblTitre1.Text = Traduire("Demandes de règlement en attente (non remis)")
                        lblTitre2.Text = Traduire("Demandes de règlement en attente (non remis)")
                        lblTitre3.Text = Traduire("Demandes de règlement en attente (non remis)")
                        lblTitre4.Text = Traduire("Demandes de règlement en attente (non remis)")
                        lblTitreHeader1.Text = lblTitre1.Text
                        lblTitreHeader2.Text = lblTitre2.Text
                        lblTitreHeader3.Text = lblTitre3.Text
                        lblTitreHeader4.Text = lblTitre4.Text
                        ' With no bound rows, PrintOnEmptyDataSource and
                        ' RepeatCountOnEmptyDataSource make the detail band print once per row;
                        ' for 3 pending requests it repeats 3 times, and each repeat fires the
                        ' sub-detail handler, which uses the next row.
                        If Not IsNothing(drNonRemis) AndAlso drNonRemis.Length > 0 Then
                            dbDetailAAfficher.Visible = True
                            dbDetailAAfficher.PrintOnEmptyDataSource = True
                            dbDetailAAfficher.RepeatCountOnEmptyDataSource = drNonRemis.Length
                            ' drEnTraitement is replaced only when the section has rows; an empty
                            ' section hides the detail band instead.
                            drEnTraitement = drNonRemis
                        Else
                            dbDetailAAfficher.Visible = False
                        End If
                        lblTotal1.Text = Traduire("Nombre de demandes de règlement en attente (non remis) :") & drNonRemis.Length.ToString
                        lblTotal2.Text = Traduire("Nombre de demandes de règlement en attente (non remis) :") & drNonRemis.Length.ToString
                        lblTotal3.Text = Traduire("Nombre de demandes de règlement en attente (non remis) :") & drNonRemis.Length.ToString
                        lblTotal4.Text = Traduire("Nombre de demandes de règlement en attente (non remis) :") & drNonRemis.Length.ToString
                    Case SelectionEnCoursDeTraitement.RemiseEtExecute
                        lblTitre1.Text = Traduire("Demandes de règlement remis et exécutés")
                        lblTitre2.Text = Traduire("Demandes de règlement remis et exécutés")
                        lblTitre3.Text = Traduire("Demandes de règlement remis et exécutés")
                        lblTitre4.Text = Traduire("Demandes de règlement remis et exécutés")
                        lblTitreHeader1.Text = lblTitre1.Text
                        lblTitreHeader2.Text = lblTitre2.Text
                        lblTitreHeader3.Text = lblTitre3.Text
                        lblTitreHeader4.Text = lblTitre4.Text
                        If Not IsNothing(drRemisEchus) AndAlso drRemisEchus.Length > 0 Then
                            dbDetailAAfficher.Visible = True
                            dbDetailAAfficher.PrintOnEmptyDataSource = True
                            dbDetailAAfficher.RepeatCountOnEmptyDataSource = drRemisEchus.Length
                            drEnTraitement = drRemisEchus
                        Else
                            dbDetailAAfficher.Visible = False
                        End If
                        lblTotal1.Text = Traduire("Nombre de demandes de règlement remis et exécutés :") & drRemisEchus.Length.ToString
                        lblTotal2.Text = Traduire("Nombre de demandes de règlement remis et exécutés :") & drRemisEchus.Length.ToString
                        lblTotal3.Text = Traduire("Nombre de demandes de règlement remis et exécutés :") & drRemisEchus.Length.ToString
                        lblTotal4.Text = Traduire("Nombre de demandes de règlement remis et exécutés :") & drRemisEchus.Length.ToString
                    Case SelectionEnCoursDeTraitement.RemiseEtNonExecute
                        lblTitre1.Text = Traduire("Demandes de règlement remis et non exécutés")
                        lblTitre2.Text = Traduire("Demandes de règlement remis et non exécutés")
                        lblTitre3.Text = Traduire("Demandes de règlement remis et non exécutés")
                        lblTitre4.Text = Traduire("Demandes de règlement remis et non exécutés")
                        lblTitreHeader1.Text = lblTitre1.Text
                        lblTitreHeader2.Text = lblTitre2.Text
                        lblTitreHeader3.Text = lblTitre3.Text
                        lblTitreHeader4.Text = lblTitre4.Text
                        If Not IsNothing(drRemisNonEchus) AndAlso drRemisNonEchus.Length > 0 Then
                            dbDetailAAfficher.Visible = True
                            dbDetailAAfficher.PrintOnEmptyDataSource = True
                            dbDetailAAfficher.RepeatCountOnEmptyDataSource = drRemisNonEchus.Length
                            drEnTraitement = drRemisNonEchus
                        Else
                            dbDetailAAfficher.Visible = False
                        End If
                        lblTotal1.Text = Traduire("Nombre de demandes de règlement remis et non exécutés :") & drRemisNonEchus.Length.ToString
                        lblTotal2.Text = Traduire("Nombre de demandes de règlement remis et non exécutés :") & drRemisNonEchus.Length.ToString
                        lblTotal3.Text = Traduire("Nombre de demandes de règlement remis et non exécutés :") & drRemisNonEchus.Length.ToString
                        lblTotal4.Text = Traduire("Nombre de demandes de règlement remis et non exécutés :") & drRemisNonEchus.Length.ToString
                End Select
                ' If the group header printed the section title just before, the title in this
                ' band is hidden so it appears only once. The flag is cleared so the following
                ' section is judged on its own.
                If blnEnTeteGroupHeaderAffiche Then
                    dbEnTeteAAfficher.Visible = False
                    blnEnTeteGroupHeaderAffiche = False
                Else
                    dbEnTeteAAfficher.Visible = True
                End If
                ' A new section has not printed its total yet, so its group footer is shown again
                ' until DetailTotal_BeforePrint reports the total.
                blnDetailTotalAffiche = False
                gfbGroupFooterEnTeteAAfficher.Visible = True
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Colours the active group header instead of hiding it. Before any section has started there
    ''' is no title to show, so the band still prints and keeps its space, but in white.
    ''' </summary>
    Private Sub GroupHeader_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderSelectionBeneficiaireSelectionGroupe.BeforePrint, _
                                                                                                                          GroupHeaderTousSelectionBeneficiaireSelectionGroupe.BeforePrint, _
                                                                                                                          GroupHeaderSelectionBeneficiaireTousSelectionGroupe.BeforePrint, _
                                                                                                                          GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe.BeforePrint
        ' The handler serves all four variants; only the one in use is acted on.
        If sender Is ghbGroupHeaderEnTeteAAfficher Then
            ' A value of -1 means no section has been chosen yet, so the title labels have not
            ' been filled.
            If intEnTetePrecedent = -1 Then
                MettreContenuGroupHeaderEnBlanc(CType(sender, DevExpress.XtraReports.UI.GroupHeaderBand), True)
                blnEnTeteGroupHeaderAffiche = False
            Else
                MettreContenuGroupHeaderEnBlanc(CType(sender, DevExpress.XtraReports.UI.GroupHeaderBand), False)
                ' Tells dbEnTeteAAfficher_BeforePrint that the title is already on the page, so
                ' the detail's own title is hidden.
                blnEnTeteGroupHeaderAffiche = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Records that the total band of the active variant has printed, for GroupFooter_BeforePrint.
    ''' </summary>
    Private Sub DetailTotal_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailTotal1.BeforePrint, DetailTotal2.BeforePrint, DetailTotal3.BeforePrint, DetailTotal4.BeforePrint
        If sender Is dbTotalAAfficher Then blnDetailTotalAffiche = True
    End Sub

    ''' <summary>
    ''' Hides the active group footer once the section total has printed, then clears the flag. The
    ''' footer is shown again at the start of the next section.
    ''' </summary>
    Private Sub GroupFooter_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooterTousSelectionBeneficiaireTousSelectionGroupe.BeforePrint, _
                                                                                                                          GroupFooterSelectionBeneficiaireTousSelectionGroupe.BeforePrint, _
                                                                                                                          GroupFooterTousSelectionBeneficiaireSelectionGroupe.BeforePrint, _
                                                                                                                          GroupFooterSelectionBeneficiaireSelectionGroupe.BeforePrint
        If sender Is gfbGroupFooterEnTeteAAfficher Then
            If blnDetailTotalAffiche Then
                gfbGroupFooterEnTeteAAfficher.Visible = False
                blnDetailTotalAffiche = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches a group header's content between white and black: labels change text colour, other
    ''' controls change border colour. Only the band's direct controls are visited; controls nested
    ''' inside them are left as they are.
    ''' </summary>
    Private Sub MettreContenuGroupHeaderEnBlanc(ByVal GroupHeaderATraiter As DevExpress.XtraReports.UI.GroupHeaderBand, ByVal blnMettreEnBlanc As Boolean)
        Dim ctl As DevExpress.XtraReports.UI.XRControl
        For Each ctl In GroupHeaderATraiter.Controls 'Groupe d'en-tête
            If TypeOf ctl Is DevExpress.XtraReports.UI.XRLabel Then
                If blnMettreEnBlanc Then
                    ctl.ForeColor = Color.White
                Else
                    ctl.ForeColor = Color.Black
                End If
            ElseIf TypeOf ctl Is DevExpress.XtraReports.UI.XRControl Then
                If blnMettreEnBlanc Then
                    ctl.BorderColor = Color.White
                Else
                    ctl.BorderColor = Color.Black
                End If
            End If
        Next
    End Sub

End Class

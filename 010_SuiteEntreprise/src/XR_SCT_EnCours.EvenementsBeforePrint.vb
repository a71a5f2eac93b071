' BeforePrint handlers for a DevExpress report that lists SEPA transfers in up to three sections:
' pending, remitted and executed, and remitted and not executed. The detail handler moves a cursor
' (intEnTetePrecedent) one step through lstAffichageAEffectuer on each call. For each section it
' sets the titles and totals, points drEnTraitement at that section's rows, and makes the detail
' band repeat once per row. The sub-detail handler then moves a second cursor (intDetailPrecedent)
' one row per call, and the detail handler resets it to -1 at each new section. Group header,
' total and footer handlers share two Boolean flags so that a section title and footer are not
' printed twice, and the date labels are reformatted just before printing.
Imports DevExpress.XtraReports.UI
Imports System
Imports System.Drawing

Partial Public Class XR_SCT_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    '===============================================================================
    'Sélection du traitement en cours du rapport (non remis, remis et exécutés, remis et non exécutés)
    '===============================================================================
    Private Enum SelectionEnCoursDeTraitement
        ''' <summary>
        ''' Only these numeric values are matched against the entries of lstAffichageAEffectuer; the
        ''' order of that list, not the enum order, decides the order of the sections.
        ''' </summary>
        EnAttente = 0
        RemiseEtNonExecute = 1
        RemiseEtExecute = 2
    End Enum

    ''' <summary>
    ''' Works as a cursor: each call picks the first index greater than intDetailPrecedent, so
    ''' starting from -1 it fills the labels from row 0, then row 1, and so on. Once the last row
    ''' has been used, no index qualifies and the labels keep their previous values.
    ''' </summary>
    Private Sub dbSousTotalAAfficher_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles SousDetailTousSelectionBeneficiaireTousSelectionGroupe.BeforePrint, SousDetailSelectionBeneficiaireTousSelectionGroupe.BeforePrint, SousDetailTousSelectionBeneficiaireSelectionGroupe.BeforePrint, SousDetailSelectionBeneficiaireSelectionGroupe.BeforePrint

        Dim intIndice As Integer

        ' The loop body runs at most once per call, because Exit For ends the loop after the first
        ' matching index.
        For intIndice = 0 To drEnTraitement.Length - 1

            If intIndice > intDetailPrecedent Then
                intDetailPrecedent = intIndice
                ' The same column value is written to every numbered copy of a label, so whichever
                ' of the four band variants prints shows the current row.
                Me.lblDdExecution1.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intIndice).Item("CT_EXECUTION"), False, True)
                Me.lblDdExecution2.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intIndice).Item("CT_EXECUTION"), False, True)
                Me.lblDdExecution3.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intIndice).Item("CT_EXECUTION"), False, True)
                Me.lblDdExecution4.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intIndice).Item("CT_EXECUTION"), False, True)
                ' The format gives digit grouping and exactly two decimals, so 1234.5 becomes
                ' 1,234.50 with " EUR " appended; the actual separator characters follow the
                ' current culture. A value that cannot be converted falls back to the 0 passed as
                ' default.
                Me.lblDdMontant1.Text = format(TurboDLL.General.TransformeCDbl(drEnTraitement(intIndice).Item("CT_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
                Me.lblDdMontant2.Text = format(TurboDLL.General.TransformeCDbl(drEnTraitement(intIndice).Item("CT_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
                Me.lblDdMontant3.Text = format(TurboDLL.General.TransformeCDbl(drEnTraitement(intIndice).Item("CT_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
                Me.lblDdMontant4.Text = format(TurboDLL.General.TransformeCDbl(drEnTraitement(intIndice).Item("CT_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
                Me.lblBenefCode1.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intIndice).Item("BENEF_CODE"), False, True)
                Me.lblBenefCode3.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intIndice).Item("BENEF_CODE"), False, True)
                Me.lblBqeNom1.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intIndice).Item("CT_BQE_NOM"), False, True)
                Me.lblBqeNom2.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intIndice).Item("CT_BQE_NOM"), False, True)
                Me.lblBqeNom4.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intIndice).Item("CT_BQE_NOM"), False, True)
                Me.lblDdIban2_1.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intIndice).Item("CT_IBAN2"), False, True)
                Me.lblDdIban2_2.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intIndice).Item("CT_IBAN2"), False, True)
                Me.lblDdIban2_3.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intIndice).Item("CT_IBAN2"), False, True)
                Me.lblDdIban2_4.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intIndice).Item("CT_IBAN2"), False, True)
                Me.lblddRs1.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intIndice).Item("CT_RS"), False, True)
                Me.lblDdRs3.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intIndice).Item("CT_RS"), False, True)
                Me.lblDdRefId1.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intIndice).Item("CT_REF_ID"), False, True)
                Me.lblDdRefId2.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intIndice).Item("CT_REF_ID"), False, True)
                Me.lblDdRefId3.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intIndice).Item("CT_REF_ID"), False, True)
                Me.lblDdRefId4.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intIndice).Item("CT_REF_ID"), False, True)
                Me.lblDdRi1.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intIndice).Item("CT_RI"), False, True)
                Me.lblDdRi2.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intIndice).Item("CT_RI"), False, True)
                Me.lblDdRi3.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intIndice).Item("CT_RI"), False, True)
                Me.lblDdRi4.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intIndice).Item("CT_RI"), False, True)
                Me.lblDdRepere1.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intIndice).Item("CT_REPERE"), False, True)
                Me.lblDdRepere2.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intIndice).Item("CT_REPERE"), False, True)

                ' OrElse short-circuits, so on the last row intIndice + 1 is never read. A
                ' subtotal is shown when the row is the last one or the next row's CT_EXECUTION
                ' text differs. For dates A, A, B: row 0 counts 1 and hides the band; row 1 counts
                ' 2 and shows "…: 2"; row 2 counts 1 and shows "…: 1".
                If drEnTraitement.Length = intIndice + 1 OrElse drEnTraitement(intIndice).Item("CT_EXECUTION").ToString <> drEnTraitement(intIndice + 1).Item("CT_EXECUTION").ToString Then
                    ' The count is incremented before it is displayed, so it includes the current
                    ' row.
                    intCompteurDateExec = intCompteurDateExec + 1
                    Me.dbSousTotalAAfficher.Visible = True
                    Me.lblSousTotal1.Text = TurboDLL.General.Traduire("Nombre de virements pour cette date d'exécution :") + " " + intCompteurDateExec.ToString
                    Me.lblSousTotal2.Text = TurboDLL.General.Traduire("Nombre de virements pour cette date d'exécution :") + " " + intCompteurDateExec.ToString
                    Me.lblSousTotal3.Text = TurboDLL.General.Traduire("Nombre de virements pour cette date d'exécution :") + " " + intCompteurDateExec.ToString
                    Me.lblSousTotal4.Text = TurboDLL.General.Traduire("Nombre de virements pour cette date d'exécution :") + " " + intCompteurDateExec.ToString
                    ' Reset so that the next run of equal execution dates counts from zero.
                    intCompteurDateExec = 0
                Else
                    ' Mid-run rows hide the subtotal band but still add to the running count.
                    Me.dbSousTotalAAfficher.Visible = False
                    intCompteurDateExec = intCompteurDateExec + 1
                End If

                ' The end-of-section band is made visible only on the section's last row.
                If drEnTraitement.Length = intIndice + 1 Then
                    Me.dbDetailTraitFinDetail.Visible = True
                Else
                    Me.dbDetailTraitFinDetail.Visible = False
                End If

                ' After each row, dbEnTeteAAfficher is made visible again and the group-header
                ' flag is cleared, so the title decision for the next section starts fresh.
                Me.dbEnTeteAAfficher.Visible = True
                blnEnTeteGroupHeaderAffiche = False

                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Advances one section per call in the same cursor style as the row handler. Resetting
    ''' intDetailPrecedent to -1 makes the row handler restart at index 0 of the newly chosen array.
    ''' </summary>
    Private Sub dbEnTeteAAfficher_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailTousSelectionBeneficiaireTousSelectionGroupe.BeforePrint, DetailSelectionBeneficiaireTousSelectionGroupe.BeforePrint, DetailTousSelectionBeneficiaireSelectionGroupe.BeforePrint, DetailSelectionBeneficiaireSelectionGroupe.BeforePrint

        Dim intIndice As Integer

        For intIndice = 0 To lstAffichageAEffectuer.Count - 1

            If intIndice > intEnTetePrecedent Then
                intEnTetePrecedent = intIndice
                intDetailPrecedent = -1

                ' Each case follows the same pattern: set the title, copy it to the header labels,
                ' size the detail band from the section's array, then write the total count.
                Select Case lstAffichageAEffectuer(intIndice)
                    Case SelectionEnCoursDeTraitement.EnAttente
                        Me.lblTitre1.Text = TurboDLL.General.Traduire("Virements SEPA en attente (non remis)")
                        Me.lblTitre2.Text = TurboDLL.General.Traduire("Virements SEPA en attente (non remis)")
                        Me.lblTitre3.Text = TurboDLL.General.Traduire("Virements SEPA en attente (non remis)")
                        Me.lblTitre4.Text = TurboDLL.General.Traduire("Virements SEPA en attente (non remis)")

                        Me.lblTitreHeader1.Text = Me.lblTitre1.Text
                        Me.lblTitreHeader2.Text = Me.lblTitre2.Text
                        Me.lblTitreHeader3.Text = Me.lblTitre3.Text
                        Me.lblTitreHeader4.Text = Me.lblTitre4.Text

                        ' PrintOnEmptyDataSource and RepeatCountOnEmptyDataSource make DevExpress
                        ' print the band a fixed number of times without a data source; here that
                        ' number equals the row count, so each repetition triggers one row-handler
                        ' call. When the array is empty, drEnTraitement keeps the previous
                        ' section's rows, but the hidden band means those rows are never read.
                        If Not IsNothing(drNonRemis) AndAlso drNonRemis.Length > 0 Then
                            Me.dbDetailAAfficher.Visible = True
                            dbDetailAAfficher.PrintOnEmptyDataSource = True
                            dbDetailAAfficher.RepeatCountOnEmptyDataSource = drNonRemis.Length
                            drEnTraitement = drNonRemis
                        Else
                            Me.dbDetailAAfficher.Visible = False
                        End If

                        ' The row count is appended directly after the translated text.
                        Me.lblTotal1.Text = TurboDLL.General.Traduire("Nombre de virements SEPA en attente (non remis) :") & drNonRemis.Length.ToString
                        Me.lblTotal2.Text = TurboDLL.General.Traduire("Nombre de virements SEPA en attente (non remis) :") & drNonRemis.Length.ToString
                        Me.lblTotal3.Text = TurboDLL.General.Traduire("Nombre de virements SEPA en attente (non remis) :") & drNonRemis.Length.ToString
                        Me.lblTotal4.Text = TurboDLL.General.Traduire("Nombre de virements SEPA en attente (non remis) :") & drNonRemis.Length.ToString
                    Case SelectionEnCoursDeTraitement.RemiseEtExecute
                        Me.lblTitre1.Text = TurboDLL.General.Traduire("Virements SEPA remis et exécutés")
                        Me.lblTitre2.Text = TurboDLL.General.Traduire("Virements SEPA remis et exécutés")
                        Me.lblTitre3.Text = TurboDLL.General.Traduire("Virements SEPA remis et exécutés")
                        Me.lblTitre4.Text = TurboDLL.General.Traduire("Virements SEPA remis et exécutés")

                        Me.lblTitreHeader1.Text = Me.lblTitre1.Text
                        Me.lblTitreHeader2.Text = Me.lblTitre2.Text
                        Me.lblTitreHeader3.Text = Me.lblTitre3.Text
                        Me.lblTitreHeader4.Text = Me.lblTitre4.Text

                        If Not IsNothing(drRemisEchus) AndAlso drRemisEchus.Length > 0 Then
                            Me.dbDetailAAfficher.Visible = True
                            dbDetailAAfficher.PrintOnEmptyDataSource = True
                            dbDetailAAfficher.RepeatCountOnEmptyDataSource = drRemisEchus.Length
                            drEnTraitement = drRemisEchus
                        Else
                            Me.dbDetailAAfficher.Visible = False
                        End If

                        ' Only the array and the text differ from the pending case; the same band
                        ' settings are applied to drRemisEchus.
                        Me.lblTotal1.Text = TurboDLL.General.Traduire("Nombre de virements SEPA remis et exécutés :") & drRemisEchus.Length.ToString
                        Me.lblTotal2.Text = TurboDLL.General.Traduire("Nombre de virements SEPA remis et exécutés :") & drRemisEchus.Length.ToString
                        Me.lblTotal3.Text = TurboDLL.General.Traduire("Nombre de virements SEPA remis et exécutés :") & drRemisEchus.Length.ToString
                        Me.lblTotal4.Text = TurboDLL.General.Traduire("Nombre de virements SEPA remis et exécutés :") & drRemisEchus.Length.ToString
                    Case SelectionEnCoursDeTraitement.RemiseEtNonExecute
                        Me.lblTitre1.Text = TurboDLL.General.Traduire("Virements SEPA remis et non exécutés")
                        Me.lblTitre2.Text = TurboDLL.General.Traduire("Virements SEPA remis et non exécutés")
                        Me.lblTitre3.Text = TurboDLL.General.Traduire("Virements SEPA remis et non exécutés")
                        Me.lblTitre4.Text = TurboDLL.General.Traduire("Virements SEPA remis et non exécutés")

                        Me.lblTitreHeader1.Text = Me.lblTitre1.Text
                        Me.lblTitreHeader2.Text = Me.lblTitre2.Text
                        Me.lblTitreHeader3.Text = Me.lblTitre3.Text
                        Me.lblTitreHeader4.Text = Me.lblTitre4.Text

                        If Not IsNothing(drRemisNonEchus) AndAlso drRemisNonEchus.Length > 0 Then
                            Me.dbDetailAAfficher.Visible = True
                            dbDetailAAfficher.PrintOnEmptyDataSource = True
                            dbDetailAAfficher.RepeatCountOnEmptyDataSource = drRemisNonEchus.Length
                            drEnTraitement = drRemisNonEchus
                        Else
                            Me.dbDetailAAfficher.Visible = False
                        End If

                        ' Same pattern as the other cases, applied to drRemisNonEchus.
                        Me.lblTotal1.Text = TurboDLL.General.Traduire("Nombre de virements SEPA remis et non exécutés :") & drRemisNonEchus.Length.ToString
                        Me.lblTotal2.Text = TurboDLL.General.Traduire("Nombre de virements SEPA remis et non exécutés :") & drRemisNonEchus.Length.ToString
                        Me.lblTotal3.Text = TurboDLL.General.Traduire("Nombre de virements SEPA remis et non exécutés :") & drRemisNonEchus.Length.ToString
                        Me.lblTotal4.Text = TurboDLL.General.Traduire("Nombre de virements SEPA remis et non exécutés :") & drRemisNonEchus.Length.ToString

                End Select

                ' If the group header has already shown the title (flag set in
                ' GroupHeader_BeforePrint), this section's own title band is hidden and the flag
                ' is consumed; otherwise the title band prints. This way the title appears once.
                If blnEnTeteGroupHeaderAffiche Then
                    Me.dbEnTeteAAfficher.Visible = False
                    blnEnTeteGroupHeaderAffiche = False
                Else
                    Me.dbEnTeteAAfficher.Visible = True
                End If

                ' Cleared so that the footer decision in GroupFooter_BeforePrint reflects only the
                ' current section's total band.
                blnDetailTotalAffiche = False

                ' Footer visibility is restored for every section, because GroupFooter_BeforePrint
                ' may have hidden it in the previous one.
                Me.gfbGroupFooterEnTeteAAfficher.Visible = True

                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Acts only for ghbGroupHeaderEnTeteAAfficher. The Object sender is converted implicitly to
    ''' GroupHeaderBand when passed to MettreContenuGroupHeaderEnBlanc.
    ''' </summary>
    Private Sub GroupHeader_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderSelectionBeneficiaireSelectionGroupe.BeforePrint, GroupHeaderTousSelectionBeneficiaireSelectionGroupe.BeforePrint, GroupHeaderSelectionBeneficiaireTousSelectionGroupe.BeforePrint, GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe.BeforePrint

        If sender Is ghbGroupHeaderEnTeteAAfficher Then
            If intEnTetePrecedent = -1 Then
                'La première entête est voulue blanche car elle ne sera pas affichée mais son contenue n'est toujours pas blanc
                'Exemple : cas où il n'y a pas de virement non remis à afficher; on aurait dans ce cas une entete blanche sur blanc sans ligne
                '          c'est pour palier cela qu'on met le contenu de la ligne en blanc
                MettreContenuGroupHeaderEnBlanc(sender, True)
                blnEnTeteGroupHeaderAffiche = False
            Else
                MettreContenuGroupHeaderEnBlanc(sender, False)
                ' A visible header means the section title has already printed, which tells the
                ' next detail-handler call to hide dbEnTeteAAfficher.
                blnEnTeteGroupHeaderAffiche = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Records that the total band printed in the current section; the flag is read by
    ''' GroupFooter_BeforePrint and reset by the detail handler.
    ''' </summary>
    Private Sub DetailTotal_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailTotal1.BeforePrint, DetailTotal2.BeforePrint, DetailTotal3.BeforePrint, DetailTotal4.BeforePrint

        If sender Is dbTotalAAfficher Then
            blnDetailTotalAffiche = True
        End If

    End Sub

    ''' <summary>
    ''' When the section's total has printed, the footer band is hidden and the flag is cleared, so
    ''' only one of the two closes a section.
    ''' </summary>
    Private Sub GroupFooter_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooterSelectionBeneficiaireSelectionGroupe.BeforePrint, GroupFooterTousSelectionBeneficiaireSelectionGroupe.BeforePrint, GroupFooterSelectionBeneficiaireTousSelectionGroupe.BeforePrint, GroupFooterTousSelectionBeneficiaireTousSelectionGroupe.BeforePrint

        If sender Is gfbGroupFooterEnTeteAAfficher Then
            If blnDetailTotalAffiche Then
                Me.gfbGroupFooterEnTeteAAfficher.Visible = False
                blnDetailTotalAffiche = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Only the band's direct Controls are visited, not controls nested inside them. Labels get
    ''' their text colour changed; every other control gets its border colour changed, because every
    ''' element is already typed XRControl.
    ''' </summary>
    Private Sub MettreContenuGroupHeaderEnBlanc(ByVal GroupHeaderATraiter As GroupHeaderBand, ByVal blnMettreEnBlanc As Boolean)

        For Each xrcElement As XRControl In GroupHeaderATraiter.Controls

            If TypeOf xrcElement Is XRLabel Then
                If blnMettreEnBlanc Then
                    xrcElement.ForeColor = Color.White
                Else
                    xrcElement.ForeColor = Color.Black
                End If
            ElseIf TypeOf xrcElement Is XRControl Then
                If blnMettreEnBlanc Then
                    xrcElement.BorderColor = Color.White
                Else
                    xrcElement.BorderColor = Color.Black
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' The label's text was filled from CT_EXECUTION by the row handler; it is reformatted here,
    ''' just before printing, so the stored field value stays untouched.
    ''' </summary>
    Private Sub lblDdExecution4_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblDdExecution4.BeforePrint
        Me.lblDdExecution4.Text = ConversionDate(Me.lblDdExecution4.Text)
    End Sub

    Private Sub lblDdExecution2_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblDdExecution2.BeforePrint
        Me.lblDdExecution2.Text = ConversionDate(Me.lblDdExecution2.Text)
    End Sub

    Private Sub lblDdExecution3_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblDdExecution3.BeforePrint
        Me.lblDdExecution3.Text = ConversionDate(Me.lblDdExecution3.Text)
    End Sub

    Private Sub lblDdExecution1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblDdExecution1.BeforePrint
        Me.lblDdExecution1.Text = ConversionDate(Me.lblDdExecution1.Text)
    End Sub

    ''' <summary>
    ''' Date.TryParse uses the current culture. Parseable text is reduced to day/month/year with the
    ''' time dropped, while empty or non-date text is returned unchanged. In the output pattern, "/"
    ''' is replaced by the current culture's date separator.
    ''' </summary>
    Public Function ConversionDate(DateString As String) As String
        Dim ResultDate As Date

        If Date.TryParse(DateString, ResultDate) Then
            Return ResultDate.ToString("dd/MM/yyyy")
        Else
            Return DateString
        End If
    End Function

End Class

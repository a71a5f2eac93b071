' These BeforePrint handlers fill a direct-debit status report one row at a time, split into three
' categories: pending, remitted and executed, and remitted but not executed. The same handler is
' attached to four layout variants of each band, and every label exists in up to four copies. Each
' time a detail band prints, dbEnTeteAAfficher_BeforePrint moves to the next entry of
' lstAffichageAEffectuer and points drEnTraitement at that category's rows. Each time a sub-detail
' band prints, dbSousTotalAAfficher_BeforePrint moves to the next row and closes per-date
' subtotals. Shared cursors (intEnTetePrecedent, intDetailPrecedent) and flags
' (blnEnTeteGroupHeaderAffiche, blnDetailTotalAffiche) pass state from the group header and total
' bands to the detail and footer handlers that print after them.
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports TurboDLL.General

Partial Public Class XR_PREL_EnCours

    Inherits DevExpress.XtraReports.UI.XtraReport

#Region "Enumération"
    ''' <summary>
    ''' Report categories held in lstAffichageAEffectuer. Each value selects one row array
    ''' (drNonRemis, drRemisNonEchus or drRemisEchus) and its title and total captions in
    ''' dbEnTeteAAfficher_BeforePrint.
    ''' </summary>
    Private Enum SelectionEnCoursDeTraitement
        EnAttente
        RemiseEtNonExecute
        RemiseEtExecute
    End Enum
#End Region
#Region "Sub and functions"
    ''' <summary>
    ''' Prints one row of drEnTraitement per call, across all four sub-detail variants. It uses
    ''' intDetailPrecedent as a cursor, which dbEnTeteAAfficher_BeforePrint resets to -1 at each new
    ''' category. It also decides whether this row closes a group of rows sharing the same
    ''' PRE_EXECUTION value, and if so shows the subtotal band with that group's count.
    ''' </summary>
    Private Sub dbSousTotalAAfficher_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles SousDetailTousSelectionBeneficiaireTousSelectionGroupe.BeforePrint, SousDetailSelectionBeneficiaireTousSelectionGroupe.BeforePrint, SousDetailTousSelectionBeneficiaireSelectionGroupe.BeforePrint, SousDetailSelectionBeneficiaireSelectionGroupe.BeforePrint
        ' The first index greater than intDetailPrecedent is the next unprinted row. Once every
        ' row has been used, no index qualifies and the labels keep the last row's values.
        For intCpt As Integer = 0 To drEnTraitement.Length - 1
            'Affiche le détail
            If intCpt > intDetailPrecedent Then
                intDetailPrecedent = intCpt
                ' Each layout variant has its own copy of the label, so every copy gets the same
                ' value whichever variant is printing.
                lblPRE_EXECUTION_1.Text = TransformeCStr(drEnTraitement(intCpt)("PRE_EXECUTION"), False, True)
                lblPRE_EXECUTION_2.Text = TransformeCStr(drEnTraitement(intCpt)("PRE_EXECUTION"), False, True)
                lblPRE_EXECUTION_3.Text = TransformeCStr(drEnTraitement(intCpt)("PRE_EXECUTION"), False, True)
                lblPRE_EXECUTION_4.Text = TransformeCStr(drEnTraitement(intCpt)("PRE_EXECUTION"), False, True)

                ' The amount defaults to 0 when the column cannot be converted. It is grouped with
                ' the current culture's separators and always shows two decimals: 1234.5 prints as
                ' 1,234.50 under an English culture, followed by " EUR ".
                lblPRE_MONTANT_1.Text = Format(TransformeCDbl(drEnTraitement(intCpt)("PRE_MONTANT"), 0.0#), "###,###,###,###,###,##0.00") & " EUR "
                lblPRE_MONTANT_2.Text = Format(TransformeCDbl(drEnTraitement(intCpt)("PRE_MONTANT"), 0.0#), "###,###,###,###,###,##0.00") & " EUR "
                lblPRE_MONTANT_3.Text = Format(TransformeCDbl(drEnTraitement(intCpt)("PRE_MONTANT"), 0.0#), "###,###,###,###,###,##0.00") & " EUR "
                lblPRE_MONTANT_4.Text = Format(TransformeCDbl(drEnTraitement(intCpt)("PRE_MONTANT"), 0.0#), "###,###,###,###,###,##0.00") & " EUR "

                lblDEST_CODE_1.Text = TransformeCStr(drEnTraitement(intCpt)("DEST_CODE"), False, True)
                lblDEST_CODE_3.Text = TransformeCStr(drEnTraitement(intCpt)("DEST_CODE"), False, True)

                ' The four bank-account parts are joined with single spaces, in the order PRE_CB,
                ' PRE_CG, PRE_COMPTE, PRE_CLERIB.
                lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_1.Text = TransformeCStr(drEnTraitement(intCpt)("PRE_CB"), False, True) & " " & TransformeCStr(drEnTraitement(intCpt)("PRE_CG"), False, True) & " " & TransformeCStr(drEnTraitement(intCpt)("PRE_COMPTE"), False, True) & " " & TransformeCStr(drEnTraitement(intCpt)("PRE_CLERIB"), False, True)
                lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_2.Text = TransformeCStr(drEnTraitement(intCpt)("PRE_CB"), False, True) & " " & TransformeCStr(drEnTraitement(intCpt)("PRE_CG"), False, True) & " " & TransformeCStr(drEnTraitement(intCpt)("PRE_COMPTE"), False, True) & " " & TransformeCStr(drEnTraitement(intCpt)("PRE_CLERIB"), False, True)
                lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_3.Text = TransformeCStr(drEnTraitement(intCpt)("PRE_CB"), False, True) & " " & TransformeCStr(drEnTraitement(intCpt)("PRE_CG"), False, True) & " " & TransformeCStr(drEnTraitement(intCpt)("PRE_COMPTE"), False, True) & " " & TransformeCStr(drEnTraitement(intCpt)("PRE_CLERIB"), False, True)
                lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB_4.Text = TransformeCStr(drEnTraitement(intCpt)("PRE_CB"), False, True) & " " & TransformeCStr(drEnTraitement(intCpt)("PRE_CG"), False, True) & " " & TransformeCStr(drEnTraitement(intCpt)("PRE_COMPTE"), False, True) & " " & TransformeCStr(drEnTraitement(intCpt)("PRE_CLERIB"), False, True)

                lblPRE_RS_1.Text = TransformeCStr(drEnTraitement(intCpt)("PRE_RS"), False, True)
                lblPRE_RS_3.Text = TransformeCStr(drEnTraitement(intCpt)("PRE_RS"), False, True)

                lblPRE_REF_1.Text = TransformeCStr(drEnTraitement(intCpt)("PRE_REF"), False, True)
                lblPRE_REF_2.Text = TransformeCStr(drEnTraitement(intCpt)("PRE_REF"), False, True)
                lblPRE_REF_3.Text = TransformeCStr(drEnTraitement(intCpt)("PRE_REF"), False, True)
                lblPRE_REF_4.Text = TransformeCStr(drEnTraitement(intCpt)("PRE_REF"), False, True)

                lblPRE_LIBELLE_1.Text = TransformeCStr(drEnTraitement(intCpt)("PRE_LIBELLE"), False, True)
                lblPRE_LIBELLE_2.Text = TransformeCStr(drEnTraitement(intCpt)("PRE_LIBELLE"), False, True)
                lblPRE_LIBELLE_3.Text = TransformeCStr(drEnTraitement(intCpt)("PRE_LIBELLE"), False, True)
                lblPRE_LIBELLE_4.Text = TransformeCStr(drEnTraitement(intCpt)("PRE_LIBELLE"), False, True)

                lblPRE_REPERE_1.Text = TransformeCStr(drEnTraitement(intCpt)("PRE_REPERE"), False, True)
                lblPRE_REPERE_2.Text = TransformeCStr(drEnTraitement(intCpt)("PRE_REPERE"), False, True)

                ' OrElse stops the check at the last row, so row intCpt + 1 is never read past the
                ' end. Example with dates A, A, B: row 0 is followed by the same date, so the
                ' subtotal is hidden and the count becomes 1. Row 1 is followed by a different
                ' date, so the count becomes 2 and is shown. Row 2 is the last row, so the count
                ' becomes 1 and is shown. The dates are compared as raw ToString values, not
                ' through TransformeCStr.
                If drEnTraitement.Length = intCpt + 1 OrElse drEnTraitement(intCpt)("PRE_EXECUTION").ToString <> drEnTraitement(intCpt + 1)("PRE_EXECUTION").ToString Then
                    intCompteurDateExec += 1
                    dbSousTotalAAfficher.Visible = True
                    lblSousTotal1.Text = Traduire("Nombre de prélèvements pour cette date d'exécution :") & " " & intCompteurDateExec.ToString
                    lblSousTotal2.Text = Traduire("Nombre de prélèvements pour cette date d'exécution :") & " " & intCompteurDateExec.ToString
                    lblSousTotal3.Text = Traduire("Nombre de prélèvements pour cette date d'exécution :") & " " & intCompteurDateExec.ToString
                    lblSousTotal4.Text = Traduire("Nombre de prélèvements pour cette date d'exécution :") & " " & intCompteurDateExec.ToString
                    ' Resetting after display starts the next date group at zero.
                    intCompteurDateExec = 0
                Else
                    dbSousTotalAAfficher.Visible = False
                    intCompteurDateExec += 1
                End If

                'Affiche le détail du traitement OU la fin du détail (si sous total affiché dans detail)
                If drEnTraitement.Length = intCpt + 1 Then
                    ' The end-of-detail band appears only with the category's last row.
                    dbDetailTraitFinDetail.Visible = True
                Else
                    dbDetailTraitFinDetail.Visible = False
                End If
                'Affiche l'entete de Detail car il y aun détail
                dbEnTeteAAfficher.Visible = True
                'Plus d'affichage de nouvelle date d'entete (groupe header)
                blnEnTeteGroupHeaderAffiche = False

                ' Only one row is consumed per BeforePrint, because the band repeats once per row.
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Starts the next category from lstAffichageAEffectuer each time a detail band prints. It sets
    ''' titles and totals, sizes the detail band to the category's row count and hands the rows to
    ''' dbSousTotalAAfficher_BeforePrint through drEnTraitement.
    ''' </summary>
    Private Sub dbEnTeteAAfficher_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailTousSelectionBeneficiaireTousSelectionGroupe.BeforePrint, DetailSelectionBeneficiaireTousSelectionGroupe.BeforePrint, DetailTousSelectionBeneficiaireSelectionGroupe.BeforePrint, DetailSelectionBeneficiaireSelectionGroupe.BeforePrint
        For intCpt As Integer = 0 To lstAffichageAEffectuer.Count - 1
            'Affiche le prélèvement
            If intCpt > intEnTetePrecedent Then
                intEnTetePrecedent = intCpt
                ' -1 makes the row handler start again at index 0 of the new category's rows.
                intDetailPrecedent = -1
                Select Case lstAffichageAEffectuer(intCpt)
                    Case SelectionEnCoursDeTraitement.EnAttente
                        lblTitre1.Text = Traduire("Prélèvements en attente (non remis)")
                        lblTitre2.Text = Traduire("Prélèvements en attente (non remis)")
                        lblTitre3.Text = Traduire("Prélèvements en attente (non remis)")
                        lblTitre4.Text = Traduire("Prélèvements en attente (non remis)")

                        lblTitreHeader1.Text = lblTitre1.Text
                        lblTitreHeader2.Text = lblTitre2.Text
                        lblTitreHeader3.Text = lblTitre3.Text
                        lblTitreHeader4.Text = lblTitre4.Text

                        ' With no bound data, the band is printed RepeatCountOnEmptyDataSource
                        ' times. Setting this to the row count gives one repetition per row,
                        ' matching the one-row-per-call cursor of the row handler. When the array
                        ' is Nothing or empty, the band is hidden and drEnTraitement keeps its
                        ' previous value.
                        If Not IsNothing(drNonRemis) AndAlso drNonRemis.Length > 0 Then
                            dbDetailAAfficher.Visible = True
                            dbDetailAAfficher.PrintOnEmptyDataSource = True
                            dbDetailAAfficher.RepeatCountOnEmptyDataSource = drNonRemis.Length
                            drEnTraitement = drNonRemis
                        Else
                            dbDetailAAfficher.Visible = False
                        End If
                        lblTotal1.Text = Traduire("Nombre de prélèvements en attente (non remis) :") & drNonRemis.Length.ToString
                        lblTotal2.Text = Traduire("Nombre de prélèvements en attente (non remis) :") & drNonRemis.Length.ToString
                        lblTotal3.Text = Traduire("Nombre de prélèvements en attente (non remis) :") & drNonRemis.Length.ToString
                        lblTotal4.Text = Traduire("Nombre de prélèvements en attente (non remis) :") & drNonRemis.Length.ToString

                    ' Same steps as the pending case, using drRemisEchus.
                    Case SelectionEnCoursDeTraitement.RemiseEtExecute
                        lblTitre1.Text = Traduire("Prélèvements remis et exécutés")
                        lblTitre2.Text = Traduire("Prélèvements remis et exécutés")
                        lblTitre3.Text = Traduire("Prélèvements remis et exécutés")
                        lblTitre4.Text = Traduire("Prélèvements remis et exécutés")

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
                        lblTotal1.Text = Traduire("Nombre de prélèvements remis et exécutés :") & drRemisEchus.Length.ToString
                        lblTotal2.Text = Traduire("Nombre de prélèvements remis et exécutés :") & drRemisEchus.Length.ToString
                        lblTotal3.Text = Traduire("Nombre de prélèvements remis et exécutés :") & drRemisEchus.Length.ToString
                        lblTotal4.Text = Traduire("Nombre de prélèvements remis et exécutés :") & drRemisEchus.Length.ToString

                    ' Same steps again, using drRemisNonEchus.
                    Case SelectionEnCoursDeTraitement.RemiseEtNonExecute
                        lblTitre1.Text = Traduire("Prélèvements remis et non exécutés")
                        lblTitre2.Text = Traduire("Prélèvements remis et non exécutés")
                        lblTitre3.Text = Traduire("Prélèvements remis et non exécutés")
                        lblTitre4.Text = Traduire("Prélèvements remis et non exécutés")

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
                        lblTotal1.Text = Traduire("Nombre de prélèvements remis et non exécutés :") & drRemisNonEchus.Length.ToString
                        lblTotal2.Text = Traduire("Nombre de prélèvements remis et non exécutés :") & drRemisNonEchus.Length.ToString
                        lblTotal3.Text = Traduire("Nombre de prélèvements remis et non exécutés :") & drRemisNonEchus.Length.ToString
                        lblTotal4.Text = Traduire("Nombre de prélèvements remis et non exécutés :") & drRemisNonEchus.Length.ToString
                End Select
                ' If the group header already printed this title (flag set in
                ' GroupHeader_BeforePrint), the detail title band is hidden once so the title does
                ' not appear twice. The flag is then cleared so later categories show their own
                ' title band.
                If blnEnTeteGroupHeaderAffiche Then
                    dbEnTeteAAfficher.Visible = False
                    blnEnTeteGroupHeaderAffiche = False
                Else
                    dbEnTeteAAfficher.Visible = True
                End If
                ' A new category has no total printed yet. The footer is made visible again here,
                ' after GroupFooter_BeforePrint may have hidden it for the previous category.
                blnDetailTotalAffiche = False
                gfbGroupFooterEnTeteAAfficher.Visible = True
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Only the active header band, ghbGroupHeaderEnTeteAAfficher, is handled. Its content is kept
    ''' in the layout but drawn white on the page before any category has started, and black
    ''' afterwards. The result is recorded for the detail handler.
    ''' </summary>
    Private Sub GroupHeader_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderSelectionDestinataireSelectionGroupe.BeforePrint, GroupHeaderTousSelectionDestinataireSelectionGroupe.BeforePrint, GroupHeaderSelectionDestinataireTousSelectionGroupe.BeforePrint, GroupHeaderTousSelectionDestinataireTousSelectionGroupe.BeforePrint
        'Si c'est un groupe header de l'entete : si dernière date remplie sélectionnée = aucune ne s'affiche en blanc, sinon l'entete s'affiche
        If sender Is ghbGroupHeaderEnTeteAAfficher Then
            ' -1 means no category has been taken from lstAffichageAEffectuer yet.
            If intEnTetePrecedent = -1 Then
                Call MettreContenuGroupHeaderEnBlanc(sender, True)
                blnEnTeteGroupHeaderAffiche = False
            Else
                Call MettreContenuGroupHeaderEnBlanc(sender, False)
                blnEnTeteGroupHeaderAffiche = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Records that the total band in use has printed for the current category, for
    ''' GroupFooter_BeforePrint to read.
    ''' </summary>
    Private Sub DetailTotal_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailTotal1.BeforePrint, DetailTotal2.BeforePrint, DetailTotal3.BeforePrint, DetailTotal4.BeforePrint
        If sender Is dbTotalAAfficher Then
            blnDetailTotalAffiche = True
        End If
    End Sub

    ''' <summary>
    ''' Hides the active footer when the detail total has already printed for this category, and
    ''' consumes the flag. dbEnTeteAAfficher_BeforePrint makes the footer visible again for the next
    ''' category.
    ''' </summary>
    Private Sub GroupFooter_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooterTousSelectionBeneficiaireTousSelectionGroupe.BeforePrint, GroupFooterSelectionBeneficiaireTousSelectionGroupe.BeforePrint, GroupFooterTousSelectionBeneficiaireSelectionGroupe.BeforePrint, GroupFooterSelectionBeneficiaireSelectionGroupe.BeforePrint
        If sender Is gfbGroupFooterEnTeteAAfficher Then
            If blnDetailTotalAffiche Then
                gfbGroupFooterEnTeteAAfficher.Visible = False
                blnDetailTotalAffiche = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Recolours only the direct child controls of the band: label text via ForeColor, and every
    ''' other control's border via BorderColor. White makes them blend into the page while keeping
    ''' the band's height.
    ''' </summary>
    Private Sub MettreContenuGroupHeaderEnBlanc(ByVal GroupHeaderATraiter As DevExpress.XtraReports.UI.GroupHeaderBand, ByVal blnMettreEnBlanc As Boolean)
        For Each xrcControlAMarquer As DevExpress.XtraReports.UI.XRControl In GroupHeaderATraiter.Controls
            If TypeOf xrcControlAMarquer Is DevExpress.XtraReports.UI.XRLabel Then
                If blnMettreEnBlanc Then
                    xrcControlAMarquer.ForeColor = System.Drawing.Color.White
                Else
                    xrcControlAMarquer.ForeColor = System.Drawing.Color.Black
                End If
            ElseIf TypeOf xrcControlAMarquer Is DevExpress.XtraReports.UI.XRControl Then
                If blnMettreEnBlanc Then
                    xrcControlAMarquer.BorderColor = System.Drawing.Color.White
                Else
                    xrcControlAMarquer.BorderColor = System.Drawing.Color.Black
                End If
            End If
        Next xrcControlAMarquer
    End Sub
#End Region
End Class

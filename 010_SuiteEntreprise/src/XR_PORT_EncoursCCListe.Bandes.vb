' Fills a DevExpress report of effet rows grouped by processing state from BeforePrint handlers
' instead of a bound data source. The section header handler moves a section cursor
' (intEnTetePrecedent) along lstAffichageAEffectuer, picks one of three row arrays as
' drEnTraitement and makes the detail band repeat once per row. The detail handler then moves a
' row cursor (intDetailPrecedent) through that array, filling labels and printing a running
' subtotal each time the strTri column changes. Shared flags (blnEnTeteGroupHeaderAffiche,
' blnDetailTotalAffiche) let the group header, section header, total and group footer handlers
' hide each other's duplicate output. The header must run before its details, because it resets
' the row cursor to -1.
Imports TurboDLL.General

Partial Public Class XR_PORT_EncoursCCListe

    Inherits DevExpress.XtraReports.UI.XtraReport


    ''' <summary>
    ''' Runs each time a detail band prints and handles exactly one row: the first whose index is
    ''' above intDetailPrecedent. It then exits, so the band's repeat count drives the walk through
    ''' drEnTraitement. Once every row has been used, a call changes nothing.
    ''' </summary>
    Private Sub dbSousTotalAAfficher_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailListeTousLesClients.BeforePrint, DetailListeClient.BeforePrint

        Dim varIndex As Int32
        Dim strNombreEffetRechercheType As String
        Dim strMot As String
        Dim strCritere As String
        For varIndex = 0 To drEnTraitement.Length - 1

            ' intDetailPrecedent is -1 after a section header, so the first call takes row 0.
            ' Storing the index here makes the next call take the following row.
            If varIndex > intDetailPrecedent Then
                'Pour le libellé d'échéance
                intDetailPrecedent = varIndex
                ' An empty due date prints as the translated "Effet à vue" text rather than a
                ' blank.
                If TransformeCStr(drEnTraitement(varIndex).Item("EFF_ECHEANCE"), False, True) = "" Then
                    lblEFF_ECHEANCE1.Text = Traduire("Effet à vue")
                    lblEFF_ECHEANCE2.Text = Traduire("Effet à vue")
                Else
                    lblEFF_ECHEANCE1.Text = TransformeCStr(drEnTraitement(varIndex).Item("EFF_ECHEANCE"), False, True)
                    lblEFF_ECHEANCE2.Text = TransformeCStr(drEnTraitement(varIndex).Item("EFF_ECHEANCE"), False, True)
                End If
                ' The format gives digit grouping and exactly two decimals, so 1234.5 becomes
                ' 1,234.50 under comma grouping. Both label copies get the same text so either
                ' detail layout shows it.
                lblEFF_MONTANT1.Text = Format(TransformeCDbl(drEnTraitement(varIndex).Item("EFF_MONTANT"), 0), "###,###,###,###,###,##0.00") + " EUR "

                lblEFF_MONTANT2.Text = Format(TransformeCDbl(drEnTraitement(varIndex).Item("EFF_MONTANT"), 0), "###,###,###,###,###,##0.00") + " EUR "

                ' Acceptance codes map 4 to NA, 1 to AC and 2 to BO. Code 3 and any other value,
                ' including empty, leave the column blank.
                If TransformeCStr(drEnTraitement(varIndex).Item("EFF_ACCEPT2"), False, True) = "4" Then
                    lblEFF_ACCEPT2_1.Text = "NA"
                    lblEFF_ACCEPT2_2.Text = "NA"
                ElseIf TransformeCStr(drEnTraitement(varIndex).Item("EFF_ACCEPT2"), False, True) = "1" Then
                    lblEFF_ACCEPT2_1.Text = "AC"
                    lblEFF_ACCEPT2_2.Text = "AC"
                ElseIf TransformeCStr(drEnTraitement(varIndex).Item("EFF_ACCEPT2"), False, True) = "2" Then
                    lblEFF_ACCEPT2_1.Text = "BO"
                    lblEFF_ACCEPT2_2.Text = "BO"
                ElseIf TransformeCStr(drEnTraitement(varIndex).Item("EFF_ACCEPT2"), False, True) = "3" Then
                    lblEFF_ACCEPT2_1.Text = ""
                    lblEFF_ACCEPT2_2.Text = ""
                Else
                    lblEFF_ACCEPT2_1.Text = ""
                    lblEFF_ACCEPT2_2.Text = ""
                End If


                ' The four bank parts are joined with single spaces; an empty part still keeps its
                ' separators.
                lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB1.Text = TransformeCStr(drEnTraitement(varIndex).Item("EFF_CB"), False, True) & " " & TransformeCStr(drEnTraitement(varIndex).Item("EFF_CG"), False, True) & " " & TransformeCStr(drEnTraitement(varIndex).Item("EFF_COMPTE"), False, True) & " " & TransformeCStr(drEnTraitement(varIndex).Item("EFF_CLERIB"), False, True)

                lblEFF_CB_EFF_CG_EFF_COMPTE_EFF_CLERIB2.Text = TransformeCStr(drEnTraitement(varIndex).Item("EFF_CB"), False, True) & " " & TransformeCStr(drEnTraitement(varIndex).Item("EFF_CG"), False, True) & " " & TransformeCStr(drEnTraitement(varIndex).Item("EFF_COMPTE"), False, True) & " " & TransformeCStr(drEnTraitement(varIndex).Item("EFF_CLERIB"), False, True)

                lblREF_TIRE1.Text = TransformeCStr(drEnTraitement(varIndex).Item("EFF_REFTIRE"), False, True)
                lblREF_TIRE2.Text = TransformeCStr(drEnTraitement(varIndex).Item("EFF_REFTIRE"), False, True)
                lblEFF_REFTIREUR1.Text = TransformeCStr(drEnTraitement(varIndex).Item("EFF_REFTIREUR"), False, True)

                lblEFF_REFTIREUR2.Text = TransformeCStr(drEnTraitement(varIndex).Item("EFF_REFTIREUR"), False, True)

                lblCLI_CODE2.Text = TransformeCStr(drEnTraitement(varIndex).Item("CLI_CODE"), False, True)

                lblEFF_RS2.Text = TransformeCStr(drEnTraitement(varIndex).Item("EFF_RS"), False, True)

                ' Ajout du montant de l'élément traité foir sous total et total
                dblSousTotal = dblSousTotal + TransformeCDbl(drEnTraitement(varIndex).Item("EFF_MONTANT"), 0)

                ' A subtotal closes on the last row or when the next row's strTri value differs.
                ' OrElse keeps the last row from reading index varIndex + 1. Equal keys must be
                ' adjacent to get one subtotal per key. For keys A, A, B: row 0 hides the band
                ' with count 1, row 1 shows count 2 with both amounts, and row 2 shows count 1
                ' with its own amount.
                If drEnTraitement.Length = varIndex + 1 OrElse drEnTraitement(varIndex).Item(strTri).ToString <> drEnTraitement(varIndex + 1).Item(strTri).ToString Then
                    ' The count goes up before it is displayed, so the printed count includes the
                    ' current row.
                    intCompteurDateExec = intCompteurDateExec + 1
                    dbSousTotalAAfficher.Visible = True
                    strCritere = ""
                    strMot = " " + Traduire("effet")


                    Select Case strTri
                        Case "EFF_ECHEANCE"
                            strCritere = Traduire("pour cette échéance")

                        Case "CLI_CODE"
                            strCritere = Traduire("client")


                        Case "EFF_RS"
                            strCritere = Traduire("raison sociale")


                        Case "EFF_REFTIRE"
                            strCritere = Traduire("réf. tiré")

                        Case "EFF_ACCEPT2"
                            ' For the acceptance sort, the criterion depends on this row's code;
                            ' any other code leaves it empty.
                            Select Case drEnTraitement(varIndex).Item("EFF_ACCEPT2").ToString
                                Case "4"
                                    strCritere = Traduire("effets non acceptés")
                                Case "1"
                                    strCritere = Traduire("effets acceptés")
                                Case "2"
                                    strCritere = Traduire("billets à ordre")
                                Case "3"
                                    strCritere = Traduire("effets en attente d'acceptation")
                            End Select

                    End Select

                    If intCompteurDateExec > 1 Then
                        strMot = " " + Traduire("effets")
                    End If

                    ' The label is built as prefix, key phrase, count, translated "pour", the
                    ' subtotal via FormaterMontant with 2 decimals, then EUR. A strTri value not
                    ' listed below keeps only the prefix before the count.
                    strNombreEffetRechercheType = Traduire("Nombre d'effets pour") + " "
                    Select Case strTri

                        Case "CLI_CODE"
                            strNombreEffetRechercheType = strNombreEffetRechercheType + Traduire("ce code client :") + " "


                        Case "EFF_RS"
                            strNombreEffetRechercheType = strNombreEffetRechercheType + Traduire("cette raison sociale :") + " "


                        Case "CLI_REFTIRE", "EFF_REFTIRE"
                            strNombreEffetRechercheType = strNombreEffetRechercheType + Traduire("cette référence tiré :") + " "


                        Case "EFF_MONTANT"
                            strNombreEffetRechercheType = strNombreEffetRechercheType + Traduire("ce montant :") + " "

                        Case "EFF_ECHEANCE"
                            strNombreEffetRechercheType = strNombreEffetRechercheType + Traduire("cette date d'échéance :") + " "


                        Case "EFF_ACCEPT2"
                            strNombreEffetRechercheType = strNombreEffetRechercheType + Traduire("ce code d'acceptation :") + " "

                    End Select


                    lblSousTotal1.Text = strNombreEffetRechercheType + intCompteurDateExec.ToString + " " + Traduire("pour") + " " + FormaterMontant(dblSousTotal.ToString(), 2) + " EUR"

                    lblSousTotal2.Text = strNombreEffetRechercheType + intCompteurDateExec.ToString + " " + Traduire("pour") + " " + FormaterMontant(dblSousTotal.ToString(), 2) + " EUR"

                    ' The amount sum restarts so the next key's subtotal starts from zero.
                    dblSousTotal = 0

                    ' Remise à 0 du compteur de nombre d'effet pour le prochain sous total
                    intCompteurDateExec = 0
                Else
                    ' Rows inside a group hide the subtotal band; their amount is already in
                    ' dblSousTotal.
                    dbSousTotalAAfficher.Visible = False
                    ' Sinon : incrémentation du compteur du nombre d'effet concerné par le sous total
                    intCompteurDateExec = intCompteurDateExec + 1
                End If

                ' Affiche si est le dernier détail pour la dernière instance
                If drEnTraitement.Length = varIndex + 1 Then
                    dbDetailTraitFinDetail.Visible = True
                Else
                    dbDetailTraitFinDetail.Visible = False
                End If

                ' Re-showing the section header band and clearing blnEnTeteGroupHeaderAffiche lets
                ' the next section's header print in the detail area.
                ' dbEnTeteAAfficher_BeforePrint reads that flag.
                dbEnTeteAAfficher.Visible = True
                blnEnTeteGroupHeaderAffiche = False
                Exit For

            End If


        Next varIndex


    End Sub

    ''' <summary>
    ''' Runs each time a section header band prints and moves to the next entry of
    ''' lstAffichageAEffectuer, the first index above intEnTetePrecedent. Each entry chooses the row
    ''' array the detail handler will walk. Once all entries are used, it does nothing.
    ''' </summary>
    Private Sub dbEnTeteAAfficher_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailEnteteTousLesClients.BeforePrint, DetailEnteteClient.BeforePrint

        Dim varIndex As Int32

        For varIndex = 0 To lstAffichageAEffectuer.Count - 1

            If varIndex > intEnTetePrecedent Then
                intEnTetePrecedent = varIndex
                ' Setting the row cursor to -1 makes dbSousTotalAAfficher_BeforePrint restart at
                ' row 0 of the newly chosen array.
                intDetailPrecedent = -1

                Select Case lstAffichageAEffectuer(varIndex)

                    Case SelectionEnCoursDeTraitement.EnAttente
                        lblSelectionClients.Text = Traduire("Effets en portefeuille (non remis)")
                        lblSelection1.Text = Traduire("Effets en portefeuille (non remis)")
                        lblSelectionTousLesClients.Text = Traduire("Effets en portefeuille (non remis)")
                        lblSelection2.Text = Traduire("Effets en portefeuille (non remis)")
                        ' With rows present, PrintOnEmptyDataSource plus
                        ' RepeatCountOnEmptyDataSource make the detail band print once per row
                        ' without a bound data source, so 5 rows give 5 detail prints. A missing
                        ' or empty array hides the band and leaves drEnTraitement on the previous
                        ' array.
                        If Not IsNothing(drNonRemis) Then
                            If drNonRemis.Length > 0 Then


                                dbDetailAAfficher.Visible = True
                                dbDetailAAfficher.PrintOnEmptyDataSource = True
                                dbDetailAAfficher.RepeatCountOnEmptyDataSource = drNonRemis.Length
                                drEnTraitement = drNonRemis
                            Else
                                dbDetailAAfficher.Visible = False
                            End If
                        Else
                            dbDetailAAfficher.Visible = False
                        End If
                        lblTotal1.Text = Traduire("Nombre d'effets en attente (non remis) :") + " " + drNonRemis.Length.ToString
                        lblTotal2.Text = Traduire("Nombre d'effets en attente (non remis) :") + " " + drNonRemis.Length.ToString
                    ' Same selection pattern as above, applied to the remitted and due rows.
                    Case SelectionEnCoursDeTraitement.RemiseEtEchus
                        lblSelectionClients.Text = Traduire("Effets remis et échus")

                        lblSelection1.Text = Traduire("Effets remis et échus")
                        lblSelectionTousLesClients.Text = Traduire("Effets remis et échus")
                        lblSelection2.Text = Traduire("Effets remis et échus")

                        If Not IsNothing(drRemisEchus) Then
                            If drRemisEchus.Length > 0 Then

                                dbDetailAAfficher.Visible = True
                                dbDetailAAfficher.PrintOnEmptyDataSource = True
                                dbDetailAAfficher.RepeatCountOnEmptyDataSource = drRemisEchus.Length
                                drEnTraitement = drRemisEchus
                            Else
                                dbDetailAAfficher.Visible = False
                            End If
                        Else
                            dbDetailAAfficher.Visible = False
                        End If
                        lblTotal1.Text = Traduire("Nombre d'effets remis et échus :") + " " + drRemisEchus.Length.ToString
                        lblTotal2.Text = Traduire("Nombre d'effets remis et échus :") + " " + drRemisEchus.Length.ToString
                    ' Same selection pattern again, applied to the remitted and not yet due rows.
                    Case SelectionEnCoursDeTraitement.RemiseEtNonEchus
                        lblSelectionClients.Text = Traduire("Effets remis et non échus")
                        lblSelection1.Text = Traduire("Effets remis et non échus")
                        lblSelectionTousLesClients.Text = Traduire("Effets remis et non échus")
                        lblSelection2.Text = Traduire("Effets remis et non échus")
                        If Not IsNothing(drRemisNonEchus) Then
                            'est remplie
                            If drRemisNonEchus.Length > 0 Then
                                dbDetailAAfficher.Visible = True
                                dbDetailAAfficher.PrintOnEmptyDataSource = True
                                dbDetailAAfficher.RepeatCountOnEmptyDataSource = drRemisNonEchus.Length
                                drEnTraitement = drRemisNonEchus
                            Else
                                dbDetailAAfficher.Visible = False
                            End If
                        Else
                            dbDetailAAfficher.Visible = False
                        End If
                        lblTotal1.Text = Traduire("Nombre d'effets remis et non échus :") + " " + drRemisNonEchus.Length.ToString
                        lblTotal2.Text = Traduire("Nombre d'effets remis et non échus :") + " " + drRemisNonEchus.Length.ToString

                End Select

                ' If the group header already showed this title, this header band is hidden once
                ' so the title does not print twice. The flag is cleared so later sections show it
                ' again.
                If blnEnTeteGroupHeaderAffiche = True Then
                    dbEnTeteAAfficher.Visible = False
                    blnEnTeteGroupHeaderAffiche = False
                Else
                    dbEnTeteAAfficher.Visible = True
                End If
                ' Starting a section clears the total flag and re-shows the group footer.
                ' GroupFooter_BeforePrint may hide the footer again after a total prints.
                blnDetailTotalAffiche = False
                gfbGroupFooterEnTeteAAfficher.Visible = True

                Exit For

            End If


        Next varIndex

    End Sub

    ''' <summary>
    ''' Acts only on the band held in ghbGroupHeaderEnTeteAAfficher. Before any section has started
    ''' (intEnTetePrecedent = -1), its content is blanked and marked as not shown. Afterwards it
    ''' prints in black and sets blnEnTeteGroupHeaderAffiche, which makes the next section header
    ''' hide its duplicate.
    ''' </summary>
    Private Sub GroupHeader_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderClient.BeforePrint, GroupHeaderTousLesClients.BeforePrint


        If sender Is ghbGroupHeaderEnTeteAAfficher Then
            If intEnTetePrecedent = -1 Then
                MettreContenuGroupHeaderEnBlanc(sender, True)  'Sans cela pas d'affichage - correction bug EBP
                blnEnTeteGroupHeaderAffiche = False
            Else
                MettreContenuGroupHeaderEnBlanc(sender, False)  'Sans cela pas d'affichage - correction bug EBP
                blnEnTeteGroupHeaderAffiche = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Records that the band in dbTotalAAfficher has printed, so the next group footer can suppress
    ''' itself.
    ''' </summary>
    Private Sub DetailTotal_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailTotal2.BeforePrint, DetailTotal1.BeforePrint
        If sender Is dbTotalAAfficher Then
            blnDetailTotalAffiche = True
        End If

    End Sub

    ''' <summary>
    ''' If a total printed since the section started, the footer in gfbGroupFooterEnTeteAAfficher is
    ''' hidden once and the flag is cleared. dbEnTeteAAfficher_BeforePrint makes the footer visible
    ''' again for the next section.
    ''' </summary>
    Private Sub GroupFooter_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooter1.BeforePrint, GroupFooter2.BeforePrint
        If sender Is gfbGroupFooterEnTeteAAfficher Then
            If blnDetailTotalAffiche = True Then
                gfbGroupFooterEnTeteAAfficher.Visible = False
                blnDetailTotalAffiche = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows or blanks a group header by recolouring instead of toggling Visible: labels get white
    ''' or black text, and every other control gets a white or black border. The controls keep their
    ''' place in the band either way.
    ''' </summary>
    Private Sub MettreContenuGroupHeaderEnBlanc(ByVal GroupHeaderATraiter As DevExpress.XtraReports.UI.GroupHeaderBand, ByVal blnMettreEnBlanc As Boolean)

        For Each dbCourant As DevExpress.XtraReports.UI.XRControl In GroupHeaderATraiter.Controls

            If TypeOf dbCourant Is DevExpress.XtraReports.UI.XRLabel Then
                If blnMettreEnBlanc = True Then
                    dbCourant.ForeColor = Color.White
                Else
                    dbCourant.ForeColor = Color.Black
                End If
            ElseIf TypeOf dbCourant Is DevExpress.XtraReports.UI.XRControl Then
                If blnMettreEnBlanc = True Then
                    dbCourant.BorderColor = Color.White
                Else
                    dbCourant.BorderColor = Color.Black
                End If
            End If


        Next dbCourant


    End Sub


End Class

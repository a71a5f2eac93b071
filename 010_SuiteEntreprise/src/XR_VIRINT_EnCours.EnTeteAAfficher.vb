' Fills in section titles, detail repeat counts and totals for a report that prints several lists
' of SEPA transfers one after another, in the order held in lstAffichageAEffectuer. Each
' BeforePrint of a detail band moves to the next unstarted entry, points drEnTraitement at the
' matching row array and sets how often dbDetailAAfficher repeats. Shared fields link the
' handlers: intEnTetePrecedent records the last section started, blnEnTeteGroupHeaderAffiche
' passes from the group header to the detail handler, and blnDetailTotalAffiche passes from the
' total band to the group footer.
Imports TurboDLL
Partial Public Class XR_VIRINT_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

#Region "Déclaration des variables de la classe"
#End Region

#Region "Contrôles"
#End Region

    ''' <summary>
    ''' Values compared against the entries of lstAffichageAEffectuer; an entry matching none of
    ''' them still advances intEnTetePrecedent and runs the header and footer steps, but leaves
    ''' titles and totals as they were.
    ''' </summary>
    Private Enum SelectionEnCoursDeTraitement As Integer
        EnAttente = 0
        RemiseEtNonExecute = 1
        RemiseEtExecute = 2
    End Enum

#Region "Différents contrôles de mise en page"

    Private Sub dbEnTeteAAfficher_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles _
        DetailTousSelectionBeneficiaireTousSelectionGroupe.BeforePrint, DetailSelectionBeneficiaireTousSelectionGroupe.BeforePrint, _
        DetailTousSelectionBeneficiaireSelectionGroupe.BeforePrint, DetailSelectionBeneficiaireSelectionGroupe.BeforePrint

        ' Finds the first entry past intEnTetePrecedent, e.g. with the list {EnAttente,
        ' RemiseEtExecute} and intEnTetePrecedent at -1, the first call takes index 0, the second
        ' takes index 1, and later calls find nothing and change nothing.
        For intIndex As Integer = 0 To lstAffichageAEffectuer.Count - 1
            If intIndex > intEnTetePrecedent Then
                intEnTetePrecedent = intIndex
                ' A new section starts, so the detail position is reset for its rows.
                intDetailPrecedent = -1
                ' Each case follows the same pattern with its own row array: same translated title
                ' on all four title labels, copied to the group header labels, then detail repeat
                ' setup and the count shown in the totals.
                Select Case lstAffichageAEffectuer(intIndex)
                    Case SelectionEnCoursDeTraitement.EnAttente
                        lblTitre1.Text = TurboDLL.General.Traduire("virements SEPA en attente (non remis)")
                        lblTitre2.Text = TurboDLL.General.Traduire("virements SEPA en attente (non remis)")
                        lblTitre3.Text = TurboDLL.General.Traduire("virements SEPA en attente (non remis)")
                        lblTitre4.Text = TurboDLL.General.Traduire("virements SEPA en attente (non remis)")
                        lblTitreHeader1.Text = lblTitre1.Text
                        lblTitreHeader2.Text = lblTitre2.Text
                        lblTitreHeader3.Text = lblTitre3.Text
                        lblTitreHeader4.Text = lblTitre4.Text
                        If Not IsNothing(drNonRemis) AndAlso drNonRemis.Length > 0 Then
                            dbDetailAAfficher.Visible = True
                            ' The band prints without a data source, once per row, e.g. drNonRemis
                            ' holding 3 rows gives 3 repetitions, and drEnTraitement is pointed at
                            ' the same array.
                            dbDetailAAfficher.PrintOnEmptyDataSource = True
                            dbDetailAAfficher.RepeatCountOnEmptyDataSource = drNonRemis.Length
                            drEnTraitement = drNonRemis
                        Else
                            ' With no rows the band is hidden and drEnTraitement keeps the array
                            ' set by the previous section.
                            dbDetailAAfficher.Visible = False
                        End If
                        ' The count is the array length appended after the translated label, e.g.
                        ' 3 rows gives the label followed by "3".
                        lblTotal1.Text = TurboDLL.General.Traduire("Nombre de virements SEPA en attente (non remis) :") & drNonRemis.Length.ToString
                        lblTotal2.Text = TurboDLL.General.Traduire("Nombre de virements SEPA en attente (non remis) :") & drNonRemis.Length.ToString
                        lblTotal3.Text = TurboDLL.General.Traduire("Nombre de virements SEPA en attente (non remis) :") & drNonRemis.Length.ToString
                        lblTotal4.Text = TurboDLL.General.Traduire("Nombre de virements SEPA en attente (non remis) :") & drNonRemis.Length.ToString
                    Case SelectionEnCoursDeTraitement.RemiseEtExecute
                        lblTitre1.Text = TurboDLL.General.Traduire("virements SEPA remis et exécutés")
                        lblTitre2.Text = TurboDLL.General.Traduire("virements SEPA remis et exécutés")
                        lblTitre3.Text = TurboDLL.General.Traduire("virements SEPA remis et exécutés")
                        lblTitre4.Text = TurboDLL.General.Traduire("virements SEPA remis et exécutés")
                        lblTitreHeader1.Text = lblTitre1.Text
                        lblTitreHeader2.Text = lblTitre2.Text
                        lblTitreHeader3.Text = lblTitre3.Text
                        lblTitreHeader4.Text = lblTitre4.Text
                        If Not IsNothing(drRemisEchus) AndAlso drRemisEchus.Length > 0 Then
                            dbDetailAAfficher.Visible = True
                            dbDetailAAfficher.PrintOnEmptyDataSource = True
                            dbDetailAAfficher.RepeatCountOnEmptyDataSource = drRemisEchus.Length
                            drEnTraitement = Me.drRemisEchus
                        Else
                            dbDetailAAfficher.Visible = False
                        End If
                        lblTotal1.Text = TurboDLL.General.Traduire("Nombre de virements SEPA remis et exécutés :") & drRemisEchus.Length.ToString
                        lblTotal2.Text = TurboDLL.General.Traduire("Nombre de virements SEPA remis et exécutés :") & drRemisEchus.Length.ToString
                        lblTotal3.Text = TurboDLL.General.Traduire("Nombre de virements SEPA remis et exécutés :") & drRemisEchus.Length.ToString
                        lblTotal4.Text = TurboDLL.General.Traduire("Nombre de virements SEPA remis et exécutés :") & drRemisEchus.Length.ToString
                    Case SelectionEnCoursDeTraitement.RemiseEtNonExecute
                        lblTitre1.Text = TurboDLL.General.Traduire("virements SEPA remis et non exécutés")
                        lblTitre2.Text = TurboDLL.General.Traduire("virements SEPA remis et non exécutés")
                        lblTitre3.Text = TurboDLL.General.Traduire("virements SEPA remis et non exécutés")
                        lblTitre4.Text = TurboDLL.General.Traduire("virements SEPA remis et non exécutés")
                        lblTitreHeader1.Text = lblTitre1.Text
                        lblTitreHeader2.Text = lblTitre2.Text
                        lblTitreHeader3.Text = lblTitre3.Text
                        lblTitreHeader4.Text = lblTitre4.Text
                        If Not IsNothing(drRemisNonEchus) AndAlso drRemisNonEchus.Length > 0 Then
                            dbDetailAAfficher.Visible = True
                            dbDetailAAfficher.PrintOnEmptyDataSource = True
                            dbDetailAAfficher.RepeatCountOnEmptyDataSource = drRemisNonEchus.Length
                            drEnTraitement = Me.drRemisNonEchus
                        Else
                            dbDetailAAfficher.Visible = False
                        End If
                        lblTotal1.Text = TurboDLL.General.Traduire("Nombre de virements SEPA remis et non exécutés :") & drRemisNonEchus.Length.ToString
                        lblTotal2.Text = TurboDLL.General.Traduire("Nombre de virements SEPA remis et non exécutés :") & drRemisNonEchus.Length.ToString
                        lblTotal3.Text = TurboDLL.General.Traduire("Nombre de virements SEPA remis et non exécutés :") & drRemisNonEchus.Length.ToString
                        lblTotal4.Text = TurboDLL.General.Traduire("Nombre de virements SEPA remis et non exécutés :") & drRemisNonEchus.Length.ToString
                End Select

                ' When the group header has just printed its own copy of the titles,
                ' dbEnTeteAAfficher is hidden once and the flag is consumed, so the next section
                ' shows its header band again.
                If blnEnTeteGroupHeaderAffiche Then
                    dbEnTeteAAfficher.Visible = False
                    blnEnTeteGroupHeaderAffiche = False
                Else
                    dbEnTeteAAfficher.Visible = True
                End If
                ' Each new section reopens the group footer; it stays visible until a total band
                ' prints for this section.
                blnDetailTotalAffiche = False
                gfbGroupFooterEnTeteAAfficher.Visible = True
                ' Only one section is started per call, so later entries wait for later
                ' BeforePrint events.
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Only the tracked group header is acted on; the other three bands leave the flag untouched.
    ''' </summary>
    Private Sub GroupHeader_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles _
        GroupHeaderSelectionBeneficiaireSelectionGroupe.BeforePrint, GroupHeaderTousSelectionBeneficiaireSelectionGroupe.BeforePrint, _
        GroupHeaderSelectionBeneficiaireTousSelectionGroupe.BeforePrint, GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe.BeforePrint

        If sender Is ghbGroupHeaderEnTeteAAfficher Then
            ' Before any section has started there are no titles yet, so the header's content is
            ' blanked; afterwards it is shown and the flag tells the detail handler to skip its
            ' own title band.
            If intEnTetePrecedent = -1 Then
                Me.MettreContenuGroupHeaderEnBlanc(sender, True)
                blnEnTeteGroupHeaderAffiche = False
            Else
                Me.MettreContenuGroupHeaderEnBlanc(sender, False)
                blnEnTeteGroupHeaderAffiche = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Records that the tracked total band printed, for GroupFooter_BeforePrint to read.
    ''' </summary>
    Private Sub DetailTotal_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailTotal1.BeforePrint, DetailTotal2.BeforePrint, DetailTotal3.BeforePrint, _
        DetailTotal4.BeforePrint

        If sender Is dbTotalAAfficher Then
            blnDetailTotalAffiche = True
        End If

    End Sub

    Private Sub GroupFooter_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles _
        GroupFooterSelectionBeneficiaireTousSelectionGroupe.BeforePrint, GroupFooterTousSelectionBeneficiaireTousSelectionGroupe.BeforePrint, _
        GroupFooterSelectionBeneficiaireSelectionGroupe.BeforePrint, GroupFooterTousSelectionBeneficiaireSelectionGroupe.BeforePrint

        ' After a total has printed the tracked footer is hidden and the flag cleared;
        ' dbEnTeteAAfficher_BeforePrint makes the footer visible again at the next section.
        If sender Is gfbGroupFooterEnTeteAAfficher AndAlso blnDetailTotalAffiche Then
            gfbGroupFooterEnTeteAAfficher.Visible = False
            blnDetailTotalAffiche = False
        End If

    End Sub

#End Region

#Region "Fonctions privées de la classe"

    ''' <summary>
    ''' Colours are switched instead of Visible, so the controls keep their place and the band still
    ''' prints. Callers pass sender as Object, converted here to GroupHeaderBand.
    ''' </summary>
    Private Sub MettreContenuGroupHeaderEnBlanc(ByVal GroupHeaderATraiter As DevExpress.XtraReports.UI.GroupHeaderBand, ByVal blnMettreEnBlanc As Boolean)

        ' Labels get their text colour changed; every other control gets its border colour
        ' changed.
        For Each ctlCourantEnTete As DevExpress.XtraReports.UI.XRControl In GroupHeaderATraiter.Controls
            If TypeOf ctlCourantEnTete Is DevExpress.XtraReports.UI.XRLabel Then
                If blnMettreEnBlanc Then
                    ctlCourantEnTete.ForeColor = Color.White
                Else
                    ctlCourantEnTete.ForeColor = Color.Black
                End If
            ElseIf TypeOf ctlCourantEnTete Is DevExpress.XtraReports.UI.XRControl Then
                If blnMettreEnBlanc Then
                    ctlCourantEnTete.BorderColor = Color.White
                Else
                    ctlCourantEnTete.BorderColor = Color.Black
                End If
            End If
        Next

    End Sub

    Private Sub lbltitre_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lbltitre.BeforePrint

        ' strbln_rft is compared as text, so only the exact string "True" selects the title for
        ' deferred execution; any other value, including a differently cased one, gives the plain
        ' title.
        If strbln_rft = "True" Then
            lbltitre.Text = TurboDLL.General.Traduire("Détail de l'encours des virements internationaux à exécution déplacée")
        Else
            lbltitre.Text = TurboDLL.General.Traduire("Détail de l'encours des virements internationaux")
        End If

    End Sub

#End Region

End Class

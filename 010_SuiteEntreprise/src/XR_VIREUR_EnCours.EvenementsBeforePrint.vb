Partial Public Class XR_VIREUR_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

#Region " My Code "

#Region " Membres de la classe "

#Region " Objets Détails "

#End Region

#End Region


#Region " Déclaration des énumérations "

    ''' <summary>Enum permettant de connaitre le traitement à effectué sur les virements (le traitement 
    ''' se détermine en fonction de la sélection faite par l'utilisateur : On ne peut en default avoir 
    ''' qu'un seul critère de sélection pour un état donné</summary>
    Private Enum SelectionEnCoursDeTraitement

        ''' <summary>Description : Tous les virements ayant été émis par l'utilisateur et non remis</summary>
        EnAttente

        ''' <summary>Description : Tous les virements ayant été émis par l'utilisateur, remis, non 
        ''' exécutés (Date d'exécution non atteinte, mais virement remis sur le site) </summary>
        RemiseEtNonExecute

        ''' <summary>Description : Tous les virements ayant été émis par l'utilisateur, remis et 
        ''' exécutés</summary>
        RemiseEtExecute

    End Enum

#End Region

#Region " Déclaration des variables "

#End Region


#Region " Evenements "

#Region " Evenements (Liés à la classe) "

#Region " Evenements BEFORE PRINT "

    ''' <summary>
    ''' <para>Affichage du virement suivant du traitement en cours</para>
    ''' <para>Renseigne les libellés du virement (IBAN formaté par blocs de 4 caractères) et 
    ''' affiche un sous-total à chaque changement de date d'exécution.</para>
    ''' </summary>
    ''' <param name="sender">Composant appelant l'évènement</param>
    ''' <param name="e">Arguments de l'évènement</param>
    ''' <revision>
    ''' <bugs>TI2194 et Lot DN</bugs>
    ''' </revision>
    Private Sub dbSousTotalAAfficher_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles SousDetailTousSelectionBeneficiaireTousSelectionGroupe.BeforePrint, SousDetailSelectionBeneficiaireTousSelectionGroupe.BeforePrint, SousDetailTousSelectionBeneficiaireSelectionGroupe.BeforePrint, SousDetailSelectionBeneficiaireSelectionGroupe.BeforePrint


        Dim strIBANFormater As String


        ' Each print of the band shows exactly one row: the first index after intDetailPrecedent.
        ' That index is recorded and the loop exits. Successive prints therefore walk
        ' drEnTraitement in order, and intDetailPrecedent must be reset to -1 before a new group
        ' starts.
        For intBoucle As Integer = 0 To drEnTraitement.Length - 1

            If intBoucle > intDetailPrecedent Then

                intDetailPrecedent = intBoucle
                ' Builds the account number in blocks of four separated by spaces. Mid returns
                ' whatever is left when fewer characters remain, so a 27-character value gives six
                ' blocks of four and a final block of three.
                strIBANFormater = Mid(TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_IBAN"), False, True), 1, 4)
                If TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_IBAN"), False, True).Length >= 8 Then
                    strIBANFormater &= " " & Mid(TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_IBAN"), False, True), 5, 4)
                Else
                    strIBANFormater &= " " & Mid(TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_IBAN"), False, True), 5)
                End If

                If TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_IBAN"), False, True).Length >= 12 Then
                    strIBANFormater &= " " & Mid(TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_IBAN"), False, True), 9, 4)
                Else
                    strIBANFormater &= " " & Mid(TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_IBAN"), False, True), 9)
                End If


                If TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_IBAN"), False, True).Length >= 16 Then
                    strIBANFormater &= " " & Mid(TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_IBAN"), False, True), 13, 4)
                Else
                    strIBANFormater &= " " & Mid(TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_IBAN"), False, True), 13)
                End If


                If TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_IBAN"), False, True).Length >= 20 Then
                    strIBANFormater &= " " & Mid(TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_IBAN"), False, True), 17, 4)
                Else
                    strIBANFormater &= " " & Mid(TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_IBAN"), False, True), 17)
                End If


                If TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_IBAN"), False, True).Length >= 24 Then
                    strIBANFormater &= " " & Mid(TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_IBAN"), False, True), 21, 4) & " " & Mid(TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_IBAN"), False, True), 25, TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_IBAN"), False, True).Length - 4)
                Else
                    strIBANFormater &= " " & Mid(TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_IBAN"), False, True), 21)
                End If


                ' All four label sets are filled whichever band is printing, so each layout shows
                ' the same row. Sets 2 and 4 also carry the beneficiary code and name, and sets 3
                ' and 4 the repère.
                lblVIR_EXECUTION1.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_EXECUTION"), False, True)
                ' The pattern always prints at least "0.00" and groups thousands with the current
                ' culture's separators. Example: 1234567.5 gives "1,234,567.50 EUR " under an
                ' English culture, with the trailing space kept.
                lblVIR_MONTANT1.Text = Format(TurboDLL.General.TransformeCDbl(drEnTraitement(intBoucle)("VIR_MONTANT"), 0), "###,###,###,###,###,##0.00") & " " & "EUR "
                lblIban1.Text = strIBANFormater
                lblVIR_BQE_NOM1.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_BQE_NOM"), False, True)
                lblVIR_REF1.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_REF_OPE"), False, True)

                lblVIR_EXECUTION2.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_EXECUTION"), False, True)
                LBLVIR_MONTANT2.Text = Format(TurboDLL.General.TransformeCDbl(drEnTraitement(intBoucle)("VIR_MONTANT"), 0), "###,###,###,###,###,##0.00") & " " & "EUR "
                lblIban2.Text = strIBANFormater
                lblVIR_BQE_NOM2.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_BQE_NOM"), False, True)
                lblVIR_REF2.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_REF_OPE"), False, True)
                lblBENEF_CODE2.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("BENEF_CODE"), False, True)
                lblVIR_RS2.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_RS"), False, True)

                lblVIR_EXECUTION3.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_EXECUTION"), False, True)
                lblVIR_MONTANT3.Text = Format(TurboDLL.General.TransformeCDbl(drEnTraitement(intBoucle)("VIR_MONTANT"), 0), "###,###,###,###,###,##0.00") & " " & "EUR "
                lblIban3.Text = strIBANFormater
                lblVIR_BQE_NOM3.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_BQE_NOM"), False, True)
                lblVIR_REPERE3.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_REPERE"), False, True)


                lblVIR_EXECUTION4.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_EXECUTION"), False, True)
                lblVIR_MONTANT4.Text = Format(TurboDLL.General.TransformeCDbl(drEnTraitement(intBoucle)("VIR_MONTANT"), 0), "###,###,###,###,###,##0.00") & " " & "EUR "
                lblIban4.Text = strIBANFormater
                lblVIR_BQE_NOM4.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_BQE_NOM"), False, True)
                lblVIR_REF4.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_REF_OPE"), False, True)
                lblBENEF_CODE4.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("BENEF_CODE"), False, True)
                lblVIR_RS4.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_RS"), False, True)
                lblVIR_REPERE4.Text = TurboDLL.General.TransformeCStr(drEnTraitement(intBoucle)("VIR_REPERE"), False, True)


                'teste si on est à la fin du traitement ou si la date d'exécution change : on affiche alors un soustotal
                If drEnTraitement.Length = intBoucle + 1 OrElse drEnTraitement(intBoucle)("VIR_EXECUTION").ToString <> drEnTraitement(intBoucle + 1)("VIR_EXECUTION").ToString Then
                    ' The counter is raised before it is shown because it also counts the current
                    ' row, then reset to 0 for the next date. Example: rows A, A, B: row 0 leaves
                    ' 1 with no subtotal, row 1 shows 2 and resets, row 2 shows 1.
                    intCompteurDateExec += 1
                    dbSousTotalAAfficher.Visible = True
                    lblSousTotal1.Text = TurboDLL.General.Traduire("Nombre de virements pour cette date d'exécution :") & " " & intCompteurDateExec.ToString
                    lblSousTotal2.Text = TurboDLL.General.Traduire("Nombre de virements pour cette date d'exécution :") & " " & intCompteurDateExec.ToString
                    lblSousTotal3.Text = TurboDLL.General.Traduire("Nombre de virements pour cette date d'exécution :") & " " & intCompteurDateExec.ToString
                    lblSousTotal4.Text = TurboDLL.General.Traduire("Nombre de virements pour cette date d'exécution :") & " " & intCompteurDateExec.ToString

                    intCompteurDateExec = 0
                Else
                    ' Pas de sousTotal
                    dbSousTotalAAfficher.Visible = False
                    ' No subtotal here; the row is still counted toward the current date.
                    intCompteurDateExec += 1
                End If

                'affiche le detail du traitement (bénéficiaire & groupe de virement) si c'est le dernier element parcouru
                If drEnTraitement.Length = intBoucle + 1 Then
                    '   Affiche le TotalFinDetail
                    dbDetailTraitFinDetail.Visible = True
                Else
                    'ici on ne doit pas afficher le traitement en totalité
                    'donc on le rend invisible
                    dbDetailTraitFinDetail.Visible = False
                End If
                'comme ce sont des détails tout confondus mais présenters par un group header, 
                'on rend visible le dbEntete
                dbEnTeteAAfficher.Visible = True
                ' Cleared so that the next group's header handler sees that detail rows were
                ' printed after the last header.
                blnEnTeteGroupHeaderAffiche = False
                Exit For
            End If
        Next


    End Sub

    ''' <summary>
    ''' <para>Passage au traitement suivant</para>
    ''' <para>Met à jour les titres et les totaux selon le traitement (en attente, remis et 
    ''' exécutés, remis et non exécutés) et sélectionne les virements à afficher.</para>
    ''' </summary>
    ''' <param name="sender">Composant appelant l'évènement</param>
    ''' <param name="e">Arguments de l'évènement</param>
    ''' <revision>
    ''' <bugs>TI2178</bugs>
    ''' </revision>
    Private Sub dbEnTeteAAfficher_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailTousSelectionBeneficiaireTousSelectionGroupe.BeforePrint, DetailSelectionBeneficiaireTousSelectionGroupe.BeforePrint, DetailTousSelectionBeneficiaireSelectionGroupe.BeforePrint, DetailSelectionBeneficiaireSelectionGroupe.BeforePrint

        'pour chaque traitement
        For intBoucle As Integer = 0 To lstAffichageAEffectuer.Count - 1

            If intBoucle > intEnTetePrecedent Then
                ' Each detail print handles the next entry of lstAffichageAEffectuer after
                ' intEnTetePrecedent and records it, so the groups print in list order. When
                ' intEnTetePrecedent is -1 the first entry is taken.
                intEnTetePrecedent = intBoucle

                'reinitialise à -1 la position du detail precedent pour la lecture 
                'des virement devant etre affichés pour un detail
                intDetailPrecedent = -1

                'Gestion de l'affichage du virement
                Select Case lstAffichageAEffectuer(intBoucle)
                    Case SelectionEnCoursDeTraitement.EnAttente
                        'met à jour l'affichage des elements par rapport au besoin de l'analyse
                        'en attente : tous les virements non remis
                        lblTitre1.Text = TurboDLL.General.Traduire("Virements en attente (non remis)")
                        lblTitre2.Text = TurboDLL.General.Traduire("Virements en attente (non remis)")
                        lblTitre3.Text = TurboDLL.General.Traduire("Virements en attente (non remis)")
                        lblTitre4.Text = TurboDLL.General.Traduire("Virements en attente (non remis)")

                        ' The header labels copy the translated titles so that a header printed in
                        ' black after a group change shows the current group.
                        lblTitreHeader1.Text = lblTitre1.Text
                        lblTitreHeader2.Text = lblTitre2.Text
                        lblTitreHeader3.Text = lblTitre3.Text
                        lblTitreHeader4.Text = lblTitre4.Text

                        ' The detail band is shown only when this group has at least one transfer.
                        If Not IsNothing(drNonRemis) AndAlso drNonRemis.Length > 0 Then
                            dbDetailAAfficher.Visible = True
                            ' The band has no data source of its own. PrintOnEmptyDataSource with
                            ' a repeat count of Length makes it print once per transfer, and each
                            ' print fills its labels from drEnTraitement.
                            dbDetailAAfficher.PrintOnEmptyDataSource = True
                            dbDetailAAfficher.RepeatCountOnEmptyDataSource = drNonRemis.Length
                            ' drEnTraitement is replaced only when the group has rows. For an
                            ' empty group it keeps its previous rows, and the detail band is
                            ' hidden instead.
                            drEnTraitement = drNonRemis
                        Else
                            dbDetailAAfficher.Visible = False
                        End If

                        ' The count is appended straight after the translated text, with no
                        ' separator.
                        lblTotal1.Text = TurboDLL.General.Traduire("Nombre de virements en attente (non remis) :") & drNonRemis.Length.ToString
                        lblTotal2.Text = TurboDLL.General.Traduire("Nombre de virements en attente (non remis) :") & drNonRemis.Length.ToString
                        lblTotal3.Text = TurboDLL.General.Traduire("Nombre de virements en attente (non remis) :") & drNonRemis.Length.ToString
                        lblTotal4.Text = TurboDLL.General.Traduire("Nombre de virements en attente (non remis) :") & drNonRemis.Length.ToString

                    Case SelectionEnCoursDeTraitement.RemiseEtExecute
                        'met à jour l'affichage des elements par rapport au besoin de l'analyse
                        'remis et exécutés : tous les virements remis et échus
                        lblTitre1.Text = TurboDLL.General.Traduire("Virements remis et exécutés")
                        lblTitre2.Text = TurboDLL.General.Traduire("Virements remis et exécutés")
                        lblTitre3.Text = TurboDLL.General.Traduire("Virements remis et exécutés")
                        lblTitre4.Text = TurboDLL.General.Traduire("Virements remis et exécutés")

                        lblTitreHeader1.Text = lblTitre1.Text
                        lblTitreHeader2.Text = lblTitre2.Text
                        lblTitreHeader3.Text = lblTitre3.Text
                        lblTitreHeader4.Text = lblTitre4.Text

                        ' Same rule as for the waiting group: rows are taken only if there are
                        ' some; otherwise the band is hidden.
                        If Not IsNothing(drRemisEchus) AndAlso drRemisEchus.Length > 0 Then
                            dbDetailAAfficher.Visible = True
                            dbDetailAAfficher.PrintOnEmptyDataSource = True
                            dbDetailAAfficher.RepeatCountOnEmptyDataSource = drRemisEchus.Length
                            drEnTraitement = drRemisEchus
                        Else

                            dbDetailAAfficher.Visible = False
                        End If

                        lblTotal1.Text = TurboDLL.General.Traduire("Nombre de virements remis et exécutés :") & drRemisEchus.Length.ToString
                        lblTotal2.Text = TurboDLL.General.Traduire("Nombre de virements remis et exécutés :") & drRemisEchus.Length.ToString
                        lblTotal3.Text = TurboDLL.General.Traduire("Nombre de virements remis et exécutés :") & drRemisEchus.Length.ToString
                        lblTotal4.Text = TurboDLL.General.Traduire("Nombre de virements remis et exécutés :") & drRemisEchus.Length.ToString

                    Case SelectionEnCoursDeTraitement.RemiseEtNonExecute
                        'met à jour l'affichage des elements par rapport au besoin de l'analyse
                        'remis et non exécutés : tous les virements remis et non échus
                        lblTitre1.Text = TurboDLL.General.Traduire("Virements remis et non exécutés")
                        lblTitre2.Text = TurboDLL.General.Traduire("Virements remis et non exécutés")
                        lblTitre3.Text = TurboDLL.General.Traduire("Virements remis et non exécutés")
                        lblTitre4.Text = TurboDLL.General.Traduire("Virements remis et non exécutés")

                        lblTitreHeader1.Text = lblTitre1.Text
                        lblTitreHeader2.Text = lblTitre2.Text
                        lblTitreHeader3.Text = lblTitre3.Text
                        lblTitreHeader4.Text = lblTitre4.Text

                        ' Same rule: rows are taken only if there are some; otherwise the band is
                        ' hidden.
                        If Not IsNothing(drRemisNonEchus) AndAlso drRemisNonEchus.Length > 0 Then
                            dbDetailAAfficher.Visible = True
                            dbDetailAAfficher.PrintOnEmptyDataSource = True
                            dbDetailAAfficher.RepeatCountOnEmptyDataSource = drRemisNonEchus.Length
                            drEnTraitement = drRemisNonEchus
                        Else

                            dbDetailAAfficher.Visible = False
                        End If

                        lblTotal1.Text = TurboDLL.General.Traduire("Nombre de virements remis et non exécutés :") & drRemisNonEchus.Length.ToString
                        lblTotal2.Text = TurboDLL.General.Traduire("Nombre de virements remis et non exécutés :") & drRemisNonEchus.Length.ToString
                        lblTotal3.Text = TurboDLL.General.Traduire("Nombre de virements remis et non exécutés :") & drRemisNonEchus.Length.ToString
                        lblTotal4.Text = TurboDLL.General.Traduire("Nombre de virements remis et non exécutés :") & drRemisNonEchus.Length.ToString
                End Select

                ' When the group header has just printed its contents in black, the title band
                ' would repeat the same title. It is hidden once and the flag cleared, so the next
                ' group decides again.
                If blnEnTeteGroupHeaderAffiche = True Then
                    'En tête déjà affiché, on ne l'affiche pas
                    dbEnTeteAAfficher.Visible = False
                    blnEnTeteGroupHeaderAffiche = False
                Else
                    'On le rend visible
                    dbEnTeteAAfficher.Visible = True
                End If

                ' Every new group starts with its footer visible and no DetailTotal seen.
                ' GroupFooter_BeforePrint hides the footer only if a DetailTotal band prints
                ' within this group.
                blnDetailTotalAffiche = False
                ' Made visible again for each group because GroupFooter_BeforePrint may have
                ' hidden it for the previous one.
                gfbGroupFooterEnTeteAAfficher.Visible = True
                'stop toute action une fois le traitement courant effectué
                Exit For
            End If

        Next

    End Sub


    ''' <summary>
    ''' <para>Gestion de l'affichage de l'Entête</para>
    ''' </summary>
    ''' <param name="sender">Composant appelant l'évènement</param>
    ''' <param name="e">Arguments de l'évènement</param>
    ''' <revision>
    ''' <bugs>TI2178</bugs>
    ''' </revision>
    Private Sub GroupHeader_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderSelectionBeneficiaireSelectionGroupe.BeforePrint, GroupHeaderTousSelectionBeneficiaireSelectionGroupe.BeforePrint, GroupHeaderSelectionBeneficiaireTousSelectionGroupe.BeforePrint, GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe.BeforePrint

        'on test si on à le groupHeaderEntete
        If sender Is ghbGroupHeaderEnTeteAAfficher Then
            ' -1 means no group has been chosen yet, so there is no title to show. The contents
            ' are printed white instead of removing the band, so it keeps its place on the page
            ' while the data appears in the detail bands.
            If intEnTetePrecedent = -1 Then
                ' Ici on à pas encore affiché d'enTete donc on le fait mais comme les données sont affichées dans les détails
                ' le Group Header doit être en blanc
                MettreContenuGroupHeaderEnBlanc(sender, True)
                blnEnTeteGroupHeaderAffiche = False
            Else
                ' Ici on repasse d'un groupe de membre à un autre donc on affiche les nouvelles données
                MettreContenuGroupHeaderEnBlanc(sender, False)
                ' From the second group on, the header shows the titles set by
                ' dbEnTeteAAfficher_BeforePrint in black. The flag makes the next title band hide
                ' itself so the title is not printed twice.
                blnEnTeteGroupHeaderAffiche = True
            End If
        End If

    End Sub


    ''' <summary>
    ''' <para>Gestion de l'affichage de Totaux (Quelque soit le tri)</para>
    ''' </summary>
    ''' <param name="sender">Composant appelant l'évènement</param>
    ''' <param name="e">Arguments de l'évènement</param>
    ''' <revision>
    ''' <bugs>TI2178</bugs>
    ''' </revision>
    Private Sub DetailTotal_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailTotal1.BeforePrint, DetailTotal2.BeforePrint, DetailTotal3.BeforePrint, DetailTotal4.BeforePrint

        'vérifie si l'objet déclanchant l'évènement est bien le dbTotalAAfficher
        If sender Is dbTotalAAfficher Then
            ' Records that totals printed in this group, so the group footer is hidden and no
            ' second total appears.
            blnDetailTotalAffiche = True
        End If

    End Sub


    ''' <summary>
    ''' <para>Gestion de l'affichage du Pied de page d'un Groupe finissant</para>
    ''' </summary>
    ''' <param name="sender">Composant appelant l'évènement</param>
    ''' <param name="e">Arguments de l'évènement</param>
    ''' <revision>
    ''' <bugs>TI2178</bugs>
    ''' </revision>
    Private Sub GroupFooter_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooterTousSelectionBeneficiaireTousSelectionGroupe.BeforePrint, GroupFooterSelectionBeneficiaireTousSelectionGroupe.BeforePrint, GroupFooterTousSelectionBeneficiaireSelectionGroupe.BeforePrint, GroupFooterSelectionBeneficiaireSelectionGroupe.BeforePrint

        'vérifie si l'objet déclanchant l'évènement est bien le gfbGroupFooterEnTeteAAfficher
        If sender Is gfbGroupFooterEnTeteAAfficher Then
            'Masque le pied du groupe s'il y a eu des DetailTotal dans ce groupe
            If blnDetailTotalAffiche Then
                ' The footer is hidden only for this group; the flag is cleared and
                ' dbEnTeteAAfficher_BeforePrint makes the footer visible again for the next one.
                gfbGroupFooterEnTeteAAfficher.Visible = False
                blnDetailTotalAffiche = False
            End If
        End If

    End Sub

#Region " Si Rupture Onglet API "

    ''' <summary>
    ''' <para>Met le contenu du group header en Blanc</para>
    ''' </summary>
    ''' <param name="GroupHeaderATraiter">Group Header à mettre en blanc</param>
    ''' <param name="blnMettreEnBlanc">Si vrai les LABEL prennent une couleur de premier plan 
    ''' blanche et les AUTRES contrôles une couleur de bordure blanche</param>
    ''' <revision>
    ''' <bugs>TI2178</bugs>
    ''' </revision>
    Private Sub MettreContenuGroupHeaderEnBlanc(ByVal GroupHeaderATraiter As DevExpress.XtraReports.UI.GroupHeaderBand, ByVal blnMettreEnBlanc As Boolean)

        Dim objControleEnCours As DevExpress.XtraReports.UI.XRControl

        For Each objControleEnCours In GroupHeaderATraiter.Controls

            ' XRLabel derives from XRControl, so the label test must come first. Otherwise labels
            ' would get only a border colour and their text would still show.
            If TypeOf objControleEnCours Is DevExpress.XtraReports.UI.XRLabel Then

                If blnMettreEnBlanc Then
                    ' White on the page background hides the text while the label keeps its size
                    ' and position.
                    objControleEnCours.ForeColor = Color.White
                Else
                    objControleEnCours.ForeColor = Color.Black
                End If

            ElseIf TypeOf objControleEnCours Is DevExpress.XtraReports.UI.XRControl Then

                If blnMettreEnBlanc Then
                    ' Controls other than labels are hidden by their border colour only.
                    objControleEnCours.BorderColor = Color.White
                Else
                    objControleEnCours.BorderColor = Color.Black
                End If
            End If

        Next

    End Sub

#End Region

#End Region

#End Region

#End Region

#End Region

End Class

Imports System.Drawing.Printing
Imports TurboDLL.General

Partial Public Class XR_VIR_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Tableaux DataRow qui vont recueillir les éléments chargés via la DataTable,  suivant la sélection des lignes de dgListeCategorie

    'Groups Sections VIR_EnCours

    'Total du rapport

    'GroupFooter

    'GroupHeader


    'Enum qui décrit les différentes fonctions pouvant être effectuées
    Private Enum SelectionEnCoursDeTraitement
        ''' <summary>
        ''' The order of these values does not set the print order. Lists print in the order their
        ''' entries appear in lstAffichageAEffectuer.
        ''' </summary>
        EnAttente
        RemiseEtNonExecute
        RemiseEtExecute
    End Enum

    'Liste qui va contenir la sélection des fonctions que l'on veut lister en tête et du nombre de fois

    'Variable qui indique le dernier Detail traité
    'Variable qui va compter le nombre de traitement par Group VIR_EXECUTION
    'Variable reprenant le dernier enTete affiché
    'Variable indiquant si la lgine d'entête est affichée dans l'Objet selon le niveau du groupe
    'Variable indiquant si le total the commande est affiché


    'Sous total à afficher
    Private Sub dbSousTotalAAfficher_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles SousDetailTousSelectionBeneficiaireTousSelectionGroupe.BeforePrint, SousDetailSelectionBeneficiaireTousSelectionGroupe.BeforePrint, SousDetailTousSelectionBeneficiaireSelectionGroupe.BeforePrint, SousDetailSelectionBeneficiaireSelectionGroupe.BeforePrint

        'Boucle sur le tableau DrEncours
        For i As Integer = 0 To (drEnTraitement.Length - 1)

            'On traite l'enregistrement si sont Indice est supérieur ) intDétailPrécédent
            If (i > intDetailPrecedent) Then

                'Incrémentation du compteur
                intDetailPrecedent = i

                'on assigne les valeurs du datarow aux différents labels
                'CTRL
                lblVIR_REF.Text = TransformeCStr(drEnTraitement(i).Item("VIR_REF"), False, True)
                ' The loop above stops at the first index after intDetailPrecedent, which is the
                ' next row, and then exits. Each print of a sub-detail band therefore uses exactly
                ' one row. If every row has already been used, the labels keep the last row's
                ' values.
                lblVIR_EXECUTION1.Text = TransformeCStr(drEnTraitement(i).Item("VIR_EXECUTION"), False, True)
                ' For example, 1234.5 gives 1,234.50 followed by " EUR " under an en-US culture.
                ' Group and decimal signs follow the current culture.
                lblVIR_MONTANT1.Text = Format(TransformeCDbl(drEnTraitement(i).Item("VIR_MONTANT"), 0), "###,###,###,###,###,##0.00") & " " & "EUR "
                lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB1.Text = TransformeCStr(drEnTraitement(i).Item("VIR_CB"), False, True) & " " & TransformeCStr(drEnTraitement(i).Item("VIR_CG"), False, True) & " " & TransformeCStr(drEnTraitement(i).Item("VIR_COMPTE"), False, True) & " " & TransformeCStr(drEnTraitement(i).Item("VIR_CLERIB"), False, True)
                lblVIR_LIBELLE1.Text = TransformeCStr(drEnTraitement(i).Item("VIR_LIBELLE"), False, True)
                lblVIR_REF1.Text = TransformeCStr(drEnTraitement(i).Item("VIR_REF"), False, True)
                'CI
                lblVIR_EXECUTION2.Text = TransformeCStr(drEnTraitement(i).Item("VIR_EXECUTION"), False, True)
                LBLVIR_MONTANT2.Text = Format(TransformeCDbl(drEnTraitement(i).Item("VIR_MONTANT"), 0), "###,###,###,###,###,##0.00") & " " & "EUR "
                lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB2.Text = TransformeCStr(drEnTraitement(i).Item("VIR_CB"), False, True) & " " & TransformeCStr(drEnTraitement(i).Item("VIR_CG"), False, True) & " " & TransformeCStr(drEnTraitement(i).Item("VIR_COMPTE"), False, True) & " " & TransformeCStr(drEnTraitement(i).Item("VIR_CLERIB"), False, True)
                lblVIR_LIBELLE2.Text = TransformeCStr(drEnTraitement(i).Item("VIR_LIBELLE"), False, True)
                lblVIR_REF2.Text = TransformeCStr(drEnTraitement(i).Item("VIR_REF"), False, True)
                lblBENEF_CODE2.Text = TransformeCStr(drEnTraitement(i).Item("BENEF_CODE"), False, True)
                lblVIR_RS2.Text = TransformeCStr(drEnTraitement(i).Item("VIR_RS"), False, True)

                'BI
                lblVIR_EXECUTION3.Text = TransformeCStr(drEnTraitement(i).Item("VIR_EXECUTION"), False, True)
                lblVIR_MONTANT3.Text = Format(TransformeCDbl(drEnTraitement(i).Item("VIR_MONTANT"), 0), "###,###,###,###,###,##0.00") & " " & "EUR "
                lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB3.Text = TransformeCStr(drEnTraitement(i).Item("VIR_CB"), False, True) & " " & TransformeCStr(drEnTraitement(i).Item("VIR_CG"), False, True) & " " & TransformeCStr(drEnTraitement(i).Item("VIR_COMPTE"), False, True) & " " & TransformeCStr(drEnTraitement(i).Item("VIR_CLERIB"), False, True)
                lblVIR_LIBELLE3.Text = TransformeCStr(drEnTraitement(i).Item("VIR_LIBELLE"), False, True)
                lblVIR_REPERE3.Text = TransformeCStr(drEnTraitement(i).Item("VIR_REPERE"), False, True)

                'RN
                lblVIR_EXECUTION4.Text = TransformeCStr(drEnTraitement(i).Item("VIR_EXECUTION"), False, True)
                lblVIR_MONTANT4.Text = Format(TransformeCDbl(drEnTraitement(i).Item("VIR_MONTANT"), 0), "###,###,###,###,###,##0.00") & " " & "EUR "
                lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB4.Text = TransformeCStr(drEnTraitement(i).Item("VIR_CB"), False, True) & " " & TransformeCStr(drEnTraitement(i).Item("VIR_CG"), False, True) & " " & TransformeCStr(drEnTraitement(i).Item("VIR_COMPTE"), False, True) & " " & TransformeCStr(drEnTraitement(i).Item("VIR_CLERIB"), False, True)
                lblVIR_LIBELLE4.Text = TransformeCStr(drEnTraitement(i).Item("VIR_LIBELLE"), False, True)
                lblVIR_REF4.Text = TransformeCStr(drEnTraitement(i).Item("VIR_REF"), False, True)
                lblBENEF_CODE4.Text = TransformeCStr(drEnTraitement(i).Item("BENEF_CODE"), False, True)
                lblVIR_RS4.Text = TransformeCStr(drEnTraitement(i).Item("VIR_RS"), False, True)
                lblVIR_REPERE4.Text = TransformeCStr(drEnTraitement(i).Item("VIR_REPERE"), False, True)

                'On teste si on est en fin de Group
                If (drEnTraitement.Length = (i + 1)) OrElse _
                (drEnTraitement(i).Item("VIR_EXECUTION").ToString <> drEnTraitement(i + 1).Item("VIR_EXECUTION").ToString) Then
                    'On incrémente le compteur de traitement
                    intCompteurDateExec += 1
                    'Affichage du Group Footer
                    dbSousTotalAAfficher.Visible = True

                    'on affiche le nombre de traitement pour le group traité
                    lblSousTotal1.Text = Traduire("Nombre de virements pour cette date d'exécution :") & " " & intCompteurDateExec.ToString
                    ' The test above ends a date group on the last row, or when the next row's
                    ' VIR_EXECUTION text differs. OrElse stops before reading i + 1 on the last
                    ' row, where that index would be out of range. Dates are compared as strings,
                    ' so rows must arrive sorted by VIR_EXECUTION. Equal dates that are not
                    ' adjacent give two sub-totals. The current row is counted before the count is
                    ' shown, and then the counter restarts at 0. Dates A, A, B give no sub-total,
                    ' then 2, then 1.
                    lblSousTotal2.Text = Traduire("Nombre de virements pour cette date d'exécution :") & " " & intCompteurDateExec.ToString
                    lblSousTotal3.Text = Traduire("Nombre de virements pour cette date d'exécution :") & " " & intCompteurDateExec.ToString
                    lblSousTotal4.Text = Traduire("Nombre de virements pour cette date d'exécution :") & " " & intCompteurDateExec.ToString

                    'Réinitialisation du compteur
                    intCompteurDateExec = 0
                Else
                    ' This is the middle of a group. The sub-total stays hidden, but the row is
                    ' still counted so the group's last row shows the full count.
                    dbSousTotalAAfficher.Visible = False
                    'On incrémente le compteur de traitement
                    intCompteurDateExec += 1
                End If

                'On affiche la ligne blanche s'il s'agit du dernier traitement
                If (drEnTraitement.Length = (i + 1)) Then
                    ' The closing line prints only after the last row of the current array.
                    dbDetailTraitFinDetail.Visible = True
                Else
                    dbDetailTraitFinDetail.Visible = False
                End If

                'On affiche l'Entete
                dbEnTeteAAfficher.Visible = True
                ' Clearing the flag here means the next list's title row is printed by the detail
                ' band instead of being hidden as a duplicate of the group header.
                blnEnTeteGroupHeaderAffiche = False

                'On sort du For
                Exit For
            End If
        Next

    End Sub


    'Test d'afficahge de la nouvelle ligne d'entete, footer, fin de fiche
    Private Sub dbEnTeteAAfficher_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailTousSelectionBeneficiaireTousSelectionGroupe.BeforePrint, DetailSelectionBeneficiaireTousSelectionGroupe.BeforePrint, DetailTousSelectionBeneficiaireSelectionGroupe.BeforePrint, DetailSelectionBeneficiaireSelectionGroupe.BeforePrint

        'Boucle sur la liste  lstAffichageAEffectuer
        For i As Integer = 0 To (lstAffichageAEffectuer.Count - 1)

            'On traite l'enregistrement si sont Indice est supérieur ) intEtetePrécédent
            If (i > intEnTetePrecedent) Then

                'Incrémentation des compteurs
                intEnTetePrecedent = i

                'Test encore s'il y a un onglet de plus que le précédent
                'On affecte le titre puis le tableau qui va recevoir les virements 

                intDetailPrecedent = -1

                ' intDetailPrecedent was set to -1 just above, so the sub-detail handler restarts
                ' at index 0 of the array chosen here. Each print of the detail band moves one
                ' entry forward in lstAffichageAEffectuer. Once every entry has been used, the
                ' bands keep their previous settings.
                Select Case lstAffichageAEffectuer(i)
                    Case SelectionEnCoursDeTraitement.EnAttente
                        'Listing des virements non remis
                        'On affecte le titre
                        lblTitre1.Text = Traduire("Virements en attente (non remis)")
                        lblTitre2.Text = Traduire("Virements en attente (non remis)")
                        lblTitre3.Text = Traduire("Virements en attente (non remis)")
                        lblTitre4.Text = Traduire("Virements en attente (non remis)")
                        'affectationdu Header
                        lblTitreHeader1.Text = lblTitre1.Text
                        lblTitreHeader2.Text = lblTitre2.Text
                        lblTitreHeader3.Text = lblTitre3.Text
                        lblTitreHeader4.Text = lblTitre4.Text

                        'Test on va affecter le tableau de recette contenant les datarows
                        If Not (IsNothing(drNonRemis)) AndAlso (drNonRemis.Length > 0) Then
                            'On affiche l'objet de ligne de détail
                            dbDetailAAfficher.Visible = True
                            ' With no bound data, the band is printed RepeatCountOnEmptyDataSource
                            ' times, once for each DataRow. Each repetition triggers the
                            ' sub-detail handler once, which ties the number of printed rows to
                            ' the array length.
                            dbDetailAAfficher.PrintOnEmptyDataSource = True
                            'On définit le nombre d'enregistrement que l'on trouve dans la datatable
                            dbDetailAAfficher.RepeatCountOnEmptyDataSource = drNonRemis.Length
                            'on met le tableau à disposition pour etre traitement
                            drEnTraitement = drNonRemis
                        Else
                            ' An empty or missing array hides the row band, and drEnTraitement is
                            ' not reassigned.
                            dbDetailAAfficher.Visible = False
                        End If

                        'Total
                        lblTotal1.Text = Traduire("Nombre de virements en attente (non remis) :") & drNonRemis.Length.ToString
                        lblTotal2.Text = Traduire("Nombre de virements en attente (non remis) :") & drNonRemis.Length.ToString
                        lblTotal3.Text = Traduire("Nombre de virements en attente (non remis) :") & drNonRemis.Length.ToString
                        lblTotal4.Text = Traduire("Nombre de virements en attente (non remis) :") & drNonRemis.Length.ToString

                    ' The order of the Case blocks does not matter. RemiseEtExecute uses
                    ' drRemisEchus, and RemiseEtNonExecute uses drRemisNonEchus.
                    Case SelectionEnCoursDeTraitement.RemiseEtExecute
                        'Listing des virements remis et exécutés
                        'On affecte le titre
                        lblTitre1.Text = Traduire("Virements remis et exécutés")
                        lblTitre2.Text = Traduire("Virements remis et exécutés")
                        lblTitre3.Text = Traduire("Virements remis et exécutés")
                        lblTitre4.Text = Traduire("Virements remis et exécutés")
                        'affectation du Header
                        lblTitreHeader1.Text = lblTitre1.Text
                        lblTitreHeader2.Text = lblTitre2.Text
                        lblTitreHeader3.Text = lblTitre3.Text
                        lblTitreHeader4.Text = lblTitre4.Text

                        'Test on va affecter le tableau de recette contenant les datarows
                        If Not (IsNothing(drRemisEchus)) AndAlso (drRemisEchus.Length > 0) Then
                            'On affiche l'objet de ligne de détail
                            dbDetailAAfficher.Visible = True
                            ' This uses the same mechanism as the first list: one repetition per
                            ' DataRow of drRemisEchus.
                            dbDetailAAfficher.PrintOnEmptyDataSource = True
                            'On définit le nombre d'enregistrement que l'on trouve dans la datatable
                            dbDetailAAfficher.RepeatCountOnEmptyDataSource = drRemisEchus.Length
                            'on met le tableau à disposition pour etre traitement
                            drEnTraitement = drRemisEchus
                        Else
                            dbDetailAAfficher.Visible = False
                        End If

                        'Total
                        lblTotal1.Text = Traduire("Nombre de virements remis et exécutés :") & drRemisEchus.Length.ToString
                        lblTotal2.Text = Traduire("Nombre de virements remis et exécutés :") & drRemisEchus.Length.ToString
                        lblTotal3.Text = Traduire("Nombre de virements remis et exécutés :") & drRemisEchus.Length.ToString
                        lblTotal4.Text = Traduire("Nombre de virements remis et exécutés :") & drRemisEchus.Length.ToString
                    Case SelectionEnCoursDeTraitement.RemiseEtNonExecute
                        'Listing des Virements remis et non exécutés
                        'On affecte le titre
                        lblTitre1.Text = Traduire("Virements remis et non exécutés")
                        lblTitre2.Text = Traduire("Virements remis et non exécutés")
                        lblTitre3.Text = Traduire("Virements remis et non exécutés")
                        lblTitre4.Text = Traduire("Virements remis et non exécutés")
                        'affectation du Header
                        lblTitreHeader1.Text = lblTitre1.Text
                        lblTitreHeader2.Text = lblTitre2.Text
                        lblTitreHeader3.Text = lblTitre3.Text
                        lblTitreHeader4.Text = lblTitre4.Text

                        'Test on va affecter le tableau de recette contenant les datarows
                        If Not (IsNothing(drRemisNonEchus)) AndAlso (drRemisNonEchus.Length > 0) Then
                            'On affiche l'objet de ligne de détail
                            dbDetailAAfficher.Visible = True
                            ' This uses the same mechanism: one repetition per DataRow of
                            ' drRemisNonEchus.
                            dbDetailAAfficher.PrintOnEmptyDataSource = True
                            'On définit le nombre d'enregistrement que l'on trouve dans la datatable
                            dbDetailAAfficher.RepeatCountOnEmptyDataSource = drRemisNonEchus.Length
                            'on met le tableau à disposition pour etre traitement
                            drEnTraitement = drRemisNonEchus
                        Else
                            dbDetailAAfficher.Visible = False
                        End If

                        'Total
                        lblTotal1.Text = Traduire("Nombre de virements remis et non exécutés :") & drRemisNonEchus.Length.ToString
                        lblTotal2.Text = Traduire("Nombre de virements remis et non exécutés :") & drRemisNonEchus.Length.ToString
                        lblTotal3.Text = Traduire("Nombre de virements remis et non exécutés :") & drRemisNonEchus.Length.ToString
                        lblTotal4.Text = Traduire("Nombre de virements remis et non exécutés :") & drRemisNonEchus.Length.ToString

                End Select

                'On vérifie que l'on ne doit pas imprimer une deuxième ligne d'enTete du group
                If blnEnTeteGroupHeaderAffiche Then
                    'On n'affiche pas la ligne d'entete
                    dbEnTeteAAfficher.Visible = False
                    'On réinitialise le compteur du group
                    blnEnTeteGroupHeaderAffiche = False
                Else
                    ' The test above hides this title row once if the group header has just shown
                    ' the titles in black, then clears the flag so only that one print is
                    ' affected. Below, the footer is made visible again for the new list, undoing
                    ' any hiding done by GroupFooter_BeforePrint.
                    dbEnTeteAAfficher.Visible = True
                End If

                'On masque le total de l'onglet dès qu'un nouvel Onglet démarre
                blnDetailTotalAffiche = False

                'On affiche le footer
                gfbGroupFooterEnTeteAAfficher.Visible = True

                'on sort de la boucle For
                Exit For
            End If

        Next

    End Sub

    ''' <summary>
    ''' This is shared by four group headers, and only ghbGroupHeaderEnTeteAAfficher is acted on.
    ''' Before any list has started (intEnTetePrecedent = -1), its content is drawn in white, so the
    ''' band keeps its space but shows nothing on a white page. After that it is drawn in black, and
    ''' the flag tells the detail handler to hide its own duplicate title row.
    ''' </summary>
    Private Sub GroupHeader_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderSelectionBeneficiaireSelectionGroupe.BeforePrint, GroupHeaderTousSelectionBeneficiaireSelectionGroupe.BeforePrint, GroupHeaderSelectionBeneficiaireTousSelectionGroupe.BeforePrint, GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe.BeforePrint

        'Vérification que le sender est bien le GroupHeaderEnTete
        If (sender Is ghbGroupHeaderEnTeteAAfficher) Then

            'On teste s'il s'agit du premier enTete
            If (intEnTetePrecedent = -1) Then
                'Mise en blanc du group Header
                MettreContenuGroupHeaderEnBlanc(sender, True)

                'On indique que l'on a pas affiche le group header
                blnEnTeteGroupHeaderAffiche = False
            Else
                'Rétablir les titres
                MettreContenuGroupHeaderEnBlanc(sender, False)
                blnEnTeteGroupHeaderAffiche = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Only the report total band sets the flag. The group footer reads it to hide itself once the
    ''' total has printed.
    ''' </summary>
    Private Sub DetailTotal_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailTotal1.BeforePrint, DetailTotal2.BeforePrint, DetailTotal3.BeforePrint, DetailTotal4.BeforePrint

        'Vérification que le sender est bien la section du total du rapport
        If (sender Is Me.dbTotalAAfficher) Then
            'Montrer le Total d'une commande 
            'On le cache à la sélection d'un nouvel onglet
            blnDetailTotalAffiche = True
        End If

    End Sub

    Private Sub GroupFooter_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooterTousSelectionBeneficiaireTousSelectionGroupe.BeforePrint, GroupFooterSelectionBeneficiaireTousSelectionGroupe.BeforePrint, GroupFooterTousSelectionBeneficiaireSelectionGroupe.BeforePrint, GroupFooterSelectionBeneficiaireSelectionGroupe.BeforePrint

        'Vérificaiton que le sender est bien le GroupFooter
        If (sender Is Me.gfbGroupFooterEnTeteAAfficher) Then

            'On masque le footer au cas où après avoir lister un onglet, l'objet Selcetionné ne comporte pas de données
            If (blnDetailTotalAffiche) Then
                ' The next list undoes this hiding, because dbEnTeteAAfficher_BeforePrint sets the
                ' footer visible again. Clearing the flag limits the hiding to a single footer.
                gfbGroupFooterEnTeteAAfficher.Visible = False
                'Masquage du Total quand on change d'onglet
                blnDetailTotalAffiche = False
            End If

        End If

    End Sub

    ''' <summary>
    ''' Labels change their text colour, and every other control changes its border colour. XRLabel
    ''' is itself an XRControl, so the label test must come first; otherwise labels would only get a
    ''' border colour. Restoring always sets black, not the colour chosen in the designer.
    ''' </summary>
    Private Sub MettreContenuGroupHeaderEnBlanc(ByVal GroupHeaderATraiter As DevExpress.XtraReports.UI.GroupHeaderBand, ByVal blnMettreEnBlanc As Boolean)

        Dim ctrlEnTraitementParMettreBlanc As DevExpress.XtraReports.UI.XRControl

        For Each ctrlEnTraitementParMettreBlanc In GroupHeaderATraiter.Controls
            'On teste le type de Controle
            If TypeOf ctrlEnTraitementParMettreBlanc Is DevExpress.XtraReports.UI.XRLabel Then
                'Controle trouvé On lui donne la couleur blanche
                If blnMettreEnBlanc Then
                    ctrlEnTraitementParMettreBlanc.ForeColor = Color.White
                Else
                    ctrlEnTraitementParMettreBlanc.ForeColor = Color.Black
                End If
            ElseIf TypeOf ctrlEnTraitementParMettreBlanc Is DevExpress.XtraReports.UI.XRControl Then
                If blnMettreEnBlanc Then
                    ctrlEnTraitementParMettreBlanc.BorderColor = Color.White
                Else
                    ctrlEnTraitementParMettreBlanc.BorderColor = Color.Black
                End If
            End If
        Next

    End Sub

End Class

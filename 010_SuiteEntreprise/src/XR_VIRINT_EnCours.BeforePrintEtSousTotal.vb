' Prepares the report of pending international transfers before it prints, then fills one transfer
' row at a time into whichever sub-detail band is printing. Me_BeforePrint picks one of four band
' sets by whether the beneficiary and group selections equal "TOUS". It counts rows for each
' NUM_REMISE value 0, 1 and 2 and queues one display entry in lstAffichageAEffectuer for each
' value that has rows. It also resets the shared cursors intDetailPrecedent, intEnTetePrecedent
' and intCompteurDateExec, so it has to run before any sub-detail band prints. The sub-detail
' handler moves intDetailPrecedent through drEnTraitement one row per call, colours and sizes the
' amount band by the row's qualifier, and shows the execution-date subtotal band when the date
' changes or the rows end.
#Region "Imports"
Imports System.Drawing.Printing
Imports TurboDLL.General
Imports TurboDLL.Banque.Etats
Imports TurboDLL.Databases
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports TurboDLL.Devises
Imports TurboDLL
Imports Turbo.My.Resources
#End Region

Partial Public Class XR_VIRINT_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Runs once before the report prints: sets the title labels, points the working band fields at
    ''' one of four prebuilt band sets, rebuilds the display queue from the data, then shows or
    ''' hides the chosen bands.
    ''' </summary>
    Private Sub Me_BeforePrint(ByVal sender As Object, _
                  ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        ' Per-status row counts, used only to decide whether each status gets an entry in the
        ' display queue.
        Dim intRemisNonExec As Integer = 0
        Dim intRemisExec As Integer = 0
        Dim intNonRemis As Integer = 0

        ' The Tag is set only on set 1's end-line band, whatever set is chosen below.
        DetailTraitFinDetail1.Tag = False

        'REMISE(S) ECHUS ET EXECUTES
        lblDate.Text = Format(Now, "dd/MM/yyyy - HH:mm")
        ' Only the fixed caption goes through Traduire; strNomSoc and the other selection strings
        ' are class fields copied to the labels as they stand.
        lblNomSoc.Text = TurboDLL.General.Traduire("Société :") & " " & strNomSoc
        lblTri.Text = strTri
        lblSelectionBeneficiaire.Text = strSelectionBeneficiaire
        lblSelection_Groupe.Text = strSelectionGroupe
        lblSelectionDevise.Text = strSelectionDevise

        ' REGLE GENERALE
        ' REMPLIR données en entête une seule fois, au début.
        ' Gérer l'adaptation des labels selon les besoins.

        If strSelectionBeneficiaire = "TOUS" AndAlso _
        strSelectionGroupe = "TOUS" Then
            ' Each branch ties all seven working fields to the set whose layout matches the
            ' selection, e.g. a named beneficiary with group "TOUS" uses the bands suffixed 2. The
            ' four conditions cover every combination of equal or not equal to "TOUS", so exactly
            ' one branch runs and the fields are always assigned before use below.
            ghbGroupHeaderEnTeteAAfficher = GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe
            dbEnTeteAAfficher = DetailTousSelectionBeneficiaireTousSelectionGroupe
            dbDetailAAfficher = SousDetailTousSelectionBeneficiaireTousSelectionGroupe
            dbSousTotalAAfficher = DetailSousTotal1
            dbDetailTraitFinDetail = DetailTraitFinDetail1
            dbTotalAAfficher = DetailTotal1
            gfbGroupFooterEnTeteAAfficher = GroupFooterTousSelectionBeneficiaireTousSelectionGroupe
        ElseIf strSelectionBeneficiaire <> "TOUS" AndAlso _
        strSelectionGroupe = "TOUS" Then
            ghbGroupHeaderEnTeteAAfficher = GroupHeaderSelectionBeneficiaireTousSelectionGroupe
            dbEnTeteAAfficher = DetailSelectionBeneficiaireTousSelectionGroupe
            dbDetailAAfficher = SousDetailSelectionBeneficiaireTousSelectionGroupe
            dbSousTotalAAfficher = DetailSousTotal2
            dbDetailTraitFinDetail = DetailTraitFinDetail2
            dbTotalAAfficher = DetailTotal2
            gfbGroupFooterEnTeteAAfficher = GroupFooterSelectionBeneficiaireTousSelectionGroupe
        ElseIf strSelectionBeneficiaire = "TOUS" AndAlso _
        strSelectionGroupe <> "TOUS" Then
            ghbGroupHeaderEnTeteAAfficher = GroupHeaderTousSelectionBeneficiaireSelectionGroupe
            dbEnTeteAAfficher = DetailTousSelectionBeneficiaireSelectionGroupe
            dbDetailAAfficher = SousDetailTousSelectionBeneficiaireSelectionGroupe
            dbSousTotalAAfficher = DetailSousTotal3
            dbDetailTraitFinDetail = DetailTraitFinDetail3
            dbTotalAAfficher = DetailTotal3
            gfbGroupFooterEnTeteAAfficher = GroupFooterTousSelectionBeneficiaireSelectionGroupe
        ElseIf strSelectionBeneficiaire <> "TOUS" AndAlso _
        strSelectionGroupe <> "TOUS" Then
            ghbGroupHeaderEnTeteAAfficher = GroupHeaderSelectionBeneficiaireSelectionGroupe
            dbEnTeteAAfficher = DetailSelectionBeneficiaireSelectionGroupe
            dbDetailAAfficher = SousDetailSelectionBeneficiaireSelectionGroupe
            dbSousTotalAAfficher = DetailSousTotal4
            dbDetailTraitFinDetail = DetailTraitFinDetail4
            dbTotalAAfficher = DetailTotal4
            gfbGroupFooterEnTeteAAfficher = GroupFooterSelectionBeneficiaireSelectionGroupe
        End If

        ' Reset the queue and the cursors the sub-detail handler reads, so each print starts from
        ' the first row with an empty date counter; -1 means no row shown yet, which makes row 0
        ' the first index greater than intDetailPrecedent.
        lstAffichageAEffectuer.Clear()
        intEnTetePrecedent = -1
        intDetailPrecedent = -1
        intCompteurDateExec = 0
        blnEnTeteGroupHeaderAffiche = False
        blnDetailTotalAffiche = False
        ' METTRE EN LISTES CHAINEES LES AFFICHAGES A PRENDRE EN COMPTE EN FONCTION DES DONNEES
        'NON REMISES or REMISES AND NON EXECUTEES
        drNonRemis = viewDataView.Table.Select("NUM_REMISE = 0")
        ' Select runs on the view's underlying table, so the view's own row filter does not apply;
        ' each result array is kept in a class field.
        intNonRemis = drNonRemis.Length
        If intNonRemis > 0 Then
            ' Entries are added in the fixed order 0, 1, 2 and only for statuses with rows, so the
            ' queue holds at most three entries; e.g. rows with NUM_REMISE 0 and 2 only give
            ' [EnAttente, RemiseEtNonExecute].
            lstAffichageAEffectuer.Add(SelectionEnCoursDeTraitement.EnAttente)
        End If

        'REMISES AND EXECUTEES
        drRemisEchus = viewDataView.Table.Select("NUM_REMISE = 1")
        intRemisExec = drRemisEchus.Length
        If intRemisExec > 0 Then
            lstAffichageAEffectuer.Add(SelectionEnCoursDeTraitement.RemiseEtExecute)
        End If

        'REMISES AND NON EXECUTEES
        drRemisNonEchus = viewDataView.Table.Select("NUM_REMISE = 2")
        intRemisNonExec = drRemisNonEchus.Length
        If intRemisNonExec > 0 Then
            lstAffichageAEffectuer.Add(SelectionEnCoursDeTraitement.RemiseEtNonExecute)
        End If

        ' FAIRE LES AFFICHAGES EN FONCTION DE LA LISTE CHAINEE

        If lstAffichageAEffectuer.Count > 0 Then

            ' At least one status has rows, so the chosen header, total, group header and group
            ' footer are all switched on.
            dbEnTeteAAfficher.Visible = True
            'Cette propriété permet de gérer le nombre d'enregistrements à itérer malgré l'absence totale d'enregistrement
            dbEnTeteAAfficher.PrintOnEmptyDataSource = True
            ' With PrintOnEmptyDataSource the header band prints even without bound records, and
            ' it repeats once per queued entry: two non-empty statuses give two header passes.
            dbEnTeteAAfficher.RepeatCountOnEmptyDataSource = lstAffichageAEffectuer.Count

            dbTotalAAfficher.Visible = True

            ' ADAPTER LES EVENTS BEFORE PRINT aux fonctions de face
            ghbGroupHeaderEnTeteAAfficher.Visible = True
            Dim objControl As XRControl
            ' Children are made visible one by one because showing the band alone leaves each
            ' control's own Visible flag as it was.
            For Each objControl In ghbGroupHeaderEnTeteAAfficher.Controls
                objControl.Visible = True
            Next

            gfbGroupFooterEnTeteAAfficher.Visible = True
        Else

            ' With no rows for any of the three statuses, the header and total bands are hidden;
            ' the group header and footer are not touched.
            dbEnTeteAAfficher.Visible = False
            dbTotalAAfficher.Visible = False
        End If

    End Sub

#Region "Affichage sous total"
    ' Cette event est en réalité hanclé par les 4 dbSousTotalSousDetail du rapport 
    Private Sub dbSousTotalAAfficher_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles _
            SousDetailTousSelectionBeneficiaireTousSelectionGroupe.BeforePrint, _
            SousDetailSelectionBeneficiaireTousSelectionGroupe.BeforePrint, _
            SousDetailTousSelectionBeneficiaireSelectionGroupe.BeforePrint, _
            SousDetailSelectionBeneficiaireSelectionGroupe.BeforePrint

        'Variables locales 
        Dim i As Integer = 0
        ' Handles BeforePrint for all four sub-detail bands, whichever set Me_BeforePrint chose.
        ' The loop skips every index up to intDetailPrecedent and fills the first later one, so
        ' each band print shows exactly one new row. Once every index is at or below
        ' intDetailPrecedent the loop finds nothing and the labels keep the last row's values.
        With drEnTraitement
            For i = 0 To .Length - 1
                If (i > intDetailPrecedent) Then
                    intDetailPrecedent = i
                    ' The qualifier chooses the layout: "D" paints the amount red and shows the
                    ' extra lblRouge line, while an empty value and any other value use the black
                    ' layout. All four band sets are updated each time, so the active one is right
                    ' without checking which it is.
                    If (TransformeCStr(drEnTraitement(i).Item("VIR_QUALIFIANT_MONTANT_ORDRE"), False, True) = "") Then
                        'Montant positif si transfert véhiculaire et CNY et écriture rouge si montant négatif (cas de débit véhiculaire ou CNY)
                        lblVIR_MONTANT2_Black1.ForeColor = System.Drawing.Color.Black
                        lblVIR_MONTANT2_Black2.ForeColor = System.Drawing.Color.Black
                        lblVIR_MONTANT2_Black3.ForeColor = System.Drawing.Color.Black
                        lblVIR_MONTANT2_Black4.ForeColor = System.Drawing.Color.Black
                        lblRouge1.Visible = False
                        lblRouge1.Location = New Point(0, 13)
                        ' Black layout: lblRouge is hidden at y 13 and each band is 26 units tall.
                        SousDetailTousSelectionBeneficiaireTousSelectionGroupe.Height = 26
                        lblRouge2.Visible = False
                        lblRouge2.Location = New Point(0, 13)
                        SousDetailSelectionBeneficiaireTousSelectionGroupe.Height = 26
                        lblRouge3.Visible = False
                        lblRouge3.Location = New Point(0, 13)
                        SousDetailTousSelectionBeneficiaireSelectionGroupe.Height = 26
                        lblRouge4.Visible = False
                        lblRouge4.Location = New Point(0, 13)
                        SousDetailSelectionBeneficiaireSelectionGroupe.Height = 26
                    ElseIf (TransformeCStr(drEnTraitement(i).Item("VIR_QUALIFIANT_MONTANT_ORDRE"), False, True) = "D") Then
                        'Montant positif si transfert véhiculaire et CNY et écriture rouge si montant négatif (cas de débit véhiculaire ou CNY)
                        lblVIR_MONTANT2_Black1.ForeColor = System.Drawing.Color.Red
                        lblVIR_MONTANT2_Black2.ForeColor = System.Drawing.Color.Red
                        lblVIR_MONTANT2_Black3.ForeColor = System.Drawing.Color.Red
                        lblVIR_MONTANT2_Black4.ForeColor = System.Drawing.Color.Red

                        ' Red layout: lblRouge moves down to y 26 and each band grows from 26 to
                        ' 39, one 13-unit line more, so the extra label fits below the amount.
                        lblRouge1.Visible = True
                        lblRouge1.Location = New Point(0, 26)
                        SousDetailTousSelectionBeneficiaireTousSelectionGroupe.Height = 39

                        lblRouge2.Visible = True
                        lblRouge2.Location = New Point(0, 26)
                        SousDetailSelectionBeneficiaireTousSelectionGroupe.Height = 39

                        lblRouge3.Visible = True
                        lblRouge3.Location = New Point(0, 26)
                        SousDetailTousSelectionBeneficiaireSelectionGroupe.Height = 39

                        lblRouge4.Visible = True
                        lblRouge4.Location = New Point(0, 26)
                        SousDetailSelectionBeneficiaireSelectionGroupe.Height = 39
                    Else
                        'Montant positif si transfert véhiculaire et CNY et écriture rouge si montant négatif (cas de débit véhiculaire ou CNY)
                        lblVIR_MONTANT2_Black1.ForeColor = System.Drawing.Color.Black
                        lblVIR_MONTANT2_Black2.ForeColor = System.Drawing.Color.Black
                        lblVIR_MONTANT2_Black3.ForeColor = System.Drawing.Color.Black
                        lblVIR_MONTANT2_Black4.ForeColor = System.Drawing.Color.Black
                        lblRouge1.Visible = False
                        lblRouge1.Location = New Point(0, 13)
                        SousDetailTousSelectionBeneficiaireTousSelectionGroupe.Height = 26
                        lblRouge2.Visible = False
                        lblRouge2.Location = New Point(0, 13)
                        SousDetailSelectionBeneficiaireTousSelectionGroupe.Height = 26
                        lblRouge3.Visible = False
                        lblRouge3.Location = New Point(0, 13)
                        SousDetailTousSelectionBeneficiaireSelectionGroupe.Height = 26
                        lblRouge4.Visible = False
                        lblRouge4.Location = New Point(0, 13)
                        SousDetailSelectionBeneficiaireSelectionGroupe.Height = 26
                    End If
                    'Ajout des données du détail
                    ' Mettre à jour seulement l'affichage des données correspondant à l'entête en cours
                    'Début
                    lblVIR_MONTANT2_Black1.Text = Format(TransformeCDbl(drEnTraitement(i).Item("VIR_MONTANT2"), 0), "###,###,###,###,###,##0.00")
                    ' The amount pattern groups thousands and keeps two decimals, so 1234567.5
                    ' gives 1,234,567.50 with comma grouping and a point decimal, or the same
                    ' digits with the current culture's separators.
                    lblVIR_MONTANT2_Black2.Text = Format(TransformeCDbl(drEnTraitement(i).Item("VIR_MONTANT2"), 0), "###,###,###,###,###,##0.00")
                    lblVIR_MONTANT2_Black3.Text = Format(TransformeCDbl(drEnTraitement(i).Item("VIR_MONTANT2"), 0), "###,###,###,###,###,##0.00")
                    lblVIR_MONTANT2_Black4.Text = Format(TransformeCDbl(drEnTraitement(i).Item("VIR_MONTANT2"), 0), "###,###,###,###,###,##0.00")

                    ' Each set has its own label copies; sets 2 and 4, used when a single
                    ' beneficiary is selected, get no BENEF_CODE or VIR_RS label here.
                    lblVIR_EXECUTION_1.Text = TransformeCStr(drEnTraitement(i).Item("VIR_EXECUTION"), False, True)
                    Me.lblVIR_DEVISE_1.Text = TransformeCStr(drEnTraitement(i).Item("VIR_DEVISE"), False, True)
                    lblBENEF_CODE_1.Text = TransformeCStr(drEnTraitement(i).Item("BENEF_CODE"), False, True)
                    lblVIR_REPERE_1.Text = TransformeCStr(drEnTraitement(i).Item("VIR_REPERE"), False, True)
                    lblVIR_RS_1.Text = TransformeCStr(drEnTraitement(i).Item("VIR_RS"), False, True)
                    lblVIR_BQE_NOM_1.Text = TransformeCStr(drEnTraitement(i).Item("VIR_BQE_NOM"), False, True)
                    lblVIR_IBAN2_1.Text = TransformeCStr(drEnTraitement(i).Item("VIR_IBAN2"), False, True)
                    lblVIR_BQE_CODEPAYS_1.Text = TransformeCStr(drEnTraitement(i).Item("VIR_BQE_CODEPAYS"), False, True)
                    lblVIR_REF_OPE_1.Text = TransformeCStr(drEnTraitement(i).Item("VIR_REF_OPE"), False, True)

                    lblVIR_EXECUTION_2.Text = TransformeCStr(drEnTraitement(i).Item("VIR_EXECUTION"), False, True)
                    Me.lblVIR_DEVISE_2.Text = TransformeCStr(drEnTraitement(i).Item("VIR_DEVISE"), False, True)
                    lblVIR_IBAN2_2.Text = TransformeCStr(drEnTraitement(i).Item("VIR_IBAN2"), False, True)
                    lblVIR_BQE_NOM_2.Text = TransformeCStr(drEnTraitement(i).Item("VIR_BQE_NOM"), False, True)
                    lblVIR_BQE_CODEPAYS_2.Text = TransformeCStr(drEnTraitement(i).Item("VIR_BQE_CODEPAYS"), False, True)
                    lblVIR_REPERE_2.Text = TransformeCStr(drEnTraitement(i).Item("VIR_REPERE"), False, True)
                    lblVIR_REF_OPE_2.Text = TransformeCStr(drEnTraitement(i).Item("VIR_REF_OPE"), False, True)

                    lblVIR_EXECUTION_3.Text = TransformeCStr(drEnTraitement(i).Item("VIR_EXECUTION"), False, True)
                    Me.lblVIR_DEVISE_3.Text = TransformeCStr(drEnTraitement(i).Item("VIR_DEVISE"), False, True)
                    lblBENEF_CODE_3.Text = TransformeCStr(drEnTraitement(i).Item("BENEF_CODE"), False, True)
                    lblVIR_BQE_NOM_3.Text = TransformeCStr(drEnTraitement(i).Item("VIR_BQE_NOM"), False, True)
                    lblVIR_RS_3.Text = TransformeCStr(drEnTraitement(i).Item("VIR_RS"), False, True)
                    lblVIR_IBAN2_3.Text = TransformeCStr(drEnTraitement(i).Item("VIR_IBAN2"), False, True)
                    lblVIR_BQE_CODEPAYS_3.Text = TransformeCStr(drEnTraitement(i).Item("VIR_BQE_CODEPAYS"), False, True)
                    lblVIR_REF_OPE_3.Text = TransformeCStr(drEnTraitement(i).Item("VIR_REF_OPE"), False, True)

                    lblVIR_EXECUTION_4.Text = TransformeCStr(drEnTraitement(i).Item("VIR_EXECUTION"), False, True)
                    Me.lblVIR_DEVISE_4.Text = TransformeCStr(drEnTraitement(i).Item("VIR_DEVISE"), False, True)
                    lblVIR_IBAN2_4.Text = TransformeCStr(drEnTraitement(i).Item("VIR_IBAN2"), False, True)
                    lblVIR_BQE_NOM_4.Text = TransformeCStr(drEnTraitement(i).Item("VIR_BQE_NOM"), False, True)
                    lblVIR_BQE_CODEPAYS_4.Text = TransformeCStr(drEnTraitement(i).Item("VIR_BQE_CODEPAYS"), False, True)
                    lblVIR_REF_OPE_4.Text = TransformeCStr(drEnTraitement(i).Item("VIR_REF_OPE"), False, True)
                    'Fin

                    ' Affichage SOUS DETAIL2 / SOUS TOTAL
                    If (.Length = i + 1) OrElse _
                        (drEnTraitement(i).Item("VIR_EXECUTION").ToString <> drEnTraitement(i + 1).Item("VIR_EXECUTION").ToString) Then
                        ' A subtotal closes when this is the last row or the next row's
                        ' VIR_EXECUTION differs; OrElse matters because on the last row i + 1 is
                        ' past the end. Trace with dates A, A, B: row 0 counts 1 and hides the
                        ' band, row 1 counts 2, shows ": 2" and resets, row 2 is last, counts 1
                        ' and shows ": 1". Dates are compared only with the next row, so a date
                        ' that comes back after another one starts a new count.
                        intCompteurDateExec += 1
                        dbSousTotalAAfficher.Visible = True
                        lblSousTotal1.Text = TurboDLL.General.Traduire("Nombre de virements pour cette date d'exécution :") & " " _
                        & intCompteurDateExec.ToString
                        lblSousTotal2.Text = TurboDLL.General.Traduire("Nombre de virements pour cette date d'exécution :") & " " _
                        & intCompteurDateExec.ToString()
                        lblSousTotal3.Text = TurboDLL.General.Traduire("Nombre de virements pour cette date d'exécution :") & " " _
                        & intCompteurDateExec.ToString()
                        lblSousTotal4.Text = TurboDLL.General.Traduire("Nombre de virements pour cette date d'exécution :") & " " _
                        & intCompteurDateExec.ToString()

                        ' Reset after the text is built so the next date group counts from zero.
                        intCompteurDateExec = 0
                    Else
                        ' Same date continues: the subtotal band stays hidden and the count
                        ' carries forward.
                        dbSousTotalAAfficher.Visible = False
                        intCompteurDateExec += 1
                    End If
                    If .Length = i + 1 Then
                        ' The closing rule band shows only under the last row of the array.
                        dbDetailTraitFinDetail.Visible = True
                    Else
                        dbDetailTraitFinDetail.Visible = False

                    End If
                    ' After every row the header band is kept visible and the group-header flag is
                    ' cleared; Me_BeforePrint also clears that flag.
                    dbEnTeteAAfficher.Visible = True
                    blnEnTeteGroupHeaderAffiche = False
                    ' Leave after one row so the next BeforePrint call resumes at
                    ' intDetailPrecedent + 1.
                    Exit For
                End If
            Next i
        End With
    End Sub
#End Region


End Class

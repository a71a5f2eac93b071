' Fills one bank's revenue line each time one of the three revenue detail bands prints. The bank
' is picked from the drDataRowRecettes array, and its rows with DEBIT_CREDIT=3 are summed per
' operation group into amount and percentage cells of the MP, MO and PO tables. Progress is kept
' across calls in intRecettesLigneTraitee and strBanqueTraitee, so each print moves on to the next
' bank. Running sums are stored as cell text and parsed back with CDec, so xrtTotalRecettes, which
' is not cleared here, builds grand totals over every bank printed.
Imports TurboDLL

Partial Public Class XR_REL_Quota
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' One handler serves all three band variants, so the same cells are filled whichever layout is
    ''' shown.
    ''' </summary>
    Private Sub Detail_Recettes_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles _
    Detail_Recettes_Montant_Et_Pourcentage.BeforePrint, Detail_Recettes_Montant_Only.BeforePrint, _
    Detail_Recettes_Pourcentage_Only.BeforePrint
        Dim xrrCellule As DevExpress.XtraReports.UI.XRTableCell
        Dim xrrCelluleCA As DevExpress.XtraReports.UI.XRTableCell
        Dim xrrCellulePorto As DevExpress.XtraReports.UI.XRTableCell

        ' Row 0 is reused for every bank, so the previous bank's values must be blanked before
        ' summing again.
        For Each xrrCellule In Me.xrtMPRecettes.Rows(0)
            xrrCellule.Text = ""
        Next

        For Each xrrCelluleCA In Me.xrtMORecettes.Rows(0)
            xrrCelluleCA.Text = ""
        Next

        'Remettre la cellule à 0 -> pour éviter qu'elle s'accumule et qu'elle affiche un chiffre ce qu'elle ne doit pas faire
        For Each xrrCellulePorto In Me.xrtPORecettes.Rows(0)
            xrrCellulePorto.Text = ""
        Next

        ' With neither amounts nor percentages requested, the rows stay blank and no bank is
        ' consumed.
        If Me.blnAfficheMontants = False AndAlso Me.blnAffichePourc = False Then Return

        Dim i As Integer
        ' Only the first matching row is handled per call, because the loop exits once a bank has
        ' been printed; when no later bank remains, the cells stay blank.
        For i = 0 To drDataRowRecettes.Length - 1
            ' The first call, while the index is -1, takes the first row with a bank. Later calls
            ' need a row after the last one handled and a different bank name, so consecutive rows
            ' of one bank are skipped.
            If (Not IsDBNull(drDataRowRecettes(i).Item("DOS_BANQUE"))) AndAlso _
               (intRecettesLigneTraitee = -1 OrElse _
                (i > intRecettesLigneTraitee AndAlso Me.strBanqueTraitee <> DirectCast(drDataRowRecettes(i).Item("DOS_BANQUE"), String))) Then
                intRecettesLigneTraitee = i
                strBanqueTraitee = DirectCast(drDataRowRecettes(intRecettesLigneTraitee).Item("DOS_BANQUE"), String)
                ' Single quotes are doubled so a bank name containing an apostrophe still forms a
                ' valid Select filter.
                Dim rowFilterSTR As String = "DOS_BANQUE='" & drDataRowRecettes(intRecettesLigneTraitee).Item("DOS_BANQUE").ToString.Replace("'", "''") & "' AND DEBIT_CREDIT=3"
                Dim drecettes() As DataRow = Me.viewDataView.Table.Select(rowFilterSTR)
                Dim objCellCA As DevExpress.XtraReports.UI.XRTableCell = Nothing
                Dim objCell As DevExpress.XtraReports.UI.XRTableCell = Nothing
                Dim objCellPorto As DevExpress.XtraReports.UI.XRTableCell = Nothing

                Dim objCellTot As DevExpress.XtraReports.UI.XRTableCell = Nothing
                For Each drRowRecettes As DataRow In drecettes
                    Me.xrtMORecettes.Rows(0).Cells(0).Text = drRowRecettes.Item("DOS_BANQUE")
                    Me.xrtPORecettes.Rows(0).Cells(0).Text = drRowRecettes.Item("DOS_BANQUE")
                    Me.xrtMPRecettes.Rows(0).Cells(0).Text = drRowRecettes.Item("DOS_BANQUE")

                    'Partie Montant Recette Part
                    objCell = xrtMPRecettes.Rows(0).Cells(DirectCast(listeRecettesCodeOpeGroupePourc(drRowRecettes.Item("CODE_OPE_GROUPE")), Integer) + 1)            'on récupère le bon numéro de ligne
                    If objCell.Text = "" Then objCell.Text = TurboDLL.General.FormaterMontant(0, 2)
                    objCell.Text = TurboDLL.General.FormaterMontant(CDec(objCell.Text) + CDec(drRowRecettes.Item("MONTANT_VALEUR1")), 2)

                    'Partie pourcentage Recette Part
                    objCellPorto = Me.xrtMPRecettes.Rows(0).Cells(DirectCast(listeRecettesCodeOpeGroupePourc(drRowRecettes.Item("CODE_OPE_GROUPE")), Integer))
                    ' The percentage is the bank's group amount over the group total, e.g. 250.00
                    ' / 1000 = 0.25, shown as 25.00% because the % format multiplies by 100.
                    objCellPorto.Text = (CDec(objCell.Text) / CDec(listeTotalParType(drRowRecettes.Item("CODE_OPE_GROUPE")))).ToString("#0.00%")

                    ' The bank total is accumulated from the same row amounts, independently of
                    ' the per-group cells.
                    objCellTot = CType(Me.xrtMPRecettes.Rows(0).Cells("tcRecettes_MP_MontantTOTAL"), DevExpress.XtraReports.UI.XRTableCell)
                    If objCellTot.Text = "" Then objCellTot.Text = TurboDLL.General.FormaterMontant(0, 2)
                    objCellTot.Text = TurboDLL.General.FormaterMontant(CDec(objCellTot.Text) + CDec(drRowRecettes.Item("MONTANT_VALEUR1")), 2)

                    'Partie Montant Recette Omni
                    objCell = xrtMORecettes.Rows(0).Cells(DirectCast(listeRecettesCodeOpeGroupe(drRowRecettes.Item("CODE_OPE_GROUPE")), Integer))
                    If objCell.Text = "" Then objCell.Text = TurboDLL.General.FormaterMontant(0, 2)
                    objCell.Text = TurboDLL.General.FormaterMontant(CDec(objCell.Text) + CDec(drRowRecettes.Item("MONTANT_VALEUR1")), 2)

                    objCellTot = CType(Me.xrtMORecettes.Rows(0).Cells("tcRecettes_MO_MontantTOTAL"), DevExpress.XtraReports.UI.XRTableCell)
                    If objCellTot.Text = "" Then objCellTot.Text = TurboDLL.General.FormaterMontant(0, 2)
                    objCellTot.Text = TurboDLL.General.FormaterMontant(CDec(objCellTot.Text) + CDec(drRowRecettes.Item("MONTANT_VALEUR1")), 2)

                    'Partie pourcentage Recette Omni
                    objCellPorto = Me.xrtPORecettes.Rows(0).Cells(DirectCast(listeRecettesCodeOpeGroupe(drRowRecettes.Item("CODE_OPE_GROUPE")), Integer))
                    If objCellPorto.Text = "" Then objCellPorto.Text = Format("0", "#0.00%")
                    objCellPorto.Text = (CDec(objCell.Text) / CDec(listeTotalParType(drRowRecettes.Item("CODE_OPE_GROUPE")))).ToString("#0.00%")

                    objCellTot = CType(Me.xrtMPRecettes.Rows(0).Cells("tcRecettes_MP_PourcentageTOTAL"), DevExpress.XtraReports.UI.XRTableCell)
                    'Partie pourcentage Recette TOTAL
                    If objCellTot.Text = "" Then objCellTot.Text = Format("0", "#0.00%")
                    ' The bank's share of all revenues is recomputed on each row from the running
                    ' MO total, so the last row leaves the final value.
                    objCellTot.Text = (CDec(Me.xrtMORecettes.Rows(0).Cells("tcRecettes_MO_MontantTOTAL").Text) / Me.decTotalRecettes).ToString("#0.00%")

                    'Partie Montant TOTAL
                    objCellCA = xrtTotalRecettes.Rows(0).Cells(listeRecettesCodeOpeGroupe(drRowRecettes.Item("CODE_OPE_GROUPE")))                'C'est le bon NOM de CELL
                    If objCellCA.Text = "" Then objCellCA.Text = TurboDLL.General.FormaterMontant(0, 2)
                    objCellCA.Text = TurboDLL.General.FormaterMontant(CDec(objCellCA.Text) + CDec(drRowRecettes.Item("MONTANT_VALEUR1")), 2)
                Next
                '1er toujours vide
                objCellCA = xrtTotalRecettes.Rows(0).Cells(xrtTotalRecettes.Rows(0).Cells.Count - 1)     'on regarde dans la collection de cells pour savoir combien de colonne on a
                If objCellCA.Text = "" Then objCellCA.Text = TurboDLL.General.FormaterMontant(0, 2)
                objCellCA.Text = TurboDLL.General.FormaterMontant(CDec(objCellCA.Text) + CDec(Me.xrtMORecettes.Rows(0).Cells(Me.xrtMORecettes.Rows(0).Cells.Count - 1).Text), 2)
                ' Stops after one bank, so the next band print resumes from the saved index.
                Exit For
            End If
        Next
    End Sub
End Class

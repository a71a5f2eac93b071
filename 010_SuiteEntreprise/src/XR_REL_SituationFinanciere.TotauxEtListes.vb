' Fills the summary bands of the financial-situation report. Before each group footer prints, it
' colours the total rows in alternation, writes the group's seven value-date and accounting
' balance totals, and adds them into running grand totals, which the report footer then prints.
' Colour alternation rests on the shared flag blnAlternanceCouleur, which is carried from band to
' band, so the order in which bands print decides which shade a row gets. Two helper functions
' scan the report's data table dt and return its distinct bank and company codes.
Imports TurboDLL

Partial Public Class XR_REL_SituationFinanciere
    Inherits DevExpress.XtraReports.UI.XtraReport

#Region "Events"

#Region "GroupFooterTotal"

    ''' <summary>
    ''' Runs once per group footer, and must run before ReportFooter_BeforePrint because it feeds
    ''' the grand-total arrays that handler reads.
    ''' </summary>
    Private Sub GroupFooterTotal_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooterTotal.BeforePrint

        Dim i As Integer

        ' The header total row takes the current shade without toggling, so it matches the first
        ' balance row coloured below it.
        Me.XrTableRowTotal.BackColor = IIf(blnAlternanceCouleur = True, Color.LightGray, Color.White)

        ' Two rows means both balances are shown, and the flag toggles between them so the two
        ' rows differ. Example: with the flag True, the value row is LightGray and the accounting
        ' row is White, and the final toggle leaves the flag True for the next band.
        If Me.XrTableTotal.Rows.Count = 2 Then

            Me.XrTableRowTotalSoldeValeur.BackColor = IIf(blnAlternanceCouleur = True, Color.LightGray, Color.White)
            blnAlternanceCouleur = Not blnAlternanceCouleur

            Me.XrTableRowTotalSoldeComptable.BackColor = IIf(blnAlternanceCouleur = True, Color.LightGray, Color.White)

        ElseIf Recherche.ceselectionReleveTabTresoSoldeComptable.Checked Then
            Me.XrTableRowTotalSoldeComptable.BackColor = IIf(blnAlternanceCouleur = True, Color.LightGray, Color.White)

        Else
            Me.XrTableRowTotalSoldeValeur.BackColor = IIf(blnAlternanceCouleur = True, Color.LightGray, Color.White)

        End If

        ' Toggles once more so the next band starts on the opposite shade from the last row
        ' coloured here.
        blnAlternanceCouleur = Not blnAlternanceCouleur

        ' Indexes 0 to 6 map to the seven total columns, so each group array must hold at least
        ' seven entries.
        Me.lblTotalColonne1_ValueSoldeValeur.Text = TurboDLL.General.FormaterMontant(dblTotauxValeur(0).ToString, 2)
        Me.lblTotalColonne2_ValueSoldeValeur.Text = TurboDLL.General.FormaterMontant(dblTotauxValeur(1).ToString, 2)
        Me.lblTotalColonne3_ValueSoldeValeur.Text = TurboDLL.General.FormaterMontant(dblTotauxValeur(2).ToString, 2)
        Me.lblTotalColonne4_ValueSoldeValeur.Text = TurboDLL.General.FormaterMontant(dblTotauxValeur(3).ToString, 2)
        Me.lblTotalColonne5_ValueSoldeValeur.Text = TurboDLL.General.FormaterMontant(dblTotauxValeur(4).ToString, 2)
        Me.lblTotalColonne6_ValueSoldeValeur.Text = TurboDLL.General.FormaterMontant(dblTotauxValeur(5).ToString, 2)
        Me.lblTotalColonne7_ValueSoldeValeur.Text = TurboDLL.General.FormaterMontant(dblTotauxValeur(6).ToString, 2)

        Me.lblTotalColonne1_ValueSoldeComptable.Text = TurboDLL.General.FormaterMontant(dblTotauxComptable(0).ToString, 2)
        Me.lblTotalColonne2_ValueSoldeComptable.Text = TurboDLL.General.FormaterMontant(dblTotauxComptable(1).ToString, 2)
        Me.lblTotalColonne3_ValueSoldeComptable.Text = TurboDLL.General.FormaterMontant(dblTotauxComptable(2).ToString, 2)
        Me.lblTotalColonne4_ValueSoldeComptable.Text = TurboDLL.General.FormaterMontant(dblTotauxComptable(3).ToString, 2)
        Me.lblTotalColonne5_ValueSoldeComptable.Text = TurboDLL.General.FormaterMontant(dblTotauxComptable(4).ToString, 2)
        Me.lblTotalColonne6_ValueSoldeComptable.Text = TurboDLL.General.FormaterMontant(dblTotauxComptable(5).ToString, 2)
        Me.lblTotalColonne7_ValueSoldeComptable.Text = TurboDLL.General.FormaterMontant(dblTotauxComptable(6).ToString, 2)

        ' Accumulates after displaying, so the grand totals include this group. If a footer
        ' printed twice for the same group, its amounts would be added twice.
        For i = 0 To 6
            dblTotauxTotauxComptable(i) += dblTotauxComptable(i)
            dblTotauxTotauxValeur(i) += dblTotauxValeur(i)
        Next

    End Sub

#End Region

#Region "ReportFooter"

    ''' <summary>
    ''' Displays only the grand totals accumulated by the group footers, so it shows correct values
    ''' only after every group has printed.
    ''' </summary>
    Private Sub ReportFooter_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles ReportFooter.BeforePrint

        Me.lblTotalTotalColonne1_ValueSoldeValeur.Text = TurboDLL.General.FormaterMontant(dblTotauxTotauxValeur(0).ToString, 2)
        Me.lblTotalTotalColonne2_ValueSoldeValeur.Text = TurboDLL.General.FormaterMontant(dblTotauxTotauxValeur(1).ToString, 2)
        Me.lblTotalTotalColonne3_ValueSoldeValeur.Text = TurboDLL.General.FormaterMontant(dblTotauxTotauxValeur(2).ToString, 2)
        Me.lblTotalTotalColonne4_ValueSoldeValeur.Text = TurboDLL.General.FormaterMontant(dblTotauxTotauxValeur(3).ToString, 2)
        Me.lblTotalTotalColonne5_ValueSoldeValeur.Text = TurboDLL.General.FormaterMontant(dblTotauxTotauxValeur(4).ToString, 2)
        Me.lblTotalTotalColonne6_ValueSoldeValeur.Text = TurboDLL.General.FormaterMontant(dblTotauxTotauxValeur(5).ToString, 2)
        Me.lblTotalTotalColonne7_ValueSoldeValeur.Text = TurboDLL.General.FormaterMontant(dblTotauxTotauxValeur(6).ToString, 2)

        Me.lblTotalTotalColonne1_ValueSoldeComptable.Text = TurboDLL.General.FormaterMontant(dblTotauxTotauxComptable(0).ToString, 2)
        Me.lblTotalTotalColonne2_ValueSoldeComptable.Text = TurboDLL.General.FormaterMontant(dblTotauxTotauxComptable(1).ToString, 2)
        Me.lblTotalTotalColonne3_ValueSoldeComptable.Text = TurboDLL.General.FormaterMontant(dblTotauxTotauxComptable(2).ToString, 2)
        Me.lblTotalTotalColonne4_ValueSoldeComptable.Text = TurboDLL.General.FormaterMontant(dblTotauxTotauxComptable(3).ToString, 2)
        Me.lblTotalTotalColonne5_ValueSoldeComptable.Text = TurboDLL.General.FormaterMontant(dblTotauxTotauxComptable(4).ToString, 2)
        Me.lblTotalTotalColonne6_ValueSoldeComptable.Text = TurboDLL.General.FormaterMontant(dblTotauxTotauxComptable(5).ToString, 2)
        Me.lblTotalTotalColonne7_ValueSoldeComptable.Text = TurboDLL.General.FormaterMontant(dblTotauxTotauxComptable(6).ToString, 2)

    End Sub

#End Region

#End Region

    ''' <summary>
    ''' Returns each distinct trimmed DOS_BANQUE value from dt, in order of first appearance; an
    ''' empty table yields an empty array. Example: the rows " A", "A " and "B" give {"A", "B"}.
    ''' </summary>
    Private Function ListeDesBanques() As String()

        Dim tabListeDesBanques As String() = New String() {}

        For Each objRow As DataRow In dt.Rows

            Dim blnExisteDeja As Boolean = False

            For Each strBanque As String In tabListeDesBanques

                If strBanque.Trim = objRow.Item("DOS_BANQUE").ToString.Trim Then
                    blnExisteDeja = True
                    Exit For
                End If

            Next

            If tabListeDesBanques.Length = 0 OrElse Not blnExisteDeja Then

                ' ReDim takes an upper bound, so passing the current length grows the array by
                ' exactly one slot, which the next line fills. Each growth copies the array, so
                ' the cost rises with the square of the number of distinct values.
                ReDim Preserve tabListeDesBanques(tabListeDesBanques.Length)

                tabListeDesBanques(tabListeDesBanques.Length - 1) = objRow.Item("DOS_BANQUE").ToString.Trim

            End If

        Next

        Return tabListeDesBanques

    End Function

    ''' <summary>
    ''' Same scan as ListeDesBanques but on SOC_CODE and without trimming, so codes that differ only
    ''' by spaces count as distinct.
    ''' </summary>
    Private Function ListeDesSocietes() As String()

        Dim tabListeDesSocietes As String() = New String() {}

        For Each objRow As DataRow In dt.Rows

            Dim blnExisteDeja As Boolean = False

            For Each strSociete As String In tabListeDesSocietes

                If strSociete = objRow.Item("SOC_CODE").ToString Then
                    blnExisteDeja = True
                    Exit For
                End If

            Next

            If tabListeDesSocietes.Length = 0 OrElse Not blnExisteDeja Then

                ReDim Preserve tabListeDesSocietes(tabListeDesSocietes.Length)

                tabListeDesSocietes(tabListeDesSocietes.Length - 1) = objRow.Item("SOC_CODE").ToString

            End If

        Next

        Return tabListeDesSocietes

    End Function


End Class

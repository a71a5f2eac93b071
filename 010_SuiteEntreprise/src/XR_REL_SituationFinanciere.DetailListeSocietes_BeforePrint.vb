' Fills one row of a seven-day treasury table each time the per-company detail band prints. It
' colours the row, selects the rows of dvComptes that belong to the current company or
' consolidated group, and sums their DATE1..DATE7 and DATE1_COMPL..DATE7_COMPL columns into value
' and accounting balances. It then writes these into seven column labels and adds them to
' report-wide totals. It shares state with the rest of the class: blnAlternanceCouleur,
' blnParSociete, strSOC_CODECourant, dvComptes, dblTotauxComptable and dblTotauxValeur. Each call
' also advances strSOC_CODECourant to the next code found in dvComptes, so the band must print
' once per company, in dvComptes order.
Imports DevExpress.XtraCharts
Imports System.Drawing
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils
Imports TurboDLL.General

Partial Public Class XR_REL_SituationFinanciere
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private Sub DetailListeSocietes_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailListeSocietes.BeforePrint
        Dim arrDTVcomptes() As DataRow = New DataRow() {}
        Dim arrDRcomptes As DataRow
        Dim dblSituationFinanciereValeur() As Decimal 'montant N de la situation financiere
        Dim dblSituationFinanciereComptable() As Decimal 'montant N de la situation financiere
        ' Seven flags, one per day column, that switch the matching amounts to italic; in this
        ' method they are only ever set to False.
        Dim dblBlocageBudgetaire() As Boolean
        Dim blnSocieteTrouvee As Boolean
        Dim drv As DataRowView
        Dim drSelection As DataRow
        Dim intIndice, intIndiceDate As Integer

        '=> Alternance de couleur demandé par l'utilisateur
        XrTableRowSociete.BackColor = IIf(blnAlternanceCouleur, Color.LightGray, Color.White)
        ' With two detail rows, the flag is toggled between them and toggled again after the If.
        ' Trace: entering with False gives société white, value row white, comptable row gray, and
        ' the flag is back to False. So every company gets the same pattern, while with one row
        ' the single toggle alternates colours from one band to the next.
        If XrTableDetail.Rows.Count = 2 Then
            XrTableRowDetailSoldeValeur.BackColor = IIf(blnAlternanceCouleur, Color.LightGray, Color.White)
            blnAlternanceCouleur = Not blnAlternanceCouleur
            XrTableRowDetailSoldeComptable.BackColor = IIf(blnAlternanceCouleur, Color.LightGray, Color.White)
        Else
            'on determine si on doit afficher la ligne des soldes comptables (prevision compta)
            'ou celle des soldes valeurs (prevu description r06)
            If Recherche.ceselectionReleveTabTresoSoldeComptable.Checked Then
                XrTableRowDetailSoldeComptable.BackColor = IIf(blnAlternanceCouleur, Color.LightGray, Color.White)
            Else
                XrTableRowDetailSoldeValeur.BackColor = IIf(blnAlternanceCouleur, Color.LightGray, Color.White)
            End If
        End If
        blnAlternanceCouleur = Not blnAlternanceCouleur


        ' All amount labels and the name are cleared before the early exit below, so an empty view
        ' prints blanks instead of the previous company's values.
        lblColonne1_ValueSoldeComptable.Text = "" : lblColonne2_ValueSoldeComptable.Text = "" : lblColonne3_ValueSoldeComptable.Text = ""
        lblColonne4_ValueSoldeComptable.Text = "" : lblColonne5_ValueSoldeComptable.Text = "" : lblColonne6_ValueSoldeComptable.Text = ""
        lblColonne7_ValueSoldeComptable.Text = "" : lblColonne1_ValueSoldeValeur.Text = "" : lblColonne2_ValueSoldeValeur.Text = ""
        lblColonne3_ValueSoldeValeur.Text = "" : lblColonne4_ValueSoldeValeur.Text = "" : lblColonne5_ValueSoldeValeur.Text = ""
        lblColonne6_ValueSoldeValeur.Text = "" : lblColonne7_ValueSoldeValeur.Text = "" : lblSociete_Value.Text = ""

        ' Leaving here skips the totals too, so an empty view adds nothing to dblTotauxComptable
        ' or dblTotauxValeur.
        If dvComptes.Count <= 0 Then Exit Sub

        ' blnParSociete picks the grouping key: DOS_CODE per company, or SOC_CODE for the
        ' consolidated view. The filter is built by appending strSOC_CODECourant to the column
        ' name.
        If blnParSociete Then
            'si affichage total par sociète, dans ce cas strSOC_CODECourant =DOS_CODE 
            arrDTVcomptes = General.SelectionTable(dvComptes.ToTable, "DOS_CODE = " & strSOC_CODECourant, "")
            If arrDTVcomptes.Length > 0 Then
                ' The displayed name comes from the first matching row; no match leaves the name
                ' blank and the sums below at zero.
                lblSociete_Value.Text = arrDTVcomptes(0).Item("DOS_INTITULE").ToString
            Else
                lblSociete_Value.Text = ""
            End If

            'Traitement des devises
            For Each drSelection In arrDTVcomptes
                ' The first row whose DOS_DEVISE is not "EUR" appends " *" to the name and shows
                ' the conversion note. Exit For keeps the star from being added more than once.
                ' Nothing here hides the note again, so it stays visible for later bands.
                If drSelection.Item("DOS_DEVISE").ToString <> "EUR" Then
                    lblSociete_Value.Text &= " *"
                    lblConversion_Value.Visible = True
                    Exit For
                End If
            Next

            ' Finds the first row with the current code, then stores the next row's code that
            ' differs from it. With codes A,A,B,C in view order and current A, the result is B. If
            ' the current code is last or absent, it stays unchanged. This relies on each code's
            ' rows being contiguous in dvComptes.
            blnSocieteTrouvee = False

            For Each drv In dvComptes
                If blnSocieteTrouvee Then
                    If drv.Item("DOS_CODE").ToString <> strSOC_CODECourant Then
                        ' Only the pointer for the next band moves; arrDTVcomptes still holds the
                        ' rows of the code being printed now.
                        strSOC_CODECourant = drv.Item("DOS_CODE")
                        Exit For
                    End If
                Else
                    If drv.Item("DOS_CODE").ToString = strSOC_CODECourant Then
                        blnSocieteTrouvee = True
                    End If
                End If
            Next

        Else
            'si affichage total consolidé, dans ce cas strSOC_CODECourant =SOC_CODE 
            arrDTVcomptes = General.SelectionTable(dvComptes.ToTable, "SOC_CODE = " & strSOC_CODECourant, "")
            If arrDTVcomptes.Length > 0 Then
                lblSociete_Value.Text = arrDTVcomptes(0).Item("SOC_NOM").ToString
            Else
                lblSociete_Value.Text = ""
            End If

            'Traitement des devises
            For Each drSelection In arrDTVcomptes
                If drSelection.Item("DOS_DEVISE").ToString <> "EUR" Then
                    lblSociete_Value.Text &= " *"
                    lblConversion_Value.Visible = True
                    Exit For
                End If
            Next

            ' Same advance as the per-company branch, keyed on SOC_CODE.
            blnSocieteTrouvee = False

            For Each drv In dvComptes
                If blnSocieteTrouvee Then
                    If drv.Item("SOC_CODE").ToString <> strSOC_CODECourant Then
                        strSOC_CODECourant = drv.Item("SOC_CODE")
                        Exit For
                    End If
                Else
                    If drv.Item("SOC_CODE").ToString = strSOC_CODECourant Then
                        blnSocieteTrouvee = True
                    End If
                End If
            Next
        End If

        ' Index 0..6 maps to DATE1..DATE7 and to label columns 1..7.
        ReDim dblSituationFinanciereValeur(6)
        ReDim dblSituationFinanciereComptable(6)
        ReDim dblBlocageBudgetaire(6)

        'prépare le calcul des montants pour datN+1 jusqu'à datN+7
        For intIndice = 0 To 6
            dblBlocageBudgetaire(intIndice) = False
            dblSituationFinanciereValeur(intIndice) = 0.0
            dblSituationFinanciereComptable(intIndice) = 0.0
        Next

        ' Outer loop over the seven dates, inner loop over the rows of the current code, so each
        ' slot sums every matching row. Example: DATE3 values "100", "Non disponible." and "-40"
        ' give slot 2 = 60.
        For intIndiceDate = 1 To 7
            For Each arrDRcomptes In arrDTVcomptes

                'situation financière valeur
                If arrDRcomptes.Item("DATE" & intIndiceDate).ToString <> "Non disponible." Then
                    ' Cells holding the text "Non disponible." are skipped rather than converted.
                    ' Other cells go through TransformeCDec with 0 as its second argument before
                    ' being added.
                    dblSituationFinanciereValeur(intIndiceDate - 1) += TransformeCDec(arrDRcomptes.Item("DATE" & intIndiceDate).ToString, 0)
                End If

                'situation financière valeur future
                If arrDRcomptes.Item("DATE" & intIndiceDate & "_COMPL").ToString <> "Non disponible." Then
                    ' The DATEn_COMPL columns feed the accounting balance array, which the
                    ' comptable labels display.
                    dblSituationFinanciereComptable(intIndiceDate - 1) += TransformeCDec(arrDRcomptes.Item("DATE" & intIndiceDate & "_COMPL").ToString, 0)
                End If

            Next arrDRcomptes
        Next intIndiceDate

        'choix du type de montant comptable si c'est du kpar ou du previsionnel
        If Recherche.ceselectionReleveTabTresoSoldePrevisionnel.Checked Then
            ' The previsionnel checkbox only changes the row captions (SCP/SVP instead of SC/SV);
            ' the amounts are computed the same way in both cases.
            Me.lblDetailTypeComptable.Text = "SCP"
            Me.lblDetailTypeValeur.Text = "SVP"
        Else
            Me.lblDetailTypeComptable.Text = "SC"
            Me.lblDetailTypeValeur.Text = "SV"
        End If

        ' Writes each of the seven sums to its own column label; the Select maps the loop index to
        ' the label pair, one case per column.
        For intIndice = 0 To 6


            Select Case intIndice

                Case 0
                    ' The Decimal is turned into text with CStr, so with the current culture's
                    ' format, before FormaterMontant formats it to 2 decimals.
                    lblColonne1_ValueSoldeValeur.Text = FormaterMontant(CStr(dblSituationFinanciereValeur(intIndice)), 2)
                    If dblBlocageBudgetaire(intIndice) Then
                        ' Each label gets a new GenericSansSerif font every time, which replaces
                        ' any font set in the designer for that label.
                        lblColonne1_ValueSoldeValeur.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeValeur.Font.Size, FontStyle.Italic)
                    Else
                        lblColonne1_ValueSoldeValeur.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeValeur.Font.Size, FontStyle.Regular)
                    End If
                    lblColonne1_ValueSoldeComptable.Text = FormaterMontant(CStr(dblSituationFinanciereComptable(intIndice)), 2)
                    If dblBlocageBudgetaire(intIndice) Then
                        lblColonne1_ValueSoldeComptable.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeComptable.Font.Size, FontStyle.Italic)
                    Else
                        lblColonne1_ValueSoldeComptable.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeComptable.Font.Size, FontStyle.Regular)
                    End If

                Case 1
                    lblColonne2_ValueSoldeValeur.Text = FormaterMontant(CStr(dblSituationFinanciereValeur(intIndice)), 2)
                    If dblBlocageBudgetaire(intIndice) Then
                        ' From column 2 onward, the size is read from the column-1 labels, so
                        ' every column takes column 1's font size.
                        lblColonne2_ValueSoldeValeur.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeValeur.Font.Size, FontStyle.Italic)
                    Else
                        lblColonne2_ValueSoldeValeur.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeValeur.Font.Size, FontStyle.Regular)
                    End If
                    lblColonne2_ValueSoldeComptable.Text = FormaterMontant(CStr(dblSituationFinanciereComptable(intIndice)), 2)
                    If dblBlocageBudgetaire(intIndice) Then
                        lblColonne2_ValueSoldeComptable.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeComptable.Font.Size, FontStyle.Italic)
                    Else
                        lblColonne2_ValueSoldeComptable.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeComptable.Font.Size, FontStyle.Regular)
                    End If

                Case 2
                    lblColonne3_ValueSoldeValeur.Text = FormaterMontant(CStr(dblSituationFinanciereValeur(intIndice)), 2)
                    If dblBlocageBudgetaire(intIndice) Then
                        lblColonne3_ValueSoldeValeur.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeValeur.Font.Size, FontStyle.Italic)
                    Else
                        lblColonne3_ValueSoldeValeur.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeValeur.Font.Size, FontStyle.Regular)
                    End If
                    lblColonne3_ValueSoldeComptable.Text = FormaterMontant(CStr(dblSituationFinanciereComptable(intIndice)), 2)
                    If dblBlocageBudgetaire(intIndice) Then
                        lblColonne3_ValueSoldeComptable.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeComptable.Font.Size, FontStyle.Italic)
                    Else
                        lblColonne3_ValueSoldeComptable.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeComptable.Font.Size, FontStyle.Regular)
                    End If

                Case 3
                    lblColonne4_ValueSoldeValeur.Text = FormaterMontant(CStr(dblSituationFinanciereValeur(intIndice)), 2)
                    If dblBlocageBudgetaire(intIndice) Then
                        lblColonne4_ValueSoldeValeur.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeValeur.Font.Size, FontStyle.Italic)
                    Else
                        lblColonne4_ValueSoldeValeur.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeValeur.Font.Size, FontStyle.Regular)
                    End If
                    lblColonne4_ValueSoldeComptable.Text = FormaterMontant(CStr(dblSituationFinanciereComptable(intIndice)), 2)
                    If dblBlocageBudgetaire(intIndice) Then
                        lblColonne4_ValueSoldeComptable.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeComptable.Font.Size, FontStyle.Italic)
                    Else
                        lblColonne4_ValueSoldeComptable.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeComptable.Font.Size, FontStyle.Regular)
                    End If

                Case 4
                    lblColonne5_ValueSoldeValeur.Text = FormaterMontant(CStr(dblSituationFinanciereValeur(intIndice)), 2)
                    If dblBlocageBudgetaire(intIndice) Then
                        lblColonne5_ValueSoldeValeur.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeValeur.Font.Size, FontStyle.Italic)
                    Else
                        lblColonne5_ValueSoldeValeur.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeValeur.Font.Size, FontStyle.Regular)
                    End If
                    lblColonne5_ValueSoldeComptable.Text = FormaterMontant(CStr(dblSituationFinanciereComptable(intIndice)), 2)
                    If dblBlocageBudgetaire(intIndice) Then
                        lblColonne5_ValueSoldeComptable.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeComptable.Font.Size, FontStyle.Italic)
                    Else
                        lblColonne5_ValueSoldeComptable.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeComptable.Font.Size, FontStyle.Regular)
                    End If

                Case 5
                    lblColonne6_ValueSoldeValeur.Text = FormaterMontant(CStr(dblSituationFinanciereValeur(intIndice)), 2)
                    If dblBlocageBudgetaire(intIndice) Then
                        lblColonne6_ValueSoldeValeur.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeValeur.Font.Size, FontStyle.Italic)
                    Else
                        lblColonne6_ValueSoldeValeur.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeValeur.Font.Size, FontStyle.Regular)
                    End If
                    lblColonne6_ValueSoldeComptable.Text = FormaterMontant(CStr(dblSituationFinanciereComptable(intIndice)), 2)
                    If dblBlocageBudgetaire(intIndice) Then
                        lblColonne6_ValueSoldeComptable.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeComptable.Font.Size, FontStyle.Italic)
                    Else
                        lblColonne6_ValueSoldeComptable.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeComptable.Font.Size, FontStyle.Regular)
                    End If

                Case 6
                    lblColonne7_ValueSoldeValeur.Text = FormaterMontant(CStr(dblSituationFinanciereValeur(intIndice)), 2)
                    If dblBlocageBudgetaire(intIndice) Then
                        lblColonne7_ValueSoldeValeur.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeValeur.Font.Size, FontStyle.Italic)
                    Else
                        lblColonne7_ValueSoldeValeur.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeValeur.Font.Size, FontStyle.Regular)
                    End If
                    lblColonne7_ValueSoldeComptable.Text = FormaterMontant(CStr(dblSituationFinanciereComptable(intIndice)), 2)
                    If dblBlocageBudgetaire(intIndice) Then
                        lblColonne7_ValueSoldeComptable.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeComptable.Font.Size, FontStyle.Italic)
                    Else
                        lblColonne7_ValueSoldeComptable.Font = New Font(FontFamily.GenericSansSerif, lblColonne1_ValueSoldeComptable.Font.Size, FontStyle.Regular)
                    End If

            End Select

            'calcule les totaux pour les soldes des comptes
            dblTotauxComptable(intIndice) += dblSituationFinanciereComptable(intIndice)
            ' The report totals accumulate over every printed company band; nothing in this method
            ' resets them.
            dblTotauxValeur(intIndice) += dblSituationFinanciereValeur(intIndice)

        Next intIndice

    End Sub

End Class

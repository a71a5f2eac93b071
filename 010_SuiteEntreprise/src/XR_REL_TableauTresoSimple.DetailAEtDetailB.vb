' Fills a DevExpress report's header and detail bands from fields shared across the partial class,
' as each band is about to print. The detail handlers walk viewDataView by hand through the shared
' counter intCompteurLigne, so row order depends on the order in which the bands print.
' DetailA_BeforePrint decides which sub-bands (Detail1, Detail2, Detail3) show for a row. It uses
' the strSV, strSC and strSP flags and the row's TYPE_SOLDE, fills captions and seven amount
' columns, and then advances the counter. DetailB_BeforePrint fills a parallel set of labels,
' advances the same counter and alternates row shading. The per-cell handlers run after DetailA
' has advanced the counter and switch an amount to italics from its matching _COMPL column.
Option Strict Off
Imports TurboDLL.General
Partial Public Class XR_REL_TableauTresoSimple
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private Sub GroupHeaderSelection_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderSelection.BeforePrint
        ' Adds this header's height to intPositionDansLaFenetre, a running total kept in a class
        ' field rather than reset here.
        intPositionDansLaFenetre += GroupHeaderSelection.Height

        lblNomSociete.Text = strNomSociete
        lblBanque.Text = strBanque
        lblComptes.Text = strComptes
        lblDevise.Text = strDevise

        ' Nothing, an empty string and the "-- AUCUN --" choice all mean no account group was
        ' chosen. In any other case the caption changes and lblComptes is overwritten with the
        ' group name, so this must run after the assignment from strComptes above.
        If strGroupDeCompte Is Nothing OrElse strGroupDeCompte = "" OrElse strGroupDeCompte = "-- AUCUN --" Then
            lblComptes_text.Text = Traduire("Comptes bancaires :")
        Else
            'Dans le cas ou nous avons une selection par groupe de comptes nous n'imprimons pas les comptes bancaires
            'Il a ete decide de ne pas imprimer les comptes bancaires
            lblComptes_text.Text = Traduire("Groupe de compte :")
            lblComptes.Text = strGroupDeCompte
        End If


    End Sub

    Private Sub lblCours_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblCours.BeforePrint

        ' CBool converts the stored text, so "True" or "False" work, while any other non-numeric
        ' text raises InvalidCastException.
        If CBool(strblnConsolidation) Then
            lblCours.Visible = True
        Else
            lblCours.Visible = False
        End If

        lblCours.Text = strCours


    End Sub

    Private Sub DetailA_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailA.BeforePrint
        ' Both page-break bands are reset to hidden before the current row is examined.
        DetailSautDePage.Visible = False
        GroupHeaderSautDePage.Visible = False

        ' Latches the TYPE_SOLDE of the first row printed, and only while strPremierTypeSolde is
        ' still empty. The lookahead further down uses it to spot where each group starts again.
        If strPremierTypeSolde = "" Then strPremierTypeSolde = TransformeCStr(viewDataView(intCompteurLigne)("TYPE_SOLDE"), False, True)

        ' Detail1 shows only for rows that carry a DOS_CODE.
        If TransformeCStr(viewDataView(intCompteurLigne)("DOS_CODE"), False, True) = "" Then
            Detail1.Visible = False
        Else
            Detail1.Visible = True
        End If

        ' Detail2 shows for rows without a DOS_CODE, or when exactly one of strSV and strSC is
        ' set, strSP is off and the row's type matches that flag. For example, with strSV True,
        ' strSC False and strSP False, an "SV" row shows Detail2 and an "SC" row hides it.
        If TransformeCStr(viewDataView(intCompteurLigne)("DOS_CODE"), False, True) = "" Then
            Detail2.Visible = True
        ElseIf strSV = True And strSC = False And strSP = False And TransformeCStr(viewDataView(intCompteurLigne)("TYPE_SOLDE"), False, True) = "SV" Then
            Detail2.Visible = True
        ElseIf strSV = False And strSC = True And strSP = False And TransformeCStr(viewDataView(intCompteurLigne)("TYPE_SOLDE"), False, True) = "SC" Then
            Detail2.Visible = True
        Else
            Detail2.Visible = False
        End If

        ' Detail3 follows the flags. With strSV and strSC both set, only "SC" rows show, and none
        ' do if strSP is set. With only strSV set, "SV" rows show (or "SVP" rows when strSP is
        ' set). With only strSC set, "SC" rows show (or "SCP" rows). If neither flag is set, no
        ' branch runs and Detail3 keeps the visibility left by the previous row.
        If TransformeCStr(viewDataView(intCompteurLigne)("DOS_CODE"), False, True) = "" Then
            Detail3.Visible = False
        ElseIf strSV = True And strSC = True Then
            If strSP = True Then
                Detail3.Visible = False
            Else
                If TransformeCStr(viewDataView(intCompteurLigne)("TYPE_SOLDE"), False, True) = "SC" Then
                    Detail3.Visible = True
                Else
                    Detail3.Visible = False
                End If
            End If
        ElseIf strSV = True And strSC = False Then
            If strSP = False And TransformeCStr(viewDataView(intCompteurLigne)("TYPE_SOLDE"), False, True) = "SV" Then
                Detail3.Visible = True
            ElseIf strSP = True And TransformeCStr(viewDataView(intCompteurLigne)("TYPE_SOLDE"), False, True) = "SVP" Then
                Detail3.Visible = True
            Else
                Detail3.Visible = False
            End If
        ElseIf strSV = False And strSC = True Then
            If strSP = False And TransformeCStr(viewDataView(intCompteurLigne)("TYPE_SOLDE"), False, True) = "SC" Then
                Detail3.Visible = True
            ElseIf strSP = True And TransformeCStr(viewDataView(intCompteurLigne)("TYPE_SOLDE"), False, True) = "SCP" Then
                Detail3.Visible = True
            Else
                Detail3.Visible = False
            End If
        End If


        ' Counts the rows printed in the current group; it is reset to zero when the group ends.
        intNBDetailDansUnGroupe = intNBDetailDansUnGroupe + 1

        ' Looks one row ahead, and the bound check stops the last row from indexing past the view.
        ' If the next row has the first-seen type, this row closes a group. For example, with
        ' types SV, SC, SC, SV, the third row triggers the page-break handling and the spacer
        ' band.
        If intCompteurLigne < viewDataView.Count - 1 AndAlso TransformeCStr(viewDataView(intCompteurLigne + 1)("TYPE_SOLDE"), False, True) = strPremierTypeSolde Then
            gestionSautDePage()
            intNBDetailDansUnGroupe = 0
            DetailIntervalEntreDeuxGroupes.Visible = True
        Else
            DetailIntervalEntreDeuxGroupes.Visible = False
        End If

        Dim strIntitule1 As String
        strIntitule1 = ""

        ' Types other than the four listed leave the first caption empty. The combined forms read
        ' like "label - agency(currency)".
        Select Case TransformeCStr(viewDataView(intCompteurLigne)("TYPE_SOLDE"), False, True)
            Case "SV"
                strIntitule1 = TransformeCStr(viewDataView(intCompteurLigne)("SOC_NOM"), False, True)
            Case "SC"
                If CBool(strSV) = True Then
                    strIntitule1 = TransformeCStr(viewDataView(intCompteurLigne)("DOS_INTITULE_IMP"), False, True) & " - " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_AGENCE"), False, True) & "(" & TransformeCStr(viewDataView(intCompteurLigne)("DEVISE"), False, True) & ")"
                Else
                    '21/10/2004 crash lors du choix des etats par pour un compte consolidé séléction direct on ne précise pas le nom de la société
                    'le champ SOC_NOM est en elipse afin de ne pas generer de confusion je n'ai pas créer un nouveau champ qui aurait exatement la meme valeur
                    strIntitule1 = TransformeCStr(viewDataView(intCompteurLigne)("SOC_NOM"), False, True)
                End If

            Case "SVP"
                If CBool(strSC) = True Then
                    strIntitule1 = TransformeCStr(viewDataView(intCompteurLigne)("RIB"), False, True)
                Else
                    strIntitule1 = TransformeCStr(viewDataView(intCompteurLigne)("DOS_INTITULE_IMP"), False, True) & " - " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_AGENCE"), False, True) & "(" & TransformeCStr(viewDataView(intCompteurLigne)("DEVISE"), False, True) & ")"

                End If
            Case "SCP"
                If CBool(strSV) = True Then
                    ' Two spaces rather than an empty string are assigned here.
                    strIntitule1 = "  "
                Else
                    strIntitule1 = TransformeCStr(viewDataView(intCompteurLigne)("DOS_INTITULE_IMP"), False, True) & " - " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_AGENCE"), False, True) & "(" & TransformeCStr(viewDataView(intCompteurLigne)("DEVISE"), False, True) & ")"

                End If
        End Select
        lblIntitule1.Text = strIntitule1

        ' Unlike the first caption, this always uses DOS_INTITULE rather than DOS_INTITULE_IMP.
        lblIntitule2.Text = TransformeCStr(viewDataView(intCompteurLigne)("DOS_INTITULE"), False, True) & " - " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_AGENCE"), False, True) & "(" & TransformeCStr(viewDataView(intCompteurLigne)("DEVISE"), False, True) & ")"

        lblIntitule3.Text = TransformeCStr(viewDataView(intCompteurLigne)("RIB"), False, True)

        lblTYPE_SOLDE.Text = TransformeCStr(viewDataView(intCompteurLigne)("TYPE_SOLDE"), False, True)

        ' The same pattern repeats for all seven columns. Empty text prints "Non disponible";
        ' otherwise TransformeCDbl converts the value, falling back to 0. The format keeps at
        ' least one integer digit and two decimals with group separators from the current culture,
        ' so 1234567.5 gives "1,234,567.50" under an English culture and 0.5 gives "0.50".
        If TransformeCStr(viewDataView(intCompteurLigne)("DATE1_IMP"), False, True) = "" Then
            lblDATE1_IMP.Text = "Non disponible"
        Else
            lblDATE1_IMP.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE1_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        If TransformeCStr(viewDataView(intCompteurLigne)("DATE2_IMP"), False, True) = "" Then
            lblDATE2_IMP.Text = "Non disponible"
        Else
            lblDATE2_IMP.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE2_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        If TransformeCStr(viewDataView(intCompteurLigne)("DATE3_IMP"), False, True) = "" Then
            lblDATE3_IMP.Text = "Non disponible"
        Else
            lblDATE3_IMP.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE3_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        If TransformeCStr(viewDataView(intCompteurLigne)("DATE4_IMP"), False, True) = "" Then
            lblDATE4_IMP.Text = "Non disponible"
        Else
            lblDATE4_IMP.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE4_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        If TransformeCStr(viewDataView(intCompteurLigne)("DATE5_IMP"), False, True) = "" Then
            lblDATE5_IMP.Text = "Non disponible"
        Else
            lblDATE5_IMP.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE5_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        If TransformeCStr(viewDataView(intCompteurLigne)("DATE6_IMP"), False, True) = "" Then
            lblDATE6_IMP.Text = "Non disponible"
        Else
            lblDATE6_IMP.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE6_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        If TransformeCStr(viewDataView(intCompteurLigne)("DATE7_IMP"), False, True) = "" Then
            lblDATE7_IMP.Text = "Non disponible"
        Else
            lblDATE7_IMP.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE7_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        ' Advances the shared counter after the row has been read. The cell handlers therefore
        ' look at index minus one, and DetailB continues from the next row.
        intCompteurLigne = intCompteurLigne + 1

    End Sub

    ''' <summary>
    ''' Reads the row at the current counter, not minus one, because DetailB advances the counter
    ''' only at its end. It applies the same empty-or-formatted rule to the underscore-suffixed
    ''' labels.
    ''' </summary>
    Private Sub DetailB_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailB.BeforePrint

        ' The consolidated caption goes on "SV" rows whenever strSV is set, and on "SC" rows only
        ' when strSV is off and strSC is on. Every other row gets an empty caption.
        If strSV = True And TransformeCStr(viewDataView(intCompteurLigne)("TYPE_SOLDE"), False, True) = "SV" Then
            lblIntitule4.Text = Traduire("Comptes consolidés")
        ElseIf strSV = False And strSC = True And TransformeCStr(viewDataView(intCompteurLigne)("TYPE_SOLDE"), False, True) = "SC" Then
            lblIntitule4.Text = Traduire("Comptes consolidés")
        Else
            lblIntitule4.Text = ""
        End If
        lblTYPE_SOLDE_.Text = TransformeCStr(viewDataView(intCompteurLigne)("TYPE_SOLDE"), False, True)

        If TransformeCStr(viewDataView(intCompteurLigne)("DATE1_IMP"), False, True) = "" Then
            lblDATE1_IMP_.Text = "Non disponible"
        Else
            lblDATE1_IMP_.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE1_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        If TransformeCStr(viewDataView(intCompteurLigne)("DATE2_IMP"), False, True) = "" Then
            lblDATE2_IMP_.Text = "Non disponible"
        Else
            lblDATE2_IMP_.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE2_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        If TransformeCStr(viewDataView(intCompteurLigne)("DATE3_IMP"), False, True) = "" Then
            lblDATE3_IMP_.Text = "Non disponible"
        Else
            lblDATE3_IMP_.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE3_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        If TransformeCStr(viewDataView(intCompteurLigne)("DATE4_IMP"), False, True) = "" Then
            lblDATE4_IMP_.Text = "Non disponible"
        Else
            lblDATE4_IMP_.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE4_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        If TransformeCStr(viewDataView(intCompteurLigne)("DATE5_IMP"), False, True) = "" Then
            lblDATE5_IMP_.Text = "Non disponible"
        Else
            lblDATE5_IMP_.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE5_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        If TransformeCStr(viewDataView(intCompteurLigne)("DATE6_IMP"), False, True) = "" Then
            lblDATE6_IMP_.Text = "Non disponible"
        Else
            lblDATE6_IMP_.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE6_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        If TransformeCStr(viewDataView(intCompteurLigne)("DATE7_IMP"), False, True) = "" Then
            lblDATE7_IMP_.Text = "Non disponible"
        Else
            lblDATE7_IMP_.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE7_IMP"), 0), "###,###,###,###,###,##0.00")
        End If


        ' Moves past this row so the next band reads the following one.
        intCompteurLigne = intCompteurLigne + 1

        ' IIf returns Object, so the result is cast back to Color. The flag flips after each
        ' DetailB row, giving alternating shades that start from whatever blnAlternanceCouleur
        ' holds at that point.
        XrTableRow4.BackColor = CType(IIf(blnAlternanceCouleur = True, Color.LightGray, Color.White), Color)
        blnAlternanceCouleur = Not blnAlternanceCouleur
    End Sub

    Private Sub lblDATE1_IMP_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblDATE1_IMP.BeforePrint

        ' The counter was already advanced at the end of DetailA_BeforePrint, so index minus one
        ' is the row this band is printing. If the amount is empty, the upright style is
        ' restored, so "Non disponible" never comes out in italics.
        If TransformeCStr(viewDataView(intCompteurLigne - 1)("DATE1_IMP"), False, True) <> "" Then
            ' Only the exact text "1" in DATE1_COMPL triggers italics.
            If TransformeCStr(viewDataView(intCompteurLigne - 1)("DATE1_COMPL"), False, True) = "1" Then
                lblDATE1_IMP.Font = New Font(lblIntitule1.Font, FontStyle.Italic)
            Else
                ' Builds the font from lblIntitule1, so the amount takes that label's family, size
                ' and style. This also clears any italics left on the label by a previous row.
                lblDATE1_IMP.Font = New Font(lblIntitule1.Font, lblIntitule1.Font.Style)
            End If
        Else
            lblDATE1_IMP.Font = New Font(lblIntitule1.Font, lblIntitule1.Font.Style)
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the first-column handler for the second amount: italics only when DATE2_IMP has a
    ''' value and DATE2_COMPL is exactly "1". Every other case rebuilds the font from lblIntitule1's
    ''' own style.
    ''' </summary>
    Private Sub lblDATE2_IMP_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblDATE2_IMP.BeforePrint
        If TransformeCStr(viewDataView(intCompteurLigne - 1)("DATE2_IMP"), False, True) <> "" Then
            If TransformeCStr(viewDataView(intCompteurLigne - 1)("DATE2_COMPL"), False, True) = "1" Then
                lblDATE2_IMP.Font = New Font(lblIntitule1.Font, FontStyle.Italic)
            Else
                lblDATE2_IMP.Font = New Font(lblIntitule1.Font, lblIntitule1.Font.Style)
            End If
        Else
            lblDATE2_IMP.Font = New Font(lblIntitule1.Font, lblIntitule1.Font.Style)
        End If
    End Sub
End Class

' Fills a bank-statement listing band by band as it prints, reading each entry from viewDataView
' through a row counter that moves on once per detail pass. Detail_BeforePrint writes the same
' entry into two parallel label sets, one for a layout with an FRF equivalent and one without. It
' then picks which sub-bands show from the row's flags and from strDevise and strblnEquivalent.
' The group header and footer handlers apply the same EUR-plus-flag test, so column headers, rows
' and balances switch layout together. Running debit and credit totals sit in fields shared across
' detail passes, and NumEcritureEnCours carries the previous row's entry number so that
' consecutive rows sharing a number are counted once.
Imports TurboDLL.General
Partial Public Class XR_REL_RelevesListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Runs once per printed detail band and reads the row at intCompteurLigne rather than a bound
    ''' row, so the counter and the print sequence must stay in step. The counter is advanced only
    ''' at the very end, and any path that leaves early does not advance it.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        ' When the no-entry band is shown there is no row to read, so the handler leaves before
        ' touching viewDataView or the counter.
        If Me.DetailAucune_Ecriture.Visible Then Exit Sub

        ' Date 1
        If Not IsDBNull(Me.viewDataView(Me.intCompteurLigne).Item("ECR_DATEOPE")) Then
            Me.lblECR_DATEOPE_1.Text = Format(Me.viewDataView(Me.intCompteurLigne).Item("ECR_DATEOPE"), "dd/MM/yyyy")
        Else
            Me.lblECR_DATEOPE_1.Text = ""
        End If

        ' Libellé&Ref 1
        If TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_LIBELLE"), False, True) <> "" AndAlso TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_REF"), False, True) <> "" Then
            ' Label and reference are joined only when both are non-empty, e.g. "Loyer" and "F12"
            ' give "Loyer / F12". With one empty, the other stands alone. With both empty, the
            ' label is cleared so the operation-code fallback below can fill it.
            Me.lblECR_LIBELLE_ECR_REF_1.Text = TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_LIBELLE"), False, True) & " / " & TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_REF"), False, True)
        ElseIf TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_LIBELLE"), False, True) <> "" AndAlso TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_REF"), False, True) = "" Then
            Me.lblECR_LIBELLE_ECR_REF_1.Text = TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_LIBELLE"), False, True)
        ElseIf TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_LIBELLE"), False, True) = "" AndAlso TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_REF"), False, True) <> "" Then
            Me.lblECR_LIBELLE_ECR_REF_1.Text = TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_REF"), False, True)
        ElseIf TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_LIBELLE"), False, True) = "" AndAlso TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_REF"), False, True) = "" Then
            Me.lblECR_LIBELLE_ECR_REF_1.Text = ""
        End If


        ' Libellé opération 1 (ajout du libelle code opé s'il n'y a pas de libellé)
        Dim args() As DataRowView, strLibOpe As String
        ' DataView.FindRows matches against the view's sort key, so viewDataViewOpe has to be
        ' sorted on the operation code. Only the first match supplies the operation label, and no
        ' match leaves strLibOpe empty so neither branch below changes the text.
        args = viewDataViewOpe.FindRows(Me.viewDataView(Me.intCompteurLigne).Item("ECR_CODEOPE").ToString)
        strLibOpe = ""
        If args.Length > 0 Then
            strLibOpe = args(0).Item("ECR_LIBOPE").ToString
        End If

        ' Ajoute le libellé opé s'il y a un code et pas de libellé info
        If Me.lblECR_LIBELLE_ECR_REF_1.Text = "" AndAlso strLibOpe.Length > 0 Then
            ' With no label or reference, the operation label and code stand in, e.g. label "X"
            ' with code "12" gives "X (12)".
            Me.lblECR_LIBELLE_ECR_REF_1.Text = strLibOpe & " (" & Me.viewDataView(Me.intCompteurLigne).Item("ECR_CODEOPE").ToString & ")"
        ElseIf gblnUtiliseCodeOperationDansEdition = True AndAlso strLibOpe.Length > 0 Then
            ' When gblnUtiliseCodeOperationDansEdition is True and text already exists, "label
            ' (code)" goes on the first line, followed by a line break and the existing text.
            Me.lblECR_LIBELLE_ECR_REF_1.Text = strLibOpe & " (" & Me.viewDataView(Me.intCompteurLigne).Item("ECR_CODEOPE").ToString & ")" & vbNewLine & Me.lblECR_LIBELLE_ECR_REF_1.Text
        End If

        ' NumPiece 1
        Me.lblECR_NUMPIECE_1.Text = TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_NUMPIECE"), False, True)

        ' Date Valeur 1
        If Not IsDBNull(Me.viewDataView(Me.intCompteurLigne).Item("ECR_DATEVAL")) Then
            Me.lblECR_DATEVAL_1.Text = Format(Me.viewDataView(Me.intCompteurLigne).Item("ECR_DATEVAL"), "dd/MM/yyyy")
        Else
            Me.lblECR_DATEVAL_1.Text = ""
        End If

        ' Debit1
        If TransformeCDbl(Me.viewDataView(Me.intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0) < 0 Then
            ' A negative amount goes in the debit column as its absolute value, while zero and
            ' positive amounts go in the credit column. A 0 amount therefore prints "0.00" as
            ' credit and leaves debit empty. The pattern keeps two decimals and culture-dependent
            ' group separators, e.g. -1234.5 shows as 1,234.50 under an English culture.
            Me.lblECR_MONTANT_TRANSMIS_D1.Text = Format(Math.Abs(TransformeCDbl(Me.viewDataView(Me.intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0)), "###,###,###,###,###,##0.00")
        Else
            Me.lblECR_MONTANT_TRANSMIS_D1.Text = ""
        End If

        ' Credit 1
        If TransformeCDbl(Me.viewDataView(Me.intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0) >= 0 Then
            Me.lblECR_MONTANT_TRANSMIS_C1.Text = Format(Math.Abs(TransformeCDbl(Me.viewDataView(Me.intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0)), "###,###,###,###,###,##0.00")
        Else
            Me.lblECR_MONTANT_TRANSMIS_C1.Text = ""
        End If

        ' Date 2
        If Not IsDBNull(Me.viewDataView(Me.intCompteurLigne).Item("ECR_DATEOPE")) Then
            ' The second label set repeats the first for the layout with the equivalent column.
            ' Both sets are filled on every row because the visible one is chosen only at the end
            ' of the handler, so changes to one set usually need mirroring in the other.
            Me.lblECR_DATEOPE_2.Text = Format(Me.viewDataView(Me.intCompteurLigne).Item("ECR_DATEOPE"), "dd/MM/yyyy")
        Else
            Me.lblECR_DATEOPE_2.Text = ""
        End If

        ' Libellé&Ref 2
        If TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_LIBELLE"), False, True) <> "" AndAlso TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_REF"), False, True) <> "" Then
            Me.lblECR_LIBELLE_ECR_REF_2.Text = TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_LIBELLE"), False, True) & " / " & TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_REF"), False, True)
        ElseIf TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_LIBELLE"), False, True) <> "" AndAlso TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_REF"), False, True) = "" Then
            Me.lblECR_LIBELLE_ECR_REF_2.Text = TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_LIBELLE"), False, True)
        ElseIf TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_LIBELLE"), False, True) = "" AndAlso TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_REF"), False, True) <> "" Then
            Me.lblECR_LIBELLE_ECR_REF_2.Text = TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_REF"), False, True)
        ElseIf TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_LIBELLE"), False, True) = "" AndAlso TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_REF"), False, True) = "" Then
            Me.lblECR_LIBELLE_ECR_REF_2.Text = ""
        End If

        ' Libellé 2
        If Me.lblECR_LIBELLE_ECR_REF_2.Text = "" AndAlso strLibOpe.Length > 0 Then
            ' Same fallback as in set 1, reusing the strLibOpe looked up once above.
            Me.lblECR_LIBELLE_ECR_REF_2.Text = strLibOpe & " (" & Me.viewDataView(Me.intCompteurLigne).Item("ECR_CODEOPE").ToString & ")"
        ElseIf gblnUtiliseCodeOperationDansEdition = True AndAlso strLibOpe.Length > 0 Then
            Me.lblECR_LIBELLE_ECR_REF_2.Text = strLibOpe & " (" & Me.viewDataView(Me.intCompteurLigne).Item("ECR_CODEOPE").ToString & ")" & vbNewLine & Me.lblECR_LIBELLE_ECR_REF_2.Text
        End If

        ' NumPiece 2
        Me.lblECR_NUMPIECE_2.Text = TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_NUMPIECE"), False, True)

        ' Date Valeur 2
        If Not IsDBNull(Me.viewDataView(Me.intCompteurLigne).Item("ECR_DATEVAL")) Then
            Me.lblECR_DATEVAL_2.Text = Format(Me.viewDataView(Me.intCompteurLigne).Item("ECR_DATEVAL"), "dd/MM/yyyy")
        Else
            Me.lblECR_DATEVAL_2.Text = ""
        End If

        ' Debit 2
        If TransformeCDbl(Me.viewDataView(Me.intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0) < 0 Then
            Me.lblECR_MONTANT_TRANSMIS_D2.Text = Format(Math.Abs(TransformeCDbl(Me.viewDataView(Me.intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0)), "###,###,###,###,###,##0.00")
        Else
            Me.lblECR_MONTANT_TRANSMIS_D2.Text = ""
        End If

        ' Credit 2
        If TransformeCDbl(Me.viewDataView(Me.intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0) >= 0 Then
            Me.lblECR_MONTANT_TRANSMIS_C2.Text = Format(Math.Abs(TransformeCDbl(Me.viewDataView(Me.intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0)), "###,###,###,###,###,##0.00")
        Else
            Me.lblECR_MONTANT_TRANSMIS_C2.Text = ""
        End If

        ' Equivalent
        ' 13.11.2001: modif, FRF et non FRF
        If TransformeCDbl(Me.viewDataView(Me.intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0) >= 0 Then
            ' The equivalent is the absolute amount times 6.55957, with the sign moved to a
            ' suffix: 100 gives "655.96 +" and -100 gives "655.96 -".
            Me.lblECR_MONTANT_TRANSMIS_Equivalent.Text = Format(Math.Abs(TransformeCDbl(Me.viewDataView(Me.intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0)) * 6.55957, "###,###,###,###,###,##0.00") & " +"
        ElseIf TransformeCDbl(Me.viewDataView(Me.intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0) < 0 Then
            Me.lblECR_MONTANT_TRANSMIS_Equivalent.Text = Format(Math.Abs(TransformeCDbl(Me.viewDataView(Me.intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0)) * 6.55957, "###,###,###,###,###,##0.00") & " -"
        End If

        ' Complement 1
        Me.lblECR_COMPL_1.Text = TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_COMPL"), False, True)

        ' Complement 2
        'Commentaire
        Me.lblECR_COMPL_2.Text = Traduire("Commentaire :") & " " & TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("ECR_COMPL"), False, True)

        ' Condition Visibility Section 1
        ' Equivalent : Affichage condition
        ' Complementaires et Commentaires : Masquage Section 1
        ' Masquage totaux écritures, uniquement équivalents
        ' ou aucune devise
        If Not IsDBNull(Me.viewDataView(Me.intCompteurLigne).Item("ECR_NUM")) Then
            ' For numbered rows, a set ECR_05 or ECR_COMMENTAIRE flag hides both main layouts.
            ' Otherwise exactly one of SANS/AVEC shows, AVEC only when strDevise is "EUR" and
            ' strblnEquivalent converts to True. CBool on a string accepts "True", "False" or
            ' numeric text and raises InvalidCastException on anything else. Because And evaluates
            ' both sides, strblnEquivalent must be convertible even when the currency is not EUR.
            If TransformeCBool(Me.viewDataView(Me.intCompteurLigne).Item("ECR_05")) OrElse TransformeCBool(Me.viewDataView(Me.intCompteurLigne).Item("ECR_COMMENTAIRE")) Then
                Me.DetailEcritures_SANS_EQUIVALENT.Visible = False
            ElseIf strDevise = "EUR" And CBool(strblnEquivalent) Then
                Me.DetailEcritures_SANS_EQUIVALENT.Visible = False
            Else
                Me.DetailEcritures_SANS_EQUIVALENT.Visible = True
            End If

            If TransformeCBool(Me.viewDataView(Me.intCompteurLigne).Item("ECR_05")) OrElse TransformeCBool(Me.viewDataView(Me.intCompteurLigne).Item("ECR_COMMENTAIRE")) Then
                Me.DetailEcritures_AVEC_EQUIVALENT.Visible = False
            ElseIf strDevise = "EUR" And CBool(strblnEquivalent) Then
                Me.DetailEcritures_AVEC_EQUIVALENT.Visible = True
            Else
                Me.DetailEcritures_AVEC_EQUIVALENT.Visible = False
            End If

            ' 04.12.2001
            ' Equivalents : Affichage des écritures complémentaires ?
            If CBool(strAfficherEcrComp) And TransformeCBool(Me.viewDataView(Me.intCompteurLigne).Item("ECR_05")) Then
                ' Complementary and comment sub-bands show only when strAfficherEcrComp converts
                ' to True and the matching row flag is set. They can show together, and neither
                ' depends on the currency.
                Me.DetailEcritures_Complementaires.Visible = True
            Else
                Me.DetailEcritures_Complementaires.Visible = False
            End If

            ' Equivalents : Affichage des commentaires ?
            If CBool(strAfficherEcrComp) And TransformeCBool(Me.viewDataView(Me.intCompteurLigne).Item("ECR_COMMENTAIRE")) Then
                Me.DetailEcritures_Commentaires.Visible = True
            Else
                Me.DetailEcritures_Commentaires.Visible = False
            End If

            ' 02.07.2002
            ' Ligne 3 : Montants corrigés
            Dim intNumEcr As Integer, blnNumEcrChange As Boolean
            ' ECR_NUM_04 groups the rows of one entry. NumEcritureEnCours holds the value from the
            ' previous detail pass, so a row adds to a total only when its number differs from the
            ' row just before it, whatever that row's kind. Example: consecutive rows numbered 7,
            ' 7, 8 with amounts -50, -50, -20 add 50 and then 20, for a debit total of 70.
            intNumEcr = TransformeCInt(Me.viewDataView(Me.intCompteurLigne).Item("ECR_NUM_04"), 0)

            blnNumEcrChange = False
            If intNumEcr <> Me.NumEcritureEnCours Then blnNumEcrChange = True
            ' Rows flagged ECR_05 never count, and an amount of exactly 0 reaches neither total.
            ' The debit labels are refreshed on every qualifying debit row, including repeats that
            ' add nothing, so they show the running figure so far.
            If TransformeCDbl(Me.viewDataView(Me.intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0) < 0 And Not TransformeCBool(Me.viewDataView(Me.intCompteurLigne).Item("ECR_05")) Then
                If blnNumEcrChange Then dblTotalDebit = dblTotalDebit + Math.Abs(TransformeCDbl(Me.viewDataView(Me.intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0))

                Me.lblTotalDebit_1.Text = Format(dblTotalDebit, "###,###,###,###,###,##0.00")
                Me.lblTotalDebit_2.Text = Format(dblTotalDebit, "###,###,###,###,###,##0.00")
            End If

            ' The credit side mirrors the debit side for strictly positive amounts, with the same
            ' repeat rule and label refresh.
            If TransformeCDbl(Me.viewDataView(Me.intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0) > 0 And Not TransformeCBool(Me.viewDataView(Me.intCompteurLigne).Item("ECR_05")) Then
                If blnNumEcrChange Then dblTotalCredit = dblTotalCredit + Math.Abs(TransformeCDbl(Me.viewDataView(Me.intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0))

                Me.lblTotalCredit_1.Text = Format(dblTotalCredit, "###,###,###,###,###,##0.00")
                Me.lblTotalCredit_2.Text = Format(dblTotalCredit, "###,###,###,###,###,##0.00")
            End If

        Else
            ' Rows without ECR_NUM hide all four entry sub-bands but still update
            ' NumEcritureEnCours and the counter below.
            Me.DetailEcritures_SANS_EQUIVALENT.Visible = False
            Me.DetailEcritures_AVEC_EQUIVALENT.Visible = False
            Me.DetailEcritures_Complementaires.Visible = False
            Me.DetailEcritures_Commentaires.Visible = False
        End If

        ' Stored after the totals so that the next pass compares against this row. It runs for
        ' numbered and unnumbered rows alike.
        Me.NumEcritureEnCours = TransformeCInt(Me.viewDataView(Me.intCompteurLigne).Item("ECR_NUM_04"), 0)

        ' Advancing last keeps every read above on the current row, and the next detail pass reads
        ' the following row of viewDataView.
        Me.intCompteurLigne = Me.intCompteurLigne + 1

    End Sub

    ''' <summary>
    ''' Fills the account header from fields that are already loaded: company, account with agency,
    ''' bank, RIB and opening balance.
    ''' </summary>
    Private Sub GroupHeaderSociete_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderSociete.BeforePrint

        ' Nom de la société courante
        Me.lblNomSociete.Text = Me.strNomSociete


        ' Nom du compte courant
        Me.lblstrLibelleCompte_strNomAgence.Text = Me.strLibelleCompte & " (" & Traduire("Agence :") & " " & Me.strNomAgence & ")"

        ' Nom de la banque courante
        Me.lblBanque.Text = Me.strBanque

        ' Code(s) R.I.B courant(s)
        Me.lblRib.Text = Me.strRIB

        ' Solde au début
        ' Si solde créditeur 
        If TransformeCDbl(Me.strSoldeDebut, 0) >= 0 Then
            ' A zero or positive opening balance reads as credit; only a strictly negative one
            ' reads as debit.
            Me.lblSoldestrDateDebut.Text = Traduire("Solde créditeur au") & " " & Me.strDateDebut & " : "
        Else
            Me.lblSoldestrDateDebut.Text = Traduire("Solde débiteur au") & " " & Me.strDateDebut & " : "
        End If
        ' The amount keeps its sign here, unlike the detail columns, e.g. -250 with EUR prints
        ' "-250.00 EUR".
        Me.lblstrSoldeDebutstrDevise.Text = Format(TransformeCDbl(Me.strSoldeDebut, 0), "###,###,###,###,###,##0.00") & " " & Me.strDevise

    End Sub

    ''' <summary>
    ''' The band shows only when strDevise is "EUR" and strblnEquivalent converts to True, but its
    ''' text is rebuilt on every call. The signed balance is multiplied by 6.55957, so 1000 gives
    ''' 6,559.57 and -1000 gives -6,559.57, each followed by FRF.
    ''' </summary>
    Private Sub GroupHeaderEquivalent_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderSoldeEquivalent.BeforePrint

        If strDevise = "EUR" And CBool(strblnEquivalent) Then
            Me.GroupHeaderSoldeEquivalent.Visible = True
        Else
            Me.GroupHeaderSoldeEquivalent.Visible = False
        End If

        ' Solde au début : équivalent 
        Me.lblEquivalent.Text = Traduire("Equivalent à") & " " & Format(TransformeCDbl(Me.strSoldeDebut, 0) * 6.55957, "###,###,###,###,###,##0.00") & " FRF"

    End Sub

    Private Sub GroupHeader_1_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderEcritures_SANS_EQUIVALENT.BeforePrint

        ' This is the inverse of the AVEC header test, so exactly one column header shows,
        ' matching the layout the detail rows choose. The captions append strDevise.
        If strDevise = "EUR" And CBool(strblnEquivalent) Then
            Me.GroupHeaderEcritures_SANS_EQUIVALENT.Visible = False
        Else
            Me.GroupHeaderEcritures_SANS_EQUIVALENT.Visible = True
        End If

        Me.lblDebit_1.Text = Traduire("Débit") & " " & Me.strDevise
        Me.lblCredit_1.Text = Traduire("Crédit") & " " & Me.strDevise

    End Sub

    Private Sub GroupHeader_2_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderEcritures_AVEC_EQUIVALENT.BeforePrint

        ' Uses the same test as the AVEC detail layout, so this header appears only above rows
        ' printed with the equivalent column.
        If strDevise = "EUR" And CBool(strblnEquivalent) Then
            Me.GroupHeaderEcritures_AVEC_EQUIVALENT.Visible = True
        Else
            Me.GroupHeaderEcritures_AVEC_EQUIVALENT.Visible = False
        End If

        Me.lblDebit_2.Text = Traduire("Débit") & " " & Me.strDevise
        Me.lblCredit_2.Text = Traduire("Crédit") & " " & Me.strDevise

    End Sub

    ' Solde Fin
    Private Sub GroupFooterSolde_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooterSolde.BeforePrint

        ' The closing balance follows the opening rule: zero or positive reads as credit, and the
        ' amount prints signed with strDevise.
        If TransformeCDbl(Me.strSoldeFin, 0) >= 0 Then
            Me.lblSoldeFin_1.Text = Traduire("Solde créditeur au") & " " & Me.strDateFin & " : "
        Else
            Me.lblSoldeFin_1.Text = Traduire("Solde débiteur au") & " " & Me.strDateFin & " : "
        End If
        Me.lblSoldeFin_2.Text = Format(TransformeCDbl(Me.strSoldeFin, 0), "###,###,###,###,###,##0.00") & " " & Me.strDevise

    End Sub

    ' Solde FIN Equivalent
    Private Sub GroupFooterSoldeEquivalent_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooterSoldeEquivalent.BeforePrint

        ' Mirrors the opening equivalent: it is visible only with EUR and the flag, and the value
        ' is the signed closing balance times 6.55957.
        If strDevise = "EUR" And CBool(strblnEquivalent) Then
            Me.GroupFooterSoldeEquivalent.Visible = True
        Else
            Me.GroupFooterSoldeEquivalent.Visible = False
        End If
        Me.lblSoldeEquivalent.Text = Traduire("Equivalent à") & " " & Format(TransformeCDbl(Me.strSoldeFin, 0) * 6.55957, "###,###,###,###,###,##0.00") & " FRF"

    End Sub

End Class

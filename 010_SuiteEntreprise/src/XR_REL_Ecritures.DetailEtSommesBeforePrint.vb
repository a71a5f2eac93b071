' Fills the detail and sum labels of the entries report one data row at a time. Detail_BeforePrint
' reads row intCompteurLigne of viewDataView and writes its values into four parallel label sets,
' suffixes _1 to _4. It picks which of the six detail bands shows from the row flags and the
' report options, adds the amount to running credit and debit totals and a row count, then
' advances the cursor. The two sum handlers only format those running totals, so they must print
' after every detail row has gone through Detail_BeforePrint, with the cursor, totals and previous
' ECR_NUM_04 kept in fields across calls.
Imports DevExpress.XtraReports.UI
Imports TurboDLL
Imports System.Drawing.Printing

Partial Public Class XR_REL_Ecritures
    Inherits XtraReport


    ''' <summary>
    ''' Uses intCompteurLigne as its own cursor into viewDataView rather than the band's current
    ''' row, so it relies on BeforePrint firing once per printed row, in the same order as
    ''' viewDataView. An extra or missed call shifts every following row and total.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        Try
            ' An empty converted value and a DBNull value both leave the four date labels blank;
            ' any other value is printed as day/month/year, e.g. 5 March 2021 gives 05/03/2021.
            Select Case TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_DATEOPE"), False, True)
                Case ""
                    Me.lblECR_DATEOPE_1.Text = ""
                    Me.lblECR_DATEOPE_2.Text = ""
                    Me.lblECR_DATEOPE_3.Text = ""
                    Me.lblECR_DATEOPE_4.Text = ""
                Case Else
                    If Not IsDBNull(viewDataView(intCompteurLigne).Item("ECR_DATEOPE")) Then
                        Me.lblECR_DATEOPE_1.Text = Format(viewDataView(intCompteurLigne).Item("ECR_DATEOPE"), "dd/MM/yyyy")
                        Me.lblECR_DATEOPE_2.Text = Format(viewDataView(intCompteurLigne).Item("ECR_DATEOPE"), "dd/MM/yyyy")
                        Me.lblECR_DATEOPE_3.Text = Format(viewDataView(intCompteurLigne).Item("ECR_DATEOPE"), "dd/MM/yyyy")
                        Me.lblECR_DATEOPE_4.Text = Format(viewDataView(intCompteurLigne).Item("ECR_DATEOPE"), "dd/MM/yyyy")
                    Else
                        Me.lblECR_DATEOPE_1.Text = ""
                        Me.lblECR_DATEOPE_2.Text = ""
                        Me.lblECR_DATEOPE_3.Text = ""
                        Me.lblECR_DATEOPE_4.Text = ""
                    End If
            End Select
            Dim dtrOperation As DataRowView()
            ' DataView.FindRows matches on the view's Sort key, so viewDataViewOpe must be sorted
            ' on the operation code column. Only the first match is used, and no match leaves
            ' strLibOpe empty.
            dtrOperation = viewDataViewOpe.FindRows(viewDataView(intCompteurLigne).Item("ECR_CODEOPE").ToString)
            Dim strLibOpe As String
            strLibOpe = ""
            If dtrOperation.Length > 0 Then
                strLibOpe = dtrOperation(0).Item("ECR_LIBOPE").ToString
            End If

            ' A reference of exactly "/" (after trimming) is replaced by the operation label and
            ' code. With the global option set, label and code go on a line above the reference
            ' instead, e.g. LIBREF "Loyer", label "Virement", code "VIR" gives "Virement (VIR)"
            ' then "Loyer". Without a label found, the reference is left unchanged. The same rule
            ' is repeated for the other three label sets.
            Me.lblLIBREF_1.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("LIBREF"), False, True)
            If Me.lblLIBREF_1.Text.Trim = "/" AndAlso strLibOpe.Length > 0 Then
                Me.lblLIBREF_1.Text = strLibOpe & " (" & viewDataView(intCompteurLigne).Item("ECR_CODEOPE").ToString & ")"
            ElseIf General.gblnUtiliseCodeOperationDansEdition AndAlso strLibOpe.Length > 0 Then
                Me.lblLIBREF_1.Text = strLibOpe & " (" & viewDataView(intCompteurLigne).Item("ECR_CODEOPE").ToString & ")" & vbNewLine & Me.lblLIBREF_1.Text
            End If

            Me.lblLIBREF_2.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("LIBREF"), False, True)
            If Me.lblLIBREF_2.Text.Trim = "/" AndAlso strLibOpe.Length > 0 Then
                Me.lblLIBREF_2.Text = strLibOpe & " (" & viewDataView(intCompteurLigne).Item("ECR_CODEOPE").ToString & ")"
            ElseIf General.gblnUtiliseCodeOperationDansEdition AndAlso strLibOpe.Length > 0 Then
                Me.lblLIBREF_2.Text = strLibOpe & " (" & viewDataView(intCompteurLigne).Item("ECR_CODEOPE").ToString & ")" & vbNewLine & Me.lblLIBREF_2.Text
            End If

            Me.lblLIBREF_3.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("LIBREF"), False, True)
            If Me.lblLIBREF_3.Text.Trim = "/" AndAlso strLibOpe.Length > 0 Then
                Me.lblLIBREF_3.Text = strLibOpe & " (" & viewDataView(intCompteurLigne).Item("ECR_CODEOPE").ToString & ")"
            ElseIf General.gblnUtiliseCodeOperationDansEdition AndAlso strLibOpe.Length > 0 Then
                Me.lblLIBREF_3.Text = strLibOpe & " (" & viewDataView(intCompteurLigne).Item("ECR_CODEOPE").ToString & ")" & vbNewLine & Me.lblLIBREF_3.Text
            End If

            Me.lblLIBREF_4.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("LIBREF"), False, True)
            If Me.lblLIBREF_4.Text.Trim = "/" AndAlso strLibOpe.Length > 0 Then
                Me.lblLIBREF_4.Text = strLibOpe & " (" & viewDataView(intCompteurLigne).Item("ECR_CODEOPE").ToString & ")"
            ElseIf General.gblnUtiliseCodeOperationDansEdition AndAlso strLibOpe.Length > 0 Then
                Me.lblLIBREF_4.Text = strLibOpe & " (" & viewDataView(intCompteurLigne).Item("ECR_CODEOPE").ToString & ")" & vbNewLine & Me.lblLIBREF_4.Text
            End If
            Me.lblECR_NUMPIECE_1.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_NUMPIECE"), False, True)
            Me.lblECR_NUMPIECE_2.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_NUMPIECE"), False, True)
            Me.lblECR_NUMPIECE_3.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_NUMPIECE"), False, True)
            Me.lblECR_NUMPIECE_4.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_NUMPIECE"), False, True)

            Select Case TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_DATEVAL"), False, True)
                Case ""
                    Me.lblECR_DATEVAL_1.Text = ""
                    Me.lblECR_DATEVAL_2.Text = ""
                    Me.lblECR_DATEVAL_3.Text = ""
                    Me.lblECR_DATEVAL_4.Text = ""
                Case Else
                    If Not IsDBNull(viewDataView(intCompteurLigne).Item("ECR_DATEVAL")) Then
                        Me.lblECR_DATEVAL_1.Text = Format(viewDataView(intCompteurLigne).Item("ECR_DATEVAL"), "dd/MM/yyyy")
                        Me.lblECR_DATEVAL_2.Text = Format(viewDataView(intCompteurLigne).Item("ECR_DATEVAL"), "dd/MM/yyyy")
                        Me.lblECR_DATEVAL_3.Text = Format(viewDataView(intCompteurLigne).Item("ECR_DATEVAL"), "dd/MM/yyyy")
                        Me.lblECR_DATEVAL_4.Text = Format(viewDataView(intCompteurLigne).Item("ECR_DATEVAL"), "dd/MM/yyyy")
                    Else
                        Me.lblECR_DATEVAL_1.Text = ""
                        Me.lblECR_DATEVAL_2.Text = ""
                        Me.lblECR_DATEVAL_3.Text = ""
                        Me.lblECR_DATEVAL_4.Text = ""
                    End If
            End Select

            ' Only the value -1 marks the row with an X, and only sets 2 and 4 have this label,
            ' matching the Detail_2 and Detail_4 bands.
            Select Case TransformeCInt(viewDataView(intCompteurLigne).Item("ECR_PREV"), 0)
                Case -1
                    Me.lblECR_PREV_2.Text = "X"
                    Me.lblECR_PREV_4.Text = "X"
                Case Else
                    Me.lblECR_PREV_2.Text = ""
                    Me.lblECR_PREV_4.Text = ""
            End Select

            ' Every amount label is blanked first because the labels keep their text from the
            ' previous row and only one side is filled below.
            Me.lblDebit1.Text = ""
            Me.lblDebit2.Text = ""
            Me.lblDebit3.Text = ""
            Me.lblDebit4.Text = ""
            Me.lblCredit1.Text = ""
            Me.lblCredit2.Text = ""
            Me.lblCredit3.Text = ""
            Me.lblCredit4.Text = ""

            Me.lblFrancs3.Text = ""
            Me.lblFrancs4.Text = ""

            ' A negative amount goes to the debit labels as its absolute value with a " -" suffix
            ' on the 6.55957-multiplied value. Zero or positive goes to credit with " +". For -100
            ' the debit shows 100.00 and the multiplied label shows 655.96 -.
            If TransformeCDbl(viewDataView(intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0) < 0 Then
                Me.lblDebit1.Text = Format(System.Math.Abs(TransformeCDbl(viewDataView(intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0)), "###,###,###,###,###,##0.00")
                Me.lblDebit2.Text = Format(System.Math.Abs(TransformeCDbl(viewDataView(intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0)), "###,###,###,###,###,##0.00")
                Me.lblDebit3.Text = Format(System.Math.Abs(TransformeCDbl(viewDataView(intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0)), "###,###,###,###,###,##0.00")
                Me.lblDebit4.Text = Format(System.Math.Abs(TransformeCDbl(viewDataView(intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0)), "###,###,###,###,###,##0.00")

                Me.lblFrancs3.Text = Format(System.Math.Abs(TransformeCDbl(viewDataView(intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0)) * 6.55957, "###,###,###,###,###,##0.00") & " -"
                Me.lblFrancs4.Text = Format(System.Math.Abs(TransformeCDbl(viewDataView(intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0)) * 6.55957, "###,###,###,###,###,##0.00") & " -"

            ElseIf TransformeCDbl(viewDataView(intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0) >= 0 Then
                Me.lblCredit1.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0), "###,###,###,###,###,##0.00")
                Me.lblCredit2.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0), "###,###,###,###,###,##0.00")
                Me.lblCredit3.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0), "###,###,###,###,###,##0.00")
                Me.lblCredit4.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0), "###,###,###,###,###,##0.00")

                Me.lblFrancs3.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0) * 6.55957, "###,###,###,###,###,##0.00") & " +"
                Me.lblFrancs4.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0) * 6.55957, "###,###,###,###,###,##0.00") & " +"

            End If
            Me.lblECR_COMPL_5.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_COMPL"), False, True)
            Me.lblECR_COMPL_6.Text = "Commentaire: " & TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_COMPL"), False, True)

            ' Rows flagged ECR_05 or ECR_COMMENTAIRE never use bands 1 to 4. With EUR plus the
            ' equivalent option, band 3 or 4 is used. Otherwise Detail_1 shows only when real
            ' entries are wanted and forecast display is off.
            If CBool(TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_05"), False, True)) Or CBool(TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_COMMENTAIRE"), False, True)) Then
                Me.Detail_1.Visible = False
            ElseIf strDevise = "EUR" And CBool(strblnEquivalent) Then
                Me.Detail_1.Visible = False
            ElseIf Not CBool(strAfficherEcrReelles) Then
                Me.Detail_1.Visible = False
            ElseIf CBool(strAfficherEcrPrev) Then
                Me.Detail_1.Visible = False
            Else
                Me.Detail_1.Visible = True
            End If

            ' Detail_2 is the forecast band outside the EUR-equivalent case. It shows whenever
            ' strAfficherEcrPrev is true, whatever strAfficherEcrReelles holds.
            If CBool(TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_05"), False, True)) Or CBool(TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_COMMENTAIRE"), False, True)) Then
                Me.Detail_2.Visible = False
            ElseIf strDevise = "EUR" And CBool(strblnEquivalent) Then
                Me.Detail_2.Visible = False
            ElseIf CBool(strAfficherEcrPrev) Then
                Me.Detail_2.Visible = True
            Else
                Me.Detail_2.Visible = False
            End If

            ' Bands 3 and 4 are the EUR-equivalent variants of bands 1 and 2 and carry the
            ' multiplied amount labels. Exactly one of them shows for an unflagged row when
            ' strDevise is EUR and strblnEquivalent is true.
            If CBool(TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_05"), False, True)) Or CBool(TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_COMMENTAIRE"), False, True)) Then
                Me.Detail_3.Visible = False
            ElseIf strDevise = "EUR" And CBool(strblnEquivalent) Then
                If CBool(strAfficherEcrPrev) Then
                    Me.Detail_3.Visible = False
                Else
                    Me.Detail_3.Visible = True
                End If
            Else
                Me.Detail_3.Visible = False
            End If

            If CBool(TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_05"), False, True)) Or CBool(TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_COMMENTAIRE"), False, True)) Then
                Me.Detail_4.Visible = False
            ElseIf strDevise = "EUR" And CBool(strblnEquivalent) Then
                If CBool(strAfficherEcrPrev) Then
                    Me.Detail_4.Visible = True
                Else
                    Me.Detail_4.Visible = False
                End If
            Else
                Me.Detail_4.Visible = False
            End If

            ' Flagged rows print only through Detail_5 or Detail_6, and only when
            ' strAfficherEcrComp is true. A row with both flags shows both bands.
            If CBool(strAfficherEcrComp) And CBool(TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_05"), False, True)) Then
                Me.Detail_5.Visible = True
            Else
                Me.Detail_5.Visible = False
            End If
            If CBool(strAfficherEcrComp) And CBool(TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_COMMENTAIRE"), False, True)) Then
                Me.Detail_6.Visible = True
            Else
                Me.Detail_6.Visible = False
            End If

            ' A row whose ECR_NUM_04 equals the previous row's non-zero value adds nothing to the
            ' totals or count. Only consecutive rows are compared: values 7, 7, 0, 0 add the first
            ' 7 and both zeros. Values 7, 8, 7 add all three.
            Dim intNumEcriture04LigneCourante As Integer
            Dim blnAjouteMontant As Boolean
            intNumEcriture04LigneCourante = TransformeCInt(viewDataView(intCompteurLigne).Item("ECR_NUM_04"), 0)
            blnAjouteMontant = True
            If intNumEcriture04LigneCourante = intNumEcriture04LignePrecedente And intNumEcriture04LignePrecedente <> 0 Then
                blnAjouteMontant = False
            End If

            ' The credit total takes strictly positive amounts only, so a zero amount is printed
            ' in the credit column but adds nothing. ECR_05 rows are left out of both totals.
            If TransformeCDbl(viewDataView(intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0) > 0 Then
                If Not CBool(TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_05"), False, True)) Then
                    If blnAjouteMontant Then
                        dblmontantTotalCredit = dblmontantTotalCredit + TransformeCDbl(viewDataView(intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0)
                    End If
                End If
            End If
            If TransformeCDbl(viewDataView(intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0) < 0 And Not CBool(TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_05"), False, True)) Then
                If blnAjouteMontant Then
                    dblmontantTotalDebit = dblmontantTotalDebit + System.Math.Abs(TransformeCDbl(viewDataView(intCompteurLigne).Item("ECR_MONTANT_TRANSMIS"), 0))
                End If
            End If
            ' The count includes zero-amount rows but not ECR_05 rows or repeated ECR_NUM_04 rows.
            If Not CBool(TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_05"), False, True)) Then
                If blnAjouteMontant Then
                    intNbTotal = intNbTotal + 1
                End If
            End If
            ' Stored after the duplicate test so the next call compares against this row. The
            ' cursor moves on only when the whole method succeeds.
            intNumEcriture04LignePrecedente = TransformeCInt(viewDataView(intCompteurLigne).Item("ECR_NUM_04"), 0)
            intCompteurLigne = intCompteurLigne + 1

        Catch ex As Exception
            ' The error is logged with its stack trace and rethrown, so the report stops and
            ' intCompteurLigne is not advanced.
            AddErreurSev2ToLog("XR_REL_Ecritures > BeforePrint > Erreur : " & ex.Message & ex.StackTrace)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Reads the credit total accumulated by Detail_BeforePrint, so its value is only complete once
    ''' all detail rows have printed.
    ''' </summary>
    Private Sub lvlSommeCredit_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lvlSommeCredit.BeforePrint

        Dim strTotal As String
        strTotal = Traduire("Somme des écritures Crédit :") & " " & Format(dblmontantTotalCredit, "###,###,###,###,###,##0.00") & " " & strDevise
        ' With EUR and the equivalent option, the total multiplied by 6.55957 is appended with
        ' FRF, e.g. a credit total of 100 adds 655.96 FRF.
        If CBool(strblnEquivalent) And strDevise = "EUR" Then
            strTotal = strTotal & "  " & Traduire("Equivalent à") & " " & Format(TransformeCDbl(dblmontantTotalCredit * 6.55957, 0), "###,###,###,###,###,##0.00") & " " & "FRF"
        End If

        Me.lvlSommeCredit.Text = strTotal

    End Sub
    ''' <summary>
    ''' Mirrors the credit sum with dblmontantTotalDebit, which holds absolute values and so prints
    ''' as a positive number.
    ''' </summary>
    Private Sub lblSommeDebit_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblSommeDebit.BeforePrint

        Dim strTotal As String
        strTotal = Traduire("Somme des écritures Débit :") & " " & Format(dblmontantTotalDebit, "###,###,###,###,###,##0.00") & " " & strDevise
        If CBool(strblnEquivalent) And strDevise = "EUR" Then
            strTotal = strTotal & "  " & Traduire("Equivalent à") & " " & Format(TransformeCDbl(dblmontantTotalDebit * 6.55957, 0), "###,###,###,###,###,##0.00") & " " & "FRF"
        End If

        Me.lblSommeDebit.Text = strTotal

    End Sub
End Class

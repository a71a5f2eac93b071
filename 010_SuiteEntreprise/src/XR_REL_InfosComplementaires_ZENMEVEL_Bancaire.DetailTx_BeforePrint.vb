' Fills the labels of one report detail row with one transaction from the payment status report
' held in doc213. Two shared counters choose the transaction: intCompteurRemise picks the original
' payment information block and intCompteurStatusRemise picks the transaction inside it, both
' counted from 1. The GroupHeader1 handler resets the transaction counter to 1, and each detail
' print moves it on by one, so the rows follow the collection in order.
Imports TurboDLL.pain_002_001_03
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Partial Public Class XR_REL_InfosComplementaires_ZENMEVEL_Bancaire
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private Sub DetailTx_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailTx.BeforePrint

        Dim strinfo As String
        Dim strRejetMotif As String
        Dim strAddicional As String
        Dim srtRejetTemp As String

        If doc213.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection.Count > 0 Then
            ' The counter is 1-based, so a value up to Count is a valid index once 1 is taken off.
            ' Past that, the labels keep their previous text.
            If intCompteurStatusRemise <= doc213.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection(intCompteurRemise - 1).TxInfAndStsCollection.Count Then
                Dim tx As PaymentTransactionInformation25
                tx = doc213.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection(intCompteurRemise - 1).TxInfAndStsCollection(intCompteurStatusRemise - 1)
                strinfo = String.Empty
                For Each sri As StatusReasonInformation8 In tx.StsRsnInfCollection
                    ' Uses the reason code when it is present, and the proprietary reason
                    ' otherwise. IIf evaluates both arguments before it chooses.
                    strRejetMotif = IIf(sri.Rsn.Cd Is Nothing = False, sri.Rsn.Cd, sri.Rsn.Prtry)
                    For Each strAddicional In sri.AddtlInfCollection
                        ' Each reason's additional texts are joined with single spaces and have
                        ' "NARR " removed. For example, "NARR A" and "B" give "A B".
                        strinfo = Trim(strinfo) & " " & Trim(strAddicional.Replace("NARR ", ""))
                    Next
                    ' Each reason ends with its code in parentheses and a line break, so several
                    ' reasons print on separate lines.
                    strinfo = strinfo & " (" & strRejetMotif & ")" & vbCrLf
                Next

                Txinfos.Text = strinfo
                txRef.Text = tx.OrgnlEndToEndId + " " + tx.OrgnlInstrId
                With tx.OrgnlTxRef
                    srtRejetTemp = ""
                    Dim strMandat As String = ""
                    Dim strbic_ As String = ""
                    If .CdtrSchmeId Is Nothing = False Then
                        If .CdtrSchmeId.Id Is Nothing = False Then
                            If .CdtrSchmeId.Id.PrvtId Is Nothing = False Then
                                If .CdtrSchmeId.Id.PrvtId.OthrCollection.Count > 0 Then
                                    srtRejetTemp = "ICS: " & .CdtrSchmeId.Id.PrvtId.OthrCollection(0).Id & " "
                                End If
                            End If
                        End If
                    End If
                    If .MndtRltdInf Is Nothing = False Then
                        DataSDD.Visible = True
                        If .MndtRltdInf.objDtOfSgntrSpecified Then
                            strMandat = "signé le  " & .MndtRltdInf.DtOfSgntr
                        End If
                        If .MndtRltdInf.objMndtId <> "" Then
                            strbic_ = "Réf. Unique Mandat  " & .MndtRltdInf.MndtId
                        End If
                    Else
                        DataSDD.Visible = False
                    End If
                    DataSDD.Text = strbic_ & " " & strMandat & " " & srtRejetTemp

                    ' InStr returns a position, and any non-zero position counts as True. For
                    ' example, "12,5" gives a decimales value of 1. With no separator, decimales
                    ' keeps its value from the previous row.
                    If InStr(.Amt.InstdAmt.Value.ToString, ",") Then
                        decimales = .Amt.InstdAmt.Value.ToString.Split(",")(1).Length
                    ElseIf InStr(.Amt.InstdAmt.Value.ToString, ".") Then
                        decimales = .Amt.InstdAmt.Value.ToString.Split(".")(1).Length
                    End If

                    TxMontant.Text = TurboDLL.General.FormaterMontant(.Amt.InstdAmt.Value, decimales) & " " & .Amt.InstdAmt.Ccy
                    ' The creditor name is used only when a debtor object exists but its name is
                    ' missing. With no debtor at all, the label is empty.
                    Nom_Value.Text = If(Not .Dbtr Is Nothing, If(Not .Dbtr.Nm Is Nothing, .Dbtr.Nm, If(Not .Cdtr.Nm Is Nothing, .Cdtr.Nm, "")), "")
                    Compte_Value.Text = If(Not .DbtrAcct Is Nothing, If(Not .DbtrAcct.Id.IBAN Is Nothing, .DbtrAcct.Id.IBAN, If(Not .CdtrAcct.Id.IBAN Is Nothing, .CdtrAcct.Id.IBAN, "")), "")
                    ' The account number is reformatted only when one was found, and it is put in
                    ' upper case first.
                    If Compte_Value.Text <> "" Then
                        Compte_Value.Text = General.GeneralFormaterIbanBban(Compte_Value.Text.ToUpper, 1, "")
                    End If

                    ' The execution date takes precedence over the collection date. If neither is
                    ' specified, the label is cleared.
                    If .objReqdExctnDtSpecified Then
                        DateEx_Value.Text = .ReqdExctnDt
                    Else
                        If .objReqdColltnDtSpecified Then
                            DateEx_Value.Text = .ReqdColltnDt
                        Else
                            DateEx_Value.Text = ""
                        End If
                    End If

                End With
                tx = Nothing

            End If

            ' The counter advances on every detail print, including when the guard above skipped
            ' the row.
            intCompteurStatusRemise = intCompteurStatusRemise + 1
        End If

    End Sub

    Private Sub GroupHeader1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeader1.BeforePrint
        ' Each new group starts again at the first transaction.
        intCompteurStatusRemise = 1
    End Sub
    ''' <summary>
    ''' Counts the digits after the first comma or dot, so "100.25" gives 2. Without either
    ''' separator the function returns the Integer default, 0.
    ''' </summary>
    Private Function GetNbDecimales(ByVal Montant As String) As Integer
        If InStr(Montant, ",") Then
            Return Montant.Split(",")(1).Length
        ElseIf InStr(Montant, ".") Then
            Return Montant.Split(".")(1).Length
        End If
    End Function
End Class

' Reorganises a SEPA direct-debit document so that each payment block carries a single sequence
' type. It also records IBAN/BIC amendments of a debtor's mandates in the database, in the
' in-memory mandate table and in the mandate history. GrouperSDDParEtat reads a type suffix in
' parentheses at the end of each mandate identifier, strips it, and splits mixed blocks into new
' blocks appended to the document. AmendementMandatMemoire relies on isCompteDansHistoMandat and
' DernierCompteUtiliseSurBIC, which both search HISTO_MANDAT labels. AmendementMandatMemoire
' writes those labels itself, so the "Ancien Compte : ...:: Nouveau Compte : ..." layout must stay
' in step across the three methods.
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General
Imports TurboDLL.Debug
Imports TurboDLL.AccesModules
Imports System.Xml.Serialization
Imports TurboDLL.SDD
Imports System.Data.SqlClient
Imports TurboDLL

Partial Public Class Pivot
    Implements IDisposable

    ''' <summary>
    ''' Must run while the suffixes are still on MndtId, because it strips them as it reads them. A
    ''' second call finds no suffix, so it only recomputes NbOfTxs and CtrlSum for each block.
    ''' </summary>
    Public Sub GrouperSDDParEtat(ByRef doc As SDD.Document)

        ' Counter appended to the identifiers of split-off blocks. It is shared by the whole
        ' document and is not reset per block, so a second mixed block continues the numbering
        ' (LOT1-1, LOT1-2, then LOT2-3).
        Dim pmt As Integer = 1
        ' The upper bound is evaluated once when the For loop starts, so blocks appended inside
        ' this loop are not visited again.
        For i As Integer = 0 To doc.CstmrDrctDbtInitn.PmtInfCollection.Count - 1

            'First initialize list of payement information
            Dim listFirst As New List(Of SDD.DirectDebitTransactionInformation9)
            ' One list per sequence type, refilled for every block, so transactions never move
            ' between blocks of the original document.
            Dim listFnal As New List(Of SDD.DirectDebitTransactionInformation9)
            Dim listOoff As New List(Of SDD.DirectDebitTransactionInformation9)
            Dim listRcur As New List(Of SDD.DirectDebitTransactionInformation9)

            ' Holds the first suffix seen in the block and becomes "NONE" as soon as a different
            ' one appears. It stays Nothing when no transaction in the block carries a suffix.
            Dim seqTp As String = Nothing

            'Browse and separate to list of payement information
            For Each itemPmd As DirectDebitTransactionInformation9 In doc.CstmrDrctDbtInitn.PmtInfCollection(i).DrctDbtTxInfCollection
                Dim mandat As MandateRelatedInformation6 = itemPmd.DrctDbtTx.MndtRltdInf
                ' Only identifiers ending with ')' carry a type. Other transactions go in no list
                ' and do not affect seqTp.
                If mandat.MndtId.EndsWith(")") Then
                    ' Takes the text between the last '(' and the last ')': "ABC123(RCUR)" gives
                    ' "RCUR", and the next statement turns the identifier back into "ABC123". A
                    ' ')' with no '(' makes that next statement throw ArgumentOutOfRangeException.
                    Dim strTypeId As String = mandat.MndtId.Substring(mandat.MndtId.LastIndexOf("(") + 1, (mandat.MndtId.LastIndexOf(")") - mandat.MndtId.LastIndexOf("(")) - 1)
                    mandat.MndtId = mandat.MndtId.Substring(0, mandat.MndtId.LastIndexOf("("))


                    If seqTp Is Nothing Then
                        seqTp = strTypeId
                    Else
                        If (strTypeId <> seqTp) Then
                            seqTp = "NONE"
                        End If
                    End If

                    ' Unrecognised type text matches no case, so such a transaction still steers
                    ' seqTp but lands in no list.
                    Select Case strTypeId
                        Case "FRST"
                            listFirst.Add(itemPmd)
                        Case "RCUR"
                            listRcur.Add(itemPmd)
                        Case "FNAL"
                            listFnal.Add(itemPmd)
                        Case "OOFF"
                            listOoff.Add(itemPmd)
                    End Select

                End If
                mandat = Nothing
            Next

            'Group By Type
            If seqTp <> "NONE" Then
                ' Reached when all tagged transactions share one type or none are tagged, because
                ' Nothing compares unequal to "NONE". A Nothing or unknown seqTp matches no case
                ' and leaves SeqTp as it was.
                Select Case seqTp
                    Case "FRST"
                        doc.CstmrDrctDbtInitn.PmtInfCollection(i).PmtTpInf.SeqTp = SequenceType1Code.FRST
                    Case "RCUR"
                        doc.CstmrDrctDbtInitn.PmtInfCollection(i).PmtTpInf.SeqTp = SequenceType1Code.RCUR
                    Case "FNAL"
                        doc.CstmrDrctDbtInitn.PmtInfCollection(i).PmtTpInf.SeqTp = SequenceType1Code.FNAL
                    Case "OOFF"
                        doc.CstmrDrctDbtInitn.PmtInfCollection(i).PmtTpInf.SeqTp = SequenceType1Code.OOFF
                End Select

                'Update Controls SUM
                With doc.CstmrDrctDbtInitn.PmtInfCollection(i)
                    ' Totals are recomputed over every transaction still in the block, untagged
                    ' ones included, so NbOfTxs and CtrlSum match the collection.
                    Dim decSumLine As Decimal = 0
                    For Each item As DirectDebitTransactionInformation9 In .DrctDbtTxInfCollection
                        decSumLine += item.InstdAmt.Value
                    Next
                    .NbOfTxs = .DrctDbtTxInfCollection.Count
                    .CtrlSum = decSumLine
                End With

            Else
                With doc.CstmrDrctDbtInitn.PmtInfCollection(i)
                    ' The block is refilled from the four lists. Transactions with no suffix or an
                    ' unknown type are in none of them, so they are not put back.
                    .DrctDbtTxInfCollection.Clear()

                    ' Set once the original block has been given a type. From then on, each
                    ' further non-empty list goes into a new block. Priority is FRST, RCUR, FNAL,
                    ' OOFF: with only RCUR and OOFF present, RCUR stays in the original block and
                    ' OOFF moves out.
                    Dim fChecked As Boolean = False

                    If listFirst.Count > 0 Then
                        .PmtTpInf.SeqTp = SequenceType1Code.FRST

                        Dim decSumLine As Decimal = 0
                        For Each itemPmd As DirectDebitTransactionInformation9 In listFirst
                            decSumLine += itemPmd.InstdAmt.Value
                            .DrctDbtTxInfCollection.Add(itemPmd)
                        Next
                        ' The count is taken after the refill, so it covers only the transactions
                        ' of the chosen type.
                        .NbOfTxs = .DrctDbtTxInfCollection.Count
                        .CtrlSum = decSumLine

                        fChecked = True
                    End If

                    If listRcur.Count > 0 Then
                        If Not fChecked Then
                            .PmtTpInf.SeqTp = SequenceType1Code.RCUR

                            Dim decSumLine As Decimal = 0
                            For Each itemPmd As DirectDebitTransactionInformation9 In listRcur
                                decSumLine += itemPmd.InstdAmt.Value
                                .DrctDbtTxInfCollection.Add(itemPmd)
                            Next
                            .NbOfTxs = .DrctDbtTxInfCollection.Count
                            .CtrlSum = decSumLine

                            fChecked = True
                        Else
                            'Add new set of Transaction 
                            Dim newPaymentInstr As New PaymentInstructionInformation4
                            newPaymentInstr.PmtMtd = PaymentMethod2Code.DD
                            ' The new identifier is the original one plus '-' and the running
                            ' counter; "LOT1" with pmt = 1 gives "LOT1-1".
                            newPaymentInstr.PmtInfId = .PmtInfId & "-" & pmt

                            newPaymentInstr.PmtTpInf = New PaymentTypeInformation20
                            With newPaymentInstr.PmtTpInf
                                .SvcLvl.Cd = "SEPA"
                                .SeqTp = SequenceType1Code.RCUR
                                .LclInstrm.Cd = "CORE"
                            End With
                            ' Execution date, creditor name, account (IBAN upper-cased), currency
                            ' and agent BIC are copied from the original block, so the split-off
                            ' block collects for the same creditor on the same date.
                            newPaymentInstr.ReqdColltnDt = .ReqdColltnDt
                            newPaymentInstr.Cdtr.Nm = .Cdtr.Nm
                            newPaymentInstr.CdtrAcct.Id.IBAN = .CdtrAcct.Id.IBAN.ToUpper
                            newPaymentInstr.CdtrAcct.Ccy = .CdtrAcct.Ccy
                            newPaymentInstr.CdtrAgt.FinInstnId.BIC = .CdtrAgt.FinInstnId.BIC

                            'Add Creditor Territorials Infos
                            Dim newOthr As New GenericPersonIdentification1
                            ' Only the first creditor scheme identifier of the original block is
                            ' copied, under scheme name SEPA. An empty OthrCollection throws here
                            ' and stops the whole grouping.
                            newOthr.Id = .CdtrSchmeId.Id.PrvtId.OthrCollection(0).Id
                            newOthr.SchmeNm.Prtry = "SEPA"
                            newPaymentInstr.CdtrSchmeId.Id.PrvtId.OthrCollection.Add(newOthr)

                            'Override Properties
                            newPaymentInstr.PmtTpInf.SeqTp = SequenceType1Code.RCUR

                            Dim decSumLine As Decimal = 0
                            For Each itemPmd As DirectDebitTransactionInformation9 In listRcur
                                decSumLine += itemPmd.InstdAmt.Value
                                newPaymentInstr.DrctDbtTxInfCollection.Add(itemPmd)
                            Next
                            newPaymentInstr.NbOfTxs = newPaymentInstr.DrctDbtTxInfCollection.Count
                            newPaymentInstr.CtrlSum = decSumLine
                            ' ChrgBr is set to SLEV on this RCUR block.
                            newPaymentInstr.ChrgBr = ChargeBearerType1Code.SLEV
                            ' Appended at the end of the collection. Because the outer loop bound
                            ' was fixed when the loop started, this block is not regrouped.
                            doc.CstmrDrctDbtInitn.PmtInfCollection.Add(newPaymentInstr)
                            ' Advanced only when a block is actually created, so consecutive
                            ' split-off blocks get consecutive suffixes.
                            pmt += 1

                        End If
                    End If

                    ' Reached with fChecked True when FRST or RCUR already took the original
                    ' block, in which case FNAL moves out.
                    If listFnal.Count > 0 Then
                        If Not fChecked Then
                            .PmtTpInf.SeqTp = SequenceType1Code.FNAL

                            Dim decSumLine As Decimal = 0
                            For Each itemPmd As DirectDebitTransactionInformation9 In listFnal
                                decSumLine += itemPmd.InstdAmt.Value
                                .DrctDbtTxInfCollection.Add(itemPmd)
                            Next
                            .NbOfTxs = .DrctDbtTxInfCollection.Count
                            .CtrlSum = decSumLine

                            fChecked = True
                        Else

                            'Add new set of Transaction 
                            Dim newPaymentInstr As New PaymentInstructionInformation4
                            newPaymentInstr.PmtMtd = PaymentMethod2Code.DD
                            ' Same identifier scheme as the RCUR split, drawing the next value of
                            ' the shared counter.
                            newPaymentInstr.PmtInfId = .PmtInfId & "-" & pmt

                            newPaymentInstr.PmtTpInf = New PaymentTypeInformation20
                            With newPaymentInstr.PmtTpInf
                                .SvcLvl.Cd = "SEPA"
                                .SeqTp = SequenceType1Code.FNAL
                                .LclInstrm.Cd = "CORE"
                            End With
                            newPaymentInstr.ReqdColltnDt = .ReqdColltnDt
                            newPaymentInstr.Cdtr.Nm = .Cdtr.Nm
                            newPaymentInstr.CdtrAcct.Id.IBAN = .CdtrAcct.Id.IBAN.ToUpper
                            newPaymentInstr.CdtrAcct.Ccy = .CdtrAcct.Ccy
                            newPaymentInstr.CdtrAgt.FinInstnId.BIC = .CdtrAgt.FinInstnId.BIC

                            'Add Creditor Territorials Infos
                            Dim newOthr As New GenericPersonIdentification1
                            ' Copies the same single creditor scheme identifier, with the same
                            ' requirement that OthrCollection is not empty.
                            newOthr.Id = .CdtrSchmeId.Id.PrvtId.OthrCollection(0).Id
                            newOthr.SchmeNm.Prtry = "SEPA"
                            newPaymentInstr.CdtrSchmeId.Id.PrvtId.OthrCollection.Add(newOthr)

                            'Override Properties
                            newPaymentInstr.PmtTpInf.SeqTp = SequenceType1Code.FNAL

                            Dim decSumLine As Decimal = 0
                            For Each itemPmd As DirectDebitTransactionInformation9 In listFnal
                                decSumLine += itemPmd.InstdAmt.Value
                                newPaymentInstr.DrctDbtTxInfCollection.Add(itemPmd)
                            Next
                            newPaymentInstr.NbOfTxs = newPaymentInstr.DrctDbtTxInfCollection.Count
                            newPaymentInstr.CtrlSum = decSumLine
                            ' Appended without regrouping, like the RCUR block.
                            doc.CstmrDrctDbtInitn.PmtInfCollection.Add(newPaymentInstr)
                            pmt += 1

                        End If
                    End If

                    ' OOFF has the lowest priority and keeps the original block only when the
                    ' other three lists are empty.
                    If listOoff.Count > 0 Then
                        If Not fChecked Then
                            .PmtTpInf.SeqTp = SequenceType1Code.OOFF

                            Dim decSumLine As Decimal = 0
                            For Each itemPmd As DirectDebitTransactionInformation9 In listOoff
                                decSumLine += itemPmd.InstdAmt.Value
                                .DrctDbtTxInfCollection.Add(itemPmd)
                            Next
                            .NbOfTxs = .DrctDbtTxInfCollection.Count
                            .CtrlSum = decSumLine

                            fChecked = True
                        Else

                            'Add new set of Transaction 
                            Dim newPaymentInstr As New PaymentInstructionInformation4
                            newPaymentInstr.PmtMtd = PaymentMethod2Code.DD
                            ' A block holding FRST, FNAL and OOFF keeps FRST, creates "-n" for
                            ' FNAL and then "-n+1" for OOFF.
                            newPaymentInstr.PmtInfId = .PmtInfId & "-" & pmt

                            newPaymentInstr.PmtTpInf = New PaymentTypeInformation20
                            With newPaymentInstr.PmtTpInf
                                .SvcLvl.Cd = "SEPA"
                                .SeqTp = SequenceType1Code.OOFF
                                .LclInstrm.Cd = "CORE"
                            End With
                            newPaymentInstr.ReqdColltnDt = .ReqdColltnDt
                            newPaymentInstr.Cdtr.Nm = .Cdtr.Nm
                            newPaymentInstr.CdtrAcct.Id.IBAN = .CdtrAcct.Id.IBAN.ToUpper
                            newPaymentInstr.CdtrAcct.Ccy = .CdtrAcct.Ccy
                            newPaymentInstr.CdtrAgt.FinInstnId.BIC = .CdtrAgt.FinInstnId.BIC

                            'Add Creditor Territorials Infos
                            Dim newOthr As New GenericPersonIdentification1
                            newOthr.Id = .CdtrSchmeId.Id.PrvtId.OthrCollection(0).Id
                            newOthr.SchmeNm.Prtry = "SEPA"
                            newPaymentInstr.CdtrSchmeId.Id.PrvtId.OthrCollection.Add(newOthr)

                            'Override Properties
                            newPaymentInstr.PmtTpInf.SeqTp = SequenceType1Code.OOFF

                            Dim decSumLine As Decimal = 0
                            For Each itemPmd As DirectDebitTransactionInformation9 In listOoff
                                decSumLine += itemPmd.InstdAmt.Value
                                newPaymentInstr.DrctDbtTxInfCollection.Add(itemPmd)
                            Next
                            newPaymentInstr.NbOfTxs = newPaymentInstr.DrctDbtTxInfCollection.Count
                            newPaymentInstr.CtrlSum = decSumLine
                            ' After the last list, the original block and any new blocks together
                            ' hold every tagged transaction of a known type exactly once.
                            doc.CstmrDrctDbtInitn.PmtInfCollection.Add(newPaymentInstr)
                            pmt += 1

                        End If
                    End If

                End With

            End If

        Next

    End Sub


    ''' <summary>
    ''' Returns True when any history label of a mandate of debtor intDodCode contains "Compte : "
    ''' followed by the IBAN. That text occurs in both the old-account and the new-account part of
    ''' the labels written by AmendementMandatMemoire, so the IBAN matches in either role.
    ''' </summary>
    Public Function isCompteDansHistoMandat(ByVal intDodCode As Integer, ByVal strIBAN As String) As Boolean

        ' Apostrophes in the IBAN are doubled before it is placed inside the quoted LIKE pattern.
        Dim drHistoCheck As DataRow = RecupererDonneesDataRow(
            "SELECT * FROM " &
                "HISTO_MANDAT, " &
                "MANDAT " &
            "WHERE " &
                "MANDAT.DOD_CODE = " & intDodCode & " " &
                "AND HISTO_MANDAT.ID_MANDAT = MANDAT.ID_MANDAT " &
                "AND HISTO_MANDAT.LIBELLE LIKE '%Compte : " & Replace(strIBAN, "'", "''") & "%'", ModuleSEPADebitDirect.BDD(), Nothing, True, -1, Nothing, Nothing)

        ' A Nothing row and an empty table both count as not found.
        If Not drHistoCheck Is Nothing AndAlso drHistoCheck.Table.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Finds the newest history label of the debtor that mentions the value CutString(strBIC, 8)
    ''' gives. It returns 27 characters taken from either the new-account or the old-account
    ''' position of that label, or "" when nothing matches or anything fails.
    ''' </summary>
    Public Function DernierCompteUtiliseSurBIC(ByVal intDodCode As Integer, ByVal strBIC As String) As String

        Try

            ' ORDER BY ID_HISTO DESC makes the first row the most recent matching label.
            Dim drHistoCheck As DataRow = RecupererDonneesDataRow(
            "SELECT LIBELLE FROM " &
                "HISTO_MANDAT, " &
                "MANDAT " &
            "WHERE " &
                "MANDAT.DOD_CODE = " & intDodCode & " " &
                "AND HISTO_MANDAT.ID_MANDAT = MANDAT.ID_MANDAT " &
                "AND HISTO_MANDAT.LIBELLE LIKE '%" & Replace(CutString(strBIC, 8), "'", "''") & "%' ORDER BY ID_HISTO DESC", ModuleSEPADebitDirect.BDD(), Nothing, True, -1, Nothing, Nothing)

            ' An empty result returns "", which AmendementMandatMemoire reads as "no earlier
            ' account known for this BIC".
            If drHistoCheck.Table.Rows.Count = 0 Then

                Return ""

            Else

                ' Only the newest row is read; older labels mentioning the same BIC are ignored.
                Dim strLibelle As String = drHistoCheck.Table.Rows(0).Item("LIBELLE")

                ' Splitting at "::" separates the old-account part from the new-account part of a
                ' label such as "Ancien Compte : X|B1:: Nouveau Compte : Y|B2 - Amendement IBAN".
                ' With strBIC = B2, the BIC is found after the separator, so Y is returned. A
                ' label without "::" makes index 1 fail and ends in the Catch.
                If InStr(Split(strLibelle, "::")(1), strBIC) > 0 Then

                    ' Mid is 1-based. InStr gives the start of the label text, and adding the
                    ' label length lands on the first character of the account. Mid returns fewer
                    ' than 27 characters if the string ends sooner.
                    Return Mid(strLibelle, InStr(strLibelle, "Nouveau Compte : ") + "Nouveau Compte : ".Length, 27)

                Else

                    ' The full BIC was not in the new-account part, so the account written before
                    ' the separator is returned instead.
                    Return Mid(strLibelle, InStr(strLibelle, "Ancien Compte") + "Ancien Compte : ".Length, 27)

                End If

            End If

        Catch ex As Exception

            ' Any failure, including a Nothing row, is reported as an empty string rather than
            ' thrown.
            Return ""

        End Try


    End Function


    ''' <summary>
    ''' Records an account change for debtor intDodCode. Depending on what the history already holds
    ''' for the new IBAN and BIC, it stores a previous account (and possibly a BIC) on MANDAT and
    ''' mirrors that in the in-memory SDD_MANDAT table. It then appends one history row per entry of
    ''' listMandat. Returns 1 when every step ran and 0 if any step threw.
    ''' </summary>
    Public Function AmendementMandatMemoire(ByVal intDodCode As Integer, ByVal strOldIban As String, ByVal strNewIBAN As String, ByVal intOldIdBanque As Integer, ByVal intIdBanque As Integer, ByVal strOldBIC As String, ByVal strNewBIC As String, ByRef listMandat() As DataRowView) As Integer

        Try

            Dim strRetour As String
            Dim sqlconnect As SqlConnection
            Dim sqlTransc As SqlTransaction

            '---> Enregistrement de l'historique mandat
            If isCompteDansHistoMandat(intDodCode, strNewIBAN) Then

                ' The new IBAN has been seen before, so the last account recorded for the new BIC
                ' decides what is stored.
                Dim strDernierCompte As String = DernierCompteUtiliseSurBIC(intDodCode, strNewBIC)
                ' The update runs when the BICs agree on their CutString prefix, or when the last
                ' account for the new BIC does not contain the new IBAN (InStr returns 0, which
                ' also happens for an empty result). Otherwise only a "Pas de modification" entry
                ' is written.
                If CutString(strOldBIC, 8) = CutString(strNewBIC, 8) OrElse InStr(strDernierCompte, strNewIBAN) = 0 Then

                    ' OLD_DEST_IBAN receives the last account found in history, not strOldIban.
                    ' The statement filters on DOD_CODE only, so every mandate of the debtor is
                    ' affected.
                    AddRequeteTransaction(" UPDATE MANDAT SET OLD_UPDATE_DEST_IBAN = Yes, OLD_DEST_IBAN = '" & Replace(strDernierCompte, "'", "''") & "'" &
                                       " WHERE DOD_CODE = " & TransformeCStr(intDodCode),
                                       ModuleSEPADebitDirect.BDD(),
                                       True,
                                       strRetour,
                                       sqlconnect,
                                       sqlTransc)

                    ' Applies the same two column values to the in-memory mandate rows with this
                    ' DOD_CODE.
                    UpdateDonneesMemoire(New Object() {intDodCode}, {"DOD_CODE"}, {"OLD_UPDATE_DEST_IBAN", "OLD_DEST_IBAN"}, {True, strDernierCompte}, BaseDeDonnees.ListeBDDMemoire.SDD_MANDAT)

                    '---> Enregistrement de l'historique mandat
                    For Each drv As DataRowView In listMandat
                        ' The label layout "Ancien Compte : IBAN|BIC:: Nouveau Compte : IBAN|BIC"
                        ' is what isCompteDansHistoMandat and DernierCompteUtiliseSurBIC parse.
                        ' Apostrophes in the user name and the label are doubled, and CONVERSION
                        ' is set to 1.
                        ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", drv("ID_MANDAT"), Replace(gstrNomUtilisateurProfilEnCours, "'", "''"), Replace("Ancien Compte : " & strOldIban & "|" & strOldBIC & ":: Nouveau Compte : " & strNewIBAN & "|" & strNewBIC & " - Amendement IBAN", "'", "''")), ModuleSEPADebitDirect.BDD(), True)
                    Next

                Else

                    '---> Enregistrement de l'historique mandat
                    For Each drv As DataRowView In listMandat
                        ' Same label layout, ending in "Pas de modification", because neither the
                        ' database nor memory was changed on this path.
                        ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", drv("ID_MANDAT"), Replace(gstrNomUtilisateurProfilEnCours, "'", "''"), Replace("Ancien Compte : " & strOldIban & "|" & strOldBIC & ":: Nouveau Compte : " & strNewIBAN & "|" & strNewBIC & " - Pas de modification", "'", "''")), ModuleSEPADebitDirect.BDD(), True)
                    Next

                End If

            Else

                ' The new IBAN is unknown to the history. strOldIban is kept when the BICs agree
                ' on their CutString prefix or the new BIC already appears in history. Otherwise
                ' both the old IBAN and the old BIC are kept and the memory row moves to FRST.
                If CutString(strOldBIC, 8) = CutString(strNewBIC, 8) OrElse DernierCompteUtiliseSurBIC(intDodCode, strNewBIC) <> "" Then

                    ' Unlike the branch above, the old value stored here is the caller's
                    ' strOldIban.
                    AddRequeteTransaction(" UPDATE MANDAT SET OLD_UPDATE_DEST_IBAN = Yes, OLD_DEST_IBAN = '" & Replace(strOldIban, "'", "''") & "'" &
                                          " WHERE DOD_CODE = " & TransformeCStr(intDodCode),
                                          ModuleSEPADebitDirect.BDD(),
                                          True,
                                          strRetour,
                                          sqlconnect,
                                          sqlTransc)

                    UpdateDonneesMemoire(New Object() {intDodCode}, {"DOD_CODE"}, {"OLD_UPDATE_DEST_IBAN", "OLD_DEST_IBAN"}, {True, strOldIban}, BaseDeDonnees.ListeBDDMemoire.SDD_MANDAT)

                    '---> Enregistrement de l'historique mandat
                    For Each drv As DataRowView In listMandat
                        ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", drv("ID_MANDAT"), Replace(gstrNomUtilisateurProfilEnCours, "'", "''"), Replace("Ancien Compte : " & strOldIban & "|" & strOldBIC & ":: Nouveau Compte : " & strNewIBAN & "|" & strNewBIC & " - Amendement IBAN", "'", "''")), ModuleSEPADebitDirect.BDD(), True)
                    Next

                Else

                    ' Stores both the old IBAN and the old BIC, for a new BIC with a different
                    ' prefix and no history.
                    AddRequeteTransaction(" UPDATE MANDAT SET OLD_UPDATE_DEST_IBAN = Yes, OLD_DEST_IBAN = '" & Replace(strOldIban, "'", "''") & "'," &
                                          "OLD_UPDATE_DEST_BIC = Yes, OLD_DEST_BIC = '" & Replace(strOldBIC, "'", "''") & "'" &
                                          " WHERE DOD_CODE = " & TransformeCStr(intDodCode),
                                          ModuleSEPADebitDirect.BDD(),
                                          True,
                                          strRetour,
                                          sqlconnect,
                                          sqlTransc)

                    ' Besides the old values, ETAT_MANDAT becomes "FRST" in the in-memory row,
                    ' matching the history text written below.
                    UpdateDonneesMemoire(New Object() {intDodCode}, {"DOD_CODE"}, {"OLD_UPDATE_DEST_IBAN", "OLD_DEST_IBAN", "OLD_UPDATE_DEST_BIC", "OLD_DEST_BIC", "ETAT_MANDAT"}, {True, strOldIban, True, strOldBIC, "FRST"}, BaseDeDonnees.ListeBDDMemoire.SDD_MANDAT)

                    '---> Enregistrement de l'historique mandat
                    For Each drv As DataRowView In listMandat
                        ' Same label prefix as the other entries, so later lookups parse it the
                        ' same way.
                        ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", drv("ID_MANDAT"), Replace(gstrNomUtilisateurProfilEnCours, "'", "''"), Replace("Ancien Compte : " & strOldIban & "|" & strOldBIC & ":: Nouveau Compte : " & strNewIBAN & "|" & strNewBIC & ". Passage à l'état -Première utilisation du mandat (FRST)-", "'", "''")), ModuleSEPADebitDirect.BDD(), True)
                    Next

                End If

            End If

            ' Reached only when every statement above ran without throwing.
            Return 1

        Catch ex As Exception

            ' Any exception lands here, possibly after some statements have already run. A Nothing
            ' listMandat also ends here, since For Each over it throws.
            Return 0

        End Try

    End Function

End Class

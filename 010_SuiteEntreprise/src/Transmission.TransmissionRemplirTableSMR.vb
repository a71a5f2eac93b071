' Turns a parsed SEPAmail payment-request file into rows of the shared TableDetailFichierDeRemise
' table. For each missive it adds one header row coded "PII", then one "DREP13" detail row per
' payment instruction, and finally writes the detail count and summed amount back onto that
' header. Header rows are filled from the Domiciliation_Societe and Societe tables, matched on the
' account number derived from the creditor IBAN. When no company row fits, the creditor data
' carried in the message is used instead. Remittance ids start at 1 and rise per missive, while
' lot ids restart per missive, so a header carries 0 and its details 1, 2 and so on.
Imports Microsoft.VisualBasic
Imports System
Imports System.IO

Imports System.Data
Imports System.Data.SqlClient

Imports TurboDLL
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General
Imports TurboDLL.MotDePasse

Imports TurboDLL.DetailTresorerie
Imports TurboDLL.AccesModules
Imports TurboDLL.LotOpeCrediteur



Partial Module Transmission

#Region " Remplir les tableaux d'information "
    ''' <summary>
    ''' objXMLDocument must hold a SEPAMAIL.SEPAMAIL_Fichier, because the loop casts it with CType
    ''' and any other type throws. strFichierDeRemise is stored both whole and as a bare file name
    ''' on every row. strMsgErreur is stamped on every header row. Rows are appended to
    ''' TableDetailFichierDeRemise, which must already have every column written here.
    ''' </summary>
    Sub TransmissionRemplirTableSMR(ByRef objXMLDocument As Object, ByVal strFichierDeRemise As String, ByVal strMsgErreur As String)

        ' Remittance number shared by a header and its detail rows. It is incremented after each
        ' missive, so the first missive gets 1 and the second gets 2.
        Dim lngIdRemise As Integer = 1
        ' Lot number inside one missive: 0 on the header, then 1..n on the detail rows.
        Dim intIdLotOpe As Integer = 0
        Dim lngIdLotOpeTotal As Integer = 0

        Dim i As Integer = 0, j As Integer = 0

        Dim NouvelleLigne As DataRow = Nothing

        Dim CodeOperation As String = "SMR"
        ' Row index of the current header in TableDetailFichierDeRemise. It is kept so detail rows
        ' can copy from it and totals can be written back once the details are added.
        Dim lngNumLigneEnteteVirement As Integer = 0

        Dim montantGlobal As Double = 0
        Dim Requete As String = ""
        Dim NomFichier_Nettoye As String

        Dim TableDetailSociete As DataTable
        Dim Index As Integer

        Dim lngNbOp As Integer = 0
        Dim lngNbOpTotal As Integer = 0

        Dim Doc As SEPAMAIL.SEPAMAIL_Fichier
        CodeOperation = "SMR"
        ' Requested execution date of the current missive's first payment instruction, copied onto
        ' each of its detail rows.
        Dim DateRemise_Globale As Date = DateTime.MinValue

        ' Only the file name without its directory goes in NOM_FICHIER; the full path goes in
        ' CHEMIN_COMPLET_FICHIER.
        NomFichier_Nettoye = System.IO.Path.GetFileName(strFichierDeRemise)

        For Each Missive As smr.Missive In CType(objXMLDocument, SEPAMAIL.SEPAMAIL_Fichier).MsvCollection

            ' Everything below reads the payment activation request of this missive; leading-dot
            ' references inside the With resolve to it.
            With Missive.sepamail_missive_001.MsvBdy.sepamail_message_001.MsgBdy.PaymentActivationRequest.sepamail_message_payment_activation_request_001
                ' Per-missive counters are reset here so the count and total never carry over from
                ' the previous missive.
                montantGlobal = 0
                intIdLotOpe = 0
                lngNbOp = 0
                NouvelleLigne = Nothing
                NouvelleLigne = TableDetailFichierDeRemise.NewRow

                NouvelleLigne.Item("CODE_ENREGISTREMENT") = "PII"
                NouvelleLigne.Item("CODE_OPERATION") = CodeOperation
                NouvelleLigne.Item("ID_REMISE") = lngIdRemise

                ' DOS_IBAN receives the Numero_Compte returned for the first transfer's creditor
                ' IBAN in EUR, not the IBAN text itself. This value is also the key of the company
                ' lookup below.
                NouvelleLigne.Item("DOS_IBAN") = ContenuFichier.Recuperation_Info_Compte(.ReqCompl.Request.PmtInfCollection(0).CdtTrfTxCollection(0).CdtrAcct.Id.IBAN, "EUR", "").Numero_Compte
                NouvelleLigne.Item("DOS_QXBAN") = Missive.sepamail_missive_001.MsvHdr.Snd.IBAN

                NouvelleLigne.Item("TYPE_IBAN") = "1"
                NouvelleLigne.Item("DOS_DEVISE") = "EUR"

                NouvelleLigne.Item("NOM_FICHIER") = NomFichier_Nettoye
                NouvelleLigne.Item("CHEMIN_COMPLET_FICHIER") = strFichierDeRemise
                NouvelleLigne.Item("DATE_CREATION_FICHIER") = Missive.sepamail_missive_001.MsvHdr.SndDtTm

                NouvelleLigne.Item("RAISON_SOCIALE") = .ReqCompl.Request.GrpHdr.InitgPty.Nm
                NouvelleLigne.Item("REF_REMISE") = Missive.sepamail_missive_001.MsvId

                NouvelleLigne.Item("DATE_REMISE") = .ReqCompl.Request.PmtInfCollection(0).ReqdExctnDt
                ' Kept aside because the detail rows take their DATE_REMISE from this variable
                ' rather than from their own payment instruction.
                DateRemise_Globale = NouvelleLigne.Item("DATE_REMISE")

                NouvelleLigne.Item("VIR_DEVISE") = "EUR"
                NouvelleLigne.Item("TYPE_REMISE") = "Demande de règlement SEPAmail"

                NouvelleLigne.Item("TYPE_FICHIER") = "Demande de règlement SEPAmail"

                'Recuperation des Coordonnees Societes avec Relation Code Interbancaire
                Index = -1
                ' Company lookup by account number and currency, joined to Societe on SOC_CODE.
                ' Single quotes in the account number are doubled so the SQL literal stays closed.
                ' The currency is always EUR here.
                Requete = "SELECT * FROM Domiciliation_Societe, Societe WHERE " _
                        & "Domiciliation_Societe.DOS_IBAN='" & NouvelleLigne.Item("DOS_IBAN").ToString.Replace("'", "''") & "' " _
                        & "AND Domiciliation_Societe.DOS_DEVISE='" & CStr(NouvelleLigne.Item("DOS_DEVISE")) & "' " _
                        & " AND domiciliation_societe.SOC_CODE=societe.SOC_CODE;"

                TableDetailSociete = BaseDeDonnees.RecupererDonneesBase(Requete, ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
                ' A Nothing result skips all enrichment, leaving the bank, intitulé and address
                ' columns of the header unset.
                If TableDetailSociete Is Nothing = False Then
                    Dim NbLigneSociete As Integer = TableDetailSociete.Rows.Count
                    ' Several matches are narrowed by company name below; exactly one match is
                    ' taken as it is.
                    If NbLigneSociete >= 1 Then
                        If TableDetailSociete.Rows.Count > 1 Then
                            ' Picks the row whose SOC_NOM equals the initiating party name. The
                            ' loop does not stop early, so the later row wins on duplicate names:
                            ' rows named A, B, B give Index 2.
                            For j = 0 To TableDetailSociete.Rows.Count - 1
                                If CStr(TableDetailSociete.Rows(j).Item("SOC_NOM")) = NouvelleLigne.Item("RAISON_SOCIALE").ToString Then
                                    Index = j
                                End If
                            Next
                            With .ReqCompl.Request.PmtInfCollection(0)
                                With .CdtTrfTxCollection(0)
                                    ' No name matched, so bank and address come from the message.
                                    ' DOS_BANQUE is the creditor's BIC or, when that is absent,
                                    ' the sender's BIC. SOC_AD1 is the first address line, and
                                    ' SOC_AD2 is "town postcode" when both parts are non-empty.
                                    ' Index is still -1 at this point, so the branch always runs
                                    ' when reached.
                                    If Index = -1 Then
                                        NouvelleLigne.Item("DOS_BANQUE") = If(.Cdtr.Id.OrgId.AnyBIC Is Nothing, Missive.sepamail_missive_001.MsvHdr.Snd.BIC, .Cdtr.Id.OrgId.AnyBIC)
                                        If IsNothing(.Cdtr.PstlAdr) = False AndAlso .Cdtr.PstlAdr.AdrLineCollection.Count > 0 Then
                                            NouvelleLigne.Item("SOC_AD1") = CType(.Cdtr.PstlAdr.AdrLineCollection.Item(0), Object)
                                            If TurboDLL.General.IsEmpty(.Cdtr.PstlAdr.PstCd, True) = False AndAlso TurboDLL.General.IsEmpty(.Cdtr.PstlAdr.TwnNm, True) = False Then
                                                NouvelleLigne.Item("SOC_AD2") = .Cdtr.PstlAdr.TwnNm & " " & .Cdtr.PstlAdr.PstCd
                                            End If
                                        End If
                                    End If
                                End With
                            End With
                        Else
                            Index = 0
                        End If
                        ' With a chosen company row, each column is copied across. DBNull becomes
                        ' an empty string, so later readers of the table get text instead of
                        ' DBNull.
                        If Index <> -1 Then
                            If TableDetailSociete.Rows(Index).Item("DOS_INTITULE") Is System.DBNull.Value = False Then
                                NouvelleLigne.Item("DOS_INTITULE") = TableDetailSociete.Rows(Index).Item("DOS_INTITULE")
                            Else
                                NouvelleLigne.Item("DOS_INTITULE") = ""
                            End If

                            If TableDetailSociete.Rows(Index).Item("DOS_BANQUE") Is System.DBNull.Value = False Then
                                NouvelleLigne.Item("DOS_BANQUE") = TableDetailSociete.Rows(Index).Item("DOS_BANQUE")
                            Else
                                NouvelleLigne.Item("DOS_BANQUE") = ""
                            End If

                            If TableDetailSociete.Rows(Index).Item("DOS_AGENCE") Is System.DBNull.Value = False Then
                                NouvelleLigne.Item("DOS_AGENCE") = TableDetailSociete.Rows(Index).Item("DOS_AGENCE")
                            Else
                                NouvelleLigne.Item("DOS_AGENCE") = ""
                            End If

                            If TableDetailSociete.Rows(Index).Item("DOS_NUMFAX") Is System.DBNull.Value = False Then
                                NouvelleLigne.Item("DOS_NUMFAX") = TableDetailSociete.Rows(Index).Item("DOS_NUMFAX")
                            Else
                                NouvelleLigne.Item("DOS_NUMFAX") = ""
                            End If

                            If TableDetailSociete.Rows(Index).Item("DOS_SIEGE") Is System.DBNull.Value = False Then
                                NouvelleLigne.Item("DOS_SIEGE") = TableDetailSociete.Rows(Index).Item("DOS_SIEGE")
                            Else
                                NouvelleLigne.Item("DOS_SIEGE") = ""
                            End If

                            If TableDetailSociete.Rows(Index).Item("SOC_AD1") Is System.DBNull.Value = False Then
                                NouvelleLigne.Item("SOC_AD1") = TableDetailSociete.Rows(Index).Item("SOC_AD1")
                            Else
                                NouvelleLigne.Item("SOC_AD1") = ""
                            End If

                            If TableDetailSociete.Rows(Index).Item("SOC_AD2") Is System.DBNull.Value = False Then
                                NouvelleLigne.Item("SOC_AD2") = TableDetailSociete.Rows(Index).Item("SOC_AD2")
                            Else
                                NouvelleLigne.Item("SOC_AD2") = ""
                            End If

                            If TableDetailSociete.Rows(Index).Item("SOC_CP") Is System.DBNull.Value = False Then
                                NouvelleLigne.Item("SOC_CP") = TableDetailSociete.Rows(Index).Item("SOC_CP")
                            Else
                                NouvelleLigne.Item("SOC_CP") = ""
                            End If

                            If TableDetailSociete.Rows(Index).Item("SOC_VILLE") Is System.DBNull.Value = False Then
                                NouvelleLigne.Item("SOC_VILLE") = TableDetailSociete.Rows(Index).Item("SOC_VILLE")
                            Else
                                NouvelleLigne.Item("SOC_VILLE") = ""
                            End If
                        End If

                    ElseIf NbLigneSociete = 0 Then
                        ' No company row at all: the same message-based fallback as for an
                        ' unmatched name.
                        With .ReqCompl.Request.PmtInfCollection(0)
                            With .CdtTrfTxCollection(0)
                                If Index = -1 Then
                                    NouvelleLigne.Item("DOS_BANQUE") = If(.Cdtr.Id.OrgId.AnyBIC Is Nothing, Missive.sepamail_missive_001.MsvHdr.Snd.BIC, .Cdtr.Id.OrgId.AnyBIC)
                                    If IsNothing(.Cdtr.PstlAdr) = False AndAlso .Cdtr.PstlAdr.AdrLineCollection.Count > 0 Then
                                        NouvelleLigne.Item("SOC_AD1") = CType(.Cdtr.PstlAdr.AdrLineCollection.Item(0), Object)
                                        If TurboDLL.General.IsEmpty(.Cdtr.PstlAdr.PstCd, True) = False AndAlso TurboDLL.General.IsEmpty(.Cdtr.PstlAdr.TwnNm, True) = False Then
                                            NouvelleLigne.Item("SOC_AD2") = .Cdtr.PstlAdr.TwnNm & " " & .Cdtr.PstlAdr.PstCd
                                        End If
                                    End If
                                End If
                            End With
                        End With
                    End If
                End If

                NouvelleLigne.Item("RAPPORT_CONFORMITE_REMISE") = strMsgErreur
                ' The header always carries lot 0, since intIdLotOpe was reset at the start of
                ' this missive.
                NouvelleLigne.Item("ID_LOT_OPERATION") = intIdLotOpe

                'ENTETE ====================
                TableDetailFichierDeRemise.Rows.Add(NouvelleLigne)
                ' Rows.Add appends at the end, so Count - 1 is the index of the header just added.
                lngNumLigneEnteteVirement = TableDetailFichierDeRemise.Rows.Count - 1

                'DETAILS ====================
                For Each DetailOperation As pain013.PaymentInstruction5 In .ReqCompl.Request.PmtInfCollection
                    ' Lot numbers count up from 1 for each payment instruction in this missive.
                    intIdLotOpe += 1
                    NouvelleLigne = Nothing
                    NouvelleLigne = TableDetailFichierDeRemise.NewRow
                    NouvelleLigne.Item("CODE_ENREGISTREMENT") = "DREP13"
                    NouvelleLigne.Item("CODE_OPERATION") = CodeOperation

                    NouvelleLigne.Item("NOM_FICHIER") = NomFichier_Nettoye
                    NouvelleLigne.Item("CHEMIN_COMPLET_FICHIER") = strFichierDeRemise

                    NouvelleLigne.Item("ID_REMISE") = lngIdRemise
                    NouvelleLigne.Item("ID_LOT_OPERATION") = intIdLotOpe
                    ' Debtor name and IBAN come from the first payment instruction, and the debtor
                    ' bank comes from the missive's receiver BIC. All three are therefore
                    ' identical on every detail row of one missive.
                    NouvelleLigne.Item("NOM_DEBITEUR") = TurboDLL.General.TransformeCStr(.ReqCompl.Request.PmtInfCollection(0).Dbtr.Nm, False, True)
                    NouvelleLigne.Item("DOM_BANCAIRE_DEBITEUR") = TurboDLL.General.TransformeCStr(Missive.sepamail_missive_001.MsvHdr.Rcv.BIC, False, True)
                    NouvelleLigne.Item("IBAN_DEBITEUR") = TurboDLL.General.TransformeCStr(.ReqCompl.Request.PmtInfCollection(0).DbtrAcct.Id.IBAN, False, True)
                    NouvelleLigne.Item("DATE_REMISE") = DateRemise_Globale

                    'CREDITEUR 
                    With .ReqCompl.Request.PmtInfCollection(0).CdtTrfTxCollection(0)
                        ' Creditor values come from the first transfer of the first payment
                        ' instruction. The BIC falls back to the sender's BIC when the creditor
                        ' has none.
                        NouvelleLigne.Item("DOM_BANCAIRE_OPERANT") = If(.Cdtr.Id.OrgId.AnyBIC Is Nothing, Missive.sepamail_missive_001.MsvHdr.Snd.BIC, .Cdtr.Id.OrgId.AnyBIC)
                        NouvelleLigne.Item("NOM_OPERANT") = .Cdtr.Nm
                        NouvelleLigne.Item("IBAN_OPERANT") = .CdtrAcct.Id.IBAN
                        NouvelleLigne.Item("TYPE_IBAN") = "1"
                        NouvelleLigne.Item("REF_OPERATION") = .PmtId.EndToEndId
                        NouvelleLigne.Item("MONTANT_OPERATION") = .Amt.InstdAmt.Value
                        ' The reason text is the first unstructured remittance line, or else the
                        ' first related remittance entry. With neither present, VIR_MOTIF1 is left
                        ' unset.
                        If IsNothing(.RmtInf) = False AndAlso IsNothing(.RmtInf.UstrdCollection) = False AndAlso .RmtInf.UstrdCollection.Count > 0 Then
                            NouvelleLigne.Item("VIR_MOTIF1") = .RmtInf.UstrdCollection(0)
                        ElseIf IsNothing(.RltdRmtInfCollection) = False AndAlso .RltdRmtInfCollection.Count > 0 Then
                            NouvelleLigne.Item("VIR_MOTIF1") = .RltdRmtInfCollection(0)
                        End If

                    End With

                    ' Type labels are copied from the saved header row, so a header and its
                    ' details always show the same labels.
                    NouvelleLigne.Item("TYPE_REMISE") = TableDetailFichierDeRemise.Rows(lngNumLigneEnteteVirement).Item("TYPE_REMISE")
                    NouvelleLigne.Item("TYPE_FICHIER") = TableDetailFichierDeRemise.Rows(lngNumLigneEnteteVirement).Item("TYPE_FICHIER")

                    With .ReqCompl.Request.PmtInfCollection(0)
                        If IsNothing(.Dbtr.PstlAdr) = False Then
                            If IsNothing(.Dbtr.PstlAdr.AdrLineCollection) = False AndAlso .Dbtr.PstlAdr.AdrLineCollection.Count > 0 Then
                                NouvelleLigne.Item("ADRESSE_OPERANT") = .Dbtr.PstlAdr.AdrLineCollection(0)
                            End If
                            If IsNothing(.Dbtr.PstlAdr.TwnNm) = False AndAlso IsNothing(.Dbtr.PstlAdr.PstCd) = False Then
                                ' The order here is postcode then town, for example "75001 Paris".
                                ' The header's SOC_AD2 puts the town first.
                                NouvelleLigne.Item("VILLE_OPERANT") = .Dbtr.PstlAdr.PstCd & " " & .Dbtr.PstlAdr.TwnNm
                            End If
                            If IsNothing(.Dbtr.PstlAdr.Ctry) = False Then
                                NouvelleLigne.Item("CODE_PAYS") = .Dbtr.PstlAdr.Ctry
                            End If
                        End If
                    End With

                    Dim DateTmp As Date = Date.MinValue
                    ' An empty or unparseable expiry leaves DATE_CONVENTION at Date.MinValue;
                    ' otherwise the parsed expiry is stored. TryParse sets DateTmp to MinValue on
                    ' failure, so the first branch always writes MinValue.
                    If (TurboDLL.General.IsEmpty(Missive.sepamail_missive_001.MsvBdy.sepamail_message_001.MsgHdr.MsgExpiry, True) OrElse _
                        Date.TryParse(Missive.sepamail_missive_001.MsvBdy.sepamail_message_001.MsgHdr.MsgExpiry, DateTmp) = False) Then
                        NouvelleLigne.Item("DATE_CONVENTION") = DateTmp
                    Else
                        NouvelleLigne.Item("DATE_CONVENTION") = Date.Parse(Missive.sepamail_missive_001.MsvBdy.sepamail_message_001.MsgHdr.MsgExpiry)
                    End If

                    With .ReqCompl.Complements
                        ' Maps the two payment-condition flags to a label. Both true gives the
                        ' combined text, one true gives its own text, and neither gives "-".
                        If TransformeCBool(.PmtCond.PmtModifAccepted) AndAlso TransformeCBool(.PmtCond.ImmPmtAccepted) = True Then
                            NouvelleLigne.Item("CODE_ECO") = "Montant modifiable et paiement immédiat"
                        ElseIf TransformeCBool(.PmtCond.PmtModifAccepted) Then
                            NouvelleLigne.Item("CODE_ECO") = "Montant modifiable"
                        ElseIf TransformeCBool(.PmtCond.ImmPmtAccepted) Then
                            NouvelleLigne.Item("CODE_ECO") = "Paiement immédiat"
                        Else
                            NouvelleLigne.Item("CODE_ECO") = "-"
                        End If
                    End With

                    ' la PJ
                    If .Header IsNot Nothing AndAlso .Header.Documents IsNot Nothing AndAlso .Header.Documents.Contents IsNot Nothing AndAlso .Header.Documents.Contents.data IsNot Nothing AndAlso .Header.Documents.Contents.data.Length > 0 Then
                        ' Flags "1" only when the header holds a non-empty attachment payload; the
                        ' attachment content itself is not copied into the table.
                        NouvelleLigne.Item("ID_PIECE_JOINTE") = "1"
                    Else
                        NouvelleLigne.Item("ID_PIECE_JOINTE") = ""
                    End If


                    ' Running total for the header. For example, with two payment instructions and
                    ' a first-transfer amount of 120, 120 is added twice, giving 240.
                    montantGlobal = montantGlobal + CDbl(NouvelleLigne.Item("MONTANT_OPERATION"))
                    TableDetailFichierDeRemise.Rows.Add(NouvelleLigne)

                    lngNbOp = lngNbOp + 1
                    lngNbOpTotal = lngNbOpTotal + 1
                Next

                ' The next missive gets the next remittance number, while its lot numbering
                ' restarts at 0.
                lngIdRemise = lngIdRemise + 1

                ' Count and total are written only after all details exist, through the saved
                ' header index, because the header row was added before its details were known.
                TableDetailFichierDeRemise.Rows(lngNumLigneEnteteVirement).Item("NB_OPERATIONS") = lngNbOp
                TableDetailFichierDeRemise.Rows(lngNumLigneEnteteVirement).Item("MONTANT_TOTAL_REMISE") = montantGlobal

            End With
        Next
    End Sub

#End Region

End Module

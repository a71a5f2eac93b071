' Fills a DevExpress report that shows supplementary information from a bank payment status
' report, and translates ISO status and reason codes into French labels. Each print of the detail
' band fills lblInfoCompl_Value with one entry and then advances the shared counter
' intCompteurLibelleCompl, so consecutive band prints walk through consecutive entries. The source
' is chosen in priority order: payment request rows when docPSRProtocolaireSMR is set, otherwise
' doc213, otherwise doc212. The TransactionGroupCodeToString overloads and TxGroupCodeToString
' build French text followed by the code name in parentheses. getTypeFichierByMsgNm maps a message
' name to a file type label, and FillHeader fills the header date, BIC and bank name from
' whichever document is present.
Imports TurboDLL
Imports TurboDLL.Rapports
Imports DevExpress.XtraReports.UI

Partial Public Class XR_REL_InfosComplementaires_ZENMEVEL_Bancaire
    Inherits DevExpress.XtraReports.UI.XtraReport

#Region "Enregistrement virement de trésorerie"
#End Region
    ''' <summary>
    ''' Runs each time the detail band prints. The entry is read at the current value of
    ''' intCompteurLibelleCompl, which is zero-based here and is never reset in this method, so its
    ''' starting value must be set before the report prints.
    ''' </summary>
    Private Sub DetailInfoCompl_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailInfoCompl.BeforePrint
#Region "Enregistrement virement de trésorerie"
        ' docPSRProtocolaireSMR takes precedence: when it is set, the label shows a payment
        ' request summary and the doc213/doc212 reason text is never read.
        If docPSRProtocolaireSMR IsNot Nothing Then
            ' This default is kept when neither TabDrvDRE nor drvDRE is set.
            Dim strLibelleCompletZenmevel As String = "Demande de règlement non trouvée"
            If TabDrvDRE IsNot Nothing Then
                ' Takes the row at the current counter position, so TabDrvDRE needs a row for
                ' every print of the band. The chosen row is also stored in drvDRE and stays there
                ' after the method returns.
                drvDRE = TabDrvDRE(intCompteurLibelleCompl)
                ' Builds four lines and then a blank line: the amount (converted with a default of
                ' 0), the execution date in short date form, DEST_CODE and DRE_RS joined by " - ",
                ' and DRE_QXBAN, or DRE_IBAN when DRE_QXBAN is empty. For example, with an amount
                ' of 150 and an empty DRE_QXBAN, the text starts "Demande de règlement de 150 EUR"
                ' and its fourth line shows the IBAN.
                strLibelleCompletZenmevel = String.Format("Demande de règlement de {0} EUR pour le {1} " & Environment.NewLine & "Destinataire : {2}" & Environment.NewLine & "IBAN/QXBAN : {3}" & Environment.NewLine & Environment.NewLine, TurboDLL.General.TransformeCDbl(drvDRE("DRE_MONTANT"), 0), TurboDLL.General.TransformeCDateTime(drvDRE("DRE_EXECUTION")).ToShortDateString, TurboDLL.General.TransformeCStr(drvDRE("DEST_CODE")) & " - " & drvDRE("DRE_RS"), If(TurboDLL.General.IsEmpty(drvDRE("DRE_QXBAN")), TurboDLL.General.TransformeCStr(drvDRE("DRE_IBAN")), TurboDLL.General.TransformeCStr(drvDRE("DRE_QXBAN"))))
            ElseIf (drvDRE IsNot Nothing) Then
                ' Uses the same format and the same QXBAN-or-IBAN choice as the table branch.
                strLibelleCompletZenmevel = String.Format("Demande de règlement de {0} EUR pour le {1} " & Environment.NewLine & "Destinataire : {2}" & Environment.NewLine & "IBAN/QXBAN : {3}" & Environment.NewLine & Environment.NewLine, TurboDLL.General.TransformeCDbl(drvDRE("DRE_MONTANT"), 0), TurboDLL.General.TransformeCDateTime(drvDRE("DRE_EXECUTION")).ToShortDateString, TurboDLL.General.TransformeCStr(drvDRE("DEST_CODE")) & " - " & drvDRE("DRE_RS"), If(TurboDLL.General.IsEmpty(drvDRE("DRE_QXBAN")), TurboDLL.General.TransformeCStr(drvDRE("DRE_IBAN")), TurboDLL.General.TransformeCStr(drvDRE("DRE_QXBAN"))))
            End If
            ' Whichever branch ran, only this label is written. When docPSRProtocolaireSMR is set,
            ' the doc213/doc212 branch below is skipped.
            Me.lblInfoCompl_Value.Text = strLibelleCompletZenmevel
        Else
#End Region
            ' doc213 is checked before doc212, so when both are set only doc213 is read.
            If Not (doc213 Is Nothing) Then
                ' intCompteurRaison is one-based, hence the subtraction, and it selects the status
                ' reason. intCompteurLibelleCompl is zero-based and selects the additional
                ' information line within that reason.
                Me.lblInfoCompl_Value.Text = doc213.CstmrPmtStsRpt.OrgnlGrpInfAndSts.StsRsnInfCollection(intCompteurRaison - 1).AddtlInfCollection(intCompteurLibelleCompl)
            ElseIf Not (doc212 Is Nothing) Then
                ' Uses the same two-counter indexing as the doc213 branch, but through the older
                ' structure's AddtlStsRsnInfCollection.
                Me.lblInfoCompl_Value.Text = doc212.pain_002_001_02.OrgnlGrpInfAndSts.StsRsnInfCollection(intCompteurRaison - 1).AddtlStsRsnInfCollection(intCompteurLibelleCompl)
            End If
#Region "Enregistrement virement de trésorerie"
        End If
#End Region

        ' Incremented on every print, whichever branch ran, including when no source document was
        ' set.
        intCompteurLibelleCompl = intCompteurLibelleCompl + 1
    End Sub

#Region "Traduction des codes"
    ''' <summary>
    ''' Traduit le code transacionGroupeStatus en chaine de caractère
    ''' </summary>
    Public Function TransactionGroupCodeToString(ByVal cd As pain_002_001_03.TransactionGroupStatus3Code, Optional ByVal strType As String = "Ordre", Optional ByVal blnFeminin As Boolean = False, Optional ByVal blnPluriel As Boolean = False) As String
        ' Starts as Nothing so that a code without a case falls through to the bare enum name.
        ' Example: ACTV with strType "Opération", blnFeminin True and blnPluriel False gives
        ' "Opération validée techniquement (ACTV)".
        Dim ret As String = Nothing
        Select Case cd
            Case pain_002_001_03.TransactionGroupStatus3Code.ACCP
                ' ACCP only takes the plural suffix, since "exécutable" has no separate feminine
                ' ending.
                ret = strType & " exécutable" & If(blnPluriel, "s", "")
            Case pain_002_001_03.TransactionGroupStatus3Code.ACTC
                ' The ACTC text ignores both agreement flags.
                ret = strType & " en cours d'exécution"
            Case pain_002_001_03.TransactionGroupStatus3Code.ACTV
                ret = strType & " validé" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "") & " techniquement"
            Case pain_002_001_03.TransactionGroupStatus3Code.ACWC
                ret = strType & " accepté" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "") & " avec modifications"
            Case pain_002_001_03.TransactionGroupStatus3Code.PART
                ret = strType & " partiellement accepté" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "") & ""

            Case pain_002_001_03.TransactionGroupStatus3Code.PDNG
                ' The plural suffix goes before "/suspens", so blnPluriel True gives "Ordre en
                ' attentes/suspens (PDNG)".
                ret = strType & " en attente" & If(blnPluriel, "s", "") & "/suspens"
            Case pain_002_001_03.TransactionGroupStatus3Code.RCVD
                ret = strType & " reçu" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "")
            Case pain_002_001_03.TransactionGroupStatus3Code.RJCT
                ret = strType & " rejeté" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "")

        End Select
        ' A code with no case returns only its enum name, and a translated code gets its name
        ' appended in parentheses. For a value that is not defined in the enum, Enum.GetName
        ' returns Nothing, so the function returns Nothing.
        If ret Is Nothing Then
            ret = System.Enum.GetName(GetType(pain_002_001_03.TransactionGroupStatus3Code), cd)
        Else
            ret = ret & " (" & System.Enum.GetName(GetType(pain_002_001_03.TransactionGroupStatus3Code), cd) & ")"
        End If
        Return ret
    End Function
    ''' <summary>
    ''' Uses the same wording, agreement rules and fallback as the pain_002_001_03 group status
    ''' overload, applied to the pain_002_001_02 enumeration.
    ''' </summary>
    Public Function TransactionGroupCodeToString(ByVal cd As pain_002_001_02.TransactionGroupStatus1Code, Optional ByVal strType As String = "Ordre", Optional ByVal blnFeminin As Boolean = False, Optional ByVal blnPluriel As Boolean = False) As String
        Dim ret As String = Nothing
        Select Case cd
            Case pain_002_001_02.TransactionGroupStatus1Code.ACCP
                ret = strType & " exécutable" & If(blnPluriel, "s", "")
            Case pain_002_001_02.TransactionGroupStatus1Code.ACTC
                ret = strType & " en cours d'exécution"
            Case pain_002_001_02.TransactionGroupStatus1Code.ACTV
                ret = strType & " validé" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "") & " techniquement"
            Case pain_002_001_02.TransactionGroupStatus1Code.ACWC
                ret = strType & " accepté" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "") & " avec modifications"
            Case pain_002_001_02.TransactionGroupStatus1Code.PART
                ret = strType & " partiellement accepté" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "") & ""

            Case pain_002_001_02.TransactionGroupStatus1Code.PDNG
                ret = strType & " en attente" & If(blnPluriel, "s", "") & "/suspens"
            Case pain_002_001_02.TransactionGroupStatus1Code.RCVD
                ret = strType & " reçu" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "")
            Case pain_002_001_02.TransactionGroupStatus1Code.RJCT
                ret = strType & " rejeté" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "")

        End Select
        If ret Is Nothing Then
            ret = System.Enum.GetName(GetType(pain_002_001_02.TransactionGroupStatus1Code), cd)
        Else
            ret = ret & " (" & System.Enum.GetName(GetType(pain_002_001_02.TransactionGroupStatus1Code), cd) & ")"
        End If
        Return ret
    End Function
    ''' <summary>
    ''' Maps each reject reason to a fixed French sentence that does not depend on strType or the
    ''' agreement flags. For example, AM04 gives "Fond insuffisant (AM04)".
    ''' </summary>
    Public Function TransactionGroupCodeToString(ByVal cd As pain_002_001_02.TransactionRejectReason2Code, Optional ByVal strType As String = "Ordre", Optional ByVal blnFeminin As Boolean = False, Optional ByVal blnPluriel As Boolean = False) As String
        Dim ret As String = Nothing
        Select Case cd
            Case pain_002_001_02.TransactionRejectReason2Code.AG01
                ret = "Code libre"
            Case pain_002_001_02.TransactionRejectReason2Code.AC01
                ret = "Numéro de compte invalide ou absent"
            Case pain_002_001_02.TransactionRejectReason2Code.AC04
                ret = "Compte fermé"
            Case pain_002_001_02.TransactionRejectReason2Code.AC06
                ret = "Compte bloqué"
            Case pain_002_001_02.TransactionRejectReason2Code.AM01
                ret = "Le montant est à zéro"
            Case pain_002_001_02.TransactionRejectReason2Code.AM02
                ret = "Montant supérieur au maximum autorisé"
            Case pain_002_001_02.TransactionRejectReason2Code.AM03
                ret = "Montant dans une devise non valide"
            Case pain_002_001_02.TransactionRejectReason2Code.AM04
                ret = "Fond insuffisant"
            Case pain_002_001_02.TransactionRejectReason2Code.AM05
                ret = "Dupplication"
            Case pain_002_001_02.TransactionRejectReason2Code.AM06
                ret = "Montant inférieur au minium autorisé"
            Case pain_002_001_02.TransactionRejectReason2Code.AM09
                ret = "Montant des fonds disponibles pour ce type de transaction insuffisant"
            Case pain_002_001_02.TransactionRejectReason2Code.BE01
                ret = "Les informations du débiteur ne correspondent pas au numéro de compte"
            Case pain_002_001_02.TransactionRejectReason2Code.BE04
                ret = "L'adresse du créditeur est requise"
            Case pain_002_001_02.TransactionRejectReason2Code.BE05
                ret = "L'établissement émetteur n'est pas reconnu par le destinataire"
            Case pain_002_001_02.TransactionRejectReason2Code.BE06
                ret = "Opération interdite sur ce type de compte"
            Case pain_002_001_02.TransactionRejectReason2Code.BE07
                ret = "Le code dopération bancaire n'est pas valide selon le destinataire"
            Case pain_002_001_02.TransactionRejectReason2Code.DT01
                ret = "La date d'exécution est absente ou invalide"
            Case pain_002_001_02.TransactionRejectReason2Code.DT04
                ret = "La référence de la transacton n'est pas unique dans le message"
            Case pain_002_001_02.TransactionRejectReason2Code.FF01
                ret = "L'identifiant bancaire a un format incorrect"
            Case pain_002_001_02.TransactionRejectReason2Code.MD07
                ret = "Le message, les informations de paiement ou la transaction ont été reçues après la date de prise en compte convenue"
            Case pain_002_001_02.TransactionRejectReason2Code.MS02
                ret = "Banque de correspondance impossible"
            Case pain_002_001_02.TransactionRejectReason2Code.MS03
                ret = "Des informations complémentaires sur la balance de paiement sont requises"
            Case pain_002_001_02.TransactionRejectReason2Code.NARR
                ret = "La raison n'a pas été spécifiée par l'agent"
            Case pain_002_001_02.TransactionRejectReason2Code.NOAS
                ret = "La raison n'a pas été spécifiée par le destinataire finale"
            Case pain_002_001_02.TransactionRejectReason2Code.RC01
                ret = "Le destinataire finale n'est pas ou plus connu de l'établissement bancaire finale"
            Case pain_002_001_02.TransactionRejectReason2Code.RC06
                ret = "L'adresse du débiteur est absente ou incorrecte"
            Case pain_002_001_02.TransactionRejectReason2Code.RR01
                ret = "Le montant reçu n'est pas celui convenu ou attendu"
            Case pain_002_001_02.TransactionRejectReason2Code.RR02
                ret = "La somme de controle n'est pas égale à la somme totale des montants spécifiées"
            Case pain_002_001_02.TransactionRejectReason2Code.RR03
                ret = "Pas de mandat"
            Case pain_002_001_02.TransactionRejectReason2Code.RR04
                ret = "Les informations de mandats nécessaires sont absentes"
            Case pain_002_001_02.TransactionRejectReason2Code.SL01
                ' SL01 and TM01 set Nothing, so they reach the fallback below and show only the
                ' code name, for example "TM01".
                ret = Nothing
            Case pain_002_001_02.TransactionRejectReason2Code.TM01
                ret = Nothing
            Case pain_002_001_02.TransactionRejectReason2Code.CUST
                ret = "Retour des fonds exigé par le destinataire finale"
            Case pain_002_001_02.TransactionRejectReason2Code.MD06
                ret = "Le destinataire finale est mort"
            Case pain_002_001_02.TransactionRejectReason2Code.SEAL
                ret = "Le scellement de la transaction a échoué"
        End Select
        ' Same fallback as the other overloads: the bare name when there is no sentence, otherwise
        ' the sentence followed by "(code)".
        If ret Is Nothing Then
            ret = System.Enum.GetName(GetType(pain_002_001_02.TransactionRejectReason2Code), cd)
        Else
            ret = ret & " (" & System.Enum.GetName(GetType(pain_002_001_02.TransactionRejectReason2Code), cd) & ")"
        End If
        Return ret
    End Function
    ''' <summary>
    ''' Handles the individual transaction status. Only ACCP, ACTC, ACTV, ACWC, PDNG and RJCT are
    ''' translated; any other code of this enum returns just its name.
    ''' </summary>
    Public Function TransactionGroupCodeToString(ByVal cd As pain_002_001_03.TransactionIndividualStatus3Code, Optional ByVal strType As String = "Ordre", Optional ByVal blnFeminin As Boolean = False, Optional ByVal blnPluriel As Boolean = False) As String
        Dim ret As String = Nothing
        Select Case cd
            Case pain_002_001_03.TransactionIndividualStatus3Code.ACCP
                ret = strType & " exécutable" & If(blnPluriel, "s", "")
            Case pain_002_001_03.TransactionIndividualStatus3Code.ACTC
                ret = strType & " en cours d'exécution"
            Case pain_002_001_03.TransactionIndividualStatus3Code.ACTV
                ret = strType & " validé" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "") & " techniquement"
            Case pain_002_001_03.TransactionIndividualStatus3Code.ACWC
                ret = strType & " accepté" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "") & " avec modifications"
            Case pain_002_001_03.TransactionIndividualStatus3Code.PDNG
                ret = strType & " en attente" & If(blnPluriel, "s", "") & "/suspens"
            Case pain_002_001_03.TransactionIndividualStatus3Code.RJCT
                ret = strType & " rejeté" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "")

        End Select
        If ret Is Nothing Then
            ret = System.Enum.GetName(GetType(pain_002_001_03.TransactionIndividualStatus3Code), cd)
        Else
            ret = ret & " (" & System.Enum.GetName(GetType(pain_002_001_03.TransactionIndividualStatus3Code), cd) & ")"
        End If
        Return ret
    End Function
    ''' <summary>
    ''' Traduit le code transacionGroupeStatus en chaine de caractère
    ''' </summary>
    Public Function TxGroupCodeToString(ByVal cd As pain_002_001_03.TransactionIndividualStatus3Code) As String
        ' Unlike the overload with the same parameter type, this one uses fixed capitalised labels
        ' with no strType and no agreement. For example, RJCT gives "Rejeté (RJCT)".
        Dim ret As String = Nothing
        Select Case cd
            Case pain_002_001_03.TransactionIndividualStatus3Code.ACCP
                ret = "Exécutable"
            Case pain_002_001_03.TransactionIndividualStatus3Code.ACTC
                ret = "En cours d'exécution"
            Case pain_002_001_03.TransactionIndividualStatus3Code.ACTV
                ret = "Validé techniquement"
            Case pain_002_001_03.TransactionIndividualStatus3Code.ACWC
                ret = "Accepté  avec modifications"
            Case pain_002_001_03.TransactionIndividualStatus3Code.PDNG
                ret = "en attente/suspens"
            Case pain_002_001_03.TransactionIndividualStatus3Code.RJCT
                ret = "Rejeté"
        End Select
        ' Uses the same name fallback and parenthesised suffix as the TransactionGroupCodeToString
        ' overloads.
        If ret Is Nothing Then
            ret = System.Enum.GetName(GetType(pain_002_001_03.TransactionIndividualStatus3Code), cd)
        Else
            ret = ret & " (" & System.Enum.GetName(GetType(pain_002_001_03.TransactionIndividualStatus3Code), cd) & ")"
        End If
        Return ret
    End Function
#End Region

#Region "Determination des types de fichier"
    ''' <summary>
    ''' Matches by substring on the lower-cased name, checking pain.001.001.03, then
    ''' pain.001.001.02, then pain.008.001.02. Within each, the ict, xct or sbb marker refines the
    ''' label. An unmatched name returns an empty string, and a Nothing MsgNm throws a
    ''' NullReferenceException at ToLower.
    ''' </summary>
    Public Function getTypeFichierByMsgNm(ByVal MsgNm As String) As String
        ' InStr returns the 1-based position, or 0 when the text is absent, and the result is
        ' converted to Boolean. For example, "PAIN.001.001.03 ICT" matches here and then at the
        ' next test, giving "Virement SEPA v4 de trésorerie".
        If InStr(MsgNm.ToLower, "pain.001.001.03") Then
            ' "ict" is tested before "xct", so a name containing both gets the trésorerie label.
            If InStr(MsgNm.ToLower, "ict") Then
                Return "Virement SEPA v4 de trésorerie"
            ElseIf InStr(MsgNm.ToLower, "xct") Then
                Return "Virement international(XML)"
            Else
                Return "Virement SEPA v4"
            End If
        ElseIf InStr(MsgNm.ToLower, "pain.001.001.02") Then
            If InStr(MsgNm.ToLower, "ict") Then
                Return "Virement SEPA de trésorerie"
            Else
                Return "Virement SEPA"
            End If
        ElseIf InStr(MsgNm.ToLower, "pain.008.001.02") Then
            If InStr(MsgNm.ToLower, "sbb") Then
                Return "Prélèvement SEPA Inter-Entreprises"
            Else
                Return "Prélèvement SEPA"
            End If
        End If
        Return ""
    End Function
#End Region
    ''' <summary>
    ''' Remplir en fonction du BIC la banque
    ''' </summary>
    Private Sub FillHeader()
        ' ret holds the BIC found in the group header, or an empty string.
        Dim ret As String
        Dim Crypt As String
        ' doc213 has priority here as well, matching the detail band handler.
        If Not (doc213 Is Nothing) Then
            ' Only the doc213 branch sets lblDate: the current local time as day/month/year
            ' hour:minute, followed by the message identifier.
            Me.lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm") & " MsgId: " & doc213.CstmrPmtStsRpt.GrpHdr.MsgId
            Me.lblDateEmission_Value.Text = doc213.CstmrPmtStsRpt.GrpHdr.CreDtTm.ToShortDateString
            ' The empty default leaves the BIC blank when any level of the path is missing, and it
            ' lets the Replace call and the hide rules below run without a Nothing value.
            ret = ""
            ' Each level of InitgPty.Id.OrgId.BICOrBEI is checked for Nothing before the next
            ' level is read.
            If doc213.CstmrPmtStsRpt.GrpHdr.InitgPty IsNot Nothing Then
                If doc213.CstmrPmtStsRpt.GrpHdr.InitgPty.Id IsNot Nothing Then
                    If doc213.CstmrPmtStsRpt.GrpHdr.InitgPty.Id.OrgId IsNot Nothing Then
                        If doc213.CstmrPmtStsRpt.GrpHdr.InitgPty.Id.OrgId.BICOrBEI IsNot Nothing Then
                            ret = doc213.CstmrPmtStsRpt.GrpHdr.InitgPty.Id.OrgId.BICOrBEI
                        End If
                    End If
                End If
            End If
            Me.lblBic_Value.Text = ret

            ' The BIC, with "XXX" removed, is encrypted and compared against both code columns of
            ' the SWIFT table, and the InstitutionName found is decrypted for display. Single
            ' quotes in the encrypted text are doubled so they cannot end the quoted literal in
            ' the filter.
            Crypt = TurboDLL.General.Crypter(ret.Replace("XXX", ""))
            Me.lblBanque_Value.Text = TurboDLL.General.DeCrypter(CStr(BaseDeDonnees.RecupererDonneeChamp(BaseDeDonnees.ListeBDD.SWIFT_BICPlusIBAN, "BANQUE", "InstitutionName", "IbanBicCode = '" & Replace(Crypt, "'", "''") & "' OR UniqueBicCode = '" & Replace(Crypt, "'", "''") & "'")))
            ' When no bank name is found, both labels are cleared and hidden, so the header shows
            ' no empty "Banque :" row.
            If String.IsNullOrEmpty(Me.lblBanque_Value.Text) Then
                Me.lblBanque_Value.Visible = False
                Me.lblBanque.Visible = False
                Me.lblBanque_Value.Text = String.Empty
                Me.lblBanque.Text = String.Empty
            Else
                Me.lblBanque.Text = "Banque :"
                Me.lblBanque_Value.Visible = True
                Me.lblBanque.Visible = True
            End If

            ' Same rule for the BIC: with no code, the caption and value are cleared and hidden.
            ' Otherwise the caption text is set and both labels are shown.
            If String.IsNullOrEmpty(Me.lblBic_Value.Text) Then
                Me.lblBic_Value.Text = String.Empty
                Me.lblBic.Text = String.Empty
                Me.lblBic.Visible = False
                Me.lblBic_Value.Visible = False
            Else
                Me.lblBic.Text = "Code BIC :"
                Me.lblBic.Visible = True
                Me.lblBic_Value.Visible = True
            End If
        ElseIf Not (doc212 Is Nothing) Then
            ' This doc212 branch reads the BIC path without intermediate checks, and it sets
            ' neither lblDate nor the visibility of the bank and BIC labels.
            Me.lblDateEmission_Value.Text = doc212.pain_002_001_02.GrpHdr.CreDtTm.ToShortDateString
            Me.lblBic_Value.Text = doc212.pain_002_001_02.GrpHdr.InitgPty.Id.OrgId.BIC
            ' With a BIC, the bank name is looked up in the same way as for doc213. Without one,
            ' the initiating party's name is shown in lblBanque_Value instead.
            If Not (TurboDLL.General.IsEmpty(doc212.pain_002_001_02.GrpHdr.InitgPty.Id.OrgId.BIC)) Then
                Crypt = TurboDLL.General.Crypter(doc212.pain_002_001_02.GrpHdr.InitgPty.Id.OrgId.BIC.Replace("XXX", ""))
                Me.lblBanque_Value.Text = TurboDLL.General.DeCrypter(CStr(BaseDeDonnees.RecupererDonneeChamp(BaseDeDonnees.ListeBDD.SWIFT_BICPlusIBAN, "BANQUE", "InstitutionName", "IbanBicCode = '" & Replace(Crypt, "'", "''") & "' OR UniqueBicCode = '" & Replace(Crypt, "'", "''") & "'")))
            Else
                Me.lblBanque_Value.Text = doc212.pain_002_001_02.GrpHdr.InitgPty.Nm
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shows or hides the whole GroupHeaderInfos band in one step.
    ''' </summary>
    Private Sub AfficherHeaders(ByVal blnAfficher As Boolean)
        Me.GroupHeaderInfos.Visible = blnAfficher
    End Sub

    Private Sub DetailTransactions_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
    End Sub
End Class

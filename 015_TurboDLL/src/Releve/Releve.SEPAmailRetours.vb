Imports System.Xml

Partial Public Module Releve

    ''' <summary>
    ''' The state of a payment request (DEMANDE_REGLEMENT.ETAT_DRE) that a status of a SEPA status
    ''' report gives: accepted (ACCP, ACSC, ACSP, ACTC, ACTV), accepted in part (ACWC, PART),
    ''' refused (RJCT), waiting (PDNG, RCVD).
    ''' </summary>
    Friend Function EtatDemandeReglement(ByVal strStatut As String) As String
        Select Case TransformeCStr(strStatut).ToUpperInvariant()
            Case "ACCP", "ACSC", "ACSP", "ACTC", "ACTV" : Return "ACCEPTE"
            Case "ACWC", "PART" : Return "ACCEPTE_PARTIEL"
            Case "RJCT" : Return "REFUSE"
            Case Else : Return "EN_ATTENTE"
        End Select
    End Function

    ''' <summary>The reasons of a status, joined.</summary>
    Private Function Motifs(ByVal raisons As IEnumerable) As String
        Dim lst As New List(Of String)
        If raisons Is Nothing Then Return ""
        For Each r As pain_002_001_03.StatusReasonInformation8 In raisons
            If r Is Nothing Then Continue For
            If r.Rsn IsNot Nothing AndAlso Not IsEmpty(If(r.Rsn.Cd, r.Rsn.Prtry)) Then lst.Add(TransformeCStr(If(r.Rsn.Cd, r.Rsn.Prtry)))
            If r.AddtlInfCollection IsNot Nothing Then
                For Each strInfo As Object In r.AddtlInfCollection
                    If Not IsEmpty(strInfo) Then lst.Add(TransformeCStr(strInfo))
                Next
            End If
        Next
        Return String.Join(" ", lst)
    End Function

    ''' <summary>
    ''' Gives the requests their new state (all those of the batch of the request found when the
    ''' return concerns the batch): ETAT_DRE, DATE_LAST_ETAT, DATE_ACCEPTE when accepted, and the
    ''' comment of the return. The number of requests written.
    ''' </summary>
    Private Function MettreAJourDemandes(ByVal drv As DataRowView, ByVal blnToutLaRemise As Boolean, ByVal strEtat As String, ByVal strCommentaire As String, Optional ByVal dtEtat As Date = Nothing) As Integer
        If drv Is Nothing Then Return 0
        If dtEtat = Nothing Then dtEtat = Now
        Dim bdd As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD
        ' The parameters go in the order the statement names them (the OleDb ones are positional).
        Dim blnAcceptee As Boolean = strEtat = "ACCEPTE" OrElse strEtat = "ACCEPTE_PARTIEL"
        Dim strCle As String = If(blnAcceptee, "@P5", "@P4")
        Dim strCondition As String = If(blnToutLaRemise AndAlso Not IsDBNull(drv("REDRE_NUM")), "REDRE_NUM = ", "DRE_NUM = ") & strCle
        Dim objCle As Object = If(blnToutLaRemise AndAlso Not IsDBNull(drv("REDRE_NUM")), drv("REDRE_NUM"), drv("DRE_NUM"))
        Dim intLignes As Integer = BaseDeDonnees.ExecuterRequete("UPDATE DEMANDE_REGLEMENT SET ETAT_DRE = @P1, DATE_LAST_ETAT = @P2, DRE_COMMENTAIRE = @P3" & If(blnAcceptee, ", DATE_ACCEPTE = @P4", "") & " WHERE " & strCondition,
                                                                 bdd, False, Nothing, True, -1, If(blnAcceptee, ParametresReleve(strEtat, dtEtat, strCommentaire, dtEtat, objCle), ParametresReleve(strEtat, dtEtat, strCommentaire, objCle)))
        BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.SMR_DEMANDE_REGLEMENT)
        Return Math.Max(intLignes, 0)
    End Function

    ''' <summary>
    ''' Integrates a SEPAmail payment activation report (P14): the request it reports on (by the
    ''' original message id of its status report) takes the state that the report gives; the file
    ''' is recorded as integrated. intCompteur counts the requests updated, strResultat gets a line.
    ''' False when the report can't be read or its request isn't found.
    ''' </summary>
    Public Function RelevesIntegrationSMR_P14(ByVal msv As smr.Missive, ByRef intCompteur As Integer, ByRef strResultat As String, ByVal strFichier As String, Optional ByVal objFichier As SEPAMAIL.SEPAMAIL_Fichier = Nothing) As Boolean
        Dim rapport As pain_002_001_03.CustomerPaymentStatusReportV03 = Nothing
        Try
            rapport = msv.sepamail_missive_001.MsvBdy.sepamail_message_001.MsgBdy.PaymentActivationReport.sepamail_message_payment_activation_report_001.RepCompl.Report
        Catch
        End Try
        If rapport Is Nothing OrElse rapport.OrgnlGrpInfAndSts Is Nothing Then
            strResultat &= Path.GetFileName(strFichier) & " : report illisible" & vbCrLf
            Return False
        End If
        Dim typeRetour As SEPAmailRUBIS.enumTypeSMRACK
        Dim drv As DataRowView = SEPAmailRUBIS.SMRGetDemandeReglementFromMissiveId(rapport.OrgnlGrpInfAndSts.OrgnlMsgId, typeRetour)
        If drv Is Nothing Then
            strResultat &= Path.GetFileName(strFichier) & " : demande de règlement " & rapport.OrgnlGrpInfAndSts.OrgnlMsgId & " non trouvée" & vbCrLf
            Return False
        End If
        Dim strStatut As String = rapport.OrgnlGrpInfAndSts.GrpSts.ToString()
        Dim strMotif As String = Motifs(rapport.OrgnlGrpInfAndSts.StsRsnInfCollection)
        If rapport.OrgnlPmtInfAndStsCollection IsNot Nothing Then
            For Each info As pain_002_001_03.OriginalPaymentInformation1 In rapport.OrgnlPmtInfAndStsCollection
                If info Is Nothing OrElse info.TxInfAndStsCollection Is Nothing Then Continue For
                For Each tx As pain_002_001_03.PaymentTransactionInformation25 In info.TxInfAndStsCollection
                    If tx Is Nothing Then Continue For
                    strStatut = tx.TxSts.ToString()
                    If IsEmpty(strMotif) Then strMotif = Motifs(tx.StsRsnInfCollection)
                Next
            Next
        End If
        Dim strEtat As String = EtatDemandeReglement(strStatut)
        intCompteur += MettreAJourDemandes(drv, typeRetour = SEPAmailRUBIS.enumTypeSMRACK.SMR_DEMANDES_REGLEMENT_MULTIPLES, strEtat, strMotif)
        strResultat &= Path.GetFileName(strFichier) & " : demande de règlement " & TransformeCStr(drv("DRE_REF_ID")) & " " & strEtat.ToLowerInvariant() & If(IsEmpty(strMotif), "", " (" & strMotif & ")") & vbCrLf
        AjoutIntegrationFichier(strFichier)
        Return True
    End Function

    ''' <summary>
    ''' Integrates the acknowledgement of a missive: a negative one (a status other than ACK) puts
    ''' its requests in technical error with its description; a positive one records the date. The
    ''' file is recorded as integrated; intCompteur counts the acknowledgements taken. False when the
    ''' missive is empty or its request isn't found.
    ''' </summary>
    Public Function RelevesIntegrationSMR_ACK(ByVal objFichier As SEPAMAIL.SEPAMAIL_Fichier, ByVal msv As smr.Missive, ByRef intCompteur As Integer, ByRef strResultat As String, ByVal strFichier As String) As Boolean
        If msv Is Nothing OrElse msv.sepamail_missive_001 Is Nothing Then Return False
        Dim acquittement As smr.MissiveAcquittement = msv.sepamail_missive_001.MsvAcq
        Dim typeRetour As SEPAmailRUBIS.enumTypeSMRACK
        Dim drv As DataRowView = SEPAmailRUBIS.SMRGetDemandeReglementFromMissiveId(msv.sepamail_missive_001.MsvId, typeRetour)
        If drv Is Nothing Then
            strResultat &= Path.GetFileName(strFichier) & " : acquittement de " & msv.sepamail_missive_001.MsvId & " sans demande de règlement" & vbCrLf
            Return False
        End If
        Dim strStatut As String = If(acquittement Is Nothing, "ACK", TransformeCStr(acquittement.AcqSta).ToUpperInvariant())
        If strStatut = "ACK" Then
            MettreAJourDemandes(drv, True, TransformeCStr(drv("ETAT_DRE"), False, True), TransformeCStr(drv("DRE_COMMENTAIRE")))
        Else
            MettreAJourDemandes(drv, True, "ERREUR_TECHNIQUE", If(acquittement Is Nothing, "", TransformeCStr(acquittement.AcqDes)))
        End If
        intCompteur += 1
        strResultat &= Path.GetFileName(strFichier) & " : acquittement " & strStatut & " de la demande de règlement " & TransformeCStr(drv("DRE_REF_ID")) & vbCrLf
        AjoutIntegrationFichier(strFichier)
        Return True
    End Function

    ''' <summary>
    ''' Integrates a payment status report of SEPAmail requests (PSR, pain.002): the requests of
    ''' its original message (a batch sent through EBICS, else a missive) take its state, each
    ''' request its transaction's (by its reference, OrgnlEndToEndId) when the report gives
    ''' transactions. A line of the report for each request; the file is recorded as integrated.
    ''' </summary>
    Public Sub RelevesIntegrationSMR_PSR(ByVal strFichier As String, ByVal doc As pain_002_001_03.Document, ByVal lstRapport As List(Of String))
        If doc Is Nothing OrElse doc.CstmrPmtStsRpt Is Nothing OrElse doc.CstmrPmtStsRpt.OrgnlGrpInfAndSts Is Nothing Then Return
        Dim rapport As pain_002_001_03.CustomerPaymentStatusReportV03 = doc.CstmrPmtStsRpt
        Dim strMsgId As String = rapport.OrgnlGrpInfAndSts.OrgnlMsgId
        Dim typeRetour As SEPAmailRUBIS.enumTypeSMRACK
        Dim drv As DataRowView = SEPAmailRUBIS.SMRGetDemandeReglementFromOrderIDEBICS(strMsgId, typeRetour)
        If drv Is Nothing Then drv = SEPAmailRUBIS.SMRGetDemandeReglementFromMissiveId(strMsgId, typeRetour)
        Dim strNom As String = Path.GetFileName(strFichier)
        If drv Is Nothing Then
            If lstRapport IsNot Nothing Then lstRapport.Add(strNom & ";PSR;;;;;0;Demande de règlement " & strMsgId & " non trouvée")
            Return
        End If
        Dim strEtatGroupe As String = EtatDemandeReglement(rapport.OrgnlGrpInfAndSts.GrpSts.ToString())
        Dim strMotifGroupe As String = Motifs(rapport.OrgnlGrpInfAndSts.StsRsnInfCollection)
        Dim demandes As DataRowView() = If(IsDBNull(drv("REDRE_NUM")), {drv}, BaseDeDonnees.RecupererDonneesBaseMemoire(New Object() {drv("REDRE_NUM")}, New String() {"REDRE_NUM"}, BaseDeDonnees.ListeBDDMemoire.SMR_DEMANDE_REGLEMENT))
        Dim etatsTransactions As New Dictionary(Of String, String())(StringComparer.OrdinalIgnoreCase)
        If rapport.OrgnlPmtInfAndStsCollection IsNot Nothing Then
            For Each info As pain_002_001_03.OriginalPaymentInformation1 In rapport.OrgnlPmtInfAndStsCollection
                If info Is Nothing OrElse info.TxInfAndStsCollection Is Nothing Then Continue For
                For Each tx As pain_002_001_03.PaymentTransactionInformation25 In info.TxInfAndStsCollection
                    If tx IsNot Nothing AndAlso Not IsEmpty(tx.OrgnlEndToEndId) Then etatsTransactions(tx.OrgnlEndToEndId.Trim()) = {EtatDemandeReglement(tx.TxSts.ToString()), Motifs(tx.StsRsnInfCollection)}
                Next
            Next
        End If
        For Each demande As DataRowView In demandes.ToList()
            Dim etat As String() = Nothing
            If Not etatsTransactions.TryGetValue(TransformeCStr(demande("DRE_REF_ID")), etat) Then etat = {strEtatGroupe, strMotifGroupe}
            Dim intLignes As Integer = MettreAJourDemandes(demande, False, etat(0), etat(1))
            If lstRapport IsNot Nothing Then lstRapport.Add(String.Join(";", strNom, "PSR", TransformeCStr(demande("DRE_RS")), TransformeCStr(demande("DRE_QXBAN")), "", "", CStr(If(intLignes > 0, 1, 0)), etat(0) & If(IsEmpty(etat(1)), "", " (" & etat(1) & ")")))
        Next
        AjoutIntegrationFichier(strFichier)
    End Sub

    ''' <summary>
    ''' Integrates a notification of credit transfers received (camt.054): each transfer received
    ''' (bank transaction code 05) whose end-to-end reference is that of a payment request
    ''' (DRE_REF_ID) pays it (PAYE, DATE_PAYE its booking date, MONTANT_PAYE its amount).
    ''' TableCAMT054 gets the transfers read, lstRapport a line for each, intCompteurNbOpe counts
    ''' the requests paid and strNbLigneFichier the transfers read. The file is recorded as
    ''' integrated.
    ''' </summary>
    Public Sub RelevesIntegrationCAMT054(ByVal strFichier As String, ByVal doc As Object, ByRef strNbLigneFichier As String, ByRef TableCAMT054 As DataView, ByVal lstRapport As List(Of String), ByRef intCompteurNbOpe As Integer)
        Dim dt As New DataTable("CAMT054")
        dt.Columns.Add("REFERENCE", GetType(String))
        dt.Columns.Add("NOM", GetType(String))
        dt.Columns.Add("IBAN", GetType(String))
        dt.Columns.Add("MONTANT", GetType(Decimal))
        dt.Columns.Add("DATE_OPERATION", GetType(Date))
        dt.Columns.Add("DEMANDE_TROUVEE", GetType(Boolean))
        Dim strNom As String = Path.GetFileName(strFichier)
        Dim xml As New XmlDocument With {.XmlResolver = Nothing}
        xml.Load(strFichier)
        Dim intLus As Integer = 0
        For Each ntry As XmlNode In xml.GetElementsByTagName("Ntry", "*")
            Dim strCode As String = BankTransactionCodeToCodeCfonb(TexteXml(ntry, "BkTxCd/Prtry/Cd"), TexteXml(ntry, "BkTxCd/Domn/Cd"), TexteXml(ntry, "BkTxCd/Domn/Fmly/Cd"), TexteXml(ntry, "BkTxCd/Domn/Fmly/SubFmlyCd"), False, False, False)
            If strCode <> "05" Then Continue For
            Dim dtOperation As Date
            If Not Date.TryParse(If(TexteXml(ntry, "BookgDt/Dt") <> "", TexteXml(ntry, "BookgDt/Dt"), TexteXml(ntry, "BookgDt/DtTm")), CultureInfo.InvariantCulture, DateTimeStyles.None, dtOperation) Then dtOperation = Today
            For Each tx As XmlNode In ntry.SelectNodes(".//*[local-name()='TxDtls']")
                intLus += 1
                Dim strReference As String = TexteXml(tx, "Refs/EndToEndId")
                Dim decMontant As Decimal
                If Not Decimal.TryParse(TexteXml(tx, "AmtDtls/TxAmt/Amt"), NumberStyles.Number, CultureInfo.InvariantCulture, decMontant) Then Decimal.TryParse(TexteXml(ntry, "Amt"), NumberStyles.Number, CultureInfo.InvariantCulture, decMontant)
                Dim strNomDebiteur As String = TexteXml(tx, "RltdPties/Dbtr/Nm")
                Dim strIban As String = TexteXml(tx, "RltdPties/DbtrAcct/Id/IBAN")
                Dim demandes As DataRowView() = If(IsEmpty(strReference), New DataRowView() {}, BaseDeDonnees.RecupererDonneesBaseMemoire(New Object() {strReference}, New String() {"DRE_REF_ID"}, BaseDeDonnees.ListeBDDMemoire.SMR_DEMANDE_REGLEMENT))
                Dim blnPaye As Boolean = False
                If demandes.Length > 0 Then
                    blnPaye = BaseDeDonnees.ExecuterRequete("UPDATE DEMANDE_REGLEMENT SET ETAT_DRE = 'PAYE', PAYE = True, DATE_PAYE = @P1, MONTANT_PAYE = @P2, DATE_LAST_ETAT = @P3 WHERE DRE_NUM = @P4", AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, False, Nothing, True, -1,
                                                            ParametresReleve(dtOperation, decMontant, Now, demandes(0)("DRE_NUM"))) > 0
                    If blnPaye Then intCompteurNbOpe += 1
                End If
                dt.Rows.Add(strReference, strNomDebiteur, strIban, decMontant, dtOperation, demandes.Length > 0)
                If lstRapport IsNot Nothing Then lstRapport.Add(String.Join(";", strNom, "Virement reçu", If(demandes.Length > 0, TransformeCStr(demandes(0)("DRE_RS")), ""), If(demandes.Length > 0, TransformeCStr(demandes(0)("DRE_QXBAN")), ""), strNomDebiteur, strIban, CStr(If(blnPaye, 1, 0)),
                                                                If(demandes.Length > 0, "Demande de règlement " & strReference & " payée", "Aucune demande de règlement pour la référence " & strReference)))
            Next
        Next
        BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.SMR_DEMANDE_REGLEMENT)
        strNbLigneFichier = CStr(intLus)
        TableCAMT054 = New DataView(dt)
        AjoutIntegrationFichier(strFichier)
    End Sub

    ''' <summary>The text of the element at a path of local names under a node; "" when absent.</summary>
    Private Function TexteXml(ByVal parent As XmlNode, ByVal strChemin As String) As String
        Dim courant As XmlNode = parent
        For Each strNom As String In strChemin.Split("/"c)
            If courant Is Nothing Then Return ""
            courant = courant.ChildNodes.Cast(Of XmlNode)().FirstOrDefault(Function(n) n.NodeType = XmlNodeType.Element AndAlso n.LocalName = strNom)
        Next
        Return If(courant Is Nothing, "", courant.InnerText.Trim())
    End Function

End Module

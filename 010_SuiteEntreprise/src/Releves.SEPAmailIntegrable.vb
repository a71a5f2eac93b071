Partial Module Releves

    ''' <summary>
    ''' Whether a SEPAmail return can be integrated, as the analysis of the returns shows it
    ''' (INTEGRABLE): each activation report (P14) of the file must find the payment request that
    ''' it reports on, each acknowledgement (ACK) the request of its missive, and a payment status
    ''' report (PSR) the request of its original message (a batch sent through EBICS, else a
    ''' missive). A return whose request is missing is left in the folder, neither integrated nor
    ''' archived. Other kinds, or a file that can't be read, are not integrable here.
    ''' </summary>
    Public Function isSMRFichierIntegrable(ByVal strCheminFichier As String, ByVal objFichier As Object, ByVal typeRetour As EnumTypeRetourSEPAmail) As Boolean
        Try
            Select Case typeRetour
                Case EnumTypeRetourSEPAmail.P14, EnumTypeRetourSEPAmail.ACK
                    Dim doc As TurboDLL.SEPAMAIL.SEPAMAIL_Fichier = TryCast(objFichier, TurboDLL.SEPAMAIL.SEPAMAIL_Fichier)
                    If doc Is Nothing OrElse doc.MsvCollection Is Nothing OrElse doc.MsvCollection.Count = 0 Then Return False
                    For Each msv As TurboDLL.smr.Missive In doc.MsvCollection
                        If typeRetour = EnumTypeRetourSEPAmail.P14 Then
                            If TurboDLL.General.IsEmpty(SEPAmailModule.SMRGetDRENumFromMissiveP14(msv)) Then Return False
                        Else
                            Dim typeDemande As TurboDLL.SEPAmailRUBIS.enumTypeSMRACK = TurboDLL.SEPAmailRUBIS.enumTypeSMRACK.Indetermine
                            Dim drv As DataRowView = TurboDLL.SEPAmailRUBIS.SMRGetDemandeReglementFromMissiveId(TurboDLL.General.TransformeCStr(msv.sepamail_missive_001.MsvId), typeDemande)
                            If drv Is Nothing OrElse typeDemande = TurboDLL.SEPAmailRUBIS.enumTypeSMRACK.SMR_PAS_DE_DEMANDE_REGLEMENT_ASSOCIEE Then Return False
                        End If
                    Next
                    Return True
                Case EnumTypeRetourSEPAmail.PSR
                    Dim doc As TurboDLL.pain_002_001_03.Document = TryCast(objFichier, TurboDLL.pain_002_001_03.Document)
                    If doc Is Nothing OrElse doc.CstmrPmtStsRpt Is Nothing OrElse doc.CstmrPmtStsRpt.OrgnlGrpInfAndSts Is Nothing Then Return False
                    Dim strMsgId As String = TurboDLL.General.TransformeCStr(doc.CstmrPmtStsRpt.OrgnlGrpInfAndSts.OrgnlMsgId)
                    If TurboDLL.General.IsEmpty(strMsgId) Then Return False
                    Return TurboDLL.SEPAmailRUBIS.SMRGetDemandeReglementFromOrderIDEBICS(strMsgId) IsNot Nothing OrElse
                           TurboDLL.SEPAmailRUBIS.SMRGetDemandeReglementFromMissiveId(strMsgId) IsNot Nothing
                Case Else
                    Return False
            End Select
        Catch ex As Exception
            TurboDLL.General.AddErreurSev2ToLog("Retour SEPAmail illisible (" & strCheminFichier & ") : " & ex.Message)
            Return False
        End Try
    End Function

End Module

Imports System.Xml
Imports System.Xml.Serialization

Partial Public Module General

    ''' <summary>
    ''' Tells whether a file is a protocol status report of SEPAmail: a payment status report
    ''' (pain.002.001.03) whose original message is a payment activation request of SEPAmail
    ''' (pain.013, the payment requests sent through the SEPAmail network), as opposed to the
    ''' banks' reports on the payment files. doc receives the report read (Nothing when the file
    ''' isn't one); strErreur the reason when the file can't be read as a status report.
    ''' tblPSR is the caller's table of the reports, which the integration fills
    ''' (Releve.RelevesIntegrationSMR_PSR).
    ''' </summary>
    Public Function IsPSRProtocolaireSEPAmail(ByVal strPath As String, ByRef doc As pain_002_001_03.Document, Optional ByRef tblPSR As DataTable = Nothing, Optional ByRef strErreur As String = "") As Boolean
        doc = Nothing
        Try
            Dim sx As New XmlSerializer(GetType(pain_002_001_03.Document))
            Using lecteur As XmlReader = XmlReader.Create(strPath, New XmlReaderSettings With {.DtdProcessing = DtdProcessing.Prohibit, .XmlResolver = Nothing})
                If Not sx.CanDeserialize(lecteur) Then
                    strErreur = "Le fichier n'est pas un statut de remise d'ordres (pain.002.001.03)."
                    Return False
                End If
                doc = CType(sx.Deserialize(lecteur), pain_002_001_03.Document)
            End Using
        Catch ex As Exception
            doc = Nothing
            strErreur = ex.Message
            Return False
        End Try
        If doc Is Nothing OrElse doc.CstmrPmtStsRpt Is Nothing OrElse doc.CstmrPmtStsRpt.OrgnlGrpInfAndSts Is Nothing Then Return False
        Dim strMessageOrigine As String = TransformeCStr(doc.CstmrPmtStsRpt.OrgnlGrpInfAndSts.OrgnlMsgNmId, False, True)
        If strMessageOrigine.StartsWith("pain.013", StringComparison.OrdinalIgnoreCase) Then Return True
        doc = Nothing
        Return False
    End Function

End Module

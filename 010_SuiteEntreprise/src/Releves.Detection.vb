Partial Module Releves

    ' Recognition of the XML files found among the statements (camt.053, camt.054 and SEPAmail
    ' missives): each test reads the file with the schema's XmlSerializer, the same way as
    ' IsCamt054Integrable, and a camt.054 is then told apart by the bank transaction codes
    ' (domain / family / sub-family) of its entries.

    ''' <summary>Reads the file as a document of the given type; Nothing when it is not one.</summary>
    Private Function LireDocumentXML(ByVal strPath As String, ByVal typeDocument As Type) As Object
        Dim fs As System.IO.FileStream = Nothing
        Dim xtr As System.Xml.XmlTextReader = Nothing
        Try
            Dim xrs As New System.Xml.Serialization.XmlSerializer(typeDocument)
            fs = New System.IO.FileStream(strPath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            xtr = New System.Xml.XmlTextReader(fs)
            ' External DTDs and entities are not fetched: only the file's own content counts.
            xtr.XmlResolver = Nothing
            If Not xrs.CanDeserialize(xtr) Then Return Nothing
            Return xrs.Deserialize(xtr)
        Catch ex As Exception
            Return Nothing
        Finally
            If xtr IsNot Nothing Then xtr.Close()
            If fs IsNot Nothing Then fs.Close()
        End Try
    End Function

    ''' <summary>True when the file is a camt.054 notification; it is then returned in doc.</summary>
    Public Function IsCamt054(ByVal strPath As String, Optional ByRef doc As TurboDLL.camt_054_001_02.Document = Nothing) As Boolean
        doc = CType(LireDocumentXML(strPath, GetType(TurboDLL.camt_054_001_02.Document)), TurboDLL.camt_054_001_02.Document)
        Return doc IsNot Nothing
    End Function

    ''' <summary>True when the file is a camt.053 statement.</summary>
    Public Function IsCamt053(ByVal strPath As String) As Boolean
        Return LireDocumentXML(strPath, GetType(TurboDLL.camt_053_001_02.Document)) IsNot Nothing
    End Function

    ''' <summary>
    ''' True when the file is a camt.054 with at least one entry of the given domain, family and
    ''' sub-family; the document is then returned in doc.
    ''' </summary>
    Private Function IsCamt054AvecCode(ByVal strPath As String, ByRef doc As TurboDLL.camt_054_001_02.Document,
                                       ByVal strDomaine As String, ByVal strFamille As String, ByVal strSousFamille As String) As Boolean
        Dim cmt As TurboDLL.camt_054_001_02.Document = Nothing
        If Not IsCamt054(strPath, cmt) Then Return False
        Try
            For Each lyt As TurboDLL.camt_054_001_02.AccountNotification2 In cmt.BkToCstmrDbtCdtNtfctn.NtfctnCollection
                For Each ntr As TurboDLL.camt_054_001_02.ReportEntry2 In lyt.NtryCollection
                    If ntr.BkTxCd Is Nothing OrElse ntr.BkTxCd.Domn Is Nothing OrElse ntr.BkTxCd.Domn.Fmly Is Nothing Then Continue For
                    If ntr.BkTxCd.Domn.Cd = strDomaine AndAlso ntr.BkTxCd.Domn.Fmly.Cd = strFamille AndAlso ntr.BkTxCd.Domn.Fmly.SubFmlyCd = strSousFamille Then
                        doc = cmt
                        Return True
                    End If
                Next
            Next
        Catch ex As Exception
            Return False
        End Try
        Return False
    End Function

    ''' <summary>A camt.054 of received SEPA credit transfers (PMNT / RCDT / ESCT).</summary>
    Public Function IsCamt054VRE(ByVal strPath As String, Optional ByRef doc As TurboDLL.camt_054_001_02.Document = Nothing) As Boolean
        Return IsCamt054AvecCode(strPath, doc, "PMNT", "RCDT", "ESCT")
    End Function

    ''' <summary>A camt.054 of returned SEPA credit transfers (PMNT / ICDT / RRTN).</summary>
    Public Function IsCamt054VRJ(ByVal strPath As String, Optional ByRef doc As TurboDLL.camt_054_001_02.Document = Nothing) As Boolean
        Return IsCamt054AvecCode(strPath, doc, "PMNT", "ICDT", "RRTN")
    End Function

    ''' <summary>A camt.054 of received cross-border credit transfers (PMNT / RCDT / XBCT).</summary>
    Public Function IsCamt054VREInternational(ByVal strPath As String, Optional ByRef doc As TurboDLL.camt_054_001_02.Document = Nothing) As Boolean
        Return IsCamt054AvecCode(strPath, doc, "PMNT", "RCDT", "XBCT")
    End Function

    ''' <summary>True when the file is a SEPAmail missive; it is then returned in doc.</summary>
    Public Function IsSMRMissiveFile(ByVal strPath As String, ByRef doc As TurboDLL.SEPAMAIL.SEPAMAIL_Fichier) As Boolean
        doc = CType(LireDocumentXML(strPath, GetType(TurboDLL.SEPAMAIL.SEPAMAIL_Fichier)), TurboDLL.SEPAMAIL.SEPAMAIL_Fichier)
        Return doc IsNot Nothing
    End Function

End Module

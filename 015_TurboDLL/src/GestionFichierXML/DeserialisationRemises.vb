Imports System.Xml
Imports System.Xml.Serialization

Namespace GestionFichierXML

    ''' <summary>
    ''' The SEPA credit transfer files read into their message classes (TurboDLL.GestionFichierXML,
    ''' beside the model of Config.XML): pain.001.001.02 (SCT) and pain.001.001.03 (SCTv4). Written
    ''' as 012's General.vb reads them: Nothing on a failure, with the reason in strMsgErreur and
    ''' in the log.
    ''' </summary>
    Public Module DeserialisationRemises

        Public Function DeserialiserXMLCreditTransfert(ByVal strFilePath As String, Optional ByRef strMsgErreur As String = Nothing) As SCT.Document
            Return Deserialiser(Of SCT.Document)(strFilePath, strMsgErreur)
        End Function

        Public Function DeserialiserXMLCreditTransferSCTv4(ByVal strFilePath As String, Optional ByRef strMsgErreur As String = Nothing) As SCTv4.Document
            Return Deserialiser(Of SCTv4.Document)(strFilePath, strMsgErreur)
        End Function

        Private Function Deserialiser(Of T As Class)(ByVal strFilePath As String, ByRef strMsgErreur As String) As T
            Try
                Using fs As New FileStream(strFilePath, FileMode.Open, FileAccess.Read)
                    Dim lecteur As New XmlTextReader(fs)
                    ' The DTDs and entities that the file names are not fetched.
                    lecteur.XmlResolver = Nothing
                    Return CType(New XmlSerializer(GetType(T)).Deserialize(lecteur), T)
                End Using
            Catch ex As Exception
                strMsgErreur = ex.Message
                General.AddErreurSev2ToLog("Problème de déserialisation du fichier '" & strFilePath & "' : " & ex.Message)
                Return Nothing
            End Try
        End Function

    End Module

End Namespace

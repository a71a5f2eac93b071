Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Xml.Serialization

Partial Public Module TSS

    ''' <summary>
    ''' One message to or from the TSS server, written as XML (Serialize). Each message is signed
    ''' (Signer): by the suite with the key of its .p12 when it sends it, by the server with its
    ''' own key when it answers or relays what a smartphone did (VerificationAutenticite checks it
    ''' against the server's public key kept in AUTH_SEV2.CLE_TSS). The signature covers the text
    ''' that ContenuASigner gives, so that it does not depend on how the XML is laid out.
    ''' </summary>
    <XmlRoot("Tss_Xml")>
    Public Class Tss_Xml

        Public Property Type_Order_Data As Type_Message_TSS
        ''' <summary>The message asks the server for its state of the suite (smartphones, dates of the statements).</summary>
        Public Property Synchro As Boolean
        Public Property Id_Suite As String
        ''' <summary>Who sent it: the suite's id, a smartphone's id (a validation), or TSS.</summary>
        Public Property Id_Emetteur As String
        Public Property Order_Id As String
        Public Property Action As String
        Public Property Profil_Action As String
        ''' <summary>The smartphones an acknowledgement is for, joined by "|" (all of them when Nothing).</summary>
        Public Property IdSems As String
        Public Property Return_Code As String
        Public Property Signatures As New List(Of SignatureTss)
        Public Property Messages As New List(Of Message)
        Public Property Signature As String

        ''' <summary>The time of the message (of the action for an acknowledgement), to the second.</summary>
        <XmlIgnore()>
        Public Property Timestamp As Date
            Get
                Return If(String.IsNullOrEmpty(TimestampTexte), Nothing, Date.ParseExact(TimestampTexte, FORMAT_DATE_TSS, Globalization.CultureInfo.InvariantCulture))
            End Get
            Set(ByVal value As Date)
                TimestampTexte = value.ToString(FORMAT_DATE_TSS, Globalization.CultureInfo.InvariantCulture)
            End Set
        End Property

        <XmlElement("Timestamp")>
        Public Property TimestampTexte As String

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Builds a message of the suite and signs it. A file order (USERS_ORDER) carries the file
        ''' (strCheminFichier, its hash strHashFichier) for the smartphones strDestinataires; an
        ''' acknowledgement (USERS_ACK) what happened to a file (strOrderId, strAction at
        ''' dateAction by strProfilAction, for strIdSems, with the signatures strSignatures); the
        ''' statements (USERS_RELEVE) one message per account of strDosCodes that has a statement
        ''' in memory (SE_REL_RELEVE). blnZip compresses what the messages carry.
        ''' </summary>
        Public Sub New(ByVal typeMessage As Type_Message_TSS,
                       Optional ByVal blnSynchro As Boolean = False,
                       Optional ByVal strDestinataires As String = Nothing,
                       Optional ByVal strTexteCommentaire As String = Nothing,
                       Optional ByVal strDosCodes As String = Nothing,
                       Optional ByVal strPieceJointe As String = Nothing,
                       Optional ByVal strCheminFichier As String = Nothing,
                       Optional ByVal strOrderId As String = Nothing,
                       Optional ByVal strAction As String = Nothing,
                       Optional ByVal dateAction As Date = Nothing,
                       Optional ByVal strProfilAction As String = Nothing,
                       Optional ByVal strHashFichier As String = Nothing,
                       Optional ByVal strIdEmetteur As String = Nothing,
                       Optional ByVal strReturnCode As String = Nothing,
                       Optional ByVal objDonnees As Object = Nothing,
                       Optional ByVal strIdSuite As String = Nothing,
                       Optional ByVal strIdSems As String = Nothing,
                       Optional ByVal strSignatures As String = Nothing,
                       Optional ByVal blnZip As Boolean = False)
            Type_Order_Data = typeMessage
            Synchro = blnSynchro
            Id_Suite = If(strIdSuite, gstrId)
            Id_Emetteur = If(strIdEmetteur, Id_Suite)
            Return_Code = strReturnCode
            Timestamp = If(dateAction = Nothing, Now, dateAction)

            Select Case typeMessage
                Case Type_Message_TSS.USERS_ORDER
                    Dim strHash As String = If(strHashFichier, strOrderId)
                    Order_Id = strHash
                    Dim msg As New Message With {.Destinataire_Ids = strDestinataires, .Order_Id = strHash, .ZIP = blnZip}
                    msg.orderDataClair = New Flux(strCheminFichier, strHash, blnZip, strTexteCommentaire, strPieceJointe)
                    Messages.Add(msg)
                Case Type_Message_TSS.USERS_ACK
                    Order_Id = strOrderId
                    Action = strAction
                    Profil_Action = strProfilAction
                    IdSems = strIdSems
                    Signatures = SignatureTss.DepuisTexte(strSignatures)
                Case Type_Message_TSS.USERS_RELEVE
                    For Each objReleve As Releve In Releve.ListeDesComptes(strDosCodes)
                        Dim msg As New Message With {.Destinataire_Ids = strDestinataires, .Order_Id = objReleve.Dos_Code.ToString(), .ZIP = blnZip}
                        msg.orderDataClair = objReleve
                        Messages.Add(msg)
                    Next
                Case Else
                    Order_Id = strOrderId
                    If objDonnees IsNot Nothing Then
                        Dim msg As New Message With {.Destinataire_Ids = strDestinataires, .ZIP = blnZip}
                        msg.orderDataClair = objDonnees
                        Messages.Add(msg)
                    End If
            End Select

            Signer()
        End Sub

        ''' <summary>
        ''' The text that the signature covers: each field on a line, Nothing as an empty line, the
        ''' signatures then the messages after them (see stubs/ServeurTSS for the other side).
        ''' </summary>
        Public Function ContenuASigner() As String
            Dim sb As New Text.StringBuilder()
            For Each strValeur As String In {Type_Order_Data.ToString(), If(Synchro, "1", "0"), Id_Suite, Id_Emetteur, TimestampTexte, Order_Id, Action, Profil_Action, IdSems, Return_Code}
                sb.Append(If(strValeur, "")).Append(vbLf)
            Next
            If Signatures IsNot Nothing Then
                For Each s As SignatureTss In Signatures
                    sb.Append("S:").Append(If(s.Profil_Signature, "")).Append("|").Append(If(s.Date_Signature, "")).Append("|").Append(If(s.Id_Valnotra, "")).Append(vbLf)
                Next
            End If
            If Messages IsNot Nothing Then
                For Each m As Message In Messages
                    sb.Append("M:").Append(If(m.Destinataire_Ids, "")).Append("|").Append(If(m.Order_Id, "")).Append("|").Append(If(m.Type_Donnee, "")).Append("|").Append(If(m.ZIP, "1", "0")).Append("|").Append(If(m.OrderData, "")).Append(vbLf)
                Next
            End If
            Return sb.ToString()
        End Function

        ''' <summary>
        ''' Signs the message with the suite's key (RecupererP12SuiteTSS), again after each change
        ''' of what it carries. Without the .p12 of the data folder it throws.
        ''' </summary>
        Public Sub Signer()
            Dim certificat As X509Certificate2 = RecupererP12SuiteTSS()
            If certificat Is Nothing OrElse Not certificat.HasPrivateKey Then
                Throw New InvalidOperationException("Certificat TSS absent : " & gstrCurrentCertificatePath)
            End If
            Dim cle As RSA = certificat.GetRSAPrivateKey()
            Signature = Convert.ToBase64String(cle.SignData(Text.Encoding.UTF8.GetBytes(ContenuASigner()), HashAlgorithmName.SHA256, RSASignaturePadding.Pkcs1))
        End Sub

        ''' <summary>
        ''' True when the message was signed by the TSS server: its signature checks against the
        ''' server's public key kept for this data folder (AUTH_SEV2.CLE_TSS).
        ''' </summary>
        Public Function VerificationAutenticite() As Boolean
            Try
                If String.IsNullOrEmpty(Signature) Then Return False
                Dim strCle As String = TransformeCStr(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleTSS.BDD, "AUTH_SEV2", "CLE_TSS"))
                If strCle = "" Then Return False
                Using cle As New RSACryptoServiceProvider()
                    cle.FromXmlString(strCle)
                    Return cle.VerifyData(Text.Encoding.UTF8.GetBytes(ContenuASigner()), Convert.FromBase64String(Signature), HashAlgorithmName.SHA256, RSASignaturePadding.Pkcs1)
                End Using
            Catch ex As Exception
                AddErreurSev2ToLog("VerificationAutenticite > " & ex.Message)
                Return False
            End Try
        End Function

        ''' <summary>The message as XML (UTF-8), ready to post.</summary>
        Public Function Serialize() As IO.MemoryStream
            Dim ms As New IO.MemoryStream()
            Using ecrivain As New IO.StreamWriter(ms, New Text.UTF8Encoding(False), 4096, True)
                Dim xs As New XmlSerializer(GetType(Tss_Xml))
                xs.Serialize(ecrivain, Me)
            End Using
            Return ms
        End Function

    End Class

End Module

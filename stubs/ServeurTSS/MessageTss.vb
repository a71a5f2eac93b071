' Stands in for the TSS server: a Tss_Xml message as the suite writes it (its XML is the
' XmlSerializer layout of TurboDLL.TSS.Tss_Xml), read and written with LINQ to XML. The signature
' covers the text of ContenuASigner: each field on a line, the signatures ("S:profil|date|id")
' then the pieces ("M:destinataires|order id|type|zip|content") after them; RSA, SHA-256, PKCS#1.
Imports System.Security.Cryptography

Public Class MessageTss

    Public Const FORMAT_DATE As String = "yyyy-MM-dd'T'HH:mm:ss"

    Public Property Type As String
    Public Property Synchro As Boolean
    Public Property IdSuite As String
    Public Property IdEmetteur As String
    Public Property OrderId As String
    Public Property Action As String
    Public Property ProfilAction As String
    Public Property IdSems As String
    Public Property ReturnCode As String
    Public Property Signatures As New List(Of String())
    Public Property Pieces As New List(Of PieceTss)
    Public Property Signature As String
    Public Property Timestamp As String = Now.ToString(FORMAT_DATE)

    Private Shared Function Texte(ByVal e As XElement, ByVal strNom As String) As String
        Dim enfant As XElement = e.Element(strNom)
        Return If(enfant Is Nothing, Nothing, enfant.Value)
    End Function

    Public Shared Function Lire(ByVal racine As XElement) As MessageTss
        Dim m As New MessageTss With {
            .Type = Texte(racine, "Type_Order_Data"),
            .Synchro = Texte(racine, "Synchro") = "true",
            .IdSuite = Texte(racine, "Id_Suite"),
            .IdEmetteur = Texte(racine, "Id_Emetteur"),
            .OrderId = Texte(racine, "Order_Id"),
            .Action = Texte(racine, "Action"),
            .ProfilAction = Texte(racine, "Profil_Action"),
            .IdSems = Texte(racine, "IdSems"),
            .ReturnCode = Texte(racine, "Return_Code"),
            .Signature = Texte(racine, "Signature"),
            .Timestamp = Texte(racine, "Timestamp")}
        If racine.Element("Signatures") IsNot Nothing Then
            For Each s As XElement In racine.Element("Signatures").Elements("SignatureTss")
                m.Signatures.Add({Texte(s, "Profil_Signature"), Texte(s, "Date_Signature"), Texte(s, "Id_Valnotra")})
            Next
        End If
        If racine.Element("Messages") IsNot Nothing Then
            For Each p As XElement In racine.Element("Messages").Elements("Message")
                m.Pieces.Add(New PieceTss With {.Destinataires = Texte(p, "Destinataire_Ids"), .OrderId = Texte(p, "Order_Id"), .TypeDonnee = Texte(p, "Type_Donnee"), .Zip = Texte(p, "ZIP") = "true", .OrderData = Texte(p, "OrderData")})
            Next
        End If
        Return m
    End Function

    Private Shared Function Element(ByVal strNom As String, ByVal strValeur As String) As XElement
        Return If(strValeur Is Nothing, Nothing, New XElement(strNom, strValeur))
    End Function

    Public Function VersXml() As XElement
        Return New XElement("Tss_Xml",
            New XElement("Type_Order_Data", Type),
            New XElement("Synchro", If(Synchro, "true", "false")),
            Element("Id_Suite", IdSuite), Element("Id_Emetteur", IdEmetteur), Element("Order_Id", OrderId), Element("Action", Action),
            Element("Profil_Action", ProfilAction), Element("IdSems", IdSems), Element("Return_Code", ReturnCode),
            New XElement("Signatures", Signatures.Select(Function(s) New XElement("SignatureTss", Element("Profil_Signature", s(0)), Element("Date_Signature", s(1)), Element("Id_Valnotra", s(2))))),
            New XElement("Messages", Pieces.Select(Function(p) New XElement("Message", Element("Destinataire_Ids", p.Destinataires), Element("Order_Id", p.OrderId), Element("Type_Donnee", p.TypeDonnee), New XElement("ZIP", If(p.Zip, "true", "false")), Element("OrderData", p.OrderData)))),
            Element("Signature", Signature), Element("Timestamp", Timestamp))
    End Function

    Public Function ContenuASigner() As String
        Dim sb As New Text.StringBuilder()
        For Each strValeur As String In {Type, If(Synchro, "1", "0"), IdSuite, IdEmetteur, Timestamp, OrderId, Action, ProfilAction, IdSems, ReturnCode}
            sb.Append(If(strValeur, "")).Append(vbLf)
        Next
        For Each s As String() In Signatures
            sb.Append("S:").Append(If(s(0), "")).Append("|").Append(If(s(1), "")).Append("|").Append(If(s(2), "")).Append(vbLf)
        Next
        For Each p As PieceTss In Pieces
            sb.Append("M:").Append(If(p.Destinataires, "")).Append("|").Append(If(p.OrderId, "")).Append("|").Append(If(p.TypeDonnee, "")).Append("|").Append(If(p.Zip, "1", "0")).Append("|").Append(If(p.OrderData, "")).Append(vbLf)
        Next
        Return sb.ToString()
    End Function

    Public Sub Signer(ByVal cle As RSA)
        Signature = Convert.ToBase64String(cle.SignData(Text.Encoding.UTF8.GetBytes(ContenuASigner()), HashAlgorithmName.SHA256, RSASignaturePadding.Pkcs1))
    End Sub

    Public Function Verifier(ByVal cle As RSA) As Boolean
        Try
            Return Not String.IsNullOrEmpty(Signature) AndAlso cle.VerifyData(Text.Encoding.UTF8.GetBytes(ContenuASigner()), Convert.FromBase64String(Signature), HashAlgorithmName.SHA256, RSASignaturePadding.Pkcs1)
        Catch
            Return False
        End Try
    End Function

End Class

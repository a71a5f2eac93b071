' Message wraps one object (a Flux, a Releve or a TssResponse) into a string that can travel
' inside XML. Setting orderDataClair records the class tag in Type_Donnee and fills OrderData by
' serializing to UTF-8 XML, gzipping when ZIP is set and encoding in Base64. Reading
' orderDataClair reverses these steps on first use and caches the result. ZIP must be set before
' orderDataClair is assigned, because Encoder reads it at that moment. TypeDonnee and TypeClair
' must keep the same three tags.
Imports System.IO.Compression
Imports System.Xml.Serialization

Partial Public Module TSS

    ''' <summary>
    ''' One piece of a Tss_Xml: what it carries (a Flux, a statement, the server's answer) for the
    ''' smartphones Destinataire_Ids. The content travels as OrderData: its XML in UTF-8, compressed
    ''' (gzip) when ZIP, in Base64; orderDataClair gives it back as its object.
    ''' </summary>
    Public Class Message

        Public Property Destinataire_Ids As String
        Public Property Order_Id As String
        ''' <summary>FLUX, RELEVE or REPONSE: the class of what OrderData holds.</summary>
        Public Property Type_Donnee As String
        Public Property ZIP As Boolean
        Public Property OrderData As String

        ''' <summary>
        ''' Cache of the decoded object. It is not cleared when OrderData or Type_Donnee are set
        ''' directly, so a value already read keeps being returned.
        ''' </summary>
        Private _objClair As Object

        ''' <summary>
        ''' Only OrderData goes into the XML; without this attribute the object would be serialized
        ''' a second time, in clear.
        ''' </summary>
        <XmlIgnore()>
        Public Property orderDataClair As Object
            Get
                ' The object is decoded lazily, once. When OrderData is empty, the getter returns
                ' Nothing and nothing is cached.
                If _objClair Is Nothing AndAlso Not String.IsNullOrEmpty(OrderData) Then _objClair = Decoder(OrderData, Type_Donnee, ZIP)
                Return _objClair
            End Get
            Set(ByVal value As Object)
                _objClair = value
                If value Is Nothing Then
                    Type_Donnee = Nothing
                    OrderData = Nothing
                Else
                    ' The tag comes from the exact runtime type, so an object of any other class,
                    ' a subclass included, throws here.
                    Type_Donnee = TypeDonnee(value.GetType())
                    OrderData = Encoder(value, ZIP)
                End If
            End Set
        End Property

        ''' <summary>
        ''' The server's answer that the message carries; Nothing (or, with blnLeverErreur, an
        ''' exception) when it carries none or can't be read.
        ''' </summary>
        Public Function GetTssResponse(Optional ByVal blnLeverErreur As Boolean = True) As TssResponse
            ' The Try also covers decoding errors raised by the getter (bad Base64, an unknown
            ' tag, bad XML or gzip), so with blnLeverErreur False every failure returns Nothing.
            Try
                Dim rep As TssResponse = TryCast(orderDataClair, TssResponse)
                ' A message carrying a Flux or a Releve casts to Nothing here.
                If rep Is Nothing AndAlso blnLeverErreur Then Throw New InvalidDataException("Le message ne contient pas de réponse TSS")
                Return rep
            Catch ex As Exception
                If blnLeverErreur Then Throw
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' The comparison uses Is on Type, not inheritance.
        ''' </summary>
        Private Shared Function TypeDonnee(ByVal t As Type) As String
            If t Is GetType(Flux) Then Return "FLUX"
            If t Is GetType(Releve) Then Return "RELEVE"
            If t Is GetType(TssResponse) Then Return "REPONSE"
            Throw New ArgumentException("Contenu de message inconnu : " & t.Name)
        End Function

        ''' <summary>
        ''' The inverse of TypeDonnee; an unknown or empty tag throws before any XML is read.
        ''' </summary>
        Private Shared Function TypeClair(ByVal strType As String) As Type
            Select Case strType
                Case "FLUX" : Return GetType(Flux)
                Case "RELEVE" : Return GetType(Releve)
                Case "REPONSE" : Return GetType(TssResponse)
            End Select
            Throw New InvalidDataException("Contenu de message inconnu : " & strType)
        End Function

        Private Shared Function Encoder(ByVal obj As Object, ByVal blnZip As Boolean) As String
            Dim ms As New MemoryStream()
            ' UTF8Encoding(False) writes no byte-order mark. leaveOpen True keeps ms usable after
            ' the writer is disposed, and disposing the writer flushes it.
            Using ecrivain As New StreamWriter(ms, New Text.UTF8Encoding(False), 4096, True)
                Dim xs As New XmlSerializer(obj.GetType())
                xs.Serialize(ecrivain, obj)
            End Using
            Dim octets As Byte() = ms.ToArray()
            If blnZip Then
                Dim msZip As New MemoryStream()
                ' ToArray is called only after the Using, because the gzip trailer is written when
                ' the stream is disposed; leaveOpen keeps msZip readable.
                Using gz As New GZipStream(msZip, CompressionMode.Compress, True)
                    gz.Write(octets, 0, octets.Length)
                End Using
                octets = msZip.ToArray()
            End If
            Return Convert.ToBase64String(octets)
        End Function

        Private Shared Function Decoder(ByVal strDonnee As String, ByVal strType As String, ByVal blnZip As Boolean) As Object
            Dim octets As Byte() = Convert.FromBase64String(strDonnee)
            Dim ms As New MemoryStream(octets)
            ' Disposing flux also disposes ms, whether or not it is the GZipStream.
            Dim flux As Stream = If(blnZip, CType(New GZipStream(ms, CompressionMode.Decompress), Stream), ms)
            Using flux
                Dim xs As New XmlSerializer(TypeClair(strType))
                Return xs.Deserialize(flux)
            End Using
        End Function

    End Class

End Module

Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Namespace Global.TurboDLL.GestionFichierXML

    ''' <summary>
    ''' The signature of an XML settings file (Config.XML): the MD5 of the file taken without its
    ''' CLE and SIGNATURE elements and with the CONFIG_INTERNE element in their place.
    ''' </summary>
    Public Module HashageConfigXML

        ''' <summary>
        ''' Computes the signature of the file and writes it back in SIGNATURE; CLE is kept, outside
        ''' the signature. blnAncienModePP computes it in the old mode (over the stream).
        ''' </summary>
        Public Sub GestionFichierXMLAjoutHashingXML(ByVal strFichierXML As String, ByVal strRootXML As String, Optional ByVal blnAncienModePP As Boolean = False)

            Dim objFichierXMLARemplacer As XMLFile = New XMLFile(strFichierXML)
            If objFichierXMLARemplacer.XDoc Is Nothing Then Return

            Dim strCleXML As String = objFichierXMLARemplacer.GetElementValue(strRootXML, ConstConfigSeHash.XML_SE, 0)
            Dim strHashageXML As String = CalculerSignature(objFichierXMLARemplacer, strRootXML, blnAncienModePP)

            objFichierXMLARemplacer.CreateElement(strRootXML, ConstConfigSeHash.MD5, strHashageXML, 0)
            ' CLE is written back only when the file held one.
            If Not IsNothing(strCleXML) Then objFichierXMLARemplacer.CreateElement(strRootXML, ConstConfigSeHash.XML_SE, strCleXML, 0)

            objFichierXMLARemplacer.SaveFile(strFichierXML)

        End Sub

        ''' <summary>
        ''' True when the SIGNATURE of the file is the one its content gives. A file without CLE
        ''' carries the old form: then CLE must hold the old-mode checksum, or the MD5 of "" (no
        ''' control yet).
        ''' </summary>
        Public Function GestionFichierXMLComparerHashingConfigXML(ByVal strFichierXML As String, ByVal strRootXML As String) As Boolean
            Dim objFichierXML As New XMLFile(strFichierXML)
            If objFichierXML.XDoc Is Nothing Then Return False

            Dim strCle As String = objFichierXML.GetElementValue(strRootXML, ConstConfigSeHash.XML_SE, 0)
            Dim strSignature As String = objFichierXML.GetElementValue(strRootXML, ConstConfigSeHash.MD5, 0)
            If Not IsNothing(strSignature) Then
                Return strSignature = CalculerSignature(objFichierXML, strRootXML, False)
            End If
            If IsNothing(strCle) Then Return False
            If strCle = "D41D8CD98F00B204E9800998ECF8427E" Then Return True
            objFichierXML.RemoveElement(strRootXML, ConstConfigSeHash.XML_SE, 0)
            Using m As New MemoryStream()
                objFichierXML.SaveFile(m)
                m.Position = 0
                Return strCle = ChecksumXML(m.ToArray(), m, True)
            End Using
        End Function

        ' Takes CLE and SIGNATURE out of the document, puts the internal element in, computes the
        ' checksum of the saved form, and takes the internal element out again.
        Private Function CalculerSignature(ByVal objFichierXML As XMLFile, ByVal strRootXML As String, ByVal blnAncienModePP As Boolean) As String
            objFichierXML.RemoveElement(strRootXML, ConstConfigSeHash.XML_SE, 0)
            objFichierXML.RemoveElement(strRootXML, ConstConfigSeHash.MD5, 0)
            objFichierXML.CreateElement(strRootXML, ConstConfigSeHash.CONFIG_INTERNE, ConstConfigSeHash.CONTENU_INTERNE, 0)
            Dim strHashage As String
            Using m As New MemoryStream()
                objFichierXML.SaveFile(m)
                m.Position = 0
                strHashage = ChecksumXML(m.ToArray(), m, blnAncienModePP)
            End Using
            objFichierXML.RemoveElement(strRootXML, ConstConfigSeHash.CONFIG_INTERNE, 0)
            Return strHashage
        End Function

        ''' <summary>
        ''' MD5 as uppercase hex: of the bytes, or in the old mode of the stream's content followed
        ''' by one zero byte.
        ''' </summary>
        Friend Function ChecksumXML(ByVal tabByte() As Byte, ByVal streamFichier As Stream, ByVal blnAncienMode As Boolean) As String
            Dim donnees As Byte() = tabByte
            If blnAncienMode Then
                ReDim donnees(CInt(streamFichier.Length))
                streamFichier.Read(donnees, 0, CInt(streamFichier.Length))
            End If
            Dim sb As New StringBuilder()
            Using md5 As New MD5CryptoServiceProvider()
                For Each b As Byte In md5.ComputeHash(donnees)
                    sb.Append(b.ToString("X2"))
                Next
            End Using
            Return sb.ToString()
        End Function

    End Module

End Namespace

Imports System.Net
Imports System.Xml

Partial Public Module Acceuil

    ''' <summary>
    ''' Fetches the home page data of the suite from the update server (RalreRex.ini [INTERNET]
    ''' ServeurTurboUpdate, the server the suite reads its updates from): accueil.php with the serial
    ''' number, written to accueil.XML beside the programs; when the server can't be reached the
    ''' file already there is kept. blnReussite tells whether the file's signature (SIGNATURE of its
    ''' root ACCUEIL, computed as Config.XML's) is the one its content gives: a file changed since
    ''' the server signed it gives False, and its contents must not be used. Then blnMAJBancaires
    ''' and blnMAJCorrespondancesSEPA tell whether the server asks for the update of the
    ''' beneficiaries' bank details and of the SEPA correspondences (ACCUEIL/MAJ_BANCAIRES and
    ''' ACCUEIL/MAJ_CORRESPONDANCES_SEPA: 1, oui or true).
    ''' </summary>
    Public Sub recupAccueilXml(ByRef blnReussite As Boolean, ByRef blnMAJBancaires As Boolean, ByRef blnMAJCorrespondancesSEPA As Boolean)
        blnReussite = False
        blnMAJBancaires = False
        blnMAJCorrespondancesSEPA = False
        Dim strFichier As String = Path.Combine(RepertoireProgramme(), "accueil.XML")

        Dim strServeur As String = GestionDesFichiersIni.LireFichierINI(GestionDesFichiersIni.gstrPathRalreRexIni, "INTERNET", "ServeurTurboUpdate", "-1")
        If strServeur = "-1" OrElse IsEmpty(strServeur) Then strServeur = "https://maj.editeur.example/se2/update/"
        Try
            Dim requete As HttpWebRequest = CType(WebRequest.Create(strServeur & "accueil.php?numero_serie=" & Uri.EscapeDataString(TransformeCStr(ConfigXMLSe.NUM_SERIE))), HttpWebRequest)
            requete.Timeout = 30000
            Using reponse As WebResponse = requete.GetResponse()
                Using flux As Stream = reponse.GetResponseStream()
                    Using memoire As New MemoryStream()
                        flux.CopyTo(memoire)
                        If memoire.Length > 0 Then File.WriteAllBytes(strFichier, memoire.ToArray())
                    End Using
                End Using
            End Using
        Catch ex As Exception
            AddErreurSev2ToLog("recupAccueilXml > " & strServeur & " : " & ex.Message)
        End Try

        If Not File.Exists(strFichier) Then Return
        Try
            blnReussite = GestionFichierXML.HashageConfigXML.GestionFichierXMLComparerHashingConfigXML(strFichier, "ACCUEIL")
            If Not blnReussite Then Return
            Dim xmlDoc As New XmlDocument()
            Using lecteur As XmlReader = XmlReader.Create(strFichier, New XmlReaderSettings With {.DtdProcessing = DtdProcessing.Prohibit, .XmlResolver = Nothing})
                xmlDoc.Load(lecteur)
            End Using
            blnMAJBancaires = DrapeauAccueil(xmlDoc, "ACCUEIL/MAJ_BANCAIRES")
            blnMAJCorrespondancesSEPA = DrapeauAccueil(xmlDoc, "ACCUEIL/MAJ_CORRESPONDANCES_SEPA")
        Catch ex As Exception
            blnReussite = False
            AddErreurSev2ToLog("recupAccueilXml > " & strFichier & " : " & ex.Message)
        End Try
    End Sub

    Private Function DrapeauAccueil(ByVal xmlDoc As XmlDocument, ByVal strChemin As String) As Boolean
        Dim noeud As XmlNode = xmlDoc.SelectSingleNode(strChemin)
        Return noeud IsNot Nothing AndAlso TransformeCBool(noeud.InnerText)
    End Function

End Module

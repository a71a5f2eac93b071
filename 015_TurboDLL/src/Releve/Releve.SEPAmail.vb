Imports System.Xml

Partial Public Module Releve

    ''' <summary>
    ''' Integrates the SEPAmail files (the XML files that Transmission.IsSEPAMAIL recognises) of
    ''' the AFB folder: each missive (sepamail_missive_001) is recorded in the SEPAmail base
    ''' (SMR_MISSIVE_RECUE: its kind, the kind of its message, its sender and the time it was
    ''' sent, its XML) for the suite to handle, state A_TRAITER. A file integrated goes to the
    ''' archives; relevesTraites is set when there was one; False when one failed.
    ''' </summary>
    Public Function RelevesGestionFichiersSEPAmail(ByRef relevesTraites As Boolean) As Boolean
        Dim blnOK As Boolean = True
        For Each strFichier As String In FichiersAFB(".XML", ".SMR")
            If Not Transmission.IsSEPAMAIL(strFichier) Then Continue For
            relevesTraites = True
            Dim strNom As String = Path.GetFileName(strFichier)
            Try
                Dim doc As New XmlDocument() With {.XmlResolver = Nothing}
                doc.Load(strFichier)
                Dim lstRequetes As New List(Of String)
                Dim lstParametres As New List(Of Object)
                For Each msv As XmlElement In doc.GetElementsByTagName("sepamail_missive_001")
                    lstRequetes.Add("INSERT INTO SMR_MISSIVE_RECUE (NOM_FICHIER, MSV_TYP, MSG_TYP, SND_IBAN, SND_BIC, SND_DATE, DATE_INTEGRATION, ETAT, CONTENU) VALUES (@P1, @P2, @P3, @P4, @P5, @P6, @P7, 'A_TRAITER', @P8)")
                    Dim strDate As String = TexteElement(msv, "SndDtTm")
                    lstParametres.Add(ParametresReleve(strNom, TexteElement(msv, "MsvTyp"), TexteElement(msv, "MsgTyp"), TexteElement(msv, "IBAN"), TexteElement(msv, "BIC"),
                                                       If(strDate = "", CObj(DBNull.Value), CObj(TransformeCDateTime(strDate))), Now, msv.OuterXml))
                Next
                If lstRequetes.Count = 0 Then
                    AddEntreeRapportIntegration("Fichier SEPAmail '" & strNom & "' : aucune missive", True)
                    blnOK = False
                    Continue For
                End If
                If BaseDeDonnees.ExecuterTransaction(lstRequetes, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, lstParametres) < 0 Then
                    AddEntreeRapportIntegration("Fichier SEPAmail '" & strNom & "' rejeté : erreur d'écriture", True)
                    blnOK = False
                    Continue For
                End If
                Dim strMsgErreur As String = ArchiverReleve(strFichier)
                If strMsgErreur <> "OK" Then
                    AddEntreeRapportIntegration("Erreur lors de l'archivage du fichier SEPAmail '" & strNom & "' : " & strMsgErreur, True)
                    blnOK = False
                    Continue For
                End If
                AddEntreeRapportIntegration("Fichier SEPAmail '" & strNom & "' intégré : " & lstRequetes.Count & " missive" & Pluriel(lstRequetes.Count))
            Catch ex As Exception
                AddEntreeRapportIntegration("Fichier SEPAmail '" & strNom & "' illisible : " & ex.Message, True)
                blnOK = False
            End Try
        Next
        Return blnOK
    End Function

    ''' <summary>The text of the first element of that name under the element; "" when none.</summary>
    Private Function TexteElement(ByVal elt As XmlElement, ByVal strNom As String) As String
        Dim lst As XmlNodeList = elt.GetElementsByTagName(strNom)
        If lst.Count = 0 Then
            For Each n As XmlNode In elt.SelectNodes(".//*")
                If n.LocalName = strNom Then Return n.InnerText.Trim()
            Next
            Return ""
        End If
        Return lst(0).InnerText.Trim()
    End Function

End Module

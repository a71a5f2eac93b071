Partial Public Module import_SDD

    ''' <summary>
    ''' Adds the request that creates one more domiciliation to a coordinate already in the
    ''' collection (the direct debits' form of Import.Ajoute_Requete_Dom): the collection of the
    ''' coordinate gets, under the last field of the domiciliation, the request under the bank's
    ''' key, as Inser_Requete_Dom_SDD files them. False, with the field in fault, when the request
    ''' can't be made.
    ''' </summary>
    Private Function Ajoute_Requete_Dom_SDD(ByRef CollectionRequetesDom As Specialized.ListDictionary, _
                                            ByVal strSQLRequeteDomComm As String, _
                                            ByVal strDonneesEnregistrement() As String, _
                                            ByRef strNomChampErreur As String) As Boolean

        Dim strSQLRequeteDOM As String = ""
        If Not CreeRequeteSQLDom_SDD(strSQLRequeteDOM, strDonneesEnregistrement, strSQLRequeteDomComm) Then
            strNomChampErreur = gstrChampsFichier(gintIndiceChampsFichierDom)
            Return False
        End If

        Dim CollecRequetesDom As New Specialized.ListDictionary
        CollecRequetesDom.Add(strDonneesEnregistrement(gintIndiceChampsFichierBqe).Trim(" "c), strSQLRequeteDOM)

        Dim CollecRequetesCoord As Specialized.ListDictionary = CType(CollectionRequetesDom.Item(strDonneesEnregistrement(gintIndiceChampsFichierCoord).Trim(" "c)), Specialized.ListDictionary)
        CollecRequetesCoord.Add(strDonneesEnregistrement(gintIndiceChampsFichierDom + gintNbreChampsFichierDom - 1).Trim(" "c), CollecRequetesDom)
        Return True

    End Function

End Module

Partial Public Module SEPAmailRUBIS

    Private Const PARAM_INCREMENT_REF_ID As String = "INCREMENT_REF_ID"

    ''' <summary>
    ''' The next number of the references of the payment requests (PARAM_DIVERS INCREMENT_REF_ID of
    ''' the SEPAmail base): 1 when none was given yet.
    ''' </summary>
    Public Function SMRGetIncrementRefID() As Integer
        Dim obj As Object = BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, "PARAM_DIVERS", "VALEUR_PARAM", "NOM_PARAM = '" & PARAM_INCREMENT_REF_ID & "'")
        Dim intValeur As Integer = TransformeCInt(obj)
        Return If(intValeur < 1, 1, intValeur)
    End Function

    ''' <summary>Keeps the next number of the references of the payment requests.</summary>
    Public Sub SMRSetIncrementRefID(ByVal intValeur As Integer)
        Dim bdd As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD
        BaseDeDonnees.ExecuterTransaction(New List(Of String) From {"DELETE FROM PARAM_DIVERS WHERE NOM_PARAM = @P1", "INSERT INTO PARAM_DIVERS (NOM_PARAM, VALEUR_PARAM) VALUES (@P1, @P2)"}, bdd,
                                          New List(Of Object) From {ParapheurValideur.Parametres(PARAM_INCREMENT_REF_ID), ParapheurValideur.Parametres(PARAM_INCREMENT_REF_ID, CStr(intValeur))})
    End Sub

End Module

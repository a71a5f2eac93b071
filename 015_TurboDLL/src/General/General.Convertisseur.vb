Imports System.Data.SqlClient

Partial Public Module General

    ''' <summary>
    ''' The highest amount of an instant transfer (SEPA Instant Credit Transfer scheme): above it a
    ''' transfer goes as an ordinary one.
    ''' </summary>
    Public Const LIMITE_MONTANT_IP As Decimal = 100000D

    ''' <summary>The name of the setting of the mandate references in PARAM_DIVERS.</summary>
    Private Const PARAM_GENERATION_RUM_PERSONNALISEE As String = "GENERATION_RUM_PERSONNALISEE"

    ''' <summary>
    ''' True when the mandate references (RUM) are made by the user's rules (the settings kept in
    ''' PARAM_DIVERS, CONVERSION_EXTERNE / CONVERSION_INTERNE), False when they are numbered
    ''' automatically (the default).
    ''' </summary>
    Public Function SDDisGenerationRUMPersonnalisee() As Boolean
        Dim objValeur As Object = BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, "PARAM_DIVERS", "VALEUR_PARAM", "NOM_PARAM = '" & PARAM_GENERATION_RUM_PERSONNALISEE & "'")
        Return TransformeCBool(objValeur)
    End Function

    ''' <summary>Records whether the mandate references are made by the user's rules.</summary>
    Public Sub SDDsetGenerationRUMPersonnalisee(ByVal blnPersonnalisee As Boolean)
        BaseDeDonnees.ExecuterRequete("DELETE FROM PARAM_DIVERS WHERE NOM_PARAM = '" & PARAM_GENERATION_RUM_PERSONNALISEE & "'", AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, False)
        BaseDeDonnees.ExecuterRequete("INSERT INTO PARAM_DIVERS (NOM_PARAM, VALEUR_PARAM) VALUES ('" & PARAM_GENERATION_RUM_PERSONNALISEE & "', @P1)", AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, False, Nothing, True, -1, New List(Of SqlParameter) From {New SqlParameter("@P1", blnPersonnalisee.ToString)})
    End Sub

End Module

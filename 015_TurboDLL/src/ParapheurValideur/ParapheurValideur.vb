Imports System.Data.SqlClient

''' <summary>
''' TurboDLL.ParapheurValideur: the signing book (PARAPHEUR of SE_ETEW: whether it is on and how
''' unsigned files are sent; the rights of the profiles in SIGN_PROFIL: V validate, S sign, T
''' transmit; the signature rules SIGN_SERVICE and their signers) and the validators of the files
''' to send (the VALID_SERVICE rules of SE_TSS and their VALID_VALIDEUR profiles).
''' </summary>
Partial Public Module ParapheurValideur

    Friend Function Parametres(ByVal ParamArray valeurs() As Object) As List(Of SqlParameter)
        Dim lst As New List(Of SqlParameter)
        For i As Integer = 0 To valeurs.Length - 1
            lst.Add(New SqlParameter("@P" & (i + 1), If(valeurs(i), DBNull.Value)))
        Next
        Return lst
    End Function

    ''' <summary>True when the signing book is switched on (PARAPHEUR.ACTIF).</summary>
    Public Function Parapheur_fct_Parapheur_Active() As Boolean
        Return TransformeCBool(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleParapheur.BDD, "PARAPHEUR", "ACTIF"))
    End Function

    ''' <summary>
    ''' True when the profile (by default the one logged in) has the right of the signing book:
    ''' V validate, S sign, T transmit (SIGN_PROFIL.DROITS_V, DROITS_S, DROITS_T).
    ''' </summary>
    Public Function Parapheur_fct_droits_profil_en_cours(ByVal strDroit As String, Optional ByVal strProfil As String = Nothing) As Boolean
        Dim strColonne As String
        Select Case TransformeCStr(strDroit).ToUpperInvariant()
            Case "V" : strColonne = "DROITS_V"
            Case "S" : strColonne = "DROITS_S"
            Case "T" : strColonne = "DROITS_T"
            Case Else : Return False
        End Select
        Dim dr As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT " & strColonne & " FROM SIGN_PROFIL WHERE PROFIL_SE = @P1", AccesModules.ListeModule.ModuleParapheur.BDD, Nothing, False, -1, Nothing, Parametres(If(strProfil, gstrNomUtilisateurProfilEnCours)))
        Return dr IsNot Nothing AndAlso TransformeCBool(dr(0))
    End Function

    ''' <summary>
    ''' True when a file of the outgoing operations (SENS_TRANSFERT A) is ready to go: it needs no
    ''' validation, or its validation was given (SYNC_FILE_TSS.ETAT ACCEPTED).
    ''' </summary>
    Public Function IsFichiersEnvoyable() As Boolean
        Return Transmission.FichiersEnvoyables().Count > 0
    End Function

End Module

''' <summary>
''' Logs a user logout through GestionLog.InsertLog in the fresh data folder and reads the newest
''' LOG row for that action back. The row must carry the module and label given, the profile from
''' gstrNomUtilisateurProfilEnCours, PRIORITAIRE set, a time within a second of the call, and a code
''' whose label is Déconnexion.
''' </summary>
Public Class GestionLogTests
    Inherits DossierDeDonnees

    <Fact>
    Public Sub InsertLog_DeconnexionDeLUtilisateur_EcritSaLigneDansLeJournal()
        General.gstrNomUtilisateurProfilEnCours = "COMPTABLE"
        Dim dtmAvant As Date = Now.AddSeconds(-1)

        ' As LanceurGeneral logs the end of the session.
        Assert.True(GestionLog.InsertLog(General.Traduire("Général"), CodeActionLog.Deconnexion, TypeElementLog.Connexion, , , , , , , General.Traduire("Déconnexion de l'utilisateur") & " '" & General.gstrNomUtilisateurProfilEnCours & "'"))

        Dim dr As DataRow = RecupererDonneesDataRow("SELECT * FROM LOG WHERE CODE_ACTION IN (7) ORDER BY ID_ACTION DESC", ListeBDD.LOG, Nothing, True, -1, Nothing, Nothing)
        Assert.Equal("Général", dr("MODULE_ACTION"))
        Assert.Equal("Déconnexion de l'utilisateur 'COMPTABLE'", dr("LIBELLE_ACTION"))
        Assert.Equal("COMPTABLE", dr("PROFIL"))
        Assert.Equal(True, dr("PRIORITAIRE"))
        Assert.InRange(CDate(dr("DATE_ACTION")), dtmAvant, Now.AddSeconds(1))
        Assert.Equal("Déconnexion", GetLibelleAction(CType(dr("CODE_ACTION"), CodeActionLog), True))
    End Sub

End Class

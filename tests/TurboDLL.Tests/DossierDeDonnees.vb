''' <summary>
''' A fresh data folder for each test: the bases of a fresh install, made from their schemas by
''' TestPresenceBaseDeDonnees, as the suite makes them at its first start.
''' </summary>
Public MustInherit Class DossierDeDonnees
    Implements IDisposable

    Protected ReadOnly strDossier As String = Path.Combine(Path.GetTempPath(), "TurboDLL.Tests." & Guid.NewGuid().ToString("N"))

    Protected Sub New()
        Directory.CreateDirectory(strDossier)
        BaseDeDonnees.gstrCheminDonnees = strDossier
        Assert.True(BaseDeDonnees.TestPresenceBaseDeDonnees(strDossier, True, False))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        BaseDeDonnees.PurgeBddMemoire()
        BaseDeDonnees.FermetureBasesDeDonnees()
        Directory.Delete(strDossier, True)
    End Sub

End Class

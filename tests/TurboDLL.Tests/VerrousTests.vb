''' <summary>
''' Exercises workstation locks between two posts, 111 and 222, through ConnexionVerouiller and its
''' release calls. A company held by one post is refused to the other in either argument form, while
''' another company is still granted. Once the holder releases its company, the other post gets it.
''' When a post tries to move its lock from element 20 to an element held elsewhere, the move fails
''' and the post keeps 20 until the holder releases its elements.
''' </summary>
Public Class VerrousTests
    Inherits DossierDeDonnees

    <Fact>
    Public Sub ConnexionVerouiller_SocieteUtiliseeParUnAutrePoste_RefuseJusquALaLiberation()
        Dim intPosteA As Integer = 111, intPosteB As Integer = 222

        ' As Toolbar1.ToolbarCreer does before creating an account: the company for this workstation alone.
        Assert.True(ConnexionVerouiller(intPosteA, 0, 0, 3, 1))
        Assert.False(ConnexionVerouiller(intPosteB, 0, 0, 3, 1))
        Assert.False(ConnexionVerouiller(intPosteB, 0, 0, 3, 0, 0))
        Assert.True(ConnexionVerouiller(intPosteB, 0, 0, 4, 1))

        Assert.True(ConnexionLiberrerSociete(intPosteA))
        Assert.True(ConnexionVerouiller(intPosteB, 0, 0, 3, 0, 0))
    End Sub

    <Fact>
    Public Sub ConnexionVerouillerDeverouillerElement_ElementTenuAilleurs_GardeLAncien()
        Dim intPosteA As Integer = 111, intPosteB As Integer = 222
        Assert.True(ConnexionVerouiller(intPosteA, 10, 0, 1, -1, General.ListeTypeElement.TYPE_BENEF_SCT, 0, -1))

        ' As FormBeneficiaireCTGroupe.EvenementsControles moves from beneficiary 20 to 10, held elsewhere.
        Assert.True(ConnexionVerouiller(intPosteB, 20, 0, 1, -1, General.ListeTypeElement.TYPE_BENEF_SCT, 0, -1))
        Assert.False(ConnexionVerouillerDeverouillerElement(intPosteB, 10, 20, 0, 0, 1, 0, 0, General.ListeTypeElement.TYPE_BENEF_SCT))
        Assert.False(ConnexionVerouiller(intPosteA, 20, 0, 1, -1, General.ListeTypeElement.TYPE_BENEF_SCT, 0, -1))

        Assert.True(ConnexionLiberrerElements(intPosteA, True))
        Assert.True(ConnexionVerouillerDeverouillerElement(intPosteB, 10, 20, 0, 0, 1, 0, 0, General.ListeTypeElement.TYPE_BENEF_SCT))
        Assert.True(ConnexionVerouiller(intPosteA, 20, 0, 1, -1, General.ListeTypeElement.TYPE_BENEF_SCT, 0, -1))
    End Sub

End Class

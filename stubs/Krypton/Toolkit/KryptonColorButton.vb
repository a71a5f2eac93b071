' Stand-in for ComponentFactory.Krypton.Toolkit.KryptonColorButton: a button that picks a colour.
' The code only imports it (Details.CreerDetailSDD_EN_COURS.vb) and calls none of its members: a plain button.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class KryptonColorButton
        Inherits Button
    End Class
End Namespace

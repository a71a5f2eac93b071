''' <summary>
''' Its KryptonManager1 makes KryptonPalette1 the global palette for Krypton controls.
''' </summary>
Public Class FormSkinSpecialKrypton

    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().

    End Sub
End Class

' Shows the given text in a message form, captioned with strTitre or else the product name.
Imports TurboDLL.General

Public Class FormMessageCoface

    Public Sub New(ByVal strTexte As String, Optional ByVal strTitre As String = Nothing)

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        Me.Icon = IconeSuiteEntreprise
        lblMessage.Text = strTexte
        ' In Visual Basic, Nothing equals an empty string here, so an omitted title falls through
        ' to the product name.
        If strTitre <> "" Then Me.Text = strTitre
        If strTitre = "" Then Me.Text = gstrNomProduit
        If strTitre Is Nothing Then strTitre = gstrNomProduit
        GeneralRechercherControlATraduire(Me)

    End Sub

End Class

Public Class FormModifierDate

    ''' <summary>
    ''' Stays empty unless OK is clicked.
    ''' </summary>
    Public dateSelectionnee As String = String.Empty
    Private OPE As String = "OPE"
    Private VAL As String = "VAL"

    Public Sub New()
        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal strType As String)
        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.Icon = General.IconeSuiteEntreprise

        ' Any other value keeps the designer's generic title and label.
        Select Case strType
            Case OPE
                Me.Text = "Sélectionner la date d'opération"
                lblDate.Text = "Sélectionnez la date d'opération à appliquer"
            Case VAL
                Me.Text = "Sélectionner la date de valeur"
                lblDate.Text = "Sélectionnez la date de valeur à appliquer"
        End Select

        Me.cbeDate.DateTime = DateTime.Now
    End Sub

#Region "Boutons"

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.dateSelectionnee = Me.cbeDate.Text
        ' Setting DialogResult closes a modal form and returns OK from ShowDialog.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

#End Region

End Class

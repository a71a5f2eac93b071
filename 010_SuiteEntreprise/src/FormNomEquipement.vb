' Dialog that collects an equipment name: closing with OK while the text box is blank or
' whitespace shows an alert and cancels the close, and the typed text is then read back through
' NomEquipement.
Imports TurboDLL

Public Class FormNomEquipement

#Region "Initialisation"
    Public Sub New()
        InitializeComponent()
        ' ------------------------------------------------------------
        '  Icône de la suite
        ' ------------------------------------------------------------
        Me.Icon = IconeSuiteEntreprise

        ' ------------------------------------------------------------
        '  Traduction des controles
        ' ------------------------------------------------------------
        TurboDLL.General.GeneralRechercherControlATraduire(Me)


    End Sub

    Private _strNomEquipement As String = Nothing



    Private Sub FormNomEquipement_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            
                If TextEditNom.Text.Trim.Length = 0 Then
                    Alerte1.AlerteAfficherMessage(89694, "", "", "")
                    e.Cancel = True
                End If
        End If
        ' Runs on every close attempt, including cancelled ones and non-OK results, so the
        ' property always holds the last typed text, untrimmed.
        _strNomEquipement = Me.TextEditNom.Text
    End Sub
    Public Property NomEquipement() As String
        Set(ByVal value As String)
            Me._strNomEquipement = value
        End Set
        Get
            Return Me._strNomEquipement
        End Get

    End Property
#End Region


End Class

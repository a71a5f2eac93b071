''' <summary>
''' Step 1 of 3: chooses Envoi or Reception; a non-empty Statut in the ini file preselects
''' Reception.
''' </summary>
Public Class FrmAccueil
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Procedures d'initialisation du formulaire"
    Public Sub New()
        MyBase.New()
        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        Me.Icon = Logo.IconeSuiteEntreprise

        Me.pbLogo.Image = Logo.LogoSuiteEntreprise
        Me.pbGroupe.Image = Logo.LogoBandeau

    End Sub



#End Region

#Region "Procedure HelpRequested"
    Private Sub Form_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        '23/02/05 : Ajout de l'aide
        'Définir l'emplacement du fichier d'aide dans le sous-systeme d'aide
        HelpProvider1.HelpNamespace = Application.StartupPath & "\Gamme_Entreprise.chm"
        'Lancer le fichier d'aide à la page approppriée
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace, HelpNavigator.Topic, "Accueil/Turbomaintenance.htm")
        'Indique que l'evénement a été traité et ne doit pas entraîner l'affichage du sujet d'aide pour le conteneur
        hlpevent.Handled = True
    End Sub
#End Region 'Evènement HelpRequested

#Region "Traitement Boutons"
    Private Sub BtnAnnuler_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnAnnuler.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub BtnSuivant_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSuivant.Click
        Me.DialogResult = DialogResult.OK
        ' Any state other than RadioEnvoi checked means Reception.
        Select Case Me.RadioEnvoi.Checked
            Case False
                Module_Selectionne = "Reception"
            Case True
                Module_Selectionne = "Envoi"
        End Select
    End Sub


#End Region 'Boutons

#Region "Autres"
    Private Sub FrmAccueil_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Récupérer le statut de l'envoi dans le fichier ini
        If LireFichierINI(IniFile, "TELEMAINTENANCE", "Statut", "") <> "" Then

            'Détecter la date d'envoi et l'afficher
            Dim DateDernEnvoi As Date
            ' If the key is missing or not in three parts, DateDernEnvoi keeps the default Date
            ' value, and the label shows that value.
            Try
                Dim Civilisation() As String = Split(LireFichierINI(IniFile, "TELEMAINTENANCE", "DateDernierEnvoi", ""), "/")

                ' DateDernierEnvoi is stored as month/day/year, so index 2 is the year, index 0
                ' the month and index 1 the day.
                DateDernEnvoi = New Date(Civilisation(2), Civilisation(0), Civilisation(1))
            Catch ex As Exception
            End Try


            'Si un envoi est en cours on propose de réceptionner 
            Me.RadioReception.Checked = True
            Me.LblEnvoiEnCours.Text = "L'application a detecté une réparation en cours. " & Chr(13) & Chr(10) & "Date de l'intervention : " & DateDernEnvoi & Chr(13) & Chr(10) & "Statut : " & LireFichierINI(IniFile, "TELEMAINTENANCE", "Statut", "")
        End If
    End Sub

    Private Sub FrmAccueil_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Activated fires each time the form regains focus, so Suivant keeps the default focus.
        Me.BtnSuivant.Focus()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Using FrmApropos As New FormAPropos
            FrmApropos.ShowDialog()
        End Using
    End Sub
#End Region 'Evènements autres

End Class

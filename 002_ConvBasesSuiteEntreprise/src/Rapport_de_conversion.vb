Imports DevExpress.XtraReports.UI

''' <summary>
''' The conversion report: how many profiles were processed, with and without errors, then for
''' each profile (clsDonneesRapport.ProfilsTraites) its data folder, its result and the tasks done
''' (TachesTraitees), as AvertissementUtilisateur recorded them.
''' </summary>
Public Class Rapport_de_conversion

    Friend Sub New(ByVal objDonneesRapport As clsDonneesRapport)
        InitializeComponent()

        lblDateRapport.Text = "Edité le " & Format(Now, "dd/MM/yyyy") & " à " & Format(Now, "HH:mm")
        lblNbBDDTraitees.Text = "Profils traités : " & objDonneesRapport.LblNbBDDTraitees
        lblNbSansErreurs.Text = "Sans erreur : " & objDonneesRapport.LblNbSansErreurs
        lblNbAvecErreurs.Text = "Avec erreur(s) : " & objDonneesRapport.LblNbAvecErreurs

        Me.DataSource = objDonneesRapport.ProfilsTraites
    End Sub

    ''' <summary>
    ''' A profile is in error as soon as one of its tasks is.
    ''' </summary>
    Private Sub lblStatutProfil_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblStatutProfil.BeforePrint
        Dim objProfil As clsProfilsTraites = TryCast(Me.GetCurrentRow(), clsProfilsTraites)
        If objProfil Is Nothing Then Return
        If objProfil.TachesTraitees.Exists(Function(t) t.Type = "ERREUR") Then
            lblStatutProfil.Text = "ERREUR"
        Else
            lblStatutProfil.Text = "OK"
        End If
    End Sub

    ''' <summary>
    ''' The tasks printed under a profile are the ones of that profile.
    ''' </summary>
    Private Sub DetailReportTaches_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailReportTaches.BeforePrint
        Dim objProfil As clsProfilsTraites = TryCast(Me.GetCurrentRow(), clsProfilsTraites)
        If objProfil Is Nothing Then
            DetailReportTaches.DataSource = New List(Of clsTachesTraitees)
        Else
            DetailReportTaches.DataSource = objProfil.TachesTraitees
        End If
    End Sub

End Class

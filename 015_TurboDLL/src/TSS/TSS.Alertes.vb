Partial Public Module TSS

    ''' <summary>The notice of the smartphone link shown last (Nothing once closed).</summary>
    Public gfrmAlerteTSS As FormAlerteTSS = Nothing

    ''' <summary>Shows a notice of the smartphone link, in place of the one still shown.</summary>
    Private Sub AfficherAlerte(ByVal strTexte As String)
        If gfrmAlerteTSS IsNot Nothing AndAlso Not gfrmAlerteTSS.IsDisposed Then gfrmAlerteTSS.Close()
        gfrmAlerteTSS = New FormAlerteTSS(TITRE_ALERTE_TSS, strTexte)
        AddHandler gfrmAlerteTSS.FormClosed, Sub(s, e) gfrmAlerteTSS = Nothing
        gfrmAlerteTSS.Show()
    End Sub

    ''' <summary>The title of the notices.</summary>
    Private Const TITRE_ALERTE_TSS As String = "Validation par smartphone"

    ''' <summary>Tells that smartphones validated or refused files (AUTH_SEV2.NOUVELLE_VALIDATION), until the files to send are shown.</summary>
    Public Sub AfficherAlerteNouvelleValidation()
        AfficherAlerte("De nouvelles validations de fichiers ont été reçues des smartphones.")
    End Sub

    ''' <summary>
    ''' Tells what the automatic transmission of the validated files did (AUTH_SEV2.ETAT_TELETRANS_AUTO),
    ''' once: the state is then cleared.
    ''' </summary>
    Public Sub AfficherAlerteNouvelleTeletransmissionAutomatique(ByVal strEtat As String)
        AfficherAlerte("Télétransmission automatique effectuée : " & TransformeCStr(strEtat))
        EffacerEtatTeletransmissionAutomatique()
    End Sub

    ''' <summary>Tells that the automatic transmission failed (ETAT_TELETRANS_AUTO KO), once.</summary>
    Public Sub AfficherAlerteTeletransmissionAutomatiqueEchouee()
        AfficherAlerte("La télétransmission automatique des fichiers validés a échoué.")
        EffacerEtatTeletransmissionAutomatique()
    End Sub

    Private Sub EffacerEtatTeletransmissionAutomatique()
        BaseDeDonnees.ExecuterRequete("UPDATE AUTH_SEV2 SET ETAT_TELETRANS_AUTO = NULL", AccesModules.ListeModule.ModuleTSS.BDD, False)
        BaseDeDonnees.PurgeBddMemoire(AccesModules.ListeModule.ModuleTSS.BDD)
    End Sub

End Module

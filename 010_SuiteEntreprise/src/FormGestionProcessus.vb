Imports TurboDLL

Partial Public Class FormGestionProcessus

    Private strCheminComplet As String
    Private strArguments As String
    Private blnWinNT As Boolean

    Private Processus As New Process
    ''' <summary>
    ''' This refers to Processus.StartInfo itself, so the settings written through it apply to
    ''' Processus directly.
    ''' </summary>
    Private ProcessusInfo As ProcessStartInfo = Processus.StartInfo

    Private blnActiverProcessus As Boolean = False

    Public Sub New(ByVal strCheminCompletPP As String, ByVal strArgumentsPP As String, Optional ByVal blnWinNTPP As Boolean = True)
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        'Ajoutez une initialisation quelconque après l'appel InitializeComponent()
        strCheminComplet = strCheminCompletPP
        strArguments = strArgumentsPP

        GeneralRechercherControlATraduire(Me)

    End Sub

    Private Sub FormGestionProcessus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ProcessusInfo.FileName = strCheminComplet
        ProcessusInfo.Arguments = strArguments
        ' With shell execution off, FileName must name an executable to run, not a document to
        ' open through its association.
        ProcessusInfo.UseShellExecute = False
        ProcessusInfo.WindowStyle = ProcessWindowStyle.Normal

        Processus.StartInfo = ProcessusInfo
        Processus.Start()

        ' The timer starts only if Start returned without throwing.
        TimerProcessusAlive.Start()
    End Sub

    Private Sub FormGestionProcessus_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If blnWinNT Then
            'Si la récupération de l'ID du processus est réussi donc "gintIDProcessus = 1" donc on active le processus sinon si le processus 
            'doit normalement avoir déjà été lancé, donc son ID doit être déjà récupéré sinon TimerProcessus l'a déclarer terminé
            'sinon cela veut dire que la procédure de création du processus a échouée. Dans se cas :(

            ' - soit on relance manuellement la création du processus,
            ' - soit on ferme ce formulaire
            ' - soit on essais de détruire le processus si on connaît son chemin

            Try
                If gintIDProcessus <> -1 Then
                    AppActivate(gintIDProcessus)
                End If
            Catch ex As Exception
                ' AppActivate throws when no process has this ID; resetting to -1 stops later
                ' activations from retrying a dead ID.
                gintIDProcessus = -1
            End Try
        Else
            'Blocage si windows 9x
            'Quand ID retrouvée on est pas sûr d'avoir le nom ou la clé du document et
            ' - soit on retrouve le CDStandard qui est déjà lancé sous 9x ET avec d'autres 
            '   applications comme AutoCAD avec le risque de réactiver le mauvais.
            ' - soit on relance le CDStandard ailleur que sur la première instance lancé,
            '   donc nomDocument <> Nothing et clé <> Nothing
            Try
                ' This only records the request; the next tick performs the activation and clears
                ' the flag.
                blnActiverProcessus = True
            Catch ex As Exception
            End Try
        End If

    End Sub

    Private Sub TimerProcessusAlive_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerProcessusAlive.Tick
        If blnWinNT Then
            If Processus.HasExited = False Then
                gintIDProcessus = Processus.Id
            Else
                ' -1 tells other code sharing gintIDProcessus that no watched process is running.
                gintIDProcessus = -1
                TimerProcessusAlive.Stop()
                Me.Close()
            End If
        Else
            'Code mis en place pour activer le processus en question.

            'Si il y a 15 instances de PME dans Windows et qu'il existe donc 15 IDs
            'impossible de récupérer avec précision le bon ID du logiciel PME et donc de
            'permettre de l'activer sous windows 9x

            'Le principe pour activer l'ID du cdStandard est qu'on stock sa clé ou son nom (si il existe), et que dès qu'on lance le CDStandard
            'on essais de document.Open(NomDuDocument) et si il résume que le document est déjà ouvert donc le logiciel se met au premier plan.

            'Or avec les restrictions prise avec les applications type "Software" ou à base de CDStandard, il se peut que les dll ne soit pas
            'déclarées dans la même base de registre. Donc, à l'ouverture du Document sous le CDStandard, le cdstandard n'indique pas si celui-ci est
            'déjà ouvert ou pas,  et relance un deuxième CDStandard sur le document alors qu'il est déjà ouvert.
            'Et donc, on aura 2 instances de CDStandard sur ce document sans que Windows 9x ne nous indique pas le nom ou la clé du document
            'pour l'instant ouvert.

            If Processus.HasExited = False Then
                gintIDProcessus = Processus.Id
                Try
                    If blnActiverProcessus Then
                        AppActivate(gintIDProcessus)
                    End If
                Catch ex As Exception
                End Try
                blnActiverProcessus = False  'Pour ajouter l'activation du nouveau processus il faut le déclarer " = True"
            Else
                'Test du renouvellement du mot de passe EBICS
                blnActiverProcessus = False
                ' The timer is stopped before the renewal dialog is shown, because ShowDialog
                ' keeps pumping messages and further ticks would re-enter this branch and open
                ' another dialog.
                TimerProcessusAlive.Stop()

                ' Exit code 7 opens the EBICS TS renewal, 6 the EBICS T renewal; any other code
                ' closes the form without a dialog.
                If Processus.ExitCode = 7 Then
                    'Renouvellement du mot de passe EBICS TS
                    Dim frmPasswordEBICSTS As New FormRenouvellementEBICSTS

                    frmPasswordEBICSTS.ShowDialog()
                    frmPasswordEBICSTS.Dispose()

                ElseIf Processus.ExitCode = 6 Then
                    'Renouvellement du mot de passe EBICS T
                    Dim frmPasswordEBICS As New FormRenouvellementEBICST

                    frmPasswordEBICS.ShowDialog()
                    frmPasswordEBICS.Dispose()

                End If

                ' The form closes only after the renewal dialog has returned.
                Me.Close()
            End If

        End If

    End Sub

End Class

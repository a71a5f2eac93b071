Imports TurboDLL
Imports System.ComponentModel
Imports System.Security.Cryptography.X509Certificates
Imports DevExpress.Utils

Partial Public Class FormGestionSmartphone
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Déclaration variables"
    Public Enum StateCommunication
        FinEnrollement
    End Enum

#End Region


    ''' <summary>
    ''' Only the OTP column is redrawn. Rows not in WAITING state show a validated, expired or
    ''' invalidated notice instead of the code, and the rest show the code grouped by PrettyOTA.
    ''' </summary>
    Private Sub GridViewSmartphone_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridViewSmartphone.CustomDrawCell
        Dim dr As DataRow
        'Permet de formater l'affichage du champs OTP dans la grille a cause du nombre de lignes variables
        If e.Column.FieldName = "OTP" Then
            dr = GridViewSmartphone.GetDataRow(e.RowHandle)

            If TransformeCStr(dr("STATE"), False, True) <> "WAITING" Then
                If TransformeCInt(dr("ETAT"), 0D) = 2 Then
                    e.DisplayText = "Validé le " & TransformeCDateTime(dr("DATE_ACTIVATION")).ToShortDateString & " à " & TransformeCDateTime(dr("DATE_ACTIVATION")).ToShortTimeString
                    e.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                ElseIf TransformeCInt(dr("ETAT"), 0D) = 0 Then
                    ' With ETAT 0, a missing ID_TSS means the code was never linked to a device,
                    ' so it counts as expired rather than invalidated.
                    If dr("ID_TSS") Is DBNull.Value Then
                        e.DisplayText = "Expiré le " & TransformeCDateTime(dr("DATE_INVALIDE")).ToShortDateString & " à " & TransformeCDateTime(dr("DATE_INVALIDE")).ToShortTimeString & " (créé il y a plus de 24h et non utilisé)"
                        e.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                    Else
                        'Cas du OTP utilisé sur Smartphone (relié au TSS via l'ID_TSS
                        e.DisplayText = "Invalidé le " & TransformeCDateTime(dr("DATE_INVALIDE")).ToShortDateString & " à " & TransformeCDateTime(dr("DATE_INVALIDE")).ToShortTimeString
                        e.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                    End If
                Else
                    'pour les OTP waiting et valides on laisse comme ça
                    e.DisplayText = TSS.PrettyOTA(CStr(dr("OTP")), 3)
                End If
            Else
                e.DisplayText = TSS.PrettyOTA(CStr(dr("OTP")), 3)
            End If
        End If

    End Sub

    Public Function SynchronisationVALNOTRA() As Boolean
        TSS.LancementTSS_Linker("SyncValnotra")
    End Function

    ''' <summary>
    ''' This runs off the UI thread, so asynchActivationVALNOTRA must reach the label through
    ''' ReportProgress rather than directly.
    ''' </summary>
    Private Sub bgwActivationVALNOTRA_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwActivationVALNOTRA.DoWork
        asynchActivationVALNOTRA()
    End Sub

    Private Sub bgwActivationVALNOTRA_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwActivationVALNOTRA.ProgressChanged
        'Gestion de la progression 
        Try
            Select Case e.ProgressPercentage
                ' -1 is the signal to copy strEtatActivation into the label; this handler runs on
                ' the UI thread.
                Case -1
                    LabelControlInfoActivation.Text = strEtatActivation
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub bgwActivationVALNOTRA_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwActivationVALNOTRA.RunWorkerCompleted
        activationVALNOTRATerminee()
        ' frmAttente must be set before the worker starts, or this Close fails. Its progress stops
        ' too, else its timer goes on ticking once it is closed.
        frmAttente.ArreterProgression()
        frmAttente.Close()
    End Sub

  

    Private Sub SimpleButton1_Click(sender As Object, e As System.EventArgs) Handles SimpleButton1.Click
        GenererMail()

    End Sub
End Class

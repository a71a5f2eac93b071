''' <summary>
''' TurboDLL.Alerte1: shows the messages of the catalogue from their code, the first digit giving
''' the kind of box. The programs without a user (TSSLinker, TurboFileConverter) set
''' gblnNoErrorOrWarningMessageBox so that errors and warnings go to the error log instead.
''' </summary>
Public Module Alerte1

    Public gblnNoErrorOrWarningMessageBox As Boolean = False
    Public gblnWriteMessageErrorOrWarningInLogTss As Boolean = False

    Public Function AlerteAfficherMessage(ByVal intCodeErreur As Integer, Optional ByVal strTexte As String = "", Optional ByVal strTexte2 As String = "", Optional ByVal strTexte3 As String = "") As MsgBoxResult
        Dim strMessage As String
        Dim boutons As MessageBoxButtons = MessageBoxButtons.OK
        Dim icone As MessageBoxIcon = MessageBoxIcon.Error
        Dim intNiveau As Integer = If(intCodeErreur > 999, CInt(CStr(intCodeErreur).Substring(0, 1)), 8)

        Select Case intNiveau
            Case 1
                strMessage = GetMessageInformation(intCodeErreur, strTexte, strTexte2)
                icone = MessageBoxIcon.Information
            Case 5
                strMessage = GetMessageAvertissement(intCodeErreur, strTexte, strTexte2)
                icone = MessageBoxIcon.Warning
            Case 6
                strMessage = GetMessageQuestion(intCodeErreur, strTexte, strTexte2, strTexte3)
                boutons = MessageBoxButtons.YesNo
                icone = MessageBoxIcon.Question
            Case 7
                strMessage = GetMessageQuestion2(intCodeErreur, strTexte, strTexte2, strTexte3)
                boutons = MessageBoxButtons.YesNoCancel
                icone = MessageBoxIcon.Question
            Case 9
                strMessage = GetMessageErreurOkCancel(intCodeErreur, strTexte, strTexte2)
                boutons = MessageBoxButtons.OKCancel
            Case 8
                strMessage = If(intCodeErreur > 999, GetMessageErreur(intCodeErreur, strTexte, strTexte2), strTexte)
            Case Else
                strMessage = "Une erreur inconnue s'est produite (" & intCodeErreur & ")."
        End Select

        ' Without a user, errors and warnings are written down rather than shown.
        If gblnNoErrorOrWarningMessageBox AndAlso (intNiveau = 1 OrElse intNiveau = 5 OrElse intNiveau = 8 OrElse intNiveau = 9) Then
            AddErreurSev2ToLog("Message " & intCodeErreur & " : " & strMessage)
            ' The smartphone link agent also keeps them in the report of its run.
            If gblnWriteMessageErrorOrWarningInLogTss Then AddEntreeRapport("Message " & intCodeErreur & " : " & strMessage, , True)
            Return MsgBoxResult.Ok
        End If
        Return CType(MessageBox.Show(Traduire(strMessage), "Suite Entreprise", boutons, icone), MsgBoxResult)
    End Function

End Module

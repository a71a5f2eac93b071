Partial Module Toolbar1
    ''' <summary>
    ''' Préselectionne le serveur un juste une seule fois si plusieur serveur
    ''' </summary> 
    Sub PreselectionnerLeServeur(ByRef boolPremiereOperationBancaire As Boolean, _
                                 ByVal form As String, _
                                 ByRef intServeur As Integer)
        Dim opeBan As FormOperation

        ' While the flag is False the dialog opens with no default server; once set, later calls
        ' offer the server picked last time.
        If boolPremiereOperationBancaire = True Then
            opeBan = New FormOperation(form, intServeur)
        Else
            opeBan = New FormOperation(form, -1)
        End If

        opeBan.ShowDialog()
        ' Without a numeric ID_SERVEUR selection, -1 reports that no server was chosen.
        If IsNumeric(opeBan.LookUpEditServeur.GetColumnValue("ID_SERVEUR")) = True Then
            intServeur = opeBan.LookUpEditServeur.GetColumnValue("ID_SERVEUR")
        Else
            intServeur = -1
        End If
        opeBan.Close()
        opeBan.Dispose()
        'ON LIVRE QU UNE SEULE FOIS LA BANQUE CHOISIE COMME PREFERENCE DE L UTILISATEUR
        boolPremiereOperationBancaire = True
    End Sub
End Module

Partial Class FormPrepRemisePrel

    ''' <summary>
    ''' The remittance preparation for direct debits, for the company given (0: none chosen, the
    ''' company stays unset at -1), as the transfer preparation forms do.
    ''' </summary>
    Public Sub New(Optional ByVal intCodeSoc As Integer = 0)
        MyBase.New()

        InitializeComponent()

        If intCodeSoc <> 0 Then
            intCodeSociete = intCodeSoc
        End If

        Me.Icon = General.IconeSuiteEntreprise
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

End Class

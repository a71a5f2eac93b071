''' <summary>
''' Shown while the conversion report is being edited in the background (bgwEditionRapport), and
''' closed when the report is ready.
''' </summary>
Public Class FormAttente

    Public Sub New()
        InitializeComponent()
        If Logo.IconeSuiteEntreprise IsNot Nothing Then Me.Icon = Logo.IconeSuiteEntreprise
    End Sub

    ''' <summary>
    ''' The text under the bar: the step of the edition in progress.
    ''' </summary>
    Public Sub MajMessage(ByVal strMessage As String)
        lblMessage.Text = strMessage
    End Sub

End Class

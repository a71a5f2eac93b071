' Holds, in one shared instance, the values a wait screen shows the user: title and description
' texts, the progress bar's step, bounds and current value, a cursor and a DevExpress report. One
' part of the program writes these values and another reads them, and both reach the same object
' through getInstance. The properties store whatever they are given without checks, so nothing
' keeps the value between min and max or min below max.
#Region " Imports "

Imports DevExpress.XtraReports.UI

#End Region


Public Class clsDonneesAAfficherAttenteUtilisateur

#Region " Members "

    Private Shared instance As clsDonneesAAfficherAttenteUtilisateur

    Private strTextLblTitre As String = ""
    Private strTextLblDescription As String = ""

    ''' <summary>
    ''' Defaults: step 1, range 0 to 1, and value 0.
    ''' </summary>
    Private intStepProgressBar As Int32 = 1
    Private intMinProgressBar As Int32 = 0
    Private intMaxProgressBar As Int32 = 1

    Private crsCurseurEncours As Cursor = Cursors.Default

    ''' <summary>
    ''' Nothing until a report is assigned through rapportDevExpress.
    ''' </summary>
    Private rappDevExpress As XtraReport = Nothing

    Private intValeurProgressBar As Int32 = 0

#End Region

#Region " Singleton pattern "

    ''' <summary>
    ''' Private, so getInstance is the only way to obtain the object.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Created on the first call; later calls return the same object, keeping values set earlier.
    ''' </summary>
    Public Shared Function getInstance() As clsDonneesAAfficherAttenteUtilisateur
        If IsNothing(instance) Then
            instance = New clsDonneesAAfficherAttenteUtilisateur()
        End If

        Return instance
    End Function

#End Region

#Region " Properties "

    Public Property TextLblTitre() As String
        Get
            Return strTextLblTitre
        End Get
        Set(ByVal value As String)
            strTextLblTitre = value
        End Set
    End Property

    Public Property rapportDevExpress() As XtraReport
        Get
            Return rappDevExpress
        End Get
        Set(ByVal value As XtraReport)
            rappDevExpress = value
        End Set
    End Property

    Public Property TextLblDescription() As String
        Get
            Return strTextLblDescription
        End Get
        Set(ByVal value As String)
            strTextLblDescription = value
        End Set
    End Property

    Public Property ProgressBarModifierStep() As Int32
        Get
            Return intStepProgressBar
        End Get
        Set(ByVal value As Int32)
            intStepProgressBar = value
        End Set
    End Property

    Public Property ProgressBarValeurProgression() As Int32
        Get
            Return intValeurProgressBar
        End Get
        Set(ByVal value As Int32)
            intValeurProgressBar = value
        End Set
    End Property

    Public Property ProgressBarModifierMin() As Int32
        Get
            Return intMinProgressBar
        End Get
        Set(ByVal value As Int32)
            intMinProgressBar = value
        End Set
    End Property

    Public Property ProgressBarModifierMax() As Int32
        Get
            Return intMaxProgressBar
        End Get
        Set(ByVal value As Int32)
            intMaxProgressBar = value
        End Set
    End Property

    Public Property CurseurEncours() As Cursor
        Get
            Return crsCurseurEncours
        End Get
        Set(ByVal value As Cursor)
            crsCurseurEncours = value
        End Set
    End Property

#End Region

End Class

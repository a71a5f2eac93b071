' Stands in for Microsoft.Win32.TaskScheduler.Task: a registered task, read from its file.
Namespace Microsoft.Win32.TaskScheduler
    Public Class Task

        Private ReadOnly strFichier As String
        Private ReadOnly xTache As XElement

        Friend Sub New(ByVal strFichierPP As String)
            strFichier = strFichierPP
            xTache = XElement.Load(strFichier)
            Definition = TaskDefinition.DepuisXml(xTache)
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return xTache.@Nom
            End Get
        End Property

        Public ReadOnly Property Definition As TaskDefinition

        Public ReadOnly Property Enabled As Boolean
            Get
                Return Definition.Settings.Enabled
            End Get
        End Property

        Public ReadOnly Property State As TaskState
            Get
                ' Gives only Ready or Disabled here, while the real property can also report
                ' Running or Queued, as the service tells it.
                Return If(Enabled, TaskState.Ready, TaskState.Disabled)
            End Get
        End Property

        ''' <summary>When Run last started it, Date.MinValue when never.</summary>
        Public ReadOnly Property LastRunTime As Date
            Get
                Return Date.Parse(xTache.@DerniereExecution, Nothing, Globalization.DateTimeStyles.RoundtripKind)
            End Get
        End Property

        ''' <summary>The next time one of its triggers fires, Date.MinValue when none will.</summary>
        Public ReadOnly Property NextRunTime As Date
            Get
                If Not Enabled Then Return Date.MinValue
                Dim dtProchaine As Date = Date.MinValue
                For Each t As Trigger In Definition.Triggers
                    Dim d As Date = t.ProchaineExecution(Date.Now)
                    If d <> Date.MinValue AndAlso (dtProchaine = Date.MinValue OrElse d < dtProchaine) Then dtProchaine = d
                Next
                Return dtProchaine
            End Get
        End Property

        ''' <summary>Starts its actions now and records the time.</summary>
        Public Sub Run()
            ' Starts the actions in this process and records the time at once, while the real Run
            ' hands the task to the Windows service.
            For Each a As Action In Definition.Actions
                a.Executer()
            Next
            xTache.SetAttributeValue("DerniereExecution", Date.Now.ToString("o"))
            xTache.Save(strFichier)
        End Sub

    End Class
End Namespace

''' <summary>
''' Provides the two mandate type labels "Récurrent" and "Ponctuel", singly and as a list.
''' </summary>
Friend Class clsTypeMandat

    Private strRecurrent As String = "Récurrent"
    Private strUnitaire As String = "Ponctuel"
    Private lstTypeMandat As List(Of String)

    Public ReadOnly Property Recurrent() As String
        Get
            Return strRecurrent
        End Get
    End Property

    Public ReadOnly Property Ponctuel() As String
        Get
            Return strUnitaire
        End Get
    End Property

    Public ReadOnly Property ListeTypeMandat() As List(Of String)
        Get
            Return lstTypeMandat
        End Get
    End Property

    ''' <summary>
    ''' The list is filled once through the properties, in the order Récurrent then Ponctuel;
    ''' ListeTypeMandat returns it live, so a caller's changes persist.
    ''' </summary>
    Public Sub New()
        lstTypeMandat = New List(Of String)
        lstTypeMandat.Add(Recurrent)
        lstTypeMandat.Add(Ponctuel)
    End Sub

End Class

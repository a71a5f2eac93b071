' Part of the update server stand-in (see Serveur.vb): the download queue that file_attente.php
' keeps. Places clients may download at once; a client that finds no free place waits in line
' and is told its position; the first in line takes the next place that frees; a client keeps
' its place until it says it has finished (or again asks for one: a second call answers the same).
Public Class FileAttente

    Private ReadOnly Telechargements As New List(Of String)
    Private ReadOnly EnAttente As New List(Of String)

    ''' <summary>How many clients may download at once.</summary>
    Public Places As Integer = 1

    ''' <summary>
    ''' A client asks for a place: 0 when it has one (it keeps it until Terminer), else its
    ''' position in line (1 for the first).
    ''' </summary>
    Public Function Demander(ByVal NumeroSerie As String) As Integer
        SyncLock Me
            If Telechargements.Contains(NumeroSerie) Then Return 0
            If Not EnAttente.Contains(NumeroSerie) Then EnAttente.Add(NumeroSerie)
            If Telechargements.Count < Places AndAlso EnAttente(0) = NumeroSerie Then
                EnAttente.RemoveAt(0)
                Telechargements.Add(NumeroSerie)
                Return 0
            End If
            Return EnAttente.IndexOf(NumeroSerie) + 1
        End SyncLock
    End Function

    ''' <summary>A client has finished its download (or leaves the line): its place frees.</summary>
    Public Sub Terminer(ByVal NumeroSerie As String)
        SyncLock Me
            Telechargements.Remove(NumeroSerie)
            EnAttente.Remove(NumeroSerie)
        End SyncLock
    End Sub

End Class

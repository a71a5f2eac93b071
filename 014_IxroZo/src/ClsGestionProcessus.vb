Imports System.IO

''' <summary>
''' Une seule mise à jour à la fois : la première instance créée sous un nom (celui que donne
''' Main) le retient jusqu'à Dispose ou la fin de son processus ; IsRunning dit qu'un autre
''' processus le retenait déjà. Le nom est retenu par un verrou posé sur un fichier de ce nom dans
''' le dossier temporaire, que le système lève aussi quand le processus se termine (End).
''' </summary>
Public Class ClsGestionProcessus
    Implements IDisposable

    Private fsVerrou As FileStream = Nothing
    Private blnIsRunning As Boolean = False

    Public Sub New(ByVal strNom As String)
        Dim fs As New FileStream(Path.Combine(Path.GetTempPath(), strNom), FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite Or FileShare.Delete)
        Try
            fs.Lock(0, 1)
            fsVerrou = fs
        Catch ex As IOException
            ' Verrou tenu par une autre instance
            blnIsRunning = True
            fs.Close()
        End Try
    End Sub

    ''' <summary>Vrai quand une autre instance tenait déjà le nom à la création.</summary>
    Public ReadOnly Property IsRunning() As Boolean
        Get
            Return blnIsRunning
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        If fsVerrou IsNot Nothing Then
            fsVerrou.Unlock(0, 1)
            fsVerrou.Close()
            fsVerrou = Nothing
        End If
    End Sub

End Class

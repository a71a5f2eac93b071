' Stands in for Microsoft.Office.Interop.Access.Dao.DBEngine (DAO): CompactDatabase writes a
' compacted copy of an Access file (its SQLite file) under a new name, as DAO does; the locale,
' version and password arguments are accepted and not used.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Access.Dao

    Public Class DBEngine

        Public Sub New()
            AccessMoteur.EnregistrerFonctions()
        End Sub

        Public Overridable Sub CompactDatabase(ByVal SrcName As String, ByVal DstName As String, Optional ByVal DstLocale As Object = Nothing, Optional ByVal Options As Object = Nothing, Optional ByVal SrcLocale As Object = Nothing)
            Dim strSource As String = AccessMoteur.ResoudreChemin(SrcName)
            Dim strCible As String = AccessMoteur.ResoudreChemin(DstName)
            If Not File.Exists(strSource) Then Throw New COMException("Could not find file '" & SrcName & "'.", &H800A0BD7)
            ' DAO writes over nothing: the destination must not exist yet.
            If File.Exists(strCible) Then Throw New COMException("Database already exists.", &H800A0C84)
            Using cnx As New SqliteConnection("Data Source=" & strSource & ";Version=3;Pooling=False")
                cnx.Open()
                Using cmd As SqliteCommand = cnx.CreateCommand()
                    cmd.CommandText = "PRAGMA busy_timeout = 10000; VACUUM INTO '" & strCible.Replace("'", "''") & "'"
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

    End Class

End Namespace

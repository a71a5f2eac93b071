' Stand-in for Turbo_Teletransmission.exe, the transmission program of the suite (no part holds
' it): it runs no scenario; it appends the arguments it was started with, one start a line, to
' Turbo_Teletransmission.log beside it (an argument holding a space is written in quotes), signs
' the files of the signing book when started to sign them (Signature.vb), and ends.
Imports System.IO

Module Lanceur

    Sub Main(ByVal CmdArgs() As String)
        Dim arguments As New List(Of String)
        For Each argument As String In CmdArgs
            If argument.Contains(" ") Then
                arguments.Add("""" & argument & """")
            Else
                arguments.Add(argument)
            End If
        Next
        ' Started by a path written with "\" (Application.StartupPath & "\Turbo_Teletransmission.exe"),
        ' its location keeps that "\" under Mono: the folder is taken after it.
        Dim emplacement As String = Reflection.Assembly.GetExecutingAssembly().Location.Replace("\"c, Path.DirectorySeparatorChar)
        Dim fichier As String = Path.Combine(Path.GetDirectoryName(emplacement), "Turbo_Teletransmission.log")
        File.AppendAllText(fichier, String.Join(" ", arguments) & Environment.NewLine)
        If CmdArgs.Length > 0 AndAlso (CmdArgs(0) = "/sign" OrElse CmdArgs(0) = "/msign") Then Signature.Signer(CmdArgs, Path.GetDirectoryName(emplacement))
    End Sub

End Module

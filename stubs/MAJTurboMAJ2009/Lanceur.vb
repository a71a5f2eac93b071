' Stand-in for MAJTurboMAJ2009.exe, the module that updates the updater itself (IxroZo.exe writes
' it beside itself from its resources and starts it with the global version,
' "MAJTurboMAJ2009.exe <version>", when the list of updates holds a Module_MiseAjour2 file; no
' part holds it): it updates nothing; it appends the arguments it was started with, one start a
' line, to MAJTurboMAJ2009.log beside it, and ends.
Imports System.IO

Module Lanceur

    Sub Main(ByVal CmdArgs() As String)
        ' Started by a path written with "\", its location keeps that "\" under Mono: the folder
        ' is taken after it.
        Dim emplacement As String = Reflection.Assembly.GetExecutingAssembly().Location.Replace("\"c, Path.DirectorySeparatorChar)
        Dim fichier As String = Path.Combine(Path.GetDirectoryName(emplacement), "MAJTurboMAJ2009.log")
        File.AppendAllText(fichier, String.Join(" ", CmdArgs) & Environment.NewLine)
    End Sub

End Module

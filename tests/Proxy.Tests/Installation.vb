Imports System.Runtime.InteropServices

''' <summary>
''' A program folder made for the try, in a temporary folder, with its bpeuro.ini: the test
''' process is started as if from a program there (Application.StartupPath), as when 010 opens the
''' dialog, and gets its own start back at the end, when the folder is taken away.
''' </summary>
Public NotInheritable Class Installation
    Implements IDisposable

    Public ReadOnly Programme As String = Path.Combine(Path.GetTempPath(), "proxy007_" & Guid.NewGuid().ToString("N"))
    Public ReadOnly BpeuroIni As String = Path.Combine(Programme, "bpeuro.ini")
    Public ReadOnly InternetIni As String = Path.Combine(Programme, "Internet.ini")
    Private ReadOnly ArgumentsProcessus As String() = Environment.GetCommandLineArgs()

    ' Mono's Application.StartupPath is the folder of the process's first argument.
    <DllImport("__Internal")>
    Private Shared Function mono_runtime_set_main_args(ByVal argc As Integer, ByVal argv As String()) As Integer
    End Function

    Public Sub New(ByVal ParamArray LignesBpeuro As String())
        Directory.CreateDirectory(Programme)
        mono_runtime_set_main_args(1, {Path.Combine(Programme, "SuiteEntreprise.exe")})
        File.WriteAllLines(BpeuroIni, LignesBpeuro)
    End Sub

    ''' <summary>A key of bpeuro.ini [INTERNET]; Nothing when it is missing.</summary>
    Public Function Internet(ByVal Cle As String) As String
        Dim valeur As String = TurboDLL.GestionDesFichiersIni.LireFichierINI(BpeuroIni, "INTERNET", Cle, "(absente)")
        Return If(valeur = "(absente)", Nothing, valeur)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        mono_runtime_set_main_args(ArgumentsProcessus.Length, ArgumentsProcessus)
        Directory.Delete(Programme, True)
    End Sub
End Class

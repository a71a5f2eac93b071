Imports System.Text

''' <summary>
''' TurboDLL.GestionDesFichiersIni: the INI files of the suite (bpeuro.ini, RalreRex.ini,
''' bp_etew.ini beside the programs), read and written through kernel32's profile functions.
''' </summary>
Partial Public Module GestionDesFichiersIni

    ''' <summary>The settings of the suite.</summary>
    Public gstrPathBPEuroIni As String = Path.Combine(RepertoireProgramme(), "bpeuro.ini")
    ''' <summary>The settings of the workstation and of the user (language, paths, backups...).</summary>
    Public gstrPathRalreRexIni As String = Path.Combine(RepertoireProgramme(), "RalreRex.ini")
    ''' <summary>The settings of the teletransmission.</summary>
    Public gstrPathBPEtewIni As String = Path.Combine(RepertoireProgramme(), "bp_etew.ini")

    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" _
   (ByVal lpApplicationName As String, _
    ByVal lpKeyName As String, _
    ByVal lpString As String, _
    ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' The value of a key of an INI file; strValeurDefaut when the key or the file is missing.
    ''' </summary>
    Public Function LireFichierINI(ByVal strCheminFichier As String, ByVal Entete As String, ByVal Variable As String, Optional ByVal strValeurDefaut As String = "") As String
        Return New GestionFichierIni(strCheminFichier).LireINI(Entete, Variable, strValeurDefaut)
    End Function

    ''' <summary>Writes a key of an INI file.</summary>
    Public Sub EcrireFichierINI(ByVal strCheminFichier As String, ByVal Entete As String, ByVal Variable As String, ByVal Valeur As String)
        Call WritePrivateProfileString(Entete, Variable, Valeur, strCheminFichier)
    End Sub

End Module

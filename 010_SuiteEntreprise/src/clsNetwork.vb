' Lists mapped network drives through WMI, returning a dictionary from each drive letter to its
' provider path.
Imports TurboDLL.General

Module clsNetwork
    Public Function getLettresEtCheminsReseau() As Dictionary(Of String, String)
        Dim t As Dictionary(Of String, String) = New Dictionary(Of String, String)
        Try
            Dim objWMI, colDrives, objDrive As Object
            Dim strComputer As String = "."
            objWMI = GetObject("winmgmts:\\" & strComputer _
                & "\root\cimv2")
            colDrives = objWMI.ExecQuery("Select * From Win32_LogicalDisk Where DriveType = 4")
            For Each objDrive In colDrives
                t.Add(Convert.ToString(objDrive.DeviceID), Convert.ToString(objDrive.ProviderName))
            Next
        Catch ex As Exception
            ' Any failure, including a duplicate letter in Add, is logged and the entries gathered
            ' so far are returned, possibly none.
            AddErreurSev2ToLog("Erreur lors de l'analyse des chemins et lettres réseau : " & ex.Message & ex.StackTrace)
        End Try
        Return t
    End Function
End Module

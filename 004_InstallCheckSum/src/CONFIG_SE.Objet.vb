Namespace Global.TurboDLL.GestionFichierXML

    ' The forms of Deserialize and Serialize that name the object they work on (010: the local
    ' Config.XML read and written beside the shared one).
    Partial Public Class CONFIG_SE

        ''' <summary>Loads the file into objConfig (its Deserialize); False when the file can't be read.</summary>
        Public Function Deserialize(ByVal objConfig As CONFIG_SE, ByVal strfichierXMLSource As String, Optional ByVal blnControlHashingPP As Boolean = True) As Boolean
            Return objConfig.Deserialize(strfichierXMLSource, blnControlHashingPP)
        End Function

        ''' <summary>Writes objConfig to its own file, with its signature (its Serialize).</summary>
        Public Sub Serialize(ByVal objConfig As CONFIG_SE)
            objConfig.Serialize(Nothing, True)
        End Sub

    End Class

End Namespace

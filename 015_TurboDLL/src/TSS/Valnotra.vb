Partial Public Module TSS

    ''' <summary>The smartphones of the suite (VALNOTRA, the smartphone application).</summary>
    Public Class Valnotra

        ''' <summary>
        ''' Every smartphone of the suite known to this data folder (SMARTPHONES), in service or
        ''' not, by its TSS id, with its SE profile.
        ''' </summary>
        Public Shared Function GetAllMiniSmart() As Hashtable
            Dim ht As New Hashtable()
            For Each drv As DataRowView In BaseDeDonnees.RecupererDonneesBaseMemoire(Nothing, Nothing, BaseDeDonnees.ListeBDDMemoire.TSS_SMARTPHONES)
                Dim strId As String = TransformeCStr(drv("ID_TSS"))
                If strId <> "" AndAlso Not ht.ContainsKey(strId) Then ht.Add(strId, TransformeCStr(drv("PROFIL_SE")))
            Next
            Return ht
        End Function

    End Class

End Module

''' <summary>
''' Converts each entry of Main.gListeMandatDemats to PDF with the database path and one shared
''' millisecond timestamp since the Unix epoch, taken from the local clock. It logs progress after
''' each entry, records the total in Main.gRecapitulatif and returns "OK".
''' </summary>
Public Module ExporterMandatsHelper


    Public Function ExporterMandats(ByVal CheminBDD As String) As String
        Dim i As Integer = 0
        ' On met un timestamp
        Dim timestampcolnum As Long = (CType(System.DateTime.Now.Subtract(New System.DateTime(1970, 1, 1)).TotalMilliseconds, Long))

        ' Ici on exporte les pdf

        For Each connect As MandatsDemats In Main.gListeMandatDemats
            i += 1
            connect.ConvertMandatToPdf(CheminBDD, timestampcolnum)
            wLog("Mandat exportés" & i & "/" & Main.gListeMandatDemats.Count)
        Next

        wLog("Mandat exportés" & i & "/" & Main.gListeMandatDemats.Count)

        Main.gRecapitulatif.Add(New clsRecapRapport("Nombre de mandats exportés", Main.gListeMandatDemats.Count))

        Return "OK"
    End Function

End Module

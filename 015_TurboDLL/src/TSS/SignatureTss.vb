Partial Public Module TSS

    ''' <summary>
    ''' A signature of a file: the profile that signed and when. SYNC_FILE_TSS.SIGNATURES keeps them
    ''' as text, "profil|date" joined by ";" (DepuisTexte, VersTexte).
    ''' </summary>
    Public Class SignatureTss
        Public Property Profil_Signature As String
        Public Property Date_Signature As String
        Public Property Id_Valnotra As String

        Public Shared Function DepuisTexte(ByVal strSignatures As String) As List(Of SignatureTss)
            Dim lst As New List(Of SignatureTss)
            If IsEmpty(strSignatures) Then Return lst
            For Each strSignature As String In strSignatures.Split(";"c)
                If IsEmpty(strSignature) Then Continue For
                Dim parts As String() = strSignature.Split("|"c)
                lst.Add(New SignatureTss With {.Profil_Signature = parts(0).Trim(), .Date_Signature = If(parts.Length > 1, parts(1).Trim(), Nothing)})
            Next
            Return lst
        End Function

        Public Shared Function VersTexte(ByVal lst As IEnumerable(Of SignatureTss)) As String
            Return String.Join(";", lst.Select(Function(s) s.Profil_Signature & "|" & s.Date_Signature))
        End Function
    End Class

End Module

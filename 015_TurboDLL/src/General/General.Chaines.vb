Partial Public Module General

    ' ComblerString is joined from 013 (ImportEcritures.vb),
    ' ReplaceAccent from 010 (IntegrationEcrituresComptables.vb).

    ''' <summary>
    ''' Pads a string to intTailleMaximumDeLaString with strStringDeComblement, on the left or the
    ''' right; a longer string is cut to its left part first. ByRef: a variable passed receives the
    ''' result too. "7", left, "0", 2 gives "07"; "AB", right, " ", 4 gives "AB  ". Left out, the
    ''' text is padded on the right with blanks to 6 characters (010's CFONB fields: ComblerString("")
    ''' gives six blanks).
    ''' </summary>
    Public Function ComblerString(ByRef strStringACombler As String, Optional ByVal blnComblerAGauche As Boolean = False, Optional ByVal strStringDeComblement As String = " ", Optional ByVal intTailleMaximumDeLaString As Integer = 6) As String
        Dim intCompteur As Integer = 0
        Dim strTamponResultat As String = Nothing

        'Taille maximum de la chaîne à combler
        If strStringACombler.Length > intTailleMaximumDeLaString Then
            strStringACombler = Microsoft.VisualBasic.Left(strStringACombler, intTailleMaximumDeLaString)
        End If

        'Sens du comblement
        If blnComblerAGauche Then
            'Comblement à gauche
            Dim intNombreRepetitionsStringACombler As Integer = intTailleMaximumDeLaString - strStringACombler.Length
            For intCompteur = 1 To intNombreRepetitionsStringACombler
                strTamponResultat += strStringDeComblement
            Next
            strTamponResultat += strStringACombler
            strStringACombler = strTamponResultat
        Else
            'Comblement à droite
            For intCompteur = strStringACombler.Length To intTailleMaximumDeLaString - 1
                strStringACombler = strStringACombler & strStringDeComblement
            Next
        End If

        Return strStringACombler
    End Function

    Public Function ReplaceAccent(Chaine As String) As String

        '**************************************'
        'Calcul lorsqu'il y a un code Unicode  '
        '**************************************'

        Dim bytes() As Byte = System.Text.Encoding.GetEncoding(1251).GetBytes(Chaine)

        ' Code page 1251 gives one byte per character, and the ASCII decoder turns every byte
        ' above 127 into '?'. The result is pure ASCII and as long as the input.
        Dim s As String = System.Text.Encoding.ASCII.GetString(bytes)

        Return s

    End Function

    ''' <summary>The whole content of a stream, read from its current position to its end.</summary>
    Public Function ReadAllBytesFromStream2(ByVal stream As Stream) As Byte()
        Using ms As New MemoryStream()
            stream.CopyTo(ms)
            Return ms.ToArray()
        End Using
    End Function

End Module

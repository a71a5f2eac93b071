Imports System.Text

Partial Public Module Transmission

    ''' <summary>
    ''' Checks the layout of a file to send before it is read: an XML file is left as it is; for a
    ''' CFONB file the localisation of its first record gives the length of its records (320 for
    ''' PI, RF, VF, CH; 160 for the transfer, direct debit and LCR codes; 240 for an unlocalised
    ''' "01" record with "20" in columns 9-10; 400 for an H REMFAC invoice file), and a file whose
    ''' first record is a header ("03", or H REMFAC) is brought to that length
    ''' (TransmissionConversionFichier). A read-only file is made writable first.
    ''' </summary>
    Public Sub TransmissionVerificationFichier(ByVal strFichierAverifier As String)
        If IsEmpty(strFichierAverifier) OrElse Not File.Exists(strFichierAverifier) Then Return
        Dim attributs As FileAttributes = File.GetAttributes(strFichierAverifier)
        If attributs = (FileAttributes.ReadOnly Or FileAttributes.Archive) OrElse attributs = FileAttributes.ReadOnly Then File.SetAttributes(strFichierAverifier, FileAttributes.Archive)
        If isXML(strFichierAverifier) Then Return

        Dim strLigne As String
        Using sr As New StreamReader(strFichierAverifier, Encoding.Default, True)
            strLigne = sr.ReadLine()
        End Using
        If strLigne Is Nothing OrElse strLigne.Length <= 6 Then Return
        Dim strCodeApplication As String = Mid(strLigne, 1, 2).Trim()
        Dim intLongueur As Integer = -1
        Select Case Mid(strLigne, 3, 2).Trim().ToUpperInvariant()
            Case "PI", "RF", "VF", "CH"
                intLongueur = 320
            Case "08", "85", "86", "60", "02", "27", "28", "73", "76", "77", "78"
                intLongueur = 160
            Case "00"
                If Left(strLigne, 2) = "01" AndAlso Mid(strLigne, 9, 2) = "20" Then
                    intLongueur = 240
                    strCodeApplication = "03"
                End If
            Case Else
                If Left(strLigne, 2).ToUpperInvariant() = "H " AndAlso Mid(strLigne, 3, 6).ToUpperInvariant() = "REMFAC" Then
                    strCodeApplication = "H "
                    intLongueur = 400
                End If
        End Select
        If intLongueur <> -1 AndAlso (strCodeApplication = "03" OrElse strCodeApplication = "H ") Then TransmissionConversionFichier(strFichierAverifier, intLongueur)
    End Sub

    ''' <summary>
    ''' Rewrites a file so that each of its records has intLongueur characters. A file whose first
    ''' ten lines have that length is left as it is. Otherwise (after the filtering of its
    ''' characters when bp_etew.ini [GENERAL] Filtrage is 1): a file of 80-character lines becomes
    ''' one of 160 by joining its lines two by two (or, for another length, its lines are padded);
    ''' a file without line breaks, or whose records are longer, is cut every intLongueur
    ''' characters, keeping the records that start with a digit, a header (H, FO, EC, FA, T) or,
    ''' for a length other than 80, 160 and 240, a blank; the other files have their non-empty
    ''' lines padded. False when it fails or no record is kept (the file is then unchanged).
    ''' </summary>
    Public Function TransmissionConversionFichier(ByVal strFichier As String, ByVal intLongueur As Integer) As Boolean
        Try
            Dim lignes As String() = File.ReadAllLines(strFichier, Encoding.Default)
            If lignes.Take(10).All(Function(l) l.Length = intLongueur) Then Return True
            If TransformeCStr(GestionDesFichiersIni.LireFichierINI(Path.Combine(RepertoireProgramme(), "BP_ETEW.INI"), "GENERAL", "Filtrage", "-1")) = "1" Then
                lignes = lignes.Select(AddressOf FiltrerLigne).ToArray()
            End If
            Dim strContenu As String = String.Join(vbCrLf, lignes)
            Dim strTexte As String = File.ReadAllText(strFichier, Encoding.Default)
            Dim intPremierSaut As Integer = strTexte.Substring(0, Math.Min(1824, strTexte.Length)).IndexOf(vbCrLf) + 1
            Dim lstResultat As New List(Of String)
            If intPremierSaut = 81 Then
                If intLongueur = 160 Then
                    For i As Integer = 0 To lignes.Length - 1 Step 2
                        Dim strPremiere As String = lignes(i).PadRight(80)
                        lstResultat.Add(strPremiere & If(i + 1 < lignes.Length, lignes(i + 1).PadRight(80), New String(" "c, 80)))
                    Next
                Else
                    lstResultat.AddRange(lignes.Select(Function(l) l.PadRight(intLongueur)))
                End If
            ElseIf intPremierSaut = 0 OrElse intPremierSaut > intLongueur + 1 Then
                Dim strFlux As String = strContenu.Replace(vbCr, "").Replace(vbLf, "")
                For i As Integer = 0 To strFlux.Length - intLongueur Step intLongueur
                    Dim strEnregistrement As String = strFlux.Substring(i, intLongueur)
                    Dim strEntete As String = strEnregistrement.Substring(0, 2).ToUpperInvariant()
                    If Char.IsDigit(strEnregistrement(0)) OrElse {"H ", "FO", "EC", "FA", "T "}.Contains(strEntete) OrElse
                       (strEnregistrement(0) = " "c AndAlso intLongueur <> 80 AndAlso intLongueur <> 160 AndAlso intLongueur <> 240) Then lstResultat.Add(strEnregistrement)
                Next
                If lstResultat.Count = 0 Then Return False
            Else
                lstResultat.AddRange(lignes.Where(Function(l) l.Length > 0).Select(Function(l) l.PadRight(intLongueur)))
            End If
            File.WriteAllText(strFichier, String.Join(vbCrLf, lstResultat) & vbCrLf, Encoding.Default)
            Return True
        Catch ex As Exception
            AddErreurSev2ToLog("TransmissionConversionFichier " & strFichier & " : " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>A line with the characters that the transmission norm refuses (controls, ", !, ', #, \, above 126) made blanks.</summary>
    Private Function FiltrerLigne(ByVal strLigne As String) As String
        Dim tab As Char() = strLigne.ToCharArray()
        For i As Integer = 0 To tab.Length - 1
            Dim intCode As Integer = AscW(tab(i))
            If intCode < 35 OrElse intCode > 126 OrElse intCode = 39 OrElse tab(i) = "#"c OrElse tab(i) = "\"c Then tab(i) = " "c
        Next
        Return New String(tab)
    End Function

End Module

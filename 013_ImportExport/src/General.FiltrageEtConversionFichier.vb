' Helpers for the import and teletransmission code: normalizing text to uppercase ASCII, detecting
' CR/LF near the start of a file, mapping a file type code to an import database name and label,
' testing whether a directory can be listed, and rewriting teletransmission files.
' TransmissionConversionFichier samples the file first. Only when a line length differs from the
' expected record length does it call Filtragefichier and rebuild the file into fixed-length lines
' through a ".tmp" copy that is then copied over the source. Module-level globals
' gblnPresenceVbCrLf and gstrNomBaseImp are set here but not read in this file. Both rewriting
' functions use legacy file numbers obtained from FreeFile.
Imports GestionDesFichiersIni
Imports TurboDLL.General
Imports System.Data.OleDb
Imports System.IO
Imports System.Text.RegularExpressions
Imports DevExpress.XtraEditors


Partial Public Module General


#Region "Fonctions générales"


    ''' <summary>
    ''' Returns the input without accents and in uppercase, keeping only a small ASCII set,
    ''' optionally truncated by CutString. Null or empty input gives String.Empty. Example: "Crème
    ''' Brûlée!" becomes "creme brulee!", then "creme brulee", then "CREME BRULEE".
    ''' </summary>
    Public Function normalizeString(ByVal strInput As String, Optional ByVal toUpper As Boolean = True, Optional intMaxCharacters As Integer = 0) As String


        Try
            If IsNothing(strInput) OrElse strInput.Length = 0 Then
                Return String.Empty
            End If
            ' Lowercasing first means the accent classes below only need lowercase forms, so "É"
            ' becomes "é" and is then folded to "e".
            strInput = strInput.ToLower
            strInput = Regex.Replace(strInput, "[àáâãäå]", "a")
            strInput = Regex.Replace(strInput, "[æ]", "ae")
            strInput = Regex.Replace(strInput, "[ç]", "c")
            strInput = Regex.Replace(strInput, "[èéêë]", "e")
            strInput = Regex.Replace(strInput, "[ìíîï]", "i")
            strInput = Regex.Replace(strInput, "[ñ]", "n")
            strInput = Regex.Replace(strInput, "[òóôõö]", "o")
            strInput = Regex.Replace(strInput, "[œ]", "oe")
            strInput = Regex.Replace(strInput, "[ùúûü]", "u")
            strInput = Regex.Replace(strInput, "[ýÿ]", "y")
            ' This filter runs after the folding so folded letters survive. Any other character is
            ' dropped, including tabs and non-Latin symbols such as "€". Space, CR, LF and the
            ' listed punctuation are kept.
            strInput = Regex.Replace(strInput, "[^A-Za-z0-9+ /\.\-\r\n\)\(;_,@]", String.Empty)


            ' Zero or a negative limit means no truncation.
            If intMaxCharacters > 0 Then
                Return CutString(strInput.ToUpper, intMaxCharacters)
            Else
                Return strInput.ToUpper
            End If

        Catch ex As Exception
            AddErreurSev2ToLog("Erreur bloquante dans " & System.Reflection.MethodBase.GetCurrentMethod.Name & ex.Message & ex.StackTrace)
            ' On failure the partly transformed value is returned, for example already lowercased
            ' but not yet uppercased.
            Return strInput
        End Try

    End Function
    ''' <summary>
    ''' Cette procédure vérifie la présence de sauts de lignes
    ''' </summary>
    ''' <param name="strCheminCompletFichier"></param>
    ''' <remarks></remarks>
    Public Sub verifierPresenceVbCrLf(ByVal strCheminCompletFichier As String)

        ' At most 400 characters from the start of the file are examined.
        Dim lngByteLectureCrLf As Integer = 400
        Dim objFichier As New FileInfo(strCheminCompletFichier)
        Dim inputFileLength As Long = objFichier.Length
        Dim strRetour As String = String.Empty

        ' Calcul du nombre de bytes à lire uniquement si la longueur du fichier est non nulle
        If inputFileLength <> 0 Then
            If inputFileLength < lngByteLectureCrLf Then
                lngByteLectureCrLf = CInt(inputFileLength)
            End If

            Dim f As New StreamReader(strCheminCompletFichier)
            ' The array has one slot more than is read, so the last element stays a null char;
            ' that char does not affect the CR/LF search.
            Dim t(lngByteLectureCrLf) As Char
            Dim i As Integer
            f.ReadBlock(t, 0, lngByteLectureCrLf)
            f.Close()
            For i = 0 To t.Length - 1
                strRetour &= t(i)
            Next
            ' Only the CR+LF pair counts, so a file using bare LF, or whose first CR+LF lies
            ' beyond the sampled characters, sets the flag to False.
            If strRetour.Contains(Constants.vbCrLf) Then
                gblnPresenceVbCrLf = True
            Else
                gblnPresenceVbCrLf = False
            End If

        End If

    End Sub
    ''' <summary>
    ''' Cette fonction redéfinit le module d'import
    ''' </summary>
    ''' <param name="Type_Fichier">Type de fichier</param>
    ''' <param name="strErreur">Texte d'erreur</param>
    ''' <param name="strImporterRemises">importer les remises</param>
    ''' <returns>le texte décrivant le module d'import</returns>
    ''' <remarks></remarks>
    Public Function redefinirModuleImp(ByVal Type_Fichier As String, ByVal strErreur As String, Optional ByVal strImporterRemises As String = "") As String

        Dim strRetour As String

        ' Each known code sets gstrNomBaseImp to an Access database file name. strImporterRemises
        ' compared case-insensitively to "true" selects the transactions label instead of the
        ' recipients label. The code match itself is case-sensitive.
        Select Case Type_Fichier
            Case "B2B"
                gstrNomBaseImp = "SE_SEPA_DD_B2B.accdb"
                If strImporterRemises.ToLower = "true" Then
                    strRetour = "Prélèvements SEPA Business to Business"
                Else
                    strRetour = "Destinataires de Prélèvements SEPA Business to Business"
                End If
            Case "SDD"
                gstrNomBaseImp = "SE_SEPA_DD.accdb"
                If strImporterRemises.ToLower = "true" Then
                    strRetour = "Prélèvements SEPA Business to Client"
                Else
                    strRetour = "Destinataires de prélèvements SEPA Business to Client"
                End If
            Case "SCT"
                gstrNomBaseImp = "SE_SEPA_CT.accdb"
                If strImporterRemises.ToLower = "true" Then
                    strRetour = "Virements SEPA"
                Else
                    strRetour = "bénéficiaires SEPA"
                End If
            ' "INCONNU" returns a label but leaves gstrNomBaseImp unchanged.
            Case "INCONNU"
                strRetour = "Type de fichier inconnu"
            Case "LCR"
                gstrNomBaseImp = "SE_PtfW.accdb"
                If strImporterRemises.ToLower = "true" Then
                    strRetour = "Effets"
                Else
                    strRetour = "Clients"
                End If
            Case "VIR"
                gstrNomBaseImp = "SE_VIRW.accdb"
                If strImporterRemises.ToLower = "true" Then
                    strRetour = "Virements"
                Else
                    strRetour = "Bénéficiaires"
                End If
            Case "AVP"
                gstrNomBaseImp = "SE_PREW.accdb"
                If strImporterRemises.ToLower = "true" Then
                    strRetour = "Prélèvements"
                Else
                    strRetour = "Destinataires"
                End If
            Case "ETR"
                gstrNomBaseImp = "SE_VIRINTW.accdb"
                If strImporterRemises.ToLower = "true" Then
                    strRetour = "Virements Internationaux"
                Else
                    strRetour = "Bénéficiaires Internationaux"
                End If
            Case Else
                ' Any other code is logged, gstrNomBaseImp is left as it was, and an empty string
                ' is returned.
                wLog("Erreur dans redefinirModuleImp : module non trouvé : Type_Fichier = " & Type_Fichier)
                strRetour = ""

        End Select

        Return strRetour

    End Function
    ''' <summary>
    ''' Returns True only when the directory exists and listing its files raises no exception. An
    ''' empty or nonexistent path gives False.
    ''' </summary>
    Public Function isLectureRepertoireAuthorisee(ByVal strDirectoryPath As String) As Boolean

        Dim blnRetour As Boolean = True

        Try

            If Directory.Exists(strDirectoryPath) Then
                ' The listing result is discarded; the call exists so that a lack of read
                ' permission raises an exception, which the Catch turns into False.
                Dim files As String() = Directory.GetFiles(strDirectoryPath)
            Else
                Return False
            End If

            Return blnRetour

        Catch ex As Exception
            ' Erreur générée par l'utilisateur qui n'a pas l'autorisation de lire le répertoire passé en param
            Return False
        End Try


    End Function

    ' Filtrage des fichiers de télétransmission : permet d'enlever les caractères diacrytiques
    ' au cas où l'utilisation du services ne respecterait pas la norme de codification du fichier de télétrans
    Public Function Filtragefichier(ByVal Fic_source As String) As Boolean

        ' Gestion du fichier de configuration Ini
        Dim gestionIni As New GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "BP_ETEW.INI"))

        ' Test si on doit appliquer ce filtrage
        If gestionIni.LireINI("GENERAL", "Filtrage", "-1") <> "1" Then
            ' The INI file BP_ETEW.INI sits next to the executable. Only the value "1" enables
            ' filtering. A missing key yields "-1", so the file is left untouched and True is
            ' returned.
            Return True
        End If

        ' From here on, any runtime error jumps to the erreur label; the INI read above is not
        ' covered.
        On Error GoTo erreur
        Filtragefichier = True
        Dim Fic_DEV1 As Integer
        Dim Fic_DEV2 As Integer
        Dim Fic_dest As String
        Dim ligne_lue() As Char
        Dim compt As Integer

        ' The filtered copy is built beside the source and later copied over it.
        Fic_dest = Fic_source & ".tmp"

        Fic_DEV1 = FreeFile()
        FileOpen(Fic_DEV1, Fic_source, OpenMode.Input)
        ' Removing a leftover temp file ensures that the Append mode below starts from an empty
        ' file.
        If Dir(Fic_dest, FileAttribute.Normal) <> "" Then Kill(Fic_dest)
        ' FreeFile is called after the first FileOpen so the two handles get distinct numbers.
        Fic_DEV2 = FreeFile()
        FileOpen(Fic_DEV2, Fic_dest, OpenMode.Append)

        Do While Not EOF(Fic_DEV1)
            ' LineInput strips the line terminator and PrintLine writes CR+LF, so all line endings
            ' in the output become CR+LF.
            ligne_lue = LineInput(Fic_DEV1)

            For compt = 0 To ligne_lue.Length - 1
                ' Replaces with a space each char with code below 35 or above 126, plus the
                ' apostrophe, "#" and "\". So "!" and double quotes become spaces, and "é" becomes
                ' " ". Because replacement is one for one, line lengths are preserved and
                ' fixed-width records stay aligned.
                If Asc(ligne_lue(compt)) < 35 Or
                    Asc(ligne_lue(compt)) > 126 Or
                    Asc(ligne_lue(compt)) = 39 Or
                    ligne_lue(compt) = "#" Or
                    ligne_lue(compt) = "\" Then
                    ligne_lue(compt) = " "
                End If
            Next
            PrintLine(Fic_DEV2, New String(ligne_lue))
        Loop
        FileClose(Fic_DEV2)
        FileClose(Fic_DEV1)
        ' The source is deleted before the filtered copy replaces it.
        If Dir(Fic_source, FileAttribute.Normal) <> "" Then Kill(Fic_source)

        If Dir(Fic_dest, FileAttribute.Normal) <> "" Then
            FileCopy(Fic_dest, Fic_source)
            Kill(Fic_dest)
        End If

        Exit Function
' The handler closes every open file number, removes the temp file and returns False.
erreur:
        FileClose()
        If Dir(Fic_dest, FileAttribute.Normal) <> "" Then
            Kill(Fic_dest)
        End If
        Filtragefichier = False
        ' Error 70 is permission denied. A path beginning with "A" gets the write-protected floppy
        ' message; this test is case-sensitive.
        If Err().Number = 70 Then
            If Left(Fic_source, 1) = "A" Then
                XtraMessageBox.Show("Le fichier " & LTrim(RTrim(Fic_source)) & " est inaccessible." &
                                    " Vérifiez que la disquette n'est pas protégée en écriture.", _
                                    "Turbo Télétransmission", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                XtraMessageBox.Show("Le fichier" & LTrim(RTrim(Fic_source)) &
                                    " est inaccessible. La télétransmission ne peut avoir lieu.",
                                    "Turbo Télétransmission", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else
            ' For other errors, ErrorToString gives the message of the current error.
            XtraMessageBox.Show(ErrorToString, "Filtrage du fichier", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        FileClose()
    End Function
    ''' <summary>
    ''' Makes Fic_source a file of Longueur-character lines. Returns True when the file is left as
    ''' is or converted. Returns False on an exception, or when the stream rebuild keeps no record.
    ''' </summary>
    Public Function TransmissionConversionFichier(ByVal Fic_source As String, ByVal Longueur As Integer) As Boolean
        ' si le format de sortie est différent
        ' de 160 alors on va convertir le fichier ..

        TransmissionConversionFichier = True
        Dim Fic_dest As String
        Dim Fic_DEV1 As Integer
        Dim chaine_lue As String
        Dim chaine_sauve As String
        Dim strDebutFichier As String

        ' Number of bytes read from the start of the file to locate the first CR+LF.
        Const dimlib = 1824


        Fic_dest = Fic_source & ".tmp"

        Try
            Dim sr As StreamReader
            Dim lngNbLignesALire As Integer = 10
            ' The counter starts at 1, so after the tenth line of correct length it reaches 11 and
            ' the loop exits. At most ten lines are sampled.
            Dim intNbLignesTraitees As Integer = 1
            ' cette ligne sert à charger le fichier et surtout à décharger sr
            sr = New StreamReader(Fic_source, System.Text.Encoding.Default, True)
            Dim blnPresenceVbCrLf As Boolean = False
            Dim ligneLue As String

            ' On vérifie sur les 10 premières lignes si la longueur est égale au nombre de caractères attendus
            ' pour les 10 premières lignes
            While sr.Peek >= 0
                ligneLue = sr.ReadLine()
                If ligneLue.Length = Longueur Then
                    intNbLignesTraitees += 1
                Else
                    ' Despite the variable name, this flag records that a sampled line does not
                    ' have the expected length.
                    blnPresenceVbCrLf = True
                    Exit While
                End If
                If intNbLignesTraitees > lngNbLignesALire Then
                    Exit While
                End If

            End While
            sr.Close()

            ' If every sampled line matches, or the file is empty, nothing is changed; lines past
            ' the tenth are not checked.
            If Not blnPresenceVbCrLf Then
                Return True
            End If

            ' The filtering result is ignored. Filtering keeps line lengths, so the layout
            ' analysis below is unaffected.
            Filtragefichier(Fic_source)


            If Dir(Fic_dest, FileAttribute.Normal) <> "" Then Kill(Fic_dest)

            strDebutFichier = Space(dimlib)
            Fic_DEV1 = FreeFile()
            FileOpen(Fic_DEV1, Fic_source, OpenMode.Binary, , , dimlib)
            ' Fills the fixed-length string with the first bytes of the file so InStr can find the
            ' first CR+LF.
            FileGet(Fic_DEV1, strDebutFichier, 1)
            FileClose(Fic_DEV1)
            ' InStr gives the 1-based position of the first CR+LF, or 0. Position 81 means an
            ' 80-char first line and is tested first, so with Longueur 80 it never reaches the
            ' later cases. Example: Longueur 160 with CR+LF at 81 selects line pairing.
            Select Case InStr(strDebutFichier, vbCrLf)
                Case 81
                    ' cette norme correspond aux fichiers par défaut
                    ' cependant les fichiers peuvent être en LRC ou en VRC
                    If Longueur = 160 Then
                        Dim cpt As Integer = 0
                        Dim flag As Integer = 0
                        chaine_sauve = ""
                        chaine_lue = ""
                        Fic_DEV1 = FreeFile()
                        FileOpen(Fic_DEV1, Fic_source, OpenMode.Input)
                        Dim Fic_DEV2 As Integer = FreeFile()
                        FileOpen(Fic_DEV2, Fic_dest, OpenMode.Append)
                        '$$$ le fichier d'entrée comporte donc des lignes de 80 c c'est la base standard
                        Do While Not EOF(Fic_DEV1)
                            chaine_lue = LineInput(Fic_DEV1)
                            ' L'instruction suivante gérer les fichiers au format VRC
                            If Len(chaine_lue) < 80 Then
                                ' Test de la longueur de la chaine lue.
                                chaine_lue = chaine_lue & New String(" ", 80 - Len(chaine_lue))
                            End If
                            ' Lines are paired. Each even line is written after the previous one,
                            ' so lines L1, L2, L3 produce L1L2 on output, and L3 is left pending.
                            cpt += 1
                            '$$$ le fichier de sortie comporte une lrecl de 160
                            flag = cpt Mod 2
                            If flag = 0 Then
                                PrintLine(Fic_DEV2, chaine_sauve & chaine_lue)
                            End If
                            chaine_sauve = chaine_lue
                        Loop
                        ' si le flag est <> zero c'est que maille
                        If flag <> 0 Then
                            ' An odd line count leaves the last line unpaired; 80 spaces complete
                            ' it to 160.
                            PrintLine(Fic_DEV2, chaine_sauve & New String(" ", 80))
                        End If

                        FileClose(Fic_DEV2)
                        FileClose(Fic_DEV1)
                    Else
                        ' longueur <> de 160
                        chaine_lue = ""
                        ' Every line is checked; if all already equal Longueur the function exits,
                        ' leaving the file untouched and returning True.
                        Dim flagLongueur As Boolean = True
                        Fic_DEV1 = FreeFile()
                        FileOpen(Fic_DEV1, Fic_source, OpenMode.Input)
                        Do While Not EOF(Fic_DEV1)
                            chaine_lue = LineInput(Fic_DEV1)
                            If Len(chaine_lue) <> Longueur Then
                                flagLongueur = False
                                Exit Do
                            End If
                        Loop
                        FileClose(Fic_DEV1)

                        If flagLongueur Then
                            Exit Function
                        End If

                        ' Reuses the file number released by the previous close.
                        FileOpen(Fic_DEV1, Fic_source, OpenMode.Input)

                        Dim Fic_DEV2 As Integer = FreeFile()
                        FileOpen(Fic_DEV2, Fic_dest, OpenMode.Append)

                        Do While Not EOF(Fic_DEV1)
                            chaine_lue = LineInput(Fic_DEV1)
                            ' Short lines are padded with spaces; longer lines are copied
                            ' unchanged.
                            If Len(chaine_lue) < Longueur Then
                                chaine_lue = chaine_lue & New String(" ", Longueur - Len(chaine_lue))
                            End If
                            PrintLine(Fic_DEV2, chaine_lue)
                        Loop

                        FileClose(Fic_DEV2)
                        FileClose(Fic_DEV1)

                    End If
                ' Case for no CR+LF in the first bytes, or a first line longer than a record. The
                ' file is read byte by byte with CR and LF dropped, and cut into chunks of
                ' Longueur chars.
                Case 0, Is > (Longueur + 1)
                    Dim chaine_tmp As String = ""
                    Dim lettre As String = Space(1)
                    Dim cpt_lu As Integer = 1
                    Dim cpt_ecrit As Integer = 0
                    Dim entetes As String

                    Fic_DEV1 = FreeFile()
                    FileOpen(Fic_DEV1, Fic_source, OpenMode.Binary)

                    ' 1 Enlève les saut de lignes en consérvant
                    ' formation de la chaine
                    Dim Fic_DEV2 As Integer = FreeFile()
                    FileOpen(Fic_DEV2, Fic_dest, OpenMode.Append)

                    Do While Not EOF(Fic_DEV1)
                        ' A one-char string makes FileGet read one byte at the explicit 1-based
                        ' position cpt_lu.
                        FileGet(Fic_DEV1, lettre, cpt_lu, False)
                        If lettre <> vbLf And lettre <> vbCr Then
                            chaine_tmp = chaine_tmp & lettre
                        End If
                        ' A partial chunk left at end of file is never written.
                        If Len(chaine_tmp) = Longueur Then
                            ' si le 1er caractère est un blanc et que la
                            ' longueur n'est ni 80, ni 160, ni 240
                            ' alors la ligne est conservée
                            If Left(chaine_tmp, 1) = " " And
                                    Longueur <> 80 And
                                    Longueur <> 160 And
                                    Longueur <> 240 Then
                                ' Records starting with a space are kept only for lengths other
                                ' than 80, 160 and 240.
                                PrintLine(Fic_DEV2, chaine_tmp)
                                cpt_ecrit += 1
                            End If

                            ' Records starting with a digit are kept. The three tests use
                            ' different first characters, so a chunk is written at most once, and
                            ' chunks matching none are dropped.
                            Select Case Left(chaine_tmp, 1)
                                Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                                    PrintLine(Fic_DEV2, chaine_tmp)
                                    cpt_ecrit += 1
                            End Select


                            ' Case-insensitive two-char prefix; the match has to include the
                            ' trailing space of "H " and "T ".
                            entetes = UCase(Left(chaine_tmp, 2))

                            Select Case entetes
                                Case "H ", "FO", "EC", "FA", "T "
                                    PrintLine(Fic_DEV2, chaine_tmp)
                                    cpt_ecrit += 1
                            End Select

                            chaine_tmp = ""
                        End If
                        cpt_lu = cpt_lu + 1
                    Loop
                    FileClose(Fic_DEV2)
                    FileClose(Fic_DEV1)
                    ' No record kept: the temp file is removed and False returned, leaving the
                    ' source filtered but not restructured.
                    If cpt_ecrit = 0 Then
                        ' Le fichier à été vidé par conséquent le service veut imposer une longueur de 160 cars !
                        TransmissionConversionFichier = False
                        If Dir(Fic_dest, FileAttribute.Normal) <> "" Then Kill(Fic_dest)
                        Exit Function
                    End If
                ' Case for a first CR+LF at positions 1 to Longueur+1 other than 81, that is, a
                ' first line of at most Longueur chars.
                Case Is <= (Longueur + 1)
                    ' si on est en VBL
                    chaine_lue = ""
                    Dim flagLongueur As Boolean = True
                    Fic_DEV1 = FreeFile()
                    FileOpen(Fic_DEV1, Fic_source, OpenMode.Input)
                    Do While Not EOF(Fic_DEV1)
                        chaine_lue = LineInput(Fic_DEV1)
                        If Len(chaine_lue) <> Longueur Then
                            flagLongueur = False
                            Exit Do
                        End If
                    Loop
                    FileClose(Fic_DEV1)
                    If flagLongueur Then
                        Exit Function
                    End If
                    Fic_DEV1 = FreeFile()
                    FileOpen(Fic_DEV1, Fic_source, OpenMode.Input)
                    Dim Fic_DEV2 As Integer = FreeFile()
                    FileOpen(Fic_DEV2, Fic_dest, OpenMode.Append)
                    Do While Not EOF(Fic_DEV1)
                        chaine_lue = LineInput(Fic_DEV1)
                        ' Empty lines are dropped; short lines are padded to Longueur and longer
                        ' ones copied unchanged.
                        If Len(chaine_lue) <> 0 Then
                            If Len(chaine_lue) < Longueur Then
                                chaine_lue = chaine_lue & New String(" ", Longueur - Len(chaine_lue))
                            End If
                            PrintLine(Fic_DEV2, chaine_lue)
                        End If
                    Loop
                    FileClose(Fic_DEV2)
                    FileClose(Fic_DEV1)
            End Select

            ' Every case that wrote a temp file ends here, and the copy replaces the source.
            FileCopy(Fic_dest, Fic_source)
            Kill(Fic_dest)

        Catch ex As Exception
            ' Closes all open legacy file numbers and removes the temp file. The source may
            ' already have been filtered in place.
            FileClose()
            If Dir(Fic_dest, FileAttribute.Normal) <> "" Then Kill(Fic_dest)
            TransmissionConversionFichier = False
        End Try

    End Function

#End Region

End Module

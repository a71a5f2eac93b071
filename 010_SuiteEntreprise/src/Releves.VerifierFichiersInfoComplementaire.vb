' Scans the configured reception folder for complementary information files and passes each
' recognised XML file to an analysis routine. The analysis routine depends on the file's content
' and on the type picked in the search combo; the results land in the module-level
' TableDetailFichierInfoComplementaire. The other routines work on fixed-length text files. One
' checks a single record's length, record code, sequence and operation code, and returns the first
' error label. Another records a one-row rejection for a file in the same table. A third guesses a
' file's complementary information type from its record codes, positions 9–10 or extension. The
' results table must exist (or be cleared) before any routine adds rows to it, and the type and
' record checks share the managed-type list strTypeInfoComplGerees.
Imports Proxy_SG.Proxy
Imports System.IO
Imports TurboDll.General
Imports System.Text
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports TurboDLL
Imports TurboDLL.GestionDesFichiersIni
Imports TurboDLL.ConversionMontants
Imports System.Collections.Generic
Imports TurboDLL.GestionDesServices
Imports ComponentFactory.Krypton.Toolkit

Partial Module Releves

#Region " Création de la table de résultats   "
#End Region


#Region " Procédures permettant de vérifier les informations complémentaires   "
    ''' <summary>
    ''' Rebuilds the results table from scratch on each call and returns that same module-level
    ''' table rather than a copy. Only files directly in gstrCheminAFB are read, because GetFiles
    ''' without options does not recurse into subfolders.
    ''' </summary>
    Public Function SMRVerifierLesFichiersInfoComplementaire() As System.Data.DataTable
        Dim blnErreur As Boolean
        Dim fichierIni As GestionFichierIni
        Dim fichier As System.IO.FileInfo
        Dim intNumLigne, intNbEcritures, intCompteur, intLongueurEnregistrement, intNumAttendu, intCompteurExtrait As Integer
        Dim dossier As New System.IO.DirectoryInfo(gstrCheminAFB)
        intCompteur = 0
        intNbEcritures = 0
        intCompteurExtrait = 0
        intNumLigne = 0
        Dim strTypesFichiersAutres As String = ""
        intLongueurEnregistrement = 240
        Dim strCheminIni As String
        Dim tabTypesFichiersAutres() As String
        Dim strCodeOperation As String = ""
        blnErreur = False
        intNumAttendu = 0

        ' The ini file is looked up next to the running executable, not in the working directory.
        strCheminIni = My.Application.Info.DirectoryPath & "\bpeuro.ini"
        fichierIni = New GestionFichierIni(strCheminIni)
        tabTypesFichiersAutres = Nothing

        'Création ou vidage de la table de résultats
        If TableDetailFichierInfoComplementaire.Columns.Count = 0 Then
            ' A table without columns has never been built, so its schema is created here;
            ' otherwise only the rows are cleared and the existing columns are kept.
            ReleveCreerTableDetailFichierInfoComplementaire()
        Else
            ' BeginLoadData/EndLoadData suspend notifications and constraint checks while the rows
            ' are removed.
            TableDetailFichierInfoComplementaire.BeginLoadData()
            TableDetailFichierInfoComplementaire.Clear()
            TableDetailFichierInfoComplementaire.EndLoadData()
        End If

        ' "-1" is the default returned when the key is absent; in that case, and for an empty
        ' value, tabTypesFichiersAutres stays Nothing.
        strTypesFichiersAutres = fichierIni.LireINI("Releves", "TypeFichierAutres", "-1")
        intCompteur = 1
        intCompteurExtrait = 0
        intNumLigne = 0

        Dim intLongueurPremiereLigne, intLongueurDeuxiemeLigne As Integer
        Dim lecteur As System.IO.StreamReader
        Dim blnTraite As Boolean
        Dim documentCamt054 As TurboDLL.camt_054_001_02.Document
        Dim documentPain002 As TurboDLL.pain_002_001_03.Document
        Dim fichierSepamail As TurboDLL.SEPAMAIL.SEPAMAIL_Fichier
        Dim sbDebutFichier As System.Text.StringBuilder
        Dim strDebutFichier As String
        Dim tabCaracteres() As Char
        Dim intIndex As Integer
        Dim blnAnalyser As Boolean
        Dim strTypeMessage, strSelectionSMR, strSelectionCamt, strSelectionPSR As String

        'Lecture des types de fichiers autres paramétrés
        If strTypesFichiersAutres <> "" AndAlso strTypesFichiersAutres <> "-1" Then
            ' Slot 0 holds the label "Autres" and the ini values follow from index 1. For "0,240",
            ' Split gives two items, ReDim Preserve raises the upper bound to 2 and the copy
            ' yields {"Autres","0","240"}.
            ReDim tabTypesFichiersAutres(0)
            tabTypesFichiersAutres(0) = "Autres"
            ReDim Preserve tabTypesFichiersAutres(Split(strTypesFichiersAutres, ",", -1, CompareMethod.Text).Length)
            Split(strTypesFichiersAutres, ",", -1, CompareMethod.Text).CopyTo(tabTypesFichiersAutres, 1)

            If tabTypesFichiersAutres.Length > 0 Then
                For intCompteur = 1 To tabTypesFichiersAutres.Length - 1
                    ' Every value must be numeric and the total length must be odd, i.e. the label
                    ' plus complete pairs. "0,240,5" gives length 4 (even), so the whole array
                    ' falls back to {"Autres","0","240"}.
                    If Not IsNumeric(tabTypesFichiersAutres(intCompteur)) Or tabTypesFichiersAutres.Length Mod 2 = 0 Then
                        ReDim tabTypesFichiersAutres(2)
                        tabTypesFichiersAutres(0) = "Autres"
                        tabTypesFichiersAutres(1) = CStr(0)
                        tabTypesFichiersAutres(2) = CStr(240)
                        Exit For
                    End If
                Next
            End If
        End If

        For Each fichier In dossier.GetFiles()
            ' Attributes are compared as exact sums: ReadOnly (1) plus Archive (32) gives 33. Only
            ' a file that is exactly ReadOnly or ReadOnly+Archive is reset to Archive, so a file
            ' that is also hidden, for example, keeps its read-only flag.
            If File.GetAttributes(fichier.FullName) = FileAttributes.ReadOnly + FileAttributes.Archive Or File.GetAttributes(fichier.FullName) = FileAttributes.ReadOnly Then
                File.SetAttributes(fichier.FullName, FileAttributes.Archive)
            End If

            ' A fresh FileInfo is created so the object no longer carries attribute values cached
            ' before the change above.
            fichier = New System.IO.FileInfo(fichier.FullName)

            ' Backup files are skipped whatever the case of their extension, since the comparison
            ' is done on the upper-cased text.
            If UCase(fichier.Extension) <> ".BAK" Then
                lecteur = Nothing
                ' Lets the user interface process pending messages between files, so a large
                ' folder does not freeze the form.
                Application.DoEvents()
                lecteur = New System.IO.StreamReader(fichier.FullName, System.Text.Encoding.Default)
                ' At end of file ReadLine returns Nothing and Len of Nothing is 0, so empty or
                ' one-line files do not fail here.
                intLongueurPremiereLigne = Len(lecteur.ReadLine())
                intLongueurDeuxiemeLigne = Len(TransformeCStr(lecteur.ReadLine(), False, True).Trim())
                lecteur.Close()

                ' Only XML content goes on to type detection; plain fixed-length files are not
                ' analysed by this loop.
                If Transmission.isXML(fichier.FullName) Then
                    'Lecture du début du fichier pour identifier son type
                    sbDebutFichier = New System.Text.StringBuilder()
                    Using lecteurXml As New System.IO.StreamReader(fichier.FullName)
                        ' New Char(1000) has 1001 elements and ReadBlock fills at most 1000 of
                        ' them. Unread slots stay Chr(0) and are appended too, which does not
                        ' affect the Contains tests below.
                        tabCaracteres = New Char(1000) {}
                        lecteurXml.ReadBlock(tabCaracteres, 0, 1000)
                        For intIndex = 0 To tabCaracteres.Length - 1
                            sbDebutFichier.Append(tabCaracteres(intIndex))
                        Next
                    End Using

                    ' Lower-casing makes the namespace search below case-insensitive.
                    strDebutFichier = sbDebutFichier.ToString().ToLower()
                    blnTraite = False
                    ' The documents are reset for each file so that a result from the previous
                    ' file cannot be analysed again if a detection call leaves its argument
                    ' untouched.
                    fichierSepamail = Nothing
                    documentCamt054 = Nothing
                    documentPain002 = Nothing

                    ' A SEPAmail file that is not an SMR missive falls through the ElseIf chain to
                    ' the camt and pain checks below.
                    If TurboDLL.Transmission.IsSEPAMAIL(fichier.FullName) AndAlso IsSMRMissiveFile(fichier.FullName, fichierSepamail) Then
                        strTypeMessage = String.Empty
                        If fichierSepamail IsNot Nothing AndAlso fichierSepamail.MsvCollection.Count <> 0 Then
                            ' The first missive decides the type. An ack missive is labelled
                            ' "Acknowledgement"; otherwise the message type is taken from the
                            ' first missive's message header.
                            If fichierSepamail IsNot Nothing AndAlso fichierSepamail.MsvCollection.Count > 0 AndAlso fichierSepamail.MsvCollection(0) IsNot Nothing AndAlso fichierSepamail.MsvCollection(0).sepamail_missive_001.MsvTyp = TurboDLL.smr.MissiveType.ack OrElse fichierSepamail.MsvCollection(0).sepamail_missive_001.MsvTyp = TurboDLL.smr.MissiveType.ack Then
                                strTypeMessage = "Acknowledgement"
                            ElseIf fichierSepamail IsNot Nothing AndAlso fichierSepamail.MsvCollection.Count > 0 Then
                                strTypeMessage = fichierSepamail.MsvCollection(0).sepamail_missive_001.MsvBdy.sepamail_message_001.MsgHdr.MsgTyp.ToString()
                            End If

                            'Le type de message doit correspondre à la sélection
                            blnAnalyser = False
                            ' "-1" in the combo means every type. The other selections are matched
                            ' against the enum names of the message types, or against the
                            ' "Acknowledgement" label set above.
                            strSelectionSMR = TransformeCStr(Recherche.cboselectionSMRInfoComplTypeInformations.SelectedValue, False, True)
                            If strSelectionSMR = "-1" Then
                                blnAnalyser = True
                            ElseIf strSelectionSMR = "Enrôlements" AndAlso strTypeMessage = TurboDLL.smr.MessageType.enrolment.ToString() Then
                                blnAnalyser = True
                            ElseIf strSelectionSMR = "ActivationReports" AndAlso strTypeMessage = TurboDLL.smr.MessageType.activationReport.ToString() Then
                                blnAnalyser = True
                            ElseIf strSelectionSMR = "Acknowledgements" AndAlso strTypeMessage = "Acknowledgement" Then
                                blnAnalyser = True
                            End If

                            If blnAnalyser Then
                                RelevesAnalyseSEPAmailMissiveFile(fichierSepamail, fichier)
                            End If
                            blnTraite = True
                        End If
                    ElseIf strDebutFichier.Contains("camt.054.001.02") AndAlso IsCamt054VRE(fichier.FullName, documentCamt054) Then
                        strSelectionCamt = TransformeCStr(Recherche.cboselectionSMRInfoComplTypeInformations.SelectedValue, False, True)
                        ' Analysed only when all types ("-1") or the "CAMT054_VRE" entry is
                        ' selected.
                        If strSelectionCamt = "-1" OrElse strSelectionCamt = "CAMT054_VRE" Then
                            RelevesAnalyseCamt054(documentCamt054, fichier)
                        End If
                    ElseIf strDebutFichier.Contains("pain.002.001.03") Then
                        ' Analysed only when the pain.002 file passes the protocol PSR check and
                        ' the selection is "-1" or "PSR".
                        If IsPSRProtocolaireSEPAmail(fichier.FullName, documentPain002, Nothing, "") Then
                            strSelectionPSR = TransformeCStr(Recherche.cboselectionSMRInfoComplTypeInformations.SelectedValue, False, True)
                            If strSelectionPSR = "-1" OrElse strSelectionPSR = "PSR" Then
                                RelevesAnalysePain213(documentPain002, fichier)
                            End If
                        End If
                    End If
                End If
            End If
        Next

        Return TableDetailFichierInfoComplementaire

    End Function

    ''' <summary>
    ''' Runs its checks in a fixed order and returns the first error label, or "" when the line
    ''' passes. strCodeOperation is ByRef: a record 31 may switch the caller's current operation
    ''' code, and that new code applies to later lines.
    ''' </summary>
    Private Function RelevesControlerEnregistrementsFichiersInfoComplementaire(ByVal strLigneExtrait As String, ByRef strCodeOperation As String, ByVal intLongueurEnregistrement As Integer, ByVal strEnregistrementAttendu As String, ByVal intNumAttendu As Integer) As String
        'Cette procédure contrôle les enregistrements du fichier des informations complémentaires

        '```````````````````````````````````````````````````````````````````````````````````
        'On récupère en entrée le contenu d'une ligne d'extrait
        'On effectue un contrôle sur ses différents champs
        '=> Longueur de l'enregistrement
        '=> Alternance des enregistrements attendus
        '=> Code enregistrement valide pour le type d'information complémentaire
        '=> Numérotation des enregistrements
        '=> Code opération

        'On renvoie en sortie un libellé avec le résultat du dit contrôle :
        '
        '50102 : Longueur des enregistrements <> longueur attendue
        '50201 : Alternance des enregistrements 31 et 39 incorrecte
        '50202 : Alternance des enregistrements incorrecte
        '50203 : Mauvaise numérotation
        '50302 : Mauvais code opération
        '
        'Si le libellé ne comporte pas d'erreurs on renvoie un libellé vide
        '```````````````````````````````````````````````````````````````````````````````````

        Dim strRetour As String = ""
        Dim strInfoEnregistrementAttendu As String = ""

        'On nettoie la ligne des espaces superflus
        If strCodeOperation = "CBDebit" Then
            ' CBDebit lines are trimmed before the length test, so surrounding padding does not
            ' count toward the record length.
            strLigneExtrait = strLigneExtrait.Trim
        End If

        If strCodeOperation <> "FLUXCB" Then
            ' FLUXCB skips the length check entirely and COURS_DEVISE fails only when a line is
            ' longer than expected. Every other code needs the exact length: with 240, a
            ' 238-character line gives 50102.
            If (Len(strLigneExtrait) <> intLongueurEnregistrement AndAlso strCodeOperation <> "COURS_DEVISE") OrElse (strCodeOperation = "COURS_DEVISE" AndAlso Len(strLigneExtrait) > intLongueurEnregistrement) Then

                'Longueur des enregistrements différente de la longueur attendue
                strRetour = "50102 : Longueur des enregistrements <> " & intLongueurEnregistrement & "."
                If strCodeOperation = "IC" Then
                    ' IC files also accept 79- or 173-character lines. In that case the empty
                    ' label is returned at once, so no further check runs on that line.
                    If Len(strLigneExtrait) = 79 OrElse Len(strLigneExtrait) = 173 Then
                        strRetour = ""
                    End If
                End If
                Return strRetour
            End If
        End If

        If strCodeOperation = "LC" Then
            ' LC lines are trimmed only after the length test, so padding still counts toward
            ' their length.
            strLigneExtrait = strLigneExtrait.Trim
        End If

        'Le code opé des zones 9 à 10 de la ligne 31 doit toujours être égal à celui dans en-tête (opération courante), pour les fichiers 240 caractéres
        If intLongueurEnregistrement = 240 AndAlso strEnregistrementAttendu = "31" Then

            ' On 240-character files, non-blank positions 9–10 of a record 31 replace the current
            ' code when they differ, are listed in strTypeInfoComplGerees and the current code is
            ' not CB. For example, "61" read while the code is "60" switches the code to "61" for
            ' the rest of this call and for the caller.
            If Trim(Mid(strLigneExtrait, 9, 2)) <> "" Then
                If Trim(Mid(strLigneExtrait, 9, 2)) <> strCodeOperation AndAlso strCodeOperation <> "CB" Then
                    If InStr(strTypeInfoComplGerees, Trim(Mid(strLigneExtrait, 9, 2))) <> 0 Then
                        strCodeOperation = Trim(Mid(strLigneExtrait, 9, 2))
                    End If
                End If
            End If
        End If

        Dim intControleAlternance As Integer
        If intLongueurEnregistrement = 240 AndAlso strEnregistrementAttendu = "31" Then
            ' The flag is an Integer combined with And: 1 And True(-1) is non-zero, so the
            ' alternation test fires only for 240-character files expecting record 31. An empty
            ' line yields Left = "", and InStr of an empty search string returns 1, so an empty
            ' line passes.
            intControleAlternance = 1
        Else
            intControleAlternance = 0
        End If
        'Alternance des enregistrements 31 et 39
        If intControleAlternance And InStr(strEnregistrementAttendu, Left(strLigneExtrait, 2)) = 0 Then
            'Alternance des enregistrements 31 et 39 incorrecte.
            strRetour = "50201 : Alternance des enregistrements 31 et 39 incorrecte."
            Return strRetour
        End If

        'On controle que le code enregistrement est valide, pour les fichiers 240 caractéres
        Select Case strCodeOperation
            ' Each operation code maps to a slash-separated list of allowed record codes, and the
            ' two-character line prefix is looked up in that list with InStr. Any unlisted code
            ' uses the default list 31/34/39.
            Case "60"
                strInfoEnregistrementAttendu = "31/34/36/39"
            Case "CB"
                strInfoEnregistrementAttendu = "31/33/35"
            Case "COURS_DEVISE"
                strInfoEnregistrementAttendu = "03/06/08"
            Case "NF"
                strInfoEnregistrementAttendu = "01/04/09"
            Case "B3"
                strInfoEnregistrementAttendu = "31/34/35/39"
            Case "IC"
                strInfoEnregistrementAttendu = "10/44/49"
            Case "INTRADAY_DORVIMEX"
                strInfoEnregistrementAttendu = "10/20/30"
            Case "FLUXCB"
                strInfoEnregistrementAttendu = "01/02/09"
            Case "LC"
                strInfoEnregistrementAttendu = "01/04/09"
            Case Else
                strInfoEnregistrementAttendu = "31/34/39"
        End Select

        'Le code enregistrement doit être valide
        If intLongueurEnregistrement = 240 AndAlso InStr(strInfoEnregistrementAttendu, Left(strLigneExtrait, 2)) = 0 Then
            'Alternance des enregistrements 31 et 39 incorrecte.
            strRetour = "50202 : Alternance des enregistrements 31 et 39 incorrecte."
            ' The allowed-codes test applies only to 240-character files. The next test then also
            ' requires the prefix to be within the record expected by the caller.
            Return strRetour
        End If

        'Vérifier que le code enregistrement est celui attendu pour les fichiers 240 caractéres
        If intLongueurEnregistrement = 240 AndAlso InStr(strEnregistrementAttendu, Left(strLigneExtrait, 2)) = 0 Then
            'Alternance des enregistrements 31 et 39 incorrecte.
            strRetour = "50202 : Alternance des enregistrements 31 et 39 incorrecte."
            Return strRetour
        End If

        'Vérifier que le code enregistrement est celui attendu pour les fichiers information complémentaire interne de 77 caractéres(Les fichiers du moyen terme)
        If intLongueurEnregistrement = 77 AndAlso InStr(strEnregistrementAttendu, Left(strLigneExtrait, 2)) = 0 Then
            ' For 77-character files, a line of one character or less is not reported even when
            ' its prefix is not the expected record.
            If strLigneExtrait.Length > 1 Then
                'Alternance des enregistrements 03 et 08 incorrecte.
                strRetour = "50202 : Alternance des enregistrements 03 et 08 incorrecte."
                Return strRetour
            End If
        End If

        If strCodeOperation <> "CB" Then
            If strCodeOperation <> "IC" Then
                If strCodeOperation <> "NF" Then
                    If strCodeOperation <> "COURS_DEVISE" Then
                        If strCodeOperation <> "INTRADAY_DORVIMEX" Then
                            If strCodeOperation <> "CBDebit" Then
                                If strCodeOperation <> "FLUXCB" Then
                                    If strCodeOperation <> "LC" Then
                                        ' Sequence numbers are checked only for codes outside the
                                        ' listed special formats, such as "60" or "B3". Positions
                                        ' 3–8 must equal intNumAttendu as formatted by
                                        ' ComblerString with "0" and width 6.
                                        If Trim(Mid(strLigneExtrait, 3, 6)) <> ComblerString(intNumAttendu.ToString, True, "0", 6) Then

                                            'Mauvaise numérotation.
                                            strRetour = "50203 : Mauvaise numérotation."
                                            Return strRetour
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If strCodeOperation = "60" Then
            ' For operation 60 only records 34 are checked: positions 9–10 must be found in "60".
            ' Blank positions give an empty search string, which InStr finds, so they pass.
            If Left(strLigneExtrait, 2) = "34" And InStr(strCodeOperation, Trim(Mid(strLigneExtrait, 9, 2))) = 0 Then

                strRetour = "50302 : Mauvais code opération."
                Return strRetour
            End If
        Else
            If strCodeOperation <> "CB" Then
                If strCodeOperation <> "NF" Then
                    If strCodeOperation <> "INTRADAY_DORVIMEX" Then
                        If strCodeOperation <> "COURS_DEVISE" Then
                            If strCodeOperation <> "IC" Then
                                If strCodeOperation <> "CBDebit" Then
                                    If strCodeOperation <> "FLUXCB" Then
                                        If strCodeOperation <> "LC" Then
                                            ' For the remaining codes every record's positions
                                            ' 9–10 must occur in the current code. With "B3",
                                            ' positions "B3" pass and "61" gives 50302.
                                            If InStr(strCodeOperation, Trim(Mid(strLigneExtrait, 9, 2))) = 0 Then
                                                'Mauvais code opération.
                                                strRetour = "50302 : Mauvais code opération."
                                                Return strRetour
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' Reaching this point means every applicable check passed and the label is still empty.
        Return strRetour

    End Function


    ''' <summary>
    ''' Calls ReleveSupprimerEnregistrementLiesAuFichierInfoComplementaire with the file name before
    ''' adding a single record-31 row. That row carries the error text in RAPPORT_CONFORMITE, zero
    ''' extract and entry counts, and no entry id.
    ''' </summary>
    Public Sub ReleveInfoComplErreurFichierRemise(ByVal strMsgErreur As String, ByVal intNumLigneFichier As Integer, ByVal intCompteurExtrait As Integer, ByVal strCodeBanque As String, ByVal FichierInfoComplementaire As System.IO.FileInfo)

        ReleveSupprimerEnregistrementLiesAuFichierInfoComplementaire(FichierInfoComplementaire.Name)

        Dim nouvelleLigne As System.Data.DataRow = Nothing

        'Création d'une nouvelle ligne 
        nouvelleLigne = TableDetailFichierInfoComplementaire.NewRow()

        nouvelleLigne("CODE_ENREGISTREMENT") = "31"

        'Compteur identifiant
        nouvelleLigne("ID_RELEVE") = intCompteurExtrait
        nouvelleLigne("ID_ECRITURE") = 0
        'Données du fichier en cours
        nouvelleLigne("NOM_FICHIER") = FichierInfoComplementaire.Name
        ' The reception date is the file's creation time, turned into text with the current
        ' culture's default format.
        nouvelleLigne("DATE_RECEPTION") = FichierInfoComplementaire.CreationTime.ToString


        nouvelleLigne("RAPPORT_CONFORMITE") = strMsgErreur
        nouvelleLigne("DOS_CB") = strCodeBanque
        nouvelleLigne("NB_EXTRAITS_FICHIER") = 0
        nouvelleLigne("NB_ECRITURES_FICHIER") = 0


        'Ajout de la ligne à la table de résultat du contrôle 
        TableDetailFichierInfoComplementaire.Rows.Add(nouvelleLigne)


    End Sub

    ''' <summary>
    ''' Reads the file line by line and returns at the first line that matches one of the rules
    ''' below, so the order of the tests inside the loop decides ties. If no line matches, the
    ''' result is the last line's positions 9–10, or an extension-based code when those are blank.
    ''' </summary>
    Private Function RelevesVerifierTypeInfosCompl(ByVal strFichierInfoComplementaire As String) As String

        Dim fichier As FileInfo
        Dim fs As StreamReader
        Dim strLue As String = ""
        Dim strCodeEnreg As String = ""
        Dim strPos9a10CodeOpe As String = ""

        strPos9a10CodeOpe = ""
        strCodeEnreg = ""
        Dim strZoneExtraction As String = ""

        If File.GetAttributes(strFichierInfoComplementaire) = FileAttributes.ReadOnly + FileAttributes.Archive Or File.GetAttributes(strFichierInfoComplementaire) = FileAttributes.ReadOnly Then
            File.SetAttributes(strFichierInfoComplementaire, FileAttributes.Archive)
        End If

        fichier = New FileInfo(strFichierInfoComplementaire)

        ' The encoding is detected from a byte order mark when one is present.
        fs = New StreamReader(fichier.FullName, True)
        Try
            While fs.Peek >= 0

                strLue = fs.ReadLine

                ' The record code is taken before Chr(0) is replaced with spaces; positions 9–10
                ' are taken after.
                strCodeEnreg = Trim(Mid(strLue, 1, 2))
                strLue = strLue.Replace(Chr(0), " ")

                strPos9a10CodeOpe = Trim(Mid(strLue, 9, 2))

                ' "FLUXCB" anywhere in a line wins over every other rule.
                If strLue.Contains("FLUXCB") Then
                    RelevesVerifierTypeInfosCompl = "FLUXCB"
                    Exit Function
                End If

                If strCodeEnreg = "10" AndAlso strPos9a10CodeOpe = "00" Then
                    ' Positions 22–28 of a record 10 with "00" are kept for the "IMPAYES" test
                    ' further down in the same iteration.
                    strZoneExtraction = Trim(Mid(strLue, 22, 7))
                End If

                If strCodeEnreg = "31" Then
                    'Dans ce cas déterminer le type d'INFO_Complémentaire à partir de la zone 9 / 10 de la ligne 31 
                    If strPos9a10CodeOpe <> "" AndAlso Trim(Mid(strLue, 3, 2)) <> "" Then
                        ' InStr tests whether positions 9–10 occur anywhere in the managed-type
                        ' list string.
                        If InStr(strTypeInfoComplGerees, strPos9a10CodeOpe) <> 0 Then
                            RelevesVerifierTypeInfosCompl = strPos9a10CodeOpe
                            Exit Function
                        End If
                    End If
                End If

                ' Unlike record 31, records 34 and 36 need no non-blank positions 3–4.
                If strCodeEnreg = "34" OrElse strCodeEnreg = "36" Then
                    If strPos9a10CodeOpe <> "" Then
                        If InStr(strTypeInfoComplGerees, strPos9a10CodeOpe) <> 0 Then
                            RelevesVerifierTypeInfosCompl = strPos9a10CodeOpe
                            Exit Function
                        End If
                    End If
                End If

                If strCodeEnreg = "33" OrElse strCodeEnreg = "35" Then
                    RelevesVerifierTypeInfosCompl = "CB"
                    Exit Function
                End If

                If strCodeEnreg = "20" OrElse strCodeEnreg = "40" Then
                    RelevesVerifierTypeInfosCompl = "INTRADAY_DORVIMEX"
                    Exit Function
                End If

                ' A record 01 with blank positions 9–10 is CBDebit when positions 3–8 are blank,
                ' and LC otherwise. A record 01 carrying "NF" skips this branch and is caught at
                ' the NF test.
                If strCodeEnreg = "01" AndAlso strPos9a10CodeOpe = "" Then
                    If Trim(Mid(strLue, 3, 6)) = "" Then
                        'Code banque + code guichet + Numéro Compte à Blanc
                        RelevesVerifierTypeInfosCompl = "CBDebit"
                        Exit Function

                    Else
                        RelevesVerifierTypeInfosCompl = "LC"
                        Exit Function
                    End If
                End If
                If strCodeEnreg = "10" AndAlso strPos9a10CodeOpe = "00" Then
                    If strZoneExtraction = "IMPAYES" Then
                        RelevesVerifierTypeInfosCompl = "IC"
                        Exit Function
                    End If
                End If

                ' A line starting with "<HDR" or a record 03 marks a currency-rate file.
                If Trim(Mid(strLue, 1, 4)) = "<HDR" OrElse Trim(Mid(strLue, 1, 2)) = "03" Then
                    RelevesVerifierTypeInfosCompl = "COURS_DEVISE"
                    Exit Function
                End If

                If strCodeEnreg = "01" AndAlso strPos9a10CodeOpe = "NF" Then

                    RelevesVerifierTypeInfosCompl = "NF"
                    Exit Function
                End If

            End While
        Catch ex As Exception
            ' On a read error the function value is set to "" and Exit Function leaves. Finally
            ' still closes the reader, and the extension code it computes is not returned.
            RelevesVerifierTypeInfosCompl = ""

            Exit Function
        Finally
            ' The extension mapping applies only when the last line read had blank positions 9–10.
            ' An empty file never enters the loop, so for example an empty .RLC file yields "60".
            fs.Close()
            'Vérifier quelques extensions pour identifier ses fichiers
            If strPos9a10CodeOpe = "" Then
                'Autres cas : déterminer l'INFO_COMPLEMENTAIRE à partir de l'extension
                Select Case UCase(fichier.Extension)
                    Case ".IMP"
                        strPos9a10CodeOpe = "61"
                    Case ".RLC"
                        strPos9a10CodeOpe = "60"
                    Case ".VRJ"
                        strPos9a10CodeOpe = "21"
                    Case ".PRJ"
                        strPos9a10CodeOpe = "81"
                    Case ".CDM"
                        strPos9a10CodeOpe = "83"
                End Select
            End If
        End Try
        ' The returned value may be a positions 9–10 code from the last line even if that code is
        ' not in strTypeInfoComplGerees, or "" for an unknown extension.
        Return strPos9a10CodeOpe

    End Function

    Private Function RelevesControleConformiteFichiersCBBred() As String
        Return Nothing
    End Function


#End Region

End Module

Imports System.IO
Imports System.Data
Imports System.Text.RegularExpressions
Imports System.Text
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Xml
Imports DevExpress.XtraGrid.Columns

Partial Public Module General

#Region "Public"

    ''' <summary>
    ''' Transmission verification fichier.
    ''' </summary>
    ''' <param name="strFichierAverifier">STR fichier averifier.</param>
    ''' <remarks></remarks>
    Public Sub TransmissionVerificationFichier(ByVal strFichierAverifier As String)

        Dim fiFichier As FileInfo = Nothing

        Dim sr As StreamReader

        Dim line As String = ""
        Dim strChampLocalisation As String = ""
        Dim strCodeApplication As String = ""

        Dim intLongueurFichier As Integer = -1


        If Not isLectureRepertoireAuthorisee(Path.GetDirectoryName(strFichierAverifier)) Then : Exit Sub : End If
        If Not isLectureFichierAuthorisee(strFichierAverifier) Then : Exit Sub : End If

        If Not File.Exists(strFichierAverifier) Then : Exit Sub : End If

        'Dans le cas ou le fichier serait " en lecture seule "
        If (File.GetAttributes(strFichierAverifier) = (FileAttributes.ReadOnly Or FileAttributes.Archive) Or File.GetAttributes(strFichierAverifier) = FileAttributes.ReadOnly) Then
            ' Only the exact values ReadOnly and ReadOnly+Archive are cleared. A read-only file
            ' carrying any other attribute, such as Hidden, keeps its read-only flag.
            File.SetAttributes(strFichierAverifier, FileAttributes.Archive)
        End If

        fiFichier = New FileInfo(strFichierAverifier)

        ' A file that loads as an XML document is left as it is.
        Dim xmlFichierVerif As New GestionFichierXML.XMLFile(fiFichier.FullName)
        ' Si le fichier est un fichier XML, on arrête le traitement
        If Not IsNothing(xmlFichierVerif.XDoc) Then
            fiFichier = Nothing
            Exit Sub
        End If

        ' A byte order mark, when present, overrides the default ANSI code page.
        sr = New StreamReader(fiFichier.FullName, System.Text.Encoding.Default, True)

        Do While sr.Peek >= 0

            ' Lecture d'une ligne
            line = sr.ReadLine()

            ' Test de la ligne pour savoir si on continue la verification
            ' Si sa longueur est inferieure ou egale a 6 : sortir
            If Not Len(line) > 6 Then
                Exit Do
            End If

            ' Recuperation du champ de localisation
            strChampLocalisation = Trim(Mid(line, 3, 2))
            ' Mid is 1-based, so the code is columns 1-2 and the localisation is columns 3-4, both
            ' trimmed.
            strCodeApplication = Trim(Mid(line, 1, 2))

            Select Case UCase(strChampLocalisation)

                Case "PI", "RF", "VF", "CH" ' Contenant la longueur de la ligne pour le fichier
                    ' Calcul de la longueur fichier par le champ de localisation
                    intLongueurFichier = 320

                Case "08", "85", "86", "60", "02", "27", "28", "73", "76", "77", "78"
                    intLongueurFichier = 160

                Case "00" ' Fichier non localisé 
                    ' Controle de la ligne
                    ' Recuperation de la valeur de P2 et P3
                    ' Si celle-ci vaut = alors intLongueurFichier = 240
                    If Left(line, 2) = "01" And Mid(line, 9, 2) = "20" Then
                        ' An unlocalised file qualifies only if it starts with "01" and columns
                        ' 9-10 hold "20". The application code is then forced to "03" so that
                        ' conversion follows.
                        intLongueurFichier = 240
                        strCodeApplication = "03"
                    End If

                Case Else
                    ' A lower-case "h " also matches here, and REMFAC sits in columns 3-8.
                    If UCase(Left(line, 2)) = "H " Then
                        If UCase(Mid(line, 3, 6)) = "REMFAC" Then
                            strCodeApplication = "H "
                            intLongueurFichier = 400
                            Exit Do
                        End If
                    End If

                    ' Traitement erreur si ligne coorompu
                    intLongueurFichier = -1
                    ' An "H " line without REMFAC also ends up here.
                    Exit Do
            End Select

            ' Only the first line is ever examined, since every branch leaves the loop after one
            ' pass. An empty file leaves the length at -1, so nothing is converted.
            Exit Do

        Loop

        'Fermeture de la lecture du fichier
        sr.Close()
        fiFichier = Nothing

        ' For the 320 and 160 layouts the code read from columns 1-2 must itself be "03". "H " can
        ' only come from the REMFAC branch, because the Trim on the code would have cut it to "H".
        If ((intLongueurFichier <> -1) AndAlso (strCodeApplication = "03")) OrElse _
                ((strCodeApplication = "H ") AndAlso (intLongueurFichier <> -1)) Then
            ' Cas ou le TMS dans un fichier QREP ou modif

            TransmissionConversionFichier(strFichierAverifier, intLongueurFichier)

        End If

    End Sub

    ''' <summary>
    ''' Vider fichier rapport.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub viderFichierRapport()
        Try

            Dim objFile As FileStream = File.Open(gstrCheminRapportImportation, FileMode.Open)
            ' FileMode.Open does not create the file, so a missing report file or any other error
            ' is silently ignored.
            objFile.SetLength(0)
            objFile.Close()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Es lecture fichier autorise.
    ''' </summary>
    ''' <param name="strFilePath">STR file path.</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function isLectureFichierAuthorisee(ByVal strFilePath As String) As Boolean
        ' Wildcard patterns are accepted without opening, since they cannot name a single file.
        ' Otherwise any failure to open for reading, a missing file included, gives False.
        If strFilePath.Contains("*") OrElse strFilePath.Contains("?") Then
            Return True
        End If

        Dim result As Boolean = True
        Dim filestream As FileStream = Nothing

        Try
            filestream = New FileStream(strFilePath, FileMode.Open, FileAccess.Read)
        Catch ex As Exception
            Return False
        Finally
            If (filestream IsNot Nothing) Then filestream.Close()
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Evoluer progression.
    ''' </summary>
    ''' <param name="intIndex">integer index.</param>
    ''' <param name="intMax">integer max.</param>
    ''' <param name="FormAttente">form attente.</param>
    ''' <remarks></remarks>
    Public Sub evoluerProgression(ByVal intIndex As Integer, ByVal intMax As Integer, ByRef FormAttente As FormAttenteUtilisateur)
        ' Test si le form d'attente ne sert pas
        If IsNothing(FormAttente) Then : Exit Sub : End If

        Dim dblValue As Double

        ' The percentage is rounded with Math.Round's round-to-even default. For example, index 37
        ' of 120 gives 30.83, so 31, and a ratio of 12.5 gives 12. intMax must not be zero, or the
        ' ratio is infinite or NaN when it reaches CInt.
        dblValue = Math.Round((Double.Parse(CStr(intIndex)) / Double.Parse(CStr(intMax))) * 100)

        ' Progress is reported only for values listed in gListeDizaines, and only once each. A
        ' value already added is never reported again, so the second list has to be emptied before
        ' another run.
        If gListeDizaines.Contains(CInt(dblValue)) _
            AndAlso Not gListeDizainesDejaInscritesEnProgression.Contains(CInt(dblValue)) Then

            FormAttente.bgwImport.ReportProgress(CInt(dblValue), FormAttente.clsDonneesUtilisateur)

            ' Memorisation de la tranche d'avancement deja inscrite
            gListeDizainesDejaInscritesEnProgression.Add(CInt(dblValue))
        End If
    End Sub

    ''' <summary>
    ''' Es argument present dans ligne de commande.
    ''' </summary>
    ''' <param name="strArgs">STR args.</param>
    ''' <param name="strArgument">STR argument.</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function isArgumentPresentDansLigneDeCommande(ByVal strArgs() As String, ByVal strArgument As String) As Boolean
        Try
            For Each strValeur As String In strArgs
                ' Only the command-line value is lower-cased, so strArgument must be passed in
                ' lower case. Any value that contains "/" plus the name matches, so a short name
                ' such as "p" also matches "/profil".
                If (strValeur.ToLower.Contains("/" & strArgument)) Then
                    Return True
                End If
            Next
            Return False

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Recuperer argument ligne de commande.
    ''' </summary>
    ''' <param name="strArgs">STR args.</param>
    ''' <param name="strArgument">STR argument.</param>
    ''' <param name="strResultat">STR resultat.</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getArgumentLigneDeCommande(ByVal strArgs() As String, ByVal strArgument As String, ByRef strResultat As String) As Boolean
        Try
            Dim strParamValue As String = ""
            For Each strValeur As String In strArgs
                ' This uses the same matching rule as isArgumentPresentDansLigneDeCommande, and
                ' the first matching value wins.
                If (strValeur.ToLower.Contains("/" & strArgument)) Then
                    ' The value starts one character after the argument name, which skips a
                    ' separator. For example, "/profil:ABC" with "profil" gives 0 + 6 + 2 = 8, so
                    ' the value is "ABC", in its original case. "/profil" with nothing after it
                    ' throws and returns False, while "/profil:" returns True with an empty value.
                    strParamValue = strValeur.Substring(strValeur.ToLower.IndexOf("/" & strArgument) + strArgument.Length + 2)
                    strResultat = strParamValue
                    Return True
                End If
            Next
            strResultat = "Argument absent"
            Return False

        Catch ex As Exception
            strResultat = ex.Message & " " & ex.StackTrace
            wLog("Erreur bloquante dans " & System.Reflection.MethodBase.GetCurrentMethod().Name & ex.Message & ex.StackTrace)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Analyse config XML.
    ''' </summary>
    ''' <param name="strProfil">STR profil.</param>
    ''' <param name="blnIsImportEnLigneDeCommande">blnIsImportEnLigneDeCommande.</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function analyseConfigXML(Optional ByVal strProfil As String = "", Optional ByVal blnIsImportEnLigneDeCommande As Boolean = False) As Boolean
        ' Every failure returns False. Command-line mode writes to the log, while interactive mode
        ' shows a message box instead, so no dialog waits on an unattended import.
        Try
            ' Analyse du fichier Config.xml 
            ' Chargement obligatoire du fichier Config.xml 
            If File.Exists(TurboDLL.GestionFichierXML.ConfigXMLSe.FichierConfig) Then

                TurboDLL.LanceurGeneral.ChargementConfigXML(Nothing)
                If CONFIG_SE.getInstance() Is Nothing Then
                    Return False
                End If
            End If

            If File.Exists(TurboDLL.GestionFichierXML.ConfigXMLSe.FichierConfig) Then
                If TurboDLL.GestionFichierXML.ConfigXMLSe.Deserialize(Nothing, True) Then

                    If Not IsNothing(TurboDLL.GestionFichierXML.ConfigXMLSe.PARTAGE_CONFIG) AndAlso Not IsNothing(TurboDLL.GestionFichierXML.ConfigXMLSe.CONFIG_PATH) Then

                        If DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.PARTAGE_CONFIG) = "oui" Then
                            ' CONFIG_PATH is captured before the shared file is deserialized.
                            ' FichierConfig is then pointed at it, so the hash check below runs
                            ' against the shared file and not the local one.
                            Dim strAncienNomFichierConfig As String = TurboDLL.GestionFichierXML.ConfigXMLSe.CONFIG_PATH

                            ' Tentative de reconfiguration
                            If File.Exists(TurboDLL.GestionFichierXML.ConfigXMLSe.CONFIG_PATH) AndAlso TurboDLL.GestionFichierXML.ConfigXMLSe.Deserialize(TurboDLL.GestionFichierXML.ConfigXMLSe.CONFIG_PATH, False) Then
                                TurboDLL.GestionFichierXML.ConfigXMLSe.FichierConfig = strAncienNomFichierConfig
                            Else

                                If blnIsImportEnLigneDeCommande Then
                                    wLog("Erreur lors de l'analyse du config XML")
                                    Return False
                                Else
                                    DevExpress.XtraEditors.XtraMessageBox.Show("Une erreur est intervenue pendant le contrôle de validité du ""Config.xml"" (" & TurboDLL.GestionFichierXML.ConfigXMLSe.FichierConfig & ")." & vbCrLf & _
                                                   "L'application va être arrêtée.", "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Return False
                                End If
                            End If
                        End If
                    End If

                    ' ComparerHashingConfigXML
                    If TurboDLL.GestionFichierXML.GestionFichierXMLComparerHashingConfigXML(TurboDLL.GestionFichierXML.ConfigXMLSe.FichierConfig, "CONFIG_SE") Then

                        ' Do Nothing
                    Else
                        If blnIsImportEnLigneDeCommande Then
                            wLog("Erreur lors de l'analyse du config XML")
                            Return False
                        Else
                            DevExpress.XtraEditors.XtraMessageBox.Show("Une erreur est intervenue pendant le contrôle de validité du fichier ""Config.xml"" (" & TurboDLL.GestionFichierXML.ConfigXMLSe.FichierConfig & ")." & vbCrLf & _
                                "L'application va être arrêtée.", "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return False
                        End If
                    End If
                Else
                    If blnIsImportEnLigneDeCommande Then
                        wLog("Le config XML n'est pas accessible ou est corrompu")
                        Return False
                    Else
                        DevExpress.XtraEditors.XtraMessageBox.Show("Le fichier " & TurboDLL.GestionFichierXML.ConfigXMLSe.FichierConfig & " n'est pas accessible ou est corrompu." & vbCrLf & _
                                                                   "Le processus va être arrêté", "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                End If

            Else
                If blnIsImportEnLigneDeCommande Then
                    wLog("Le config XML n'est pas accessible ou est corrompu")
                    Return False
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show("Le fichier " & TurboDLL.GestionFichierXML.ConfigXMLSe.FichierConfig & " n'est pas accessible ou est corrompu." & vbCrLf & _
                                                               "Le processus va être arrêté", "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If

        Catch ex As Exception
            wLog("Erreur bloquante dans " & System.Reflection.MethodBase.GetCurrentMethod().Name & ex.Message & ex.StackTrace)
            Return False
        End Try

        ' Chargement optionel du profil

        ' Si un profil a été passé à la fonction, on essaye de le charger 
        If strProfil <> String.Empty Then
            ' Profile loading runs outside the Try, so its exceptions reach the caller instead of
            ' being logged. With profile management off, "_DEFAULT_" is loaded whatever name is
            ' passed. An empty strProfil leaves gProfil as it was.
            Dim intIndexProfils As Integer = -1

            If DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then

                intIndexProfils = TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(strProfil)
            Else
                intIndexProfils = TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils("_DEFAULT_")
            End If

            ' Chargement du profil client
            gProfil = TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection.Item(intIndexProfils)
        End If

        Return True
    End Function

    ''' <summary>
    ''' Es historique autorise.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function isHistoriqueAutorise() As Boolean

        If IsNothing(gProfil) Then
            Return True
        Else
            ' Only the exact decrypted value "non" allows history, and any other value forbids it.
            ' When no profile is loaded, history is allowed.
            If DeCrypter(gProfil.INTERDIRE_HISTORIQUE) = "non" Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Conversion date.
    ''' </summary>
    ''' <param name="strDateAFormater">STR date aformater.</param>
    ''' <param name="blnAddSlashes">blnAddSlashes.</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ConversionDate(ByVal strDateAFormater As String, Optional ByVal blnAddSlashes As Boolean = False) As String

        Try
            Dim strResultat As String = String.Empty

            ' Recuperation de la valeur de date
            If (strDateAFormater.Length = 5) And (IsNumeric(strDateAFormater) = True) Then

                ' The input is DDMMY, where Y is the last digit of a year in 2010-2019. For
                ' example, "07031" gives "07032011", or "07/03/2011" with slashes. Day and month
                ' are not range-checked, and other lengths or non-numeric input give an empty
                ' string.
                Dim intAnnee As Integer = CInt(Mid(strDateAFormater, 5, 1))
                Dim intMois As Integer = CInt(Mid(strDateAFormater, 3, 2))
                Dim intJour As Integer = CInt(Mid(strDateAFormater, 1, 2))

                If blnAddSlashes Then
                    Return intJour.ToString.PadLeft(2, "0"c) & "/" & intMois.ToString.PadLeft(2, "0"c) & "/" & "201" & intAnnee.ToString
                Else
                    Return intJour.ToString.PadLeft(2, "0"c) & intMois.ToString.PadLeft(2, "0"c) & "201" & intAnnee.ToString
                End If
            End If
        Catch ex As Exception
        End Try
        Return String.Empty
    End Function

    ''' <summary>
    ''' Lire montant.
    ''' </summary>
    ''' <param name="dblMontant">dbl montant.</param>
    ''' <param name="intDecimal">integer decimal.</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function LireMontant(ByVal dblMontant As Double, Optional ByVal intDecimal As Integer = 2) As String
        ' The amount is converted from smallest units, so 12345 with 2 decimals gives 123.45.
        ' ToString uses the current culture, so the decimal separator may be a comma.
        Return (dblMontant / (10 ^ intDecimal)).ToString
    End Function

    ''' <summary>
    ''' Recuperer donnees base.
    ''' </summary>
    ''' <param name="strRequeteSQL">STR requete SQL.</param>
    ''' <param name="objConn">OLE db connection.</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function RecupererDonneesBase(ByVal strRequeteSQL As String, ByVal objConn As OleDbConnection) As DataTable
        ' Methode permettant de récupérer des données en base d'apres une requete SQL envoyer
        ' strRequeteSQL : La requete SQL a utiliser pour la connexion
        ' objConn       : La connexion a utiliser
        ' Retourne un objet datatable contenant les resultats de la requete
        Return TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, Nothing, False, objConn, -1, Nothing, Nothing)
    End Function

    ''' <summary>
    ''' Recuperer donnees base.
    ''' </summary>
    ''' <param name="strRequeteSQL">STR requete SQL.</param>
    ''' <param name="strBaseDeDonnees">STR base de donnees.</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function RecupererDonneesBase(ByVal strRequeteSQL As String, ByVal strBaseDeDonnees As String) As DataTable
        ' Methode permettant de récupérer des données en base d'apres une requete SQL envoyer
        ' strRequeteSQL : La requete SQL a utiliser pour la connexion
        ' strBaseDeDonnees : Le nom du fichier de la base a utiliser pour la connexion
        ' Retourne un objet datatable contenant les resultats de la requete
        Return TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, strBaseDeDonnees, False, Nothing, -1, Nothing, Nothing)
    End Function

    ''' <summary>
    ''' Filtrage de tous les caracteres non autorisees par SEPA par Expressions réguliere.
    ''' </summary>
    ''' <param name="Fic_source">nom du fichier a traiter.</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Filtrage_SEPA_avec_RegEx(ByVal Fic_source As String, Optional ByVal strCaractereRemplacement As String = " ") As Boolean
        Dim streamSource As FileStream = Nothing                            'fichier source
        Dim streamCible As FileStream = Nothing                             'fichier de destination
        'Filtrage SEPA regex
        Dim pathLogTemp As String = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "Log\") & System.IO.Path.GetFileName(Fic_source) & ".tmp"    'fichier du log
        ' CR and LF are in the allowed set, so line structure survives filtering. Any other
        ' character, including tab, is replaced.
        Dim strFiltreSEPA As Regex = New Regex("[^A-Za-z0-9+ /\.\-\r\n\)\(;_,@]")

        Try
            If Not System.IO.Directory.Exists(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "Log")) Then          ' creation du répertoire Log si l'application ne l'a pas trouvée dans son exécution
                System.IO.Directory.CreateDirectory(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "Log"))
            End If

            Dim Buffer_Size As Integer = 1000000                   'taille du buffer >= à ligne la plus longue (il faut larger le max)

            streamSource = New FileStream(Fic_source, FileMode.Open, FileAccess.Read)      'lecture du fichier source
            streamCible = New FileStream(pathLogTemp, FileMode.Create)                     'creation du fichier tmp qu'on renomera après

            'on repère le nombre de buffers à partir de la taille du buffer et de la taille du fichier source
            Dim NBRE_Buffer As Integer = Int((streamSource.Length / Buffer_Size)) + IIf(streamSource.Length Mod Buffer_Size = 0, 0, 1)                   'nombre de buffer à lire dans le fichier

            Dim BufferCourant As Byte()                                 'tableau contenant les buffers à la lecture
            Dim NBRE_Octets_lus As Integer                              'renvoie le nombre d'octets lus à chaque cycle de lecture
            Dim ASupprimer As Boolean = False
            Dim decodeurUTF8 As Decoder = System.Text.Encoding.UTF8.GetDecoder()
            ' The chunk count is the ceiling of length over buffer size. For example, 2,500,000
            ' bytes gives 2 full chunks plus 1 partial, so 3. An empty file gives 0, so the
            ' function returns False and the temporary file is deleted.
            For Nb = 0 To (NBRE_Buffer - 1)
                ReDim BufferCourant(Buffer_Size - 1)                    'initialise le buffer courant avec sa taille
                NBRE_Octets_lus = streamSource.Read(BufferCourant, 0, Buffer_Size)      'nombre d'octet lu à chaque cycle de lea lecture

                If NBRE_Octets_lus <> Buffer_Size Then                          'redimensionnement du tableau si le nombre d'octet lu n'est pas celui attendu
                    ReDim Preserve BufferCourant(NBRE_Octets_lus - 1)
                End If

                Dim tabCaracteres(decodeurUTF8.GetCharCount(BufferCourant, 0, BufferCourant.Length, Nb = NBRE_Buffer - 1) - 1) As Char
                decodeurUTF8.GetChars(BufferCourant, 0, BufferCourant.Length, tabCaracteres, 0, Nb = NBRE_Buffer - 1)
                Dim strBufferCourant As String = TurboDLL.General.ReplaceAccent(New String(tabCaracteres))     'supression des accents et cedilles
                If strFiltreSEPA.IsMatch(strBufferCourant) Then ASupprimer = True
                strBufferCourant = strFiltreSEPA.Replace(strBufferCourant, strCaractereRemplacement)
                ' The chunk is flagged when the filter finds a forbidden character, or when
                ' decoding or accent removal left fewer characters than bytes read.
                If strBufferCourant.Length < NBRE_Octets_lus Then       'caractere interdit détecté ?
                    ASupprimer = True
                End If
                ' Passing the character count as the byte count holds only while every remaining
                ' character is one byte in the default code page. The filter keeps only ASCII, so
                ' strCaractereRemplacement has to be ASCII as well.
                streamCible.Write(System.Text.Encoding.Default.GetBytes(strBufferCourant), 0, strBufferCourant.Length)
            Next

            ' Both streams are closed before the delete and move, because an open handle would
            ' make them fail.
            streamSource.Close()
            streamCible.Close()

            ' The source is replaced only when a chunk was flagged. Otherwise the temporary copy
            ' is discarded and the original is left untouched.
            If ASupprimer Then                                  'modification du fichier source avec le fichichier filtré si caractere interdit détecté
                IO.File.Delete(Fic_source)
                IO.File.Move(pathLogTemp, Fic_source)
            Else
                IO.File.Delete(pathLogTemp)
            End If

            Return ASupprimer                                   'renvoie si caractere interdit détecté ou non

        Catch ex As Exception
            wLog("Filtrage du fichier SEPA avec RegEx : " & ex.Message)
            If Not IsNothing(streamSource) Then
                streamSource.Close()
            End If
            If Not IsNothing(streamCible) Then
                streamCible.Close()
            End If
            If IO.File.Exists(pathLogTemp) Then
                IO.File.Delete(pathLogTemp)
            End If
            ' A failure leaves the source untouched and removes the temporary file. False then
            ' means the same as "nothing filtered", and only the log tells the two apart.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes the selected rows.
    ''' </summary>
    ''' <param name="View">The view.</param>
    Public Sub DeleteSelectedRows(ByVal View As GridView)
        ' Rows are collected before any deletion, so the handles read from the selection are not
        ' disturbed by the deletes.
        Dim rows(View.SelectedRowsCount - 1) As DataRow
        For i As Integer = 0 To View.SelectedRowsCount - 1
            rows(i) = View.GetDataRow(View.GetSelectedRows()(i))
        Next
        ' BeginSort and EndSort group re-sorting into one pass at the end. Putting EndSort in
        ' Finally keeps sorting from staying suspended if a Delete throws.
        View.BeginSort()
        Try
            For Each row As DataRow In rows
                ' Rows added since the last AcceptChanges are removed from the table, while the
                ' others stay in it marked Deleted.
                row.Delete()
            Next
        Finally
            View.EndSort()
        End Try

    End Sub

    ''' <summary>
    ''' Récupère un iban à partir d'un rib
    ''' </summary>
    ''' <param name="strRIB">RIB à convertir en IBAN</param>
    ''' <param name="strCodePays">Code du pays du RIB (FR par défaut)</param>
    ''' <remarks></remarks>
    Public Function getIBANFromRIB(ByVal strRIB As String, Optional strCodePays As String = "FR") As String
        ' Declaration des variables
        Dim strCleVerification As String
        Dim strIbanReel As String

        ' Constituer l'iban
        strCleVerification = GeneralControlerIban(strCodePays & "00" & strRIB)
        strIbanReel = strCodePays & strCleVerification & strRIB
        Return strIbanReel
    End Function

#End Region

End Module

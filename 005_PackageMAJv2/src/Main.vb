' Runs once as an update package. It loads the XML configuration, switching to a shared network
' copy when the encrypted sharing flag reads "oui". It then unpacks the files embedded as manifest
' resources into the application folders and into every profile data folder, patches the Access
' databases in each data folder with SQL, records progress in bpeuro.ini and ends the process.
' Resource names choose the target: report archives are unzipped, .xml files go to Design and
' Design\Defaut, schemas go to xsd3 only when absent, and .accdb/.rtf files are created when
' missing or replaced when a version or date test says so. Database work goes through
' ExecuterRequete, RecupererDonneesBase and RecupData, which open their own ACE OLE DB connection
' unless one is passed in. Migrations are guarded so reruns do little: inserts check for existing
' rows, bank migrations check for servers already on the new code, and the MIGRATION key lists
' work already done.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.IO
Imports DevExpress.LookAndFeel
Imports System.Text

Module Main

    ''' <summary>
    ''' ANSI Win32 profile API: copies the value of Variable in section Entete into the
    ''' StringBuilder, or lpDefault when the key or file is missing, and returns the number of
    ''' characters copied.
    ''' </summary>
    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' Writes or replaces one key in an INI file, creating the file and the section when needed.
    ''' </summary>
    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' Buffer size used by LireFichierINI; the API truncates any value longer than this.
    ''' </summary>
    Private Const MAX_ENTRY As Integer = 32768

    Public GDefautLookAndFeel As DefaultLookAndFeel
    ''' <summary>
    ''' Configuration object fetched once at module load. main may reload it from a network file,
    ''' and Liste_CheminDonnees_Profils_XML reads its profile collection afterwards, so that reload
    ''' must come before any file or database step.
    ''' </summary>
    Public GConfigXMLSe As CONFIG_SE = CONFIG_SE.getInstance()
    ''' <summary>
    ''' Minimum NUM_VERSION expected in SE_SEPA_DD.accdb. An existing base that reports a lower
    ''' version is overwritten with the embedded copy: version 1 is replaced, version 2 is kept.
    ''' </summary>
    Private Const VERSION_SDD As Integer = 2
    ''' <summary>
    ''' Same threshold for SE_LOGW.accdb. Only a base that reports 0 or below is replaced, because
    ''' ControleVersionBase returns 1000 when it cannot read a version.
    ''' </summary>
    Private Const VERSION_LOG As Integer = 1
    ''' <summary>
    ''' Set by Detection_CodeBanque_Obsolete in any data folder and never reset during a run, so one
    ''' hit in any profile makes main write CODEBANQUE_OBSOLETE=TRUE at the end.
    ''' </summary>
    Public GblnDetectionCodeObsolete As Boolean = False

    ''' <summary>
    ''' Entry point, and the order matters. Configuration comes first because it defines the data
    ''' folders. Embedded files come next so that the databases exist before the SQL patches. Then
    ''' come the INI settings and the per-folder database migrations, and last the MIGRATION list is
    ''' written and the process ends.
    ''' </summary>
    Sub main()

        ' The executing assembly holds the files to install as embedded manifest resources.
        Dim myAdsi As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
        Dim tabAdsi() As String
        Dim strFichierIni As String

        'MAJ du fichier de config si besoin :

        If File.Exists(GConfigXMLSe.FichierConfig) Then
            ' Nested checks: the local XML must exist and parse, and both sharing fields must be
            ' set, before the sharing flag is decrypted. If any test fails, nothing is reloaded.
            If GConfigXMLSe.Deserialize() Then
                If Not IsNothing(GConfigXMLSe.PARTAGE_CONFIG) Then
                    If Not IsNothing(GConfigXMLSe.CONFIG_PATH) Then
                        ' The flag is stored encrypted, so it goes through DeCrypter and is
                        ' compared with the exact lowercase text "oui".
                        If DeCrypter(GConfigXMLSe.PARTAGE_CONFIG) = "oui" Then
                            ' Keeps the shared path as read from the local file; it is assigned to
                            ' FichierConfig after the shared file loads successfully.
                            Dim strFichierConfigXMLOri As String = GConfigXMLSe.CONFIG_PATH
                            If Not File.Exists(GConfigXMLSe.CONFIG_PATH) Then
                                Call MsgBox("Le fichier de configuration en réseau (" + GConfigXMLSe.CONFIG_PATH + ") n'a pas été trouvé.")
                            Else
                                ' A False result from loading the network file only shows a
                                ' message, and the run goes on.
                                If Not GConfigXMLSe.Deserialize(GConfigXMLSe.CONFIG_PATH, False) Then
                                    Call MsgBox("Le fichier de configuration en réseau (" + GConfigXMLSe.CONFIG_PATH + ") n'est pas conforme au format attendu.")
                                Else
                                    ' FichierConfig is set to the captured shared path, and
                                    ' Deserialize is then called again without arguments.
                                    GConfigXMLSe.FichierConfig = strFichierConfigXMLOri
                                    GConfigXMLSe.Deserialize()
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' Full resource names. Each If below is independent, so one name can match several of the
        ' tests.
        tabAdsi = myAdsi.GetManifestResourceNames()

        'MAJ des différents fichiers, si besoin :
        For Each fichierEmbedded As String In tabAdsi
            'DOSSIER RAPPORT TURBORATING
            If InStr(LCase(fichierEmbedded), "rapportturborating.zip") Then
                'on vérifie si c'est la nouvelle version du turborating en vérifiant 
                'si le fichier js/main.js existe 
                If File.Exists(Application.StartupPath & "\rapportturborating\js\main.js") Then
                    ' A main.js left in the report folder is deleted before extraction; the
                    ' comment above ties its presence to the report version.
                    File.Delete(Application.StartupPath & "\rapportturborating\js\main.js")
                End If
                ' The embedded archive is first written to disk as rapport.zip, because ZipClass
                ' is given a file path, not a stream.
                Dim strFileZipTurboRating = Application.StartupPath & "\rapportturborating\rapport.zip"
                ' Errors while writing or extracting the archive are swallowed with no message;
                ' only the cleanup in Finally is certain to run.
                Try
                    'on extrait le fichier archivé embarqué dans le pakage de MAJ
                    Dim resourceStream As Stream = myAdsi.GetManifestResourceStream(fichierEmbedded)
                    ' EcrireFichier creates the rapportturborating folder if it does not exist.
                    EcrireFichier(strFileZipTurboRating, resourceStream)
                    Dim zipRatingDir As New ZipClass(strFileZipTurboRating, "")
                    zipRatingDir.ZipDecompresserFichier(Application.StartupPath & "\rapportturborating\")
                Catch ex As Exception
                Finally
                    ' The temporary zip is deleted whether or not extraction succeeded, and a
                    ' failed delete is ignored as well.
                    Try
                        If File.Exists(strFileZipTurboRating) Then
                            File.Delete(strFileZipTurboRating)
                        End If
                    Catch ex As Exception

                    End Try

                End Try

            End If

            'DOSSIER DESIGN
            If InStr(LCase(fichierEmbedded), ".xml") Then
                Try
                    ' Each .xml resource is written twice, into Design and into Design\Defaut,
                    ' overwriting any copies already there.
                    Dim resourceStream As Stream = myAdsi.GetManifestResourceStream(fichierEmbedded)
                    ' The target name is the resource name with "PackageMAJv2." removed, ignoring
                    ' case; for example PackageMAJv2.modele.xml becomes Design\modele.xml.
                    Dim strFichierCible As String = Path.Combine(Application.StartupPath & "\Design", Replace(fichierEmbedded, "PackageMAJv2.", "", 1, -1, CompareMethod.Text))
                    EcrireFichier(strFichierCible, resourceStream)

                    'MAJ DES FICHIERS XML MODELE (EN PLUS DANS Design\Defaut)
                    resourceStream = myAdsi.GetManifestResourceStream(fichierEmbedded)
                    strFichierCible = Path.Combine(Application.StartupPath & "\Design\Defaut", Replace(fichierEmbedded, "PackageMAJv2.", "", 1, -1, CompareMethod.Text))
                    EcrireFichier(strFichierCible, resourceStream)
                Catch e As Exception
                    Call MsgBox("Erreur lors de la mise à jour des fichiers de Design." + vbNewLine + "Veuillez relancer manuellement le programme PackageMAJv2.exe pour terminer la mise à jour." + vbNewLine + "Message d'erreur : " + e.Message)
                End Try
            End If

            'DOSSIER XSD3
            If InStr(LCase(fichierEmbedded), ".xsd") <> 0 Or InStr(LCase(fichierEmbedded), ".dtd") <> 0 Then
                Try
                    Dim resourceStream As Stream = myAdsi.GetManifestResourceStream(fichierEmbedded)
                    Dim strFichierCible As String = Path.Combine(Application.StartupPath & "\xsd3", Replace(fichierEmbedded, "PackageMAJv2.", "", 1, -1, CompareMethod.Text))

                    If Not File.Exists(strFichierCible) Then
                        EcrireFichier(strFichierCible, resourceStream)
                    End If
                Catch e As Exception
                    Call MsgBox("Erreur lors de la mise à jour des fichiers de Design." + vbNewLine + "Veuillez relancer manuellement le programme PackageMAJv2.exe pour terminer la mise à jour." + vbNewLine + "Message d'erreur : " + e.Message)
                End Try
            End If

            'DOSSIER DONNEES
            If InStr(LCase(fichierEmbedded), ".accdb") Or InStr(LCase(fichierEmbedded), ".rtf") Then
                Dim resourceStream As Stream
                Dim strFichierCible As String
                ' Each data folder gets a fresh resource stream, because every write consumes and
                ' closes the previous one.
                For Each sCheminDonnees As String In Liste_CheminDonnees_Profils_XML()
                    Try
                        resourceStream = myAdsi.GetManifestResourceStream(fichierEmbedded)
                        strFichierCible = Path.Combine(sCheminDonnees, Replace(fichierEmbedded, "PackageMAJv2.", "", 1, -1, CompareMethod.Text))

                        ' Per folder: create the file when missing. Otherwise replace only the two
                        ' versioned bases or the letter when their tests say so. Any other
                        ' existing .accdb or .rtf is left untouched.
                        If Not File.Exists(strFichierCible) Then
                            'Si le fichier de base de données n'existe pas, on le cré.
                            Try
                                EcrireFichier(strFichierCible, resourceStream)
                            Catch exSdd As Exception
                                Call MsgBox("Problème lors de la création de la base de donnée dans le répertoire " & sCheminDonnees & "." + vbNewLine + "Veuillez relancer manuellement le programme PaquetMAJv2.exe pour terminer la mise à jour." + vbNewLine + "Message d'erreur : " + exSdd.Message)
                            End Try

                        ElseIf Path.GetFileName(strFichierCible) = "SE_SEPA_DD.accdb" AndAlso ControleVersionBase(strFichierCible) < VERSION_SDD Then
                            '--------------SDD MISE A JOUR-----------------

                            Try
                                EcrireFichier(strFichierCible, resourceStream)
                            Catch exSdd As Exception
                                Call MsgBox("Problème lors de la création de la base de donnée dans le répertoire " & sCheminDonnees & "." + vbNewLine + "Veuillez relancer manuellement le programme PaquetMAJv2.exe pour terminer la mise à jour." + vbNewLine + "Message d'erreur : " + exSdd.Message)
                            End Try

                        ElseIf Path.GetFileName(strFichierCible) = "SE_LOGW.accdb" AndAlso ControleVersionBase(strFichierCible) < VERSION_LOG Then
                            '--------------LOG WINDOWS MISE A JOUR-----------------

                            Try
                                EcrireFichier(strFichierCible, resourceStream)
                            Catch exSdd As Exception
                                Call MsgBox("Problème lors de la création de la base de donnée dans le répertoire " & sCheminDonnees & "." + vbNewLine + "Veuillez relancer manuellement le programme PaquetMAJv2.exe pour terminer la mise à jour." + vbNewLine + "Message d'erreur : " + exSdd.Message)
                            End Try
                        ElseIf Path.GetFileName(strFichierCible) = "LettreMigration.rtf" Then
                            ' The letter is replaced only when the file on disk was last written
                            ' before the fixed cutoff, so a copy written by an earlier run of this
                            ' package is not written again.
                            Dim dtfinfo = New FileInfo(strFichierCible)
                            Dim dtDate1 As Date = dtfinfo.LastWriteTime
                            Dim dtDate2 As New Date(2012, 11, 26)
                            If dtDate1 < dtDate2 Then
                                EcrireFichier(strFichierCible, resourceStream)
                            End If

                        End If
                    Catch exDD As Exception
                        ' Also catches errors raised before the inner Try blocks, such as those
                        ' from Path.Combine or from opening a base to read its version.
                        Call MsgBox("Problème lors de la création de la base de donnée dans le répertoire " & sCheminDonnees & "." + vbNewLine + "Veuillez relancer manuellement le programme PaquetMAJv2.exe pour terminer la mise à jour." + vbNewLine + "Message d'erreur : " + exDD.Message)
                    End Try
                Next
            End If
        Next

        '-----Création du fichier ini-----
        strFichierIni = System.IO.Path.Combine(Application.StartupPath, "bpeuro.ini")
        ' CHGT_NUMERO_SERIE and the update server address are written on every run, overwriting
        ' any value already in bpeuro.ini.
        EcrireFichierINI(strFichierIni, "GENERAL", "CHGT_NUMERO_SERIE", "TRUE")

        EcrireFichierINI(strFichierIni, "INTERNET", "ServeurTurboUpdate", "https://update.example/se2/TurboUpdate/")

        Dim strini As String = System.IO.Path.Combine(Application.StartupPath, "logo.ini")
        ' With Option Strict Off, the returned string is converted for the numeric comparison, so
        ' "11", "12" or "13" match and a non-numeric value raises a conversion error. The file is
        ' read up to three times.
        If LireFichierINI(strini, "LOGO", "Logo", "1") = 11 _
            OrElse LireFichierINI(strini, "LOGO", "Logo", "1") = 12 _
            OrElse LireFichierINI(strini, "LOGO", "Logo", "1") = 13 Then
            ' The branding defaults are written only when NomProduit is missing or empty, so a
            ' logo.ini that already names a product keeps its settings.
            If LireFichierINI(strini, "LOGO", "NomProduit") = "" Then
                EcrireFichierINI(strini, "LOGO", "AdresseWeb", "http://www.bank.example")
                EcrireFichierINI(strini, "LOGO", "NomProduit", "Gestion Flux Banque Exemple")
                EcrireFichierINI(strini, "LOGO", "NomProduitValnotra", "Gestion Flux Banque Exemple")
                EcrireFichierINI(strini, "LOGO", "AfficherLogoTurbo", "False")
                EcrireFichierINI(strini, "LOGO", "AfficherLogoVALNOTRA", "False")
                EcrireFichierINI(strini, "LOGO", "ThemeProduit", "Seven Classic")
            End If
        End If

        ' Running list of migrations recorded as done; it is extended below and written to
        ' GENERAL/MIGRATION at the end. The guards below read the value stored by earlier runs,
        ' not this variable, so a first run performs every guarded migration and later runs skip
        ' those already listed.
        Dim strCodeBanqueMAJEffectuees As String = "17607,10638,15358,10178,15607,30258,16707,17149,17219, 17169, 16607"

        ' Every data folder goes through the same patch sequence. The bank migrations share one
        ' Try, so an error stops the rest of them for that folder only.
        For Each sCheminDonnees As String In Liste_CheminDonnees_Profils_XML()
            'MAJ des données : Nouveau Pays/Devise
            MAJPaysDevise(sCheminDonnees)

            'MAJ des données : ServeurSwift
            MAJTeletransmission(sCheminDonnees)
            ' Runs after MAJTeletransmission. Both target SE_ETEW.accdb, and each returns at once
            ' when the file is absent.
            MAJTeletransmission2(sCheminDonnees)
            ' Only sets the global flag; the INI value is written once, after all folders are
            ' scanned.
            Detection_CodeBanque_Obsolete(sCheminDonnees)

            'Modification des ID
            Try
                Dim objC = New Globalization.CultureInfo("fr-FR")
                Dim strDate = "dd/MM/yyyy"

                ' The two codes are appended on the first folder only; later iterations find 11907
                ' already present.
                If Not strCodeBanqueMAJEffectuees.Contains("11907") Then
                    strCodeBanqueMAJEffectuees = strCodeBanqueMAJEffectuees & ",11907,13907"
                End If

                ' Each call returns early once servers with code 16607 exist in this base. So
                ' after one old code has been duplicated, the following calls for the same new
                ' code do not copy their servers.
                MigrationEbicsFusionBanque(Path.Combine(sCheminDonnees, "SE_ETEW.accdb"), "12939", "16607", "BANQUE A1")
                MigrationEbicsFusionBanque(Path.Combine(sCheminDonnees, "SE_ETEW.accdb"), "13379", "16607", "BANQUE A2")
                MigrationEbicsFusionBanque(Path.Combine(sCheminDonnees, "SE_ETEW.accdb"), "17179", "16607", "BANQUE A3")
                ' InStr returns 0 when 16607 is absent from the stored MIGRATION list (default
                ' "00000"). The initial list contains 16607 and is stored at the end, so these
                ' name updates run on one run only.
                If InStr(LireFichierINI(strFichierIni, "GENERAL", "MIGRATION", "00000"), "16607") <= 0 Then
                    ' All three old codes map to the same new name and addresses. Each update also
                    ' matches rows already on the new code or the new BIC.
                    MigrationNomBanque(Path.Combine(sCheminDonnees, "SE_SOCW.accdb"), "12939", "16607", "BANQUE A", "1 RUE EXEMPLE", "00001 VILLE A", "BDUPFR2SXXX", "CCBPFRPPPPG")
                    MigrationNomBanque(Path.Combine(sCheminDonnees, "SE_SOCW.accdb"), "13379", "16607", "BANQUE A", "1 RUE EXEMPLE", "00001 VILLE A", "BMRZFR21XXX", "CCBPFRPPPPG")
                    MigrationNomBanque(Path.Combine(sCheminDonnees, "SE_SOCW.accdb"), "17179", "16607", "BANQUE A", "1 RUE EXEMPLE", "00001 VILLE A", "CMMMFR21XXX", "CCBPFRPPPPG")
                End If

                ' No INI guard here: existing 16807 servers in the base make the call a no-op.
                MigrationEbicsFusionBanque(Path.Combine(sCheminDonnees, "SE_ETEW.accdb"), "11907", "16807", "BANQUE B1")  '11907 -> 16807

                ' Guarded by 11907 in the stored list, which this run's append above adds for the
                ' next run.
                If InStr(LireFichierINI(strFichierIni, "GENERAL", "MIGRATION", "00000"), "11907") <= 0 Then
                    MigrationNomBanque(Path.Combine(sCheminDonnees, "SE_SOCW.accdb"), "11907", "16807", "BANQUE B", "2 RUE EXEMPLE", "00002 VILLE B", "CCBPFRPPCFD", "CCBPFRPPGRE")
                End If

                ' The file-format renaming is guarded by the marker pala2, which is appended
                ' below, so it runs once across runs.
                If InStr(LireFichierINI(strFichierIni, "GENERAL", "MIGRATION", "00000"), "pala2") <= 0 Then
                    MigrationFileFormatPalatine(Path.Combine(sCheminDonnees, "SE_ETEW.accdb"))
                End If
                If Not strCodeBanqueMAJEffectuees.Contains("pala2") Then
                    strCodeBanqueMAJEffectuees = strCodeBanqueMAJEffectuees & ",pala2"
                End If
            Catch e As Exception
                Call MsgBox("Problème lors de la création de la migration de banques dans le répertoire " & sCheminDonnees & "." + vbNewLine + "Veuillez relancer manuellement le programme PaquetMAJv2.exe pour terminer la mise à jour." + vbNewLine + "Message d'erreur : " + e.Message)
            End Try
        Next

        ' One TRUE from any folder wins. Otherwise FALSE is written, replacing a TRUE left by an
        ' earlier run.
        If Not GblnDetectionCodeObsolete Then
            EcrireFichierINI(strFichierIni, "GENERAL", "CODEBANQUE_OBSOLETE", "FALSE")
        Else
            EcrireFichierINI(strFichierIni, "GENERAL", "CODEBANQUE_OBSOLETE", "TRUE")
        End If


        ' Stored last so that markers appended during this run take effect next time; End then
        ' terminates the process immediately.
        EcrireFichierINI(strFichierIni, "GENERAL", "MIGRATION", strCodeBanqueMAJEffectuees)
        End

    End Sub

    ''' <summary>
    ''' Returns the stored value, or the default when the key is missing or the API call throws. The
    ''' returned length is not used, so an empty value and a missing key with an empty default both
    ''' give "".
    ''' </summary>
    Public Function LireFichierINI(ByVal strCheminFichier As String, ByVal Entete As String, ByVal Variable As String, Optional ByVal StrDefault As String = "") As String
        Dim StrDefaut2 As String
        StrDefaut2 = StrDefault
        Try
            Dim longueur As Integer
            Dim retour As New System.Text.StringBuilder(MAX_ENTRY)
            longueur = GetPrivateProfileString(Entete, Variable, StrDefaut2, retour, MAX_ENTRY, strCheminFichier)
            LireFichierINI = retour.ToString
        Catch
            LireFichierINI = StrDefaut2
        End Try

    End Function
    ''' <summary>
    ''' The API result is ignored and the function returns Nothing, so a failed write goes
    ''' unnoticed.
    ''' </summary>
    Public Function EcrireFichierINI(ByVal strCheminFichier As String, ByVal Entete As String, ByVal Variable As String, ByVal Valeur As String)
        WritePrivateProfileString(Entete, Variable, Valeur, strCheminFichier)
    End Function

    ''' <summary>
    ''' Profile data folders in collection order, with the application's own Donnees\Bases folder
    ''' added last. Duplicates are kept, so a profile pointing at that folder is processed twice.
    ''' </summary>
    Public Function Liste_CheminDonnees_Profils_XML() As List(Of String)
        Dim LstProfils As New List(Of String)
        For Each profil As PROFILS In GConfigXMLSe.PROFILSCollection
            LstProfils.Add(profil.CHEMINDONNEES)
        Next
        LstProfils.Add(Application.StartupPath & "\Donnees\Bases\")
        Return LstProfils
    End Function

    ''' <summary>
    ''' Replaces strCheminFichier with the contents of the stream: creates the folder, resets
    ''' attributes, deletes the old file and writes a new one with CreateNew. The stream is read
    ''' from its current position until Position equals Length, so it must be seekable, and it is
    ''' closed on return.
    ''' </summary>
    Public Sub EcrireFichier(ByVal strCheminFichier As String, ByRef Stream_XML As Stream)
        If Not System.IO.Directory.Exists(Path.GetDirectoryName(strCheminFichier)) Then
            System.IO.Directory.CreateDirectory(Path.GetDirectoryName(strCheminFichier))
        End If
        Try
            If File.Exists(strCheminFichier) Then
                ' Setting only Archive drops ReadOnly and Hidden, either of which could stop the
                ' File.Delete below.
                File.SetAttributes(strCheminFichier, FileAttributes.Archive)
            End If
        Catch e As Exception

        End Try
        If File.Exists(strCheminFichier) Then
            File.Delete(strCheminFichier)
        End If
        ' The encoding only matters for writing characters; byte arrays are written as they are.
        Dim fichierXmlWriter As New BinaryWriter(File.Open(strCheminFichier, FileMode.CreateNew), System.Text.Encoding.Default)
        Dim fichierXmlReader As New BinaryReader(Stream_XML)
        ' ReadBytes returns a shorter array for the last block and Data is reassigned each time,
        ' so only the bytes actually read are written. Example: a 10,000-byte stream with this
        ' 4,097-element buffer is written as 4,097 + 4,097 + 1,806 bytes.
        Dim Data(4096) As Byte

        'Lecture par blocs de la taille du tampon
        Do While fichierXmlReader.BaseStream.Position <> Stream_XML.Length
            Data = fichierXmlReader.ReadBytes(Data.Length)
            fichierXmlWriter.Write(Data)
        Loop
        ' Closing the reader also closes the source stream, which is why callers fetch a new
        ' resource stream for each write.
        fichierXmlWriter.Close()
        fichierXmlReader.Close()
    End Sub

    ''' <summary>
    ''' Currency and country patch for SE_PaysDevise.accdb. The renames run every time but only
    ''' match the old ISO codes, and the inserts happen only when a SELECT finds no row, so
    ''' rerunning changes nothing.
    ''' </summary>
    Public Sub MAJPaysDevise(ByVal CheminDonnees As String)
        Dim strRequeteSQL As String = ""
        Dim strCheminFichier As String = System.IO.Path.Combine(CheminDonnees, "SE_PaysDevise.accdb")
        If Not File.Exists(strCheminFichier) Then
            Exit Sub
        End If
        'Corriger les intitulés des devises qui ont changé.
        strRequeteSQL = "UPDATE DEVISE SET DEV_INTITULE_DEVISE = 'NOUVEAU LEU ROUMAIN', DEV_ISO_DEVISE = 'RON' WHERE DEV_ISO_DEVISE = 'ROL';"
        ExecuterRequete(strRequeteSQL, strCheminFichier)
        strRequeteSQL = "UPDATE DEVISE SET DEV_INTITULE_DEVISE = 'DOLLAR DE SURINAME', DEV_ISO_DEVISE = 'SRD' WHERE DEV_ISO_DEVISE = 'SRG';"
        ExecuterRequete(strRequeteSQL, strCheminFichier)

        'Ajout des Devises REN MIN BI YUAN
        Dim idDevise As Integer

        'Ajouter nouvelle devise REN MIN BI YUAN
        strRequeteSQL = "SELECT * FROM DEVISE WHERE DEV_ISO_DEVISE = 'CNY';"
        ' RecupererDonneesBase returns a DataTable, and Rows.Count = 0 means the currency code is
        ' not present yet.
        If RecupererDonneesBase(strRequeteSQL, strCheminFichier).Rows.Count = 0 Then
            strRequeteSQL = "INSERT INTO DEVISE (DEV_INTITULE_DEVISE, DEV_ISO_DEVISE, DEV_DECIMALE, DEV_TAUX) VALUES ('REN MIN BI YUAN', 'CNY', 2, 0.139);"
            ExecuterRequete(strRequeteSQL, strCheminFichier)
        End If

        'Ajouter nouvelle devise FRANC CONGOLAIS
        strRequeteSQL = "SELECT * FROM DEVISE WHERE DEV_ISO_DEVISE = 'CDF';"
        If RecupererDonneesBase(strRequeteSQL, strCheminFichier).Rows.Count = 0 Then
            strRequeteSQL = "INSERT INTO DEVISE (DEV_INTITULE_DEVISE, DEV_ISO_DEVISE, DEV_DECIMALE, DEV_TAUX) VALUES ('FRANC CONGOLAIS', 'CDF', 2, 0.00053);"
            ExecuterRequete(strRequeteSQL, strCheminFichier)
        End If

        'Ajout du PAYS REPUBLIQUE DEMOCRATIQUE DU CONGO
        strRequeteSQL = "SELECT * FROM PAYS WHERE DEV_ISO_PAYS = 'CD';"
        ' Must come after the CDF insert, because the country row takes the ID_DEVISE of that
        ' currency, read from the first row returned.
        If RecupererDonneesBase(strRequeteSQL, strCheminFichier).Rows.Count = 0 Then
            strRequeteSQL = "SELECT * FROM DEVISE WHERE DEV_ISO_DEVISE = 'CDF';"
            idDevise = RecupererDonneesBase(strRequeteSQL, strCheminFichier).Rows(0)("ID_DEVISE")
            strRequeteSQL = "INSERT INTO PAYS (DEV_INTITULE_PAYS, DEV_ISO_PAYS, DEV_BDF_PAYS, ID_DEVISE) VALUES ('REPUBLIQUE DEMOCRATIQUE DU CONGO', 'CD', '000', " & idDevise & ");"
            ExecuterRequete(strRequeteSQL, strCheminFichier)
        End If
    End Sub


    ''' <summary>
    ''' Both updates are idempotent, since each WHERE clause matches only the old values. Counts and
    ''' errors from ExecuterRequete are ignored.
    ''' </summary>
    Public Sub MAJTeletransmission(ByVal CheminDonnees As String)
        Dim strRequeteSQL As String = ""
        Dim strCheminFichier As String = System.IO.Path.Combine(CheminDonnees, "SE_ETEW.accdb")
        If Not File.Exists(strCheminFichier) Then
            Exit Sub
        End If
        ' Multi-table UPDATE in Access syntax: sets the file format on SDD_B2B correspondences
        ' whose server is of type EBICS with bank code 30003.
        strRequeteSQL = "UPDATE CORRESPONDANCE_OPE, SERVEUR SET CORRESPONDANCE_OPE.FILE_FORMAT = 'pain.008.001.02.sdd' WHERE CORRESPONDANCE_OPE.TYPE_FLUX='SDD_B2B' AND CORRESPONDANCE_OPE.ID_SERVEUR = SERVEUR.ID_SERVEUR AND SERVEUR.TYPE_SERVEUR='EBICS' AND SERVEUR.CODE_BANQUE='30003';"
        ExecuterRequete(strRequeteSQL, strCheminFichier)

        'Changement d'URL du serveur EBICS
        strRequeteSQL = "UPDATE SERV_EBICS SET URL = 'https://www.ebics.bpce.fr' WHERE URL='https://ebics.natixis.com';"
        ' The old URL must match exactly for the row to change.
        ExecuterRequete(strRequeteSQL, strCheminFichier)


    End Sub

    ''' <summary>
    ''' Adds the SWIFT tables when RechercherTable reports them missing. Any error, including a
    ''' failed CREATE, is swallowed so the update run continues.
    ''' </summary>
    Public Sub MAJTeletransmission2(ByVal CheminDonnees As String)
        Try
            Dim strRequeteSQL As String = ""
            Dim strCheminFichier As String = System.IO.Path.Combine(CheminDonnees, "SE_ETEW.accdb")
            If Not File.Exists(strCheminFichier) Then
                Exit Sub
            End If
            'Ajout des tables SWIFT
            If Not RechercherTable("SERV_SWIFT", strCheminFichier) Then
                ' Access DDL: autoincrement gives the counter key and memo is the long text type.
                strRequeteSQL = "CREATE TABLE SERV_SWIFT " + _
                    " ( " + _
                    "ID_SERV_SWIFT autoincrement, " + _
                    " ID_SERVEUR integer NOT NULL, " + _
                    "URL varchar(255), " + _
                    "PORT integer NOT NULL, " + _
                    "MODE_CONNEXION varchar(255), " + _
                    "LOGIN varchar(255), " + _
                    "MDP varchar(255), " + _
                    "REPRESENTATION_TYPE varchar(255), " + _
                    "PROXY varchar(255), " + _
                    "PROXY_ADRESSE varchar(255), " + _
                    "PROXY_PORT varchar(255), " + _
                    "PROXY_LOGIN varchar(255), " + _
                    "PROXY_MDP varchar(255), " + _
                    "REPERTOIRE_RETOUR_SAL memo NULL, " + _
                    "REPERTOIRE_ALLER_SAL memo NULL, " + _
                    "CLE_PUBLIQUE_SFTP memo NULL, " + _
                    "CERTIFICAT_FTPS memo NULL, " + _
                    "SERVICE varchar(255), " + _
                    "BIC varchar(255), " + _
                    "REQUESTER varchar(255), " + _
                    "RESPONDER varchar(255), " + _
                    "PARAM_PIPE memo NULL" + _
                    " )"
                ExecuterRequete(strRequeteSQL, strCheminFichier)
            End If

            ' Checked and created independently of SERV_SWIFT, so a base that already has one
            ' table gets only the other.
            If Not RechercherTable("OPE_SWIFT", strCheminFichier) Then
                strRequeteSQL = "CREATE TABLE OPE_SWIFT " + _
                    " ( " + _
                    "ID_OPE_SWIFT autoincrement , " + _
                    " ID_OPERATION integer, " + _
                    " CODE_APPLICATION varchar(255), " + _
                    "USE_CODE_APPLICATION varchar(255), " + _
                    "REQUESTTYPE varchar(255), " + _
                    "FILEINFO varchar(255), " + _
                    "TAILLE varchar(255), " + _
                    "PARAM_DIVERS memo NULL" + _
                    " )"
                ExecuterRequete(strRequeteSQL, strCheminFichier)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Looks in three bases in turn for IBANs made of FR76 followed by bank code 11907 or 13907.
    ''' The first match writes TRUE to bpeuro.ini, sets GblnDetectionCodeObsolete and stops. Missing
    ''' bases are skipped, and any error ends the check silently.
    ''' </summary>
    Public Sub Detection_CodeBanque_Obsolete(ByVal CheminDonnees As String)
        Try
            Dim strRequeteSQL As String = ""
            ' bpeuro.ini in the application folder, the same file main writes.
            Dim strCheminFichierIni As String = System.IO.Path.Combine(Application.StartupPath, "bpeuro.ini")
            Dim strCheminFichierDD As String = System.IO.Path.Combine(CheminDonnees, "SE_SEPA_CT.accdb")
            Dim strCheminFichierFR As String = System.IO.Path.Combine(CheminDonnees, "SE_SEPA_DD.accdb")
            Dim strCheminFichierSOC As String = System.IO.Path.Combine(CheminDonnees, "SE_SOCW.accdb")

            If File.Exists(strCheminFichierDD) Then
                ' The trailing % matches any suffix, so every IBAN that starts with these nine
                ' characters counts. An error from the query lands in the Catch below.
                strRequeteSQL = "SELECT DOB_IBAN FROM DOMICILIATION_BENEFICIAIRE WHERE DOB_IBAN LIKE 'FR7611907%' OR DOB_IBAN LIKE 'FR7613907%' ;"
                If RecupererDonneesBase(strRequeteSQL, strCheminFichierDD).Rows.Count > 0 Then
                    EcrireFichierINI(strCheminFichierIni, "GENERAL", "CODEBANQUE_OBSOLETE", "TRUE")
                    GblnDetectionCodeObsolete = True
                    Exit Sub
                End If
            End If

            If File.Exists(strCheminFichierFR) Then
                strRequeteSQL = "SELECT DOD_IBAN FROM DOMICILIATION_DESTINATAIRE WHERE DOD_IBAN LIKE 'FR7611907%' OR DOD_IBAN LIKE 'FR7613907%' ;"
                If RecupererDonneesBase(strRequeteSQL, strCheminFichierFR).Rows.Count > 0 Then
                    EcrireFichierINI(strCheminFichierIni, "GENERAL", "CODEBANQUE_OBSOLETE", "TRUE")
                    GblnDetectionCodeObsolete = True
                    Exit Sub
                End If
            End If

            If File.Exists(strCheminFichierSOC) Then
                strRequeteSQL = "SELECT DOS_IBAN FROM DOMICILIATION_SOCIETE WHERE DOS_IBAN LIKE 'FR7611907%' OR DOS_IBAN LIKE 'FR7613907%' ;"
                If RecupererDonneesBase(strRequeteSQL, strCheminFichierSOC).Rows.Count > 0 Then
                    EcrireFichierINI(strCheminFichierIni, "GENERAL", "CODEBANQUE_OBSOLETE", "TRUE")
                    GblnDetectionCodeObsolete = True
                    Exit Sub
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    ' ----------------------------------------------------------------------------------
    '
    ' Fonction:    ExecuterRequete
    '
    ' Description: Exécuter une requete SQL sur la base de données
    '
    ' ----------------------------------------------------------------------------------

    Public Function ExecuterRequete(ByVal strRequeteSQL As String, ByVal strCheminAccesBases As String, Optional ByRef objConn As OleDbConnection = Nothing) As Integer
        ' Runs one non-query statement and returns ExecuteNonQuery's count: rows affected for
        ' UPDATE, INSERT or DELETE, and -1 for DDL such as CREATE TABLE. It returns 0 on any
        ' exception, which is the same value as an update that matched nothing.
        Dim connexionString As String = Nothing

        Dim objConnLocal As OleDbConnection = Nothing
        Try
            Dim objCommand As OleDbCommand

            ' With no connection passed, the method opens and closes its own; a passed connection
            ' is used and left open for the caller.
            If objConn Is Nothing Then
                ' ACE OLE DB provider with the database password; the same string is rebuilt in
                ' every database helper below.
                connexionString = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=<MOT_DE_PASSE_BASE>;data source=" + strCheminAccesBases + ";persist security info=false"
                objConnLocal = New OleDbConnection(connexionString)
                objConnLocal.Open()
            Else
                objConnLocal = objConn
            End If

            objCommand = New OleDbCommand(strRequeteSQL, objConnLocal)

            Return objCommand.ExecuteNonQuery()
        Catch e As Exception
            Return 0
        Finally
            ' Only a connection opened here is closed.
            If objConn Is Nothing Then
                objConnLocal.Close()
            End If
        End Try

    End Function

    ' Fonction:    RecupererDonneesBase
    '
    ' Description: Récupérer les données d'une base par rapport  a une requete SQL
    '
    ' Syntaxe:     RecupererDonneesBase
    '
    ' Parametres:  - strRequeteSQL               La requete SQL permettant de récupérer les données
    '              - strBasedeDonnees            La base de données
    '              - blnAfficherMessage          Boolean permettant de savoir si on doit afficher le message d'erreur ou non
    '              - objConn                     Objet de connexion a la base de données
    '              - intIndiceBase               Indice de la base se Banque sur laquelle on travaille
    '
    ' Remarques:   
    '               (Normalement strRequeteSQL et strBasedeDonnees ne sont pas nécessaires puisque  
    '               objConnexion contient déjà les données de la base, ces données étaient utilisées 
    '               avant par un mode de connexion différent)
    '----------------------------------------------------------------------------
    Public Function RecupererDonneesBase(ByVal strRequeteSQL As String, ByVal strBasedeDonnees As String, Optional ByVal blnAfficherMessage As Boolean = True, Optional ByVal objConn As OleDbConnection = Nothing, Optional ByVal intIndiceBase As Integer = -1) As DataTable

        ' Returns the rows as a DataTable named SuiteEntreprise, or Nothing if the query fails.
        ' The connection is opened outside the Try, so a missing or locked file throws to the
        ' caller instead of returning Nothing.
        Dim sConnection As String = Nothing
        Dim varCnx As OleDbConnection = Nothing

        Dim dataSet As New DataSet
        Dim dataTable As New DataTable
        Dim dataAdapter As OleDbDataAdapter

        If objConn Is Nothing Then
            sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=<MOT_DE_PASSE_BASE>;data source=" + strBasedeDonnees + ";persist security info=false"
            varCnx = New OleDbConnection(sConnection)
            varCnx.Open()
        Else
            varCnx = objConn
        End If

        Try
            dataAdapter = New OleDbDataAdapter(strRequeteSQL, varCnx)
            dataAdapter.Fill(dataSet, "SuiteEntreprise")

            dataTable = dataSet.Tables("SuiteEntreprise")
            Return dataTable

        Catch e As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Rewrites the bank name and address lines of DOMICILIATION_SOCIETE rows whose code or BIC
    ''' equals either the old or the new value, so rows already migrated are refreshed too.
    ''' DOS_SIEGE joins both address lines with a space ("1 RUE EXEMPLE" and "00001 VILLE A" give "1
    ''' RUE EXEMPLE 00001 VILLE A"), and DOS_AD3 is cleared. Returns False when no row changed or on
    ''' error.
    ''' </summary>
    Public Function MigrationNomBanque(ByVal strCheminAccesBases As String, ByVal strAncienCodeBanque As String, ByVal strNouveauCodeBanque As String, _
                                       ByVal strNomDeLaNouvelleBanque As String, ByVal strAdresseDeLaNouvelleBanque1 As String, ByVal strAdresseDeLaNouvelleBanque2 As String, _
                                       ByVal strAncienCodeBIC As String, ByVal strNouveauCodeBIC As String) As Boolean
        Dim varCnx As OleDbConnection = Nothing
        Try
            Dim sConnection As String = Nothing
            Dim strRequeteSQL As String

            Try
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=<MOT_DE_PASSE_BASE>;data source=" + strCheminAccesBases + ";persist security info=false"
                varCnx = New OleDbConnection(sConnection)
                varCnx.Open()

                strRequeteSQL = "UPDATE DOMICILIATION_SOCIETE SET DOS_BANQUE = '" & ProtegerSQL(strNomDeLaNouvelleBanque) & "', DOS_SIEGE = '" & ProtegerSQL(strAdresseDeLaNouvelleBanque1) & " " & ProtegerSQL(strAdresseDeLaNouvelleBanque2) & "', DOS_AD1 = '" & ProtegerSQL(strAdresseDeLaNouvelleBanque1) & "', DOS_AD2 = '" & ProtegerSQL(strAdresseDeLaNouvelleBanque2) & "', DOS_AD3 = '' WHERE DOS_CB = '" & ProtegerSQL(strAncienCodeBanque) & "' OR DOS_CB = '" & ProtegerSQL(strNouveauCodeBanque) & "' OR DOS_BIC = '" & ProtegerSQL(strAncienCodeBIC) & "' OR DOS_BIC = '" & ProtegerSQL(strNouveauCodeBIC) & "';"
                ' ExecuterRequete gets no connection here, so it opens its own on the same file.
                If ExecuterRequete(strRequeteSQL, strCheminAccesBases) = 0 Then
                    Return False
                End If


            Catch e2 As Exception
                Return False
            End Try
        Finally
            varCnx.Close()
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Changes the BIC only on rows where both the bank code and the old BIC match. Returns False
    ''' when no row matches or on error.
    ''' </summary>
    Public Function CorrectionBicBTP(ByVal strCheminAccesBases As String, ByVal strCodeBanque As String, ByVal strAncienCodeBIC As String, ByVal strNouveauCodeBIC As String) As Boolean
        Dim varCnx As OleDbConnection = Nothing
        Try
            Dim sConnection As String = Nothing
            Dim strRequeteSQL As String

            Try
                sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=<MOT_DE_PASSE_BASE>;data source=" + strCheminAccesBases + ";persist security info=false"
                varCnx = New OleDbConnection(sConnection)
                varCnx.Open()

                strRequeteSQL = "UPDATE DOMICILIATION_SOCIETE SET DOS_BIC = '" & ProtegerSQL(strNouveauCodeBIC) & "' WHERE DOS_CB = '" & ProtegerSQL(strCodeBanque) & "' AND DOS_BIC = '" & ProtegerSQL(strAncienCodeBIC) & "';"
                If ExecuterRequete(strRequeteSQL, strCheminAccesBases) = 0 Then
                    Return False
                End If


            Catch e2 As Exception
                Return False
            End Try
        Finally
            varCnx.Close()
        End Try

        Return True
    End Function


    ''' <summary>
    ''' Duplicates the EBICS servers of an old bank code under a new code in SE_ETEW. Returns True
    ''' without changes when servers joined to SERV_EBICS and SERV_EBICS_PROFIL already carry the
    ''' new code, or when the old code has none; otherwise returns MigrationDupliquerServeur's
    ''' result. Returns False on any error.
    ''' </summary>
    Public Function MigrationEbicsFusionBanque(ByVal strCheminAccesBases As String, ByVal strAncienCodeBanque As String, ByVal strNouveauCodeBanque As String, ByVal strAcronymeNomBanque As String) As Boolean
        Dim connexionString As String = Nothing
        Dim varCnx As OleDbConnection = Nothing

        Dim intIdServeur As Integer = 0
        Dim lstServeurMigres As List(Of Integer) = New List(Of Integer)

        Try
            Dim dtServeurs As DataTable
            Dim dtOperationServeur As DataTable
            Dim strRequeteSQL As String

            connexionString = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=<MOT_DE_PASSE_BASE>;data source=" + strCheminAccesBases + ";persist security info=false"
            varCnx = New OleDbConnection(connexionString)
            varCnx.Open()

            'première recherche, le nouveau code banque existe déjà
            strRequeteSQL = "SELECT *  FROM SERV_EBICS, SERV_EBICS_PROFIL, SERVEUR " + _
                "WHERE SERVEUR.ID_SERVEUR = SERV_EBICS.ID_SERVEUR AND SERVEUR.ID_SERVEUR=SERV_EBICS_PROFIL.ID_SERVEUR " + _
                " AND SERVEUR.CODE_BANQUE='" + ProtegerSQL(strNouveauCodeBanque) + "' ORDER BY SERVEUR.ID_SERVEUR ASC;"
            ' RecupData uses the open connection and lets errors propagate to the Catch below.
            dtServeurs = RecupData(strRequeteSQL, varCnx)


            'Si déjà la nouvelle entrée on ne refait pas la migration
            If Not dtServeurs Is Nothing AndAlso dtServeurs.Rows.Count > 0 Then
                Return True
            End If

            strRequeteSQL = "SELECT *  FROM SERV_EBICS, SERV_EBICS_PROFIL, SERVEUR " + _
                "WHERE SERVEUR.ID_SERVEUR = SERV_EBICS.ID_SERVEUR AND SERVEUR.ID_SERVEUR=SERV_EBICS_PROFIL.ID_SERVEUR " + _
                " AND SERVEUR.CODE_BANQUE='" + ProtegerSQL(strAncienCodeBanque) + "' ORDER BY SERVEUR.ID_SERVEUR ASC;"
            dtOperationServeur = RecupData(strRequeteSQL, varCnx)

            If Not dtOperationServeur Is Nothing AndAlso dtOperationServeur.Rows.Count > 0 Then
                ' lstServeurMigres starts empty here and is used to filter out repeated rows of
                ' the same server.
                Return MigrationDupliquerServeur(strCheminAccesBases, varCnx, dtOperationServeur, lstServeurMigres, strNouveauCodeBanque, strAcronymeNomBanque)
            End If

        Catch e As Exception
            Return False
        Finally
            varCnx.Close()
        End Try

        Return True
    End Function

    ''' <summary>
    ''' For each source row not yet migrated, inserts a copy of SERVEUR under the new code with a
    ''' generated name and looks up its new ID by that name. It then copies the server's
    ''' SERV_EBICS_PROFIL rows and SERV_EBICS rows to that ID. Returns False at the first failing
    ''' insert or lookup, leaving earlier inserts in place; otherwise returns True.
    ''' </summary>
    Public Function MigrationDupliquerServeur(ByVal strCheminAccesBases As String, ByVal objConnEtew As OleDbConnection, ByVal dtLstServeurs As DataTable, ByRef lstServeurMigres As List(Of Integer), ByVal strNouveauCodeBanque As String, ByVal strAcronymeNomBanque As String) As Boolean
        Dim dtServeur As DataTable
        Dim strRequeteSQL As String
        Dim intIdServeur As Integer

        Dim intIdServeurDest As Integer
        Dim intIdServeurBefore As Integer

        intIdServeur = 0

        For intIndice As Integer = intIdServeur To dtLstServeurs.Rows.Count - 1

            ' Read by table-qualified column name, because ID_SERVEUR occurs in several of the
            ' joined tables.
            intIdServeurBefore = dtLstServeurs.Rows(intIndice).Item("SERVEUR.ID_SERVEUR")

            intIdServeurDest = -1

            If dtLstServeurs.Rows.Count > 0 Then

                'insertion seulement si ce n'était pas deja migré :
                If Not lstServeurMigres.Contains(intIdServeurBefore) Then

                    Dim stravecConfirmationLogin As String = Nothing
                    Dim stravecConfirmationMotDePasse As String = Nothing
                    Dim stravecConfirmationAdresse As String = Nothing

                    ' Empty or DBNull confirmation values become SQL NULL, and the others are
                    ' quoted with apostrophes doubled. IsDBNull is tested first, so OrElse never
                    ' compares a DBNull.
                    If IsDBNull(dtLstServeurs.Rows(intIndice).Item("LOGIN_CONFIRMATION")) OrElse (dtLstServeurs.Rows(intIndice).Item("LOGIN_CONFIRMATION") = Nothing OrElse dtLstServeurs.Rows(intIndice).Item("LOGIN_CONFIRMATION") = "") Then
                        stravecConfirmationLogin = "NULL"
                    Else
                        stravecConfirmationLogin = "'" & ProtegerSQL(dtLstServeurs.Rows(intIndice).Item("LOGIN_CONFIRMATION")) & "'"
                    End If
                    If IsDBNull(dtLstServeurs.Rows(intIndice).Item("MDP_CONFIRMATION")) OrElse (dtLstServeurs.Rows(intIndice).Item("MDP_CONFIRMATION") = Nothing OrElse dtLstServeurs.Rows(intIndice).Item("MDP_CONFIRMATION") = "") Then
                        stravecConfirmationMotDePasse = "NULL"
                    Else
                        stravecConfirmationMotDePasse = "'" & ProtegerSQL(dtLstServeurs.Rows(intIndice).Item("MDP_CONFIRMATION")) & "'"
                    End If
                    If IsDBNull(dtLstServeurs.Rows(intIndice).Item("ADRESSE_CONFIRMATION")) OrElse (dtLstServeurs.Rows(intIndice).Item("ADRESSE_CONFIRMATION") = Nothing OrElse dtLstServeurs.Rows(intIndice).Item("ADRESSE_CONFIRMATION") = "") Then
                        stravecConfirmationAdresse = "NULL"
                    Else
                        stravecConfirmationAdresse = "'" & ProtegerSQL(dtLstServeurs.Rows(intIndice).Item("ADRESSE_CONFIRMATION")) & "'"
                    End If

                    ' The new name is the acronym plus _MIGRATION and the row index, for example
                    ' BANQUE A1_MIGRATION0, and it is used just after to find the generated ID.
                    strRequeteSQL = "INSERT INTO SERVEUR ( " & _
                        "NOM_SERVEUR, " & _
                        " TYPE_SERVEUR, " & _
                        " CODE_BANQUE, " & _
                        " ADRESSE_CONFIRMATION, " & _
                        " LOGIN_CONFIRMATION, " & _
                        " MDP_CONFIRMATION, " & _
                        " MDP_CONFIRMATION_OK ) VALUES ( " & _
                        "'" & ProtegerSQL(strAcronymeNomBanque) & "_MIGRATION" & intIndice.ToString & "', '" & ProtegerSQL(dtLstServeurs.Rows(intIndice).Item("TYPE_SERVEUR")) & "', '" & _
                            ProtegerSQL(strNouveauCodeBanque) & "', " & _
                            "" & stravecConfirmationAdresse & ", " & _
                            "" & stravecConfirmationLogin & ", " & _
                            "" & stravecConfirmationMotDePasse & ", " & _
                            "'" & ProtegerSQL(dtLstServeurs.Rows(intIndice).Item("MDP_CONFIRMATION_OK")) & "');"
                    ' Uses the caller's open connection, so nothing is closed here.
                    If ExecuterRequete(strRequeteSQL, strCheminAccesBases, objConnEtew) = 0 Then
                        Return False
                    End If

                    strRequeteSQL = "SELECT ID_SERVEUR FROM SERVEUR WHERE NOM_SERVEUR='" & ProtegerSQL(strAcronymeNomBanque) & "_MIGRATION" & intIndice.ToString & "';"
                    dtServeur = RecupData(strRequeteSQL, objConnEtew)

                    If Not dtServeur Is Nothing AndAlso dtServeur.Rows.Count > 0 Then
                        ' The ID is taken from the first row found, and the source ID is recorded
                        ' only once the copy exists.
                        intIdServeurDest = dtServeur.Rows(0).Item("ID_SERVEUR")
                        lstServeurMigres.Add(dtLstServeurs.Rows(intIndice).Item("SERVEUR.ID_SERVEUR"))
                    Else
                        Return False
                    End If

                    'On créer d'abord les profils 
                    strRequeteSQL = "SELECT SERV_EBICS_PROFIL.*  FROM SERV_EBICS_PROFIL " + _
                    "WHERE SERV_EBICS_PROFIL.ID_SERVEUR=" & intIdServeurBefore.ToString & ";"
                    ' Profiles are copied before the URLs, each inserted with the new server ID;
                    ' blank certificate fields are stored as NULL through IsEmpty.
                    dtServeur = RecupData(strRequeteSQL, objConnEtew)

                    If Not dtServeur Is Nothing AndAlso dtServeur.Rows.Count > 0 Then
                        For Each drServ As DataRow In dtServeur.Rows
                            ' The last certificate column closes the statement, so both its NULL
                            ' branch and its quoted branch carry the closing parenthesis and
                            ' semicolon.
                            strRequeteSQL = "INSERT INTO SERV_EBICS_PROFIL ( " & _
                                "ID_SERVEUR, " & _
                                " NOM_PROFIL_SE, " & _
                                " NOM_PROFIL_EBICS, " & _
                                " PARTNERID, " & _
                                " USERID, " & _
                                " CERT_AUTH_CONFIG, " & _
                                " CERT_ENCR_CONFIG, " & _
                                " CERT_SIGN_CONFIG, " & _
                                " CERT_AUTH_X509, " & _
                                " CERT_ENCR_X509, " & _
                                " CERT_SIGN_X509, " & _
                                " CERT_AUTH_HASH, " & _
                                " CERT_ENCR_HASH, " & _
                                " CERT_SIGN_HASH, " & _
                                " MOT_DE_PASSE, " & _
                                " AUTHENTIFICATIONVERSION, " & _
                                " ENCRYPTIONVERSION, " & _
                                " SIGNATUREVERSION, " & _
                                " INI, " & _
                                " HIA, " & _
                                " STATUS, " & _
                                " CERT_AUTH_CONFIG_NEW, " & _
                                " CERT_ENCR_CONFIG_NEW, " & _
                                " CERT_SIGN_CONFIG_NEW " & _
                                ") VALUES ( " & _
                                intIdServeurDest.ToString & ", " & _
                                "'" & ProtegerSQL(drServ.Item("NOM_PROFIL_SE")) & "', " & _
                                "'" & ProtegerSQL(drServ.Item("NOM_PROFIL_EBICS")) & "', " & _
                                "'" & ProtegerSQL(drServ.Item("PARTNERID")) & "', " & _
                                "'" & ProtegerSQL(drServ.Item("USERID")) & "', " & _
                                If(IsEmpty(drServ.Item("CERT_AUTH_CONFIG"), True), "NULL, ", "'" & ProtegerSQL(drServ.Item("CERT_AUTH_CONFIG")) & "', ") & _
                                If(IsEmpty(drServ.Item("CERT_ENCR_CONFIG"), True), "NULL, ", "'" & ProtegerSQL(drServ.Item("CERT_ENCR_CONFIG")) & "', ") & _
                                If(IsEmpty(drServ.Item("CERT_SIGN_CONFIG"), True), "NULL, ", "'" & ProtegerSQL(drServ.Item("CERT_SIGN_CONFIG")) & "', ") & _
                                If(IsEmpty(drServ.Item("CERT_AUTH_X509"), True), "NULL, ", "'" & ProtegerSQL(drServ.Item("CERT_AUTH_X509")) & "', ") & _
                                If(IsEmpty(drServ.Item("CERT_ENCR_X509"), True), "NULL, ", "'" & ProtegerSQL(drServ.Item("CERT_ENCR_X509")) & "', ") & _
                                If(IsEmpty(drServ.Item("CERT_SIGN_X509"), True), "NULL, ", "'" & ProtegerSQL(drServ.Item("CERT_SIGN_X509")) & "', ") & _
                                If(IsEmpty(drServ.Item("CERT_AUTH_HASH"), True), "NULL, ", "'" & ProtegerSQL(drServ.Item("CERT_AUTH_HASH")) & "', ") & _
                                If(IsEmpty(drServ.Item("CERT_ENCR_HASH"), True), "NULL, ", "'" & ProtegerSQL(drServ.Item("CERT_ENCR_HASH")) & "', ") & _
                                If(IsEmpty(drServ.Item("CERT_SIGN_HASH"), True), "NULL, ", "'" & ProtegerSQL(drServ.Item("CERT_SIGN_HASH")) & "', ") & _
                                "'" & ProtegerSQL(drServ.Item("MOT_DE_PASSE")) & "', " & _
                                "'" & ProtegerSQL(drServ.Item("AUTHENTIFICATIONVERSION")) & "', " & _
                                "'" & ProtegerSQL(drServ.Item("ENCRYPTIONVERSION")) & "', " & _
                                "'" & ProtegerSQL(drServ.Item("SIGNATUREVERSION")) & "', " & _
                                "'" & ProtegerSQL(drServ.Item("INI")) & "', " & _
                                "'" & ProtegerSQL(drServ.Item("HIA")) & "', " & _
                                "'" & ProtegerSQL(drServ.Item("STATUS")) & "', " & _
                                If(IsEmpty(drServ.Item("CERT_AUTH_CONFIG_NEW"), True), "NULL, ", "'" & ProtegerSQL(drServ.Item("CERT_AUTH_CONFIG_NEW")) & "', ") & _
                                If(IsEmpty(drServ.Item("CERT_ENCR_CONFIG_NEW"), True), "NULL, ", "'" & ProtegerSQL(drServ.Item("CERT_ENCR_CONFIG_NEW")) & "', ") & _
                                If(IsEmpty(drServ.Item("CERT_SIGN_CONFIG_NEW"), True), "NULL);", "'" & ProtegerSQL(drServ.Item("CERT_SIGN_CONFIG_NEW")) & "');")

                            If ExecuterRequete(strRequeteSQL, strCheminAccesBases, objConnEtew) = 0 Then
                                Return False
                            End If
                        Next
                    End If

                    'On ajoute ensuite les différentes URL du serveur
                    strRequeteSQL = "SELECT SERV_EBICS.*  FROM SERV_EBICS  WHERE SERV_EBICS.ID_SERVEUR " & _
                      " AND SERV_EBICS.ID_SERVEUR=" & intIdServeurBefore.ToString & ";"
                    ' Copies every SERV_EBICS row of the source server. PROFIL_T_ALLER and
                    ' PROFIL_T_RETOUR are inserted unquoted, as numbers.
                    dtServeur = RecupData(strRequeteSQL, objConnEtew)

                    If Not dtServeur Is Nothing AndAlso dtServeur.Rows.Count > 0 Then
                        For Each drServ As DataRow In dtServeur.Rows
                            strRequeteSQL = "INSERT INTO SERV_EBICS ( ID_SERVEUR, " & _
                                " URL, " & _
                                " HOSTID, " & _
                                " VERSION_SERV, " & _
                                " PAYS, " & _
                                " HEV, " & _
                                " HPB, " & _
                                " PROFIL_T_ALLER, " & _
                                " PROFIL_T_RETOUR " & _
                                ") VALUES ( " & intIdServeurDest.ToString & ", " & _
                                "'" & ProtegerSQL(drServ.Item("URL")) & "', " & _
                                "'" & ProtegerSQL(drServ.Item("HOSTID")) & "', " & _
                                "'" & ProtegerSQL(drServ.Item("VERSION_SERV")) & "', " & _
                                "'" & ProtegerSQL(drServ.Item("PAYS")) & "', " & _
                                If(IsEmpty(drServ.Item("HEV"), True), "NULL, ", "'" & ProtegerSQL(drServ.Item("HEV")) & "', ") & _
                                If(IsEmpty(drServ.Item("HPB"), True), "NULL, ", "'" & ProtegerSQL(drServ.Item("HPB")) & "', ") & _
                                "" & drServ.Item("PROFIL_T_ALLER") & ", " & _
                                "" & drServ.Item("PROFIL_T_RETOUR") & ");"
                            ' This insert passes no connection, so ExecuterRequete opens a second
                            ' connection to the same file for each row.
                            If ExecuterRequete(strRequeteSQL, strCheminAccesBases) = 0 Then
                                Return False
                            End If
                        Next

                    End If

                End If
            End If

        Next

        Return True

    End Function

    ''' <summary>
    ''' Renames old file-format codes to new ones in OPE_EBICS, using an in-memory table of pairs,
    ''' but only for operations whose server has an EBICS URL matching the LIKE pattern. Each pair
    ''' is one UPDATE on the shared connection. Counts are ignored, and any error ends the loop
    ''' silently.
    ''' </summary>
    Public Sub MigrationFileFormatPalatine(ByVal strCheminAccesBases As String)
        Dim varCnx As OleDbConnection = Nothing
        Try
            Dim sConnection As String
            sConnection = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=<MOT_DE_PASSE_BASE>;data source=" + strCheminAccesBases + ";persist security info=false"
            varCnx = New OleDbConnection(sConnection)
            varCnx.Open()

            ' Column order matches the Rows.Add calls below: the old format first, the new one
            ' second.
            Dim display_column As New DataTable
            display_column.Columns.Add("AncienFormat", GetType(String))
            display_column.Columns.Add("NouveauFormat", GetType(String))

            'ajout des params
            display_column.Rows.Add("camt.xxx.cfonb120.stm.mu5", "camt.xxx.cfonb120.stm")
            display_column.Rows.Add("camt.054.001.02.xsdvr", "camt.054.001.02.act")
            display_column.Rows.Add("pain.008.001.02.sddb", "pain.008.001.02.sbb")
            display_column.Rows.Add("camt.054.001.02.xsdiv", "camt.054.001.02.rct")
            display_column.Rows.Add("camt.054.001.02.xsdpr", "camt.054.001.02.ard")
            display_column.Rows.Add("camt.054.001.02.xsdip", "camt.054.001.02.rsd")
            display_column.Rows.Add("camt.xxx.cfonb240.rsd", "camt.xxx.cfonb240.rpr")
            display_column.Rows.Add("camt.xxx.cfonb120.stm.s05", "camt.xxx.cfonb120.stz")
            display_column.Rows.Add("camt.xxx.cfonb120.stm.rmt", "camt.xxx.cfonb120.stm.exm")
            display_column.Rows.Add("camt.xxx.cfonb120.stm.m05", "camt.xxx.cfonb120.stu")
            display_column.Rows.Add("pain.001.001.02.ict.ext", "pain.001.001.03.ict")

            For Each ligne As DataRow In display_column.Rows
                'on exécute les requetes une par une
                Dim strRequeteSQL As String = "UPDATE OPE_EBICS SET OPE_EBICS.FILE_FORMAT = '" & ligne("NouveauFormat") & "' " & _
                    "WHERE " & _
                    "OPE_EBICS.FILE_FORMAT='" & ligne("AncienFormat") & "' AND " & _
                    "OPE_EBICS.ID_OPERATION IN " & _
                    "(SELECT OPERATION.ID_OPERATION FROM OPERATION, SERV_EBICS WHERE " & _
                    "OPERATION.ID_SERVEUR = SERV_EBICS.ID_SERVEUR AND " & _
                    "SERV_EBICS.URL LIKE '%palatine%')"

                ' The count is discarded; a pair with no matching rows is a no-op.
                Dim int As Integer = ExecuterRequete(strRequeteSQL, strCheminAccesBases, varCnx)
            Next

        Catch e As Exception

        Finally
            varCnx.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reads NUM_VERSION from the first row of VERSION. Any failure, such as a file that cannot be
    ''' opened or a missing or empty table, returns 1000, which is above both version thresholds, so
    ''' main keeps the file.
    ''' </summary>
    Public Function ControleVersionBase(ByVal strCheminAccesBases As String) As Integer
        Dim connexionString As String = Nothing
        Dim varCnx As OleDbConnection = Nothing
        Dim dt As DataTable
        Dim strRequeteSQL As String
        Try
            connexionString = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=<MOT_DE_PASSE_BASE>;data source=" + strCheminAccesBases + ";persist security info=false"
            varCnx = New OleDbConnection(connexionString)
            varCnx.Open()

            strRequeteSQL = "SELECT NUM_VERSION FROM VERSION;"
            dt = RecupData(strRequeteSQL, varCnx)
            Dim d As Integer = dt.Rows(0).Item("NUM_VERSION")

            Return dt.Rows(0).Item("NUM_VERSION")
        Catch e As Exception
            Return 1000
        Finally
            varCnx.Close()
        End Try
    End Function

    ''' <summary>
    ''' Fills a DataTable through the caller's connection and leaves it open; unlike
    ''' RecupererDonneesBase, it does not catch errors.
    ''' </summary>
    Public Function RecupData(ByVal strRequeteSQL As String, ByRef objConn As OleDbConnection) As DataTable
        Dim dataAdapter As OleDbDataAdapter = New OleDbDataAdapter(strRequeteSQL, objConn)
        Dim dataSet As DataSet = New DataSet
        Dim dataTable As DataTable = New DataTable

        dataAdapter.Fill(dataSet, "GammeEntreprise")
        dataTable = dataSet.Tables("GammeEntreprise")
        Return dataTable
    End Function

    'Double les apostrophes d'une valeur insérée dans une chaîne SQL
    Private Function ProtegerSQL(ByVal valeur As Object) As String
        ' Concatenating with "" turns Nothing into an empty string before escaping; for example
        ' L'ARBRE becomes L''ARBRE.
        Return CStr(valeur & "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Converts a value to text. Nothing gives "", and DBNull gives Nothing or "" depending on
    ''' blnUseNothing. String, Date, Integer, Double, Decimal, Short and Boolean give ToString,
    ''' trimmed unless blnTrim is False; any other type, such as Long or Byte(), gives "". Example:
    ''' "  abc " returns "abc".
    ''' </summary>
    Public Function TransformeCStr(ByVal objObject As System.Object, _
                                   Optional ByVal blnUseNothing As Boolean = False, _
                                   Optional ByVal blnTrim As Boolean = True) As String

        If IsNothing(objObject) Then Return ""
        If IsDBNull(objObject) Then Return IIf(blnUseNothing, Nothing, "")

        'Teste le type de l'Object et le renvoie sur le result
        If objObject.GetType.ToString = GetType(String).ToString Then
            If Not blnTrim Then Return objObject.ToString
            Return Trim(objObject.ToString)
        ElseIf objObject.GetType.ToString = GetType(Date).ToString Then
            If Not blnTrim Then Return objObject.ToString
            Return Trim(objObject.ToString)
        ElseIf objObject.GetType.ToString = GetType(Integer).ToString Then
            If Not blnTrim Then Return objObject.ToString
            Return Trim(objObject.ToString)
        ElseIf objObject.GetType.ToString = GetType(Double).ToString Then
            If Not blnTrim Then Return objObject.ToString
            Return Trim(objObject.ToString)
        ElseIf objObject.GetType.ToString = GetType(Decimal).ToString Then
            If Not blnTrim Then Return objObject.ToString
            Return Trim(objObject.ToString)
        ElseIf objObject.GetType.ToString = GetType(Short).ToString Then
            If Not blnTrim Then Return objObject.ToString
            Return Trim(objObject.ToString)
        ElseIf objObject.GetType.ToString = GetType(Boolean).ToString Then
            If Not blnTrim Then Return objObject.ToString
            Return Trim(objObject.ToString)
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Reverses the stored encoding in two passes. First the input is split into three-character
    ''' groups, each read as a number and turned into the character with that code; then every
    ''' character is XORed with a key character, wrapping around the key. Example of the first pass:
    ''' "065066" gives the codes 65 and 66. A length not divisible by three leaves a shorter last
    ''' group, and a non-numeric group makes Chr fail.
    ''' </summary>
    Public Function DeCrypter(ByVal strPWD As String) As String

        Dim lngCnt As Long, I As Integer, j As Integer
        Dim strCle As String = "<CLE_DECRYPTAGE>"
        Dim strImage As String
        Dim strCnx As String = ""

        'Contrôle des MDP enregistrés dans la base de donnée.
        strImage = ""

        For lngCnt = 1 To Microsoft.VisualBasic.Len(strPWD) Step 3
            strImage = strImage & Chr(Mid(strPWD, lngCnt, 3))
        Next lngCnt

        For lngCnt = 1 To Microsoft.VisualBasic.Len(strImage)
            I = Microsoft.VisualBasic.Asc(Microsoft.VisualBasic.Mid(strImage, lngCnt, 1))
            ' The index lngCnt Mod Len + 1 always lies between 1 and the key length, so the key
            ' repeats for inputs longer than it.
            j = Microsoft.VisualBasic.Asc(Microsoft.VisualBasic.Mid(strCle, lngCnt Mod Microsoft.VisualBasic.Len(strCle) + 1, 1))
            strCnx = strCnx & Chr(I Xor j)
        Next lngCnt

        DeCrypter = strCnx

        Return strCnx

    End Function

    ''' <summary>
    ''' Sets NUM_VERSION on every row of VERSION in the given base. Returns False when
    ''' ExecuterRequete gives -1 or an exception escapes; any other count, including 0, returns
    ''' True.
    ''' </summary>
    Private Function MajNumVersion(ByVal strModule As String, ByVal intNumVersion As Integer) As Boolean
        Try
            Dim strRequeteSQL As String = ""
            strRequeteSQL = "UPDATE VERSION SET NUM_VERSION = " & intNumVersion & ";"
            If ExecuterRequete(strRequeteSQL, strModule) = -1 Then
                Return False
            End If
        Catch e As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Asks the OLE DB schema for a user table with this exact name and returns True when a row
    ''' comes back. On an exception, Finally closes the connection and the function falls through to
    ''' its default value, False.
    ''' </summary>
    Public Function RechercherTable(ByVal strTable As String, ByVal strCheminAccesBases As String) As Boolean

        Dim objCnx As New OleDbConnection()
        Dim objTableTable As DataTable

        Try
            Dim connexionString As String = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=<MOT_DE_PASSE_BASE>;data source=" + strCheminAccesBases + ";persist security info=false"
            objCnx = New OleDbConnection(connexionString)
            objCnx.Open()
            ' Restriction order for the Tables schema is catalog, schema, table name, table type;
            ' Nothing means no filter on that position.
            Dim arrResTables() As Object = {Nothing, Nothing, strTable, "TABLE"}

            objTableTable = objCnx.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, arrResTables)

            If objTableTable Is Nothing Then
                Return False
            End If

            If objTableTable.Rows.Count = 0 Then
                Return False
            Else
                Return True
            End If
        Catch e As Exception
        Finally
            If Not objCnx Is Nothing Then
                objCnx.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' True when the value converts to empty text through TransformeCStr, after trimming when
    ''' blnTrim is set. DBNull, Nothing, whitespace and any type TransformeCStr does not handle all
    ''' count as empty.
    ''' </summary>
    Public Function IsEmpty(ByVal obj As Object, Optional ByVal blnTrim As Boolean = True) As Boolean
        Dim str As String = TransformeCStr(obj, False)
        If blnTrim Then
            str = str.Trim
        End If
        Return str.Length = 0
    End Function

End Module

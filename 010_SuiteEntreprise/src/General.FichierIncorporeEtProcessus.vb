' Shared helpers for the application, grouped in the General module. One group copies embedded
' resources to disk and launches external programs. Another reads currency decimals and European
' country codes from the databases, and checks culture separators, file versions and the OS. The
' rest are small string and mask utilities. Each method is called on its own, and no call order is
' required. State is shared through module globals: some are written here (gstrListePaysEuropeens
' and the separator symbols) and others are read (gintSocieteSelectionne, gstrNomProduit).
Option Strict Off
Option Explicit On


Imports System.Data.SqlClient
Imports System.IO

Imports TurboDLL
Imports TurboDLL.BaseDeDonnees
Imports DevExpress.Utils


Partial Module General

    ''' <summary>
    ''' Copies each manifest resource whose name contains strNomFichierIncorpore into
    ''' strRepertoireDestination. The match ignores case, and an empty name matches every resource.
    ''' Files that already exist are never overwritten. Any error on one resource is swallowed, so
    ''' the loop moves on to the next one.
    ''' </summary>
    Public Sub GeneralCopierFichierIncorpore(ByVal strNomFichierIncorpore As String, ByVal strRepertoireDestination As String)

        'Lister les Fichiers Incorporés
        Dim MyAssembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
        Dim strArrayResources() As String = MyAssembly.GetManifestResourceNames()
        Dim myStream As System.IO.Stream
        Dim strFichierTrouve As String
        Dim strDestinationFichier As String

        For Each strFichierTrouve In strArrayResources
            If InStr(UCase(strFichierTrouve), UCase(strNomFichierIncorpore)) <> 0 Then
                Try
                    myStream = MyAssembly.GetManifestResourceStream(strFichierTrouve)
                    ' Removes "NlleGamme." anywhere in the resource name, ignoring case. For
                    ' example, "Projet.NlleGamme.Modele.xlsx" with "C:\Out" gives
                    ' "C:\Out\Projet.Modele.xlsx".
                    strDestinationFichier = System.IO.Path.Combine(strRepertoireDestination, Replace(strFichierTrouve, "NlleGamme.", "", , , CompareMethod.Text))
                    If Not System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(strDestinationFichier)) Then
                        Call System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(strDestinationFichier))
                    End If
                    ' FileMode.CreateNew throws if the file appears anyway. The inner Try keeps
                    ' that error from skipping the stream close below.
                    If Not System.IO.File.Exists(strDestinationFichier) Then
                        Try
                            Dim maFile As New System.IO.FileStream(strDestinationFichier, System.IO.FileMode.CreateNew)
                            Dim lw As New System.IO.BinaryWriter(maFile)
                            Dim lr As New System.IO.BinaryReader(myStream)
                            Dim i As Integer
                            ' Copies byte by byte, exactly Length bytes. A length beyond Integer
                            ' range makes CInt throw, and the inner Catch then skips that
                            ' resource.
                            For i = 0 To CInt(myStream.Length() - 1)
                                lw.Write(lr.ReadByte())
                            Next i
                            ' Closing the writer flushes its buffered bytes to the file.
                            lr.Close()
                            lw.Close()
                            maFile.Close()
                        Catch ex As Exception
                        End Try
                    End If
                    ' The resource stream is closed whether or not a copy happened.
                    myStream.Close()
                Catch ex As Exception
                End Try

            End If
        Next


    End Sub


    ''' <summary>
    ''' Returns DEV_DECIMALE for an ISO currency code. Single quotes are doubled so the code stays
    ''' inside the SQL literal. If the query returns Nothing or no rows, the result falls back to 2.
    ''' </summary>
    Public Function getNbDeviseFromDevise(ByVal strDEV_ISO_DEVISE As String) As Integer
        Dim req As String
        Dim DtTemp As DataTable

        req = "SELECT DEV_DECIMALE FROM DEVISE WHERE DEV_ISO_DEVISE='" & Replace(strDEV_ISO_DEVISE, "'", "''") & "';"
        DtTemp = RecupererDonneesBase(req, ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)
        If IsNothing(DtTemp) = False AndAlso DtTemp.Rows.Count >= 1 Then
            Return CInt(DtTemp.Rows(0)("DEV_DECIMALE"))
        Else
            Return 2
        End If
    End Function


    ''' <summary>
    ''' Builds gstrListePaysEuropeens as quoted FOR_CODE values joined by ", ", taken from countries
    ''' flagged FOR_UE or FOR_EEE. With rows FR and DE the result is "'FR', 'DE'".
    ''' </summary>
    Public Sub GeneralRecupererPaysEuropeens()
        Dim i As Integer
        Dim req As String
        Dim Dt As DataTable

        req = "SELECT * FROM CODE_PAYS WHERE FOR_UE = true OR FOR_EEE = true;"
        i = 0
        ' The list is cleared first, so a failed or empty query leaves an empty string instead of
        ' a stale list.
        gstrListePaysEuropeens = ""

        Dt = RecupererDonneesBase(req, ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
        If Dt Is Nothing Then
            Exit Sub
        End If

        If Dt.Rows.Count = 0 Then
            Exit Sub
        End If

        ' The first code has no leading separator, and each later row adds ", " before its quoted
        ' code.
        gstrListePaysEuropeens = "'" & Dt.Rows(0)("FOR_CODE").ToString & "'"
        If Dt.Rows.Count > 1 Then
            For i = 1 To Dt.Rows.Count - 1
                gstrListePaysEuropeens = gstrListePaysEuropeens & ", '" & Dt.Rows(i)("FOR_CODE").ToString & "'"
            Next
        End If

    End Sub

    ''' <summary>
    ''' Asks at most once per caller flag whether to continue when objTableTemp holds rows for a
    ''' company other than gintSocieteSelectionne. It returns False only when the user declines the
    ''' alert intMessage, and True otherwise.
    ''' </summary>
    Public Function GeneralConfirmerModifSiPlusieursSocietes(ByRef blnDemanderConfirmationSiPlusieursSocietes As Boolean, _
                                          ByVal objTableTemp As DataTable, _
                                          ByVal intMessage As Integer) As Boolean
        '-----------------------------------------------------------------------------------------------------------------------------
        'ENTREE:    blnDemanderConfirmationSiPlusieursSociétés, indique s'il faut demander confirmation à l'utilisateur.
        '           Le message affiché dépend de intMessage.
        'SORTIE:    Retourne True s'il faut continuer, False sinon.
        '-----------------------------------------------------------------------------------------------------------------------------
        Dim objlignesTemp() As DataRow
        Dim strCriteres As String
        Dim strTriSql As String

        If blnDemanderConfirmationSiPlusieursSocietes = True Then
            ' The ByRef flag is cleared before the check, so later calls with the same variable
            ' skip it even when no other company was found.
            blnDemanderConfirmationSiPlusieursSocietes = False

            'On va vérifier si le DataTable temp contient des lignes pour une autre société. Si c'est le cas, on affiche un message.
            strCriteres = "SOC_CODE <> " & gintSocieteSelectionne & ""
            strTriSql = "SOC_CODE ASC"
            ' CurrentRows leaves out deleted rows.
            objlignesTemp = objTableTemp.Select(strCriteres, strTriSql, DataViewRowState.CurrentRows)

            If Not objlignesTemp Is Nothing AndAlso objlignesTemp.Length <> 0 Then
                If Alerte1.AlerteAfficherMessage(intMessage, "", "", "") = MsgBoxResult.Yes Then
                    Return True
                Else
                    Return False
                End If
            End If
        End If

        Return True

    End Function


    Public Function TrouverSymbolesSeparateurs() As Boolean
        '---------------------------------------------------------------------------------------------------------------------------------------
        ' Retourne False si le séparateur de milliers est identique au séparateur des décimales
        ' Affecte les propriétés gstrSymboleSepMilliers et gstrSymboleSepDecimales
        '---------------------------------------------------------------------------------------------------------------------------------------
        Dim strMessage As String

        ' Both globals are assigned before the comparison, so they hold the culture values even
        ' when False is returned. With en-US, "," and "." differ and the result is True.
        Try
            ' Séparateur de milliers
            gstrSymboleSepMilliers = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator
            ' Séparateur de décimales
            gstrSymboleSepDecimales = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator

            ' Contrôle que la culture est défini correctement
            If gstrSymboleSepMilliers = gstrSymboleSepDecimales Then
                strMessage = "Les informations relatives au séparateur de décimales sont ambiguës. La " & gstrNomProduit & " ne peut pas être lancée. " & _
                            "Veuillez vérifier dans vos paramètres régionaux que les séparateurs de décimales et de milliers sont différents."
                MsgBox(strMessage, MsgBoxStyle.Critical)
                Return False
            End If

        Catch ex As Exception
            strMessage = "Les informations relatives au séparateur de décimales sont ambiguës. La " & gstrNomProduit & " ne peut pas être lancée. " & _
                        "Veuillez vérifier dans vos paramètres régionaux que les séparateurs de décimales et de milliers sont différents."
            MsgBox(strMessage, MsgBoxStyle.Critical)
            Return False
        End Try

        Return True

    End Function

    Public Sub GeneralReinitialiserRecherche()
        ' Resets the search display by passing False to InitialiserRecherche.
        AfficherRecherche.InitialiserRecherche(False)
    End Sub


    ''' <summary>
    ''' Runs the executable through FormGestionProcessus, shown modally. True is passed only on
    ''' Win32NT platforms. Afterwards frmPP, if given, is reactivated and focused so the caller's
    ''' window comes back to the front.
    ''' </summary>
    Public Sub LancerProcessus(ByVal strCheminComplet As String, ByRef frmPP As Form, Optional ByVal strArguments As String = Nothing)
        Dim os As OperatingSystem

        ' A missing file shows an alert naming the file, then throws a bare Exception. Callers
        ' must catch it to abort.
        If File.Exists(strCheminComplet) = False Then
            Call Alerte1.AlerteAfficherMessage(8960, Path.GetFileName(strCheminComplet), "", "")
            Throw New Exception
        End If

        os = Environment.OSVersion
        If os.Platform <> PlatformID.Win32NT Then
            'Win9x
            Dim Frm As New FormGestionProcessus(strCheminComplet, strArguments, False)
            Frm.ShowDialog()
        Else
            'WinNT
            Dim Frm As New FormGestionProcessus(strCheminComplet, strArguments, True)
            Frm.ShowDialog()
        End If

        If Not frmPP Is Nothing Then
            frmPP.Activate()
            frmPP.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Returns True when at least one running process has this name, which
    ''' Process.GetProcessesByName expects without the ".exe" extension. Any exception gives False.
    ''' </summary>
    Public Function DetectionProcess(ByVal ProcessName As String) As Boolean
        Try
            Dim ps() As System.Diagnostics.Process = System.Diagnostics.Process.GetProcessesByName(ProcessName)
            If ps.Length > 0 Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Maps Environment.OSVersion to a short label. Win32Windows is split by minor version and
    ''' Win32NT by major version, with major 5 split again by minor. For example, major 5 and minor
    ''' 1 give "XP". Every major-6 system gives "VISTA", and any unlisted combination gives "".
    ''' </summary>
    Public Function GeneralOSVersion() As String

        Dim os As OperatingSystem = Nothing
        Dim OS_Version As String = ""

        os = Environment.OSVersion
        With os
            Select Case .Platform
                Case PlatformID.Win32Windows
                    'Win9x
                    Select Case .Version.Minor
                        Case 0
                            OS_Version = "95"
                        Case 10
                            ' Minor version 10 yields "98" whatever the revision.
                            If .Version.Revision.ToString = "2222A" Then
                                OS_Version = "98"
                            Else
                                OS_Version = "98"
                            End If
                        Case 90
                            OS_Version = "ME"
                    End Select

                Case PlatformID.Win32NT
                    'WinNT
                    Select Case .Version.Major
                        Case 3
                            OS_Version = "NT3"
                        Case 4
                            OS_Version = "NT4"
                        Case 5
                            If .Version.Minor = 0 Then
                                OS_Version = "2000"
                            ElseIf .Version.Minor = 1 Then
                                OS_Version = "XP"
                            ElseIf .Version.Minor = 2 Then
                                OS_Version = "2003"
                            Else
                                OS_Version = ""
                            End If
                        Case 6
                            OS_Version = "VISTA"
                    End Select
            End Select
        End With

        Return OS_Version
    End Function


    ''' <summary>
    ''' Returns True when the file in the application folder should be updated. A missing file
    ''' returns True. If the file has no ProductVersion, its last write time is compared with
    ''' DateModification; otherwise its ProductVersion is compared with Version.
    ''' </summary>
    Public Function ControleMAJ(ByVal Fichier As String, ByVal Version As String, ByVal DateModification As Date) As Boolean

        If File.Exists(My.Application.Info.DirectoryPath & "\" & Fichier) = False Then Return True
        Dim V As FileVersionInfo = FileVersionInfo.GetVersionInfo(My.Application.Info.DirectoryPath & "\" & Fichier)

        'Vérification des mises à jour via la version
        If V.ProductVersion = "" Then

            'Vérification des mises à jour via la date de dernière modification
            Dim dateDerniereModif As Date = File.GetLastWriteTime(My.Application.Info.DirectoryPath & "\" & Fichier)
            If dateDerniereModif < DateModification Then
                Return True
            End If
        Else

            ' Only an installed version that is strictly older counts. Equal or newer returns
            ' False.
            If ComparerVersions(V.ProductVersion, Version) < 0 Then
                Return True
            End If
        End If

        Return False

    End Function

    ''' <summary>
    ''' Compares the two strings numerically, component by component, with System.Version, so
    ''' "1.2.3" is older than "1.10.0". If either string does not parse, it falls back to an ordinal
    ''' comparison, where "1.10" sorts before "1.9". Only the sign of the result is used.
    ''' </summary>
    Private Function ComparerVersions(ByVal strVersionA As String, ByVal strVersionB As String) As Integer
        Try
            Return New System.Version(strVersionA).CompareTo(New System.Version(strVersionB))
        Catch ex As Exception
            Return String.CompareOrdinal(strVersionA, strVersionB)
        End Try
    End Function

    ''' <summary>
    ''' With "ABCDE", start 1 and length 3 give "BCD". Start 3 with length 5 runs past the end, so
    ''' the whole "ABCDE" is returned. Start 6 gives "". A Nothing string throws on .Length.
    ''' </summary>
    Public Function GeneralSubstring(ByVal strString As String, ByVal intIndexDepart As Integer, ByVal intLong As Integer) As String
        Dim s As String = strString

        If s.Length < intIndexDepart Then
            Return ""
        ElseIf s.Length() < (intIndexDepart + intLong) Then
            Return strString
        Else
            Return (s.Substring(intIndexDepart, intLong))
        End If

    End Function

    ''' <summary>
    ''' Builds a character-class pattern allowing 0 to intLongueur characters. For example, "CFONB"
    ''' with 35 gives "[\-0-9A-Z/.*()]{0,35}". The name match is exact and case-sensitive, and an
    ''' unknown name returns Nothing.
    ''' </summary>
    Public Function setEditMask(ByVal strNomDuMask As String, ByVal intLongueur As Integer) As String

        setEditMask = Nothing

        If strNomDuMask = "SEPA" Then
            ' SEPA also accepts lowercase letters and more punctuation, while CFONB allows
            ' uppercase only. CFONB+ESPACE adds the space.
            setEditMask = "[\-a-z0-9A-Z/?:().,'+ ]{0," & intLongueur & "}"
        End If
        If strNomDuMask = "CFONB" Then
            setEditMask = "[\-0-9A-Z/.*()]{0," & intLongueur & "}"
        End If
        If strNomDuMask = "CFONB+ESPACE" Then
            setEditMask = "[\-0-9A-Z/.*() ]{0," & intLongueur & "}"
        End If

    End Function


    ''' <summary>
    ''' Returns day/month/two-digit year, padding the month to two digits but not the day. 5 March
    ''' 2021 gives "5/03/21", and 25 December 2021 gives "25/12/21".
    ''' </summary>
    Private Function FormaterDateJourMoisAnneeMMddyy(ByVal date1 As Date) As String
        ' Fonction copiée de General.vba  New Excel

        Dim dateRet As String

        ' Compléter l'année si besoin et raccourcir dateRet (moins prolixe)
        If date1.Year.ToString.Length = 4 Then
            If date1.Month.ToString.Length = 2 Then
                dateRet = date1.Day & "/" & date1.Month & "/" & date1.Year.ToString.Substring(2, 2)
            Else
                dateRet = date1.Day & "/" & "0" & date1.Month & "/" & date1.Year.ToString.Substring(2, 2)
            End If
        Else
            ' Years with fewer than four digits keep the full year and an unpadded month. Year 999
            ' gives "1/1/999".
            dateRet = date1.Day & "/" & date1.Month & "/" & date1.Year
        End If

        Return dateRet     ' Retour de la date au format jj/mm/yy

    End Function


End Module

' Gathers module-level helpers: reading a CAMT 053 bank statement from an XML file, warning the
' current profile about EBICS certificates close to expiry or an obsolete bank code, deleting
' entries under database locks, converting amounts between currencies, and a few formatting and
' sorting utilities. The two certificate checks query the EBICS profile tables, take the earliest
' NotAfter of each row's three certificates and compare it with a look-ahead window.
' renouvellerCertificatsSiNecessaire and ControlerIbanSiNecessaire share a renouvellements.json
' file in the technical log folder, keyed by a prefix plus the profile name, which stores when
' each warning was last shown. A stored stamp within 30 days suppresses that warning.
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports TurboDLL.GestionDesFichiersIni
Imports System.Globalization
Imports System.Security.Cryptography.X509Certificates
Imports Newtonsoft.Json

Partial Module General

#Region "Transmission"
    ''' <summary>
    ''' Opens the file read-only, wraps it in an XmlTextReader and lets an XmlSerializer for the
    ''' camt.053.001.02 Document type build the object. Any failure, such as a missing file,
    ''' malformed XML or unexpected elements, is caught: strMessageErreur gets a fixed message and
    ''' Nothing is returned, so callers must test for Nothing rather than expect an exception.
    ''' </summary>
    Private Function CAMT053GetDocXMLFromFile(ByVal strFichier As String, ByRef strMessageErreur As String) As TurboDLL.camt_053_001_02.Document

        Dim stm As FileStream = Nothing
        Dim str1 As XmlTextReader = Nothing
        Dim doc1 As New TurboDLL.camt_053_001_02.Document
        Dim ser1 As XmlSerializer = Nothing

        Try
            stm = Nothing
            str1 = Nothing
            ser1 = Nothing
            doc1 = Nothing

            ser1 = New XmlSerializer(GetType(TurboDLL.camt_053_001_02.Document))

            stm = New FileStream(strFichier, FileMode.Open, FileAccess.Read)
            str1 = New XmlTextReader(stm)
            doc1 = CType(ser1.Deserialize(str1), TurboDLL.camt_053_001_02.Document)

            Return doc1
        Catch ex As Exception
            strMessageErreur = "Erreur lors de la désérialisation du CAMT 053"
            Return Nothing
        Finally
            ' Runs on success and on failure so the file handle is released; the reader is closed
            ' before the stream it wraps.
            If str1 IsNot Nothing Then str1.Close()
            If stm IsNot Nothing Then stm.Close()
        End Try

    End Function
#End Region

#Region "CertificateManagment"
    ''' <summary>
    ''' Determine si au moins 1 certificat du profil en cours expirera dans les prochains (intNbJoursAvantExpiration) jours
    ''' </summary>
    Public Function isCertificatSoftwareExpireForCurrentProfil(Optional ByVal intNbJoursAvantExpiration As Integer = 90) As Boolean

        ' _DEFAULT_ is kept when profile management is off or no profile name is set; an
        ' administrator with profiles on gets '%', so the LIKE below matches every profile.
        Dim strNomProfil As String = "_DEFAULT_"
        Dim dtbRenouvellementCertificat As DataTable
        Dim strRequete As String
        Dim dtmDateExpiration As Date
        Dim certSign As X509Certificate2
        Dim certAuth As X509Certificate2
        Dim certEncr As X509Certificate2
        Dim dtmDateExpirationCertAuth As Date
        Dim dtmDateExpirationCertEncr As Date
        Dim dtmDateExpirationCertSign As Date

        'Récupère tous les connexions EBICS du profil sélectionné
        If gblnGestionDesProfilsActivee AndAlso gstrNomUtilisateurProfilEnCours <> "" AndAlso Not gblnProfilEnCoursAdministrateur Then
            strNomProfil = gstrNomUtilisateurProfilEnCours
        ElseIf gblnGestionDesProfilsActivee AndAlso gstrNomUtilisateurProfilEnCours <> "" AndAlso gblnProfilEnCoursAdministrateur Then
            strNomProfil = "%"
        End If

        ' Only PKCS12 (software) signature configurations with all three certificates stored are
        ' returned; single quotes in the profile name are doubled before it is placed in the LIKE
        ' pattern.
        strRequete = " SELECT *" &
                            " FROM ((SERV_EBICS se " &
                            " INNER JOIN SERV_EBICS_PROFIL sep ON se.ID_SERVEUR=sep.ID_SERVEUR) " &
                            " INNER JOIN SERVEUR s ON s.ID_SERVEUR=se.ID_SERVEUR) " &
                            " WHERE sep.NOM_PROFIL_SE LIKE '" & Replace(strNomProfil, "'", "''") & "' " &
                            " AND sep.CERT_SIGN_CONFIG like 'PKCS12%' " &
                            " AND sep.CERT_AUTH_X509 IS NOT null" &
                            " AND sep.CERT_ENCR_X509 IS NOT null" &
                            " AND sep.CERT_SIGN_X509 IS NOT null;"

        dtbRenouvellementCertificat = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing)

        If dtbRenouvellementCertificat.Rows.Count < 0 Then
            Return False
        Else

            For Each row As DataRow In dtbRenouvellementCertificat.Rows

                ' Each column holds a base64 string decoded into the bytes given to
                ' X509Certificate2; nothing in this loop catches a decoding or certificate error.
                certAuth = New X509Certificate2(Convert.FromBase64String(CStr(row.Item("CERT_AUTH_X509"))))
                certEncr = New X509Certificate2(Convert.FromBase64String(CStr(row.Item("CERT_ENCR_X509"))))
                certSign = New X509Certificate2(Convert.FromBase64String(CStr(row.Item("CERT_SIGN_X509"))))

                ' .Date drops the time of day, so the comparisons below work by calendar day.
                dtmDateExpirationCertAuth = certAuth.NotAfter.Date
                dtmDateExpirationCertEncr = certEncr.NotAfter.Date
                dtmDateExpirationCertSign = certSign.NotAfter.Date

                ' Keeps the earliest of the three dates. Example: auth expiring in 200 days, encr
                ' in 40 and sign in 90 fails the first test, passes the second and picks encr (40
                ' days); ties resolve to the same date whichever branch wins.
                If dtmDateExpirationCertAuth <= dtmDateExpirationCertEncr AndAlso
                    dtmDateExpirationCertAuth <= dtmDateExpirationCertSign Then
                    dtmDateExpiration = dtmDateExpirationCertAuth
                ElseIf dtmDateExpirationCertEncr <= dtmDateExpirationCertAuth AndAlso
                dtmDateExpirationCertEncr <= dtmDateExpirationCertSign Then
                    dtmDateExpiration = dtmDateExpirationCertEncr
                Else
                    dtmDateExpiration = dtmDateExpirationCertSign
                End If

                'Vérifie si le certificat n'est pas expiré et s'il expire bientot
                If dtmDateExpiration > Now Then
                    If Now.AddDays(intNbJoursAvantExpiration) > dtmDateExpiration Then
                        ' The first qualifying row ends the scan; later rows are not examined.
                        Return True
                    End If
                End If

            Next

        End If
        ' Reached when no row has an earliest date inside the window, including when the query
        ' returns no rows.
        Return False

    End Function

    ''' <summary>
    ''' Determine si au moins 1 certificat du profil en cours expirera dans les prochains (intNbJoursAvantExpiration) jours
    ''' </summary>
    ''' <param name="blnCertEuropV4ARenouveler">Mis à true si l'un des certificats hardware a pour emetteur 'CERTEUROPE ADVANCED CA V4' </param> 
    Public Function isCertificatHardwareExpireForCurrentProfil(Optional intNbJoursAvantExpiration As Integer = 90, Optional ByRef blnCertEuropV4ARenouveler As Boolean = False) As Boolean

        ' Starts from the current profile name rather than _DEFAULT_, so with profile management
        ' off the query filters on that name as it stands.
        Dim strNomProfil As String = gstrNomUtilisateurProfilEnCours
        Dim dtbRenouvellementCertificat As DataTable
        Dim strRequete As String
        Dim dtmDateExpiration As Date
        Dim certSign As X509Certificate2
        Dim certAuth As X509Certificate2
        Dim certEncr As X509Certificate2
        Dim dtmDateExpirationCertAuth As Date
        Dim dtmDateExpirationCertEncr As Date
        Dim dtmDateExpirationCertSign As Date

        'Récupère tous les connexions EBICS du profil sélectionné
        If gblnGestionDesProfilsActivee AndAlso gstrNomUtilisateurProfilEnCours <> "" AndAlso Not gblnProfilEnCoursAdministrateur Then
            strNomProfil = gstrNomUtilisateurProfilEnCours
        ElseIf gblnGestionDesProfilsActivee AndAlso gstrNomUtilisateurProfilEnCours <> "" AndAlso gblnProfilEnCoursAdministrateur Then
            strNomProfil = "%"
        End If

        ' Same query as the software check, restricted to PKCS11 signature configurations.
        strRequete = " SELECT *" &
                            " FROM ((SERV_EBICS se " &
                            " INNER JOIN SERV_EBICS_PROFIL sep ON se.ID_SERVEUR=sep.ID_SERVEUR) " &
                            " INNER JOIN SERVEUR s ON s.ID_SERVEUR=se.ID_SERVEUR) " &
                            " WHERE sep.NOM_PROFIL_SE LIKE '" & Replace(strNomProfil, "'", "''") & "' " &
                            " AND sep.CERT_SIGN_CONFIG like 'PKCS11%' " &
                            " AND sep.CERT_AUTH_X509 IS NOT null" &
                            " AND sep.CERT_ENCR_X509 IS NOT null" &
                            " AND sep.CERT_SIGN_X509 IS NOT null;"

        dtbRenouvellementCertificat = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing)

        If dtbRenouvellementCertificat.Rows.Count < 0 Then
            Return False
        Else

            For Each row As DataRow In dtbRenouvellementCertificat.Rows

                certAuth = New X509Certificate2(Convert.FromBase64String(CStr(row.Item("CERT_AUTH_X509"))))
                certEncr = New X509Certificate2(Convert.FromBase64String(CStr(row.Item("CERT_ENCR_X509"))))
                certSign = New X509Certificate2(Convert.FromBase64String(CStr(row.Item("CERT_SIGN_X509"))))

                dtmDateExpirationCertAuth = certAuth.NotAfter.Date
                dtmDateExpirationCertEncr = certEncr.NotAfter.Date
                dtmDateExpirationCertSign = certSign.NotAfter.Date

                If dtmDateExpirationCertAuth <= dtmDateExpirationCertEncr AndAlso
                    dtmDateExpirationCertAuth <= dtmDateExpirationCertSign Then
                    dtmDateExpiration = dtmDateExpirationCertAuth
                ElseIf dtmDateExpirationCertEncr <= dtmDateExpirationCertAuth AndAlso
                dtmDateExpirationCertEncr <= dtmDateExpirationCertSign Then
                    dtmDateExpiration = dtmDateExpirationCertEncr
                Else
                    dtmDateExpiration = dtmDateExpirationCertSign
                End If

                'Vérifie si le certificat n'est pas expiré et s'il expire bientot
                If dtmDateExpiration > Now Then
                    If Now.AddDays(intNbJoursAvantExpiration) > dtmDateExpiration Then
                        Return True
                    End If
                End If

                ' Reached only when this row is not within the window. A signature certificate
                ' from the issuer tested below sets the ByRef flag and also returns True, so the
                ' flag is what tells the caller this reason apart from a plain expiry.
                If isCertificatCertEuropeV4ARenouveller(certSign) Then
                    blnCertEuropV4ARenouveler = True
                    Return blnCertEuropV4ARenouveler
                End If

            Next

        End If
        Return False

    End Function

    ''' <summary>
    ''' Shows the obsolete bank code dialog when the ini settings ask for a check, the detection
    ''' routine leaves CODEBANQUE_OBSOLETE set, and no warning for this profile was recorded in the
    ''' last 30 days.
    ''' </summary>
    Public Sub ControlerIbanSiNecessaire()

        Dim strCheminIniBPEuro As String = Path.Combine(Application.StartupPath, "bpeuro.ini")
        Dim strCheminIniBPEbics As String = Path.Combine(Application.StartupPath, "bp_etew.ini")
        Dim gestIniBPEuro As GestionFichierIni = New GestionFichierIni(strCheminIniBPEuro)

        Dim strCheminLogTechBpEbics As String = Nothing

        Dim blnAffichageCodeBanqueObsolete As Boolean
        Dim blnCodeBanqueObsolete As Boolean
        Dim blnETEW_IBAN As Boolean

        ' Both flags come from bpeuro.ini; missing keys give FALSE for the obsolete flag and TRUE
        ' for the display flag.
        blnCodeBanqueObsolete = TransformeCBool(gestIniBPEuro.LireINI("GENERAL", "CODEBANQUE_OBSOLETE", "FALSE"))
        blnAffichageCodeBanqueObsolete = TransformeCBool(gestIniBPEuro.LireINI("GENERAL", "AFFICHAGE_CODE_OBSOLETE", "TRUE"))

        blnETEW_IBAN = gestIniBPEuro.LireINI("GENERAL", "MIGRATION_BPAURA", "NO").Equals("YES")

        If File.Exists(strCheminIniBPEbics) Then
            Dim INIEbics As GestionFichierIni = New GestionFichierIni(strCheminIniBPEbics)
            ' The log folder comes from the EBICS ini when it exists, otherwise a log folder
            ' beside the path in the ETEBAC key of bpeuro.ini; renouvellerCertificatsSiNecessaire
            ' resolves it the same way, so both use one renouvellements.json.
            strCheminLogTechBpEbics = INIEbics.LireINI("LOG", "PATH_LOG_TECHNIQUE", Path.Combine(Application.StartupPath, "log"))
        Else
            strCheminLogTechBpEbics = Path.Combine(Path.GetDirectoryName(LireFichierINI(Path.Combine(Application.StartupPath, "bpeuro.ini"), "GENERAL", "ETEBAC", "")), "log")
        End If

        Dim output As String = Path.Combine(strCheminLogTechBpEbics, "renouvellements.json")
        Dim dctRenouvellement As Dictionary(Of String, String) = New Dictionary(Of String, String)
        If File.Exists(output) Then
            dctRenouvellement = JsonConvert.DeserializeObject(Of Dictionary(Of String, String))(File.ReadAllText(output))
        End If

        ' The Correction_ prefix keeps this warning's stamp separate from the Soft_ and Hard_
        ' entries in the same file.
        Dim ClePourLUtilisateur = "Correction_" & gstrNomUtilisateurProfilEnCours
        Dim ValeurSeuil As Date

        ' The empty branch continues when both obsolete and display flags are set; otherwise the
        ' check goes on only if MIGRATION_BPAURA is exactly YES.
        If (blnCodeBanqueObsolete) AndAlso (blnAffichageCodeBanqueObsolete) Then
        ElseIf Not (blnETEW_IBAN) Then
            Exit Sub
        End If

        If dctRenouvellement.Count <> 0 Then
            If dctRenouvellement.ContainsKey(ClePourLUtilisateur) Then
                If Date.TryParseExact(dctRenouvellement(ClePourLUtilisateur), "dd/MM/yyyy HH:mm:ss", CultureInfo.InvariantCulture, DateTimeStyles.None, ValeurSeuil) Then
                    ' Math.Abs makes a stamp within 30 days in either direction end the check: a
                    ' stamp 12 days old gives 12 and exits, one 31 days old gives 31 and goes on.
                    ' A stamp that does not parse in the stored format is ignored.
                    If Math.Abs(DateDiff(DateInterval.Day, Now, ValeurSeuil)) <= 30 Then Exit Sub
                End If
            End If
        End If

        Call Detection_CodeBanque_Obsolete(BaseDeDonnees.gstrCheminDonnees)

        ' Read again after detection so the decision uses the value as it stands once that call
        ' has run.
        blnCodeBanqueObsolete = TransformeCBool(gestIniBPEuro.LireINI("GENERAL", "CODEBANQUE_OBSOLETE", "FALSE"))

        If blnCodeBanqueObsolete Then

            Dim frm As New FormMessageNePlusAfficher

            If Not dctRenouvellement.ContainsKey(ClePourLUtilisateur) Then
                ' The stamp is recorded and written before the dialog opens, so it counts even if
                ' the user closes the dialog immediately.
                dctRenouvellement.Add(ClePourLUtilisateur, Now.ToString("dd/MM/yyyy HH:mm:ss", CultureInfo.InvariantCulture))
            Else
                dctRenouvellement(ClePourLUtilisateur) = Now.ToString("dd/MM/yyyy HH:mm:ss", CultureInfo.InvariantCulture)
            End If

            File.WriteAllText(output, JsonConvert.SerializeObject(dctRenouvellement, Newtonsoft.Json.Formatting.Indented))

            frm.ShowDialog()

            Exit Sub

        End If

    End Sub

    ''' <summary>
    ''' Searches the issuer distinguished name for a fixed CA name with a case-sensitive search, and
    ''' returns False instead of throwing on any error, such as a Nothing certificate.
    ''' </summary>
    Public Function isCertificatCertEuropeV4ARenouveller(objCertSign As X509Certificate2) As Boolean

        Try
            If objCertSign.Issuer.IndexOf("CERTEUROPE ADVANCED CA V4") > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Runs the software warning and then the hardware warning for the current profile, each
    ''' throttled by its own stamp in renouvellements.json; a recent Soft_ stamp jumps straight to
    ''' the hardware part.
    ''' </summary>
    Public Sub renouvellerCertificatsSiNecessaire()

        Dim strCheminIni As String = Path.Combine(Application.StartupPath, "bp_etew.ini")
        ' WARNING_EXPIRATION is a number of months, default 3; a value CInt cannot convert throws
        ' here.
        Dim lngNbMois As Integer = CInt(LireFichierINI(strCheminIni, "EBICS", "WARNING_EXPIRATION", "3"))

        Dim strCheminLogTechBpEbics As String = Nothing

        If File.Exists(strCheminIni) Then
            Dim INIEbics As GestionFichierIni = New GestionFichierIni(strCheminIni)
            strCheminLogTechBpEbics = INIEbics.LireINI("LOG", "PATH_LOG_TECHNIQUE", Path.Combine(Application.StartupPath, "log"))
        Else
            strCheminLogTechBpEbics = Path.Combine(Path.GetDirectoryName(LireFichierINI(Path.Combine(Application.StartupPath, "bpeuro.ini"), "GENERAL", "ETEBAC", "")), "log")
        End If

        ' Created so the later File.WriteAllText into this folder has a target.
        If Not (Directory.Exists(strCheminLogTechBpEbics)) Then
            Directory.CreateDirectory(strCheminLogTechBpEbics)
        End If

        Dim output As String = Path.Combine(strCheminLogTechBpEbics, "renouvellements.json")

        Dim dctRenouvellement As Dictionary(Of String, String) = New Dictionary(Of String, String)
        If File.Exists(output) Then
            dctRenouvellement = JsonConvert.DeserializeObject(Of Dictionary(Of String, String))(File.ReadAllText(output))
        End If

        Dim ClePourLUtilisateur As String = "Soft_" & gstrNomUtilisateurProfilEnCours
        Dim ValeurSeuil As Date

        If dctRenouvellement.Count <> 0 Then
            If dctRenouvellement.ContainsKey(ClePourLUtilisateur) Then
                If Date.TryParseExact(dctRenouvellement(ClePourLUtilisateur), "dd/MM/yyyy HH:mm:ss", CultureInfo.InvariantCulture, DateTimeStyles.None, ValeurSeuil) Then
                    ' Skips only the software warning; the hardware part still runs.
                    If Math.Abs(DateDiff(DateInterval.Day, Now, ValeurSeuil)) <= 30 Then GoTo renouvellementHardware
                End If
            End If
        End If

        'Controle pour le certificat software
        If (isCertificatSoftwareExpireForCurrentProfil(CInt(DateDiff(DateInterval.Day, Now, Now.AddMonths(lngNbMois)))) AndAlso
                AlerteAfficherMessage(5940, "", "", "") = MsgBoxResult.Ok) Then
            ' Reached only when the software check returns True (AndAlso keeps alert 5940 from
            ' showing otherwise) and the user answers OK. The months become days from today, so 3
            ' months is about 89 to 92 days depending on month lengths.
            Dim frm As New FormRenouvellementEBICST
            If Not dctRenouvellement.ContainsKey(ClePourLUtilisateur) Then
                dctRenouvellement.Add(ClePourLUtilisateur, Now.ToString("dd/MM/yyyy HH:mm:ss", CultureInfo.InvariantCulture))
            Else
                dctRenouvellement(ClePourLUtilisateur) = Now.ToString("dd/MM/yyyy HH:mm:ss", CultureInfo.InvariantCulture)
            End If

            File.WriteAllText(output, JsonConvert.SerializeObject(dctRenouvellement, Newtonsoft.Json.Formatting.Indented))

            frm.ShowDialog()
        End If

' The hardware part runs whether or not the software warning was shown.
renouvellementHardware:

        ' Reusing the variable with the Hard_ prefix gives the hardware warning its own 30-day
        ' stamp.
        ClePourLUtilisateur = "Hard_" & gstrNomUtilisateurProfilEnCours
        Dim DateLastWarning As Date

        If dctRenouvellement.Count <> 0 Then
            If dctRenouvellement.ContainsKey(ClePourLUtilisateur) Then
                If Date.TryParseExact(dctRenouvellement(ClePourLUtilisateur), "dd/MM/yyyy HH:mm:ss", CultureInfo.InvariantCulture, DateTimeStyles.None, DateLastWarning) Then
                    If Math.Abs(DateDiff(DateInterval.Day, Now, DateLastWarning)) <= 30 Then Exit Sub
                End If
            End If
        End If

        ' The hardware window uses one month less than the setting: with the default 3 it covers
        ' about 59 to 62 days. The ByRef flag is set by the check when the issuer test matches.
        Dim blnCertEuropeV4ARenouveller As Boolean = False
        'Controle pour le certificat hardware
        If isCertificatHardwareExpireForCurrentProfil(CInt(DateDiff(DateInterval.Day, Now, Now.AddMonths(lngNbMois - 1))), blnCertEuropeV4ARenouveller) Then

            Dim lngNumAlerte As Integer = 5941
            ' Alert 5942 replaces 5941 when the issuer test matched.
            If blnCertEuropeV4ARenouveller Then lngNumAlerte = 5942 ' Demi cert éventuellement renouvelable

            If AlerteAfficherMessage(lngNumAlerte, "", "", "") = MsgBoxResult.Ok Then 'Informe l'utilisateur que le certificat expire bientot
                'Ouvre FormRenouvellementEBICSTS
                Dim frm As New FormRenouvellementEBICSTS

                ' Unlike the software part, the stamp is written only after the user answers OK,
                ' so a refused alert is offered again on the next call.
                If Not dctRenouvellement.ContainsKey(ClePourLUtilisateur) Then
                    dctRenouvellement.Add(ClePourLUtilisateur, Now.ToString("dd/MM/yyyy HH:mm:ss", CultureInfo.InvariantCulture))
                Else
                    dctRenouvellement(ClePourLUtilisateur) = Now.ToString("dd/MM/yyyy HH:mm:ss", CultureInfo.InvariantCulture)
                End If

                File.WriteAllText(output, JsonConvert.SerializeObject(dctRenouvellement, Newtonsoft.Json.Formatting.Indented))

                frm.ShowDialog()
            End If

        End If

    End Sub
#End Region

#Region "Ecritures"

    ''' <summary>
    ''' Supprime une ou plusieurs écritures
    ''' </summary>
    Public Function SuppressionEcriture(ByVal ecr As TypeEcriture, moduleActuel As ModuleCourant, Optional ListeDosCode As List(Of String) = Nothing, Optional ListeEcrNum As List(Of String) = Nothing) As Integer

        'Vérification du fichier bpeuro.ini
        Dim gestIni As New GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))

        'Aucune suppresion sur les écritures de type 'Réalisée' ne sont autorisées sans le fichier ini
        If ecr = TypeEcriture.Realisee AndAlso gestIni.LireINI("GENERAL", "SuppressionEcrituresAutorisees", "-1").ToUpper() <> "TRUE" Then
            ' Realisee entries can only be deleted when SuppressionEcrituresAutorisees reads TRUE
            ' (any case) in bpeuro.ini; otherwise alert 1137 is shown and 0 is returned.
            AlerteAfficherMessage(1137, "", "", "")
            Return 0
        End If

        ' Return convention: 0 when refused by the ini rule, -1 on query or lock failure,
        ' otherwise the sum of the counts reported by each DELETE.
        Dim dtbResultat As DataTable
        ' Only Releve_Rapprochement is handled; any other module throws NotImplementedException.
        Select Case moduleActuel
            Case ModuleCourant.Releve_Rapprochement
                'Retourne toutes les sociétés différentes
                dtbResultat = BaseDeDonnees.RecupererDonneesBase("SELECT DISTINCT SOC_CODE FROM DOMICILIATION_SOCIETE WHERE DOS_CODE IN (" & ListOfStringToListWithComma(ListeDosCode, ", ", "", False) & ")", ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

                If dtbResultat Is Nothing Then Return -1

                'Verrouille toutes les sociétés trouvées
                Dim lngSoc_code As Integer = 0
                ' Every company owning one of the given DOS_CODE values is locked; if any lock
                ' fails, the user's company locks are released and -1 is returned. ListeDosCode is
                ' joined with commas into the IN list.
                For Each Row As DataRow In dtbResultat.Rows
                    lngSoc_code = CInt(Row.Item("SOC_CODE"))
                    If Not BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, 0, 0, lngSoc_code, 0, 0, 0, -1) Then
                        BaseDeDonnees.ConnexionLiberrerSociete(gintIdUtilisateur)
                        Return -1
                    End If
                Next

                'Verrouille l'élément Ecriture parent
                Dim blnVerrousIsOk As Boolean = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, gintIdElementSelectionne, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_ECRITURE, 0, -1)

                ' The parent entry lock uses the global selected element and company, not the
                ' method's parameters.
                If blnVerrousIsOk Then

                    'Verrouille l'élément relevé RAP pour convertir un intallemnt réalisé en non rapproché
                    blnVerrousIsOk = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, 0, 0, 0, -1, 0, ListeTypeElement.TYPE_RELEVE_GROUPE2, -1)

                    If blnVerrousIsOk Then 'Si tout est verrouiller => suppression des écritures
                        Dim lngNbEcrSuppr As Integer = 0
                        ' ListeEcrNum must hold entry numbers here; each one is placed in its own
                        ' DELETE and the reported counts are summed.
                        For Each EcrNum In ListeEcrNum
                            lngNbEcrSuppr += BaseDeDonnees.ExecuterRequete("DELETE FROM ECRITURE WHERE ECR_NUM = " & EcrNum, ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)
                        Next
                        'Libère toutes les sociétés
                        BaseDeDonnees.ConnexionLiberrerSociete(gintIdUtilisateur)

                        ' Company locks are released before returning the total, so a caller can
                        ' lock again afterwards.
                        Return lngNbEcrSuppr
                    Else
                        ' Both failure paths release the company locks, show an alert and fall
                        ' through to the final -1.
                        BaseDeDonnees.ConnexionLiberrerSociete(gintIdUtilisateur)
                        AlerteAfficherMessage(8107, "", "", "")
                    End If
                Else
                    BaseDeDonnees.ConnexionLiberrerSociete(gintIdUtilisateur)
                    AlerteAfficherMessage(8948, "", "", "")
                End If

            Case Else
                Throw New NotImplementedException()
        End Select

        Return -1
    End Function
#End Region

#Region "Divers"
    ''' <summary>
    ''' Explicit integer values let these members be stored and compared as numbers.
    ''' </summary>
    Public Enum enumTypeIntegration As Integer
        PrelevementsDomestiques = 0
        PrelevementsSDDB2B = 1
        PrelevementsSDDB2C = 2
        VirementsDomestiques = 3
        VirementsSCT = 4
        CAMT053 = 5
    End Enum

    Public Delegate Sub ShowMajDroitDel()

    ''' <summary>
    ''' Converts through the DEV_TAUX rates as amount × source rate ÷ target rate: 100 with rates
    ''' 1.0 and 0.5 gives 200. Identical codes return the amount without any query. An unknown code,
    ''' a rate the current culture cannot parse, a zero amount or a zero target rate all give 0.
    ''' </summary>
    Public Function convertirMontantAvecDevises(dblMontantDepart As Double, strDeviseOrigine As String, strDeviseDestination As String) As Double
        Try
            If strDeviseDestination = strDeviseOrigine Then Return dblMontantDepart

            Dim dblTauxDepart As Double = -1
            Dim dblTauxDestination As Double = -1

            dblTauxDepart = Double.Parse(CStr(BaseDeDonnees.RecupererDonneesBase("SELECT DEV_TAUX FROM DEVISE WHERE DEV_ISO_DEVISE = '" & Replace(strDeviseOrigine, "'", "''") & "'", BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing).Rows(0)("DEV_TAUX")))
            dblTauxDestination = Double.Parse(CStr(BaseDeDonnees.RecupererDonneesBase("SELECT DEV_TAUX FROM DEVISE WHERE DEV_ISO_DEVISE = '" & Replace(strDeviseDestination, "'", "''") & "'", BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing).Rows(0)("DEV_TAUX")))

            If dblMontantDepart = 0 OrElse dblTauxDestination = 0 Then
                Return 0
            End If
            Return dblMontantDepart * dblTauxDepart / dblTauxDestination

        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Retourne le nom du jour décalé de la taille intSize
    ''' </summary>
    Public Function GeneralGetNomJour(dt As DateTime, Optional intSize As Integer = 3) As String
        ' The full day name in the current culture goes to CutString with intSize, and a period is
        ' appended to whatever it returns.
        Return CutString(dt.ToString("dddd", CultureInfo.CurrentCulture), intSize) + "."

    End Function

    ''' <summary>
    ''' permet de recuperer le compl1 d'une ecriture rapproché avec IdEcrure = Ecr_NUM04 et ECR_COMMENTAIRE de Ecriture
    ''' </summary>
    Public Function GetCommentaireFromEcriture(ByVal IdEcriture As Integer) As String

        ' Reads ECR_COMPL from the entry whose ECR_NUM_04 equals the given id and whose
        ' ECR_COMMENTAIRE is -1, then passes it through TransformeCStr.
        GetCommentaireFromEcriture = TransformeCStr(BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleReleve.BDD, "ECRITURE", "ECR_COMPL",
                                                                                       "ECR_COMMENTAIRE = -1 AND ECR_NUM_04 = " & IdEcriture, "", Nothing), False, True)

    End Function

    Public Function CompareEcritureRapprocheByEcartTemporaire(ecr1 As EcritureRapprochee, ecr2 As EcritureRapprochee) As Integer
        ' Fits the Comparison signature, so List.Sort with it orders entries by ascending
        ' EcartTemporaire.
        Return ecr1.EcartTemporaire.CompareTo(ecr2.EcartTemporaire)
    End Function
#End Region

#Region "Enumeratior"

    Public Enum TypeEcriture
        Realisee
        Previsionelle
        Inconnu
    End Enum

    Public Enum EtapeTresorerie
        Rapprochement
        VirementEquilibrage
        PlacementOPCVM
    End Enum

    Public Enum ModuleCourant
        Releve_FichiersAIntegrer
        Releve_Extraits
        Releve_Ecritures
        Releve_TableauDeTresorerie
        Releve_TableauDeTresorerieDetaille
        Releve_InformationsComplementaires
        Releve_ReponseAuxLCRAPayer
        Releve_Rapprochement
        Releve_VirementEquilibrage
        Releve_CashPooling
        Releve_PlacementExcedent
    End Enum

#End Region

End Module

' Fetches a company rating report as XML from a remote web service, rewrites some labels in it,
' parses it to check the answer, and stores it twice: as an encrypted, dated archive under the
' data folder and as a plain working file next to the program. Credentials come from a shared
' DataView that the account-loading routine fills and sorts on SOC_CODE, so that routine must run
' before any lookup by company code. The other routines check whether a report was archived on a
' given day, add a client to an account's portfolio on the service, ask a second service whether a
' client record is still active, copy missing contact fields from service data into the local
' CLIENT table, run the two-dialog processing flow, and find a client's company code from its
' SIREN. Requests to the rating service carry a K value computed from the login, date, time and
' password.
Imports TurboDLL

Partial Module CofaceRating1


    ''' <summary>
    ''' Récupération du rapport xml
    ''' </summary>
    Public Function CofaceRatingRecupXMLRapportRating(ByVal intIDSociete As Integer, Optional ByVal strNumCoface As String = "", Optional ByVal strSIRENClient As String = "", Optional ByVal strNumEasy As String = "") As Integer
        Dim intLigneID As Integer
        ' Settings file read from the program folder; only the CofaceRating/URL key is read in
        ' this function.
        Dim ma_config As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "RalreRex.ini"))
        Dim strTexte As String
        Dim strXML As String = ""
        Dim strLogin As String = ""
        Dim strCheminDossiersRapportsXML As String
        Dim strDateDuJour As String
        Dim strHeureMinutes As String
        Dim strCheminAccesWebService As String
        Dim strCheminDossiersRapportsDefectueux As String
        Dim strFichierRapportXML As String
        Dim strCheminRapportXML As String = ""
        Dim strRequete As String
        Dim strMDPCrypte As String
        Dim strProduit As String

        ' The archive folder sits under the data path, and its "Rapports Defectueux" subfolder
        ' receives responses whose identity check fails (result 3).
        strCheminDossiersRapportsXML = IO.Path.Combine(BaseDeDonnees.gstrCheminDonnees, "Rapports XML")
        strCheminDossiersRapportsDefectueux = IO.Path.Combine(strCheminDossiersRapportsXML, "Rapports Defectueux")
        ' Working copy next to the executable; each successful call overwrites it.
        strFichierRapportXML = IO.Path.Combine(My.Application.Info.DirectoryPath, General.gstrNomFichierRapport)
        strCheminAccesWebService = ""

        'récupération de l'URL dans le fichier INI
        strRequete = ma_config.LireINI("CofaceRating", "URL", "-1")

        strCheminRapportXML = ""
        strLogin = ""
        strMDPCrypte = ""
        strProduit = General.gstrProduitCofaceRating

        'Cas soapei, ajout du paramétre produit
        strProduit = "REPORTST"

        Try

            ' Results are 0 when the report is saved, 1 for a missing account, an error answer or
            ' any exception, 2 for an empty answer, and 3 for an identity mismatch. If the loader
            ' left the shared view at Nothing, reading .Table throws here and the Catch returns 1.
            If Not DataViewRecupereeCompteCoface.Table Is Nothing Then
                If DataViewRecupereeCompteCoface.Table.Rows.Count > 0 Then
                    ' Find searches on the view's sort key, SOC_CODE, so intIDSociete must be a
                    ' SOC_CODE value; -1 means no account row for it.
                    intLigneID = DataViewRecupereeCompteCoface.Find(intIDSociete)

                    If Not intLigneID = -1 Then
                        strLogin = DataViewRecupereeCompteCoface.Item(intLigneID).Item("LOGIN")
                        ' The stored password is decrypted and used only inside the signed text;
                        ' it is never appended to the query itself.
                        strMDPCrypte = TurboDLL.General.DeCrypter(DataViewRecupereeCompteCoface.Item(intLigneID).Item("MDP"))
                    Else
                        Return 1
                    End If
                Else
                    Return 1
                End If
            Else
                Return 1
            End If


            ' Or evaluates both sides; either a missing key or an empty value falls back to the
            ' global URL.
            If strRequete = "-1" Or strRequete = "" Then
                strRequete = General.gstrURLCofaceRating
            End If

            'récupération date jour
            strDateDuJour = Format(Now, "yyyyMMdd")

            'récupération heure minutes
            strHeureMinutes = Format(Now, "HHmm")

            ' For login ABC at 09:07 the query goes on with
            ' COS=ABC&COC=&J=<yyyyMMdd>&H=0907&mnemo=REPORTST&. Every parameter ends with an
            ' ampersand so the next one can be appended directly.
            strRequete = strRequete & "/sda/requetes/infos.asp?SOC=1&COS=" & strLogin & "&COC=&J=" & strDateDuJour & "&H=" & strHeureMinutes & "&mnemo=" & strProduit & "&"

            'soit on se base sur le numéro coface pour faire la requête, soit sur le SIREN;
            If strNumCoface = "" Then
                strRequete = strRequete & "siren=" & strSIRENClient & "&"
            Else
                strRequete = strRequete & "nscrl=" & strNumCoface & "&"
            End If

            'création du texte à crypter
            strTexte = "SOC=1&COS=" & strLogin & "&COC=&J=" & strDateDuJour & "&H=" & strHeureMinutes & strMDPCrypte & "ServeurSda"

            'cryptage au cryptage de coface
            strRequete = strRequete & "K=" & EncryptCoface(strTexte)

            'ouverture du connecteur web service
            strXML = Internet.OpenUrl(strRequete)
            ' In VB, comparing a String to Nothing is also true for an empty string, so an empty
            ' body returns 2 as well.
            If strXML = Nothing Then
                Return 2
            End If

            ' These rewrites run on the raw text before parsing, so both the checks and the saved
            ' files see the shortened labels. Only exact element content, tags included, is
            ' matched, so any other spacing or casing is left as it is.
            strXML = strXML.Replace("<CS_LIBFONCCOM>COMMISSAIRE AUX COMPTES SUPPLEANT</CS_LIBFONCCOM>", "<CS_LIBFONCCOM>CAC SUPPLEANT</CS_LIBFONCCOM>")
            strXML = strXML.Replace("<CS_LIBFONCCOM>COMMISSAIRE AUX COMPTES TITULAIRE</CS_LIBFONCCOM>", "<CS_LIBFONCCOM>CAC TITULAIRE</CS_LIBFONCCOM>")
            strXML = strXML.Replace("<CS_LIBFONC>PRESIDENT CONSEIL ADMINISTRATION</CS_LIBFONC>", "<CS_LIBFONC>PRESIDENT CA</CS_LIBFONC>")
            strXML = strXML.Replace("<CS_LIBFONC>PRESIDENT CONSEIL SURVEILLANCE</CS_LIBFONC>", "<CS_LIBFONC>PDT CONS SURV</CS_LIBFONC>")
            strXML = strXML.Replace("<CS_LIBFONC>PRESIDENT DU DIRECTOIRE</CS_LIBFONC>", "<CS_LIBFONC>PDT DIRECTOIRE</CS_LIBFONC>")
            strXML = strXML.Replace("<CS_LIBFONC>DIRECTEUR GENERAL DELEGUE</CS_LIBFONC>", "<CS_LIBFONC>DG DELEGUE</CS_LIBFONC>")

            ' Status codes in CS_CO and CS_DERCOTATION become French wording; for example
            ' <CS_CO>LJ</CS_CO> becomes <CS_CO>Liquidation judiciaire</CS_CO>.
            strXML = strXML.Replace("<CS_CO>RJ</CS_CO>", "<CS_CO>Redressement Judiciaire</CS_CO>")
            strXML = strXML.Replace("<CS_DERCOTATION>RJ</CS_DERCOTATION>", "<CS_DERCOTATION>Redressement Judiciaire</CS_DERCOTATION>")
            strXML = strXML.Replace("<CS_CO>CESS</CS_CO>", "<CS_CO>Cessation d'activité</CS_CO>")
            strXML = strXML.Replace("<CS_DERCOTATION>CESS</CS_DERCOTATION>", "<CS_DERCOTATION>Cessation d activité</CS_DERCOTATION>")
            strXML = strXML.Replace("<CS_CO>LJ</CS_CO>", "<CS_CO>Liquidation judiciaire</CS_CO>")
            strXML = strXML.Replace("<CS_DERCOTATION>LJ</CS_DERCOTATION>", "<CS_DERCOTATION>Liquidation judiciaire</CS_DERCOTATION>")
            strXML = strXML.Replace("<CS_CO>DCP</CS_CO>", "<CS_CO>Déclaration cess. paiement</CS_CO>")
            strXML = strXML.Replace("<CS_DERCOTATION>DCP</CS_DERCOTATION>", "<CS_DERCOTATION>Déclaration cess. paiement</CS_DERCOTATION>")
            strXML = strXML.Replace("<CS_CO>SPP</CS_CO>", "<CS_CO>Susp. prov. des poursuites</CS_CO>")
            strXML = strXML.Replace("<CS_DERCOTATION>SPP</CS_DERCOTATION>", "<CS_DERCOTATION>Susp. prov. des poursuites</CS_DERCOTATION>")
            strXML = strXML.Replace("<CS_CO>NC</CS_CO>", "<CS_CO>Entreprise non scorée</CS_CO>")
            strXML = strXML.Replace("<CS_DERCOTATION>NC</CS_DERCOTATION>", "<CS_DERCOTATION>Entreprise non scorée</CS_DERCOTATION>")
            strXML = strXML.Replace("<CS_CO>CR</CS_CO>", "<CS_CO>Ent. de création récente</CS_CO>")
            strXML = strXML.Replace("<CS_DERCOTATION>CR</CS_DERCOTATION>", "<CS_DERCOTATION>Ent. de création récente</CS_DERCOTATION>")

            ' An empty CS_NGESTLET element is given a dash, so the field carries visible content.
            strXML = strXML.Replace("<CS_NGESTLET></CS_NGESTLET>", "<CS_NGESTLET>-</CS_NGESTLET>")

            Dim xmlSR As New System.IO.StringReader(strXML)
            Dim xmlRdr As New System.Xml.XmlTextReader(xmlSR)
            ' With no resolver, the reader does not fetch any external DTD or entity that the
            ' response refers to.
            xmlRdr.XmlResolver = Nothing
            Dim dtsRapportCoface As New DataSet
            ' ReadXml infers the tables from the elements; a bare answer with only a return code
            ' yields a single table.
            dtsRapportCoface.ReadXml(xmlRdr)

            If Not dtsRapportCoface.Tables Is Nothing Then
                Select Case dtsRapportCoface.Tables.Count

                    ' With one table, only a REPONSE whose CS_RET is not "00" is rejected. A lone
                    ' table with another name, or no table at all, goes on to saving.
                    Case 1
                        For Each dtbDonnees As DataTable In dtsRapportCoface.Tables
                            Select Case dtbDonnees.TableName
                                Case "REPONSE"
                                    ' A REPONSE table without rows throws on Rows(0), and the
                                    ' Catch returns 1.
                                    If Not dtbDonnees.Rows(0).Item("CS_RET").ToString = "00" Then
                                        Return 1
                                    End If
                                Case Else

                            End Select
                        Next

                    ' Several tables mean a full report. The trimmed CS_SIREN and CS_NSCRL are
                    ' compared with the requested values, each only when it was supplied, and a
                    ' mismatch returns 3 so the Finally files the response as defective.
                    Case Is > 1
                        For Each dtbDonnees As DataTable In dtsRapportCoface.Tables
                            Select Case dtbDonnees.TableName
                                Case "REPONSE"

                                    'si un siren est envoyé
                                    If Not strSIRENClient = "" Then
                                        If Not Trim(dtbDonnees.Rows(0).Item("CS_SIREN")) = strSIRENClient Then
                                            Return 3
                                        End If
                                    End If

                                    'si un numéro SCRL est envoyé
                                    If Not strNumCoface = "" Then
                                        If Not Trim(dtbDonnees.Rows(0).Item("CS_NSCRL")) = strNumCoface Then
                                            Return 3
                                        End If
                                    End If

                                    'ici, ce qui veut dire que l'on a trouvé le bon SIREN et/ou  le bon numero de coface
                            End Select
                        Next
                End Select
            Else
                'pas de données renvoyées
                Return 1
            End If

            ' The reader is closed only on this path; the Return statements above skip this step.
            If Not xmlRdr Is Nothing Then
                xmlRdr.Close()
            End If

            'enregistrement du rapport des archives
            If Not System.IO.Directory.Exists(strCheminDossiersRapportsXML) Then
                System.IO.Directory.CreateDirectory(strCheminDossiersRapportsXML)
            End If
            ' The name is dd-MM-yyyy, a space, then the SIREN; day 5 of month 3 with SIREN
            ' 123456789 gives "05-03-<year> 123456789.xml". A query by number alone, with an empty
            ' SIREN, gives "dd-MM-yyyy .xml".
            strCheminRapportXML = IO.Path.Combine(strCheminDossiersRapportsXML, Format(Today, "dd") & "-" & Format(Today, "MM") & "-" & Format(Today, "yyyy") & " " & strSIRENClient & ".xml")

            ' Deleting first means the day's archive for a SIREN holds only the latest response.
            If System.IO.File.Exists(strCheminRapportXML) Then
                System.IO.File.Delete(strCheminRapportXML)
            End If

            If Not System.IO.File.Exists(strCheminRapportXML) Then
                Dim strwFichier As New IO.StreamWriter(strCheminRapportXML, False, System.Text.Encoding.Default)
                ' The archive is encrypted with TurboDLL.General.Crypter and written in the system
                ' default ANSI code page. The archive check finds it by file name and creation
                ' day, not by its content.
                strwFichier.Write(TurboDLL.General.Crypter(strXML))
                strwFichier.Flush()
                strwFichier.Close()
            End If

            'enregistrement du rapport
            If IO.File.Exists(strFichierRapportXML) Then
                IO.File.Delete(strFichierRapportXML)
            End If
            If Not IO.File.Exists(strFichierRapportXML) Then
                Dim strwFichier As New IO.StreamWriter(strFichierRapportXML, False, System.Text.Encoding.Default)
                strwFichier.Write(strXML)
                strwFichier.Flush()
                strwFichier.Close()
            End If

        Catch Err As Exception
            ' Any exception returns 1, including a file-write failure after a valid response.
            Return 1
        Finally
            ' In VB, Return stores its value in the function-name variable before Finally runs, so
            ' this reads the code being returned. Only result 3 writes the raw response,
            ' unencrypted, to the defective folder under the same date-and-SIREN name.
            If CofaceRatingRecupXMLRapportRating = 3 Then
                If Not IO.Directory.Exists(strCheminDossiersRapportsDefectueux) Then
                    IO.Directory.CreateDirectory(strCheminDossiersRapportsDefectueux)
                End If
                strCheminRapportXML = IO.Path.Combine(strCheminDossiersRapportsDefectueux, Format(Today, "dd") & "-" & Format(Today, "MM") & "-" & Format(Today, "yyyy") & " " & strSIRENClient & ".xml")

                If IO.File.Exists(strCheminRapportXML) Then
                    IO.File.Delete(strCheminRapportXML)
                End If
                If Not IO.File.Exists(strCheminRapportXML) Then
                    Dim strwFichier As New IO.StreamWriter(strCheminRapportXML, False, System.Text.Encoding.Default)
                    strwFichier.Write(strXML)
                    strwFichier.Flush()
                    strwFichier.Close()
                End If
            End If
        End Try


        ' Reached only when no earlier Return fired, meaning both files were written.
        Return 0

    End Function


    ''' <summary>
    ''' Vérifier la présence d'un rapport XML CofaceRating dans le dossier MES DONNEES\RAPPORTS XML
    ''' </summary>
    Public Function CofaceRatingVeriferPresenceRapportXMLArchive(ByVal strSIREN As String, Optional ByVal DateRapportXML As Object = Nothing) As Boolean

        'si le SIREN est vide
        If Trim(strSIREN) = "" Then
            ' A blank SIREN would turn the pattern into "**", which matches every file, so it is
            ' rejected first.
            Return False
        End If

        Dim strRepertoire As String
        Dim dteDateRapportXMLOrigine, dteDateRapportXMLArchive As Date

        Dim strFichiers() As String
        Dim strFichier As String
        Dim i As Integer

        'Récupération du répertoire de sauvegarde des rapports coface
        strRepertoire = IO.Path.Combine(BaseDeDonnees.gstrCheminDonnees, "Rapports XML")

        ' Creating the folder when it is missing keeps GetFiles from throwing on first use.
        If Not System.IO.Directory.Exists(strRepertoire) Then
            System.IO.Directory.CreateDirectory(strRepertoire)
        End If

        ' GetFiles searches only the top folder, so copies in the defective subfolder are not
        ' counted. The pattern matches the SIREN anywhere in the name.
        strFichiers = System.IO.Directory.GetFiles(strRepertoire, "*" & strSIREN & "*")

        For i = 0 To strFichiers.Length - 1
            strFichier = strFichiers(i)

            If DateRapportXML Is Nothing Then
                ' Without a date, any .xml file whose name contains the SIREN is enough. UCase
                ' plus a text compare accepts .xml in any case, and a nonzero InStr counts as
                ' True.
                If StrComp(UCase(IO.Path.GetExtension(strFichier)), ".XML", CompareMethod.Text) = 0 AndAlso InStr(strFichier, strSIREN, CompareMethod.Text) Then
                    Return True
                End If
            Else
                If StrComp(UCase(IO.Path.GetExtension(strFichier)), ".XML", CompareMethod.Text) = 0 AndAlso InStr(strFichier, strSIREN, CompareMethod.Text) Then
                    ' An argument that is not a date never matches, so the loop ends with False.
                    If IsDate(DateRapportXML) Then
                        ' CDate accepts a Date value or a date string, as IsDate does.
                        dteDateRapportXMLOrigine = CDate(DateRapportXML)
                        ' DateSerial drops the time, so the day difference compares calendar days
                        ' only. A report date at 16:30 and a file created the same day at 08:00
                        ' give 0, hence True.
                        dteDateRapportXMLOrigine = DateSerial(dteDateRapportXMLOrigine.Year, dteDateRapportXMLOrigine.Month, dteDateRapportXMLOrigine.Day)
                        ' Uses the file's creation time in local time, not its last write time.
                        dteDateRapportXMLArchive = IO.File.GetCreationTime(strFichier)
                        dteDateRapportXMLArchive = DateSerial(dteDateRapportXMLArchive.Year, dteDateRapportXMLArchive.Month, dteDateRapportXMLArchive.Day)

                        If DateDiff(DateInterval.Day, dteDateRapportXMLOrigine, dteDateRapportXMLArchive) = 0 Then
                            Return True
                        End If
                    End If
                End If
            End If

        Next i
        Return False

    End Function


    ''' <summary>
    ''' Gestion de l'Easynage
    ''' </summary>
    Public Sub CofaceRatingGestionEasynage()

        Dim frmRecuperationCompteSCRL As FormAccueilEasynageCofaceRating
        Dim frmTraitementEasynageCofaceRating As FormTraitementEasynageCofaceRating

        ' Both forms are created up front, but the processing form is shown only when the first
        ' dialog closes with OK.
        frmRecuperationCompteSCRL = New FormAccueilEasynageCofaceRating
        frmTraitementEasynageCofaceRating = New FormTraitementEasynageCofaceRating
        frmRecuperationCompteSCRL.ShowDialog()

        If frmRecuperationCompteSCRL.DialogResult = DialogResult.OK Then
            frmTraitementEasynageCofaceRating.ShowDialog()
            Select Case frmTraitementEasynageCofaceRating.DialogResult
                Case DialogResult.OK, DialogResult.Cancel

                ' Only Retry from the processing form raises message 1123; OK and Cancel end
                ' silently.
                Case DialogResult.Retry
                    'Alerte des messages
                    AlerteAfficherMessage(1123, "", "", "")
            End Select

        End If

    End Sub


    Public Function CofaceRatingEasynageMAJClient(ByVal clsCofaceRatingInfosTireSE2005 As CofaceRatingInfosTireSE2005, ByVal clsCofaceRatingInfosTireCoface As CofaceRatingInfosTireCoface) As Boolean
        ' Copies service data only when Probleme is "0"; otherwise the result is False and nothing
        ' is written.
        If clsCofaceRatingInfosTireCoface.Probleme = "0" Then
            Dim strUpdate As String = ""

            'Construction du UPDATE
            strUpdate = "UPDATE CLIENT SET "
            ' Each field is copied only when the local value is empty, so existing data is never
            ' overwritten. Single quotes are doubled for the SQL literal, and each fragment ends
            ' with ", " because the SIREN clause always closes the SET list.
            If clsCofaceRatingInfosTireSE2005.Adresse1 = "" Then
                strUpdate &= "CLI_AD1='" & Replace(clsCofaceRatingInfosTireCoface.Adresse1, "'", "''") & "', "
            End If
            If clsCofaceRatingInfosTireSE2005.Adresse2 = "" Then
                strUpdate &= "CLI_AD2='" & Replace(clsCofaceRatingInfosTireCoface.Adresse2, "'", "''") & "', "
            End If
            If clsCofaceRatingInfosTireSE2005.CP = "" Then
                strUpdate &= "CLI_CP='" & Replace(clsCofaceRatingInfosTireCoface.CP, "'", "''") & "', "
            End If
            If clsCofaceRatingInfosTireSE2005.Ville = "" Then
                strUpdate &= "CLI_VILLE='" & Replace(clsCofaceRatingInfosTireCoface.Ville, "'", "''") & "', "
            End If
            If clsCofaceRatingInfosTireSE2005.Tel = "" Then
                strUpdate &= "CLI_TEL='" & Replace(clsCofaceRatingInfosTireCoface.Tel, "'", "''") & "', "
            End If
            If clsCofaceRatingInfosTireSE2005.MAIL = "" Then
                ' When both sides have no mail, the column is set to NULL rather than to an empty
                ' string.
                If Not clsCofaceRatingInfosTireCoface.MAIL = "" Then
                    strUpdate &= "CLI_MAIL='" & Replace(clsCofaceRatingInfosTireCoface.MAIL, "'", "''") & "', "
                Else
                    strUpdate &= "CLI_MAIL=NULL, "
                End If
            End If

            'Ajout du siren car dans certaine condition il n'est pas présent
            strUpdate &= "CLI_SIREN='" & Replace(clsCofaceRatingInfosTireCoface.SIREN, "'", "''") & "' "

            'Construction du WHERE
            strUpdate &= "WHERE ID_CLIENT= " & clsCofaceRatingInfosTireSE2005.idTire & ";"

            'Execution du update
            If BaseDeDonnees.ExecuterRequete(strUpdate, AccesModules.ListeModule.ModulePortefeuille.BDD(), True, Nothing, True, -1, Nothing) > 0 Then
                Return True
            End If
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Fonction permettant de vérifier si l'enregistrement client dans le PTF est toujours actif pour générer un rapport XML
    ''' </summary>
    Public Function CofaceRatingRequeteErreurCoface(ByVal intIDSociete As Integer, ByVal strSIREN As String) As Boolean

        Dim ma_config As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "RalreRex.ini"))
        Dim strReponse As String = ""
        Dim strLogin As String = ""
        Dim strRequete As String
        Dim strDateHeure As String
        Dim strURL As String

        strURL = "https://services.example"
        strRequete = ""
        strLogin = ""

        'On recherche dans le pool de connexion
        Dim ligne As Integer

        ' Same account lookup as in the retrieval function, but only the login is taken. Here a
        ' Nothing view is tested directly and gives False.
        If Not DataViewRecupereeCompteCoface Is Nothing AndAlso Not DataViewRecupereeCompteCoface.Table Is Nothing Then
            If DataViewRecupereeCompteCoface.Table.Rows.Count > 0 Then
                ligne = DataViewRecupereeCompteCoface.Find(intIDSociete)

                If Not ligne = -1 Then
                    strLogin = DataViewRecupereeCompteCoface.Item(ligne).Item("LOGIN")
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Else
            Return False
        End If

        ' The date and time go into the query with seconds, in the form yyyy-MM-dd HH:mm:ss.
        strDateHeure = Format(Now, "yyyy-MM-dd HH:mm:ss")
        ' This query carries the SIREN, the time, the account login and the serial number from the
        ' XML settings, and has no K signature.
        strRequete = strURL & _
                     "/se2005/turborating.php" & _
                     "?siren=" & strSIREN & _
                     "&date_heure=" & strDateHeure & _
                     "&compte_coface=" & strLogin & _
                     "&num_serie=" & GestionFichierXML.ConfigXMLSe.NUM_SERIE & _
                     "&"

        Try
            strReponse = Internet.OpenUrl(strRequete)
            ' Only an exact "true" body counts; any other text, or an exception, gives False.
            If strReponse = "true" Then
                Return True
            Else
                Return False
            End If

        Catch Err As Exception
            Return False

        End Try

    End Function


    ''' <summary>
    ''' Fonction qui permet de rajouter un client dans le portefeuille d'un compte coface
    ''' </summary>
    Private Function CofaceRatingRequeteAjouterClientPortefeuille(ByVal strLoginCoface As String, ByVal strMDPCoface As String, ByVal strNumSCRL As String, Optional ByVal strNumEasy As String = "") As Boolean

        Dim ma_config As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "RalreRex.ini"))
        Dim strReponse As String = ""
        Dim strDateDuJour As String
        Dim strHeureMinutes As String
        Dim strRequete As String
        Dim strTexte As String
        Dim strURL As String
        Dim strProduit As String


        'récupération de l'URL dans le fichier INI
        strRequete = ""
        strURL = ma_config.LireINI("CofaceRating", "URL", "-1")

        'Cas soapei, ajout du paramétre produit
        strProduit = General.gstrProduitCofaceRating
        ' An INI Produit key overrides the global product value, whereas the retrieval function
        ' always sends its fixed code.
        If Not ma_config.LireINI("CofaceRating", "Produit", "-1") = "-1" Then
            strProduit = ma_config.LireINI("CofaceRating", "Produit", "-1")
        End If

        If strURL = "-1" Or strURL = "" Then
            strURL = General.gstrURLCofaceRating
        End If

        'récupération date jour
        strDateDuJour = Format(Now, "yyyyMMdd")

        'récupération heure minutes
        strHeureMinutes = Format(Now, "HHmm")

        ' Calls gestion_siren with the company number and supprsoc=oui. It is signed in the same
        ' way as the report request, with the password used exactly as the caller passes it.
        strRequete = strURL & "/sda/requetes/gestion_siren.asp?SOC=1&COS=" & strLoginCoface & "&COC=&J=" & strDateDuJour & "&H=" & strHeureMinutes & "&mnemo=" & strProduit & "&"
        strRequete = strRequete & "nscrl=" & strNumSCRL & "&"
        strRequete = strRequete & "supprsoc=oui&"

        'création du texte à crypter
        strTexte = "SOC=1&COS=" & strLoginCoface & "&COC=&J=" & strDateDuJour & "&H=" & strHeureMinutes & strMDPCoface & "ServeurSda"

        'cryptage au cryptage de coface
        strRequete = strRequete & "K=" & EncryptCoface(strTexte)

        'ouverture du connecteur web service
        Try
            strReponse = Internet.OpenUrl(strRequete)

            ' The response is parsed like a report, with external resolving turned off.
            Dim xmlSR As New System.IO.StringReader(strReponse)
            Dim xmlRdr As New System.Xml.XmlTextReader(xmlSR)
            xmlRdr.XmlResolver = Nothing
            Dim dtsRapportCoface As New DataSet
            dtsRapportCoface.ReadXml(xmlRdr)

            If Not dtsRapportCoface.Tables Is Nothing Then
                For Each dtbDonnees As DataTable In dtsRapportCoface.Tables
                    Select Case dtbDonnees.TableName
                        Case "REPONSE"
                            ' This answer carries C_RET rather than CS_RET, and "00" or "01" both
                            ' count as success. A response without a REPONSE table falls through
                            ' and returns the default False.
                            Dim strRetour As String = dtbDonnees.Rows(0).Item("C_RET").ToString
                            If strRetour = "00" OrElse strRetour = "01" Then
                                Return True
                            Else
                                Return False
                            End If
                        Case Else
                    End Select
                Next
            End If

            If Not xmlRdr Is Nothing Then
                xmlRdr.Close()
            End If

        Catch Err As Exception
            ' Any exception, a body that is not XML included, gives False.
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Récupérer tous les comptes coface et les mettres dans un dataview
    ''' </summary>
    Public Sub CofaceRatingRecupererListeComptesCoface()

        Dim dtrp06Comptes As DataTable
        Dim strRequete As String

        'requete de récupération des comptes coface
        strRequete = ""
        ' Joins each company row with its account, so the view exposes LOGIN, MDP and SOC_CODE to
        ' the lookups above.
        strRequete = "SELECT * FROM SOCIETE,COMPTE_COFACE WHERE COMPTE_COFACE.ID_COFACE=SOCIETE.ID_COFACE;"
        dtrp06Comptes = Nothing

        'récupération de la liste des comptes
        dtrp06Comptes = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        If Not dtrp06Comptes Is Nothing Then
            'vérification du nombre d'enregistrement. S'il n'y a pas d'enregistrement alors on n'affiche rien
            If dtrp06Comptes.Rows.Count = 0 Then
                ' An empty or failed query leaves the shared view at Nothing, and the functions
                ' that need an account then return without calling the service.
                DataViewRecupereeCompteCoface = Nothing
            Else
                DataViewRecupereeCompteCoface = New DataView(dtrp06Comptes)
                ' DataView.Find uses the sort column as its key, so Find calls on this view take a
                ' SOC_CODE value.
                DataViewRecupereeCompteCoface.Sort = "SOC_CODE"
            End If
        Else
            'si dtrp06Comptes=Nothing
            DataViewRecupereeCompteCoface = Nothing
        End If
    End Sub




    ''' <summary>
    ''' Fonction de recup de l'id corresondant au SIREN du TIRE
    ''' </summary>
    Private Function CofaceRatingRecupIDSocTire(ByVal strSIRENClient As String) As Integer

        Dim strRequete As String = ""
        Dim dtbClient As DataTable = Nothing
        Dim clsCofaceRatingInfosTireCoface As CofaceRatingInfosTireCoface = Nothing

        Dim ConnexionAccessTire As OleDbConnection = Nothing
        Dim dtsPtfw As New DataSet
        ' Stays -1 when no client is found or any step fails.
        Dim intIDSoc As Integer = -1

        'On défini le handle
        Dim connHandle As SqlClient.SqlConnection = Nothing
        ' When the SQL database list contains the module's database, the query runs on that SQL
        ' connection; otherwise it opens the local file database in the data folder.
        If BaseDeDonnees.glstBddSql IsNot Nothing AndAlso BaseDeDonnees.glstBddSql.Contains(BaseDeDonnees.SQLGetDbNameFromModule(BaseDeDonnees.ListeBDD.COFACERATING)) Then
            connHandle = DirectCast(BaseDeDonnees.RecupererObjConnBases(BaseDeDonnees.ListeBDD.COFACERATING, True, -1), SqlClient.SqlConnection)
        End If

        Try
            'Récupération des données du client
            strRequete = "SELECT * FROM CLIENT, SOCIETE_CLIENT WHERE " _
                                       & "CLIENT.CLI_SIREN='" & Replace(strSIRENClient, "'", "''") & "' AND " _
                                       & "CLIENT.ID_CLIENT=SOCIETE_CLIENT.ID_CLIENT;"

            Dim connectionStringTire As String = _
 "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";Data Source=" & IO.Path.Combine(BaseDeDonnees.gstrCheminDonnees, "SE_PtfW.accdb") & ";" & _
 "Mode=" & 3 & ";Persist Security Info=False"

            ' The inner Catch swallows every failure, leaving dtbClient at Nothing, so the result
            ' stays -1.
            Try
                If (connHandle Is Nothing) Then
                    ConnexionAccessTire = New OleDbConnection(connectionStringTire)

                    ConnexionAccessTire.Open()

                    Dim dtaClientOle As New OleDbDataAdapter(strRequete, ConnexionAccessTire)
                    dtaClientOle.Fill(dtsPtfw, "Client")
                Else
                    Dim dtaClientSql As New SqlClient.SqlDataAdapter(strRequete, connHandle)
                    dtaClientSql.Fill(dtsPtfw, "Client")
                End If
                dtbClient = dtsPtfw.Tables("Client")

            Catch ex As Exception

            Finally
                ' Only the OleDb connection opened here is closed; the SQL handle obtained from
                ' BaseDeDonnees is not closed in this function.
                If ConnexionAccessTire IsNot Nothing Then
                    ConnexionAccessTire.Close()
                End If
            End Try

            If (Not dtbClient Is Nothing) AndAlso (dtbClient.Rows.Count > 0) Then
                ' Takes SOC_CODE from the first row only, so a SIREN linked to several companies
                ' yields whichever row the query returns first.
                intIDSoc = dtbClient.Rows(0).Item("SOC_CODE")
            End If

        Catch Ex As Exception

        Finally

        End Try

        Return intIDSoc

    End Function

End Module

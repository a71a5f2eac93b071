' Keeps the local client ratings in step with a remote rating service over HTTP.
' CofaceRatingRecupDeltaEtMAJ loads the clients of the given companies and asks the service's
' LecSocBAL request for companies changed since a date. It then runs a single-client
' synchronisation for each returned SIREN that matches a loaded client, and CofaceRatingSupprBAL
' sends the matching SuppSocBAL request. CofaceRatingSynchroGlobalRemplaceBAL instead walks every
' local client and re-queries any whose rating is not dated today. Both request builders read the
' URL and product code from bpeuro.ini with global fallbacks, sign the query with a key built from
' the login, the password and the current date and time, and treat a REPONSE code other than "00"
' as failure; progress and cancellation go through the main form's background worker.
Imports System.Data
Imports System.Data.OleDb
Imports System.IO
Imports System.Windows.Forms
Imports System.Xml
Imports Microsoft.Win32.TaskScheduler
Imports DevExpress.Utils
Imports System.Security
Imports TurboDLL
Imports System.Data.SqlClient
Imports ClassImpression
Imports DevExpress.XtraPrinting
Imports ADODB

Partial Module CofaceRating1


    '--------------------------------------------------------------------------------------
    '-- BAL 
    '--------------------------------------------------------------------------------------
    '
    ' Récupère toutes les infos sur les soc-client qui sont modifiés depuis le date derniere MAJ 
    Private Function CofaceRatingRecupDeltaEtMAJ(ByVal strLoginCoface As String,
                                                ByVal strMDPCoface As String,
                                                ByVal strDateDebutDelta As String,
                                                ByVal strListeIDSociete As String) As Boolean
        ' Returns True only when the client load, the HTTP call and every single-client
        ' synchronisation succeed. A failing synchronisation does not stop the loop but turns the
        ' result to False, while any exception, a non-"00" answer or a cancellation returns False
        ' at once through Terminaison.
        Dim iniFile As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))
        Dim strDateActuelle, strHeureActuelle, strPassWord As String
        Dim strUrl As String = ""
        Dim blnRetour, blnChangementSociete As Boolean
        'L'adresse  http qui va aller chercher les données au serveur pour la BAL 
        Dim strAdresseHttp As String
        Dim strProduit As String
        Dim tblRatingTotales As DataTable
        Dim dacgp As OleDbDataAdapter
        Dim dacgpSql As SqlDataAdapter
        Dim cnxMain As OleDbConnection
        Dim ds, dS1 As DataSet
        Dim dt, dtSirenClientTotaux As DataTable
        Dim dv As DataView
        Dim intIndexLigneTrouve As Integer
        Dim drw As DataRow
        Dim strRequeteTot, strMdb, strtable As String
        ' The "-1" default marks a missing key: a missing or empty URL falls back to
        ' General.gstrURLCofaceRating further down, and a missing product keeps
        ' General.gstrProduitCofaceRating.
        strAdresseHttp = iniFile.LireINI("CofaceRating", "URL", "-1")
        strUrl = ""
        strProduit = General.gstrProduitCofaceRating
        If iniFile.LireINI("CofaceRating", "Produit", "-1") <> "-1" Then
            strProduit = iniFile.LireINI("CofaceRating", "Produit", "-1")
        End If
        strDateActuelle = ""
        strHeureActuelle = ""
        strPassWord = ""
        strtable = ""
        strRequeteTot = ""
        cnxMain = Nothing
        ds = New DataSet
        dt = Nothing
        dv = Nothing
        intIndexLigneTrouve = -1

        ' strListeIDSociete is appended straight after SOC_CODE, so it must carry its own
        ' comparison, for example "IN (3,5)" or "= 3"; the join yields one row per client and
        ' company pair.
        blnChangementSociete = False
        '
        strRequeteTot = "SELECT * FROM CLIENT, SOCIETE_CLIENT WHERE CLIENT.ID_CLIENT=SOCIETE_CLIENT.ID_CLIENT AND SOC_CODE " & strListeIDSociete & ";"
            strMdb = "SE_PtfW.accdb"

        Dim sCnx As String = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass &
        ";Data Source=" & Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, strMdb) &
        ";Mode=" & ConnectModeEnum.adModeReadWrite &
        ";Persist Security Info=False"

        ' When the COFACERATING database is listed in glstBddSql, the SQL Server connection from
        ' RecupererObjConnBases is used and SE_PtfW.accdb is not opened; otherwise sCnx opens that
        ' Access file through OLE DB.
        Dim objConnBddSql As SqlConnection = Nothing
        'Test pour voir sur utilise la connexion de la BDDSQL ou les connexions directes
        If TurboDLL.BaseDeDonnees.glstBddSql IsNot Nothing AndAlso TurboDLL.BaseDeDonnees.glstBddSql.Contains(BaseDeDonnees.SQLGetDbNameFromModule(BaseDeDonnees.ListeBDD.COFACERATING)) Then
            objConnBddSql = BaseDeDonnees.RecupererObjConnBases(BaseDeDonnees.ListeBDD.COFACERATING, True, -1)
        End If


        Try
            If objConnBddSql Is Nothing Then
            cnxMain = New OleDbConnection(sCnx)
            cnxMain.Open()
            'Lecture de la table
            dacgp = New OleDbDataAdapter(strRequeteTot, cnxMain)

            dacgp.Fill(ds, "Client")
            Else
                dacgpSql = New SqlDataAdapter(strRequeteTot, objConnBddSql)

                dacgpSql.Fill(ds, "Client")
            End If
            tblRatingTotales = ds.Tables("Client")
            dv = New DataView(tblRatingTotales)
            ' Sorting on CLI_SIREN is what lets dv.Find below search by SIREN; Find returns a row
            ' index or -1. A SIREN shared by several companies gives several rows, but only its
            ' presence is tested.
            dv.Sort = "CLI_SIREN"

        Catch ex As Exception
            blnRetour = False
            ' Terminaison returns blnRetour, set to False just above.
            GoTo Terminaison
        Finally
            ' Finally closes only cnxMain; the SQL connection is left as RecupererObjConnBases
            ' returned it.
            If cnxMain IsNot Nothing Then
                cnxMain.Close()
            End If
        End Try

        '--On recupere la page web de la BAL 
        'C'est pour recuperer les soc-client qui sont modifiés depuis le date-derniere voulu.
        If tblRatingTotales Is Nothing Then 'Si jamais la table rating est vide et qu'il y a rien dedans 
            Return False
        End If
        If strAdresseHttp = "-1" Or strAdresseHttp = "" Then
            strAdresseHttp = General.gstrURLCofaceRating
        End If
        strDateActuelle = Format(Now, "yyyyMMdd")
        strHeureActuelle = Format(Now, "HHmm")
        ' SOC=1 and an empty COC are sent on every call, J is the date as yyyyMMdd and H the time
        ' as HHmm, for example H=1405 at 14:05.
        strUrl = strAdresseHttp & "/sda/requetes/LecSocBAL.asp?SOC=1&COS=" & strLoginCoface & "&COC=&J=" & strDateActuelle & "&H=" & strHeureActuelle & "&mnemo=" & strProduit & "&" 'On commence par cela 
        ' Without a start date no dlecbal parameter is sent.
        If strDateDebutDelta <> "" Then
            strUrl = strUrl & "dlecbal=" & strDateDebutDelta & "&"
        End If

        '-----------------------------------------------------------------------
        '-- Construction de la phrase clef pour se connecter à la BAL Coface Rating
        '-----------------------------------------------------------------------
        strPassWord = "SOC=1&COS=" & strLoginCoface & "&COC=&J=" & strDateActuelle & "&H=" & strHeureActuelle & strMDPCoface & "ServeurSda"
        ' The key is EncryptCoface applied to the same SOC, COS, COC, J and H values followed by
        ' the password and the fixed text "ServeurSda", so it is tied to the J and H written into
        ' this URL; K is appended as the last parameter.
        strUrl = strUrl & "K=" & EncryptCoface(strPassWord)

        Dim strXMLRetournes, strSirenSocieteClient As String

        Try
            ' Any failure in the HTTP call or in parsing the XML lands in the Catch and returns
            ' False.
            strXMLRetournes = Internet.OpenUrl(strUrl)

            Dim sr As New StringReader(strXMLRetournes)
            Dim tr As New XmlTextReader(sr)
            ' With XmlResolver set to Nothing the reader does not fetch external resources named
            ' in the response, such as a DTD.
            tr.XmlResolver = Nothing
            Dim ds2 As New DataSet

            ds2.ReadXml(tr)

            If ds2.Tables IsNot Nothing Then
                For Each dtConst As DataTable In ds2.Tables
                    Select Case dtConst.TableName
                        Case "REPONSE"
                            ' Only the first REPONSE row is read; any CS_RET other than "00" ends
                            ' the function with False.
                            Select Case dtConst.Rows(0).Item("CS_RET").ToString
                                Case "00"
                                Case Else
                                    'erreur 
                                    blnRetour = False
                                    GoTo Terminaison

                    End Select
                        Case "CS_SOCIETE"
                            ' The bar runs from 0 to Rows.Count - 1 in steps of 1; progress code 2
                            ' hands these settings to the form and code 1 below advances it once
                            ' per row. Example: 5 returned companies give Max 4 and five steps.
                            clsDonneesUtilisateurCofaceRating.ProgressBarModifierStep = 1
                            clsDonneesUtilisateurCofaceRating.ProgressBarModifierMin = 0
                            clsDonneesUtilisateurCofaceRating.ProgressBarModifierMax = dtConst.Rows.Count - 1
                            General.gfrmMainForm.bgwCofaceRatingSychroGlobale.ReportProgress(2, clsDonneesUtilisateurCofaceRating)


                            For Each drw In dtConst.Rows 'On parcourt le fichier XML
                                ' Cancellation is checked before each row and ends the whole
                                ' function with False.
                                If General.gfrmMainForm.bgwCofaceRatingSychroGlobale.CancellationPending() Then
                                    blnRetour = False
                                    GoTo Terminaison
                                End If

                                ' The SIREN is trimmed for the lookup, so a padded CS_SIREN still
                                ' matches; companies returned by the service that are not among
                                ' the loaded clients are passed over.
                                intIndexLigneTrouve = dv.Find(Trim(drw("CS_SIREN"))) 'On recupere la ligne dans la TableBDD_Client avec ce SIREN-client
                                If intIndexLigneTrouve <> -1 Then
                                    ' mstrSirenClient is a module field set just before
                                    ' CofaceRatingSynchroUnitaire(True), which takes no SIREN
                                    ' argument; it receives the untrimmed value.
                                    mstrSirenClient = drw("CS_SIREN")
                                    ' A failed synchronisation only sets the flag; the loop
                                    ' carries on with the remaining rows.
                                    If Not CofaceRatingSynchroUnitaire(True) Then
                                        blnChangementSociete = True
                                    End If
                                    Dim blablabla As String = " Le client : " & mstrSirenClient & " a été modifié par la BAL cofacerating."
                                    ' The log line is written for every matched client, whether
                                    ' its synchronisation succeeded or not.
                                    Ecrit_Log_BAL(blablabla)
                                End If

                                General.gfrmMainForm.bgwCofaceRatingSychroGlobale.ReportProgress(1, clsDonneesUtilisateurCofaceRating)
                            Next
                    End Select
                Next dtConst
            End If
            If tr IsNot Nothing Then
                tr.Close()
            End If

        Catch ex As Exception

            blnRetour = False
            GoTo Terminaison
        End Try
        ' The flag turns one or more failed synchronisations into a False result even though all
        ' rows were processed.
        If Not blnChangementSociete Then
        Return True
        Else 'Si un ou plusieurs clients n'ont pas pu être synchronisés
        Return False
        End If
Terminaison:
        Return blnRetour

    End Function
    '


    Private Function CofaceRatingSupprBAL(strLoginCoface As String, strMDPCoface As String) As Boolean
        ' Sends the SuppSocBAL request with the same parameters and key as
        ' CofaceRatingRecupDeltaEtMAJ, without dlecbal, and reads only the REPONSE status. A reply
        ' with no REPONSE table therefore counts as success; any exception returns False.
        Dim iniFile As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))
        Dim strDateActuelle, strHeureActuelle, strPassWord As String
        Dim strUrl As String = ""
        Dim strAdresseHttp As String
        Dim strProduit As String
        Dim blnRetour As Boolean
        strAdresseHttp = iniFile.LireINI("CofaceRating", "URL", "-1")
        strUrl = ""
        strProduit = General.gstrProduitCofaceRating
        If iniFile.LireINI("CofaceRating", "Produit", "-1") <> "-1" Then
            strProduit = iniFile.LireINI("CofaceRating", "Produit", "-1")
        End If


        If strAdresseHttp = "-1" Or strAdresseHttp = "" Then
            strAdresseHttp = General.gstrURLCofaceRating
        End If

        strDateActuelle = Format(Now, "yyyyMMdd")
        strHeureActuelle = Format(Now, "HHmm")
        strUrl = strAdresseHttp & "/sda/requetes/SuppSocBAL.asp?SOC=1&COS=" & strLoginCoface & "&COC=&J=" & strDateActuelle & "&H=" & strHeureActuelle & "&mnemo=" & strProduit & "&"

        '------------------------------------------------
        ' Construction de la phrase clée
        '------------------------------------------------
        strPassWord = "SOC=1&COS=" & strLoginCoface & "&COC=&J=" & strDateActuelle & "&H=" & strHeureActuelle & strMDPCoface & "ServeurSda"
        strUrl = strUrl & "K=" & EncryptCoface(strPassWord)

        Dim dsRequetes As DataSet
        Dim strXMLRetournes As String
        Try
            strXMLRetournes = Internet.OpenUrl(strUrl)

            Dim sr As New StringReader(strXMLRetournes)
            Dim tr As New XmlTextReader(sr)
            tr.XmlResolver = Nothing
            dsRequetes = New DataSet

            dsRequetes.ReadXml(tr)

            If dsRequetes.Tables IsNot Nothing Then
                For Each dtConst As DataTable In dsRequetes.Tables
                    Select Case dtConst.TableName
                        Case "REPONSE"
                            ' A non-"00" code jumps to Terminaison with blnRetour set to False.
                            Select Case dtConst.Rows(0).Item("CS_RET").ToString
                                Case "00"
                                Case Else
                                    'erreur 
                                    blnRetour = False
                                    GoTo Terminaison

                            End Select

                    End Select

                Next dtConst
            End If

            If tr IsNot Nothing Then
                tr.Close()
            End If

        Catch ex As Exception
            Return False
        End Try

        ' Return True sits before Terminaison, so it is reached only when no error code jumped
        ' past it.
        Return True
Terminaison:
        Return blnRetour

    End Function
    Private Sub CofaceRatingSynchroGlobalRemplaceBAL()
        ' Refreshes every local client's rating one by one rather than from a delta. It loads the
        ' RATING rows indexed by SIREN and all client and company rows, then, for each non-empty
        ' SIREN whose rating is not dated today, calls CofaceRatingRequeteEtRecupDonneesFichierXML
        ' and stores a trouble-free result with CofaceRatingADDouMAJClient. Load errors are
        ' swallowed, and a cancellation simply leaves the sub.
        Dim myCnxMain As OleDbConnection = Nothing
        Dim pds As New DataSet
        Dim strMdb As String = "" '
        Dim strtable As String = ""
        Dim strSqlSup As String = ""
        Dim cleTrouvee As Object
        Dim dtSocieteTotale As DataTable = Nothing
        Dim drwSocieteBalAJour As DataRow = Nothing
        Dim CofaceRatingInfosTireCofaceBAL As CofaceRatingInfosTireCoface = Nothing
        Dim strSireBAL As String = ""
        Dim strReqSelectRatingTotales As String = ""
        Dim tblRatingTotales, tblClientTotaux As DataTable 'La table ou on va chercher les sirens a verifier
        Dim dataV As DataView 'le moteur de recherche pour la table 
        Dim indexLigneTrouve As Integer = -1
        Dim dateMaxBdd As Date = Nothing
        Dim requeteDelta As String = ""
        ' Status text and blinking are pushed with progress code -1 before any database work
        ' starts.
        clsDonneesUtilisateurCofaceRating.TextStatusBar = "Mise à jour.."
        clsDonneesUtilisateurCofaceRating.FaireClignoterTextStatusBar = True
        General.gfrmMainForm.bgwCofaceRatingSychroGlobale.ReportProgress(-1, clsDonneesUtilisateurCofaceRating)

        '-----------------------------------------------------------------------
        '-- On cherche les données en ce qui concerne les rating
        '------------------------------------------------------------------------
        strReqSelectRatingTotales = "SELECT * FROM RATING;"

        ' In the SQL case both queries below go through this one connection; otherwise each reads
        ' its own Access file, SE_cofacerating.accdb then SE_PtfW.accdb.
        Dim objConnBddSql As SqlConnection = Nothing
        'Test pour voir sur utilise la connexion de la BDDSQL ou les connexions directes
        If TurboDLL.BaseDeDonnees.glstBddSql IsNot Nothing AndAlso TurboDLL.BaseDeDonnees.glstBddSql.Contains(BaseDeDonnees.SQLGetDbNameFromModule(BaseDeDonnees.ListeBDD.COFACERATING)) Then
            objConnBddSql = BaseDeDonnees.RecupererObjConnBases(BaseDeDonnees.ListeBDD.COFACERATING, True, -1)
        End If

        strMdb = "SE_cofacerating.accdb"
        Dim strCnx As String = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass &
        ";Data Source=" & IO.Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, strMdb) &
        ";Mode=" & ConnectModeEnum.adModeReadWrite &
        ";Persist Security Info=False"

        Try
            If objConnBddSql Is Nothing Then
            myCnxMain = New OleDbConnection(strCnx)
            myCnxMain.Open()
                'Lecture de la table
            Dim dac As New OleDbDataAdapter(strReqSelectRatingTotales, myCnxMain)
            dac.Fill(pds, "Coface")
            Else
                Dim dac As New SqlDataAdapter(strReqSelectRatingTotales, objConnBddSql)
                dac.Fill(pds, "Coface")
            End If
            tblRatingTotales = pds.Tables("Coface")
            dataV = New DataView(tblRatingTotales)
            ' Sorting on CLI_SIREN lets dataV.Find look up a client's RATING row by SIREN in the
            ' loop.
            If tblRatingTotales IsNot Nothing Then
                dataV.Sort = "CLI_SIREN"
            End If

        Catch ex As Exception
        Finally
            If myCnxMain IsNot Nothing Then
                myCnxMain.Close()
            End If

        End Try


        '--------------------------------------------------------------------------
        '-- On cherche ici à savoir les différents Sirens clients qui sont présent 
        '-- dans SE. On va donc pouvoir recuperer toutes les données du serveur de 
        '-- Coface
        '-----------------------------------------------------------------------

        strSqlSup = "SELECT * FROM CLIENT, SOCIETE_CLIENT WHERE CLIENT.ID_CLIENT=SOCIETE_CLIENT.ID_CLIENT;"
        strMdb = "SE_PtfW.accdb"
        strCnx = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass &
 ";Data Source=" & IO.Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, strMdb) &
 ";Mode=" & ConnectModeEnum.adModeReadWrite &
 ";Persist Security Info=False"

        Try
            If objConnBddSql Is Nothing Then
                ' myCnxMain is reused for the second file; the first connection was already closed
                ' in the previous Finally.
                myCnxMain = New OleDbConnection(strCnx)
                myCnxMain.Open()
                Dim dac As New OleDbDataAdapter(strSqlSup, myCnxMain)
                dac.Fill(pds, "Client")
            Else
                Dim dac As New SqlDataAdapter(strSqlSup, objConnBddSql)
                dac.Fill(pds, "Client")
            End If
            tblClientTotaux = pds.Tables("Client")

        Catch ex As Exception

        Finally
            If myCnxMain IsNot Nothing Then
                myCnxMain.Close()
            End If

        End Try
        '---------------------------------------------------------------------------
        '--On parcourt ici les différents SIRENS clients d'SE pour mettre à jour 
        '-- leur rating. 
        '---------------------------------------------------------------------------
        If tblClientTotaux IsNot Nothing Then

            clsDonneesUtilisateurCofaceRating.ProgressBarModifierStep = 1
            clsDonneesUtilisateurCofaceRating.ProgressBarModifierMin = 0
            ' The bar is sized on all client and company rows, including those skipped later
            ' because their SIREN is empty or already rated today.
            clsDonneesUtilisateurCofaceRating.ProgressBarModifierMax = tblClientTotaux.Rows.Count - 1
            General.gfrmMainForm.bgwCofaceRatingSychroGlobale.ReportProgress(2, clsDonneesUtilisateurCofaceRating)
            '-- Toutes les valeurs clients sont ici parcourues et forcément on
            '-- récupère de la base tous les ratings cofaceRating qui sont valides.
            For Each drwSocieteBalAJour In tblClientTotaux.Rows
                ' Cancellation leaves the sub at once, before the next client is queried.
                If General.gfrmMainForm.bgwCofaceRatingSychroGlobale.CancellationPending() Then
                    Exit Sub
                End If
                ' La barre de progression se met ici a jour , 
                General.gfrmMainForm.bgwCofaceRatingSychroGlobale.ReportProgress(1, clsDonneesUtilisateurCofaceRating)


                ' If the RATING load failed and dataV was never built, every client counts as not
                ' found and is queried again.
                If dataV IsNot Nothing AndAlso dataV.Table IsNot Nothing Then
                    indexLigneTrouve = dataV.Find(drwSocieteBalAJour.Item("CLI_SIREN"))
                Else
                    indexLigneTrouve = -1
                End If


                Dim dateActuelle As Date
                ' DateSerial gives today at midnight, so DATE_RATING matches only when its stored
                ' value has no time part. Example: a rating dated today at 00:00 is skipped, while
                ' one dated yesterday or today at 10:30 is fetched again.
                dateActuelle = DateSerial(Now.Year, Now.Month, Now.Day)
                If Trim(drwSocieteBalAJour("CLI_SIREN").ToString()) <> "" Then
                    ' The DATE_RATING values come from the RATING rows loaded at the start of this
                    ' sub; nothing here reloads them during the loop.
                    If indexLigneTrouve <> -1 AndAlso dataV.Item(indexLigneTrouve).Item("DATE_RATING") IsNot System.DBNull.Value AndAlso dataV.Item(indexLigneTrouve).Item("DATE_RATING") IsNot Nothing AndAlso CType(dataV.Item(indexLigneTrouve).Item("DATE_RATING"), Date) = dateActuelle Then 'Donc si c'est a jour, pas la peine de verifier ! Du moins par les valeurs api.
                        Continue For
                    End If
                    ' SOC_CODE must convert to Integer; the second and fourth arguments are passed
                    ' as empty strings.
                    CofaceRatingInfosTireCofaceBAL = CofaceRatingRequeteEtRecupDonneesFichierXML(CInt(drwSocieteBalAJour("SOC_CODE")), "", drwSocieteBalAJour("CLI_SIREN"), "")

                    ' Only a Probleme of "0" leads to a write; with any other value this sub
                    ' stores nothing for the client.
                    If CofaceRatingInfosTireCofaceBAL.Probleme = "0" Then
                        '----------------------------------------------------------------------
                        ' Si le client était absent dans la BDD CofaceRating , on l'ajoute 
                        '   si il existe dans la BDD CofaceRating, on le met à jour.
                        '----------------------------------------------------------------------
                        CofaceRatingADDouMAJClient(CofaceRatingInfosTireCofaceBAL)
                    End If
                End If
            Next drwSocieteBalAJour

        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the fixed URL answers with exactly the text "true"; any other body,
    ''' or any exception, gives False.
    ''' </summary>
    Private Function CofaceRatingBALFonctionne() As Boolean
        Dim dsRequetes As DataSet
        Dim strXMLRetournes As String = "false"
        Dim strUrl As String
        strUrl = "https://portail.example/se2/activerbalcoface.php"
        dsRequetes = New DataSet
        Try
            strXMLRetournes = Internet.OpenUrl(strUrl)
            If strXMLRetournes = "true" Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

End Module

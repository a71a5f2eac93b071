' Shows the EBICS identifiers of one profile and a grid of diagnostic operations that can be run
' for it. The constructor stores the partner, user and host IDs, URL, profile name and server and
' profile keys given by the caller. These fields, not the focused grid row, drive the grid's row
' button. On load, RemplirGrille fills DataTableGrille with a fixed list of operations, each
' tagged with an EBICS order type. Pressing a row's button either previews the initialisation
' letters (order type "-") or starts the external program whose path is in the ETEBAC key of
' bpeuro.ini, passing the order type and connection settings on its command line. The suspend
' handler takes the same route with order type SPR, using the focused row, and then refills the
' grid.
Option Strict Off
Option Explicit On
Imports DevExpress.XtraEditors
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.GestionDesFichiersIni


Public Class FormDiagnosticEBICS
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Connection identifiers received by the constructor; they are shown in the labels and reused
    ''' by the row-button handler to build the external program's command line.
    ''' </summary>
    Private _strPartnerID As String
    Private _strUserID As String
    Private _strHostID As String
    Private _strURL As String
    ''' <summary>
    ''' Display name of the profile; the row-button handler sends "Transport (Tous utilisateurs)" as
    ''' "_DEFAULT_" and any other name unchanged.
    ''' </summary>
    Private _strProfil As String
    ''' <summary>
    ''' Server and profile keys from the caller; the row-button handler finds its profile row by
    ''' these two values, whatever row has focus in the grid.
    ''' </summary>
    Private _intIDServeur As Integer
    Private _intIDProfil As Integer
    ''' <summary>
    ''' True from construction until the Load handler has filled both the grid and the combos.
    ''' </summary>
    Private _blnLoadEnCours As Boolean = True

    ''' <summary>
    ''' The argument order differs from the field order: the profile name comes before the URL, and
    ''' the profile ID before the server ID, so callers must pass them in this exact sequence.
    ''' </summary>
    Public Sub New(ByVal strPartnerID As String, ByVal strUserID As String, ByVal strHostID As String, ByVal strProfil As String, ByVal strURL As String, ByVal intIDProfil As Integer, ByVal intIDServeur As Integer)

        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        'Initialiser les visuels 
        Me.Icon = General.IconeSuiteEntreprise
        Me.Logo.Image = General.LogoSuiteEntreprise
        Me.LogoGroupeBP.Image = General.LogoBandeau
        ' Visibility follows the global flag in TurboDLL.General; the logo is still resized to
        ' 132x50 and stretched even when hidden.
        If TurboDLL.General.gblnAfficherLogoTurbo = True Then
            Me.imgLogoTurbo.Visible = True
        Else
            Me.imgLogoTurbo.Visible = False
        End If
        Me.imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        Me.imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        Me.imgLogoTurbo.Image = General.LogoTurbo

        'Rechercher tous les contrôles de la form et leur prop tag (nom table)
        'au besoin traduire
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

        ' Fields and labels are set after InitializeComponent and after the translation pass, so
        ' the labels exist and their designer text is already final.
        _strPartnerID = strPartnerID
        _strUserID = strUserID
        _strHostID = strHostID
        _strURL = strURL
        _strProfil = strProfil
        _intIDProfil = intIDProfil
        _intIDServeur = intIDServeur
        Me.lblHostID.Text = _strHostID
        Me.lblUserID.Text = _strUserID
        Me.lblPartnerID.Text = _strPartnerID
        Me.lblURL.Text = _strURL
        ' The profile name is appended to the label's existing text with a single space between
        ' them, not substituted for it.
        Me.lblProfil.Text = Me.lblProfil.Text & " " & _strProfil
    End Sub

    ''' <summary>
    ''' The grid is filled first and then the combos; the loading flag is cleared only once both
    ''' have run.
    ''' </summary>
    Private Sub FormDiagnosticEBICS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'chargement de la grille
        RemplirGrille()
        RemplirCombos()
        _blnLoadEnCours = False
    End Sub



    ''' <summary>
    ''' Reads every server that has a matching SERV_EBICS row, ordered by server name, and wraps
    ''' each one as a ServeurEBICS name/ID pair.
    ''' </summary>
    Private Sub RemplirCombos()
        ' Remplissage des liste des serveurs en cours
        Dim gFichierIni As TurboDLL.GestionDesFichiersIni.GestionFichierIni
        Dim strSql As String
        Dim DATA_serveur As DataTable
        Dim rowServeur As DataRow
        Dim dblListeVersements As ServeurEBICS

        ' Recherche des serveurs
        strSql = ""
        strSql = "SELECT * " & _
                 "FROM SERVEUR,SERV_EBICS " & _
                 "WHERE SERVEUR.ID_SERVEUR=SERV_EBICS.ID_SERVEUR " & _
                 "ORDER BY NOM_SERVEUR;"

        ' A Nothing result is treated as no data, and the loop below is skipped.
        DATA_serveur = RecupererDonneesBase(strSql, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' Transfert des données
        If Not DATA_serveur Is Nothing Then
            dblListeVersements = New ServeurEBICS("TOUS", -1)
            For Each rowServeur In DATA_serveur.Rows
                ' The key is read by its table-qualified name because both joined tables have an
                ' ID_SERVEUR column.
                dblListeVersements = New ServeurEBICS(CStr(rowServeur("NOM_SERVEUR")), CInt(rowServeur("SERVEUR.ID_SERVEUR")))
            Next
        End If

        ' bouton diagnostic: on lit dans le fichier .ini si la version source du diagnostic (routine) est souhaitée
        gFichierIni = New TurboDLL.GestionDesFichiersIni.GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))
        If gFichierIni.LireINI("GENERAL", "DIAGNOSTIC", "-1") = "TRUE" Then
        End If

    End Sub

    ''' <summary>
    ''' Queries all EBICS profiles with their servers, then rebuilds DataTableGrille as a fixed list
    ''' of seven operations. Each row carries a translated label, an empty LANCER cell, the order
    ''' type sent when its button is pressed and a preset RESULTAT text.
    ''' </summary>
    Private Sub RemplirGrille()

        Dim intNumeroProfil As Integer = 0
        Dim intNumeroServeur As Integer = 0
        Dim strSelect, strSql As String
        Dim rowServeur, nouvelleLigne As DataRow

        ' Recherche des profils
        strSql = ""
        ' The left joins keep profiles whose server has no SERVEUR or SERV_EBICS row; the columns
        ' from those tables then come back as DBNull.
        strSql = "SELECT *  " & _
                 "FROM ((  SERV_EBICS_PROFIL " & _
                 "left join  SERVEUR on SERV_EBICS_PROFIL.ID_SERVEUR=SERVEUR.ID_SERVEUR) " & _
                 "left join  SERV_EBICS on SERV_EBICS.ID_SERVEUR=SERVEUR.ID_SERVEUR)  " & _
                 "ORDER BY NOM_SERVEUR;"

        ' DataTableRecuperee is a form-level table that the row-button handler also replaces, so
        ' its contents belong to whichever method ran last.
        DataTableRecuperee = RecupererDonneesBase(strSql, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' The grid is rebuilt only when the query returned a table; on Nothing the previous grid
        ' rows stay as they were.
        If Not DataTableRecuperee Is Nothing Then
            ' BeginLoadData suspends notifications, index upkeep and constraints until
            ' EndLoadData. Clear makes repeated calls, such as the refresh after a suspension,
            ' replace the rows instead of appending duplicates.
            DataTableGrille.BeginLoadData()
            DataTableGrille.Clear()
            Dim ColumnIdGrille As New DataColumn
            Dim dtStatut As New DataTable
            Dim val As Boolean
            nouvelleLigne = DataTableGrille.NewRow
            nouvelleLigne.Item("OPERATION") = TurboDLL.General.Traduire("Récupération de la version du serveur EBICS")
            nouvelleLigne.Item("LANCER") = ""
            ' ORDERTYPE becomes the ordertype= value on the external program's command line; HEV
            ' asks the server which EBICS versions it supports.
            nouvelleLigne.Item("ORDERTYPE") = "HEV"
            nouvelleLigne.Item("RESULTAT") = "OK"
            DataTableGrille.Rows.Add(nouvelleLigne)

            nouvelleLigne = DataTableGrille.NewRow
            nouvelleLigne.Item("OPERATION") = TurboDLL.General.Traduire("Envoi du certificat de signature A005")
            nouvelleLigne.Item("LANCER") = ""
            ' INI sends the signature key and HIA the authentication and encryption keys, the two
            ' initialisation orders of EBICS.
            nouvelleLigne.Item("ORDERTYPE") = "INI"
            nouvelleLigne.Item("RESULTAT") = "OK"
            DataTableGrille.Rows.Add(nouvelleLigne)

            nouvelleLigne = DataTableGrille.NewRow
            nouvelleLigne.Item("OPERATION") = TurboDLL.General.Traduire("Envoi des certificats d'authentification X002 et d'encryption E002")
            nouvelleLigne.Item("LANCER") = ""
            nouvelleLigne.Item("ORDERTYPE") = "HIA"
            nouvelleLigne.Item("RESULTAT") = "OK"
            DataTableGrille.Rows.Add(nouvelleLigne)

            nouvelleLigne = DataTableGrille.NewRow
            nouvelleLigne.Item("OPERATION") = TurboDLL.General.Traduire("Édition des lettres d'initialisation")
            nouvelleLigne.Item("LANCER") = ""
            ' "-" is not an EBICS order type: the row-button handler takes it as the signal to
            ' print the initialisation letters locally instead of launching the external program.
            nouvelleLigne.Item("ORDERTYPE") = "-"
            nouvelleLigne.Item("RESULTAT") = "Erreur ..."
            DataTableGrille.Rows.Add(nouvelleLigne)

            nouvelleLigne = DataTableGrille.NewRow
            nouvelleLigne.Item("OPERATION") = TurboDLL.General.Traduire("Récupération des certificats du serveur")
            nouvelleLigne.Item("LANCER") = ""
            ' HPB downloads the bank's public keys.
            nouvelleLigne.Item("ORDERTYPE") = "HPB"
            nouvelleLigne.Item("RESULTAT") = "Erreur ..."
            DataTableGrille.Rows.Add(nouvelleLigne)

            nouvelleLigne = DataTableGrille.NewRow
            nouvelleLigne.Item("OPERATION") = TurboDLL.General.Traduire("Récupération des états des UserID")
            nouvelleLigne.Item("LANCER") = ""
            ' HTD returns the customer and user data held by the bank.
            nouvelleLigne.Item("ORDERTYPE") = "HTD"
            nouvelleLigne.Item("RESULTAT") = "OK"
            DataTableGrille.Rows.Add(nouvelleLigne)

            nouvelleLigne = DataTableGrille.NewRow
            nouvelleLigne.Item("OPERATION") = TurboDLL.General.Traduire("Récupération de la log Utilisateur")
            nouvelleLigne.Item("LANCER") = ""
            ' PTK retrieves the customer protocol log.
            nouvelleLigne.Item("ORDERTYPE") = "PTK"
            nouvelleLigne.Item("RESULTAT") = "Erreur ..."
            DataTableGrille.Rows.Add(nouvelleLigne)

            DataTableGrille.EndLoadData()

            If DataTableGrille.Rows.Count = 0 Then
            Else
            End If

        End If

    End Sub

    Private Sub btnDiagnostic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Lancement du diagnostic
        DevExpress.XtraEditors.XtraMessageBox.Show("Diagnostic en cours de réalisation", "Diagnostic...", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Needs a focused grid row; alert 11172 is shown both when the grid is empty and when no row
    ''' has focus. With a row, it creates FormServeur in edit mode (neither read-only nor new) and
    ''' puts a blank row of its profile table into the shared gRow.
    ''' </summary>
    Private Sub btnRenouveler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim intIDServeur As Integer
        Dim fServeur As FormServeur
        Dim blnReadOnly, blnNouveau As Boolean
        Dim intID As Integer

        If GridViewProfil.RowCount > 0 Then
            If Not IsNothing(GridViewProfil.GetFocusedDataRow) Then
                intIDServeur = CInt(GridViewProfil.GetFocusedRowCellValue("ID_SERVEUR"))
                intID = CInt(GridViewProfil.GetFocusedRowCellValue("ID_PROFIL"))
                blnReadOnly = False
                blnNouveau = False
                fServeur = New FormServeur(blnReadOnly, blnNouveau)
                'Initialiser la ligne à charger
                gRow = fServeur.DataTableServEbicsProfil.NewRow

                gDataTable = Nothing
            Else
                AlerteAfficherMessage(11172, "", "", "")
            End If
        Else
            AlerteAfficherMessage(11172, "", "", "")
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then sends order type SPR for the selected profile through the
    ''' external program and refreshes the grid. Here, unlike in the row-button handler, the server
    ''' ID and profile name come from the focused grid row.
    ''' </summary>
    Private Sub btnSuspendre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim MyDialogResult As System.Windows.Forms.DialogResult = System.Windows.Forms.DialogResult.None
        MyDialogResult = DevExpress.XtraEditors.XtraMessageBox.Show("Voulez-vous suspendre le certificat sélectionné ?", "Suspension du certificat...", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
        If MyDialogResult = System.Windows.Forms.DialogResult.Yes Then
            If GridViewProfil.RowCount > 0 Then
                If Not IsNothing(GridViewProfil.GetFocusedDataRow) Then
                    Dim intIDServeur As Integer = CInt(GridViewProfil.GetFocusedRowCellValue("ID_SERVEUR"))
                    Dim intID As Integer = CInt(GridViewProfil.GetFocusedRowCellValue("ID_PROFIL"))
                    ' Lancement du processus des transmissions
                    Dim gFichierIni As TurboDLL.GestionDesFichiersIni.GestionFichierIni = New TurboDLL.GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")
                    Dim strPathEtebac As String = gFichierIni.LireINI("GENERAL", "ETEBAC", "-1")
                    ' When the ETEBAC path does not exist, nothing is launched and no message is
                    ' shown, whereas the row-button handler raises alert 51159 in that case.
                    If System.IO.File.Exists(strPathEtebac) Then
                        'Chargement des données  pour le serveur en cours
                        Dim strHostID As String = ""
                        Dim strURL As String = ""
                        Dim strNomProfil As String = ""
                        Dim strNomServeur As String = ""
                        ' If more than one row matched, the loop keeps the values of the last row;
                        ' with no row, the three strings stay empty.
                        Dim strSql As String = "SELECT * FROM SERVEUR,SERV_EBICS WHERE SERVEUR.ID_SERVEUR=SERV_EBICS.ID_SERVEUR AND SERVEUR.ID_SERVEUR=" & intIDServeur & ";"
                        Dim DATA_serveur As DataTable = RecupererDonneesBase(strSql, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
                        Dim rowServeur As DataRow
                        If Not DATA_serveur Is Nothing Then
                            For Each rowServeur In DATA_serveur.Rows
                                strNomServeur = CStr(rowServeur("NOM_SERVEUR"))
                                strHostID = CStr(rowServeur("HostID"))
                                strURL = CStr(rowServeur("URL"))
                            Next
                        End If
                        strNomProfil = CStr(GridViewProfil.GetFocusedRowCellValue("PROFIL"))
                        ' The doubled quotes become literal quotes. With URL u, host H, profile P
                        ' and server S the arguments read:
                        ' /ebi+"ordertype=SPR;URL=u;HostId=H;Profil_ebics=P;server_name=S;"
                        ' /profils+"<current user profile>".
                        Dim strParametres As String = " /ebi+""ordertype=SPR;URL=" & strURL & ";HostId=" & strHostID & ";Profil_ebics=" & strNomProfil & ";server_name=" & strNomServeur & ";"" /profils+""" & gstrNomUtilisateurProfilEnCours & """"
                        LancerProcessus(strPathEtebac, General.gfrmMainForm, strParametres)
                        ' Refills the grid after LancerProcessus returns.
                        RemplirGrille()
                    End If

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shared target of the server and profile combo selection handlers below.
    ''' </summary>
    Private Sub AppliquerSelection()
    End Sub

    Private Sub cbeServeur_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AppliquerSelection()
    End Sub

    Private Sub cbeProfil_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AppliquerSelection()
    End Sub

    ''' <summary>
    ''' Sets the help parameters for the CERTIFICATS topic, then hands the event to the main form's
    ''' help handler.
    ''' </summary>
    Private Sub FormDiagnosticEBICS_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        AideMajParametres("-1", "", "CERTIFICATS")
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    ''' <summary>
    ''' Name/ID pair for list controls; ToString returns the name, so a combo displays the name
    ''' while ID keeps the server key.
    ''' </summary>
    Private Class ServeurEBICS
        Private _strNom As String
        Private _intID As Integer

        Public Sub New(ByVal strNom As String, ByVal intID As Integer)
            MyBase.New()
            _strNom = strNom
            _intID = intID
        End Sub

        Public Overrides Function ToString() As String
            Return _strNom
        End Function

        Public Property Nom() As String
            Get
                Return _strNom
            End Get
            Set(ByVal Value As String)
                _strNom = Value
            End Set
        End Property

        Public Property ID() As Integer
            Get
                Return _intID
            End Get
            Set(ByVal Value As Integer)
                _intID = Value
            End Set
        End Property

    End Class

 
    ''' <summary>
    ''' Runs the operation of the grid row whose button was pressed. It reloads all profiles,
    ''' selects the one matching the constructor's server and profile keys, and copies its columns
    ''' into gRow through a FormServeur profile row. Then, depending on the order type, it either
    ''' previews the initialisation letters or launches the external ETEBAC program.
    ''' </summary>
    Private Sub RepositoryItemButtonEdit1_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEdit1.ButtonPressed
        ' Closes the in-place button editor before the focused row's values are read.
        GridViewProfil.HideEditor()

        ' déclaration des variables nécessaires 
        Dim intIDServeur As Integer
        Dim intID As Integer
        Dim fServeur As FormServeur
        Dim blnReadOnly, blnNouveau As Boolean
        ' Holds the focused row's ORDERTYPE; it picks the branch at the end of the handler and
        ' becomes the ordertype= argument.
        Dim x As String = CStr(GridViewProfil.GetFocusedRowCellValue("ORDERTYPE"))

        ' requete pour chercher les données et actualiser le tableau  plus informations sur le profil en question 
        Dim strSql As String = ""
        Dim strNomServeur As String
        Dim strNomProfil As String
        Dim strHostID As String
        Dim strPartnerID As String
        Dim strUserID As String
        Dim strURL As String
        strHostID = _strHostID
        strURL = _strURL
        strPartnerID = _strPartnerID
        strUserID = _strUserID

        'chercher tous les profils des serveurs 
        'ça peut arriver qu'un serveur n'a aucun profil
        strSql = "SELECT *  " & _
                 "FROM ((  SERV_EBICS_PROFIL " & _
                 "left join  SERVEUR on SERV_EBICS_PROFIL.ID_SERVEUR=SERVEUR.ID_SERVEUR) " & _
                 "left join  SERV_EBICS on SERV_EBICS.ID_SERVEUR=SERVEUR.ID_SERVEUR)  " & _
                 "ORDER BY NOM_SERVEUR;"
        ' Same query as RemplirGrille, overwriting the form-level DataTableRecuperee; if it
        ' returns Nothing, the handler ends without any message.
        DataTableRecuperee = RecupererDonneesBase(strSql, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
        ' si on a récuperé le resultat alors on peut travailler sans problème
        If Not DataTableRecuperee Is Nothing Then
            'verification qu'il y a des lignes et qu'une ligne est selectionnee
            If GridViewProfil.RowCount > 0 AndAlso Not IsNothing(GridViewProfil.GetFocusedDataRow) Then
                ' The profile is located by the constructor's keys; the focused row contributes
                ' only its order type.
                Dim intIDServeur1 As Integer = _intIDServeur
                Dim intID1 As Integer = _intIDProfil
                ' recherche du profil en cours
                Dim DATA_serveur() As DataRow = DataTableRecuperee.Select("[SERVEUR.ID_SERVEUR]=" & intIDServeur1 & " AND ID_PROFIL=" & intID1, Nothing)

                Dim strNomServeur1, strNomProfil1 As String
                Dim intIDProfil1 As Integer
                Dim strParametrage, strReader As String

                Dim classeLettre As XR_TRANS_OperationDefaut_LettreInitialisation
                ' Paramètres nécessaires pour lancer l'impression des lettres d'init.
                Dim DATA As DataTable
                Dim strChampsRequis, strRequete As String

                Dim gFichierIni As TurboDLL.GestionDesFichiersIni.GestionFichierIni
                Dim strPathEtebac, strNomProfilMAJ As String
                ' variables declaration pour créer le fichier paramétrage IMPORTANT
                Dim strNomServeur2 As String
                Dim strProfil As String
                Dim astrParam As String

                Dim blnReadOnly1, blnNouveau1 As Boolean

                ' creation d'un nouveau fServeur STRCUTURE SIMILAIRE 
                blnReadOnly1 = False
                blnNouveau1 = False
                ' FormServeur is created only to obtain a row with its profile table's layout, and
                ' it is disposed once gRow has been filled.
                fServeur = New FormServeur(blnReadOnly1, blnNouveau1)
                'Initialiser la ligne à charger
                gRow = fServeur.DataTableServEbicsProfil.NewRow
                ' Precondition: the Select above returned at least one row, since every read below
                ' uses DATA_serveur(0).
                gRow.Item("ID_PROFIL") = DATA_serveur(0).Item("ID_PROFIL")
                gRow.Item("ID_SERVEUR") = DATA_serveur(0).Item("SERVEUR.ID_SERVEUR")
                gRow.Item("NOM_PROFIL_SE") = DATA_serveur(0).Item("NOM_PROFIL_SE")
                gRow.Item("NOM_PROFIL_EBICS") = DATA_serveur(0).Item("NOM_PROFIL_EBICS")
                gRow.Item("PARTNERID") = DATA_serveur(0).Item("PARTNERID")
                gRow.Item("USERID") = DATA_serveur(0).Item("USERID")
                gRow.Item("CERT_AUTH_CONFIG") = DATA_serveur(0).Item("CERT_AUTH_CONFIG")
                gRow.Item("CERT_ENCR_CONFIG") = DATA_serveur(0).Item("CERT_ENCR_CONFIG")
                gRow.Item("CERT_SIGN_CONFIG") = DATA_serveur(0).Item("CERT_SIGN_CONFIG")
                gRow.Item("MOT_DE_PASSE") = DATA_serveur(0).Item("MOT_DE_PASSE")
                gRow.Item("AUTHENTIFICATIONVERSION") = DATA_serveur(0).Item("AUTHENTIFICATIONVERSION")
                gRow.Item("ENCRYPTIONVERSION") = DATA_serveur(0).Item("ENCRYPTIONVERSION")
                gRow.Item("SIGNATUREVERSION") = DATA_serveur(0).Item("SIGNATUREVERSION")
                gRow.Item("INI") = DATA_serveur(0).Item("INI")
                gRow.Item("HIA") = DATA_serveur(0).Item("HIA")
                gRow.Item("STATUS") = DATA_serveur(0).Item("STATUS")
                ' Only the three *_NEW certificate columns pass through TransformeCStr; the other
                ' columns are copied as raw values, DBNull included.
                gRow.Item("CERT_AUTH_CONFIG_NEW") = TurboDLL.General.TransformeCStr(DATA_serveur(0).Item("CERT_AUTH_CONFIG_NEW"), False, True)
                gRow.Item("CERT_ENCR_CONFIG_NEW") = TurboDLL.General.TransformeCStr(DATA_serveur(0).Item("CERT_ENCR_CONFIG_NEW"), False, True)
                gRow.Item("CERT_SIGN_CONFIG_NEW") = TurboDLL.General.TransformeCStr(DATA_serveur(0).Item("CERT_SIGN_CONFIG_NEW"), False, True)
                ' liberation de la memoire 

                fServeur.Dispose()
                gDataTable = Nothing

                ' récuperation des données necessaire fpour la creaiotn du fichier de paramétrage 
                strNomServeur = CStr(DATA_serveur(0).Item("NOM_SERVEUR"))
                strProfil = _strProfil
                ' Example: a profile shown as "Transport (Tous utilisateurs)" is sent as
                ' Profil_ebics=_DEFAULT_, while a profile named P is sent as Profil_ebics=P.
                Select Case strProfil
                    Case "Transport (Tous utilisateurs)"
                        strProfil = "_DEFAULT_"
                End Select

                ' lecture du path du module Etebac (donc si le module est présent ou non
                gFichierIni = New TurboDLL.GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")
                strPathEtebac = gFichierIni.LireINI("GENERAL", "ETEBAC", "-1")

                ' Order type "-" marks the letters row of RemplirGrille; every other order type
                ' goes to the external program.
                If x = "-" Then
                    Dim Requete As String
                    Dim Data_editionlettres As DataTable
                    ' The letters can be printed only when the profile has all three X509
                    ' certificates and all three hashes filled; the query returns the profile's
                    ' row only in that case.
                    Dim intIDProfil As Integer = CInt(gRow.Item("ID_PROFIL"))
                    ' Récupération des données
                    Requete = " SELECT SERV_EBICS_PROFIL.ID_PROFIL, CERT_AUTH_CONFIG, CERT_ENCR_CONFIG, CERT_SIGN_CONFIG " & _
                           " FROM SERV_EBICS_PROFIL " & _
                           " WHERE SERV_EBICS_PROFIL.CERT_AUTH_X509 <>'' " & _
                           " AND SERV_EBICS_PROFIL.CERT_ENCR_X509 <>'' " & _
                           " AND SERV_EBICS_PROFIL.CERT_SIGN_X509 <>'' " & _
                           " AND SERV_EBICS_PROFIL.CERT_AUTH_HASH <>'' " & _
                           " AND SERV_EBICS_PROFIL.CERT_ENCR_HASH <>'' " & _
                           " AND SERV_EBICS_PROFIL.CERT_SIGN_HASH <>'' " & _
                           " AND SERV_EBICS_PROFIL.ID_PROFIL = " & intIDProfil & " ;"
                    Data_editionlettres = BaseDeDonnees.RecupererDonneesBase(Requete, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
                    ' A Nothing result ends the handler without any message.
                    If Data_editionlettres Is Nothing Then
                        Exit Sub
                    Else

                        ' Zero rows, meaning a certificate or hash is empty or NULL (NULL <> '' is
                        ' not true in SQL), leads to alert 8613.
                        If Data_editionlettres.Rows.Count > 0 Then
                            ' The report is built for this profile; the export options skip the
                            ' options dialog and save through a file dialog.
                            classeLettre = New XR_TRANS_OperationDefaut_LettreInitialisation(intIDProfil, False)
                            classeLettre.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                            classeLettre.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
                            classeLettre.ShowPreviewMarginLines = False

                            ' The preview form is a shared global, created on first use and reused
                            ' afterwards.
                            If gfrmImpressionDevExpress Is Nothing Then
                                gfrmImpressionDevExpress = New FormImpressionDevExpress
                            End If
                            gfrmImpressionDevExpress.ShowPreview(classeLettre)
                        Else
                            AlerteAfficherMessage(8613, "", "", "")
                        End If

                    End If
                Else
                    ' When the path read from the ETEBAC key does not exist, alert 51159 reports
                    ' that path.
                    If System.IO.File.Exists(strPathEtebac) Then
                        ' Example for the HPB row on server S with the default profile:
                        ' /ebi+"ordertype=HPB;URL=<_strURL>;HostId=<_strHostID>;Profil_ebics=_DEFAULT_;server_name=S;"
                        ' /profils+"<current user profile>". The URL and host come from the
                        ' constructor, the server name from the looked-up row.
                        Dim strParametres As String = " /ebi+""ordertype=" & x & ";URL=" & _strURL & ";HostId=" & _strHostID & ";Profil_ebics=" & strProfil & ";server_name=" & strNomServeur & ";"" /profils+""" & gstrNomUtilisateurProfilEnCours & """"
                        LancerProcessus(strPathEtebac, General.gfrmMainForm, strParametres)
                    Else
                        AlerteAfficherMessage(51159, strPathEtebac, "", "")
                    End If

                End If
            Else
                ' Reached when the grid has no rows or no focused row, with the same alert as the
                ' other handlers.
                AlerteAfficherMessage(11172, "", "", "")

            End If
        End If

    End Sub

End Class

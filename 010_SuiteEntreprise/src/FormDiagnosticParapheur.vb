' Runs a step-by-step check of whether the logged-in profile could sign a chosen payment file, and
' writes each step and its outcome into the meDiagnostic text box. The form can open with a file
' path, and Load then runs the check at once; otherwise the user picks a file and presses the
' diagnostic button. Diagnostic clears the cached state, parses the file into
' clsParapheurValideur, then calls five checks in a fixed order: file existence, the profile's
' signer rights and ceilings, the file's type, issuing company and amounts, a matching signature
' service, and an EBICS server for the issuing bank. The checks share state through fields: the
' parsed file, tables loaded lazily from the company, signature and transmission databases, and
' results such as the matched service id. A check returning False marks the file as blocked, but
' every later check still runs, so the report lists all the problems found.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports System.Drawing
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Reflection
Imports System.ComponentModel
Imports Microsoft.VisualBasic
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.ParapheurValideur
Imports TurboDLL.ParapheurValideur.ClassParapheurValideur
Imports TurboDLL.FluxPopOutlook
Imports TurboDLL.Securite

Public Class FormDiagnosticParapheur
    ' Déclarations
    ' -------------
    Private objParapheur As TurboDLL.ParapheurValideur.ClassParapheurValideur = New TurboDLL.ParapheurValideur.ClassParapheurValideur

    ' Récupère la liste des services
    '-------------------------------
    Private dtService As DataTable = Nothing
    ''' <summary>
    ''' SIGN_PROFIL row of the current profile, loaded at most once per run by
    ''' IsFluxConnuEtMontantOK; it stays Nothing when the profile has no row, and the amount checks
    ''' there are then skipped.
    ''' </summary>
    Private drProfilSignataire As DataRow = Nothing

    ' Récupération de la liste des signataires au niveau des collèges
    '----------------------------------------------------------------
    Private dtSignCollege As DataTable = Nothing

    ' Récupération de la liste des signataires au niveau des P2P
    '-----------------------------------------------------------
    Private dtSignP2P As DataTable = Nothing

    ' Récupération de la liste des signataires au niveau des paniers
    '---------------------------------------------------------------
    Private dtSignPanier As DataTable = Nothing

    ' Récupération de la liste des superSignataires
    '----------------------------------------------
    Private dtSignSuperSignataire As DataTable = Nothing

    ''' <summary>
    ''' Parsed content of the file under diagnosis, built in step 1.5 of Diagnostic; the later
    ''' checks read the file's type, issuing account, remittances and amounts from it.
    ''' </summary>
    Private clsParapheurValideur As ClassParapheurValideur = Nothing
    ''' <summary>
    ''' SOCIETE table loaded by the flux check and reused by the service check to turn the issuing
    ''' company's name into its SOC_CODE.
    ''' </summary>
    Private dtSociete As DataTable = Nothing
    Private dtComptes As DataTable = Nothing

    ''' <summary>
    ''' ID of the first service that fits both the file and the profile, or -1 when the service
    ''' check found none.
    ''' </summary>
    Private intIdServiceOK As Integer = -1
    ''' <summary>
    ''' Set by the flux check: True when the remittance total fits only under the profile's
    ''' double-signature ceiling.
    ''' </summary>
    Private blnIsDoubleSignataireNecessaire As Boolean = False

    ''' <summary>
    ''' EBICS servers linked to the profile; the server check removes rows from this table in place
    ''' when it filters by bank code.
    ''' </summary>
    Private dtServeur As DataTable = Nothing
    Private dtOperation As DataTable = Nothing

    ''' <summary>
    ''' DOS_CODE of the issuing account, looked up again for each service examined.
    ''' </summary>
    Private strDosCodeEmetteur As String = Nothing
    ''' <summary>
    ''' Path given to the constructor; when set, Load puts it in the path field and runs the
    ''' diagnostic without waiting for a click.
    ''' </summary>
    Private strFichierOrigine As String = Nothing

#Region "Evènements form"

    Public Sub New(Optional ByVal strFichierPP As String = Nothing)
        MyBase.new()

        '  This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Me.Icon = General.IconeSuiteEntreprise

        Me.Logo.Image = General.LogoSuiteEntreprise
        LogoEvreRa.Image = General.LogoBandeau


        ' The Turbo logo shows only when the global flag is set; its size and stretch mode are set
        ' whether or not it is visible.
        If TurboDLL.General.gblnAfficherLogoTurbo = True Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If

        imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        imgLogoTurbo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = General.LogoTurbo

        strFichierOrigine = strFichierPP

        ' Libéllés de la form
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    Private Sub FormDiagnosticParapheur_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shows the profile being checked; every check reads the same global profile name.
        lblSignataire_Value.Text = TurboDLL.General.gstrNomUtilisateurProfilEnCours

        If Not strFichierOrigine Is Nothing Then
            teFilePath.Text = strFichierOrigine
            ' Sender and e can be Nothing because the click handler only calls Diagnostic.
            spDiagnostic_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub spBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles spBrowse.Click

        ' Opens the file picker preset with the current path.
        Using objFlux As New OpenFileDialog
            objFlux.FileName = teFilePath.Text
            objFlux.ShowDialog()

            ' The dialog result is not read; only a non-blank FileName is copied back into the
            ' path field.
            If objFlux.FileName.Trim <> "" Then
                teFilePath.Text = objFlux.FileName
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Runs the whole diagnostic; Load also calls this directly when the form was opened with a
    ''' file.
    ''' </summary>
    Private Sub spDiagnostic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles spDiagnostic.Click
        Diagnostic()
    End Sub

    ''' <summary>
    ''' F1 help: registers the DIAG_PARAPHEUR help key, then passes the event to the main form's
    ''' help handler.
    ''' </summary>
    Private Sub FormAjoutModifProfils_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Cette Sub doit obligatoirement etre rajoutée en fin de module pour une prise en compte de l'aide contextuelle (F1)
        AideMajParametres("-1", "", "DIAG_PARAPHEUR")
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

#End Region

#Region "Fonctions de diag. du parapheur"
    ' Déroule la procédure de diagnostique
    '-------------------------------------
    Private Sub Diagnostic()
        ' Each run starts from cleared state, so tables cached by an earlier run, perhaps for
        ' another file, are reread; the report text is then rebuilt from empty.
        Dim blnEstBloqué As Boolean

        ' On initialise toutes les variables
        '-----------------------------------
        InitialisationDiagnostic()

        ' On lance le diagnostic
        '-----------------------
        meDiagnostic.Text = ""
        ' blnEstBloqué holds the outcome; any check returning False sets it, and the remaining
        ' checks still run.
        blnEstBloqué = False

        ' 1 - Vérification de l'existence du fichier
        '-------------------------------------------
        meDiagnostic.Text += vbCrLf & "Vérification de l'existence du fichier ..."
        ' This result only feeds the conclusion; the file is still parsed below even when it does
        ' not exist.
        If Not IsFichierExiste() Then
            blnEstBloqué = True
        Else
            meDiagnostic.Text += vbCrLf & "OK"
        End If
        meDiagnostic.Text += vbCrLf

        ' 1.5 - Vérification de l'analyse du fichier
        '-------------------------------------------
        Try
            meDiagnostic.Text += vbCrLf & "Vérification de l'analyse du fichier ..."
            ' If the parse throws, clsParapheurValideur stays Nothing after the reset and the
            ' error is only reported here; the later checks that read the parsed file then fail
            ' inside their own Try blocks, and those failures mark the run as blocked.
            clsParapheurValideur = New TurboDLL.ParapheurValideur.ClassParapheurValideur(teFilePath.Text, Nothing)
            meDiagnostic.Text += vbCrLf & "OK"
        Catch ex As Exception
            meDiagnostic.Text += vbCrLf & "Problème sur l'analyse du fichier : " & ex.Message
        End Try
        meDiagnostic.Text += vbCrLf

        ' 2 - Vérification de l'état de signataire du profil
        '---------------------------------------------------
        meDiagnostic.Text += vbCrLf & "Vérification de l'état de signataire du profil ..."
        If Not IsProfilSignataire() Then
            blnEstBloqué = True
        Else
            meDiagnostic.Text += vbCrLf & "OK"
        End If
        meDiagnostic.Text += vbCrLf

        ' 3 - Vérification du flux
        '-------------------------
        meDiagnostic.Text += vbCrLf & "Vérification du flux ..."
        ' Can pass while still writing a warning, when only the double-signature ceiling covers
        ' the total.
        If Not IsFluxConnuEtMontantOK() Then
            blnEstBloqué = True
        Else
            meDiagnostic.Text += vbCrLf & "OK"
        End If
        meDiagnostic.Text += vbCrLf


        ' 4 - Vérification de l'existence d'un service adéquat
        '-----------------------------------------------------
        meDiagnostic.Text += vbCrLf & "Vérification de l'existence d'un service adéquat ..."
        ' Must follow IsFluxConnuEtMontantOK, which loads dtSociete, the table this check uses to
        ' find the issuing company.
        If Not IsServicePourCeFluxExiste() Then
            blnEstBloqué = True
        Else
            meDiagnostic.Text += vbCrLf & "OK"
        End If
        meDiagnostic.Text += vbCrLf

        ' 5 - Vérification de l'existence d'une association Serveur/Opération adéquate
        '-----------------------------------------------------------------------------
        meDiagnostic.Text += vbCrLf & "Vérification de l'existence d'une association Serveur/Opération adéquate ..."
        ' Runs even when no service was found; it depends only on the profile's servers and the
        ' file's account number.
        If Not IsAssociationOperationServeurAdequate() Then
            blnEstBloqué = True
        Else
            meDiagnostic.Text += vbCrLf & "OK"
        End If
        meDiagnostic.Text += vbCrLf

        ' Affichage de la conclusion
        '---------------------------
        If Not blnEstBloqué Then
            meDiagnostic.Text += vbCrLf & "Le flux peut être signé"
        Else
            meDiagnostic.Text += vbCrLf & "Il y a au moins une erreur bloquante. Ce flux ne peut pas être signé"
        End If
    End Sub

    ' Initialisation du diagnostique
    '-------------------------------
    Private Sub InitialisationDiagnostic()
        ' Clearing these makes each lazily loaded table be reread during the next checks.
        ' intIdServiceOK, blnIsDoubleSignataireNecessaire and strDosCodeEmetteur are not reset
        ' here; the checks that use them assign them.
        dtComptes = Nothing
        dtOperation = Nothing
        dtServeur = Nothing
        dtService = Nothing
        dtSignCollege = Nothing
        dtSignP2P = Nothing
        dtSignPanier = Nothing
        dtSignSuperSignataire = Nothing
        dtSociete = Nothing
        drProfilSignataire = Nothing

        ' Re-created on demand by the service check.
        objParapheur = Nothing

        ' Stays Nothing if the next parse fails, so no result from a previous file is reused.
        clsParapheurValideur = Nothing
    End Sub

    ' Double les apostrophes d'une valeur insérée dans une requête ou un filtre
    '--------------------------------------------------------------------------
    Private Function EchapperChaine(ByVal strValeur As String) As String
        ' Doubles each apostrophe so a value can sit inside a single-quoted literal, both in SQL
        ' sent to the databases and in DataTable filter expressions; for example L'EST becomes
        ' L''EST. Nothing in gives Nothing out.
        If strValeur Is Nothing Then Return Nothing
        Return strValeur.Replace("'", "''")
    End Function

    ' Vérifie l'existence d'un parapheur
    '-----------------------------------
    Private Function IsFichierExiste() As Boolean
        Try
            ' Any exception while testing the path is reported and treated like a missing file.
            If Not IO.File.Exists(teFilePath.Text) Then
                meDiagnostic.Text += vbCrLf & "Le fichier n'existe pas."
                Return False
            End If
        Catch ex As Exception
            meDiagnostic.Text += vbCrLf & "Problème sur le chemin d'accès au fichier : " & ex.Message
            Return False
        End Try

        Return True
    End Function

    ' Vérifie si le profil connecté a les rôles de signataire dans le parapheur
    '--------------------------------------------------------------------------
    Private Function IsProfilSignataire() As Boolean
        ' Writes into meDiagnostic and returns False at the first failing condition; any
        ' exception, including one from a missing parsed file, is reported the same way.
        Dim blnResultat As Boolean
        Dim decMontant As Decimal

        Try
            ' First gate: the profile must hold the S right in the signature module; if it does
            ' not, no ceiling is read.
            If Not TurboDLL.ParapheurValideur.Parapheur_fct_droits_profil_en_cours("S", TurboDLL.General.gstrNomUtilisateurProfilEnCours) Then
                meDiagnostic.Text += vbCrLf & "Le profil sélectionné n'est pas signataire."
                Return False
            End If

            ' Est-ce que ce profil est avalise
            '---------------------------------
            blnResultat = Not RecupererDonneeChamp(ListeModule.ModuleTransmission.BDD, "SIGN_SUPER_SIGNATAIRE", "PLAFOND", "PROFIL_SE = '" & EchapperChaine(TurboDLL.General.gstrNomUtilisateurProfilEnCours) & "' AND ID_SERVICE = " & clsParapheurValideur.IDServiceSignature, "", Nothing) Is Nothing
            decMontant = 0

            If blnResultat Then
                ' On controle ce montant en SIMPLE SIGNATAIRE
                '--------------------------------------------
                decMontant = CType(RecupererDonneeChamp(ListeModule.ModuleTransmission.BDD, "SIGN_PROFIL", "MONTANT_SIMPLE_SIGNATURE", "PROFIL_SE = '" & EchapperChaine(TurboDLL.General.gstrNomUtilisateurProfilEnCours) & "'", "", Nothing), Decimal)
                ' Exit Try skips the message and falls through to Return True. For example, with a
                ' ceiling of 10,000, a global amount of 10,000 passes because equality is allowed,
                ' while 10,000.01 reaches the message below.
                If decMontant >= clsParapheurValideur.Contenu_Fichier.Montant_Global.Value Then Exit Try

                meDiagnostic.Text += vbCrLf & "Le plafond en simple signataire (" & TurboDLL.General.FormaterMontant(decMontant, 2) & ") de ce profil empêche la signature de ce flux de " & TurboDLL.General.FormaterMontant(clsParapheurValideur.Contenu_Fichier.Montant_Global.Value, 2)
                Return False
            Else
                ' On controle ce montant en DOUBLE SIGNATAIRE
                '--------------------------------------------
                decMontant = CType(RecupererDonneeChamp(ListeModule.ModuleTransmission.BDD, "SIGN_PROFIL", "MONTANT_DOUBLE_SIGNATURE", "PROFIL_SE = '" & EchapperChaine(TurboDLL.General.gstrNomUtilisateurProfilEnCours) & "'", "", Nothing), Decimal)
                ' Same rule for double signature: the check fails only when the ceiling is
                ' strictly below the file's global amount.
                If decMontant < clsParapheurValideur.Contenu_Fichier.Montant_Global.Value Then
                    meDiagnostic.Text += vbCrLf & "Le plafond en double signataires (" & TurboDLL.General.FormaterMontant(decMontant, 2) & ") de ce profil empêche la signature de ce flux de " & TurboDLL.General.FormaterMontant(clsParapheurValideur.Contenu_Fichier.Montant_Global.Value, 2)
                    Return False
                End If
            End If
        Catch ex As Exception
            meDiagnostic.Text += vbCrLf & "Problème sur la vérification de l'état de signataire du profil : " & ex.Message
            Return False
        End Try

        Return True
    End Function

    ' Vérifie si le flux passé fait partie des comptes ajoutés à Turbo Signature
    '---------------------------------------------------------------------------
    Private Function IsFluxConnuEtMontantOK() As Boolean
        ' Checks the file's type and issuing company, then compares the sum of its remittances
        ' with the profile's two ceilings.
        Dim decMontantTotalRemise As Decimal
        Dim dataCurrency As String

        Try
            ' Récupère la liste des comptes d'opérations + la liste des sociétés
            '-------------------------------------------------------------------
            If dtComptes Is Nothing Then dtComptes = RecupererDonneesBase("SELECT * FROM DOMICILIATION_SOCIETE", ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
            If dtSociete Is Nothing Then dtSociete = RecupererDonneesBase("SELECT * FROM SOCIETE", ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

            ' 3 - Vérifie si le flux sélectionné possède toutes les conditions nécéssaires
            '-----------------------------------------------------------------------------
            If clsParapheurValideur.Contenu_Fichier.Type_Fichier = "INCONNU" Then
                meDiagnostic.Text += vbCrLf & "Le type de fichier est inconnu"
                Return False
            End If

            ' A company name of "-" counts as an issuing company that could not be identified;
            ' Trim lets padded values match too.
            If clsParapheurValideur.Contenu_Fichier.Compte_Emetteur.Societe_Nom.Trim = "-" Then
                meDiagnostic.Text += vbCrLf & "La société émettrice est inconnue"
                Return False
            End If

            ' 3 - Vérifie si le flux sélectionné respecte les plafond du profil
            '------------------------------------------------------------------
            If drProfilSignataire Is Nothing Then
                drProfilSignataire = RecupererDonneesDataRow("SELECT * FROM SIGN_PROFIL WHERE PROFIL_SE = '" & EchapperChaine(TurboDLL.General.gstrNomUtilisateurProfilEnCours) & "'", ListeModule.ModuleParapheur.BDD, Nothing, True, -1, Nothing, Nothing)
            End If

            ' With no SIGN_PROFIL row the amount tests are skipped and the check still succeeds.
            If Not drProfilSignataire Is Nothing Then
                ' The total here is the sum of the remittances, not the global amount used by
                ' IsProfilSignataire. The currency shown is that of the last remittance with a
                ' non-blank currency, or EUR when none gives one.
                decMontantTotalRemise = 0
                dataCurrency = "EUR"
                ' Vérifie si le flux sélectionné respecte les conditions
                '-------------------------------------------------------
                For Each objRemise As TurboDLL.Remise In clsParapheurValideur.Contenu_Fichier.RemiseCollection
                    decMontantTotalRemise += objRemise.Montant_Remise.Value
                    If objRemise.Montant_Remise.Currency.Trim <> "" Then dataCurrency = objRemise.Montant_Remise.Currency
                Next

                ' Three outcomes. With a single ceiling of 5,000 and a double ceiling of 20,000: a
                ' total of 25,000 fails; 8,000 passes with a warning and sets
                ' blnIsDoubleSignataireNecessaire; 4,000 passes and clears it.
                If TransformeCDec(drProfilSignataire("MONTANT_SIMPLE_SIGNATURE"), 0) < decMontantTotalRemise _
                    AndAlso TransformeCDec(drProfilSignataire("MONTANT_DOUBLE_SIGNATURE"), 0) < decMontantTotalRemise Then
                    meDiagnostic.Text += vbCrLf & "Le profil '" & TurboDLL.General.gstrNomUtilisateurProfilEnCours & "' a des plafonds trop bas pour signé ce flux de " & TurboDLL.General.FormaterMontant(decMontantTotalRemise, 2) & " " & dataCurrency
                    Return False
                ElseIf TransformeCDec(drProfilSignataire("MONTANT_SIMPLE_SIGNATURE"), 0) < decMontantTotalRemise _
                    AndAlso TransformeCDec(drProfilSignataire("MONTANT_DOUBLE_SIGNATURE"), 0) >= decMontantTotalRemise Then
                    meDiagnostic.Text += vbCrLf & "Attention ! Le profil '" & TurboDLL.General.gstrNomUtilisateurProfilEnCours & "' ne peut signer ce flux de " & TurboDLL.General.FormaterMontant(decMontantTotalRemise, 2) & " " & dataCurrency & " qu'en double signature"

                    blnIsDoubleSignataireNecessaire = True
                Else
                    blnIsDoubleSignataireNecessaire = False
                End If
            End If
        Catch ex As Exception
            meDiagnostic.Text += vbCrLf & "Problème sur la vérification du flux : " & ex.Message
            Return False
        End Try

        Return True
    End Function

    ' Vérifie si un service est associé à ce profil
    '-------------------------------------------------------
    Private Function IsServicePourCeFluxExiste() As Boolean
        ' Loads the service list and the profile's rows in the four signer tables, then looks for
        ' a service that fits, in turn, the issuing company, its account, the file's operation
        ' type and the profile.
        Try
            ' Re-created after each reset because the TOUSDEBIT and TOUSCREDIT cases below read
            ' its operation lists.
            If objParapheur Is Nothing Then objParapheur = New TurboDLL.ParapheurValideur.ClassParapheurValideur()

            ' Récupère la liste des services
            '-------------------------------
            If dtService Is Nothing Then dtService = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM SIGN_SERVICE", ListeModule.ModuleParapheur.BDD, True, Nothing, -1, Nothing, Nothing)

            ' Récupération de la liste des signataires au niveau des collèges
            '----------------------------------------------------------------
            If dtSignCollege Is Nothing Then dtSignCollege = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM SIGN_COLLEGE WHERE PROFIL_SE = '" & EchapperChaine(TurboDLL.General.gstrNomUtilisateurProfilEnCours) & "'", ListeModule.ModuleParapheur.BDD, True, Nothing, -1, Nothing, Nothing)

            ' Récupération de la liste des signataires au niveau des P2P
            '-----------------------------------------------------------
            If dtSignP2P Is Nothing Then dtSignP2P = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM SIGN_P2P WHERE PROFIL_SE_1 = '" & EchapperChaine(TurboDLL.General.gstrNomUtilisateurProfilEnCours) & "' OR PROFIL_SE_2 = '" & EchapperChaine(TurboDLL.General.gstrNomUtilisateurProfilEnCours) & "'", ListeModule.ModuleParapheur.BDD, True, Nothing, -1, Nothing, Nothing)

            ' Récupération de la liste des signataires au niveau des paniers
            '---------------------------------------------------------------
            If dtSignPanier Is Nothing Then dtSignPanier = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM SIGN_PANIER WHERE PROFIL_SE = '" & EchapperChaine(TurboDLL.General.gstrNomUtilisateurProfilEnCours) & "'", ListeModule.ModuleParapheur.BDD, True, Nothing, -1, Nothing, Nothing)

            ' Récupération de la liste des superSignataires
            '----------------------------------------------
            If dtSignSuperSignataire Is Nothing Then dtSignSuperSignataire = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM SIGN_SUPER_SIGNATAIRE WHERE PROFIL_SE = '" & EchapperChaine(TurboDLL.General.gstrNomUtilisateurProfilEnCours) & "'", ListeModule.ModuleParapheur.BDD, True, Nothing, -1, Nothing, Nothing)

            ' Each of the three Trouvee flags is set as soon as any service passes that stage.
            ' After the loop they show how far the best service got, and that picks the failure
            ' message.
            Dim blnServiceSociete As Boolean, blnServiceCompte As Boolean, blnServiceOpe As Boolean, blnExiste As Boolean
            Dim blnSocieteTrouvee As Boolean, blnCompteTrouve As Boolean, blnOperationTrouvee As Boolean, blnServiceTrouve As Boolean
            Dim strCritereProfil As String, strCritere2Profils As String
            Dim strCritereProfilService As String, strCritere2ProfilsService As String
            Dim drCteStr As DataRow()

            blnServiceTrouve = False

            ' Est-ce que la société existe ?
            drCteStr = General.SelectionTable(dtSociete, "SOC_NOM = '" & EchapperChaine(clsParapheurValideur.Contenu_Fichier.Compte_Emetteur.Societe_Nom) & "'", "")
            ' No company with exactly the issuing name means no service can be matched at all.
            If drCteStr.Length = 0 Then
                ' Dans ce cas on n'a pas pu récupérer la société émettrice ...
                '-------------------------------------------------------------
                meDiagnostic.Text += vbCrLf & "Problème lors de la vérification de service adéquat : La société émettrice est inconnue"
                Return False
            End If

            blnSocieteTrouvee = False
            blnCompteTrouve = False
            blnOperationTrouvee = False

            ' Détermination des conditions de profil
            '---------------------------------------
            strCritereProfil = "PROFIL_SE = '" & EchapperChaine(TurboDLL.General.gstrNomUtilisateurProfilEnCours) & "'"
            ' Signer tables filter on PROFIL_SE, except P2P pairs, where the profile may be either
            ' of the two members.
            strCritere2Profils = "(PROFIL_SE_1 = '" & EchapperChaine(TurboDLL.General.gstrNomUtilisateurProfilEnCours) & "' OR PROFIL_SE_2 = '" & EchapperChaine(TurboDLL.General.gstrNomUtilisateurProfilEnCours) & "')"

            ' Commence à parcourir les services pour vérifier s'ils sont adéquats au flux passé
            '----------------------------------------------------------------------------------
            For Each drService As DataRow In dtService.Rows
                ' Adds the current service id, so these filters select the profile's rows for this
                ' one service only.
                strCritereProfilService = strCritereProfil & " AND ID_SERVICE = " & drService("ID_SERVICE").ToString
                strCritere2ProfilsService = strCritere2Profils & " AND ID_SERVICE = " & drService("ID_SERVICE").ToString

                ' Service de société
                '-------------------
                blnServiceSociete = drService("SOC_CODE").ToString = 0 OrElse drService("SOC_CODE").ToString = drCteStr(0)("SOC_CODE").ToString
                ' A SOC_CODE of 0 marks a service open to every company; otherwise it must equal
                ' the issuing company's code.
                If blnServiceSociete Then blnSocieteTrouvee = True

                ' The account is matched either by bank, branch and account number glued together,
                ' compared with the file's number stripped of spaces, or by IBAN compared with the
                ' number as given. For example, 12345 67890 000123 is compared as
                ' 1234567890000123.
                strDosCodeEmetteur = CStr(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleSociete.BDD, "DOMICILIATION_SOCIETE", "DOS_CODE", "(DOS_CB & DOS_CG & DOS_COMPTE ) = '" & EchapperChaine(Replace(clsParapheurValideur.Contenu_Fichier.Compte_Emetteur.Numero_Compte, " ", "")) & "' OR DOS_IBAN = '" & EchapperChaine(clsParapheurValideur.Contenu_Fichier.Compte_Emetteur.Numero_Compte) & "'", "", Nothing))

                ' Service de compte
                '------------------
                blnServiceCompte = blnServiceSociete AndAlso (drService("DOS_CODE").ToString = 0 OrElse drService("DOS_CODE").ToString = strDosCodeEmetteur)
                ' The account stage needs the company stage; a DOS_CODE of 0 accepts every account
                ' of the company.
                If blnServiceCompte Then blnCompteTrouve = True

                ' Service d'opération
                '--------------------
                blnServiceOpe = False
                ' Operation stage: TYPE_OPERATION 0 accepts every type, TOUSDEBIT and TOUSCREDIT
                ' accept the types in objParapheur's matching list, and any other value must equal
                ' the file's type exactly.
                If blnServiceCompte Then
                    Select Case drService("TYPE_OPERATION").ToString
                        Case "0"
                            ' Dans ce cas là, ce service traite toutes les opérations
                            '--------------------------------------------------------
                            blnServiceOpe = True
                        Case "TOUSDEBIT"
                            blnServiceOpe = objParapheur.ListOperationTousDebit.Contains(clsParapheurValideur.Contenu_Fichier.Type_Fichier)
                        Case "TOUSCREDIT"
                            blnServiceOpe = objParapheur.ListOperationTousCredit.Contains(clsParapheurValideur.Contenu_Fichier.Type_Fichier)
                        Case Else
                            blnServiceOpe = (drService("TYPE_OPERATION").ToString = clsParapheurValideur.Contenu_Fichier.Type_Fichier)
                    End Select
                End If
                If blnServiceOpe Then blnOperationTrouvee = True

                ' Service de profil
                '-------------------
                blnExiste = blnServiceOpe AndAlso _
                    (General.SelectionTable(dtSignCollege, strCritereProfilService, "").Length > 0 _
                    OrElse General.SelectionTable(dtSignP2P, strCritere2ProfilsService, "").Length > 0 _
                    OrElse General.SelectionTable(dtSignPanier, strCritereProfilService, "").Length > 0 _
                    OrElse General.SelectionTable(dtSignSuperSignataire, strCritereProfilService, "").Length > 0)

                ' Verificationi si le service posséde les conditions du flux en cours
                '--------------------------------------------------------------------
                If blnExiste Then
                    ' The first service in table order that passes all four stages wins; later
                    ' services are not examined.
                    intIdServiceOK = CInt(drService("ID_SERVICE").ToString)
                    blnServiceTrouve = True
                    Exit For
                End If
            Next

            ' Example: service A fits the company but not the account, and service B fits company
            ' and account but not the file's type. The flags then leave only the operation stage
            ' missing, so the report prints Société OK, Compte OK and the operation message.
            If Not blnServiceTrouve Then
                ' Dans ce cas là, aucun service adéquat à la situation n'est trouvé.
                '-------------------------------------------------------------------
                If Not blnSocieteTrouvee Then
                    meDiagnostic.Text += vbCrLf & "Il n'y a aucun service adapté à la société '" & clsParapheurValideur.Contenu_Fichier.Compte_Emetteur.Societe_Nom & "'."

                ElseIf Not blnCompteTrouve Then
                    meDiagnostic.Text += vbCrLf & "Société OK"
                    meDiagnostic.Text += vbCrLf & "Il n'y a aucun service adapté au compte '" & clsParapheurValideur.Contenu_Fichier.Compte_Emetteur.Numero_Compte & "'."

                ElseIf Not blnOperationTrouvee Then
                    meDiagnostic.Text += vbCrLf & "Société OK"
                    meDiagnostic.Text += vbCrLf & "Compte OK"
                    meDiagnostic.Text += vbCrLf & "Il n'y a aucun service adapté pour au type d'opération '" & clsParapheurValideur.Contenu_Fichier.Type_Fichier & "'."

                Else
                    meDiagnostic.Text += vbCrLf & "Société OK"
                    meDiagnostic.Text += vbCrLf & "Compte OK"
                    meDiagnostic.Text += vbCrLf & "Opération OK"
                    meDiagnostic.Text += vbCrLf & "Le profil '" & TurboDLL.General.gstrNomUtilisateurProfilEnCours & "' n'est défini dans aucun service adapté."
                End If

                ' Cleared so no service id from an earlier run survives a failure.
                intIdServiceOK = -1
                Return False
            End If
        Catch ex As Exception
            meDiagnostic.Text += vbCrLf & "Problème lors de la vérification de service adéquat : " & ex.Message
            Return False
        End Try

        ' Written only when a service was found, as the last link of the chain above.
        meDiagnostic.Text += vbCrLf & "Profil OK"
        Return True
    End Function

    ' Vérifie s'il existe une opération adéquate et un serveur référençant le profil associé à l'opération cherchée
    '--------------------------------------------------------------------------------------------------------------
    Private Function IsAssociationOperationServeurAdequate() As Boolean
        ' Finds the EBICS servers linked to the profile and, when the file's account yields a bank
        ' code, keeps only the servers of that bank.
        Try
            Dim strWhere As String = ""

            ' Vérifie si le profil utilisé est associé à un serveur
            '------------------------------------------------------
            If dtServeur Is Nothing Then
                ' Ici, on cherche l'association du profil connecté avec un serveur (Le profil signataire et ses droits ont déjà été déterminés)
                '-----------------------------------------------------------------------------------------------------------------------------
                dtServeur = RecupererDonneesBase("SELECT SERV_EBICS.*, SERVEUR.CODE_BANQUE FROM SERV_EBICS, SERVEUR, SERV_EBICS_PROFIL WHERE SERV_EBICS_PROFIL.NOM_PROFIL_SE = '" & EchapperChaine(TurboDLL.General.gstrNomUtilisateurProfilEnCours) & "' AND SERV_EBICS_PROFIL.ID_SERVEUR = SERV_EBICS.ID_SERVEUR AND SERV_EBICS.ID_SERVEUR = SERVEUR.ID_SERVEUR", ListeModule.ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing)
            End If

            ' Cherche les opérations pouvant être effectués par ce profil
            '------------------------------------------------------------
            If dtOperation Is Nothing Then
                ' Builds an IN list from the profile's server ids; servers 3 and 7 give WHERE
                ' ID_SERVEUR IN (3, 7). With no server the text still ends with "(", and the query
                ' then uses ID_SERVEUR = -1. dtOperation is built from every linked server, before
                ' the bank filter below.
                strWhere = "WHERE ID_SERVEUR IN ("
                For Each dr As DataRow In dtServeur.Rows
                    If Not strWhere.EndsWith("(") Then strWhere &= ", "
                    strWhere &= dr("ID_SERVEUR").ToString
                Next
                If Not strWhere.EndsWith("(") Then strWhere &= ")"

                ' Détermination de l'association
                '-------------------------------
                dtOperation = RecupererDonneesBase("SELECT * FROM OPERATION " & If(strWhere.EndsWith("("), "WHERE ID_SERVEUR = -1", strWhere), ListeModule.ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing)
            End If

            ' Si vraiment aucun serveur ne réfèrence le profil connecté
            ' Dans ce cas là, il faut rentrer dans la conf d'EBICS et go backoffice pour résoudre
            '------------------------------------------------------------------------------------
            If dtServeur.Rows.Count = 0 Then
                ' With no server linked to the profile, signing is blocked whatever the file's
                ' bank.
                meDiagnostic.Text += vbCrLf & "Aucun serveur ne référence le profil '" & TurboDLL.General.gstrNomUtilisateurProfilEnCours & "'"
                Return False
            End If

            ' Cherche le code banque à chercher.
            ' Si c'est un virement international (code débutant par une lettre), ne cherche que le code banque.
            '--------------------------------------------------------------------------------------------------
            Dim listDR As New List(Of DataRow), strCodeBanque As String, strLettre As String

            ' Spaces and hyphens are removed before reading positions, so formatted and
            ' unformatted numbers give the same bank code.
            strCodeBanque = clsParapheurValideur.Contenu_Fichier.Compte_Emetteur.Numero_Compte.Replace(" ", "").Replace("-", "")
            If strCodeBanque.Length > 0 Then
                strLettre = ""

                ' A leading letter means an IBAN. For FR, the five characters after the country
                ' code and check digits are the bank code, so FR76 12345 ... gives 12345. Any
                ' other country leaves the code empty, so no bank filter applies. A leading digit
                ' takes the first five characters. A number too short for these positions makes
                ' Substring throw, which the Catch reports.
                If Char.IsLetter(strCodeBanque(0)) Then
                    strLettre = strCodeBanque.Substring(0, 2)
                    If strLettre <> "FR" Then
                        strCodeBanque = ""
                    Else
                        strCodeBanque = strCodeBanque.Substring(4, 5)
                    End If
                Else
                    strCodeBanque = strCodeBanque.Substring(0, 5)
                End If
            End If

            ' Recherche d'un serveur dont le code banque correspond à celui entré (Dans le cas contraire, on cherche tout serveur associé au profil)
            '----------------------------------------------------------------------------------------------------------------------------------------
            If strCodeBanque.Trim.Length > 0 Then
                ' Dépile tous les serveurs ne correspondant pas au code banque recherché
                '-----------------------------------------------------------------------
                For Each drServeur As DataRow In dtServeur.Rows
                    ' Rows to drop are gathered first and removed afterwards, because removing
                    ' rows while enumerating dtServeur.Rows would break the loop.
                    If drServeur("CODE_BANQUE").ToString <> strCodeBanque Then
                        listDR.Add(drServeur)
                    End If
                Next

                ' Retire de la table des serveurs les serveurs non adéquats
                ' ---------------------------------------------------------
                For Each drServeur As DataRow In listDR
                    ' Removes rows from the cached table itself, so dtServeur holds only matching
                    ' servers until the next run clears it.
                    dtServeur.Rows.Remove(drServeur)
                Next

                ' Vérifie si au moins un serveur est adéquat au code banque
                '----------------------------------------------------------
                If dtServeur.Rows.Count > 0 Then
                    ' At least one server of the file's bank is linked to the profile, so the
                    ' check passes and reports how many.
                    meDiagnostic.Text += vbCrLf & "Il y a " & dtServeur.Rows.Count & " serveur" & If(dtServeur.Rows.Count = 1, "", "s") & " associé au code banque '" & strCodeBanque & "' référençant ce profil"
                Else
                    meDiagnostic.Text += vbCrLf & "Aucun serveur associé au code banque '" & strCodeBanque & "' ne référence ce profil"
                    Return False
                End If
            Else
                ' Without a usable bank code every server linked to the profile counts, so the
                ' check succeeds as long as one exists.
                meDiagnostic.Text += vbCrLf & "Il y a " & dtServeur.Rows.Count & " serveur" & If(dtServeur.Rows.Count = 1, "", "s") & " référençant ce profil"
            End If
        Catch ex As Exception
            meDiagnostic.Text += vbCrLf & "Problème lors de la vérification de l'association Serveur/Opération adéquate : " & ex.Message
            Return False
        End Try

        Return True
    End Function

#End Region

End Class

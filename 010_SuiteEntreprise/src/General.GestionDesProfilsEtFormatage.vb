Imports System.IO
Imports TurboDLL.AccesModules.ListeModule
Imports ComponentFactory.Krypton.Toolkit
Imports ControlUtil
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General
Imports TurboDLL.GestionFichierXML
Imports TurboDLL.SauvegardeRestauration
Imports TurboDLL.MiseAJourBases
Imports TurboDLL.Releve
Imports SuiteEntreprise.ModuleEllisphere
Imports SuiteEntreprise.CofaceRating1
Imports TurboDLL
Imports System.Text
Imports System.IO.Compression
Imports Newtonsoft.Json
Imports TurboDLL.Cryptage
Imports System.Data.SqlClient
Imports Xceed.Compression
Imports Xceed.Compression.Formats
Imports TurboDLL.GestionDesFichiersIni
Imports System.Runtime.InteropServices
Imports System.Net.Mail
Imports System.Xml
Imports SuiteEntreprise.Arborescence
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Module General




    ''' <summary>
    ''' Met à jour changements profil de la base de données actuellement connectée
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub UpdateBaseWithProfilXML(ByVal profil As TurboDLL.GestionFichierXML.PROFILS, Optional ByVal strCheminDonnees As String = Nothing)

        'ne faire que sur la base active
        If profil.CHEMINDONNEES.ToUpper <> TurboDLL.BaseDeDonnees.gstrCheminDonnees.ToUpper AndAlso strCheminDonnees Is Nothing Then Return



        ' Saving a profile always sets PROFIL_SUPPRIME back to False, so saving restores a profile
        ' that SupprimerProfilXmlDesBases flagged as deleted.
        Dim strSQL As StringBuilder = New StringBuilder("UPDATE PROFILS_SE SET ")
        strSQL.Append("PROFIL_SUPPRIME = " & False & ",")
        strSQL.Append("DATE_MODIF" & " = " & FormaterDate(Now, True) & ",")
        strSQL.Append("DROIT_ADMIN" & " = " & CodeCrypteToBoolean(profil.DROITS_ADMINISTRATEUR, False) & ",")
        strSQL.Append("MDP = '" & Replace(profil.PASSWORD, "'", "''") & "',")
        strSQL.Append("DROIT_GESTIONNAIRE_RISQUE" & " = " & CodeCrypteToBoolean(profil.DROITS_MANAGER_RISQUE, False) & ",")
        strSQL.Append("RESTRICTION_COMPTE" & " = " & profil.RESTREINDRE_SOCIETES_COMPTES & ",")

        'autorisations
        Dim autorisation As AUTORISATIONS
        ' Every entry appends the same ACCES_ column names. With no entry the access columns keep
        ' their stored values.
        For Each autorisation In profil.AUTORISATIONSCollection
            strSQL.Append("ACCES_PORT" & " = " & CodeCrypteToBoolean(autorisation.ACCES_PORT, False) & ",")
            strSQL.Append("ACCES_PREL" & " = " & CodeCrypteToBoolean(autorisation.ACCES_PREL, False) & ",")
            strSQL.Append("ACCES_SDD" & " = " & CodeCrypteToBoolean(autorisation.ACCES_SDD, False) & ",")
            strSQL.Append("ACCES_SDD_B2B" & " = " & CodeCrypteToBoolean(autorisation.ACCES_SDD_B2B, False) & ",")
            strSQL.Append("ACCES_SMR" & " = " & CodeCrypteToBoolean(autorisation.ACCES_SMR, False) & ",")
            strSQL.Append("ACCES_VIR" & " = " & CodeCrypteToBoolean(autorisation.ACCES_VIR, False) & ",")
            strSQL.Append("ACCES_SCT" & " = " & CodeCrypteToBoolean(autorisation.ACCES_SCT, False) & ",")
            strSQL.Append("ACCES_OPESWIFT" & " = " & CodeCrypteToBoolean(autorisation.ACCES_OPESWIFT, False) & ",")
            strSQL.Append("ACCES_VIREUR" & " = " & CodeCrypteToBoolean(autorisation.ACCES_VIREUR, False) & ",")
            strSQL.Append("ACCES_VIRINT" & " = " & CodeCrypteToBoolean(autorisation.ACCES_VIRINT, False) & ",")
            strSQL.Append("ACCES_REL" & " = " & CodeCrypteToBoolean(autorisation.ACCES_REL, False) & ",")
            strSQL.Append("ACCES_SOC" & " = " & CodeCrypteToBoolean(autorisation.ACCES_SOC, False) & ",")
            strSQL.Append("ACCES_TRANS" & " = " & CodeCrypteToBoolean(autorisation.ACCES_TRANS, False) & ",")
        Next
        strSQL.Append("INTERDIRE_VISU_HISTO" & " = " & CodeCrypteToBoolean(profil.INTERDIRE_HISTORIQUE, False) & ",")
        strSQL.Append("INTERDIRE_VISU_JOURNAL_TELETRANS" & " = " & CodeCrypteToBoolean(profil.INTERDIRE_JOURNAL_TELETRANSMISSION, False) & ",")
        strSQL.Append("INTERDIRE_VISU_VIREMENTS_SALAIRE" & " = " & CodeCrypteToBoolean(profil.INTERDIRE_VISU_VIREMENTS_SALAIRE, False) & ",")
        strSQL.Append("INTERDIRE_VISU_JOURNAL_ACTION" & " = " & CodeCrypteToBoolean(profil.INTERDIRE_JOURNAL_ACTION, False) & ",")
        ' This column has no trailing comma and must stay the last one before WHERE. A column
        ' added after it needs a comma here.
        strSQL.Append("INTERDIRE_GESTION_CLIENT" & " = " & CodeCrypteToBoolean(profil.INTERDIRE_GESTION_CLIENT, False))
        strSQL.Append(" WHERE PROFIL_SE = '" & CleanSqlArgument(profil.NOM, False) & "'")
        'list des requetes dans la constitution d'une transaction
        Dim requetes As List(Of String) = New List(Of String)
        requetes.Add(strSQL.ToString)
        ' The DELETE runs before the INSERTs, so account restrictions are replaced rather than
        ' merged. When restriction is off, only the DELETE runs and the profile is left with no
        ' restriction rows.
        requetes.Add("DELETE FROM RESTRICTION_COMPTE_PROFIL WHERE PROFIL_SE = '" & CleanSqlArgument(profil.NOM, False) & "'")
        If profil.RESTREINDRE_SOCIETES_COMPTES = True Then
            For Each SCCollection As SOCIETE_COMPTE In profil.LISTE_SOCIETES_COMPTES
                ' SOC_CODE and DOS_CODE are written without quotes, so both must be numeric.
                requetes.Add("INSERT INTO RESTRICTION_COMPTE_PROFIL (PROFIL_SE, SOC_CODE, DOS_CODE) " &
                             "VALUES ('" & CleanSqlArgument(profil.NOM, False) & "'," & SCCollection.SOC_CODE & "," & SCCollection.DOS_CODE & ")")
            Next
        End If

        ' When a folder is given, the queries run on SE_socw.accdb in that folder through a
        ' connection opened and closed here. Otherwise they run on the active company base.
        If Not strCheminDonnees Is Nothing Then
            ' Ouverture de la connexion sur la Socw spécifique (répertoire choisi)
            Dim cnn As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & getBddPass() &
                                                ";Data Source=" & Path.Combine(strCheminDonnees, "SE_socw.accdb") & ";Mode=" & ADODB.ConnectModeEnum.adModeReadWrite &
                                                ";Persist Security Info=False")
            Try
                cnn.Open()
                ExecuterTransaction(requetes, cnn)
            Finally
                cnn.Close()
            End Try
        Else
            ExecuterTransaction(requetes, ModuleSociete.BDD, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Supprime un profil à un chemin de base de données spécifique
    ''' </summary>
    ''' <param name="strNom"></param>
    ''' <param name="strCheminDonnees"></param>
    ''' <remarks></remarks>
    Public Sub SupprimerProfilXmlDesBases(ByVal strNom As String, ByVal strCheminDonnees As String)
        Dim cnn As OleDbConnection
        cnn = Nothing
        ' Only a base whose version number is 6 is changed. Any other version leaves the profile
        ' untouched without a message. cnn may be filled by this call.
        Try
        If RecupererNumVersion(ModuleSociete.BDD, strCheminDonnees, cnn) = 6 Then
            'list des requetes dans la constitution d'une transaction
            Dim requetes As List(Of String) = New List(Of String)
            If Not cnn Is Nothing AndAlso cnn.State <> ConnectionState.Open Then cnn.Open()
            ' This is a soft delete: the profile row is kept with the flag set, while its
            ' restriction rows are removed.
            requetes.Add("UPDATE PROFILS_SE SET PROFIL_SUPPRIME = " & True & " WHERE PROFIL_SE = '" & CleanSqlArgument(strNom, False) & "'")
            requetes.Add("DELETE FROM RESTRICTION_COMPTE_PROFIL WHERE PROFIL_SE = '" & CleanSqlArgument(strNom, False) & "'")
            ' If no connection came back from the version check, the active company base is used.
            If cnn Is Nothing Then
                ExecuterTransaction(requetes, ModuleSociete.BDD, Nothing)
            Else
                ExecuterTransaction(requetes, cnn)
            End If
        End If
        Finally
            If Not cnn Is Nothing Then cnn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Récupére chaine de caractères contenant tous les comptes. Chaque compte est séparé par le paramètre strDelimiter
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function RecupererListeCompleteDOS_CODE(Optional ByVal strDelimiter As String = ", ", Optional ByVal blnAppliquerRestrictionCompte As Boolean = False, Optional ByVal blnModuleReleve As Boolean = False, Optional ByVal blnWithCompteLibre As Boolean = False) As String
        Dim dt As DataTable
        Dim strListCompletDOS As String = ""
        'récupère tous les DOS_CODE en excluant les comptes libre qui par défaut n'ont pas de pays et de devises dans on dom
        Dim strsql As String = "SELECT DISTINCT DOMICILIATION_SOCIETE.DOS_CODE " &
            "FROM DOMICILIATION_SOCIETE, no_emetteur " &
            " WHERE DOMICILIATION_SOCIETE.DOS_CODEPAYS <> ' ' AND DOMICILIATION_SOCIETE.DOS_DEVISE <> ' '"

        If blnAppliquerRestrictionCompte Then
            ' gstrListeComptes must already hold a comma-separated list of account codes.
            ' RecupSocieteParDefaut fills it only for a restricted profile.
            strsql += " AND DOMICILIATION_SOCIETE.DOS_CODE IN (" & gstrListeComptes & ")"
        End If

        If blnModuleReleve Then
            ' Without this join, the FROM is a cross product with no_emetteur that DISTINCT
            ' reduces to one row per account. If no_emetteur is empty, the cross product returns
            ' no accounts.
            strsql += " AND no_emetteur.DOS_CODE = DOMICILIATION_SOCIETE.DOS_CODE AND no_emetteur.APPL_CODE='TRVW'"
        End If

        'exclure les comptes libres
        If Not blnWithCompteLibre Then
            strsql += " AND DOS_TYPE <> '3'"
        End If

        dt = RecupererDonneesBase(strsql, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        For Each dr As DataRow In dt.Rows
            ' The delimiter goes only between codes: accounts 12 and 15 give "12, 15". No account
            ' gives "".
            If strListCompletDOS.Length > 0 Then
                strListCompletDOS += strDelimiter
            End If
            strListCompletDOS += dr.Item("DOS_CODE").ToString
        Next

        Return strListCompletDOS

    End Function

    ''' <summary>
    ''' Démarrage de la gestion des profils si activée. Sinon création du fichier xml par défaut.
    ''' </summary>
    ''' <remarks></remarks>
    Public Function LancementGestionDesProfils() As Boolean
        'Si on a l'option Administrateur  ou si - la gestion des profil n'est pas active
        'note : gblnProfilEnCoursAdministrateur est vrai par défaut
        If gblnProfilEnCoursAdministrateur Or gblnGestionDesProfilsActivee = False Then
            Dim blnGestionProfilActiveOuDesactivee As Boolean = False
            ' A missing setting, or one that decrypts to neither "oui" nor "non", counts as
            ' inactive, so the setup form is shown.
            If ConfigXMLSe.GESTION_DES_PROFILS IsNot Nothing AndAlso ConfigXMLSe.GESTION_DES_PROFILS <> "" Then
                If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                    blnGestionProfilActiveOuDesactivee = True
                ElseIf DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "non" Then
                    blnGestionProfilActiveOuDesactivee = False
                End If
            End If
            If blnGestionProfilActiveOuDesactivee = False Then
                Dim fb As New FormParametrageGestionDesProfils
                fb.ShowDialog()
                ' Any Tag other than 1 skips the profile form. An unset Tag becomes 0 through
                ' CInt.
                If CInt(fb.Tag) = 1 Then
                    Dim fc As New FormGestionDesProfils
                    fc.ShowDialog()
                    ' True is returned only when profile management is active once the form
                    ' closes. In that case the navigation bar is not refreshed here.
                    If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                        gblnGestionDesProfilsActivee = True
                        Return True
                    End If
                    mNavBarControl.NavBarControlMajGroupEtLink()
                End If
            Else
                Dim frm As New FormGestionDesProfils
                frm.ShowDialog()
            End If
        Else ' en cours le profil connecté n'a pas le droit d'accéder à cette fonction
            AlerteAfficherMessage(8135, "", "", "")
        End If
        Return False

    End Function


    ''' <summary>
    ''' charge un nouveau profil: récupère les droits de l'utilisateur connecté et met à jour les menu etc...
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LancementFenetreChangementProfil()

        'demander le mot de passe
        Dim f = New FormDemandeMdp(True)
        Dim resultat As DialogResult = f.ShowDialog()
        Try

            ' Cancel keeps the current profile. OK with a false Tag, or any other result, closes
            ' the application.
            If resultat = DialogResult.Cancel Then
                Exit Sub

            ElseIf resultat = DialogResult.OK AndAlso f.Tag Then

                ' This check runs before anything is stopped or closed, so a missing base leaves
                ' the current session as it was.
                If Not TurboDLL.BaseDeDonnees.TestPresenceBaseDeDonnees(Nothing, True, True) Then Return
                'Arret EllisphereS
                If gblnEllisphereFonctionnel Then
                    EllisphereArretService()
                Else
                    CofaceRatingArretService()
                End If

                ' Order matters: the bases are closed, Bpeuro.ini is reread and the new profile's
                ' default company and restrictions are set before the bases reopen under that
                ' profile.
                FermetureBasesDeDonnees()
                LireFichierIniBpeuro()
                RecupSocieteParDefaut()
                'Ouverture Bases de NEW profil
                If Not OuvertureBasesDeDonnees(ADODB.ConnectModeEnum.adModeReadWrite, False) Then
                    Throw New Exception(" erreur lors de l'ouverture des bases de données. L'application va être arrêtée.")
                End If

                'maj de la base si necessaire
                Dim blnMAJfaite As Boolean = False
                MiseAJourBasesDeDonnees(blnMAJfaite, "")
                If blnMAJfaite Then AlerteAfficherMessage(59001, "", "", "")

                ' The connection base is checked again after the update, because it can be missing
                ' at this point.
                If RecupererObjConnBases(ListeBDD.CONNEXION, False, -1) Is Nothing Then
                    If Not OuvertureBasesDeDonnees(ADODB.ConnectModeEnum.adModeReadWrite, False) Then
                        Throw New Exception(" erreur lors de l'ouverture des bases de données. L'application va être arrêtée.")
                    End If
                End If


                'permet de déverouiller les enregistrements pour l'utilisateur connecté
                If Not ConnexionLiberrerSociete(gintIdUtilisateur) Then
                    Throw New Exception(" erreur lors de la libération des enregistrements de connexion. L'application va être arrêtée.")
                End If

                'remettre a zéro les variables globales de societe et module
                gintSocieteSelectionne = -1
                gstrSocieteSelectionne = ""
                gintIntegrationRemise = CInt(GetModeIntegrationRemise())
                gstrModuleSelectionne = ModulePageDemarrage.ValeurModule

                StatusBar.StatusBarChangerNomProfil()
                Toolbar1.ToolbarModifierToolbar(False)
                Menu.MenuModifierMenu()
                Menu.MenuMAJMenu()
                mNavBarControl.NavBarControlMajGroupEtLink()

                'réactive Ellisphere
                If gblnEllisphereFonctionnel Then
                    ' Ellisphere or CofaceRating is restarted only after the menus, toolbar and
                    ' navigation bar reflect the new profile.
                    ModuleEllisphere.LancementEllisphere()
                Else
                    CofaceRating1.LancementCofaceRating("")
                End If
                gblnAfficherListeClientModifCofaceRating = True

            Else
                'quitter l'application
                gfrmMainForm.Close()

            End If
        Catch ex As Exception
            ' Any failure after the bases were closed leaves the session half switched, so the
            ' application is closed.
            AlerteAfficherMessage(8323, ex.Message, "", "")
            gfrmMainForm.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Met à jour le societe par défaut en fonction des informations renseignées dans le fichier xml de configuration
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RecupSocieteParDefaut()

        ' Kept as a String because the value is checked with IsNumeric before it is parsed.
        Dim intSocDef As String = ""
        Dim intIndexProfil As Integer = -1 'index du profil connecté actuel
        Dim blnRestreindreSociete As Boolean = False

        If gblnGestionDesProfilsActivee Then
            intIndexProfil = ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)
            intSocDef = ConfigXMLSe.PROFILSCollection(intIndexProfil).SOCIETE_DEFAUT
            blnRestreindreSociete = ConfigXMLSe.PROFILSCollection(intIndexProfil).RESTREINDRE_SOCIETES_COMPTES

            'modification identifiant de la société par défaut affecter à la gestion des profils
            If IsNumeric(intSocDef) Then
                gintSocieteParDefaut = Integer.Parse(intSocDef)
                'identifiant de la société par défaut affectée au module Banque Euro
                gintSocieteParDefautBPEuro = gintSocieteParDefaut
            End If

            'Modification liste des sociétés
            If Not IsNothing(ConfigXMLSe.PROFILSCollection(intIndexProfil).LISTE_SOCIETES_COMPTES) AndAlso ConfigXMLSe.PROFILSCollection(intIndexProfil).LISTE_SOCIETES_COMPTES.Count > 0 Then
                'la connexion nous renvoie une société ou les profils ne sont pas actifs
                'Je met à jour ici la valeur flag pour tout ce qui concerne les restrictions de compte dans ce module

                If blnRestreindreSociete Then
                    ' The account and company lists are refreshed only for a restricted profile.
                    ' Otherwise they keep their previous values, which are ignored while the flag
                    ' is False.
                    gblnRestreindreSociete = True
                    'alimenter les listes de comptes et societes
                    gstrListeComptes = ConfigXMLSe.PROFILSCollection(intIndexProfil).LISTE_SOCIETES_COMPTES.RecupListeComptesAvecVirgules(intIndexProfil, Nothing)
                    gstrListeSocietes = ConfigXMLSe.PROFILSCollection(intIndexProfil).LISTE_SOCIETES_COMPTES.RecupListeSocietesAvecVirgules(intIndexProfil, Nothing)
                Else
                    gblnRestreindreSociete = False
                End If

            Else
                'si aucune societe renseignée réinitialiser 
                gblnRestreindreSociete = False
                ' With no company list, both lists are cleared whatever the restriction setting.
                gstrListeComptes = Nothing
                gstrListeSocietes = Nothing
            End If

        Else
            'récupérer une valeur de société par défaut
            Dim strCheminFichierIni As String = My.Application.Info.DirectoryPath & "\bpeuro.ini"
            Dim MyIniFile As New GestionFichierIni(strCheminFichierIni)
            ' A missing key gives -1, which is stored as the default company. This branch leaves
            ' gblnRestreindreSociete and the lists as they were.
            intSocDef = MyIniFile.LireINI("GENERAL", "SocieteDefaut", "-1")

            If IsNumeric(intSocDef) Then
                gintSocieteParDefaut = Integer.Parse(intSocDef)
                'identifiant de la société par défaut affectée au module Banque Euro
                gintSocieteParDefautBPEuro = gintSocieteParDefaut
            End If

        End If

    End Sub

    ''' <summary>
    ''' Formate le montant a transformer en ajouter des décimale par defaut a 2, et applique une substitution du séparateur de décimal s'il n'est pas en place en US
    ''' </summary>
    ''' <param name="sMontant"></param>
    ''' <param name="blnConserverSepDecimalRegional">par défaut sa valeur est en true donc modifie bien le montant mais si elle est à false on ne modifie pas le montant</param>
    ''' <param name="IntNbDecimales"></param>
    ''' <returns>Le montant formater</returns>
    ''' <remarks></remarks>
    Public Function TransformerMontant(ByVal sMontant As String, Optional ByVal blnConserverSepDecimalRegional As Boolean = True, Optional ByVal intNbDecimales As Integer = 2) As String

        If blnConserverSepDecimalRegional Then
            Dim strDecimales As String = ""
            If intNbDecimales > 0 Then
                Dim i As Integer
                strDecimales = "."
                For i = 0 To intNbDecimales - 1
                    strDecimales += "0"
                Next
            End If
            ' Format replaces the "." in the pattern with the regional decimal separator and pads
            ' with zeros: "1234.5" with 2 decimals gives "1234.50", or "1234,50" under a comma
            ' culture. With 0 decimals the value is rounded to a whole number.
            Return Format(CDbl(sMontant), "##############0" & strDecimales)
        Else

            ' CStr writes the regional separator, which is swapped for ".": 1234,5 gives "1234.5".
            ' No zeros are added and intNbDecimales is ignored. This relies on
            ' gstrSymboleSepDecimales matching the current culture.
            Return Replace(CStr(CDbl(sMontant)), gstrSymboleSepDecimales, ".")
        End If

    End Function

    ''' <summary>
    ''' Formate le numéro de téléphone en insérant un séparateur unique entre chaque group de 2 chiffres.
    ''' </summary>
    ''' <param name="strNumero"></param>
    ''' <param name="strSeparateur"></param>
    ''' <param name="intPas"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FormaterNumeroDeTelephone(ByVal strNumero As String, ByVal strSeparateur As String, Optional ByVal intPas As Integer = 2) As String

        If strNumero Is Nothing Then
            Return Nothing
        End If

        Dim strNumeroFormate As String = ""
        If strNumero.Length > intPas Then
            Dim index As Integer
            index = strNumero.Length - intPas
            Do
                If index >= 0 Then
                    ' Groups are cut from the right, so an odd length leaves a shorter first
                    ' group: "123456789" with step 2 and "." gives "1.23.45.67.89", and
                    ' "0123456789" gives "01.23.45.67.89". The index, not the shortened strNumero,
                    ' picks each group; strNumero only has to reach empty to end the loop.
                    strNumeroFormate = strSeparateur & strNumero.Substring(index, intPas) & strNumeroFormate
                    strNumero = strNumero.Substring(0, index + 1)
                    index = index - intPas
                Else
                    If index + intPas > 0 Then
                        strNumeroFormate = strSeparateur & strNumero.Substring(0, index + intPas) & strNumeroFormate
                    End If
                    strNumero = ""
                End If
            Loop Until strNumero.Length <= 0

            If strSeparateur.Length > 0 Then
                ' Each group was added with a separator in front of it, so the leading one is
                ' removed here.
                strNumeroFormate = strNumeroFormate.Substring(strSeparateur.Length)
            End If

        Else
            Return strNumero
        End If
        Return strNumeroFormate

    End Function

    ''' <summary>
    ''' Cette fonction permet de formater un montant en enlevant tout signe de décimal. Exemple: si le montant contient des centimes e montant sera arrondit à l'unité. Cette fonction répond à une problèmatique de passage de montant pour une remise
    ''' </summary>
    ''' <param name="dlnMontantAFormater"></param>
    ''' <param name="intNBDecimales"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FormaterMontantRemise(ByVal dlnMontantAFormater As Double, Optional ByVal intNBDecimales As Integer = 2) As Double

        ' The amount becomes a whole number of smallest units: 15.75 with 2 decimals gives 1575.
        ' Convert.ToInt64 rounds half to even, so 12.5 with 0 decimals gives 12 and 13.5 gives 14.
        ' The rounding also absorbs binary error such as 0.29 * 100 = 28.999999999999996, which
        ' gives 29. Values outside the Int64 range throw OverflowException.
        Return Convert.ToInt64(dlnMontantAFormater * (Math.Pow(10, intNBDecimales)))

    End Function

    ''' <summary>
    '''Formater une date avec des «/» comme séparateurs.
    ''' </summary>
    ''' <param name="date1"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FormaterDateJourMoisAnnee(ByVal date1 As DateTime) As String

        Const SepDate As String = "/"

        ' Day and month are not zero-padded: day 5 of month 3 gives "5/3/" followed by the year.
        FormaterDateJourMoisAnnee = date1.Day.ToString & SepDate & date1.Month.ToString & SepDate & date1.Year.ToString
    End Function


#Region "GROUPES"
    ''' <summary>
    ''' met a jour les montant sur les groupes
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub GeneralMAJMontants()

        Dim IntAlerte As Integer = 698003
        Dim EndRows As Integer
        Dim dv As DataView
        Dim view As GridView

        If gstrModuleSelectionne = ModuleSEPACreditTransfert.ValeurModule Then
            ' The SEPA credit transfer module asks with its own confirmation message. Every other
            ' module uses the default one.
            IntAlerte = 698002
        End If

        If AlerteAfficherMessage(IntAlerte, "", "", "") = vbYes Then

            Try

                view = DataGrid1.DatagridRecupererView
                ' The grid source is a DataView, so the loop below covers only the rows the view
                ' currently exposes.
                dv = view.DataSource

                Dim Allreq As New List(Of String)

                For EndRows = 0 To dv.Count - 1

                    Dim CLupd As CLSRequeteUpdate = Nothing

                    Dim strNoeudSelectionne As String = gstrNoeudSelectionne
                    Select Case strNoeudSelectionne
                        Case ModuleSEPADebitDirect.SDD_GROUPES, ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES
                            CLupd = New CLSRequeteUpdate("REPERE_DESTINATAIRE")
                            ' Direct debit and B2B groups take DD_ columns and SEPAmail groups
                            ' take DRE_ columns. Both update REPERE_DESTINATAIRE keyed by ID_DEST,
                            ' DOD_CODE and the group reference.
                            CLupd.addMontant("DEST_MONTANT", TransformeCStr(dv.Item(EndRows).Item("DD_MONTANT"), False, True))
                            CLupd.addWhereInteger("ID_DEST", TransformeCStr(dv.Item(EndRows).Item("ID_DEST"), False, True))
                            CLupd.addWhereInteger("DOD_CODE", TransformeCStr(dv.Item(EndRows).Item("DOD_CODE"), False, True))
                            CLupd.addWhere("DEST_REPERE", TransformeCStr(dv.Item(EndRows).Item("DD_REPERE"), False, True))

                        Case ModuleSEPACreditTransfert.SCT_GROUPES
                            CLupd = New CLSRequeteUpdate("REPERE_BENEFICIAIRE")
                            CLupd.addMontant("BENEF_MONTANT", TransformeCStr(dv.Item(EndRows).Item("CT_MONTANT"), False, True))
                            CLupd.addWhereInteger("ID_BENEF", TransformeCStr(dv.Item(EndRows).Item("ID_BENEF"), False, True))
                            CLupd.addWhereInteger("DOB_CODE", TransformeCStr(dv.Item(EndRows).Item("DOB_CODE"), False, True))
                            CLupd.addWhere("BENEF_REPERE", TransformeCStr(dv.Item(EndRows).Item("CT_REPERE"), False, True))

                        Case ModuleSEPAmailRUBIS.SMR_GROUPES
                            CLupd = New CLSRequeteUpdate("REPERE_DESTINATAIRE")
                            CLupd.addMontant("DEST_MONTANT", TransformeCStr(dv.Item(EndRows).Item("DRE_MONTANT"), False, True))
                            CLupd.addWhereInteger("ID_DEST", TransformeCStr(dv.Item(EndRows).Item("ID_DEST"), False, True))
                            CLupd.addWhereInteger("DOD_CODE", TransformeCStr(dv.Item(EndRows).Item("DOD_CODE"), False, True))
                            CLupd.addWhere("DEST_REPERE", TransformeCStr(dv.Item(EndRows).Item("DRE_REPERE"), False, True))

                    End Select

                    Allreq.Add(CLupd.toRequeteString(False, False))

                Next


                ' All updates are built first and sent in one call. The returned count is shown by
                ' message 1152.
                Dim begg As Integer = ExecuterTransaction(Allreq.ToArray(), gstrModuleSelectionne)
                AlerteAfficherMessage(1152, begg, "", "")

                ' The search is rerun so the grid shows the amounts as stored.
                RechercheTraitementRecherche(False, True, True)

            Catch ex As Exception
                AddErreurSev2ToLog("Erreur lors de la mise à jour des montants dans les groupes : " & ex.Message & ex.StackTrace)
                AlerteAfficherMessage(89604, "", "", "")
            End Try

        End If
    End Sub


#End Region


    Public Sub GeneralRecupererVille(ByVal strCodePostal As String, ByRef combo As ComboAlphaNum, ByRef txtbox As TextboxAlphaNum)

        ' The postal code is encrypted before the comparison because TableCPVille stores encrypted
        ' values; the VILLE values read back are decrypted below for the same reason.
        Dim strSql As String = "SELECT VILLE FROM TableCPVille WHERE Code_Postal = '" & Replace(Crypter(strCodePostal), "'", "''") & "' ORDER BY VILLE;"
        Dim ds As New DataTable

        ds = RecupererDonneesBase(strSql, BaseDeDonnees.ListeBDD.BPCPVille, True, Nothing, -1, Nothing, Nothing)

        ' The list is emptied before the result is checked, so no city from a previous lookup
        ' remains.
        combo.BeginUpdate()
        combo.Items.Clear()
        combo.EndUpdate()

        Dim Ville As String = Nothing

        ' When no table comes back, only the list is hidden and the text box keeps its content.
        If ds Is Nothing Then
            combo.Visible = False
        ElseIf ds.Rows.Count = 0 Then
            ' No matching city clears the text box.
            txtbox.ResetText()
            combo.Visible = False
        ElseIf ds.Rows.Count = 1 Then
            ' A single city is put straight into the text box and the list stays hidden.
            txtbox.Text = DeCrypter((ds.Rows(0).Item("VILLE")))
            combo.Visible = False
        Else
            'Il y a plusieur Ville pour un Code postal
            combo.BeginUpdate()
            Dim i As Integer = 0
            For i = 0 To ds.Rows.Count - 1
                combo.Items.Add(DeCrypter(ds.Rows(i).Item("VILLE")))
            Next
            combo.EndUpdate()
            combo.Visible = True
            ' ORDER BY ran on the stored encrypted values, so the query order is not alphabetical;
            ' sorting is applied here on the decrypted names before the first one is selected.
            combo.Sorted = True
            combo.SelectedIndex = 0
        End If
    End Sub


End Module

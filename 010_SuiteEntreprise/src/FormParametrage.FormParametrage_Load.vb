' Fills the settings form when it loads. Values come from process-wide flags in General and
' TurboDLL.General, from keys of bpeuro.ini in the application folder read through a
' GestionFichierIni instance, and from a few other sources: accueil.XML, Config.XML, the installed
' .DICO language files and one PARAM_DIVERS row. Licence flags from AccesModule.NumeroSerie decide
' which panels and options are shown or enabled. Several of those checks run after a control's
' value was first loaded, so the order of the blocks decides what the user finally sees. The flags
' read from accueil.XML can also force the SCT and SDD auto-conversion globals to True, so loading
' the form is not free of side effects.
Imports System.IO
Imports System.Globalization
Imports Microsoft.Win32
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data.Filtering

Partial Public Class FormParametrage
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs once on the form's Load event and does all the filling in sequence. Only the
    ''' accueil.XML block is wrapped in Try, so a failing conversion of an ini value further down
    ''' (CDbl, CInt, CBool, CDate or an out-of-range index) leaves the rest of the controls
    ''' unfilled.
    ''' </summary>
    Private Sub FormParametrage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reader bound to bpeuro.ini; every LireINI call below takes a section, a key and the text
        ' returned when the key is absent.
        Dim GestionINI As TurboDLL.GestionDesFichiersIni.GestionFichierIni
        ' Both flags stay False unless accueil.XML exists and holds the exact text "True"; they
        ' are applied near the end, after the licence checks.
        Dim DeclencherAutoSCT As Boolean = False
        Dim DeclencherAutoSDD As Boolean = False
        'Activation automatique des conversions SCT/SDD
        '-----------------------------------------------------------------------
        Try
            ' Any error here, such as a missing or malformed accueil.XML, is swallowed by the
            ' empty Catch, and the two flags simply stay False.
            Dim AccueilXML As New Xml.XmlDocument

            ' The file is looked up in the application's own folder, not in the current working
            ' directory.
            AccueilXML.Load(IO.Path.Combine(My.Application.Info.DirectoryPath, "accueil.XML"))

            Dim nsmgr As New Xml.XmlNamespaceManager(AccueilXML.NameTable)
            'Activation ou non des conversions SCT et SDD
            '--------------------------------------------
            Dim NoeudGlob As Xml.XmlNode = AccueilXML.SelectSingleNode("ACCUEIL/DECLENCHER_SCT_AUTO")
            If Not NoeudGlob Is Nothing Then
                ' The comparison is exact and case-sensitive: "true" or "TRUE" leaves the flag
                ' False.
                If NoeudGlob.InnerText = "True" Then
                    DeclencherAutoSCT = True
                End If
            End If
            ' The same node variable is reused; a missing DECLENCHER_SDD_AUTO node gives Nothing
            ' and skips the test without raising.
            NoeudGlob = AccueilXML.SelectSingleNode("ACCUEIL/DECLENCHER_SDD_AUTO")
            If Not NoeudGlob Is Nothing Then
                If NoeudGlob.InnerText = "True" Then
                    DeclencherAutoSDD = True
                End If
            End If
        Catch
        End Try
        '------------------------------------------------------------------------------------------------------
        'Récupération du chemin d'accès du Bpeuro pour la lecture des infos contenus dans le fichier Bpeuro.ini
        '------------------------------------------------------------------------------------------------------
        strRepertoireFichier = My.Application.Info.DirectoryPath & "\" & "bpeuro.ini"
        ' strRepertoireFichier is a form field, so the bpeuro.ini path stays available to the
        ' form's other methods after the load.
        GestionINI = New TurboDLL.GestionDesFichiersIni.GestionFichierIni(strRepertoireFichier)
        '-----------------------------------------------------------------------------------
        'Récupération de l'état de la checkbox Edition simplifiée et afficher les équivalents
        '-----------------------------------------------------------------------------------
        chkEditionSimplifiee.Checked = General.gblnEditerBordereauSimplifie
        chkEquivalent.Checked = General.gblnAfficherEquivalent
        'Traitement Turbo Update
        '******************************
        If gstrMAJAutoBPeuro = "1" Then
            chkTurboUpdateAuto.Checked = True
        Else
            chkTurboUpdateAuto.Checked = False
        End If
        'Récupération de la valeur du champs GENERAL/MajCoursDevise du fichier ini
        '-------------------------------------------------------------------------
        PanelControlCoursDevise.Visible = GestionINI.LireINI("GENERAL", "MajCoursDevise", CStr(False))
        'Récupération de la valeur du champs TRANSMISSION/AfficherOperations de Bpeuro.ini
        '--------------------------------------------------------------------------------
        If CDbl(GestionINI.LireINI("TRANSMISSION", "AfficherOperations", "1")) = 1 Then
            chkAfficherLesOpe.Checked = True
        Else
            chkAfficherLesOpe.Checked = False
        End If

        'Récupération de la valeur du champs TRANSMISSION/SiConflitRemise de Bpeuro.ini
        '------------------------------------------------------------------------------
        ComboBoxEditConflitRemise.EditValue = ComboBoxEditConflitRemise.Properties.Items(CInt(GestionINI.LireINI("TRANSMISSION", "SiConflitRemise", "0")))
        'Récupération de la valeur du champs TRANSMISSION/AfficherCheminComplet de Bpeuro.ini
        '------------------------------------------------------------------------------------
        If CDbl(GestionINI.LireINI("TRANSMISSION", "AfficherCheminComplet", "0")) = 1 Then
            chkAfficherCheminComplet.Checked = True
        Else
            chkAfficherCheminComplet.Checked = False
        End If
        'Récupération de la propriété Boite d'envoi asynchrone dans le fichier Bpeuro.ini
        '-------------------------------------------------------------------------------
        CheckEditBoiteEnvoiAsynchrone.Checked = GestionINI.LireINI("TRANSMISSION", "BoiteEnvoiAsync", CStr(True))
        'Emecher le codeBloquant lorsque l'on saisie un code Bic dans l'IBAN
        CheckEditEmpecherCodeBicIncoherent.Checked = GestionINI.LireINI("GENERAL", "EmpecherSaisieBicIncoherent", CStr(True))
        'Code bloquant qui empeche de séléctionner le code
        CheckEditCodeBloquant.Checked = GestionINI.LireINI("GENERAL", "CodeBloquant", CStr(True))
        'Nombre de jours conservés dans les traces
        '-----------------------------------------
        txtnumDureeHistorique.Text = CStr(TurboDLL.General.gintDureeHistorique)
        ' Numeric globals are shown as text in numeric text boxes; the conversion back happens
        ' elsewhere when the form is saved.
        txtnumDelaiSauvegarde.Text = CStr(General.gintDelaiSauvegarde)
        txtDelaiRappel.Text = CStr(General.gintDelaiRappel)
        txtDelaiRappelPrelAuto.Text = CStr(General.gintDelaiRappelPrelAuto)
        'Délai de prévenance RUM
        SpinEditRappelMandat.EditValue = TurboDLL.General.gintDelaiRappelExpMandat
        'Lancer l'intégration auto des remises dès l'arrivée de relevés
        chkIntegrationAuto.Checked = General.gblnIntegrationAuto
        'Intégrer dans les remises les écritures arrivées dans les relevés  
        chkIntegRemiseInconnu.Checked = General.gblnIntegrationRemiseInconnues
        'forçage de l'intégration même si des écritures bloquantes présentes
        chkForcageIntegration.Checked = General.gblnForcageIntegration
        'Suppression automatique des écritures sans remise et sans règle
        radSuppAuto.Checked = General.gblnSuppressionEcritureAuto
        'Edition du rapport division lors de l'intégration auto
        chkEditionRapp.Checked = General.gblnEditionRapportIntegration
        'Afficher les libellés complémentaires dans l'édition des relevés
        chkLibellesComp.Checked = General.gblnAfficherLibellesComp
        'Edition Automatique des relevés
        chkEditionAuto.Checked = General.gblnEditionAutomatiqueReleve
        'Imprimer les relevés vides
        chkExtraitsVides.Checked = General.gblnEditionExtraitsVides
        'Comptes libres
        chkActiverCompteLibre.Checked = General.gblnComptsLibresActives
        'Edition Automatique des remises par prélèvement automatique
        CheckEditCodeBloquant.Checked = GestionINI.LireINI("GENERAL", "CodeBloquant", "TRUE")
        ' Automatic generation of direct-debit batches comes from the global flag, not from the
        ' ini file.
        chkGenerationAuto.Checked = General.gblnGenerationAutoPrelevement
        'Creation par defaut de cartes, remises et écritures détaillées
        radTypeEcritureDetaille.Checked = General.gblnCreationEcritureDetaille
        'Edition directe des cartes, remises et écritures détaillées
        chkEditionDetailleeTrans.Checked = General.gblnEditionDetailleeTrans
        'Saisie des adresses obligatoires
        chkSaisieAdresses.Checked = General.gblnSaisieAdresseObligatoire
        'Saisie de l'IBAN obligatoire
        chkSaisieIBANobligatoire.Checked = General.gblnSaisieIBANObligatoire

        ' Only the value 1 checks the box; 0 or any other number leaves it unchecked.
        If General.gintGenererRemisePourAcceptation = 1 Then
            chkGenererRemisePourAcceptation.Checked = True
        Else
            chkGenererRemisePourAcceptation.Checked = False
        End If

        'Intégration des remises
        Select Case General.gintIntegrationRemise
            Case 1
                radIntegRemiseManuelle.Checked = True
            Case 2
                radIntegRemiseAuto.Checked = True
            Case 3
                radIntegRemiseSemiAuto.Checked = True
            Case Else
                radIntegRemiseInactive.Checked = True
        End Select

        'Ordre de tri par défaut des bordereaux dans la base de données
        '--------------------------------------------------------------
        cboTriBordereaux1.SelectedIndex = General.gstrTriBordereaux.Substring(0, 1)
        cboTriBordereauxOrdre1.SelectedIndex = General.gstrTriBordereaux.Substring(1, 1)
        cboTriBordereaux2.SelectedIndex = General.gstrTriBordereaux.Substring(2, 1)
        cboTriBordereauxOrdre2.SelectedIndex = General.gstrTriBordereaux.Substring(3, 1)
        'Ouverture des mails par defaut ou non
        '---------------------------------------------------
        If gblnMailDefaut = False Then
            radMailOutlook.Checked = True
        Else
            radMailDefaut.Checked = True
        End If

        ' Without profile management the three paths and the default company combo can be edited.
        ' In the Else branch the same paths are still shown, but locked, and lblInfo is displayed
        ' instead.
        If TurboDLL.General.gblnGestionDesProfilsActivee = False Then  'ON N'EST PAS EN GESTION DES PROFILS
            lblInfo.Visible = False
            'POUR AFB
            '--------
            txtCheminAfb.Text = TurboDLL.General.gstrCheminAFB
            txtCheminBases.Text = TurboDLL.BaseDeDonnees.gstrCheminDonnees
            txtCheminRemises.Text = TurboDLL.General.gstrCheminRemises
            txtCheminAfb.Enabled = True
            txtCheminBases.Enabled = True
            txtCheminRemises.Enabled = True
            btnCheminAfb.Enabled = True
            btnCheminBases.Enabled = True
            btnCheminRemises.Enabled = True
            cboSocDefaut.Enabled = True
        Else
            lblInfo.Visible = True
            'POUR AFB
            '--------
            txtCheminAfb.Text = TurboDLL.General.gstrCheminAFB
            txtCheminBases.Text = TurboDLL.BaseDeDonnees.gstrCheminDonnees
            txtCheminRemises.Text = TurboDLL.General.gstrCheminRemises
            txtCheminAfb.Enabled = False
            txtCheminBases.Enabled = False
            txtCheminRemises.Enabled = False
            btnCheminAfb.Enabled = False
            btnCheminBases.Enabled = False
            btnCheminRemises.Enabled = False
            cboSocDefaut.Enabled = False
        End If

        ' Runs after the enabled state of cboSocDefaut has been set, so the list is filled
        ' whichever branch was taken above.
        RemplirComboSocietes()
        'MODE DE TRANSMISSION
        'Lecture dans le fichier Bpeuro.ini
        If GestionINI.LireINI("GENERAL", "MediaUtilise", "-1") = "1" Then
            radTeletransmission.Checked = True
            txtCheminTeletrans.Text = GestionINI.LireINI("GENERAL", "ETEBAC", "-1")
            txtScenario.Text = General.gstrScenarioDefaut
        Else
            radDisquette.Checked = True
            txtCheminDisquette.Text = GestionINI.LireINI("GENERAL", "CheminDisquette", "-1")
        End If

        'Chemin de sauvegarde pour les relevés
        '-------------------------------------
        If GestionINI.LireINI("GENERAL", "CheminSauvegardeAuto", "") <> "" Then
            chkSauvegarde.Checked = True
            txtCheminSauvegarde.Text = GestionINI.LireINI("GENERAL", "CheminSauvegardeAuto", "-1")
        End If

        'Sauvegarde de l'ancien chemin de la base de données pour la réinitialisation
        '-----------------------------------------------------------------------------
        strSauvCheminBases = TurboDLL.BaseDeDonnees.gstrCheminDonnees

        'On teste la hauteur de l'écran pour ajuster la hauteur de la form
        Dim rectEcran As System.Drawing.Rectangle = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea
        ' When the form is as tall as the screen's working area or taller, it is shrunk to that
        ' height and auto-scroll is turned on. The 15-pixel widening leaves room for the vertical
        ' scrollbar. The Else branch undoes both, so calling this again does not keep widening the
        ' form.
        If rectEcran.Height <= Me.Height Then
            Me.Height = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height
            If Me.AutoScroll = False Then
                Me.AutoScroll = True
                Me.Width += 15
            End If
        Else
            If Me.AutoScroll Then
                Me.AutoScroll = False
                Me.Width -= 15
            End If
        End If

        'Préselectionne la langue utilisée
        Dim tbl As System.Data.DataTable = New DataTable
        Dim tblidColumn As DataColumn
        Dim htLangues As New Collections.Hashtable
        Dim UnDirectoryInfo As New System.IO.DirectoryInfo(My.Application.Info.DirectoryPath)
        Dim flInfo As System.IO.FileInfo
        Dim strFichierSansExt As String = ""
        Dim code_langue As String = ""

        ' The loop creates exactly two string columns, CODE_ISO and LANGUE; the Case Else branch
        ' is never reached for 0 and 1.
        For i = 0 To 1
            tblidColumn = New DataColumn
            Select Case i
                Case 0
                    tblidColumn.DataType = Type.GetType("System.String")
                    tblidColumn.ColumnName = "CODE_ISO"
                Case 1
                    tblidColumn.DataType = Type.GetType("System.String")
                    tblidColumn.ColumnName = "LANGUE"
                Case Else
            End Select
            tbl.Columns.Add(tblidColumn)

        Next i

        ' tblDV.Table is the same tbl object, so rows added through the view's table end up in the
        ' table bound to the combo.
        Dim tblDV As New DataView(tbl)
        tblDV.Sort = "LANGUE"

        ' Neutral cultures are keyed by their upper-cased three-letter ISO language name. When two
        ' cultures share a code, the first one keeps its native name, because later duplicates are
        ' skipped.
        Dim cultures() As CultureInfo _
        = CultureInfo.GetCultures(CultureTypes.NeutralCultures)
        For Each Culture In cultures
            If Not htLangues.ContainsKey(UCase(Culture.ThreeLetterISOLanguageName)) Then
                htLangues.Add(UCase(Culture.ThreeLetterISOLanguageName), Culture.NativeName)
            End If
        Next

        Dim drNew As DataRow
        drNew = tblDV.Table.NewRow

        ' The French row is added unconditionally, so the list is never empty even when no .DICO
        ' file exists.
        drNew("CODE_ISO") = "FRA"
        drNew("LANGUE") = htLangues.Item("FRA")

        tblDV.Table.Rows.Add(drNew)

        'En supposant qu'il y est d'autres cultures chez vous que dans l'OFFICIEL
        For Each flInfo In UnDirectoryInfo.GetFiles("*.DICO")
            strFichierSansExt = System.IO.Path.GetFileNameWithoutExtension(flInfo.Name)
            ' Mid starts at position length minus 2 and asks for more characters than remain, so
            ' it returns the last three characters of the name. For example, "LangueENG" (9
            ' characters) starts at position 7 and yields "ENG".
            code_langue = Mid(strFichierSansExt, strFichierSansExt.Length - 2, strFichierSansExt.Length - 1)

            ' Files whose last three letters are not a known ISO code are ignored and do not
            ' appear in the list.
            If htLangues.ContainsKey(UCase(code_langue)) Then
                drNew = tblDV.Table.NewRow
                drNew("CODE_ISO") = UCase(code_langue)
                drNew("LANGUE") = htLangues.Item(UCase(code_langue))
                tblDV.Table.Rows.Add(drNew)
            End If
        Next flInfo

        Me.cboLangues.Properties.DataSource = tbl


        ' "-1" means no language has been chosen yet; it falls back to French and is written back
        ' to the global itself, not only to the combo.
        If gstrLangueUtilisee = "-1" Then gstrLangueUtilisee = "FRA"
        ' EditValue is matched against the bound rows, so a language without a matching .DICO row
        ' has no row to select.
        Me.cboLangues.EditValue = gstrLangueUtilisee

        'Sauvegarde de l'ancien chemin de la base de données pour la réinitialisation
        '-----------------------------------------------------------------------------
        strCheminBases = TurboDLL.BaseDeDonnees.gstrCheminDonnees

        ' The Ultimate group is shown only when gintUltimateDate is 1; otherwise it keeps its
        ' designer visibility and chkUltimate is not touched.
        If gintUltimateDate = 1 Then
            gbxUltimate.Visible = True
            If gintUltimate = 1 Then
                Me.chkUltimate.Checked = True
            Else
                Me.chkUltimate.Checked = False
            End If
        End If
        'Chemin du fichier config.xml
        ConfigXMLLocal.FichierConfig = IO.Path.Combine(Application.StartupPath, "Config.XML")
        ' When Config.XML cannot be read, Deserialize returns something other than True and the
        ' shared-configuration controls keep their designer state.
        If ConfigXMLLocal.Deserialize(IO.Path.Combine(Application.StartupPath, "Config.XML"), False) = True Then
            ' PARTAGE_CONFIG is stored in encrypted form, so the test encrypts the literal with
            ' the same Crypter routine and compares the two results, rather than decrypting the
            ' stored value.
            If ConfigXMLLocal.PARTAGE_CONFIG = TurboDLL.General.Crypter("oui") Then
                chkConfigXML.Checked = True
                txtCheminConfigXML.Text = ConfigXMLLocal.CONFIG_PATH
                txtCheminConfigXML.Enabled = True
                btnConfigXML.Enabled = True
            Else
                chkConfigXML.Checked = False
                txtCheminConfigXML.Text = ""
                txtCheminConfigXML.Enabled = False
                btnConfigXML.Enabled = False
            End If
        End If

        'Affichage de l'activation ou non des conversions SCT/SDD Version 4
        '------------------------------------------------------------------
        Dim Maintenant As Date = Now()
        ' The activation date text is converted with CDate using the current culture. The SCT v4
        ' box is shown only once that date has passed, and is checked only if ActiverSCTv4 is "1".
        If Maintenant >= CDate(GestionINI.LireINI("SCT", "DateActivationSCTv4", "01/11/2010")) Then
            chkSCTv4.Visible = True
            If GestionINI.LireINI("SCT", "ActiverSCTv4", "0") = "1" Then
                chkSCTv4.Checked = True
            Else
                chkSCTv4.Checked = False
            End If
        Else
            chkSCTv4.Visible = False
        End If
        '--------------------------------------------------------------------
        'Lecture dans le fichier Bpeuro.ini du champs SCT/Comptabilisation
        '--------------------------------------------------------------------
        Dim Comptabilisation As String = GestionINI.LireINI("SCT", "Comptabilisation", "NonSpecifiee")
        ' Maps the ini text to combo indexes: "Unitaire" gives 2, "Globale" gives 1, and anything
        ' else, including the "NonSpecifiee" default, gives 0. The match is case-sensitive.
        Select Case Comptabilisation
            Case "Unitaire"
                cboSCTComptabilisation.SelectedIndex = 2
            Case "Globale"
                cboSCTComptabilisation.SelectedIndex = 1
            Case Else
                cboSCTComptabilisation.SelectedIndex = 0
        End Select


        'Récupération de la variable module indiquant que le module
        'manipulation des montants est autorisé.
        'Active le bouton "Règles des arrivées" si l'on a le droit manipulation montants
        'Et le radio bouton "Rapprochement des opérations" si l'on a le module manipulation des montants
        '------------------------------------------------------------------------------------------------
        If TurboDLL.AccesModules.AccesModule.NumeroSerie.Rapprochement = True Then
            btnAccesAuxRegles.Enabled = True
            radRapprochement.Enabled = True
            If GestionINI.LireINI("RELEVES", "RapprochementAuto", CStr(False)) Then
                radRapprochement.Checked = True
            Else
                radRapprochement.Checked = False
                btnAccesAuxRegles.Enabled = False
            End If
        Else
            radRapprochement.Enabled = False
            btnAccesAuxRegles.Enabled = False
        End If

        'Correction du code BIC et IBAN
        '------------------------------
        PanelControlCorrection.Visible = (TurboDLL.AccesModules.AccesModule.NumeroSerie.SEPADebitDirect OrElse TurboDLL.AccesModules.AccesModule.NumeroSerie.SEPACreditTransfert)

        '------------------
        'TURBO CONVERTISSEUR
        '-------------------------------------------------------------------------------
        gbxConv.Visible = (TurboDLL.AccesModules.AccesModule.NumeroSerie.ConvertisseurSCT Or TurboDLL.AccesModules.AccesModule.NumeroSerie.ConvertisseurSDD)
        gbxConvSDD.Visible = (TurboDLL.AccesModules.AccesModule.NumeroSerie.ConvertisseurSDD)
        CheckEditAfficherRapportConversion.Enabled = (TurboDLL.AccesModules.AccesModule.NumeroSerie.ConvertisseurSDD Or TurboDLL.AccesModules.AccesModule.NumeroSerie.ConvertisseurSCT)
        ceConversionAutoCamt54.Enabled = TurboDLL.AccesModules.AccesModule.NumeroSerie.Restitution_SEPA
        CheckEditPasRenommageCamt54Origine.Enabled = TurboDLL.AccesModules.AccesModule.NumeroSerie.Restitution_SEPA
        ' These three values can be overridden just below by the accueil.XML flags.
        CheckEditConv160.Checked = General.gblnConversionAutomatique160
        CheckEditConv320.Checked = General.gblnConversionAutomatique320
        CheckEditConvAVP.Checked = General.gblnConversionAutomatiqueAVP
        ' When accueil.XML requests automatic SCT conversion, the 160 and 320 conversion globals
        ' are set to True in memory and their boxes are shown checked and locked, whatever the
        ' saved setting was.
        If DeclencherAutoSCT = True Then
            General.gblnConversionAutomatique160 = True
            General.gblnConversionAutomatique320 = True
            CheckEditConv160.Visible = True
            CheckEditConv160.Checked = True
            CheckEditConv160.Enabled = False
            CheckEditConv320.Visible = True
            CheckEditConv320.Checked = True
            CheckEditConv320.Enabled = False
        End If
        ' Same forcing for the AVP conversion when automatic SDD conversion is requested.
        If DeclencherAutoSDD = True Then
            General.gblnConversionAutomatiqueAVP = True
            CheckEditConvAVP.Visible = True
            CheckEditConvAVP.Checked = True
            CheckEditConvAVP.Enabled = False
        End If
        'REFERENCE MANDAT
        '--------------------
        CheckEditRefMan.Checked = TurboDLL.General.SDDisGenerationRUMPersonnalisee()

        'AFFICHER RAPPORT CONVERSION
        'Afficher le rapport de conversion
        '---------------------------------
        CheckEditAfficherRapportConversion.Checked = CBool(GestionINI.LireINI("GENERAL", "AfficherRapportConversion", CStr(True)))

        'CORRECTION AUTOMATIQUE IBAN / BIC
        '---------------------------------
        CheckEditCorrectionAutomatique.Checked = General.gblnCorrectionBicIbanAutomatique
        'Rediger un rapport en cas de correction IBAN / BIC
        '---------------------------------
        CheckEditRapportCorrection.Checked = CBool(GestionINI.LireINI("GENERAL", "AfficherRapportCorrection", CStr(True)))

        'NE PAS CREER DE MANDAT LORS D'UNE CONVERSION AVP
        '------------------------------------------------
        CheckEditConvAVPInsererNouveauxMandats.Checked = CBool(GestionINI.LireINI("GENERAL", "BloquerCreationMandats", CStr(False)))
        'SUPPRIMER EXTENSIONS DES FICHIERS CREES
        '-----------------------------------------
        chkSupprimerExtension.Checked = CBool(GestionINI.LireINI("GENERAL", "SupprimerExtensionFichierCree", CStr(True)))

        'RAPPROCHER LES RUM AVEC LES COMPTES BANCAIRES UNIQUEMENT
        '-----------------------------------------
        CheckEditConvAVPRapprocherRUMavecComptesBancairesUniquement.Checked = CBool(GestionINI.LireINI("GENERAL", "RapprocherRUMAvecComptesBancaire", CStr(False)))

        ' Without the statements licence, manual deletion is forced and reconciliation is disabled
        ' again. This overrides whatever the reconciliation-licence block above set, so this block
        ' must stay after it.
        If TurboDLL.AccesModules.AccesModule.NumeroSerie.Releve = False Then
            radSuppManuelle.Checked = True
            radRapprochement.Enabled = False
            btnAccesAuxRegles.Enabled = False
        End If

        ' The comparison is case-insensitive through ToUpper. The default "-1" is not "TRUE", so a
        ' missing key leaves the box unchecked.
        If GestionINI.LireINI("GENERAL", "SuppressionEcrituresAutorisees", "-1").ToUpper = "TRUE" Then
            chkSupprimerLesEcritures.Checked = True
        Else
            chkSupprimerLesEcritures.Checked = False
        End If

        If GestionINI.LireINI("GENERAL", "AfficherCodeDansBordereau", "-1").ToUpper = "TRUE" Then
            chkEditionCodeBenef.Checked = True
        Else
            chkEditionCodeBenef.Checked = False
        End If
        'récupérer la taille max des fichiers envoyés.
        TxtTailleFichierMaxTransmission.Text = GestionINI.LireINI("GENERAL", "TailleFichierMaxTransmission", "2000000")

        ' CBool on ini text: "True" or any non-zero number checks the box, "False" or "0" unchecks
        ' it, and other text raises an exception.
        If CBool(GestionINI.LireINI("RELEVES", "UtiliserCodeOpe", CStr(False))) = True Then
            CheckEditAfficherCodeOpe.Checked = True
        Else
            CheckEditAfficherCodeOpe.Checked = False
        End If
        'Paramètrage de la mise à jour automatique des cours des devises
        '---------------------------------------------------------------
        If CBool(GestionINI.LireINI("GENERAL", "CoursDeviseAuto", CStr(False))) = True Then
            CheckEditMajAutoCoursDevises.Checked = True
        Else
            CheckEditMajAutoCoursDevises.Checked = False
        End If
        'Utiliser le libellé des codes opérations dans l'édition des relevés
        '-------------------------------------------------------------------
        If CBool(GestionINI.LireINI("RELEVES", "LibelleCodeOpeDansEdition", CStr(False))) = True Then
            CheckEditLibelleCodeOpeDansImpression.Checked = True
        Else
            CheckEditLibelleCodeOpeDansImpression.Checked = False
        End If

        'Vérifier s'il faut intégrer les écritures antérieuers à la date de génération de prélèvement lors des intégrations automatiques de relevés
        '--------------------------------------------------------------------------------------------------------------------------------------
        If CBool(GestionINI.LireINI("RELEVES", "EcritureNonAffectees", CStr(False))) = True Then
            chkECAutomatiserIntegrationEcrituresComptables.Checked = True
        Else
            chkECAutomatiserIntegrationEcrituresComptables.Checked = False
        End If
        ' Reads through the shared General.GBPEuroIni reader rather than the local GestionINI;
        ' with the default "True", earlier entries are integrated when the key is absent.
        chkECIntegrerEcrituresAnterieuresAJ.Checked = TurboDLL.General.TransformeCBool(General.GBPEuroIni.LireINI("RELEVES", "EcrituresComptablesIntegrerEcrituresAnterieuresAJ", "True"))
        'Comportement de la conversion SDD en cas de conflit sur un nouveau compte
        '--------------------------------------------------------------------------------------------------------------------------------------
        Dim drParam As DataRow = TurboDLL.BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM PARAM_DIVERS WHERE NOM_PARAM = 'CONV_NOUVEAU_COMPTE'", TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD(), Nothing, True, -1, Nothing, Nothing)
        ' A missing row or a value of 0 selects the first behaviour (index 0); any other value
        ' selects index 1.
        If drParam Is Nothing OrElse TurboDLL.General.TransformeCInt(drParam("VALEUR_PARAM"), 0D) = 0 Then
            cbeConvSDDConflitNouveauCompte.SelectedIndex = 0
        Else
            cbeConvSDDConflitNouveauCompte.SelectedIndex = 1
        End If
        ' With the reconciliation licence, the accounting-entries panel is shown and both of its
        ' checkboxes are loaded from global flags, replacing the ini-based value set earlier.
        ' Without it, the whole panel is hidden.
        If TurboDLL.AccesModules.AccesModule.NumeroSerie.Rapprochement = True Then
            pcEcrituresComptables.Visible = True
            chkECAutomatiserIntegrationEcrituresComptables.Visible = True
            chkECAutomatiserIntegrationEcrituresComptables.Enabled = True
            chkECValiderPropositionIntegration.Visible = True
            chkECAutomatiserIntegrationEcrituresComptables.Checked = General.gblnDeclencherAutomatisationIntegrationEcrituresComptables
            chkECValiderPropositionIntegration.Checked = General.gblnAccepterAutomatiquementPropositionIntegrationEcrituresComptables
        Else
            pcEcrituresComptables.Visible = False
        End If
        'Récupérer le mode de visualisation du tableau de trésorerie
        '-----------------------------------------------------------
        cbeModeVisualisation.SelectedIndex = TurboDLL.General.TransformeCInt(GestionINI.LireINI("Releves", "ModeVisualisationTableauTresorerie", "1"), 0D)

        'Controle BBAN IBAN au paiement
        '------------------------------
        ceControleBbanIbanAvantEnvoi.Checked = TurboDLL.General.TransformeCBool(GestionINI.LireINI("Transmission", "ControleBbanIbanAvantEnvoi", CStr(False)))
        ' The ini text is implicitly converted to an integer index; the default "0" selects the
        ' first behaviour.
        cbeComportementControleBBan.SelectedIndex = GestionINI.LireINI("Transmission", "ComportementControleBbanIban", "0")
        ceControleBbanIbanAfficherRapport.Checked = TurboDLL.General.TransformeCBool(GestionINI.LireINI("Transmission", "ControleBbanIbanRapportSiErreur", CStr(False)))

        'Controle avec analyse rapide du fichier REMISES
        '-----------------------------------------------
        CheckEditUtiliserAnalyseFichierRapide.Checked = CBool(GestionINI.LireINI("GENERAL", "AnalyseRapideFichier", CStr(False)))
        'Poser la question éditer les bordereaux de remise lors de la création des cartes, remises et écritures
        '-----------------------------------------------------------------------------------------------------
        CheckEditProposerEditionBordereauRemise.Checked = CBool(GestionINI.LireINI("GENERAL", "PoserQuestionEditionRemiseLorsCreation", CStr(True)))
        'Contrôle du format BIC / IBAN lors de la création d'une remise
        '-----------------------------------------------------------------------------------------------------
        CheckEditControleBicIbanCreationRemise.Checked = General.gblnControleBicIbanCreationRemise

        ' Enabled earlier only with the SEPA restitution licence; its checked state is loaded
        ' regardless of that licence.
        CheckEditPasRenommageCamt54Origine.Checked = CBool(GestionINI.LireINI("GENERAL", "PasRenommageCamt54Origine", CStr(False)))

        'Conversion auto CAMT
        '--------------------
        radEcritureUnitaire.Checked = (GestionINI.LireINI("TRESORERIE", "ChoixIntegrationEcriture", "1") = "1")
        ceConversionAutoCamt54.Checked = CBool(GestionINI.LireINI("GENERAL", "ConvAutoCamt54", "False"))

        'Sauvegarder les montants
        '---------------------------------
        If CBool(GestionINI.LireINI("GENERAL", "SauvegarderMontants", "False")) = True Then
            chkSauvegarderMontants.Checked = True
        Else
            chkSauvegarderMontants.Checked = False
        End If
        ' The SEPA restitution panel follows the licence flag, independently of the CAMT settings
        ' loaded above it.
        panRestitutionSEPA.Visible = TurboDLL.AccesModules.AccesModule.NumeroSerie.Restitution_SEPA
        chkEmpecherCreationRemiseIntegrationCAMT.Checked = CBool(GestionINI.LireINI("Releves", "EmpecherCreationRemiseIntegrationCAMT", "False"))

        'Date fin migration
        '------------------
        Dim strDateFinMigration = GestionINI.LireINI("GENERAL", "DateFinMigration", "01/02/2017")
        Dim dtFinMigration As Date = Nothing
        If Date.TryParseExact(strDateFinMigration, "dd/MM/yyyy", Nothing, System.Globalization.DateTimeStyles.AssumeLocal, dtFinMigration) Then
            deDateFinMigration.EditValue = dtFinMigration
        Else
            deDateFinMigration.EditValue = strDateFinMigration
        End If

        ceEditerLettresNotificationsSDD.Checked = CBool(GestionINI.LireINI("GENERAL", "EditerCourriersNotification", "True"))

        'SEPAmail
        '--------
        If TurboDLL.AccesModules.AccesModule.NumeroSerie.SEPAmailRUBIS Then XtraTabPageSMR.PageVisible = True
        ' The stored value is a number of days. -1 is treated as 0, so both mean no expiration.
        Dim intNbJours As Integer = TurboDLL.General.TransformeCInt(GestionINI.LireINI("SEPAmail", "DateExpiration", "0"), 0D)
        If intNbJours = -1 Then intNbJours = 0
        NbJours.Value = intNbJours
        ' Reads the count back from the control's text after setting Value. A value of 30 checks
        ' the expiration box and enables its panel, while 0 unchecks and disables both.
        If Convert.ToInt32(NbJours.Text) > 0 Then
            DateExpiration.Checked = True
            DateExpirationPanel.Enabled = True
        Else
            DateExpiration.Checked = False
            DateExpirationPanel.Enabled = False
        End If

        If CBool(GestionINI.LireINI("SEPAmail", "PaiementImmAccepte", "False")) = True Then
            PaiemImmAcc.Checked = True
        Else
            PaiemImmAcc.Checked = False
        End If
        If CBool(GestionINI.LireINI("SEPAmail", "ModifPaiementAcceptee", "False")) = True Then
            ModPaimentAcc.Checked = True
        Else
            ModPaimentAcc.Checked = False
        End If
        ' CBool("-1") is True, so automatic integration is on when the key is absent.
        chkSMRIntegrationAutomatique.Checked = CBool(GestionINI.LireINI("SEPAmail", "IntegrationAuto", "-1"))
        ' The report option is shown only while automatic integration is on, and its saved value
        ' is loaded only in that case; its "-1" default also means True.
        If chkSMRIntegrationAutomatique.Checked = True Then
            chkSMRAfficherRapportApresIntegrationAutomatique.Visible = True
            chkSMRAfficherRapportApresIntegrationAutomatique.Checked = CBool(GestionINI.LireINI("SEPAmail", "AfficherRapport", "-1"))
        Else
            chkSMRAfficherRapportApresIntegrationAutomatique.Visible = False
        End If
        chkSMRArchiverReports.Checked = CBool(GestionINI.LireINI("SEPAmail", "ArchiverReports", "False"))
        ' When no folder is stored, the default is an "Archives" subfolder of the application
        ' folder.
        beSMRDossierArchivage.Text = GestionINI.LireINI("SEPAmail", "DossierArchivage", Path.Combine(Application.StartupPath, "Archives"))
        Dim strCheminDArchivage4In = GestionINI.LireINI("RELEVES", "DossierArchivage", "False")

        ' An empty or blank path is treated like "False", that is, archiving off.
        If TurboDLL.General.IsEmpty(strCheminDArchivage4In, True) = True Then
            strCheminDArchivage4In = "False"
        End If

        ' Archiving of statements counts as off when the stored folder is the AFB folder itself or
        ' the text "false" in any case; otherwise the box is checked and the folder shown.
        If strCheminDArchivage4In = TurboDLL.General.gstrCheminAFB OrElse strCheminDArchivage4In.ToLower = "false" Then
            Me.chkArchivageReleves.Checked = False
        Else
            Me.chkArchivageReleves.Checked = True
            beDossierDArchivage.Text = strCheminDArchivage4In
        End If

        Dim strModeArchivageReleve = GestionINI.LireINI("RELEVES", "RenommerEtHorodater", "Renommer")
        ' Only the exact text "Renommer" selects plain renaming; any other value selects renaming
        ' with a timestamp.
        If strModeArchivageReleve = "Renommer" Then
            rbIntegrationReleve_Renommer.Checked = True
        Else
            rbIntegrationReleve_HorodaterEtRenommer.Checked = True
        End If

        'SWIFT
        '-----
        PanelMT101.Visible = TurboDLL.AccesModules.AccesModule.NumeroSerie.OperationSwift
        ' The bank-code table is shown as raw ini text, in the pipe-and-semicolon form of its
        ' default.
        TxtTABLECODEBANQUEMT101.Text = GestionINI.LireINI("RFT", "TABLECODEBANQUE", "CODE1|CODE2;")

        'SGBD
        '----
        SQLServer_txtConnectionString.Text = GestionINI.LireINI("SQL", "ConnectionString", "")
        ' Each of the four checkboxes is ticked when glstBddSql holds the matching database name.
        ' The Nothing test guards against a list that was never built. These lines only set True
        ' and never clear a box.
        If Not TurboDLL.BaseDeDonnees.glstBddSql Is Nothing AndAlso TurboDLL.BaseDeDonnees.glstBddSql.Contains("SE_LOGW") = True Then
            SQLServer_chkLOG.Checked = True
        End If
        If Not TurboDLL.BaseDeDonnees.glstBddSql Is Nothing AndAlso TurboDLL.BaseDeDonnees.glstBddSql.Contains("SE_RELW") = True Then
            SQLServer_chkReleves.Checked = True
        End If
        If Not TurboDLL.BaseDeDonnees.glstBddSql Is Nothing AndAlso TurboDLL.BaseDeDonnees.glstBddSql.Contains("SE_TSS") = True Then
            SQLServer_chkVALNOTRA.Checked = True
        End If
        If Not TurboDLL.BaseDeDonnees.glstBddSql Is Nothing AndAlso TurboDLL.BaseDeDonnees.glstBddSql.Contains("SE_MANDATS") = True Then
            SQLServer_chkMandatsNum.Checked = True
        End If

        ' Runs after every control has been given its loaded value and before the snapshot that
        ' follows, which has to stay the last step so that only the user's own changes differ from
        ' it.
        General.GeneralAfficherForm(Me)

        'Chargement des données pour les comparer en cas de fermeture de la fenêtre
        '--------------------------------------------------------------------------
        SauvegarderDonneesClient()

    End Sub 'Fin Sub FormParametrage_Load

End Class

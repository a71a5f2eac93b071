' Builds the export screen and starts an export. On load it reads the current profile's decrypted
' rights to enable tab pages and directory radio buttons, reads paths from bpeuro.ini, and
' proposes an export file name. The export button turns the selected tab and radio button into a
' label in strTypeDonnesExpSelec, which the radio CheckedChanged handlers also keep up to date.
' For database exports it collects the checked databases into Main.objListeExportBDD, then shows
' FormAttenteUtilisateur modally. Closing writes the last paths back to bpeuro.ini and keeps the
' company and account choice in Main.
Imports System.IO
Imports GestionDesFichiersIni
Imports TurboDLL


Partial Public Class FormExport
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclarations"

#End Region

#Region "Evenements"

    ''' <summary>
    ''' Steps run in this order: profile, rights, INI paths, default dates, tab state, file name,
    ''' then the statement date option and ChargerDatesReleves. The last two sit outside the Try, so
    ''' they still run if anything before them throws.
    ''' </summary>
    Private Sub FormExport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '=====> Pour ne pas lancer des evenements prematurement
        Dim strFileConfig As String
        Dim strRestrictionLectureDeBaseDeDonnees As String
        isChargementForm = True
        '====> Mise en place des autorisations.
        Try
            '--- Gestion du mode de lancement du logiciel --------------------------
            If General.IsEmpty(Main.gstrProfil, True) Then Main.gstrProfil = "_DEFAULT_"
            ' Starts True so that XML analysis runs only when no profile is loaded yet; an already
            ' loaded profile counts as a valid configuration.
            Dim blnConfigExist As Boolean = True
            If Main.gProfil Is Nothing Then blnConfigExist = General.analyseConfigXML(Main.gstrProfil, False)
            ' Reached only when analyseConfigXML returned False for the profile name, which is
            ' "_DEFAULT_" when none was set.
            If Not blnConfigExist Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Le fichier Config.XML n'a pas pu être analysé, l'application va s'arrêter")
                Application.Exit()
            End If

            '-- Gestion des droits d'accès ---
            If Not Main.gProfil Is Nothing AndAlso Not Main.gProfil.AUTORISATIONSCollection Is Nothing AndAlso _
                DirectCast(Main.gProfil.AUTORISATIONSCollection, System.Collections.ArrayList).Count > 0 Then
                '--- Portefeuille -----------------------------------------------------
                If Main.DeCrypter(Main.gProfil.AUTORISATIONSCollection(0).ACCES_PORT) <> "oui" Then
                    ' A page is enabled only when its decrypted flag equals "oui" exactly; "non",
                    ' an empty string or any other text disables it.
                    Portefeuille.PageEnabled = False
                Else
                    Portefeuille.PageEnabled = True
                End If
                '------- Virements -----------------------------------------------------
                If Main.DeCrypter(Main.gProfil.AUTORISATIONSCollection(0).ACCES_VIR) <> "oui" Then
                    Virements.PageEnabled = False
                Else
                    Virements.PageEnabled = True
                End If
                '------- VirEur --------------------------------------------------------
                If Main.DeCrypter(Main.gProfil.AUTORISATIONSCollection(0).ACCES_VIRINT) <> "oui" Then
                    VirEur.PageEnabled = False
                Else
                    VirEur.PageEnabled = True
                End If
                '-------- Prélèvements -------------------------------------------------
                If Main.DeCrypter(Main.gProfil.AUTORISATIONSCollection(0).ACCES_PREL) <> "oui" Then
                    Prélèvements.PageEnabled = False
                Else
                    Prélèvements.PageEnabled = True
                End If
                '-------- Relevés ----------------------------------------------------------
                If Main.DeCrypter(Main.gProfil.AUTORISATIONSCollection(0).ACCES_REL) <> "oui" Then
                    ' The single ACCES_REL flag governs both the Relevés and the Ecritures pages.
                    Relevés.PageEnabled = False
                    Ecritures.PageEnabled = False
                Else
                    Relevés.PageEnabled = True
                    Ecritures.PageEnabled = True
                End If
                '--------- Virements SCT --------------------------------------------------- 
                If Main.DeCrypter(Main.gProfil.AUTORISATIONSCollection(0).ACCES_SCT) <> "oui" Then
                    SCT.PageEnabled = False
                Else
                    SCT.PageEnabled = True
                End If
                '-------------- Base de données ---------------------------------------
                If Main.DeCrypter(Main.gProfil.DROITS_ADMINISTRATEUR) <> "oui" Then
                    BaseDeDonnees.PageEnabled = False
                Else
                    BaseDeDonnees.PageEnabled = True
                End If
                '------------- SDD --------------------------------------------------------
                If Main.DeCrypter(Main.gProfil.AUTORISATIONSCollection(0).ACCES_SDD) <> "oui" Then
                    ' The single ACCES_SDD flag governs both the B2B and the B2C SEPA direct debit
                    ' pages.
                    SDD_B2B.PageEnabled = False
                    SDD_B2C.PageEnabled = False
                Else
                    SDD_B2B.PageEnabled = True
                    SDD_B2C.PageEnabled = True
                End If
                '-------- Sociétés -----------------------------------------------------------
                If Main.DeCrypter(Main.gProfil.AUTORISATIONSCollection(0).ACCES_SOC) <> "oui" Then
                    Societes.PageEnabled = False
                Else
                    Societes.PageEnabled = True
                End If

                '-------- SEPAmail ------
                If Main.DeCrypter(Main.gProfil.AUTORISATIONSCollection(0).ACCES_SMR) <> "oui" Then
                    SEPAmail.PageEnabled = False
                Else
                    SEPAmail.PageEnabled = True
                End If

                Dim OkAutorisation As Boolean
                OkAutorisation = True
                ' OkAutorisation becomes False only when INTERDIRE_GESTION_CLIENT decrypts to
                ' "oui"; any other value keeps directory exports allowed.
                If Not IsNothing(Main.gProfil) Then OkAutorisation = If(Main.DeCrypter(Main.gProfil.INTERDIRE_GESTION_CLIENT) = "oui", False, True)
                ' Every directory radio button (clients, beneficiaries, recipients) follows the
                ' same flag.
                radBeneficiaires.Enabled = OkAutorisation
                radClients.Enabled = OkAutorisation
                radDestinataires.Enabled = OkAutorisation
                radDestSDD_B2B.Enabled = OkAutorisation
                radDestSDD_B2C.Enabled = OkAutorisation
                radBenefEur.Enabled = OkAutorisation
                radBenefSCT.Enabled = OkAutorisation
                radSMR_Destinataires.Enabled = OkAutorisation
                radVirements.Checked = Not OkAutorisation
                radEffets.Checked = Not OkAutorisation
                radVirSCT.Checked = Not OkAutorisation
                radVirEur.Checked = Not OkAutorisation
                radPrelevements.Checked = Not OkAutorisation
                radPrelSDD_B2C.Checked = Not OkAutorisation
                radPrelSDD_B2B.Checked = Not OkAutorisation
                radSMR_DRE.Checked = Not OkAutorisation
            End If
            ' This ini file sits in the application's startup folder and is read here through a
            ' local GestionFichierIni object.
            strFileConfig = Path.Combine(Application.StartupPath, "bpeuro.ini")
            Dim fichierIni As New GestionDesFichiersIni.GestionFichierIni(strFileConfig)
            '--- Mise en place des dates de relevés (Elles seront les mêmes 
            '--- d'autant plus que pour les relevés on ne peut par exporter plusieurs comptes à la fois) 
            dateDebutReleve.EditValue = DateTime.Now
            dateFinReleve.EditValue = DateTime.Now

            Dim strFileCheminFileExp As String = fichierIni.LireINI("IMPEXP", "CheminFichiersExp", "-1")
            Dim strActiverExportMDB As String = fichierIni.LireINI("IMPEXP", "ActiverExportMDB", "-1")

            ' Defaults to "oui", so with profile management off only ActiverExportMDB decides.
            ' When GESTION_DES_PROFILS decrypts to "oui", the profile's administrator right takes
            ' over.
            strRestrictionLectureDeBaseDeDonnees = "oui"
            If Main.DeCrypter(GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                strRestrictionLectureDeBaseDeDonnees = Main.DeCrypter(Main.gProfil.DROITS_ADMINISTRATEUR)
            End If
            ' The database page stays visible only when ActiverExportMDB is "1" and the
            ' restriction is not "non". For example, a missing key reads as "-1" and hides it, and
            ' profiles on with DROITS_ADMINISTRATEUR "non" also hide it.
            If strActiverExportMDB <> "1" OrElse strRestrictionLectureDeBaseDeDonnees = "non" Then
                BaseDeDonnees.PageVisible = False
            End If
            ' Setting txtCheminBasesDeDonnees.Text from this path raises its TextChanged handler,
            ' which reloads the company list from SE_SOCW.accdb in that folder.
            TurboDLL.BaseDeDonnees.gstrCheminDonnees = Main.gProfil.CHEMINDONNEES
            txtCheminBasesDeDonnees.Text = TurboDLL.BaseDeDonnees.gstrCheminDonnees
            txtRepertoireBasesDeDonneesExportees.Text = TurboDLL.BaseDeDonnees.gstrCheminDonnees
            XtraTabControl2.ShowTabHeader = DevExpress.Utils.DefaultBoolean.False
            strTypeDonnesExpSelec = "Clients"
            ' The account selector is hidden on every tab except Ecritures and Relevés, and the
            ' company selector is disabled on those two tabs. This branch only hides controls and
            ' never shows them.
            If XtraTabControl1.SelectedTabPage.Name <> "Ecritures" AndAlso _
               XtraTabControl1.SelectedTabPage.Name <> "Relevés" Then
                cboCompteExport.Visible = False
                lbCompte.Visible = False
                cboSocieteExport.Enabled = True
            Else
                cboSocieteExport.Enabled = False
            End If


            If Not General.IsEmpty(TurboDLL.BaseDeDonnees.gstrCheminDonnees, True) Then txtCheminBasesDeDonnees.Text = TurboDLL.BaseDeDonnees.gstrCheminDonnees

            ' The folder from CheminFichiersExp gets a dummy "EXPORT" name so that
            ' remplirNomFichierExport, which keeps only the directory part, works on it. For
            ' example, "C:\Exp" becomes "C:\Exp\EXPORT", then
            ' "C:\Exp\Export_Portefeuille_<date>.CSV".
            If Not General.IsEmpty(strFileCheminFileExp, True) AndAlso strFileCheminFileExp <> "-1" Then txtFichierExport.Text = Path.Combine(strFileCheminFileExp, "EXPORT")
            remplirNomFichierExport()


        Catch ex As Exception

        End Try

        ' The default "DateOperation" is used when the key is missing. Any other stored value,
        ' such as the "DateValeur" written by BtnExport_Click, selects the value-date option.
        If Main.GBPEuroIni.LireINI("IMPEXP", "Releve_DateValeurDateOpe", "DateOperation") <> "DateOperation" Then
            Me.chkRelevesCFONB_UtiliserDateValeur.Checked = True
        Else
            Me.chkRelevesCFONB_UtiliserDateOperation.Checked = True
        End If
        ' Called while isChargementForm is still True, so handlers that check the flag stay quiet.
        ChargerDatesReleves()
        isChargementForm = False
    End Sub


    ''' <summary>
    ''' Replaces only the file name and keeps the current folder. An empty box falls back to the
    ''' DossierExport key, then to the startup folder. Any exception is swallowed and leaves the
    ''' text unchanged.
    ''' </summary>
    Private Sub remplirNomFichierExport()

        Try

            Dim strExtensionFic As String = ".CSV"
            Dim strNomFichierExport As String = String.Empty
            ' ToShortDateString follows the current culture, and slashes are replaced because they
            ' are not valid in file names. A culture using dd/MM/yyyy gives dd-MM-yyyy.
            Dim datedujour As String = DateTime.Now.ToShortDateString.Replace("/", "-")
            ' The Relevés tab always uses the same fixed name with no date or .CSV extension.
            ' Every other tab uses Export_<tab name>_<date>.CSV.
            If XtraTabControl1.SelectedTabPage.Name = "Relevés" Then
                strNomFichierExport = String.Format("EXPORT_EXT_SEV2.EXT")
            Else
                strNomFichierExport = String.Format("Export_{0}_{1}{2}", XtraTabControl1.SelectedTabPage.Name, datedujour, strExtensionFic)
            End If
            Dim strCheminDossierExport As String = String.Empty
            If String.IsNullOrEmpty(txtFichierExport.Text) Then
                strCheminDossierExport = Main.GBPEuroIni.LireINI("IMPEXP", "DossierExport", Application.StartupPath)
            Else
                ' GetDirectoryName drops the previous file name, so switching tabs swaps the name
                ' while keeping the folder.
                strCheminDossierExport = System.IO.Path.GetDirectoryName(txtFichierExport.Text)
            End If
            txtFichierExport.Text = System.IO.Path.Combine(strCheminDossierExport, strNomFichierExport)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The export label is recomputed here from the radio buttons, so a stale value left by the
    ''' CheckedChanged handlers is overwritten. Main.gblnInclureHistoDansExport is set only for
    ''' transaction choices; directory choices leave its previous value.
    ''' </summary>
    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        Select Case XtraTabControl1.SelectedTabPage.Name

            Case "Portefeuille"
                If radClients.Checked Then
                    strTypeDonnesExpSelec = "Clients"
                Else
                    strTypeDonnesExpSelec = "Effets"
                    Main.gblnInclureHistoDansExport = inclureHisto_Port.Checked
                End If
            Case "Virements"
                If radBeneficiaires.Checked Then
                    strTypeDonnesExpSelec = "Bénéficiaires"
                Else
                    strTypeDonnesExpSelec = "Virements"
                    Main.gblnInclureHistoDansExport = inclureHisto_Vir.Checked
                End If
            Case "VirEur"
                If radBenefEur.Checked Then
                    strTypeDonnesExpSelec = "Bénéficiaires Internationaux"
                Else
                    strTypeDonnesExpSelec = "Virements Internationaux"
                    Main.gblnInclureHistoDansExport = inclureHisto_VirInt.Checked
                End If
            Case "Prélèvements"
                If radDestinataires.Checked Then
                    strTypeDonnesExpSelec = "Destinataires"
                Else
                    strTypeDonnesExpSelec = "Prélèvements"
                    Main.gblnInclureHistoDansExport = inclureHisto_Prel.Checked
                End If
            Case "Relevés"
                strTypeDonnesExpSelec = "Relevés"
                ' The statement dates and the date option are saved to the ini before the export.
                ' FormExport_Load reads Releve_DateValeurDateOpe back on the next opening.
                Main.GBPEuroIni.EcrireINI("IMPEXP", "DateDebutReleve", General.TransformeCStr(dateDebutReleve.EditValue, False, True))
                Main.GBPEuroIni.EcrireINI("IMPEXP", "DateFinReleve", General.TransformeCStr(dateFinReleve.EditValue, False, True))
                If chkRelevesCFONB_UtiliserDateValeur.Checked Then
                    Main.GBPEuroIni.EcrireINI("IMPEXP", "Releve_DateValeurDateOpe", "DateValeur")
                Else
                    Main.GBPEuroIni.EcrireINI("IMPEXP", "Releve_DateValeurDateOpe", "DateOperation")
                End If
            Case "Ecritures"
                strTypeDonnesExpSelec = "Ecritures"
            Case "SCT"
                If radBenefSCT.Checked Then
                    strTypeDonnesExpSelec = "bénéficiaires SEPA"
                Else
                    strTypeDonnesExpSelec = "Virements SEPA"
                    Main.gblnInclureHistoDansExport = inclureHisto_VirSEPA.Checked
                End If
            Case "BaseDeDonnees"
                strTypeDonnesExpSelec = "Base de donnees"

            Case "SDD_B2C"
                If radDestSDD_B2C.Checked Then
                    strTypeDonnesExpSelec = "Destinataires de prélèvements SEPA Business to Client"
                ElseIf radMandat_B2C.Checked Then
                    strTypeDonnesExpSelec = "Mandats SDD Business to Client"
                ElseIf radMandatNum_B2C.Checked Then
                    ' The numbered-mandate option first calls getListeDebiteursMandats and then
                    ' exports under the same label as plain B2C mandates.
                    getListeDebiteursMandats()
                    strTypeDonnesExpSelec = "Mandats SDD Business to Client"
                Else ' donc le radio bouton prélèvement SDD (B2C) est coché
                    strTypeDonnesExpSelec = "Prélèvements SEPA Business to Client"
                    Main.gblnInclureHistoDansExport = inclureHisto_PrelSDDB2C.Checked
                End If
            Case "SDD_B2B"
                If radDestSDD_B2B.Checked Then
                    strTypeDonnesExpSelec = "Destinataires de Prélèvements SEPA Business to Business"
                ElseIf radMandat_B2B.Checked Then
                    strTypeDonnesExpSelec = "Mandats SDD Business to Business"
                Else ' donc le radio bouton prélèvement SDD (B2B) est coché
                    strTypeDonnesExpSelec = "Prélèvements SEPA Business to Business"
                    Main.gblnInclureHistoDansExport = inclureHisto_PrelSDDB2B.Checked
                End If
            ' These two cases compare against the tab controls' Name at run time instead of a
            ' literal string.
            Case Societes.Name
                strTypeDonnesExpSelec = "Informations relatives aux sociétés"
            Case SEPAmail.Name
                If radSMR_Destinataires.Checked Then
                    strTypeDonnesExpSelec = "Destinataires SEPAmail"
                Else
                    strTypeDonnesExpSelec = "Demandes de règlement SEPAmail"
                    Main.gblnInclureHistoDansExport = inclureHisto_DRESMR.Checked
                End If

        End Select
        ' Nothing is exported unless both Verif_Donnees and Renseigne_Var_Globales return True.
        If Verif_Donnees() Then
            If Renseigne_Var_Globales(strTypeDonnesExpSelec) Then
                ' The list is cleared on every click so that databases chosen in an earlier export
                ' are not carried over.
                Main.objListeExportBDD.ListeBDDAExporter.Clear()
                If strTypeDonnesExpSelec = "Base de donnees" Then
                    If chkToutesLesBases.Checked Then
                        Main.objListeExportBDD.ToutExporter = True
                    Else
                        For Each ctrl As Control In BaseDeDonnees.Controls
                            If TypeOf ctrl Is DevExpress.XtraEditors.CheckEdit Then
                                With DirectCast(ctrl, DevExpress.XtraEditors.CheckEdit)
                                    ' Selectionne la BDD cochée si ce n'est pas le bouton toutes les bases
                                    If .Checked And .Properties.CheckStyle <> DevExpress.XtraEditors.Controls.CheckStyles.UndefinedOrOther Then
                                        Try
                                            Main.objListeExportBDD.ListeBDDAExporter.Add(CType([Enum].Parse(GetType(Export.ListeBDDExportable), CStr(.Tag)), Export.ListeBDDExportable))
                                        Catch ex As Exception
                                        End Try
                                    End If
                                End With
                            End If
                        Next
                    End If
                End If
                '-----------------------------------------------
                Dim frmPG As New FormAttenteUtilisateur(Main.gstrModuleSelec, Me, Nothing, "Exportation en cours ...")
                ' The wait form is shown modally with this form passed in, and it is disposed as
                ' soon as it closes.
                frmPG.ShowDialog()
                frmPG.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' CheminFichiersExp stores only the folder, which FormExport_Load reads back and extends with
    ''' "EXPORT".
    ''' </summary>
    Private Sub FormExport_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Closed
        '-- Enregistrement de la derniere base exportée --------
        Dim strFileConfig As String = Path.Combine(Application.StartupPath, "bpeuro.ini")
        ' The form writes through its own GestionFichierIni on bpeuro.ini instead of
        ' Main.GBPEuroIni.
        Dim fichierIni As New GestionFichierIni(strFileConfig)
        fichierIni.EcrireINI("IMPEXP", "CheminDonneesExp", txtCheminBasesDeDonnees.Text)
        fichierIni.EcrireINI("IMPEXP", "CheminFichiersExp", System.IO.Path.GetDirectoryName(txtFichierExport.Text))
        '-- Enregistrement pour conserver la dernière selection
        Main.gstrNumSocExp = CStr(cboSocieteExport.EditValue)
        ' These Main globals keep the last company and account after the form closes.
        Main.gstrCodeDomExp = CStr(cboCompteExport.EditValue)

    End Sub

    ''' <summary>
    ''' Acts only when the selector has a ValueMember and a value that differs from strCodeSocSelec,
    ''' so picking the same company again does not refill the account list.
    ''' </summary>
    Private Sub cboSocieteExport_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If cboSocieteExport.Properties.ValueMember <> "" Then
            If Not cboSocieteExport.EditValue Is Nothing Then
                Dim strNewCodeSocSelec As String = CStr(cboSocieteExport.EditValue)
                If strNewCodeSocSelec <> strCodeSocSelec Then
                    ' "0" stands for no company here. It empties and locks the account list
                    ' and records "0" in strCodeSocSelec.
                    If strNewCodeSocSelec = "0" Then
                        strCodeSocSelec = strNewCodeSocSelec
                        cboCompteExport.Enabled = False
                        cboCompteExport.EditValue = 0
                        Exit Sub
                    Else
                        cboCompteExport.Enabled = True
                        ' For a real company, the account selector is unlocked and refilled by
                        ' Remplir_CboCompte from the newly stored code.
                        strCodeSocSelec = cboSocieteExport.EditValue
                        Remplir_CboCompte()

                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' On a new account, the entry dates are reset to today and intNumRelSelec to -1 before
    ''' Remplir_Champs_Date_Ecr runs with the new strCodeDomSelec. Choosing the same account again
    ''' changes nothing.
    ''' </summary>
    Private Sub cboCompteExport_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If cboCompteExport.Properties.ValueMember <> "" Then
            If Not cboCompteExport.EditValue Is Nothing Then
                Dim strNewCodeDomSelec As String = cboCompteExport.EditValue
                If strNewCodeDomSelec <> strCodeDomSelec Then
                    dtpDateEcrMin.EditValue = DateTime.Now
                    dtpDateEcrMax.EditValue = DateTime.Now
                    intNumRelSelec = -1
                    strCodeDomSelec = cboCompteExport.EditValue
                    Remplir_Champs_Date_Ecr()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the company list and sets strCodeSocSelec to "-1", which matches neither "0" nor a
    ''' real code, so the next company choice always counts as a change.
    ''' </summary>
    Private Sub txtCheminBasesDeDonnees_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCheminBasesDeDonnees.TextChanged
        cboSocieteExport.Properties.DataSource = Nothing
        cboSocieteExport.Text = ""
        strCodeSocSelec = "-1"
        Dim objSocieteExportee As String = Path.Combine(txtCheminBasesDeDonnees.Text, "SE_SOCW.accdb")
        ' Companies are reloaded only when SE_SOCW.accdb exists in the new folder; otherwise the
        ' selector stays empty.
        If System.IO.File.Exists(objSocieteExportee) Then Remplir_CboSociete()

    End Sub

    ''' <summary>
    ''' Each selection handler fires on both check and uncheck, but writes the label only when
    ''' checked, so the radio button that becomes checked sets the final value.
    ''' </summary>
    Private Sub radDestSDD_B2B_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDestSDD_B2B.CheckedChanged
        If radDestSDD_B2B.Checked Then
            strTypeDonnesExpSelec = "Destinataires de Prélèvements SEPA Business to Business"

        End If
    End Sub

    ''' <summary>
    ''' Each transaction handler first disables its history checkbox. It is enabled again only when
    ''' this radio is checked and General.isHistoriqueAutorise is True, so unchecking the radio
    ''' always greys the box.
    ''' </summary>
    Private Sub radPrelSDD_B2B_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radPrelSDD_B2B.CheckedChanged
        inclureHisto_PrelSDDB2B.Enabled = False
        If radPrelSDD_B2B.Checked Then
            strTypeDonnesExpSelec = "Prélèvements SEPA Business to Business"
            If General.isHistoriqueAutorise Then
                inclureHisto_PrelSDDB2B.Enabled = True
            End If
        End If
    End Sub

    Private Sub radDestSDD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDestSDD_B2C.CheckedChanged
        If radDestSDD_B2C.Checked Then
            strTypeDonnesExpSelec = "Destinataires de prélèvements SEPA Business to Client"
        End If
    End Sub

    Private Sub radPrelSDD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radPrelSDD_B2C.CheckedChanged
        inclureHisto_PrelSDDB2C.Enabled = False
        If radPrelSDD_B2C.Checked Then
            strTypeDonnesExpSelec = "Prélèvements SEPA Business to Client"
            If General.isHistoriqueAutorise Then
                inclureHisto_PrelSDDB2C.Enabled = True
            End If
        End If
    End Sub

    Private Sub radMandat_B2C_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radMandat_B2C.CheckedChanged
        If radMandat_B2C.Checked Then
            strTypeDonnesExpSelec = "Mandats SDD Business to Client"
        End If
    End Sub

    Private Sub radMandat_B2B_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radMandat_B2B.CheckedChanged
        If radMandat_B2B.Checked Then
            strTypeDonnesExpSelec = "Mandats SDD Business to Business"
        End If
    End Sub

    Private Sub radEffets_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radEffets.CheckedChanged
        inclureHisto_Port.Enabled = False
        If radEffets.Checked Then
            strTypeDonnesExpSelec = "Effets"
            If General.isHistoriqueAutorise Then
                inclureHisto_Port.Enabled = True
            End If
        End If
    End Sub

    Private Sub radClients_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radClients.CheckedChanged
        If radClients.Checked Then
            strTypeDonnesExpSelec = "Clients"
        End If
    End Sub

    Private Sub radPrelevements_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radPrelevements.CheckedChanged
        inclureHisto_Prel.Enabled = False
        If radPrelevements.Checked Then
            strTypeDonnesExpSelec = "Prélèvements"
            If General.isHistoriqueAutorise Then
                inclureHisto_Prel.Enabled = True
            End If
        End If
    End Sub

    Private Sub radDestinataires_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDestinataires.CheckedChanged
        If radDestinataires.Checked Then
            strTypeDonnesExpSelec = "Destinataires"
        End If
    End Sub

    Private Sub radVirements_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radVirements.CheckedChanged
        inclureHisto_Vir.Enabled = False
        If radVirements.Checked Then
            strTypeDonnesExpSelec = "Virements"
            If General.isHistoriqueAutorise Then
                inclureHisto_Vir.Enabled = True
            End If
        End If
    End Sub

    Private Sub radVirEur_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radVirEur.CheckedChanged
        inclureHisto_VirInt.Enabled = False
        If radVirEur.Checked Then
            strTypeDonnesExpSelec = "Virements Internationaux"
            If General.isHistoriqueAutorise Then
                inclureHisto_VirInt.Enabled = True
            End If
        End If
    End Sub

    Private Sub radBeneficiaires_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radBeneficiaires.CheckedChanged
        If radBeneficiaires.Checked Then
            strTypeDonnesExpSelec = "Bénéficiaires"
        End If
    End Sub

    Private Sub radBenefEur_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radBenefEur.CheckedChanged
        If radBenefEur.Checked Then
            strTypeDonnesExpSelec = "Bénéficiaires Internationaux"
        End If
    End Sub

    ''' <summary>
    ''' The two entry-type radios are made exclusive by hand. Balances are recalculated on every
    ''' change, but entry dates are refilled only when projected entries become selected.
    ''' </summary>
    Private Sub radPrevisionnel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbEcrituresPrevisionnelles.CheckedChanged
        Main.gBlnEcrPrev = rbEcrituresPrevisionnelles.Checked
        If rbEcrituresPrevisionnelles.Checked Then rbEcrituresRealisees.Checked = False
        If Main.gBlnEcrPrev Then Remplir_Champs_Date_Ecr()
        calculerSoldesDebutEtFin()
    End Sub

    ''' <summary>
    ''' Unchecking the projected option raises its handler, which sets Main.gBlnEcrPrev to False and
    ''' recalculates balances before the date type is set to ECR_DATEOPE and the dates are refilled.
    ''' </summary>
    Private Sub radDateOpe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbEcrituresRealisees.CheckedChanged
        If rbEcrituresRealisees.Checked Then
            rbEcrituresPrevisionnelles.Checked = False
            Main.gstrTypeDate = "ECR_DATEOPE"
            Remplir_Champs_Date_Ecr()
        End If
    End Sub

#End Region

End Class

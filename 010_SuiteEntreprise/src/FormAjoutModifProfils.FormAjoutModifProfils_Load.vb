' Fills the profile add/edit form when it loads and handles its folder-browse buttons, the leaving
' of the database path box, and the company-lock checkbox. Load disables or hides module
' checkboxes according to NumeroSerie, then either decrypts an existing profile from
' PROFILSCollection into the controls or seeds a new one from the "_DEFAULT_" entry.
' strCheminBases holds the last database path the lists were built for; the Leave handler compares
' against it to decide whether to reset the default company and the lock. The company grid's look
' follows chkVerrouSociete, and Load calls that handler directly so the look matches the loaded
' state.
Imports DevExpress.XtraReports.UI
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.GestionDesFichiersIni
Imports TurboDLL.GestionFichierXML.ConfigXMLSe
Imports TurboDLL.BddMAJ_442_443
Partial Public Class FormAjoutModifProfils
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Evenements (chargement, clique bouton...)"
    Private Sub FormAjoutModifProfils_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer = -1
        Dim strCheminComplet As String = ""

        'Cches  les contrles pour lesquels le dispatcher n'a pas donn son autorisation 
        If Not AccesModules.AccesModule.NumeroSerie.Portefeuille Then chxPortefeuille.Enabled = False
        If Not AccesModules.AccesModule.NumeroSerie.Virement Then chxVirements.Enabled = False
        If Not AccesModules.AccesModule.NumeroSerie.VirementEuropeen Then chxVirEur.Enabled = False
        If Not AccesModules.AccesModule.NumeroSerie.Prelevement Then chxPrelevements.Enabled = False
        If Not AccesModules.AccesModule.NumeroSerie.Releve Then chxReleve.Enabled = False
        If Not AccesModules.AccesModule.NumeroSerie.Transmission Then chxTransmission.Enabled = False
        If Not AccesModules.AccesModule.NumeroSerie.VirementInternational Then chxVirInt.Enabled = False
        If Not AccesModules.AccesModule.NumeroSerie.OperationSwift Then chxOperationSWIFT.Enabled = False
        If Not AccesModules.AccesModule.NumeroSerie.SEPACreditTransfert Then chxEuroVirementsSEPA.Enabled = False
        If Not AccesModules.AccesModule.NumeroSerie.SEPADebitDirect Then chxEuroPrelevementsSEPA.Enabled = False
        If Not AccesModules.AccesModule.NumeroSerie.SEPADebitDirectB2b Then chxEuroPrelevementsSEPAB2b.Enabled = False
        If Not AccesModules.AccesModule.NumeroSerie.SEPAmailRUBIS Then chxSEPAmailRUBIS.Enabled = False


        Try
            ' The SQL Server tab is driven by the GENERAL/SQLSERVER key of the ini file next to
            ' the executable, with "False" as the default. A value CBool cannot convert throws and
            ' is logged, and the page keeps its designer visibility.
            Dim monIni As New GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "RalreRex.ini"))
            XtraTabPageSQLServer.PageVisible = CBool(monIni.LireINI("GENERAL", "SQLSERVER", "False"))
        Catch ex As Exception
            AddErreurSev2ToLog("Load FormAjoutProfil : Erreur : " & ex.Message & ex.StackTrace)
        End Try

        ' Unlike the modules above, these three are hidden rather than disabled when NumeroSerie
        ' does not grant them.
        chxPlacementExcedent.Visible = AccesModules.AccesModule.NumeroSerie.Placement_OPCVM
        chxRapprochement.Visible = AccesModules.AccesModule.NumeroSerie.Rapprochement
        chxVirEqui.Visible = AccesModules.AccesModule.NumeroSerie.Virements_Equilibrage

        'Chargement des paramtres du profil dans les diffrents contrles
        If strNomUtilisateurAModifier <> Nothing And strNomUtilisateurAModifier <> "" Then
            ' RecupIndexProfils gives -1 when the name is not found, and then nothing is loaded
            ' into the controls.
            i = RecupIndexProfils(strNomUtilisateurAModifier)

            If i <> -1 Then
                txtNomUtilisateur.Text = strNomUtilisateurAModifier
                txtMDP.Text = DeCrypter(PROFILSCollection(i).PASSWORD)
                txtBasesDeDonnees.Text = PROFILSCollection(i).CHEMINDONNEES
                txtFichiersBancaires.Text = PROFILSCollection(i).CHEMINAFB
                txtRemisesEnAttente.Text = PROFILSCollection(i).CHEMINREMISES
                ' Each stored flag is decrypted and compared with the exact lowercase text "oui".
                ' Any other result, including "Oui", leaves the box unchecked.
                chxDroitsAdministrateur.Checked = IIf(DeCrypter(PROFILSCollection(i).DROITS_ADMINISTRATEUR) = "oui", True, False)
                chxDroitsManagerRisque.Checked = IIf(DeCrypter(PROFILSCollection(i).DROITS_MANAGER_RISQUE) = "oui", True, False)
                ' Module rights are always read from the first entry of AUTORISATIONSCollection.
                chxPortefeuille.Checked = IIf(DeCrypter(PROFILSCollection(i).AUTORISATIONSCollection(0).ACCES_PORT) = "oui", True, False)
                chxVirements.Checked = IIf(DeCrypter(PROFILSCollection(i).AUTORISATIONSCollection(0).ACCES_VIR) = "oui", True, False)
                chxVirEur.Checked = IIf(DeCrypter(PROFILSCollection(i).AUTORISATIONSCollection(0).ACCES_VIREUR) = "oui", True, False)
                chxPrelevements.Checked = IIf(DeCrypter(PROFILSCollection(i).AUTORISATIONSCollection(0).ACCES_PREL) = "oui", True, False)
                chxReleve.Checked = IIf(DeCrypter(PROFILSCollection(i).AUTORISATIONSCollection(0).ACCES_REL) = "oui", True, False)
                chxTransmission.Checked = IIf(DeCrypter(PROFILSCollection(i).AUTORISATIONSCollection(0).ACCES_TRANS) = "oui", True, False)
                chxSociete.Checked = IIf(DeCrypter(PROFILSCollection(i).AUTORISATIONSCollection(0).ACCES_SOC) = "oui", True, False)
                chxVirInt.Checked = IIf(DeCrypter(PROFILSCollection(i).AUTORISATIONSCollection(0).ACCES_VIRINT) = "oui", True, False)
                chxOperationSWIFT.Checked = IIf(DeCrypter(PROFILSCollection(i).AUTORISATIONSCollection(0).ACCES_OPESWIFT) = "oui", True, False)
                chxEuroVirementsSEPA.Checked = IIf(DeCrypter(PROFILSCollection(i).AUTORISATIONSCollection(0).ACCES_SCT) = "oui", True, False)
                chxEuroPrelevementsSEPA.Checked = IIf(DeCrypter(PROFILSCollection(i).AUTORISATIONSCollection(0).ACCES_SDD) = "oui", True, False)
                chxEuroPrelevementsSEPAB2b.Checked = IIf(DeCrypter(PROFILSCollection(i).AUTORISATIONSCollection(0).ACCES_SDD_B2B) = "oui", True, False)
                chxSEPAmailRUBIS.Checked = IIf(DeCrypter(PROFILSCollection(i).AUTORISATIONSCollection(0).ACCES_SMR) = "oui", True, False)

                ' This box is checked straight from the INTERDIRE_GESTION_CLIENT flag, with no
                ' inversion.
                chxActiverAccesGestionClients.Checked = IIf(DeCrypter(PROFILSCollection(i).INTERDIRE_GESTION_CLIENT) = "oui", True, False)

                ceInterdireVisuHistorique.Checked = IIf(DeCrypter(PROFILSCollection(i).INTERDIRE_HISTORIQUE) = "oui", True, False)

                CheckEditInterdireVisuJournalAction.Checked = IIf(DeCrypter(PROFILSCollection(i).INTERDIRE_JOURNAL_ACTION) = "oui", True, False)

                CheckEditInterdireVisuJournalTransmission.Checked = IIf(DeCrypter(PROFILSCollection(i).INTERDIRE_JOURNAL_TELETRANSMISSION) = "oui", True, False)

                ' These three rights use CodeCrypteToBoolean with True instead of the
                ' DeCrypter/"oui" comparison used above.
                chxPlacementExcedent.Checked = CodeCrypteToBoolean(PROFILSCollection(i).AUTORISATIONSCollection(0).ACCES_PLACEMENT, True)
                chxRapprochement.Checked = CodeCrypteToBoolean(PROFILSCollection(i).AUTORISATIONSCollection(0).ACCES_RAPPROCHEMENT, True)
                chxVirEqui.Checked = CodeCrypteToBoolean(PROFILSCollection(i).AUTORISATIONSCollection(0).ACCES_VIR_EQUI, True)


                CheckEditInterdireVisuVirementsSalaire.Checked = IIf(DeCrypter(PROFILSCollection(i).INTERDIRE_VISU_VIREMENTS_SALAIRE) = "oui", True, False)


                ' An administrator editing their own profile cannot remove their own admin rights.
                ' The name comparison ignores case, so "Admin" and "admin" match and the box is
                ' disabled.
                If chxDroitsAdministrateur.Checked Then
                    If StrComp(gstrNomUtilisateurProfilEnCours, strNomUtilisateurAModifier, CompareMethod.Text) = 0 Then
                        chxDroitsAdministrateur.Enabled = False
                    Else
                        chxDroitsAdministrateur.Enabled = True
                    End If
                End If
                ' The combo must be filled before a default company can be selected in it.
                RemplirComboSocietes()

                'Slection de la socit par defaut du profil s'il y'en a une sinon prendre la premire socit de la liste
                strCheminBases = txtBasesDeDonnees.Text
                strIDSocieteDefaut = PROFILSCollection(i).SOCIETE_DEFAUT
                ' A numeric ID other than "-1" is selected by value. For example, "12" selects the
                ' item whose value is 12. "-1" or a non-numeric ID falls back to the first item,
                ' or to no selection when the combo is empty.
                If strIDSocieteDefaut <> "-1" And IsNumeric(strIDSocieteDefaut) Then
                    cboSocDefaut.SelectedValue = CInt(strIDSocieteDefaut)
                Else
                    If cboSocDefaut.Items.Count <> 0 Then
                        cboSocDefaut.SelectedIndex = 0
                    Else
                        cboSocDefaut.SelectedIndex = -1
                    End If
                End If

                ' *******************************
                ' Restriction d'accs aux bases
                '********************************
                blnRestreindreSocieteCompte = PROFILSCollection(i).RESTREINDRE_SOCIETES_COMPTES
                objListeSocietesComptesVerrouilles = PROFILSCollection(i).LISTE_SOCIETES_COMPTES
                ' Non-admin profiles get an editable lock box that mirrors
                ' RESTREINDRE_SOCIETES_COMPTES. Administrators always get it unchecked and
                ' disabled.
                If Not chxDroitsAdministrateur.Checked And blnRestreindreSocieteCompte Then
                    chkVerrouSociete.Enabled = True
                    chkVerrouSociete.Checked = True
                ElseIf Not chxDroitsAdministrateur.Checked And Not blnRestreindreSocieteCompte Then
                    chkVerrouSociete.Enabled = True
                    chkVerrouSociete.Checked = False
                Else
                    chkVerrouSociete.Enabled = False
                    chkVerrouSociete.Checked = False
                End If


                If blnRestreindreSocieteCompte AndAlso objListeSocietesComptesVerrouilles Is Nothing AndAlso strIDSocieteDefaut <> "-1" Then
                    ' On ne fait rien car le tableau n'est pas encore initialis
                    ' Sera initialis lors de la remplissage de la grille des comptes
                End If

                ' ****************************
                ' Sql Server - charger la configuration SQL Server du profil
                ' ****************************
                Try
                    ' The connection string is decrypted only to display it. The user ID and
                    ' password are replaced with asterisks before the text reaches the text box.
                    If Not String.IsNullOrEmpty(PROFILSCollection(i).SQL_SERVER_CONNECTION_STRING) Then
                        ' Le dcryptage
                        Dim strConnexionCryptee As String = DeCrypter(PROFILSCollection(i).SQL_SERVER_CONNECTION_STRING)
                        Dim cnxSQL As New System.Data.SqlClient.SqlConnectionStringBuilder(strConnexionCryptee)
                        cnxSQL.Password = "***************"
                        cnxSQL.UserID = "***************"
                        SQLServer_txtConnectionstring.Text = cnxSQL.ToString()
                        ' Keeps a copy of the displayed, masked text, not of the decrypted string.
                        SQLServer_ConnectionStringBackup = SQLServer_txtConnectionstring.Text

                        ' Traitement des bases de donnes
                        If Not String.IsNullOrEmpty(PROFILSCollection(i).SQL_SERVER_LISTE_BDD) Then
                            Dim DBStringCryptee As String = PROFILSCollection(i).SQL_SERVER_LISTE_BDD
                            Dim DBString As String = DeCrypter(DBStringCryptee)
                            SQLServer_ListeBddBackup = DBString

                            ' The decrypted list is comma separated and each name must match
                            ' exactly. For example, "SE_RELW,SE_TSS" checks Releves and TSS. A
                            ' name with a space or an unknown name checks nothing.
                            For Each bdd As String In DBString.Split(","c)
                                Select Case bdd
                                    Case "SE_RELW"
                                        SQLServer_chkBddReleves.Checked = True
                                    Case "SE_LOGW"
                                        SQLServer_chkBddLog.Checked = True
                                    Case "SE_CONNEXION"
                                        SQLServer_chkBddConnexion.Checked = True
                                    Case "SE_TSS"
                                        SQLServer_chkBddTSS.Checked = True
                                End Select
                            Next
                        End If
                    End If
                Catch ex As Exception
                    AddErreurSev2ToLog("Erreur lors du chargement de la configuration SQL Server : " & ex.Message & ex.StackTrace)
                End Try
                ' ****************************************************

            End If

        Else
            ' A new profile can choose admin rights only when the collection holds more than one
            ' entry. Otherwise it is forced to administrator, the box is locked, and lblMsg is
            ' shown.
            If Not IsNothing(PROFILSCollection) AndAlso PROFILSCollection.Count > 1 Then
                chxDroitsAdministrateur.Enabled = True
                lblMsg.Visible = False
            Else
                chxDroitsAdministrateur.Checked = True
                chxDroitsAdministrateur.Enabled = False
                lblMsg.Visible = True
            End If

            ' A new profile starts with the three folders of the "_DEFAULT_" entry.
            txtBasesDeDonnees.Text = PROFILSCollection(RecupIndexProfils("_DEFAULT_")).CHEMINDONNEES
            txtFichiersBancaires.Text = PROFILSCollection(RecupIndexProfils("_DEFAULT_")).CHEMINAFB
            txtRemisesEnAttente.Text = PROFILSCollection(RecupIndexProfils("_DEFAULT_")).CHEMINREMISES
            RemplirComboSocietes()
            strCheminBases = txtBasesDeDonnees.Text
            ' A new profile has no stored default company, so the first company is taken when the
            ' combo has any.
            If cboSocDefaut.Items.Count <> 0 Then
                cboSocDefaut.SelectedIndex = 0
            Else
                cboSocDefaut.SelectedIndex = -1
            End If

            ' Setting this to False fires no CheckedChanged when it is already False, which is why
            ' the handler is also called explicitly below.
            chkVerrouSociete.Checked = False

        End If

        'Dans un contexte CPA, si l'utilisateur n'est pas administrateur, empcher l'accs Oui/Non la modification de la liste des socits
        If gblnAccesParametrageAdmin And Not chxDroitsAdministrateur.Checked Then
            ' Runs after the profile's own value was loaded, so in that context it overrides
            ' whatever the profile stored.
            chxSociete.Checked = False
            chxSociete.Enabled = False
        Else
            If Not chxSociete.Enabled Then chxSociete.Enabled = True
        End If


        'Grille liste des socits - comptes :
        '-----------------------------------
        chkVerrouSociete_CheckedChanged(Nothing, Nothing)
        'On initialise la datatable
        gcProfilListeSocCompte.DataSource = DataTableListeSocCompte
        'on la remplit
        RemplirListeSocCompte()

        'On dsactive donc la checkbox si aucune entreprise n'est disponible
        If IsNothing(DataTableListeSocCompte) OrElse DataTableListeSocCompte.Rows.Count = 0 Then
            ' Checked after RemplirListeSocCompte, so the lock stays off while there is no company
            ' to restrict to.
            chkVerrouSociete.Enabled = False
        End If


        ' The radio shows "TOUS_MODULES" when all twelve listed boxes test checked, "AUCUN_MODULE"
        ' when none does, and "PERSO" for any mix. chxVirEur, chxPlacementExcedent,
        ' chxRapprochement and chxVirEqui are not part of this test.
        If IsChecked(chxPortefeuille, False) AndAlso _
                  IsChecked(chxEuroPrelevementsSEPA, False) AndAlso _
                  IsChecked(chxEuroVirementsSEPA, False) AndAlso _
                  IsChecked(chxPrelevements, False) AndAlso _
                  IsChecked(chxReleve, False) AndAlso _
                  IsChecked(chxSociete, False) AndAlso _
                  IsChecked(chxTransmission, False) AndAlso _
                  IsChecked(chxVirements, False) AndAlso _
                  IsChecked(chxVirInt, False) AndAlso _
                  IsChecked(chxOperationSWIFT, False) AndAlso _
                  IsChecked(chxEuroPrelevementsSEPAB2b, False) AndAlso _
                  IsChecked(chxSEPAmailRUBIS, False) Then

            RadioGroupSelectionGroupe.EditValue = "TOUS_MODULES"

        ElseIf Not IsChecked(chxPortefeuille, True) AndAlso _
               Not IsChecked(chxEuroPrelevementsSEPA, True) AndAlso _
               Not IsChecked(chxEuroVirementsSEPA, True) AndAlso _
               Not IsChecked(chxPrelevements, True) AndAlso _
               Not IsChecked(chxReleve, True) AndAlso _
               Not IsChecked(chxSociete, True) AndAlso _
               Not IsChecked(chxTransmission, True) AndAlso _
               Not IsChecked(chxVirements, True) AndAlso _
               Not IsChecked(chxVirInt, True) AndAlso _
               Not IsChecked(chxOperationSWIFT, True) AndAlso _
               Not IsChecked(chxEuroPrelevementsSEPAB2b, True) AndAlso _
               Not IsChecked(chxSEPAmailRUBIS, True) Then

            RadioGroupSelectionGroupe.EditValue = "AUCUN_MODULE"

        Else
            RadioGroupSelectionGroupe.EditValue = "PERSO"

        End If

        ' Affichage de la fiche
        GeneralAfficherForm(Me)

    End Sub
    ''' <summary>
    ''' Shared click handler for the three browse buttons. It picks the target text box by comparing
    ''' the clicked button's Tag with each button's Tag, so the three tags must differ.
    ''' </summary>
    Private Sub btnParcourir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourirBasesDeDonnees.Click, btnParcourirFichiersBancaires.Click, btnParcourirRemisesEnAttente.Click
        Dim GestionRepertoires As New FolderBrowserDialog
        ' The cast assumes a SimpleButton sender, which all three handled events provide.
        Dim btnCliqued As DevExpress.XtraEditors.SimpleButton = DirectCast(sender, DevExpress.XtraEditors.SimpleButton) 'bouton qui a lanc l'vnement click
        Select Case CType(btnCliqued.Tag, String) 'tag informe si c'est btnParcourirBases, btnParcourirHistoriques, btnParcourirRemeAttenten
            Case CStr(btnParcourirBasesDeDonnees.Tag)
                GestionRepertoires.Description = "Selectionnez le répertoire ou se trouve les bases de données du profil."
                GestionRepertoires.SelectedPath = txtBasesDeDonnees.Text
                ' Only a confirmed database folder rebuilds the company combo and the
                ' company/account grid.
                If GestionRepertoires.ShowDialog() = DialogResult.OK Then
                    txtBasesDeDonnees.Text = GestionRepertoires.SelectedPath
                    RemplirComboSocietes()
                    RemplirListeSocCompte()
                End If
                ' Recorded even when the dialog is cancelled. Because it now matches the box, a
                ' later Leave of the box will not reset the default company or the lock.
                strCheminBases = txtBasesDeDonnees.Text
            Case CStr(btnParcourirFichiersBancaires.Tag)
                GestionRepertoires.Description = "Selectionnez le répertoire ou se trouve les fichiers bancaires du profil."
                GestionRepertoires.SelectedPath = txtFichiersBancaires.Text
                ' SelectedPath was seeded from the text box, so copying it back leaves the box as
                ' it was unless a new folder is picked.
                GestionRepertoires.ShowDialog()
                txtFichiersBancaires.Text = GestionRepertoires.SelectedPath
            Case CStr(btnParcourirRemisesEnAttente.Tag)
                GestionRepertoires.Description = "Selectionnez le répertoire ou se trouve les remises en attente du profil."
                GestionRepertoires.SelectedPath = txtRemisesEnAttente.Text
                GestionRepertoires.ShowDialog()
                txtRemisesEnAttente.Text = GestionRepertoires.SelectedPath
        End Select
    End Sub
    ''' <summary>
    ''' Leaving the database path box always rebuilds both lists from whatever path is typed.
    ''' </summary>
    Private Sub txtBasesDeDonnees_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBasesDeDonnees.Leave
        RemplirComboSocietes()
        RemplirListeSocCompte()
        ' The default company and the lock are reset only when the path really changed. For
        ' example, going from C:\A to C:\B resets them, while leaving the box with C:\A still in
        ' it keeps the current selection.
        If strCheminBases <> txtBasesDeDonnees.Text Then
            If cboSocDefaut.Items.Count <> 0 Then
                cboSocDefaut.SelectedIndex = 0
            Else
                cboSocDefaut.SelectedIndex = -1
            End If

            chkVerrouSociete.Checked = False
        End If
        strCheminBases = txtBasesDeDonnees.Text

        ' Same rule as at load: with no rows in the company grid, the lock cannot be used.
        If DataTableListeSocCompte Is Nothing OrElse DataTableListeSocCompte.Rows.Count = 0 Then
            chkVerrouSociete.Enabled = False
        End If


    End Sub
    ''' <summary>
    ''' Sets the company grid's look from the lock state and keeps chxSociete consistent with it. It
    ''' is also called with Nothing arguments from Load.
    ''' </summary>
    Private Sub chkVerrouSociete_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkVerrouSociete.CheckedChanged

        ' Grey text (141,141,141) on light blue (217,229,245), with lighter grid lines
        ' (171,193,222). These only take effect when the matching Use options are turned on below.
        Dim FILL_GRID_COLOR As Color = Color.FromArgb(141, 141, 141)
        Dim BACK_GRID_COLOR As Color = Color.FromArgb(217, 229, 245)
        ' Les lignes sont plus clairs dans la codition NON grise (case coche) 
        Dim FILL_LINE_COLOR As Color = Color.FromArgb(171, 193, 222)

        gvProfilListeSocCompte.Appearance.FocusedCell.BackColor = BACK_GRID_COLOR
        gvProfilListeSocCompte.Appearance.FocusedCell.ForeColor = FILL_GRID_COLOR
        gvProfilListeSocCompte.Appearance.Row.ForeColor = FILL_GRID_COLOR
        gvProfilListeSocCompte.Appearance.Row.BackColor = BACK_GRID_COLOR
        gvProfilListeSocCompte.Appearance.HorzLine.BackColor = FILL_LINE_COLOR
        gvProfilListeSocCompte.Appearance.VertLine.BackColor = FILL_LINE_COLOR
        gvProfilListeSocCompte.Appearance.FocusedRow.BackColor = BACK_GRID_COLOR
        gvProfilListeSocCompte.Appearance.FocusedRow.ForeColor = FILL_GRID_COLOR


        ' When checked, the custom colours are switched off so the grid uses its normal look and
        ' the focused row is highlighted. When unchecked, the grey colours apply and no selection
        ' is shown.
        If chkVerrouSociete.Checked Then
            gvProfilListeSocCompte.Appearance.FocusedCell.Options.UseBackColor = False
            gvProfilListeSocCompte.Appearance.FocusedCell.Options.UseForeColor = False
            gvProfilListeSocCompte.Appearance.FocusedRow.Options.UseBackColor = False
            gvProfilListeSocCompte.Appearance.FocusedRow.Options.UseForeColor = False
            gvProfilListeSocCompte.Appearance.HorzLine.Options.UseBackColor = False
            gvProfilListeSocCompte.Appearance.Row.Options.UseBackColor = False
            gvProfilListeSocCompte.Appearance.Row.Options.UseForeColor = False
            gvProfilListeSocCompte.Appearance.VertLine.Options.UseBackColor = False
            gvProfilListeSocCompte.OptionsSelection.EnableAppearanceFocusedRow = True

            ' While the company list is restricted, the right to change companies is forced off
            ' and cannot be given.
            chxSociete.Checked = False
            chxSociete.Enabled = False
        Else

            gvProfilListeSocCompte.Appearance.FocusedCell.Options.UseBackColor = True
            gvProfilListeSocCompte.Appearance.FocusedCell.Options.UseForeColor = True
            gvProfilListeSocCompte.Appearance.FocusedRow.Options.UseBackColor = True
            gvProfilListeSocCompte.Appearance.FocusedRow.Options.UseForeColor = True
            gvProfilListeSocCompte.Appearance.HorzLine.Options.UseBackColor = True
            gvProfilListeSocCompte.Appearance.Row.Options.UseBackColor = True
            gvProfilListeSocCompte.Appearance.Row.Options.UseForeColor = True
            gvProfilListeSocCompte.Appearance.VertLine.Options.UseBackColor = True
            gvProfilListeSocCompte.OptionsSelection.EnableAppearanceFocusedCell = False
            gvProfilListeSocCompte.OptionsSelection.EnableAppearanceFocusedRow = False

            ' On supprime la slection de la ligne
            gvProfilListeSocCompte.BeginSelection()
            gvProfilListeSocCompte.ClearSelection()
            gvProfilListeSocCompte.EndSelection()

            'Dans un contexte CPA, si l'utilisateur n'est pas administrateur, empcher l'accs Oui/Non la modification de la liste des socits
            If gblnAccesParametrageAdmin And Not chxDroitsAdministrateur.Checked Then
                chxSociete.Checked = False
                chxSociete.Enabled = False
            Else
                If Not chxSociete.Enabled Then chxSociete.Enabled = True
            End If

        End If

    End Sub

#End Region

End Class

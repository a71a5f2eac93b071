' Runs the import form's main button, its tab and radio-button events, and saves the chosen paths.
' The tab and radio handlers keep the shared fields strTypeDonnesImpSelec, gstrRBImport,
' strBaseCibleSelec and gintOngletImport in line with what the user sees. The import button then
' works out the data type again from the current tab and radios before it starts. A single-file
' import relies on globals filled by Renseigne_Var_Globales, while a folder import packs its
' choices into a clsParametresImportationDossier. Both paths run the work through a modal
' FormAttenteUtilisateur that receives this form. Changing the database folder clears and reloads
' the company list and stores the folder in an INI file.
Imports TurboDLL
Imports ClassImpression
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab

Partial Public Class FormImport
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclaration de variables"

#End Region

#Region "Evènements"

    ''' <summary>
    ''' Starts an import. It first saves the import path to the INI file and records the company
    ''' name. It then fixes the data type label from the active tab and its radio buttons. Finally
    ''' it takes one of two paths: a single-file import driven by globals, or a folder import driven
    ''' by a parameter object.
    ''' </summary>
    Private Sub BtnImport_Click(ByVal sender As System.Object,
                              ByVal e As System.EventArgs) Handles BtnImport.Click

        'Mémorisation du chemin du fichier à importer lors du clic sur la touche "Importer"
        GestionDesFichiersIni.EcrireFichierINI(GestionDesFichiersIni.gstrPathRalreRexIni, "IMPEXP", "CheminFichiersImp", txtFichierImport.Text)
        ' The company is recorded by its displayed text here. The folder path below passes the
        ' company as a code taken from EditValue instead.
        gstrNomSocieteImport = cboSocieteImport.Text.ToString

        ' Works out the type again from the checked radios rather than trusting the radio handlers
        ' alone, because the SDD and SEPAmail options have no handler that sets it. Index 2 and
        ' any index not listed keep the strTypeDonnesImpSelec value already set by the tab-change
        ' or radio handlers.
        Select Case XTC.SelectedTabPageIndex
            Case 0
                If radClients.Checked = True Then
                    strTypeDonnesImpSelec = "Clients"
                Else
                    strTypeDonnesImpSelec = "Effets"
                End If
            Case 1
                If radBeneficiaires.Checked = True Then
                    strTypeDonnesImpSelec = "Bénéficiaires"
                Else
                    strTypeDonnesImpSelec = "Virements"
                End If
            Case 3
                If radVirEur.Checked = True Then
                    strTypeDonnesImpSelec = "Virements Internationaux"
                Else
                    strTypeDonnesImpSelec = "Bénéficiaires Internationaux"
                End If
            Case 4
                If radPrelevements.Checked = True Then
                    strTypeDonnesImpSelec = "Prélèvements"
                Else
                    strTypeDonnesImpSelec = "Destinataires"
                End If
            Case 5
                If radVirSCT.Checked = True Then
                    strTypeDonnesImpSelec = "Virements SEPA"
                Else
                    strTypeDonnesImpSelec = "bénéficiaires SEPA"
                End If
            ' Three-way choice. If neither the prélèvements nor the destinataires radio is
            ' checked, the mandates type is assumed.
            Case 6 ' SDD B2C
                If radPrelevements_SDD_B2C.Checked = True Then
                    strTypeDonnesImpSelec = "Prélèvements SEPA Business to Client"
                ElseIf radDestinataires_SDD_B2C.Checked = True Then
                    strTypeDonnesImpSelec = "Destinataires de prélèvements SEPA Business to Client"
                Else
                    strTypeDonnesImpSelec = "Mandats SDD Business to Client"
                End If
            Case 7 ' SDD B2B
                If radPrelevements_SDD_B2B.Checked = True Then
                    strTypeDonnesImpSelec = "Prélèvements SEPA Business to Business"
                ElseIf radDestinataires_SDD_B2B.Checked = True Then
                    strTypeDonnesImpSelec = "Destinataires de Prélèvements SEPA Business to Business"
                Else
                    strTypeDonnesImpSelec = "Mandats SDD Business to Business"
                End If
            Case 8 'Import sociétés et comptes émetteurs
                strTypeDonnesImpSelec = "Sociétés et comptes émetteurs"
            ' The SEPAmail tab chooses by checkbox rather than radio. An unchecked demandes box
            ' means recipients.
            Case 9 'SEPAmail 
                If chkSMRDemandesReglement.Checked Then
                    strTypeDonnesImpSelec = "Demandes de règlement SEPAmail"
                Else
                    strTypeDonnesImpSelec = "Destinataires SEPAmail"
                End If
                ' The group name is stored only when the box is ticked and the text is not empty.
                ' Otherwise gstrNomGroupeImport keeps whatever value it had before.
                If chkSMRGroupe.Checked AndAlso Not IsEmpty(Me.txtSMRNomGroupe.Text, True) Then

                    ' The text goes through TransformeCStr and then CleanSqlArgument before it is
                    ' stored as the global group name used by the import.
                    gstrNomGroupeImport = CleanSqlArgument(TransformeCStr(Me.txtSMRNomGroupe.Text, False, True), False)

                End If

        End Select

        ' A checked box means a single file. An unchecked box means the path is treated as a
        ' folder to scan.
        If chkImportFichier.Checked = True Then
            ' Écritures skips Verif_Donnees and ignores the return value of
            ' Renseigne_Var_Globales. It must load every account with getListeTousLesComptes
            ' before the globals are filled.
            If XTC.SelectedTabPage.Name = "Ecritures" Then
                getListeTousLesComptes()
                Renseigne_Var_Globales(strTypeDonnesImpSelec)
                ' Nothing is passed as parameters, so the wait form works from the globals that
                ' were just filled.
                Dim frmAttenteUtil As New FormAttenteUtilisateur(gstrModuleSelec, Me, Nothing, "Importation en cours ...")
                frmAttenteUtil.ShowDialog()
            Else
                ' For the other tabs, the import starts only if the checks and the filling of the
                ' globals both return True. Otherwise the method ends quietly, with no message
                ' here.
                If Verif_Donnees() Then
                    If Renseigne_Var_Globales(strTypeDonnesImpSelec) Then
                        Dim frmAttenteUtil As New FormAttenteUtilisateur(gstrModuleSelec, Me, Nothing, "Importation en cours ...")
                        frmAttenteUtil.ShowDialog()
                    End If
                End If
            End If
        Else
            ' The report file is emptied before any check. A later early return for an empty
            ' selection still leaves it empty.
            viderFichierRapport()

            ' Builds the list of import types from the checked rows of the checklist.
            Dim lstTypesImportDossier As New List(Of EnumTypeImportFichier)
            For Each intIndex As Integer In clbTypeElementsImportes.CheckedIndices
                ' When client management is forbidden, the checklist rows are mapped one by one to
                ' named enum members. Index 0 and any index above 9 are ignored. For example, row
                ' 3 gives EcrituresReleves.
                If Me._blnInterdireGestionClient Then
                    Select Case intIndex
                        Case 1 'EffetsPortefeuille
                            lstTypesImportDossier.Add(EnumTypeImportFichier.EffetsPortefeuille)
                        Case 2 'VirementsDomestiques
                            lstTypesImportDossier.Add(EnumTypeImportFichier.VirementsDomestiques)
                        Case 3 'EcrituresReleves
                            lstTypesImportDossier.Add(EnumTypeImportFichier.EcrituresReleves)
                        Case 4 'VirementsInt
                            lstTypesImportDossier.Add(EnumTypeImportFichier.VirementsInt)
                        Case 5 'PrelevementsAVP
                            lstTypesImportDossier.Add(EnumTypeImportFichier.PrelevementsAVP)
                        Case 6 'VirementsSCT
                            lstTypesImportDossier.Add(EnumTypeImportFichier.VirementsSCT)
                        Case 7 'PrelSDDB2C
                            lstTypesImportDossier.Add(EnumTypeImportFichier.PrelSDDB2C)
                        Case 8 'PrelSDDB2B
                            lstTypesImportDossier.Add(EnumTypeImportFichier.PrelSDDB2B)
                        Case 9
                            lstTypesImportDossier.Add(EnumTypeImportFichier.SocComptesEmetteurs)
                    End Select
                ElseIf intIndex <> 0 Then
                    ' Otherwise the row index is cast straight to the enum, and row 0 is skipped.
                    ' Row 3 thus becomes whatever member has value 3, so the checklist order must
                    ' match the enum order.
                    lstTypesImportDossier.Add(CType(intIndex, EnumTypeImportFichier))
                End If
            Next

            ''Modif PROD 15296
            If Me.chkImporterRemises.Checked AndAlso Not Me._blnInterdireGestionClient Then
                ' The extra types are gathered in a separate list and added after the loop. Adding
                ' to lstTypesImportDossier while iterating it with For Each would throw
                ' InvalidOperationException.
                Dim lstImportRemiseAdditionnels As New List(Of EnumTypeImportFichier)
                For Each typeImportDossier As EnumTypeImportFichier In lstTypesImportDossier
                    ' Each recipient-type entry pulls in its matching remittance type. For
                    ' example, a checked BeneficiairesVirements also adds VirementsDomestiques.
                    If typeImportDossier = EnumTypeImportFichier.ClientPortefeuille Then lstImportRemiseAdditionnels.Add(EnumTypeImportFichier.EffetsPortefeuille)
                    If typeImportDossier = EnumTypeImportFichier.BeneficiairesVirements Then lstImportRemiseAdditionnels.Add(EnumTypeImportFichier.VirementsDomestiques)
                    If typeImportDossier = EnumTypeImportFichier.BeneficiairesVirInt Then lstImportRemiseAdditionnels.Add(EnumTypeImportFichier.VirementsInt)
                    If typeImportDossier = EnumTypeImportFichier.DestinatairesAVP Then lstImportRemiseAdditionnels.Add(EnumTypeImportFichier.PrelevementsAVP)
                    If typeImportDossier = EnumTypeImportFichier.BeneficiairesSCT Then lstImportRemiseAdditionnels.Add(EnumTypeImportFichier.VirementsSCT)
                    If typeImportDossier = EnumTypeImportFichier.DestinataireSDDB2C Then lstImportRemiseAdditionnels.Add(EnumTypeImportFichier.PrelSDDB2C)
                    If typeImportDossier = EnumTypeImportFichier.DestinataireSDDB2B Then lstImportRemiseAdditionnels.Add(EnumTypeImportFichier.PrelSDDB2B)
                    ' SocComptesEmetteurs maps to itself, so when it is checked it appears twice
                    ' in the final list.
                    If typeImportDossier = EnumTypeImportFichier.SocComptesEmetteurs Then lstImportRemiseAdditionnels.Add(EnumTypeImportFichier.SocComptesEmetteurs)
                Next
                lstTypesImportDossier.AddRange(lstImportRemiseAdditionnels)
            End If

            ' The count is tested after the remittance types are added. With client management
            ' forbidden and nothing checked, it is still zero.
            If lstTypesImportDossier.Count = 0 Then
                XtraMessageBox.Show("Veuillez indiquer au moins un type de fichier à importer", "Indiquer au moins un type de fichier à importer", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            Dim paramsImportDossier As New clsParametresImportationDossier
            With paramsImportDossier
                .blnInsererRemises = Me.chkImporterRemises.Checked
                ' Builds a file mask from the extension box. "txt" gives "*.txt", and an empty box
                ' gives "*.*".
                .extensionFichier = "*." & If(strExtension.Text.ToString = String.Empty, "*", strExtension.Text.ToString)
                .isRechercheRecursive = chkRechercheRecursive.Checked
                .lstTypesImportDossier = lstTypesImportDossier
                .strCheminDossierImport = txtFichierImport.Text
                .strCheminBDD = txtCheminBasesDeDonnees.Text
                ' The company is passed as the numeric code held in EditValue, not the displayed
                ' name stored in gstrNomSocieteImport.
                .intSocCode = CInt(cboSocieteImport.EditValue)
            End With

            ' In this case the parameter object is passed to the wait form instead of Nothing.
            Dim frmAttenteUtil As New FormAttenteUtilisateur(gstrModuleSelec, Me, paramsImportDossier, "Importation en cours ...")
            frmAttenteUtil.ShowDialog()

        End If
    End Sub

    ''' <summary>
    ''' Copies the combo's value into strCodeSocSelec only when a ValueMember is set, a value
    ''' exists, and it differs from the current code. A cleared combo therefore leaves the previous
    ''' code in place.
    ''' </summary>
    Private Sub cboSocieteImport_SelectedIndexChanged(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs)

        'Ajout test ValueMember <> vide 
        If cboSocieteImport.Properties.ValueMember <> "" AndAlso cboSocieteImport.EditValue IsNot Nothing _
                AndAlso CStr(cboSocieteImport.EditValue) <> strCodeSocSelec Then
            strCodeSocSelec = CStr(cboSocieteImport.EditValue)
        End If
    End Sub

    ''' <summary>
    ''' Each text change drops the company list and resets strCodeSocSelec to "-1". The list is
    ''' refilled only once the folder holds SE_SOCW.accdb, so a half-typed path leaves the combo
    ''' empty.
    ''' </summary>
    Private Sub txtCheminBasesDeDonnees_TextChanged(sender As Object, e As EventArgs) Handles txtCheminBasesDeDonnees.TextChanged

        cboSocieteImport.Properties.DataSource = Nothing
        cboSocieteImport.Text = ""
        strCodeSocSelec = "-1"

        If IO.File.Exists(IO.Path.Combine(Me.txtCheminBasesDeDonnees.Text, "SE_SOCW.accdb")) Then
            Remplir_CboSociete()
        End If

    End Sub

    ''' <summary>
    ''' Paired radio handlers. Each records the data type label and its own control name in
    ''' gstrRBImport when checked. When unchecked, it checks its partner so that one of the pair is
    ''' always selected.
    ''' </summary>
    Private Sub radEffets_CheckedChanged(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles radEffets.CheckedChanged
        If radEffets.Checked = True Then
            gstrRBImport = "radEffets"
            strTypeDonnesImpSelec = "Effets"
        Else
            radClients.Checked = True
        End If
    End Sub

    Private Sub radClients_CheckedChanged(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles radClients.CheckedChanged
        If radClients.Checked = True Then
            strTypeDonnesImpSelec = "Clients"
            gstrRBImport = "radClients"
        Else
            radEffets.Checked = True
        End If
    End Sub

    Private Sub radPrelevements_CheckedChanged(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles radPrelevements.CheckedChanged
        If radPrelevements.Checked = True Then
            strTypeDonnesImpSelec = "Prélèvements"
            gstrRBImport = "radPrelevements"
        Else
            radDestinataires.Checked = True
        End If
    End Sub

    Private Sub radDestinataires_CheckedChanged(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles radDestinataires.CheckedChanged
        If radDestinataires.Checked = True Then
            strTypeDonnesImpSelec = "Destinataires"
            gstrRBImport = "radDestinataires"
        Else
            radPrelevements.Checked = True
        End If
    End Sub

    Private Sub radVirements_CheckedChanged(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles radVirements.CheckedChanged
        If radVirements.Checked = True Then
            strTypeDonnesImpSelec = "Virements"
            gstrRBImport = "radVirements"

        Else
            radBeneficiaires.Checked = True

        End If
    End Sub

    Private Sub radBeneficiaires_CheckedChanged(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles radBeneficiaires.CheckedChanged

        If radBeneficiaires.Checked = True Then
            strTypeDonnesImpSelec = "Bénéficiaires"
            gstrRBImport = "radBeneficiaires"
        Else
            radVirements.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other handlers, this one has no else branch. Unchecking it forces no partner.
    ''' </summary>
    Private Sub radBeneficiairesBICIBAN_CheckedChanged(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles radBeneficiairesBICIBAN.CheckedChanged

        If radBeneficiairesBICIBAN.Checked = True Then
            strTypeDonnesImpSelec = "bénéficiaires depuis fichier BIC/IBAN"
            gstrRBImport = "radBeneficiairesBICIBAN"
        End If
    End Sub

    Private Sub radVirEur_CheckedChanged(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles radVirEur.CheckedChanged
        If radVirEur.Checked = True Then
            strTypeDonnesImpSelec = "Virements Internationaux"
            gstrRBImport = "radVirEur"
        Else
            radBenEur.Checked = True
        End If
    End Sub

    Private Sub radBenEur_CheckedChanged(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles radBenEur.CheckedChanged
        If radBenEur.Checked = True Then
            strTypeDonnesImpSelec = "Bénéficiaires Internationaux"
            gstrRBImport = "radBenEur"
        Else
            radVirEur.Checked = True
        End If
    End Sub

    Private Sub radBenefSCT_CheckedChanged(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles radBenefSCT.CheckedChanged
        If radBenefSCT.Checked = True Then
            strTypeDonnesImpSelec = "bénéficiaires SEPA"
            gstrRBImport = "radBenefSCT"
        Else
            radVirSCT.Checked = True
        End If
    End Sub

    Private Sub radVirSCT_CheckedChanged(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles radVirSCT.CheckedChanged
        If radVirSCT.Checked = True Then
            strTypeDonnesImpSelec = "Virements SEPA"
            gstrRBImport = "radVirSCT"
        Else
            radBenefSCT.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' The SDD and mandate handlers do nothing. For these tabs, the type label is worked out from
    ''' the checked radios when the import button is clicked.
    ''' </summary>
    Private Sub radPrelevements_SDD_B2B_CheckedChanged(ByVal sender As System.Object,
                                     ByVal e As System.EventArgs) _
                                     Handles radPrelevements_SDD_B2B.CheckedChanged

    End Sub

    Private Sub radPrelevements_SDD_B2C_CheckedChanged(ByVal sender As System.Object,
                                  ByVal e As System.EventArgs) _
                                  Handles radPrelevements_SDD_B2C.CheckedChanged

    End Sub

    Private Sub radDestinataires_SDD_B2B_CheckedChanged(ByVal sender As System.Object,
                                   ByVal e As System.EventArgs) _
                                   Handles radDestinataires_SDD_B2B.CheckedChanged

    End Sub

    Private Sub radDestinataires_SDD_B2C_CheckedChanged(ByVal sender As System.Object,
                                   ByVal e As System.EventArgs) _
                                   Handles radDestinataires_SDD_B2C.CheckedChanged

    End Sub

    Private Sub radMandats_SDD_B2C_CheckedChanged(sender As Object, e As EventArgs) Handles radMandats_SDD_B2C.CheckedChanged

    End Sub

    Private Sub radMandats_SDD_B2B_CheckedChanged(sender As Object, e As EventArgs) Handles radMandats_SDD_B2B.CheckedChanged

    End Sub
    ''' <summary>
    ''' Keeps the tab index in gintOngletImport and chooses the target database file for the page.
    ''' It then passes a label to Affichage_Choix_Import to set up the options shown. A page name
    ''' not listed leaves strBaseCibleSelec unchanged.
    ''' </summary>
    Private Sub XtraTabControl1_SelectedPageChanged(sender As System.Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) _
        Handles XTC.SelectedPageChanged
        gintOngletImport = XTC.SelectedTabPageIndex
        BtnImport.Enabled = True
        Select Case e.Page.Name

            Case "Portefeuille"
                strBaseCibleSelec = "SE_PtfW.accdb"
                Affichage_Choix_Import("Effets")

            Case "Virements"
                strBaseCibleSelec = "SE_VIRW.accdb"
                Affichage_Choix_Import("Virements")

            Case "VirEurInt"
                strBaseCibleSelec = "SE_VIRINTW.accdb"
                Affichage_Choix_Import("Virements Internationaux")

            Case "Prélèvements"
                strBaseCibleSelec = "SE_PREW.accdb"
                Affichage_Choix_Import("Prélèvements")

            Case "SCT"
                'Charger la base adéquate
                strBaseCibleSelec = "SE_SEPA_CT.accdb"
                Affichage_Choix_Import("SCT")

            ' The B2C and B2B pages share one database. Only the label passed to
            ' Affichage_Choix_Import tells them apart.
            Case "SDD_B2C"
                'Base des prélèvements SEPA et Destinataires B2C et B2B
                strBaseCibleSelec = "SE_SEPA_DD.accdb"
                Affichage_Choix_Import("Destinataires de prélèvements SEPA Business to Client")

            Case "SDD_B2B"
                'Base des prélèvements SEPA et Destinataires B2C et B2B
                strBaseCibleSelec = "SE_SEPA_DD.accdb"
                Affichage_Choix_Import("Destinataires de Prélèvements SEPA Business to Business")

            Case "Ecritures"
                strBaseCibleSelec = "SE_RELW.accdb"
                Affichage_Choix_Import("Ecritures")
                ' Écritures has no radio pair, so its type label is set here directly. The import
                ' button's Select Case has no branch that sets it.
                strTypeDonnesImpSelec = "Ecritures"

        End Select

        'Pour traiter le cas du mandat
        '-- Initialisation--
        chkGestionAutoCycleVieMandat.Visible = False
        ' The mandate lifecycle checkbox is first reset to hidden at the lower position. On the
        ' two SDD pages it is then shown and moved up from y 447 to 403.
        chkGestionAutoCycleVieMandat.Location = New Point(171, 447)
        If Me.XTC.SelectedTabPage.Name = "SDD_B2C" OrElse
            Me.XTC.SelectedTabPage.Name = "SDD_B2B" Then
            chkGestionAutoCycleVieMandat.Visible = True
            chkGestionAutoCycleVieMandat.Location = New Point(171, 403)
        Else
            chkGestionAutoCycleVieMandat.Visible = False
        End If

    End Sub

#End Region

#Region "Méthodes"

    ''' <summary>
    ''' Saves the database folder under IMPEXP/CheminDonneesImp in the ralrerex.ini located in
    ''' Application.StartupPath. This path is built here, whereas the import button writes to the
    ''' path held in gstrPathRalreRexIni.
    ''' </summary>
    Private Sub txtCheminBasesDeDonnees_EditValueChanged(sender As Object, e As EventArgs) Handles txtCheminBasesDeDonnees.EditValueChanged

        ' Apres la selection du lien vers le chemin des bases de donnees : on met à jour le fichier ralrerex.ini
        ' Utile pour le bouton Quitter qui s'appuie sur cette procedure

        ' Sauvegarde du fichier ini
        Dim strPathRalreRexIni As String = IO.Path.Combine(Application.StartupPath, "ralrerex.ini")
        ' A new INI helper is created on every edit, so each change of the folder text is written
        ' to the file straight away.
        Dim cls As New GestionDesFichiersIni.GestionFichierIni(strPathRalreRexIni)
        cls.EcrireINI("IMPEXP", "CheminDonneesImp", Me.txtCheminBasesDeDonnees.Text)

    End Sub


#End Region

End Class

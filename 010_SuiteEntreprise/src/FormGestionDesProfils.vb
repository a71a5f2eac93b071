' Runs the profile management screen. It loads profiles from the shared XML configuration into a
' grid, opens dialogs to add, edit or configure them, and deletes the focused profile after
' parapheur and validator cleanup. RemplirRafraichirGrille is the only refill path; it runs on
' load and after each dialog or deletion that succeeds. It also recomputes bProfilAdminEnr, which
' the Closing handler reads to decide whether to show alert 6909. One Click handler serves every
' button and dispatches on the button's Tag, so the Tags must differ.
Imports System.ComponentModel

Public Class FormGestionDesProfils
    ''' <summary>
    ''' Built in code rather than the designer; it is attached over the grid only when there are no
    ''' profiles, and hidden otherwise.
    ''' </summary>
    Private lblAucunElementGrille As New Label
    Private btnBoutonClique As MouseButtons
    Private sngCoordonneesClique(1) As Single

    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()
        Me.Icon = SuiteEntreprise.General.IconeSuiteEntreprise
        Me.Logo.Image = SuiteEntreprise.General.LogoSuiteEntreprise
        Me.LogoEvreRa.Image = SuiteEntreprise.General.LogoBandeau
        Me.Text = TurboDLL.General.gstrNomProduit & " : Gestion des profils"


        'Paramétrage de l'affichage du logo
        If TurboDLL.General.gblnAfficherLogoTurbo Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If
        ' StretchImage scales the logo to this fixed 132x50 box whatever the image's own size.
        imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = General.LogoTurbo
        Call TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    ''' <summary>
    ''' Remplit et rafraichit la grille des profils à partir des informations du fichier XML
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RemplirRafraichirGrille()
        Dim dtCopieGrille As New DataTable

        ' Emptying the table first keeps repeated refills from stacking duplicate rows.
        DataTableGrille.Clear()
        ' A Nothing or empty collection takes the Else branch, which shows the placeholder label
        ' and disables the row buttons.
        If (Not TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection Is Nothing) AndAlso (TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection.Count > 0) Then
            lblAucunElementGrille.Hide()
            ' Reset before the loop because the flag is accumulated with Or across the rows.
            bProfilAdminEnr = False
            For Each objProfil As TurboDLL.GestionFichierXML.PROFILS In TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection
                ' The "_DEFAULT_" profile is never shown and never counts toward the admin flag.
                If objProfil.NOM <> "_DEFAULT_" Then
                    Dim ligne As DataRow = DataTableGrille.NewRow()
                    ' Each access flag is read from the profile's first authorisation entry and
                    ' passed through DeCrypter. It becomes True only when the result equals "oui"
                    ' ignoring case: "OUI" gives True, while "non" or any other text gives False.
                    ' Each profile must have at least one authorisation entry.
                    ligne.Item("ACCES_PORT") = IIf(StrComp(TurboDLL.General.DeCrypter(objProfil.AUTORISATIONSCollection(0).ACCES_PORT), "oui", CompareMethod.Text) = 0, True, False)
                    ligne.Item("ACCES_VIR") = IIf(StrComp(TurboDLL.General.DeCrypter(objProfil.AUTORISATIONSCollection(0).ACCES_VIR), "oui", CompareMethod.Text) = 0, True, False)
                    ligne.Item("ACCES_VIREUR") = IIf(StrComp(TurboDLL.General.DeCrypter(objProfil.AUTORISATIONSCollection(0).ACCES_VIREUR), "oui", CompareMethod.Text) = 0, True, False)
                    ligne.Item("ACCES_PREL") = IIf(StrComp(TurboDLL.General.DeCrypter(objProfil.AUTORISATIONSCollection(0).ACCES_PREL), "oui", CompareMethod.Text) = 0, True, False)
                    ligne.Item("ACCES_REL") = IIf(StrComp(TurboDLL.General.DeCrypter(objProfil.AUTORISATIONSCollection(0).ACCES_REL), "oui", CompareMethod.Text) = 0, True, False)
                    ligne.Item("ACCES_TRANS") = IIf(StrComp(TurboDLL.General.DeCrypter(objProfil.AUTORISATIONSCollection(0).ACCES_TRANS), "oui", CompareMethod.Text) = 0, True, False)
                    ligne.Item("ACCES_SOC") = IIf(StrComp(TurboDLL.General.DeCrypter(objProfil.AUTORISATIONSCollection(0).ACCES_SOC), "oui", CompareMethod.Text) = 0, True, False)
                    ligne.Item("ACCES_VIRINT") = IIf(StrComp(TurboDLL.General.DeCrypter(objProfil.AUTORISATIONSCollection(0).ACCES_VIRINT), "oui", CompareMethod.Text) = 0, True, False)
                    ligne.Item("ACCES_OPESWIFT") = IIf(StrComp(TurboDLL.General.DeCrypter(objProfil.AUTORISATIONSCollection(0).ACCES_OPESWIFT), "oui", CompareMethod.Text) = 0, True, False)
                    ligne.Item("ACCES_SCT") = IIf(StrComp(TurboDLL.General.DeCrypter(objProfil.AUTORISATIONSCollection(0).ACCES_SCT), "oui", CompareMethod.Text) = 0, True, False)
                    ligne.Item("ACCES_SDD") = IIf(StrComp(TurboDLL.General.DeCrypter(objProfil.AUTORISATIONSCollection(0).ACCES_SDD), "oui", CompareMethod.Text) = 0, True, False)
                    ligne.Item("ACCES_SDD_B2B") = IIf(StrComp(TurboDLL.General.DeCrypter(objProfil.AUTORISATIONSCollection(0).ACCES_SDD_B2B), "oui", CompareMethod.Text) = 0, True, False)
                    ligne.Item("ACCES_SMR") = IIf(StrComp(TurboDLL.General.DeCrypter(objProfil.AUTORISATIONSCollection(0).ACCES_SMR), "oui", CompareMethod.Text) = 0, True, False)
                    ' Unlike the access columns, the admin right is read from the profile itself,
                    ' not from its authorisation entry.
                    ligne.Item("ACCES_ADMIN") = IIf(StrComp(TurboDLL.General.DeCrypter(objProfil.DROITS_ADMINISTRATEUR), "oui", CompareMethod.Text) = 0, True, False)
                    ligne.Item("CHEMINDONNEES") = objProfil.CHEMINDONNEES
                    ligne.Item("Utilisateur") = objProfil.NOM
                    DataTableGrille.Rows.Add(ligne)
                    ' Once any listed profile is admin the flag stays True. For example, profiles
                    ' A ("non") then B ("oui") give False, then True.
                    bProfilAdminEnr = bProfilAdminEnr Or CBool(ligne.Item("ACCES_ADMIN"))
                End If
            Next

            ' The first row is focused so the current-user check below applies to a concrete row
            ' right after loading.
            GridViewProfil.FocusedRowHandle = 0

            ' The comparison ignores case, so "Dupont" and "DUPONT" both count as the profile in
            ' use. GridViewProfil_Click applies the same rule.
            If StrComp(CStr(GridViewProfil.GetFocusedRowCellValue(GridViewProfil.Columns("UTILISATEUR"))), TurboDLL.General.gstrNomUtilisateurProfilEnCours, CompareMethod.Text) = 0 Then
                'Ceci permet de gérer le fait que l'utilisateur ne puisse pas supprimé le profil qu'il utilise actuellement
                btnSupprimer.Enabled = False
            Else
                btnSupprimer.Enabled = True
            End If
            'Ceci permet de gérer le fait que le bouton modifier ne soit actif que s'il y a au moins une ligne dans la grille
            If DataTableGrille.Rows.Count > 0 Then
                btnModifier.Enabled = True
                btnParafeur.Enabled = True
            Else
                btnModifier.Enabled = False
                btnParafeur.Enabled = False
            End If
        Else
            ' With no profiles, no admin can exist, so closing will trigger the admin warning.
            bProfilAdminEnr = False
            lblAucunElementGrille.Text = TurboDLL.General.Traduire("Aucun élément sélectionné.")
            lblAucunElementGrille.TextAlign = ContentAlignment.MiddleCenter
            lblAucunElementGrille.Location = New Point(0, 27)
            lblAucunElementGrille.Size = New Size(GridControlProfil.Width, 20)
            ' The label sits just below the grid's header row and is anchored left and right, so
            ' it stretches with the grid's width.
            lblAucunElementGrille.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            GridControlProfil.Controls.Add(lblAucunElementGrille)
            lblAucunElementGrille.Show()

            btnModifier.Enabled = False
            btnSupprimer.Enabled = False
            btnParafeur.Enabled = False
        End If
    End Sub
    ''' <summary>
    '''  Suppression d'un profil du fichier XML et des bases de données
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SupprimerProfilSelectionne() As Boolean
        ' Returns True only after the XML deletion is saved. When the collection is Nothing, no
        ' Return runs and the Boolean default False is returned.
        Try
            If Not TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection Is Nothing Then
                Try
                    ' The data path is found by converting the focused user name to an index with
                    ' RecupIndexProfils. The inner Try lets the XML deletion below go ahead even
                    ' if removal from the databases throws.
                    General.SupprimerProfilXmlDesBases(CStr(GridViewProfil.GetFocusedRowCellValue(GridViewProfil.Columns("UTILISATEUR"))), TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(CStr(GridViewProfil.GetFocusedRowCellValue(GridViewProfil.Columns("UTILISATEUR"))))).CHEMINDONNEES)
                Catch oExc As Exception
                End Try
                TurboDLL.GestionFichierXML.ConfigXMLSe.DeleteProfil(CStr(GridViewProfil.GetFocusedRowCellValue(GridViewProfil.Columns("UTILISATEUR"))))
                ' The grid is refreshed only after this function returns, so the focused row still
                ' holds the deleted name for the log text.
                TurboDLL.GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("Gestion des profils"), TurboDLL.GestionLogs.CodeActionLog.Suppression, TurboDLL.GestionLogs.TypeElementLog.profil_bdd, "", True, Nothing, True, Nothing, Nothing, TurboDLL.General.Traduire("Suppression du profil") & " '" & TurboDLL.General.TransformeCStr(GridViewProfil.GetFocusedRowCellValue(GridViewProfil.Columns("UTILISATEUR")), False, True) & "'", True, Nothing, Nothing)
                ' Serialize writes the in-memory removal to the configuration file.
                TurboDLL.GestionFichierXML.ConfigXMLSe.Serialize(Nothing, True)
                Return True
            End If
        Catch oExc As Exception
            MsgBox(TurboDLL.General.Traduire("Suppression du profil") & " : " & oExc.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function
    Private bProfilAdminEnr As Boolean = False
    Private Sub FormGestionDesProfils_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Help parameters are set for the "PROFILS" context before the request goes to the main
        ' form.
        Aide.AideMajParametres("-1", "", "PROFILS")
        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    Private Sub FormGestionDesProfils_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The SynchroProfilXML key defaults to False when absent from RalreRex.ini.
        Dim mgrIniClient As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\RalreRex.ini")
        Dim bSyncProfilXml As Boolean = TurboDLL.General.TransformeCBool(mgrIniClient.LireINI("GENERAL", "SynchroProfilXML", CStr(False)))
        ' Synchronisation runs only when IsProfilXmlSynced accepts the flag read from the ini
        ' file.
        If General.IsProfilXmlSynced(bSyncProfilXml) Then General.SyncProfilXml(bSyncProfilXml, False)

        ' Column and button visibility follows the licensed modules and is set before the grid is
        ' filled.
        If TurboDLL.AccesModules.AccesModule.NumeroSerie.SEPACreditTransfert Then
            colACCES_SCT.Visible = True
        Else
            colACCES_SCT.Visible = False
        End If
        If TurboDLL.AccesModules.AccesModule.NumeroSerie.SEPADebitDirect Then
            colACCES_SDD.Visible = True
        Else
            colACCES_SDD.Visible = False
        End If

        If TurboDLL.AccesModules.AccesModule.NumeroSerie.Parapheur Then
            btnParafeur.Visible = True
        Else
            btnParafeur.Visible = False
        End If

        RemplirRafraichirGrille()
    End Sub
    Private Sub btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAjouter.Click, btnModifier.Click, btnSupprimer.Click, btnParametrage.Click, btnQuitter.Click, btnParafeur.Click
        ' Every handled control is a SimpleButton, and each case below matches on the string form
        ' of its Tag.
        Dim objSender As DevExpress.XtraEditors.SimpleButton = CType(sender, DevExpress.XtraEditors.SimpleButton)
        Dim objEnregCourant As DataRow
        Dim objFormAjoutModifProfil As FormAjoutModifProfils

        Select Case CStr(objSender.Tag)
            Case CStr(btnAjouter.Tag)
                ' Nothing opens the dialog in add mode, while a user name opens it in edit mode.
                ' Each dialog is disposed explicitly because ShowDialog does not dispose it.
                objFormAjoutModifProfil = New FormAjoutModifProfils(Nothing)
                objFormAjoutModifProfil.ShowDialog()
                If objFormAjoutModifProfil.DialogResult = Windows.Forms.DialogResult.OK Then
                    RemplirRafraichirGrille()
                End If
                objFormAjoutModifProfil.Dispose()
            Case CStr(btnModifier.Tag)
                ' GetDataRow returns Nothing when no row is focused, and editing is then skipped.
                objEnregCourant = GridViewProfil.GetDataRow(GridViewProfil.FocusedRowHandle)
                If Not objEnregCourant Is Nothing Then
                    objFormAjoutModifProfil = New FormAjoutModifProfils(CStr(objEnregCourant("UTILISATEUR")))
                    objFormAjoutModifProfil.ShowDialog()
                    If objFormAjoutModifProfil.DialogResult = Windows.Forms.DialogResult.OK Then
                        RemplirRafraichirGrille()
                    End If
                    objFormAjoutModifProfil.Dispose()
                End If

            Case CStr(btnSupprimer.Tag)
                ' Deletion continues only when alert 6414 is answered Yes.
                If Alerte1.AlerteAfficherMessage(6414, "", "", "") <> MsgBoxResult.Yes Then
                    Exit Sub
                End If
                Dim blnOK As Boolean
                ' Cleanup is chained: parapheur removal first, validator removal only if that
                ' succeeded, then XML and database removal and a refill only if both succeeded.
                blnOK = TurboDLL.ParapheurValideur.Parapheur_fct_supprimer_profil(CStr(GridViewProfil.GetFocusedRowCellValue("UTILISATEUR")), CStr(GridViewProfil.GetFocusedRowCellValue("CHEMINDONNEES")))
                If blnOK Then
                    blnOK = TurboDLL.TSS.SupprimerValideur(CStr(GridViewProfil.GetFocusedRowCellValue("UTILISATEUR")))
                End If
                If blnOK Then
                    SupprimerProfilSelectionne()
                    RemplirRafraichirGrille()
                End If
            Case CStr(btnParametrage.Tag)
                Dim objFormParametrageGestionDesProfils As New FormParametrageGestionDesProfils
                objFormParametrageGestionDesProfils.ShowDialog()
                'Utilisation de la propriétéTag pour retourner le DialogResult
                If CInt(objFormParametrageGestionDesProfils.Tag) = 0 Then
                    Me.Close()
                End If
                objFormParametrageGestionDesProfils.Dispose()
            Case CStr(btnParafeur.Tag)
                Dim objParafeur As New FormAccueilParamParapheur
                objParafeur.ShowDialog()
                objParafeur.Dispose()
            Case CStr(btnQuitter.Tag)
                ' Setting DialogResult on a modal form closes it, so Closing runs with OK.
                Me.DialogResult = DialogResult.OK
        End Select
    End Sub
    Private Sub GridViewProfil_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridViewProfil.Click
        ' The check is repeated on each grid click because focus may have moved to or away from
        ' the profile in use.
        If StrComp(CStr(GridViewProfil.GetFocusedRowCellValue(GridViewProfil.Columns("UTILISATEUR"))), TurboDLL.General.gstrNomUtilisateurProfilEnCours, CompareMethod.Text) = 0 Then
            'Ceci permet de gérer le fait que l'utilisateur ne puisse pas supprimé le profil qu'il utilise actuellement
            btnSupprimer.Enabled = False
        Else
            btnSupprimer.Enabled = True
        End If
    End Sub

    Private Sub GridViewProfil_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridViewProfil.DoubleClick
        ' Double-click reuses the Modify path, including its check for no focused row.
        btnModifier.PerformClick()
    End Sub

    Private Sub FormGestionDesProfils_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim rslt As MsgBoxResult
        ' When no listed profile holds admin rights, alert 6909 is shown. Yes writes an encrypted
        ' "non" into three administration settings and saves them. Any other answer cancels the
        ' close.
        If Not bProfilAdminEnr Then
            rslt = Alerte1.AlerteAfficherMessage(6909, "", "", "")
            If rslt = MsgBoxResult.Yes Then
                TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS = TurboDLL.General.Crypter("non")
                TurboDLL.GestionFichierXML.ConfigXMLSe.PARAMETRAGE_PAR_ADMINISTRATEUR = TurboDLL.General.Crypter("non")
                TurboDLL.GestionFichierXML.ConfigXMLSe.TRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR = TurboDLL.General.Crypter("non")
                TurboDLL.GestionFichierXML.ConfigXMLSe.Serialize(Nothing, True)
                ' The linker is launched here only when not closing with OK, because the OK branch
                ' below launches it. For example, with no admin profile, the answer Yes and OK,
                ' the settings are saved and the linker starts only once.
                If TurboDLL.AccesModules.AccesModule.NumeroSerie.TSS AndAlso Me.DialogResult <> DialogResult.OK Then
                    If TurboDLL.TSS.IsSuiteActive() Then
                        TurboDLL.TSS.LancementTSS_Linker(Nothing)
                    End If
                End If
            Else
                e.Cancel = True
            End If
        End If

        ' After an accepted OK close, the XML configuration is reloaded so the rest of the
        ' application sees the profile changes.
        If Not e.Cancel AndAlso Me.DialogResult = DialogResult.OK Then
            Call TurboDLL.LanceurGeneral.ChargementConfigXML(Nothing)
            If TurboDLL.AccesModules.AccesModule.NumeroSerie.TSS Then
                If TurboDLL.TSS.IsSuiteActive() Then
                    TurboDLL.TSS.LancementTSS_Linker(Nothing)
                End If
            End If
        End If
    End Sub

    Private Sub RepositoryItemButtonEditImpression_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEditImpression.ButtonClick
        ' The report is built for whichever profile row is focused when the grid's print button is
        ' clicked.
        Impression.CreerReportDocumentEtatProfil(CStr(GridViewProfil.GetFocusedRowCellValue("UTILISATEUR")))
    End Sub
End Class

' Builds and refreshes the translation dictionary kept in an XML file. The file is loaded into the
' DICO table of mDataSetDico, and texts are collected from three sources: forms created in memory,
' reports created in memory, and string literals in the .vb files of three project directories.
' Each new text is appended as a row, and the table is then written back to the file.
' LanguesVerifierDictionnaire runs these phases in a fixed order and reports each one through the
' shared clsDonneesAAfficherAdminLangue instance, waiting after each phase until its status has
' been consumed. The overloads of LanguesRechercherControlATraduire walk control trees by exact
' type name and pass every candidate text to LanguesAjouterAuDataset, which filters and
' de-duplicates it before adding.
Imports System.IO
Imports SuiteEntreprise.General
Imports TurboDLL.General
Imports ControlUtil

Module Langues

    Public gstrCodeIsoDico As String = "" 'Code ISO de la langue à traiter
    Public gstrLangueDico As String = "" 'Nom de la langue à traiter
    Public gstrFichierDico As String = "" 'Fichier XML de travail
    Public gintNBEntrees As Integer = 0 'Utilisé dans la configuration du deploiement dasn program file
    Public gstrRepertoireProjetSEv2 As String = "" 'Repertoire du projet à traiter
    Public gstrRepertoireProjetTurboDLL As String = "" 'Repertoire du projet à traiter
    Public gstrRepertoireProjetBPEtew As String = "" 'Repertoire du projet à traiter
    ''' <summary>
    ''' Incremented by LanguesAjouterAuDataset once per row it appends, on either of its two add
    ''' paths. Nothing in this module resets it, so it keeps counting across repeated verification
    ''' runs within one session.
    ''' </summary>
    Public gintNBEntreesAjoutees As Integer = 0 'Compteur global du nombre de champs ajoutés au dictionnaire
    ''' <summary>
    ''' Created when the module is first used. Because getInstance always returns the same object,
    ''' every caller of getInstance sees the phase row, status string, forms collection and
    ''' completion flag set through it.
    ''' </summary>
    Friend objDonneesAAfficherAdminLangue As clsDonneesAAfficherAdminLangue = clsDonneesAAfficherAdminLangue.getInstance()

    ''' <summary>
    ''' Holds the table DICO read from the dictionary XML file, with the columns TEXT_FR,
    ''' TEXT_TRADUIT and NUM_TEXT that LanguesAjouterAuDataset writes. The same DataSet is reused
    ''' across runs and rewritten to the file at the end of LanguesVerifierDictionnaire.
    ''' </summary>
    Private mDataSetDico As DataSet = New DataSet 'DataSet qui va contenir les différents textes à traduire
    Private mintListModules As Integer() = {1, 2, 3, 4, 5, 6, 7, 8, 9}
    Private mintListNoeuds As Integer() = {11, 12, 131, 132, 14, 21, 22, 23, 24, 25, 26, 27, 31, 32, 33, 34, 35, 36, 37, 41, 42, 43, 44, 45, 46, 47, 48,
                                           51, 52, 53, 54, 55, 56, 61, 62, 63, 64, 65, 71, 72, 73, 81, 82, 83, 84, 85, 86, 87}
    ''' <summary>
    ''' Tag marker meaning a control's text must stay out of the dictionary. The check applies only
    ''' when Tag holds a String; any other string in Tag leaves the control translatable.
    ''' </summary>
    Private mstrPASTRADUIRE As String = "PASTRADUIRE"
    ''' <summary>
    ''' Assigned each time the verification dialog is opened in
    ''' LanguesDemarrageAdministrationLangues. LanguesVerifierDictionnaire reports progress through
    ''' its bgwAdminLangues, so that method needs this form to exist before it is called.
    ''' </summary>
    Private mfrmFormVerifDico As FormVerifierDico

    ''' <summary>Démarrage de la procédure d'administration des fichiers linguistiques</summary>
    Public Sub LanguesDemarrageAdministrationLangues()
        ' ''On handle l'aperçu des traductions avant de traiter
        Dim fenetreAccueil As FormAccueilAdministrationDesLangues

        ' Loops so that cancelling the verification dialog brings the welcome dialog back. OK
        ' followed by Cancel starts a new pass with fresh dialogs; OK followed by any other result
        ' ends the procedure; any result other than OK on the welcome dialog ends it at once.
        While True
            fenetreAccueil = New FormAccueilAdministrationDesLangues
            fenetreAccueil.ShowDialog()

            Select Case fenetreAccueil.DialogResult
                Case DialogResult.OK
                    ' Stored in the module field rather than a local because
                    ' LanguesVerifierDictionnaire reaches bgwAdminLangues through
                    ' mfrmFormVerifDico.
                    mfrmFormVerifDico = New FormVerifierDico
                    mfrmFormVerifDico.ShowDialog()

                    If mfrmFormVerifDico.DialogResult <> Windows.Forms.DialogResult.Cancel Then
                        Exit While
                    End If
                Case DialogResult.Cancel
                    Exit While
                Case Else
                    Exit While
            End Select

        End While

    End Sub

    ''' <summary>Ajoute le strTexteAAjouter au dataset s'il n'y est pas déjà </summary>
    ''' <param name="strTexteAAjouter">Texte à ajouter au dictionnaire</param>
    ''' <remarks></remarks>
    Public Sub LanguesAjouterAuDataset(ByVal strTexteAAjouter As String)

        Dim drwNew As DataRow
        Dim blnAjouter As Boolean
        Dim drsDICO() As DataRow
        Dim strTexteTest As String

        ' Any exception is swallowed by the empty Catch, and the text is then simply not added,
        ' with no message. One example is Tables("DICO") being Nothing because the dictionary has
        ' not been loaded yet.
        Try

            If InStr(strTexteAAjouter, "Traduire(") > 0 Then
                strTexteTest = ""
            End If

            ' These filters run in this order, on the untrimmed text except for the empty test.
            ' Each test is by containment, so "Total HT_2" or "lblMontant" is dropped whole.
            If IsNumeric(strTexteAAjouter) Then
                ' Numeric text such as "150", or "3,5" under a culture whose decimal separator is
                ' a comma, is never stored because IsNumeric accepts it.
                Exit Sub
            End If
            'S'il est vide
            If Trim(strTexteAAjouter) = "" Then
                ' Whitespace-only text is rejected here, before the trim further down, so a blank
                ' control caption never produces a row.
                Exit Sub
            End If
            'S'il est de type date
            If IsDate(strTexteAAjouter) Then
                ' IsDate parses with the current culture, so any text that culture reads as a date
                ' or a time is rejected, even when it is shown to the user as a label.
                Exit Sub
            End If
            'S'il contient un souligné (ancien nommage ou code php
            If InStr(strTexteAAjouter, "_") > 0 Then
                Exit Sub
            End If
            'S'il contient "lbl" cela veut dire que c'est un label de grille ou un label de boite à cocher
            If InStr(strTexteAAjouter, "lbl") > 0 Then
                Exit Sub
            End If
            ' Text containing Frame3 anywhere is dropped by the same containment test as the
            ' filters above.
            If InStr(strTexteAAjouter, "Frame3") > 0 Then
                Exit Sub
            End If

            ' Trimmed only after the filters, so "  Montant " is stored and looked up as
            ' "Montant", and padded variants of a caption never create separate entries.
            strTexteAAjouter = Trim(strTexteAAjouter)

            ' Defaults to adding; the comparison loop below clears it only when an existing row
            ' compares equal.
            blnAjouter = True

            'on vérifie si on l'a déjà ajouté ou non
            drsDICO = mDataSetDico.Tables("DICO").Select("TEXT_FR='" & Replace(Trim(strTexteAAjouter), "'", "''") & "'")

            'Si c'est la premiere entrée
            If drsDICO.Length = 0 Then
                ' No row matches at all, so the text is certainly new and is appended at once,
                ' without the detailed comparison below.
                drwNew = mDataSetDico.Tables("DICO").NewRow
                drwNew.Item("TEXT_FR") = strTexteAAjouter
                drwNew.Item("TEXT_TRADUIT") = ""
                ' NUM_TEXT is the row count plus one, taken before the add. With 120 rows the new
                ' entry gets 121, so numbering stays consecutive as long as rows are only ever
                ' appended.
                drwNew.Item("NUM_TEXT") = mDataSetDico.Tables("DICO").Rows.Count + 1
                mDataSetDico.Tables("DICO").Rows.Add(drwNew)
                ' Counted only when a row is actually added; the filter exits and the duplicate
                ' path leave gintNBEntreesAjoutees unchanged.
                gintNBEntreesAjoutees = gintNBEntreesAjoutees + 1
                Exit Sub
            End If

            'Vérifie si c doit être ajouté ou non
            If Trim(strTexteAAjouter) = "" Then
                Exit Sub
            End If
            'on regarde en détail si on a besoin de l'ajouter
            For Each drwx As DataRow In drsDICO
                If StrComp(strTexteAAjouter, drwx("TEXT_FR")) = 0 Then
                    blnAjouter = False
                    Exit For
                End If
            Next

            'On ajoute
            If blnAjouter Then
                ' Reached when every row returned by Select differs under StrComp, for example
                ' "Total" when only "TOTAL" exists and comparison is binary. The row is built
                ' exactly as in the first-entry branch.
                drwNew = mDataSetDico.Tables("DICO").NewRow
                drwNew.Item("TEXT_FR") = strTexteAAjouter
                drwNew.Item("TEXT_TRADUIT") = ""
                drwNew.Item("NUM_TEXT") = mDataSetDico.Tables("DICO").Rows.Count + 1
                mDataSetDico.Tables("DICO").Rows.Add(drwNew)
                gintNBEntreesAjoutees = gintNBEntreesAjoutees + 1
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs a full dictionary refresh in seven phases, in this order: load and validate the inputs,
    ''' scan the instantiated forms, scan the reports, scan the .vb files of each of the three
    ''' project directories, then write the DICO table back to strFichierXML. Rows are only
    ''' appended, never updated, so translations already present in TEXT_TRADUIT are written back
    ''' unchanged.
    ''' </summary>
    Public Sub LanguesVerifierDictionnaire(ByVal strFichierXML As String, ByVal strRepertoireProjetSEv2 As String, ByVal strRepertoireProjetTurboDLL As String, ByVal strRepertoireProjetBrilaVik As String, ByRef ListeTraitement As ListView)
        Dim LignePhase As ListViewItem

        ' Every phase uses the same handshake: put a new row in LigneListView, call
        ' ReportProgress(-1), do the work, set EtatItemEncours to "Traité", call
        ' ReportProgress(-1) again, then wait until the status has been consumed. The values -1
        ' and -2 serve as signals rather than percentages.
        LignePhase = New ListViewItem(New String() {"Vérification des paramètre et chargement du dictionnaire.", "En cours"})
        objDonneesAAfficherAdminLangue.LigneListView = LignePhase
        mfrmFormVerifDico.bgwAdminLangues.ReportProgress(-1)
        Application.DoEvents()
        'on remplit le dataset avec le fichier xml
        If System.IO.File.Exists(strFichierXML) Then
            ' ReadXml adds rows to a table that already exists, so the rows from a previous run
            ' are cleared first. Otherwise a second run in the same session would load every entry
            ' twice.
            If mDataSetDico.Tables.Contains("DICO") Then
                mDataSetDico.Tables("DICO").Rows.Clear()
            End If
            mDataSetDico.ReadXml(strFichierXML)
        Else
            Alerte1.AlerteAfficherMessage(1117, vbNewLine & strFichierXML, "", "")
            Exit Sub
        End If

        ' The three project directories are checked before the busy flag is raised. The first
        ' directory that does not exist shows alert 11171 with its path and ends the run, with
        ' nothing scanned and nothing written.
        If Not IO.Directory.Exists(strRepertoireProjetSEv2) Then
            Alerte1.AlerteAfficherMessage(11171, vbNewLine & strRepertoireProjetSEv2, "", "")
            Exit Sub
        End If
        If Not IO.Directory.Exists(strRepertoireProjetTurboDLL) Then
            Alerte1.AlerteAfficherMessage(11171, vbNewLine & strRepertoireProjetTurboDLL, "", "")
            Exit Sub
        End If
        If Not IO.Directory.Exists(strRepertoireProjetBrilaVik) Then
            Alerte1.AlerteAfficherMessage(11171, vbNewLine & strRepertoireProjetBrilaVik, "", "")
            Exit Sub
        End If

        ' Raised only once every input has been validated, and lowered again at the very end,
        ' after the dictionary file has been written.
        gblnAdministrationDesLanguesEnCours = True
        objDonneesAAfficherAdminLangue.EtatItemEncours = "Traité"
        mfrmFormVerifDico.bgwAdminLangues.ReportProgress(-1)
        Application.DoEvents()
        ' Spins in 100 ms steps until EtatItemEncours goes back to Nothing, which
        ' SetEtatItemEncours does after writing the status into the last ListView row. This method
        ' must therefore run on a thread other than the one that calls SetEtatItemEncours, or the
        ' wait never ends.
        While objDonneesAAfficherAdminLangue.EtatItemEncours IsNot Nothing
            System.Threading.Thread.Sleep(100)
        End While

        ' The forms phase row is published first; the forms themselves are scanned only after the
        ' collection has been flagged complete.
        LignePhase = New ListViewItem(New String() {"Traitement des Forms.", "En cours"})
        objDonneesAAfficherAdminLangue.LigneListView = LignePhase
        mfrmFormVerifDico.bgwAdminLangues.ReportProgress(-1)
        Application.DoEvents()

        'On va verifier que les entrées de la base sont utilisées et qu les textes sont tous presents dans le dictionnaire
        'et Verifier les traductions fichiers de langue pour visualiser les feuilles concernées
        mfrmFormVerifDico.bgwAdminLangues.ReportProgress(-2)
        While (Not objDonneesAAfficherAdminLangue.isCollectionFormsProjetComplete)
            System.Threading.Thread.Sleep(100)
        End While
        System.Threading.Thread.Sleep(1000)
        ' Adds texts from every control of every collected form, through the Control overload of
        ' LanguesRechercherControlATraduire.
        LanguesVerifierTextesFormsProjet()
        objDonneesAAfficherAdminLangue.EtatItemEncours = "Traité"
        mfrmFormVerifDico.bgwAdminLangues.ReportProgress(-1)
        Application.DoEvents()
        While objDonneesAAfficherAdminLangue.EtatItemEncours IsNot Nothing
            System.Threading.Thread.Sleep(100)
        End While
        LignePhase = New ListViewItem(New String() {"Traitement des etats.", "En cours"})
        objDonneesAAfficherAdminLangue.LigneListView = LignePhase
        mfrmFormVerifDico.bgwAdminLangues.ReportProgress(-1)
        Application.DoEvents()
        ' Unlike the forms phase there is no wait before this call, because
        ' LanguesVerifierTextesEtatsProjet creates its reports itself on the calling thread.
        LanguesVerifierTextesEtatsProjet()
        objDonneesAAfficherAdminLangue.EtatItemEncours = "Traité"
        mfrmFormVerifDico.bgwAdminLangues.ReportProgress(-1)
        Application.DoEvents()
        While objDonneesAAfficherAdminLangue.EtatItemEncours IsNot Nothing
            System.Threading.Thread.Sleep(100)
        End While

        LignePhase = New ListViewItem(New String() {"Traitement des fonctions Traduire et des alertes (SEv2).", "En cours"})
        objDonneesAAfficherAdminLangue.LigneListView = LignePhase
        mfrmFormVerifDico.bgwAdminLangues.ReportProgress(-1)
        Application.DoEvents()
        ' Each project tree is scanned inside its own Try. An error in one tree is shown in a
        ' message box, and the remaining trees and the final write still run.
        Try
            LanguesParcourirProjetEtRechercheTextATraduire(strRepertoireProjetSEv2)
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message)
        End Try
        objDonneesAAfficherAdminLangue.EtatItemEncours = "Traité"
        mfrmFormVerifDico.bgwAdminLangues.ReportProgress(-1)
        Application.DoEvents()
        While objDonneesAAfficherAdminLangue.EtatItemEncours IsNot Nothing
            System.Threading.Thread.Sleep(100)
        End While

        LignePhase = New ListViewItem(New String() {"Traitement des fonctions Traduire et des alertes (TurboDLL).", "En cours"})
        objDonneesAAfficherAdminLangue.LigneListView = LignePhase
        mfrmFormVerifDico.bgwAdminLangues.ReportProgress(-1)
        Application.DoEvents()
        Try
            LanguesParcourirProjetEtRechercheTextATraduire(strRepertoireProjetTurboDLL)
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message)
        End Try
        objDonneesAAfficherAdminLangue.EtatItemEncours = "Traité"
        mfrmFormVerifDico.bgwAdminLangues.ReportProgress(-1)
        Application.DoEvents()
        While objDonneesAAfficherAdminLangue.EtatItemEncours IsNot Nothing
            System.Threading.Thread.Sleep(100)
        End While

        LignePhase = New ListViewItem(New String() {"Traitement des fonctions Traduire et des alertes (BrilaVik).", "En cours"})
        objDonneesAAfficherAdminLangue.LigneListView = LignePhase
        mfrmFormVerifDico.bgwAdminLangues.ReportProgress(-1)
        Application.DoEvents()
        Try
            LanguesParcourirProjetEtRechercheTextATraduire(strRepertoireProjetBrilaVik)
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message)
        End Try
        objDonneesAAfficherAdminLangue.EtatItemEncours = "Traité"
        mfrmFormVerifDico.bgwAdminLangues.ReportProgress(-1)
        Application.DoEvents()
        While objDonneesAAfficherAdminLangue.EtatItemEncours IsNot Nothing
            System.Threading.Thread.Sleep(100)
        End While


        LignePhase = New ListViewItem(New String() {"Création du dictionnaire.", "En cours"})
        objDonneesAAfficherAdminLangue.LigneListView = LignePhase
        mfrmFormVerifDico.bgwAdminLangues.ReportProgress(-1)
        Application.DoEvents()
        'On réécrit le dictionnaire
        mDataSetDico.WriteXml(strFichierXML, XmlWriteMode.WriteSchema)
        objDonneesAAfficherAdminLangue.EtatItemEncours = "Traité"
        mfrmFormVerifDico.bgwAdminLangues.ReportProgress(-1)
        Application.DoEvents()
        While objDonneesAAfficherAdminLangue.EtatItemEncours IsNot Nothing
            System.Threading.Thread.Sleep(100)
        End While

        ' The early validation exits return before the flag is raised, so they have nothing to
        ' lower.
        gblnAdministrationDesLanguesEnCours = False
    End Sub

    ''' <summary>Initialise la recherche sur un control </summary>
    ''' <param name="ControlATraduire">Control ou textes doivent êtres mis dans le fichier de langue (dico)</param>
    ''' <remarks></remarks>
    Public Sub LanguesRechercherControlATraduire(ByRef ControlATraduire As Control)
        Dim lblControl As Windows.Forms.Control
        Try
            If TypeOf ControlATraduire Is System.Windows.Forms.Form OrElse TypeOf ControlATraduire Is DevExpress.XtraEditors.XtraForm Then
                'Et l'ajouter au dataset
                LanguesAjouterAuDataset(ControlATraduire.Text)
            End If

            ' The main form's two context menus are not in its Controls collection, so they are
            ' reached explicitly. LanguesRechercherControlSimpleATraduire hands each one to the
            ' ContextMenuStrip overload.
            If ControlATraduire.GetType() Is GetType(Mainform) Then
                LanguesRechercherControlSimpleATraduire(DirectCast(ControlATraduire, Mainform).cmsGCFrame2)
                LanguesRechercherControlSimpleATraduire(DirectCast(ControlATraduire, Mainform).cmsGCFrame3)
            End If
            ' GroupControl and LayoutControlGroup carry a caption of their own, added here when
            ' they are the control passed in; the same types met as children are handled in the
            ' loop below.
            If ControlATraduire.GetType.ToString = "DevExpress.XtraEditors.GroupControl" OrElse ControlATraduire.GetType.ToString = "DevExpress.XtraLayout.LayoutControlGroup" Then
                'Et l'ajouter au dataset
                LanguesAjouterAuDataset(ControlATraduire.Text)
            End If
            ' A grid passed in directly goes to LanguesRechercherControlSimpleATraduire, which
            ' takes the grid's first view and collects its column captions.
            If ControlATraduire.GetType.ToString = "DevExpress.XtraGrid.GridControl" Then
                LanguesRechercherControlSimpleATraduire(ControlATraduire)
            End If
            If ControlATraduire.GetType.ToString = "DevExpress.XtraGrid.Views.Layout.LayoutViewCard" Then
                LanguesRechercherControlATraduire(ControlATraduire)
            End If
            If ControlATraduire.GetType.ToString = "System.Windows.Forms.ContextMenuStrip" Then
                ' DirectCast makes overload resolution pick the ContextMenuStrip overload; with
                ' the argument still typed as Control, the call would come back into this method.
                LanguesRechercherControlATraduire(DirectCast(ControlATraduire, ContextMenuStrip))
            End If

            ' Only direct children are visited here; deeper levels are reached through the
            ' recursive calls in the cases below.
            For Each lblControl In ControlATraduire.Controls

                Select Case lblControl.GetType.ToString
                    ' Pure containers: their children are scanned recursively, and only when there
                    ' are any. Their own Text is still offered afterwards by the call to
                    ' LanguesRechercherControlSimpleATraduire, which adds the caption for a
                    ' GroupBox and nothing for the other container types.
                    Case "DevExpress.XtraEditors.PanelControl", "DevExpress.XtraTab.XtraTabPage", "DevExpress.XtraEditors.SplitGroupPanel", "System.Windows.Forms.GroupBox", "DevExpress.XtraEditors.SplitContainerControl", "System.Windows.Forms.TabPage", "DevExpress.XtraEditors.XtraScrollableControl", "DevExpress.XtraBars.PopupControlContainer"
                        If lblControl.Controls.Count > 0 Then
                            'et on le traite recursivement
                            LanguesRechercherControlATraduire(lblControl)
                        End If
                    Case "DevExpress.XtraEditors.GroupControl", "DevExpress.XtraLayout.LayoutControlGroup"
                        'S'il a des enfants
                        If lblControl.Controls.Count > 0 Then
                            'et on le traite recursivement
                            LanguesRechercherControlATraduire(lblControl)
                        End If
                        'Et l'ajouter au dataset
                        LanguesAjouterAuDataset(lblControl.Text)
                    ' Pages are reached through TabPages rather than Controls. Each page's caption
                    ' is added after its contents, and a page with no controls still contributes
                    ' its caption.
                    Case "DevExpress.XtraTab.XtraTabControl"
                        Dim tabc As DevExpress.XtraTab.XtraTabControl = CType(lblControl, DevExpress.XtraTab.XtraTabControl)
                        For Each tabx As DevExpress.XtraTab.XtraTabPage In tabc.TabPages
                            'Si c'est un tabpage
                            If tabx.Controls.Count > 0 Then
                                'et on le traite recursivement
                                LanguesRechercherControlATraduire(tabx)
                            End If
                            'Et l'ajouter au dataset
                            LanguesAjouterAuDataset(tabx.Text)
                        Next
                    ' Bar items belong to the BarManager, not to the dock control, so every item
                    ' of the manager is visited. When several dock controls share one manager, the
                    ' same captions are offered again and the duplicate check drops them.
                    Case "DevExpress.XtraBars.BarDockControl"
                        Dim BarDock As DevExpress.XtraBars.BarDockControl = CType(lblControl, DevExpress.XtraBars.BarDockControl)
                        For Each toolstrip As DevExpress.XtraBars.BarItem In BarDock.Manager.Items
                            LanguesRechercherControlATraduire(toolstrip)
                        Next
                    ' The cast sends the nav bar to the NavBarControl overload, which adds group
                    ' captions and link captions.
                    Case "DevExpress.XtraNavBar.NavBarControl"
                        Dim Navbarc As DevExpress.XtraNavBar.NavBarControl = CType(lblControl, DevExpress.XtraNavBar.NavBarControl)
                        LanguesRechercherControlATraduire(Navbarc)
                    Case "DevExpress.XtraNavBar.NavBarGroupControlContainer"
                        'Si c'est un navbargroupcontainer
                        For Each liblblControl As Control In lblControl.Controls
                            LanguesRechercherControlATraduire(liblblControl)
                        Next
                    ' Each navigator page's Text is added before its children are scanned. A
                    ' KryptonPage is a Control, so the recursive call lands in this same overload.
                    Case "ComponentFactory.Krypton.Navigator.KryptonNavigator"
                        Dim krynav As ComponentFactory.Krypton.Navigator.KryptonNavigator = DirectCast(lblControl, ComponentFactory.Krypton.Navigator.KryptonNavigator)
                        For Each page As ComponentFactory.Krypton.Navigator.KryptonPage In krynav.Pages
                            LanguesAjouterAuDataset(page.Text)
                            LanguesRechercherControlATraduire(page)
                        Next
                    ' Layout items are not controls, so the LayoutControl's Items list is walked
                    ' instead of Controls. Item texts starting with "esp", "esi", "EmptySpace",
                    ' "lcg", "Layout", "lc" or "ss", and a group text equal to "Root", are
                    ' skipped; the prefix that applies depends on the item type.
                    Case "DevExpress.XtraLayout.LayoutControl"
                        Dim layc As DevExpress.XtraLayout.LayoutControl = CType(lblControl, DevExpress.XtraLayout.LayoutControl)
                        For Each layitem As DevExpress.XtraLayout.BaseLayoutItem In layc.Items

                            Select Case layitem.GetType.ToString
                                Case "DevExpress.XtraLayout.EmptySpaceItem"
                                    If Not layitem.Text.StartsWith("esp") AndAlso Not layitem.Text.StartsWith("esi") AndAlso Not layitem.Text.StartsWith("EmptySpace") Then
                                        LanguesAjouterAuDataset(layitem.Text)
                                    End If

                                Case "DevExpress.XtraLayout.LayoutControlGroup"
                                    'L,'ajouter au dataset
                                    If Not layitem.Text.StartsWith("lcg") AndAlso layitem.Text <> "Root" AndAlso Not layitem.Text.StartsWith("Layout") Then
                                        LanguesAjouterAuDataset(layitem.Text)
                                    End If
                                    ' Nested groups go to the LayoutControlGroup overload, which
                                    ' returns immediately when gstrLangueUtilisee is "FRA". Under
                                    ' that language, only the texts at this level are gathered.
                                    LanguesRechercherControlATraduire(DirectCast(layitem, DevExpress.XtraLayout.LayoutControlGroup))

                                Case "DevExpress.XtraLayout.LayoutControlItem"
                                    ' A LayoutControlItem wraps a real control, and what is
                                    ' collected depends on that control's exact type.
                                    Dim layLayCtrl As Control = DirectCast(layitem, DevExpress.XtraLayout.LayoutControlItem).Control
                                    Select Case layLayCtrl.GetType.ToString
                                        Case "DevExpress.XtraEditors.CheckEdit"
                                            'ootb : on prend le texte s'il est renseigné sinon on ne fait rien car on suppose que le caption est rempli par du C#
                                            If layLayCtrl.Tag Is Nothing OrElse Not layLayCtrl.Tag.[GetType]() Is GetType(String) Then
                                                LanguesAjouterAuDataset(DirectCast(layLayCtrl, DevExpress.XtraEditors.CheckEdit).Properties.Caption)
                                            ElseIf Not layLayCtrl.Tag.ToString = mstrPASTRADUIRE Then
                                                LanguesAjouterAuDataset(DirectCast(layLayCtrl, DevExpress.XtraEditors.CheckEdit).Properties.Caption)
                                            End If
                                        Case "DevExpress.XtraNavBar.NavBarControl"
                                            Dim laynbc As DevExpress.XtraNavBar.NavBarControl = CType(layLayCtrl, DevExpress.XtraNavBar.NavBarControl)
                                            LanguesRechercherControlATraduire(laynbc)
                                        Case Else
                                            ' For any other wrapped control the item text is added
                                            ' unless it starts with "lc" or "ss", so "lcMontant"
                                            ' is skipped but "Montant" is kept.
                                            If Not layitem.Text.StartsWith("lc") AndAlso Not layitem.Text.StartsWith("ss") Then
                                                LanguesAjouterAuDataset(layitem.Text)
                                            End If
                                            ' A leaf control goes to the simple handler, which
                                            ' reads captions by type; a control with children is
                                            ' walked again by this overload.
                                            If layLayCtrl.Controls.Count = 0 Then
                                                LanguesRechercherControlSimpleATraduire(layLayCtrl)
                                            Else
                                                LanguesRechercherControlATraduire(layLayCtrl)
                                            End If
                                    End Select

                                ' Other layout item types contribute their Text under the same
                                ' "lc" and "ss" prefix filter.
                                Case Else
                                    If Not layitem.Text.StartsWith("lc") AndAlso Not layitem.Text.StartsWith("ss") Then
                                        LanguesAjouterAuDataset(layitem.Text)
                                    End If
                            End Select
                        Next
                End Select
                ' Every child, whatever branch it took above, is also offered to the simple
                ' handler. For types that handler has no case for, this does nothing, while a
                ' GroupBox, for example, gets its caption added here.
                LanguesRechercherControlSimpleATraduire(lblControl)
            Next
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>Prend un control et le met dans le dictionnaire</summary>
    ''' <param name="Ctrl">Control à mettre dans le dictionnaire</param>
    ''' <remarks></remarks>
    Public Sub LanguesRechercherControlSimpleATraduire(ByRef Ctrl As Control)

        Select Case Ctrl.GetType.ToString
            Case "System.Windows.Forms.GroupBox", "System.Windows.Forms.Label", "DevExpress.XtraEditors.LabelControl", "DevExpress.XtraEditors.MemoEdit", "DevExpress.XtraLayout.SimpleLabelItem", "DevExpress.XtraEditors.DropDownButton"
                'On teste s'il n'io pas besoin d'être traduit (exemple UFCom)
                If Ctrl.Tag Is Nothing OrElse Not Ctrl.Tag.[GetType]() Is GetType(String) Then
                    'on le traduit
                    LanguesAjouterAuDataset(Ctrl.Text)
                ElseIf Ctrl.Tag.ToString = mstrPASTRADUIRE Then
                    'on continue car il n'y a rien par ici a traduire
                Else
                    'on le traduit
                    LanguesAjouterAuDataset(Ctrl.Text)
                End If
            Case "DevExpress.XtraEditors.SimpleButton"
                'On teste s'il n'io pas besoin d'être traduit (exemple UFCom)
                If Ctrl.Tag Is Nothing OrElse Not Ctrl.Tag.[GetType]() Is GetType(String) Then
                    'on le traduit
                    LanguesAjouterAuDataset(Ctrl.Text)
                    ' Both the button text and its tooltip title are offered; an empty tooltip
                    ' title is then dropped by the blank-text filter in LanguesAjouterAuDataset.
                    LanguesAjouterAuDataset(DirectCast(Ctrl, DevExpress.XtraEditors.SimpleButton).ToolTipTitle)
                ElseIf Ctrl.Tag.ToString = mstrPASTRADUIRE Then
                    'on continue car il n'y a rien par ici a traduire
                Else
                    'on le traduit
                    LanguesAjouterAuDataset(Ctrl.Text)
                    LanguesAjouterAuDataset(DirectCast(Ctrl, DevExpress.XtraEditors.SimpleButton).ToolTipTitle)
                End If
            Case "DevExpress.XtraEditors.CheckEdit"
                'On teste s'il n'io pas besoin d'être traduit (exemple UFCom)
                If Ctrl.Tag Is Nothing OrElse Not Ctrl.Tag.[GetType]() Is GetType(String) Then
                    'on le traduit
                    LanguesAjouterAuDataset(DirectCast(Ctrl, DevExpress.XtraEditors.CheckEdit).Properties.Caption)
                ElseIf Ctrl.Tag.ToString = mstrPASTRADUIRE Then
                    'on continue car il n'y a rien par ici a traduire
                Else
                    'on le traduit
                    LanguesAjouterAuDataset(DirectCast(Ctrl, DevExpress.XtraEditors.CheckEdit).Properties.Caption)
                End If
            ' For these two ControlUtil controls the texts come from TextEquivalent and Texte
            ' rather than Text, and no Tag check is made.
            Case "ControlUtil.TextboxMontantEq"
                Dim textMontant As TextboxMontantEq = CType(Ctrl, TextboxMontantEq)
                LanguesAjouterAuDataset(textMontant.TextEquivalent)
            Case "ControlUtil.BoutonTooltip"
                Dim bouton As BoutonTooltip = DirectCast(Ctrl, BoutonTooltip)
                LanguesAjouterAuDataset(bouton.Texte)
            Case "DevExpress.XtraGrid.Views.Grid.GridView"
                LanguesRechercherControlATraduire(Ctrl)
            Case "DevExpress.XtraGrid.GridControl"
                ' Only the grid's first view is scanned, through the BaseView overload, which
                ' itself always works on Views(0) of the grid.
                Dim grid As DevExpress.XtraGrid.GridControl = Ctrl
                LanguesRechercherControlATraduire(grid.Views(0))
            ' Reached for the main form's menus and for any ContextMenuStrip child. The overload
            ' returns without adding anything when gstrLangueUtilisee is "FRA".
            Case "System.Windows.Forms.ContextMenuStrip"
                Dim context As ContextMenuStrip = DirectCast(Ctrl, ContextMenuStrip)
                LanguesRechercherControlATraduire(context)
        End Select


    End Sub

    ''' <summary>Prend un layoutviewcard et recherche les différents textes pour les mettre dans le dictionnaire</summary>
    ''' <param name="LayoutViewCardATraduire">LayoutViewCard dont il faut traduire les champs</param>
    ''' <remarks></remarks>
    Public Sub LanguesRechercherControlATraduire(ByRef LayoutViewCardATraduire As DevExpress.XtraGrid.Views.Layout.LayoutViewCard)
        For Each layitem As DevExpress.XtraLayout.BaseLayoutItem In DirectCast(LayoutViewCardATraduire, DevExpress.XtraLayout.LayoutControlGroup).Items
            If layitem.GetType.ToString = "DevExpress.XtraLayout.LayoutControlGroup" Then
                'L'ajouter au dataset
                If Not layitem.Text.StartsWith("lcg") AndAlso layitem.Text <> "Root" AndAlso Not layitem.Text.StartsWith("Layout") Then
                    LanguesAjouterAuDataset(layitem.Text)
                End If
                LanguesRechercherControlATraduire(DirectCast(layitem, DevExpress.XtraLayout.LayoutControlGroup))
            Else
                'Et l'ajouter au dataset
                LanguesAjouterAuDataset(layitem.Text)
            End If
        Next
    End Sub

    ''' <summary>Prend un control et retourne toutes les chaines à traduire dans un dataset</summary>
    ''' <param name="objetATraduire">objet dont on doit tirer les textes traduisibles</param>
    ''' <remarks></remarks>
    Public Sub LanguesRechercherControlATraduireEtat(ByRef objetATraduire As DevExpress.XtraReports.UI.XRControl)
        For Each ctrl As DevExpress.XtraReports.UI.XRControl In objetATraduire.Controls
            If ctrl.GetType Is GetType(DevExpress.XtraReports.UI.XRLabel) Then
                'S'il n'a pas besoin d'être traduit 
                LanguesAjouterAuDataset(ctrl.Text)
            ElseIf ctrl.GetType Is GetType(DevExpress.XtraReports.UI.GroupHeaderBand) Then
                LanguesRechercherControlATraduireEtat(ctrl)
            ElseIf ctrl.GetType Is GetType(DevExpress.XtraReports.UI.GroupFooterBand) Then
                LanguesRechercherControlATraduireEtat(ctrl)
            ElseIf ctrl.GetType Is GetType(DevExpress.XtraReports.UI.DetailBand) Then
                LanguesRechercherControlATraduireEtat(ctrl)
            ElseIf ctrl.GetType Is GetType(DevExpress.XtraReports.UI.PageHeaderBand) Then
                LanguesRechercherControlATraduireEtat(ctrl)
            ElseIf ctrl.GetType Is GetType(DevExpress.XtraReports.UI.PageFooterBand) Then
                LanguesRechercherControlATraduireEtat(ctrl)
            ElseIf ctrl.GetType Is GetType(DevExpress.XtraReports.UI.DetailReportBand) Then
                ' A DetailReportBand keeps its own bands in Bands, so each of those is searched
                ' rather than its Controls.
                For Each bd As DevExpress.XtraReports.UI.Band In CType(ctrl, DevExpress.XtraReports.UI.DetailReportBand).Bands
                    LanguesRechercherControlATraduireEtat(bd)
                Next
            End If
        Next
    End Sub

    ''' <summary>Prend un item de barre de menu et retourne toutes les textes à traduire dans un dataset</summary>
    ''' <param name="BarItemATraduire">item de barre de menu dont on doit tirer les textes traduisibles</param>
    ''' <remarks></remarks>
    Public Sub LanguesRechercherControlATraduire(ByRef BarItemATraduire As DevExpress.XtraBars.BarItem)
        For Each link As DevExpress.XtraBars.BarItemLink In BarItemATraduire.Links
            LanguesAjouterAuDataset(link.Caption)
        Next
        LanguesAjouterAuDataset(BarItemATraduire.Caption)

    End Sub

    ''' <summary>Prend un content menu ou toolstrip et cherche toutes les chaines à traduire dans un dataset</summary>
    ''' <param name="ContextMenuATraduire">Contextmenu système dont il faut traduire les champs</param>
    ''' <remarks></remarks>
    Public Sub LanguesRechercherControlATraduire(ByRef ContextMenuATraduire As ContextMenuStrip)
        If gstrLangueUtilisee = "FRA" Then
            Exit Sub
        End If
        ' Separators and other items with blank text are offered too, and the blank-text filter
        ' drops them.
        For Each tooltoolstripitem As ToolStripItem In ContextMenuATraduire.Items
            LanguesAjouterAuDataset(tooltoolstripitem.Text)
        Next
    End Sub

    ''' <summary>Prend une grid et recherche les champs qu'elle contient pour les mettre dans le dictionnaire</summary>
    ''' <param name="GrilleATraduire">Grille dont il faut traduire les champs</param>
    ''' <remarks></remarks>
    Public Sub LanguesRechercherControlATraduire(ByRef GrilleATraduire As DevExpress.XtraGrid.Views.Base.BaseView)
        If CType(GrilleATraduire.GridControl.Views(0), Object).GetType.ToString = "DevExpress.XtraGrid.Views.Grid.GridView" Then
            For Each cs As DevExpress.XtraGrid.Columns.GridColumn In CType(CType(GrilleATraduire.GridControl.Views(0), Object), DevExpress.XtraGrid.Views.Grid.GridView).Columns
                If cs.Visible Then
                    LanguesAjouterAuDataset(cs.Caption)
                End If
            Next
        ElseIf CType(GrilleATraduire.GridControl.Views(0), Object).GetType.ToString = "DevExpress.XtraGrid.Views.Layout.LayoutView" Then
            For Each cs As DevExpress.XtraGrid.Columns.GridColumn In CType(CType(GrilleATraduire.GridControl.Views(0), Object), DevExpress.XtraGrid.Views.Layout.LayoutView).Columns
                If cs.Visible Then
                    LanguesAjouterAuDataset(cs.Caption)
                End If
            Next
            ' The template card is walked only when there is one; its items go to the
            ' LayoutViewCard overload.
            If (CType(CType(GrilleATraduire.GridControl.Views(0), Object), DevExpress.XtraGrid.Views.Layout.LayoutView).TemplateCard) IsNot Nothing Then
                Dim gridView As DevExpress.XtraGrid.Views.Layout.LayoutView = CType(CType(GrilleATraduire.GridControl.Views(0), Object), DevExpress.XtraGrid.Views.Layout.LayoutView)
                LanguesRechercherControlATraduire(gridView.TemplateCard)
            End If
        End If
    End Sub

    ''' <summary>Prend un navbarcontrol pour en tirer tous les textes à traduire pour les mettre dans un dataset</summary>
    ''' <param name="NavBarControlATraduire">NavBAr strip dont on doit traduire les champs</param>
    ''' <remarks></remarks>
    Public Sub LanguesRechercherControlATraduire(ByRef NavBarControlATraduire As DevExpress.XtraNavBar.NavBarControl)
        For Each nbg As DevExpress.XtraNavBar.NavBarGroup In NavBarControlATraduire.Groups
            LanguesAjouterAuDataset(nbg.Caption)
            If nbg.GroupStyle <> DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer Then
                'Si c'est un noeud
                For Each nbitem As DevExpress.XtraNavBar.NavBarItemLink In nbg.ItemLinks
                    LanguesAjouterAuDataset(nbitem.Caption)
                Next nbitem
            Else
                ' The container is a Control, so this call goes to the Control overload and its
                ' children are walked like any other form content.
                LanguesRechercherControlATraduire(nbg.ControlContainer)
            End If
        Next nbg
    End Sub

    ''' <summary>Prend un blocdestockagecache pour en tirer tous les textes à traduire pour les mettre dans un dataset</summary>
    ''' <param name="LayoutControlGroupATraduire">Bloc dont on doit traduire les champs</param>
    ''' <remarks></remarks>
    Public Sub LanguesRechercherControlATraduire(ByRef LayoutControlGroupATraduire As DevExpress.XtraLayout.LayoutControlGroup)
        ' Returns before looking at any item when the current language is "FRA". Under that
        ' language no text inside a layout group is gathered, including nested groups and their
        ' controls.
        If gstrLangueUtilisee = "FRA" Then
            Exit Sub
        End If
        For Each layitem As DevExpress.XtraLayout.BaseLayoutItem In LayoutControlGroupATraduire.Items
            Select Case layitem.GetType.ToString
                Case "DevExpress.XtraLayout.EmptySpaceItem"
                    ' Empty space items whose text starts with "esp", "esi" or "EmptySpace" are
                    ' skipped; any other text, such as a caption typed into a spacer, is added.
                    If Not layitem.Text.StartsWith("esp") AndAlso Not layitem.Text.StartsWith("esi") AndAlso Not layitem.Text.StartsWith("EmptySpace") Then
                        LanguesAjouterAuDataset(layitem.Text)
                    End If

                Case "DevExpress.XtraLayout.LayoutControlGroup"
                    'L,'ajouter au dataset
                    If Not layitem.Text.StartsWith("lcg") AndAlso layitem.Text <> "Root" AndAlso Not layitem.Text.StartsWith("Layout") Then
                        LanguesAjouterAuDataset(layitem.Text)
                    End If
                    LanguesRechercherControlATraduire(DirectCast(layitem, DevExpress.XtraLayout.LayoutControlGroup))

                Case "DevExpress.XtraLayout.LayoutControlItem"
                    Dim layLayCtrl As Control = DirectCast(layitem, DevExpress.XtraLayout.LayoutControlItem).Control
                    Select Case layLayCtrl.GetType.ToString
                        Case "DevExpress.XtraEditors.CheckEdit"
                            'ootb : on prend le texte s'il est renseigné sinon on ne fait rien car on suppose que le caption est rempli par du C#
                            If layLayCtrl.Tag Is Nothing OrElse Not layLayCtrl.Tag.[GetType]() Is GetType(String) Then
                                LanguesAjouterAuDataset(DirectCast(layLayCtrl, DevExpress.XtraEditors.CheckEdit).Properties.Caption)
                            ElseIf Not layLayCtrl.Tag.ToString = mstrPASTRADUIRE Then
                                LanguesAjouterAuDataset(DirectCast(layLayCtrl, DevExpress.XtraEditors.CheckEdit).Properties.Caption)
                            End If
                        Case "DevExpress.XtraNavBar.NavBarControl"
                            Dim laynbc As DevExpress.XtraNavBar.NavBarControl = CType(layLayCtrl, DevExpress.XtraNavBar.NavBarControl)
                            LanguesRechercherControlATraduire(laynbc)
                        Case Else
                            'Et l'ajouter au dataset
                            If Not layitem.Text.StartsWith("lc") AndAlso Not layitem.Text.StartsWith("ss") Then
                                LanguesAjouterAuDataset(layitem.Text)
                            End If
                            ' Controls.Count picks the handler: a leaf such as a label goes to the
                            ' simple handler, while a control with children, such as a panel, goes
                            ' back to the Control overload.
                            If layLayCtrl.Controls.Count = 0 Then
                                LanguesRechercherControlSimpleATraduire(layLayCtrl)
                            Else
                                LanguesRechercherControlATraduire(layLayCtrl)
                            End If
                    End Select
                Case Else
                    ' Any other item type contributes its Text unless it starts with "lc" or "ss".
                    If Not layitem.Text.StartsWith("lc") AndAlso Not layitem.Text.StartsWith("ss") Then
                        LanguesAjouterAuDataset(layitem.Text)
                    End If
            End Select

        Next
    End Sub

    ''' <summary>Ajoute dans le dictionnaire les textes dont il a besoin</summary>
    ''' <param name="strRepertoireProjet">Repertoire a parcourir pour trouver les textes à traduire</param>
    ''' <remarks></remarks>
    Public Sub LanguesParcourirProjetEtRechercheTextATraduire(ByVal strRepertoireProjet As String)
        Dim DirCourant As FileSystemInfo
        If IO.Directory.Exists(strRepertoireProjet) Then
            Dim dirInfo As New DirectoryInfo(strRepertoireProjet)
            'on récupère les directories
            For Each DirCourant In dirInfo.GetFileSystemInfos
                'si c'est un répertoire on lance un seconde niveau de récursivité
                If DirCourant.GetType Is GetType(IO.DirectoryInfo) Then
                    LanguesParcourirProjetEtRechercheTextATraduire(DirCourant.FullName)
                Else
                    If DirCourant.GetType Is GetType(IO.FileInfo) Then
                        ' UCase makes "Form1.vb" and "Form1.VB" both match; files with any other
                        ' extension, such as .resx files, are skipped.
                        If UCase(DirCourant.Extension) = ".VB" Then
                            'on parcours le code structuré du fichier VB pour voir si on doit traduire quelques textes
                            LanguesRechercherTextATraduire(DirCourant.FullName)
                        End If
                    End If
                End If
            Next

        End If

    End Sub

    ''' <summary>Permet de traiter les messages d'alertes</summary>
    ''' <param name="strTexteATraiter">Message à traiter</param>
    ''' <remarks></remarks>
    Private Sub LanguesTraitementAlertes(ByVal strTexteATraiter As String)
        Dim intPosDebSepTexte1 As Integer = 1
        Dim intPosFinSepTexte1 As Integer = 1
        Dim strTexteAInserer As String = ""

        Do
            'On recherche « 
            intPosDebSepTexte1 = InStr(intPosDebSepTexte1, strTexteATraiter, """", CompareMethod.Text)
            intPosFinSepTexte1 = InStr(intPosDebSepTexte1 + 1, strTexteATraiter, """", CompareMethod.Text)
            ' No opening quote, or an opening quote with no closing one, ends the loop; text after
            ' an unpaired quote is ignored.
            If intPosDebSepTexte1 = 0 OrElse intPosFinSepTexte1 = 0 Then
                intPosDebSepTexte1 = 1
                intPosFinSepTexte1 = 1
                Exit Do
            End If
            ' With "Le fichier " & x & " est absent", the first pair is at positions 1 and 13, so
            ' Mid takes 11 characters from position 2. The next search starts at 15 and finds the
            ' pair at 21 and 33, giving " est absent". After trimming in LanguesAjouterAuDataset,
            ' the entries are "Le fichier" and "est absent".
            intPosDebSepTexte1 = intPosDebSepTexte1 + Len("""")
            'On teste si la fin est bien avant la fin de traduire, car si on a un texte dynamique avec un autre Traduire au milieu
            If intPosDebSepTexte1 < intPosFinSepTexte1 Then
                strTexteAInserer = Mid(strTexteATraiter, intPosDebSepTexte1, intPosFinSepTexte1 - intPosDebSepTexte1)
            End If
            'On repositionne avant la séparation de fin
            intPosFinSepTexte1 = intPosFinSepTexte1 + Len(vbNewLine)
            'Et on se remet à chercher aprés la ligne suivante
            intPosDebSepTexte1 = intPosFinSepTexte1

            'Et l'ajouter au dataset
            LanguesAjouterAuDataset(strTexteAInserer)
        Loop

    End Sub

    ''' <summary>Sur un fichier donné on va chercher les instructions traduire(blabla) sauf pour les contrôle de type grid et système context menu send </summary>
    ''' <param name="strFichierATraiter">fichier à traiter</param>
    ''' <returns>si cela s'est bien passé (False si erreur)</returns>
    ''' <remarks></remarks>
    Public Function LanguesRechercherTextATraduire(ByVal strFichierATraiter As String) As Boolean
        Dim strTexteATraiter As String = ""
        Dim fiXML As FileInfo
        Dim sr As StreamReader
        Dim strLigne As String
        Dim intPosDebSepTexte1 As Integer = 1
        Dim intPosFinSepTexte1 As Integer = 1
        Dim strTexteAInserer As String = ""

        'S'il existe
        If IO.File.Exists(strFichierATraiter) Then
            'On charge le fichier
            fiXML = New FileInfo(strFichierATraiter)

            ' The given encoding is used unless a byte order mark identifies another one, because
            ' detectEncodingFromByteOrderMarks is True.
            sr = New StreamReader(fiXML.FullName, System.Text.Encoding.Default, True)
            Try

                strTexteATraiter = sr.ReadToEnd
                'si c'est le fichier alertes.vb
                If UCase(fiXML.Name) = "ALERTE.VB" Then
                    'on va chcher s tous les messages et on les met dans le dataset
                    Do
                        'On recherche strMessage = " 
                        intPosDebSepTexte1 = InStr(intPosDebSepTexte1, strTexteATraiter, "strMessage = """, CompareMethod.Text)
                        ' A message ends at the next line break, so a message spread over several
                        ' source lines contributes only the part on its first line.
                        intPosFinSepTexte1 = InStr(intPosDebSepTexte1 + 1, strTexteATraiter, vbNewLine, CompareMethod.Text)
                        ' The start position is the only exit test. If the last match has no line
                        ' break after it, the end position is 0, Mid receives a negative length
                        ' and throws, and the Catch returns False.
                        If intPosDebSepTexte1 = 0 Then
                            intPosDebSepTexte1 = 1
                            intPosFinSepTexte1 = 1
                            Exit Do
                        End If

                        ' Skips "strMessage = " but keeps the opening quote, so the segment starts
                        ' with a quote that LanguesTraitementAlertes can pair. For strMessage =
                        ' "Erreur de connexion", the segment is "Erreur de connexion" with its
                        ' quotes.
                        intPosDebSepTexte1 = intPosDebSepTexte1 + Len("strMessage = ")
                        strTexteAInserer = Mid(strTexteATraiter, intPosDebSepTexte1, intPosFinSepTexte1 - intPosDebSepTexte1)
                        'On repositionne avant la séparation de fin
                        intPosFinSepTexte1 = intPosFinSepTexte1 + Len(vbNewLine)
                        'Et on se remet à chercher aprés la ligne suivante
                        intPosDebSepTexte1 = intPosFinSepTexte1
                        'On traite les messages d'alertes

                        LanguesTraitementAlertes(strTexteAInserer)

                    Loop
                End If

                'On recherche les « traduire (" »
                Do
                    'On recherche « 
                    intPosDebSepTexte1 = InStr(intPosDebSepTexte1, strTexteATraiter, "Traduire(""", CompareMethod.Text)
                    ' The literal ends at the next quote followed by a closing parenthesis,
                    ' searched case-insensitively from just after the match. When that pair is not
                    ' found anywhere later in the file, the end position is 0, Mid throws, and the
                    ' function returns False.
                    intPosFinSepTexte1 = InStr(intPosDebSepTexte1 + 1, strTexteATraiter, """)", CompareMethod.Text)
                    If intPosDebSepTexte1 = 0 Then
                        intPosDebSepTexte1 = 1
                        intPosFinSepTexte1 = 1
                        Exit Do
                    End If

                    intPosDebSepTexte1 = intPosDebSepTexte1 + Len("Traduire(""")
                    ' In Label1.Text = Traduire("Montant total"), the start moves 10 characters
                    ' past the match to the letter M, and Mid takes the characters up to the
                    ' closing quote, giving Montant total.
                    strTexteAInserer = Mid(strTexteATraiter, intPosDebSepTexte1, intPosFinSepTexte1 - intPosDebSepTexte1)
                    'On repositionne avant la séparation de fin
                    intPosFinSepTexte1 = intPosFinSepTexte1 + Len(""")")
                    'Et on se remet à chercher aprés la ligne suivante
                    intPosDebSepTexte1 = intPosFinSepTexte1

                    'Et l'ajouter au dataset
                    LanguesAjouterAuDataset(strTexteAInserer)

                Loop
            Catch ex As Exception
                ' On any exception the reader is closed and False is returned; texts already added
                ' from this file stay in the table.
                sr.Close()
                Return False
            End Try
            sr.Close()
            ' True means only that the file was read and scanned without an exception; it says
            ' nothing about how many texts were found or added.
            Return True
        End If
        Return False
    End Function

#Region "Traitement des Forms et des etats"
    ''' <summary>Recherche dans les différents forms s'il y a besoin de renseignement dans le dictionnaire</summary>
    ''' <remarks></remarks>
    Public Sub LanguesVerifierTextesFormsProjet()
        gblnPrechargerObjet = True
        Dim formToOpen As System.Windows.Forms.Form
        For Each formToOpen In objDonneesAAfficherAdminLangue.lstCollectionFormsProjet
            LanguesRechercherControlATraduire(formToOpen)
        Next
    End Sub

    ''' <summary>Crée la collection de tous les forms a traduire</summary>
    ''' <remarks></remarks>
    Public Function LanguesCreerCollectionForms() As Collection
        Dim CollectionFormsProjet As New Collection

        Dim form_AccueilEasynageCofaceRating As New FormAccueilEasynageCofaceRating
        CollectionFormsProjet.Add(form_AccueilEasynageCofaceRating)
        Dim formChoixSocieteEasyNage As FormChoixSocieteEasynage = New FormChoixSocieteEasynage(Nothing)
        CollectionFormsProjet.Add(formChoixSocieteEasyNage)
        Dim formTraitementEasynageCofaceRating As New FormTraitementEasynageCofaceRating
        CollectionFormsProjet.Add(formTraitementEasynageCofaceRating)

        Dim datdteDateEtatJournal As Date = Now()
        Dim plage0099 As New FormChoixPlageDateExport(datdteDateEtatJournal.AddDays(-1), Now)
        CollectionFormsProjet.Add(plage0099)
        Dim plage0144 As New FormAjoutModifAccesCoface(0, Nothing, Nothing)
        CollectionFormsProjet.Add(plage0144)
        CollectionFormsProjet.Add(New FormDemandeMDPCoface(Nothing, Nothing))
        CollectionFormsProjet.Add(New FormGestionDesAccesCoface())
        CollectionFormsProjet.Add(New FormParametrageGestionCoface())

        CollectionFormsProjet.Add(New FormAccueilGestionDesProfils())
        CollectionFormsProjet.Add(New FormAjoutModifProfils(Nothing))
        CollectionFormsProjet.Add(New FormDemandeMdp(False))
        CollectionFormsProjet.Add(New FormGestionDesProfils())
        CollectionFormsProjet.Add(New FormParametrageGestionDesProfils())

        CollectionFormsProjet.Add(New FormApercuIntegration())
        CollectionFormsProjet.Add(New FormChampsDelimites(Nothing, Nothing))
        CollectionFormsProjet.Add(New FormChampsDelimites_Positionner())
        CollectionFormsProjet.Add(New FormChampsDelimites_Supprimer(Nothing))
        CollectionFormsProjet.Add(New FormCustomisationIntegrationComptable(Nothing))
        CollectionFormsProjet.Add(New FormModifierCompte())
        CollectionFormsProjet.Add(New FormModifierDate())
        CollectionFormsProjet.Add(New FormParametrageIntegrationEcrituresComptables())
        CollectionFormsProjet.Add(New FormSelection())

        CollectionFormsProjet.Add(New FormChoixLettreFusion(0))
        CollectionFormsProjet.Add(New FormGenerationMails(Nothing, Nothing, Nothing))
        Dim yomi As String = Nothing
        CollectionFormsProjet.Add(New FormLettreDeFusion(yomi, False, Nothing, True))
        CollectionFormsProjet.Add(New FormRecherche())
        CollectionFormsProjet.Add(New FormRemplacer())

        CollectionFormsProjet.Add(New FormAccueilParamParapheur())
        CollectionFormsProjet.Add(New FormDiagnosticParapheur(Nothing))
        CollectionFormsProjet.Add(New FormParamProfilParapheur(-1))
        CollectionFormsProjet.Add(New FormRegleParapheur(Nothing, Nothing))

        Dim frmop As New FormAjoutOperationDAT(-1, Nothing)
        CollectionFormsProjet.Add(frmop)
        CollectionFormsProjet.Add(New FormAjoutOperationOPCVM(Nothing, -1))
        CollectionFormsProjet.Add(New FormAssociationDatTauxGroupe(True, Nothing))
        CollectionFormsProjet.Add(New FormChoixCompte())
        CollectionFormsProjet.Add(New FormClotureDepot(Nothing))
        CollectionFormsProjet.Add(New FormDepotClos(Nothing))
        CollectionFormsProjet.Add(New FormOPCVM())
        CollectionFormsProjet.Add(New FormParametrageOPCVM(-1))
        CollectionFormsProjet.Add(New FormReporting())

        CollectionFormsProjet.Add(New FormAjoutRegleRapprochement())
        CollectionFormsProjet.Add(New FormConsultationReglesRapprochement())

        Dim bolblnModeInsert As Boolean = False
        CollectionFormsProjet.Add(New FormBanqueCT(bolblnModeInsert))
        Dim bolValideSEPA As Boolean = False
        bolblnModeInsert = False
        CollectionFormsProjet.Add(New FormBanqueDD(bolValideSEPA, bolblnModeInsert))
        bolblnModeInsert = False
        CollectionFormsProjet.Add(New FormBeneficiaireCT(bolblnModeInsert, -1))
        bolblnModeInsert = False
        CollectionFormsProjet.Add(New FormBeneficiaireCTGroupe(bolblnModeInsert, -1))
        CollectionFormsProjet.Add(New FormChoixBIC("13807", Nothing))
        CollectionFormsProjet.Add(New FormCreationRegleMandat())
        CollectionFormsProjet.Add(New FormCreationRegleMandatCI())
        Dim bolblnModeModif As Boolean = False
        Dim intintGroupe As Integer = -1
        CollectionFormsProjet.Add(New FormCreditTransfert(bolblnModeModif, intintGroupe))
        Dim bolblnModeGroup As Boolean = False
        bolblnModeModif = False
        intintGroupe = -1
        CollectionFormsProjet.Add(New FormDebitDirect(bolblnModeGroup, bolblnModeModif, intintGroupe))
        bolblnModeInsert = False
        CollectionFormsProjet.Add(New FormDestinataireDD(bolblnModeInsert, -1))
        bolblnModeInsert = False
        CollectionFormsProjet.Add(New FormDestinataireDD_B2B(bolblnModeInsert, -1))
        bolblnModeInsert = False
        CollectionFormsProjet.Add(New FormDestinataireDDGroupe(bolblnModeGroup, bolblnModeInsert, -1))
        CollectionFormsProjet.Add(New FormGenerationReferenceMandat())
        CollectionFormsProjet.Add(New FormListeMandatPerime(Nothing, False, False))
        CollectionFormsProjet.Add(New FormMandatDD(False, -1, Nothing))
        CollectionFormsProjet.Add(New FormPrepRemiseCreditTransfert(0))
        CollectionFormsProjet.Add(New FormPrepRemiseDebitDirect(False, Nothing))
        CollectionFormsProjet.Add(New FormRapportMigration())
        CollectionFormsProjet.Add(New FormRapprochementMandatsGroupes())

        Dim bolModeInsert As Boolean = False
        intintGroupe = -1
        CollectionFormsProjet.Add(New FormDemandeDeReglement(bolModeInsert, intintGroupe, -1, Nothing))
        bolblnModeInsert = False
        CollectionFormsProjet.Add(New FormDestinataireSMR(bolblnModeInsert, -1))
        bolblnModeInsert = False
        CollectionFormsProjet.Add(New FormDestinataireSMRGroupe(bolblnModeInsert, -1))
        CollectionFormsProjet.Add(New FormEnroll())
        CollectionFormsProjet.Add(New FormPrepDemandeDeReglement(0))

        CollectionFormsProjet.Add(New FormAjoutModificationTachesPlanifiees())
        CollectionFormsProjet.Add(New FormGestionTachesPlanifiees())
        CollectionFormsProjet.Add(New FormLoginMotDePasseWindows())

        CollectionFormsProjet.Add(New FormAjoutPieceJointe())
        CollectionFormsProjet.Add(New FormGestionSmartphone(False))
        CollectionFormsProjet.Add(New FormNomEquipement())
        CollectionFormsProjet.Add(New FormRegleSmartphone())
        CollectionFormsProjet.Add(New FormResolutionConflitValnotra())

        CollectionFormsProjet.Add(New FormAjoutModificationVirementEquilibrage(Nothing))
        CollectionFormsProjet.Add(New FormParametrageAgios(True))
        CollectionFormsProjet.Add(New FormParametrageCashPooling())
        CollectionFormsProjet.Add(New FormParametrageComptePivot(Nothing))
        CollectionFormsProjet.Add(New FormParametrageVirementEquilibrage())
        CollectionFormsProjet.Add(New FormVirementEquilibrage())

        CollectionFormsProjet.Add(New FormAPropos())
        CollectionFormsProjet.Add(New FormAttenteUtilisateur(0, False, False))
        CollectionFormsProjet.Add(New FormAttenteUtilisateur2("", False, 0, True))
        bolblnModeInsert = False
        CollectionFormsProjet.Add(New FormBanque(bolblnModeInsert))
        bolblnModeInsert = False
        CollectionFormsProjet.Add(New FormBeneficiaire(bolblnModeInsert))
        bolblnModeInsert = False
        CollectionFormsProjet.Add(New FormBeneficiaireEuropeen(bolblnModeInsert, -1))
        bolblnModeInsert = False
        CollectionFormsProjet.Add(New FormBeneficiaireEuropeenGroupe(bolblnModeInsert, -1))
        bolblnModeInsert = False
        bolblnModeModif = False
        CollectionFormsProjet.Add(New FormBeneficiaireGroupe(bolblnModeInsert, bolblnModeModif))
        bolblnModeModif = False
        CollectionFormsProjet.Add(New FormBeneficiaireInternational(bolblnModeModif, -1))
        bolblnModeModif = False
        CollectionFormsProjet.Add(New FormBeneficiaireInternationalGroupe(bolblnModeModif, -1))
        CollectionFormsProjet.Add(New FormCadeau())
        CollectionFormsProjet.Add(New FormChargement())
        CollectionFormsProjet.Add(New FormChoixBanque("INT", Nothing))
        CollectionFormsProjet.Add(New FormChoixCompteSociete())
        bolblnModeInsert = False
        CollectionFormsProjet.Add(New FormClient(bolblnModeInsert))
        CollectionFormsProjet.Add(New FormClientHistorique(Nothing, Nothing))
        Dim intModele As Integer = 0
        Dim dtaDatatable As DataTable = Nothing
        CollectionFormsProjet.Add(New FormCOFACEChoixSociete(intModele, dtaDatatable, Nothing))
        bolblnModeInsert = False
        Dim bolblnPreremplir As Boolean = False
        Dim bolblnSaisieRacine As Boolean = True
        yomi = Nothing
        CollectionFormsProjet.Add(New FormCompte(bolblnModeInsert, Nothing, bolblnPreremplir, Nothing, Nothing, Nothing, bolblnSaisieRacine, Nothing, Nothing, yomi, False))
        bolblnModeInsert = False
        CollectionFormsProjet.Add(New FormCompteDevise(bolblnModeInsert))
        CollectionFormsProjet.Add(New FormDemandeCheminBases())
        CollectionFormsProjet.Add(New FormDemanderIdUtilisateur())
        bolblnModeInsert = False
        CollectionFormsProjet.Add(New FormDestinataire(bolblnModeInsert))
        bolblnModeInsert = False
        CollectionFormsProjet.Add(New FormDestinataireGroupe(bolblnModeInsert))
        bolblnModeModif = False
        intintGroupe = -1
        CollectionFormsProjet.Add(New FormEffet(bolblnModeModif, intintGroupe))
        CollectionFormsProjet.Add(New FormException("", "", "", False))
        CollectionFormsProjet.Add(New FormGestionProcessus("", "", True))
        CollectionFormsProjet.Add(New FormGraphique())
        Dim form_ImpressionDevExpress As New FormImpressionDevExpress
        CollectionFormsProjet.Add(form_ImpressionDevExpress)
        CollectionFormsProjet.Add(New FormListeMAJ(Nothing, ""))
        CollectionFormsProjet.Add(New FormMAJMontants())
        CollectionFormsProjet.Add(New FormMessage())
        CollectionFormsProjet.Add(New FormMessageCoface(Nothing, Nothing))
        CollectionFormsProjet.Add(New FormModifCoface(Nothing))
        CollectionFormsProjet.Add(New FormNouveauGroupe())
        CollectionFormsProjet.Add(New FormNumSerie(False))
        bolblnModeInsert = False
        CollectionFormsProjet.Add(New FormOperation(bolblnModeInsert))
        CollectionFormsProjet.Add(New FormOperation("test", -1))
        CollectionFormsProjet.Add(New FormParametrage())
        bolblnModeInsert = False
        CollectionFormsProjet.Add(New FormPaysDevises(bolblnModeInsert))
        bolblnModeModif = False
        intintGroupe = -1
        CollectionFormsProjet.Add(New FormPrelevement(bolblnModeModif, intintGroupe))
        CollectionFormsProjet.Add(New FormPrepRemiseEffet())
        CollectionFormsProjet.Add(New FormPrepRemisePrel(0))
        CollectionFormsProjet.Add(New FormPrepRemiseVirement(0))
        CollectionFormsProjet.Add(New FormPrepRemiseVirementEuropeen(0))
        CollectionFormsProjet.Add(New FormPrepRemiseVirementInternational())
        ' The two globals are assigned before PreChargementObjetsMainForm is called. The main form
        ' itself is added to the collection last, after every other form.
        Dim form_MainFrm As New Mainform
        gfrmMainForm = form_MainFrm
        General.gfrmFormChargement = New FormChargement()
        form_MainFrm.PreChargementObjetsMainForm()
        CollectionFormsProjet.Add(New FormReleveCreerCompte("00000", "00000", "00000000000", "00", "000"))
        bolblnModeInsert = False
        CollectionFormsProjet.Add(New FormReleveCreerEcriture(bolblnModeInsert, Nothing, Nothing, False, Nothing, False, False, Nothing))

        CollectionFormsProjet.Add(New FormReleveDeplacerEcriture())
        CollectionFormsProjet.Add(New FormReleveInitCompte())
        CollectionFormsProjet.Add(New FormReponseReleveLCR())
        bolblnModeInsert = False
        CollectionFormsProjet.Add(New FormScenario(bolblnModeInsert))
        bolblnModeInsert = False
        bolblnSaisieRacine = False
        CollectionFormsProjet.Add(New FormServeur(bolblnModeInsert, bolblnSaisieRacine))
        bolblnModeInsert = False
        bolblnSaisieRacine = False
        CollectionFormsProjet.Add(New FormSociete(bolblnModeInsert, bolblnSaisieRacine, False))
        CollectionFormsProjet.Add(New FormSuppCpte())
        CollectionFormsProjet.Add(New FormTransfert())
        bolblnModeModif = False
        intintGroupe = -1
        CollectionFormsProjet.Add(New FormVirement(bolblnModeModif, intintGroupe))
        bolblnModeModif = False
        intintGroupe = -1
        CollectionFormsProjet.Add(New FormVirementEuropeen(bolblnModeModif, intintGroupe))
        bolblnModeModif = False
        intintGroupe = -1
        CollectionFormsProjet.Add(New FormVirementInternational(bolblnModeModif, intintGroupe))
        CollectionFormsProjet.Add(New FormVisualiserRapport(Nothing, Nothing))
        CollectionFormsProjet.Add(New FormAjoutDestinataireIntegrationImpayePrelevement(Nothing, Nothing, Nothing, "PREL"))

        CollectionFormsProjet.Add(New FormAttenteInfinieUtilisateur())
        CollectionFormsProjet.Add(New FormAttenteUtilisateur3(Nothing, False))
        CollectionFormsProjet.Add(New FormChoixColonnes(Nothing, Nothing))

        bolblnModeInsert = False
        CollectionFormsProjet.Add(New FormComptePipot(bolblnModeInsert))
        CollectionFormsProjet.Add(New FormConflitCreationRemise(Nothing, True))
        CollectionFormsProjet.Add(New FormControleCoherenceBicIban(Nothing))
        CollectionFormsProjet.Add(New FormControlePreleminaire(Nothing))
        CollectionFormsProjet.Add(New FormConvCheminCertificats())
        CollectionFormsProjet.Add(New FormConvComptesEnBeneficiaires())
        CollectionFormsProjet.Add(New FormConvOpeBancaire())
        CollectionFormsProjet.Add(New FormConvOperationsETEBAC())
        CollectionFormsProjet.Add(New FormDemandeMdpGenerique(Nothing, "Saisie du mot de passe Banque : ", "Quitter", Nothing))
        CollectionFormsProjet.Add(New FormDiagnosticEBICS(Nothing, Nothing, Nothing, Nothing, Nothing, 0, 0))
        CollectionFormsProjet.Add(New FormHistoriqueFicheClient(Nothing, Nothing))
        CollectionFormsProjet.Add(New FormImpressionDevExpress())
        CollectionFormsProjet.Add(New FormIntegrerRemise(False))
        Dim popupAcceuil As FormMessagePopup.PopupAcceuil
        CollectionFormsProjet.Add(New FormMessagePopup(popupAcceuil, 0, 0))
        CollectionFormsProjet.Add(New FormModifCoursDevises())
        Dim groupe10 As New FormModifierGroupe(10)
        CollectionFormsProjet.Add(groupe10)
        CollectionFormsProjet.Add(New FormMultiAjoutGroup(Nothing))
        Dim form_MultiAjoutGroup_SelectionMandat As New FormMultiAjoutGroup_SelectionMandat(Nothing, Nothing, Nothing, Nothing)
        CollectionFormsProjet.Add(form_MultiAjoutGroup_SelectionMandat)
        CollectionFormsProjet.Add(New FormParametrageDateIntegration())
        CollectionFormsProjet.Add(New FormPersonnalisation(0, Nothing))
        CollectionFormsProjet.Add(New FormRapport("", ""))
        CollectionFormsProjet.Add(New FormReleveControlCoherence())
        CollectionFormsProjet.Add(New FormRemiseDisposition())
        CollectionFormsProjet.Add(New FormRenouvellementEBICST())
        CollectionFormsProjet.Add(New FormRenouvellementEBICSTS())
        CollectionFormsProjet.Add(New FormSelectionCompteGroupe(Nothing))
        CollectionFormsProjet.Add(New FormTransfertDomiciliation(False))
        CollectionFormsProjet.Add(New FormTurboBrowser(Nothing))
        CollectionFormsProjet.Add(New TurboMessageBox())
        CollectionFormsProjet.Add(form_MainFrm)

        ' Marks the collection complete as the very last step, which releases the wait on
        ' isCollectionFormsProjetComplete in LanguesVerifierDictionnaire. The returned collection
        ' still has to be stored in lstCollectionFormsProjet before it can be scanned.
        objDonneesAAfficherAdminLangue.SetEtatCollectionFormsProjet(True)

        Return CollectionFormsProjet
    End Function

    ''' <summary>Recherche dans les différents états s'il y a besoin de renseignement dans le dictionnaire</summary>
    ''' <remarks></remarks>
    Public Sub LanguesVerifierTextesEtatsProjet()
        Dim CollectionEtatsProjet As New Collection
        'On lance la recherche 
        LanguesCreerCollectionEtats(CollectionEtatsProjet)

        ' The loop variable is typed XtraReport, so each element added by
        ' LanguesCreerCollectionEtats has to be a report. An object that appears twice is scanned
        ' twice, and its texts are dropped as duplicates the second time.
        For Each EtatAOuvrir As DevExpress.XtraReports.UI.XtraReport In CollectionEtatsProjet
            'On Verifier les traductions fichiers de langue pour visualiser les feuilles concernées
            LanguesRechercherControlATraduireEtat(EtatAOuvrir)
        Next
    End Sub

    'Calcul du dictionnaire etat par étant => a mettre à jour a chaque modif
    Public Sub LanguesCreerCollectionEtats(ByVal CollectionEtatsProjet As Collection)
        'fichiers xr_*.vb
        CollectionEtatsProjet.Add(New XR_REL_InfosComplementaires_ZENMEVEL_Bancaire(Nothing, Nothing))
        ' Fills the caller's collection in place, constructing each report with fixed arguments
        ' such as Nothing, False, 0 or -1. A report class not added here never contributes texts
        ' to the dictionary.
        CollectionEtatsProjet.Add(New XR_REL_InfosComplementaires_ZENMEVEL_Protocolaire(Nothing))
        CollectionEtatsProjet.Add(New XR_REL_InfosComplementaires_CB(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_REL_InfosComplementaires_CBDebit(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_REL_InfosComplementaires_CBImpaye(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_REL_InfosComplementaires_ChequeImpaye(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_REL_InfosComplementaires_CorrectionDomiciliation(Nothing))
        CollectionEtatsProjet.Add(New XR_REL_InfosComplementaires_ImpayeTeleReglement(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_REL_InfosComplementaires_LC(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_REL_InfosComplementaires_LCRRejete(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_REL_InfosComplementaires_NoteDeFrais(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_REL_InfosComplementaires_PrelevementRecu(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_REL_InfosComplementaires_PrelevementRejete(Nothing, Nothing, XR_REL_InfosComplementaires_PrelevementRejete.TypeOperation.PrélèvementRejeté))
        CollectionEtatsProjet.Add(New XR_REL_InfosComplementaires_Rectification(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_REL_InfosComplementaires_RestitutionSepa(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_REL_InfosComplementaires_VirementRecu(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_REL_InfosComplementaires_VirementRejete(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_PRH_Historique(Nothing))
        CollectionEtatsProjet.Add(New XR_PRH_HistoriqueElementSelectionne(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_PRH_ListeHabilitations(Nothing))
        CollectionEtatsProjet.Add(New XR_B2B_Mandat(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, "", "", Nothing))
        CollectionEtatsProjet.Add(New XR_SCT_BanquesListe(Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SCT_BeneficiairesDetail(Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SCT_BeneficiairesListe(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SCT_BordereauRemise(Nothing, Nothing, Nothing, False))
        CollectionEtatsProjet.Add(New XR_SCT_EnCours(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SCT_GroupeBeneficiaireListe(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SCT_GroupeBeneficiairesDetail(Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SCT_Historique(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, "", ""))
        CollectionEtatsProjet.Add(New XR_SCT_RemiseVirements(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SCT_VirementsAExec(Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SCT_VirementsGroupes(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SCT_VirementsStockDetail(Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SCT_VirementsStockListe(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SDD_BanquesListe(Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SDD_BordereauRemise(Nothing, Nothing, Nothing, False))
        CollectionEtatsProjet.Add(New XR_SDD_DestinatairesDetail(Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SDD_DestinatairesListe(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SDD_EnCours(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SDD_GenerationAuto(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SDD_GroupeDestinataireListe(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SDD_GroupeDestinatairesDetail(Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SDD_Historique(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SDD_Mandat(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, "", "", Nothing))
        CollectionEtatsProjet.Add(New XR_SDD_Migrer_AVP_Vers_Mandat(0))
        CollectionEtatsProjet.Add(New XR_SDD_Mise_A_Jour_Mandat(False, -1))
        CollectionEtatsProjet.Add(New XR_SDD_PrelAutoAEcheance(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SDD_PrelevementsAExec(Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SDD_PrelevementsGroupes(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_Sdd_PrelevementsStockDetail(Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SDD_RemisePrelevements(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SMR_ACK(Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SMR_ActivationEnroll(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SMR_ActivationReport(Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SMR_BordereauRemise(Nothing, Nothing, Nothing, False))
        CollectionEtatsProjet.Add(New XR_SMR_DestinatairesDetail(Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SMR_DestinatairesListe(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SMR_DREAExec(Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SMR_DREAutoAEcheance(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SMR_DREGroupes(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SMR_DREStockDetail(Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SMR_DREStockListe(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SMR_EcheancierDestinataire(Nothing))
        CollectionEtatsProjet.Add(New XR_SMR_EnCours(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SMR_GenerationAuto(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SMR_GroupeDestinataireListe(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SMR_MissiveDRE(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False))
        CollectionEtatsProjet.Add(New XR_SMR_PSR(Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SMR_RapportIntegration(Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SMR_SuiviFlux(Nothing))
        CollectionEtatsProjet.Add(New XR_ACC_EffetsForces(Nothing))
        CollectionEtatsProjet.Add(New XR_CoursDevise(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_EtatProfil(Nothing))
        CollectionEtatsProjet.Add(New XR_Impression_Lettre_Fusion(Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_PORT_BordereauRemise(Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_PORT_ClientsDetail(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_PORT_ClientsListe(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_PORT_ClientsListeCofaceRating(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_PORT_EffetsAEcheance(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_PORT_EffetsStockDetail())
        CollectionEtatsProjet.Add(New XR_PORT_EffetsStockListe(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_PORT_EnCoursCBDetail(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_PORT_EnCoursCBListe(Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_PORT_EncoursCCListe(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_PORT_Historique(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_PORT_HistoriqueClient(Nothing, Nothing, Nothing, True))
        CollectionEtatsProjet.Add(New XR_PORT_ModificationsCoface(Nothing))
        CollectionEtatsProjet.Add(New XR_PORT_RisqueClient(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_PREL_DestinatairesDetail(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_PREL_DestinatairesListe(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_PREL_EcheancierDestinataire(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_PREL_EnCours(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_PREL_FormulaireDestinataire(Nothing))
        CollectionEtatsProjet.Add(New XR_PREL_GenerationAuto(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_PREL_GroupeDestinatairesDetail(Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_PREL_GroupeDestinatairesListe(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_PREL_Historique(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_PREL_PrelAutoAEcheance(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_PREL_PrelevementsAExecution(Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_PREL_PrelevementsGroupes(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_PREL_PrelevementsStockDetail())
        CollectionEtatsProjet.Add(New XR_PREL_PrelevementsStockListe(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_PREL_RemisePrelevements(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_REL_DetailEcritures())
        CollectionEtatsProjet.Add(New XR_REL_Ecritures(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_REL_EvolutionSoldes(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_REL_FichierDeReleve(Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_REL_FichierDeReleveLCR(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_REL_InfosComplementaires(Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_REL_Maintenance(Nothing))
        CollectionEtatsProjet.Add(New XR_REL_Quota(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, False, False))
        CollectionEtatsProjet.Add(New XR_REL_RapportIntegration(Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_REL_RapproEffectues(Nothing))
        CollectionEtatsProjet.Add(New XR_REL_RelevesListe(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_REL_ReponseRLCR(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_REL_SICAV(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_REL_SituationFinanciere(Nothing, Nothing, False))
        CollectionEtatsProjet.Add(New XR_REL_TableauTresoDetaille2(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_REL_TableauTresoSimple(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_REL_VirementEquilibrage(Nothing))
        CollectionEtatsProjet.Add(New XR_SOC_RIB(Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_SOC_SocietesComptes(Nothing))
        CollectionEtatsProjet.Add(New XR_TLMC(Nothing))
        CollectionEtatsProjet.Add(New XR_TRANS_EditionSimplifiee(Nothing))
        CollectionEtatsProjet.Add(New XR_TRANS_Journal(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_TRANS_JOURNAL_TRANSMISSION_Detail(0))
        CollectionEtatsProjet.Add(New XR_TRANS_OperationDefaut_LettreInitialisation(0, False))
        CollectionEtatsProjet.Add(New XR_TRANS_Operations(0))
        CollectionEtatsProjet.Add(New XR_TRANS_Scenario(Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_TRANS_Serveurs())
        CollectionEtatsProjet.Add(New XR_VC(Nothing))
        CollectionEtatsProjet.Add(New XR_VC_Edifact(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_VIR_BeneficiairesDetail(Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_VIR_EnCours(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_VIR_GroupeBeneficiairesDetail(Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_VIR_GroupeBeneficiairesListe(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_VIREUR_VirementsGroupes(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_VIREUR_VirementsStockDetail())
        CollectionEtatsProjet.Add(New XR_VIREUR_VirementsStockListe(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_VIRINT_BanquesListe(Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_VIRINT_BeneficiairesDetail(Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_VIRINT_BeneficiairesListe(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_VIRINT_EnCours(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_VIRINT_GroupeBeneficiairesDetail(Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_VIRINT_GroupeBeneficiairesListe(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_VIRINT_Historique(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_VIRINT_PaysDevisesListe(Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_VIRINT_RemiseVirements(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_VIRINT_VirementGroupe(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        Dim xrVirintVirementsStockDetail As New XR_VIRINT_VirementsStockDetail()
        CollectionEtatsProjet.Add(xrVirintVirementsStockDetail)
        CollectionEtatsProjet.Add(xrVirintVirementsStockDetail)
        CollectionEtatsProjet.Add(New XR_VIRINT_VirementsStockListe(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        CollectionEtatsProjet.Add(New XR_VMO_Remisevirements(Nothing))
    End Sub
#End Region

    ''' <summary>
    ''' Singleton carrying the state shared between a dictionary run and its progress display: the
    ''' pending ListView row, the status of the current phase, the forms to scan and a completion
    ''' flag for those forms. The status also serves as a handshake: a value other than Nothing
    ''' means a phase result is waiting to be displayed, and SetEtatItemEncours clears it once
    ''' written.
    ''' </summary>
    Public Class clsDonneesAAfficherAdminLangue

        ''' <summary>
        ''' Created lazily by getInstance without any locking. The module field
        ''' objDonneesAAfficherAdminLangue makes the first call when the module is initialised.
        ''' </summary>
        Private Shared instance As clsDonneesAAfficherAdminLangue
        Private objLigneListView As ListViewItem = Nothing
        Private strEtatItemEncours As String = Nothing
        Private lstForms As Collection = Nothing
        Private blnCollectionFormsProjetComplete As Boolean = False

        ''' <summary>
        ''' Private so that getInstance is the only way to obtain an instance.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Returns the one shared instance, creating it on the first call.
        ''' </summary>
        Public Shared Function getInstance() As clsDonneesAAfficherAdminLangue
            If IsNothing(instance) Then
                instance = New clsDonneesAAfficherAdminLangue()
            End If

            Return instance
        End Function

        ''' <summary>
        ''' Clears the pending row and the status so a new run starts with nothing waiting. The
        ''' forms collection and its completion flag are kept, so a later run would not wait for
        ''' isCollectionFormsProjetComplete again unless SetEtatCollectionFormsProjet(False) is
        ''' called.
        ''' </summary>
        Public Sub Initialiser()
            objLigneListView = Nothing
            strEtatItemEncours = Nothing
        End Sub

        ''' <summary>
        ''' Writes the translated status into the second column of the last row of objListView, so a
        ''' row with at least two subitems must already be there. It then sets the status to
        ''' Nothing, which releases the wait loops in LanguesVerifierDictionnaire. With an empty
        ''' list, Items(-1) throws before the status is cleared.
        ''' </summary>
        Public Sub SetEtatItemEncours(objListView As System.Windows.Forms.ListView)
            objListView.Items(objListView.Items.Count - 1).SubItems(1).Text = Traduire(strEtatItemEncours)

            strEtatItemEncours = Nothing
        End Sub

        ''' <summary>
        ''' The row for the phase that is starting; each phase of LanguesVerifierDictionnaire
        ''' replaces it with a new ListViewItem whose second column reads "En cours".
        ''' </summary>
        Public Property LigneListView() As System.Windows.Forms.ListViewItem
            Get
                Return objLigneListView
            End Get
            Set(value As System.Windows.Forms.ListViewItem)
                objLigneListView = value
            End Set
        End Property

        ''' <summary>
        ''' Set to True at the end of LanguesCreerCollectionForms; LanguesVerifierDictionnaire polls
        ''' it through isCollectionFormsProjetComplete.
        ''' </summary>
        Public Sub SetEtatCollectionFormsProjet(blnComplete As Boolean)
            blnCollectionFormsProjetComplete = blnComplete
        End Sub

        Public ReadOnly Property isCollectionFormsProjetComplete() As Boolean
            Get
                Return blnCollectionFormsProjetComplete
            End Get
        End Property

        ''' <summary>
        ''' Enumerated by LanguesVerifierTextesFormsProjet, so it must hold the forms to scan before
        ''' that call; nothing in this module assigns it.
        ''' </summary>
        Public Property lstCollectionFormsProjet() As Collection
            Get
                Return lstForms
            End Get
            Set(value As Collection)
                lstForms = value
            End Set
        End Property

        ''' <summary>
        ''' Setting "Traité" here marks a finished phase. The value stays until SetEtatItemEncours
        ''' consumes it, and the wait loops end only when it is Nothing again.
        ''' </summary>
        Public Property EtatItemEncours() As String
            Get
                Return strEtatItemEncours
            End Get
            Set(value As String)
                strEtatItemEncours = value
            End Set
        End Property

    End Class

End Module

' Tests profile management, session login and change of profile, the start-up profile
' synchronisation, a profile restricted to one bank account, the general settings, the serial
' number change and the language administration. Each test starts the application on a test
' install and answers every window it opens from a callback that recognises the form by its type
' and drives it. Helpers seed the company database, add a profile to Config.XML through the shared
' ConfigXMLSe state, read a profile back from the file with its encrypted values decoded, click a
' grid row and write a .dico dictionary. After the run, each test asserts on what its callback
' collected and on Config.XML, the INI files and the Access databases. Tests that log in empty the
' shared current-profile name on the way out.
Imports System.Xml.Linq

''' <summary>The profiles and the login, the general settings, the serial number, the language administration.</summary>
Public Class ProfilsTests

    ''' <summary>A bank account of the install's company, that a profile can be restricted to.</summary>
    Private Shared Sub AjouterCompte(ByVal inst As Installation)
        ' The company database SE_SOCW.accdb in the install's data folder is opened through the
        ' ACE OLEDB 12.0 provider; the Using blocks close the command and connection before the
        ' application is started.
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_SOCW.accdb"))
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                ' INSERT ... SELECT FROM SOCIETE writes one account row per company row, each
                ' taking that company's SOC_CODE; the other columns are fixed test values, and the
                ' intitulé 'COMPTE PAIE' is what the profile form later looks the row up by.
                cmd.CommandText = "INSERT INTO DOMICILIATION_SOCIETE (SOC_CODE, DOS_INTITULE, DOS_BANQUE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_DEVISE, DOS_CODEPAYS, DOS_NBDECIMALE) " &
                    "SELECT SOC_CODE, 'COMPTE PAIE', 'BANQUE ESSAI', '30004', '00123', '00012345678', '21', 'EUR', 'FR', 2 FROM SOCIETE"
                ' The count of 1 also checks that the install holds exactly one company: with two
                ' companies the insert would report 2 and the test would stop here.
                Assert.Equal(1, cmd.ExecuteNonQuery())
            End Using
        End Using
    End Sub

    ''' <summary>A profile as Config.XML holds it (Nothing when it is not there).</summary>
    Private Shared Function ProfilDuFichier(ByVal inst As Installation, ByVal strNom As String) As XElement
        ' Config.XML is loaded afresh from disk at each call, so the result shows the file as it
        ' is at that moment, and a snapshot taken before a later change or deletion keeps the
        ' older content. Profiles are the PROFILS children of the root, matched on the text of
        ' their NOM child; FirstOrDefault gives Nothing when no name matches.
        Return XDocument.Load(inst.Config).Root.Elements("PROFILS").FirstOrDefault(Function(p) CStr(p.Element("NOM")) = strNom)
    End Function

    ''' <summary>
    ''' Walks a slash-separated path of child element names from the profile element and returns the
    ''' decrypted text of the last one: "AUTORISATIONS/ACCES_REL" goes to the first AUTORISATIONS
    ''' child, then to its ACCES_REL child. Rights and passwords are stored encrypted in the file,
    ''' hence DeCrypter. A name missing before the last step leaves e as Nothing, and the next
    ''' Element call then throws NullReferenceException.
    ''' </summary>
    Private Shared Function Droit(ByVal p As XElement, ByVal strChemin As String) As String
        Dim e As XElement = p
        For Each n As String In strChemin.Split("/"c)
            e = e.Element(n)
        Next
        Return TurboDLL.General.DeCrypter(CStr(e))
    End Function

    ''' <summary>A click of the user on the row of a profile in the grid of the profiles.</summary>
    Private Shared Sub CliquerLigne(ByVal gv As DevExpress.XtraGrid.Views.Grid.GridView, ByVal strProfil As String)
        ' The row is found by the value of its UTILISATEUR column and made the focused row; moving
        ' the focus alone does not run what a mouse click on the row runs.
        gv.FocusedRowHandle = gv.LocateByValue("UTILISATEUR", strProfil)
        ' The view's non-public OnClick, declared on BaseView, is reached through reflection and
        ' called with empty arguments, as the grid does on a click, so the handlers of the view's
        ' Click see the row that was just focused.
        GetType(DevExpress.XtraGrid.Views.Base.BaseView).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(gv, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub GestionDesProfils_AjoutModificationEtatSuppression_EcriventConfigXML()
        ' The whole test runs inside the delegate given to Installation.SurLeFilDeLInterface; the
        ' forms are created and driven from there.
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' A first install: profiles off, the _DEFAULT_ profile alone.
                    Assert.True(ConfigXMLSe.Deserialize(inst.Config, False))
                    ' Deserialize loads Config.XML into the shared ConfigXMLSe state; deleting the
                    ' install's own profile from it and serialising writes the file back with one
                    ' PROFILS element, which is the count the refusal check below expects.
                    ConfigXMLSe.DeleteProfil(Installation.PROFIL)
                    ConfigXMLSe.Serialize(inst.Config, True)
                    ' The account gives the COMPTABLE profile something to be restricted to on the
                    ' restriction tab.
                    AjouterCompte(inst)
                    ' gstrNomUtilisateurProfilEnCours is shared library state; it is emptied
                    ' before the start and again in Finally, so no profile name carries over from
                    ' or into another test.
                    TurboDLL.General.gstrNomUtilisateurProfilEnCours = ""
                    Dim intFiches As Integer
                    Dim strErreur As String = Nothing
                    Dim strApercu As String = Nothing
                    ' Starts True so that the final assertion fails if the first profile form is
                    ' never reached; only the check in case 1 can set it False.
                    Dim blnRefusEcrit As Boolean = True
                    Dim lignes As New List(Of String)
                    ' Holds the accountant's profile as the file had it after its modification and
                    ' before its deletion.
                    Dim comptable As XElement = Nothing
                    Try
                        Dim r As Repondeur = inst.Demarrer(
                            Sub(modules)
                                modules.Virement = True
                                modules.SEPACreditTransfert = True
                                modules.Releve = True
                            End Sub,
                            Function(f)
                                ' 6414 (delete the profile?): Yes.
                                If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.Yes : Return True
                                ' Every exception form has its text recorded and is closed with
                                ' OK, so an unexpected error ends up in the final Assert.Null
                                ' rather than blocking the run.
                                If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                                ' With profiles off, this settings form comes before the list of
                                ' profiles in this flow: the management is switched on and saved.
                                If TypeOf f Is FormParametrageGestionDesProfils Then
                                    Dim frm As FormParametrageGestionDesProfils = DirectCast(f, FormParametrageGestionDesProfils)
                                    frm.radActiverGestion.Checked = True
                                    frm.btnEnregistrer.PerformClick()
                                    Return True
                                End If
                                If TypeOf f Is FormAjoutModifProfils Then
                                    Dim frm As FormAjoutModifProfils = DirectCast(f, FormAjoutModifProfils)
                                    ' intFiches counts the profile forms opened: the first two
                                    ' come from the two Ajouter clicks and the third from
                                    ' Modifier, so 1 is the treasurer, 2 the accountant and any
                                    ' later one the accountant's modification.
                                    intFiches += 1
                                    Select Case intFiches
                                        Case 1
                                            ' No name: refused (8116), nothing written, the form stays.
                                            frm.btnEnregistrer.PerformClick()
                                            ' Right after the refused save, the file must still
                                            ' hold a single PROFILS element and none with an empty
                                            ' NOM; if either condition fails, this is set True and
                                            ' the later assertion fails.
                                            blnRefusEcrit = ProfilDuFichier(inst, "") IsNot Nothing OrElse XDocument.Load(inst.Config).Root.Elements("PROFILS").Count() <> 1
                                            ' The same form is then filled in and saved by the
                                            ' common save after the Select. The treasurer keeps
                                            ' the form's default administrator right and port
                                            ' access, which the file checks assert as oui and non.
                                            frm.txtNomUtilisateur.Text = "TRESORIER"
                                            frm.txtMDP.Text = "Tresor7"
                                            frm.chxVirements.Checked = True
                                            frm.chxEuroVirementsSEPA.Checked = True
                                            frm.chxReleve.Checked = True
                                            frm.chxSociete.Checked = True
                                        Case 2
                                            ' Not an administrator, restricted to the company's account.
                                            frm.txtNomUtilisateur.Text = "COMPTABLE"
                                            frm.txtMDP.Text = "Compta8"
                                            frm.chxDroitsAdministrateur.Checked = False
                                            frm.chxReleve.Checked = True
                                            ' chkVerrouSociete switches the restriction on, and
                                            ' the account row found by its intitulé is selected,
                                            ' which gives the single SOCIETE_COMPTE that the file
                                            ' check expects.
                                            frm.XtraTabControl.SelectedTabPage = frm.XtraTabPageRestrictionCompte
                                            frm.chkVerrouSociete.Checked = True
                                            Dim h As Integer = frm.gvProfilListeSocCompte.LocateByValue("DOS_INTITULE", "COMPTE PAIE")
                                            frm.gvProfilListeSocCompte.SelectRow(h)
                                        Case Else
                                            ' The third form opens on the focused row; its name
                                            ' being COMPTABLE checks that CliquerLigne focused the
                                            ' right profile before Modifier was clicked.
                                            Assert.Equal("COMPTABLE", frm.txtNomUtilisateur.Text)
                                            frm.chxVirements.Checked = True
                                    End Select
                                    ' One save serves every case; for case 1 it is the second,
                                    ' valid save after the refusal.
                                    frm.btnEnregistrer.PerformClick()
                                    Return True
                                End If
                                If TypeOf f Is FormImpressionDevExpress Then
                                    ' The DocumentText of the preview is kept for the report
                                    ' assertions; closing the preview hands control back to the
                                    ' profile list.
                                    strApercu = DirectCast(f, FormImpressionDevExpress).PrintControl1.DocumentText
                                    f.Close()
                                    Return True
                                End If
                                If TypeOf f Is FormGestionDesProfils Then
                                    Dim frm As FormGestionDesProfils = DirectCast(f, FormGestionDesProfils)
                                    Dim gv = frm.GridViewProfil
                                    ' Two adds, each opening a profile form handled above, in the
                                    ' order TRESORIER then COMPTABLE.
                                    frm.btnAjouter.PerformClick()
                                    frm.btnAjouter.PerformClick()
                                    ' The grid rows are read after both saves; the assertion
                                    ' expects exactly the two new names in this order, so
                                    ' _DEFAULT_ is not among the rows.
                                    For h As Integer = 0 To gv.RowCount - 1
                                        lignes.Add(CStr(gv.GetRowCellValue(h, "UTILISATEUR")))
                                    Next
                                    ' The accountant's profile modified, then its report, then it is deleted.
                                    CliquerLigne(gv, "COMPTABLE")
                                    frm.btnModifier.PerformClick()
                                    ' Read straight after Modifier saved and before the deletion,
                                    ' so it holds the accountant's modified rights and account
                                    ' restriction.
                                    comptable = ProfilDuFichier(inst, "COMPTABLE")
                                    ' The row is clicked again before the print column and again
                                    ' before Supprimer, so that each action applies to COMPTABLE.
                                    CliquerLigne(gv, "COMPTABLE")
                                    ' The print cell's in-place editor is a ButtonEdit; clicking
                                    ' its first button opens the preview of the profile's report,
                                    ' which the FormImpressionDevExpress branch handles, and
                                    ' HideEditor closes the editor afterwards.
                                    gv.FocusedColumn = frm.colIMPRESSION
                                    gv.ShowEditor()
                                    Dim bouton As DevExpress.XtraEditors.ButtonEdit = DirectCast(gv.ActiveEditor, DevExpress.XtraEditors.ButtonEdit)
                                    bouton.PerformClick(bouton.Properties.Buttons(0))
                                    gv.HideEditor()
                                    CliquerLigne(gv, "COMPTABLE")
                                    ' Supprimer raises message 6414, which the message branch
                                    ' answers Yes.
                                    frm.btnSupprimer.PerformClick()
                                    frm.btnQuitter.PerformClick()
                                    Return True
                                End If
                                ' Profiles now on, the session is asked for one: Cancel keeps the session.
                                If TypeOf f Is FormDemandeMdp Then
                                    f.DialogResult = DialogResult.Cancel
                                    Return True
                                End If
                                ' Returning False leaves any form not listed here to the
                                ' responder.
                                If TypeOf f IsNot Mainform Then Return False
                                Dim m As Mainform = DirectCast(f, Mainform)
                                ' Links(0) is the menu item's first link. Clicking it opens the
                                ' profile management path handled above, and the main window is
                                ' closed once the click returns, which ends the start.
                                m.bbiMainMenuUtilitairesGestionDeProfils.Links(0).PerformClick()
                                m.Close()
                                Return True
                            End Function)
                        Assert.Null(strErreur)
                        ' Messages(0) is the first message box of the run, the refusal of the
                        ' empty name.
                        Assert.Equal("Veuillez saisir le nom de l'utilisateur.", r.Messages(0))
                        Assert.False(blnRefusEcrit)
                        Assert.Equal({"TRESORIER", "COMPTABLE"}, lignes.ToArray())
                        ' Config.XML: profiles on, the treasurer kept with its rights, the accountant gone.
                        Assert.True(ConfigXMLSe.Deserialize(inst.Config, False))
                        ' The profile-management switch is stored encrypted, like the rights.
                        Assert.Equal("oui", TurboDLL.General.DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS))
                        Dim tresorier As XElement = ProfilDuFichier(inst, "TRESORIER")
                        Assert.Equal("Tresor7", Droit(tresorier, "PASSWORD"))
                        Assert.Equal("oui", Droit(tresorier, "DROITS_ADMINISTRATEUR"))
                        Assert.Equal("oui", Droit(tresorier, "AUTORISATIONS/ACCES_REL"))
                        Assert.Equal("non", Droit(tresorier, "AUTORISATIONS/ACCES_PORT"))
                        ' CHEMINDONNEES is compared as plain text, without DeCrypter, because the
                        ' data path is stored unencrypted.
                        Assert.Equal(inst.Donnees, CStr(tresorier.Element("CHEMINDONNEES")))
                        Assert.Null(ProfilDuFichier(inst, "COMPTABLE"))
                        ' The accountant as it was before its deletion: modified, restricted to the account.
                        Assert.Equal("non", Droit(comptable, "DROITS_ADMINISTRATEUR"))
                        Assert.Equal("oui", Droit(comptable, "AUTORISATIONS/ACCES_VIR"))
                        Assert.Equal("true", CStr(comptable.Element("RESTREINDRE_SOCIETES_COMPTES")))
                        Assert.Single(comptable.Descendants("SOCIETE_COMPTE"))
                        ' The report aligns the rights in columns; the spaces in these expected
                        ' lines are part of the preview text.
                        Assert.Contains("Etat du profil COMPTABLE", strApercu)
                        Assert.Contains("Accès module virements :                Oui", strApercu)
                        Assert.Contains("Accès module prélèvements :             Non", strApercu)
                        Assert.Contains("Accès module relevé - trésorerie :      Oui", strApercu)
                        Assert.Contains("- Compte : COMPTE PAIE", strApercu)
                        ' The profiles as the company base keeps them: the accountant marked deleted.
                        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_SOCW.accdb"))
                            cnx.Open()
                            Dim profils As New DataTable
                            ' Ordered by name, so COMPTABLE is row 0 and TRESORIER row 1 whatever
                            ' the order of creation.
                            Using da As New OleDbDataAdapter("SELECT PROFIL_SE, PROFIL_SUPPRIME, DROIT_ADMIN, ACCES_REL, ACCES_VIR FROM PROFILS_SE ORDER BY PROFIL_SE", cnx)
                                da.Fill(profils)
                            End Using
                            ' The deletion removed the accountant from Config.XML, but its row
                            ' stays in the base with PROFIL_SUPPRIME set and still carries the
                            ' ACCES_VIR right from its modification.
                            Assert.Equal({"COMPTABLE", "TRESORIER"}, profils.Rows.Cast(Of DataRow)().Select(Function(l) CStr(l("PROFIL_SE"))).ToArray())
                            Assert.True(CBool(profils.Rows(0)("PROFIL_SUPPRIME")))
                            Assert.True(CBool(profils.Rows(0)("ACCES_VIR")))
                            Assert.False(CBool(profils.Rows(1)("PROFIL_SUPPRIME")))
                            Assert.True(CBool(profils.Rows(1)("DROIT_ADMIN")))
                            Assert.True(CBool(profils.Rows(1)("ACCES_REL")))
                        End Using
                    Finally
                        TurboDLL.General.gstrNomUtilisateurProfilEnCours = ""
                    End Try
                End Using
            End Sub)
    End Sub

    ''' <summary>A profile of the install with the transfers alone, its password given.</summary>
    Private Shared Sub AjouterProfilVirements(ByVal inst As Installation, ByVal strNom As String, ByVal strMotDePasse As String)
        ' Rights are stored as the encrypted texts of "oui" and "non"; each is encrypted once and
        ' reused for every field.
        Dim oui As String = TurboDLL.General.Crypter("oui")
        Dim non As String = TurboDLL.General.Crypter("non")
        ' Config.XML is loaded into ConfigXMLSe first, so the collection written back holds the
        ' file's profiles plus the new one.
        Assert.True(ConfigXMLSe.Deserialize(inst.Config, False))
        ' ACCES_VIR is the only authorisation set to oui and every other right is non, so a
        ' session on this profile should show the transfers group only.
        Dim p As New PROFILS With {.NOM = strNom, .PASSWORD = TurboDLL.General.Crypter(strMotDePasse), .CHEMINDONNEES = inst.Donnees,
            .CHEMINAFB = Path.Combine(inst.Racine, "AFB"), .CHEMINREMISES = Path.Combine(inst.Racine, "Remises"), .SOCIETE_DEFAUT = "-1",
            .DROITS_ADMINISTRATEUR = non, .DROITS_MANAGER_RISQUE = non, .INTERDIRE_GESTION_CLIENT = non, .INTERDIRE_HISTORIQUE = non}
        p.AUTORISATIONSCollection.Add(New AUTORISATIONS With {.ACCES_PORT = non, .ACCES_VIR = oui, .ACCES_VIREUR = non, .ACCES_PREL = non, .ACCES_REL = non,
            .ACCES_TRANS = non, .ACCES_SOC = non, .ACCES_VIRINT = non, .ACCES_OPESWIFT = non, .ACCES_SCT = non, .ACCES_SDD = non})
        ConfigXMLSe.PROFILSCollection.Add(p)
        ConfigXMLSe.Serialize(inst.Config, True)
    End Sub

    <Fact>
    Public Sub ChangementDeProfil_LaSessionPasseAuProfilEtNeMontreQueSesModules()
        Installation.SurLeFilDeLInterface(
            Sub()
                ' blnGestionDesProfils:=True gives an install with profile management on, so the
                ' start asks for a profile through FormDemandeMdp.
                Using inst As New Installation(blnGestionDesProfils:=True)
                    ' CAISSIER is added before the start so that the login list offers it at the
                    ' change of profile.
                    AjouterProfilVirements(inst, "CAISSIER", "Caisse5")
                    Dim intConnexions As Integer
                    Dim strErreur As String = Nothing
                    Dim avant As New Dictionary(Of String, Boolean)
                    Dim apres As New Dictionary(Of String, Boolean)
                    Dim strProfil As String = Nothing
                    Try
                        Dim r As Repondeur = inst.Demarrer(
                            Sub(modules)
                                modules.Virement = True
                                modules.SEPACreditTransfert = True
                                modules.Releve = True
                                modules.Transmission = True
                            End Sub,
                            Function(f)
                                If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormDemandeMdp Then
                                    ' The start with the accountant, every module his; then the change to the cashier.
                                    Dim frm As FormDemandeMdp = DirectCast(f, FormDemandeMdp)
                                    ' intConnexions tells the first login at start apart from the
                                    ' second, which the change of profile triggers.
                                    intConnexions += 1
                                    frm.cboUtilisateurs.EditValue = If(intConnexions = 1, Installation.PROFIL, "CAISSIER")
                                    frm.txtMDP.Text = If(intConnexions = 1, Installation.MOT_DE_PASSE, "Caisse5")
                                    frm.btnOK.PerformClick()
                                    Return True
                                End If
                                If TypeOf f IsNot Mainform Then Return False
                                Dim m As Mainform = DirectCast(f, Mainform)
                                ' Group visibility is recorded by name before and after the
                                ' change; the dictionary indexer overwrites an existing key rather
                                ' than throwing, so a name met twice keeps its last value.
                                For Each g As DevExpress.XtraNavBar.NavBarGroup In m.nbcModulesFrame1.Groups
                                    avant(g.Name) = g.Visible
                                Next
                                ' The change of profile opens FormDemandeMdp a second time,
                                ' answered above with the cashier; the groups are read again once
                                ' the click returns.
                                m.bbiMainMenuUtilitairesChangementDeProfilUtilisateur.Links(0).PerformClick()
                                For Each g As DevExpress.XtraNavBar.NavBarGroup In m.nbcModulesFrame1.Groups
                                    apres(g.Name) = g.Visible
                                Next
                                strProfil = m.bsiStatusBarProfil.Caption
                                m.Close()
                                Return True
                            End Function)
                        Assert.Null(strErreur)
                        Assert.True(avant("nbgREL") AndAlso avant("nbgSCT") AndAlso avant("nbgTRANS") AndAlso avant("nbgSOC"))
                        ' Where keeps the order of nbcModulesFrame1.Groups, so the expected array
                        ' fixes both which groups are visible and that nbgVIR comes before
                        ' nbgDemarrage.
                        Assert.Equal({"nbgVIR", "nbgDemarrage"}, apres.Where(Function(g) g.Value).Select(Function(g) g.Key).ToArray())
                        Assert.EndsWith("CAISSIER", strProfil)
                        ' RalreRex.ini in the program folder keeps the current profile under
                        ' GENERAL/Profil.
                        Dim ini As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(Path.Combine(inst.Programme, "RalreRex.ini"))
                        Assert.Equal("CAISSIER", ini.LireINI("GENERAL", "Profil", ""))
                    Finally
                        TurboDLL.General.gstrNomUtilisateurProfilEnCours = ""
                    End Try
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The full synchronisation of the profiles at the start: a profile that the company base holds
    ''' (made on another workstation) comes into Config.XML with its SEPAmail right.
    ''' </summary>
    <Fact>
    Public Sub SynchronisationDesProfils_ProfilDeLaBase_GardeSonDroitSEPAmail()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation(blnGestionDesProfils:=True)
                    ' The profile is written only to the company base and not to Config.XML, as
                    ' one made from another workstation would be.
                    Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_SOCW.accdb"))
                        cnx.Open()
                        Using cmd As OleDbCommand = cnx.CreateCommand()
                            ' OLE DB binds ? parameters by position: the names @p0 and @p1 play no
                            ' part, and the order of the AddWithValue calls binds the encrypted
                            ' password first, then the data path. ACCES_REL and ACCES_SMR are set
                            ' to True.
                            cmd.CommandText = "INSERT INTO PROFILS_SE (PROFIL_SE, MDP, CHEMIN_DONNEES, ACCES_REL, ACCES_SMR) VALUES ('TRESORIER', ?, ?, True, True)"
                            cmd.Parameters.AddWithValue("@p0", TurboDLL.General.Crypter("Tresor7"))
                            cmd.Parameters.AddWithValue("@p1", inst.Donnees)
                            Assert.Equal(1, cmd.ExecuteNonQuery())
                        End Using
                    End Using
                    Dim ini As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(Path.Combine(inst.Programme, "RalreRex.ini"))
                    ' Setting SynchroProfilXML to True in RalreRex.ini is what asks for the full
                    ' synchronisation at start.
                    ini.EcrireINI("GENERAL", "SynchroProfilXML", "True")
                    Dim strErreur As String = Nothing
                    Try
                        inst.Demarrer(
                            Sub(modules)
                                modules.Releve = True
                                modules.SEPAmailRUBIS = True
                            End Sub,
                            Function(f)
                                If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormDemandeMdp Then
                                    Dim frm As FormDemandeMdp = DirectCast(f, FormDemandeMdp)
                                    frm.cboUtilisateurs.EditValue = Installation.PROFIL
                                    frm.txtMDP.Text = Installation.MOT_DE_PASSE
                                    frm.btnOK.PerformClick()
                                    Return True
                                End If
                                If TypeOf f IsNot Mainform Then Return False
                                ' The main window is closed at once: the test only needs the start
                                ' itself before it reads Config.XML.
                                f.Close()
                                Return True
                            End Function)
                        Assert.Null(strErreur)
                        Dim tresorier As XElement = ProfilDuFichier(inst, "TRESORIER")
                        Assert.NotNull(tresorier)
                        Assert.Equal("oui", Droit(tresorier, "AUTORISATIONS/ACCES_REL"))
                        ' ACCES_SMR, True in the base, must come out as an encrypted oui in the
                        ' profile's AUTORISATIONS.
                        Assert.Equal("oui", Droit(tresorier, "AUTORISATIONS/ACCES_SMR"))
                    Finally
                        TurboDLL.General.gstrNomUtilisateurProfilEnCours = ""
                    End Try
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ProfilRestreintAUnCompte_AuDemarrage_LaSocieteDuCompteEstChoisie()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation(blnGestionDesProfils:=True)
                    ' AjouterCompte returns the new account's id, which becomes the account part
                    ' of the SOCIETE_COMPTE entry.
                    Dim intCompte As Integer = inst.AjouterCompte()
                    ' The accountant's profile, restricted to the company's account.
                    Assert.True(ConfigXMLSe.Deserialize(inst.Config, False))
                    ' RecupIndexProfils gives the position of the install's profile in
                    ' PROFILSCollection; the profile is changed in place and the whole collection
                    ' is serialised back.
                    Dim p As PROFILS = ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils(Installation.PROFIL))
                    p.RESTREINDRE_SOCIETES_COMPTES = True
                    p.LISTE_SOCIETES_COMPTES.Add(New TurboDLL.GestionFichierXML.SOCIETE_COMPTE("1", CStr(intCompte)))
                    ConfigXMLSe.Serialize(inst.Config, True)
                    Dim strErreur As String = Nothing
                    Dim strSociete As String = Nothing
                    Try
                        Dim r As Repondeur = inst.Demarrer(
                            Sub(modules) modules.Virement = True,
                            Function(f)
                                If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormDemandeMdp Then
                                    Dim frm As FormDemandeMdp = DirectCast(f, FormDemandeMdp)
                                    frm.cboUtilisateurs.EditValue = Installation.PROFIL
                                    frm.txtMDP.Text = Installation.MOT_DE_PASSE
                                    frm.btnOK.PerformClick()
                                    Return True
                                End If
                                If TypeOf f IsNot Mainform Then Return False
                                ' On the start page, the user opens the list of the companies: the account's is chosen.
                                Dim m As Mainform = DirectCast(f, Mainform)
                                ' The drop-down handler is called directly, with the combo as
                                ' sender, as opening the list would call it; the combo text is
                                ' read right after.
                                ComboSociete.ComboSociete_kcbFrame1Societes_DropDown(m.kcbFrame1Societes, EventArgs.Empty)
                                strSociete = m.kcbFrame1Societes.Text
                                m.Close()
                                Return True
                            End Function)
                        Assert.Null(strErreur)
                        ' Assert.Empty requires that neither the start nor the drop-down showed
                        ' any message box.
                        Assert.Empty(r.Messages)
                        Assert.Equal(Installation.SOCIETE, strSociete)
                    Finally
                        TurboDLL.General.gstrNomUtilisateurProfilEnCours = ""
                    End Try
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ParametrageGeneral_ReglagesDeChaqueOngletEnregistres_RelusAuDemarrageSuivant()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Dim strErreur As String = Nothing
                    Dim intOuvertures As Integer
                    Dim strRefus As String = Nothing
                    Dim strInternet As String = Nothing
                    Dim lus As New Dictionary(Of String, String)
                    ' bpeuro.ini in the program folder is where the saved general settings are
                    ' checked.
                    Dim strIni As String = Path.Combine(inst.Programme, "bpeuro.ini")
                    ' GetFullPath resolves the ".." steps, five folders up from the program folder
                    ' and then bin\Turbo_Teletransmission.exe, so the path typed in and read back
                    ' is a plain absolute path that can be compared as text.
                    Dim strTeletrans As String = Path.GetFullPath(Path.Combine(inst.Programme, "..", "..", "..", "..", "..", "bin", "Turbo_Teletransmission.exe"))
                    Dim strArchives As String = Path.Combine(inst.Racine, "Archives")
                    ' The archive folder is created before its path is typed in, so the path
                    ' points at a folder that exists.
                    Directory.CreateDirectory(strArchives)
                    Dim messages As New List(Of String)
                    ' Two starts on the same install: the first sets and saves every tab, the
                    ' second only reads them back, which shows the values were written to disk
                    ' rather than held in memory.
                    For intDemarrage As Integer = 1 To 2
                        Dim r As Repondeur = inst.Demarrer(
                            Sub(m)
                                m.Virement = True
                                m.SEPADebitDirect = True
                                m.ConvertisseurSDD = True
                                m.Releve = True
                                m.Rapprochement = True
                                m.SEPAmailRUBIS = True
                            End Sub,
                            Function(f)
                                ' At the second start, the form left unchanged: "save the changes?" (the
                                ' empty economic codes list leaves its code unselected): No.
                                If Repondeur.EstMessage(f) Then f.DialogResult = If(intDemarrage = 2, DialogResult.No, DialogResult.OK) : Return True
                                If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                                ' Only the title of the Internet configuration dialog is kept
                                ' before it is closed.
                                If TypeOf f Is Proxy.FrmParamInternet Then strInternet = f.Text : f.Close() : Return True
                                If TypeOf f Is FormParametrage Then
                                    Dim frm As FormParametrage = DirectCast(f, FormParametrage)
                                    ' intOuvertures is declared outside the loop, so it counts
                                    ' openings across both starts: 1 is the first start's edit, 2
                                    ' the second start's reading.
                                    intOuvertures += 1
                                    If intOuvertures = 1 Then
                                        ' Général, then Chemins: the teletransmission without its program is refused.
                                        frm.txtnumDureeHistorique.Text = "45"
                                        frm.chkEditionSimplifiee.Checked = True
                                        frm.radMailOutlook.Checked = True
                                        ' The Outlook test gives the run's first message.
                                        frm.btnTesteOutlook.PerformClick()
                                        ' Autres modules: the automatic direct debits' reminder delay left empty is refused.
                                        Dim strDelaiPrelAuto As String = frm.txtDelaiRappelPrelAuto.Text
                                        ' The delay's value is kept and put back after the refused
                                        ' save, so the next save can be refused only because of
                                        ' the emptied teletransmission path.
                                        frm.txtDelaiRappelPrelAuto.Text = ""
                                        frm.btnEnregistrer.PerformClick()
                                        frm.txtDelaiRappelPrelAuto.Text = strDelaiPrelAuto
                                        frm.radTeletransmission.Checked = True
                                        ' Teletransmission is chosen with an empty program path;
                                        ' the save is refused and bpeuro.ini is read at once to
                                        ' show that the refusal wrote nothing.
                                        frm.txtCheminTeletrans.Text = ""
                                        frm.btnEnregistrer.PerformClick()
                                        strRefus = File.ReadAllText(strIni)
                                        frm.txtCheminTeletrans.Text = strTeletrans
                                        frm.txtScenario.Text = "RELEVES DU MATIN"
                                        ' Relevé, SEPA, SEPAmail.
                                        frm.radRapprochement.Checked = True
                                        frm.chkArchivageReleves.Checked = True
                                        frm.beDossierDArchivage.Text = strArchives
                                        frm.CheckEditConv160.Checked = True
                                        ' SelectedIndex 1 is the value later found as "1" in
                                        ' PARAM_DIVERS of the direct debit base.
                                        frm.cbeConvSDDConflitNouveauCompte.SelectedIndex = 1
                                        frm.DateExpiration.Checked = True
                                        frm.NbJours.Text = "12"
                                        frm.btnEnregistrer.PerformClick()
                                        ' DialogResult is OK only when this last save went
                                        ' through; otherwise the test stops here rather than
                                        ' reading back values that were never saved.
                                        If frm.DialogResult <> DialogResult.OK Then Throw New Exception("Paramétrage non enregistré")
                                    Else
                                        ' Each tab's values are read into lus as text, several of
                                        ' them joined with spaces, so one string comparison below
                                        ' checks a radio button, a path and a scenario together.
                                        lus("Historique") = frm.txtnumDureeHistorique.Text
                                        lus("EditionSimplifiee") = frm.chkEditionSimplifiee.Checked.ToString()
                                        lus("Outlook") = frm.radMailOutlook.Checked.ToString()
                                        lus("Teletransmission") = frm.radTeletransmission.Checked.ToString() & " " & frm.txtCheminTeletrans.Text & " " & frm.txtScenario.Text
                                        lus("Rapprochement") = frm.radRapprochement.Checked.ToString()
                                        lus("Archivage") = frm.chkArchivageReleves.Checked.ToString() & " " & frm.beDossierDArchivage.Text
                                        lus("Conv160") = frm.CheckEditConv160.Checked.ToString()
                                        lus("ConflitNouveauCompte") = frm.cbeConvSDDConflitNouveauCompte.SelectedIndex.ToString()
                                        lus("SEPAmail") = frm.DateExpiration.Checked.ToString() & " " & frm.NbJours.Text
                                        frm.btnQuitter.PerformClick()
                                    End If
                                    Return True
                                End If
                                If TypeOf f IsNot Mainform Then Return False
                                Dim m As Mainform = DirectCast(f, Mainform)
                                m.bbiMainMenuParametragesParametrageGeneral.Links(0).PerformClick()
                                ' The Internet configuration is opened on the second start only.
                                If intDemarrage = 2 Then m.bbiMainMenuParametragesConfigurationInternet.Links(0).PerformClick()
                                m.Close()
                                Return True
                            End Function)
                        ' The messages of both starts are appended in order, so indexes 0 to 2 are
                        ' the three messages of the first start.
                        messages.AddRange(r.Messages)
                    Next
                    Assert.Null(strErreur)
                    ' The refusal wrote nothing; the Outlook stand-in answered the test of Outlook.
                    Assert.Equal("La version d'Outlook installée est compatible.", messages(0))
                    Assert.Equal("Veuillez saisir le délai de rappel.", messages(1))
                    Assert.Contains("télétransmission", messages(2))
                    ' strRefus was read right after the refused save, so the history duration of
                    ' 45 typed before it must be absent there, while the final file holds it.
                    Assert.DoesNotContain("Historique=45", strRefus)
                    Dim ini As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(strIni)
                    Assert.Equal("45", ini.LireINI("GENERAL", "Historique", ""))
                    Assert.Equal("0", ini.LireINI("GENERAL", "MailDefaut", ""))
                    Assert.Equal("RELEVES DU MATIN", ini.LireINI("Releves", "RelScenario", ""))
                    Assert.Equal("12", ini.LireINI("SEPAmail", "DateExpiration", ""))
                    ' The conflict choice is kept in the SEPA direct debit base, not in the INI
                    ' file: SelectedIndex 1 is stored as "1" under CONV_NOUVEAU_COMPTE.
                    Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_SEPA_DD.accdb"))
                        cnx.Open()
                        Using cmd As New OleDbCommand("SELECT VALEUR_PARAM FROM PARAM_DIVERS WHERE NOM_PARAM = 'CONV_NOUVEAU_COMPTE'", cnx)
                            Assert.Equal("1", CStr(cmd.ExecuteScalar()))
                        End Using
                    End Using
                    ' The next start reads every tab back.
                    Assert.Equal("45", lus("Historique"))
                    Assert.Equal("True", lus("EditionSimplifiee"))
                    Assert.Equal("True", lus("Outlook"))
                    ' The expected text is built the same way as lus("Teletransmission"): "True",
                    ' the path and the scenario, separated by single spaces.
                    Assert.Equal("True " & strTeletrans & " RELEVES DU MATIN", lus("Teletransmission"))
                    Assert.Equal("True", lus("Rapprochement"))
                    Assert.Equal("True " & strArchives, lus("Archivage"))
                    Assert.Equal("True", lus("Conv160"))
                    Assert.Equal("1", lus("ConflitNouveauCompte"))
                    Assert.Equal("True 12", lus("SEPAmail"))
                    ' Paramétrage > Configuration Internet: 007's dialog.
                    Assert.NotNull(strInternet)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ChangementDeNumeroDeSerie_SansLeMotDePasseDeDeverrouillage_EstRefuse()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' These count the visits to the serial form and to the unlock password form.
                    ' The first visit to each returns False and the form is met again, which the
                    ' final count of 2 for intNumSerie confirms.
                    Dim intNumSerie, intMdpBanque As Integer
                    Dim strActuel As String = Nothing
                    Dim strErreur As String = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(m) m.Virement = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormNumSerie Then
                                ' A new serial: the change is locked behind the bank's unlock password,
                                ' which the user doesn't have. The serial form stays; then Annuler.
                                Dim frm As FormNumSerie = DirectCast(f, FormNumSerie)
                                intNumSerie += 1
                                If intNumSerie = 1 Then
                                    strActuel = frm.txtNumSerie.Text
                                    ' A new serial is typed in; OK then asks for the unlock
                                    ' password.
                                    frm.txtNumSerie.Text = "CD-34-UVW-7"
                                    frm.btnOK.PerformClick()
                                    Return False
                                End If
                                frm.btnAnnuler.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormDemandeMdpGenerique Then
                                Dim frm As FormDemandeMdpGenerique = DirectCast(f, FormDemandeMdpGenerique)
                                intMdpBanque += 1
                                If intMdpBanque = 1 Then
                                    ' A wrong unlock password: the message saying it is incorrect
                                    ' is answered OK by the message branch, and the second visit
                                    ' quits the password form.
                                    frm.txtMDP.Text = "Deverrouillage"
                                    frm.btnOK.PerformClick()
                                    Return False
                                End If
                                frm.btnQuitter.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            ' The menu item has to be enabled for the change to be offered at all.
                            Assert.True(m.bbiMainMenuAideChangementNumSerie.Enabled)
                            m.bbiMainMenuAideChangementNumSerie.Links(0).PerformClick()
                            m.Close()
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal("SERIE-ESSAI-010", strActuel)
                    ' Fenetres lists the windows in the order they opened; without FormChargement
                    ' it must be exactly the main window, the serial form, the password form and
                    ' one message box.
                    Assert.Equal({"Mainform", "FormNumSerie", "FormDemandeMdpGenerique", "MessageBoxForm"}, r.Fenetres.Where(Function(n) n <> "FormChargement").ToArray())
                    Assert.Contains("mot de passe est incorrect", r.Messages(0))
                    Assert.Equal(2, intNumSerie)
                    ' The serial number of the configuration is the one it was.
                    Assert.True(ConfigXMLSe.Deserialize(inst.Config, False))
                    ' NUM_SERIE, read back from the file after the run, still holds the serial
                    ' shown at first.
                    Assert.Equal("SERIE-ESSAI-010", ConfigXMLSe.NUM_SERIE)
                    Dim ini As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(Path.Combine(inst.Programme, "bpeuro.ini"))
                    ' CHGT_NUMERO_SERIE in bpeuro.ini must not be "True" after the refused change.
                    Assert.NotEqual("True", ini.LireINI("GENERAL", "CHGT_NUMERO_SERIE", ""))
                End Using
            End Sub)
    End Sub

    ''' <summary>A dictionary of the language administration (.dico): its texts and their translations, its language.</summary>
    Private Shared Sub EcrireDictionnaire(ByVal strFichier As String, ByVal ParamArray textes As String())
        ' Builds the dictionary as a DataSet named DICTIONNAIRE, with a DICO table of texts and an
        ' INFODICO table with one row for the language. Arguments come in pairs, the French text
        ' then its translation; an odd count makes textes(i + 1) run past the end and throw
        ' IndexOutOfRangeException.
        Dim ds As New DataSet("DICTIONNAIRE")
        Dim dico As DataTable = ds.Tables.Add("DICO")
        dico.Columns.Add("TEXT_FR", GetType(String))
        dico.Columns.Add("TEXT_TRADUIT", GetType(String))
        dico.Columns.Add("NUM_TEXT", GetType(Integer))
        For i As Integer = 0 To textes.Length - 1 Step 2
            ' NUM_TEXT is the row count before the add plus one, so rows are numbered from 1:
            ' ("Fichier", "File", "Enregistrer", "Save") gives rows 1 and 2.
            dico.Rows.Add(textes(i), textes(i + 1), dico.Rows.Count + 1)
        Next
        Dim info As DataTable = ds.Tables.Add("INFODICO")
        info.Columns.Add("LANGUE", GetType(String))
        info.Columns.Add("CODE_ISO", GetType(String))
        info.Rows.Add("English", "ENG")
        ' WriteSchema writes the schema inline, so ReadXml restores the tables with their column
        ' types.
        ds.WriteXml(strFichier, XmlWriteMode.WriteSchema)
    End Sub

    <Fact>
    Public Sub AdministrationDesLangues_VerifierLeDictionnaire_AjouteLesTextesManquants_PuisLeProgrammeSArrete()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Dim strDico As String = Path.Combine(inst.Racine, "Dico_ENG.dico")
                    EcrireDictionnaire(strDico, "Fichier", "File", "Enregistrer", "Save")
                    ' The file's text before any check, compared with its text after the first,
                    ' refused check.
                    Dim strDicoAvant As String = File.ReadAllText(strDico)
                    ' The projects whose texts the dictionary must hold; the third is missing at first.
                    Dim projets As String() = {"SEv2", "TurboDLL", "BPEtew"}.Select(Function(p) Path.Combine(inst.Racine, p)).ToArray()
                    Directory.CreateDirectory(projets(0))
                    Directory.CreateDirectory(projets(1))
                    ' SEv2 holds a Traduire call on a text the dictionary lacks, while TurboDLL's
                    ' text Enregistrer is already in it, so only the former should be added.
                    File.WriteAllText(Path.Combine(projets(0), "Module1.vb"), "Module Module1" & vbCrLf & "    Dim s As String = Traduire(""Texte à traduire"")" & vbCrLf & "End Module" & vbCrLf)
                    File.WriteAllText(Path.Combine(projets(1), "General.vb"), "Module General" & vbCrLf & "    Dim s As String = Traduire(""Enregistrer"")" & vbCrLf & "End Module" & vbCrLf)
                    Dim strErreur As String = Nothing
                    Dim accueil As New List(Of String)
                    Dim resumes As New List(Of String)
                    Dim phases As New List(Of String)
                    Dim messages As New List(Of String)
                    Dim strDicoApresRefus As String = Nothing
                    ' Both starts pass the /ADMINLANGUES argument to Demarrer; the project folder
                    ' missing at the first start is created before the second.
                    For intDemarrage As Integer = 1 To 2
                        ' blnVerifie is declared inside the loop, so Verifier is clicked once at
                        ' each start.
                        Dim blnVerifie As Boolean = False
                        If intDemarrage = 2 Then Directory.CreateDirectory(projets(2))
                        Dim r As Repondeur = inst.Demarrer(
                            Sub(m) m.Virement = True,
                            Function(f)
                                If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormAccueilAdministrationDesLangues Then
                                    ' At first the dictionary and the projects are typed; at the next start they are there.
                                    Dim frm As FormAccueilAdministrationDesLangues = DirectCast(f, FormAccueilAdministrationDesLangues)
                                    If intDemarrage = 1 Then
                                        frm.txtFichierDico.Text = strDico
                                        frm.txtRepProjetSEv2.Text = projets(0)
                                        frm.txtRepProjetTurboDLL.Text = projets(1)
                                        frm.txtRepProjetBPEtew.Text = projets(2)
                                    End If
                                    ' Path, language, ISO code, entry count and the BPEtew folder
                                    ' are joined into one string and compared whole.
                                    accueil.Add(frm.txtFichierDico.Text & " " & frm.lblLangueDico.Text & " " & frm.lblCodeIsoDico.Text & " " & frm.lblNBEntreesDico.Text & " " & frm.txtRepProjetBPEtew.Text)
                                    frm.btnSuivant.PerformClick()
                                    Return True
                                End If
                                If TypeOf f Is FormVerifierDico Then
                                    Dim frm As FormVerifierDico = DirectCast(f, FormVerifierDico)
                                    If Not blnVerifie Then
                                        blnVerifie = True
                                        ' Verifier starts the check on bgwAdminLangues. Returning
                                        ' False lets the form come back; each later visit returns
                                        ' False while the worker is busy, so the summary is read
                                        ' only once the check has finished.
                                        frm.btnVerifier.PerformClick()
                                        Return False
                                    End If
                                    If frm.bgwAdminLangues.IsBusy Then Return False
                                    resumes.Add(frm.lblResumeTraitement.Text)
                                    If intDemarrage = 1 Then
                                        ' At the first start the check was refused on the missing
                                        ' project; the file's text is kept to show it is
                                        ' unchanged.
                                        strDicoApresRefus = File.ReadAllText(strDico)
                                    Else
                                        ' At the second start, the second column of each progress
                                        ' line gives the state of one phase.
                                        For Each l As ListViewItem In frm.ListViewAvancement.Items
                                            phases.Add(l.SubItems(1).Text)
                                        Next
                                    End If
                                    frm.btnTermine.PerformClick()
                                    Return True
                                End If
                                Return False
                            End Function, "/ADMINLANGUES")
                        messages.AddRange(r.Messages)
                        ' The program ends after the language administration: no main window.
                        Assert.DoesNotContain("Mainform", r.Fenetres)
                    Next
                    Assert.Null(strErreur)
                    ' The administration opens on the dictionary (its language, code and texts), and
                    ' the next start finds it and the projects again.
                    Assert.Equal(strDico & " English ENG 2 " & projets(2), accueil(0))
                    ' The second start's welcome line equals the first, so the dictionary path and
                    ' the project folders were kept between the two starts.
                    Assert.Equal(accueil(0), accueil(1))
                    ' A missing project is refused and the dictionary is left as it was.
                    Assert.Contains(projets(2), messages(0))
                    Assert.Equal(strDicoAvant, strDicoApresRefus)
                    ' The check reports the texts that the dictionary lacked, added to be translated.
                    Assert.Equal(7, phases.Count)
                    Assert.All(phases, Sub(p) Assert.Equal("Traité", p))
                    Dim ds As New DataSet
                    ds.ReadXml(strDico)
                    ' ToDictionary throws on a duplicate TEXT_FR, so reading the file this way
                    ' also requires that no text already present was added a second time.
                    Dim textes As Dictionary(Of String, String) = ds.Tables("DICO").Rows.Cast(Of DataRow)().ToDictionary(Function(l) CStr(l("TEXT_FR")), Function(l) CStr(l("TEXT_TRADUIT")))
                    Assert.Equal("File", textes("Fichier"))
                    ' The added text is kept with an empty translation.
                    Assert.Equal("", textes("Texte à traduire"))
                    ' The count in the summary is the number of rows minus the two written by
                    ' EcrireDictionnaire: if only the text from Module1.vb was added, the file has
                    ' 3 rows and the expected summary starts with "1 textes".
                    Assert.Equal((textes.Count - 2) & " textes ont été ajoutés au dictionnaires. Penser à les traduire.", resumes(1))
                    ' The forms that the check made go with the program.
                    For Each frm As Form In Langues.objDonneesAAfficherAdminLangue.lstCollectionFormsProjet
                        frm.Dispose()
                    Next
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub AdministrationDesLangues_DictionnaireIlliblePourLaVerification_LeResumeDitLEchec()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Dim strDico As String = Path.Combine(inst.Racine, "Dico_ENG.dico")
                    ' One text is enough, because the check is meant to fail on reading the file.
                    EcrireDictionnaire(strDico, "Fichier", "File")
                    Dim projets As String() = {"SEv2", "TurboDLL", "BPEtew"}.Select(Function(p) Path.Combine(inst.Racine, p)).ToArray()
                    ' All three project folders exist, so the run cannot be stopped by a missing
                    ' project and reaches the reading of the dictionary.
                    For Each strProjet As String In projets
                        Directory.CreateDirectory(strProjet)
                    Next
                    Dim strErreur As String = Nothing
                    Dim strResume As String = Nothing
                    Dim blnVerifie As Boolean = False
                    inst.Demarrer(
                        Sub(m) m.Virement = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormAccueilAdministrationDesLangues Then
                                Dim frm As FormAccueilAdministrationDesLangues = DirectCast(f, FormAccueilAdministrationDesLangues)
                                frm.txtFichierDico.Text = strDico
                                frm.txtRepProjetSEv2.Text = projets(0)
                                frm.txtRepProjetTurboDLL.Text = projets(1)
                                frm.txtRepProjetBPEtew.Text = projets(2)
                                frm.btnSuivant.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormVerifierDico Then
                                Dim frm As FormVerifierDico = DirectCast(f, FormVerifierDico)
                                If Not blnVerifie Then
                                    ' The dictionary, damaged since it was opened, can't be read by the check.
                                    blnVerifie = True
                                    ' The welcome form has already read the dictionary; the file
                                    ' is overwritten with text that is not XML just before
                                    ' Verifier, so only the check meets the damaged file.
                                    File.WriteAllText(strDico, "illisible")
                                    frm.btnVerifier.PerformClick()
                                    Return False
                                End If
                                ' Same polling as in the previous test: the summary is read once
                                ' the worker has finished.
                                If frm.bgwAdminLangues.IsBusy Then Return False
                                strResume = frm.lblResumeTraitement.Text
                                frm.btnTermine.PerformClick()
                                Return True
                            End If
                            Return False
                        End Function, "/ADMINLANGUES")
                    Assert.Null(strErreur)
                    ' The summary tells that the check failed, not that the dictionary holds every text.
                    Assert.StartsWith("La vérification du dictionnaire a échoué : ", strResume)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ProfilSansGestionDesClients_DestinatairesSEPAmail_NiNouveauNiModifierNiSupprimer()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation(blnGestionDesProfils:=True)
                    inst.AjouterCompte("SMR")
                    ' A SEPAmail recipient of the company.
                    Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_SMR.accdb"))
                        cnx.Open()
                        Using cmd As OleDbCommand = cnx.CreateCommand()
                            ' The four rows are linked by literal ids: the domiciliation uses
                            ' ID_DEST 1 and ID_BANQUE 1, and the company link uses SOC_CODE 1 and
                            ' ID_DEST 1, which match only if the newly inserted bank and recipient
                            ' receive 1 as their ids. Each insert must affect exactly one row.
                            For Each strRequete As String In {"INSERT INTO BANQUE (BQE_NOM, BQE_BIC, BQE_CODEPAYS) VALUES ('LA BANQUE POSTALE', 'PSSTFRPPXXX', 'FR')",
                                                              "INSERT INTO DESTINATAIRE (DEST_CODE, DEST_RS, DEST_AD1, DEST_CODEPAYS) VALUES ('DURAND', 'DURAND SARL', '3 RUE DU PORT', 'FR')",
                                                              "INSERT INTO DOMICILIATION_DESTINATAIRE (ID_DEST, DOD_IBAN, DOD_QXBAN, ID_BANQUE, DOD_AGENCE) VALUES (1, 'FR1420041010050500013M02606', 'QX09PSSTFRPP000123', 1, 'LYON')",
                                                              "INSERT INTO SOCIETE_DESTINATAIRE (SOC_CODE, ID_DEST) VALUES (1, 1)"}
                                cmd.CommandText = strRequete
                                Assert.Equal(1, cmd.ExecuteNonQuery())
                            Next
                        End Using
                    End Using
                    ' The accountant's profile: SEPAmail, not administrator, the management of the clients barred.
                    Assert.True(ConfigXMLSe.Deserialize(inst.Config, False))
                    ' The install's own profile is changed in place; each value is the encrypted
                    ' text of "oui" or "non", as for every right.
                    Dim p As PROFILS = ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils(Installation.PROFIL))
                    p.DROITS_ADMINISTRATEUR = TurboDLL.General.Crypter("non")
                    p.INTERDIRE_GESTION_CLIENT = TurboDLL.General.Crypter("oui")
                    ' AUTORISATIONSCollection(0) is the profile's first authorisations entry,
                    ' which holds the module rights.
                    p.AUTORISATIONSCollection(0).ACCES_SMR = TurboDLL.General.Crypter("oui")
                    ConfigXMLSe.Serialize(inst.Config, True)
                    Dim strErreur As String = Nothing
                    Dim strEtats As String = Nothing
                    Try
                        inst.Demarrer(
                            Sub(modules) modules.SEPAmailRUBIS = True,
                            Function(f)
                                If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormDemandeMdp Then
                                    Dim frm As FormDemandeMdp = DirectCast(f, FormDemandeMdp)
                                    frm.cboUtilisateurs.EditValue = Installation.PROFIL
                                    frm.txtMDP.Text = Installation.MOT_DE_PASSE
                                    frm.btnOK.PerformClick()
                                    Return True
                                End If
                                If TypeOf f IsNot Mainform Then Return False
                                ' The user opens the SEPAmail recipients: New, Modify and Delete greyed, the request and the print left.
                                Dim m As Mainform = DirectCast(f, Mainform)
                                Try
                                    ' Activating the SMR group and selecting the recipients link
                                    ' does what the user's click does; the toolbar states are read
                                    ' right after.
                                    m.nbcModulesFrame1.ActiveGroup = m.nbgSMR
                                    m.nbcModulesFrame1.SelectedLink = m.nbi_SmrDestinataires.Links(0)
                                    ' The five Enabled flags are joined in the listed order: New,
                                    ' Modify, Delete, New payment request, Print.
                                    strEtats = String.Join(" ", New DevExpress.XtraBars.BarItem() {Toolbar1.bbiBarreDOutilSMRBeneficiairesNouveau, Toolbar1.bbiBarreDOutilSMRBeneficiairesModifier,
                                        Toolbar1.bsiBarreDOutilSMRBeneficiairesSupprimer, Toolbar1.bbiBarreDOutilSMRNouvelleDemandeReglement, Toolbar1.bsiBarreDOutilSMRBeneficiairesImprimer}.Select(Function(b) b.Enabled))
                                Finally
                                    ' Closing in Finally ends the start even when reading the
                                    ' toolbar throws.
                                    m.Close()
                                End Try
                                Return True
                            End Function)
                        Assert.Null(strErreur)
                        ' The first three flags, New, Modify and Delete, must be False; the last
                        ' two, the request and the print, must be True.
                        Assert.Equal("False False False True True", strEtats)
                    Finally
                        TurboDLL.General.gstrNomUtilisateurProfilEnCours = ""
                    End Try
                End Using
            End Sub)
    End Sub

End Class

''' <summary>
''' The SEPAmail payment requests (RUBIS): recipients, payment requests, the request file, the
''' SEPAmail returns and the nodes' print previews, each reached from the main window.
''' </summary>
Public Class SEPAmailTests

    ''' <summary>
    ''' The recipient's IBAN. It is typed into the recipient form's boxes, with its key changed for
    ''' the refused save. The request fixture and the expected database rows reuse it.
    ''' </summary>
    Private Const IBAN_DURAND As String = "FR1420041010050500013M02606"
    ''' <summary>The SEPAmail address of the recipient (QXBAN): "QX", its key, the BIC of its bank, its number there.</summary>
    Private Const QXBAN_DURAND As String = "QX09PSSTFRPP000123"

    ''' <summary>The company's account open to the SEPAmail requests.</summary>
    Private Shared Sub CompteSEPAmail(ByVal inst As Installation)
        ' Opens the company's account to the SEPAmail module. Every test calls this first, before
        ' it inserts a recipient or a request.
        inst.AjouterCompte("SMR")
    End Sub

    ''' <summary>The recipient DURAND of the company, its account and bank, as the recipient form writes them.</summary>
    Private Shared Sub DestinataireDurand(ByVal inst As Installation)
        ' The inserts hard-code ID_DEST 1 and ID_BANQUE 1. They rely on the fresh base giving the
        ' first bank and the first recipient the id 1. Executer fails the test if any of the four
        ' statements writes other than one row.
        Executer(inst, "SE_SMR",
            "INSERT INTO BANQUE (BQE_NOM, BQE_BIC, BQE_CODEPAYS) VALUES ('LA BANQUE POSTALE', 'PSSTFRPPXXX', 'FR')",
            "INSERT INTO DESTINATAIRE (DEST_CODE, DEST_RS, DEST_AD1, DEST_CODEPAYS, DEST_MAIL) VALUES ('DURAND', 'DURAND SARL', '3 RUE DU PORT', 'FR', 'compta@durand.fr')",
            "INSERT INTO DOMICILIATION_DESTINATAIRE (ID_DEST, DOD_IBAN, DOD_QXBAN, ID_BANQUE, DOD_AGENCE) VALUES (1, '" & IBAN_DURAND & "', '" & QXBAN_DURAND & "', 1, 'LYON')",
            "INSERT INTO SOCIETE_DESTINATAIRE (SOC_CODE, ID_DEST) VALUES (1, 1)")
    End Sub

    ''' <summary>
    ''' Each call opens a new connection to the Access base named by strBase in the installation's
    ''' data folder. The caller owns the open connection and must dispose of it.
    ''' </summary>
    Private Shared Function Connexion(ByVal inst As Installation, ByVal strBase As String) As OleDbConnection
        ' strBase carries no extension. For example, "SE_SMR" opens SE_SMR.accdb in inst.Donnees.
        Dim cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, strBase & ".accdb"))
        cnx.Open()
        Return cnx
    End Function

    ''' <summary>
    ''' Runs each statement in turn on one connection and one command. Nothing is wrapped in a
    ''' transaction, so statements before a failing one stay written.
    ''' </summary>
    Private Shared Sub Executer(ByVal inst As Installation, ByVal strBase As String, ParamArray strRequetes As String())
        Using cnx As OleDbConnection = Connexion(inst, strBase)
            Using cmd As OleDbCommand = cnx.CreateCommand()
                For Each strRequete As String In strRequetes
                    cmd.CommandText = strRequete
                    ' Each statement must affect exactly one row. An UPDATE without WHERE
                    ' therefore also proves the table holds a single row. An insert that fails or
                    ' matches nothing stops the test here.
                    Assert.Equal(1, cmd.ExecuteNonQuery())
                Next
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Fills a new table from the query and closes the connection before returning. The caller can
    ''' keep reading the rows after the base is released.
    ''' </summary>
    Private Shared Function Lignes(ByVal inst As Installation, ByVal strBase As String, ByVal strRequete As String) As DataTable
        Dim dt As New DataTable
        Using cnx As OleDbConnection = Connexion(inst, strBase)
            Using da As New OleDbDataAdapter(strRequete, cnx)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    ''' <summary>The boxes of an IBAN, in their order: country, key, then groups of four.</summary>
    Private Shared Sub SaisirIban(ByVal cases As Control(), ByVal strIban As String)
        ' i counts the boxes, so only the first two boxes take two characters and every later box
        ' takes four.
        Dim i As Integer = 0
        For Each c As Control In cases
            ' With a 27-character IBAN the widths are 2, 2 and six times 4, which is 28 in all.
            ' The eighth box therefore gets the last 3 characters.
            Dim intLongueur As Integer = If(i < 2, 2, 4)
            ' Once the string is used up, each remaining box is emptied. A box never keeps text
            ' from an earlier entry.
            c.Text = If(strIban.Length > 0, strIban.Substring(0, Math.Min(intLongueur, strIban.Length)), "")
            ' Math.Min keeps Substring in range when fewer characters remain than the box width.
            ' The remainder then becomes empty.
            strIban = strIban.Substring(Math.Min(intLongueur, strIban.Length))
            i += 1
        Next
    End Sub

    ''' <summary>A message box: Yes to a deletion, No to the other questions (and the notices close).</summary>
    Private Shared Function RepondreMessage(ByVal f As Form) As Boolean
        ' The choice rests only on whether the message text contains "supprimer". Any other
        ' question gets No, and a notice just closes with that result.
        f.DialogResult = If(Repondeur.TexteMessage(f).Contains("supprimer"), DialogResult.Yes, DialogResult.No)
        ' Always True: each message box counts as answered.
        Return True
    End Function

    ''' <summary>
    ''' Covers the whole life of a recipient from the main window. An invalid IBAN is refused with
    ''' no row written. The corrected one creates the recipient, its account and its company link.
    ''' It is then renamed and deleted.
    ''' </summary>
    <Fact>
    Public Sub Destinataires_IbanFauxRefuse_PuisNouveauAvecAdresseSEPAmail_ModifieSupprime()
        ' The test body runs on the interface thread, as the forms and grids of the suite require.
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' The account must exist before Demarrer, which starts the program on this
                    ' installation's data.
                    CompteSEPAmail(inst)
                    Dim strErreur As String = Nothing
                    Dim intFormulaires As Integer = 0
                    ' Initialised to -1 so the assertion tells "never reached" from "zero rows".
                    Dim intApresRefus As Integer = -1
                    Dim dtCree As DataTable = Nothing, dtModifie As DataTable = Nothing
                    Dim intLignesApresSuppression As Integer = -1
                    ' The first argument switches on the SEPAmail module. The function is called
                    ' for each form shown and answers it. The Repondeur returned keeps the texts
                    ' of the message boxes shown.
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPAmailRUBIS = True,
                        Function(f)
                            ' Message boxes come first, so a confirmation shown from inside
                            ' another form is answered before the type tests below.
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            ' Any exception window is recorded and closed. The final Assert.Null
                            ' fails the test with its text.
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormDestinataireSMR Then
                                Dim frm As FormDestinataireSMR = DirectCast(f, FormDestinataireSMR)
                                ' The eight IBAN boxes in order, as SaisirIban expects them.
                                Dim cases As Control() = {frm.txtIban1, frm.txtIban2, frm.txtIban3, frm.txtIban4, frm.txtIban5, frm.txtIban6, frm.txtIban7, frm.txtIban8}
                                ' The form opens twice: first from the New button, then from the
                                ' Modify button.
                                intFormulaires += 1
                                If intFormulaires = 1 Then
                                    ' The BIC names the account; the SEPAmail address after the "QX" the form gives.
                                    frm.cbosCodeDest.Text = "DURAND"
                                    frm.txtRaisonSociale.Text = "DURAND SARL"
                                    frm.txtAdresse1.Text = "3 RUE DU PORT"
                                    frm.cboCodePays.SelectedValue = "FR"
                                    frm.txtCodeBic.Text = "PSSTFRPPXXX"
                                    frm.cbosCompte.Text = "LYON"
                                    ' Cuts the SEPAmail address by position. Characters 2 and 3
                                    ' give the key "09". The next eight give "PSSTFRPP". The rest
                                    ' gives "000123".
                                    frm.txtQXBANCle.Text = QXBAN_DURAND.Substring(2, 2)
                                    frm.txtQXBANBIC.Text = QXBAN_DURAND.Substring(4, 8)
                                    frm.txtQXBANIdentifiantInterneBIC.Text = QXBAN_DURAND.Substring(12)
                                    ' A wrong key (15 for 14): refused, nothing written.
                                    SaisirIban(cases, "FR15" & IBAN_DURAND.Substring(4))
                                    frm.btnEnregistrer.PerformClick()
                                    ' Counted right after the refused click, while the form is
                                    ' still open, to prove that nothing was written.
                                    intApresRefus = Lignes(inst, "SE_SMR", "SELECT * FROM DESTINATAIRE").Rows.Count
                                    ' The correct IBAN replaces the wrong one. The shared click
                                    ' below then saves it.
                                    SaisirIban(cases, IBAN_DURAND)
                                Else
                                    ' The second opening is the modification: only the company
                                    ' name changes.
                                    frm.txtRaisonSociale.Text = "DURAND ET FILS"
                                End If
                                ' For the first form this is the second save, now with a valid
                                ' IBAN. For the second form it saves the new name.
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            ' Forms other than the ones handled above are answered False, as the
                            ' callback leaves them alone.
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user opens the recipients, clicks New, then modifies and deletes the one made.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' The SEPAmail group must be active before one of its nodes is
                                ' selected.
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSMR
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SmrDestinataires.Links(0)
                                ' Clicking New opens the recipient form. The callback above
                                ' handles it before PerformClick returns.
                                Toolbar1.bbiBarreDOutilSMRBeneficiairesNouveau.Links(0).PerformClick()
                                ' The four tables are joined on their ids. A single row proves
                                ' that the recipient, its account, its bank and its company link
                                ' were all written and belong together.
                                dtCree = Lignes(inst, "SE_SMR", "SELECT DEST_CODE, DEST_RS, DEST_AD1, DEST_CODEPAYS, DOD_AGENCE, DOD_IBAN, DOD_QXBAN, BQE_BIC, SOC_CODE " &
                                    "FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE, BANQUE, SOCIETE_DESTINATAIRE WHERE DOMICILIATION_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST " &
                                    "AND BANQUE.ID_BANQUE = DOMICILIATION_DESTINATAIRE.ID_BANQUE AND SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST")
                                ' The search of the saved form lists the recipients of a group only: the node clicked again lists them all.
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SmrEnAttente.Links(0)
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SmrDestinataires.Links(0)
                                ' The only recipient is on row 0. Modify and delete act on the
                                ' focused row.
                                DataGrid1.gvFrame2SMRDestinataires.FocusedRowHandle = 0
                                ' Opens the second form, which renames the recipient.
                                Toolbar1.bbiBarreDOutilSMRBeneficiairesModifier.Links(0).PerformClick()
                                dtModifie = Lignes(inst, "SE_SMR", "SELECT DEST_CODE, DEST_RS FROM DESTINATAIRE")
                                ' The confirmation contains "supprimer", so RepondreMessage
                                ' answers Yes and the deletion goes ahead.
                                Toolbar1.bciBarreDOutilSMRBeneficiairesSupprimerBeneficiaire.Links(0).PerformClick()
                                ' Read from the grid right after the deletion, to check the screen
                                ' as well as the base.
                                intLignesApresSuppression = DataGrid1.gvFrame2SMRDestinataires.RowCount
                            Finally
                                ' The main window closes even when a step throws, so the program
                                ' ends and the assertions run.
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal(2, intFormulaires)
                    ' The refusal message proves the wrong key was caught by validation, not by a
                    ' database error.
                    Assert.Contains("L'IBAN saisi n'est pas valide : vérifiez sa clé et sa longueur.", r.Messages)
                    Assert.Equal(0, intApresRefus)
                    ' The values come back in the order of the SELECT. SOC_CODE reads "1", the
                    ' company the recipient is linked to.
                    Assert.Equal({"DURAND", "DURAND SARL", "3 RUE DU PORT", "FR", "LYON", IBAN_DURAND, QXBAN_DURAND, "PSSTFRPPXXX", "1"},
                                 dtCree.Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(o) o.ToString()).ToArray())
                    Assert.Equal("DURAND ET FILS", CStr(dtModifie.Rows.Cast(Of DataRow).Single()("DEST_RS")))
                    Assert.Contains("Voulez-vous supprimer ce destinataire ?", r.Messages)
                    Assert.Equal(0, intLignesApresSuppression)
                    ' Both the recipient and its account row are gone, so the deletion cascades to
                    ' DOMICILIATION_DESTINATAIRE.
                    Assert.Equal(0, Lignes(inst, "SE_SMR", "SELECT * FROM DESTINATAIRE").Rows.Count)
                    Assert.Equal(0, Lignes(inst, "SE_SMR", "SELECT * FROM DOMICILIATION_DESTINATAIRE").Rows.Count)
                End Using
            End Sub)
    End Sub

    ''' <summary>The company's folder of invoices, holding the one the requests attach.</summary>
    Private Shared Function DossierPiecesJointes(ByVal inst As Installation) As String
        ' The folder sits under the installation root. The test types its path into the request
        ' form's file browser.
        Dim strPJ As String = Path.Combine(inst.Racine, "PJ")
        Directory.CreateDirectory(strPJ)
        ' A small text file with a PDF header and end marker, enough to be listed and attached by
        ' name.
        File.WriteAllText(Path.Combine(strPJ, "facture 17.pdf"), "%PDF-1.4" & vbLf & "1 0 obj << >> endobj" & vbLf & "%%EOF" & vbLf)
        Return strPJ
    End Function

    ''' <summary>
    ''' Covers three requests. One is made from the toolbar with an attachment, and it is first
    ''' refused for lack of a reference. It is then modified. A second is made from the recipients
    ''' grid's menu, and the first is deleted from the waiting grid's menu.
    ''' </summary>
    <Fact>
    Public Sub DemandesEnAttente_NouvelleAvecPieceJointe_ReferenceVideRefusee_Modifiee_NouvelleEtSupprimeeParLeMenuDeLaGrille()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteSEPAmail(inst)
                    DestinataireDurand(inst)
                    Dim strPJ As String = DossierPiecesJointes(inst)
                    Dim strErreur As String = Nothing
                    Dim intFormulaires As Integer = 0
                    Dim intApresRefus As Integer = -1
                    Dim strDestinataireMenu As String = Nothing
                    Dim dtCree As DataTable = Nothing, dtPJ As DataTable = Nothing
                    Dim objModifie As Object = Nothing
                    ' Filled through ByRef by DemandesEnAttente. They have no initial value
                    ' because the assertions only read them after the run.
                    Dim intGrille, intGrilleApresSuppression As Integer
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPAmailRUBIS = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            ' Every form that is not the request form ends here. The main window
                            ' runs the toolbar and menu steps in DemandesEnAttente, which returns
                            ' True. Any other form gets False through AndAlso.
                            If TypeOf f IsNot FormDemandeDeReglement Then Return TypeOf f Is Mainform AndAlso DemandesEnAttente(inst, DirectCast(f, Mainform), dtCree, dtPJ, objModifie, intGrille, intGrilleApresSuppression)
                            Dim frm As FormDemandeDeReglement = DirectCast(f, FormDemandeDeReglement)
                            ' Opening order: one is the toolbar's New, two is Modify, three is New
                            ' from the recipients grid's menu.
                            intFormulaires += 1
                            If intFormulaires = 1 Then
                                ' The recipient chosen fills its account and bank; the invoice attached from its folder.
                                frm.cbosCodeDest.SelectedValue = 1
                                ' Typed with a decimal comma, as the user would. The base keeps
                                ' 1250,5, as asserted below.
                                frm.txtMontant.getTextbox().Text = "1250,50"
                                frm.txtMotif1.Text = "FACTURE 17"
                                frm.XtraTabControl1.SelectedTabPage = frm.XTPPJ
                                frm.TextEditCurrentPath.Text = strPJ
                                ' Refresh lists the folder's files. Selecting the first and only
                                ' one, then Selectionner, attaches the invoice.
                                frm.sbRefresh.PerformClick()
                                frm.lvBrowse.Items(0).Selected = True
                                frm.sbSelectionner.PerformClick()
                                ' Without its reference: refused, nothing written.
                                frm.btnEnregistrer.PerformClick()
                                ' Counted before the reference is typed, to prove the refused save
                                ' wrote no request.
                                intApresRefus = Lignes(inst, "SE_SMR", "SELECT * FROM DEMANDE_REGLEMENT").Rows.Count
                                frm.txtReferencePaiement.Text = "FACT 17"
                                frm.btnEnregistrer.PerformClick()
                            ElseIf intFormulaires = 2 Then
                                frm.txtMontant.getTextbox().Text = "980"
                                ' The second opening changes only the amount, saved with the
                                ' modification button.
                                frm.btnEnregistrerModif.PerformClick()
                            Else
                                ' From the recipient's line: the form opens on that recipient.
                                strDestinataireMenu = frm.cbosCodeDest.Text
                                frm.txtMontant.getTextbox().Text = "75"
                                frm.txtReferencePaiement.Text = "FACT 18"
                                frm.btnEnregistrer.PerformClick()
                            End If
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal(3, intFormulaires)
                    Assert.Contains("Veuillez saisir la référence.", r.Messages)
                    Assert.Equal(0, intApresRefus)
                    ' The attachment id "1" in the last column is the ID of the attachment row in
                    ' dtPJ. The request and the attachment base stay linked by it.
                    Assert.Equal({"1", "DURAND", "DURAND SARL", IBAN_DURAND, QXBAN_DURAND, "PSSTFRPPXXX", "1250,5", "EUR", "FACT 17", "FACTURE 17", "1"},
                                 dtCree.Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(o) Convert.ToString(o)).ToArray())
                    Assert.Equal({"1", "facture 17.pdf"}, dtPJ.Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(o) Convert.ToString(o)).ToArray())
                    Assert.Equal(980.0, CDbl(objModifie))
                    Assert.Equal("DURAND", strDestinataireMenu)
                    ' Two requests are waiting before the deletion: the modified one and the one
                    ' from the menu.
                    Assert.Equal(2, intGrille)
                    ' The count in brackets is the number of selected requests. The text contains
                    ' "supprimer", so it is answered Yes.
                    Assert.Contains("Voulez-vous supprimer les demandes de règlement sélectionnées (1) ?", r.Messages)
                    Assert.Equal(1, intGrilleApresSuppression)
                    ' The first request and its attachment gone; the one made from the menu stays.
                    Assert.Equal({"75", "FACT 18"}, Lignes(inst, "SE_SMR", "SELECT DRE_MONTANT, DRE_REF_ID FROM DEMANDE_REGLEMENT").Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(o) Convert.ToString(o)).ToArray())
                    ' Deleting the request also removed its attachment from the attachment base.
                    Assert.Equal(0, Lignes(inst, "SE_PJ_SMR", "SELECT * FROM SMR").Rows.Count)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The attachments' base full (0,5 Go): the first attachment goes into a new base, copied from
    ''' the blank one of the program's BASES folder, and the next one into that new base too.
    ''' </summary>
    <Fact>
    Public Sub PiecesJointes_PremiereBasePleine_LaNouvelleBaseRecoitLesSuivantes()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' The blank base is placed where the summary says the program copies a new
                    ' base from. It is removed in the Finally below.
                    Dim strBases As String = Path.Combine(inst.Programme, "BASES")
                    Directory.CreateDirectory(strBases)
                    ' Copied before the data base is enlarged, so the blank copy keeps the
                    ' original small size.
                    File.Copy(Path.Combine(inst.Donnees, "SE_PJ_SMR.accdb"), Path.Combine(strBases, "SE_PJ_SMR.accdb"), True)
                    Using fs As New FileStream(Path.Combine(inst.Donnees, "SE_PJ_SMR.accdb"), FileMode.Open)
                        ' Pads the file to 500,000,000 bytes. The attachment base then counts as
                        ' full before the first attachment.
                        fs.SetLength(500000000)
                    End Using
                    Dim lstIds As New List(Of String)
                    Try
                        inst.Demarrer(
                            Sub(modules) modules.SEPAmailRUBIS = True,
                            Function(f)
                                If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                                If TypeOf f IsNot Mainform Then Return False
                                Try
                                    ' The request form is created directly, not shown. Only its
                                    ' attachment method is called, twice in a row.
                                    Using frm As New FormDemandeDeReglement()
                                        ' Each call returns the attachment's id. Both returned ids
                                        ' end in "-2", like the base SE_PJ_SMR_02 read at the end.
                                        lstIds.Add(frm.AjoutPieceJointe("JVBERi0xLjQ=", "facture 17.pdf", "HASH17"))
                                        lstIds.Add(frm.AjoutPieceJointe("JVBERi0xLjQ=", "facture 18.pdf", "HASH18"))
                                    End Using
                                Finally
                                    f.Close()
                                End Try
                                Return True
                            End Function)
                    Finally
                        ' The BASES folder is deleted even when the run fails, so the program
                        ' folder keeps no test file.
                        Directory.Delete(strBases, True)
                    End Try
                    Assert.Equal({"1-2", "2-2"}, lstIds)
                    ' Both file names are in the new base in insertion order. The second
                    ' attachment went to the new base as well, not back to the full one.
                    Assert.Equal({"facture 17.pdf", "facture 18.pdf"}, Lignes(inst, "SE_PJ_SMR_02", "SELECT NOM_FICHIER FROM SMR ORDER BY ID").Rows.Cast(Of DataRow).Select(Function(d) CStr(d(0))))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The user's steps on the waiting requests: one new from the toolbar, modified, one new from the
    ''' recipients grid's menu, the first deleted from the waiting requests grid's menu.
    ''' </summary>
    Private Shared Function DemandesEnAttente(ByVal inst As Installation, ByVal m As Mainform, ByRef dtCree As DataTable, ByRef dtPJ As DataTable,
                                              ByRef objModifie As Object, ByRef intGrille As Integer, ByRef intGrilleApresSuppression As Integer) As Boolean
        ' Every step below runs in one Try. The Finally closes the main window even if a click or
        ' a query throws.
        Try
            ' The made-up bank's BIC is in no SEPA list here: the general setting lets a request keep it.
            Dim ini As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(Path.Combine(inst.Programme, "bpeuro.ini"))
            ' Written before the New click, so the request form reads it when it checks the bank's
            ' BIC.
            ini.EcrireINI("GENERAL", "EmpecherSaisieBicIncoherent", "False")
            m.nbcModulesFrame1.ActiveGroup = m.nbgSMR
            m.nbcModulesFrame1.SelectedLink = m.nbi_SmrEnAttente.Links(0)
            Toolbar1.bbiBarreDOutilSMRSMRsEnAttenteNouveau.Links(0).PerformClick()
            ' Read just after the New form closed. The first request is the only row, so the
            ' caller can take it with Single.
            dtCree = Lignes(inst, "SE_SMR", "SELECT DRE_NUM, DEST_CODE, DRE_RS, DRE_IBAN, DRE_QXBAN, DRE_BQE_BIC, DRE_MONTANT, DRE_DEVISE, DRE_REF_ID, DRE_RI, ID_PIECE_JOINTE FROM DEMANDE_REGLEMENT")
            ' The attachment base holds the invoice attached by the first form.
            dtPJ = Lignes(inst, "SE_PJ_SMR", "SELECT ID, NOM_FICHIER FROM SMR")
            ' The waiting grid holds one row, the request just made. Modify acts on the focused
            ' row.
            DataGrid1.gvFrame2SMREnAttente.FocusedRowHandle = 0
            Toolbar1.bbiBarreDOutilSMRSMRsEnAttenteModifier.Links(0).PerformClick()
            ' Only one request exists at this point, so row 0 column 0 is its new amount.
            objModifie = Lignes(inst, "SE_SMR", "SELECT DRE_MONTANT FROM DEMANDE_REGLEMENT").Rows(0)(0)
            m.nbcModulesFrame1.SelectedLink = m.nbi_SmrDestinataires.Links(0)
            DataGrid1.gvFrame2SMRDestinataires.FocusedRowHandle = 0
            ' The recipients grid's menu opens the request form on the focused recipient, which is
            ' row 0.
            m.tsmiGCFrame2DRENouveau.PerformClick()
            m.nbcModulesFrame1.SelectedLink = m.nbi_SmrEnAttente.Links(0)
            ' Counted after returning to the waiting node, which lists both requests.
            intGrille = DataGrid1.gvFrame2SMREnAttente.RowCount
            ' Row 0 is the first request: the assertions find only the one made from the menu left
            ' afterwards.
            DataGrid1.gvFrame2SMREnAttente.FocusedRowHandle = 0
            m.tsmiGCFrame2DRESupprimer.PerformClick()
            intGrilleApresSuppression = DataGrid1.gvFrame2SMREnAttente.RowCount
        Finally
            m.Close()
        End Try
        Return True
    End Function

    ''' <summary>A request of DURAND waiting, as the request form writes it (its id 1).</summary>
    Private Shared Sub DemandeDurand(ByVal inst As Installation)
        ' Each call adds one more waiting request with the same values. A test calling it two or
        ' three times gets DRE_NUM 1, 2 and 3, which later UPDATE statements target by number. In
        ' SQL the amount takes a decimal point.
        Executer(inst, "SE_SMR", "INSERT INTO DEMANDE_REGLEMENT (SOC_CODE, DOD_CODE, DEST_CODE, ID_DEST, DRE_RS, DRE_AD1, DRE_DEST_CODEPAYS, DRE_DEST_MAIL, DRE_AGENCE, ID_BANQUE, DRE_BQE_NOM, DRE_BQE_CODEPAYS, DRE_BQE_BIC, DRE_IBAN, DRE_QXBAN, DRE_MONTANT, DRE_DEVISE, DRE_REF_ID, DRE_RI, MODIF_MONTANT_ACCEPTEE, PAIEMENT_IMMEDIAT) " &
                 "VALUES (1, 1, 'DURAND', 1, 'DURAND SARL', '3 RUE DU PORT', 'FR', 'compta@durand.fr', 'LYON', 1, 'LA BANQUE POSTALE', 'FR', 'PSSTFRPPXXX', '" & IBAN_DURAND & "', '" & QXBAN_DURAND & "', 1250.5, 'EUR', 'FACT 17', 'FACTURE 17', False, False)")
    End Sub

    ''' <summary>
    ''' Covers remitting the waiting request. The file named by the account's DOS_NOMFIC is written
    ''' under Remises. The remittance row is created and the request moves to Encours. The
    ''' transmission outbox then lists the file.
    ''' </summary>
    <Fact>
    Public Sub DemandesEnAttente_PreparerLaRemise_FichierSEPAmailDansRemises_BoiteDEnvoi_Encours()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteSEPAmail(inst)
                    ' The account's own SEPAmail address and the name of its remittance file. The account is in
                    ' Malta: its IBAN fills the ninth box.
                    Executer(inst, "SE_SOCW", "UPDATE DOMICILIATION_SOCIETE SET DOS_QXBAN = 'QX21BDFEFRPP000777', DOS_NOMFIC = 'SMR01', DOS_IBAN = 'MT84MALT011000012345MTLCAST001S', DOS_CODEPAYS = 'MT'")
                    DestinataireDurand(inst)
                    DemandeDurand(inst)
                    Dim strErreur As String = Nothing
                    Dim strTotal As String = Nothing
                    Dim intEnAttente As Integer = -1, intEnCours As Integer = -1, intBoite As Integer = -1
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            modules.SEPAmailRUBIS = True
                            ' Transmission is switched on too, so the outbox node used below
                            ' exists.
                            modules.Transmission = True
                        End Sub,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormPrepDemandeDeReglement Then
                                ' The company's only account comes chosen.
                                Dim frm As FormPrepDemandeDeReglement = DirectCast(f, FormPrepDemandeDeReglement)
                                ' \s also matches the non-breaking spaces the amount may use as
                                ' thousands separators. They become plain spaces, so "1 250,50"
                                ' can be compared as typed.
                                strTotal = Text.RegularExpressions.Regex.Replace(frm.lblTotal.Text, "\s", " ")
                                ' The summary label is read before Valider, because Valider closes
                                ' the form.
                                frm.btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSMR
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SmrEnAttente.Links(0)
                                ' Preparing the remittance acts on the selected rows, so all
                                ' waiting requests are selected first.
                                DataGrid1.gvFrame2SMREnAttente.SelectAll()
                                Toolbar1.bbiBarreDOutilSMRSMRsEnAttentePreparerRemise.Links(0).PerformClick()
                                ' Zero rows here shows that the remitted request left the waiting
                                ' list.
                                intEnAttente = DataGrid1.gvFrame2SMREnAttente.RowCount
                                ' Encours: the remitted requests not yet executed, once their box is clicked.
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SmrEnCours.Links(0)
                                Dim ce As DevExpress.XtraEditors.CheckEdit = Recherche.ceselectionSMREncoursRemisEtNonExecutes
                                ce.Checked = True
                                ' OnMouseUp is protected on Control, so it is called through
                                ' reflection on the check edit's inner control. The arguments
                                ' describe one left click at point (5,5). Setting Checked alone is
                                ' not relied on to refresh the Encours list.
                                GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ce.Controls(0), {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                                intEnCours = DataGrid1.gvFrame2SMREncours.RowCount
                                ' Transmission > Boîte d'envoi
                                m.nbcModulesFrame1.ActiveGroup = m.nbgTRANS
                                m.nbcModulesFrame1.SelectedLink = m.nbi_TransBoiteEnvoi.Links(0)
                                intBoite = DataGrid1.gvFrame2TransmissionBoiteEnvoi.RowCount
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' One request is prepared, and its amount is formatted with the thousands
                    ' group and two decimals.
                    Assert.Equal("1 demande de règlement SEPAmail pour un montant de 1 250,50 EUR", strTotal)
                    ' The SEPAmail file of the account (DOS_NOMFIC and .SMR): from the company's address to the recipient's, the request.
                    Dim strFichier As String = File.ReadAllText(Path.Combine(inst.Racine, "Remises", "SMR01.SMR"))
                    Assert.Contains("<MsgTyp>sepamail_message_payment_activation_request_001</MsgTyp>", strFichier)
                    ' The receiver block carries the recipient bank's BIC and, in its IBAN
                    ' element, the SEPAmail address, not the bank IBAN.
                    Assert.Matches("<Rcv>\s*<BIC>PSSTFRPPXXX</BIC>\s*<IBAN>" & QXBAN_DURAND & "</IBAN>", strFichier)
                    Assert.Matches("<Dbtr>\s*<Nm>DURAND SARL</Nm>", strFichier)
                    ' The reference is padded with spaces and followed by the request number on
                    ' six digits.
                    Assert.Contains("<EndToEndId>FACT 17                      000001</EndToEndId>", strFichier)
                    ' In the file the amount uses a decimal point and drops the trailing zero.
                    Assert.Contains("<InstdAmt Ccy=""EUR"">1250.5</InstdAmt>", strFichier)
                    Assert.Matches("<Cdtr>\s*<Nm>SOCIETE ESSAI</Nm>", strFichier)
                    Assert.Contains("<Ustrd>FACTURE 17</Ustrd>", strFichier)
                    ' The remittance and its request, which left the waiting ones for Encours.
                    Dim drRemise As DataRow = Lignes(inst, "SE_SMR", "SELECT REDRE_NUM, DOS_CODE, REDRE_QXBAN, REDRE_IBAN FROM REMISE_DRE").Rows.Cast(Of DataRow).Single()
                    Assert.Equal({"1", "1", "QX21BDFEFRPP000777", "MT84MALT011000012345MTLCAST001S"}, {CStr(drRemise(0)), CStr(drRemise(1)), CStr(drRemise(2)), CStr(drRemise(3))})
                    ' The request is linked to remittance 1 and marked with the operation code
                    ' SMR.
                    Assert.Equal({"1", "SMR"}, Lignes(inst, "SE_SMR", "SELECT REDRE_NUM, CODE_OPE FROM DEMANDE_REGLEMENT").Rows(0).ItemArray.Select(Function(o) Convert.ToString(o)).ToArray())
                    Assert.Equal(0, intEnAttente)
                    Assert.Equal(1, intEnCours)
                    Assert.Equal(1, intBoite)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Covers an initial ordering party given without an identifier, which is refused and keeps the
    ''' preparation form open. Once the identifier is typed, the remittance is created with it.
    ''' </summary>
    <Fact>
    Public Sub PreparerLaRemise_DonneurDOrdreInitialSansIdentifiantRefuse_PuisAvecIdentifiantRemiseCreee()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteSEPAmail(inst)
                    Executer(inst, "SE_SOCW", "UPDATE DOMICILIATION_SOCIETE SET DOS_QXBAN = 'QX21BDFEFRPP000777', DOS_NOMFIC = 'SMR01'")
                    DestinataireDurand(inst)
                    DemandeDurand(inst)
                    ' The initial ordering parties allowed (bpeuro.ini [SCT]).
                    Dim ini As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(Path.Combine(inst.Programme, "bpeuro.ini"))
                    ' Written before Demarrer, so the program reads both settings when it starts.
                    ini.EcrireINI("SCT", "DateActivationUltimate", "01/01/2020")
                    ini.EcrireINI("SCT", "AutoriserUltimate", "1")
                    Dim strErreur As String = Nothing
                    Dim blnRestee As Boolean = False
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPAmailRUBIS = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormPrepDemandeDeReglement Then
                                ' A party with its address and country, its identifier box left empty: refused, the form stays.
                                Dim frm As FormPrepDemandeDeReglement = DirectCast(f, FormPrepDemandeDeReglement)
                                ' Shows the initial party's fields, which the form otherwise keeps
                                ' hidden.
                                frm.btnMontrerUltimate.PerformClick()
                                frm.cbosCodeUltimateDebtorBenef.Text = "DONNEUR SA"
                                frm.txtUltimateDebtorAdresse1.Text = "1 RUE DU PORT"
                                frm.cboUltimateDebtorCodePays.SelectedValue = "FR"
                                frm.btnValider.PerformClick()
                                ' Still visible after Valider means the preparation was refused
                                ' and the form waits for a correction.
                                blnRestee = frm.Visible
                                ' With its identifier, the party goes with the remittance.
                                frm.txtUltimateDebtorIdentification.Text = "DONNEUR-ID"
                                ' Validated again only if the first attempt was refused. If the
                                ' form is still open after that, Annuler closes it so the callback
                                ' never leaves it waiting.
                                If blnRestee Then frm.btnValider.PerformClick()
                                If frm.Visible Then frm.btnAnnuler.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSMR
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SmrEnAttente.Links(0)
                                DataGrid1.gvFrame2SMREnAttente.SelectAll()
                                Toolbar1.bbiBarreDOutilSMRSMRsEnAttentePreparerRemise.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Contains("Veuillez saisir l'identifiant du tiers initial.", r.Messages)
                    Assert.True(blnRestee)
                    Dim remises As DataTable = Lignes(inst, "SE_SMR", "SELECT * FROM REMISE_DRE")
                    Assert.Equal(1, remises.Rows.Count)
                    ' The identifier typed on the second attempt is stored on the remittance row.
                    Assert.Equal("DONNEUR-ID", remises.Rows(0)("ULTDEB_IDENT").ToString)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Covers the print preview of each SEPAmail node: waiting requests as a list and as a detail,
    ''' recipients, Encours, history and flow tracking.
    ''' </summary>
    <Fact>
    Public Sub ApercusAvantImpression_RapportsDesNoeudsDuModule()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteSEPAmail(inst)
                    DestinataireDurand(inst)
                    DemandeDurand(inst)
                    ' A second request, remitted on 2 December and refused by the recipient.
                    DemandeDurand(inst)
                    ' The remittance row receives id 1, which the UPDATE references through
                    ' REDRE_NUM.
                    Executer(inst, "SE_SMR", "INSERT INTO REMISE_DRE (SOC_CODE, DOS_CODE, REDRE_REF_ID, REDRE_CREATION, REDRE_DATE, REDRE_AGENCE, REDRE_IBAN) VALUES (1, 1, 'REMISE 1', #2026-12-01#, #2026-12-02#, 'PARIS', 'FR7630004001230001234567843')",
                             "UPDATE DEMANDE_REGLEMENT SET REDRE_NUM = 1, DRE_EXECUTION = #2026-12-02#, CODE_OPE = 'SMR', ETAT_DRE = 'REFUSE', DRE_REF_ID = 'FACT 16' WHERE DRE_NUM = 2")
                    Dim strErreur As String = Nothing
                    ' Set before each preview click. It is read by the preview branch of the
                    ' callback, which runs during that click.
                    Dim strBouton As String = Nothing
                    Dim apercus As New Dictionary(Of String, String)
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPAmailRUBIS = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormImpressionDevExpress Then
                                ' The preview window is kept for the next one: asked again when shown again.
                                apercus(strBouton) = Text.RegularExpressions.Regex.Replace(DirectCast(f, FormImpressionDevExpress).PrintControl1.DocumentText, "\s+", " ")
                                f.Close()
                                Return False
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' Each node's preview, of the whole list or of the selected line.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSMR
                                ' The CType to BarItem gives every tuple the same type, so the
                                ' array literal has a single element type despite the different
                                ' toolbar item classes.
                                For Each etape In {Tuple.Create(m.nbi_SmrEnAttente, CType(Toolbar1.bbiBarreDOutilSMRSMRsEnAttenteApercuAvantImpressionTout, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_SmrEnAttente, CType(Toolbar1.bbiBarreDOutilSMRSMRsEnAttenteApercuAvantImpressionElementSelectionne, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_SmrDestinataires, CType(Toolbar1.bbiBarreDOutilSMRBeneficiairesApercuAvantImpressionTout, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_SmrEnCours, CType(Toolbar1.bbiBarreDOutilSMREnCoursApercuAvantImpressionTout, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_SmrHistorique, CType(Toolbar1.bbiBarreDOutilSMRHistoriqueApercuAvantImpression, DevExpress.XtraBars.BarItem)),
                                                   Tuple.Create(m.nbi_SmrSuiviFlux, CType(Toolbar1.bbiBarreDOutilSMRSuiviDeFluxApercuAvantImpressionTout, DevExpress.XtraBars.BarItem))}
                                    m.nbcModulesFrame1.SelectedLink = etape.Item1.Links(0)
                                    ' Focusing and selecting row 0 of the current node's grid
                                    ' gives the detail preview a selected request.
                                    DataGrid1.DatagridRecupererView().FocusedRowHandle = 0
                                    DataGrid1.DatagridRecupererView().SelectRow(0)
                                    ' The key drops the shared prefix. For example, the waiting
                                    ' node's Tout button gives
                                    ' "SMRsEnAttenteApercuAvantImpressionTout".
                                    strBouton = etape.Item2.Name.Substring("bbiBarreDOutilSMR".Length)
                                    etape.Item2.Links(0).PerformClick()
                                Next
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' Six distinct keys prove that each of the six buttons opened its own preview.
                    Assert.Equal(6, apercus.Count)
                    ' XR_SMR_DREStockListe, XR_SMR_DREStockDetail
                    Assert.Contains("Liste des demandes de règlements en attente SEPAmail", apercus("SMRsEnAttenteApercuAvantImpressionTout"))
                    ' The amount shows with a thousands group and a decimal comma, and the address
                    ' column shows the SEPAmail address.
                    Assert.Contains("DURAND DURAND SARL LA BANQUE POSTALE FACT 17 1 250,50 FR QX09PSSTFRPP000123 FACTURE 17", apercus("SMRsEnAttenteApercuAvantImpressionTout"))
                    Assert.Contains("Détail de la demande de règlement SEPAmail", apercus("SMRsEnAttenteApercuAvantImpressionElementSelectionne"))
                    Assert.Contains("IBAN / QXBAN : QX09PSSTFRPP000123 Demande de règlement Montant : 1 250,50 EUR", apercus("SMRsEnAttenteApercuAvantImpressionElementSelectionne"))
                    ' XR_SMR_DestinatairesListe
                    Assert.Contains("Liste des destinataires de demande de règlement SEPAmail", apercus("BeneficiairesApercuAvantImpressionTout"))
                    Assert.Contains("DURAND DURAND SARL FR LYON LA BANQUE POSTALE PSSTFRPPXXX QX09PSSTFRPP000123", apercus("BeneficiairesApercuAvantImpressionTout"))
                    ' XR_SMR_EnCours
                    Assert.Contains("Détail de l'encours des demandes de règlement", apercus("EnCoursApercuAvantImpressionTout"))
                    Assert.Contains("1 250,50 EUR DURAND DURAND SARL LA BANQUE POSTALE FACT 17", apercus("EnCoursApercuAvantImpressionTout"))
                    ' XR_SMR_BordereauRemise
                    Assert.Contains("Bordereau de remise en banque de SEPAmail télétransmis", apercus("HistoriqueApercuAvantImpression"))
                    Assert.Contains("Date d'exécution : 02/12/2026 Référence remise : REMISE 1 Nombre d'opération : 1 Montant de la remise (EUR) : 1 250,50", apercus("HistoriqueApercuAvantImpression"))
                    ' XR_SMR_SuiviFlux
                    Assert.Contains("Suivi des demandes de règlement SEPAmail", apercus("SuiviDeFluxApercuAvantImpressionTout"))
                    ' The refused request shows its state, amount, reference and SEPAmail address.
                    Assert.Contains("DURAND Refusée 1 250,50 EUR - FACT 16 non QX09PSSTFRPP000123 02/12/2026", apercus("SuiviDeFluxApercuAvantImpressionTout"))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub SuiviDesFlux_DemandeRefuseeRepresentee_RevientEnAttente()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteSEPAmail(inst)
                    DestinataireDurand(inst)
                    ' The request, remitted on 2 December, refused by the recipient, its refusal in the history.
                    DemandeDurand(inst)
                    ' The request gets message and missive ids and a history line, which
                    ' re-presentation has to clear.
                    Executer(inst, "SE_SMR", "INSERT INTO REMISE_DRE (SOC_CODE, DOS_CODE, REDRE_REF_ID, REDRE_CREATION, REDRE_DATE, REDRE_AGENCE, REDRE_IBAN) VALUES (1, 1, 'REMISE 1', #2026-12-01#, #2026-12-02#, 'PARIS', 'FR7630004001230001234567843')",
                             "UPDATE DEMANDE_REGLEMENT SET REDRE_NUM = 1, DRE_EXECUTION = #2026-12-02#, CODE_OPE = 'SMR', ETAT_DRE = 'REFUSE', MSGID = 'MSG1', MSVID = 'MSV1' WHERE DRE_NUM = 1",
                             "INSERT INTO HISTO_DRE (DRE_NUM, DATE_INFO, LIBELLE_INFO, TYPE_INFO) VALUES (1, #2026-12-03#, 'Refusée', 'REFUSE')")
                    Dim strErreur As String = Nothing
                    Dim strEtat As String = Nothing
                    Dim intSuivi As Integer = -1, intEnAttente As Integer = -1
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPAmailRUBIS = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then
                                ' Yes to the re-presentation.
                                f.DialogResult = If(Repondeur.TexteMessage(f).Contains("relancer"), DialogResult.Yes, DialogResult.OK)
                                Return True
                            End If
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSMR
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SmrSuiviFlux.Links(0)
                                ' The state is read before the click, to check that the row shown
                                ' is the refused one.
                                strEtat = CStr(DataGrid1.gvFrame2SMR_SuiviFlux.GetDataRow(0)("ETAT_DRE_TXT"))
                                DataGrid1.gvFrame2SMR_SuiviFlux.FocusedRowHandle = 0
                                ' The re-presentation acts on the selected rows, so row 0 is both
                                ' focused and selected.
                                DataGrid1.gvFrame2SMR_SuiviFlux.SelectRow(0)
                                Toolbar1.bbiBarreDOutilSMRSuiviDeFluxRepresenterDRE.Links(0).PerformClick()
                                ' Zero rows means the request left the flow tracking list.
                                intSuivi = DataGrid1.gvFrame2SMR_SuiviFlux.RowCount
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SmrEnAttente.Links(0)
                                intEnAttente = DataGrid1.gvFrame2SMREnAttente.RowCount
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal("Refusée", strEtat)
                    Assert.Contains("Voulez-vous relancer les 1 demandes de règlement sélectionnées ?", r.Messages)
                    Assert.Contains("1 demande(s) de règlement représentée(s).", r.Messages)
                    ' Out of its remittance, waiting again, its history cleared.
                    Assert.Equal(0, intSuivi)
                    Assert.Equal(1, intEnAttente)
                    ' Convert.ToString turns the cleared DBNull values into empty strings. The
                    ' remittance number, execution date and missive id are all emptied, and the
                    ' state is back to waiting.
                    Assert.Equal({"", "EN_ATTENTE", "", ""}, Lignes(inst, "SE_SMR", "SELECT REDRE_NUM, ETAT_DRE, DRE_EXECUTION, MSVID FROM DEMANDE_REGLEMENT").Rows(0).ItemArray.Select(Function(o) Convert.ToString(o)).ToArray())
                    Assert.Equal(0, Lignes(inst, "SE_SMR", "SELECT * FROM HISTO_DRE").Rows.Count)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub SuiviDesFlux_DemandeRemiseSansReponseEncore_NonRepresentee()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteSEPAmail(inst)
                    DestinataireDurand(inst)
                    ' The request, remitted today, its recipient's answer not yet come.
                    DemandeDurand(inst)
                    ' Today's date as an Access date literal, so the remittance is recent enough
                    ' to be still waiting.
                    Dim strJour As String = "#" & Today.ToString("yyyy-MM-dd") & "#"
                    Executer(inst, "SE_SMR", "INSERT INTO REMISE_DRE (SOC_CODE, DOS_CODE, REDRE_REF_ID, REDRE_CREATION, REDRE_DATE, REDRE_AGENCE, REDRE_IBAN) VALUES (1, 1, 'REMISE 1', " & strJour & ", " & strJour & ", 'PARIS', 'FR7630004001230001234567843')",
                             "UPDATE DEMANDE_REGLEMENT SET REDRE_NUM = 1, DRE_EXECUTION = " & strJour & ", CODE_OPE = 'SMR', ETAT_DRE = 'EN_ATTENTE', MSGID = 'MSG1', MSVID = 'MSV1' WHERE DRE_NUM = 1")
                    Dim strErreur As String = Nothing
                    Dim intSuivi As Integer = -1
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPAmailRUBIS = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then
                                f.DialogResult = If(Repondeur.TexteMessage(f).Contains("relancer"), DialogResult.Yes, DialogResult.OK)
                                Return True
                            End If
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSMR
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SmrSuiviFlux.Links(0)
                                DataGrid1.gvFrame2SMR_SuiviFlux.FocusedRowHandle = 0
                                DataGrid1.gvFrame2SMR_SuiviFlux.SelectRow(0)
                                Toolbar1.bbiBarreDOutilSMRSuiviDeFluxRepresenterDRE.Links(0).PerformClick()
                                intSuivi = DataGrid1.gvFrame2SMR_SuiviFlux.RowCount
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' Not offered for re-presentation: it stays in its remittance, waiting for its answer.
                    Assert.DoesNotContain(r.Messages, Function(s) s.Contains("relancer"))
                    Assert.Equal(1, intSuivi)
                    ' The request keeps its remittance, its state and its missive id.
                    Assert.Equal({"1", "EN_ATTENTE", "MSV1"}, Lignes(inst, "SE_SMR", "SELECT REDRE_NUM, ETAT_DRE, MSVID FROM DEMANDE_REGLEMENT").Rows(0).ItemArray.Select(Function(o) Convert.ToString(o)).ToArray())
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub Historique_RemiseAuDelaDeLaDureeDHistorique_PurgeeAvecSesDemandes()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteSEPAmail(inst)
                    DestinataireDurand(inst)
                    ' A remittance of 2020, older than the history kept (999 days by default), and its request.
                    DemandeDurand(inst)
                    Executer(inst, "SE_SMR", "INSERT INTO REMISE_DRE (SOC_CODE, DOS_CODE, REDRE_REF_ID, REDRE_CREATION, REDRE_DATE, REDRE_AGENCE, REDRE_IBAN) VALUES (1, 1, 'REMISE 1', #2020-01-02#, #2020-01-02#, 'PARIS', 'FR7630004001230001234567843')",
                             "UPDATE DEMANDE_REGLEMENT SET REDRE_NUM = 1, DRE_EXECUTION = #2020-01-02#, CODE_OPE = 'SMR', ETAT_DRE = 'ACCEPTE' WHERE DRE_NUM = 1")
                    Dim strErreur As String = Nothing
                    inst.Demarrer(
                        Sub(modules) modules.SEPAmailRUBIS = True,
                        Function(f)
                            ' Every message is closed with OK; no question in this test needs
                            ' another answer.
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            ' Entering the module purges the history.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSMR
                                ' Selecting the history node is the only step. The purge has to
                                ' happen on entering the module.
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SmrHistorique.Links(0)
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' The old remittance and the request attached to it are both deleted.
                    Assert.Equal(0, Lignes(inst, "SE_SMR", "SELECT * FROM DEMANDE_REGLEMENT").Rows.Count)
                    Assert.Equal(0, Lignes(inst, "SE_SMR", "SELECT * FROM REMISE_DRE").Rows.Count)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A SEPAmail file of activation reports (P14), as the recipients' bank sends them back: one missive
    ''' per request, its report giving the status of the original message (the request's MSGID).
    ''' </summary>
    Private Shared Function FichierRetours(ByVal ParamArray retours As String()()) As String
        ' Each retour array holds the original message id, the group status and an optional reason
        ' code. Missives and their messages take the id with an "R" prefix.
        Dim strMissives As String = ""
        For Each retour As String() In retours
            strMissives &= "<Msv><sepamail_missive_001><MsvId>R" & retour(0) & "</MsvId><MsvTyp>message</MsvTyp><MsvPri>normal</MsvPri>" &
                "<MsvHdr><Snd><BIC>PSSTFRPPXXX</BIC><IBAN>" & QXBAN_DURAND & "</IBAN></Snd><SndDtTm>2026-12-03T10:00:00</SndDtTm><Rcv><BIC>BDFEFRPPXXX</BIC><IBAN>QX21BDFEFRPP000777</IBAN></Rcv></MsvHdr>" &
                "<MsvBdy><sepamail_message_001><MsgHdr><MsgId>R" & retour(0) & "</MsgId><MsgTyp>sepamail_message_payment_activation_report_001</MsgTyp></MsgHdr>" &
                "<MsgBdy><PaymentActivationReport><sepamail_message_payment_activation_report_001><RepCompl><Report>" &
                "<OrgnlGrpInfAndSts xmlns=""urn:iso:std:iso:20022:tech:xsd:pain.002.001.03""><OrgnlMsgId>" & retour(0) & "</OrgnlMsgId><OrgnlMsgNmId>pain.013.001.01</OrgnlMsgNmId><GrpSts>" & retour(1) & "</GrpSts>" &
                If(retour.Length > 2, "<StsRsnInf><Rsn><Cd>" & retour(2) & "</Cd></Rsn></StsRsnInf>", "") & "</OrgnlGrpInfAndSts>" &
                "</Report></RepCompl></sepamail_message_payment_activation_report_001></PaymentActivationReport></MsgBdy></sepamail_message_001></MsvBdy></sepamail_missive_001></Msv>"
        Next
        ' NbMsv is the number of arrays passed. For example, two arrays give NbMsv 2 and two
        ' missives.
        Return "<?xml version=""1.0"" encoding=""utf-8""?><SEPAMAIL_Fichier><MsgId>RETOURS1</MsgId><DatTim>2026-12-03T10:00:00</DatTim><NbMsv>" & retours.Length & "</NbMsv><Partner />" & strMissives & "</SEPAMAIL_Fichier>"
    End Function

    ''' <summary>
    ''' Covers the SEPAmail returns. One request is accepted and one refused with a reason. A return
    ''' for a message never sent stays in the folder and is not recorded as integrated.
    ''' </summary>
    <Fact>
    Public Sub SuiviDesFlux_RecevoirLesRetoursSEPAmail_DemandeAccepteeEtDemandeRefusee_RetourSansDemandeLaisse()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteSEPAmail(inst)
                    DestinataireDurand(inst)
                    ' Two requests remitted on 2 December, each sent as its own message (MSGID).
                    DemandeDurand(inst)
                    DemandeDurand(inst)
                    ' Each request gets its own MSGID. The returns file matches them by its
                    ' OrgnlMsgId values.
                    Executer(inst, "SE_SMR", "INSERT INTO REMISE_DRE (SOC_CODE, DOS_CODE, REDRE_REF_ID, REDRE_CREATION, REDRE_DATE, REDRE_AGENCE, REDRE_IBAN) VALUES (1, 1, 'REMISE 1', #2026-12-01#, #2026-12-02#, 'PARIS', 'FR7630004001230001234567843')",
                             "UPDATE DEMANDE_REGLEMENT SET REDRE_NUM = 1, DRE_EXECUTION = #2026-12-02#, CODE_OPE = 'SMR', ETAT_DRE = 'EN_ATTENTE', MSGID = 'SMR0120261201093000000_0' WHERE DRE_NUM = 1",
                             "UPDATE DEMANDE_REGLEMENT SET REDRE_NUM = 1, DRE_EXECUTION = #2026-12-02#, CODE_OPE = 'SMR', ETAT_DRE = 'EN_ATTENTE', MSGID = 'SMR0120261201093000000_1', DRE_REF_ID = 'FACT 16' WHERE DRE_NUM = 2")
                    ' The replies in the profile's folder: the first accepted, the second refused (account closed);
                    ' a reply to a message the suite never sent is left where it is.
                    File.WriteAllText(Path.Combine(inst.Racine, "AFB", "RETOURS.xml"), FichierRetours({"SMR0120261201093000000_0", "ACCP"}, {"SMR0120261201093000000_1", "RJCT", "AC04"}))
                    ' This id matches no request in the base.
                    File.WriteAllText(Path.Combine(inst.Racine, "AFB", "INCONNU.xml"), FichierRetours({"SMR0120261130093000000_0", "ACCP"}))
                    Dim strErreur As String = Nothing
                    Dim etats As String() = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPAmailRUBIS = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSMR
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SmrSuiviFlux.Links(0)
                                Toolbar1.bbiBarreDOutilSMRSuiviDeFluxRecevoirRetoursSEPAmail.Links(0).PerformClick()
                                ' Rows are taken in the order of DRE_NUM, not the grid's display
                                ' order, so the expected pair is stable.
                                etats = Enumerable.Range(0, DataGrid1.gvFrame2SMR_SuiviFlux.RowCount).Select(Function(i) DataGrid1.gvFrame2SMR_SuiviFlux.GetDataRow(i)).
                                    OrderBy(Function(dr) CInt(dr("DRE_NUM"))).Select(Function(dr) CStr(dr("DRE_REF_ID")) & " " & CStr(dr("ETAT_DRE_TXT"))).ToArray()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' The grid shows the refusal reason in brackets after the state.
                    Assert.Equal({"FACT 17 Acceptée", "FACT 16 Refusée (AC04)"}, etats)
                    ' The third value tells whether DATE_ACCEPTE is set: only for the accepted
                    ' request.
                    Assert.Equal({"1 ACCEPTE True", "2 REFUSE False"}, Lignes(inst, "SE_SMR", "SELECT DRE_NUM, ETAT_DRE, DATE_ACCEPTE FROM DEMANDE_REGLEMENT ORDER BY DRE_NUM").Rows.Cast(Of DataRow).
                                 Select(Function(dr) dr(0).ToString() & " " & dr(1).ToString() & " " & (Not IsDBNull(dr(2))).ToString()).ToArray())
                    ' The reply integrated is recorded, the other one not.
                    Assert.Equal({"RETOURS.xml"}, Lignes(inst, "SE_RELW", "SELECT DISTINCT NOM_FICHIER FROM FICHIER_INTEGRE").Rows.Cast(Of DataRow).Select(Function(dr) CStr(dr(0))).ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Covers a group. A recipient without a reference is refused, then added with an automatic
    ''' monthly generation. The group's request is remitted, then the generated ones are remitted
    ''' into the same file.
    ''' </summary>
    <Fact>
    Public Sub Groupes_DestinataireAuGroupeSansReferenceRefuse_PuisRemiseDesDemandesGroupees_EtDeLaGenerationAutomatique()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteSEPAmail(inst)
                    ' The account gets a SEPAmail address and a file name, so remittances can be
                    ' written.
                    Executer(inst, "SE_SOCW", "UPDATE DOMICILIATION_SOCIETE SET DOS_QXBAN = 'QX21BDFEFRPP000777', DOS_NOMFIC = 'SMR01'")
                    DestinataireDurand(inst)
                    Dim strErreur As String = Nothing
                    Dim intApresRefus As Integer = -1
                    Dim intMembres, intGroupees, intGeneres, intGeneresApres As Integer
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPAmailRUBIS = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormNouveauGroupe Then
                                ' The new group is named ABONNES, the value expected in
                                ' DEST_REPERE.
                                DirectCast(f, FormNouveauGroupe).txtGroupe.Text = "ABONNES"
                                DirectCast(f, FormNouveauGroupe).btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormDestinataireSMRGroupe Then
                                ' DURAND's account, a monthly request of 45,50 twelve times from today.
                                Dim frm As FormDestinataireSMRGroupe = DirectCast(f, FormDestinataireSMRGroupe)
                                frm.cbosCodeDest.SelectedValue = 1
                                frm.cbosCompte.Text = "LYON"
                                frm.txtMontant.Text = "45,5"
                                frm.txtMotif1.Text = "ABONNEMENT"
                                ' Without its reference: refused, nothing written.
                                frm.btnEnregistrer.PerformClick()
                                ' Counted before the reference is typed, to prove the refused save
                                ' added no group entry for recipient 1.
                                intApresRefus = Lignes(inst, "SE_SMR", "SELECT * FROM REPERE_DESTINATAIRE WHERE ID_DEST = 1").Rows.Count
                                frm.txtReferenceGroupe.Text = "ABO 1"
                                frm.chkDemRegAuto.Checked = True
                                ' Periodicity 1 and twelve requests in total, starting today.
                                frm.txtnumPeriodicite.EditValue = 1
                                frm.dtpPremierDem.EditValue = Today
                                frm.radDureeNbTotalDemReg.Checked = True
                                frm.txtnumNbPrel.EditValue = 12
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormConflitCreationRemise Then
                                ' The remittance file exists: the new remittance is added to it.
                                DirectCast(f, FormConflitCreationRemise).RadioGroupChoixRemise.EditValue = "ADD"
                                DirectCast(f, FormConflitCreationRemise).btnValider.PerformClick()
                                Return True
                            End If
                            ' Each preparation form is validated as it comes.
                            If TypeOf f Is FormPrepDemandeDeReglement Then DirectCast(f, FormPrepDemandeDeReglement).btnValider.PerformClick() : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            ' A group, the recipient added to it; the group's requests remitted, then
                            ' those the automatic generation gives up to the end of next month.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSMR
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SmrGroupesDeDest.Links(0)
                                Toolbar1.bbiBarreDOutilSMRGroupesDeDestinatairesNouveauGroupe.Links(0).PerformClick()
                                Toolbar1.bbiBarreDOutilSMRGroupesDeDestinatairesAjouterAuGroupe.Links(0).PerformClick()
                                ' The group members' grid holds the one recipient added.
                                intMembres = DataGrid1.DatagridRecupererView().RowCount
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SmrGroupes.Links(0)
                                intGroupees = DataGrid1.DatagridRecupererView().RowCount
                                ' Creating the remittance from the group node uses one request for
                                ' the group's single member.
                                Toolbar1.bbiBarreDOutilSMRSMRsGroupesCreerRemise.Links(0).PerformClick()
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SmrGenerationAutomatique.Links(0)
                                ' The automatic generation lists two requests to create at this
                                ' point.
                                intGeneres = DataGrid1.DatagridRecupererView().RowCount
                                ' All generated rows are selected, because the remittance is made
                                ' from the selection.
                                DataGrid1.DatagridRecupererView().SelectAll()
                                Toolbar1.bbiBarreDOutilSMRGenerationAutomatiqueCreerRemise.Links(0).PerformClick()
                                ' Zero after remitting: the generated requests left the generation
                                ' list.
                                intGeneresApres = DataGrid1.DatagridRecupererView().RowCount
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Contains("Veuillez saisir la référence.", r.Messages)
                    Assert.Equal(0, intApresRefus)
                    ' Dates are written with the short date format of the current culture, so the
                    ' expected values are built the same way. The last column is one month after
                    ' the first request's date.
                    Assert.Equal({"1 1 ABONNES 45,5 ABO 1 ABONNEMENT True 1 12 " & Today.ToShortDateString() & " " & Today.AddMonths(1).ToShortDateString()},
                                 Lignes(inst, "SE_SMR", "SELECT ID_DEST, DOD_CODE, DEST_REPERE, DEST_MONTANT, DEST_REF_ID, DEST_RI, DEST_AUTO, DEST_PERIODICITE, DEST_NB_DRE, DEST_PREMIER_DRE, DEST_TOP_DATE FROM REPERE_DESTINATAIRE").Rows.Cast(Of DataRow).
                                 Select(Function(dr) String.Join(" ", dr.ItemArray.Select(Function(o) If(TypeOf o Is Date, CDate(o).ToShortDateString(), Convert.ToString(o))))).ToArray())
                    Assert.Equal({1, 1, 2, 0}, {intMembres, intGroupees, intGeneres, intGeneresApres})
                    ' Three requests of 45,50 in three remittances, each its own reference number (the
                    ' generation's numbering rewrote none of the requests already remitted).
                    Assert.Equal({"1 ABONNES 45,5 ABO 1                        000001", "2 ABONNES 45,5 ABO 1                        000002", "3 ABONNES 45,5 ABO 1                        000003"},
                                 Lignes(inst, "SE_SMR", "SELECT REDRE_NUM, DRE_REPERE, DRE_MONTANT, DRE_REF_ID FROM DEMANDE_REGLEMENT ORDER BY DRE_NUM").Rows.Cast(Of DataRow).
                                 Select(Function(dr) String.Join(" ", dr.ItemArray.Select(Function(o) Convert.ToString(o)))).ToArray())
                    ' The generation's remittance added to the file of the first one.
                    Dim strFichier As String = File.ReadAllText(Path.Combine(inst.Racine, "Remises", "SMR01.SMR"))
                    For Each strNumero As String In {"000001", "000002", "000003"}
                        Assert.Contains("<EndToEndId>ABO 1                        " & strNumero & "</EndToEndId>", strFichier)
                    Next
                    ' The receiver block appears three times in the file, once per request
                    ' remitted.
                    Assert.Equal(3, Text.RegularExpressions.Regex.Matches(strFichier, "<Rcv>\s*<BIC>PSSTFRPPXXX</BIC>\s*<IBAN>" & QXBAN_DURAND & "</IBAN>").Count)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A SEPAmail file of enrolments, one a debtor (its name, customer reference and SEPAmail address,
    ''' by threes), each known to its bank by its SEPAmail address, enrolled with the company (its
    ''' creditor ICQX) under its customer reference.
    ''' </summary>
    Private Shared Function FichierEnrolement(ByVal strIcqx As String, ByVal ParamArray debiteurs As String()) As String
        ' The debtors come flat by threes: name, customer reference, SEPAmail address. The count
        ' must be a multiple of three for k + 2 to stay in range.
        Dim strMissives As String = ""
        For k As Integer = 0 To debiteurs.Length - 1 Step 3
            ' The missive ids are E1, E2 and so on. For k = 3 the integer division gives 1, so the
            ' id is "E2".
            Dim strId As String = "E" & (k \ 3 + 1)
            strMissives &= "<Msv><sepamail_missive_001><MsvId>" & strId & "</MsvId><MsvTyp>message</MsvTyp><MsvPri>normal</MsvPri>" &
            "<MsvHdr><Snd><BIC>CCBPFRPPXXX</BIC><IBAN>" & debiteurs(k + 2) & "</IBAN></Snd><SndDtTm>2026-12-03T10:00:00</SndDtTm><Rcv><BIC>BDFEFRPPXXX</BIC><IBAN>QX21BDFEFRPP000777</IBAN></Rcv></MsvHdr>" &
            "<MsvBdy><sepamail_message_001><MsgHdr><MsgId>" & strId & "</MsgId><MsgTyp>sepamail_message_client_bank_details_update_001</MsgTyp></MsgHdr>" &
            "<MsgBdy><PaymentActivationEnroll><sepamail_message_payment_activation_enroll_001><CdtrICQX>" & strIcqx & "</CdtrICQX><DbtrName>" & debiteurs(k) & " SA</DbtrName><DbtrDsplName>" & debiteurs(k) & "</DbtrDsplName>" &
            "<DbtrAcct><Id><IBAN>" & debiteurs(k + 2) & "</IBAN></Id></DbtrAcct><DbtrAgt><FinInstnId><BIC>CCBPFRPPXXX</BIC></FinInstnId></DbtrAgt><CustRef>" & debiteurs(k + 1) & "</CustRef>" &
            "<CommCond><Enrolled>true</Enrolled><SendFullInvoice>false</SendFullInvoice></CommCond>" &
            "</sepamail_message_payment_activation_enroll_001></PaymentActivationEnroll></MsgBdy></sepamail_message_001></MsvBdy></sepamail_missive_001></Msv>"
        Next
        ' NbMsv is the count divided by three. For example, six values give 2 missives.
        Return "<?xml version=""1.0"" encoding=""utf-8""?><SEPAMAIL_Fichier><MsgId>ENROL1</MsgId><DatTim>2026-12-03T10:00:00</DatTim><NbMsv>" & (debiteurs.Length \ 3) & "</NbMsv><Partner />" &
            strMissives & "</SEPAMAIL_Fichier>"
    End Function

    ''' <summary>
    ''' Covers an enrolment file integrated from the additional information node. The form proposes
    ''' to create each unknown debtor, and creates both as recipients with their SEPAmail addresses.
    ''' </summary>
    <Fact>
    Public Sub InformationsComplementaires_IntegrationDUnEnrolement_FormEnrollCreeLeDestinataire()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteSEPAmail(inst)
                    ' Two debtors, so two missives. The creditor ICQX is passed first.
                    File.WriteAllText(Path.Combine(inst.Racine, "AFB", "ENROL.xml"), FichierEnrolement("123456", "MARTIN", "CLI042", "QX55CCBPFRPP004242", "DUPONT", "CLI043", "QX66CCBPFRPP004343"))
                    Dim strErreur As String = Nothing
                    Dim strType As String = Nothing, strProposition As String = Nothing, strRapport As String = Nothing
                    Dim nouveaux As String() = Nothing
                    Dim intApres As Integer = -1
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPAmailRUBIS = True,
                        Function(f)
                            ' Every question is answered Yes, including the integration
                            ' confirmation.
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.Yes : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormEnroll Then
                                ' The recipients the file enrols, unknown here: the first one's creation proposed under its customer reference.
                                Dim frm As FormEnroll = DirectCast(f, FormEnroll)
                                ' The proposal is read from the shared result table before any
                                ' click. The column indexes match the expected "name Création
                                ' reference address" text.
                                Dim dr0 As DataRow = SEPAmailModule.dtResultEnroll.Rows(0)
                                strProposition = String.Join(" ", {dr0(12), dr0(24), dr0(25), dr0(29)})
                                ' Both rows selected, the first focused, and 'new recipient' chosen in the grid's menu.
                                frm.gvListeDestinataires.FocusedRowHandle = 0
                                ' Row 0 is already focused. Selecting row 1 as well makes the menu
                                ' act on both debtors.
                                frm.gvListeDestinataires.SelectRow(1)
                                Repondeur.ChoisirDansLeMenu(frm.ContextMenuStrip1, frm.ToolStripMenuItem1)
                                ' Read after the menu choice, to check that each row keeps its own
                                ' debtor's values rather than the focused row's.
                                nouveaux = SEPAmailModule.dtResultEnroll.Rows.Cast(Of DataRow).Select(Function(dr) String.Join(" ", {dr(24), dr(25), dr(26), dr(29), dr(30)})).ToArray()
                                frm.btnIntegrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormRapport Then
                                ' The report is read with code page 1252, so its accented words
                                ' match the assertion.
                                strRapport = File.ReadAllText(Path.Combine(Application.StartupPath, "log", "RapportSMR.txt"), Text.Encoding.GetEncoding(1252))
                                f.Close()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The file listed in the node, integrated from the toolbar.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSMR
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SmrInfosComplementaires.Links(0)
                                ' The node's first and only row shows the file's type.
                                strType = CStr(DataGrid1.gvFrame2SMRInfoCompl.GetDataRow(0)("CODE_ENREGISTREMENT"))
                                DataGrid1.gvFrame2SMRInfoCompl.FocusedRowHandle = 0
                                Toolbar1.bbiBarreDOutilSMRInformationsComplementairesIntegration.Links(0).PerformClick()
                                intApres = DataGrid1.gvFrame2SMRInfoCompl.RowCount
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal("SEPAmail", strType)
                    Assert.Contains("Voulez-vous intégrer ce fichier ?", r.Messages)
                    Assert.Equal("MARTIN SA Création CLI042 QX55CCBPFRPP004242", strProposition)
                    ' Each row keeps its own recipient's values.
                    Assert.Equal({"Création CLI042 MARTIN SA QX55CCBPFRPP004242 CLI042", "Création CLI043 DUPONT SA QX66CCBPFRPP004343 CLI043"}, nouveaux)
                    ' The recipients, their SEPAmail addresses and their company, as the form wrote them, and the report.
                    Assert.Equal({"CLI042 MARTIN SA CLI042 QX55CCBPFRPP004242 1", "CLI043 DUPONT SA CLI043 QX66CCBPFRPP004343 1"}, Lignes(inst, "SE_SMR", "SELECT DEST_CODE, DEST_RS, DEST_REF, DOD_QXBAN, SOC_CODE FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE, SOCIETE_DESTINATAIRE " &
                                 "WHERE DOMICILIATION_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST AND SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST ORDER BY DEST_CODE").Rows.Cast(Of DataRow).
                                 Select(Function(dr) String.Join(" ", dr.ItemArray.Select(Function(o) Convert.ToString(o)))).ToArray())
                    ' The report lists, on one line, the recipient added, its account and the
                    ' company link.
                    Assert.Contains("Ajout du destinataire effectué|Ajout de la domiciliation effectué|Rattachement à la société SOCIETE ESSAI effectué", strRapport)
                    ' The file recorded as integrated, out of the node's list.
                    Assert.Equal(0, intApres)
                    Assert.Equal({"ENROL.xml"}, Lignes(inst, "SE_RELW", "SELECT NOM_FICHIER FROM FICHIER_INTEGRE").Rows.Cast(Of DataRow).Select(Function(dr) CStr(dr(0))).ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>A status report (pain.002.001.03) of the SEPAmail request sent as the given message: its group status and reason.</summary>
    Private Shared Function FichierStatut(ByVal strMsgId As String, ByVal strStatut As String, ByVal strMotif As String) As String
        ' The status and reason are put into the report of the given original message id. The
        ' other header values are constant.
        Return "<?xml version=""1.0"" encoding=""utf-8""?><Document xmlns=""urn:iso:std:iso:20022:tech:xsd:pain.002.001.03""><CstmrPmtStsRpt>" &
            "<GrpHdr><MsgId>PSR1</MsgId><CreDtTm>2026-12-03T10:00:00</CreDtTm><InitgPty><Id><OrgId><BICOrBEI>PSSTFRPPXXX</BICOrBEI></OrgId></Id></InitgPty></GrpHdr>" &
            "<OrgnlGrpInfAndSts><OrgnlMsgId>" & strMsgId & "</OrgnlMsgId><OrgnlMsgNmId>pain.013.001.01</OrgnlMsgNmId><GrpSts>" & strStatut & "</GrpSts><StsRsnInf><Rsn><Cd>" & strMotif & "</Cd></Rsn></StsRsnInf></OrgnlGrpInfAndSts>" &
            "</CstmrPmtStsRpt></Document>"
    End Function

    ''' <summary>
    ''' Covers two status reports integrated from the additional information node. One refuses the
    ''' request with a reason. The other names a message never sent, which leaves the request as it
    ''' was and is reported as not found.
    ''' </summary>
    <Fact>
    Public Sub InformationsComplementaires_IntegrationDUnStatutDeDemande_DemandeRefusee_StatutSansDemandeLaisseLaDemande()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteSEPAmail(inst)
                    DestinataireDurand(inst)
                    DemandeDurand(inst)
                    ' The request gets the MSGID that the first status report names.
                    Executer(inst, "SE_SMR", "UPDATE DEMANDE_REGLEMENT SET DRE_EXECUTION = #2026-12-02#, CODE_OPE = 'SMR', ETAT_DRE = 'EN_ATTENTE', MSGID = 'SMR0120261201093000000_0' WHERE DRE_NUM = 1")
                    ' The bank's status report refusing the request (account closed), and one of a message the suite never sent.
                    File.WriteAllText(Path.Combine(inst.Racine, "AFB", "STATUT.xml"), FichierStatut("SMR0120261201093000000_0", "RJCT", "AC04"))
                    File.WriteAllText(Path.Combine(inst.Racine, "AFB", "STATUT2.xml"), FichierStatut("SMR0120261130093000000_0", "ACCP", "NARR"))
                    Dim strErreur As String = Nothing
                    Dim lstTypes As New List(Of String)
                    Dim lstEtats As New List(Of String)
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            modules.SEPAmailRUBIS = True
                        End Sub,
                        Function(f)
                            ' No to the question containing "imprimer", so the report is not
                            ' printed. Yes to the others.
                            If Repondeur.EstMessage(f) Then f.DialogResult = If(Repondeur.TexteMessage(f).Contains("imprimer"), DialogResult.No, DialogResult.Yes) : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            ' The integration's report, closed.
                            If TypeOf f Is FormRapportMigration Then f.Close() : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSMR
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SmrInfosComplementaires.Links(0)
                                Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.gvFrame2SMRInfoCompl
                                For Each strFichier As String In {"STATUT.xml", "STATUT2.xml"}
                                    ' Each file is found by name, whatever the grid order. First
                                    ' throws if the file is not listed.
                                    gv.FocusedRowHandle = Enumerable.Range(0, gv.RowCount).First(Function(i) gv.GetDataRow(i)("NOM_FICHIER").ToString() = strFichier)
                                    lstTypes.Add(strFichier & " " & CStr(gv.GetFocusedDataRow()("CODE_ENREGISTREMENT")))
                                    Toolbar1.bbiBarreDOutilSMRInformationsComplementairesIntegration.Links(0).PerformClick()
                                    ' The request's state after each integration. The second entry
                                    ' shows what the second file left.
                                    lstEtats.Add(Lignes(inst, "SE_SMR", "SELECT ETAT_DRE FROM DEMANDE_REGLEMENT").Rows(0)(0).ToString())
                                Next
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' Both files get the same record type in the node.
                    Assert.Equal({"STATUT.xml ZENMEVEL", "STATUT2.xml ZENMEVEL"}, lstTypes.ToArray())
                    ' The request refused by the report; the report of no request leaves it so.
                    Assert.Equal({"REFUSE", "REFUSE"}, lstEtats.ToArray())
                    Dim rapport As String() = File.ReadAllLines(Path.Combine(Application.StartupPath, "log", "RapportSMR.txt"))
                    ' The semicolon-separated line gives the file, the type, the recipient's name
                    ' and SEPAmail address, a count of 1 and the new state with its reason.
                    Assert.Contains("STATUT.xml;PSR;DURAND SARL;" & QXBAN_DURAND & ";;;1;REFUSE (AC04)", rapport)
                    ' The second file's line comes last, with a count of 0 and the message id that
                    ' was not found.
                    Assert.Equal("STATUT2.xml;PSR;;;;;0;Demande de règlement SMR0120261130093000000_0 non trouvée", rapport.Last())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Checks that each node's preview gives the same text when its report is built a second time.
    ''' Only the start of the Encours report is excepted.
    ''' </summary>
    <Fact>
    Public Sub ApercusDesNoeuds_ConstruitsUneSecondeFois_RedonnentLeMemeTexte()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    CompteSEPAmail(inst)
                    DestinataireDurand(inst)
                    ' Request 1 remitted on 2 December and refused, requests 2 and 3 waiting,
                    ' and DURAND in the group ABONNES.
                    DemandeDurand(inst)
                    DemandeDurand(inst)
                    DemandeDurand(inst)
                    ' Request 1 goes into the remittance as refused. The group entry for recipient
                    ' 1 gives the group node a line.
                    Executer(inst, "SE_SMR", "INSERT INTO REMISE_DRE (SOC_CODE, DOS_CODE, REDRE_REF_ID, REDRE_CREATION, REDRE_DATE, REDRE_AGENCE, REDRE_IBAN) VALUES (1, 1, 'REMISE 1', #2026-12-01#, #2026-12-02#, 'PARIS', 'FR7630004001230001234567843')",
                             "UPDATE DEMANDE_REGLEMENT SET REDRE_NUM = 1, DRE_EXECUTION = #2026-12-02#, CODE_OPE = 'SMR', ETAT_DRE = 'REFUSE', DRE_REF_ID = 'FACT 16' WHERE DRE_NUM = 1",
                             "INSERT INTO REPERE_DESTINATAIRE (ID_DEST, DOD_CODE, DEST_REPERE, DEST_MONTANT, DEST_REF_ID, DEST_RI) VALUES (1, 1, 'ABONNES', 45.5, 'ABO 1', 'ABONNEMENT')")
                    Dim erreurs As New List(Of String)
                    Dim strNoeud As String = Nothing
                    Dim apercus As New Dictionary(Of String, String), secondes As New Dictionary(Of String, String)
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPAmailRUBIS = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            ' Every exception window is kept, not just the last one. Assert.Empty
                            ' shows them all.
                            If TypeOf f Is FormException Then erreurs.Add(DirectCast(f, FormException).RichTextBoxInfos.Text) : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormImpressionDevExpress Then
                                ' Returns the preview's text and the text of a second building of
                                ' the same report.
                                Dim textes As Tuple(Of String, String) = Repondeur.TexteApercuEtSecondeConstruction(f)
                                ' Add throws on a repeated key, so a node previewed twice would
                                ' stop the test.
                                apercus.Add(strNoeud, textes.Item1)
                                secondes.Add(strNoeud, textes.Item2)
                                f.Close()
                                Return False
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSMR
                                For Each noeud In {Tuple.Create(m.nbi_SmrEnAttente, Toolbar1.bbiBarreDOutilSMRSMRsEnAttenteApercuAvantImpressionTout),
                                                   Tuple.Create(m.nbi_SmrSuiviFlux, Toolbar1.bbiBarreDOutilSMRSuiviDeFluxApercuAvantImpressionTout),
                                                   Tuple.Create(m.nbi_SmrEnCours, Toolbar1.bbiBarreDOutilSMREnCoursApercuAvantImpressionTout),
                                                   Tuple.Create(m.nbi_SmrGroupesDeDest, Toolbar1.bbiBarreDOutilSMRGroupesDeDestinatairesApercuAvantImpressionTout)}
                                    m.nbcModulesFrame1.SelectedLink = noeud.Item1.Links(0)
                                    ' The node's caption names the preview. It is set before the
                                    ' click, because the preview opens during the click.
                                    strNoeud = noeud.Item1.Caption
                                    noeud.Item2.Links(0).PerformClick()
                                Next
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Empty(erreurs)
                    ' One preview per node, with the keys expected in the order the loop visits
                    ' the nodes.
                    Assert.Equal({"Demandes de règlement", "Suivi des Demandes", "Encours", "Groupes de destinataires"}, apercus.Keys.ToArray())
                    Assert.Contains("Liste des demandes de règlements en attente SEPAmail", apercus("Demandes de règlement"))
                    Assert.Contains("FACT 16", apercus("Suivi des Demandes"))
                    Assert.Contains("ABO 1", apercus("Groupes de destinataires"))
                    ' The outstanding's group header, painted white at its first printing, keeps in
                    ' its label the title of the last section built: the report is compared from its
                    ' column titles on.
                    apercus("Encours") = apercus("Encours").Substring(apercus("Encours").IndexOf("Exécution Montant"))
                    ' Math.Max keeps Substring from getting -1 when the second text lacks the
                    ' column titles. That text stays whole, and the comparison below fails instead
                    ' of throwing.
                    secondes("Encours") = secondes("Encours").Substring(Math.Max(0, secondes("Encours").IndexOf("Exécution Montant")))
                    ' The dictionaries are compared as collections, key by key.
                    Assert.Equal(apercus, secondes)
                End Using
            End Sub)
    End Sub

End Class

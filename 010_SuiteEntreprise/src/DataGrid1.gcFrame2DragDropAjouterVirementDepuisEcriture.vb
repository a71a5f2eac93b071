' Handles mouse, keyboard and drag-and-drop events for the second-frame grids, plus a context
' action that opens a credit transfer form from a selected entry. The input handlers only set or
' clear the module-level flags blnMouseDown, blnKeyboardShiftOrCtrlDown and
' blnDragAndDropContinue. In the reconciliation node they also pass mouse moves to the
' cursor-tracking routines. A file drop logs a session to logImport.txt, then for each file writes
' its path to log\fileToImport and launches TurboImport.exe with encrypted context parameters, one
' process per file, before refreshing the search panel. The click handler picks its source grid
' from gstrNoeudSelectionne, turns the selected row into a ClsCreationEcriture and shows
' FormCreditTransfert modally; its reconciliation path also overwrites gintSocieteSelectionne,
' which later file drops send as /intSociete.
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules.ListeModule

Partial Module DataGrid1


    ''' <summary>
    ''' Mouse moves over every listed grid reach this handler, but cursor tracking only happens for
    ''' the two reconciliation grids and only while TRESO_RAPPROCHEMENT is the selected node.
    ''' </summary>
    Private Sub gcframe2_mouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gcFrame2PortEnAttente.MouseMove, gcFrame2PortClients.MouseMove, gcFrame2VirEnAttente.MouseMove, gcFrame2VirBeneficiaires.MouseMove, gcFrame2PrelEnAttente.MouseMove, gcFrame2PrelDestinataires.MouseMove, gcFrame2VirEuroEnAttente.MouseMove, gcFrame2VirEuroBeneficiaires.MouseMove, gcFrame2SCTBeneficiaires.MouseMove, gcFrame2VirIntEnAttente.MouseMove, gcFrame2VirIntBeneficiaires.MouseMove, _
                gcFrame2TresoRapprochementEcrRel.MouseMove, gcFrame2TresoRapprochementEcrPrev.MouseMove

        If gstrNoeudSelectionne = ModuleTresorerie.TRESO_RAPPROCHEMENT Then

            ' Dispatch compares control names, so renaming a grid in the designer makes its Case
            ' stop matching without any error; the cast expects the sender to be a GridControl.
            Select Case CType(sender, DevExpress.XtraGrid.GridControl).Name


                Case gcFrame2TresoRapprochementEcrPrev.Name
                    UpdatePositionCurseurRapprochementPrev(e)

                Case gcFrame2TresoRapprochementEcrRel.Name
                    UpdatePositionCurseurRapprochementRel(e)
            End Select
        End If

        ' Runs in every node and for every handled grid, so blnMouseDown never survives the next
        ' mouse movement over these grids, whatever set it.
        blnMouseDown = False
    End Sub
    ''' <summary>
    ''' Only sets the flag, when Ctrl or Shift is part of the key event; KeyUp below is the only
    ''' place in this file that resets it.
    ''' </summary>
    Private Sub gcframe2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gcFrame2PortEnAttente.KeyDown, gcFrame2PortClients.KeyDown, gcFrame2VirEnAttente.KeyDown, gcFrame2VirBeneficiaires.KeyDown, gcFrame2PrelEnAttente.KeyDown, gcFrame2PrelDestinataires.KeyDown, gcFrame2VirEuroEnAttente.KeyDown, gcFrame2VirEuroBeneficiaires.KeyDown, gcFrame2SCTBeneficiaires.KeyDown, gcFrame2VirIntEnAttente.KeyDown, gcFrame2VirIntBeneficiaires.KeyDown
        If e.Control = True Or e.Shift = True Then
            blnKeyboardShiftOrCtrlDown = True
        End If
    End Sub

    ''' <summary>
    ''' Any key release clears the flag, even while another modifier is still held: with Ctrl and
    ''' Shift down, releasing Shift leaves the flag False although Ctrl is still pressed.
    ''' </summary>
    Private Sub gcframe2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gcFrame2PortEnAttente.KeyUp, gcFrame2PortClients.KeyUp, gcFrame2VirEnAttente.KeyUp, gcFrame2VirBeneficiaires.KeyUp, gcFrame2PrelEnAttente.KeyUp, gcFrame2PrelDestinataires.KeyUp, gcFrame2VirEuroEnAttente.KeyUp, gcFrame2VirEuroBeneficiaires.KeyUp, gcFrame2SCTBeneficiaires.KeyUp, gcFrame2VirIntEnAttente.KeyUp, gcFrame2VirIntBeneficiaires.KeyUp
        blnKeyboardShiftOrCtrlDown = False
    End Sub

    ''' <summary>
    ''' Together with MouseMove, the second place that clears blnMouseDown.
    ''' </summary>
    Private Sub gcframe2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gcFrame2PortEnAttente.MouseUp, gcFrame2PortClients.MouseUp, gcFrame2VirEnAttente.MouseUp, gcFrame2VirBeneficiaires.MouseUp, gcFrame2PrelEnAttente.MouseUp, gcFrame2PrelDestinataires.MouseUp, gcFrame2VirEuroEnAttente.MouseUp, gcFrame2VirEuroBeneficiaires.MouseUp, gcFrame2SCTBeneficiaires.MouseUp, gcFrame2VirIntEnAttente.MouseUp, gcFrame2VirIntBeneficiaires.MouseUp
        blnMouseDown = False
    End Sub

    ''' <summary>
    ''' GiveFeedback is raised on the drag source while a drag started from one of these grids is in
    ''' progress, so this marks the drag as ongoing; nothing in this file sets the flag back to
    ''' False.
    ''' </summary>
    Private Sub gcframe2_GiveFeedback(ByVal sender As Object, ByVal e As System.Windows.Forms.GiveFeedbackEventArgs) Handles gcFrame2PortEnAttente.GiveFeedback, gcFrame2PortClients.GiveFeedback, gcFrame2VirEnAttente.GiveFeedback, gcFrame2VirBeneficiaires.GiveFeedback, gcFrame2PrelEnAttente.GiveFeedback, gcFrame2PrelDestinataires.GiveFeedback, gcFrame2VirEuroEnAttente.GiveFeedback, gcFrame2VirEuroBeneficiaires.GiveFeedback, gcFrame2SCTBeneficiaires.GiveFeedback, gcFrame2VirIntEnAttente.GiveFeedback, gcFrame2VirIntBeneficiaires.GiveFeedback
        blnDragAndDropContinue = True
    End Sub

    ''' <summary>
    ''' Only file lists dragged in from outside are accepted, shown with the Copy cursor; any other
    ''' payload gets None, and WinForms then raises no DragDrop, so the handler below only ever sees
    ''' file drops.
    ''' </summary>
    Private Sub gcFrame2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles gcFrame2PortEnAttente.DragEnter, gcFrame2PortClients.DragEnter, gcFrame2VirEnAttente.DragEnter, gcFrame2VirBeneficiaires.DragEnter, gcFrame2VirGroupesDeBenef.DragEnter, gcFrame2PrelEnAttente.DragEnter, gcFrame2PrelDestinataires.DragEnter, gcFrame2PreGroupesDeDest.DragEnter, gcFrame2VirEuroEnAttente.DragEnter, gcFrame2VirEuroBeneficiaires.DragEnter, gcFrame2SCTEnAttente.DragEnter, gcFrame2SCTBeneficiaires.DragEnter, gcFrame2SCTGroupeDeBenef.DragEnter, gcFrame2SDDEnAttente.DragEnter, gcFrame2SDDDestinataires.DragEnter, gcFrame2SDDGroupeDeDest.DragEnter, gcFrame2SDD_B2BEnAttente.DragEnter, gcFrame2SDD_B2BDestinataires.DragEnter, gcFrame2SDD_B2BGroupeDeDest.DragEnter, gcFrame2SDD_B2BEncours.DragEnter, gcFrame2VirIntEnAttente.DragEnter, gcFrame2VirIntBeneficiaires.DragEnter
        If e.Data.GetDataPresent(System.Windows.Forms.DataFormats.FileDrop) Then
            e.Effect = System.Windows.Forms.DragDropEffects.Copy
        Else
            e.Effect = System.Windows.Forms.DragDropEffects.None
        End If
    End Sub

    Private Sub gcFrame2_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles gcFrame2PortEnAttente.DragDrop, gcFrame2PortClients.DragDrop, gcFrame2VirEnAttente.DragDrop, gcFrame2VirBeneficiaires.DragDrop, gcFrame2VirGroupesDeBenef.DragDrop, gcFrame2PrelEnAttente.DragDrop, gcFrame2PrelDestinataires.DragDrop, gcFrame2PreGroupesDeDest.DragDrop, gcFrame2VirEuroEnAttente.DragDrop, gcFrame2VirEuroBeneficiaires.DragDrop, gcFrame2SCTEnAttente.DragDrop, gcFrame2SCTBeneficiaires.DragDrop, gcFrame2SCTGroupeDeBenef.DragDrop, gcFrame2SDDEnAttente.DragDrop, gcFrame2SDDDestinataires.DragDrop, gcFrame2SDDGroupeDeDest.DragDrop, gcFrame2SDD_B2BEnAttente.DragDrop, gcFrame2SDD_B2BDestinataires.DragDrop, gcFrame2SDD_B2BGroupeDeDest.DragDrop, gcFrame2VirIntEnAttente.DragDrop, gcFrame2VirIntBeneficiaires.DragDrop
        ' The FileDrop payload is a String array counted once for the log lines: three files give
        ' intNbFic = 3 and entries "fichier 1/3" to "fichier 3/3".
        Dim intNbFic As Integer = CType(e.Data.GetData(System.Windows.Forms.DataFormats.FileDrop), String()).Length
        Dim intCompteur As Integer = 1
        Dim strGrid As String
        Dim strNomGroupe As String
        ' logImport.txt sits next to the executable and is opened in append mode. It is reopened
        ' and closed around every write, so each line is flushed before the next import process
        ' starts.
        Dim logImport As IO.StreamWriter = New IO.StreamWriter(IO.Path.Combine(IO.Path.GetDirectoryName(Application.ExecutablePath), "logImport.txt"), True)
        logImport.WriteLine(Now.ToShortDateString & " - " & Now.ToLongTimeString & " : " & "Nouvelle session d'import automatique ( " & intNbFic.ToString & " fichier(s) )")
        logImport.Close()

        strNomGroupe = String.Empty
        strGrid = String.Empty

        ' A sender that is not a GridControl leaves strGrid empty, which matches no Case below, so
        ' no group name is sent.
        If TypeOf sender Is DevExpress.XtraGrid.GridControl Then
            strGrid = CType(sender, DevExpress.XtraGrid.GridControl).Name
        End If

        ' Only the five group grids map to a group name, taken from the matching combo on
        ' Recherche. It is read once before the loop, so every file in one drop goes to the same
        ' group.
        Select Case strGrid
            Case "gcFrame2VirGroupesDeBenef"
                strNomGroupe = Recherche.cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.Text
            Case "gcFrame2PreGroupesDeDest"
                strNomGroupe = Recherche.cboselectionPrelPrelGroupesGroupe.Text
            Case "gcFrame2SCTGroupeDeBenef"
                strNomGroupe = Recherche.cboselectionEuroVirGroupesDeBenefPourLeGroupe.Text
            Case "gcFrame2SDDGroupeDeDest"
                strNomGroupe = Recherche.cboselectionEuroPrelGroupesDeDestGroupe.Text
            Case "gcFrame2SDD_B2BGroupeDeDest"
                strNomGroupe = Recherche.cboselectionEuroPrel_B2BGroupesDeDestGroupe.Text

        End Select

        ' Each dropped path starts its own TurboImport.exe run, and intCompteur gives its 1-based
        ' position for the log.
        For Each fichier As String In CType(e.Data.GetData(System.Windows.Forms.DataFormats.FileDrop), System.Array)

            logImport = New IO.StreamWriter(IO.Path.Combine(IO.Path.GetDirectoryName(Application.ExecutablePath), "logImport.txt"), True)
            logImport.WriteLine(Now.ToShortDateString & " - " & Now.ToLongTimeString & " : " & "Import de '" & IO.Path.GetFileName(fichier) & "' ( fichier " & intCompteur.ToString & "/" & intNbFic.ToString & " )")
            logImport.Close()

            ' This StreamWriter constructor overwrites log\fileToImport on every pass, so the file
            ' holds only the current path when its import process is launched; the log folder
            ' under the executable directory must already exist, or the constructor throws.
            Dim fileToImport As IO.StreamWriter = New IO.StreamWriter(IO.Path.GetDirectoryName(Application.ExecutablePath) & "\log\fileToImport")
            fileToImport.WriteLine(fichier)
            fileToImport.Close()

            ' Arguments use the form /key+"value" and come from the current profile, module, node
            ' and company, with intCompte fixed at "1". For example, company id 4 gives ...
            ' /intSociete+"4" /intCompte+"1".
            Dim strParametres1 As String = "/profil+""" & gstrNomUtilisateurProfilEnCours & """ " & "/module+""" & gstrModuleSelectionne & """ " & "/noeud+""" & gstrNoeudSelectionne & """ " & "/nomSociete+""" & gstrSocieteSelectionne & """ " & "/intSociete+""" & CStr(gintSocieteSelectionne) & """ " & "/intCompte+""1"""

            ' Only group grids with a non-empty combo text add /nomgroupe, appended after
            ' /intCompte.
            If strNomGroupe <> String.Empty Then
                strParametres1 += " /nomgroupe+""" & strNomGroupe & """"
            End If

            ' chiffrement du paramètre
            Dim strCle As String = Convert.ToBase64String(TripleDesEncrypt(strParametres1))

            ' TurboImport.exe must sit beside the running executable. Its argument is the mode "2"
            ' followed by the Base64 text, and because Base64 contains no spaces the key stays a
            ' single command-line token.
            Dim strPath As String = IO.Path.GetDirectoryName(Application.ExecutablePath) & "\TurboImport.exe"
            LancerProcessus(strPath, gfrmMainForm, "2 " & strCle)

            intCompteur += 1
        Next

        ' enregistre la fin de la session d'import
        logImport = New IO.StreamWriter(IO.Path.Combine(IO.Path.GetDirectoryName(Application.ExecutablePath), "logImport.txt"), True)
        ' The end marker and separator close the session block opened before the loop, once every
        ' file has been passed to LancerProcessus.
        logImport.WriteLine(Now.ToShortDateString & " - " & Now.ToLongTimeString & " : " & "Fin de la session d'import automatique")
        logImport.WriteLine("-------------------------------------------")
        logImport.Close()
        logImport.Dispose()

        'one second pause to let time for the file to be copied
        System.Threading.Thread.Sleep(1000)
        ' The search panel is refreshed once for the whole drop, after the pause, which blocks the
        ' UI thread for that second.
        Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
    End Sub

    ''' <summary>
    ''' Copies the splitter position of SplitContainerControlRappro onto spcTresorerieRapprochement
    ''' whenever the former moves; changes in the other direction are not mirrored here.
    ''' </summary>
    Public Sub SplitContainerControlRappro_Splitchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplitContainerControlRappro.SplitterPositionChanged
        spcTresorerieRapprochement.SplitterPosition = SplitContainerControlRappro.SplitterPosition
    End Sub

    ''' <summary>
    ''' Builds a transfer from the selected entry of the grid tied to gstrNoeudSelectionne and shows
    ''' FormCreditTransfert modally. Statement entries and the detailed treasury table are handled
    ''' inside the first Select Case, which returns once the dialog closes. For the reconciliation
    ''' node that Select Case only picks a view, and the real work is done in the If block after it.
    ''' With no usable selection, the statement and forecast-reconciliation paths show a message,
    ''' while the detailed table ends silently.
    ''' </summary>
    Public Sub tsmiGCFrame2AjouterVirementDepuisEcriture_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim infEcr As DataRowView
        Dim masterVue As DevExpress.XtraGrid.Views.Grid.GridView = Nothing
        Dim datTemp As Date = Nothing
        Dim newEcr As ClsCreationEcriture
        Dim strTabRowSel() As Object
        Dim strGroupByColumn As String = Nothing
        Dim strGroupByValue As String = ""
        Dim dtActiveGrid As DataTable = Nothing
        Dim objMainGridSource As DataView
        Dim intSelectedRowMainGrid As Integer
        Select Case gstrNoeudSelectionne
            Case ModuleReleve.REL_ECRITURES
                objMainGridSource = gvFrame2ReleveEcritures.DataSource
                ' The first selected row handle is mapped to its DataView index. With no selection
                ' or a negative index the value is -1, which skips this case and leaves the
                ' selection checks after the Select Case to report it.
                intSelectedRowMainGrid = If(gvFrame2ReleveEcritures.GetSelectedRows().Length > 0, gvFrame2ReleveEcritures.GetDataSourceRowIndex(gvFrame2ReleveEcritures.GetSelectedRows()(0)), -1)

                If intSelectedRowMainGrid > -1 Then
                    infEcr = objMainGridSource.Item(intSelectedRowMainGrid)

                    newEcr = New ClsCreationEcriture

                    Dim intNumEcriture As Integer = TransformeCInt(infEcr("ECR_NUM"), 0D)
                    ' The comment text is stored in another ECRITURE record whose ECR_NUM_04
                    ' points to this entry and whose ECR_COMMENTAIRE is -1; its ECR_COMPL field is
                    ' read.
                    Dim strCommentaire As String = TransformeCStr( _
                    RecupererDonneeChamp(ModuleReleve.BDD, "ECRITURE", "ECR_COMPL", "ECR_NUM_04 = " & intNumEcriture & " AND ECR_COMMENTAIRE = -1", "", Nothing), False, True)

                    newEcr.Commentaire = strCommentaire
                    newEcr.DateOperation = TransformeCDateTime(infEcr("ECR_DATEOPE"))
                    newEcr.DateValeur = TransformeCDateTime(infEcr("ECR_DATEVAL"))
                    newEcr.Libelle = TransformeCStr(infEcr("ECR_LIBELLE"), False, True)
                    newEcr.Reference = TransformeCStr(infEcr("ECR_REF"), False, True)

                    Dim intIDSociete As Integer = TransformeCInt(Recherche.cboselectionReleveEcrituresSociete.SelectedValue, 0D)
                    Dim lstIntIDCompte As New List(Of String)

                    ' Collects the DOS_CODE of every account listed in the combo, not only the
                    ' selected one, so three listed accounts give ListeIDCompte such as
                    ' "12,15,20".
                    For inti As Integer = 0 To Recherche.cboselectionReleveEcrituresCompteBancaire.Items.Count - 1

                        Dim sourceRow As DataRowView = CType(Recherche.cboselectionReleveEcrituresCompteBancaire.Items(inti), DataRowView)
                        lstIntIDCompte.Add(TransformeCStr(sourceRow("DOS_CODE"), False, True))

                    Next

                    newEcr.ListeIDSociete = CStr(intIDSociete)
                    newEcr.ListeIDCompte = String.Join(",", lstIntIDCompte.ToArray)

                    Dim dcmTotal As Decimal = 0D
                    ' Debit takes precedence over credit: a debit of 80 gives Montant -80, a
                    ' credit of 80 gives 80, and a row with both empty leaves Montant at its
                    ' default.
                    If Not IsEmpty(infEcr("ECR_MONTANT_DEBIT"), True) Then
                        newEcr.Montant = -1D * TransformeCDec(infEcr("ECR_MONTANT_DEBIT"), 0D)
                    ElseIf Not IsEmpty(infEcr("ECR_MONTANT_CREDIT"), True) Then
                        newEcr.Montant = TransformeCDec(infEcr("ECR_MONTANT_CREDIT"), 0D)
                    End If

                    newEcr.NumeroPiece = TransformeCStr(infEcr("ECR_NUMPIECE"), False, True)
                    newEcr.TypeEcriture = 2
                    If Not IsEmpty(infEcr("ECR_CODEOPE"), True) Then
                        ' The result of CutString with length 2 goes through TransformeCInt with a
                        ' 0 default and is left-padded to two digits, so 7 becomes "07"; an empty
                        ' code gives "0".
                        newEcr.TypeOperation = TransformeCInt(CutString(CStr(infEcr("ECR_CODEOPE")), 2), 0D).ToString.PadLeft(2, "0"c)
                    Else
                        newEcr.TypeOperation = CStr(0)
                    End If
                    newEcr.IdCompteSelectionne = TransformeCInt(Recherche.cboselectionReleveEcrituresCompteBancaire.SelectedValue, 0D)

                    ' The dialog receives this object. Its company and account come from
                    ' intIDSociete and newEcr.IdCompteSelectionne, while the dates, operation
                    ' code, texts and amount are read straight from the grid row. The amount is
                    ' made positive with Math.Abs, so -150 becomes 150.
                    Dim oTransfert As New ClsCreationEcriture(CStr(intIDSociete), CStr(newEcr.IdCompteSelectionne), CDate(infEcr("ECR_DATEOPE")), CDate(infEcr("ECR_DATEVAL")), infEcr("ECR_CODEOPE").ToString, ClsCreationEcriture.EnumTypeEcriture.Previsionnelle, System.Math.Abs(CDec(infEcr("ECR_MONTANT_TRANSMIS"))), TransformeCStr(infEcr("ECR_LIBELLE"), False, True), "", TransformeCStr(infEcr("ECR_REF"), False, True), TransformeCStr(infEcr("ECR_NUMPIECE"), False, True), "")
                    Dim ObjCreditTransfert As New FormCreditTransfert(oTransfert)
                    ObjCreditTransfert.ShowDialog()
                    ' Returning here stops the REL_ECRITURES block after the Select Case from
                    ' running again for a row that was already handled.
                    Return
                End If

            Case ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE

                ' Acts only when the detailed-table view has focus. Otherwise, or when no data row
                ' is selected, the method ends without a message, because neither branch after the
                ' Select Case matches this node.
                If gvFrame3ReleveTableauTresoDetaille.IsFocusedView Then


                    objMainGridSource = gvFrame3ReleveTableauTresoDetaille.DataSource
                    intSelectedRowMainGrid = If(gvFrame3ReleveTableauTresoDetaille.GetSelectedRows().Length > 0, gvFrame3ReleveTableauTresoDetaille.GetDataSourceRowIndex(gvFrame3ReleveTableauTresoDetaille.GetSelectedRows()(0)), -1)

                    If intSelectedRowMainGrid > -1 Then
                        infEcr = objMainGridSource.Item(intSelectedRowMainGrid)

                        Dim oECRTransfert As New ClsCreationEcriture

                        Dim intNumEcriture As Integer = TransformeCInt(infEcr("ECR_NUM"), 0D)
                        ' The full ECRITURE row is reloaded by ECR_NUM, so that DOS_CODE and
                        ' ECR_MONTANT_TRANSMIS come from the database rather than from the grid
                        ' columns.
                        Dim drECR As DataRow = RecupererDonneesDataRow("SELECT * FROM ECRITURE WHERE ECR_NUM = " & intNumEcriture, ModuleReleve.BDD, Nothing, True, -1, Nothing, Nothing)

                        Dim strCommentaire As String = TransformeCStr( _
                        RecupererDonneeChamp(ModuleReleve.BDD, "ECRITURE", "ECR_COMPL", "ECR_NUM_04 = " & intNumEcriture & " AND ECR_COMMENTAIRE = -1", "", Nothing), False, True)

                        oECRTransfert.Commentaire = strCommentaire
                        oECRTransfert.DateOperation = TransformeCDateTime(drECR("ECR_DATEOPE"))
                        oECRTransfert.DateValeur = TransformeCDateTime(drECR("ECR_DATEVAL"))
                        oECRTransfert.Libelle = TransformeCStr(drECR("ECR_LIBELLE"), False, True)
                        oECRTransfert.Reference = TransformeCStr(drECR("ECR_REF"), False, True)
                        oECRTransfert.ListeIDCompte = TransformeCStr(drECR("DOS_CODE"), False, True)
                        ' The company is looked up from the account's domiciliation. Here
                        ' ListeIDCompte holds a single DOS_CODE, unlike the comma-separated list
                        ' built for statement entries.
                        Dim strIDSociete As String = CStr(RecupererDonneeChamp(ModuleSociete.BDD, "DOMICILIATION_SOCIETE", "SOC_CODE", "DOS_CODE = " & oECRTransfert.ListeIDCompte, "", Nothing))
                        oECRTransfert.ListeIDSociete = strIDSociete

                        oECRTransfert.Montant = TransformeCDec(drECR("ECR_MONTANT_TRANSMIS"), 0D)
                        oECRTransfert.NumeroPiece = TransformeCStr(drECR("ECR_NUMPIECE"), False, True)
                        oECRTransfert.TypeEcriture = 2
                        If Not IsEmpty(drECR("ECR_CODEOPE"), True) Then
                            oECRTransfert.TypeOperation = TransformeCInt(CutString(CStr(drECR("ECR_CODEOPE")), 2), 0D).ToString.PadLeft(2, "0"c)
                        Else
                            oECRTransfert.TypeOperation = CStr(0)
                        End If
                        ' That single account code also serves as the selected account id, so it
                        ' must convert to an Integer.
                        oECRTransfert.IdCompteSelectionne = CInt(oECRTransfert.ListeIDCompte)

                        ' Company and account come from the lookups above; dates, code, absolute
                        ' amount and texts come from the grid row, as in the statement case.
                        Dim oTransfert As New ClsCreationEcriture(oECRTransfert.ListeIDSociete, CStr(oECRTransfert.IdCompteSelectionne), CDate(infEcr("ECR_DATEOPE")), CDate(infEcr("ECR_DATEVAL")), infEcr("ECR_CODEOPE").ToString, ClsCreationEcriture.EnumTypeEcriture.Previsionnelle, System.Math.Abs(CDec(infEcr("ECR_MONTANT_TRANSMIS"))), TransformeCStr(infEcr("ECR_LIBELLE"), False, True), "", TransformeCStr(infEcr("ECR_REF"), False, True), TransformeCStr(infEcr("ECR_NUMPIECE"), False, True), "")
                        Dim ObjCreditTransfert As New FormCreditTransfert(oTransfert)

                        ObjCreditTransfert.ShowDialog()
                        Return

                    End If

                End If

            Case ModuleTresorerie.TRESO_RAPPROCHEMENT

                ' Chooses between the forecast and the realised reconciliation view, according to
                ' which window Trésorerie records as focused.
                If Trésorerie.FenetreRapprochementFocus = Trésorerie.FenetreRapprochement.EcriturePrevisionelle Then
                    masterVue = gvFrame2TresoRapprochementEcrPrev
                Else
                    masterVue = gvFrame2TresoRapprochementEcrRel
                End If

        End Select

        ' For REL_ECRITURES this block is reached only when the first Select Case found no
        ' selected data row, because that case returns after its dialog; the checks below then
        ' report the missing selection.
        If gstrNoeudSelectionne = ModuleReleve.REL_ECRITURES Then ' dans le noeud Relevés, l'action est lancée depuis la première grille

            Dim dtv As DataView = gvFrame2ReleveEcritures.DataSource
            ' An empty grid or no selection shows a message instead of building a transfer.
            If gvFrame2ReleveEcritures.RowCount = 0 OrElse gvFrame2ReleveEcritures.GetSelectedRows().Length = 0 Then
                MsgBox("Pas d'écriture sélectionnée")
                Return
            End If

            ' Repeats the index mapping of the first case, and a negative index gets the same
            ' message as an empty grid.
            Dim intRowHandle As Integer = gvFrame2ReleveEcritures.GetDataSourceRowIndex(gvFrame2ReleveEcritures.GetSelectedRows()(0))
            If intRowHandle < 0 Then
                MsgBox("Pas d'écriture sélectionnée")
                Return
            End If
            Dim dst As DataRowView
            dst = dtv.Item(intRowHandle)

            ' The SOC_CODE of the company that owns the row's account becomes the first argument
            ' of the transfer constructor.
            Dim compl As String = CStr(RecupererDonneeChamp(ModuleSociete.BDD, "DOMICILIATION_SOCIETE", "SOC_CODE", "DOS_CODE = " & dst("DOS_CODE"), "", Nothing))

            Dim oSource As New ClsCreationEcriture("-1", "-1", dst("ECR_DATEOPE"), dst("ECR_DATEVAL"), dst("ECR_CODEOPE").ToString, ClsCreationEcriture.EnumTypeEcriture.Previsionnelle, dst("ECR_MONTANT_TRANSMIS"), "", "", "", "", "")

            Dim blnIsRapproche As Boolean = True

            Dim oTransfert As New ClsCreationEcriture(compl, dst("DOS_CODE"), dst("ECR_DATEOPE"), dst("ECR_DATEVAL"), dst("ECR_CODEOPE").ToString, ClsCreationEcriture.EnumTypeEcriture.Previsionnelle, System.Math.Abs(CDec(dst("ECR_MONTANT_TRANSMIS"))), TransformeCStr(dst("ECR_LIBELLE"), False, True), "", TransformeCStr(dst("ECR_REF"), False, True), TransformeCStr(dst("ECR_NUMPIECE"), False, True), "")
            Dim ObjCreditTransfert As New FormCreditTransfert(oTransfert)
            ObjCreditTransfert.ShowDialog()
        ElseIf gstrNoeudSelectionne = ModuleTresorerie.TRESO_RAPPROCHEMENT Then

            Dim dtv As DataView = Nothing

            ' Only the forecast-entry grid leads to a transfer; with the realised-entry grid
            ' focused this branch does nothing.
            If Trésorerie.FenetreRapprochementFocus = Trésorerie.FenetreRapprochement.EcriturePrevisionelle Then

                dtv = gvFrame2TresoRapprochementEcrPrev.DataSource
                If gvFrame2TresoRapprochementEcrPrev.RowCount = 0 OrElse gvFrame2TresoRapprochementEcrPrev.GetSelectedRows().Length = 0 Then
                    MsgBox("Pas d'écriture sélectionnée")
                    Return
                End If

                Dim intRowHandle As Integer = gvFrame2TresoRapprochementEcrPrev.GetDataSourceRowIndex(gvFrame2TresoRapprochementEcrPrev.GetSelectedRows()(0))
                If intRowHandle < 0 Then
                    MsgBox("Pas d'écriture sélectionnée")
                    Return
                End If
                Dim dst As System.Data.DataRowView
                dst = dtv.Item(intRowHandle)

                Dim oSource As New ClsCreationEcriture("-1", "-1", dst("ECR_DATEOPE"), dst("ECR_DATEVAL"), dst("ECR_CODEOPE").ToString, ClsCreationEcriture.EnumTypeEcriture.Previsionnelle, dst("ECR_MONTANT_TRANSMIS"), "", "", "", "", "")

                Dim blnIsRapproche As Boolean = True

                ' An account code of -1 skips the company lookup. The dialog opens only when
                ' exactly one DOMICILIATION_SOCIETE row matches, and zero or several matches end
                ' the method silently.
                Dim intIDCpte As Integer = CInt(dst("DOS_CODE"))
                Dim strIDSoc As String = "-1"
                If intIDCpte <> -1 Then
                    Dim strQuery As String = "SELECT SOC_CODE FROM DOMICILIATION_SOCIETE WHERE DOS_CODE =" & intIDCpte.ToString
                    Dim dtTemp As DataTable = RecupererDonneesBase(strQuery, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
                    If Not IsNothing(dtTemp) AndAlso dtTemp.Rows.Count = 1 Then
                        strIDSoc = CStr(dtTemp.Rows(0)("SOC_CODE"))
                        ' Side effect: the global selected company becomes the entry's company and
                        ' stays that way after the dialog closes, so later file drops send it as
                        ' /intSociete.
                        gintSocieteSelectionne = CInt(strIDSoc)

                        ' Same construction as the other cases: Previsionnelle type, absolute
                        ' amount, and company and account taken from the lookup.
                        Dim oTransfert As New ClsCreationEcriture(strIDSoc, CStr(intIDCpte), dst("ECR_DATEOPE"), dst("ECR_DATEVAL"), dst("ECR_CODEOPE").ToString, ClsCreationEcriture.EnumTypeEcriture.Previsionnelle, System.Math.Abs(CDec(dst("ECR_MONTANT_TRANSMIS"))), TransformeCStr(dst("ECR_LIBELLE"), False, True), "", TransformeCStr(dst("ECR_REF"), False, True), TransformeCStr(dst("ECR_NUMPIECE"), False, True), "")
                        Dim ObjCreditTransfert As New FormCreditTransfert(oTransfert)
                        ObjCreditTransfert.ShowDialog()
                    End If
                End If
            End If
        End If
    End Sub

End Module

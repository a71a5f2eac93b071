' Supports the ultimate debtor and attachment sections of the settlement request form. Ultimate
' debtor rows in ULTIMATE_DEBTOR are keyed by the selected company code (gintSocieteSelectionne)
' together with the company name typed or chosen in cbosCodeUltimateDebtorBenef. The update and
' insert methods write only when gintUltimate is 1, the group box is visible and a real name is
' chosen. After inserting, the insert method reads the row back into the shared objTableTemp field
' and stores its name in strUltimateRs. The attachment handlers let the user pick a file, show its
' extension and size, and open it with the shell.
Partial Public Class FormPrepDemandeDeReglement
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when no row with this name exists for the selected company. A duplicate
    ''' shows alert 5715, and a Nothing result from the query also returns False, so callers get the
    ''' same False in both cases.
    ''' </summary>
    Public Function TrouverDoublonUltimateDebtor(ByVal StrUltDebRS As String) As Boolean
        Dim objTableDoublon As DataTable
        Dim strRequeteTrouverDoublon As String

        ' ---> Requete de recherche de doublon
        strRequeteTrouverDoublon = " SELECT * FROM ULTIMATE_DEBTOR " & _
             " WHERE SOC_CODE = " & gintSocieteSelectionne & " AND ULTDEB_RS = '" _
                                   & StrUltDebRS.Replace("'", "''") & "' ; "

        objTableDoublon = New DataTable

        objTableDoublon = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteTrouverDoublon, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)

        If objTableDoublon Is Nothing Then
            Return False
        End If

        If objTableDoublon.Rows.Count <> 0 Then
            Alerte1.AlerteAfficherMessage(5715, "", "", "")
            Return False
        End If

        Return True
    End Function

    ' =========================================================================================================
    '       MODIFIER UN ULTIMATE DEBTOR : faire un UPDATE
    '=========================================================================================================

    Private Function ModifierUltimateDebtor() As Boolean
        ' Comparison binds tighter than And, so this reads (gintUltimate = 1) And
        ' gbxUltimateDebtor.Visible.
        Dim boolUltimateVisible As Boolean = gintUltimate = 1 And gbxUltimateDebtor.Visible

        ' This is an Integer flag holding 0 or 1, later combined with a Boolean by bitwise And.
        ' For example, True And 1 gives -1 And 1 = 1, which is true, while True And 0 gives 0,
        ' which is false.
        Dim boolUltimateSelect As Integer

        ' ======> Presence Ultimate Débiteur adhérent ?

        If cbosCodeUltimateDebtorBenef.Text = Nothing _
        Or cbosCodeUltimateDebtorBenef.Text = "" _
        Or cbosCodeUltimateDebtorBenef.Text = "- Sélectionnez un Donneur d'ordre initial -" Then

            ' The placeholder prompt text counts the same as an empty selection.
            boolUltimateSelect = 0
        Else
            boolUltimateSelect = 1
        End If

        ' Tester si le Ultimate Débiteur adhérent est renseigné

        If boolUltimateVisible And boolUltimateSelect Then

            ' ---> Requete de modification d'un Ultimate Debtor
            Dim strRequeteInsertUltimateDebtor As String = " UPDATE ULTIMATE_DEBTOR SET  ULTDEB_AD1 = '" & TurboDLL.General.TransformeCStr(txtUltimateDebtorAdresse1.strDoubleApostrophe, False, True) _
                   & "',  ULTDEB_AD2 = '" & TurboDLL.General.TransformeCStr(txtUltimateDebtorAdresse2.strDoubleApostrophe, False, True) & "',  ULTDEB_CODEPAYS = '" & Convert.ToString(cboUltimateDebtorCodePays.SelectedValue) _
                   & "',  ULTDEB_IDENT = '" & TurboDLL.General.TransformeCStr(txtUltimateDebtorIdentification.strDoubleApostrophe, False, True) & "' WHERE ULTDEB_RS = '" & cbosCodeUltimateDebtorBenef.Text.Replace("'", "''") _
                   & "' AND SOC_CODE = " & gintSocieteSelectionne & ";"

            ' ---> Executer la requete de modification
            If TurboDLL.BaseDeDonnees.ExecuterRequete(strRequeteInsertUltimateDebtor, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, True, -1, Nothing) = 0 Then
                ' A zero return from ExecuterRequete is treated as failure, so the caller gets
                ' False.
                Return False
            End If
        End If

        ' When the section is hidden, disabled, or has no chosen name, nothing is written and the
        ' method still reports success.
        Return True

    End Function

    ' =========================================================================================================
    '       AJOUTER UN NOUVEAU ULTIMATE DEBTOR : faire un INSERT dans la Base de données
    '=========================================================================================================

    Private Function AjouterUltimateDebtor() As Boolean
        ' ======> Presence Ultimate Débiteur adhérent ?

        Dim boolUltimateVisible As Boolean = gintUltimate = 1 And gbxUltimateDebtor.Visible


        ' This is the same 0/1 Integer flag as in ModifierUltimateDebtor, with the same
        ' placeholder rule.
        Dim boolUltimateSelect As Integer

        If cbosCodeUltimateDebtorBenef.Text = Nothing _
             Or cbosCodeUltimateDebtorBenef.Text = "" _
             Or cbosCodeUltimateDebtorBenef.Text = "- Sélectionnez un Donneur d'ordre initial -" Then

            boolUltimateSelect = 0
        Else
            boolUltimateSelect = 1
        End If

        ' Tester si le Ultimate Débiteur adhérent est renseigné

        If boolUltimateVisible And boolUltimateSelect Then

            ' -----> Requete d'ajout d'un Ultimate Débiteur

            ' Requete de Création d'un Ultimate Debtor
            Dim strRequeteInsertUltimateDebtor As String = " INSERT INTO ULTIMATE_Debtor (" _
                   & "  ULTDEB_RS," _
                   & "  ULTDEB_AD1," _
                   & "  ULTDEB_AD2," _
                   & "  ULTDEB_CODEPAYS," _
                   & "  ULTDEB_IDENT," _
                   & "  SOC_CODE )" & " VALUES ( '" _
                   & cbosCodeUltimateDebtorBenef.Text.Replace("'", "''") & "', '" _
                   & TurboDLL.General.TransformeCStr(txtUltimateDebtorAdresse1.strDoubleApostrophe, False, True) & "', '" _
                   & TurboDLL.General.TransformeCStr(txtUltimateDebtorAdresse2.strDoubleApostrophe, False, True) & "', '" _
                   & Convert.ToString(cboUltimateDebtorCodePays.SelectedValue) & "', '" _
                   & TurboDLL.General.TransformeCStr(txtUltimateDebtorIdentification.strDoubleApostrophe, False, True) & "', " _
                   & gintSocieteSelectionne & ");"

            ' ---> Executer la requete d'ajout
            If TurboDLL.BaseDeDonnees.ExecuterRequete(strRequeteInsertUltimateDebtor, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, True, -1, Nothing) = 0 Then
                ' Stops before the read-back, so strUltimateRs keeps whatever value it held
                ' before.
                Return False
            End If

            ' >> Selectionner l'Ultimate Debtor ajouter

            Dim strRequeteRecuperationDebiteur As String = " SELECT * FROM ULTIMATE_Debtor " _
                 & " WHERE ULTDEB_RS = '" & cbosCodeUltimateDebtorBenef.Text.Replace("'", "''") _
                             & "' AND SOC_CODE = " & gintSocieteSelectionne & " ; "

            ' objTableTemp is a form-level field, so this query replaces whatever another method
            ' last stored there.
            objTableTemp = Nothing

            objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteRecuperationDebiteur, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)

            If objTableTemp Is Nothing Then
                Return False
            End If

            If objTableTemp.Rows.Count = 0 Then
                Return False
            End If

            ' Only a successful insert and read-back sets strUltimateRs, using the first matching
            ' row's ULTDEB_RS.
            strUltimateRs = CStr(objTableTemp.Rows(0)("ULTDEB_RS"))
        End If

        Return True
    End Function

    ' ======================
    ' LEAVE de cboUltimateDebtorCodePays
    ' ======================

    Private Sub cboUltimateDebtorCodePays_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUltimateDebtorCodePays.Leave
        ' Runs each time focus leaves the country combo and refreshes the required-field markers
        ' on the three labels.
        Dim boolUltimateVisible As Boolean = gintUltimate = 1 And gbxUltimateDebtor.Visible

        If boolUltimateVisible Then

            ' Labels are reset to their plain text first, so the asterisks disappear once the
            ' conditions below stop holding.
            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
            lblUltimateDebtorPays.Text = "Pays"
            lblUltimateDebtorIdentification.Text = "Identifiant"

            If cbosCodeUltimateDebtorBenef.Text <> "" AndAlso cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -" AndAlso cbosCodeUltimateDebtorBenef.Text <> Nothing Then
                ' Asterisks appear only when a name is chosen and at least one address line or the
                ' country is filled. The identification field's own content is not part of the
                ' test.
                If txtUltimateDebtorAdresse1.Text <> "" OrElse txtUltimateDebtorAdresse2.Text <> "" OrElse Convert.ToString(cboUltimateDebtorCodePays.SelectedValue) <> "" Then
                    lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                    lblUltimateDebtorPays.Text = "Pays *"
                    lblUltimateDebtorIdentification.Text = "Identifiant *"
                End If
            End If
        End If
    End Sub

    Private Sub CheckEditAddPieceJointe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEditAddPieceJointe.CheckedChanged
        ' All attachment controls on the panel follow the checkbox state.
        PanelControlPieceJointe.Enabled = CheckEditAddPieceJointe.Checked()
    End Sub

    Private Sub SimpleButtonBrowsePieceJointe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonBrowsePieceJointe.Click
        ' Using disposes the browser form once the path and size are taken.
        Using Browser As New FormTurboBrowser(TurboDLL.AccesModules.ListeModule.ModuleTSS.ValeurModule)
            Browser.ShowDialog()
            ' The path is copied even if the dialog is closed without a choice. In that case
            ' File.Exists is false and the type and size labels keep their previous values.
            TextEditPathPieceJointe.Text = Browser.SelectedFile

            If IO.File.Exists(Browser.SelectedFile) Then
                ' The whole file is read into memory only to measure its length. Opening it with
                ' FileShare.Read lets other readers keep it open.
                Dim data() As Byte = {}
                Try
                    Using FS As New IO.FileStream(Browser.SelectedFile, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                        data = TurboDLL.General.ReadAllBytesFromStream2(FS)
                        FS.Close()
                    End Using
                Catch ex As Exception
                    ' On a read error the alert shows the file path, the text box is cleared, and
                    ' the labels are left unchanged.
                    Alerte1.AlerteAfficherMessage(89600, Browser.SelectedFile, "", "")
                    TextEditPathPieceJointe.Text = ""
                    Return
                End Try

                ' Gives the extension without its dot, for example "facture.pdf" becomes "pdf".
                lblType_Value.Text = IO.Path.GetExtension(Browser.SelectedFile).Replace(".", "")

                ' Uses decimal units of 1000 and rounds to two decimals. For example, 999 bytes
                ' shows "999 bytes", 1500 shows "1.5 Ko", and 2,500,000 shows "2.5 Mo".
                If data.Length < 1000 Then
                    lblTaille_Value.Text = CStr(data.Length) & " bytes"
                ElseIf data.Length < 1000000 Then
                    lblTaille_Value.Text = CStr(Math.Round(data.Length / 1000, 2)) & " Ko"
                Else
                    lblTaille_Value.Text = CStr(Math.Round(data.Length / 1000000, 2)) & " Mo"
                End If

            End If
        End Using
    End Sub

    Private Sub SimpleButtonCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonCheck.Click
        Try
            ' Opens the path with the application associated with the file. An empty or invalid
            ' path throws, and the catch then shows alert 89693.
            Process.Start(TextEditPathPieceJointe.Text)
        Catch ex As Exception
            Alerte1.AlerteAfficherMessage(89693, "", "", "")
        End Try
    End Sub
End Class

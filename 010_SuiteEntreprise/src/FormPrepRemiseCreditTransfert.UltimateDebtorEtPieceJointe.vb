' Manages the optional ultimate debtor (initial ordering party) section of the credit-transfer
' preparation form, and the choice of an attachment file. TestEnregistrerUltimateDebtor decides
' from the combo text and strUltimateRs whether the entry is unchanged, edited or new. The calling
' code can then use ModifierUltimateDebtor or AjouterUltimateDebtor to write the row in
' ULTIMATE_DEBTOR for the selected company. AjouterUltimateDebtor stores the inserted name back in
' strUltimateRs, so a later test compares fields instead of treating the entry as new. The
' attachment handlers read the picked file only to show its type and size, and open it on request.
Imports TurboDLL

Partial Public Class FormPrepRemiseCreditTransfert
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns a save code. 0 means the section is inactive, no name is chosen, or all six fields
    ''' match donnees. 1 means at least one field differs from donnees. 2 means the typed name is
    ''' not yet in the table. 3 means TrouverDoublonUltimateDebtor returned False.
    ''' </summary>
    Private Function TestEnregistrerUltimateDebtor() As Integer

        'Si General.gintUltimate est actif, l'UltimateDebtor est visible et l'element (cbosCodeUltimateDebtorBenef.text) est selectionne
        If General.gintUltimate = 1 And gbxUltimateDebtor.Visible = True And cbosCodeUltimateDebtorBenef.Text <> Nothing And cbosCodeUltimateDebtorBenef.Text <> "" And cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -" Then

            'Si l'UltimateDebtor selectionne n'est pas vide
            If cbosCodeUltimateDebtorBenef.Text <> Nothing Then

                'Si l'UltimateDebtor selectionner n'est pas vide
                If cbosCodeUltimateDebtorBenef.Text <> "" Then

                    'Si l'UltimateDebtor selectionner n'est pas "- Sélectionnez un Donneur d'ordre initial -"
                    If cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -" Then

                        'Si on a select un ultimatedebtor
                        If strUltimateRs <> "" Then

                            'Creer une table temp et y ajouter les informations de l'ultimatedebtor
                            Dim donneesTemp() As String = New String(0) {}
                            ' The order must match donnees, element for element: name, address 1,
                            ' address 2, country code, identifier, company. The country value and
                            ' the company number are converted to strings by the array
                            ' initializer.
                            Dim donneesTestmod() As String = {cbosCodeUltimateDebtorBenef.Text, txtUltimateDebtorAdresse1.Text, txtUltimateDebtorAdresse2.Text, cboUltimateDebtorCodePays.SelectedValue, txtUltimateDebtorIdentification.Text, General.gintSocieteSelectionne}
                            donneesTemp = donneesTestmod
                            'Boucle qui va compare les elements du tableau donnees avec les elements du tableau donneesTemp
                            ' pour savoir si il y'a eu des modification sinon on retourne 0
                            Dim i As Integer = 0
                            ' The loop covers indexes 0 to 5, so donnees must hold at least six
                            ' elements. The first difference returns 1 at once. If every element
                            ' is equal, control falls through to the final Return 0.
                            For i = 0 To 5
                                If donnees(i) <> donneesTemp(i) Then
                                    Return 1
                                End If
                            Next
                        Else
                            'Verifier si l'ultimatedebtor a intégrer est un doublon
                            If TrouverDoublonUltimateDebtor(cbosCodeUltimateDebtorBenef.Text) Then
                                ' Return 2 when no row exists, so the caller can treat the name as
                                ' a new ultimate debtor to insert.
                                Return 2
                            Else
                                'Doublon trouve ou erreur de lecture
                                Return 3
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' Also reached when the outer guard fails: the option is off, the group is hidden, or the
        ' combo shows no real name.
        Return 0
    End Function
    ''' <summary>
    ''' Returns True only when the query succeeds and finds no row with this name for the selected
    ''' company. Returns False when the query result is Nothing, or when a row exists; in that
    ''' second case message 5715 is shown first.
    ''' </summary>
    Public Function TrouverDoublonUltimateDebtor(ByVal StrUltDebRS As String) As Boolean
        'Verifie si une enregistrement d'ultimatedebtor a la raison sociale choisi existe deja
        Dim objTableTemp As DataTable
        Dim strSQL As String
        ' Single quotes in the name are doubled so it can sit inside the SQL literal.
        strSQL = " SELECT * FROM ULTIMATE_DEBTOR " & _
        " WHERE SOC_CODE = " & General.gintSocieteSelectionne & " AND ULTDEB_RS = '" & Replace(StrUltDebRS, "'", "''") & "' ; "
        objTableTemp = New DataTable
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)

        ' A Nothing result is treated like a duplicate, giving False without any message.
        If objTableTemp Is Nothing Then
            Return False
        ElseIf objTableTemp.Rows.Count = 0 Then
            ' ça veut dire qu'il n'existe pas, donc il n'est pas doublon
            Return True
        End If
        Alerte1.AlerteAfficherMessage(5715, "", "", "")
        Return False
    End Function
    ''' <summary>
    ''' Updates the row matched by name and company. The name itself is never changed.
    ''' </summary>
    Private Function ModifierUltimateDebtor() As Boolean
        'Retirer les caracteres speciaux des adresses et modifier un ultimatedebtor avec les nouvelle informations
        If (General.gintUltimate = 1 And gbxUltimateDebtor.Visible = True) AndAlso (cbosCodeUltimateDebtorBenef.Text <> Nothing AndAlso cbosCodeUltimateDebtorBenef.Text <> "" AndAlso cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -") Then

            Dim strSQL As String

            'Mettre à jour les informations dans le donneur d'ordre sélectionné
            strSQL = " UPDATE ULTIMATE_DEBTOR SET  ULTDEB_AD1 = '" & TurboDLL.General.TransformeCStr(txtUltimateDebtorAdresse1.strDoubleApostrophe, False, True) & "', " & _
                     " ULTDEB_AD2 = '" & TurboDLL.General.TransformeCStr(txtUltimateDebtorAdresse2.strDoubleApostrophe, False, True) & "', " & _
                     " ULTDEB_CODEPAYS = '" & Convert.ToString(cboUltimateDebtorCodePays.SelectedValue) & "', " & _
                     " ULTDEB_IDENT = '" & TurboDLL.General.TransformeCStr(txtUltimateDebtorIdentification.strDoubleApostrophe, False, True) & "' WHERE ULTDEB_RS = '" & Replace(cbosCodeUltimateDebtorBenef.Text, "'", "''") & "' AND SOC_CODE = " & General.gintSocieteSelectionne & ";"
            ' A result of 0 from ExecuterRequete is taken as failure.
            If BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, True, -1, Nothing) = 0 Then
                Return False
            End If
        End If
        ' True is also returned when the guard fails and nothing was written.
        Return True
    End Function
    ''' <summary>
    ''' Inserts the ultimate debtor, reads it back, and sets strUltimateRs. This turns later checks
    ''' by TestEnregistrerUltimateDebtor into the modification branch.
    ''' </summary>
    Private Function AjouterUltimateDebtor() As Boolean
        'Retirer les caracteres speciaux des adresses et inserer une ligne dans la table ultimate_debtor
        If (General.gintUltimate = 1 And gbxUltimateDebtor.Visible = True) AndAlso (cbosCodeUltimateDebtorBenef.Text <> Nothing AndAlso cbosCodeUltimateDebtorBenef.Text <> "" AndAlso cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -") Then

            Dim strSQL As String
            Dim strSQLinsert As String


            'Ajoute une ligne dans la table ultimate_debtor
            strSQLinsert = " INSERT INTO ULTIMATE_Debtor " & _
                            "(  ULTDEB_RS, " & _
                            " ULTDEB_AD1, " & _
                            " ULTDEB_AD2, " & _
                            " ULTDEB_CODEPAYS, " & _
                            " ULTDEB_IDENT, " & _
                            " SOC_CODE ) " & _
                            "VALUES ( " & _
                            "'" & Replace(cbosCodeUltimateDebtorBenef.Text, "'", "''") & "', " & _
                            "'" & TurboDLL.General.TransformeCStr(txtUltimateDebtorAdresse1.strDoubleApostrophe, False, True) & "', " & _
                            "'" & TurboDLL.General.TransformeCStr(txtUltimateDebtorAdresse2.strDoubleApostrophe, False, True) & "', " & _
                            "'" & Convert.ToString(cboUltimateDebtorCodePays.SelectedValue) & "', " & _
                            "'" & TurboDLL.General.TransformeCStr(txtUltimateDebtorIdentification.strDoubleApostrophe, False, True) & "', " & _
                            General.gintSocieteSelectionne & ");"
            If BaseDeDonnees.ExecuterRequete(strSQLinsert, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, True, -1, Nothing) = 0 Then
                Return False
            Else
                'Recuperer l'ultimatedebtor ajouter
                strSQL = " SELECT * FROM ULTIMATE_Debtor " & _
               " WHERE ULTDEB_RS = '" & Replace(cbosCodeUltimateDebtorBenef.Text, "'", "''") & "' AND SOC_CODE = " & General.gintSocieteSelectionne & " ; "
                ' objTableTemp is not declared in this method, so it is a member of the form and
                ' is overwritten here.
                objTableTemp = Nothing
                objTableTemp = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)

                ' A failed or empty read-back returns False even though the insert itself
                ' succeeded.
                If objTableTemp Is Nothing Then
                    Return False
                ElseIf objTableTemp.Rows.Count = 0 Then
                    Return False
                End If
                ' The first matching row gives the stored name.
                strUltimateRs = objTableTemp.Rows(0)("ULTDEB_RS")
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' The labels are reset without asterisks first. The asterisks are added back only if a name is
    ''' chosen and address 1, address 2 or the country holds a value.
    ''' </summary>
    Private Sub cboUltimateDebtorCodePays_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUltimateDebtorCodePays.Leave
        'Lorsque le focus quitte l'element cboUltimateDebtorCodePays, on met a jour les libelles
        'et on signale par un asterisque les champs obligatoires
        If General.gintUltimate = 1 And gbxUltimateDebtor.Visible = True Then
            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
            lblUltimateDebtorPays.Text = "Pays"
            lblUltimateDebtorIdentification.Text = "Identifiant"
            If cbosCodeUltimateDebtorBenef.Text <> "" AndAlso cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -" AndAlso cbosCodeUltimateDebtorBenef.Text <> Nothing Then
                If txtUltimateDebtorAdresse1.Text <> "" OrElse txtUltimateDebtorAdresse2.Text <> "" OrElse Convert.ToString(cboUltimateDebtorCodePays.SelectedValue) <> "" Then
                    lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                    lblUltimateDebtorPays.Text = "Pays *"
                    lblUltimateDebtorIdentification.Text = "Identifiant *"
                End If
            End If
        End If
    End Sub
#Region "Gestion de l'ajout d'une piece jointe"
    ''' <summary>
    ''' The attachment panel can only be used while the checkbox is ticked.
    ''' </summary>
    Private Sub CheckEditAddPieceJointe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEditAddPieceJointe.CheckedChanged
        PanelControlPieceJointe.Enabled = CheckEditAddPieceJointe.Checked
    End Sub
    Private Sub SimpleButtonBrowsePieceJointe_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButtonBrowsePieceJointe.Click

        ' The Using block disposes the browser dialog once its selection has been read.
        Using formTurboBrowser As New FormTurboBrowser(AccesModules.ListeModule.ModuleTSS.ValeurModule)
            formTurboBrowser.ShowDialog()
            ' The path box takes the selected value even when the file does not exist. In that
            ' case, type and size are left as they were.
            Me.TextEditPathPieceJointe.Text = formTurboBrowser.SelectedFile
            If IO.File.Exists(formTurboBrowser.SelectedFile) Then
                Dim Bytes() As Byte = New Byte() {}
                Try
                    ' FileShare.Read lets other processes keep reading the file while it is
                    ' loaded.
                    Using fs As New IO.FileStream(formTurboBrowser.SelectedFile, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                        ' The whole file is read into memory only so that its length can be
                        ' measured.
                        Bytes = TurboDLL.General.ReadAllBytesFromStream2(fs)
                        fs.Close()
                    End Using
                Catch ex As Exception
                    ' If the read fails, the message receives the path, the path box is cleared,
                    ' and the type and size labels are not updated.
                    Alerte1.AlerteAfficherMessage(89600, formTurboBrowser.SelectedFile, "", "")
                    Me.TextEditPathPieceJointe.Text = ""
                    Return
                End Try
                ' The extension is shown without its dot, for example "pdf" for "report.pdf".
                Me.lblType_Value.Text = IO.Path.GetExtension(formTurboBrowser.SelectedFile).Replace(".", "")
                ' Decimal units are used (1000, not 1024). For example, 999 bytes shows "999
                ' bytes", 1500 bytes shows 1.5 Ko, and 2,345,678 bytes shows 2.35 Mo after
                ' rounding to two decimals.
                If Bytes.Length < 1000 Then
                    Me.lblTaille_Value.Text = Bytes.Length.ToString & " bytes"
                ElseIf Bytes.Length >= 1000 And Bytes.Length < 1000000 Then
                    Me.lblTaille_Value.Text = Math.Round(Bytes.Length / 1000, 2).ToString & " Ko"
                Else
                    Me.lblTaille_Value.Text = Math.Round(Bytes.Length / 1000000, 2).ToString & " Mo"
                End If
            End If
        End Using
    End Sub
    Private Sub SimpleButtonCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonCheck.Click
        Try
            ' The path is handed to the shell, which opens it with its associated application. An
            ' empty or invalid path throws here and ends in message 89693.
            System.Diagnostics.Process.Start(Me.TextEditPathPieceJointe.Text)
        Catch ex As Exception
            Alerte1.AlerteAfficherMessage(89693, "", "", "")
        End Try

    End Sub
#End Region

End Class

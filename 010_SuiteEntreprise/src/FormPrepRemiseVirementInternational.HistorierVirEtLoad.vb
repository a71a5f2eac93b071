' Builds an international transfer or MT101 remittance from the transfers in the grid, and records
' those transfers against a remittance number. On load, the grid table is copied into the shared
' objTableVir, zero-amount rows are removed, and the count, currency and total are shown. The
' layout is then adjusted to the selected module and tree node. HistorierVir takes a table of
' transfers and runs all of its statements as one transaction through ExecuterTransaction. The
' tree node in gstrNoeudSelectionne decides both the load layout and whether HistorierVir updates
' existing rows or inserts new ones.
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules.ListeModule

Partial Public Class FormPrepRemiseVirementInternational
    Inherits DevExpress.XtraEditors.XtraForm

    'Doublement des apostrophes pour les valeurs texte insérées dans la requête
    Private Function EchapperTexteSql(ByVal strValeur As String) As String
        ' Each single quote is doubled so the value can sit inside a quoted SQL literal, e.g.
        ' l'agence becomes l''agence; the caller still supplies the surrounding quotes.
        Return Replace(strValeur, "'", "''")
    End Function

    ''' <summary>
    ''' Returns True only when ExecuterTransaction reports as many rows as the table holds. From a
    ''' pending-transfer node it only attaches existing transfers, keyed by the first column, to
    ''' intNumRemise and rewrites their execution date; from any other node it inserts one full
    ''' VIREMENT row per table row.
    ''' </summary>
    Private Function HistorierVir(ByVal objTable As DataTable, ByVal intNumRemise As Integer) As Boolean
        Dim i As Integer
        ' Sized to exactly one statement per table row; an empty table gives a zero-length array,
        ' and success then means ExecuterTransaction returning 0.
        Dim strInsert(objTable.Rows.Count - 1) As String
        Dim strUpdate(objTable.Rows.Count - 1) As String

        i = 0
        ' Both pending-transfer nodes share the update branch, so the remittance number and date
        ' are written onto rows that already exist instead of duplicating them.
        If gstrNoeudSelectionne = ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE OrElse gstrNoeudSelectionne = ModuleMT101.MT101_VIREMENT_EN_ATTENTE Then
            'Mise à jour du virement à effectuer si on vient du module en attente
            For i = 0 To objTable.Rows.Count - 1
                'Mise à jour de la remise de virements
                strInsert(i) = "UPDATE VIREMENT SET REV_NUM='" & intNumRemise.ToString() & "', " & _
                    "VIR_EXECUTION = " & FormaterDate(CDate(objTable.Rows(i).Item("VIR_EXECUTION")), False) & _
                    " WHERE VIR_NUM = " & objTable.Rows(i).Item(0).ToString() & ";"
            Next i
        Else
            'Insertion de la remise de virements
            For i = 0 To objTable.Rows.Count - 1
                ' Integer columns go through CInt and text columns through EchapperTexteSql. The
                ' amount must be boxed as a Double for DirectCast to succeed, and it is written
                ' with the invariant culture so 1234.5 stays 1234.5 rather than 1234,5. The date
                ' comes from FormaterDate without added quotes, and VIR_MODULE is always 0.
                strInsert(i) = "INSERT INTO VIREMENT " & _
                "( SOC_CODE, " & _
                "REV_NUM, " & _
                "DOB_CODE, " & _
                "ID_BENEF, " & _
                "BENEF_CODE, " & _
                "VIR_MONTANT, " & _
                "VIR_DEVISE, " & _
                "VIR_NBDECIMALE, " & _
                "VIR_REF_OPE, " & _
                "VIR_CODEPAYS_BDF, " & _
                "VIR_ECO, " & _
                "VIR_FRAIS, " & _
                "VIR_MODE_REG, " & _
                "VIR_MOTIF1, " & _
                "VIR_MOTIF2, " & _
                "VIR_MOTIF3, " & _
                "VIR_MOTIF4, " & _
                "VIR_EXECUTION, " & _
                "VIR_RS, " & _
                "VIR_AD1, " & _
                "VIR_AD2, " & _
                "VIR_AD3, " & _
                "VIR_TEL, " & _
                "VIR_IDNAT, " & _
                "VIR_AGENCE, " & _
                "VIR_BENEF_CODEPAYS, " & _
                "VIR_IBAN, " & _
                "VIR_TYPE, " & _
                "ID_BANQUE, " & _
                "VIR_BQE_NOM, " & _
                "VIR_BQE_AD1, " & _
                "VIR_BQE_AD2, " & _
                "VIR_BQE_AD3, " & _
                "VIR_BQE_BIC, " & _
                "VIR_BQE_CODEPAYS, " & _
                "VIR_REPERE, " & _
                "VIR_MODULE )" & _
                " VALUES ( '" & CInt(objTable.Rows(i).Item("SOC_CODE")) & "', " & _
                "'" & intNumRemise.ToString & "', " & _
                "'" & CInt(objTable.Rows(i).Item("DOB_CODE")) & "', " & _
                "'" & CInt(objTable.Rows(i).Item("ID_BENEF")) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("BENEF_CODE").ToString) & "', " & _
                "'" & DirectCast(objTable.Rows(i).Item("VIR_MONTANT"), Double).ToString(System.Globalization.CultureInfo.InvariantCulture) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_DEVISE").ToString) & "', " & _
                "'" & CInt(objTable.Rows(i).Item("VIR_NBDECIMALE")) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_REF_OPE").ToString) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_CODEPAYS_BDF").ToString) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_ECO").ToString) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_FRAIS").ToString) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_MODE_REG").ToString) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_MOTIF1").ToString) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_MOTIF2").ToString) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_MOTIF3").ToString) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_MOTIF4").ToString) & "', " & _
                FormaterDate(CDate(objTable.Rows(i).Item("VIR_EXECUTION")), False) & ", " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_RS").ToString) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_AD1").ToString) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_AD2").ToString) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_AD3").ToString) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_TEL").ToString) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_IDNAT").ToString) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_AGENCE").ToString) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_BENEF_CODEPAYS").ToString) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_IBAN").ToString) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_TYPE").ToString) & "', " & _
                "'" & CInt(objTable.Rows(i).Item("ID_BANQUE")) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_BQE_NOM").ToString) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_BQE_AD1").ToString) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_BQE_AD2").ToString) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_BQE_AD3").ToString) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_BQE_BIC").ToString) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_BQE_CODEPAYS").ToString) & "', " & _
                "'" & EchapperTexteSql(objTable.Rows(i).Item("VIR_REPERE").ToString) & "', " & _
                "0 );"

            Next
        End If

        'Si la remise n'a pas été insérée, alors
        '   Sortie de la fonction avec un retour False. ==> Un message est fourni à l'utilisateur
        If ExecuterTransaction(strInsert, ModuleVIRINT.BDD()) <> objTable.Rows.Count Then
            ' A count mismatch covers both a failed transaction and a partial one; the caller is
            ' left to inform the user.
            Return False
        End If

        Return True
    End Function

    Private Sub Form_KeyDown(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Enter is turned into a Tab keystroke, so pressing Enter moves focus to the next control.
        If (e.KeyCode = Keys.Enter) OrElse (e.KeyCode = Keys.Enter) Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' The help parameters are set for the current node under "REMISE VIREMENTS" before the main
    ''' form's help handler runs, so it opens the page for this screen.
    ''' </summary>
    Private Sub FormPrepRemiseVirINT_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        'Appeler l'aide en ligne avec l'URL
        AideMajParametres(gstrNoeudSelectionne, "", "REMISE VIREMENTS")
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    ''' <summary>
    ''' Prepares the form each time it opens. Summary labels and the date picker are reset first,
    ''' because later steps append to lblTotal.Text.
    ''' </summary>
    Private Sub FormPrepRemiseVirINT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim ctlControl As Control
        Dim dblTotal As Double
        Dim i As Integer
        Dim intNb As Integer
        Dim intNbDecimales As Integer
        Dim strDevise As String
        Dim objTable As DataTable


        lblTaille_Value.Text = ""
        lblType_Value.Text = ""
        dtpDateExecution.DateTime = Today

        intNb = 0
        i = 0
        dblTotal = 0
        strDevise = ""

        'Recherche des type de remise et des banques disponibles   
        intNbDecimales = 2 'Initialisation à une valeur par défaut

        objTable = DataGrid1.DataGridRecupererTable()

        'Création de la table avant le traitement pour rendre la page réentrante
        '-------------------------------------------------------------------------------------
        objTableVir = Nothing
        ' Copy gives objTableVir its own rows, so deleting zero-amount rows below leaves the
        ' grid's table unchanged.
        objTableVir = objTable.Copy()
        '-------------------------------------------------------------------------------------        

        'On supprime les virements à montant nul
        intNb = objTable.Rows.Count - 1
        ' The For bound is evaluated once, so intNb tracks the shrinking last index and the Exit
        ' For stops the loop at it. AcceptChanges removes a deleted row at once, shifting later
        ' rows down. Trace with amounts 5, 0, 7: i=1 deletes the 0, i drops back to 0 and intNb to
        ' 1; the next pass checks 7 at index 1, then exits.
        For i = 0 To intNb
            If CDbl(objTableVir.Rows.Item(i).Item("VIR_MONTANT")) = 0 Then
                objTableVir.Rows.Item(i).Delete()
                objTableVir.AcceptChanges()
                ' Stepping i back makes the next pass recheck the row that moved into the deleted
                ' one's index.
                i = i - 1
                intNb = intNb - 1
            End If

            ' Without this exit, i would run up to the original last index and read past the
            ' shortened table.
            If (intNb = i) Then
                Exit For
            End If
        Next

        intNb = objTableVir.Rows.Count

        ' With a single transfer, the remittance reference is prefilled from that row's VIR_RS.
        If (intNb = 1) Then
            lblTotal.Text = "1 virement"
            txtRefRemise.Text = objTableVir.Rows.Item(0).Item("VIR_RS").ToString
        Else
            lblTotal.Text = CStr(intNb) & " virements"
        End If

        ' The currency and decimal count come from the first remaining row with a currency. The
        ' default of 2 decimals stays when no row has a currency.
        For i = 0 To objTableVir.Rows.Count - 1
            If Not (objTableVir.Rows.Item(i).Item("VIR_DEVISE") Is System.DBNull.Value) Then
                strDevise = CStr(objTableVir.Rows.Item(i).Item("VIR_DEVISE"))
                intNbDecimales = CInt(objTableVir.Rows.Item(i).Item("VIR_NBDECIMALE"))
                Exit For
            End If
        Next

        ' Each non-null currency is compared with the one found above; rows with no currency are
        ' ignored. Any mismatch sets blnMultiDevises, and the total is then not computed.
        For i = 1 To objTableVir.Rows.Count - 1
            If Not (objTableVir.Rows.Item(i).Item("VIR_DEVISE") Is System.DBNull.Value) Then
                If objTableVir.Rows.Item(i).Item("VIR_DEVISE").ToString <> strDevise Then
                    blnMultiDevises = True
                    Exit For
                End If
            End If
        Next

        If blnMultiDevises = False Then
            For i = 0 To objTableVir.Rows.Count - 1
                dblTotal = dblTotal + CDbl(objTableVir.Rows.Item(i).Item("VIR_MONTANT"))
            Next
            ' Amounts are summed as Double and formatted with the first currency's decimal count,
            ' or 2 when no row had a currency; e.g. 100.5 and 20 give 120.5 followed by the
            ' currency code.
            lblTotal.Text = lblTotal.Text & " " & Traduire("pour un montant de") & " " & FormaterMontant(CStr(dblTotal), intNbDecimales) & " " & strDevise
        Else
            lblTotal.Text = lblTotal.Text & " " & Traduire("(montant incalculable car plusieurs devises)")
        End If

        'Remplissage du code du dossier courant
        txtSociete.Text = gstrSocieteSelectionne

        'Remplissage des types de remise
        RecupererTypesRemises()

        'Modification en fonction des modules.
        If gstrModuleSelectionne = ModuleMT101.ValeurModule Then
            lblCompte.Text = "Compte à débiter"
            Me.Text = "Création de la remise de MT101 (SWIFT)"
            lblIBAN.Text = "IBAN/BBAN à débiter"
        ElseIf gstrModuleSelectionne = ModuleVIRINT.ValeurModule Then
            ' For international transfers Panel2 is hidden. The characteristics panel and the form
            ' shrink by its height, and the attachment controls move up by the same amount, so no
            ' gap is left.
            Panel2.Visible = False
            pnlCaracteristiques.Height = pnlCaracteristiques.Height - Panel2.Height
            Me.Height = Me.Height - Panel2.Height
            PanelControlPieceJointe.Location = New Point(PanelControlPieceJointe.Location.X, PanelControlPieceJointe.Location.Y - Panel2.Height)
            CheckEditAddPieceJointe.Location = New Point(CheckEditAddPieceJointe.Location.X, CheckEditAddPieceJointe.Location.Y - Panel2.Height)
        End If

        'Remplissage du combo de compte bancaire
        blnActiverEvent = False
        ' blnActiverEvent is held False while the account combo is filled and set back to True
        ' afterwards. If no account ends up selected, validation is disabled and the bank and
        ' issuer fields are cleared. txtCompte is cleared only when Panel2 is shown.
        RemplirComboCompte()
        If cboCompte.SelectedIndex = -1 Then
            btnValider.Enabled = False
            GeneralViderChampsIbanBban(pnlIbanBban, "")
            txtEmetteur.ResetText()
            txtTypeRemise.ResetText()
            If Panel2.Visible = True Then
                txtCompte.ResetText()
            End If
        Else
            btnValider.Enabled = True
        End If
        blnActiverEvent = True

        Select Case gstrNoeudSelectionne
            Case ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE, ModuleMT101.MT101_VIREMENT_EN_ATTENTE
                'Correction BUG 84
                If objTableVir.Select("VIR_EXECUTION IS NULL").Length > 0 Then
                    ' Any transfer without an execution date keeps the date picker shown.
                    blnMasquerDate = False
                End If
            Case ModuleVIRINT.VIRINT_VIREMENTS_GROUPES, ModuleMT101.MT101_VIREMENTS_GROUPES
                ' For grouped transfers there is no choice between the two dates. The picker is
                ' centred in its group box: a 200-wide box and a 100-wide picker give X = 50.
                radDate1.Visible = False
                radDate2.Visible = False
                blnMasquerDate = False
                'On modifie le cadre de la date
                dtpDateExecution.Location = New Point(CInt(gbxDateExec.Size.Width / 2 - dtpDateExecution.Size.Width / 2), CInt(gbxDateExec.Size.Height / 2 - dtpDateExecution.Size.Height / 2))
        End Select

        'Sélection de la première date
        radDate2.Checked = True

        ' These panels must hold only TextboxUtil controls, or the cast raises an error; their
        ' fields are display-only here.
        For Each ctlControl In pnlIban.Controls
            CType(ctlControl, ControlUtil.TextboxUtil).Properties.ReadOnly = True
        Next

        For Each ctlControl In pnlBbanConnu.Controls
            CType(ctlControl, ControlUtil.TextboxUtil).Properties.ReadOnly = True
        Next

        For Each ctlControl In pnlBbanInconnu.Controls
            CType(ctlControl, ControlUtil.TextboxUtil).Properties.ReadOnly = True
        Next

        ' On the grouped and pending nodes, the read-only IBAN fields and the remittance type are
        ' taken out of the Tab order. This also affects the Enter-to-Tab behaviour set up in
        ' Form_KeyDown.
        If gstrNoeudSelectionne = ModuleVIRINT.VIRINT_VIREMENTS_GROUPES OrElse gstrNoeudSelectionne = ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE OrElse gstrNoeudSelectionne = ModuleMT101.MT101_VIREMENTS_GROUPES OrElse gstrNoeudSelectionne = ModuleMT101.MT101_VIREMENT_EN_ATTENTE Then
            For Each ctlControl In pnlIban.Controls
                ctlControl.TabStop = False
            Next
            txtTypeRemise.TabStop = False
        End If

        ' The form is shown only after all data, labels and layout changes above are in place.
        GeneralAfficherForm(Me)
    End Sub

End Class

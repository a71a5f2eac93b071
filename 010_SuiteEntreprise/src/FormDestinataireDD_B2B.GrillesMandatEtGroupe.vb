' Manages the form's two linked grids for a SEPA B2B recipient: one for the recipient's mandates
' and one for its groups (REPERE_DESTINATAIRE rows). A new mandate is built from the IBAN
' segments, address fields and the focused group row, given a generated reference, added to
' DataTableMandat and focused for editing. The group grid is reloaded from the database for the
' current recipient (intIdDEST) and account (intIdCompte). Its mandate and repere combos are
' rebuilt from DataTableMandat and from a query of repere names not yet used. The two data tables,
' the combo item lists and the "empty" labels are shared state, so the reload, combo rebuild,
' focus and panel update run in a fixed order. A mandate can also be printed through a DevExpress
' report in a modal preview form.
Imports System.Data.SqlClient
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Views.Base

Imports TurboDLL

Partial Public Class FormDestinataireDD_B2B
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"

    ' Utilisés dans traiRemplirGrilleRepere


#End Region

#Region "Controles"
#End Region

#Region "Gestion des créanciers"
    ''' <summary>
    ''' Adds one mandate row, but only after the bank details pass fct_VerifCoordonneesBancairesOK.
    ''' On failure the method returns and the detached row from NewRow is never added to the table.
    ''' </summary>
    Private Sub AjouterLigneAuMandat()

        Dim objInformationsDEST As CLSInformationsDestinataire
        Dim intRowHandleGrille As Integer
        Dim objNewRow As DataRow = Me.DataTableMandat.NewRow

        Dim strNomBanque, strCodeGuichet, strNumeroCompte, strIban, strNumCompteIban As String
        Dim strRepereGroupe, strreferenceGroupe, strNomGroupe As String
        Dim objDataRow As DataRow
        Dim strReferenceMandat As String

        ' The first IBAN segment is padded with spaces up to its MaxLength, so the later segments
        ' start at a fixed offset. For example, with a MaxLength of 4 and "FR7" typed, the string
        ' starts "FR7 " before txtIban2 is appended.
        strIban = Me.txtIban1.Text & Space(Me.txtIban1.Properties.MaxLength - Me.txtIban1.Text.Length) & Me.txtIban2.Text & Me.txtIban3.Text & Me.txtIban4.Text & _
            Me.txtIban5.Text & Me.txtIban6.Text & Me.txtIban7.Text & Me.txtIban8.Text & Me.txtIban9.Text & Me.txtIban10.Text

        strNomBanque = String.Empty
        strCodeGuichet = String.Empty
        strNumeroCompte = String.Empty
        strNumCompteIban = String.Empty

        ' The four strings are set to empty before this call, which receives them with the IBAN.
        ' The same variables then go to the check and to the recipient information below.
        TurboDLL.General.getRibFromIBAN(strIban, strNomBanque, strCodeGuichet, strNumeroCompte, strNumCompteIban)
        If fct_VerifCoordonneesBancairesOK(strIban, strNomBanque, strCodeGuichet, strNumeroCompte, strNumCompteIban) = False Then
            Exit Sub
        End If

        strRepereGroupe = String.Empty
        strreferenceGroupe = String.Empty
        strNomGroupe = String.Empty

        ' Group data is read only when the focused handle is a data row (DevExpress uses negative
        ' handles for other rows) and lies inside the table's row count. Otherwise the three group
        ' values stay empty.
        If Me.GridViewGroupe.FocusedRowHandle >= 0 Then
            If Me.DataTableGroupe.Rows.Count > Me.GridViewGroupe.FocusedRowHandle Then
                objDataRow = Me.GridViewGroupe.GetDataRow(Me.GridViewGroupe.FocusedRowHandle)
                strRepereGroupe = objDataRow("DEST_REPERE").ToString
                strreferenceGroupe = objDataRow("DEST_REF_ID").ToString
                strNomGroupe = objDataRow("DEST_RI").ToString
            End If
        End If

        objInformationsDEST = New CLSInformationsDestinataire
        With objInformationsDEST
            .Adresse = Me.txtAdresse1.Text.ToString
            .CleRib = Me.txtIban10.Text.ToString
            .Code = Me.cbosCodeDEST.Text.ToString
            .CodeBanque = strNomBanque
            .CodeGuichet = strCodeGuichet
            .CodePostal = Me.txtCodePostal.Text
            .Complement = Me.txtAdresse2.Text
            .Domiciliation = Me.cbosCompte.Text
            .IntituleGroupe = strRepereGroupe
            .LibelleGroupe = strreferenceGroupe
            .ReferenceGroupe = strNomGroupe
            .Domiciliation = Me.cbosCompte.Text
            .Mail = Me.txtMail.Text
            .NumeroCompte = strNumCompteIban
            .RaisonSociale = Me.txtRaisonSociale.Text
            .Ville = Me.cboVille.Text

            .RaisonSociale = Me.txtRaisonSociale.Text
        End With
        ' The generated reference depends on the B2B flag of the form and on every recipient field
        ' filled just above, so those fields must be set before this call.
        strReferenceMandat = DebitDirect.SDDGenererReferenceMandat(Me.blnIsB2b, True, objInformationsDEST, False)

        ' New mandates default to a recurring type, no signature date and EDITION_MANDAT 0.
        objNewRow("MANDAT_REF") = strReferenceMandat
        objNewRow("MANDAT_TYPE") = "Récurrent"
        objNewRow("MANDAT_DATE_SIGN") = DBNull.Value
        objNewRow("EDITION_MANDAT") = 0
        ' The ICS is filled in only when the combo offers exactly one choice. With zero or several
        ' choices it stays null for the user to pick.
        If ricbMANDAT_ICS.Items.Count = 1 Then
            objNewRow("MANDAT_ICS") = ricbMANDAT_ICS.Items(0)
        Else
            objNewRow("MANDAT_ICS") = DBNull.Value
        End If

        ' The alert only warns the user; the row is still added below.
        If TurboDLL.General.isIdentifiantInvalide(strReferenceMandat) Then
            Alerte1.AlerteAfficherMessage(5619, "", "", "")
        End If

        'Set datesource grid
        DataTableMandat.Rows.Add(objNewRow)

        ' The table index of the new row is turned into a grid row handle, so the right row is
        ' focused even when the view is sorted or grouped.
        intRowHandleGrille = Me.GridViewMandat.GetRowHandle(TryCast(Me.GridViewMandat.DataSource, DataView).Table.Rows.IndexOf(objNewRow))

        SelectionnerLigneOuCelluleMandat(intRowHandleGrille, "MANDAT_REF")

    End Sub


    ''' <summary>
    ''' Focuses a mandate grid row and, if a column name is given, selects that cell and opens its
    ''' editor. On an empty table it only shows the "no mandate" panel and leaves focus untouched.
    ''' </summary>
    Private Sub SelectionnerLigneOuCelluleMandat(ByVal intRowHandleGVPP As Integer, _
                                    Optional ByVal strNomColumnPP As String = "")


        If Me.DataTableMandat.Rows.Count = 0 Then
            ' Reafficher les labels "créancier vide"
            AfficherPanelMandatVide(True)

            Exit Sub
        Else
            ' Cacher les labels "créancier vide"
            AfficherPanelMandatVide(False)
        End If

        Me.GridViewMandat.FocusedRowHandle = intRowHandleGVPP

        If strNomColumnPP <> "" Then
            Me.GridViewMandat.SelectCell(intRowHandleGVPP, Me.GridViewMandat.Columns.Item(strNomColumnPP))
        End If

        FocuserLaGrilleMandat(strNomColumnPP)

    End Sub

    ''' <summary>
    ''' Returns True when at least one group row in DataTableGroupe is linked to the given mandate
    ''' reference. The check is done in memory with a DataTable.Select filter, without touching the
    ''' database.
    ''' </summary>
    Private Function fct_VerifMandatInTableGroupe(ByVal strMandatRef As String) As Boolean

        Dim strSQL As String = Nothing
        Dim tabRows As DataRow() = Nothing

        tabRows = Nothing

        tabRows = Me.DataTableGroupe.Select("MANDAT_REF='" & strMandatRef & "'")

        If tabRows IsNot Nothing Then
            If tabRows.Length > 0 Then
                Return True
            End If
        End If

        Return False

    End Function

    ''' <summary>
    ''' Returns True when the MANDAT table already holds the reference. Single quotes are doubled so
    ''' the value stays inside the SQL literal: AB'C becomes 'AB''C'. A Nothing result or zero rows
    ''' gives False.
    ''' </summary>
    Private Function fct_VerifMandatInBDD(ByVal strMandatRef As String) As Boolean

        Dim strSQL As String = Nothing
        Dim objDT As DataTable = Nothing

        objDT = Nothing

        strSQL = "SELECT MANDAT_REF FROM MANDAT WHERE MANDAT_REF = '" & Replace(strMandatRef, "'", "''") & "'"

        objDT = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL,
                                                            TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(),
                                                            True, Nothing, -1, Nothing, Nothing)

        If objDT IsNot Nothing Then
            If objDT.Rows.Count > 0 Then
                Return True
            End If
        End If

        Return False

    End Function

    ''' <summary>
    ''' The grid gets focus before its column is set and ShowEditor is called, so the in-place
    ''' editor opens on the focused cell. With no column name the current column is kept.
    ''' </summary>
    Private Sub FocuserLaGrilleMandat(Optional ByVal strNomColonne As String = "")

        Me.GridViewMandat.Focus()

        If strNomColonne <> "" Then
            Me.GridViewMandat.FocusedColumn = Me.GridViewMandat.Columns(strNomColonne)
        End If

        Me.GridViewMandat.ShowEditor()
    End Sub

    ''' <summary>
    ''' Prints a mandate with XR_B2B_Mandat. When blnEditerMandatVide is True or the grid has no
    ''' rows, the ICS, reference and type are passed empty, which gives a blank mandate for the
    ''' current recipient.
    ''' </summary>
    Private Sub sub_EditerMandatPresentDansGrille(Optional ByVal blnEditerMandatVide As Boolean = False)

        Try
            Dim objfrmImpression As FormImpressionDevExpress
            Dim objMandatSEPAB2B As XR_B2B_Mandat
            Dim strAdresseComplete1A, strAdresseComplete2A As String
            Dim strReferenceIcs, strReferenceMandat As String
            Dim strTypeMandat As String

            strReferenceMandat = ""
            strTypeMandat = ""
            strReferenceIcs = ""

            ' Chercher la RI
            If Me.GridViewMandat.RowCount > 0 AndAlso blnEditerMandatVide = False Then
                strReferenceIcs = Me.GridViewMandat.GetFocusedRowCellValue("MANDAT_ICS")
                strReferenceMandat = Me.GridViewMandat.GetFocusedRowCellValue("MANDAT_REF")
                strTypeMandat = Me.GridViewMandat.GetFocusedRowCellValue("MANDAT_TYPE")
            End If

            'Rupture des 56 caractere pour complèter line3 
            strAdresseComplete1A = TurboDLL.General.TransformeCStr(Me.txtAdresse1.Text, False, True)
            ' Built first so the test below can see whether postal code and city are both blank.
            ' Two empty fields give " ", which trims to "".
            strAdresseComplete2A = TurboDLL.General.TransformeCStr(Me.txtCodePostal.Text, False, True) & " " & TurboDLL.General.TransformeCStr(Me.cboVille.Text, False, True)


            If IsNothing(Trim(strAdresseComplete2A)) = True OrElse Trim(strAdresseComplete2A) = "" Then
                strAdresseComplete2A = TurboDLL.General.TransformeCStr(Me.txtAdresse2.Text, False, True)
            Else
                strAdresseComplete1A = TurboDLL.General.TransformeCStr(Me.txtAdresse1.Text, False, True) & ", " & TurboDLL.General.TransformeCStr(Me.txtAdresse2.Text, False, True)
                strAdresseComplete2A = TurboDLL.General.TransformeCStr(Me.txtCodePostal.Text, False, True) & " " & TurboDLL.General.TransformeCStr(Me.cboVille.Text, False, True)
            End If

            objMandatSEPAB2B = New XR_B2B_Mandat(CStr(strReferenceIcs),
                                                Me.cbosCodeDEST.Text,
                                                Me.txtRaisonSociale.Text,
                                                strAdresseComplete1A,
                                                strAdresseComplete2A,
                                                Me.cboCodePays.Text,
                                                Me.cbosCompte.Text,
                                                Me.txtNomBanque.Text,
                                                Me.txtCodeBic.Text,
                                                Me.cboCodePaysBanque.Text,
                                                Me.RecupererIban(),
                                                strReferenceMandat,
                                                strTypeMandat,
                                                TurboDLL.General.typeEditionMandat.standart)

            ' Export skips the options dialog and asks for the target file through a save dialog.
            objMandatSEPAB2B.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            objMandatSEPAB2B.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

            objfrmImpression = New FormImpressionDevExpress
            ' The preview control is bound to the report's PrintingSystem before CreateDocument,
            ' so the generated pages appear in the dialog.
            objfrmImpression.PrintControl1.PrintingSystem = objMandatSEPAB2B.PrintingSystem

            ' Créer le document.
            objMandatSEPAB2B.CreateDocument()

            ' Montrer le formulaire
            objfrmImpression.ShowDialog()
            ' Form and report are released only after the modal dialog closes. Any exception is
            ' shown in a message box, and focus returns to the ID_MANDAT column either way because
            ' that call sits after the Try.
            objfrmImpression.Dispose()
            objMandatSEPAB2B.Dispose()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message)
        End Try
        FocuserLaGrilleMandat("ID_MANDAT")

    End Sub

    ''' <summary>
    ''' Removes only the first group row linked to the reference and then calls
    ''' PreremplirDataGridGroupe, which clears DataTableGroupe and refills it from the database.
    ''' Returns True only when a linked row was found.
    ''' </summary>
    Private Function fct_SupprimerGroupeAttache(ByVal strReferenceMandatPP As String) As Boolean

        Dim rowstoDelete() As DataRow = Nothing

        fct_SupprimerGroupeAttache = False

        rowstoDelete = Me.DataTableGroupe.Select("MANDAT_REF='" & strReferenceMandatPP & "'")

        If IsNothing(rowstoDelete) = False Then
            If rowstoDelete.Length > 0 Then
                Me.DataTableGroupe.Rows.Remove(rowstoDelete(0))
                Me.PreremplirDataGridGroupe()
                fct_SupprimerGroupeAttache = True
            End If
        End If

    End Function
#End Region

#Region "Gestion des groupes"

    Private Sub AfficherPanelGroupeVide(ByVal blnAfficherAucunGroupePP As Boolean)

        ' The label is laid over the grid control at (8, 27). It takes the grid width minus
        ' GROUPE_DEFAUT and a height of GROUPE_DEFAUT, and its anchors let it stretch with the
        ' grid's width.
        Me.lblGroupeVideDataGridGroupe.Text = TurboDLL.General.Traduire("Aucun groupe associé au compte.")
        Me.lblGroupeVideDataGridGroupe.TextAlign = ContentAlignment.MiddleCenter
        Me.lblGroupeVideDataGridGroupe.BackColor = Color.White
        Me.lblGroupeVideDataGridGroupe.Location = New Point(8, 27)
        Me.lblGroupeVideDataGridGroupe.Size = New Size(Me.GridControlGroupe.Width - GROUPE_DEFAUT, GROUPE_DEFAUT)
        Me.lblGroupeVideDataGridGroupe.Anchor = System.Windows.Forms.AnchorStyles.Left Or _
                                                System.Windows.Forms.AnchorStyles.Right Or _
                                                System.Windows.Forms.AnchorStyles.Top
        Me.GridControlGroupe.Controls.Add(Me.lblGroupeVideDataGridGroupe)

        If GridControlGroupe.Controls.Contains(Me.lblGroupeVideDataGridGroupe) = False Then
            GridControlGroupe.Controls.Add(Me.lblGroupeVideDataGridGroupe)
        End If

        ' With no group shown there is no row to dissociate or describe, so the Dissocier button
        ' and the motif text box are disabled; they are enabled again when the label hides.
        If blnAfficherAucunGroupePP = True Then
            lblGroupeVideDataGridGroupe.Show()
            ' Dissocier
            btnDissocierGroupe.Enabled = False
            ' Motif
            txtMotif1.Enabled = False
        Else
            lblGroupeVideDataGridGroupe.Hide()

            btnDissocierGroupe.Enabled = True
            txtMotif1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Reloads the group grid. It clears DataTableGroupe, rebuilds the mandate combo, queries the
    ''' groups of the current recipient and account in EUR ordered by repere, copies each row with
    ''' defaults for nulls, focuses the first row and updates the empty label.
    ''' </summary>
    Private Sub PreremplirDataGridGroupe()

        Dim strSQL As String
        Dim objTableInsert As DataTable
        Dim objRowInsert As DataRow

        Me.DataTableGroupe.BeginLoadData()
        Me.DataTableGroupe.Clear()
        Me.DataTableGroupe.EndLoadData()

        ' Attention : ne pas effacer car prob
        sub_GrilleGroupe_RemplirComboMandat(-1, "")

        ' Recherche des repere 
        strSQL = " SELECT " &
                "REPERE_DESTINATAIRE.DEST_REPERE AS DEST_REPERE, " &
                " REPERE_DESTINATAIRE.DEST_MONTANT AS DEST_MONTANT, " &
                " REPERE_DESTINATAIRE.DEST_REF_ID AS DEST_REF_ID, " &
                " REPERE_DESTINATAIRE.DEST_RI AS DEST_RI, " &
                " MANDAT.MANDAT_TYPE AS MANDAT_TYPE, " &
                " MANDAT.MANDAT_REF AS MANDAT_REF, " &
               " REPERE_DESTINATAIRE.ID_MANDAT AS ID_MANDAT " &
                " FROM REPERE_DESTINATAIRE LEFT JOIN MANDAT ON MANDAT.ID_MANDAT=REPERE_DESTINATAIRE.ID_MANDAT " &
                " WHERE REPERE_DESTINATAIRE.ID_DEST = " & Me.intIdDEST &
                " AND REPERE_DESTINATAIRE.DOD_CODE = " & Me.intIdCompte &
                " AND REPERE_DESTINATAIRE.DEST_DEVISE = 'EUR' " &
                " ORDER BY REPERE_DESTINATAIRE.DEST_REPERE; "

        Me.objDataTableDesGroupesDuCompteSelectionne = Nothing

        Me.objDataTableDesGroupesDuCompteSelectionne = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), True, Nothing, -1, Nothing, Nothing)
        ' On a Nothing result the method returns here, after the table was already cleared and
        ' before the empty-group label is updated.
        If objDataTableDesGroupesDuCompteSelectionne Is Nothing Then Exit Sub

        ' Peupler le datatr^pupe groupe
        objTableInsert = New DataTable


        If Me.objDataTableDesGroupesDuCompteSelectionne.Rows.Count <> 0 Then

            objRowInsert = Nothing
            objTableInsert.BeginLoadData()
            For Each row As DataRow In Me.objDataTableDesGroupesDuCompteSelectionne.Rows
                objRowInsert = Me.DataTableGroupe.NewRow
                ' Each null column is replaced with an empty string, so the CStr calls and the
                ' combo checks below always get text.
                If IsDBNull(row("DEST_REPERE")) Then
                    objRowInsert("DEST_REPERE") = ""
                Else
                    objRowInsert("DEST_REPERE") = row("DEST_REPERE")
                End If

                If IsDBNull(row("DEST_MONTANT")) Then
                    objRowInsert("DEST_MONTANT") = ""
                Else
                    objRowInsert("DEST_MONTANT") = row("DEST_MONTANT")
                End If

                If IsDBNull(row("DEST_REF_ID")) Then
                    objRowInsert("DEST_REF_ID") = ""
                Else
                    objRowInsert("DEST_REF_ID") = row("DEST_REF_ID")
                End If

                If TurboDLL.General.isIdentifiantInvalide(CStr(objRowInsert("DEST_REF_ID"))) Then
                    Alerte1.AlerteAfficherMessage(5619, "", "", "")
                End If

                If IsDBNull(row("DEST_RI")) Then
                    objRowInsert("DEST_RI") = ""
                Else
                    objRowInsert("DEST_RI") = row("DEST_RI")
                End If

                If IsDBNull(row("MANDAT_REF")) Then
                    objRowInsert("MANDAT_REF") = ""
                Else
                    objRowInsert("MANDAT_REF") = row("MANDAT_REF")
                End If

                If TurboDLL.General.isIdentifiantInvalide(CStr(objRowInsert("MANDAT_REF"))) Then
                    Alerte1.AlerteAfficherMessage(5619, "", "", "")
                End If

                If IsDBNull(row("MANDAT_TYPE")) Then
                    objRowInsert("MANDAT_TYPE") = ""
                Else
                    objRowInsert("MANDAT_TYPE") = row("MANDAT_TYPE")
                End If

                If IsDBNull(row("ID_MANDAT")) Then
                    ' -1 marks a group without a mandate, the same value AjouterLigneAuGroupe uses
                    ' for a new row.
                    objRowInsert("ID_MANDAT") = -1
                Else
                    objRowInsert("ID_MANDAT") = row("ID_MANDAT")
                End If

                Me.DataTableGroupe.Rows.Add(objRowInsert)
            Next

            objTableInsert.EndLoadData()

            ' Focuses the first group row, then rebuilds the mandate combo again once the rows are
            ' in place.
            SelectionnerLigneOuCelluleGroupe(0, "")
            sub_GrilleGroupe_RemplirComboMandat(-1, "")
        End If

        ' The label state follows the grid's visible row count, not the query result.
        If Me.GridViewGroupe.RowCount = 0 Then
            ' Afficher le message "Aucune donne" joint au panel
            AfficherPanelGroupeVide(True)
        Else
            ' Cacher le message "Aucune donne" joint au panel
            AfficherPanelGroupeVide(False)
        End If


    End Sub

    ''' <summary>
    ''' Rebuilds the items of the group grid's mandate combo from DataTableMandat, in table order.
    ''' When intRowHandle is not -1, the item at that table position takes strNouvelleValeur instead
    ''' of the stored reference. For rows A, B, C with position 1 and "X", the items are A, X, C.
    ''' </summary>
    Private Sub sub_GrilleGroupe_RemplirComboMandat(Optional ByVal intRowHandle As Integer = -1, _
                                                    Optional ByVal strNouvelleValeur As String = "")

        Dim strRefMandat As String = String.Empty
        Dim intIndice As Integer
        Dim objDataRow As DataRow

        ' Parcourir la DataTableMandat pour retourne la liste des MANDAT_REF
        If Me.GridViewMandat.DataRowCount > 0 Then
            ' BeginUpdate and EndUpdate wrap the clear and refill, so the combo repaints once.
            Me.RICB_GridViewGroupe_Mandat.BeginUpdate()
            Me.RICB_GridViewGroupe_Mandat.Items.Clear()

            ' Remplir le ComboBox MANDAT dans le GridViewGroupe avec les références de la grille MANDAT
            intIndice = 0
            For Each row As DataRow In Me.DataTableMandat.Rows
                objDataRow = row
                If intRowHandle <> -1 AndAlso intRowHandle = intIndice Then
                    strRefMandat = strNouvelleValeur
                Else
                    strRefMandat = CStr(objDataRow.Item("MANDAT_REF").ToString)
                End If

                If TurboDLL.General.isIdentifiantInvalide(strRefMandat) Then
                    Alerte1.AlerteAfficherMessage(5619, "", "", "")
                End If

                RICB_GridViewGroupe_Mandat.Items.Add(strRefMandat)
                intIndice = intIndice + 1
            Next

            Me.RICB_GridViewGroupe_Mandat.EndUpdate()
        Else
            ' Ras de créancier
            ' 1/On vide le comboBox (qui est déjà vide dans ce cas)
            Me.RICB_GridViewGroupe_Mandat.BeginUpdate()
            Me.RICB_GridViewGroupe_Mandat.Items.Clear()
            Me.RICB_GridViewGroupe_Mandat.EndUpdate()
        End If
    End Sub

    ''' <summary>
    ''' Adds an empty group row, then offers in lstNomsGroupes and the repere combo only the repere
    ''' names in REPERE_DESTINATAIRE that are not already used by a row in DataTableGroupe.
    ''' </summary>
    Private Sub AjouterLigneAuGroupe()
        Dim objDataRow As DataRow
        Dim indice As Integer
        Dim intRowHandleGrille As Integer

        objDataRow = Me.DataTableGroupe.NewRow
        objDataRow("DEST_REPERE") = ""
        objDataRow("DEST_MONTANT") = "0"
        objDataRow("DEST_REF_ID") = ""
        objDataRow("DEST_RI") = ""
        objDataRow("MANDAT_REF") = ""
        objDataRow("MANDAT_TYPE") = ""
        objDataRow("ID_MANDAT") = -1
        Me.txtMotif1.Text = ""   ' Vider le controle car la ligne est vide

        Me.DataTableGroupe.Rows.Add(objDataRow)

        ' The list is unbound first, so it stays empty if the query below returns nothing.
        Me.lstNomsGroupes.DataSource = Nothing

        indice = 0
        Dim strSql As String = "SELECT DISTINCT( REPERE_DESTINATAIRE.DEST_REPERE )" &
        "FROM REPERE_DESTINATAIRE "


        ' One exclusion is added per existing row, using that row's first column with quotes
        ' doubled. Because the new empty row is included, rows "A" and "" give WHERE ... <> 'A'
        ' AND ... <> ''.
        If Me.DataTableGroupe.Rows.Count <> 0 Then ' ajouter la condition <> de Rien si la table n'ait pas vide
            For indice = 0 To Me.DataTableGroupe.Rows.Count - 1
                If indice = 0 Then
                    strSql = strSql & " WHERE REPERE_DESTINATAIRE.DEST_REPERE <> " & "'" & Replace(Me.DataTableGroupe.Rows(indice).Item(0).ToString, "'", "''") & "'"
                Else
                    strSql = strSql & " AND REPERE_DESTINATAIRE.DEST_REPERE <> " & "'" & Replace(Me.DataTableGroupe.Rows(indice).Item(0).ToString, "'", "''") & "'"
                End If
            Next
        End If
        strSql = strSql & " ORDER BY REPERE_DESTINATAIRE.DEST_REPERE;"
        objTableTemp = Nothing
        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSql, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' The list is bound only when the query returns rows, with DEST_REPERE as both value and
        ' display member.
        If objTableTemp Is Nothing = False Then
            If objTableTemp.Rows.Count <> 0 Then
                ' Affecter les valeurs à desiner dans la combobox
                Me.lstNomsGroupes.ValueMember = "DEST_REPERE"
                Me.lstNomsGroupes.DisplayMember = "DEST_REPERE"
                Me.lstNomsGroupes.DataSource = objTableTemp
            End If
        End If

        ' The repere combo takes the same names as the list. It is cleared whenever the list has
        ' no items.
        If Me.lstNomsGroupes.ItemCount > 0 Then
            Me.RICB_GridViewGroupe_Repere.BeginUpdate()
            Me.RICB_GridViewGroupe_Repere.Items.Clear()
            For Each tmp As Object In objTableTemp.Rows
                Dim row As DataRow = CType(tmp, DataRow)
                Me.RICB_GridViewGroupe_Repere.Items.Add(row.Item("DEST_REPERE").ToString)
            Next
            Me.RICB_GridViewGroupe_Repere.EndUpdate()
        Else
            Me.RICB_GridViewGroupe_Repere.BeginUpdate()
            Me.RICB_GridViewGroupe_Repere.Items.Clear()
            Me.RICB_GridViewGroupe_Repere.EndUpdate()
        End If

        ' The new row's table index is mapped to a grid handle, so focus and the editor land on
        ' its DEST_REPERE cell.
        intRowHandleGrille = Me.GridViewGroupe.GetRowHandle(TryCast(Me.GridViewGroupe.DataSource, DataView).Table.Rows.IndexOf(objDataRow))
        SelectionnerLigneOuCelluleGroupe(intRowHandleGrille, "DEST_REPERE")

    End Sub

    ''' <summary>
    ''' Focuses a group row and, if a column is named, selects that cell and opens its editor.
    ''' Unlike the mandate version, an empty table makes it return at once without touching the
    ''' empty label.
    ''' </summary>
    Private Sub SelectionnerLigneOuCelluleGroupe(ByVal intRowHandleGVPP As Integer, _
                                    Optional ByVal strNomColumnPP As String = "")

        If Me.DataTableGroupe.Rows.Count <= 0 Then
            Exit Sub
        End If

        Me.GridViewGroupe.FocusedRowHandle = intRowHandleGVPP

        If strNomColumnPP <> "" Then
            Me.GridViewGroupe.SelectCell(intRowHandleGVPP, Me.GridViewGroupe.Columns.Item(strNomColumnPP))

        End If


        FocuserLaGrilleGroupe(strNomColumnPP)
    End Sub

    Private Sub FocuserLaGrilleGroupe(Optional ByVal strNomColonne As String = "")

        Me.GridViewGroupe.Focus()

        If strNomColonne <> "" Then
            Me.GridViewGroupe.FocusedColumn = Me.GridViewGroupe.Columns(strNomColonne)
        End If

        Me.GridViewGroupe.ShowEditor()
    End Sub

    ''' <summary>
    ''' Copies the motif text box into DEST_RI of the focused group row. BeginEdit and EndEdit apply
    ''' the change as one edit.
    ''' </summary>
    Private Sub MajCaractGroupeDansDataTable()

        If Me.DataTableGroupe.Rows.Count > 0 Then
            Dim objDataRow As DataRow
            objDataRow = Me.GridViewGroupe.GetDataRow(Me.GridViewGroupe.FocusedRowHandle)
            objDataRow.BeginEdit()
            objDataRow("DEST_RI") = Me.txtMotif1.Text
            objDataRow.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' The reverse direction: loads DEST_RI of the focused group row into the text box, or clears
    ''' the box when the grid has no rows. Together with MajCaractGroupeDansDataTable it keeps the
    ''' box and the focused row in step.
    ''' </summary>
    Private Sub MajCaractGroupeDansGroupbox()

        ' Mettre à jour la zone de texte CDE
        If Me.GridViewGroupe.RowCount > 0 Then
            Me.txtMotif1.Text = Me.GridViewGroupe.GetFocusedRowCellValue(Me.GridViewGroupe.Columns.Item("DEST_RI"))
        Else
            Me.txtMotif1.Text = ""
        End If

    End Sub

#End Region

End Class

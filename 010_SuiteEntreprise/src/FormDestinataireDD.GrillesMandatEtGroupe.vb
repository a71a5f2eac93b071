' Manages a direct-debit recipient's two linked grids: mandates backed by DataTableMandat and
' groups backed by DataTableGroupe. It also inserts a new recipient into the database. A new
' mandate row gets a reference generated from the recipient fields and the IBAN boxes. Group rows
' are reloaded from REPERE_DESTINATAIRE, left-joined to MANDAT, for the current recipient and
' account. The group grid's mandate combo is rebuilt from the MANDAT_REF values of the mandate
' table. Each add method ends by focusing its new row through the matching
' SelectionnerLigneOuCellule and FocuserLaGrille pair, which opens the cell editor.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient

Partial Public Class FormDestinataireDD
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Gathers the recipient's form fields and the focused group row into a
    ''' CLSInformationsDestinataire. It has DebitDirect.SDDGenererReferenceMandat build a mandate
    ''' reference from them, appends a mandate row with default values, and leaves the MANDAT_REF
    ''' cell of that row focused for editing.
    ''' </summary>
    Private Sub AjouterLigneAuMandat()
        Dim strFocusedView As String
        strFocusedView = 0

        Dim newDataRow As DataRow 'Déclare un objet de type DataRow

        'Crée une nouvelle ligne dans le DataTable 
        newDataRow = DataTableMandat.NewRow()
        ' The first IBAN box is padded with spaces up to its MaxLength, so the later boxes start
        ' at a fixed offset. For example, a MaxLength of 4 with the text "FR7" gives "FR7 "
        ' followed by the other nine boxes.
        Dim strIban As String = txtIban1.Text & Space(txtIban1.Properties.MaxLength - txtIban1.Text.Length) & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text & txtIban10.Text

        Dim strCodeBanque As String = String.Empty
        Dim strCodeGuichet As String = String.Empty
        Dim strNumeroCompte As String = String.Empty
        Dim strCompteNos As String = String.Empty
        ' The four empty strings are passed in to receive the bank code, branch code, account
        ' number and the last value read from the assembled IBAN.
        TurboDLL.General.getRibFromIBAN(strIban, strCodeBanque, strCodeGuichet, strNumeroCompte, strCompteNos)
        Dim strDestIntituleGroupe As String = String.Empty
        Dim strDestLibelleGroupe As String = String.Empty
        Dim strDestReference As String = String.Empty

        ' A negative row handle means no data row is focused, so the three group values stay empty
        ' strings.
        If GridViewGroupe.FocusedRowHandle >= 0 Then
            If DataTableGroupe.Rows.Count >= GridViewGroupe.FocusedRowHandle Then
                Dim dataRow As DataRow = Me.GridViewGroupe.GetDataRow(Me.GridViewGroupe.FocusedRowHandle)
                ' The group repere goes to IntituleGroupe, DEST_REF_ID to LibelleGroupe and
                ' DEST_RI to ReferenceGroupe.
                strDestIntituleGroupe = dataRow.Item("DEST_REPERE").ToString
                strDestLibelleGroupe = dataRow.Item("DEST_REF_ID").ToString
                strDestReference = dataRow.Item("DEST_RI").ToString
            End If
        End If
        Dim DestinataireInfos As New CLSInformationsDestinataire
        With DestinataireInfos
            .Adresse = txtAdresse1.Text.ToString
            .CleRib = txtIban10.Text.ToString
            .Code = cbosCodeDEST.Text.ToString
            .CodeBanque = strCodeBanque
            .CodeGuichet = strCodeGuichet
            .CodePostal = txtAdresse2.Text
            .Complement = txtAdresse2.Text
            .Domiciliation = cbosCompte.Text
            .IntituleGroupe = strDestIntituleGroupe
            .LibelleGroupe = strDestLibelleGroupe
            .ReferenceGroupe = strDestReference
            .Domiciliation = cbosCompte.Text
            .Mail = txtMail.Text
            .NumeroCompte = strNumeroCompte
            .RaisonSociale = txtRaisonSociale.Text
            .Ville = txtAdresse2.Text
            .Identifiant = txtIdentification.Text
        End With

        ' The generated reference depends on every field set above, so a field must be filled
        ' before this call to take part in the reference.
        Dim strReferenceMandat As String = DebitDirect.SDDGenererReferenceMandat(False, False, DestinataireInfos, False)

        'Affecte les valeurs par défaut aux variables.
        newDataRow("MANDAT_REF") = strReferenceMandat
        ' A new mandate starts as recurring, with no signature date (DBNull) and an edition flag
        ' of 0.
        newDataRow("MANDAT_TYPE") = "Récurrent"
        newDataRow("MANDAT_DATE_SIGN") = DBNull.Value
        newDataRow("EDITION_MANDAT") = 0
        ' The ICS is filled in only when the ICS combo offers exactly one choice; with zero or
        ' several choices the cell is left for the user.
        If Me.ricbMANDAT_ICS.Items.Count = 1 Then
            newDataRow("MANDAT_ICS") = Me.ricbMANDAT_ICS.Items(0)
        Else
            newDataRow("MANDAT_ICS") = Nothing
        End If

        'Ajoute la ligne dans le DataTable
        Me.DataTableMandat.Rows.Add(newDataRow)

        ' The row's index in the DataView's underlying table is its data source index, which
        ' GetRowHandle turns into the grid handle. This keeps the focus on the new row even when
        ' the view is sorted.
        Dim intRowHandleJustCreated As Integer = GridViewMandat.GetRowHandle(CType(GridViewMandat.DataSource, DataView).Table.Rows.IndexOf(newDataRow))

        Me.SelectionnerLigneOuCelluleMandat(intRowHandleJustCreated, "MANDAT_REF")
    End Sub

    ''' <summary>
    ''' Calls AfficherPanelMandatVide(False) before checking the row count, then focuses the given
    ''' row. When a column name is given, it also selects that cell, and finally it gives the grid
    ''' keyboard focus with the editor open.
    ''' </summary>
    Private Sub SelectionnerLigneOuCelluleMandat(ByVal intRowHandleGVPP As Integer, Optional ByVal strNomColumnPP As String = "")
        'Griser les controles du GroupBox
        AfficherPanelMandatVide(False)
        If DataTableMandat.Rows.Count = 0 Then Exit Sub

        GridViewMandat.FocusedRowHandle = intRowHandleGVPP
        If strNomColumnPP <> "" Then
            Me.GridViewMandat.SelectCell(intRowHandleGVPP, GridViewMandat.Columns.Item(strNomColumnPP))
        End If
        Me.FocuserLaGrilleMandat(strNomColumnPP)
    End Sub

    ''' <summary>
    ''' Searches the in-memory group table, not the database, for group rows that use the mandate
    ''' reference. Single quotes are doubled for the filter expression, so A'B is searched as
    ''' 'A''B'.
    ''' </summary>
    Private Function fct_VerifMandatInTableGroupe(ByVal strMandatRef As String) As Boolean
        Dim strRequete As String = Nothing
        Dim dtrResultGroupeVerifMandat() As DataRow = Nothing

        dtrResultGroupeVerifMandat = DataTableGroupe.Select("MANDAT_REF='" & Replace(strMandatRef, "'", "''") & "'")

        If Not dtrResultGroupeVerifMandat Is Nothing AndAlso dtrResultGroupeVerifMandat.Length > 0 Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Looks in the MANDAT table for the reference. A Nothing result or an empty result both give
    ''' False.
    ''' </summary>
    Private Function fct_VerifMandatInBDD(ByVal strMandatRef As String) As Boolean
        Dim dtbResultBDDVerifMandat As DataTable = Nothing
        Dim strRequete As String = Nothing

        strRequete = "SELECT MANDAT_REF FROM MANDAT WHERE MANDAT_REF = '" & Replace(strMandatRef, "'", "''") & "'"

        dtbResultBDDVerifMandat = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, -1, Nothing, Nothing)

        If Not dtbResultBDDVerifMandat Is Nothing AndAlso dtbResultBDDVerifMandat.Rows.Count > 0 Then Return True
        Return False
    End Function

    ''' <summary>
    ''' The column is focused before ShowEditor, so the editor opens on that column of the focused
    ''' row, or on the current column when no name is given.
    ''' </summary>
    Private Sub FocuserLaGrilleMandat(Optional ByVal strNomColonne As String = "")
        GridViewMandat.Focus()
        If strNomColonne <> "" Then
            GridViewMandat.FocusedColumn = Me.GridViewMandat.Columns(strNomColonne)
        End If
        Me.GridViewMandat.ShowEditor()
    End Sub

    ''' <summary>
    ''' Builds the XR_SDD_Mandat report from the focused mandate row and the recipient and bank
    ''' fields of the form, then previews it in a modal print dialog. Passing True, or having an
    ''' empty grid, leaves the ICS, reference and type blank, which prints a blank mandate for the
    ''' recipient. Any exception is shown in a message box.
    ''' </summary>
    Private Sub sub_EditerMandatPresentDansGrille(Optional ByVal blnEditerMandatVide As Boolean = False)
        Try
            Dim strMandatRefSelectionneForm As String = ""
            Dim strMandatIcsSelectionneForm As String = ""
            Dim strMandatTypeSelectionneForm As String = ""
            strMandatIcsSelectionneForm = ""

            If GridViewMandat.RowCount > 0 AndAlso Not blnEditerMandatVide Then
                ' Convert.ToString turns a DBNull ICS into an empty string. The reference and type
                ' are assigned straight from Object, which Option Strict Off allows.
                strMandatIcsSelectionneForm = Convert.ToString(Me.GridViewMandat.GetFocusedRowCellValue("MANDAT_ICS"))
                strMandatRefSelectionneForm = Me.GridViewMandat.GetFocusedRowCellValue("MANDAT_REF")
                strMandatTypeSelectionneForm = Me.GridViewMandat.GetFocusedRowCellValue("MANDAT_TYPE")
            End If

            Dim objXR_SDD_Mandat As New XR_SDD_Mandat(strMandatIcsSelectionneForm, Me.cbosCodeDEST.Text, _
                            Me.txtRaisonSociale.Text, Me.txtAdresse1.Text, Me.txtAdresse2.Text, Me.cboCodePays.Text, Me.cbosCompte.Text, _
                            Me.txtNomBanque.Text, Me.txtCodeBic.Text, Me.cboCodePaysBanque.Text, Me.RecupererIban(), strMandatRefSelectionneForm, _
                            strMandatTypeSelectionneForm, 0)
            ' The export options skip their settings dialog and go straight to a save-file dialog.
            objXR_SDD_Mandat.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            objXR_SDD_Mandat.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

            Dim frm As New FormImpressionDevExpress()
            ' The report's printing system is attached to the preview control before
            ' CreateDocument, so the pages appear in the dialog as they are generated.
            frm.PrintControl1.PrintingSystem = objXR_SDD_Mandat.PrintingSystem
            objXR_SDD_Mandat.CreateDocument()
            ' ShowDialog blocks until the preview closes; only then are the form and the report
            ' disposed.
            frm.ShowDialog()
            frm.Dispose()
            objXR_SDD_Mandat.Dispose()

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message)
        End Try

        ' This runs even after a printing failure, because the exception is caught above.
        Me.FocuserLaGrilleMandat("ID_MANDAT")
    End Sub

    ''' <summary>
    ''' Removes only the first group row whose MANDAT_REF matches. Group names, amounts and other
    ''' group rows with the same reference are left alone. It returns True when such a row existed.
    ''' </summary>
    Private Function fct_SupprimerGroupeAttache(ByVal strReferenceMandatPP As String) As Boolean
        Dim dtrTableauResultatGroupe() As DataRow = Nothing

        fct_SupprimerGroupeAttache = False

        dtrTableauResultatGroupe = DataTableGroupe.Select("MANDAT_REF='" & Replace(strReferenceMandatPP, "'", "''") & "'")

        If Not IsNothing(dtrTableauResultatGroupe) AndAlso dtrTableauResultatGroupe.Length > 0 Then
            DataTableGroupe.Rows.Remove(dtrTableauResultatGroupe(0))
            ' PreremplirDataGridGroupe clears DataTableGroupe and refills it from the database, so
            ' the grid afterwards shows the rows stored in REPERE_DESTINATAIRE.
            Me.PreremplirDataGridGroupe()
            fct_SupprimerGroupeAttache = True
        End If
    End Function

    ''' <summary>
    ''' Lays a translated "no group" label over the group grid at a fixed position (8, 27). Its
    ''' width is the grid width minus GROUPE_DEFAUT and its height is GROUPE_DEFAUT. The left, right
    ''' and top anchors make it stretch with the grid.
    ''' </summary>
    Private Sub AfficherPanelGroupeVide(ByVal blnAfficherAucunGroupePP As Boolean)
        Me.lblGroupeVideDataGridGroupe.Text = TurboDLL.General.Traduire("Aucun groupe associé au compte.")
        'merci de ne plus utiliser .Text = String.Empty
        Me.lblGroupeVideDataGridGroupe.TextAlign = ContentAlignment.MiddleCenter
        Me.lblGroupeVideDataGridGroupe.BackColor = Color.White
        Me.lblGroupeVideDataGridGroupe.Location = New Point(8, 27)
        Me.lblGroupeVideDataGridGroupe.Size = New Size(Me.GridControlGroupe.Width - GROUPE_DEFAUT, GROUPE_DEFAUT)
        Me.lblGroupeVideDataGridGroupe.Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top
        Me.GridControlGroupe.Controls.Add(Me.lblGroupeVideDataGridGroupe)

        If Not Me.GridControlGroupe.Controls.Contains(Me.lblGroupeVideDataGridGroupe) Then
            Me.GridControlGroupe.Controls.Add(Me.lblGroupeVideDataGridGroupe)
        End If

        ' True shows the label and disables the dissociate button and the motif box, since there
        ' is no group row to act on. False hides the label and enables both controls again.
        If blnAfficherAucunGroupePP Then
            Me.lblGroupeVideDataGridGroupe.Show()
            Me.btnDissocierGroupe.Enabled = False
            Me.txtMotif1.Enabled = False
        Else
            Me.lblGroupeVideDataGridGroupe.Hide()
            Me.btnDissocierGroupe.Enabled = True
            Me.txtMotif1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the group grid for the recipient intIdDEST and account intIdCompte, EUR groups
    ''' only, sorted by repere. It copies each database row into DataTableGroupe, replacing nulls,
    ''' then shows or hides the empty-grid label.
    ''' </summary>
    Private Sub PreremplirDataGridGroupe()
        Dim dtrNouvelleLigneGroupe As DataRow
        Dim strRequete As String
        Dim dtrLigneCourante As DataRow

        'Remplit la datatable avec les groupes du compte sélectionné

        'Purge la datatable
        DataTableGroupe.BeginLoadData()
        ' Wrapping Clear in BeginLoadData/EndLoadData suspends notifications and constraint checks
        ' while the table is purged.
        DataTableGroupe.Clear()
        DataTableGroupe.EndLoadData()

        'Rempli le combobox des mandats dans la grille du groupe
        sub_GrilleGroupe_RemplirComboMandat()

        'Rempli la datatable avec les informations des groupes 
        strRequete = " SELECT REPERE_DESTINATAIRE.DEST_REPERE AS DEST_REPERE, " & _
                         " REPERE_DESTINATAIRE.DEST_MONTANT AS DEST_MONTANT, " & _
                         " REPERE_DESTINATAIRE.DEST_REF_ID AS DEST_REF_ID, " & _
                         " REPERE_DESTINATAIRE.DEST_RI AS DEST_RI, " & _
                         " MANDAT.MANDAT_TYPE AS MANDAT_TYPE, " & _
                         " MANDAT.MANDAT_REF AS MANDAT_REF, " & _
                         " REPERE_DESTINATAIRE.ID_MANDAT AS ID_MANDAT " & _
                         " FROM REPERE_DESTINATAIRE LEFT JOIN MANDAT ON " & _
                         "MANDAT.ID_MANDAT=REPERE_DESTINATAIRE.ID_MANDAT " & _
                         " WHERE REPERE_DESTINATAIRE.ID_DEST = " & intIdDEST & _
                         " AND REPERE_DESTINATAIRE.DOD_CODE = " & intIdCompte & " AND REPERE_DESTINATAIRE.DEST_DEVISE = 'EUR' " & _
                         " ORDER BY REPERE_DESTINATAIRE.DEST_REPERE; "

        ' Because of the LEFT JOIN, a group without a mandate still comes back, with NULL mandate
        ' columns; the loop below handles those.
        objDataTableDesGroupesDuCompteSelectionne = Nothing
        objDataTableDesGroupesDuCompteSelectionne = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' When the query returns Nothing, the method leaves here with an empty table and without
        ' updating the empty-grid label.
        If objDataTableDesGroupesDuCompteSelectionne Is Nothing Then Exit Sub

        Dim dtbNouvelObjet As DataTable = New DataTable

        If objDataTableDesGroupesDuCompteSelectionne.Rows.Count <> 0 Then
            dtrNouvelleLigneGroupe = Nothing

            dtbNouvelObjet.BeginLoadData()

            For Each dtrLigneCourante In objDataTableDesGroupesDuCompteSelectionne.Rows
                dtrNouvelleLigneGroupe = Me.DataTableGroupe.NewRow()

                ' Nulls become empty strings so the grid cells show blank text; this also applies
                ' to the amount column.
                If IsDBNull(dtrLigneCourante("DEST_REPERE")) Then
                    dtrNouvelleLigneGroupe("DEST_REPERE") = ""
                Else
                    dtrNouvelleLigneGroupe("DEST_REPERE") = dtrLigneCourante("DEST_REPERE")
                End If

                If IsDBNull(dtrLigneCourante("DEST_MONTANT")) Then
                    dtrNouvelleLigneGroupe("DEST_MONTANT") = ""
                Else
                    dtrNouvelleLigneGroupe("DEST_MONTANT") = dtrLigneCourante("DEST_MONTANT")
                End If


                If IsDBNull(dtrLigneCourante("DEST_REF_ID")) Then
                    dtrNouvelleLigneGroupe("DEST_REF_ID") = ""
                Else
                    dtrNouvelleLigneGroupe("DEST_REF_ID") = dtrLigneCourante("DEST_REF_ID")
                End If


                ' Each row with an invalid DEST_REF_ID raises alert 5619 but is still loaded, so
                ' several bad rows raise several alerts.
                If TurboDLL.General.isIdentifiantInvalide(dtrNouvelleLigneGroupe("DEST_REF_ID")) Then
                    Alerte1.AlerteAfficherMessage(5619, "", "", "")
                End If


                If IsDBNull(dtrLigneCourante("DEST_RI")) Then
                    dtrNouvelleLigneGroupe("DEST_RI") = ""
                Else
                    dtrNouvelleLigneGroupe("DEST_RI") = dtrLigneCourante("DEST_RI")
                End If

                If IsDBNull(dtrLigneCourante("MANDAT_REF")) Then
                    dtrNouvelleLigneGroupe("MANDAT_REF") = ""

                Else

                    dtrNouvelleLigneGroupe("MANDAT_REF") = dtrLigneCourante("MANDAT_REF")

                    ' The MANDAT_REF check runs only when the group has a mandate; an empty
                    ' reference raises no alert.
                    If TurboDLL.General.isIdentifiantInvalide(dtrNouvelleLigneGroupe("MANDAT_REF")) Then
                        Alerte1.AlerteAfficherMessage(5619, "", "", "")
                    End If

                End If


                If IsDBNull(dtrLigneCourante("MANDAT_TYPE")) Then
                    dtrNouvelleLigneGroupe("MANDAT_TYPE") = ""

                Else
                    dtrNouvelleLigneGroupe("MANDAT_TYPE") = dtrLigneCourante("MANDAT_TYPE")

                End If

                ' -1 marks a group with no mandate. AjouterLigneAuGroupe gives new rows the same
                ' value.
                If IsDBNull(dtrLigneCourante("ID_MANDAT")) Then
                    dtrNouvelleLigneGroupe("ID_MANDAT") = -1
                Else
                    dtrNouvelleLigneGroupe("ID_MANDAT") = dtrLigneCourante("ID_MANDAT")
                End If

                Me.DataTableGroupe.Rows.Add(dtrNouvelleLigneGroupe)
            Next

            dtbNouvelObjet.EndLoadData()

            ' After a load with rows, handle 0 (the first visible row) is focused and its editor
            ' opened.
            Me.SelectionnerLigneOuCelluleGroupe(0)

            ' The mandate combo is built again once the group rows are in place; the first call
            ' ran while the table was empty.
            Me.sub_GrilleGroupe_RemplirComboMandat()
        End If

        ' The label decision uses the view's RowCount, so it also runs when the query found no
        ' rows.
        If Me.GridViewGroupe.RowCount = 0 Then
            Me.AfficherPanelGroupeVide(True)
        Else
            Me.AfficherPanelGroupeVide(False)
        End If
    End Sub

    ''' <summary>
    ''' Refills the mandate combo of the group grid with each MANDAT_REF of DataTableMandat, in
    ''' table order. When intRowHandle is given, the row at that position uses strNouvelleValeur
    ''' instead, so an edit not yet saved to the row appears in the list. For example, intRowHandle
    ''' 2 with "X" makes the third item "X".
    ''' </summary>
    Private Sub sub_GrilleGroupe_RemplirComboMandat(Optional ByVal intRowHandle As Integer = -1, Optional ByVal strNouvelleValeur As String = "")
        Dim strMandatRef As String = String.Empty
        Dim dtrLigneCourante As DataRow
        ' The test counts the view's data rows, while the loop reads the table rows. With no data
        ' rows the combo is simply emptied.
        If GridViewMandat.DataRowCount > 0 Then
            ' BeginUpdate/EndUpdate batch the item changes so the editor is refreshed once rather
            ' than after each Add.
            Me.RICB_GridViewGroupe_Mandat.BeginUpdate()
            'Purge le combobox 
            Me.RICB_GridViewGroupe_Mandat.Items.Clear()

            Dim intRowHandleCourant As Integer = 0

            For Each dtrLigneCourante In DataTableMandat.Rows
                If intRowHandle <> -1 AndAlso intRowHandle = intRowHandleCourant Then
                    strMandatRef = strNouvelleValeur
                Else
                    strMandatRef = dtrLigneCourante.Item("MANDAT_REF").ToString
                End If

                Me.RICB_GridViewGroupe_Mandat.Items.Add(strMandatRef)
                intRowHandleCourant += 1
            Next

            Me.RICB_GridViewGroupe_Mandat.EndUpdate()
        Else
            Me.RICB_GridViewGroupe_Mandat.BeginUpdate()
            'Purge le combobox 
            Me.RICB_GridViewGroupe_Mandat.Items.Clear()
            Me.RICB_GridViewGroupe_Mandat.EndUpdate()

        End If

    End Sub
    ''' <summary>
    ''' Appends a blank group row (amount "0", no mandate, ID_MANDAT -1) and clears the motif box.
    ''' It then fills the repere combo with the repere names in the database that no row of the grid
    ''' uses yet, and opens the new row's DEST_REPERE cell.
    ''' </summary>
    Private Sub AjouterLigneAuGroupe()

        Dim intLoop As Integer
        Dim intRowHandle As Integer
        Dim newDataRow As DataRow

        'Crée une nouvelle ligne dans le DataTable
        newDataRow = DataTableGroupe.NewRow()

        'Affecte les valeurs par défaut aux variables.
        newDataRow("DEST_REPERE") = ""
        newDataRow("DEST_MONTANT") = "0"
        newDataRow("DEST_REF_ID") = ""
        newDataRow("DEST_RI") = ""
        newDataRow("MANDAT_REF") = ""
        newDataRow("MANDAT_TYPE") = ""
        newDataRow("ID_MANDAT") = -1
        Me.txtMotif1.Text = ""

        DataTableGroupe.Rows.Add(newDataRow)

        lstNomsGroupes.DataSource = Nothing
        intLoop = 0
        Dim strRequete As String = "SELECT DISTINCT( REPERE_DESTINATAIRE.DEST_REPERE )" & _
                                    "FROM REPERE_DESTINATAIRE "
        ' Each group row's first column adds one exclusion, the first with WHERE and the rest with
        ' AND. The new blank row is already in the table, so '' is excluded as well. For example,
        ' existing "A" plus the new row gives WHERE <> 'A' AND <> ''.
        If Me.DataTableGroupe.Rows.Count <> 0 Then
            For intLoop = 0 To DataTableGroupe.Rows.Count - 1
                If intLoop = 0 Then
                    strRequete = strRequete & " WHERE REPERE_DESTINATAIRE.DEST_REPERE <> '" & Replace(DataTableGroupe.Rows(intLoop).Item(0).ToString, "'", "''") & "'"
                Else
                    strRequete = strRequete & " AND REPERE_DESTINATAIRE.DEST_REPERE <> '" & Replace(DataTableGroupe.Rows(intLoop).Item(0).ToString, "'", "''") & "'"
                End If

            Next
        End If

        strRequete = strRequete & " ORDER BY REPERE_DESTINATAIRE.DEST_REPERE;"

        objTableTemp = Nothing
        ' The result goes into the form-level objTableTemp, which Ajouterdestinataire also
        ' overwrites.
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, -1, Nothing, Nothing)


        ' The list is bound only when names were returned. Otherwise its DataSource stays Nothing
        ' from the reset above, and the combo below is emptied.
        If Not objTableTemp Is Nothing Then
            If objTableTemp.Rows.Count <> 0 Then
                lstNomsGroupes.ValueMember = "DEST_REPERE"

                lstNomsGroupes.DisplayMember = "DEST_REPERE"
                lstNomsGroupes.DataSource = objTableTemp
            End If
        End If

        ' Whether the combo gets filled depends on the list binding above, but its items are read
        ' from objTableTemp directly.
        If Me.lstNomsGroupes.ItemCount > 0 Then
            'Getion select des group desactiver necessaire	
            Me.RICB_GridViewGroupe_Repere.BeginUpdate()
            'Purge le combobox 
            Me.RICB_GridViewGroupe_Repere.Items.Clear()
            'Fin gestion

            Dim objGroupeCourant As DataRow
            For Each objTemp As Object In objTableTemp.Rows

                objGroupeCourant = CType(objTemp, DataRow)

                Me.RICB_GridViewGroupe_Repere.Items.Add(objGroupeCourant("DEST_REPERE").ToString)

            Next

            Me.RICB_GridViewGroupe_Repere.EndUpdate()
        Else
            Me.RICB_GridViewGroupe_Repere.BeginUpdate()
            'Purge le combobox 
            Me.RICB_GridViewGroupe_Repere.Items.Clear()

            Me.RICB_GridViewGroupe_Repere.EndUpdate()
        End If

        ' The handle is mapped the same way as for a new mandate, so the focus lands on the new
        ' row when the view is sorted.
        intRowHandle = GridViewGroupe.GetRowHandle(CType(GridViewGroupe.DataSource, DataView).Table.Rows.IndexOf(newDataRow))
        SelectionnerLigneOuCelluleGroupe(intRowHandle, "DEST_REPERE")

    End Sub

    ''' <summary>
    ''' Unlike the mandate version, this returns before any other step when the table is empty and
    ''' touches no label.
    ''' </summary>
    Private Sub SelectionnerLigneOuCelluleGroupe(ByVal intRowHandleGVPP As Integer, Optional ByVal strNomColumnPP As String = "")
        If DataTableGroupe.Rows.Count <= 0 Then Exit Sub


        GridViewGroupe.FocusedRowHandle = intRowHandleGVPP
        If strNomColumnPP <> "" Then
            Me.GridViewGroupe.SelectCell(intRowHandleGVPP, GridViewGroupe.Columns.Item(strNomColumnPP))
        End If
        Me.FocuserLaGrilleGroupe(strNomColumnPP)

    End Sub
    Private Sub FocuserLaGrilleGroupe(Optional ByVal strNomColonne As String = "")
        GridViewGroupe.Focus()
        If strNomColonne <> "" Then
            GridViewGroupe.FocusedColumn = Me.GridViewGroupe.Columns(strNomColonne)
        End If
        Me.GridViewGroupe.ShowEditor()
    End Sub


    ''' <summary>
    ''' Copies the motif text box into DEST_RI of the focused group row. MajCaractGroupeDansGroupbox
    ''' does the reverse copy, from the grid to the box. BeginEdit/EndEdit apply the change as a
    ''' single edit.
    ''' </summary>
    Private Sub MajCaractGroupeDansDataTable()
        Dim dtrLigneGroupeSelectionne As DataRow

        If DataTableGroupe.Rows.Count <= 0 Then
            Exit Sub
        End If

        ' The guard only ensures the table has rows; the focused handle is taken to point at a
        ' data row.
        dtrLigneGroupeSelectionne = Me.GridViewGroupe.GetDataRow(Me.GridViewGroupe.FocusedRowHandle)
        dtrLigneGroupeSelectionne.BeginEdit()
        dtrLigneGroupeSelectionne("DEST_RI") = Me.txtMotif1.Text
        dtrLigneGroupeSelectionne.EndEdit()
    End Sub

    Private Sub MajCaractGroupeDansGroupbox()
        If GridViewGroupe.RowCount > 0 Then
            ' With Option Strict Off, the Object cell value is converted implicitly to the Text
            ' string.
            Me.txtMotif1.Text = Me.GridViewGroupe.GetFocusedRowCellValue(GridViewGroupe.Columns.Item("DEST_RI"))
        Else
            Me.txtMotif1.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Inserts the recipient from the form, reads back its new ID into intIdDEST, and links it to
    ''' the selected company. It returns False when the insert affects no rows, the read-back finds
    ''' nothing, or the link insert fails. Quotes are doubled in every text value.
    ''' </summary>
    Private Function Ajouterdestinataire() As Boolean
        Dim strSQL As String
        Dim strRequete As String

        strSQL = "INSERT INTO DESTINATAIRE ( " & _
                 "DEST_CODE, " & _
                 "DEST_RS, " & _
                 "DEST_AD1, " & _
                 "DEST_AD2, " & _
                 "DEST_CODEPAYS, " & _
                 "DEST_MAIL, " & _
                 "DEST_REF " & _
                 ") VALUES ( " & _
                          "'" & Replace(Me.cbosCodeDEST.Text, "'", "''") & "', " & _
                          "'" & Replace(Me.txtRaisonSociale.Text, "'", "''") & "', "

        ' Empty optional fields are written as SQL NULL. Each value ends with ", " except the
        ' identification, which is the last column.
        If Me.txtAdresse1.Text <> "" Then
            strSQL = strSQL & _
                          "'" & Replace(Me.txtAdresse1.Text, "'", "''") & "', "
        Else
            strSQL = strSQL & "NULL, "
        End If


        If Me.txtAdresse2.Text <> "" Then
            strSQL = strSQL & _
                                "'" & Replace(Me.txtAdresse2.Text, "'", "''") & "', "
        Else
            strSQL = strSQL & "NULL, "
        End If

        ' The country code comes from the combo's SelectedValue through TransformeCStr and is
        ' always quoted; it is never NULL.
        strSQL = strSQL & _
              "'" & TurboDLL.General.TransformeCStr(Me.cboCodePays.SelectedValue, False, True) & "', "

        If Me.txtMail.Text <> "" Then
            strSQL = strSQL & _
                                    "'" & Replace(Me.txtMail.Text, "'", "''") & "', "
        Else
            strSQL = strSQL & "NULL, "
        End If

        If Me.txtIdentification.Text <> "" Then
            strSQL = strSQL & _
                "'" & Replace(Me.txtIdentification.Text, "'", "''") & "' "
        Else
            strSQL = strSQL & "NULL "
        End If

        strSQL = strSQL & ");"

        'Lance la requete
        If BaseDeDonnees.ExecuterRequete(strSQL, ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, True, -1, Nothing) = 0 Then Return False


        'Récupère l'ID du nouveau destinataire
        strRequete = "SELECT ID_DEST from DESTINATAIRE WHERE DEST_CODE = '" & Replace(Me.cbosCodeDEST.Text, "'", "''") & "' ORDER BY ID_DEST DESC;"

        ' Sorting by ID_DEST descending makes row 0 the most recent recipient with this code. For
        ' example, with codes matching IDs 12 and 40, the value 40 is kept.
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then Return False
        If objTableTemp.Rows.Count = 0 Then Return False
        ' intIdDEST is form state: AjouterSocieteDEST and PreremplirDataGridGroupe both read it,
        ' so it must be set before either one runs.
        intIdDEST = objTableTemp.Rows(0).Item("ID_DEST")

        'Ajoute dans SOCIETE_DESTINATAIRE
        If Me.AjouterSocieteDEST() = False Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Links the company in General.gintSocieteSelectionne to the recipient in intIdDEST; both
    ''' values are written as quoted strings. It returns False when the insert affects no rows.
    ''' </summary>
    Private Function AjouterSocieteDEST() As Boolean
        Dim strRequete As String

        strRequete = "INSERT INTO SOCIETE_DESTINATAIRE ( " & _
                     "SOC_CODE, " & _
                     "ID_DEST " & _
                     ") VALUES ( " & _
                               "'" & General.gintSocieteSelectionne & "', " & _
                               "'" & intIdDEST & "');"

        'Lance la requete
        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, True, -1, Nothing) = 0 Then Return False

        Return True

    End Function

End Class

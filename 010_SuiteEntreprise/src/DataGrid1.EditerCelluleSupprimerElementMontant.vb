' Handles cell editing, row deletion and amount totals on whichever grid view
' DatagridRecupererView returns, plus a Triple DES helper that turns a string into cipher bytes.
' The grid methods branch on gstrNoeudSelectionne or gstrModuleSelectionne to decide what applies
' and which amount column to read. Deletion may first send REPERE_DESTINATAIRE updates in one
' transaction, then removes the selected rows from the grid table and writes a new count and total
' to the status bar. DataGridModificationMontant rebuilds the same kind of status text from every
' row of the table. The encryption function shares no state with the grid code.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors.Repository
Imports TurboDLL.General
Imports TurboDLL.AccesModules
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask
Imports System.Security.Cryptography
Imports System.IO
Imports System.Text
Imports System.Windows.Forms
Imports TurboDLL
Partial Module DataGrid1

    ''' <summary>
    ''' Opens the in-place editor on the focused row for the given column, but only when a
    ''' grouped-transfer or grouped-debit node is selected. Every other node returns without doing
    ''' anything.
    ''' </summary>
    Public Sub DataGridEditerCellule(ByVal strColumnName As String, Optional ByVal intNbDecimales As Integer = 2)
        Dim objDataGridView As GridView = DatagridRecupererView()

        objDataGridView.Focus()

        Select Case gstrNoeudSelectionne

            Case AccesModules.ListeModule.ModuleVirement.VIR_VIREMENTS_GROUPES, AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENTS_GROUPES, ListeModule.ModuleVIRINT.VIRINT_VIREMENTS_GROUPES, AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPES, AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENTS_GROUPES, ListeModule.ModuleSEPADebitDirect.SDD_GROUPES, ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES, AccesModules.ListeModule.ModuleMT101.MT101_VIREMENTS_GROUPES, ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPES

                ' The IsNothing checks come first because either grouped view may not have been
                ' created yet. Without them, reading Name would throw.
                If (Not IsNothing(gvFrame2VirIntVirGroupes) AndAlso objDataGridView.Name = gvFrame2VirIntVirGroupes.Name) OrElse (Not IsNothing(gvFrame2MT101MT101Groupes) AndAlso objDataGridView.Name = gvFrame2MT101MT101Groupes.Name) Then
                    intNbDecimales = objDataGridView.GetFocusedRowCellValue("VIR_NBDECIMALE")
                End If
                ' The column must be focused before ShowEditor, because ShowEditor opens the
                ' editor on the focused cell.
                objDataGridView.FocusedColumn = objDataGridView.Columns(strColumnName)
                objDataGridView.ShowEditor()
            Case Else
                Exit Sub
        End Select

    End Sub

    ''' <summary>
    ''' Deletes the selected grid rows and recomputes the status bar from the rows that remain. For
    ''' the two SDD automatic-generation nodes, the user can first push the earliest execution date
    ''' of each deleted debit into the beneficiary's schedule.
    ''' </summary>
    Public Sub DataGridSupprimerElementSelectionneGrille()

        ' The cast view is used after the deletion to commit the removed rows in its underlying
        ' table.
        Dim dataViewToColumn As Data.DataView = TryCast(DatagridRecupererView.DataSource, Data.DataView)
        Dim montantTotalSelected As Decimal = 0
        Dim nbValeursSelectionnes As Integer
        Dim colMontantColumn As String = "VIR_MONTANT"
        Dim textStatusBar As String = ""
        Dim intNbLignes As Integer
        Dim lstRequetesUpdate As List(Of String)

        'Suppression de la génération automatique.
        If gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GENERATION_AUTOMATIQUE OrElse gstrNoeudSelectionne = ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GENERATION_AUTOMATIQUE Then

            ' Yes updates the schedule and then removes the rows, No removes them from the grid
            ' only, and Cancel (Else) leaves both unchanged.
            Select Case DevExpress.XtraEditors.XtraMessageBox.Show("Vous avez supprimé certains prélèvements pour cette remise. Souhaitez-vous qu'ils soient supprimés de l'échéancier ? " & vbNewLine & vbNewLine & "Note : les prélèvements antérieurs non générés seront également supprimés si vous rechargez cette liste.", "Supprimer définitivement les prélèvements sélectionnés et leurs prélèvements antérieurs non échus ?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

                Case Windows.Forms.DialogResult.Yes
                    'Selectionner pour chaque partenaire leur date limte
                    Dim dctDateLimteParPartenaires As New Dictionary(Of String, DateTime)

                    Dim intCptNumLigne As Integer
                    Dim strIdDestRepere As String

                    'extraire pour chaque ligne sélectionnée da la grille
                    For Each intCptNumLigne In DatagridRecupererView.GetSelectedRows
                        ' The key combines ID_DEST, DOD_CODE and DD_REPERE separated by commas,
                        ' for example "12,3,A". Rows that share all three values map to one entry.
                        strIdDestRepere = DatagridRecupererView.GetDataRow(intCptNumLigne).Item("ID_DEST") & "," & DatagridRecupererView.GetDataRow(intCptNumLigne).Item("DOD_CODE") & "," & DatagridRecupererView.GetDataRow(intCptNumLigne).Item("DD_REPERE")
                        ' Keeps the earliest DD_EXECUTION per key. For example, two selected rows
                        ' with the same key, executing on day 12 and then on day 5, leave day 5 in
                        ' the dictionary.
                        If dctDateLimteParPartenaires.ContainsKey(strIdDestRepere) AndAlso dctDateLimteParPartenaires(strIdDestRepere) > CDate(DatagridRecupererView.GetDataRow(intCptNumLigne).Item("DD_EXECUTION")) Then
                            dctDateLimteParPartenaires(strIdDestRepere) = DatagridRecupererView.GetDataRow(intCptNumLigne).Item("DD_EXECUTION")
                        ElseIf Not dctDateLimteParPartenaires.ContainsKey(strIdDestRepere) Then
                            dctDateLimteParPartenaires.Add(strIdDestRepere, DatagridRecupererView.GetDataRow(intCptNumLigne).Item("DD_EXECUTION"))
                        End If
                    Next

                    'Puis mettre à jour du partenaire leur DEST_TOP_DATE
                    lstRequetesUpdate = New List(Of String)

                    ' A second pass is needed because the earliest date per key is only known
                    ' after the first loop. A key selected twice produces two identical updates,
                    ' both using that earliest date.
                    For Each intCptNumLigne In DatagridRecupererView.GetSelectedRows

                        strIdDestRepere = DatagridRecupererView.GetDataRow(intCptNumLigne).Item("ID_DEST") & "," & DatagridRecupererView.GetDataRow(intCptNumLigne).Item("DOD_CODE") & "," & DatagridRecupererView.GetDataRow(intCptNumLigne).Item("DD_REPERE")

                        ' DD_REPERE from the grid is matched against the DEST_REPERE column of
                        ' REPERE_DESTINATAIRE.
                        Dim objRepere As New CLSRequeteUpdate("REPERE_DESTINATAIRE")
                        objRepere.addDate("DEST_TOP_DATE", dctDateLimteParPartenaires(strIdDestRepere))
                        objRepere.addWhereInteger("ID_DEST", DatagridRecupererView.GetDataRow(intCptNumLigne).Item("ID_DEST"))
                        objRepere.addWhereInteger("DOD_CODE", DatagridRecupererView.GetDataRow(intCptNumLigne).Item("DOD_CODE"))
                        objRepere.addWhere("DEST_REPERE", DatagridRecupererView.GetDataRow(intCptNumLigne).Item("DD_REPERE"))
                        lstRequetesUpdate.Add(objRepere.toRequeteString(False, False))
                        objRepere = Nothing
                    Next

                    ' All updates go through one call against the SDD database. The returned count
                    ' decides whether the confirmation appears.
                    intNbLignes = BaseDeDonnees.ExecuterTransaction(lstRequetesUpdate.ToArray, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD)

                    'Comfirmer un succes de l'opération par un message.
                    If intNbLignes > 0 Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(intNbLignes & " " & Traduire("prélèvement(s) correctement supprimé(s) de la génération automatique. Ce(s) prélèvement(s) ainsi que les prélèvements antérieurs ne seront plus représentés."), Traduire("Prélèvements correctement supprimés"), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                    End If

                Case Windows.Forms.DialogResult.No

                Case Else
                    Exit Sub

            End Select

        End If

        ' AcceptChanges then removes the deleted rows from the table for good, so the sums and
        ' counts below no longer see them.
        DatagridRecupererView.DeleteSelectedRows()
        dataViewToColumn.Table.AcceptChanges()
        DatagridRecupererView.SelectRow(DatagridRecupererView.FocusedRowHandle)


        ' Only the nodes listed here disable the whole toolbar when the grid becomes empty.
        If DatagridRecupererView.RowCount = 0 Then
            If gstrNoeudSelectionne = AccesModules.ListeModule.ModuleVirement.VIR_VIREMENTS_GROUPES OrElse gstrNoeudSelectionne = AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENTS_GROUPES OrElse gstrNoeudSelectionne = AccesModules.ListeModule.ModuleVIRINT.VIRINT_VIREMENTS_GROUPES OrElse gstrNoeudSelectionne = AccesModules.ListeModule.ModuleMT101.MT101_VIREMENTS_GROUPES OrElse gstrNoeudSelectionne = ListeModule.ModulePrelevement.PREL_GENERATION_AUTOMATIQUE OrElse gstrNoeudSelectionne = ListeModule.ModuleSEPACreditTransfert.SCT_GROUPES OrElse gstrNoeudSelectionne = ListeModule.ModuleSEPADebitDirect.SDD_GROUPES OrElse gstrNoeudSelectionne = ListeModule.ModuleSEPADebitDirect.SDD_GENERATION_AUTOMATIQUE OrElse gstrNoeudSelectionne = AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENTS_GROUPES Then
                Toolbar1.ToolbarActiverBoutons(False)


            End If
        End If

        ' Chooses the amount column from the node. Nodes not listed keep the initial
        ' "VIR_MONTANT".
        Select Case gstrNoeudSelectionne
            Case ListeModule.ModuleVirement.VIR_VIREMENTS_GROUPES, ListeModule.ModuleVIREUR.VIREUR_VIREMENTS_GROUPES, ListeModule.ModuleVIRINT.VIRINT_VIREMENTS_GROUPES, ListeModule.ModuleMT101.MT101_VIREMENTS_GROUPES
                colMontantColumn = "VIR_MONTANT"
            Case ListeModule.ModulePrelevement.PREL_PRELEVEMENTS_GROUPES, ListeModule.ModulePrelevement.PREL_GENERATION_AUTOMATIQUE
                colMontantColumn = "PRE_MONTANT"
            Case ListeModule.ModuleSEPACreditTransfert.SCT_GROUPES
                colMontantColumn = "CT_MONTANT"
            Case ListeModule.ModuleSEPADebitDirect.SDD_GROUPES, ListeModule.ModuleSEPADebitDirect.SDD_GENERATION_AUTOMATIQUE, ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES, ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GENERATION_AUTOMATIQUE
                colMontantColumn = "DD_MONTANT"
            Case ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPES, ListeModule.ModuleSEPAmailRUBIS.SMR_GENERATION_AUTO
                colMontantColumn = "DRE_MONTANT"
        End Select

        'on verif qu'il n' y a pas de reste donc update du montant total et nb de signatures
        montantTotalSelected = 0

        ' Adds up the amount of every remaining row in the view, not just the selected rows. For
        ' example, rows of 10, 20.5 and 4 give 34.5.
        For Each rowView As Data.DataRowView In DatagridRecupererView.DataSource
            montantTotalSelected += CDec(rowView(colMontantColumn))
        Next

        textStatusBar = ""
        ' The count is also taken from the whole view after deletion, so it matches the sum above.
        nbValeursSelectionnes = CType(DatagridRecupererView.DataSource, Data.DataView).Count

        If colMontantColumn = "PRE_MONTANT" Then
            textStatusBar = nbValeursSelectionnes & " " & Traduire("prélèvement(s) sélectionné(s) pour un montant total de") & " " & FormaterMontant(montantTotalSelected, 2) & " EUR. "
        ElseIf colMontantColumn = "VIR_MONTANT" Then
            textStatusBar = nbValeursSelectionnes & " " & Traduire("virement(s) sélectionné(s= pour un montant total de") & " " & FormaterMontant(montantTotalSelected, 2) & " EUR. "
        ElseIf colMontantColumn = "CT_MONTANT" Then
            textStatusBar = nbValeursSelectionnes & " " & Traduire("virement(s) SEPA sélectionné(s) pour un montant total de") & " " & FormaterMontant(montantTotalSelected, 2) & " EUR. "
        ElseIf colMontantColumn = "DD_MONTANT" Then
            textStatusBar = nbValeursSelectionnes & " " & Traduire("prélèvement(s) SEPA sélectionné(s) pour un montant total de") & " " & FormaterMontant(montantTotalSelected, 2) & " EUR. "
        ElseIf colMontantColumn = "DRE_MONTANT" Then
            textStatusBar = nbValeursSelectionnes & " " & Traduire("demande de règlement en attente(s) pour un montant total de") & " " & FormaterMontant(montantTotalSelected, 2) & " EUR. "
        End If

        StatusBarChangerTexte(textStatusBar, Brushes.Black, Nothing, False, False)

    End Sub

    ''' <summary>
    ''' Sums one amount column over the whole table and shows the count and total in the status bar.
    ''' The status text is chosen by module rather than by node.
    ''' </summary>
    Private Sub DataGridModificationMontant(ByVal strColumnName As String)

        Dim objDataRow As Data.DataRow
        Dim textStatusBar As String
        Dim montantTotal As Double = 0

        For Each objDataRow In CType(DatagridRecupererView.DataSource, Data.DataView).Table.Rows

            ' An empty amount is written back into the table as 0 so the CDbl below never sees
            ' DBNull. This changes the grid data, not just the sum.
            If objDataRow(strColumnName) Is DBNull.Value Then
                objDataRow(strColumnName) = 0
            End If

            montantTotal = montantTotal + CDbl(objDataRow(strColumnName))
        Next

        textStatusBar = ""

        Select Case gstrModuleSelectionne
            Case ListeModule.ModuleVirement.ValeurModule
                textStatusBar = CType(DatagridRecupererView.DataSource, Data.DataView).Table.Rows.Count & " " & Traduire("virement(s) sélectionné(s) pour un montant total de") & " " & FormaterMontant(montantTotal, 2) & " EUR. "
            Case ListeModule.ModuleVIREUR.ValeurModule
                textStatusBar = CType(DatagridRecupererView.DataSource, Data.DataView).Table.Rows.Count & " " & Traduire("virement(s) européen(s) sélectionné(s) pour un montant total de") & " " & FormaterMontant(montantTotal, 2) & " EUR. "
            Case ListeModule.ModuleVIRINT.ValeurModule, ListeModule.ModuleMT101.ValeurModule
                textStatusBar = CType(DatagridRecupererView.DataSource, Data.DataView).Table.Rows.Count & " " & Traduire("virement(s) international(aux) sélectionné(s) pour un montant total de") & " " & FormaterMontant(montantTotal, 2) & " EUR. "
            Case ListeModule.ModulePrelevement.ValeurModule
                textStatusBar = CType(DatagridRecupererView.DataSource, Data.DataView).Table.Rows.Count & " " & Traduire("prélèvement(s) sélectionné(s) pour un montant total de") & " " & FormaterMontant(montantTotal, 2) & " EUR. "
            Case ListeModule.ModuleSEPACreditTransfert.ValeurModule
                textStatusBar = CType(DatagridRecupererView.DataSource, Data.DataView).Table.Rows.Count & " " & Traduire("virement(s) SEPA sélectionné(s) pour un montant total de") & " " & FormaterMontant(montantTotal, 2) & " EUR. "
            Case ListeModule.ModuleSEPADebitDirect.ValeurModule
                textStatusBar = CType(DatagridRecupererView.DataSource, Data.DataView).Table.Rows.Count & " " & Traduire("prélèvement(s) SEPA sélectionné(s) pour un montant total de") & " " & FormaterMontant(montantTotal, 2) & " EUR. "
            Case ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                textStatusBar = CType(DatagridRecupererView.DataSource, Data.DataView).Table.Rows.Count & " " & Traduire("prélèvement(s) SEPA B2B sélectionné(s) pour un montant total de") & " " & FormaterMontant(montantTotal, 2) & " EUR. "
            Case ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                textStatusBar = CType(DatagridRecupererView.DataSource, Data.DataView).Table.Rows.Count & " " & Traduire("demande(s) de réglement(s) sélectionné(s) pour un montant total de") & " " & FormaterMontant(montantTotal, 2) & " EUR. "
        End Select

        ' When the equivalent display is enabled, the euro total multiplied by General.ValeurEuro
        ' is appended as an FRF amount.
        If gblnAfficherEquivalent Then
            textStatusBar = textStatusBar & Traduire("Equivalent à") & " " & FormaterMontant(montantTotal * General.ValeurEuro, 2) & " FRF."
        End If

        StatusBarChangerTexte(textStatusBar, Brushes.Black, Nothing, False, False)

    End Sub

    ''' <summary>
    ''' Encrypts the UTF-8 bytes of the text with Triple DES using a fixed key and a fixed IV, and
    ''' returns the raw cipher bytes. Because the key and IV are constants, the same text always
    ''' gives the same output.
    ''' </summary>
    Public Function TripleDesEncrypt(ByVal plainText As String) As Byte()

        Dim encryptor As ICryptoTransform
        Dim objCryptoStream As CryptoStream
        Dim objMemoryStream As MemoryStream
        Dim plainTextBytes As Byte()
        Dim tripleDes As TripleDESCryptoServiceProvider
        Dim toUTF8 As UTF8Encoding
        ' The 24-character ASCII string gives 24 UTF-8 bytes, one of the key sizes Triple DES
        ' accepts. The IV has eight bytes to match the 64-bit block.
        Dim byteCipherKey As Byte() = Encoding.UTF8.GetBytes("CHANGE_ME_24_BYTES_KEY!!")
        Dim byteInitVector As Byte() = {65, 111, 68, &H1A, 69, 178, 222, 219}

        toUTF8 = New UTF8Encoding
        plainTextBytes = toUTF8.GetBytes(plainText)
        tripleDes = New TripleDESCryptoServiceProvider
        Try
            encryptor = tripleDes.CreateEncryptor(byteCipherKey, byteInitVector)
            objMemoryStream = New MemoryStream
            objCryptoStream = New CryptoStream(objMemoryStream, encryptor, CryptoStreamMode.Write)
            objCryptoStream.Write(plainTextBytes, 0, plainTextBytes.Length)
            ' FlushFinalBlock pads and writes the last block. Without it the output would be
            ' short. The result length is a multiple of 8, for example 5 input bytes give 8 and 8
            ' input bytes give 16.
            objCryptoStream.FlushFinalBlock()

            ' Writing leaves the position at the end, so it is reset before the buffer is read
            ' back.
            objMemoryStream.Position = 0
            ' In VB, the array bound is the last index, so Length - 1 sizes the array to exactly
            ' Length bytes.
            Dim cipherTextBytes(objMemoryStream.Length - 1) As Byte
            objMemoryStream.Read(cipherTextBytes, 0, objMemoryStream.Length)

            Return cipherTextBytes
        Finally
            ' The Finally block runs after the Return above, so the stream and transform are
            ' released once the bytes are copied.
            If objCryptoStream IsNot Nothing Then objCryptoStream.Close()
            If encryptor IsNot Nothing Then encryptor.Dispose()
            tripleDes.Clear()
        End Try

    End Function

End Module

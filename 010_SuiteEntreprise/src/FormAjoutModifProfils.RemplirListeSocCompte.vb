' Loads companies and their bank accounts from the database folder typed in txtBasesDeDonnees into
' the profile form's controls. RemplirComboSocietes binds the default-company combo. It reads
' through TurboDLL's shared access when the folder is the application's current data path, and
' otherwise opens its own OLE DB connection to SE_SOCW.accdb. RemplirListeSocCompte rebuilds
' DataTableListeSocCompte as a flat list in which each company header row precedes its bank
' accounts. SelectionnerListeSocCompte then selects, in gvProfilListeSocCompte, the accounts saved
' in the XML profile, so it finds rows only once that list is filled. MAJImage keeps each row's
' IMAGE index in step with its selection state.
Imports Microsoft.Win32
Imports System.Security.AccessControl
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports System.IO

Partial Public Class FormAjoutModifProfils
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclarations variables"
#End Region

#Region "Données"

#End Region

#Region "Procedures et fonctions"

    ''' <summary>
    ''' Remplir combo des sociétés.
    ''' </summary>
    Private Sub RemplirComboSocietes()
        Dim objColSoc As DataColumn
        Dim objColNomSoc As DataColumn
        Dim rowSoc As DataRow
        Dim objSelectSoc As DataRow
        Dim strSql As String

        ' When the typed folder equals strCheminBases, the combo is left as it is; this return
        ' happens before the event flag is cleared, so the flag is not left False.
        If strCheminBases = txtBasesDeDonnees.Text Then
            Exit Sub
        End If

        ' Cleared while the combo is rebound and set back to True at the end; every branch below
        ' reaches that line, because the OLE DB branch catches its own exceptions.
        blnActiverEventCboSelectChanged = False

        'Création table sociétés
        Dim TableSoc As New DataTable

        'Colonnes de la table sociétés
        objColSoc = New DataColumn()
        objColSoc.DataType = System.Type.GetType("System.Int32")
        objColSoc.ColumnName = "SOC_CODE"
        TableSoc.Columns.Add(objColSoc)

        objColNomSoc = New DataColumn()
        objColNomSoc.DataType = System.Type.GetType("System.String")
        objColNomSoc.ColumnName = "SOC_NOM"
        TableSoc.Columns.Add(objColNomSoc)

        'Ajout lignes à la table
        rowSoc = TableSoc.NewRow()
        ' The placeholder row with code -1 is added first, so it stays above the companies, which
        ' the query sorts by SOC_NOM.
        objSelectSoc = TableSoc.NewRow()
        objSelectSoc.Item(0) = -1 'Désactivé ...
        objSelectSoc.Item(1) = "-- Désactivé --"
        TableSoc.Rows.Add(objSelectSoc)

        ' Case-insensitive comparison of the untrimmed text with TurboDLL's current data path; a
        ' match reads through TurboDLL's access for the company module instead of opening a
        ' connection here.
        If txtBasesDeDonnees.Text.ToUpper = TurboDLL.BaseDeDonnees.gstrCheminDonnees.ToUpper Then
            'Récupération des sociétés de la base de données
            strSql = "SELECT SOC_CODE, SOC_NOM FROM SOCIETE ORDER BY SOC_NOM;"
            ' objTableSoc is a class field; its rows are copied into TableSoc so the placeholder
            ' row stays in front of them.
            objTableSoc = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSql, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD)

            For Each rowLigneSoc As DataRow In objTableSoc.Rows
                rowSoc = TableSoc.NewRow()
                rowSoc("SOC_CODE") = rowLigneSoc("SOC_CODE")
                rowSoc("SOC_NOM") = rowLigneSoc("SOC_NOM")
                TableSoc.Rows.Add(rowSoc)
            Next

            If Not TableSoc Is Nothing Then
                'Remplissage de la combo société
                cboSocDefaut.DataSource = TableSoc
                cboSocDefaut.DisplayMember = "SOC_NOM"
                cboSocDefaut.ValueMember = "SOC_CODE"
            End If
        ElseIf (System.IO.Directory.Exists(txtBasesDeDonnees.Text.Trim) AndAlso System.IO.File.Exists(Path.Combine(txtBasesDeDonnees.Text.Trim, "SE_SOCW.accdb"))) Then
            'Récupération des sociétés de la base de données
            'Remplissage de la combo société
            Dim objConn As OleDbConnection = Nothing
            Dim strConn As String

            'OleDbConnection
            objTableSoc = New DataTable
            Try
                ' Connection to SE_SOCW.accdb in the typed folder, with the password taken from
                ' TurboDLL.General.getBddPass; the query below runs on this connection instead of
                ' TurboDLL's default one.
                strConn = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass & ";Data Source=" & System.IO.Path.Combine(txtBasesDeDonnees.Text, "SE_SOCW.accdb") & ";Mode=" & 3 & ";Persist Security Info=False"
                objConn = New OleDbConnection(strConn)
                objConn.Open()

                'Récupération des sociétés de la base de données
                strSql = "SELECT SOC_CODE, SOC_NOM FROM SOCIETE ORDER BY SOC_NOM;"
                objTableSoc = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSql, -1, False, objConn)

                For Each rowLigneSoc As DataRow In objTableSoc.Rows
                    rowSoc = TableSoc.NewRow()
                    rowSoc("SOC_CODE") = rowLigneSoc("SOC_CODE")
                    rowSoc("SOC_NOM") = rowLigneSoc("SOC_NOM")
                    TableSoc.Rows.Add(rowSoc)
                Next

                If Not TableSoc Is Nothing Then
                    'Remplissage de la combo société
                    cboSocDefaut.DataSource = TableSoc
                    cboSocDefaut.DisplayMember = "SOC_NOM"
                    cboSocDefaut.ValueMember = "SOC_CODE"
                End If
            Catch ex As Exception
                ' On any failure the combo is emptied and chkVerrouSociete is unchecked, which is
                ' the same state as when the folder holds no SE_SOCW.accdb.
                AlerteAfficherMessage(8330)
                cboSocDefaut.DataSource = Nothing
                cboSocDefaut.ResetText()
                cboSocDefaut.SelectedIndex = -1
                chkVerrouSociete.Checked = False
            End Try

            ' Placed after the Try block so that an opened connection is closed whether or not the
            ' query failed.
            If objConn.State = ConnectionState.Open Then
                objConn.Close()
            End If
        Else
            ' Reached when the folder does not exist or has no SE_SOCW.accdb.
            cboSocDefaut.DataSource = Nothing
            cboSocDefaut.ResetText()
            cboSocDefaut.SelectedIndex = -1
            chkVerrouSociete.Checked = False
        End If

        blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Remplir liste des sociétés et comptes associés.
    ''' </summary>
    Private Function RemplirListeSocCompte() As Boolean
        ' Returns False only when the join gives Nothing or no row. It returns True when
        ' SE_SOCW.accdb is absent or an exception was caught; in those cases
        ' DataTableListeSocCompte is left unchanged or only partly rebuilt.
        Dim strSql As String
        Dim GrpCode As Integer
        Dim NewRowSoc As DataRow
        Dim objConn As OleDbConnection = Nothing
        Dim strConn As String

        Try
            If System.IO.File.Exists(System.IO.Path.Combine(txtBasesDeDonnees.Text, "SE_SOCW.accdb")) Then
                strConn = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass & ";Data Source=" & System.IO.Path.Combine(txtBasesDeDonnees.Text, "SE_SOCW.accdb") & ";Mode=" & 3 & ";Persist Security Info=False"
                objConn = New OleDbConnection(strConn)
                objConn.Open()

                'Affichage de la liste des sociétés + comptes bancaires
                strSql = "SELECT SOCIETE.SOC_CODE, DOS_CODE, SOC_NOM, DOS_INTITULE FROM SOCIETE, " & _
                        "DOMICILIATION_SOCIETE WHERE DOMICILIATION_SOCIETE.SOC_CODE=SOCIETE.SOC_CODE " & _
                        "ORDER BY SOCIETE.SOC_CODE, DOS_INTITULE;"


                ' Inner join, so a company with no DOMICILIATION_SOCIETE row gets no header row.
                ' Sorting by SOC_CODE keeps each company's accounts adjacent, which the grouping
                ' loop below depends on.
                DataTableGrid = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSql, -1, False, objConn)

                If DataTableGrid Is Nothing Then
                    objConn.Close()
                    Return False
                ElseIf DataTableGrid.Rows.Count = 0 Then
                    objConn.Close()
                    Return False
                End If

                ' GrpCode starts at -1, so a first row with any other code opens a group. For
                ' example, rows (5,A), (5,B), (7,C) produce: header 5, A, B, header 7, C. Each
                ' header row has DOS_CODE -1 and IMAGE 0, and each account row has IMAGE 2.
                GrpCode = -1
                If DataTableGrid.Rows.Count > 0 Then
                    ' Clear and refill run between BeginLoadData and EndLoadData.
                    ' DataTableListeSocCompte must already have the IMAGE, SOC_CODE, SOC_NOM,
                    ' DOS_CODE, DOS_INTITULE and TYPE columns.
                    DataTableListeSocCompte.BeginLoadData()
                    DataTableListeSocCompte.Clear()

                    For Each RowSoc As DataRow In DataTableGrid.Rows
                        If GrpCode <> CInt(RowSoc("SOC_CODE")) Then
                            GrpCode = CInt(RowSoc("SOC_CODE")) 'Les codes société ne sont jamais nuls
                            NewRowSoc = DataTableListeSocCompte.NewRow
                            NewRowSoc("IMAGE") = 0
                            NewRowSoc("SOC_CODE") = RowSoc("SOC_CODE")
                            NewRowSoc("SOC_NOM") = RowSoc("SOC_NOM")
                            NewRowSoc("DOS_CODE") = -1
                            NewRowSoc("DOS_INTITULE") = ""
                            NewRowSoc("TYPE") = "Société"
                            DataTableListeSocCompte.Rows.Add(NewRowSoc)

                            NewRowSoc = DataTableListeSocCompte.NewRow
                            NewRowSoc("IMAGE") = 2
                            NewRowSoc("SOC_CODE") = RowSoc("SOC_CODE")
                            NewRowSoc("SOC_NOM") = RowSoc("SOC_NOM")
                            NewRowSoc("DOS_CODE") = RowSoc("DOS_CODE")
                            NewRowSoc("DOS_INTITULE") = RowSoc("DOS_INTITULE")
                            NewRowSoc("TYPE") = "Compte Bancaire"
                            DataTableListeSocCompte.Rows.Add(NewRowSoc)
                        Else
                            NewRowSoc = DataTableListeSocCompte.NewRow
                            NewRowSoc("IMAGE") = 2
                            NewRowSoc("SOC_CODE") = RowSoc("SOC_CODE")
                            NewRowSoc("SOC_NOM") = RowSoc("SOC_NOM")
                            NewRowSoc("DOS_CODE") = RowSoc("DOS_CODE")
                            NewRowSoc("DOS_INTITULE") = RowSoc("DOS_INTITULE")
                            NewRowSoc("TYPE") = "Compte Bancaire"
                            DataTableListeSocCompte.Rows.Add(NewRowSoc)
                        End If
                    Next

                    DataTableListeSocCompte.EndLoadData()
                End If
            End If
        Catch ex As Exception
            ' Same alert as for the combo; the company lock checkbox is unchecked.
            AlerteAfficherMessage(8330)
            chkVerrouSociete.Checked = False
        End Try

        'Fermeture connexion
        If Not IsNothing(objConn) AndAlso objConn.State = ConnectionState.Open Then
            objConn.Close()
        End If

        Return True
    End Function

    ''' <summary>
    ''' Sélectionner les sociétés et comptes associés.
    ''' </summary>
    Private Sub SelectionnerListeSocCompte()
        Dim RowSoc() As DataRow
        Dim SocCode As Integer
        Dim rowhandle As Integer

        ' Without a saved profile of that name (none typed yet, or a new profile) there is nothing
        ' to preselect.
        If txtNomUtilisateur.Text = "" OrElse TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(txtNomUtilisateur.Text) = -1 Then Exit Sub

        '*************************************************************************
        For Each SocCompte As TurboDLL.GestionFichierXML.SOCIETE_COMPTE In TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection.Item(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(txtNomUtilisateur.Text)).LISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection

            ' Reset for each saved entry, so an account no longer in the list leaves -1 and no
            ' company header is chosen for it.
            SocCode = -1
            ' DOS_CODE is concatenated into the filter as a number; the first match gives the
            ' company that owns the account.
            RowSoc = DataTableListeSocCompte.Select("DOS_CODE=" & SocCompte.DOS_CODE, "DOS_CODE")
            If RowSoc.Length > 0 Then
                SocCode = CInt(RowSoc(0)("SOC_CODE"))
            End If

            ' Walks the grid by visible index, turning each index into a handle; the bound is the
            ' row count of the table under the bound DataView. The matching header row is selected
            ' when its SOC_CODE matches. The walk stops at the account row, so the header is
            ' selected only if it comes before that account in the view.
            For i = 0 To (TryCast(gvProfilListeSocCompte.DataSource, System.Data.DataView).Table.Rows.Count - 1) Step 1
                If DirectCast(gvProfilListeSocCompte.GetRowCellValue(Me.gvProfilListeSocCompte.GetRowHandle(i), "TYPE"), String) = "Société" AndAlso _
                    SocCode = DirectCast(gvProfilListeSocCompte.GetRowCellValue(Me.gvProfilListeSocCompte.GetRowHandle(i), "SOC_CODE"), Integer) Then
                    'Each row handle fonction of its index
                    rowhandle = Me.gvProfilListeSocCompte.GetRowHandle(i)
                    'Select this row
                    Me.gvProfilListeSocCompte.SelectRow(rowhandle)
                    ' Called after SelectRow so the icon reflects the new selection.
                    MAJImage(rowhandle)
                End If

                If DirectCast(gvProfilListeSocCompte.GetRowCellValue(Me.gvProfilListeSocCompte.GetRowHandle(i), "DOS_CODE"), Integer) = SocCompte.DOS_CODE Then
                    'Each row handle fonction of its index
                    rowhandle = Me.gvProfilListeSocCompte.GetRowHandle(i)
                    'Select this row
                    Me.gvProfilListeSocCompte.SelectRow(rowhandle)
                    MAJImage(rowhandle)
                    Exit For
                End If
            Next
        Next
        '*************************************************************************
    End Sub

    ''' <summary>
    ''' Mise à jour de la couleur de l'image.
    ''' </summary>
    Private Function MAJImage(ByVal intRowHandle As Integer) As Boolean
        ' IMAGE mapping: company header 0 when unselected and 1 when selected; account row 2 when
        ' unselected and 3 when selected.
        If gvProfilListeSocCompte.GetRowCellValue(intRowHandle, "TYPE").ToString = "Société" Then
            If gvProfilListeSocCompte.IsRowSelected(intRowHandle) = False Then
                gvProfilListeSocCompte.SetRowCellValue(intRowHandle, "IMAGE", 0)
            Else
                gvProfilListeSocCompte.SetRowCellValue(intRowHandle, "IMAGE", 1)
            End If
        Else
            If gvProfilListeSocCompte.IsRowSelected(intRowHandle) = False Then
                gvProfilListeSocCompte.SetRowCellValue(intRowHandle, "IMAGE", 2)
            Else
                gvProfilListeSocCompte.SetRowCellValue(intRowHandle, "IMAGE", 3)
            End If
        End If

    End Function

#End Region

#Region "Form_KeyDown"
    'fonction entree comme TAB
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter is turned into a Tab keystroke, so focus moves to the next control.
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            SendKeys.Send("{TAB}")
            Exit Sub
        End If
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
            Exit Sub
        End If
    End Sub
#End Region

#Region "Form_HelpRequested"
    'Aide en ligne
    Private Sub FormAjoutModifProfils_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Help parameters are set for the PROFILS topic before the main form's help handler runs
        ' with the same event arguments.
        AideMajParametres("-1", "", "PROFILS")

        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub
#End Region

End Class

' Lets the user turn each row of a data table into an e-mail built from a letter template. The
' constructor copies the rows, the template and the list of merge fields. On load, the rows are
' copied into the grid's own table, DataTableMail, and the mail object is created. Double-clicking
' a grid row runs the merge for that row: placeholders of the form << FIELD >> are filled from the
' matching source row, and the result is turned into plain and HTML bodies through a rich text box
' and passed to the mail object. When generation succeeds, the row's sent flag is stored in the
' current module's database table and the grid shows Oui.
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.AccesModules
Imports TurboDLL.BaseDeDonnees

Public Class FormGenerationMails

    Dim objTableTemp As DataTable = New DataTable
    ''' <summary>
    ''' Private copy of the caller's rows. FusionnerMail looks rows up here by ID, so the grid's
    ''' table only has to hold the displayed columns.
    ''' </summary>
    Dim objTableDonnees As DataTable = New DataTable
    Dim DataViewGrid As DataView = New DataView
    Dim strContenuFichierLettre As String

    ''' <summary>
    ''' Names of the columns to merge. Each name N replaces the text &lt;&lt; N &gt;&gt; in the
    ''' template, with one space on each side of the name.
    ''' </summary>
    Dim strTabChampsTable() As String
    ''' <summary>
    ''' Hidden rich text box used only to parse the merged RTF and give back its plain text and
    ''' HTML.
    ''' </summary>
    Dim RichBox As New RichTextBoxEx
    ''' <summary>
    ''' Created in Form_Load, so the merge cannot run before the form has loaded.
    ''' </summary>
    Dim email As EMail
    Dim image As Image

    Public Sub New(ByVal objTable As DataTable, ByVal strContenuFichierLettre As String, ByVal strTabChampsTable() As String)

        MyBase.New()

        InitializeComponent()

        ' While language administration is running, no data is copied. objTableDonnees stays an
        ' empty table, so the grid gets no rows, and the template and field list stay Nothing.
        If Not gblnAdministrationDesLanguesEnCours Then
            objTableDonnees = objTable.Copy()
            Me.strTabChampsTable = strTabChampsTable
            Me.strContenuFichierLettre = strContenuFichierLettre
        End If

        Me.Icon = General.IconeSuiteEntreprise

        ' Rechercher récursivement tous les contrôles à traduire
        GeneralRechercherControlATraduire(Me)

    End Sub

    Private Sub PreremplirDataGrid()

        Dim objRowTemp As DataRow
        Dim objTableTempQualif As DataTable

        'On vide la table temporaire
        With DataTableMail
            .BeginInit()
            .Clear()
            .EndInit()
        End With

        'Table temporaire pour calculer totaux
        objTableTempQualif = New DataTable

        ' Count is used as a Boolean, so an empty source table skips the loop.
        If objTableDonnees.Rows.Count Then

            For Each objRow As DataRow In objTableDonnees.Rows

                ' Columns are set by position, so the grid table's columns must follow this order.
                objRowTemp = DataTableMail.NewRow()
                objRowTemp(0) = objRow("ID")
                objRowTemp(1) = objRow("NOM")
                objRowTemp(2) = objRow("MONTANT")
                objRowTemp(3) = objRow("MONNAIE")
                objRowTemp(4) = objRow("LIBELLE")
                objRowTemp(5) = objRow("REFERENCE")
                objRowTemp(6) = objRow("MAIL")
                objRowTemp(7) = "Générer"

                ' The generated flag may arrive as text, integer or Boolean. It reads as sent for
                ' "1", for -1 (True stored as an integer) or for True. Any other value leaves
                ' column 8 empty, and so does a null value or a missing column, because the cast
                ' or lookup error is caught.
                Try
                    If (objTableDonnees.Columns("MAIL_GENERE").DataType.Name = "String") Then

                        If (CType(objRow("MAIL_GENERE"), String) = "1") Then
                            objRowTemp(8) = "Oui"
                        End If

                    ElseIf (objTableDonnees.Columns("MAIL_GENERE").DataType.Name = "Int32") Then
                        If (CType(objRow("MAIL_GENERE"), Int32) = -1) Then
                            objRowTemp(8) = "Oui"
                        End If

                    ElseIf (objTableDonnees.Columns("MAIL_GENERE").DataType.Name = "Boolean") Then
                        If (CType(objRow("MAIL_GENERE"), Boolean)) = True Then
                            objRowTemp(8) = "Oui"
                        End If
                    End If

                Catch excCC As Exception

                End Try


                DataTableMail.Rows.Add(objRowTemp)

            Next

        End If

        ' Focuses the first row; nothing changes when no row is selected.
        SelectionnerLigneOuCellule(0)

    End Sub

    Private Sub SelectionnerLigneOuCellule(ByVal intRowHandleGVPP As Integer, _
                Optional ByVal strNomColumnPP As String = "")

        ' SelectedRowsCount is used as a Boolean, so focus and cell selection only change when at
        ' least one row is selected.
        If (GridViewMail.SelectedRowsCount) Then

            GridViewMail.FocusedRowHandle = intRowHandleGVPP

            If (strNomColumnPP <> "") Then
                GridViewMail.SelectCell(intRowHandleGVPP, GridViewMail.Columns(strNomColumnPP))
            End If

        End If

    End Sub

    Private Sub FusionnerMail()

        Dim objRowMail() As DataRow
        Dim strEmailDestinaire As String = ""

        Dim intIDFusion As Integer
        Dim strCriteres As String
        Dim strTri As String
        Dim contenuFichierLettre As String
        Dim generationSuccess As Boolean

        ' A negative source index means the focused row is not backed by a data row, so there is
        ' nothing to merge.
        If GridViewMail.GetDataSourceRowIndex(GridViewMail.FocusedRowHandle) < 0 Then
            Exit Sub
        End If
        ' The ID is read through the data source index rather than the row handle, because sorting
        ' or filtering in the view can make the two differ.
        intIDFusion = CInt(DataTableMail.Rows(GridViewMail.GetDataSourceRowIndex(GridViewMail.FocusedRowHandle)).Item("ID"))
        strCriteres = "ID = " & intIDFusion
        strTri = "ID DESC"
        ' Each merge starts from the untouched template, since String.Replace returns new strings
        ' and leaves the field unchanged.
        contenuFichierLettre = strContenuFichierLettre
        generationSuccess = False

        'On recupere la ligne du datatable contenant suite aux criteres
        objRowMail = objTableDonnees.Select(strCriteres, _
                            strTri, _
                            DataViewRowState.CurrentRows)

        ' If no source row has this ID, the mail is generated with the template's placeholders
        ' left in place and an empty recipient.
        If objRowMail.Length > 0 Then

            If objRowMail(0).Item("MAIL") IsNot DBNull.Value Then
                strEmailDestinaire = objRowMail(0).Item("MAIL")
            End If

            ' Example: with fields NOM and MONTANT and a row holding Dupont and 1250.5, << NOM >>
            ' becomes Dupont and << MONTANT >> becomes the text FormaterMontant returns for 1250.5
            ' with 2 decimals. A null value simply removes its placeholder.
            For index As Integer = 0 To strTabChampsTable.Length - 1

                'replace les infos dans le file body
                If strTabChampsTable(index) = "MONTANT" Then
                    If ((IsDBNull(objRowMail(0).Item(strTabChampsTable(index))) = True) OrElse (IsNothing(objRowMail(0).Item(strTabChampsTable(index))) = True)) Then
                        contenuFichierLettre = contenuFichierLettre.Replace("<< " & strTabChampsTable(index) & " >>", "")
                    Else
                        contenuFichierLettre = contenuFichierLettre.Replace("<< " & strTabChampsTable(index) & " >>", FormaterMontant(CType(objRowMail(0).Item(strTabChampsTable(index)), String), 2))
                    End If
                Else
                    If ((IsDBNull(objRowMail(0).Item(strTabChampsTable(index))) = True) OrElse (IsNothing(objRowMail(0).Item(strTabChampsTable(index))) = True)) Then
                        contenuFichierLettre = contenuFichierLettre.Replace("<< " & strTabChampsTable(index) & " >>", "")
                    Else
                        contenuFichierLettre = contenuFichierLettre.Replace("<< " & strTabChampsTable(index) & " >>", CType(objRowMail(0).Item(strTabChampsTable(index)), String))
                    End If
                End If

            Next
        End If

        ' On remplace le texte dans la richbox par les infos du fichier trouvé
        RichBox.Rtf = "{\rtf1\ansi" & contenuFichierLettre & "}"

        'creationEnvoiMail
        With email

            ' The template text is RTF body content that gets wrapped in an RTF header before
            ' parsing. The plain body and the HTML body both come from that same parsed box.
            .Destinataire = strEmailDestinaire
            .Sujet = txtSujet.Text
            .BodyTexte = RichBox.Text
            .BodyHTML = RichTextBoxEx.ConvertToHTML(RichBox)

        End With

        'Generer le mail
        generationSuccess = email.Generer()

        'si la generation s'est bien deroulee (pas de valise manquante, erreur de droit outlook...)
        If (generationSuccess) Then

            'on doit renseigner le champ MAIL_GENERE de la table associée
            Dim strReqMajMailGenere As String = ""

            'préparation de la requête associé au module
            Try
                ' Each module keeps its flag in its own table and column. The VIRINT, VIREUR and
                ' MT101 modules share the VIREMENT table but set VIR_SEL rather than VIR_MAIL.
                Select Case (gstrModuleSelectionne)
                    Case (ListeModule.ModuleVirement.ValeurModule)
                        strReqMajMailGenere = "UPDATE VIREMENT SET VIR_MAIL='1' WHERE VIR_NUM=" & intIDFusion & ";"
                    Case (ListeModule.ModulePrelevement.ValeurModule)
                        strReqMajMailGenere = "UPDATE PRELEVEMENT SET PRE_MAIL='1' WHERE PRE_NUM=" & intIDFusion & ";"
                    Case (ListeModule.ModuleVIRINT.ValeurModule), _
                            (ListeModule.ModuleVIREUR.ValeurModule), _
                            (ListeModule.ModuleMT101.ValeurModule)

                        strReqMajMailGenere = "UPDATE VIREMENT" & _
                                               " SET VIR_SEL = True" & _
                                               " WHERE VIR_NUM=" & intIDFusion & ";"
                    Case (ListeModule.ModuleSEPACreditTransfert.ValeurModule)
                        strReqMajMailGenere = "UPDATE CREDIT_TRANSFERT SET CT_MAIL_ENVOYE = True WHERE CT_NUM=" & intIDFusion & ";"
                    Case ListeModule.ModuleSEPADebitDirect.ValeurModule
                        strReqMajMailGenere = "UPDATE DEBIT_DIRECT SET DD_MAIL_ENVOYE = True WHERE DD_NUM=" & intIDFusion & ";"
                End Select


                'execution de la requete
                Dim intResultat As Integer
                ' VIREUR has its own database setting, so its BDD value is passed instead of the
                ' module value.
                If (gstrModuleSelectionne = ListeModule.ModuleVIREUR.ValeurModule) Then
                    intResultat = ExecuterRequete(strReqMajMailGenere, ListeModule.ModuleVIREUR.BDD, True, Nothing, True, -1, Nothing)
                Else
                    intResultat = ExecuterRequete(strReqMajMailGenere, gstrModuleSelectionne, True, Nothing, True, -1, Nothing)
                End If

                ' The field name must keep the lowercase "l" of the Designer column. The row is
                ' marked only once the mail is generated and its flag stored (ExecuterRequete
                ' gives -1 when the update fails).
                If intResultat <> -1 Then
                    Me.GridViewMail.SetRowCellValue(GridViewMail.FocusedRowHandle, "MAIl_GENERE", "Oui")
                End If

            Catch ex As Exception
                ' Errors raised while building or running the update are shown to the user, and
                ' the grid flag is left unchanged.
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If


    End Sub

    Private Sub Form_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        'Retour d'un Tabulation quand on appuie sur la touche Entrée
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then
            ' Turns Enter into Tab so that Enter moves focus to the next control.
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub Form_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested

        ' Sets the help context to the letter topic before handing the request to the main form's
        ' help handler.
        AideMajParametres("-1", "", "LETTRE")
        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)

    End Sub

    '*** Evenements Form **********************************

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim resmanager As System.Resources.ResourceManager
        resmanager = _
            System.Resources.ResourceManager.CreateFileBasedResourceManager( _
         "images", My.Application.Info.DirectoryPath, Nothing)
        ' The image comes from a file-based resource set named images in the application folder.
        image = CType(resmanager.GetObject("datagrid_envoi_mail"), System.Drawing.Image)

        PreremplirDataGrid()

        ' The mail object is created after the grid is filled. FusionnerMail needs it, and it only
        ' runs on a later double-click.
        email = New EMail(General.gblnMailDefaut)

        ' Afficher le formulaire 
        General.GeneralAfficherForm(Me)

    End Sub

    Private Sub Form_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        If Me.DialogResult = DialogResult.OK Then
        End If

    End Sub

    Private Sub GridViewMail_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridViewMail.DoubleClick
        ' Each double-click merges and generates one mail for the focused row; doing it again
        ' generates the mail again.
        FusionnerMail()
    End Sub

End Class

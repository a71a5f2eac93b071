' Sets up the import form and fills the list of bank accounts used during import. On load, the
' form reads the user profile and its decrypted permissions, then enables or disables tab pages,
' import-type entries and client-versus-operation options. It then fills the database folder, the
' import file path, the company combo and the mandate-cycle option from the profile and INI
' settings. The two account readers query DOMICILIATION_SOCIETE in SE_SOCW.accdb under the chosen
' database folder. They rebuild the shared gNVCComptesImport (RIB to DOS_CODE) and DataTableDom,
' and can narrow the rows to the company/account pairs the profile allows.
Imports ImportExport.FonctionsDivers
Imports DocumentIO.IO_Export
Imports BPClass
Imports TurboDLL
Imports TurboDLL.GestionDesFichiersIni
Imports TurboDLL.GestionFichierXML
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports System.Collections.Specialized
Imports System.Data.OleDb
Imports System.IO
Imports DevExpress.XtraLayout
Imports DevExpress.XtraTab

Partial Public Class FormImport
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclarations"

#End Region

#Region "Formulaire"
    Private Sub FormImport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim blnResult As Boolean = True
        ' The default configuration is analysed only when no profile is loaded yet; an already
        ' loaded profile is used as is.
        If IsNothing(gProfil) Then
            blnResult = General.analyseConfigXML("_DEFAULT_", False)
        End If
        If blnResult = False Then
            ' On a failed analysis the message is shown and Exit Sub follows Application.Exit, so
            ' none of the rest of the setup runs.
            DevExpress.XtraEditors.XtraMessageBox.Show("Erreur lors de l'analyse du config XML, l'application va s'arrêter")
            Application.Exit()
            Exit Sub
        End If
        BaseDeDonnees.gstrCheminDonnees = gProfil.CHEMINDONNEES
        If Not IsNothing(gProfil) Then
            ' Client management is forbidden only when the decrypted setting equals "oui"; any
            ' other value leaves the flag False.
            _blnInterdireGestionClient = IIf(DeCrypter(gProfil.INTERDIRE_GESTION_CLIENT) = "oui", True, False)
        End If

        'Restriction du droit : import des remises (gestion des clients)
        If _blnInterdireGestionClient Then
            ' The remises option is hidden but left checked, so imports under this profile still
            ' include remises without the user being able to turn them off.
            chkImporterRemises.Visible = False
            chkImporterRemises.Checked = True

            sbImportParCopierColler.Enabled = False
            sbImportParCopierColler.ToolTip = "L'import par copier/coller n'est pas autorisé pour ce profil"

            ' The list is rebuilt so its positions are fixed: index 0 is the select-all entry and
            ' indices 1 to 8 are the import types in the order added. The permission checks below
            ' address entries by these indices.
            clbTypeElementsImportes.Items.Clear()
            With clbTypeElementsImportes.Items
                .Add("Tout sélectionner", True)
                .Add("Effets Portefeuille", True)
                .Add("Virements Domestiques", True)
                .Add("Ecritures Relevés", True)
                .Add("Virements Internationaux", True)
                .Add("Prélèvements domestiques", True)
                .Add("Virements SCT", True)
                .Add("Prélèvements SEPA B2C", True)
                .Add("Prélèvements SEPA B2B", True)
            End With
        End If

        If Not IsNothing(gProfil) Then
            If Not IsNothing(gProfil.AUTORISATIONSCollection) Then
                If gProfil.AUTORISATIONSCollection.Count > 0 Then
                    ' Only the first authorization entry is read. Each access right that does not
                    ' decrypt to "oui" disables its tab page and also disables and unchecks the
                    ' matching import-type entry, so a forbidden type cannot stay selected.
                    If DeCrypter(gProfil.AUTORISATIONSCollection(0).ACCES_PORT) <> "oui" Then
                        Portefeuille.PageEnabled = False
                        clbTypeElementsImportes.Items(1).Enabled = False
                        clbTypeElementsImportes.Items(1).CheckState = CheckState.Unchecked
                    Else
                        Portefeuille.PageEnabled = True
                    End If
                    If DeCrypter(gProfil.AUTORISATIONSCollection(0).ACCES_VIR) <> "oui" Then
                        Virements.PageEnabled = False
                        clbTypeElementsImportes.Items(2).Enabled = False
                        clbTypeElementsImportes.Items(2).CheckState = CheckState.Unchecked
                    Else
                        Virements.PageEnabled = True
                    End If
                    If DeCrypter(gProfil.AUTORISATIONSCollection(0).ACCES_VIRINT) <> "oui" Then
                        VirEurInt.PageEnabled = False
                        clbTypeElementsImportes.Items(4).Enabled = False
                        clbTypeElementsImportes.Items(4).CheckState = CheckState.Unchecked
                    Else
                        VirEurInt.PageEnabled = True
                    End If
                    If DeCrypter(gProfil.AUTORISATIONSCollection(0).ACCES_PREL) <> "oui" Then
                        Prélèvements.PageEnabled = False
                        clbTypeElementsImportes.Items(5).Enabled = False
                        clbTypeElementsImportes.Items(5).CheckState = CheckState.Unchecked
                    Else
                        Prélèvements.PageEnabled = True
                    End If
                    If DeCrypter(gProfil.AUTORISATIONSCollection(0).ACCES_REL) <> "oui" Then
                        Ecritures.PageEnabled = False
                        clbTypeElementsImportes.Items(3).Enabled = False
                        clbTypeElementsImportes.Items(3).CheckState = CheckState.Unchecked
                    Else
                        Ecritures.PageEnabled = True
                    End If
                    If DeCrypter(gProfil.AUTORISATIONSCollection(0).ACCES_SCT) <> "oui" Then
                        SCT.PageEnabled = False
                        clbTypeElementsImportes.Items(6).Enabled = False
                        clbTypeElementsImportes.Items(6).CheckState = CheckState.Unchecked
                    Else
                        SCT.PageEnabled = True
                    End If
                    If DeCrypter(gProfil.AUTORISATIONSCollection(0).ACCES_SDD) <> "oui" Then
                        ' One SDD right covers both B2B and B2C: both pages and both list entries
                        ' (7 and 8) follow it together.
                        SDD_B2B.PageEnabled = False
                        SDD_B2C.PageEnabled = False
                        clbTypeElementsImportes.Items(7).Enabled = False
                        clbTypeElementsImportes.Items(7).CheckState = CheckState.Unchecked
                        clbTypeElementsImportes.Items(8).Enabled = False
                        clbTypeElementsImportes.Items(8).CheckState = CheckState.Unchecked
                    Else
                        SDD_B2B.PageEnabled = True
                        SDD_B2C.PageEnabled = True
                    End If

                    If DeCrypter(gProfil.AUTORISATIONSCollection(0).ACCES_SMR) <> "oui" Then
                        ' The SMR right only affects the tab page; no import-type entry is tied to
                        ' it.
                        XTP_SMR.PageEnabled = False
                    Else
                        XTP_SMR.PageEnabled = True
                    End If

                    ' Client, beneficiary and recipient choices are disabled only when client
                    ' management is forbidden.
                    radBeneficiaires.Enabled = Not _blnInterdireGestionClient
                    radClients.Enabled = Not _blnInterdireGestionClient

                    radDestinataires.Enabled = Not _blnInterdireGestionClient
                    radDestinataires_SDD_B2B.Enabled = Not _blnInterdireGestionClient
                    radMandats_SDD_B2B.Enabled = Not _blnInterdireGestionClient
                    radMandats_SDD_B2C.Enabled = Not _blnInterdireGestionClient
                    radDestinataires_SDD_B2C.Enabled = Not _blnInterdireGestionClient
                    radBenEur.Enabled = Not _blnInterdireGestionClient
                    radBenefSCT.Enabled = Not _blnInterdireGestionClient
                    chkSMRDestinataires.Enabled = Not _blnInterdireGestionClient

                    'DECOCHER LES AUTRES CHOIX SI CLIENTS/BENEFICIARES
                    radVirements.Checked = _blnInterdireGestionClient
                    ' The two groups of assignments are mirror images. With the restriction, the
                    ' operation choices are checked and the client-type choices are unchecked.
                    ' Without it, the client-type choices start checked and the operation choices
                    ' unchecked.
                    radEffets.Checked = _blnInterdireGestionClient
                    radVirSCT.Checked = _blnInterdireGestionClient
                    radVirEur.Checked = _blnInterdireGestionClient
                    radPrelevements.Checked = _blnInterdireGestionClient
                    radPrelevements_SDD_B2B.Checked = _blnInterdireGestionClient
                    radPrelevements_SDD_B2C.Checked = _blnInterdireGestionClient
                    chkSMRDemandesReglement.Checked = _blnInterdireGestionClient

                    'COCHER L'UN OU L'AUTRE (BENEF./CLIENT..)
                    radBeneficiaires.Checked = Not _blnInterdireGestionClient
                    radClients.Checked = Not _blnInterdireGestionClient

                    radDestinataires.Checked = Not _blnInterdireGestionClient
                    radDestinataires_SDD_B2B.Checked = Not _blnInterdireGestionClient
                    radDestinataires_SDD_B2C.Checked = Not _blnInterdireGestionClient
                    radBenEur.Checked = Not _blnInterdireGestionClient
                    radBenefSCT.Checked = Not _blnInterdireGestionClient
                    chkSMRDestinataires.Checked = Not _blnInterdireGestionClient
                End If
            End If

        End If

        XTC.SelectedTabPageIndex = 0
        ' bpeuro.ini is looked for in the application's startup folder.
        Dim strPathIni As String = Path.Combine(Application.StartupPath, "bpeuro.ini")
        Dim gestionfichierini As New GestionDesFichiersIni.GestionFichierIni(strPathIni)
        Dim strCheminBdD As String = gProfil.CHEMINDONNEES
        Dim strCheminFichiers As String = gestionfichierini.LireINI("IMPEXP", "CheminFichiersImp", "-1")
        ' The file path kept is the one read from gstrPathBPEuroIni, with an empty default when
        ' the key is absent.
        strCheminFichiers = LireFichierINI(gstrPathBPEuroIni, "IMPEXP", "CheminFichiersImp", "")

        ' "-1" is used as a marker for a path that is neither an existing file nor an existing
        ' folder. Such a path, including the empty default, then falls back to the startup folder
        ' below.
        If Not File.Exists(strCheminFichiers) AndAlso Not Directory.Exists(strCheminFichiers) Then
            strCheminFichiers = "-1"
        End If

        If strCheminBdD <> String.Empty Then
            txtCheminBasesDeDonnees.Text = strCheminBdD
        End If
        ' The path set from the profile at the start of the load is applied last when it is not
        ' empty, so it decides the text shown.
        If BaseDeDonnees.gstrCheminDonnees <> String.Empty Then
            txtCheminBasesDeDonnees.Text = BaseDeDonnees.gstrCheminDonnees
        End If

        If strCheminFichiers = "-1" Then
            txtFichierImport.Text = Application.StartupPath
        Else
            txtFichierImport.Text = strCheminFichiers
        End If

        ' A "-1" database path is replaced by a fixed default folder, which is written back to
        ' BaseDeDonnees.gstrCheminDonnees as well as to the text box.
        If txtCheminBasesDeDonnees.Text = "-1" Then
            BaseDeDonnees.gstrCheminDonnees = "C:\Suite Entreprise v2\DONNEES"
            txtCheminBasesDeDonnees.Text = BaseDeDonnees.gstrCheminDonnees
        End If

        'Remplissage du combo des sociétés
        cboSocieteImport.Properties.ValueMember = "SOC_CODE"
        cboSocieteImport.Properties.DisplayMember = "SOC_NOM"
        Remplir_CboSociete()

        ' The mandate life-cycle option defaults to True when the key is missing. Boolean.Parse
        ' accepts only "True" or "False" (any case) and throws on anything else.
        _blnGestionAutoCycleVieMandat = Boolean.Parse(LireFichierINI(gstrPathBPEuroIni, "IMPEXP", "GestionAutoCycleMandat", "True"))
        chkGestionAutoCycleVieMandat.Checked = _blnGestionAutoCycleVieMandat

    End Sub
#End Region

#Region "Boutons d'action"
    Private Sub BtnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnnuler.Click
        ' When the form is shown with ShowDialog, setting DialogResult closes it and returns
        ' Cancel to the caller.
        Me.DialogResult = DialogResult.Cancel
    End Sub
#End Region

#Region "Boutons Parcourir"

    ''' <summary>
    ''' The chosen folder decides which SE_SOCW.accdb the account readers open.
    ''' </summary>
    Private Sub btnParcourirBasesDeDonnees_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCheminBasesDeDonnees.ButtonClick
        Dim bp = New FolderBrowserDialog
        bp.Description = "Sélectionnez le répertoire où se trouvent les bases de données cibles de l'importation."
        bp.SelectedPath = txtCheminBasesDeDonnees.Text
        bp.ShowDialog()
        ' On cancel, SelectedPath keeps the value set above, so the text stays unchanged.
        txtCheminBasesDeDonnees.Text = bp.SelectedPath
    End Sub

    Private Sub btnParcourirFichierImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFichierImport.ButtonClick
        ' A checked chkImportFichier means a single source file is chosen. Otherwise a folder of
        ' files to import is chosen.
        If chkImportFichier.Checked Then
            Dim bp = New SaveFileDialog
            bp.OverwritePrompt = False
            If radEffets.Checked = True Or radClients.Checked = True Then
                bp.FilterIndex = 0
            End If
            If radVirements.Checked = True Or radBeneficiaires.Checked = True Then
                bp.FilterIndex = 0
            End If
            If radVirEur.Checked = True Or radBenEur.Checked = True Then
                bp.FilterIndex = 0
            End If
            If radPrelevements.Checked = True Or radDestinataires.Checked = True Then
                bp.FilterIndex = 0
            End If
            If radVirSCT.Checked = True Or radBenefSCT.Checked = True Then
                bp.FilterIndex = 0
            End If
            bp.Title = "Sélectionnez le chemin et le nom du fichier source de l'importation."
            bp.InitialDirectory = txtFichierImport.Text
            ' With no overwrite prompt and no existence or name checks, the dialog accepts any
            ' name typed, including a file that does not exist yet.
            bp.ValidateNames = False
            bp.Filter = "Tous les fichiers (*.*)|*.*|Fichiers CSV (*.CSV)|*.CSV|Fichiers Portefeuille (*.LCR)|*.LCR|Fichiers Virements (*.VIR)|*.VIR|Fichiers Virements Eur./Int. (* .ETR)|*.ETR|Fichiers Prélèvements (* .AVP)|*.AVP|Fichiers Virements SEPA (* .SCT)|*.SCT|Fichiers Prélèvement SEPA (* .SDD)|*.SDD"
            bp.RestoreDirectory = False
            bp.CheckFileExists = False
            ' On cancel the text is set back to InitialDirectory, which holds the previous text.
            txtFichierImport.Text = IIf(bp.ShowDialog() = DialogResult.OK, bp.FileName, bp.InitialDirectory)

        Else
            Dim bp = New FolderBrowserDialog
            bp.Description = "Sélectionnez le répertoire où se trouvent les fichiers à importer."
            bp.SelectedPath = txtFichierImport.Text
            bp.ShowDialog()
            txtFichierImport.Text = bp.SelectedPath

        End If
    End Sub

#End Region

#Region "Récupération du parc"

    Private Sub getListeComptes()
        Try
            ' The collection is replaced before any check, so an early exit or an error leaves
            ' callers with an empty list rather than stale accounts.
            gNVCComptesImport = New Specialized.NameValueCollection

            ' With no company selected, no query is run and the account list stays empty.
            If strCodeSocSelec = String.Empty Then Exit Sub
            Dim spNomtable As String
            Dim Strchemin As String
            Dim strrequete As String
            Dim cn As OleDbConnection
            Dim ListeTable As DataSet

            spNomtable = "DOMICILIATION_SOCIETE"
            ListeTable = New DataSet("DOM")
            cn = Nothing

            ' In Access SQL, + on text propagates Null, so RIB is Null when any of the four parts
            ' is Null. CLng throws if the company code is not numeric, and the outer Catch reports
            ' it.
            strrequete = "SELECT DOS_INTITULE, DOS_CODE, (DOS_CB + DOS_CG + DOS_COMPTE + DOS_CLERIB) AS RIB " & _
                         "FROM DOMICILIATION_SOCIETE WHERE SOC_CODE = " & CLng(strCodeSocSelec)

            'ICI On rajoute les comptes autorisés pour l'utilisateur.
            Dim BoolAddParenthese As Integer = 1 'On rajoute une parenthèse qu'a la première itération de la boucle
            If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                If gProfil.RESTREINDRE_SOCIETES_COMPTES Then
                    ' Each allowed pair adds "(SOC_CODE = s AND DOS_CODE = d)", joined by OR after
                    ' the first. Pairs (1,10) and (2,20) give " AND ( (SOC_CODE = 1 AND DOS_CODE =
                    ' 10) OR (SOC_CODE = 2 AND DOS_CODE = 20) )". The company filter above still
                    ' applies, so pairs for other companies match nothing. An empty list matches
                    ' no account.
                    strrequete = strrequete & " AND ( "
                    For A As Integer = 0 To gProfil.objLISTE_SOCIETES_COMPTES.Count - 1
                        Dim cleSOCCode As String = gProfil.objLISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection(A).SOC_CODE.ToString
                        ' SOC_CODE and DOS_CODE are converted to numbers before being written into
                        ' the SQL, so only numeric text reaches the query.
                        Dim cleDOSCode As Integer = CInt(gProfil.objLISTE_SOCIETES_COMPTES(A).DOS_CODE.ToString)

                        If BoolAddParenthese = 1 Then

                            strrequete &= " (SOC_CODE = " & CLng(cleSOCCode) & " AND DOS_CODE = " & cleDOSCode & ") "
                            BoolAddParenthese = 0
                        Else
                            strrequete &= " OR (SOC_CODE = " & CLng(cleSOCCode) & " AND DOS_CODE = " & cleDOSCode & ") "
                        End If
                    Next
                    ' If no pair was added, " 1 = 0 " keeps the parentheses valid and makes the
                    ' filter match nothing.
                    If BoolAddParenthese = 1 Then strrequete &= " 1 = 0 "
                    strrequete &= " ) "
                End If
            End If

            strrequete &= " ORDER BY DOS_INTITULE ASC;"

            ' The database password comes from TurboDLL.General.getBddPass, and the file is
            ' SE_SOCW.accdb in the folder shown in txtCheminBasesDeDonnees.
            Strchemin = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";" & _
                        "data source=" & IO.Path.Combine(txtCheminBasesDeDonnees.Text, "SE_SOCW.accdb") & ";persist security info=false"

            cn = New OleDbConnection(Strchemin)
            ' The inner Finally closes the connection even when the query fails; the exception
            ' then reaches the outer Catch.
            Try
            cn.Open()
            ListeTable = Recup_Donnees_Base(strrequete, spNomtable, cn)
            DataTableDom = Nothing
            ' DataTableDom is shared with the rest of the form and is replaced on each call.
            ' Tables(name) returns Nothing when no table of that name exists, which the next test
            ' handles.
            DataTableDom = ListeTable.Tables(spNomtable)
            If Not DataTableDom Is Nothing AndAlso DataTableDom.Rows.Count <> 0 Then
                For Each dRow As DataRow In DataTableDom.Rows
                    ' Rows with a Null RIB are skipped. For a duplicate RIB,
                    ' NameValueCollection.Add appends the second DOS_CODE to the same key,
                    ' separated by a comma.
                    If Not IsDBNull(dRow.Item("RIB")) Then gNVCComptesImport.Add(CStr(dRow.Item("RIB")), CStr(dRow.Item("DOS_CODE")))
                Next
            End If
            Finally
            cn.Close()
            End Try

        Catch ex As Exception
            ' Any failure, including a bad company code, an unreachable database or a failed
            ' query, ends in this modal message with the exception text and stack trace.
            Main.frmImport.XtraMessageBoxModal("Une erreur inconnue s'est produite dans getListeComptes. Détail : " & vbNewLine & vbNewLine & ex.Message & ex.StackTrace, _
                                                                       "Import", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub


    ''' <summary>
    ''' Works like getListeComptes but without the company filter, so every account row is read. A
    ''' company must still be selected or the list stays empty.
    ''' </summary>
    Private Sub getListeTousLesComptes()
        Try
            gNVCComptesImport = New Specialized.NameValueCollection

            If strCodeSocSelec = String.Empty Then Exit Sub
            Dim spNomtable As String
            Dim Strchemin As String
            Dim strrequete As String
            Dim cn As OleDbConnection
            Dim ListeTable As DataSet

            spNomtable = "DOMICILIATION_SOCIETE"
            ListeTable = New DataSet("DOM")
            cn = Nothing

            ' Without the profile restriction there is no WHERE clause, so the query returns all
            ' rows ordered by DOS_INTITULE.
            strrequete = "SELECT DOS_INTITULE, DOS_CODE, (DOS_CB + DOS_CG + DOS_COMPTE + DOS_CLERIB) AS RIB " & _
                         "FROM DOMICILIATION_SOCIETE "

            'ICI On rajoute les comptes autorisés pour l'utilisateur.
            Dim BoolAddParenthese As Integer = 1 'On rajoute une parenthèse qu'a la première itération de la boucle
            If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                If gProfil.RESTREINDRE_SOCIETES_COMPTES Then
                    ' Here the allowed pairs form the whole WHERE clause. For example, pairs
                    ' (1,10) and (2,20) give "WHERE ( (SOC_CODE = 1 AND DOS_CODE = 10) OR
                    ' (SOC_CODE = 2 AND DOS_CODE = 20) )", which spans several companies.
                    strrequete = strrequete & " WHERE ( "
                    For A As Integer = 0 To gProfil.objLISTE_SOCIETES_COMPTES.Count - 1
                        Dim cleSOCCode As String = gProfil.objLISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection(A).SOC_CODE.ToString
                        Dim cleDOSCode As Integer = CInt(gProfil.objLISTE_SOCIETES_COMPTES(A).DOS_CODE.ToString)

                        If BoolAddParenthese = 1 Then

                            strrequete &= " (SOC_CODE = " & CLng(cleSOCCode) & " AND DOS_CODE = " & cleDOSCode & ") "
                            BoolAddParenthese = 0
                        Else
                            strrequete &= " OR (SOC_CODE = " & CLng(cleSOCCode) & " AND DOS_CODE = " & cleDOSCode & ") "
                        End If

                    Next
                    ' An empty allowed list produces "WHERE ( 1 = 0 )", so no account is returned.
                    If BoolAddParenthese = 1 Then strrequete &= " 1 = 0 "
                    strrequete &= " ) "
                End If
            End If

            strrequete &= " ORDER BY DOS_INTITULE ASC;"

            Strchemin = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";" & _
                        "data source=" & IO.Path.Combine(txtCheminBasesDeDonnees.Text, "SE_SOCW.accdb") & ";persist security info=false"

            cn = New OleDbConnection(Strchemin)
            Try
            cn.Open()
            ListeTable = Recup_Donnees_Base(strrequete, spNomtable, cn)
            DataTableDom = Nothing
            ' DataTableDom then holds all accounts read here, replacing any company-filtered table
            ' from getListeComptes.
            DataTableDom = ListeTable.Tables(spNomtable)
            If Not DataTableDom Is Nothing AndAlso DataTableDom.Rows.Count <> 0 Then
                For Each dRow As DataRow In DataTableDom.Rows
                    ' The same keying rules apply: a Null RIB is skipped, and a RIB shared by
                    ' several rows gets its DOS_CODE values joined by commas.
                    If Not IsDBNull(dRow.Item("RIB")) Then gNVCComptesImport.Add(CStr(dRow.Item("RIB")), CStr(dRow.Item("DOS_CODE")))
                Next
            End If
            Finally
            cn.Close()
            End Try

        Catch ex As Exception
            ' Errors are reported in the same modal message as in getListeComptes.
            Main.frmImport.XtraMessageBoxModal("Une erreur inconnue s'est produite dans getListeComptes. Détail : " & vbNewLine & vbNewLine & ex.Message & ex.StackTrace, _
                                                                       "Import", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub


#End Region

End Class

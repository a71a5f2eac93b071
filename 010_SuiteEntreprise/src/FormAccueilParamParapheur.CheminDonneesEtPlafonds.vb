' Part of the parapheur settings form. It points the form at a chosen data folder by reopening the
' ETEW, SOCW and LOG connections, then reloads the combos and grids. It also handles the single
' and double signature ceilings edited through combo editors in GridViewProfil. Picking a ceiling
' choice writes either a sentinel value or an empty amount into the focused row. Closing the combo
' then either saves the row at once or reopens the cell editor, and each save copies four cells of
' the focused row into form fields before calling EnregistrerLigne. Flags such as
' _blnActiverEvenement and _blnAnnulerEvenement are toggled around programmatic changes, and the
' other handlers set the sending mode, fill missing ceilings and open help, a report or the mail
' template.
Imports ADODB.ConnectModeEnum
Imports System
Imports System.Data.Sql
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Windows.Forms.Form
Imports System.Windows.Forms.MessageBox
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.OleDb
Imports System.IO
Imports TurboDll.AccesModules
Imports TurboDLL.BaseDeDonnees

Partial Public Class FormAccueilParamParapheur
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Fonctions complémentaires et alimentation des grilles"
    ''' <summary>
    ''' Maps an operation code to its display label by exact code, so "SDD B2B" must keep its inner
    ''' space. "*", "0" and "TOUS" share one label, and any code not listed gives "Type inconnu";
    ''' for example "SALA_INST" gives "Virements de Salaire Instantanés".
    ''' </summary>
    Public Function RetourneLibelleOperation(ByVal strOperation As String) As String

        Select Case strOperation
            Case "*", "0"
                Return "Toutes Opérations"
            Case "TOUS"
                Return "Toutes Opérations"
            Case "TOUSDEBIT"
                Return "Toutes Opérations au débit"
            Case "TOUSCREDIT"
                Return "Toutes Opérations au crédit"
            Case "AVP"
                Return "Avis de prélèvements"
            Case "VIR"
                Return "Virements Domestiques"
            Case "VSOT"
                Return "Virements de Trésorerie"
            Case "VCOM"
                Return "Virements Commerciaux"
            Case "ETR"
                Return "Virements Européens / Internationaux"
            Case "MT101"
                Return "Virements MT101"
            Case "SCT"
                Return "Virements SEPA"
            Case "SDD"
                Return "Prélèvements SEPA"
            Case "SDD B2B"
                Return "Prélèvement SEPA B2B"
            Case "RLC"
                Return "Relevés de LCR à payer"
            Case "LCR"
                Return "Remise de LCR"
            Case "VMO"
                Return "Virements Multi-Ordonnateurs"
            Case "SALA"
                Return "Virements de Salaire"
            Case "INST"
                Return "Virements Instantanés"
            Case "SALA_INST"
                Return "Virements de Salaire Instantanés"
            Case "SMRP13"
                Return "Demandes de règlement SEPAmail"
            Case Else
                Return "Type inconnu"
        End Select

    End Function

#Region "Gestion évènementielle"
    ''' <summary>
    ''' Runs after each change of data folder. It points the three working connections at the chosen
    ''' folder, then refreshes the combos and grid. When VerifEtatParapheur refuses the folder, it
    ''' restores the selection saved by EditValueChanging instead, and setting SelectedIndex there
    ''' can raise this handler again for the restored folder.
    ''' </summary>
    Private Sub cbeCheminDonnees_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbeCheminDonnees.EditValueChanged

        ' The chosen folder goes to _strCheminDonneesEnCours, while gstrCheminDonnees keeps the
        ' folder of the client already connected and is not changed here.
        _strCheminDonneesEnCours = cbeCheminDonnees.SelectedItem.ToString     'RENVOIE TOUJOURS LE CHEMIN

        ' adModeReadWrite is later concatenated into the Mode= part of each connection string as
        ' its numeric value.
        Dim intModeAccesDB As ADODB.ConnectModeEnum
        intModeAccesDB = adModeReadWrite

        ' Compare with ignoreCase True, so "C:\Data" and "c:\data" both count as the connected
        ' folder and take the reuse branch.
        If String.Compare(gstrCheminDonnees, _strCheminDonneesEnCours, True) = 0 Then
            'La pathOptions est égale au répertoire de travail du dossier client déjà connecté
            'Pas besoin de redéclarer les connexions car déjà réalisées

            Dim objConn As Object
            ' RecupererObjConnBases may return an OleDbConnection or a SqlConnection, so the
            ' result is stored in the OLE DB global or the _SQL global by runtime type. An older
            ' OLE DB connection is closed only when it is a different object, so the shared
            ' connection being reused stays open.
            objConn = RecupererObjConnBases(ListeModule.ModuleTransmission.BDD, True, -1)
            If objConn.GetType Is GetType(OleDbConnection) Then
                If gConnexionETEW IsNot Nothing AndAlso gConnexionETEW IsNot objConn Then gConnexionETEW.Close()
                gConnexionETEW = objConn
            ElseIf objConn.GetType Is GetType(SqlClient.SqlConnection) Then
                gConnexionETEW_SQL = objConn
            End If

            ' Same reuse rule for the société base, then for the LOG base below.
            objConn = RecupererObjConnBases(ListeModule.ModuleSociete.BDD, True, -1)
            If objConn.GetType Is GetType(OleDbConnection) Then
                If gConnexionSOCW IsNot Nothing AndAlso gConnexionSOCW IsNot objConn Then gConnexionSOCW.Close()
                gConnexionSOCW = objConn
            ElseIf objConn.GetType Is GetType(SqlClient.SqlConnection) Then
                gConnexionSOCW_SQL = objConn
            End If

            objConn = RecupererObjConnBases(ListeBDD.LOG, True, -1)
            If objConn.GetType Is GetType(OleDbConnection) Then
                If gConnexionLOGW IsNot Nothing AndAlso gConnexionLOGW IsNot objConn Then gConnexionLOGW.Close()
                gConnexionLOGW = objConn
            ElseIf objConn.GetType Is GetType(SqlClient.SqlConnection) Then
                gConnexionLOGW_SQL = objConn
            End If

        Else

            Dim StrCnx As String
            Dim strBaseAcces As String = ""

            ' For another folder, the Access files are opened straight from that folder under
            ' fixed names: SE_etew.accdb here, then SE_socw.accdb and SE_LOGw.accdb.
            strBaseAcces = Path.Combine(_strCheminDonneesEnCours, "SE_etew.accdb")

            ' ACE OLE DB string with the base password; Persist Security Info=False keeps the
            ' password out of the connection string readable after opening.
            StrCnx = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";Data Source=" _
                    & strBaseAcces & ";Mode=" & intModeAccesDB & ";Persist Security Info=False"

            'Lors d'un retour sur la première page de paramétrage, on se déconnecte pour se connecter à la nouvelle pathOptions

            'Referme la connexion existante si déjà ouverte
            If gConnexionETEW.State = ConnectionState.Open AndAlso gConnexionETEW IsNot RecupererObjConnBases(ListeModule.ModuleTransmission.BDD, True, -1) Then gConnexionETEW.Close()

            ' The old connection was closed above only when it was open and was not the shared
            ' one, so a connection still used elsewhere stays open. The new one replaces the
            ' global reference and opens at once, so a wrong folder or password throws here.
            gConnexionETEW = New OleDbConnection(StrCnx)
            gConnexionETEW.Open()

            strBaseAcces = "SE_socw.accdb"
            strBaseAcces = Path.Combine(_strCheminDonneesEnCours, strBaseAcces)

            StrCnx = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";Data Source=" _
                & strBaseAcces & ";Mode=" & intModeAccesDB & ";Persist Security Info=False"

            'Referme la connexion existante si déjà ouverte
            If gConnexionSOCW.State = ConnectionState.Open AndAlso gConnexionSOCW IsNot RecupererObjConnBases(ListeModule.ModuleSociete.BDD, True, -1) Then gConnexionSOCW.Close()

            gConnexionSOCW = New OleDbConnection(StrCnx)
            gConnexionSOCW.Open()

            ' When the LOG base is on SQL Server no Access file is opened, and gConnexionLOGW
            ' keeps its previous value.
            If Not TurboDLL.SQLHelper.IsBaseSQL(ListeBDD.LOG) Then
                strBaseAcces = "SE_LOGw.accdb"
                strBaseAcces = Path.Combine(_strCheminDonneesEnCours, strBaseAcces)

                StrCnx = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";Data Source=" _
                    & strBaseAcces & ";Mode=" & intModeAccesDB & ";Persist Security Info=False"

                'Referme la connexion existante si déjà ouverte
                If gConnexionLOGW.State = ConnectionState.Open AndAlso gConnexionLOGW IsNot RecupererObjConnBases(ListeBDD.LOG, True, -1) Then gConnexionLOGW.Close()

                gConnexionLOGW = New OleDbConnection(StrCnx)
                gConnexionLOGW.Open()
            End If

        End If

        ' Only when the check passes are the base combos, profiles, other combos and grid
        ' reloaded, in that order, from the connections just set.
        If VerifEtatParapheur() Then
            RemplirCombosBases()
            AjouterProfils()
            RemplirCombos()
            RemplirGrille()
        Else
            ' -1 means no previous index was recorded, so the first folder in the list is used
            ' instead.
            If _intIndexCheminDonneesTampon <> -1 Then
                cbeCheminDonnees.SelectedIndex = _intIndexCheminDonneesTampon
            Else
                cbeCheminDonnees.SelectedIndex = 0
            End If
        End If

        XtraTabControl1.Refresh()
        ' The tab handler is called directly with Nothing arguments to refresh the current tab, so
        ' it must not depend on sender or e.
        XtraTabControl1_SelectedPageChanged(Nothing, Nothing)

    End Sub
    ''' <summary>
    ''' Saves the value and index before the change so EditValueChanged can restore them. With no
    ''' old value the buffer keeps its earlier content.
    ''' </summary>
    Private Sub cbeCheminDonnees_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles cbeCheminDonnees.EditValueChanging

        If e.OldValue IsNot Nothing Then
            _strCheminDonneesTampon = e.OldValue.ToString
            _intIndexCheminDonneesTampon = cbeCheminDonnees.SelectedIndex
        End If


    End Sub
    ''' <summary>
    ''' The help topic is chosen from the visible text of the selected tab, so any tab other than
    ''' "Profils" or "Services" gets GESTION_PARAPHEUR. The main form then displays it.
    ''' </summary>
    Private Sub FormAccueilParamParapheur_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

        General.gstrNoeudSelectionne = ListeModule.ModuleParapheur.PARAPH_FICHIERS_EN_ATTENTE
        If XtraTabControl1.SelectedTabPage.Text = "Profils" Then
            Aide.AideMajParametres("-1", "", "PROFILS_PARAPHEUR")
        ElseIf XtraTabControl1.SelectedTabPage.Text = "Services" Then
            Aide.AideMajParametres("-1", "", "SERVICES_PARAPHEUR")
        Else
            Aide.AideMajParametres("-1", "#Onglet Divers", "GESTION_PARAPHEUR")
        End If
        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)

    End Sub
#End Region

#Region "Gestion combos"
    ''' <summary>
    ''' Replaces the text of item 1, so the combo needs at least two items. It returns early when
    ''' the text already matches, and holds _blnAnnulerEvenement True during the change so handlers
    ''' testing it can ignore this programmatic update.
    ''' </summary>
    Private Sub MiseAJourRICPlafondDouble(ByVal strValue As String)

        If RICPlafondDouble.Items.Item(1).ToString = strValue Then Exit Sub
        _blnAnnulerEvenement = True
        RICPlafondDouble.BeginUpdate()
        RICPlafondDouble.Items.Item(1) = strValue
        RICPlafondDouble.EndUpdate()
        _blnAnnulerEvenement = False

    End Sub
    ''' <summary>
    ''' Same rule for the single-ceiling combo.
    ''' </summary>
    Private Sub MiseAJourRICPlafondSimple(ByVal strValue As String)

        If RICPlafondSimple.Items.Item(1).ToString = strValue Then Exit Sub
        _blnAnnulerEvenement = True
        RICPlafondSimple.BeginUpdate()
        RICPlafondSimple.Items.Item(1) = strValue
        RICPlafondSimple.EndUpdate()
        _blnAnnulerEvenement = False

    End Sub
    ''' <summary>
    ''' _strPasDeLimite is written straight into MONTANT_DOUBLE_SIGNATURE. _strEntrerUnMontant puts
    ''' _strMontantVide in the cell with _blnActiverEvenement lowered, and sets
    ''' _blnAfficherMontantVide so RICPlafondDouble_Closed reopens the editor for typing. Other
    ''' values are left to the editor.
    ''' </summary>
    Private Sub RICPlafondDouble_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles RICPlafondDouble.EditValueChanging

        If e.NewValue.ToString = _strPasDeLimite Then
            GridViewProfil.SetFocusedRowCellValue("MONTANT_DOUBLE_SIGNATURE", _strPasDeLimite)
        End If

        If e.NewValue.ToString = _strEntrerUnMontant Then

            _blnAfficherMontantVide = True
            _blnActiverEvenement = False
            GridViewProfil.SetFocusedRowCellValue("MONTANT_DOUBLE_SIGNATURE", _strMontantVide)
            _strPlafondDoubleSignatureEnCours = _strMontantVide
            _blnActiverEvenement = True

        End If

    End Sub
    ''' <summary>
    ''' Mirrors the double-ceiling handler on MONTANT_SIMPLE_SIGNATURE, but for an amount to enter
    ''' it also opens the cell editor at once.
    ''' </summary>
    Private Sub RICPlafondSimple_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles RICPlafondSimple.EditValueChanging

        If e.NewValue.ToString = _strPasDeLimite Then
            GridViewProfil.SetFocusedRowCellValue("MONTANT_SIMPLE_SIGNATURE", _strPasDeLimite)
        End If

        If e.NewValue.ToString = _strEntrerUnMontant Then


            _blnAfficherMontantVide = True
            _blnActiverEvenement = False
            GridViewProfil.SetFocusedRowCellValue("MONTANT_SIMPLE_SIGNATURE", _strMontantVide)
            _strPlafondSimpleSignatureEnCours = _strMontantVide
            _blnActiverEvenement = True
            GridViewProfil.ShowEditor()

        ElseIf e.NewValue.ToString = _strPasDeLimite Then
            GridViewProfil.SetFocusedRowCellValue("MONTANT_SIMPLE_SIGNATURE", _strPasDeLimite)
        End If

    End Sub
    ''' <summary>
    ''' When _strPlafondDoubleSignatureEnCours holds _strPasDeLimite, the row is saved through
    ''' GridViewProfil_RowUpdated and no key is sent. When an amount must be typed, the empty value
    ''' is rewritten with events suppressed, the editor is shown and the flag is cleared so the next
    ''' close does not repeat it.
    ''' </summary>
    Private Sub RICPlafondDouble_Closed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles RICPlafondDouble.Closed

        If _strPlafondDoubleSignatureEnCours = _strPasDeLimite Then
            GridViewProfil_RowUpdated(Nothing, Nothing)
            Exit Sub

        ElseIf _blnAfficherMontantVide Then

            _blnActiverEvenement = False
            GridViewProfil.SetFocusedRowCellValue("MONTANT_DOUBLE_SIGNATURE", _strMontantVide)
            _blnActiverEvenement = True
            GridViewProfil.ShowEditor()
            _blnAfficherMontantVide = False


        End If

        ' SendKeys queues F2 to the active window, the key an XtraGrid uses to open the focused
        ' cell's editor.
        SendKeys.Send("{F2}")

    End Sub
    ''' <summary>
    ''' Same close handling for the single ceiling, driven by _strPlafondSimpleSignatureEnCours.
    ''' </summary>
    Private Sub RICPlafondSimple_Closed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles RICPlafondSimple.Closed

        If _strPlafondSimpleSignatureEnCours = _strPasDeLimite Then
            GridViewProfil_RowUpdated(Nothing, Nothing)
            Exit Sub

        ElseIf _blnAfficherMontantVide Then

            _blnActiverEvenement = False
            GridViewProfil.SetFocusedRowCellValue("MONTANT_SIMPLE_SIGNATURE", _strMontantVide)
            _blnActiverEvenement = True
            GridViewProfil.ShowEditor()
            _blnAfficherMontantVide = False

        End If

        SendKeys.Send("{F2}")

    End Sub
#End Region

#Region "Gestion des plafonds"
    ''' <summary>
    ''' Does nothing while the parapheur is inactive. Otherwise it saves the focused row, not
    ''' discards it: four cells go to the form fields and then EnregistrerLigne runs. Any error,
    ''' such as a missing cell value, is shown as alert 8999 and the grid is reloaded.
    ''' </summary>
    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click

        If Not _blnParapheurActif Then Exit Sub

        Try
            _strPlafondSimpleSignatureEnregistrement = GridViewProfil.GetFocusedRowCellValue("MONTANT_SIMPLE_SIGNATURE").ToString
            _strPlafondDoubleSignatureEnregistrement = GridViewProfil.GetFocusedRowCellValue("MONTANT_DOUBLE_SIGNATURE").ToString
            _strAdresseMailEnCours = GridViewProfil.GetFocusedRowCellValue("ADRESSEMAIL").ToString
            _strProfilEnCours = GridViewProfil.GetFocusedRowCellValue("PROFIL_SE").ToString

            EnregistrerLigne()

        Catch ex As Exception
            Alerte1.AlerteAfficherMessage(8999, ex.Message, "", "")
            RemplirGrille()
        End Try

    End Sub
    ''' <summary>
    ''' Also called directly with Nothing arguments from the Closed handlers, so it reads only the
    ''' focused row and never e. Unlike btnAnnuler_Click it has no Try, so an error goes up to its
    ''' caller.
    ''' </summary>
    Private Sub GridViewProfil_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridViewProfil.RowUpdated

        _strPlafondSimpleSignatureEnregistrement = GridViewProfil.GetFocusedRowCellValue("MONTANT_SIMPLE_SIGNATURE").ToString
        _strPlafondDoubleSignatureEnregistrement = GridViewProfil.GetFocusedRowCellValue("MONTANT_DOUBLE_SIGNATURE").ToString
        _strAdresseMailEnCours = GridViewProfil.GetFocusedRowCellValue("ADRESSEMAIL").ToString
        _strProfilEnCours = GridViewProfil.GetFocusedRowCellValue("PROFIL_SE").ToString

        EnregistrerLigne()

    End Sub
#End Region

#Region "Gestion des clics souris"
    Private Sub btnHabilitationFlux_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHabilitationFlux.Click

        Impression.CreerReportDocumentPARAPH_LISTE_HABILITATION()

    End Sub
    ''' <summary>
    ''' Handles both radio buttons, so it runs on each Checked change and takes the mode from
    ''' rbtAutoriserEnvoi alone: 1 when sending is allowed, otherwise 2. The UPDATE has no WHERE, so
    ''' every PARAPHEUR row gets the value, and checking rbtPourFluxAvecService can uncheck
    ''' rbtPourTousLesFlux and run ChangementEmpecherEnvoi.
    ''' </summary>
    Private Sub rbtAutoriserEnvoi_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtEmpecherEnvoi.CheckedChanged, rbtAutoriserEnvoi.CheckedChanged

        If rbtAutoriserEnvoi.Checked Then
            strRequeteSQL = "UPDATE PARAPHEUR SET ENVOI_MODE_T = 1"
            ExecuterRequete(strRequeteSQL, ListeModule.ModuleTransmission.BDD(), True, Nothing, True, -1, Nothing)

            rbtPourFluxAvecService.Enabled = False
            rbtPourFluxAvecService.Checked = True
            rbtPourTousLesFlux.Enabled = False
        Else
            strRequeteSQL = "UPDATE PARAPHEUR SET ENVOI_MODE_T = 2"
            ExecuterRequete(strRequeteSQL, ListeModule.ModuleTransmission.BDD(), True, Nothing, True, -1, Nothing)

            rbtPourFluxAvecService.Enabled = True
            rbtPourFluxAvecService.Checked = True
            rbtPourTousLesFlux.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Only acts in blocking mode: 0 for every flow, 2 for flows with a service. For example, with
    ''' rbtEmpecherEnvoi and rbtPourTousLesFlux checked, ENVOI_MODE_T becomes 0, and switching to
    ''' rbtPourFluxAvecService writes 2 again.
    ''' </summary>
    Private Sub ChangementEmpecherEnvoi(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtPourTousLesFlux.CheckedChanged

        If rbtAutoriserEnvoi.Checked Then Exit Sub

        If rbtPourTousLesFlux.Checked Then
            strRequeteSQL = "UPDATE PARAPHEUR SET ENVOI_MODE_T = 0"
            ExecuterRequete(strRequeteSQL, ListeModule.ModuleTransmission.BDD(), True, Nothing, True, -1, Nothing)
        Else
            strRequeteSQL = "UPDATE PARAPHEUR SET ENVOI_MODE_T = 2"
            ExecuterRequete(strRequeteSQL, ListeModule.ModuleTransmission.BDD(), True, Nothing, True, -1, Nothing)
        End If

    End Sub
    ''' <summary>
    ''' For each of the four SIGN_ tables, for example SIGN_COLLEGE, it reads the rows with a NULL
    ''' PLAFOND through gConnexionETEW. If any exist, they are set to _dblPasDeLimite, so a missing
    ''' ceiling is stored as the no-limit value; tables without such rows are not written.
    ''' </summary>
    Private Sub MajPlafondsSiPlafondsVides()
        Dim strListe() As String = {"PANIER", "COLLEGE", "P2P", "SUPER_SIGNATAIRE"}

        For Each strSousTable As String In strListe

            Dim drwDonnee As DataTable

            strRequeteSQL = "SELECT * FROM SIGN_" & strSousTable & " WHERE PLAFOND IS NULL"
            drwDonnee = RecupererDonneesBase(strRequeteSQL, Nothing, False, gConnexionETEW, -1, Nothing, Nothing)
            If Not IsNothing(drwDonnee) AndAlso drwDonnee.Rows.Count > 0 Then
                strRequeteSQL = "UPDATE SIGN_" & strSousTable & " SET PLAFOND = " & _dblPasDeLimite & " WHERE PLAFOND IS NULL"
                ExecuterRequete(strRequeteSQL, Nothing, False, gConnexionETEW, True, -1, Nothing)
            End If

        Next
    End Sub
    Private Sub chkMailSignataires_Specifique_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMailSignataires_Specifique.CheckedChanged

        ' The template button is usable only while the specific mail option is ticked.
        btnParametrerMailSpecifique.Enabled = chkMailSignataires_Specifique.Checked

    End Sub
    Private Sub btnParametrerMailSpecifique_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnParametrerMailSpecifique.Click

        ' The template is read from gstrCheminDonnees, the connected client's folder, not from the
        ' folder chosen in cbeCheminDonnees.
        Dim strFichierMail As String = Path.Combine(gstrCheminDonnees, "Mail_Signataires_Valideurs.rtf")
        Dim frm As New FormLettreDeFusion(strFichierMail, False, ListeModule.ModuleParapheur.BDD(), True)
        ' The editor is modal and is disposed as soon as it closes.
        frm.ShowDialog()
        frm.Dispose()

    End Sub
#End Region

#End Region

End Class

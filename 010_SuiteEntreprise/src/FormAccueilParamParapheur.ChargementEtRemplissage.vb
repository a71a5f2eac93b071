' Loads and fills the settings form for the signature workflow, then saves one choice when the
' form closes. Load opens connections to the transmission, log and company databases and removes
' services whose ID_SERVICE is -1. It adds a SIGN_PROFIL row for each XML profile of the current
' data path that lacks one, then fills the data-path combo, the activation state and the profile
' grid. Shared fields tie the steps together: _blnRemplirForm is true only while Load runs, and it
' makes the read methods run an isolated query instead of using the open gConnexionETEW. Focusing
' a row of the service grid stores its ID and mode and calls the matching update method for that
' mode.
Imports TurboDLL
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns

Partial Public Class FormAccueilParamParapheur
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs on every close. The connection cleanup depends on the data path; the memory purge,
    ''' navigation refresh and INI write do not.
    ''' </summary>
    Private Sub FormAccueilParamParapheur_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Case-insensitive comparison: the three OLE DB connections are closed only when the
        ' global data path no longer equals the one the form recorded in _strCheminDonneesEnCours.
        If String.Compare(TurboDLL.BaseDeDonnees.gstrCheminDonnees, _strCheminDonneesEnCours, True) <> 0 Then

            If (gConnexionETEW IsNot Nothing AndAlso gConnexionETEW.State = ConnectionState.Open) Then gConnexionETEW.Close()
            If (gConnexionSOCW IsNot Nothing AndAlso gConnexionSOCW.State = ConnectionState.Open) Then gConnexionSOCW.Close()
            If (gConnexionLOGW IsNot Nothing AndAlso gConnexionLOGW.State = ConnectionState.Open) Then gConnexionLOGW.Close()
        End If

        BaseDeDonnees.PurgeBddMemoire(AccesModules.ListeModule.ModuleTransmission.BDD())

        'Mise à jour des groupes et links de la page d'accueil avec navigation
        mNavBarControl.NavBarControlMajGroupEtLink()

        ' Stores the radio choice as "Defaut" or "Specifique". Load reads it back and treats an
        ' empty value as "Defaut".
        If chkMailSignataires_ParDefaut.Checked Then
            General.GBPEuroIni.EcrireINI("PARAPHEUR", "MailSignataires", "Defaut")
        Else
            General.GBPEuroIni.EcrireINI("PARAPHEUR", "MailSignataires", "Specifique")
        End If

    End Sub

    ''' <summary>
    ''' The order matters: connections first, then purge, then profile sync and filling. The fill
    ''' steps after VerifEtatParapheur run only if the PARAPHEUR table could be read.
    ''' </summary>
    Private Sub FormAccueilParamParapheur_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        gConnexionETEW = BaseDeDonnees.RecupererObjConnBases(AccesModules.ListeModule.ModuleTransmission.BDD(), True)
        Dim objConnexionLOG As Object = BaseDeDonnees.RecupererObjConnBases(BaseDeDonnees.ListeBDD.LOG, True)
        ' The log database can return either provider. Only the field of the matching type is set;
        ' a connection of any other type leaves both fields unchanged.
        If (objConnexionLOG.GetType Is GetType(OleDbConnection)) Then
            gConnexionLOGW = CType(objConnexionLOG, OleDbConnection)
        ElseIf (objConnexionLOG.GetType Is GetType(SqlClient.SqlConnection)) Then
            gConnexionLOGW_SQL = CType(objConnexionLOG, SqlClient.SqlConnection)
        End If

        gConnexionSOCW = BaseDeDonnees.RecupererObjConnBases(AccesModules.ListeModule.ModuleSociete.BDD(), True)

        RICPlafondSimple.Mask.EditMask = TurboDLL.General.setEditMaskMontant(10, 0)
        RICPlafondDouble.Mask.EditMask = TurboDLL.General.setEditMaskMontant(10, 0)

        ' Must stay true until the end of Load. While true, RemplirCombosBases preselects the
        ' current path, and RemplirGrille and VerifEtatParapheur query the module database in
        ' isolation.
        _blnRemplirForm = True
        PurgeServicesInexistants()
        RemplirRICPlafonds()
        ' When this returns False, an error box has already been shown, and the combos, profiles
        ' and grid are left unfilled.
        If VerifEtatParapheur() Then
            RemplirCombosBases()
            AjouterProfils()
            RemplirCombos()
            RemplirGrille()
        End If

        Dim strIsMailSignataires As String = General.GBPEuroIni.LireINI("PARAPHEUR", "MailSignataires", "")

        ' An empty value or "Defaut" selects the default option; any other stored text selects the
        ' specific option.
        If TurboDLL.General.IsEmpty(strIsMailSignataires, True) = True OrElse strIsMailSignataires = "Defaut" Then
            chkMailSignataires_ParDefaut.Checked = True
        Else
            chkMailSignataires_Specifique.Checked = True
        End If

        ' From here on, the refresh methods read through the shared gConnexionETEW instead of an
        ' isolated query.
        _blnRemplirForm = False

    End Sub

    ''' <summary>
    ''' Deletes from all five SIGN_ tables the rows whose ID_SERVICE is -1.
    ''' </summary>
    Private Sub PurgeServicesInexistants()

        SupprimerService(-1)

    End Sub

    Private Sub RemplirRICPlafonds()

    End Sub

    ''' <summary>
    ''' Builds a list of the XML profiles' data paths, upper-cased and without duplicates, in order
    ''' of first appearance. Example: "c:\data", "C:\DATA" and "D:\X" give two items, "C:\DATA" and
    ''' "D:\X".
    ''' </summary>
    Private Sub RemplirCombosBases()

        Dim listeCheminDonnees As New List(Of String)

        Dim cheminDeDonnees As String
        Dim ajouterAListeFinale As Boolean

        For Each psse As GestionFichierXML.PROFILS In GestionFichierXML.ConfigXMLSe.PROFILSCollection

            cheminDeDonnees = UCase(psse.CHEMINDONNEES)

            ajouterAListeFinale = True

            ' A linear scan is enough here because the comparison is on already upper-cased
            ' strings.
            For Each strCheminDonneesExistant As String In listeCheminDonnees
                If cheminDeDonnees = strCheminDonneesExistant Then
                    ajouterAListeFinale = False
                    Exit For
                End If
            Next

            If ajouterAListeFinale Then
                listeCheminDonnees.Add(cheminDeDonnees)
            End If

        Next

        ' BeginUpdate/EndUpdate batch the clear and the adds so the combo redraws only once.
        cbeCheminDonnees.Properties.Items.BeginUpdate()
        cbeCheminDonnees.Properties.Items.Clear()

        For Each cheminDonnees As String In listeCheminDonnees
            cbeCheminDonnees.Properties.Items.Add(cheminDonnees)
        Next

        ' Only during Load is the current global path preselected, upper-cased to match the list
        ' entries.
        If _blnRemplirForm Then
            cbeCheminDonnees.SelectedItem = UCase(BaseDeDonnees.gstrCheminDonnees)
        End If

        cbeCheminDonnees.Properties.Items.EndUpdate()
    End Sub

    ''' <summary>
    ''' Copies the activation check box into _blnParapheurActif, which RemplirGrille tests. Enables
    ''' or disables the profile grid, the tab control and the tab button to match.
    ''' </summary>
    Private Sub RemplirCombos()

        If ckeActiverParapheur.CheckState = CheckState.Unchecked Then
            _blnParapheurActif = False
            GridControlProfil.Enabled = False
            XtraTabControl1.Enabled = False
            btnChangementTab.Enabled = False
        Else
            _blnParapheurActif = True
            XtraTabControl1.Enabled = True
            GridControlProfil.Enabled = True
            btnChangementTab.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Reads the existing profile names once, then inserts the missing ones.
    ''' </summary>
    Private Sub AjouterProfils()

        Dim strRequete As String
        Dim dt As DataTable
        Dim res() As DataRow

        strRequete = "SELECT PROFIL_SE FROM SIGN_PROFIL"
        dt = BaseDeDonnees.RecupererDonneesBase(strRequete, Nothing, , gConnexionETEW)

        For Each PROFIL As GestionFichierXML.PROFILS In GestionFichierXML.ConfigXMLSe.PROFILSCollection
            ' Skips the "_DEFAULT_" profile. It also skips profiles of other data paths; the
            ' profile side is upper-cased, so _strCheminDonneesEnCours must already be upper case
            ' for any match.
            If PROFIL.NOM <> "_DEFAULT_" AndAlso
                UCase(PROFIL.CHEMINDONNEES) = _strCheminDonneesEnCours Then
                ' Single quotes are doubled for the DataTable filter syntax. For example, L'AGENCE
                ' becomes 'L''AGENCE'.
                res = dt.Select("PROFIL_SE = '" & Replace(PROFIL.NOM, "'", "''") & "'")
                If res.Length = 0 Then
                    ' A new profile starts with all three rights at 0, both amount limits set to
                    ' the no-limit sentinel _dblPasDeLimite, and an empty mail address.
                    strRequete = "INSERT INTO SIGN_PROFIL " &
                                 "(PROFIL_SE, DROITS_T, DROITS_S, DROITS_V, MONTANT_SIMPLE_SIGNATURE, MONTANT_DOUBLE_SIGNATURE, ADRESSEMAIL) " &
                                 "VALUES ( '" & Replace(PROFIL.NOM, "'", "''") & "', 0,0,0," & _dblPasDeLimite & "," & _dblPasDeLimite & ", '')"
                    BaseDeDonnees.ExecuterRequete(strRequete, Nothing, , gConnexionETEW)
                End If
            End If
        Next

    End Sub

#Region "Gestion grille profil"

    ''' <summary>
    ''' Rebuilds DataTableGrille from SIGN_PROFIL, turning the stored amounts into display text.
    ''' </summary>
    Private Sub RemplirGrille()

        ' While the workflow is inactive, the grid keeps whatever it already holds.
        If _blnParapheurActif = False Then Exit Sub

        Dim strRequete As String
        Dim dt As DataTable
        Dim dr As DataRow

        _blnActiverEnregistrementLigne = False

        strRequete = "SELECT PROFIL_SE, DROITS_T, DROITS_S, DROITS_V, MONTANT_SIMPLE_SIGNATURE, MONTANT_DOUBLE_SIGNATURE, ADRESSEMAIL FROM SIGN_PROFIL"
        dt = New DataTable()

        ' During Load, reads in isolation from the module database; afterwards, reads through the
        ' shared transmission connection.
        If (_blnRemplirForm) Then
            dt = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleTransmission.BDD(), Isolation:=True)
        Else
            dt = BaseDeDonnees.RecupererDonneesBase(strRequete, Nothing, , gConnexionETEW)
        End If

        ' An empty or missing result leaves DataTableGrille as it was; it is not cleared.
        If Not dt Is Nothing AndAlso Not dt.Rows.Count = 0 Then

            ' _blnActiverEvenement is false only around Clear and EndLoadData, and true while the
            ' rows are added.
            _blnActiverEvenement = False

            DataTableGrille.Clear()

            _blnActiverEvenement = True

            DataTableGrille.BeginLoadData()

            For Each drTemp As DataRow In dt.Rows

                dr = DataTableGrille.NewRow

                dr.Item("PROFIL_SE") = drTemp.Item("PROFIL_SE").ToString
                dr.Item("TRANSPORT") = drTemp.Item("DROITS_T")
                dr.Item("SIGNATURE") = drTemp.Item("DROITS_S")
                dr.Item("ADRESSEMAIL") = drTemp.Item("ADRESSEMAIL").ToString

                ' The no-limit sentinel is shown as the _strPasDeLimite text. Any other amount is
                ' formatted with 0 decimals and a " €" suffix; for example, 5000 is formatted and
                ' then given the euro sign.
                If Double.Parse(CStr(drTemp.Item("MONTANT_SIMPLE_SIGNATURE"))) = _dblPasDeLimite Then
                    dr.Item("MONTANT_SIMPLE_SIGNATURE") = _strPasDeLimite
                Else
                    dr.Item("MONTANT_SIMPLE_SIGNATURE") = TurboDLL.General.FormaterMontant(drTemp.Item("MONTANT_SIMPLE_SIGNATURE").ToString, 0) & " €"
                End If

                If Double.Parse(CStr(drTemp.Item("MONTANT_DOUBLE_SIGNATURE"))) = _dblPasDeLimite Then
                    dr.Item("MONTANT_DOUBLE_SIGNATURE") = _strPasDeLimite
                Else
                    dr.Item("MONTANT_DOUBLE_SIGNATURE") = TurboDLL.General.FormaterMontant(drTemp.Item("MONTANT_DOUBLE_SIGNATURE").ToString, 0) & " €"
                End If

                DataTableGrille.Rows.Add(dr)

            Next

            _blnActiverEvenement = False

            DataTableGrille.EndLoadData()

            _blnActiverEvenement = True

        End If

        ' Puts the focus back on the remembered row; -1 means there is no row to restore.
        If _intLigneEnCours <> -1 Then
            GridViewProfil.FocusedRowHandle = _intLigneEnCours
        End If

        GridViewProfil.RefreshData()
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Returns False after an error box when the PARAPHEUR table is empty or the query throws.
    ''' Otherwise it returns True.
    ''' </summary>
    Private Function VerifEtatParapheur() As Boolean

        Try

            Dim strSQL As String
            Dim dt As DataTable = Nothing
            Dim dr As DataRow = Nothing

            strSQL = "SELECT ACTIF FROM PARAPHEUR"

            If (_blnRemplirForm) Then
                dt = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleTransmission.BDD(), Isolation:=True)
            Else
                dt = BaseDeDonnees.RecupererDonneesBase(strSQL, Nothing, , gConnexionETEW)
            End If

            If dt Is Nothing OrElse dt.Rows.Count = 0 Then
                XtraMessageBox.Show("Problème lors de l'initialisation du Parapheur, table Parapheur absente.", "Problème initialisation Parapheur", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                VerifEtatParapheur = False
                Exit Function
            End If

            dr = dt.Rows.Item(0)

            ' Only the first row is read. ACTIF "0" or "1" sets both the check box and the flag;
            ' any other value leaves both unchanged and still returns True.
            If dr.Item("ACTIF").ToString() = "0" Then
                ckeActiverParapheur.CheckState = CheckState.Unchecked
                _blnParapheurActif = False
            ElseIf dr.Item("ACTIF").ToString() = "1" Then
                ckeActiverParapheur.CheckState = CheckState.Checked
                _blnParapheurActif = True
            End If

            Return True

        Catch ex As System.Exception
            XtraMessageBox.Show("Problème lors de l'initialisation du Parapheur, table Parapheur absente.", "Problème initialisation Parapheur", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Return False
        End Try

    End Function

#End Region



#Region "Chargement parapheur"

    Private Sub ChargementPanelServices()

        RemplirGrilleServices()

    End Sub

    ' ----------------------------------------------------------------
    ' Name : RemplirGrilleServices
    ' Remplir la grille avec les services paramétrés
    ' ----------------------------------------------------------------
    Public Sub RemplirGrilleServices()

        ' Events stay off for the whole rebuild and are turned back on at the end.
        _blnActiverEvenement = False

        Dim I, J As Integer
        Dim rowDestinataire As DataRow
        Dim requete As String = ""
        Dim drPP, drTiers As DataRow
        Dim dtPP, dtTiers As DataTable
        Dim nomTiers As String
        Dim nomDomiciliation As String

        DataTableGrilleServices.BeginLoadData()
        DataTableGrilleServices.Clear()

        'On commence par charger la liste des différent service  paramétrer
        requete = " SELECT  " _
                  & " ID_SERVICE, " _
                  & " SOC_CODE, " _
                  & " DOS_CODE, " _
                  & " TYPE_OPERATION, " _
                  & " MONTANT, " _
                  & " NB_SIGNATAIRES, " _
                  & " MODE " _
                  & " FROM " _
                  & " SIGN_SERVICE ORDER BY DOS_CODE "

        DataTableRecuperee = BaseDeDonnees.RecupererDonneesBase(requete, Nothing, , gConnexionETEW)

        'Boucle de remplissage de la grille
        If Not DataTableRecuperee Is Nothing AndAlso DataTableRecuperee.Rows.Count <> 0 Then

            lblSuperSignataire.Visible = True
            gcPanierSuperSignataire.Visible = True

            For Each drPP In DataTableRecuperee.Rows

                nomTiers = Nothing
                nomDomiciliation = Nothing

                Try

                    ' A SOC_CODE of "0" is displayed as all companies and all accounts, so no
                    ' lookup is made.
                    If drPP.Item("SOC_CODE").ToString = "0" Then
                        nomTiers = "Toutes"
                        nomDomiciliation = "Tous"
                    Else

                        ' A DOS_CODE of "0" looks up only the company name and shows the account
                        ' as "Tous Comptes".
                        If drPP.Item("DOS_CODE").ToString = "0" Then

                            requete = "SELECT SOCIETE.SOC_NOM FROM SOCIETE" _
                                      & " WHERE SOCIETE.SOC_CODE = " & drPP.Item("SOC_CODE").ToString

                            dtTiers = BaseDeDonnees.RecupererDonneesBase(requete, Nothing, , gConnexionSOCW)

                            drTiers = Nothing
                            ' When the company has no row, Rows.Item(0) throws
                            ' IndexOutOfRangeException, which the handler below uses to delete the
                            ' service.
                            drTiers = dtTiers.Rows.Item(0)

                            nomTiers = drTiers.Item("SOC_NOM")
                            nomDomiciliation = "Tous Comptes"

                        Else

                            requete = "SELECT SOCIETE.SOC_NOM, DOMICILIATION_SOCIETE.DOS_INTITULE FROM SOCIETE, DOMICILIATION_SOCIETE" _
                                      & " WHERE SOCIETE.SOC_CODE = " & drPP.Item("SOC_CODE").ToString _
                                      & " AND DOMICILIATION_SOCIETE.SOC_CODE = SOCIETE.SOC_CODE" _
                                      & " AND DOMICILIATION_SOCIETE.DOS_CODE = " & drPP.Item("DOS_CODE").ToString

                            dtTiers = BaseDeDonnees.RecupererDonneesBase(requete, Nothing, , gConnexionSOCW)

                            drTiers = Nothing

                            drTiers = dtTiers.Rows.Item(0)

                            nomTiers = drTiers.Item("SOC_NOM")
                            nomDomiciliation = drTiers.Item("DOS_INTITULE")

                        End If

                    End If

                    'on remplit la grille avec les valeurs du paramétrages 
                    rowDestinataire = DataTableGrilleServices.NewRow

                    rowDestinataire.Item("COMPTE") = nomDomiciliation
                    rowDestinataire.Item("SOCIETE") = nomTiers

                    rowDestinataire.Item("OPERATION") = RetourneLibelleOperation(drPP.Item("TYPE_OPERATION"))
                    rowDestinataire.Item("TYPE_OPERATION") = drPP.Item("TYPE_OPERATION")
                    rowDestinataire.Item("DOS_CODE") = drPP.Item("DOS_CODE")
                    rowDestinataire.Item("SOC_CODE") = drPP.Item("SOC_CODE")

                    ' A two-signer service shows "1 / 2" when it has at least one super signer and
                    ' "2" otherwise. Any other count is copied from NB_SIGNATAIRES as it is.
                    If drPP.Item("NB_SIGNATAIRES").ToString = "2" Then

                        DTResult = BaseDeDonnees.RecupererDonneesBase("SELECT PROFIL_SE FROM SIGN_SUPER_SIGNATAIRE WHERE ID_SERVICE = " & drPP.Item("ID_SERVICE").ToString, AccesModules.ListeModule.ModuleTransmission.BDD(), True)

                        If Not IsNothing(DTResult) AndAlso DTResult.Rows.Count > 0 Then
                            rowDestinataire.Item("NB_SIGNATAIRES_REQUIS") = "1 / 2"
                        Else
                            rowDestinataire.Item("NB_SIGNATAIRES_REQUIS") = "2"
                        End If


                    Else
                        rowDestinataire.Item("NB_SIGNATAIRES_REQUIS") = drPP.Item("NB_SIGNATAIRES")
                    End If
                    ' Service amounts use 0 decimals and, unlike the profile grid, get no currency
                    ' suffix.
                    rowDestinataire.Item("MONTANT") = TurboDLL.General.FormaterMontant(drPP.Item("MONTANT").ToString, 0)

                    rowDestinataire.Item("ID_SERVICE") = drPP.Item("ID_SERVICE").ToString
                    rowDestinataire.Item("MODE") = drPP.Item("MODE").ToString

                    DataTableGrilleServices.Rows.Add(rowDestinataire)

                Catch ex As Exception
                    ' A service whose company or account no longer resolves in the company
                    ' database (no row at position 0 of dtTiers) is deleted from all five SIGN_
                    ' tables; a row that fails for another reason is only left out of the grid.
                    If TypeOf ex Is IndexOutOfRangeException Then SupprimerService(Integer.Parse(drPP.Item("ID_SERVICE").ToString()))
                End Try

            Next

        Else
            ' With no services, the mode tabs switch to page index 3 and the super-signer panel is
            ' hidden.
            XTCModeSignature.SelectedTabPageIndex = 3
            lblSuperSignataire.Visible = False
            gcPanierSuperSignataire.Visible = False
        End If

        DataTableGrilleServices.EndLoadData()

        ' Checked after the loop, since the rows that failed or were deleted may leave the grid
        ' empty. Modify and delete are enabled only when rows remain.
        If DataTableGrilleServices.Rows.Count = 0 Then
            btnSupprimer.Enabled = False
            btnModifier.Enabled = False
        Else
            btnModifier.Enabled = True
            btnSupprimer.Enabled = True
        End If

        _blnActiverEvenement = True

        Me.XtraTabControl1.Refresh()
    End Sub

    ' ----------------------------------------------------------------
    ' Name : SupprimerService
    ' Supprimer un service et ses paramètres associés
    ' ----------------------------------------------------------------
    Private Sub SupprimerService(ByVal intIDServicePP As Integer)

        ' Cleans a service out of five tables, one DELETE per table, all on the transmission
        ' connection.
        Dim requetes() As String = New String() {"SERVICE", "PANIER", "COLLEGE", "P2P", "SUPER_SIGNATAIRE"}

        Dim requete As String

        For Each strTableSQL As String In requetes
            ' The ID is joined into the format string before String.Format, and {0} becomes the
            ' table suffix. For ID 12 and "PANIER" this gives "DELETE FROM SIGN_PANIER WHERE
            ' ID_SERVICE = 12".
            requete = String.Format("DELETE FROM SIGN_{0} WHERE ID_SERVICE = " & intIDServicePP, strTableSQL)
            BaseDeDonnees.ExecuterRequete(requete, Nothing, , gConnexionETEW)
        Next

    End Sub

#End Region

#Region "Chargement Divers"

    Private Sub ChargementPanelDivers()
        RemplircombosDivers()

    End Sub

    ''' <summary>
    ''' Sets the send-option radio buttons from ENVOI_MODE_T on the first PARAPHEUR row.
    ''' </summary>
    Private Sub RemplircombosDivers()
        strRequeteSQL = "SELECT ENVOI_MODE_T FROM PARAPHEUR"
        DTResult = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleTransmission.BDD(), True)

        Dim strEnvoiMode As String = DTResult.Rows.Item(0)("ENVOI_MODE_T").ToString

        ' "1" checks rbtAutoriserEnvoi and disables the two scope buttons. "0" and "2" check
        ' rbtEmpecherEnvoi and pick the all-flows or with-service scope. Any other value leaves
        ' the controls unchanged.
        If strEnvoiMode = "1" Then
            rbtPourFluxAvecService.Enabled = False
            rbtPourTousLesFlux.Enabled = False
            rbtAutoriserEnvoi.Checked = True
        ElseIf strEnvoiMode = "0" Then
            rbtPourFluxAvecService.Enabled = True
            rbtPourTousLesFlux.Enabled = True
            rbtEmpecherEnvoi.Checked = True
            rbtPourTousLesFlux.Checked = True
        ElseIf strEnvoiMode = "2" Then
            rbtPourFluxAvecService.Enabled = True
            rbtPourTousLesFlux.Enabled = True
            rbtEmpecherEnvoi.Checked = True
            rbtPourFluxAvecService.Checked = True
        End If

    End Sub

#End Region

#Region "Paramétrage par service"

    ''' <summary>
    ''' Stores the focused row's MODE and ID_SERVICE in the shared fields that the MiseAJour methods
    ''' read, then shows the matching tab. Any error, such as there being no focused row, is shown
    ''' in a message box with its stack trace.
    ''' </summary>
    Private Sub ChangementLigneService(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewServices.FocusedRowChanged
        Try

            _strModeSignEnCours = CStr(GridViewServices.GetFocusedRowCellValue("MODE"))
            _intIDService = CInt(GridViewServices.GetFocusedRowCellValue("ID_SERVICE"))

            ' Only PANIER, COLLEGE and P2P switch the tab. Any other mode keeps the current tab
            ' page and refreshes nothing.
            Select Case _strModeSignEnCours
                Case "PANIER"
                    XTCModeSignature.SelectedTabPageIndex = 0
                    MiseAJourPanier()
                Case "COLLEGE"
                    XTCModeSignature.SelectedTabPageIndex = 1
                    MiseAJourCollege()
                Case "P2P"
                    XTCModeSignature.SelectedTabPageIndex = 2
                    MiseAJourP2P()
            End Select

            If GridViewServices.RowCount > 0 Then
                mintIDNumeroLigneService = GridViewServices.FocusedRowHandle
            End If
        Catch ex As Exception
            MsgBox(ex.Message() + ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Binds the super signers of _intIDService, with PLAFOND turned into display text.
    ''' </summary>
    Private Sub MiseAJourSuperSignataires()
        strRequeteSQL = "SELECT * FROM SIGN_SUPER_SIGNATAIRE WHERE ID_SERVICE = " & _intIDService & " ORDER BY PROFIL_SE ASC"

        DTResult = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, , , gConnexionETEW)

        ' The clone copies only the schema. It has no rows, so the PLAFOND column type can still
        ' be changed to String to hold the formatted text.
        Dim dtTemporaire As DataTable = If(DTResult Is Nothing, Nothing, DTResult.Clone)

        If dtTemporaire IsNot Nothing Then dtTemporaire.Columns("PLAFOND").DataType = GetType(String)
        Dim drModif As DataRow = Nothing
        Dim drOrigine As DataRow

        If Not DTResult Is Nothing AndAlso DTResult.Rows.Count > 0 Then

            For Each drOrigine In DTResult.Rows

                drModif = dtTemporaire.NewRow()

                ' The first row with an empty PLAFOND calls MajPlafondsSiPlafondsVides and leaves
                ' without rebinding, so the grid keeps its earlier DataSource.
                If IsDBNull(drOrigine("PLAFOND")) Then
                    MajPlafondsSiPlafondsVides() : Exit Sub
                Else
                    ' The sentinel shows as _strPasDeLimite; any other amount uses 2 decimals, not
                    ' the 0 used in the profile grid.
                    If CDbl(TurboDLL.General.TransformeCStr(drOrigine("PLAFOND"), False, True)) = _dblPasDeLimite Then
                        drModif("PLAFOND") = _strPasDeLimite
                    Else
                        drModif("PLAFOND") = TurboDLL.General.FormaterMontant(CStr(drOrigine("PLAFOND")), 2)
                    End If
                End If
                drModif("PROFIL_SE") = drOrigine("PROFIL_SE")

                dtTemporaire.Rows.Add(drModif)
            Next

        End If

        ' When the query returned Nothing, this clears the grid's data source.
        gcPanierSuperSignataire.DataSource = dtTemporaire

    End Sub

    ''' <summary>
    ''' Same conversion as the super-signer method, but it has no DBNull check on PLAFOND.
    ''' </summary>
    Private Sub MiseAJourPanier()
        strRequeteSQL = "SELECT * FROM SIGN_PANIER WHERE ID_SERVICE = " & _intIDService & " ORDER BY PROFIL_SE ASC"

        DTResult = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, , , gConnexionETEW)

        Dim dtTemporaire As DataTable = If(DTResult Is Nothing, Nothing, DTResult.Clone)

        If dtTemporaire IsNot Nothing Then dtTemporaire.Columns("PLAFOND").DataType = GetType(String)
        Dim drModif As DataRow = Nothing
        Dim drOrigine As DataRow

        If Not DTResult Is Nothing AndAlso DTResult.Rows.Count > 0 Then

            For Each drOrigine In DTResult.Rows

                drModif = dtTemporaire.NewRow()

                If CDbl(TurboDLL.General.TransformeCStr(drOrigine("PLAFOND"), False, True)) = _dblPasDeLimite Then
                    drModif("PLAFOND") = _strPasDeLimite
                Else
                    drModif("PLAFOND") = TurboDLL.General.FormaterMontant(CStr(drOrigine("PLAFOND")), 2)
                End If
                drModif("PROFIL_SE") = drOrigine("PROFIL_SE")

                dtTemporaire.Rows.Add(drModif)
            Next

        End If

        gcPanier.DataSource = dtTemporaire

        ' Called after gcPanier is bound, because it overwrites the shared DTResult and
        ' strRequeteSQL. It reuses the same _intIDService.
        MiseAJourSuperSignataires()

    End Sub


#End Region

End Class

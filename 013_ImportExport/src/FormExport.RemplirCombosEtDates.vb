' Drives the export form's choices as the user moves between tabs, and loads the companies,
' accounts and date ranges the export works from. Changing tabs sets the shared fields
' strBaseSourceSelec (the Access file to read) and strTypeDonnesExpSelec (the kind of data), and
' refreshes the file name and dates. Remplir_CboSociete fills the company combo and sets
' strCodeSocSelec, which Remplir_CboCompte needs before it can query that company's accounts.
' Remplir_CboCompte then sets strCodeDomSelec, which the statement-date queries filter on. When
' profile management is on, both combo queries are limited to the profile's company/account pairs.
' Handlers that would write settings or query data return early while isChargementForm is set.
Imports TurboDLL
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Utils
Imports System.Data.OleDb
Imports TurboDLL.BaseDeDonnees
Imports ImportExport.main
Imports DevExpress.XtraTab
Imports System.IO
Imports DevExpress.XtraGrid.Views.Grid
Imports TurboDLL.GestionFichierXML
Imports TurboDLL.AccesModules
Imports TurboDLL.AccesDonnees
Imports TurboDLL.FonctionsDates
Imports TurboDLL.Impression

Partial Public Class FormExport
    Inherits XtraForm

#Region "Propriétés de la classe."

#End Region


    ''' <summary>
    ''' Runs on every tab change in a fixed order: export file controls, the "all accounts / all
    ''' companies" row, the export button, the file name, then the page's database and data type,
    ''' and finally the dates and balances.
    ''' </summary>
    Private Sub XtraTabControl1_SelectedPageChanged(sender As Object, e As TabPageChangedEventArgs) Handles XtraTabControl1.SelectedPageChanged

            ' Page Base de données : le choix du fichier d'export n'est pas utilisé.
            If e.Page.Name = "BaseDeDonnees" Then
                lblNomFichierExport.Visible = False
                txtFichierExport.Visible = False
                btnParcourirFichierExport.Visible = False
                ' The second tab control follows the first: page index 1 for the database page and
                ' page index 0 for every other page.
                XtraTabControl2.SelectedTabPageIndex = 1
            Else
                lblNomFichierExport.Visible = True
                txtFichierExport.Visible = True
                btnParcourirFichierExport.Visible = True
                XtraTabControl2.SelectedTabPageIndex = 0
            End If

            ' SCT, Relevés and Ecritures keep the "all accounts / all companies" row through
            ' gererRowTousComptesToutesSocietes. Every other page removes it. Of these three, only
            ' SCT leaves the export button enabled.
            If e.Page.Name.Equals("SCT") Then
                gererRowTousComptesToutesSocietes()
                BtnExport.Enabled = True
            Else

                Select Case e.Page.Name
                Case "Relevés", "Ecritures"
                    gererRowTousComptesToutesSocietes()
                    BtnExport.Enabled = False
                Case Else
                    removeRowTousComptesToutesSocietes()

                    BtnExport.Enabled = True
                End Select

            End If

            ' Runs on every tab change, after visibility is set, so the file name always matches
            ' the page just selected.
            remplirNomFichierExport()

            ' The account combo and its label are hidden on every tab change, and no branch below
            ' shows them again.
            cboCompteExport.Visible = False
            lbCompte.Visible = False

            ' Each case sets strBaseSourceSelec to the page's Access file and
            ' strTypeDonnesExpSelec from its radio buttons. In the two-choice cases, if neither
            ' radio is checked, strTypeDonnesExpSelec keeps the value from the previous page. The
            ' Relevés/Ecritures case does not change strTypeDonnesExpSelec, and BaseDeDonnees does
            ' not change strBaseSourceSelec.
            Select Case e.Page.Name
                Case "Portefeuille"
                    cboSocieteExport.Enabled = True
                    strBaseSourceSelec = "SE_PtfW.accdb"
                    Affichage_Choix_Export("Clients")
                    If radClients.Checked Then
                        strTypeDonnesExpSelec = "Clients"
                    ElseIf radEffets.Checked Then
                        strTypeDonnesExpSelec = "Effets"
                    End If

                Case "Virements"
                    cboSocieteExport.Enabled = True
                    strBaseSourceSelec = "SE_VIRW.accdb"
                    Affichage_Choix_Export("Bénéficiaires")
                    If radVirements.Checked Then
                        strTypeDonnesExpSelec = "Virements"
                    ElseIf radBeneficiaires.Checked Then
                        strTypeDonnesExpSelec = "Bénéficiaires"
                    End If

                Case "VirEur"
                    cboSocieteExport.Enabled = True
                    strBaseSourceSelec = "SE_VIRINTW.accdb"
                    Affichage_Choix_Export("Bénéficiaires Internationaux")
                    If radBenefEur.Checked Then
                        strTypeDonnesExpSelec = "Bénéficiaires Internationaux"
                    ElseIf radVirEur.Checked Then
                        strTypeDonnesExpSelec = "Virements Internationaux"
                    End If

                Case "Prélèvements"
                    cboSocieteExport.Enabled = True
                    strBaseSourceSelec = "SE_PREW.accdb"
                    Affichage_Choix_Export("Destinataires")
                    If radPrelevements.Checked Then
                        strTypeDonnesExpSelec = "Prélèvements"
                    ElseIf radDestinataires.Checked Then
                        strTypeDonnesExpSelec = "Destinataires"
                    End If

                Case "Relevés", "Ecritures"
                    cboSocieteExport.Enabled = False

                    ' ajout de la gestion du radio bouton ...
                    rbEcrituresRealisees.Checked = True

                    strBaseSourceSelec = "SE_RELW.accdb"
                    Affichage_Choix_Export("Relevés")

                Case "SCT"

                    cboSocieteExport.Enabled = True
                    strBaseSourceSelec = "SE_SEPA_CT.accdb"
                    Affichage_Choix_Export("bénéficiaires SEPA")
                    If radBenefSCT.Checked Then
                        strTypeDonnesExpSelec = "bénéficiaires SEPA"
                    ElseIf radVirSCT.Checked Then
                        strTypeDonnesExpSelec = "Virements SEPA"
                    End If

                Case "BaseDeDonnees"
                    cboSocieteExport.Enabled = True
                    strTypeDonnesExpSelec = "Base de donnees"
                Case "SDD_B2C"
                    cboSocieteExport.Enabled = True
                    strBaseSourceSelec = "SE_SEPA_DD.accdb"
                    ' The SDD pages have three choices: recipients, direct debits, or, when
                    ' neither of those radios is checked, mandates by default.
                    If radDestSDD_B2C.Checked Then
                        strTypeDonnesExpSelec = "Destinataires de prélèvements SEPA Business to Client"
                    ElseIf radPrelSDD_B2C.Checked Then
                        strTypeDonnesExpSelec = "Prélèvements SEPA Business to Client"
                    Else
                        strTypeDonnesExpSelec = "Mandats SDD Business to Client"
                    End If


                Case "SDD_B2B"
                    cboSocieteExport.Enabled = True

                    strBaseSourceSelec = "SE_SEPA_DD_B2B.accdb"

                    If radDestSDD_B2B.Checked Then
                        strTypeDonnesExpSelec = "Destinataires de Prélèvements SEPA Business to Business"
                    ElseIf radPrelSDD_B2B.Checked Then
                        strTypeDonnesExpSelec = "Prélèvements SEPA Business to Business"
                    Else
                        strTypeDonnesExpSelec = "Mandats SDD Business to Business"
                    End If

                ' Societes.Name is read at run time, so this case matches the page whose name
                ' equals that control's name. It uses the company database and keeps the company
                ' combo disabled.
                Case Societes.Name
                    cboSocieteExport.Enabled = False
                    BtnExport.Enabled = True
                    strBaseSourceSelec = "SE_SOCW.accdb"
                    strTypeDonnesExpSelec = "Informations relatives aux sociétés"

            End Select

            ' Both run for every page, not only the statement pages. Remplir_Champs_Date_Ecr exits
            ' at once while the form is loading.
            Remplir_Champs_Date_Ecr()
        calculerSoldesDebutEtFin()


    End Sub

#Region "Affectation du dossier de sauvegarde par defaut"
    ''' <summary>
    ''' Stores the folder of the chosen export file under IMPEXP/DossierExport, so
    ''' "C:\Exports\a.txt" saves "C:\Exports". Nothing is written while the form is loading or when
    ''' that folder does not exist. An exception from parsing the path or writing the INI is caught,
    ''' and the INI value stays as it was.
    ''' </summary>
    Private Sub txtFichierExport_EditValueChanged(sender As Object, e As EventArgs) Handles txtFichierExport.EditValueChanged
        Try

            If isChargementForm Then
                Return
            End If

            If Directory.Exists(Path.GetDirectoryName(txtFichierExport.Text)) Then
                GBPEuroIni.EcrireINI("IMPEXP", "DossierExport", Path.GetDirectoryName(txtFichierExport.Text))
            End If

        Catch ex As Exception

        End Try
    End Sub
#End Region

    Private Sub btnQuitter_Click(sender As Object, e As EventArgs) Handles btnQuitter.Click
        Dim fDialogResult As DialogResult
        ' Button2 is the default, so pressing Enter answers No.
        fDialogResult = frmExport.XtraMessageBoxModal("Souhaitez-vous quitter l'application d'Import Export ?", "Quitter l'application ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        ' The End statement stops the whole process at once, rather than only closing this form.
        If fDialogResult = Windows.Forms.DialogResult.Yes Then
            End
        End If

    End Sub

    ''' <summary>
    ''' Only the newly checked radio sets the type, so the event raised when this radio is unchecked
    ''' changes nothing.
    ''' </summary>
    Private Sub radBenefSCT_CheckedChanged(sender As Object, e As EventArgs) Handles radBenefSCT.CheckedChanged
        If radBenefSCT.Checked Then strTypeDonnesExpSelec = "bénéficiaires SEPA"
    End Sub

    Private Sub radVirSCT_CheckedChanged(sender As Object, e As EventArgs) Handles radVirSCT.CheckedChanged
        ' The history option is disabled first on every change. It is enabled again only when SEPA
        ' transfers are selected and General.isHistoriqueAutorise is True, so choosing the other
        ' radio leaves it disabled.
        inclureHisto_VirSEPA.Enabled = False

        If radVirSCT.Checked Then

            strTypeDonnesExpSelec = "Virements SEPA"

            ' Gestion historique.
            If General.isHistoriqueAutorise = True Then
                inclureHisto_VirSEPA.Enabled = True
            End If

        End If
    End Sub

#Region "Gestion des champs Date"

    Private Sub cboDateRel_To_SelectedIndexChanged(sender As Object, e As EventArgs)
   
    End Sub

#End Region

    Private Sub cboDateRel_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub


    ''' <summary>
    ''' 	Active ou désactive les cases des bases selon « Toutes les bases », puis gère la ligne Tous comptes.
    ''' </summary>
    Private Sub CheckEdit_CheckedChanged(sender As Object, e As EventArgs) Handles chkToutesLesBases.CheckedChanged

        For Each ctl In BaseDeDonnees.Controls

            If TypeOf ctl Is CheckEdit Then
                Dim chk As CheckEdit = ctl
                If Not chk.Properties.CheckStyle = -1 Then
                    chk.Enabled = Not chkToutesLesBases.Checked
                End If
            End If
        Next

        ' The row is updated after the check boxes, so gererRowTousComptesToutesSocietes sees the
        ' new state of chkToutesLesBases.
        gererRowTousComptesToutesSocietes()
    End Sub

#Region "REMPLIR_COMBO_SOCIETE"

    ''' <summary>
    ''' Lists the companies from SE_SOCW.accdb sorted by name, and selects the first. It publishes
    ''' the table in gstrDataSoc and the selected code in strCodeSocSelec. When the query returns no
    ''' rows, the combo, gstrDataSoc and strCodeSocSelec all keep their previous values. Errors are
    ''' shown in a message box, and the connection is closed in Finally in every case.
    ''' </summary>
    Private Sub Remplir_CboSociete()

        Dim strSource As String
        Dim strSql As String
        Dim strTable As String = "SOCIETE"
        Dim objDataSet As DataSet = New DataSet("SOC")
        Dim connexion As OleDbConnection = Nothing

        ' bd SE_SOCW
        'Champs code et nom de société
        strSql = "SELECT societe.SOC_CODE, societe.SOC_NOM FROM societe "

        ' Gestion des profils 
        If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then

            ' Gestion des sociétés / comptes dans profil.
            If gProfil.RESTREINDRE_SOCIETES_COMPTES Then

                ' The restriction applies only when the decrypted profile setting is "oui" and the
                ' profile restricts companies/accounts.
                strSql += " WHERE SOC_CODE IN ("

                For i As Integer = 0 To gProfil.objLISTE_SOCIETES_COMPTES.Count - 1

                    ' The list holds company/account pairs, so a company with several accounts
                    ' appears several times. Pairs (3,10), (3,11), (7,2) give "IN (3, 3, 7 )",
                    ' which matches the same rows as "IN (3, 7)". The codes are added without
                    ' quotes, so SOC_CODE is compared as a number.
                    Dim intCodeSociete As String = gProfil.objLISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection(i).SOC_CODE.ToString

                    strSql += intCodeSociete + ", "

                Next
                ' Drops the trailing ", " left by the loop: codes 3 and 7 give "IN (3, 7, " and
                ' then "IN (3, 7 )". An empty list gets "NULL, ", which matches no company.
                If gProfil.objLISTE_SOCIETES_COMPTES.Count = 0 Then strSql += "NULL, "
                strSql = strSql.Remove(strSql.Length - 2, 2)
                strSql += " ) "
            End If
        End If

        strSql += " ORDER BY societe.SOC_NOM ASC;"

        ' bd SE_SOCW
        If General.IsEmpty(txtCheminBasesDeDonnees.Text, True) Then
            ' When no path has been entered, the default data folder is written into the text box.
            ' That also changes the folder used by the later account and statement queries, which
            ' read the same text box.
            txtCheminBasesDeDonnees.Text = gstrCheminDonnees
        End If

        strSource = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass & ";" & "data source=" & Path.Combine(txtCheminBasesDeDonnees.Text, "SE_SOCW.accdb") & ";persist security info=false"

        Try
            connexion = New OleDbConnection(strSource)
            connexion.Open()

            objDataSet = Fonctions_gestion_bdd.Recup_Donnees_Base(strSql, strTable, connexion)

            DataTableSoc = Nothing
            DataTableSoc = objDataSet.Tables(strTable)

            If DataTableSoc IsNot Nothing AndAlso DataTableSoc.Rows.Count <> 0 Then

                ' J'Associe les données aux infos chargées, affichées dans Combo et liste 
                cboSocieteExport.Properties.DataSource = DataTableSoc
                cboSocieteExport.Properties.ValueMember = "SOC_CODE"
                cboSocieteExport.Properties.DisplayMember = "SOC_NOM"

                If IsNothing(DataTableSoc) = False Then
                    If DataTableSoc.Rows.Count > 0 Then
                        cboSocieteExport.EditValue = DataTableSoc.Rows(0)("SOC_CODE")
                    End If
                End If

                'Voir variable globale du module
                gstrDataSoc = DataTableSoc

                ' Remplir_CboCompte reads strCodeSocSelec and returns before querying when it is
                ' empty, so this method must run first.
                strCodeSocSelec = cboSocieteExport.EditValue

            End If
        Catch ex As Exception
            frmExport.XtraMessageBoxModal("Une erreur inconnue s'est produite dans Remplir_CboSociete. Détail : " & vbNewLine & vbNewLine & ex.Message, _
            "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            If connexion IsNot Nothing Then
                connexion.Close()
            End If
        End Try

    End Sub
#End Region

#Region "REMPLIR_COMBO_COMPTE"
    ''' <summary>
    ''' Loads the accounts of strCodeSocSelec from SE_SOCW.accdb into cboCompteExport, limited to
    ''' the profile's company/account pairs, and selects the first. With no rows, the combo gets
    ''' the empty list and strCodeDomSelec is cleared.
    ''' </summary>
    Private Sub Remplir_CboCompte()

        Try
            Dim strSource As String
            Dim strSql As String
            Dim strTable As String = "DOMICILIATION_SOCIETE"
            Dim objDataSet As DataSet = New DataSet("DOM")
            Dim connexion As OleDbConnection = Nothing

            ' With no company selected, the method returns before the combo or strCodeDomSelec is
            ' touched.
            If strCodeSocSelec = String.Empty Then
                Return
            End If

            ' In Access SQL, + propagates Null, so RIB is Null whenever any of its four parts is
            ' Null.
            strSql = "SELECT DOS_INTITULE, DOS_CODE, (DOS_CB + DOS_CG + DOS_COMPTE + DOS_CLERIB) AS RIB FROM DOMICILIATION_SOCIETE WHERE SOC_CODE = " & strCodeSocSelec

            Dim iPremierTour As Integer = 1

            ' Gestion des profils 
            If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then

                ' Gestion des sociétés / comptes dans profil.
                If gProfil.RESTREINDRE_SOCIETES_COMPTES Then

                    ' Builds OR-ed (SOC_CODE, DOS_CODE) pairs. With company 3 and profile pairs
                    ' (3,10) and (7,2), the condition becomes "SOC_CODE = 3 AND ((SOC_CODE = 3 AND
                    ' DOS_CODE = 10) OR (SOC_CODE = 7 AND DOS_CODE = 2))". Only account 10 can
                    ' match, because the outer condition rules out the other company's pairs.
                    strSql += " AND ( "

                    For i As Integer = 0 To gProfil.objLISTE_SOCIETES_COMPTES.Count - 1

                        Dim intCodeSociete As String = gProfil.objLISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection(i).SOC_CODE.ToString
                        Dim intCodeDossier As Integer = gProfil.objLISTE_SOCIETES_COMPTES(i).DOS_CODE.ToString

                        ' iPremierTour marks the first pair, so only the pairs after it get an OR
                        ' prefix.
                        If iPremierTour = 1 Then
                        strSql += " (SOC_CODE = " & intCodeSociete & " AND DOS_CODE = " & intCodeDossier & ") "
                        iPremierTour = 0
                        Else
                            strSql += " OR (SOC_CODE = " & intCodeSociete & " AND DOS_CODE = " & intCodeDossier & ") "
                        End If

                    Next
                    strSql += " ) "

                End If

            End If

            strSql += " ORDER BY DOS_INTITULE ASC;"
            strSource = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass & ";" & "data source=" & Path.Combine(txtCheminBasesDeDonnees.Text, "SE_SOCW.accdb") & ";persist security info=false"

            Try
                connexion = New OleDbConnection(strSource)
                connexion.Open()
                objDataSet = Fonctions_gestion_bdd.Recup_Donnees_Base(strSql, strTable, connexion)

                DataTableDom = Nothing
                DataTableDom = objDataSet.Tables(strTable)

                cboCompteExport.Properties.DataSource = DataTableDom
                If DataTableDom IsNot Nothing AndAlso DataTableDom.Rows.Count <> 0 Then

                    cboCompteExport.Properties.ValueMember = "DOS_CODE"
                    cboCompteExport.Properties.DisplayMember = "DOS_INTITULE"

                    If IsNothing(DataTableDom) = False Then
                        If DataTableDom.Rows.Count > 0 Then
                            cboCompteExport.EditValue = DataTableDom.Rows(0)("DOS_CODE")
                        End If
                    End If

                Else
                    cboCompteExport.EditValue = Nothing
                End If
                ' strCodeDomSelec follows the combo, so it is the first account's code or, with no
                ' rows, Nothing. The statement queries below add it directly to their SQL.
                strCodeDomSelec = cboCompteExport.EditValue

            Catch ex As Exception
                frmExport.XtraMessageBoxModal("Une erreur inconnue s'est produite dans Remplir_CboCompte. Détail : " & vbNewLine & vbNewLine & ex.Message, _
                "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Finally
                If connexion IsNot Nothing Then
                    connexion.Close()
                End If
            End Try

        Catch ex As Exception
            ' Catches errors raised outside the inner Try block, and shows the message with its
            ' stack trace.
            MsgBox(ex.Message & ex.StackTrace)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Restores the statement period saved under IMPEXP/DateDebutReleve and DateFinReleve. An empty
    ''' or blank value leaves its date field as it was.
    ''' </summary>
    Private Sub ChargerDatesReleves()

        Dim strDateDebut = GBPEuroIni.LireINI("IMPEXP", "DateDebutReleve", "")
        Dim strDateFin = GBPEuroIni.LireINI("IMPEXP", "DateFinReleve", "")

        If Not General.IsEmpty(strDateDebut, True) Then
            dateDebutReleve.EditValue = TurboDLL.General.TransformeCDateTime(strDateDebut)
        End If

        If Not General.IsEmpty(strDateFin, True) Then
            dateFinReleve.EditValue = TurboDLL.General.TransformeCDateTime(strDateFin)
        End If


    End Sub


    Private Sub Affichage_Choix_Export(ByVal strChoix As String)

    End Sub

#Region "Agir sur cases de date écriture"

#Region "Remplir champs date écr"
    ''' <summary>
    ''' Sets the min/max entry dates and the statement period from the account's entries, using the
    ''' date column named in gstrTypeDate. It does nothing while the form is loading. With no
    ''' matching rows, all four fields keep their previous values.
    ''' </summary>
    Private Sub Remplir_Champs_Date_Ecr()

#Region "Remplir_Champs_Date_Ecr"

        Dim objDataSet As DataSet
        Dim strSql As String
        Dim strTable As String
        Dim objDataTable As DataTable = New DataTable()

        If isChargementForm Then Exit Sub

        objDataSet = New DataSet("ECR")

        ' The account code comes from the combo through TransformeCInt, which falls back to 0 when
        ' the value cannot be converted.
        strSql = "SELECT * FROM ECRITURE " &
                "WHERE DOS_CODE = " & General.TransformeCInt(cboCompteExport.EditValue, 0D)
        ' Forecast entries are stored with ECR_PREV = -1, which is Access's True. Completed
        ' entries have 0.
        If rbEcrituresPrevisionnelles.Checked Then
            strSql += " AND ECR_PREV = -1 "
        Else
            strSql += " AND ECR_PREV = 0 "
        End If

        strSql += " ORDER BY " & gstrTypeDate & " ASC ;"

        ' This query goes through General.RecupererDonneesBase on the statements module database,
        ' not through an OleDbConnection opened here.
        objDataTable = General.RecupererDonneesBase(strSql, ListeModule.ModuleReleve.BDD)

        If objDataTable IsNot Nothing AndAlso objDataTable.Rows.Count <> 0 Then

            ' Rows are sorted by the column named by gstrTypeDate, so the first and last rows
            ' hold its earliest and latest dates.
            dtpDateEcrMin.EditValue = objDataTable.Rows(0)(gstrTypeDate)
            dtpDateEcrMax.EditValue = objDataTable.Rows(objDataTable.Rows.Count - 1)(gstrTypeDate)

            ' The same first and last dates also fill the statement period, after conversion by
            ' TransformeCDateTime.
            dateDebutReleve.EditValue = TurboDLL.General.TransformeCDateTime(objDataTable.Rows(0)(gstrTypeDate))
            dateFinReleve.EditValue = TurboDLL.General.TransformeCDateTime(objDataTable.Rows(objDataTable.Rows.Count - 1)(gstrTypeDate))



        End If

#End Region

    End Sub
#End Region

    ''' <summary>
    ''' Sets the statement period from the account's statements in SE_RELW.accdb. It reads the
    ''' earliest start date and the end date of the statement with the latest start.
    ''' </summary>
    Private Sub Remplir_cboDateRel()


        Dim strSource As String
        Dim strSql As String
        Dim strTable As String = "RELEVE"
        Dim objDataSet As DataSet = New DataSet("REL")
        Dim objDataTable As DataTable = New DataTable

        'Je vérifie qu'un compte est sélectionné 
        If cboCompteExport.EditValue = 0 Then
            ' The check uses the combo's value, but the query uses strCodeDomSelec.
            ' Remplir_CboCompte sets both from the same selection.
            Exit Sub
        End If

        Dim connexion As OleDbConnection = Nothing

        ' cstr turns the date into text, so the DateEdit receives a string. Rows are ordered by
        ' start date, so the first and last rows hold the earliest and latest statements; the end
        ' field gets the last statement's end date.
        strSql = "SELECT (cstr(REL_DATE_DEBUT)) AS DATE_DEBUT, (cstr(REL_DATE_FIN)) AS DATE_FIN, REL_NUM FROM RELEVE " & _
        " WHERE DOS_CODE = " & strCodeDomSelec & " ORDER BY REL_DATE_DEBUT ASC ;"
        strSource = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass & ";" & "data source=" & Path.Combine(txtCheminBasesDeDonnees.Text, "SE_RELW.accdb") & ";persist security info=false"
        Try
            connexion = New OleDbConnection(strSource)
            connexion.Open()
            objDataSet = Fonctions_gestion_bdd.Recup_Donnees_Base(strSql, strTable, connexion)

            objDataTable = Nothing
            objDataTable = objDataSet.Tables(strTable)

            Dim Copie As DataTable = objDataSet.Tables(strTable).Copy
            ' With no statements for the account, both date fields keep their previous values.
            If objDataTable IsNot Nothing AndAlso objDataTable.Rows.Count <> 0 Then


                dateDebutReleve.EditValue = objDataTable.Rows(0)("DATE_DEBUT")
                dateFinReleve.EditValue = objDataTable.Rows(objDataTable.Rows.Count - 1)("DATE_FIN")

            End If
        Catch ex As Exception
            frmExport.XtraMessageBoxModal("Une erreur inconnue s'est produite dans Remplir_cboDateRel. Détail : " & vbNewLine & vbNewLine & ex.Message, _
            "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            If connexion IsNot Nothing Then
                connexion.Close()
            End If
        End Try


    End Sub
#End Region

#Region "Gestion des relevés"


    ''' <summary>
    ''' Reads the start dates and numbers of the account's statements numbered intNumRelSelec or
    ''' higher, from SE_RELW.accdb. Errors are shown in a message box, and the connection is closed
    ''' in Finally.
    ''' </summary>
    Private Sub Maj_cboDateRel_To()
        Dim strSource As String
        Dim strSql As String
        Dim strTable As String = "RELEVE"
        Dim objDataSet As DataSet = New DataSet("REL")
        Dim objDataTable As DataTable = New DataTable

        Dim connexion As OleDbConnection = Nothing

        ' REL_NUM is compared as a number, with intNumRelSelec added unquoted. The result has no
        ' ORDER BY, so the row order is not fixed.
        strSql = "SELECT (cstr(REL_DATE_DEBUT)) AS DATE_DEBUT, REL_NUM FROM RELEVE " & _
        " WHERE DOS_CODE = " & strCodeDomSelec & " AND REL_NUM >= " & intNumRelSelec & "  ;"
        strSource = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass & ";" & "data source=" & Path.Combine(txtCheminBasesDeDonnees.Text, "SE_RELW.accdb") & ";persist security info=false"

        Try
            connexion = New OleDbConnection(strSource)
            connexion.Open()
            objDataSet = Fonctions_gestion_bdd.Recup_Donnees_Base(strSql, strTable, connexion)

            objDataTable = Nothing
            objDataTable = objDataSet.Tables(strTable)


            Dim Copie As DataTable = objDataSet.Tables(strTable).Copy
            If objDataTable IsNot Nothing Then
                If objDataTable.Rows.Count <> 0 Then

                End If

            End If
        Catch ex As Exception
            frmExport.XtraMessageBoxModal("Une erreur inconnue s'est produite dans Maj_cboDateRel_To. Détail : " & vbNewLine & vbNewLine & ex.Message, _
            "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            If connexion IsNot Nothing Then
                connexion.Close()
            End If
        End Try

    End Sub

#End Region

End Class

' Picks the import screen that matches a chosen file and fills the company list used for imports.
' When the file path changes, the path is saved to the ini file and the tab page and radio options
' are set from either a provenance code (non-CSV files) or the exact CSV header line. ChoisirCoche
' clears every option of the "Choisir" group and then checks the one named, so the options behave
' as a single choice across tabs. Remplir_CboSociete queries the company table through an Access
' OLE DB connection, limits it to the profile's allowed companies when profiles are on, binds the
' result to cboSocieteImport and preselects the first row if nothing is chosen.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Globalization
Imports DevExpress.XtraEditors.DXErrorProvider
Imports TurboDLL
Imports TurboDLL.GestionFichierXML
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports ClassImpression
Partial Public Class FormImport
    Inherits DevExpress.XtraEditors.XtraForm

#Region "VARIABLES"

#End Region

#Region "WINDOWS"

#End Region

#Region "Evènements"

#Region "Changement Choix Import"
    ''' <summary>
    ''' Runs on every change of the path text, including each keystroke, so it does nothing until
    ''' the text names an existing file; any error inside is absorbed by the outer Catch and leaves
    ''' the screen as it was.
    ''' </summary>
    Private Sub txtFichierImport_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFichierImport.EditValueChanged
        Try

            If IO.File.Exists(txtFichierImport.Text) = False Then
                Exit Sub
            End If

            Dim strNomFichIni As String = IO.Path.Combine(Application.StartupPath, "bpeuro.ini")
            Dim Obj As New GestionDesFichiersIni.GestionFichierIni(strNomFichIni)
            ' The path is stored under section IMPEXP, key CheminFichiersImp, of bpeuro.ini in the
            ' start-up folder, before the file type is even recognised.
            Obj.EcrireINI("IMPEXP", "CheminFichiersImp", txtFichierImport.Text)

            If Not isFichierCSV(txtFichierImport.Text) Then
                Dim strProvenance As String = Nothing
                Dim strFichier As String = Nothing
                Dim decLong As Decimal = Nothing
                ' strProvenance starts as Nothing; if it is still Nothing afterwards, or holds a
                ' code not listed below, no Case matches and the current tab stays selected.
                Extraction_Info_Fichier(txtFichierImport.Text, strProvenance, strFichier, decLong)

                ' Each known provenance code maps to one fixed tab page index; "INCONNU" is listed
                ' only so that it deliberately changes nothing.
                Select Case strProvenance
                    Case "SDD"
                        XTC.SelectedTabPageIndex = 6
                    Case "SCT"
                        XTC.SelectedTabPageIndex = 5

                    Case "INCONNU"
                        '' rien
                    Case "LCR"
                        XTC.SelectedTabPageIndex = 0
                    Case "VIR"
                        XTC.SelectedTabPageIndex = 1

                    Case "AVP"
                        XTC.SelectedTabPageIndex = 4
                    Case "ETR"
                        XTC.SelectedTabPageIndex = 3
                    Case "SMR"
                        XTC.SelectedTabPageIndex = 9
                End Select

            Else

                ' Only the first two lines are read: the first is the header that decides the tab,
                ' the second is used only by the SDD headers to look for a B2B marker.
                Dim strLine1 As String = String.Empty
                Dim strLine2 As String = String.Empty
                Using sr As New StreamReader(txtFichierImport.Text)
                    strLine1 = sr.ReadLine()
                    ' A failure while reading the second line is ignored, so strLine2 keeps its
                    ' empty value and the B2B checks below are skipped.
                    Try
                        strLine2 = sr.ReadLine()
                    Catch
                    End Try
                End Using

                ' Spaces are removed so "CLI_CODE; EFF_RS; ..." still matches; the comparison
                ' stays case-sensitive and needs every column in the same order. An empty file
                ' gives Nothing here, the Replace throws and the outer Catch ends the handler.
                strLine1 = strLine1.Replace(" ", "")

                ' Headers come in pairs sharing one tab, one for the reference list and one for
                ' the operations; the radio pair on that tab records which of the two the file
                ' holds. Example: a header beginning "BENEF_CODE;VIR_RS" selects tab 1 and checks
                ' radVirements.
                Select Case strLine1
                    Case "CLI_CODE;EFF_RS;EFF_AD1;EFF_AD2;EFF_CP;EFF_VILLE;EFF_TEL;EFF_REFTIRE;EFF_SIREN;EFF_RIB;EFF_AGENCE;EFF_MONTANT;EFF_MONNAIE;EFF_ACCEPT;EFF_REFTIREUR;EFF_CREATION;EFF_ECHEANCE"
                        XTC.SelectedTabPageIndex = 0
                        radEffets.Checked = True
                        radClients.Checked = False

                    Case "CLI_CODE;CLI_RS;CLI_AD1;CLI_AD2;CLI_CP;CLI_VILLE;CLI_TEL;CLI_REFTIRE;CLI_SIREN;DOC_RIB;DOC_AGENCE"
                        XTC.SelectedTabPageIndex = 0
                        radClients.Checked = True
                        radEffets.Checked = False

                    Case "BENEF_CODE;BENEF_RS;BENEF_AD1;BENEF_AD2;BENEF_CP;BENEF_VILLE;BENEF_TEL;DOB_RIB;DOB_AGENCE;BENEF_REPERE;BENEF_MONTANT;BENEF_MONNAIE;BENEF_LIBELLE;BENEF_REF"
                        XTC.SelectedTabPageIndex = 1
                        radBeneficiaires.Checked = True
                        radVirements.Checked = False

                    Case "BENEF_CODE;VIR_RS;VIR_AD1;VIR_AD2;VIR_CP;VIR_VILLE;VIR_TEL;VIR_RIB;VIR_AGENCE;VIR_MONTANT;VIR_MONNAIE;VIR_LIBELLE;VIR_REF;VIR_EXECUTION"
                        XTC.SelectedTabPageIndex = 1
                        radVirements.Checked = True
                        radBeneficiaires.Checked = False

                    Case "BENEF_CODE;BENEF_RS;BENEF_AD1;BENEF_AD2;BENEF_AD3;BENEF_CODEPAYS;BENEF_IDNAT;BENEF_TEL;DOB_IBAN;DOB_TYPE;DOB_AGENCE;BQE_BIC;BQE_NOM;BQE_AD1;BQE_AD2;BQE_AD3;BQE_CODEPAYS;BENEF_REPERE;BENEF_MONTANT;BENEF_DEVISE;BENEF_REF_OPE;BENEF_CODEPAYS_BDF;BENEF_MOTIF1;BENEF_MOTIF2;BENEF_MOTIF3;BENEF_MOTIF4;BENEF_ECO;BENEF_FRAIS;BENEF_MODE_REG"
                        XTC.SelectedTabPageIndex = 3
                        radBenEur.Checked = True
                        radVirEur.Checked = False

                    Case "BENEF_CODE;VIR_RS;VIR_AD1;VIR_AD2;VIR_AD3;VIR_BENEF_CODEPAYS;VIR_IDNAT;VIR_TEL;VIR_IBAN;VIR_TYPE;VIR_AGENCE;VIR_BQE_BIC;VIR_BQE_NOM;VIR_BQE_AD1;VIR_BQE_AD2;VIR_BQE_AD3;VIR_BQE_CODEPAYS;VIR_MONTANT;VIR_DEVISE;VIR_REF_OPE;VIR_CODEPAYS_BDF;VIR_MOTIF1;VIR_MOTIF2;VIR_MOTIF3;VIR_MOTIF4;VIR_ECO;VIR_FRAIS;VIR_MODE_REG;VIR_EXECUTION"
                        XTC.SelectedTabPageIndex = 3
                        radVirEur.Checked = True
                        radBenEur.Checked = False

                    Case "DEST_CODE;DEST_RS;DEST_AD1;DEST_AD2;DEST_CP;DEST_VILLE;DEST_TEL;DOD_RIB;DOD_AGENCE;DEST_REPERE;DEST_MONTANT;DEST_MONNAIE;DEST_LIBELLE;DEST_REF;DEST_AUTO;DEST_PERIODICITE;DEST_PREMIER_AVP;DEST_NB_AVP;DEST_FIN_AVP;DEST_TOP_DATE"
                        XTC.SelectedTabPageIndex = 4
                        radDestinataires.Checked = True
                        radPrelevements.Checked = False

                    Case "DEST_CODE;PRE_RS;PRE_AD1;PRE_AD2;PRE_CP;PRE_VILLE;PRE_TEL;PRE_RIB;PRE_AGENCE;PRE_MONTANT;PRE_MONNAIE;PRE_LIBELLE;PRE_REF;PRE_EXECUTION"
                        XTC.SelectedTabPageIndex = 4
                        radPrelevements.Checked = True
                        radDestinataires.Checked = False

                    Case "BENEF_CODE;BENEF_RS;BENEF_AD1;BENEF_AD2;BENEF_MAIL;BENEF_REF;BENEF_CODEPAYS;DOB_IBAN;DOB_AGENCE;BQE_BIC;BQE_NOM;BQE_CODEPAYS;BENEF_REPERE;BENEF_MONTANT;BENEF_DEVISE;BENEF_RI;BENEF_REF_ID;BENEF_ECO;BENEF_CODEPAYS_BDF"
                        XTC.SelectedTabPageIndex = 5
                        radBenefSCT.Checked = True
                        radVirSCT.Checked = False

                    Case "BENEF_CODE;CT_RS;CT_AD1;CT_AD2;CT_BENEF_MAIL;CT_BENEF_REF;CT_BENEF_CODEPAYS;CT_IBAN;CT_AGENCE;CT_BQE_BIC;CT_BQE_NOM;CT_BQE_CODEPAYS;CT_MONTANT;CT_EXECUTION;CT_REF_ID;CT_CODEPAYS_BDF;CT_RI;CT_ECO;BENEF_REPERE;BENEF_MONTANT;BENEF_DEVISE;BENEF_RI;BENEF_REF_ID;BENEF_ECO;BENEF_CODEPAYS_BDF"
                        XTC.SelectedTabPageIndex = 5
                        radVirSCT.Checked = True
                        radBenefSCT.Checked = False

                    Case "DEST_CODE;DEST_RS;DEST_AD1;DEST_AD2;DEST_MAIL;DEST_REF;DEST_CODEPAYS;DEST_TYPE_JURIDIQUE;DOD_IBAN;DOD_AGENCE;BQE_NOM;BQE_BIC;BQE_CODEPAYS;DEST_REPERE;DEST_MONTANT;DEST_DEVISE;DEST_RI;DEST_REF_ID;DEST_ECO;DEST_CODEPAYS_BDF;DEST_AUTO;DEST_PERIODICITE;DEST_PREMIER_AVP;DEST_NB_AVP;DEST_FIN_AVP;DEST_TOP_DATE;MANDAT_REF;MANDAT_TYPE;MANDAT_DATE_SIGN;MANDAT_DEMAT;MANDAT_FIRST;MANDAT_LAST_DATE_USE;MANDAT_TERMINE;ETAT_MANDAT;MIGRATION;MIGRATION_EFFECTUEE;MANDAT_ICS"
                        XTC.SelectedTabPageIndex = 6
                        radDestinataires_SDD_B2C.Checked = True
                        radPrelevements_SDD_B2C.Checked = False

                        ' Example: a second line such as "D01;...;B2B;..." with B2B between
                        ' semicolons moves to tab 7 and checks the B2B radio; the B2C radio
                        ' checked just above keeps its state.
                        If Not String.IsNullOrEmpty(strLine2) AndAlso strLine2.Contains(";B2B;") Then
                            XTC.SelectedTabPageIndex = 7
                            radDestinataires_SDD_B2B.Checked = True
                            radPrelevements_SDD_B2B.Checked = False
                        End If

                    Case "DEST_CODE;DD_RS;DD_AD1;DD_AD2;DD_DEST_MAIL;DD_DEST_REF;DD_DEST_CODEPAYS;DD_DEST_TYPE_JURIDIQUE;DD_IBAN;DD_AGENCE;DD_BQE_CODEPAYS;DD_BQE_NOM;DD_BQE_BIC;DD_MONTANT;DD_DEVISE;DD_RI;DD_REF_ID;DD_EXECUTION;DD_ECO;DD_CODEPAYS_BDF;ULTDBT_RS;DD_REPERE;DEST_AUTO;DEST_PERIODICITE;DEST_PREMIER_AVP;DEST_NB_AVP;DEST_FIN_AVP;MANDAT_REF;MANDAT_TYPE;MANDAT_DATE_SIGN;MANDAT_DEMAT;MANDAT_FIRST;MANDAT_LAST_DATE_USE;MANDAT_TERMINE;ETAT_MANDAT;MIGRATION;MIGRATION_EFFECTUEE;MANDAT_ICS"
                        XTC.SelectedTabPageIndex = 6
                        radPrelevements_SDD_B2C.Checked = True
                        radDestinataires_SDD_B2C.Checked = False

                        If Not String.IsNullOrEmpty(strLine2) AndAlso strLine2.Contains(";B2B;") Then
                            XTC.SelectedTabPageIndex = 7
                            radPrelevements_SDD_B2B.Checked = True
                            radDestinataires_SDD_B2B.Checked = False
                        End If

                    Case "ECR_DATEVAL;ECR_DATEOPE;ECR_MONTANT_TRANSMIS;ECR_DEVISE_TRANSMISE;ECR_MONTANT_ORIGINE;ECR_RIB;ECR_LIBELLE;ECR_REF;ECR_NUMPIECE;ECR_CODEOPE;ECR_OPE_INTERNE;ECR_MOTIF_REJET;ECR_EXO;ECR_COMPL"
                        XTC.SelectedTabPageIndex = 2
                    ' These headers are held in lstChampsImportParCopierColler and
                    ' ImportSMR.Formats; they can only match if stored without spaces, since
                    ' strLine1 has had its spaces removed.
                    Case Is = lstChampsImportParCopierColler.lstChampsSocComptesEmetteursRaw
                        XTC.SelectedTabPageIndex = 8
                    ' Both of these formats open tab 10, and the checkbox set tells which kind of
                    ' data follows; the handler sets these checkboxes to True and never clears
                    ' them.
                    Case Is = ImportSMR.Formats.DRE_RAW_Full
                        XTC.SelectedTabPageIndex = 10
                        chkSMRDemandesReglement.Checked = True

                    Case Is = ImportSMR.Formats.Destinataires_Raw_Full
                        XTC.SelectedTabPageIndex = 10
                        chkSMRDestinataires.Checked = True
                End Select

            End If

        Catch et As Exception

        End Try

    End Sub
#End Region

    Private Sub btnQuitter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitter.Click
        ' The default button is the second one (No), so pressing Enter keeps the form open; Yes
        ' closes the whole application, not only this form.
        Dim dr As DialogResult = XtraMessageBox.Show("Souhaitez-vous quitter l'application d'Import Export ?", "Quitter l'application ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        If dr = Windows.Forms.DialogResult.Yes Then
            Application.Exit()
        End If

    End Sub

    ''' <summary>
    ''' Resets the fourteen options first so that exactly one remains checked even when they sit in
    ''' different groups; radEffets and radVirements are not among those reset. A name not listed
    ''' falls back to radClients.
    ''' </summary>
    Private Sub ChoisirCoche(ByVal strCoche As String)

        radClients.Checked = False
        radBeneficiaires.Checked = False
        radBenEur.Checked = False
        radDestinataires.Checked = False
        radPrelevements.Checked = False
        radBenefSCT.Checked = False
        radPrelevements_SDD_B2B.Checked = False
        radPrelevements_SDD_B2C.Checked = False
        radDestinataires_SDD_B2B.Checked = False
        radDestinataires_SDD_B2C.Checked = False
        radVirEur.Checked = False
        radVirSCT.Checked = False
        radMandats_SDD_B2B.Checked = False
        radMandats_SDD_B2C.Checked = False

        Select Case strCoche
            Case "radClients"
                radClients.Checked = True

            Case "radBeneficiaires"
                radBeneficiaires.Checked = True

            Case "radBenEur"
                radBenEur.Checked = True

            Case "radVirEur"
                radVirEur.Checked = True

            Case "radPrelevements"
                radPrelevements.Checked = True

            Case "radDestinataires"
                radDestinataires.Checked = True

            Case "radBenefSCT"
                radBenefSCT.Checked = True

            Case "radVirSCT"
                radVirSCT.Checked = True

            Case "radPrelevements_SDD_B2B"
                radPrelevements_SDD_B2B.Checked = True

            Case "radPrelevements_SDD_B2C"
                radPrelevements_SDD_B2C.Checked = True

            Case "radDestinataires_SDD_B2B"
                radDestinataires_SDD_B2B.Checked = True

            Case "radDestinataires_SDD_B2C"
                radDestinataires_SDD_B2C.Checked = True

            Case "radMandats_SDD_B2B"
                radMandats_SDD_B2B.Checked = True

            Case "radMandats_SDD_B2C"
                radMandats_SDD_B2C.Checked = True

            Case Else
                radClients.Checked = True

        End Select

    End Sub

#End Region

#Region "AFFICHAGE DES CHOIX"
    ''' <summary>
    ''' Loads code and name of each company, shown by SOC_NOM and keyed by SOC_CODE, into
    ''' cboSocieteImport and sets DataTableSoc and strCodeSocSelec from the result.
    ''' </summary>
    Private Sub Remplir_CboSociete()

        Dim strRequeteGB As String
        Dim strTable As String = "SOCIETE"
        Dim ds As New DataSet("SOC")
        cboSocieteImport.Properties.DisplayMember = "SOC_NOM"
        cboSocieteImport.Properties.ValueMember = "SOC_CODE"
        Dim strConn As String

        ' Si Sauvegarde des comptes autorisés à charger, 
        ' alors on ne selectionne que les societes ayant les comptes autorisés
        Dim maConnexion As OleDbConnection = Nothing

        strRequeteGB = "SELECT societe.SOC_CODE, societe.SOC_NOM FROM societe "

        ' The restriction applies only when the decrypted profile setting is exactly "oui" and the
        ' current profile asks to restrict companies and accounts.
        If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
            If gProfil.RESTREINDRE_SOCIETES_COMPTES = True Then
                strRequeteGB += " WHERE SOC_CODE IN ("

                For i As Integer = 0 To gProfil.objLISTE_SOCIETES_COMPTES.Count - 1
                    Dim strCodeSociete As String = gProfil.objLISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection(i).SOC_CODE.ToString
                    Dim lngCode As Long
                    ' Each code must parse as an integer under the invariant culture; any other
                    ' value is written as NULL, which matches no row, so only numeric codes enter
                    ' the IN list.
                    If Not Long.TryParse(strCodeSociete, NumberStyles.Integer, CultureInfo.InvariantCulture, lngCode) Then strCodeSociete = "NULL"

                    strRequeteGB += strCodeSociete + ", "
                Next

                If gProfil.objLISTE_SOCIETES_COMPTES.Count = 0 Then strRequeteGB += "NULL, "
                ' Removes the trailing ", " left by the loop. Example: codes 12, "AB" and 7 give
                ' "WHERE SOC_CODE IN (12, NULL, 7 )"; an empty list gives "IN (NULL )", which
                ' returns no company.
                strRequeteGB = strRequeteGB.Remove(strRequeteGB.Length - 2, 2)
                strRequeteGB += " ) "
            End If
        End If

        strRequeteGB += " ORDER BY societe.SOC_NOM ASC;"

        ' The database is SE_SOCW.accdb in the folder typed in txtCheminBasesDeDonnees, opened
        ' with the password returned by getBddPass.
        strConn = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & getBddPass() & ";data source=" & IO.Path.Combine(txtCheminBasesDeDonnees.Text, "SE_SOCW.accdb") & ";persist security info=false"

        Try
            maConnexion = New OleDbConnection(strConn)
            maConnexion.Open()

            ds = Recup_Donnees_Base(strRequeteGB, strTable, maConnexion)

            Me.DataTableSoc = Nothing
            ' The combo is rebound only when rows come back; on an empty result DataTableSoc holds
            ' the empty table while the combo keeps its previous data source.
            Me.DataTableSoc = ds.Tables(strTable)
            If Not Me.DataTableSoc Is Nothing Then
                If Me.DataTableSoc.Rows.Count <> 0 Then
                    cboSocieteImport.Properties.DataSource = DataTableSoc
                    ' strCodeSocSelec is read right after binding, so it may still be Nothing when
                    ' the combo had no value before the default set further down.
                    Me.strCodeSocSelec = CStr(cboSocieteImport.EditValue)
                End If
            End If

        Catch ex As Exception
            XtraMessageBox.Show("Une erreur inconnue s'est produite dans Remplir_CboSociete. Détail : " & vbCrLf & vbCrLf & ex.Message, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            ' The connection is closed whether the load succeeded or failed; the error message
            ' above has already been shown by then.
            If Not IsNothing(maConnexion) Then maConnexion.Close()
        End Try

        Try
            ' When nothing is selected, the first company in name order becomes the value; with an
            ' empty or missing table the exception is swallowed and the combo stays empty.
            If IsNothing(cboSocieteImport.EditValue) Then
                cboSocieteImport.EditValue = DataTableSoc.Rows(0).Item("SOC_CODE")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Affichage_Choix_Import(ByVal strChoix As String)


    End Sub

#End Region

End Class

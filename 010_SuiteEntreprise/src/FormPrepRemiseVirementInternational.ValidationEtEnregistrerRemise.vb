' Validates and saves the header of an international transfer batch. RemplirComboCompte loads the
' current company's accounts for the selected module (MT101 or VIRINT) into cboCompte.
' RemplirChampsCompte copies one account row into the BIC, emitter, country and IBAN/BBAN
' controls, and into the shared arrays strCompte, strCompteFrais and strCompteRFT and the string
' strStructRemise. TestValidationChamps reads that shared state and the controls, and returns 0 or
' the code of the first check that fails. EnregistrerRemise inserts a REMISE_VIREMENT row built
' from the same controls and the selected account row, then reads back its number.
' RecupererTypesRemises must fill objTableTypesRemises before any account row is applied.
Imports TurboDLL
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General
Imports ControlUtil
Imports System.Data.SqlClient
Imports Microsoft.Win32.TaskScheduler
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports TurboDLL.TripleDES

Partial Public Class FormPrepRemiseVirementInternational
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Fonctions privées"
    ''' <summary>
    ''' Joins the account number from whichever entry panel is visible. The panels are tested in a
    ''' fixed order and a later visible panel overwrites an earlier result, so pnlBbanInconnu wins
    ''' over pnlBbanConnu, which wins over pnlIban. The result is an empty string when no panel is
    ''' visible.
    ''' </summary>
    Private Function RecupererIbanBban() As String
        RecupererIbanBban = ""

        If pnlIban.Visible Then
            ' The ten IBAN boxes are joined with no separators, so the result is the compact IBAN
            ' that the validators and the INSERT receive.
            RecupererIbanBban = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text & txtIban10.Text
        End If

        If pnlBbanConnu.Visible Then
            RecupererIbanBban = txtBban1.Text & txtBban2.Text & txtBban3.Text & txtBban4.Text
        End If

        If pnlBbanInconnu.Visible Then
            RecupererIbanBban = txtBban0.Text
        End If
    End Function

    ''' <summary>
    ''' Runs the checks in a fixed order and stops at the first failure. It usually moves focus to
    ''' the faulty control and returns that check's code. When every check passes, nothing is
    ''' assigned, so the function returns the Integer default of 0, which callers can treat as
    ''' success.
    ''' </summary>
    Private Function TestValidationChamps() As Integer
        Dim msg As String


        'Test du champ COMPTE
        If cboCompte.Text = "" Then
            cboCompte.Focus()
            TestValidationChamps = 5304
            Exit Function
        End If

        'Test du champ Référence remise
        If txtRefRemise.Text = "" Then
            txtRefRemise.Focus()
            TestValidationChamps = 5343
            Exit Function
        End If


        'Test de la date exécution
        If dtpDateExecution.Visible = True Then
            ' DateDiff counts days from the execution date to today. A date of yesterday gives 1
            ' and is rejected, while today gives 0 and is accepted. The check only runs while the
            ' date picker is shown.
            If DateDiff(DateInterval.Day, dtpDateExecution.DateTime, Today) > 0 Then
                dtpDateExecution.Focus()
                TestValidationChamps = 8101
                Exit Function
            End If
        End If

        ' When IBAN entry is mandatory, an account whose country code appears in
        ' gstrListePaysEuropeens must have type "1". Element 0 of each array holds the country and
        ' element 1 holds the type, both set by RemplirChampsCompte. InStr is a substring test on
        ' the list, and an empty country skips the check.
        If gblnSaisieIBANObligatoire = True Then
            If strCompte(0) <> "" AndAlso InStr(gstrListePaysEuropeens, strCompte(0)) <> 0 Then
                If strCompte(1) <> "1" Then
                    TestValidationChamps = 88192
                    Exit Function
                End If
            End If

            ' The fee account uses the same rule. A failure returns 88193, the same code that the
            ' RFT account check below returns.
            If strCompteFrais(0) <> "" Then
                If InStr(gstrListePaysEuropeens, strCompteFrais(0)) <> 0 Then
                    If strCompteFrais(1) <> "1" Then
                        TestValidationChamps = 88193
                        Exit Function
                    End If
                End If
            End If

            ' The RFT account is only checked under MT101, the module whose query reads it through
            ' an inner join.
            If gstrModuleSelectionne = AccesModules.ListeModule.ModuleMT101.ValeurModule Then
                If strCompteRFT(0) <> "" Then
                    If InStr(gstrListePaysEuropeens, strCompteRFT(0)) <> 0 Then
                        If strCompteRFT(1) <> "1" Then
                            TestValidationChamps = 88193
                            Exit Function
                        End If
                    End If
                End If
            End If
        End If

        'Test de l'IBAN
        Dim strIban As String
        strIban = RecupererIbanBban()

        If radIBAN.Checked = True Then
            ' Any result other than the string "97" is treated as an invalid IBAN.
            msg = TurboDLL.General.GeneralControlerIban(strIban)
            If msg <> "97" Then
                txtIban2.Focus()
                TestValidationChamps = 5602
                Exit Function
            End If

        Else
            ' When IBAN is not selected, the BBAN check uses the country code that
            ' RemplirChampsCompte last displayed and receives the panel rather than the joined
            ' string.
            If (Not General.GeneralControlBban(pnlIban, strCodePaysAffiche, "")) Then
                'alerte invalide
                txtBban1.Focus()
                TestValidationChamps = 5615
                Exit Function
            End If

        End If

        'Test du Code BIC
        If Not GeneralControlerBIC(txtCodeBic.Text) Then
            ' Unlike the other failures, a bad BIC returns its code without moving focus.
            TestValidationChamps = 5603
            Exit Function
        End If


        'test pièce jointe
        If CheckEditAddPieceJointe.Checked = True Then
            ' The attachment is only checked when the box is ticked and the path is not blank. A
            ' blank path passes.
            If TextEditPathPieceJointe.Text.Trim.Length > 0 Then
                If Not System.IO.File.Exists(TextEditPathPieceJointe.Text) Then
                    TextEditPathPieceJointe.Focus()

                    TestValidationChamps = 89693
                    Exit Function
                End If
                If System.IO.File.Exists(TextEditPathPieceJointe.Text) Then
                    Dim fi As New FileInfo(TextEditPathPieceJointe.Text)
                    ' TSS.gintTailleMaxPieceJointe is compared with FileInfo.Length, so both
                    ' values are in bytes.
                    If fi.Length > TSS.gintTailleMaxPieceJointe Then
                        TextEditPathPieceJointe.Focus()

                        TestValidationChamps = 89692
                        Exit Function
                    End If
                End If
            End If
        End If

    End Function


#End Region

#Region "Fonctions base de données"

    ''' <summary>
    ''' Rebinds cboCompte to the accounts of the company in gintSocieteSelectionne. The query and
    ''' the display column depend on the module. blnActiverEventCboSelectChanged stays False while
    ''' the data source and index change. It is set back to True at the end even when the query
    ''' returns Nothing.
    ''' </summary>
    Private Sub RemplirComboCompte()

        Dim strSql As String
        Dim strSqlRestriction As String = Nothing

        blnActiverEventCboSelectChanged = False

        If gblnRestreindreSociete Then
            ' When the user is restricted, gstrListeComptes is pasted as is inside IN ( ), so it
            ' must already be a comma-separated list of DOS_CODE values.
            strSqlRestriction = " AND domiciliation_societe.DOS_CODE IN (" & gstrListeComptes & ") "
        End If


        strSql = Nothing
        If gstrModuleSelectionne = AccesModules.ListeModule.ModuleMT101.ValeurModule Then
            ' For MT101, every join is an inner join, so only accounts that have a COMPTE_RFT row
            ' and an 'RFT' emitter are listed. This is the only query that also returns
            ' DOS_BIC_RFT.
            strSql = "SELECT SOCIETE.SOC_NOM, SOCIETE.SOC_SIRET, DOMICILIATION_SOCIETE.DOS_CODE, DOMICILIATION_SOCIETE.DOS_AGENCE, " _
            & "DOMICILIATION_SOCIETE.DOS_AGENCE & ' - ' & DOMICILIATION_SOCIETE.DOS_INTITULE  AS INTITULE, SOCIETE.SOC_AD1, " _
            & "IIF(SOCIETE.SOC_AD2 IS NULL, '', SOCIETE.SOC_AD2) AS SOC_AD2, SOCIETE.SOC_CP & ' ' & SOCIETE.SOC_VILLE AS SOC_AD3, " _
            & "DOMICILIATION_SOCIETE.DOS_BIC, DOMICILIATION_SOCIETE.DOS_CODEPAYS, " _
            & "IIF(DOMICILIATION_SOCIETE.DOS_TYPE IS NULL, '2', DOMICILIATION_SOCIETE.DOS_TYPE) AS DOS_TYPE, " _
            & "DOMICILIATION_SOCIETE.DOS_IBAN, DOMICILIATION_SOCIETE.DOS_BANQUE, DOMICILIATION_SOCIETE.DOS_SIEGE, " _
            & "DOMICILIATION_SOCIETE.DOS_CB, DOMICILIATION_SOCIETE.DOS_CG, DOMICILIATION_SOCIETE.DOS_COMPTE, DOMICILIATION_SOCIETE.DOS_CLERIB, " _
            & "DOMICILIATION_SOCIETE.DOS_STRUCT_REMISE, DOMICILIATION_SOCIETE.DOS_DEVISE, " _
            & "IIF(DOMICILIATION_SOCIETE.DOS_FRAIS_INTITULE IS NULL or DOMICILIATION_SOCIETE.DOS_FRAIS_INTITULE = '', false, true) as DOS_FRAIS, " _
            & "IIF(DOMICILIATION_SOCIETE.DOS_FRAIS_INTITULE IS NULL, '', DOMICILIATION_SOCIETE.DOS_FRAIS_INTITULE) AS DOS_FRAIS_INTITULE, " _
            & "IIF(DOMICILIATION_SOCIETE.DOS_FRAIS_TYPE IS NULL, '2', DOMICILIATION_SOCIETE.DOS_FRAIS_TYPE) AS DOS_FRAIS_TYPE, " _
            & "IIF(DOMICILIATION_SOCIETE.DOS_FRAIS_IBAN IS NULL, '', DOMICILIATION_SOCIETE.DOS_FRAIS_IBAN) AS DOS_FRAIS_IBAN, " _
            & "IIF(DOMICILIATION_SOCIETE.DOS_FRAIS_DEVISE IS NULL, '', DOMICILIATION_SOCIETE.DOS_FRAIS_DEVISE) AS DOS_FRAIS_DEVISE, " _
            & "IIF(DOMICILIATION_SOCIETE.DOS_FRAIS_CODE_PAYS IS NULL, '', DOMICILIATION_SOCIETE.DOS_FRAIS_CODE_PAYS) AS DOS_FRAIS_CODE_PAYS, " _
            & "DOMICILIATION_SOCIETE.DOS_NOMFIC, NO_EMETTEUR.DOS_EMETTEUR, " _
            & "COMPTE_RFT.DOS_BANQUE_RFT, COMPTE_RFT.DOS_CODEPAYS_RFT, COMPTE_RFT.DOS_DEVISE_RFT, COMPTE_RFT.DOS_IBAN_RFT, " _
            & "IIF(COMPTE_RFT.DOS_TYPE_RFT IS NULL, '2', COMPTE_RFT.DOS_TYPE_RFT) AS DOS_TYPE_RFT, " _
            & "COMPTE_RFT.DOS_BIC_RFT " _
            & " FROM (SOCIETE INNER JOIN (DOMICILIATION_SOCIETE INNER JOIN COMPTE_RFT " _
            & "ON DOMICILIATION_SOCIETE.DOS_CODE = COMPTE_RFT.DOS_CODE) ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE) " _
            & "INNER JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE " _
            & "WHERE SOCIETE.SOC_CODE = " & gintSocieteSelectionne & strSqlRestriction & " AND NO_EMETTEUR.APPL_CODE = 'RFT'; "
        ElseIf gstrModuleSelectionne = AccesModules.ListeModule.ModuleVIRINT.ValeurModule Then
            ' For VIRINT, the joins are LEFT JOINs, but the WHERE test on NO_EMETTEUR.APPL_CODE
            ' drops any row without a 'VIRINT' emitter. The query still returns the RFT columns,
            ' possibly null, because RemplirChampsCompte reads them by name in both modules. Rows
            ' are sorted by agency and then by label.
            strSql = "SELECT SOCIETE.SOC_NOM, " _
            & " SOCIETE.SOC_SIRET, " _
            & " DOMICILIATION_SOCIETE.DOS_CODE, " _
            & " DOMICILIATION_SOCIETE.DOS_AGENCE, " _
            & " DOMICILIATION_SOCIETE.DOS_AGENCE & ' - ' & DOMICILIATION_SOCIETE.DOS_INTITULE  AS INTITULE, " _
            & " SOCIETE.SOC_AD1, " _
            & " IIF(SOCIETE.SOC_AD2 IS NULL, '', SOCIETE.SOC_AD2) AS SOC_AD2, " _
            & " SOCIETE.SOC_CP & ' ' & SOCIETE.SOC_VILLE AS SOC_AD3, " _
            & " DOMICILIATION_SOCIETE.DOS_BIC, " _
            & " DOMICILIATION_SOCIETE.DOS_CODEPAYS, " _
            & " IIF(DOMICILIATION_SOCIETE.DOS_TYPE IS NULL, '2', DOMICILIATION_SOCIETE.DOS_TYPE) AS DOS_TYPE, " _
            & " DOMICILIATION_SOCIETE.DOS_IBAN, " _
            & " DOMICILIATION_SOCIETE.DOS_BANQUE, " _
            & " DOMICILIATION_SOCIETE.DOS_SIEGE, " _
            & " DOMICILIATION_SOCIETE.DOS_CB, DOMICILIATION_SOCIETE.DOS_CG, DOMICILIATION_SOCIETE.DOS_COMPTE, DOMICILIATION_SOCIETE.DOS_CLERIB, " _
            & " DOMICILIATION_SOCIETE.DOS_STRUCT_REMISE, " _
            & " DOMICILIATION_SOCIETE.DOS_DEVISE, " _
            & " IIF(DOMICILIATION_SOCIETE.DOS_FRAIS_INTITULE IS NULL or DOMICILIATION_SOCIETE.DOS_FRAIS_INTITULE = '', false, true) as DOS_FRAIS, " _
            & " IIF(DOMICILIATION_SOCIETE.DOS_FRAIS_INTITULE IS NULL, '', DOMICILIATION_SOCIETE.DOS_FRAIS_INTITULE) AS DOS_FRAIS_INTITULE, " _
            & " IIF(DOMICILIATION_SOCIETE.DOS_FRAIS_TYPE IS NULL, '2', DOMICILIATION_SOCIETE.DOS_FRAIS_TYPE) AS DOS_FRAIS_TYPE, " _
            & " IIF(DOMICILIATION_SOCIETE.DOS_FRAIS_IBAN IS NULL, '', DOMICILIATION_SOCIETE.DOS_FRAIS_IBAN) AS DOS_FRAIS_IBAN, " _
            & " IIF(DOMICILIATION_SOCIETE.DOS_FRAIS_DEVISE IS NULL, '', DOMICILIATION_SOCIETE.DOS_FRAIS_DEVISE) AS DOS_FRAIS_DEVISE, " _
            & " IIF(DOMICILIATION_SOCIETE.DOS_FRAIS_CODE_PAYS IS NULL, '', DOMICILIATION_SOCIETE.DOS_FRAIS_CODE_PAYS) AS DOS_FRAIS_CODE_PAYS, " _
            & " DOMICILIATION_SOCIETE.DOS_NOMFIC, NO_EMETTEUR.DOS_EMETTEUR, " _
            & " COMPTE_RFT.DOS_BANQUE_RFT, " _
            & " COMPTE_RFT.DOS_CODEPAYS_RFT, " _
            & " COMPTE_RFT.DOS_DEVISE_RFT, COMPTE_RFT.DOS_IBAN_RFT, " _
            & " IIF(COMPTE_RFT.DOS_TYPE_RFT IS NULL, '2', COMPTE_RFT.DOS_TYPE_RFT) AS DOS_TYPE_RFT " _
            & " FROM (SOCIETE LEFT JOIN (DOMICILIATION_SOCIETE LEFT JOIN COMPTE_RFT ON DOMICILIATION_SOCIETE.DOS_CODE = COMPTE_RFT.DOS_CODE) ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE) LEFT JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE " _
            & " WHERE SOCIETE.SOC_CODE = " & gintSocieteSelectionne & strSqlRestriction & " AND NO_EMETTEUR.APPL_CODE = 'VIRINT' " _
            & "ORDER BY DOS_AGENCE ASC, DOS_INTITULE ASC ;"
        End If

        objTableComptes = Nothing
        ' objTableComptes is kept after binding. Both RemplirChampsCompte and EnregistrerRemise
        ' index it with the combo's position, so row order must match the combo's item order.
        objTableComptes = BaseDeDonnees.RecupererDonneesBase(strSql, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        If Not objTableComptes Is Nothing Then
            cboCompte.DataSource = Nothing
            cboCompte.DataSource = objTableComptes
            If gstrModuleSelectionne = AccesModules.ListeModule.ModuleMT101.ValeurModule Then
                cboCompte.DisplayMember = "DOS_BANQUE_RFT"
                cboCompte.ValueMember = "DOS_CODE"
            ElseIf gstrModuleSelectionne = AccesModules.ListeModule.ModuleVIRINT.ValeurModule Then
                cboCompte.DisplayMember = "INTITULE"
                cboCompte.ValueMember = "DOS_CODE"
            End If


            ' A single account is selected and applied at once. With several accounts, the index
            ' is set to -1 so that the user has to choose one.
            If (objTableComptes.Rows.Count = 1) Then
                Me.cboCompte.SelectedIndex = 0
                Call RemplirChampsCompte(cboCompte.SelectedIndex)
            Else
                cboCompte.SelectedIndex = -1
            End If

        End If
        blnActiverEventCboSelectChanged = True


    End Sub

    ''' <summary>
    ''' Loads every batch structure type from STRUCT_REMISE in the BPEURO database.
    ''' RemplirChampsCompte picks a row from this table by position, not by STR_CODE, so row order
    ''' matters and the table must be loaded first.
    ''' </summary>
    Private Sub RecupererTypesRemises()
        Dim strSql As String

        strSql = "SELECT STR_CODE, STR_LIBELLE " _
               & "FROM STRUCT_REMISE; "

        objTableTypesRemises = Nothing
        objTableTypesRemises = BaseDeDonnees.RecupererDonneesBase(strSql, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Applies account row intIndex of objTableComptes to the form. It sets intIdCompte, the shared
    ''' country/type arrays, strCodePaysAffiche, the IBAN/BBAN panel and strStructRemise, then shows
    ''' the batch type label derived from that structure.
    ''' </summary>
    Private Sub RemplirChampsCompte(ByVal intIndex As Integer)
        Dim lig As DataRow
        Dim tigit As Integer
        Dim strPayColumn As String
        Dim strTypeColumn As String
        Dim strIbanColumn As String
        Dim blnPaysEuropeenIban As Boolean

        lig = objTableComptes.Rows(intIndex)

        Try
            ' If DOS_CODE cannot be converted, alert 8104 is shown and the method returns before
            ' any other field or shared value is changed.
            intIdCompte = CInt(lig("DOS_CODE"))
        Catch ex As Exception
            Alerte1.AlerteAfficherMessage(8104, "", "", "")
            Exit Sub
        End Try

        strPayColumn = ""
        strTypeColumn = ""
        strIbanColumn = ""

        ' The account being debited differs by module. MT101 reads the RFT account columns and
        ' VIRINT reads the account's own columns, and the three names chosen here drive the IBAN
        ' prefill and the European test below.
        If gstrModuleSelectionne = AccesModules.ListeModule.ModuleMT101.ValeurModule Then
            strPayColumn = "DOS_CODEPAYS_RFT"
            strTypeColumn = "DOS_TYPE_RFT"
            strIbanColumn = "DOS_IBAN_RFT"
        ElseIf gstrModuleSelectionne = AccesModules.ListeModule.ModuleVIRINT.ValeurModule Then
            strPayColumn = "DOS_CODEPAYS"
            strTypeColumn = "DOS_TYPE"
            strIbanColumn = "DOS_IBAN"
        End If

        ' The arrays are cleared before they are refilled, so a null column on this row cannot
        ' leave a value from the previously selected account for TestValidationChamps to check.
        strCompteFrais(0) = ""
        strCompteFrais(1) = ""
        strCompteRFT(0) = ""
        strCompteRFT(1) = ""
        strCompte(0) = ""
        strCompte(1) = ""

        If Not IsDBNull(lig("DOS_BIC")) Then
            txtCodeBic.Text = lig("DOS_BIC")
        End If
        If Not IsDBNull(lig("DOS_FRAIS_CODE_PAYS")) Then
            strCompteFrais(0) = lig("DOS_FRAIS_CODE_PAYS")
        End If

        If Not IsDBNull(lig("DOS_FRAIS_TYPE")) Then
            strCompteFrais(1) = lig("DOS_FRAIS_TYPE")
        End If

        If Not IsDBNull(lig("DOS_CODEPAYS_RFT")) Then
            strCompteRFT(0) = lig("DOS_CODEPAYS_RFT")
        End If
        If Not IsDBNull(lig("DOS_TYPE_RFT")) Then
            strCompteRFT(1) = lig("DOS_TYPE_RFT")
        End If

        If Not IsDBNull(lig("DOS_CODEPAYS")) Then
            strCompte(0) = lig("DOS_CODEPAYS")
        End If
        If Not IsDBNull(lig("DOS_TYPE")) Then
            strCompte(1) = lig("DOS_TYPE")
        End If




        If gstrModuleSelectionne = AccesModules.ListeModule.ModuleMT101.ValeurModule Then
            strCodePaysAffiche = strCompteRFT(0)
        ElseIf gstrModuleSelectionne = AccesModules.ListeModule.ModuleVIRINT.ValeurModule Then
            strCodePaysAffiche = strCompte(0)
        End If

        If gstrModuleSelectionne = AccesModules.ListeModule.ModuleMT101.ValeurModule Then
            If Not IsDBNull(lig("INTITULE")) Then
                txtCompte.Text = lig("INTITULE")
            Else
                txtCompte.Text = ""
            End If
        End If

        If Not IsDBNull(lig("DOS_EMETTEUR")) Then
            txtEmetteur.Text = lig("DOS_EMETTEUR")
        Else
            txtEmetteur.Text = ""
        End If

        lblPays.Text = "(" & strCodePaysAffiche & ")"

        ' The stored IBAN and type only prefill the panel when the IBAN column is not empty. Type
        ' "1" selects IBAN and type "2" selects BBAN. Any other value selects free entry, and
        ' MT101 adds "à débiter" to the label.
        If Not IsDBNull(lig(strIbanColumn)) AndAlso CStr(lig(strIbanColumn)).Length > 0 Then

            If Not IsDBNull(lig(strTypeColumn)) Then
                If lig(strTypeColumn).ToString() = "1" Then
                    txtIban1.Text = strCodePaysAffiche
                    radIBAN.Checked = True
                    lblIBAN.Text = "IBAN"

                    If gstrModuleSelectionne = AccesModules.ListeModule.ModuleMT101.ValeurModule Then
                        lblIBAN.Text = "IBAN à débiter"
                    End If

                ElseIf lig(strTypeColumn).ToString() = "2" Then
                    radBBAN.Checked = True
                    lblIBAN.Text = "BBAN"
                    If gstrModuleSelectionne = AccesModules.ListeModule.ModuleMT101.ValeurModule Then
                        lblIBAN.Text = "BBAN à débiter"
                    End If
                Else
                    radLibre.Checked = True
                    lblIBAN.Text = "Libre"
                    If gstrModuleSelectionne = AccesModules.ListeModule.ModuleMT101.ValeurModule Then
                        lblIBAN.Text = "Libre à débiter"
                    End If
                End If

                ' The panel is formatted for the country first, then the fields for the type are
                ' shown, then the stored number is split into them. The same type value goes to
                ' both calls as an integer.
                GeneralFormaterChampsIbanBban(pnlIbanBban, strCodePaysAffiche, "")
                GeneralMontrerChampsIbanBban(pnlIbanBban, strCodePaysAffiche, CInt(lig(strTypeColumn)), "")
                GeneralPreremplirChampsIbanBban(pnlIbanBban, CStr(lig(strIbanColumn)), CInt(lig(strTypeColumn)), strCodePaysAffiche, "")
            End If
        ElseIf strCodePaysAffiche = "FR" Then
            Dim strSocieteBBAN As String

            radBBAN.Checked = True
            strSocieteBBAN = ""
            If Not IsDBNull(lig("DOS_CB")) Then
                strSocieteBBAN = strSocieteBBAN & lig("DOS_CB").ToString
            End If
            If Not IsDBNull(lig("DOS_CG")) Then
                strSocieteBBAN = strSocieteBBAN & lig("DOS_CG").ToString
            End If
            If Not IsDBNull(lig("DOS_COMPTE")) Then
                strSocieteBBAN = strSocieteBBAN & lig("DOS_COMPTE").ToString
            End If
            If Not IsDBNull(lig("DOS_CLERIB")) Then
                strSocieteBBAN = strSocieteBBAN & lig("DOS_CLERIB").ToString
            End If

            GeneralFormaterChampsIbanBban(pnlIbanBban, strCodePaysAffiche, "")
            GeneralMontrerChampsIbanBban(pnlIbanBban, strCodePaysAffiche, 2, "")
            GeneralPreremplirChampsIbanBban(pnlIbanBban, strSocieteBBAN, 2, strCodePaysAffiche, "")
            lblIBAN.Text = "BBAN"
        End If

        strStructRemise = ""
        If Not IsDBNull(lig("DOS_STRUCT_REMISE")) Then
            strStructRemise = lig("DOS_STRUCT_REMISE")
        End If


        ' vérification de strStruct
        If strStructRemise.Length = 0 Then
            strStructRemise = "11101"
        ElseIf strStructRemise.Length = 1 Then
            strStructRemise = strStructRemise + "1101"
        ElseIf strStructRemise.Length = 2 Then
            strStructRemise = strStructRemise + "101"
        ElseIf strStructRemise.Length = 3 Then
            strStructRemise = strStructRemise + "01"
        ElseIf strStructRemise.Length = 4 Then
            strStructRemise = strStructRemise + "1"
        End If

        ' si le pays du bénéficiaire de l'ordre n'a pas d'iban alors on met le 4eme champ à 0 (effet de commerce)

        If strStructRemise.Substring(3, 1) = "1" Then
            blnPaysEuropeenIban = False
            If radIBAN.Checked = True Then
                If Not IsDBNull(lig("DOS_BIC")) Then
                    If lig("DOS_BIC").ToString <> "" Then
                        If Not IsDBNull(lig(strPayColumn)) Then
                            If InStr(gstrListePaysEuropeens, CStr(lig(strPayColumn))) <> 0 Then
                                blnPaysEuropeenIban = True
                            End If
                        End If
                    End If
                End If
            End If

            If Not blnPaysEuropeenIban Then
                strStructRemise = strStructRemise.Substring(0, 3) & "0" & strStructRemise.Substring(4)
            End If

        End If

        ' The batch type digit is the fifth character for MT101 and the second character for
        ' VIRINT. A digit n selects row n-1 of objTableTypesRemises, so "11101" under VIRINT shows
        ' the label of the first row.
        If gstrModuleSelectionne = AccesModules.ListeModule.ModuleMT101.ValeurModule Then
            tigit = CInt(strStructRemise.Substring(4, 1))
        ElseIf gstrModuleSelectionne = AccesModules.ListeModule.ModuleVIRINT.ValeurModule Then
            tigit = CInt(strStructRemise.Substring(1, 1))
        End If

        If Not IsDBNull(objTableTypesRemises.Rows(tigit - 1)("STR_LIBELLE")) Then
            txtTypeRemise.Text = objTableTypesRemises.Rows(tigit - 1)("STR_LIBELLE")
        Else
            txtTypeRemise.Text = ""
        End If

    End Sub


    ''' <summary>
    ''' Inserts the batch header for the selected account and returns its REV_NUM. The return value
    ''' is -1 when the INSERT affects no rows, and 0 when the insert succeeds but the number cannot
    ''' be read back. The caller must have a selected account, because SelectedValue and
    ''' SelectedIndex are used directly.
    ''' </summary>
    Private Function EnregistrerRemise(ByVal DateExecution As Date, Optional ByVal blnMultiDates As Boolean = False) As Integer
        'Cette fonction permet d'enregistrer l'en-tête
        'ou renvoie un nombre positif, c'est le numéro
        'de remise enregistré.
        'Sinon elle retourne un nombre négatif.
        Dim intNumRemise As Integer
        Dim strInsert As String
        Dim strSelect As String
        Dim strIbanBban As String

        intNumRemise = -1

        'RÈCUPÈRE IBAN/BBAN***********************************************************************
        strIbanBban = RecupererIbanBban()

        'INSERTION*******************************************************************************
        strInsert = "INSERT INTO REMISE_VIREMENT ( DOS_CODE, REV_CREATION, "

        ' In multi-date mode, REV_DATE is left out of both the column list and the values, and
        ' DateExecution is ignored.
        If blnMultiDates = False Then
            strInsert = strInsert & "REV_DATE, "
        End If

        ' REV_MODULE is always written as 0. REV_RFT marks the module, with true for MT101 and
        ' false for VIRINT.
        strInsert = strInsert _
               & "REV_AGENCE, REV_BANQUE, REV_SIEGE, REV_IBAN, REV_REFERENCE, REV_MODULE, REV_RFT " _
               & ") VALUES ( '" _
               & CInt(cboCompte.SelectedValue).ToString _
               & "', " _
               & FormaterDate(Now, False) _
               & ", "

        If blnMultiDates = False Then
            strInsert = strInsert _
                   & FormaterDate(DateExecution, False) _
                   & ", "
        End If

        ' Agency, bank and branch are copied from the selected row of objTableComptes. The
        ' IBAN/BBAN and the reference have their single quotes doubled so that they stay inside
        ' the SQL string literals.
        strInsert = strInsert _
               & "'" & objTableComptes.Rows(cboCompte.SelectedIndex)("DOS_AGENCE").ToString _
               & "', '" & objTableComptes.Rows(cboCompte.SelectedIndex)("DOS_BANQUE").ToString _
               & "', '" & objTableComptes.Rows(cboCompte.SelectedIndex)("DOS_SIEGE").ToString _
               & "', '" & Replace(strIbanBban, "'", "''") _
               & "' , '" & Replace(txtRefRemise.Text, "'", "''") _
               & "',0, "

        If gstrModuleSelectionne = AccesModules.ListeModule.ModuleMT101.ValeurModule Then
            strInsert = strInsert & "true "
        ElseIf gstrModuleSelectionne = AccesModules.ListeModule.ModuleVIRINT.ValeurModule Then
            strInsert = strInsert & "false "
        End If

        strInsert = strInsert & ");"

        ' The row count returned by ExecuterRequete decides success. Only a positive count leads
        ' to the read-back.
        If ExecuterRequete(strInsert, AccesModules.ListeModule.ModuleVIRINT.BDD(), True, Nothing, True, -1, Nothing) > 0 Then
            'RECUPERATION du numéro de la remise créée
            strSelect = "SELECT TOP 1 REV_NUM from REMISE_VIREMENT WHERE DOS_CODE = @DOS_CODE AND REV_REFERENCE = @REV_REFERENCE ORDER BY REV_NUM DESC;"

            objTableTemp = Nothing
            objTableTemp = BaseDeDonnees.RecupererDonneesBase(strSelect, AccesModules.ListeModule.ModuleVIRINT.BDD(), True, Nothing, -1, Nothing, New List(Of SqlParameter) From {New SqlParameter("@DOS_CODE", CInt(cboCompte.SelectedValue)), New SqlParameter("@REV_REFERENCE", txtRefRemise.Text)})

            If objTableTemp Is Nothing Then
                EnregistrerRemise = 0
                Exit Function
            End If

            If objTableTemp.Rows.Count = 0 Then
                EnregistrerRemise = 0
                Exit Function
            End If

            intNumRemise = CInt(objTableTemp.Rows(0)("REV_NUM"))

        End If

        EnregistrerRemise = intNumRemise

    End Function
#End Region

End Class

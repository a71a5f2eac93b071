' Builds a German business-to-business direct debit mandate as a DevExpress report. The full
' constructor looks up the creditor's company, bank domiciliation and issuer number from the
' creditor identifier it receives, and stores the debtor's details passed in by the caller. The
' report's BeforePrint handler resets the per-print state and makes the detail band print once
' even without a data source. The detail handler then copies the stored values and the selected
' company name into the labels and checkboxes. The constructor must run before printing, because
' the handlers only read fields it filled.
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports TurboDLL.General

Public Class XR_B2B_Mandat_DE

    ''' <summary>
    ''' Reset to zero when report printing starts and incremented once per detail band pass.
    ''' </summary>
    Private intParcourir As Integer = 0
    Private objDataTable As DataTable = Nothing
    Private strSocNom As String = ""
    Private strDocCode As String = ""
    Private strDosCb As String = ""
    Private strDocCg As String = ""
    Private strDocCompte As String = ""
    Private strDosCleRIB As String = ""
    Private strDocEmetteur As String = ""
    Private strDosIntitulé As String = ""

    Private strSocAd1 As String = ""
    Private strSocAd2 As String = ""
    Private strCocCp As String = ""
    Private strSocVille As String = ""
    Private strSocCodePays As String = ""

    Private strCodeBenef As String = ""
    Private strRaisonSociale As String = ""
    Private strAdresse1 As String = ""
    Private strAdresse2 As String = ""
    Private strCodePays As String = ""
    Private strCompte As String = ""
    Private strBanque As String = ""
    Private strCodeBic As String = ""
    Private strCodePaysBanque As String = ""
    Private strIban As String = ""
    Private strMandatRef As String = ""
    Private strMandatType As String = ""
    Private strMandatICS As String = ""

    Public Sub New()
        Try
            InitializeComponent()
            Text2.Text = gstrNomProduit
        Catch ex As Exception
            ' Drops the last character of the inner message, such as a trailing period, then
            ' appends the text after the last dot of the type name. The result names this report
            ' as the place where creation failed.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Public Sub New(ByVal MANDAT_ICS As String, ByVal cbosCodeBenef As String, ByVal txtRaisonSociale As String, ByVal txtAdresse1 As String, ByVal txtAdresse2 As String, ByVal cboCodePays As String,
                   ByVal cbosCompte As String, ByVal cbosBanque As String, ByVal txtCodeBic As String, ByVal cboCodePaysBanque As String, ByVal Iban As String, Optional ByVal sMandatRef As String = "", Optional ByVal sMandatType As String = "")
        Try
            InitializeComponent()
            Text2.Text = gstrNomProduit

            strMandatICS = MANDAT_ICS
            ' With an empty identifier no lookup runs, so every creditor field stays "" and the
            ' matching labels keep their design-time text.
            If strMandatICS <> "" Then
                Dim strSqlSociete As String = ""
                Dim objDTSociete As DataTable = Nothing
                ' Joins company, domiciliation and issuer tables and matches the issuer number to
                ' the identifier. Single quotes are doubled so a value such as O'Brien stays
                ' inside the SQL literal. The company name filter is added only when IsEmpty does
                ' not report the selected company as empty.
                strSqlSociete = "SELECT * FROM SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR" & _
                                " WHERE " & _
                                " SOCIETE.SOC_CODE=DOMICILIATION_SOCIETE.SOC_CODE AND " & _
                                " DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE AND " & _
                                " NO_EMETTEUR.DOS_EMETTEUR='" & strMandatICS.Replace("'", "''") & "'" & _
                                    If(IsEmpty(gstrSocieteSelectionne, True), "", " AND SOCIETE.SOC_NOM = '" & gstrSocieteSelectionne.Replace("'", "''") & "'") & _
                                ";"
                objDTSociete = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSqlSociete, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

                If Not IsNothing(objDTSociete) Then
                    ' Only the first matching row is used. With no row, the creditor fields keep
                    ' their empty defaults.
                    If objDTSociete.Rows.Count > 0 Then
                        strSocNom = objDTSociete.Rows(0).Item("SOC_NOM").ToString
                        strDocCode = objDTSociete.Rows(0).Item("DOMICILIATION_SOCIETE.DOS_CODE").ToString
                        strDosCb = objDTSociete.Rows(0).Item("DOS_CB").ToString
                        strDocCg = objDTSociete.Rows(0).Item("DOS_CG").ToString
                        strDocCompte = objDTSociete.Rows(0).Item("DOS_COMPTE").ToString
                        strDosCleRIB = objDTSociete.Rows(0).Item("DOS_CLERIB").ToString
                        strDocEmetteur = objDTSociete.Rows(0).Item("DOS_EMETTEUR").ToString
                        strDosIntitulé = objDTSociete.Rows(0).Item("DOS_INTITULE").ToString

                        strSocAd1 = objDTSociete.Rows(0).Item("SOC_AD1").ToString
                        strSocAd2 = objDTSociete.Rows(0).Item("SOC_AD2").ToString
                        strCocCp = objDTSociete.Rows(0).Item("SOC_CP").ToString
                        strSocVille = objDTSociete.Rows(0).Item("SOC_VILLE").ToString
                        strSocCodePays = objDTSociete.Rows(0).Item("SOC_CODEPAYS").ToString
                    End If
                End If
            End If

            ' Debtor values are stored as given and only trimmed when printed.
            strCodeBenef = cbosCodeBenef
            strRaisonSociale = txtRaisonSociale
            strAdresse1 = txtAdresse1
            strAdresse2 = txtAdresse2
            strCodePays = cboCodePays
            strCompte = cbosCompte
            strBanque = cbosBanque
            strCodeBic = txtCodeBic
            strCodePaysBanque = cboCodePaysBanque
            strIban = Iban
            strMandatRef = sMandatRef
            strMandatType = sMandatType
        Catch ex As Exception
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub XR_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        intParcourir = 0
        ' These two settings make the detail band print once when the report has no data source,
        ' so the mandate prints from the fields alone.
        Detail.RepeatCountOnEmptyDataSource = 1
        Detail.PrintOnEmptyDataSource = True
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        'Creditor

        If Trim(gstrSocieteSelectionne) <> "" Then lblCreancier.Text = "Zahlungsempfängers : " & vbNewLine & gstrSocieteSelectionne

        lblAutorisation.Text = "Ich ermächtige/ Wir ermächtigen (A) " & gstrSocieteSelectionne & ", Zahlungen von meinem/ unserem Konto mittels Lastschrift einzuziehen. Zugleich (B) weise ich mein/ weisen wir unser Kreditinstitut an, die von " & gstrSocieteSelectionne & " auf mein/ unser Konto gezogenen Lastschriften einzulösen. " &
                            vbNewLine & "Hinweis: Dieses Lastschriftmandat dient nur dem Einzug von Lastschriften, die auf Konten von Unternehmern gezogen sind. Ich bin/ Wir sind nicht berechtigt, nach der erfolgten Einlösung eine Erstattung des belasteten Betrages zu verlangen. Ich bin/ Wir sind berechtigt, mein/ unser Kreditinstitut bis zum Fälligkeitstag anzuweisen, Lastschriften nicht einzulösen."

        'Debiteur
        If Trim(strRaisonSociale) <> "" Then lblNomDebiteur.Text = Trim(strRaisonSociale)
        If Trim(strAdresse1) <> "" Then lblAdresse1Debiteur.Text = Trim(strAdresse1)
        If Trim(strAdresse2) <> "" Then lblAdresse2Debiteur.Text = Trim(strAdresse2)
        If Trim(strCodePays) <> "" Then lblAdresse3Debiteur.Text = Trim(strCodePays)
        ' Splits the IBAN into space-separated groups of four characters, covering at most 32
        ' characters. For example, "DE12345678901234567890" (22 characters) gives "DE12 3456 7890
        ' 1234 5678 90" followed by spaces from the empty trailing groups.
        If Trim(strIban) <> "" Then lblIBAN.Text = Mid(strIban, 1, 4) & " " & Mid(strIban, 5, 4) & " " & Mid(strIban, 9, 4) & " " & Mid(strIban, 13, 4) & " " & Mid(strIban, 17, 4) & " " & Mid(strIban, 21, 4) & " " & Mid(strIban, 25, 4) & " " & Mid(strIban, 29, 4)
        ' The BIC is printed untrimmed, unlike the other values.
        If Trim(strCodeBic) <> "" Then lblBIC.Text = strCodeBic

        If Trim(gstrSocieteSelectionne) <> "" Then lblNomCreancier.Text = Trim(gstrSocieteSelectionne)
        If Trim(strDocEmetteur) <> "" Then lblIdentifiantCreancier.Text = Trim(strDocEmetteur)
        ' Both address lines are trimmed, joined with one space and trimmed again. If only one
        ' line is set, no stray space is left, and if both are blank the label is left unchanged.
        If Trim(Trim(strSocAd1) & " " & Trim(strSocAd2)) <> "" Then lblAdresse1Creancier.Text = Trim(Trim(strSocAd1) & " " & Trim(strSocAd2))
        ' Postal code and city are combined in the same way as the two address lines.
        If Trim(Trim(strCocCp) & " " & Trim(strSocVille)) <> "" Then lblAdresse2Creancier.Text = Trim(Trim(strCocCp) & " " & Trim(strSocVille))
        If Trim(strSocCodePays) <> "" Then lblAdresse3Creancier.Text = Trim(strSocCodePays)
        If Trim(strMandatRef) <> "" Then lblRUM.Text = "Mandatsreferenz " & vbNewLine & Trim(strMandatRef)
        ' The comparison ignores case, so "récurrent" or "RÉCURRENT" ticks the recurring box. Any
        ' other non-blank type ticks the one-off box, and a blank type clears both boxes.
        If Trim(strMandatType) <> "" AndAlso Trim(strMandatType).ToUpper = "Récurrent".ToUpper Then
            chkPaiementRecurrent.Checked = True
            chkPaimentPonctuel.Checked = False
        ElseIf Trim(strMandatType) <> "" Then
            chkPaiementRecurrent.Checked = False
            chkPaimentPonctuel.Checked = True
        Else
            chkPaiementRecurrent.Checked = False
            chkPaimentPonctuel.Checked = False
        End If

        ' Like the authorisation text, this sentence is rebuilt on every detail pass with the
        ' currently selected company name, even when that name is blank.
        lblTiersDebiteurBlaBla.Text = "Name des Vertragspartners des Zahlungsempfängers: Falls Sie eine Zahlung aufgrund einer Vereinbarung zwischen " & gstrSocieteSelectionne & " und einer anderen Person tätigen (z. B. wenn Sie eine Rechnung dieser anderen Person bezahlen), tragen Sie bitte den Namen dieser anderen Person hier ein." &
                            vbNewLine & "Dieses Feld nicht ausfüllen, falls Sie für sich selbst zahlen."

        ' The DetailReportUltimate band is hidden only when General.gintUltimate is zero. Any
        ' other value shows it.
        If General.gintUltimate = 0 Then
            DetailReportUltimate.Visible = False
        Else
            DetailReportUltimate.Visible = True
        End If

        ' Counts detail passes since the last report-level BeforePrint reset.
        intParcourir += 1
    End Sub

End Class

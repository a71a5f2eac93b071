' Prints an English business-to-business direct-debit mandate form. The main constructor receives
' the creditor identifier and the debtor's details. It looks up the creditor company, its bank
' domiciliation and issuer number in the company database and keeps the first matching row in
' fields. At print time, the report-level BeforePrint prepares the detail band and the print date.
' The detail BeforePrint then copies the cached fields, plus the globally selected company name,
' into the labels, so construction must happen before printing.
Imports TurboDLL

Public Class XR_B2B_Mandat_EN
    ''' <summary>
    ''' Counts detail passes: it is reset to 0 when the report starts printing and incremented at
    ''' the end of each detail BeforePrint.
    ''' </summary>
    Dim intParcourir As Integer = 0
    Dim objDataTable As DataTable = Nothing

    ''' <summary>
    ''' Creditor values copied from the first row of the lookup; they stay empty when no identifier
    ''' is given or nothing matches.
    ''' </summary>
    Dim strSocNom As String = ""
    Dim strDocCode As String = ""
    Dim strDosCb As String = ""
    Dim strDocCg As String = ""
    Dim strDocCompte As String = ""
    Dim strDosCleRIB As String = ""
    Dim strDocEmetteur As String = ""
    Dim strDosIntitulé As String = ""
    Dim strSocAd1 As String = ""
    Dim strSocAd2 As String = ""
    Dim strCocCp As String = ""
    Dim strSocVille As String = ""
    Dim strSocCodePays As String = ""

    ''' <summary>
    ''' Debtor and mandate values copied as passed to the constructor; they are trimmed only when
    ''' printed.
    ''' </summary>
    Dim strCodeBenef As String = ""
    Dim strRaisonSociale As String = ""
    Dim strAdresse1 As String = ""
    Dim strAdresse2 As String = ""
    Dim strCodePays As String = ""
    Dim strCompte As String = ""
    Dim strBanque As String = ""
    Dim strCodeBic As String = ""
    Dim strCodePaysBanque As String = ""
    Dim strIban As String = ""
    Dim strMandatRef As String = ""
    Dim strMandatType As String = ""
    Dim strMandatICS As String = ""

    ''' <summary>
    ''' Sets no creditor or debtor data, so every label guarded by a non-blank test keeps its
    ''' designer text.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Try
            InitializeComponent()
            Me.Text2.Text = TurboDLL.General.gstrNomProduit
        Catch ex As Exception
            ' Rebuilds the error by dropping the last character of the original message and
            ' appending the class name, taken after the last dot of ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    Public Sub New(ByVal MANDAT_ICS As String, ByVal cbosCodeBenef As String, ByVal txtRaisonSociale As String, ByVal txtAdresse1 As String, ByVal txtAdresse2 As String, _
                    ByVal cboCodePays As String, ByVal cbosCompte As String, ByVal cbosBanque As String, ByVal txtCodeBic As String, ByVal cboCodePaysBanque As String, _
                    ByVal Iban As String, Optional ByVal sMandatRef As String = "", Optional ByVal sMandatType As String = "")
        MyBase.New()
        Try
            InitializeComponent()
            Me.Text2.Text = TurboDLL.General.gstrNomProduit

            strMandatICS = MANDAT_ICS
            ' An empty identifier skips the database lookup entirely.
            If strMandatICS <> "" Then
                Dim strSql As String = ""
                Dim objDataTable As DataTable = Nothing

                ' Joins company, domiciliation and issuer number on their codes, with single
                ' quotes doubled in every embedded value. The company-name filter is added only
                ' when a company is currently selected.
                strSql = "SELECT * FROM SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR " & _
                         "WHERE  SOCIETE.SOC_CODE=DOMICILIATION_SOCIETE.SOC_CODE AND  " & _
                         "DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE AND  " & _
                         "NO_EMETTEUR.DOS_EMETTEUR='" & Replace(strMandatICS, "'", "''") & "'" & _
                         If(TurboDLL.General.IsEmpty(TurboDLL.General.gstrSocieteSelectionne, True), "", " AND SOCIETE.SOC_NOM = '" & Replace(TurboDLL.General.gstrSocieteSelectionne, "'", "''") & "'") & ";"

                objDataTable = BaseDeDonnees.RecupererDonneesBase(strSql, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
                If Not IsNothing(objDataTable) Then
                    ' With several matches only the first row is used.
                    If objDataTable.Rows.Count > 0 Then
                        strSocNom = objDataTable.Rows(0)("SOC_NOM").ToString
                        ' Read by its table-qualified name because DOS_CODE exists in both joined
                        ' tables.
                        strDocCode = objDataTable.Rows(0)("DOMICILIATION_SOCIETE.DOS_CODE").ToString
                        strDosCb = objDataTable.Rows(0)("DOS_CB").ToString
                        strDocCg = objDataTable.Rows(0)("DOS_CG").ToString
                        strDocCompte = objDataTable.Rows(0)("DOS_COMPTE").ToString
                        strDosCleRIB = objDataTable.Rows(0)("DOS_CLERIB").ToString
                        strDocEmetteur = objDataTable.Rows(0)("DOS_EMETTEUR").ToString
                        strDosIntitulé = objDataTable.Rows(0)("DOS_INTITULE").ToString
                        strSocAd1 = objDataTable.Rows(0)("SOC_AD1").ToString
                        strSocAd2 = objDataTable.Rows(0)("SOC_AD2").ToString
                        strCocCp = objDataTable.Rows(0)("SOC_CP").ToString
                        strSocVille = objDataTable.Rows(0)("SOC_VILLE").ToString
                        strSocCodePays = objDataTable.Rows(0)("SOC_CODEPAYS").ToString
                    End If
                End If
            End If

            ''''''''''''''' CODE AJOUTE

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

    Private Sub XR_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        ' Restarts the pass counter for each print run.
        intParcourir = 0

        ' afficher toujours le détail
        Detail.RepeatCountOnEmptyDataSource = 1
        ' Without these settings an unbound detail band would print nothing; with them it prints
        ' exactly once.
        Detail.PrintOnEmptyDataSource = True

        ' For example, 14:05 on the 3rd of March 2024 shows as 03/03/2024 14:05.
        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' The creditor caption is replaced only when a company is selected; otherwise the designer
        ' text stays.
        If Trim(TurboDLL.General.gstrSocieteSelectionne) <> "" Then
            lblCreancier.Text = "Creditor : " & vbCrLf & TurboDLL.General.gstrSocieteSelectionne
        End If
        ' Names the selected company and the debtor's bank inside the legal authorisation wording.
        lblAutorisation.Text = "By signing this mandate form, you authorise  " & TurboDLL.General.gstrSocieteSelectionne & " to send instructions to your bank to debit your account and " & strBanque & _
                              "  your bank to debit your account in accordance with the instructions from " & TurboDLL.General.gstrSocieteSelectionne & ". " & vbCrLf & _
                              "This mandate is only intended for business-to-business transactions. You are not entitled to a refund from your bank after your account has been debited, but you are entitled to request your bank not to debit your account up until the day on which the payment is due."
        ' Nos clients :



        If Trim(strRaisonSociale) <> "" Then
            ' Each debtor label is overwritten only with a non-blank value, so blank inputs leave
            ' the designer placeholder visible.
            lblNomDebiteur.Text = Trim(strRaisonSociale)
        End If
        If Trim(strAdresse1) <> "" Then
            lblAdresse1Debiteur.Text = Trim(strAdresse1)
        End If

        If Trim(strAdresse2) <> "" Then
            lblAdresse2Debiteur.Text = Trim(strAdresse2)
        End If


        If Trim(strCodePays) <> "" Then
            lblAdresse3Debiteur.Text = Trim(strCodePays)
        End If


        If Trim(strIban) <> "" Then
            ' Splits the IBAN into eight four-character groups using 1-based Mid. A 27-character
            ' IBAN gives seven groups and an empty eighth, so a trailing space remains, and
            ' characters past position 32 are dropped.
            lblIBAN.Text = Mid(strIban, 1, 4) & " " & Mid(strIban, 5, 4) & " " & Mid(strIban, 9, 4) & " " & Mid(strIban, 13, 4) & " " & Mid(strIban, 17, 4) & " " & Mid(strIban, 21, 4) & " " & Mid(strIban, 25, 4) & " " & Mid(strIban, 29, 4)
        End If

        If Trim(strCodeBic) <> "" Then
            lblBIC.Text = strCodeBic
        End If

        ' creancier (toi)
        If Trim(TurboDLL.General.gstrSocieteSelectionne) <> "" Then
            lblNomCreancier.Text = Trim(TurboDLL.General.gstrSocieteSelectionne)
        End If

        If Trim(strDocEmetteur) <> "" Then
            ' The issuer number found by the lookup is printed as the creditor identifier.
            lblIdentifiantCreancier.Text = Trim(strDocEmetteur)
        End If



        If Trim(Trim(strSocAd1) & " " & Trim(strSocAd2)) <> "" Then
            ' The outer Trim removes the joining space when one part is empty: AD1 empty and AD2
            ' "Bât B" gives "Bât B", and both empty leaves the label unchanged.
            lblAdresse1Creancier.Text = Trim(Trim(strSocAd1) & " " & Trim(strSocAd2))
        End If
        If Trim(Trim(strCocCp) & " " & Trim(strSocVille)) <> "" Then
            lblAdresse2Creancier.Text = Trim(Trim(strCocCp) & " " & Trim(strSocVille))
        End If


        If Trim(strSocCodePays) <> "" Then
            lblAdresse3Creancier.Text = Trim(strSocCodePays)
        End If


        ' The mandate reference is shown only when supplied, on its own line under the caption.
        If Trim(strMandatRef) <> "" Then lblRUM.Text = "Mandate reference : " & vbCrLf & Trim(strMandatRef)


        If Trim(strMandatType) <> "" Then
            ' Compares upper-cased against "Récurrent", so letter case does not matter. Any other
            ' non-blank type checks one-off, and a blank type clears both boxes.
            If Trim(strMandatType).ToUpper = "Récurrent".ToUpper Then
                chkPaiementRecurrent.Checked = True
                chkPaimentPonctuel.Checked = False
            Else
                chkPaiementRecurrent.Checked = False
                chkPaimentPonctuel.Checked = True
            End If
        Else
            chkPaiementRecurrent.Checked = False
            chkPaimentPonctuel.Checked = False
        End If

        lblTiersDebiteurBlaBla.Text = "Name of the Debtor Reference Party: If you are making a payment in respect of an arrangement between " & TurboDLL.General.gstrSocieteSelectionne & " and another person (e.g. where you are paying the other person's bill) please write the other person's name here." & vbCrLf & "If you are paying on your own behalf, leave blank."

        'Ultimate
        If General.gintUltimate = 0 Then
            Me.DetailReportUltimate.Visible = False
        Else
            Me.DetailReportUltimate.Visible = True
        End If

        intParcourir += 1

    End Sub

End Class

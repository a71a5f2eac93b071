' Prints a Spanish direct-debit mandate form ("Orden de Domiciliación") with creditor and debtor
' blocks. The parameterised constructor must run first: it copies the debtor details passed by the
' caller into fields. When a creditor identifier is given, it also loads the creditor's company
' and bank-domiciliation row from the company database. At print time, the report-level handler
' resets state and forces the detail band to print once even without a data source. The detail
' handler then writes the stored fields and the global selected company name into the labels and
' the mandate-type checkboxes.
Imports TurboDLL
Imports TurboDLL.AccesModules

Public Class XR_SDD_Mandat_ES
#Region "Declaration"
    ''' <summary>
    ''' Set to 0 by XR_BeforePrint and raised by 1 each time the detail band prints.
    ''' </summary>
    Private intParcourir As Integer = 0
    Dim objDataTable As DataTable = Nothing
    ''' <summary>
    ''' Creditor fields, filled from the first row of the emitter lookup in the constructor; they
    ''' stay "" when no identifier is passed or no row matches.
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
    ''' Debtor and mandate fields, copied as given from the constructor arguments.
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
#End Region

#Region "New"

    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        Try
            InitializeComponent()
            Text2.Text = gstrNomProduit
            'Add any initialization after the InitializeComponent() call.
        Catch ex As Exception
            ' Drops the last character of the original message and appends the text after the last
            ' dot of Me.ToString. For example, "Erreur." and a name ending ".XR_SDD_Mandat_ES"
            ' give "Erreur dans la création de XR_SDD_Mandat_ES". An empty message makes
            ' Remove(-1) throw ArgumentOutOfRangeException instead.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    ''' <summary>
    ''' sMandatRef and sMandatType are optional; left as "", they leave the RUM label untouched and
    ''' both checkboxes unticked at print time.
    ''' </summary>
    Public Sub New(ByVal MANDAT_ICS As String, ByVal cbosCodeBenef As String, ByVal txtRaisonSociale As String, ByVal txtAdresse1 As String, ByVal txtAdresse2 As String, ByVal cboCodePays As String, ByVal cbosCompte As String, ByVal cbosBanque As String, ByVal txtCodeBic As String, ByVal cboCodePaysBanque As String, ByVal Iban As String, Optional ByVal sMandatRef As String = "", Optional ByVal sMandatType As String = "")
        MyBase.New()

        'This call is required by the Windows Form Designer.
        Try
            InitializeComponent()
            Text2.Text = gstrNomProduit
            'Add any initialization after the InitializeComponent() call.
            strMandatICS = MANDAT_ICS
            ' The database lookup runs only for a non-empty creditor identifier; otherwise every
            ' creditor field keeps its "" default.
            If strMandatICS <> "" Then
                Dim strSQLDocument = ""
                Dim objDataTableDocument As DataTable = Nothing
                ' Joins SOCIETE to DOMICILIATION_SOCIETE on SOC_CODE and then to NO_EMETTEUR on
                ' DOS_CODE, filtering on the emitter value with single quotes doubled. When a
                ' company is selected globally, it also restricts the result to that SOC_NOM.
                strSQLDocument = "SELECT * FROM SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR WHERE " & _
                      " SOCIETE.SOC_CODE=DOMICILIATION_SOCIETE.SOC_CODE AND " & _
                      " DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE AND " & _
                      " NO_EMETTEUR.DOS_EMETTEUR='" & Replace(strMandatICS, "'", "''") & "'" & _
                      If(TurboDLL.General.IsEmpty(gstrSocieteSelectionne, True), "", " AND SOCIETE.SOC_NOM = '" & Replace(gstrSocieteSelectionne, "'", "''") & "'") & ";"
                objDataTableDocument = BaseDeDonnees.RecupererDonneesBase(strSQLDocument, ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
                ' Only the first row is used; a null table or zero rows leaves the creditor fields
                ' empty without raising an error.
                If Not IsNothing(objDataTableDocument) AndAlso objDataTableDocument.Rows.Count > 0 Then
                    strSocNom = objDataTableDocument.Rows(0)("SOC_NOM").ToString
                    ' The column is read by its table-qualified name because the SELECT * join
                    ' returns DOS_CODE from both DOMICILIATION_SOCIETE and NO_EMETTEUR.
                    strDocCode = objDataTableDocument.Rows(0)("DOMICILIATION_SOCIETE.DOS_CODE").ToString
                    strDosCb = objDataTableDocument.Rows(0)("DOS_CB").ToString
                    strDocCg = objDataTableDocument.Rows(0)("DOS_CG").ToString
                    strDocCompte = objDataTableDocument.Rows(0)("DOS_COMPTE").ToString
                    strDosCleRIB = objDataTableDocument.Rows(0)("DOS_CLERIB").ToString
                    strDocEmetteur = objDataTableDocument.Rows(0)("DOS_EMETTEUR").ToString
                    strDosIntitulé = objDataTableDocument.Rows(0)("DOS_INTITULE").ToString
                    strSocAd1 = objDataTableDocument.Rows(0)("SOC_AD1").ToString
                    strSocAd2 = objDataTableDocument.Rows(0)("SOC_AD2").ToString
                    strCocCp = objDataTableDocument.Rows(0)("SOC_CP").ToString
                    strSocVille = objDataTableDocument.Rows(0)("SOC_VILLE").ToString
                    strSocCodePays = objDataTableDocument.Rows(0)("SOC_CODEPAYS").ToString
                End If
            End If
            ' These assignments run whether or not the creditor lookup found anything.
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
#End Region
#Region "Impression"
    Private Sub XR_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        intParcourir = 0
        ' With no data source bound, these two settings still print the detail band exactly once,
        ' so Detail_BeforePrint runs and fills the labels.
        Me.Detail.RepeatCountOnEmptyDataSource = 1
        Me.Detail.PrintOnEmptyDataSource = True

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' The creditor header and the authorisation text use the global selected company, not the
        ' SOC_NOM read from the database. With no company selected, the header keeps its designer
        ' text and the authorisation sentences contain an empty name.
        If Trim(gstrSocieteSelectionne) <> "" Then
            lblCreancier.Text = "ACREEDOR : " & Chr(13) & Chr(10) & gstrSocieteSelectionne
        End If

        lblAutorisation.Text = "Mediante la firma de este formulario de Orden de Domiciliación, Usted autoriza a (A) " & gstrSocieteSelectionne & _
        " a enviar órdenes a su entidad financiera para adeudar su cuenta y (B) a su entidad financiera para adeudar los importes correspondientes en su cuenta de acuerdo con las órdenes de " & gstrSocieteSelectionne & ". " & _
        Chr(13) & Chr(10) & "Como parte de sus derechos, tiene derecho a ser reembolsado por su entidad financiera de acuerdo con los términos y condiciones del contrato suscrito con su entidad finaciera. Dicho reembolso deberá reclamarse en un plazo de 8 semanas a partir de la fecha de en que se realizó el adeudo en su cuenta."

        'bloc debtor
        '------CLIENT
        If Trim(strRaisonSociale) <> "" Then
            ' Each debtor label is overwritten only when its value is non-blank after trimming;
            ' otherwise it keeps whatever text the designer gave it.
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
            ' Splits the IBAN into eight groups of four characters. Mid returns "" past the end,
            ' so a 24-character IBAN prints six groups followed by two trailing spaces, and
            ' characters beyond the 32nd are dropped.
            lblIBAN.Text = Mid(strIban, 1, 4) & " " & Mid(strIban, 5, 4) & " " & Mid(strIban, 9, 4) & " " & Mid(strIban, 13, 4) & " " & Mid(strIban, 17, 4) & " " & Mid(strIban, 21, 4) & " " & Mid(strIban, 25, 4) & " " & Mid(strIban, 29, 4)
        End If

        If Trim(strCodeBic) <> "" Then
            ' Unlike the other labels, the BIC is written untrimmed.
            lblBIC.Text = strCodeBic
        End If
        If Trim(gstrSocieteSelectionne) <> "" Then
            lblNomCreancier.Text = Trim(gstrSocieteSelectionne)
        End If
        If Trim(strDocEmetteur) <> "" Then
            lblIdentifiantCreancier.Text = Trim(strDocEmetteur)
        End If
        ' Street lines are joined with a space before testing, so one empty part still prints the
        ' other. Both empty trims to "", which leaves the label unchanged.
        If Trim(Trim(strSocAd1) & " " & Trim(strSocAd2)) <> "" Then
            lblAdresse1Creancier.Text = Trim(Trim(strSocAd1) & " " & Trim(strSocAd2))
        End If
        If Trim(Trim(strCocCp) & " " & Trim(strSocVille)) <> "" Then
            lblAdresse2Creancier.Text = Trim(Trim(strCocCp) & " " & Trim(strSocVille))
        End If
        If Trim(strSocCodePays) <> "" Then
            lblAdresse3Creancier.Text = Trim(strSocCodePays)
        End If

        If Trim(strMandatRef) <> "" Then
            lblRUM.Text = "Referencia de la orden de domiciliación – A completar por el acreedor : " & Chr(13) & Chr(10) & Trim(strMandatRef)
        End If

        ' The match is case-insensitive against "RÉCURRENT". Any other non-blank type ticks the
        ' one-off box, and a blank type clears both boxes.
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

        lblTiersDebiteurBlaBla.Text = "Nombre de la parte de referencia del deudor: Si realiza un pago como consecuencia de un acuerdo entre " & gstrSocieteSelectionne & " y otra persona  (por ejemplo, el pago de la factura de otra persona) indique el nombre de dicha persona en este espacio." & Chr(13) & Chr(10) & "Si realiza el pago en su propio nombre e interés, deje este espacio en blanco."

        ' The Ultimate sub-report is shown only when the global gintUltimate is non-zero.
        If gintUltimate = 0 Then
            DetailReportUltimate.Visible = False
        Else
            DetailReportUltimate.Visible = True
        End If
        intParcourir = intParcourir + 1

    End Sub
#End Region

End Class

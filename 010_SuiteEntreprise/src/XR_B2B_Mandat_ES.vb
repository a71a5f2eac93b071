' Prints a Spanish-language business-to-business direct debit mandate form for one debtor. The
' parameterised constructor looks up the creditor's company and bank domiciliation by its issuer
' identifier and keeps the debtor data it is given, all in private string fields. The two
' BeforePrint handlers then copy those fields, and the globally selected company name, into the
' report's labels and checkboxes. The constructor must have run before printing, because the
' handlers only read fields it fills. Labels whose value is blank keep whatever text they already
' had.
Imports TurboDLL

Public Class XR_B2B_Mandat_ES
    ''' <summary>
    ''' Set to zero at the start of each print run and incremented once per detail pass; the shown
    ''' code never reads it.
    ''' </summary>
    Dim intParcourir As Int32 = 0
    Dim objDataTable As DataTable = Nothing

    ''' <summary>
    ''' Creditor fields stay empty unless the constructor gets a non-empty issuer identifier and the
    ''' query returns at least one row.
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
    ''' Debtor fields are copied unchanged from the constructor arguments and are only trimmed when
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
    ''' Sets only the product name; every data field stays empty, so only the texts built from the
    ''' global company name change when printing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        'REM On Appelle la méthode Designer requise
        Try

            'REM Cet appel est requis.
            InitializeComponent()
            'REM Ajoutez le code d'initialisation après l'appel à InitializeComponent
            Text2.Text = gstrNomProduit
        Catch e As System.Exception
            ' Only the message text is carried over: its last character is dropped and the class
            ' name is added, taken from ToString after its last dot.
            Throw New System.Exception(e.Message.Remove(e.Message.Length - 1) & " dans la création de " & ToString.Substring(ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    ''' <summary>
    ''' Each argument is stored as is; both mandate arguments default to empty, which prints no
    ''' reference and leaves both payment-type boxes unticked.
    ''' </summary>
    Public Sub New(ByVal MANDAT_ICS As String, ByVal cbosCodeBenef As String, ByVal txtRaisonSociale As String, ByVal txtAdresse1 As String, ByVal txtAdresse2 As String, ByVal cboCodePays As String, ByVal cbosCompte As String, ByVal cbosBanque As String, _
                   ByVal txtCodeBic As String, ByVal cboCodePaysBanque As String, ByVal Iban As String, Optional ByVal sMandatRef As String = "", Optional ByVal sMandatType As String = "")
        MyBase.New()
        'REM On Appelle la méthode Designer requise
        Try
            InitializeComponent()
            'REM Ajoutez le code d'initialisation après l'appel à InitializeComponent
            Text2.Text = gstrNomProduit

            strMandatICS = MANDAT_ICS
            'REM Initialisation de la partie Créancier
            If strMandatICS <> "" Then
                Dim strRequete As String = ""
                Dim objDtChiffres As DataTable = Nothing
                ' Joins company, domiciliation and issuer number, filtered by the issuer
                ' identifier with single quotes doubled for the SQL literal, so O'X becomes O''X.
                ' The company-name condition is added only when IsEmpty reports the selected
                ' company as not empty.
                strRequete = "SELECT * FROM SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR WHERE " & _
                                    " SOCIETE.SOC_CODE=DOMICILIATION_SOCIETE.SOC_CODE AND " & _
                                    " DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE AND " & _
                                    " NO_EMETTEUR.DOS_EMETTEUR='" & Replace(strMandatICS, "'", "''") & "'" & _
                                    If(IsEmpty(gstrSocieteSelectionne, True), "", " AND SOCIETE.SOC_NOM = '" & Replace(gstrSocieteSelectionne, "'", "''") & "'") & ";"
                ' The result may be Nothing or have no rows; both cases leave the creditor fields
                ' empty.
                objDtChiffres = BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
                If Not IsNothing(objDtChiffres) Then
                    If objDtChiffres.Rows.Count > 0 Then
                        ' Only the first row is read, so if several companies share the identifier
                        ' and no company filter applies, the first one returned wins.
                        strSocNom = objDtChiffres.Rows(0)("SOC_NOM").ToString()
                        ' DOS_CODE is read under its table-qualified name because it exists in two
                        ' of the joined tables.
                        strDocCode = objDtChiffres.Rows(0)("DOMICILIATION_SOCIETE.DOS_CODE").ToString()
                        strDosCb = objDtChiffres.Rows(0)("DOS_CB").ToString()
                        strDocCg = objDtChiffres.Rows(0)("DOS_CG").ToString()
                        strDocCompte = objDtChiffres.Rows(0)("DOS_COMPTE").ToString()
                        strDosCleRIB = objDtChiffres.Rows(0)("DOS_CLERIB").ToString()
                        strDocEmetteur = objDtChiffres.Rows(0)("DOS_EMETTEUR").ToString()
                        strDosIntitulé = objDtChiffres.Rows(0)("DOS_INTITULE").ToString()
                        strSocAd1 = objDtChiffres.Rows(0)("SOC_AD1").ToString()
                        strSocAd2 = objDtChiffres.Rows(0)("SOC_AD2").ToString()
                        strCocCp = objDtChiffres.Rows(0)("SOC_CP").ToString()
                        strSocVille = objDtChiffres.Rows(0)("SOC_VILLE").ToString()
                        strSocCodePays = objDtChiffres.Rows(0)("SOC_CODEPAYS").ToString()

                    End If
                End If
            End If

            'REM Initialisation de la partie Débiteur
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

        Catch e As System.Exception
            Throw New System.Exception(e.Message.Remove(e.Message.Length - 1) & " dans la création de " & ToString.Substring(ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    ''' <summary>
    ''' The report has no bound rows, so the detail band is forced to print exactly once on an empty
    ''' data source. The print timestamp uses day/month/year with 24-hour time.
    ''' </summary>
    Private Sub XR_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        intParcourir = 0
        Detail.RepeatCountOnEmptyDataSource = 1
        Detail.PrintOnEmptyDataSource = True

        lblDate.Text = CStr(Format(Now, "dd/MM/yyyy HH:mm"))
    End Sub

    ''' <summary>
    ''' Runs once per detail pass and fills every creditor, debtor and mandate label from the fields
    ''' and from gstrSocieteSelectionne.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        'REM Permet d'avoir le nom de la société dans la cellule Créancier sur plusieurs lignes
        If Trim(gstrSocieteSelectionne) <> "" Then
            ' The creditor cell and both legal texts use the global company name, not strSocNom
            ' from the query.
            lblCreancier.Text = "ACREEDOR : " & vbCrLf & gstrSocieteSelectionne
        End If
        lblAutorisation.Text = "Mediante la firma de este formulario de Orden de Domiciliación, Usted autoriza a (A) " & gstrSocieteSelectionne & " a enviar órdenes a su entidad financiera para adeudar su cuenta y (B) a su entidad financiera para adeudar los importes correspondientes en su cuenta de acuerdo con las órdenes de " & gstrSocieteSelectionne & ". " & vbCrLf & "Este mandato sólo se diseñó para las transacciones de negocio a negocio. Usted no tiene derecho a un reembolso de su banco después de que su cuenta haya sido cargada, pero usted tiene derecho a solicitar a su banco que no debitar de su cuenta hasta el día en que vence el pago."

        If Trim(strRaisonSociale) <> "" Then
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
            ' Groups the IBAN in blocks of four over its first 32 characters. For a 24-character
            ' IBAN, the six full groups print, and the two later Mid calls return empty strings,
            ' leaving two trailing spaces.
            lblIBAN.Text = CStr(Mid(strIban, 1, 4)) & " " & CStr(Mid(strIban, 5, 4)) & " " & CStr(Mid(strIban, 9, 4)) & " " & CStr(Mid(strIban, 13, 4)) & " " & CStr(Mid(strIban, 17, 4)) & " " & CStr(Mid(strIban, 21, 4)) & " " & CStr(Mid(strIban, 25, 4)) & " " & CStr(Mid(strIban, 29, 4))
        End If

        If Trim(strCodeBic) <> "" Then
            lblBIC.Text = strCodeBic
        End If

        If Trim(gstrSocieteSelectionne) <> "" Then
            lblNomCreancier.Text = Trim(gstrSocieteSelectionne)
        End If
        If Trim(strDocEmetteur) <> "" Then
            lblIdentifiantCreancier.Text = Trim(strDocEmetteur)
        End If
        ' Joins the two address lines with a space; the outer Trim drops that space when one part
        ' is empty, so "1 Calle" and "" give "1 Calle".
        If Trim(Trim(strSocAd1) & " " & Trim(strSocAd2)) <> "" Then
            lblAdresse1Creancier.Text = Trim(Trim(strSocAd1) & " " & Trim(strSocAd2))
        End If
        ' Postal code and city follow the same joining rule as the address lines.
        If Trim(Trim(strCocCp) & " " & Trim(strSocVille)) <> "" Then
            lblAdresse2Creancier.Text = Trim(Trim(strCocCp) & " " & Trim(strSocVille))
        End If
        If Trim(strSocCodePays) <> "" Then
            lblAdresse3Creancier.Text = Trim(strSocCodePays)
        End If
        If Trim(strMandatRef) <> "" Then
            lblRUM.Text = "Referencia de la orden de domiciliación – A completar por el acreedor : " & vbCrLf & Trim(strMandatRef)
        End If
        If Trim(strMandatType) <> "" Then
            ' The comparison is case-insensitive through ToUpper, so "RÉCURRENT" also ticks the
            ' recurring box. Any other non-empty value ticks the one-off box, and an empty value
            ' ticks neither.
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

        lblTiersDebiteurBlaBla.Text = "Nombre de la parte de referencia del deudor: Si realiza un pago como consecuencia de un acuerdo entre " & gstrSocieteSelectionne & " y otra persona " & Chr(32) & "(por ejemplo, el pago de la factura de otra persona) indique el nombre de dicha persona en este espacio." & vbCrLf & "Si realiza el pago en su propio nombre e interés, deje este espacio en blanco."
        ' A zero flag hides the ultimate-debtor sub-report; any other value shows it.
        If General.gintUltimate = 0 Then
            DetailReportUltimate.Visible = False
        Else
            DetailReportUltimate.Visible = True
        End If

        intParcourir += 1

    End Sub

End Class

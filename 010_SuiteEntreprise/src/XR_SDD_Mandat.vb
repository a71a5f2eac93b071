' Builds a printable SEPA direct debit mandate form on a DevExpress report. The constructor with
' parameters gathers all the data once. Company details are read by creditor identifier (ICS) from
' the SOCIETE, DOMICILIATION_SOCIETE and NO_EMETTEUR tables, and debtor details, mandate reference
' and mandate type come from the caller; each group is stored only for the edition types that
' include it. At print time XR_BeforePrint stamps the date and forces a single detail pass without
' a data source. Detail_BeforePrint then copies the private fields into the labels, the logo, the
' authorisation text and the payment-type checkboxes.
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports TurboDLL

Public Class XR_SDD_Mandat

    ''' <summary>
    ''' Counts detail band passes: reset to zero in XR_BeforePrint and raised by one at the end of
    ''' each Detail_BeforePrint.
    ''' </summary>
    Private intParcourir As Integer = 0
    Dim objDataTable As DataTable = Nothing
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
    ''' <summary>
    ''' Base64 logo and authorisation text template, taken from the LOGO and TEXTE columns of the
    ''' company row. Both stay empty when no row is found, and Detail_BeforePrint then keeps the
    ''' creditor caption and uses the built-in wording.
    ''' </summary>
    Private _strTexteBD As String = ""
    Private _strImageBD As String = ""
    ''' <summary>
    ''' Edition type kept for print time, where it decides whether the creditor name and the
    ''' payment-type checkboxes are filled.
    ''' </summary>
    Private typeMandat As TurboDLL.General.typeEditionMandat

#Region "Constructeurs"
    ''' <summary>
    ''' No company or debtor data is loaded here, so every field stays empty and the labels keep
    ''' their designer text except those driven by globals.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            Text2.Text = gstrNomProduit

            Call GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Rethrows with the message's last character dropped and " dans la création de " plus
            ' the text after the last dot of Me.ToString appended. The original exception is not
            ' attached, and an empty message makes Remove itself throw.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    ''' <summary>
    ''' Every parameter except MANDAT_ICS ends up on the debtor side of the form. typeEdition
    ''' selects what is stored: Tous stores everything, Societe stores the company row and the
    ''' mandate type, and Creancier stores the caller's debtor fields and the mandate reference.
    ''' </summary>
    Public Sub New(ByVal MANDAT_ICS As String, _
                    ByVal cbosCodeBenef As String, _
                    ByVal txtRaisonSociale As String, _
                    ByVal txtAdresse1 As String, _
                    ByVal txtAdresse2 As String, _
                    ByVal cboCodePays As String, _
                    ByVal cbosCompte As String, _
                    ByVal cbosBanque As String, _
                    ByVal txtCodeBic As String, _
                    ByVal cboCodePaysBanque As String, _
                    ByVal Iban As String, _
                    Optional ByVal sMandatRef As String = "", _
                    Optional ByVal sMandatType As String = "", _
                    Optional ByVal typeEdition As TurboDLL.General.typeEditionMandat = Nothing)

        Try
            InitializeComponent()
            Text2.Text = gstrNomProduit

            typeMandat = TurboDLL.General.typeEditionMandat.Tous
            ' The group tests below read the typeEdition parameter, while the print-time logic
            ' reads typeMandat.
            If Not IsNothing(typeEdition) Then typeMandat = typeEdition

            strMandatICS = MANDAT_ICS
            ' Remplissage des données société
            If typeEdition = TurboDLL.General.typeEditionMandat.Tous _
            OrElse typeEdition = TurboDLL.General.typeEditionMandat.Societe Then
                ' Si aucun ICS n'est renseigné, on prend celui du premier MANDAT ICS non filtré par le créancier
                ' sélectionné dans la page de recherche du module mandats
                If strMandatICS = String.Empty Then
                    ' Any failure of the ICS lookup is swallowed. The ICS then stays empty, no
                    ' company query runs and all company fields keep their empty defaults.
                    Try
                        Dim lstIcs As List(Of String) = TurboDLL.Societes.GetIcsFromSociete(General.gintSocieteSelectionne, "SDD")
                        If Not IsNothing(lstIcs) AndAlso lstIcs.Count > 0 Then
                            ' Only the first ICS returned for the selected company and the "SDD"
                            ' scheme is used.
                            strMandatICS = lstIcs.Item(0)
                        End If
                    Catch
                    End Try
                End If
                If strMandatICS <> "" Then
                    Dim strSql As String = ""
                    Dim objDataSet As DataTable = Nothing
                    ' Single quotes in the ICS and the company name are doubled before being
                    ' inlined into the SQL. The SOC_NOM filter is added only when a company is
                    ' selected globally; without one, the first company carrying this ICS is used.
                    strSql = "SELECT * " & _
                                "FROM SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR " & _
                                "WHERE  SOCIETE.SOC_CODE=DOMICILIATION_SOCIETE.SOC_CODE " & _
                                    "AND  DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE " & _
                                    "AND  NO_EMETTEUR.DOS_EMETTEUR='" & Replace(strMandatICS, "'", "''") & "'" & _
                                    If(IsEmpty(gstrSocieteSelectionne, True), "", " AND SOCIETE.SOC_NOM = '" & Replace(gstrSocieteSelectionne, "'", "''") & "'") & _
                                 ";"
                    objDataSet = RecupererDonneesBase(strSql, ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
                    If Not IsNothing(objDataSet) Then
                        If objDataSet.Rows.Count > 0 Then
                            ' Only the first matching row is read; with no row, every company
                            ' field keeps its empty default.
                            strSocNom = objDataSet.Rows.Item(0).Item("SOC_NOM").ToString
                            ' DOS_CODE exists in both DOMICILIATION_SOCIETE and NO_EMETTEUR, so
                            ' the column is read by its table-qualified name.
                            strDocCode = objDataSet.Rows.Item(0).Item("DOMICILIATION_SOCIETE.DOS_CODE").ToString
                            strDosCb = objDataSet.Rows.Item(0).Item("DOS_CB").ToString
                            strDocCg = objDataSet.Rows.Item(0).Item("DOS_CG").ToString
                            strDocCompte = objDataSet.Rows.Item(0).Item("DOS_COMPTE").ToString
                            strDosCleRIB = objDataSet.Rows.Item(0).Item("DOS_CLERIB").ToString
                            strDocEmetteur = objDataSet.Rows.Item(0).Item("DOS_EMETTEUR").ToString
                            strDosIntitulé = objDataSet.Rows.Item(0).Item("DOS_INTITULE").ToString
                            strSocAd1 = objDataSet.Rows.Item(0).Item("SOC_AD1").ToString
                            strSocAd2 = objDataSet.Rows.Item(0).Item("SOC_AD2").ToString
                            strCocCp = objDataSet.Rows.Item(0).Item("SOC_CP").ToString
                            strSocVille = objDataSet.Rows.Item(0).Item("SOC_VILLE").ToString
                            strSocCodePays = objDataSet.Rows.Item(0).Item("SOC_CODEPAYS").ToString
                            Me._strImageBD = objDataSet.Rows.Item(0).Item("LOGO").ToString
                            Me._strTexteBD = objDataSet.Rows.Item(0).Item("TEXTE").ToString
                        End If
                    End If
                End If
            End If
            ' Remplissage des données créancier
            If typeEdition = TurboDLL.General.typeEditionMandat.Tous _
            OrElse typeEdition = TurboDLL.General.typeEditionMandat.Creancier Then
                ' These values feed the debtor labels at print time (name, addresses, country,
                ' IBAN, BIC) and the RUM label.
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
            End If
            ' Remplissage des données mandat
            If typeEdition = TurboDLL.General.typeEditionMandat.Tous _
            OrElse typeEdition = TurboDLL.General.typeEditionMandat.Societe Then
                ' The mandate type drives the recurring/one-off checkboxes, which
                ' Detail_BeforePrint only touches for Tous and Societe editions.
                strMandatType = sMandatType
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub
#End Region

    Private Sub XR_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        intParcourir = 0

        ' The report has no data source. These two settings make the detail band render exactly
        ' once, so Detail_BeforePrint fills a single form.
        Detail.RepeatCountOnEmptyDataSource = 1
        Detail.PrintOnEmptyDataSource = True

        ' Day/month/year with 24-hour time, taken when printing starts.
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        Dim strSocieteCreance As String = gstrSocieteSelectionne
        ' For Creancier and Mandat editions the creditor name is blanked. The creditor labels then
        ' keep their designer text, and the authorisation wording shows "__________" in its place.
        If typeMandat = TurboDLL.General.typeEditionMandat.Creancier OrElse typeMandat = TurboDLL.General.typeEditionMandat.Mandat Then strSocieteCreance = String.Empty
        If Trim(strSocieteCreance) <> "" Then
            lblCreancier.Text = Traduire("Créancier :") & " " & vbCrLf & strSocieteCreance
        End If

        ' Logo
        If Me._strImageBD <> "" Then
            ' LOGO holds the image as Base64; an invalid string makes FromBase64String throw out
            ' of this handler.
            Dim b As Byte() = System.Convert.FromBase64String(Me._strImageBD)
            Dim img As Image = Nothing
            Using mstream As System.IO.MemoryStream = New System.IO.MemoryStream(b, 0, b.Length)
                mstream.Write(b, 0, b.Length)
                mstream.Position = 0
                img = Image.FromStream(mstream, True)
                ' The image is copied into a new Bitmap because GDI+ images loaded from a stream
                ' need that stream open; the copy stays usable after the stream and the source
                ' image are disposed.
                Me.XrPictureBox1.Image = New Bitmap(img)
                img.Dispose()
            End Using

            ' A logo replaces the creditor caption label.
            Me.lblCreancier.Visible = False
            Me.XrPictureBox1.Visible = True
            Me.XrPictureBox1.BringToFront()
        End If

        ' Texte
        If Me._strTexteBD <> "" Then
            ' Only the text before the first "|" is used, and the placeholders are then replaced
            ' literally. Each token ends with ">", so <ADRESSE 1> never matches inside <ADRESSE 1
            ' DESTINATAIRE> and the order of replacements is harmless.
            Me.lblAutorisation.Text = Me._strTexteBD.Split("|"c)(0)

            ' CStr of a midnight date gives the date alone, in the current culture's short date
            ' format.
            Me.lblAutorisation.Text = Replace(Me.lblAutorisation.Text, "<DATE DU JOUR>", CStr(System.DateTime.Today))
            Me.lblAutorisation.Text = Replace(Me.lblAutorisation.Text, "<SOCIETE EMETTRICE>", If(strSocieteCreance = String.Empty, "__________", strSocieteCreance))
            Me.lblAutorisation.Text = Replace(Me.lblAutorisation.Text, "<BANQUE DESTINATAIRE>", If(strBanque = String.Empty, "__________", strBanque))
            Me.lblAutorisation.Text = Replace(Me.lblAutorisation.Text, "<ADRESSE 1>", Me.strSocAd1)
            Me.lblAutorisation.Text = Replace(Me.lblAutorisation.Text, "<ADRESSE 2>", Me.strSocAd2)
            Me.lblAutorisation.Text = Replace(Me.lblAutorisation.Text, "<CP VILLE>", Me.strCocCp & " " & Me.strSocVille)
            Me.lblAutorisation.Text = Replace(Me.lblAutorisation.Text, "<DESTINATAIRE>", Me.strRaisonSociale)
            Me.lblAutorisation.Text = Replace(Me.lblAutorisation.Text, "<ADRESSE 1 DESTINATAIRE>", Me.strAdresse1)
            Me.lblAutorisation.Text = Replace(Me.lblAutorisation.Text, "<ADRESSE 2 DESTINATAIRE>", Me.strAdresse2)
            Me.lblAutorisation.Text = Replace(Me.lblAutorisation.Text, "<ICS>", Me.strMandatICS)
            Me.lblAutorisation.Text = Replace(Me.lblAutorisation.Text, "<REFERENCE MANDAT>", Me.strMandatRef)
            Me.lblAutorisation.Text = Replace(Me.lblAutorisation.Text, "<IBAN DEBITEUR>", Me.strIban)
        Else
            ' Built-in wording used when the company has no TEXTE. Empty creditor and bank names
            ' become "__________", and each sentence goes through Traduire on its own.
            Me.lblAutorisation.Text = Traduire("En signant ce formulaire de mandat, vous autorisez") & " " & If(strSocieteCreance = String.Empty, "__________", strSocieteCreance) & " " & _
                                      Traduire("à envoyer des instructions à votre banque pour débiter votre compte, et") & " " & _
                                      If(strBanque = String.Empty, "__________", strBanque) & "  " & _
                                      Traduire("votre banque à débiter votre compte conformément aux instructions de") & " " & If(strSocieteCreance = String.Empty, "__________", strSocieteCreance) & ". " & vbCrLf & _
                                      Traduire("Vous bénéficiez du droit d’être remboursé par votre banque selon les conditions décrites dans la convention que vous avez passée avec elle. Une demande de remboursement doit être présentée") & " " & _
                                      Traduire("dans les 8 semaines suivant la date de débit de votre compte pour un prélèvement autorisé.")
        End If

        ' Each debtor and creditor label below is overwritten only when its value is non-blank;
        ' otherwise it keeps its designer text.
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
            ' Splits the IBAN into groups of four. Mid returns an empty string past the end, so a
            ' 27-character IBAN gives six groups of four, one of three and a trailing space, and
            ' any characters beyond the 32nd are not shown.
            lblIBAN.Text = Mid(strIban, 1, 4) & " " & Mid(strIban, 5, 4) & " " & Mid(strIban, 9, 4) & " " & Mid(strIban, 13, 4) & " " & Mid(strIban, 17, 4) & " " & Mid(strIban, 21, 4) & " " & Mid(strIban, 25, 4) & " " & Mid(strIban, 29, 4)
        End If

        If Trim(strCodeBic) <> "" Then
            lblBIC.Text = strCodeBic
        End If

        If Trim(strSocieteCreance) <> "" Then
            ' Names shorter than ten characters get leading spaces, for example "ABC" becomes
            ' seven spaces followed by "ABC"; longer names are unchanged.
            lblNomCreancier.Text = Trim(strSocieteCreance).PadLeft(10, " "c)
        End If

        If Trim(strDocEmetteur) <> "" Then
            lblIdentifiantCreancier.Text = Trim(strDocEmetteur)
        End If

        ' Joining with one space and then trimming drops the separator when either part is empty,
        ' and an all-empty result leaves the label as designed.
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
            lblRUM.Text = Traduire("Référence du mandat :") & " " & vbCrLf & _
                            Trim(strMandatRef)
        End If

        If typeMandat = TurboDLL.General.typeEditionMandat.Tous OrElse typeMandat = TurboDLL.General.typeEditionMandat.Societe Then
            If Trim(strMandatType) <> "" Then
                ' Case-insensitive match on "Récurrent". Any other non-blank type ticks the
                ' one-off box, and an empty type clears both boxes.
                If (Trim(strMandatType).ToUpper = "Récurrent".ToUpper) Then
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
        End If

        ' Always rebuilt; when the creditor name is blanked the sentence simply shows two spaces
        ' in its place.
        Me.lblTiersDebiteurBlaBla.Text = Traduire("Nom du tiers débiteur : si votre paiement concerne un accord passé entre") & " " & strSocieteCreance & " " & _
          Traduire("et un tiers (par exemple, vous payez la facture d'une autre personne), veuillez indiquer ici son nom.") & vbCrLf & _
          Traduire("Si vous payez pour votre propre compte, ne pas remplir.")

        ' The DetailReportUltimate sub-report is shown only when the global gintUltimate is
        ' non-zero.
        If gintUltimate = 0 Then
            DetailReportUltimate.Visible = False
        Else
            DetailReportUltimate.Visible = True
        End If
        intParcourir = intParcourir + 1
    End Sub

End Class

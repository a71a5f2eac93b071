' Builds a printable direct-debit mandate form in English from two sources: creditor details
' loaded from the database by identifier, and debtor details passed to the constructor. The
' edition type passed to the constructor decides which side is filled. The report's BeforePrint
' resets state and forces the detail band to print once without a data source. The detail band's
' BeforePrint then copies the stored fields into labels, check boxes and the logo. Each label is
' overwritten only when its value is non-empty, so otherwise the designer text stays visible.
Imports TurboDLL

Public Class XR_SDD_Mandat_EN
    ''' <summary>
    ''' Counts detail-band prints. The report's BeforePrint resets it to 0 and Detail_BeforePrint
    ''' increments it.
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
    Private typeMandat As TurboDLL.General.typeEditionMandat

    ''' <summary>
    ''' Both are filled from the LOGO and TEXTE columns of the creditor query. The logo is expected
    ''' as Base64 text because Detail_BeforePrint decodes it with Convert.FromBase64String.
    ''' </summary>
    Private _strTexteBD As String = ""
    Private _strImageBD As String = ""

    Public Sub New()
        Try
            InitializeComponent()
            Me.Text2.Text = TurboDLL.General.gstrNomProduit
        Catch e As Exception
            ' Rethrows with the last character of the original message removed and the report's
            ' short class name appended. An empty message would make Remove fail with an index of
            ' -1.
            Throw New Exception(e.Message.Remove(e.Message.Length() - 1) + " dans la création de " + Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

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
                   ByVal Iban As String, Optional ByVal sMandatRef As String = "", _
                   Optional ByVal sMandatType As String = "", _
                   Optional ByVal typeEdition As TurboDLL.General.typeEditionMandat = Nothing)
        Try
            InitializeComponent()
            Me.Text2.Text = TurboDLL.General.gstrNomProduit

            typeMandat = Nothing
            If Not IsNothing(typeEdition) Then
                typeMandat = typeEdition
            End If

            strMandatICS = MANDAT_ICS
            ' Creditor data is loaded only for the two-party and issuer editions. For the debtor
            ' edition every creditor field stays empty.
            If typeEdition = TurboDLL.General.typeEditionMandat.deuxParties Or _
               typeEdition = TurboDLL.General.typeEditionMandat.emetteur Then

                ' -- Récupération de l'ICS de la société
                If strMandatICS = String.Empty Then
                    ' A lookup failure is swallowed and leaves the identifier empty, so the query
                    ' below is skipped and the creditor labels keep their designer text.
                    Try
                        Dim listeMandatICS As List(Of String)
                        listeMandatICS = TurboDLL.Societes.GetIcsFromSociete(General.gintSocieteSelectionne, "SDD")
                        If Not IsNothing(listeMandatICS) AndAlso listeMandatICS.Count > 0 Then
                            ' When the selected company has several identifiers of type "SDD",
                            ' only the first one is used.
                            strMandatICS = listeMandatICS.Item(0)
                        End If
                    Catch ex As Exception
                    End Try
                End If

                If strMandatICS <> "" Then
                    Dim strSql As String = ""
                    Dim dtlResultat As DataTable = Nothing
                    ' Single quotes are doubled before being put into the SQL text. The
                    ' company-name filter is added only when a company is selected, so with no
                    ' selection any company owning this identifier can match.
                    strSql = "SELECT * FROM SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR " & _
                        "WHERE " & _
                        " SOCIETE.SOC_CODE=DOMICILIATION_SOCIETE.SOC_CODE " & _
                        "AND " & _
                        " DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE " & _
                        "AND " & _
                        " NO_EMETTEUR.DOS_EMETTEUR='" & Replace(strMandatICS, "'", "''") & "'" & _
                        If(TurboDLL.General.IsEmpty(TurboDLL.General.gstrSocieteSelectionne, True), "", " AND SOCIETE.SOC_NOM = '" & Replace(TurboDLL.General.gstrSocieteSelectionne, "'", "''") & "'") & ";"

                    dtlResultat = BaseDeDonnees.RecupererDonneesBase(strSql, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
                    If Not IsNothing(dtlResultat) Then
                        If dtlResultat.Rows.Count > 0 Then
                            ' Only the first matching row is read. Any further matches are
                            ' ignored.
                            strSocNom = dtlResultat.Rows(0)("SOC_NOM").ToString()
                            ' The table-qualified name is needed because DOS_CODE comes from two
                            ' of the joined tables.
                            strDocCode = dtlResultat.Rows(0)("DOMICILIATION_SOCIETE.DOS_CODE").ToString()
                            strDosCb = dtlResultat.Rows(0)("DOS_CB").ToString()
                            strDocCg = dtlResultat.Rows(0)("DOS_CG").ToString()
                            strDocCompte = dtlResultat.Rows(0)("DOS_COMPTE").ToString()
                            strDosCleRIB = dtlResultat.Rows(0)("DOS_CLERIB").ToString()
                            strDocEmetteur = dtlResultat.Rows(0)("DOS_EMETTEUR").ToString()
                            strDosIntitulé = dtlResultat.Rows(0)("DOS_INTITULE").ToString()
                            strSocAd1 = dtlResultat.Rows(0)("SOC_AD1").ToString()
                            strSocAd2 = dtlResultat.Rows(0)("SOC_AD2").ToString()
                            strCocCp = dtlResultat.Rows(0)("SOC_CP").ToString()
                            strSocVille = dtlResultat.Rows(0)("SOC_VILLE").ToString()
                            strSocCodePays = dtlResultat.Rows(0)("SOC_CODEPAYS").ToString()
                            _strImageBD = dtlResultat.Rows(0)("LOGO").ToString()
                            _strTexteBD = dtlResultat.Rows(0)("TEXTE").ToString()
                        End If
                    End If
                End If
            End If

            ' Debtor fields and the mandate reference are kept only for the two-party and debtor
            ' editions. For the issuer edition they stay empty and their labels are not
            ' overwritten.
            If typeEdition = TurboDLL.General.typeEditionMandat.deuxParties Or _
               typeEdition = TurboDLL.General.typeEditionMandat.debiteur Then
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

            ' The mandate type is kept only for the two-party and issuer editions. It drives the
            ' recurrent and one-off check boxes.
            If typeEdition = TurboDLL.General.typeEditionMandat.deuxParties Or _
               typeEdition = TurboDLL.General.typeEditionMandat.emetteur Then
                strMandatType = sMandatType
            End If

        Catch e As Exception
            ' Uses the same message rewrite as the parameterless constructor.
            Throw New Exception(e.Message.Remove(e.Message.Length() - 1) + " dans la création de " + Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub XR_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        intParcourir = 0
        ' With no data source bound, these two settings make the detail band print exactly once,
        ' which in turn triggers Detail_BeforePrint.
        Me.Detail.RepeatCountOnEmptyDataSource = 1
        Me.Detail.PrintOnEmptyDataSource = True
        lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm")
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        If Trim(TurboDLL.General.gstrSocieteSelectionne) <> "" Then
            lblCreancier.Text = "Creditor : " + vbNewLine + TurboDLL.General.gstrSocieteSelectionne
        End If

        ' The debtor's bank name is inserted mid-sentence, so an empty bank leaves a gap in the
        ' legal text.
        lblAutorisation.Text = "By signing this mandate form, you authorise " + TurboDLL.General.gstrSocieteSelectionne + " to send instructions to your bank to debit your account and " + strBanque + _
            "  your bank to debit your account in accordance with the instructions from " + TurboDLL.General.gstrSocieteSelectionne + ". " + vbNewLine + "As part of your rights, you are entitled to a refund from your bank under the terms and conditions of your agreement with your bank.  A refund must be claimed within 8 weeks starting from the date on which your account was debited. "

        'Création de la zone Raison Sociale
        If Trim(strRaisonSociale) <> "" Then
            lblNomDebiteur.Text = Trim(strRaisonSociale)
        End If

        'Création de la zone Adresse1
        If Trim(strAdresse1) <> "" Then
            lblAdresse1Debiteur.Text = Trim(strAdresse1)
        End If

        'Création de la zone Adresse2
        If Trim(strAdresse2) <> "" Then
            lblAdresse2Debiteur.Text = Trim(strAdresse2)
        End If

        'Création de la zone Adresse3
        If Trim(strCodePays) <> "" Then
            lblAdresse3Debiteur.Text = Trim(strCodePays)
        End If

        'Création de la zone IBAN
        If Trim(strIban) <> "" Then
            ' Splits the IBAN into groups of four characters. Mid returns an empty string past the
            ' end, so a 27-character value gives six full groups, a 3-character seventh group and
            ' a trailing space before an empty eighth. Characters past the 32nd are not printed.
            lblIBAN.Text = Mid(strIban, 1, 4) + " " + Mid(strIban, 5, 4) + " " + Mid(strIban, 9, 4) + " " + Mid(strIban, 13, 4) + " " + Mid(strIban, 17, 4) + " " + Mid(strIban, 21, 4) + " " + Mid(strIban, 25, 4) + " " + Mid(strIban, 29, 4)
        End If

        'Création de la zone BIC
        If Trim(strCodeBic) <> "" Then
            lblBIC.Text = strCodeBic
        End If

        If _strImageBD <> "" Then
            ' -- Image des champs binaire
            Dim myBlob() As Byte = Convert.FromBase64String(_strImageBD)

            'Conversion byte vers image 
            Dim myImage As Image = Nothing
            ' The constructor only fixes the stream's length. Image.FromStream still reads the
            ' decoded bytes.
            Using ms As New System.IO.MemoryStream(myBlob, 0, myBlob.Length)
                ms.Write(myBlob, 0, myBlob.Length)
                myImage = Image.FromStream(ms, True)
                ' -- Tenue d'une image bitmap
                XrPictureBox1.Image = New Bitmap(myImage)
            End Using

            ' -- Paramétrage de la visibilité
            lblCreancier.Visible = False
            XrPictureBox1.Visible = True
            XrPictureBox1.BringToFront()
        End If

        'Création de la zone Nom de la Société
        If Trim(TurboDLL.General.gstrSocieteSelectionne) <> "" Then
            lblNomCreancier.Text = Trim(TurboDLL.General.gstrSocieteSelectionne)
        End If

        'Création de la zone Carte blanche DOMICILIATION_SOCIETE.DOS_EMETTEUR
        If Trim(strDocEmetteur) <> "" Then
            ' Shows the issuer identifier read from the joined table, which can differ from the
            ' identifier passed in when the query matched on it.
            lblIdentifiantCreancier.Text = Trim(strDocEmetteur)
        End If

        'Création de la zone Adresse1 SOCIETE.SOC_AD1
        If Trim(Trim(strSocAd1) & " " & Trim(strSocAd2)) <> "" Then
            ' Trimming the joined value drops the separator space when one part is empty. For
            ' example, empty and "Paris" give "Paris", and two empty parts leave the label
            ' unchanged.
            lblAdresse1Creancier.Text = Trim(Trim(strSocAd1) & " " & Trim(strSocAd2))
        End If

        'Création de la zone Adresse2
        If Trim(Trim(strCocCp) & " " & Trim(strSocVille)) <> "" Then
            lblAdresse2Creancier.Text = Trim(Trim(strCocCp) & " " & Trim(strSocVille))
        End If

        'Création de la zone Adresse3
        If Trim(strSocCodePays) <> "" Then
            lblAdresse3Creancier.Text = Trim(strSocCodePays)
        End If

        'Création de la zone 3ème Partie referenceMandat ref
        If Trim(strMandatRef) <> "" Then
            lblRUM.Text = "Mandate reference : " + vbNewLine + Trim(strMandatRef)
        End If

        'Création des case à cocher suivant 3ème Partie mandatType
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

        lblTiersDebiteurBlaBla.Text = "Name of the Debtor Reference Party: If you are making a payment in respect of an arrangement between " + TurboDLL.General.gstrSocieteSelectionne + " and another person (e.g. where you are paying the other person's bill) please write the other person's name here." & vbNewLine & "If you are paying on your own behalf, leave blank."

        ' The ultimate-party sub-report is shown only when the global flag is non-zero.
        If General.gintUltimate = 0 Then
            DetailReportUltimate.Visible = False
        Else
            DetailReportUltimate.Visible = True
        End If

        intParcourir += 1
    End Sub

End Class

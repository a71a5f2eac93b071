' Builds a German SEPA direct debit mandate form as a report, with the creditor block taken from
' the database and the debtor block taken from constructor arguments. The parameterised
' constructor decides which of the two blocks to load from the edition type. It stores everything
' in private string fields. Printing reads those fields back: the report-level BeforePrint resets
' state and forces one detail pass, then the detail BeforePrint writes each non-blank field into
' its label, decodes the logo and sets the check boxes.
Imports System.IO
Imports DevExpress.XtraEditors
Public Class XR_SDD_Mandat_DE
    ''' <summary>
    ''' Reset to zero at each report print and incremented once per detail band pass.
    ''' </summary>
    Dim intParcourir As Integer = 0
    Dim objDataTable As DataTable = Nothing
    ''' <summary>
    ''' Creditor fields, filled from the first row of the ICS query in the constructor; they stay
    ''' empty when no ICS is found or the query returns no row.
    ''' </summary>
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

    ''' <summary>
    ''' Debtor and mandate fields, copied from the constructor arguments according to the edition
    ''' type.
    ''' </summary>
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
    ''' Text and Base64 logo read from the same creditor row; an empty logo keeps the designer
    ''' layout with the creditor name label.
    ''' </summary>
    Private _strTexteBD As String = ""
    Private _strImageBD As String = ""
    ''' <summary>
    ''' Constructeur par défaut
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' Cet appel est requis par le concepteur.
        Try
            InitializeComponent()

            ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
            Text2.Text = TurboDLL.General.gstrNomProduit
        Catch ex As Exception
            ' Drops the last character of the caught message and appends the text after the last
            ' dot of Me.ToString, so "Erreur." becomes "Erreur dans la création de " followed by
            ' that name.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub
    ''' <summary>
    ''' Constructeur 
    ''' </summary>
    ''' <param name="MANDAT_ICS">Case "Scope" dans l'EDI - Mandat SEPA</param>
    ''' <param name="cbosCodeBenef">Code du Bénéf sélectionné</param>
    ''' <param name="txtRaisonSociale">Raison Sociale</param>
    ''' <param name="txtAdresse1">Adresse 1</param>
    ''' <param name="txtAdresse2">Adresse 2</param>
    ''' <param name="cboCodePays">Code Pays</param>
    ''' <param name="cbosCompte">N° de Compte</param>
    ''' <param name="cbosBanque">Nom de la Banque du Bénéf</param>
    ''' <param name="txtCodeBic">Code Banque bic</param>
    ''' <param name="cboCodePaysBanque">Code Pays de la Banque</param>
    ''' <param name="Iban">N° Iban</param>
    ''' <param name="sMandatRef"></param>
    ''' <param name="sMandatType"></param>
    ''' <param name="typeEdition"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal MANDAT_ICS As String, ByVal cbosCodeBenef As String, ByVal txtRaisonSociale As String,
                   ByVal txtAdresse1 As String, ByVal txtAdresse2 As String, ByVal cboCodePays As String, ByVal cbosCompte As String,
                   ByVal cbosBanque As String, ByVal txtCodeBic As String, ByVal cboCodePaysBanque As String,
                   ByVal Iban As String, Optional ByVal sMandatRef As String = "", Optional ByVal sMandatType As String = "",
                   Optional ByVal typeEdition As TurboDLL.General.typeEditionMandat = TurboDLL.General.typeEditionMandat.MandatSeul)

        ' Cet appel est requis par le concepteur.
        Try
            InitializeComponent()

            ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
            Text2.Text = TurboDLL.General.gstrNomProduit
            ' typeMandat ends up holding typeEdition, which defaults to MandatSeul when the caller
            ' omits it.
            typeMandat = 0
            If Not IsNothing(typeEdition) Then
                typeMandat = typeEdition
            End If

            strMandatICS = MANDAT_ICS
            ' The creditor block is loaded only for MandatSeul and ComboSeul; for BoutonSeul all
            ' creditor fields stay empty.
            If typeEdition = TurboDLL.General.typeEditionMandat.MandatSeul OrElse typeEdition = TurboDLL.General.typeEditionMandat.ComboSeul Then
                ' With no ICS passed in, the first SDD ICS of the selected company is used; any
                ' failure is swallowed and leaves the ICS empty, which skips the query below.
                If strMandatICS = String.Empty Then
                    Try
                        Dim ics = TurboDLL.Societes.GetIcsFromSociete(SuiteEntreprise.General.gintSocieteSelectionne, "SDD")
                        If Not IsNothing(ics) Then
                            If ics.Count > 0 Then
                                strMandatICS = ics(0)
                            End If
                        End If
                    Catch
                    End Try
                End If

                If strMandatICS <> "" Then
                    Dim strSQL As String = ""
                    Dim dt As DataTable = Nothing

                    ' Joins company, bank domiciliation and issuer number on their codes and
                    ' filters on the ICS with quotes doubled. The company-name filter is added
                    ' only when a company name is selected.
                    strSQL = "SELECT * FROM SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR " & _
                             "WHERE " & _
                             " SOCIETE.SOC_CODE=DOMICILIATION_SOCIETE.SOC_CODE AND " & _
                             " DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE AND " & _
                             " NO_EMETTEUR.DOS_EMETTEUR='" & strMandatICS.Replace("'", "''") & "'" & _
                             If(TurboDLL.General.IsEmpty(TurboDLL.General.gstrSocieteSelectionne, True), "", " AND SOCIETE.SOC_NOM = '" & TurboDLL.General.gstrSocieteSelectionne.Replace("'", "''") & "'") & ";"

                    ' Only row 0 of the result is read, so with several matching rows the first
                    ' one returned wins.
                    dt = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

                    If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
                        strSocNom = dt.Rows(0).Item("SOC_NOM").ToString
                        ' DOS_CODE exists in two joined tables, so the column is addressed by its
                        ' table-qualified name.
                        strDocCode = dt.Rows(0).Item("DOMICILIATION_SOCIETE.DOS_CODE").ToString
                        strDosCb = dt.Rows(0).Item("DOS_CB").ToString
                        strDocCg = dt.Rows(0).Item("DOS_CG").ToString
                        strDocCompte = dt.Rows(0).Item("DOS_COMPTE").ToString
                        strDosCleRIB = dt.Rows(0).Item("DOS_CLERIB").ToString
                        strDocEmetteur = dt.Rows(0).Item("DOS_EMETTEUR").ToString
                        strDosIntitulé = dt.Rows(0).Item("DOS_INTITULE").ToString
                        strSocAd1 = dt.Rows(0).Item("SOC_AD1").ToString
                        strSocAd2 = dt.Rows(0).Item("SOC_AD2").ToString
                        strCocCp = dt.Rows(0).Item("SOC_CP").ToString
                        strSocVille = dt.Rows(0).Item("SOC_VILLE").ToString
                        strSocCodePays = dt.Rows(0).Item("SOC_CODEPAYS").ToString

                        _strImageBD = dt.Rows(0).Item("LOGO").ToString
                        _strTexteBD = dt.Rows(0).Item("TEXTE").ToString
                    End If
                End If
            End If


            ' Debtor data and mandate reference are kept only for MandatSeul and BoutonSeul; with
            ' ComboSeul they stay empty and their labels keep their designer text.
            If typeEdition = TurboDLL.General.typeEditionMandat.MandatSeul OrElse typeEdition = TurboDLL.General.typeEditionMandat.BoutonSeul Then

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

            ' The mandate type is kept only for MandatSeul and ComboSeul, so BoutonSeul leaves
            ' both payment check boxes unticked.
            If typeEdition = TurboDLL.General.typeEditionMandat.MandatSeul OrElse typeEdition = TurboDLL.General.typeEditionMandat.ComboSeul Then

                strMandatType = sMandatType
            End If

        Catch objException As Exception
            Throw New Exception(objException.Message.Remove(objException.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub
    ''' <summary>
    ''' Evénement BeforePrint du rapport
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub XR_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        ' Runs before each print, before any detail pass, so the counter restarts on every
        ' regeneration.
        intParcourir = 0

        ' The report is driven by fields rather than rows, so the detail band is forced to print
        ' exactly once without a data source.
        Detail.RepeatCountOnEmptyDataSource = 1
        Detail.PrintOnEmptyDataSource = True
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

    End Sub
    ''' <summary>
    ''' Evénement BeforePrint pour la bande de détail du rapport
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' The creditor label keeps its designer text when no company is selected.
        If Trim(TurboDLL.General.gstrSocieteSelectionne) <> "" Then lblCreancier.Text = "Zahlungsempfängers : " & vbCrLf & TurboDLL.General.gstrSocieteSelectionne

        ' The German authorisation text embeds the selected company name twice, once as payee and
        ' once as the party whose debits the bank must honour.
        lblAutorisation.Text = "Ich ermächtige/ Wir ermächtigen (A) " & TurboDLL.General.gstrSocieteSelectionne & ", Zahlungen von meinem/ unserem Konto mittels Lastschrift einzuziehen. Zugleich (B) weise ich mein/ weisen wir unser Kreditinstitut an, die von " & TurboDLL.General.gstrSocieteSelectionne &
                                                                " auf mein/ unser Konto gezogenen Lastschriften einzulösen. " & vbCrLf &
                                                                "Hinweis: Ich kann/ Wir können innerhalb von acht Wochen, beginnend mit dem Belastungsdatum, die Erstattung des belasteten Betrages verlangen. Es gelten dabei die mit meinem/ unserem Kreditinstitut vereinbarten Bedingungen."

        ' Each debtor label is overwritten only when its value is non-blank, so blank inputs leave
        ' the designer text visible.
        If Trim(strRaisonSociale) <> "" Then lblNomDebiteur.Text = Trim(strRaisonSociale)
        If Trim(strAdresse1) <> "" Then lblAdresse1Debiteur.Text = Trim(strAdresse1)
        If Trim(strAdresse2) <> "" Then lblAdresse2Debiteur.Text = Trim(strAdresse2)
        If Trim(strCodePays) <> "" Then lblAdresse3Debiteur.Text = Trim(strCodePays)

        ' Splits the IBAN into groups of four, up to 32 characters. Mid returns an empty string
        ' past the end, so "DE00123456781234567890" prints as "DE00 1234 5678 1234 5678 90"
        ' followed by two trailing spaces. Spaces already in the input are not removed.
        If Trim(strIban) <> "" Then lblIBAN.Text = Mid(strIban, 1, 4) & " " & Mid(strIban, 5, 4) & " " & Mid(strIban, 9, 4) & " " & Mid(strIban, 13, 4) & " " & Mid(strIban, 17, 4) & " " & Mid(strIban, 21, 4) & " " & Mid(strIban, 25, 4) & " " & Mid(strIban, 29, 4)
        If Trim(strCodeBic) <> "" Then lblBIC.Text = strCodeBic
        If Trim(TurboDLL.General.gstrSocieteSelectionne) <> "" Then lblNomCreancier.Text = Trim(TurboDLL.General.gstrSocieteSelectionne)
        ' The creditor identifier is the issuer number found by the ICS query.
        If Trim(strDocEmetteur) <> "" Then lblIdentifiantCreancier.Text = Trim(strDocEmetteur)
        ' Both parts are trimmed and joined with a space, and the outer Trim removes that space
        ' when one part is blank; when both are blank the label is left alone.
        If Trim(Trim(strSocAd1) & " " & Trim(strSocAd2)) <> "" Then lblAdresse1Creancier.Text = Trim(Trim(strSocAd1) & " " & Trim(strSocAd2))
        If Trim(Trim(strCocCp) & " " & Trim(strSocVille)) <> "" Then lblAdresse2Creancier.Text = Trim(Trim(strCocCp) & " " & Trim(strSocVille))
        If Trim(strSocCodePays) <> "" Then lblAdresse3Creancier.Text = Trim(strSocCodePays)
        ' Decodes the Base64 logo and shows it in place of the creditor name label.
        If _strImageBD <> "" Then
            Dim barray As Byte() = Convert.FromBase64String(_strImageBD)
            Dim logo As Image = Nothing

            Using objMemStream = New MemoryStream(barray, 0, barray.Length)
                ' Writing the same bytes over the buffer advances the position to the end, so it
                ' must be reset to zero before Image.FromStream reads it.
                objMemStream.Write(barray, 0, barray.Length)
                objMemStream.Position = 0
                logo = Image.FromStream(objMemStream, True)
                ' The image is copied into a new Bitmap because an image loaded from a stream
                ' depends on that stream, which the Using block disposes.
                Me.XrPictureBox1.Image = New Bitmap(logo)
                logo.Dispose()
            End Using

            ' The logo takes the place of the creditor name label.
            Me.lblCreancier.Visible = False
            Me.XrPictureBox1.Visible = True
            Me.XrPictureBox1.BringToFront()
        End If

        ' The mandate reference (RUM) is printed under its German caption only when present.
        If Trim(strMandatRef) <> "" Then lblRUM.Text = "Mandatsreferenz " & vbCrLf & Trim(strMandatRef)

        ' Compares with "Récurrent" ignoring case: a match ticks recurring, any other non-blank
        ' type ticks one-off, and a blank type ticks neither.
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

        ' The third-party debtor explanation names the selected company and ends with a CR LF line
        ' break.
        lblTiersDebiteurBlaBla.Text = "Name des Vertragspartners des Zahlungsempfängers: Falls Sie eine Zahlung aufgrund einer Vereinbarung zwischen " & TurboDLL.General.gstrSocieteSelectionne & " und einer anderen Person tätigen (z. B. wenn Sie eine Rechnung dieser anderen Person bezahlen), tragen Sie bitte den Namen dieser anderen Person hier ein." & Chr(13) & Chr(10) & "Dieses Feld nicht ausfüllen, falls Sie für sich selbst zahlen."

        ' The DetailReportUltimate sub-report is shown only when General.gintUltimate is non-zero.
        If General.gintUltimate = 0 Then
            Me.DetailReportUltimate.Visible = False
        Else
            Me.DetailReportUltimate.Visible = True
        End If

        ' Counts completed detail passes since the last report-level BeforePrint.
        intParcourir += 1
    End Sub

End Class

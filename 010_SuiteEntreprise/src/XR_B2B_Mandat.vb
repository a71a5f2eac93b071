' Builds and fills a printable SEPA business-to-business direct debit mandate form. The
' parameterised constructor fills the creditor fields from a database query keyed by the ICS, and
' the debtor and bank fields from its arguments. The `typeEditionMandat` value decides which of
' those two groups gets filled. The report-level BeforePrint resets the counter and forces one
' Detail pass even without a data source. Detail_BeforePrint then copies the stored strings into
' labels, the logo picture and the payment-type checkboxes, along with the globals
' `gstrSocieteSelectionne` and `gintUltimate`. Labels are written only when their value is
' non-blank, so any other label keeps the text it already had.
#Region "Imports"
Imports TurboDLL
Imports TurboDLL.General
Imports System.IO
#End Region

Public Class XR_B2B_Mandat

#Region "Déclarations"


    ''' <summary>
    ''' Set to 0 by the report BeforePrint and incremented once at the end of each
    ''' Detail_BeforePrint.
    ''' </summary>
    Private intParcourir As Integer = 0
    Private objDataTable As System.Data.DataTable = Nothing

    ''' <summary>
    ''' Creditor fields, filled only from the first row of the creditor query; they stay "" when no
    ''' ICS is found or no row matches.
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
    ''' Debtor and bank fields, copied from constructor arguments only in the TousLesChamps and
    ''' ChampBanqueSeulement modes.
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
    Private _strTexteBD As String = ""
    ''' <summary>
    ''' Base64 text of the LOGO column, decoded into the picture box in Detail_BeforePrint.
    ''' </summary>
    Private _strImageBD As String = ""
    ''' <summary>
    ''' Chooses which field groups the constructor fills and which the Detail band shows; it stays
    ''' TousLesChamps when the parameterless constructor is used.
    ''' </summary>
    Private typeEdition As typeEditionMandat = typeEditionMandat.TousLesChamps

#End Region

    ''' <summary>
    ''' Leaves every field empty, so the form prints with placeholders; unlike the other
    ''' constructor, it also runs label translation.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            Me.Text2.Text = gstrNomProduit
            'Traduire labels
            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Rebuilds the message without its last character and appends the class name, e.g.
            ' "Erreur." in class "X.XR_B2B_Mandat" becomes "Erreur dans la création de
            ' XR_B2B_Mandat".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Public Sub New(ByVal MANDAT_ICS As String, ByVal cbosCodeBenef As String, ByVal txtRaisonSociale As String, ByVal txtAdresse1 As String, ByVal txtAdresse2 As String, ByVal cboCodePays As String, ByVal cbosCompte As String, ByVal cbosBanque As String, ByVal txtCodeBic As String, ByVal cboCodePaysBanque As String, ByVal Iban As String, Optional ByVal sMandatRef As String = "", Optional ByVal sMandatType As String = "", Optional ByVal typeMandat As typeEditionMandat = typeEditionMandat.TousLesChamps)
        Try
            InitializeComponent()
            Me.Text2.Text = gstrNomProduit
            strMandatICS = MANDAT_ICS
            typeEdition = typeMandat
            ' Creditor data is loaded only when the edition includes the company side.
            If typeEdition = typeEditionMandat.TousLesChamps OrElse typeEdition = typeEditionMandat.ChampSocieteSeulement Then
                ' With no ICS supplied, falls back to the first "B2B" ICS of the selected company;
                ' any failure is swallowed and leaves the ICS empty.
                If strMandatICS = String.Empty Then
                    Try
                        Dim listIcs As List(Of String) = TurboDLL.Societes.GetIcsFromSociete(gintSocieteSelectionne, "B2B")
                        If Not IsNothing(listIcs) AndAlso listIcs.Count > 0 Then
                            strMandatICS = listIcs.Item(0)
                        End If
                    Catch
                    End Try
                End If
                ' An empty ICS skips the query entirely, so the creditor fields stay blank.
                If strMandatICS <> "" Then
                    Dim strRequete As String = ""
                    Dim objTableSociete As System.Data.DataTable = Nothing
                    ' Joins company to domiciliation to emitter number and filters on the emitter;
                    ' single quotes are doubled to keep the literal intact.
                    strRequete = "SELECT * FROM SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR " & _
                    "WHERE "
                    strRequete += " SOCIETE.SOC_CODE=DOMICILIATION_SOCIETE.SOC_CODE AND "
                    strRequete += " DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE AND "
                    strRequete += " NO_EMETTEUR.DOS_EMETTEUR='" & strMandatICS.Replace("'", "''") & "'"
                    ' Restricts to the selected company name only when one is set; otherwise any
                    ' company owning this ICS can match.
                    strRequete += If(IsEmpty(gstrSocieteSelectionne, True), "", " AND SOCIETE.SOC_NOM = '" & gstrSocieteSelectionne.Replace("'", "''") & "'")
                    strRequete += ";"
                    objTableSociete = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

                    ' When several rows match, only the first is used.
                    If Not IsNothing(objTableSociete) AndAlso objTableSociete.Rows.Count > 0 Then

                        strSocNom = objTableSociete.Rows(0).Item("SOC_NOM").ToString
                        ' Qualified column name, because DOS_CODE appears in both joined tables.
                        strDocCode = objTableSociete.Rows(0).Item("DOMICILIATION_SOCIETE.DOS_CODE").ToString
                        strDosCb = objTableSociete.Rows(0).Item("DOS_CB").ToString
                        strDocCg = objTableSociete.Rows(0).Item("DOS_CG").ToString
                        strDocCompte = objTableSociete.Rows(0).Item("DOS_COMPTE").ToString
                        strDosCleRIB = objTableSociete.Rows(0).Item("DOS_CLERIB").ToString
                        strDocEmetteur = objTableSociete.Rows(0).Item("DOS_EMETTEUR").ToString
                        strDosIntitulé = objTableSociete.Rows(0).Item("DOS_INTITULE").ToString
                        strSocAd1 = objTableSociete.Rows(0).Item("SOC_AD1").ToString
                        strSocAd2 = objTableSociete.Rows(0).Item("SOC_AD2").ToString
                        strCocCp = objTableSociete.Rows(0).Item("SOC_CP").ToString
                        strSocVille = objTableSociete.Rows(0).Item("SOC_VILLE").ToString
                        strSocCodePays = objTableSociete.Rows(0).Item("SOC_CODEPAYS").ToString
                        _strImageBD = objTableSociete.Rows(0).Item("LOGO").ToString
                        _strTexteBD = objTableSociete.Rows(0).Item("TEXTE").ToString
                    End If
                End If
            End If
            ' The debtor side, including the mandate reference, is taken only in the modes that
            ' include bank fields.
            If typeEdition = typeEditionMandat.TousLesChamps OrElse typeEdition = typeEditionMandat.ChampBanqueSeulement Then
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
            If typeEdition = typeEditionMandat.TousLesChamps OrElse typeEdition = typeEditionMandat.ChampSocieteSeulement Then
                ' The payment type belongs to the company group, not the bank group.
                strMandatType = sMandatType
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub XR_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint

        intParcourir = 0

        ' Together with the next line, makes the Detail band print exactly once when no data
        ' source is bound, so the form always renders.
        Detail.RepeatCountOnEmptyDataSource = 1
        Detail.PrintOnEmptyDataSource = True

    End Sub


    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' In the ChampBanqueSeulement and AucunChamp modes the creditor name is blanked, so the
        ' texts below show "__________" in its place.
        Dim strSocieteName As String = gstrSocieteSelectionne
        If typeEdition = typeEditionMandat.ChampBanqueSeulement OrElse typeEdition = typeEditionMandat.AucunChamp Then
            strSocieteName = String.Empty
        End If

        ' Tests the global rather than the local name, so in bank-only mode the label still shows
        ' "Créancier :" followed by an empty name.
        If Trim(gstrSocieteSelectionne) <> "" Then
            Me.lblCreancier.Text = "Créancier : " & vbNewLine & strSocieteName
        End If

        'Affichage logo
        If _strImageBD <> "" Then
            ' Invalid Base64 in the LOGO column throws FormatException from this event handler.
            Dim bytelogo As Byte() = System.Convert.FromBase64String(_strImageBD)
            Dim imgLogo As Image = Nothing
            Using stream As New MemoryStream(bytelogo, 0, bytelogo.Length)
                stream.Write(bytelogo, 0, bytelogo.Length)
                imgLogo = Bitmap.FromStream(stream, True)
            End Using
            ' Copying into a new Bitmap is needed because an image created from a stream depends
            ' on that stream, which is disposed just above.
            Me.XrPictureBox1.Image = New Bitmap(imgLogo)
            ' When a logo is present it replaces the creditor text label.
            Me.lblCreancier.Visible = False
            Me.XrPictureBox1.Visible = True
            Me.XrPictureBox1.BringToFront()
        End If

        With lblAutorisation
            ' Each empty creditor name or bank name is replaced by a blank line for filling in by
            ' hand.
            .Text = Traduire("En signant ce formulaire de mandat, vous autorisez") & " " & If(strSocieteName = String.Empty, "__________", strSocieteName) & _
                    " " & Traduire("à envoyer des instructions à votre banque pour débiter votre compte, et ") & " " & If(strBanque = String.Empty, "__________", strBanque) & "  " & Traduire("votre banque à débiter votre compte conformément aux instructions de") & " " & _
                    If(strSocieteName = String.Empty, "__________", strSocieteName) & "." & vbCrLf & _
                    Traduire("Ce mandat est dédié aux prélèvements SEPA interentreprises. Vous n’êtes pas en droit de demander à votre banque le remboursement d’un") & " " & _
                    Traduire("prélèvement SEPA interentreprises autorisé une fois que le montant est débité de votre compte. Vous pouvez cependant demander à votre banque de ne pas débiter votre compte jusqu’au jour de l’échéance.")
        End With

        ' Each debtor and creditor label is overwritten only when its value is non-blank.
        If Trim(strRaisonSociale) <> "" Then
            Me.lblNomDebiteur.Text = Trim(strRaisonSociale)
        End If

        'Ligne 1 :C'est le numéro et la rue
        If Trim(strAdresse1) <> "" Then
            Me.lblAdresse1Debiteur.Text = Trim(strAdresse1)
        End If

        'Ligne 2:C'est la Ville et le Code postal
        If Trim(strAdresse2) <> "" Then
            Me.lblAdresse2Debiteur.Text = Trim(strAdresse2)
        End If

        'Ligne 3:C'est le pays
        If Trim(strCodePays) <> "" Then
            Me.lblAdresse3Debiteur.Text = Trim(strCodePays)
        End If

        'Iban
        If Trim(strIban) <> "" Then
            ' Splits the IBAN into groups of four; Mid past the end returns "", so a 27-character
            ' IBAN gives seven groups plus a trailing space, and characters beyond 32 are dropped.
            Me.lblIBAN.Text = Mid(strIban, 1, 4) & " " & Mid(strIban, 5, 4) & " " & Mid(strIban, 9, 4) & " " & Mid(strIban, 13, 4) & " " & Mid(strIban, 17, 4) & " " & Mid(strIban, 21, 4) & " " & Mid(strIban, 25, 4) & " " & Mid(strIban, 29, 4)
        End If

        'BIC
        If Trim(strCodeBic) <> "" Then
            ' Written untrimmed, unlike the other labels.
            Me.lblBIC.Text = strCodeBic
        End If

        'Nom du créancier :
        If Trim(strSocieteName) <> "" Then
            Me.lblNomCreancier.Text = Trim(strSocieteName)
        End If

        'Identifiant du créancier :
        If Trim(strDocEmetteur) <> "" Then
            Me.lblIdentifiantCreancier.Text = Trim(strDocEmetteur)
        End If

        'Adresse du créancier :
        'Ligne 1 :Numéro et nom de la rue
        If Trim(Trim(strSocAd1) & " " & Trim(strSocAd2)) <> "" Then
            ' Joins both street lines; the outer Trim removes the separator when one line is
            ' empty.
            Me.lblAdresse1Creancier.Text = Trim(Trim(strSocAd1) & " " & Trim(strSocAd2))
        End If

        'Ligne 2:code postal et la ville
        If Trim(Trim(strCocCp) & " " & Trim(strSocVille)) <> "" Then
            ' Same joining rule for postcode and town, e.g. "75001" and "" give "75001".
            Me.lblAdresse2Creancier.Text = Trim(Trim(strCocCp) & " " & Trim(strSocVille))
        End If

        'Ligne 3:Pays du créancier
        If Trim(strSocCodePays) <> "" Then
            Me.lblAdresse3Creancier.Text = Trim(strSocCodePays)
        End If


        'Référence du mandat
        If Trim(strMandatRef) <> "" Then
            ' The reference goes on a second line below the translated heading.
            Me.lblRUM.Text = Traduire("Référence du mandat :") & " " & vbCrLf & Trim(strMandatRef)
        End If
        'Type de prélèvement
        If typeEdition = typeEditionMandat.TousLesChamps OrElse typeEdition = typeEditionMandat.ChampSocieteSeulement Then
            If Trim(strMandatType) <> "" Then
               ' The comparison ignores case; any other non-empty type ticks the one-off box, and
               ' an empty type clears both boxes.
               If Trim(strMandatType).ToUpper = "Récurrent".ToUpper Then
                   Me.chkPaiementRecurrent.Checked = True
                   Me.chkPaimentPonctuel.Checked = False
               Else
                   Me.chkPaiementRecurrent.Checked = False
                   Me.chkPaimentPonctuel.Checked = True
               End If
            Else
               Me.chkPaiementRecurrent.Checked = False
               Me.chkPaimentPonctuel.Checked = False
            End If
        End If

        ' Uses the global company name, so this text names the company even in modes where
        ' strSocieteName is blanked.
        Me.lblTiersDebiteurBlaBla.Text = Traduire("Nom du tiers débiteur : si votre paiement concerne un accord passé entre") & " " & gstrSocieteSelectionne & " " & _
            Traduire("et un tiers (par exemple, vous payez la facture d'une autre personne), veuillez indiquer ici son nom.") & vbNewLine & _
            Traduire("Si vous payez pour votre propre compte, ne pas remplir.")

        ' The Ultimate subreport is shown only when `gintUltimate` is non-zero.
        If gintUltimate = 0 Then
            Me.DetailReportUltimate.Visible = False
        Else
            Me.DetailReportUltimate.Visible = True
        End If
        intParcourir += 1
    End Sub

End Class

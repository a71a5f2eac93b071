' Prints a direct-debit mandate form with Italian text as a DevExpress report. The parameterised
' constructor stores the caller's debtor values in private string fields. When a creditor
' identifier is given, it also reads the creditor company and bank details from the database into
' those fields. Nothing else writes these fields after construction. The report-level BeforePrint
' forces a single detail pass when there is no data source, and Detail_BeforePrint copies the
' fields onto labels and check boxes; a field left empty keeps the label's designer text.
Imports DevExpress.XtraReports
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule
Public Class XR_SDD_Mandat_IT

    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Reset to 0 in XR_BeforePrint and raised by one at the end of each detail pass; nothing in
    ''' this class reads it.
    ''' </summary>
    Private intParcourir As Integer = 0
    Private objDataTable As DataTable = Nothing

    ''' <summary>
    ''' Creditor fields, filled only by the database lookup; they stay "" when the identifier is
    ''' empty or no row matches.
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
    ''' Debtor and mandate fields, copied as given by the parameterised constructor.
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


    ''' <summary>
    ''' With this constructor every data field stays "", so Detail_BeforePrint fills only the texts
    ''' built from global values.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Try
            InitializeComponent()
            Me.Text2.Text = gstrNomProduit
        Catch le_err As Exception
            ' Rebuilds the error without the inner message's last character and adds the class
            ' name, taken from the text after the last dot of ToString.
            Throw New Exception(le_err.Message.Remove(le_err.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub


    Public Sub New(ByVal MANDAT_ICS As String, ByVal cbosCodeBenef As String, ByVal txtRaisonSociale As String, ByVal txtAdresse1 As String, ByVal txtAdresse2 As String, ByVal cboCodePays As String, ByVal cbosCompte As String, ByVal cbosBanque As String, ByVal txtCodeBic As String, ByVal cboCodePaysBanque As String, ByVal Iban As String, Optional ByVal sMandatRef As String = "", Optional ByVal sMandatType As String = "")
        MyBase.New()

        Try
            InitializeComponent()
            Me.Text2.Text = gstrNomProduit
            Me.strMandatICS = MANDAT_ICS

            ' The lookup runs only for a non-empty identifier; the debtor fields below are stored
            ' either way.
            If strMandatICS <> "" Then

                Dim le_sql As String = ""
                Dim ds_infos_banque As DataTable = Nothing
                ' Single quotes are doubled before the values are embedded. The company-name
                ' filter is appended only when IsEmpty does not report gstrSocieteSelectionne as
                ' empty.
                le_sql = _
                "SELECT * " & _
                                "FROM SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR " & _
                                "WHERE " & _
                                " SOCIETE.SOC_CODE=DOMICILIATION_SOCIETE.SOC_CODE" & " AND " & _
                                " DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE" & " AND " & _
                                " NO_EMETTEUR.DOS_EMETTEUR='" & Replace(strMandatICS, "'", "''") & "'" & _
                                If(IsEmpty(gstrSocieteSelectionne, True), "", " AND SOCIETE.SOC_NOM = '" & Replace(gstrSocieteSelectionne, "'", "''") & "'") & _
                                ";"

                ds_infos_banque = BaseDeDonnees.RecupererDonneesBase(le_sql, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

                ' If several rows match, only the first is used.
                If Not IsNothing(ds_infos_banque) AndAlso ds_infos_banque.Rows.Count > 0 Then
                    Me.strSocNom = ds_infos_banque.Rows(0)("SOC_NOM").ToString
                    ' Read by its table-qualified name, because DOS_CODE comes back from both
                    ' DOMICILIATION_SOCIETE and NO_EMETTEUR in this join.
                    Me.strDocCode = ds_infos_banque.Rows(0)("DOMICILIATION_SOCIETE.DOS_CODE").ToString
                    Me.strDosCb = ds_infos_banque.Rows(0)("DOS_CB").ToString
                    Me.strDocCg = ds_infos_banque.Rows(0)("DOS_CG").ToString
                    Me.strDocCompte = ds_infos_banque.Rows(0)("DOS_COMPTE").ToString
                    Me.strDosCleRIB = ds_infos_banque.Rows(0)("DOS_CLERIB").ToString
                    Me.strDocEmetteur = ds_infos_banque.Rows(0)("DOS_EMETTEUR").ToString
                    Me.strDosIntitulé = ds_infos_banque.Rows(0)("DOS_INTITULE").ToString
                    Me.strSocAd1 = ds_infos_banque.Rows(0)("SOC_AD1").ToString
                    Me.strSocAd2 = ds_infos_banque.Rows(0)("SOC_AD2").ToString
                    Me.strCocCp = ds_infos_banque.Rows(0)("SOC_CP").ToString
                    Me.strSocVille = ds_infos_banque.Rows(0)("SOC_VILLE").ToString
                    Me.strSocCodePays = ds_infos_banque.Rows(0)("SOC_CODEPAYS").ToString
                End If
            End If

            Me.strCodeBenef = cbosCodeBenef
            Me.strRaisonSociale = txtRaisonSociale
            Me.strAdresse1 = txtAdresse1
            Me.strAdresse2 = txtAdresse2
            Me.strCodePays = cboCodePays
            Me.strCompte = cbosCompte
            Me.strBanque = cbosBanque
            Me.strCodeBic = txtCodeBic
            Me.strCodePaysBanque = cboCodePaysBanque
            Me.strIban = Iban
            Me.strMandatRef = sMandatRef
            Me.strMandatType = sMandatType

        Catch le_err As Exception
            Throw New Exception(le_err.Message.Remove(le_err.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    ''' <summary>
    ''' Runs once before the report prints, ahead of the detail band handler.
    ''' </summary>
    Private Sub XR_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        Me.intParcourir = 0

        ' With no data source, these settings print the detail band exactly once, so the form
        ' appears with only the constructor's fields.
        Me.Detail.RepeatCountOnEmptyDataSource = 1
        Me.Detail.PrintOnEmptyDataSource = True

        ' For example, 14:05 on 3 March 2024 prints as "03/03/2024 14:05".
        Me.lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm")

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        ' The creditor label is guarded by the company name, but the authorisation text below
        ' embeds it unconditionally, even when it is empty.
        If Strings.Trim(gstrSocieteSelectionne) <> "" Then Me.lblCreancier.Text = "Creditore : " & vbCrLf & gstrSocieteSelectionne
        Me.lblAutorisation.Text = "La sottoscrizione del presente mandato comporta (A) l’autorizzazione a  " & gstrSocieteSelectionne & " a richiedere alla banca del debitore l’addebito del suo conto e (B) l’autorizzazione alla banca del debitore di procedere a tale addebito conformemente alle disposizioni impartite da " & gstrSocieteSelectionne & ". " & vbCrLf & "Il debitore ha diritto di ottenere il rimborso dalla propria Banca secondo gli accordi ed alle condizioni che regolano il rapporto con quest’ultima.  Se del caso, il rimborso deve essere richiesto nel termine di 8 settimane a decorrere dalla data di addebito in conto. "

        If Strings.Trim(Me.strRaisonSociale) <> "" Then Me.lblNomDebiteur.Text = Strings.Trim(Me.strRaisonSociale)
        If Strings.Trim(Me.strAdresse1) <> "" Then Me.lblAdresse1Debiteur.Text = Strings.Trim(Me.strAdresse1)
        If Strings.Trim(Me.strAdresse2) <> "" Then Me.lblAdresse2Debiteur.Text = Strings.Trim(Me.strAdresse2)
        If Strings.Trim(Me.strCodePays) <> "" Then Me.lblAdresse3Debiteur.Text = Strings.Trim(Me.strCodePays)
        ' Splits the untrimmed IBAN into eight groups of four characters. Mid returns "" past the
        ' end, so a 27-character value gives "IT60 X054 2811 1010 0000 0123 456 " with a trailing
        ' space, and characters after the 32nd are dropped.
        If Strings.Trim(Me.strIban) <> "" Then Me.lblIBAN.Text = Strings.Mid(Me.strIban, 1, 4) & " " & Strings.Mid(Me.strIban, 5, 4) & " " & Strings.Mid(Me.strIban, 9, 4) & " " & Strings.Mid(Me.strIban, 13, 4) & " " & Strings.Mid(Me.strIban, 17, 4) & " " & Strings.Mid(Me.strIban, 21, 4) & " " & Strings.Mid(Me.strIban, 25, 4) & " " & Strings.Mid(Me.strIban, 29, 4)
        If Strings.Trim(Me.strCodeBic) <> "" Then Me.lblBIC.Text = Me.strCodeBic
        If Strings.Trim(gstrSocieteSelectionne) <> "" Then Me.lblNomCreancier.Text = Strings.Trim(gstrSocieteSelectionne)
        If Strings.Trim(Me.strDocEmetteur) <> "" Then Me.lblIdentifiantCreancier.Text = Strings.Trim(Me.strDocEmetteur)
        ' Each part is trimmed before joining and the result is trimmed again. If both parts are
        ' empty, the lone joining space trims to "" and the label is left unchanged.
        If Strings.Trim(Strings.Trim(Me.strSocAd1) & " " & Strings.Trim(Me.strSocAd2)) <> "" Then Me.lblAdresse1Creancier.Text = Strings.Trim(Strings.Trim(Me.strSocAd1) & " " & Strings.Trim(Me.strSocAd2))
        If Strings.Trim(Strings.Trim(Me.strCocCp) & " " & Strings.Trim(Me.strSocVille)) <> "" Then Me.lblAdresse2Creancier.Text = Strings.Trim(Strings.Trim(Me.strCocCp) & " " & Strings.Trim(Me.strSocVille))
        If Strings.Trim(Me.strSocCodePays) <> "" Then Me.lblAdresse3Creancier.Text = Strings.Trim(Me.strSocCodePays)
        If Strings.Trim(Me.strMandatRef) <> "" Then Me.lblRUM.Text = "Riferimento del mandato (da indicare  a cura del creditore) " & vbCrLf & Strings.Trim(Me.strMandatRef)

        ' The comparison with "Récurrent" ignores case. Any other non-empty type checks the
        ' one-off box, and an empty type leaves both boxes unchecked.
        If Strings.Trim(Me.strMandatType) <> "" AndAlso Strings.Trim(Me.strMandatType).ToUpper = "Récurrent".ToUpper() Then

            Me.chkPaiementRecurrent.Checked = True
            Me.chkPaimentPonctuel.Checked = False

        ElseIf Strings.Trim(Me.strMandatType) <> "" Then

            Me.chkPaiementRecurrent.Checked = False
            Me.chkPaimentPonctuel.Checked = True

        Else

            Me.chkPaiementRecurrent.Checked = False
            Me.chkPaimentPonctuel.Checked = False

        End If

        ' Rebuilt on every detail pass because it embeds the selected company name.
        Me.lblTiersDebiteurBlaBla.Text = "Nome della controparte di riferimento del debitore: se si effettua un pagamento relativo a un contratto tra " & gstrSocieteSelectionne & " e un altro soggetto diverso dal debitore indicato nel presente mandato (ad es. pagamento di fatture intestate a terzi) indicare il nominativo di tale soggetto" & vbCrLf & "Se il pagamento concerne il sottoscrittore lasciare in bianco"

        'Isolement de la slide Ultimate
        If gintUltimate = 0 Then
            Me.DetailReportUltimate.Visible = False
        Else
            Me.DetailReportUltimate.Visible = True
        End If


        ' Counts completed detail passes since the last XR_BeforePrint reset.
        Me.intParcourir = Me.intParcourir + 1

    End Sub

End Class

' Prints a DevExpress report of one received statement file by walking that file's rows with a
' single shared cursor, intLigneFichier, which the report, page-header and detail-band BeforePrint
' handlers read and advance in turn. Each row carries a record code: 10 opens a statement and
' refreshes the stored header fields, 20 fills one movement line, and 30 fills the totals and
' switches the visible bands from movement lines to the recap. The report's own BeforePrint must
' run first, because it loads and sorts the rows and reads the opening header. The page header
' then repaints the stored header on every page, and starts a new statement when it lands on a
' code 10 row.
Imports TurboDLL
Imports TurboDLL.General
Imports DevExpress.XtraReports.UI

Public Class XR_REL_InfosComplementaires_Intraday_DORVIMEX

    ''' <summary>
    ''' Header values of the statement being printed, kept here so each page header can repaint them
    ''' after the cursor has moved on.
    ''' </summary>
    Dim entete_strNomFichier As String = Nothing
    Dim entete_DateReception As Date = Nothing
    Dim entete_strNumeroCommercant As String = Nothing
    Dim entete_strDomiciliationBancaire As String = Nothing
    Dim entete_strBanque As String = Nothing
    Dim entete_strNumeroReleve As String = Nothing

    '-------------------------RECAP----------------------

    Dim recapitulatif_strMontantTotalNet As String = Nothing
    Dim recapitulatif_strMontantTotalDebit As String = Nothing
    Dim recapitulatif_strMontantTotalCredit As String = Nothing
    Dim recapitulatif_strCommissionDebit As String = Nothing
    Dim recapitulatif_strCommissionCredit As String = Nothing

    ''' <summary>
    ''' Cursor into drLignesFichierComplet shared by every band handler; it stays -1 until the
    ''' report's BeforePrint sets it.
    ''' </summary>
    Dim intIDReleve As Integer = -1
    Dim intLigneFichier As Integer = -1

    Dim dtDataTableTraitement As DataTable = Nothing
    Dim drLignesFichierComplet As DataRow() = Nothing
    Dim drLignesFichierLignesUniques As DataRow() = Nothing

    ''' <summary>
    ''' Holds the index of the last row, not the row count; the handlers stop advancing the cursor
    ''' at this value.
    ''' </summary>
    Dim intNombreLignes As Integer = -1

    ''' <summary>
    ''' Lets Detail2 print once when the cursor reaches the last row, and hides it on any later
    ''' pass.
    ''' </summary>
    Dim blnTerminerDocument As Boolean = False
    ''' <summary>
    ''' Set by the page header when a new statement begins mid-report, so the next detail fill first
    ''' steps past the code 10 row.
    ''' </summary>
    Dim blnNouveauReleve As Boolean = False

    Public Sub New(ByVal dtDataTableTraitementPP As DataTable, ByVal strNomFichierPP As String)

        Try
            InitializeComponent()

            entete_strNomFichier = strNomFichierPP
            dtDataTableTraitement = dtDataTableTraitementPP
            Text26.Text = gstrNomProduit


            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Drops the last character of the message, then appends the report's class name, so a
            ' message ending in a period reads as one sentence with the added context.
            Throw New System.Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub XR_REL_InfosComplementaires_CB_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        ' Doubles single quotes so a file name containing one stays a valid filter literal. The
        ' sort groups each statement's rows and orders them code 10, then 20, then 30 within it;
        ' the handlers depend on that order.
        drLignesFichierComplet = dtDataTableTraitement.Select("NOM_FICHIER='" & Replace(entete_strNomFichier, "'", "''") & "'", "NOM_FICHIER, ID_RELEVE, CODE_ENREGISTREMENT")


        intNombreLignes = drLignesFichierComplet.Length - 1
        ' The detail band repeats once per row after the first: for example, 6 rows give index 5
        ' and 5 repetitions, because row 0 is read here as the opening header.
        Me.Detail.RepeatCountOnEmptyDataSource = intNombreLignes

        intLigneFichier = 0
        Detail1.Visible = True
        AfficherDetails()
        sub_entete_BackupInfos()
        ' Row 0 has been consumed as the opening header, so the band handlers start at row 1.
        intLigneFichier = 1
    End Sub

    Private Sub PageHeader_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PageHeader.BeforePrint
        lblDate.Text = Date.Now.ToString

        If IsNothing(drLignesFichierComplet) = False AndAlso drLignesFichierComplet.Length > 0 Then
            ' When row 1 is a code 10 row, its header is stored and shown, and the movement bands
            ' are restored.
            If drLignesFichierComplet(intLigneFichier).Item("CODE_ENREGISTREMENT").ToString = "10" AndAlso intLigneFichier = 1 Then
                AfficherDetails()
                sub_entete_BackupInfos()
                sub_entete_RemplirInfos()
            ElseIf drLignesFichierComplet(intLigneFichier).Item("CODE_ENREGISTREMENT").ToString = "10" AndAlso intLigneFichier <> 1 Then
                sub_entete_BackupInfos()
                sub_entete_RemplirInfos()
                blnNouveauReleve = True
                sub_detail_remplirdetails()

            Else
                ' On a continuation page, repaints the header stored from the last code 10 row
                ' read.
                sub_entete_RemplirInfos()
            End If

            intIDReleve = CType(drLignesFichierComplet(intLigneFichier).Item("ID_RELEVE"), Integer)
            Detail1.PrintOnEmptyDataSource = True

            If intLigneFichier = 0 Then
                intLigneFichier = intLigneFichier + 1
                Me.Detail1.Visible = True
            End If
        End If
    End Sub

    Private Sub sub_entete_BackupInfos()
        ' Reads every header field from the row under the cursor; the bank name is looked up from
        ' the DOS_CB column.
        entete_DateReception = TransformeCDateTime(drLignesFichierComplet(intLigneFichier).Item("DATE_RECEPTION"))

        entete_strDomiciliationBancaire = drLignesFichierComplet(intLigneFichier).Item("DOS_CB").ToString & " " & drLignesFichierComplet(intLigneFichier).Item("DOS_CG").ToString & " " & drLignesFichierComplet(intLigneFichier).Item("DOS_COMPTE").ToString & " " & drLignesFichierComplet(intLigneFichier).Item("DOS_CLERIB").ToString
        entete_strBanque = GetBanqueFromCodeBanque(CType(drLignesFichierComplet(intLigneFichier).Item("DOS_CB"), String))
        entete_strNomFichier = drLignesFichierComplet(intLigneFichier).Item("NOM_FICHIER")
        entete_strNumeroCommercant = drLignesFichierComplet(intLigneFichier).Item("EMETEUR")
        entete_strNumeroReleve = drLignesFichierComplet(intLigneFichier).Item("ID_RELEVE")
    End Sub

    Private Sub sub_entete_RemplirInfos()

        PH_NOM_FICHIER.Text = entete_strNomFichier
        PH_DATE_RECEPTION.Text = Format(entete_DateReception, "dd/MM/yyyy")
        PH_DOMICILIATION_BANCAIRE.Text = entete_strDomiciliationBancaire
        PH_BANQUE.Text = entete_strBanque
        PH_NUMERO_RELEVE.Text = entete_strNumeroReleve

    End Sub

    Private Sub sub_detail_remplirdetails()

        ' Skips the code 10 row the page header has just read, so the fill starts on the
        ' statement's first movement.
        If blnNouveauReleve Then
            intLigneFichier = intLigneFichier + 1
            blnNouveauReleve = False
        End If

        dtumCompte.Text = drLignesFichierComplet(intLigneFichier).Item("DOS_CB").ToString & drLignesFichierComplet(intLigneFichier).Item("DOS_CG").ToString & drLignesFichierComplet(intLigneFichier).Item("DOS_COMPTE").ToString & drLignesFichierComplet(intLigneFichier).Item("DOS_CLERIB").ToString
        dtLibelle.Text = drLignesFichierComplet(intLigneFichier).Item("ECR_LIBELLE1")
        dtDevise.Text = drLignesFichierComplet(intLigneFichier).Item("ECR_MONNAIE")
        ' An empty date column prints as blank instead of being formatted.
        dtDateOpe.Text = If(IsEmpty(drLignesFichierComplet(intLigneFichier).Item("ECR_DATE1"), True), "", Format(drLignesFichierComplet(intLigneFichier).Item("ECR_DATE1"), "dd/MM/yyyy"))
        dtDateValeur.Text = If(IsEmpty(drLignesFichierComplet(intLigneFichier).Item("ECR_DATE2"), True), "", Format(drLignesFichierComplet(intLigneFichier).Item("ECR_DATE2"), "dd/MM/yyyy"))
        dtMotifRejet.Text = drLignesFichierComplet(intLigneFichier).Item("ECR_MOTIF_REJET").ToString
        dtExoneration.Text = drLignesFichierComplet(intLigneFichier).Item("STATUT")
        dtMontant.Text = drLignesFichierComplet(intLigneFichier).Item("ECR_MONTANT")
        dt_Reference.Text = drLignesFichierComplet(intLigneFichier).Item("ECR_LIBELLE2")
        dtLibelleComplementaire.Text = drLignesFichierComplet(intLigneFichier).Item("ECR_LIBELLE3")

        AfficherDetails()
    End Sub

    Private Sub Detail1_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail1.BeforePrint

        ' Codes other than 10, 20 and 30 change no field, but the cursor still advances below.
        Select Case drLignesFichierComplet(intLigneFichier).Item("CODE_ENREGISTREMENT").ToString
            Case "10"
                sub_entete_BackupInfos()
            Case "20"
                sub_detail_remplirdetails()
            Case "30"
                AfficherRecap()
        End Select
        ' Stops at the last index, so later reads of the current row never go past the end of the
        ' array.
        If intLigneFichier < intNombreLignes Then
            intLigneFichier = intLigneFichier + 1
        End If
    End Sub


    Private Sub Detail2_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail2.BeforePrint
        If intNombreLignes = intLigneFichier Then
            If blnTerminerDocument = False Then
                blnTerminerDocument = True
            Else
                Detail2.Visible = False
            End If
        End If
    End Sub

    Private Sub Detail3_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail3.BeforePrint
        ' Hides the page break after the last row, so no blank page follows the final recap.
        If intLigneFichier = intNombreLignes Then
            XrPageBreak1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The credit and debit totals are followed by the row's currency; showing the recap hides the
    ''' movement band and the separator line.
    ''' </summary>
    Public Sub AfficherRecap()
        dtMontantCredit.Text = drLignesFichierComplet(intLigneFichier).Item("MONTANT_CREDITS").ToString & " " & drLignesFichierComplet(intLigneFichier).Item("ECR_MONNAIE").ToString
        dtMontantDebit.Text = drLignesFichierComplet(intLigneFichier).Item("MONTANT_DEBITS").ToString & " " & drLignesFichierComplet(intLigneFichier).Item("ECR_MONNAIE").ToString

        dtTxTotal.Text = drLignesFichierComplet(intLigneFichier).Item("NB_ECRITURES").ToString
        Me.Detail1.Visible = False
        Me.Detail2.Visible = True
        Me.Detail3.Visible = True
        Me.XrLine2.Visible = False
    End Sub

    ''' <summary>
    ''' Reverse of AfficherRecap: the movement band and separator line become visible and the recap
    ''' bands are hidden.
    ''' </summary>
    Public Sub AfficherDetails()
        Me.Detail2.Visible = False
        Me.Detail3.Visible = False
        Me.Detail1.Visible = True
        Me.XrLine2.Visible = True
    End Sub

    ''' <summary>
    ''' Looks up the agency's second label in the AGENCE table. Both codes are passed through
    ''' Crypter before matching, and the result is passed through DeCrypter; an empty string is
    ''' returned when no value comes back.
    ''' </summary>
    Function GetNomBanque(ByVal CodeBanque As String, ByVal CodeGuichet As String) As String
        Const strChampCode_Banque As String = "code_banque"
        Const strChampCode_Agence As String = "code_agence"
        Const strChampLibelle2_Agence As String = "libelle2_agence"

        Dim strNomBanque As String = CType(BaseDeDonnees.RecupererDonneeChamp(BaseDeDonnees.ListeBDD.BPBQUEAG, _
                                                                                "AGENCE", _
                                                                                strChampLibelle2_Agence, _
                                                                                strChampCode_Banque & " = '" & Replace(TurboDLL.General.Crypter(CodeBanque), "'", "''") & "' AND " & _
                                                                                strChampCode_Agence & " = '" & Replace(TurboDLL.General.Crypter(CodeGuichet), "'", "''") & "'", _
                                                                                "", _
                                                                                Nothing), String)

        If strNomBanque Is Nothing Then
            Return ""
        Else
            Return TurboDLL.General.DeCrypter(strNomBanque)
        End If
    End Function

End Class

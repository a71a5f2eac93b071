' Prints a report of rejected direct debits for one file from a DataTable, walking the file's rows
' by hand with a shared cursor, intLigneFichier, instead of binding data. Rows are handled by
' their CODE_ENREGISTREMENT: "31" loads a statement header, "34" fills one rejected-payment line,
' and "39" switches the bands to the recap. The report's BeforePrint loads the rows and reads row
' 0, the page header refreshes the header fields, and each Detail1 pass handles the row under the
' cursor and moves it on. Detail2 and Detail4 check whether the cursor has reached the last index
' to end the document cleanly.
Imports DevExpress.XtraReports.UI
Public Class XR_REL_InfosComplementaires_ChequeImpaye

#Region "Variables Globales"

    Dim TAUX_FRANC As Double = 6.55957


    Dim entete_strNomFichier As String = Nothing
    Dim entete_DateReception As Date = Nothing
    Dim entete_strDomiciliationBancaire As String = Nothing
    Dim entete_strDateRejetPrelevement As String = Nothing
    Dim entete_strEmetteur As String = Nothing

    Dim recapitulatif_intNBPrelevementRejete As Integer = 0
    Dim recapitulatif_intMontantTotal As Integer = 0
    Dim intLigneFichier As Integer = -1
    Dim dtDataTableTraitement As DataTable = Nothing
    Dim drLignesFichierComplet() As DataRow = Nothing
    Dim intNombreLignes As Integer = -1
    Dim intNombreInformation As Integer = 0
    Dim blnTerminerDocument As Boolean = False
    Dim blnNouveauReleve As Boolean = False
    Dim blnRecapAffiche As Boolean = False
    Dim blnNoDetails As Boolean = False
#End Region

    ''' <summary>
    ''' Keeps the table and file name for BeforePrint, which does the row selection; nothing is read
    ''' from the table here.
    ''' </summary>
    Public Sub New(ByVal dtDataTableTraitementPP As DataTable, ByVal strNomFichierPP As String)
        Try
            '=== Appel obligatoire.
            InitializeComponent()
            '=== Ajoute les initialisations.
            entete_strNomFichier = strNomFichierPP
            dtDataTableTraitement = dtDataTableTraitementPP

            Me.Text26.Text = TurboDLL.General.gstrNomProduit
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Rethrows with the last character of the original message dropped and the text after
            ' the last dot of Me.ToString appended, so the error names this report.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

#Region "Init Infos"
    Private Sub XR_REL_InfosComplementaires_CB_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        ' Single quotes in the name are doubled so the filter expression stays valid. The codes
        ' are compared as strings, so "31" < "34" < "39", and each statement's rows come out as
        ' header, details, then recap.
        drLignesFichierComplet = dtDataTableTraitement.Select("NOM_FICHIER='" & Replace(entete_strNomFichier, "'", "''") & "'", "NOM_FICHIER, ID_RELEVE, CODE_ENREGISTREMENT")
        ' Holds the last index, not the count. For example, 5 rows give 4.
        intNombreLignes = drLignesFichierComplet.Length - 1
        ' The Detail band repeats once per row after row 0, because row 0 is consumed below. With
        ' 5 rows it makes 4 passes, covering rows 1 to 4.
        Me.Detail.RepeatCountOnEmptyDataSource = intNombreLignes
        intLigneFichier = 0
        Me.Detail1.Visible = True
        Call AfficherDetails()
        '=== Récupération des infos
        Call sub_entete_BackupInfos()
        ' The cursor starts at 1 for the page header and Detail1, since row 0's header values are
        ' already saved.
        intLigneFichier = 1

    End Sub
#End Region

#Region "GroupHeader1"
    Private Sub PageHeader_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PageHeader.BeforePrint
        blnNoDetails = True
        Me.lblDate.Text = Date.Now.ToString

        If Not IsNothing(drLignesFichierComplet) Then
            If drLignesFichierComplet.Length > 0 Then
                ' At index 1 the header values only need refreshing from the current row.
                If drLignesFichierComplet(intLigneFichier)("CODE_ENREGISTREMENT").ToString = "31" And intLigneFichier = 1 Then
                    Call AfficherDetails()
                    Call sub_entete_BackupInfos()
                    Call sub_entete_RemplirInfos()
                ElseIf drLignesFichierComplet(intLigneFichier)("CODE_ENREGISTREMENT").ToString = "31" And intLigneFichier <> 1 Then
                    Call sub_entete_BackupInfos()
                    Call sub_entete_RemplirInfos()
                    blnNouveauReleve = True
                    Call sub_detail_remplirdetails()
                Else
                    Call sub_entete_RemplirInfos()
                End If
                ' The bands are filled from the row array instead of bound data, so Detail1 must
                ' print with an empty data source.
                Detail1.PrintOnEmptyDataSource = True
                If intLigneFichier = 0 Then
                    intLigneFichier += 1
                    Me.Detail1.Visible = True
                End If
            End If
        End If

    End Sub


    Private Sub sub_entete_BackupInfos()
        ' .Date drops the time part of DATE_RECEPTION.
        entete_DateReception = CDate(drLignesFichierComplet(intLigneFichier)("DATE_RECEPTION")).Date
        entete_strDateRejetPrelevement = "Prélèvements rejetés du " & Format(drLignesFichierComplet(intLigneFichier)("DATE_RELEVE"), "dd/MM/yyyy")
        ' Joins the four bank fields with single spaces. For example, "A", "B", "C", "D" gives "A
        ' B C D".
        Me.entete_strDomiciliationBancaire = drLignesFichierComplet(intLigneFichier)("DOS_CB").ToString & " " & drLignesFichierComplet(intLigneFichier)("DOS_CG").ToString & " " & drLignesFichierComplet(intLigneFichier)("DOS_COMPTE").ToString & " " & drLignesFichierComplet(intLigneFichier)("DOS_CLERIB").ToString
        entete_strEmetteur = drLignesFichierComplet(intLigneFichier)("EMETEUR")
        entete_strNomFichier = drLignesFichierComplet(intLigneFichier)("NOM_FICHIER")

    End Sub

    Private Sub sub_entete_RemplirInfos()
        Me.PH_NOM_FICHIER.Text = entete_strNomFichier
        Me.PH_DATE_RECEPTION.Text = entete_DateReception
        Me.PH_DOMICILIATION_BANCAIRE.Text = entete_strDomiciliationBancaire
        Me.PH_DATE_REJET_PRELEVEMENT.Text = entete_strDateRejetPrelevement
        Me.PH_EMETTEUR.Text = entete_strEmetteur
    End Sub


#End Region

#Region "Infos chèques"
    ''' <summary>
    ''' Reads the row under the cursor without moving it, except when a page header has just flagged
    ''' a new statement.
    ''' </summary>
    Private Sub sub_detail_remplirdetails()

        If blnNouveauReleve Then
            intLigneFichier += 1
            blnNouveauReleve = False
        End If

        Me.DT_NUM_CHEQUE.Text = drLignesFichierComplet(intLigneFichier)("ECR_LIBELLE2").ToString
        ' A null operation date shows as "-" instead of failing in Format.
        If drLignesFichierComplet(intLigneFichier)("ECR_DATE1") Is DBNull.Value Then
            Me.DT_DATE_OPERATION.Text = "-"
        Else
            Me.DT_DATE_OPERATION.Text = Format(drLignesFichierComplet(intLigneFichier)("ECR_DATE1"), "dd/MM/yyyy")

        End If

        Me.DT_REFERENCE.Text = drLignesFichierComplet(intLigneFichier)("ECR_LIBELLE3").ToString
        Me.DT_RIB.Text = drLignesFichierComplet(intLigneFichier)("ECR_LIBELLE1").ToString
        ' The original amount and the rejected total both go through FormaterMontant with 2 as its
        ' second argument, followed by the row's currency.
        Me.DT_MONTANT_ORIGINE.Text = TurboDLL.General.FormaterMontant(drLignesFichierComplet(intLigneFichier)("ECR_MONTANT").ToString, 2) & " " & drLignesFichierComplet(intLigneFichier)("ECR_MONNAIE").ToString
        Me.DT_MONTANT_REJET.Text = TurboDLL.General.FormaterMontant(drLignesFichierComplet(intLigneFichier)("MONTANT_TOTAL").ToString, 2) & " " & drLignesFichierComplet(intLigneFichier)("ECR_MONNAIE").ToString

        Call AfficherDetails()

    End Sub

#End Region

#Region "Détail"

    Private Sub Detail1_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail1.BeforePrint

        ' Each pass handles exactly the row under the cursor. Its code decides whether it saves a
        ' header, prints a detail line, or shows the recap.
        Select Case drLignesFichierComplet(intLigneFichier)("CODE_ENREGISTREMENT").ToString
            Case "31"
                Call sub_entete_BackupInfos()
            Case "34"
                Call sub_detail_remplirdetails()
                intNombreInformation += 1
                blnRecapAffiche = False
                blnNoDetails = False
            Case "39"
                Call AfficherRecap()
                ' A null settlement date shows as "-".
                If drLignesFichierComplet(intLigneFichier)("DATE_REGLEMENT") Is DBNull.Value Then
                    Me.RECAP_DATE_PRESENTATION.Text = "-"
                Else
                    Me.RECAP_DATE_PRESENTATION.Text = Format(drLignesFichierComplet(intLigneFichier)("DATE_REGLEMENT"), "dd/MM/yyyy")
                End If
                Me.RECAP_MONTANT_TOTAL.Text = TurboDLL.General.FormaterMontant(drLignesFichierComplet(intLigneFichier)("MONTANT_TOTAL").ToString, 2) & " " & drLignesFichierComplet(intLigneFichier)("ECR_MONNAIE").ToString
        End Select

        ' The cursor stops at the last index, so Detail2 and Detail4 can detect the end of the
        ' file by equality.
        If intLigneFichier < intNombreLignes Then
            intLigneFichier += 1
        End If
    End Sub

    Private Sub Detail2_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail2.BeforePrint
        ' On the last row the page break and cross-band lines are hidden, so the final recap is
        ' not followed by an empty page.
        If intLigneFichier = intNombreLignes Then
            Me.XrPageBreak1.Visible = False
            Me.XrCrossBandLine1.Visible = False
            Me.XrCrossBandLine2.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Hides the detail band and shows the recap bands. AfficherDetails sets the opposite state.
    ''' </summary>
    Sub AfficherRecap()
        Me.Detail1.Visible = False
        Me.Detail2.Visible = True
        Me.Detail4.Visible = True
        Me.XrLine2.Visible = False

    End Sub

    Sub AfficherDetails()
        Me.Detail4.Visible = False
        Me.Detail2.Visible = False
        Me.Detail1.Visible = True
        Me.XrLine2.Visible = True

    End Sub
    Private Sub Detail4_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail4.BeforePrint
        '=== Si c'est la dernière ligne du fichier, ajouter le récapitulatif.
        If intNombreLignes = intLigneFichier Then
            ' The first pass at the last row lets the recap print. Any later pass hides Detail4,
            ' so the recap appears only once at the end.
            If blnTerminerDocument = False Then
                blnTerminerDocument = True
            Else
                Me.Detail4.Visible = False
            End If

        End If
    End Sub

#End Region


End Class

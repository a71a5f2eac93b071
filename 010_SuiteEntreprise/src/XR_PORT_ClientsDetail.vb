' Fills a DevExpress report with one client's details, followed by one detail band for each bank
' account in a client table. The constructor wraps the table in a DataView. The report's
' BeforePrint reads the first row for the client fields and counts the account changes in the
' DOC_CODE column. It then makes the account band repeat that many times over an empty data
' source. Each repetition's BeforePrint moves a shared row cursor to the next account and shows
' that account's agency and RIB, so rows must arrive grouped by DOC_CODE.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports TurboDLL

Public Class XR_PORT_ClientsDetail

    Dim viewDataView As DataView = Nothing
    Dim strNomSoc As String = ""
    ''' <summary>
    ''' Index of the row whose account was printed last, where -1 means no account has been printed
    ''' yet. Both BeforePrint handlers share it to step through the accounts one band at a time.
    ''' </summary>
    Dim intPositionComptePrecedent As Integer = -1
    Dim drListeGroupe() As DataRow

    ''' --- A utiliser pou un Datsource ou un DataView pour la création ou modification d'un rapport
    ''' <summary>Initialise une nouvelle instance de la classe 
    ''' <see cref="XR_PORT_ClientsDetail" /> class.</summary>
    ''' <param name="dTablePP">The datatable en entrée (liste des clients).</param>
    ''' <param name="strNomSocPP">Le nom de la société à imprimer.</param>
    ''' <remarks>A utiliser pou un Datsource ou un DataView pour la création 
    ''' ou modification d'un rapport</remarks>
    Public Sub New(ByVal dTablePP As DataTable, ByVal strNomSocPP As String)

        MyBase.New()

        Try
            InitializeComponent()
            ' While language administration is running, construction stops right after
            ' InitializeComponent, so the view and the company name stay unset.
            If gblnAdministrationDesLanguesEnCours = True Then
                Exit Sub
            End If

            viewDataView = New DataView(dTablePP)
            strNomSoc = strNomSocPP

            Me.Text11.Text = gstrNomProduit
            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Rebuilds the error from the original message minus its last character, followed by
            ' the class name taken from after the last dot of the type's full name.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint

        Dim lngMaxComptes As Integer = 0
        Dim blnFirst As Boolean = False
        Dim intPositionCompte As Integer = -1

        ' Resetting the cursor here makes each new print pass start again at the first account
        ' instead of continuing after the last one printed.
        intPositionComptePrecedent = -1
        Me.lblDate.Text = Format$(Now(), "dd/MM/yyyy HH:mm")
        Me.lblNomSociete.Text = Traduire("Société :") & " " & strNomSoc

        For Each row As System.Data.DataRow In viewDataView.Table.Rows
            If Not blnFirst Then
                blnFirst = True
                ' Only the first row supplies the client fields, because every row is expected to
                ' belong to the same client.
                Me.lblDetailClient.Text = TransformeCStr(row("CLI_CODE"), False, True)
                Me.lblCliCode.Text = TransformeCStr(row("CLI_CODE"), False, True)
                Me.lblCliRs.Text = TransformeCStr(row("CLI_RS"), False, True)
                Me.lblCliSiren.Text = TransformeCStr(row("CLI_SIREN"), False, True)
                If TransformeCStr(row("CLI_AD2"), False, True) = "" Then
                    Me.lblCliAdresse.Text = TransformeCStr(row("CLI_AD1"), False, True) & vbCrLf & TransformeCStr(row("CLI_CP"), False, True) & " " & TransformeCStr(row("CLI_VILLE"), False, True)
                Else
                    Me.lblCliAdresse.Text = TransformeCStr(row("CLI_AD1"), False, True) & vbCrLf & TransformeCStr(row("CLI_AD2"), False, True) & vbCrLf & TransformeCStr(row("CLI_CP"), False, True) & " " & TransformeCStr(row("CLI_VILLE"), False, True)
                End If
                Me.lblCliTel.Text = TransformeCStr(row("CLI_TEL"), False, True)
                Me.lblCliRefTire.Text = TransformeCStr(row("CLI_REFTIRE"), False, True)
                ' The first row's account counts only when its DOC_CODE is not -1, so a table
                ' whose codes are all -1 yields zero accounts.
                intPositionCompte = DirectCast(row("DOC_CODE"), Integer)
                If intPositionCompte <> -1 Then
                    lngMaxComptes = lngMaxComptes + 1
                End If
            Else
                ' Each change of DOC_CODE between consecutive rows counts one more account. For
                ' codes 5, 5, 7 the total is 2, while 5, 7, 5 gives 3.
                If intPositionCompte <> DirectCast(row("DOC_CODE"), Integer) Then
                    intPositionCompte = DirectCast(row("DOC_CODE"), Integer)
                    lngMaxComptes = lngMaxComptes + 1
                End If
            End If
        Next
        ' Positionne le nombre de comptes
        Me.DetailCompte.RepeatCountOnEmptyDataSource = lngMaxComptes
        Me.DetailCompte.PrintOnEmptyDataSource = True
        ' With no account, the account header, band and footer are hidden, so only the client
        ' block prints.
        If lngMaxComptes = 0 Then
            Me.GroupHeaderCompte.Visible = False
            Me.DetailCompte.Visible = False
            Me.GroupFooter.Visible = False
        Else
            Me.DetailCompte.Visible = True
            Me.DetailCompte.RepeatCountOnEmptyDataSource = lngMaxComptes
            Me.GroupHeaderCompte.Visible = True
            Me.GroupFooter.Visible = True
            Me.DetailCompte.PrintOnEmptyDataSource = True
        End If

    End Sub

    Private Sub DetailCompte_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCompte.BeforePrint

        Dim lngCpt1 As Integer = 0

        For lngCpt1 = 0 To viewDataView.Table.Rows.Count - 1
            ' The first call takes row 0. Later calls take the first row after the previous one
            ' whose DOC_CODE differs from it. For codes 5, 5, 7 the calls pick row 0 and then row
            ' 2.
            If intPositionComptePrecedent = -1 OrElse (lngCpt1 > intPositionComptePrecedent AndAlso DirectCast(viewDataView(lngCpt1)("DOC_CODE"), Integer) <> DirectCast(viewDataView(intPositionComptePrecedent)("DOC_CODE"), Integer)) Then
                intPositionComptePrecedent = lngCpt1
                Me.lblDocAgence.Text = TransformeCStr(viewDataView(lngCpt1)("DOC_AGENCE"), False, True)
                Me.lblDocRib.Text = TransformeCStr(viewDataView(lngCpt1)("DOC_RIB"), False, True)
                Exit For
            End If
        Next
    End Sub

End Class

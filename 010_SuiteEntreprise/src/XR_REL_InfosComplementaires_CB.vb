' Prints a bank-card statement report from a flat table whose rows are read in order through one
' shared cursor, intIndexLigneFichier. Each statement is expected as a "31" header row, then its
' "33" transaction rows, then a "35" totals row. The constructor counts the distinct ID_RELEVE
' values, and the report's BeforePrint repeats the Detail band once per statement. For each
' statement, GroupHeader2 fills the header, Detail1 repeats once per transaction, and GroupFooter2
' fills the totals. Each fill method moves the cursor forward only when the current row has its
' own code, so the events must fire in this band order.
Imports TurboDLL.General

Public Class XR_REL_InfosComplementaires_CB


#Region "Declaration des variables"
    ''' <summary>
    ''' View over the table passed to the constructor; every fill method reads rows from it by
    ''' cursor position, not by filter.
    ''' </summary>
    Dim viewDataView As DataView = Nothing
    ''' <summary>
    ''' Statement being printed: set from the first row at construction, then replaced by each "31"
    ''' row; DetailReport uses it to count that statement's transactions.
    ''' </summary>
    Dim intIdReleve As Integer = -1
    Dim intNbReleves As Integer = -1
    ''' <summary>
    ''' Shared row cursor: starts at 0 and is advanced by remplirHeader, remplirDetails and
    ''' remplirRecap, each by one row, after it has used a row of its own code.
    ''' </summary>
    Dim intIndexLigneFichier As Integer = 0
    Dim dtDataTableTraitement As DataTable = Nothing
#End Region

    Public Sub New(ByVal dtDataTableTraitementPP As DataTable, _
                   ByVal strNomFichierPP As String)
        Try
            'Ajoute tous les controles suite à l'appel de la méthode InitializeComponent
            InitializeComponent()

            ' During language administration the constructor stops after building the controls, so
            ' viewDataView stays Nothing and the counters keep their -1 defaults.
            If gblnAdministrationDesLanguesEnCours Then
                Exit Sub
            End If

            viewDataView = New DataView(dtDataTableTraitementPP)
            If Not viewDataView Is Nothing Then
                ' Distinct ToTable over ID_RELEVE counts statements: rows with IDs 5,5,5,8,8 give
                ' 2.
                intNbReleves = viewDataView.ToTable(True, "ID_RELEVE").Rows.Count
                ' Reading row 0 of an empty table throws here, and the Catch below rethrows the
                ' error.
                intIdReleve = TransformeCInt(viewDataView(0)("ID_RELEVE"), 0D)
            End If

            dtDataTableTraitement = dtDataTableTraitementPP

            Me.Text26.Text = gstrNomProduit

            'Traduction de l'état
            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Drops the last character of the message and appends the text after the last dot of
            ' Me.ToString; "Index out of range." becomes "Index out of range dans la création de
            ' XR_REL_InfosComplementaires_CB".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) + " dans la création de " + _
                                "" + Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

#Region "Remplir PageHeader"

    Private Sub XR_REL_InfosComplementaires_CB_AfterPrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.AfterPrint

    End Sub

    Private Sub XR_REL_InfosComplementaires_CB_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        ' Makes the top band print once for each distinct statement counted in the constructor.
        Detail.RepeatCountOnEmptyDataSource = intNbReleves
    End Sub

    Private Sub remplirHeader()
        ' Runs only while rows remain and the current row is a "31" header; otherwise the cursor
        ' stays where it is.
        If viewDataView.Count > intIndexLigneFichier Then
            If TransformeCStr(viewDataView(intIndexLigneFichier)("CODE_ENREGISTREMENT"), False, True) = "31" Then
                'REMPLIR HEADER DE LA FACTURE

                Me.lblDate.Text = Date.Now.ToString

                Try
                    Me.PH_NOM_FICHIER.Text = viewDataView(intIndexLigneFichier)("NOM_FICHIER").ToString
                    ' Formats the reception date as day/month/year, for example 07/03/2021.
                    Me.PH_DATE_RECEPTION.Text = Format(viewDataView(intIndexLigneFichier)("DATE_RECEPTION"), "dd/MM/yyyy")

                    Me.PH_NUMERO_COMMERCANT.Text = viewDataView(intIndexLigneFichier)("ECR_LIBELLE1")

                    ' Bank domiciliation is four DOS_ fields joined by single spaces.
                    Me.PH_DOMICILIATION_BANCAIRE.Text = viewDataView(intIndexLigneFichier)("DOS_CB").ToString + " " + _
                        viewDataView(intIndexLigneFichier)("DOS_CG").ToString + " " + _
                        viewDataView(intIndexLigneFichier)("DOS_COMPTE").ToString + " " + _
                        viewDataView(intIndexLigneFichier)("DOS_CLERIB").ToString

                    Me.PH_BANQUE.Text = viewDataView(intIndexLigneFichier)("ECR_LIBELLE2").ToString
                    Me.PH_NUMERO_RELEVE.Text = viewDataView(intIndexLigneFichier)("NUMERO_RELEVE").ToString

                    ' Switches the current statement so DetailReport_BeforePrint counts the
                    ' transactions of this header's statement.
                    intIdReleve = TransformeCInt(viewDataView(intIndexLigneFichier)("ID_RELEVE"), 0D)

                Catch ex As Exception
                    ' Any error while filling the labels is swallowed, so some labels may stay
                    ' unfilled while the cursor still advances below.
                    Dim strMessage As String = ""
                End Try

                ' Steps past the header row so the next band reads the first "33" row.
                intIndexLigneFichier = intIndexLigneFichier + 1

            End If
        End If

    End Sub
#End Region

#Region "Remplir les Details"
    Private Sub remplirDetails()
        If viewDataView.Count > intIndexLigneFichier Then
            If TransformeCStr(viewDataView(intIndexLigneFichier)("CODE_ENREGISTREMENT"), False, True) = "33" Then

                ' A blank sale date leaves the label empty instead of a formatted date.
                If Not IsEmpty(viewDataView(intIndexLigneFichier)("ECR_DATE2"), True) Then
                    Me.DT_DATE_VENTE.Text = Format(viewDataView(intIndexLigneFichier)("ECR_DATE2"), "dd/MM/yyyy")
                Else
                    Me.DT_DATE_VENTE.Text = ""
                End If
                Me.DT_NUMERO_CARTE.Text = viewDataView(intIndexLigneFichier)("ECR_LIBELLE3").ToString
                Me.DT_NUMERO_AUTORISATION.Text = viewDataView(intIndexLigneFichier)("ECR_MOTIF_REJET").ToString

                'Traduire en Débit / Crédit le sens de la transaction
                If viewDataView(intIndexLigneFichier)("ECR_LIBELLE2").ToString = "D" Then
                    Me.DT_SENS_TRANSACTION.Text = "Débit"
                ElseIf viewDataView(intIndexLigneFichier)("ECR_LIBELLE2").ToString = "C" Then
                    Me.DT_SENS_TRANSACTION.Text = "Crédit"
                Else
                    Me.DT_SENS_TRANSACTION.Text = ""
                End If

                ' FormaterMontant is called with 2 and the currency code from ECR_MONNAIE is added
                ' after the amount; MONTANT_TOTAL in the next line is shown as the commission.
                Me.DT_MONTANT_TRANSACTION.Text = FormaterMontant(viewDataView(intIndexLigneFichier)("ECR_MONTANT").ToString, 2) + " " + viewDataView(intIndexLigneFichier)("ECR_MONNAIE").ToString
                Me.DT_MONTANT_COMMISSION.Text = FormaterMontant(viewDataView(intIndexLigneFichier)("MONTANT_TOTAL").ToString, 2) + " " + viewDataView(intIndexLigneFichier)("ECR_MONNAIE").ToString

                ' The foreign-currency text is shown as stored; when it is empty a dash is shown.
                If viewDataView(intIndexLigneFichier)("INFOS_ADD").ToString <> "" Then
                    'Si on a un montant en devises
                    Me.DT_MONTANT_DEVISES.Text = viewDataView(intIndexLigneFichier)("INFOS_ADD").ToString
                Else
                    'On a pas de montant en devises
                    Me.DT_MONTANT_DEVISES.Text = "-"
                End If

                intIndexLigneFichier = intIndexLigneFichier + 1

            End If
        End If

    End Sub

    Private Sub DetailReport_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailReport.BeforePrint

        Dim intNbDetailReportRowCount As Integer = 0
        'Permet de savoir combien de lignes vont être affichées
        intNbDetailReportRowCount = Me.viewDataView.ToTable.Select("ID_RELEVE = " & intIdReleve & " AND CODE_ENREGISTREMENT = 33").Length
        Me.Detail1.RepeatCountOnEmptyDataSource = intNbDetailReportRowCount

    End Sub

    Private Sub Detail1_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail1.BeforePrint
        Dim strCodeFin As String
        ' Reads the row at the cursor before anything moves it; "31" and "35" rows are left for
        ' the header and footer bands.
        Dim strCode As String = viewDataView(intIndexLigneFichier)("CODE_ENREGISTREMENT").ToString
        Select Case strCode
            Case "31"

            Case "33"
                remplirDetails()

                ' After remplirDetails has advanced the cursor, this looks at the following row to
                ' decide whether the statement ends here.
                strCodeFin = TransformeCStr(viewDataView(intIndexLigneFichier)("CODE_ENREGISTREMENT"), False, True)
                Select Case strCodeFin
                    Case "31"
                        ' The next row is a new statement header: the footer is shown at height
                        ' 125 and the page break before the next statement is enabled.
                        Me.GroupFooter2.Height = 125
                        Me.GroupFooter2.Visible = True
                        Me.DetailReportSautDePage.Visible = True

                    Case "33"
                        ' Another transaction follows, so the footer is collapsed and hidden for
                        ' this repeat.
                        Me.GroupFooter2.Height = 0
                        Me.GroupFooter2.Visible = False
                    Case "35"
                        Me.GroupFooter2.Height = 125
                        Me.GroupFooter2.Visible = True
                        ' When the "35" row is the table's last row (6 rows, cursor at 5, and 6 =
                        ' 5 + 1), no page break follows the final statement.
                        If viewDataView.Count = intIndexLigneFichier + 1 Then
                            Me.DetailReportSautDePage.Visible = False
                        End If

                End Select

            Case "35"

        End Select
    End Sub

#End Region

#Region "REMPLIR RECAP RELEVE"
    Private Sub remplirRecap()
        If viewDataView.Count > intIndexLigneFichier Then
            ' Fills the totals only from a "35" row; the amounts use the same FormaterMontant call
            ' and currency suffix as the detail lines.
            If TransformeCStr(viewDataView(intIndexLigneFichier)("CODE_ENREGISTREMENT"), False, True) = "35" Then
                Try
                    RECAP_MONTANT_TOTAL_NET.Text = FormaterMontant(viewDataView(intIndexLigneFichier)("MONTANT_TOTAL").ToString, 2) + " " + viewDataView(intIndexLigneFichier)("ECR_MONNAIE").ToString
                    RECAP_MONTANT_TOTAL_DEBIT.Text = FormaterMontant(viewDataView(intIndexLigneFichier)("MONTANT_DEBITS").ToString, 2) + " " + viewDataView(intIndexLigneFichier)("ECR_MONNAIE").ToString
                    RECAP_MONTANT_TOTAL_CREDIT.Text = FormaterMontant(viewDataView(intIndexLigneFichier)("MONTANT_CREDITS").ToString, 2) + " " + viewDataView(intIndexLigneFichier)("ECR_MONNAIE").ToString
                    RECAP_COMMISSION_DEBIT.Text = FormaterMontant(viewDataView(intIndexLigneFichier)("MONTANT_COMM_DEBITS").ToString, 2) + " " + viewDataView(intIndexLigneFichier)("ECR_MONNAIE").ToString
                    RECAP_COMMISSION_CDT.Text = FormaterMontant(viewDataView(intIndexLigneFichier)("MONTANT_COMM_CREDITS").ToString, 2) + " " + viewDataView(intIndexLigneFichier)("ECR_MONNAIE").ToString

                    RECAP_NB_TRANSACTIONS.Text = TransformeCStr(viewDataView(intIndexLigneFichier)("NB_ECRITURES"), False, True)

                Catch ex As Exception
                    Dim strMessage As String = ""
                End Try

                ' Steps past the totals row so the next header band reads the next "31" row.
                intIndexLigneFichier = intIndexLigneFichier + 1

                ' Once the last row is used, the statement bands are hidden and the top band stops
                ' repeating on an empty data source, so no blank statement prints.
                If viewDataView.Count = intIndexLigneFichier Then

                    'On Cache tous les groupes
                    GroupHeader2.Visible = False
                    Detail1.Visible = False
                    DetailReport.Visible = False
                    Detail.PrintOnEmptyDataSource = False


                End If
            End If
        End If

    End Sub

#End Region

#Region "Remplir Footer"
    Private Sub GroupFooter_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        'C'est un recap

        If viewDataView.Count > intIndexLigneFichier Then
            If TransformeCStr(viewDataView(intIndexLigneFichier)("CODE_ENREGISTREMENT"), False, True) = "35" Then

                remplirRecap()

            End If
        End If
    End Sub

#End Region

#Region "PageBreak"

    Private Sub DetailReportPageBreak_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        Dim strMessage As String = ""
    End Sub

    'Event For Simple Break
    Private Sub DetailPageBreak_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        Dim strMessage As String = ""
    End Sub


#End Region

#Region "Page de Garde"
    Private Sub GroupHeader2_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeader2.BeforePrint

        ' With every row used there is nothing left to print, so the header is not filled.
        If viewDataView.Count = intIndexLigneFichier Then
            Exit Sub
        Else
            remplirHeader()
        End If

    End Sub

#End Region

#Region "Saut de page si plusieurs relevés"


    Private Sub DetailReportSautDePage_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailReportSautDePage.BeforePrint
        Dim strMessage As String = ""


    End Sub

    Private Sub GroupFooter1_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooter1.BeforePrint

        ' When rows remain, this footer also changes nothing, so its contents come only from its
        ' designer settings.
        If viewDataView.Count = intIndexLigneFichier Then
            Exit Sub
        Else

            Dim strMessage As String = ""
        End If
    End Sub

    Private Sub GroupFooter2_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooter2.BeforePrint

        ' Skips the recap once the cursor has passed the last row; otherwise remplirRecap itself
        ' checks that the current row is "35".
        If viewDataView.Count = intIndexLigneFichier Then
            Exit Sub
        Else
            remplirRecap()
        End If
    End Sub

#End Region

End Class

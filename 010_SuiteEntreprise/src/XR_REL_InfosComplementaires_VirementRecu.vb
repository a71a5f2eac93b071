' Prints the received transfers of one file from a table of bank statement records, walking a
' sorted view as the print engine raises band events. Rows with record code 31 fill the header
' fields, each 34 row fills one detail line and a 39 row gives the totals for the recap. The
' Detail band runs once per 31 row and sets how many times the Details band repeats. The Details
' handler then consumes the 34 rows and, on reaching a 39 row, fills the recap. All handlers share
' the intIndex cursor, so the bands must print in that order for each row to be read exactly once.
Imports TurboDLL
Imports ControlUtil
Imports System.Collections.Generic
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports System.ComponentModel

Public Class XR_REL_InfosComplementaires_VirementRecu

    ''' <summary>
    ''' Forward-only cursor into dvTable, shared by every band handler; it must point at the row the
    ''' next band expects.
    ''' </summary>
    Private intIndex As Integer = 0
    ''' <summary>
    ''' Within one ID_RELEVE, the sort places the 31 row before the 34 rows and those before the 39
    ''' row.
    ''' </summary>
    Private dvTable As System.Data.DataView = Nothing

    ''' <summary>
    ''' Number of 34 rows for the current statement, reused as the recap count.
    ''' </summary>
    Private intNbDetails As Integer = 0
    ''' <summary>
    ''' Number of 31 rows in the file, used as the Detail band repeat count.
    ''' </summary>
    Private intNbEntetes As Integer = 0

    Public Sub New(ByVal dtDataTableTraitementPP As DataTable, ByVal strNomFichierPP As String)

        Try
            'Appel du designer
            Me.InitializeComponent()
            'VISUALISATION DIRECTE DE L'ETAT
            If gblnAdministrationDesLanguesEnCours Then Exit Sub

            ' Doubling quotes keeps the filter literal valid: a name d'avril becomes 'd''avril'.
            ' The sort columns are also the keys that FindRows uses.
            dvTable = New DataView(dtDataTableTraitementPP, "NOM_FICHIER='" & Replace(strNomFichierPP, "'", "''") & "'", "ID_RELEVE ASC, CODE_ENREGISTREMENT ASC", DataViewRowState.CurrentRows)

            intNbEntetes = dtDataTableTraitementPP.Select("NOM_FICHIER='" & Replace(strNomFichierPP, "'", "''") & "' AND CODE_ENREGISTREMENT = 31").Length

            Text26.Text = gstrNomProduit 'Récupération du nom du produit
            GeneralRechercherControlATraduireEtat(Me) 'Traduc

        Catch ex As Exception
            ' Drops the last character of the message, such as a final period, and appends the
            ' part of Me.ToString after its last dot, so the error names the report.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    ''' <summary>
    ''' Runs when printing starts, so the operation label comes from the row at intIndex at that
    ''' moment. Codes not listed leave Text16 unchanged.
    ''' </summary>
    Private Sub XR_REL_InfosComplementaires_VirementReçu_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        ' Since no data source is bound, this repeat count gives one Detail pass per 31 row.
        Me.Detail.RepeatCountOnEmptyDataSource = intNbEntetes

        If dvTable Is Nothing OrElse intIndex >= dvTable.Count Then Exit Sub
        Select Case CStr(dvTable(intIndex)("CODE_OPERATION"))
            Case "20"
                Text16.Text = "Virement"
            Case "22"
                Text16.Text = "Virement particulier"
            Case "76"
                Text16.Text = "Virement Spécifique Orienté Trésorerie"
            Case "77"
                Text16.Text = "Virement d’origine extérieure"
            Case "79"
                Text16.Text = "Virement d’origine extérieure net de frais"
        End Select

    End Sub
    
    ''' <summary>
    ''' Handles one 31 row: fills the header fields, counts its 34 rows and makes Details repeat
    ''' that many times.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        Dim strCodeEnregistrement As String

        If intIndex >= dvTable.Count Then Exit Sub

        strCodeEnregistrement = TransformeCStr(dvTable(intIndex)("CODE_ENREGISTREMENT"), False, True)
        Select Case strCodeEnregistrement
            Case "31"
                PH_NOM_FICHIER.Text = CType(dvTable(intIndex)("NOM_FICHIER"), String)
                If dvTable(intIndex)("DATE_RECEPTION") Is DBNull.Value Then
                    PH_DATE_RECEPTION.Text = "-"
                Else
                    PH_DATE_RECEPTION.Text = Format(dvTable(intIndex)("DATE_RECEPTION"), "dd/MM/yyyy")
                End If

                If dvTable(intIndex)("DATE_RELEVE") Is DBNull.Value Then
                    PH_DATE_VIREMENT_RECU.Text = "Virements du -"
                Else
                    PH_DATE_VIREMENT_RECU.Text = "Virements du " & Format(dvTable(intIndex)("DATE_RELEVE"), "dd/MM/yyyy")
                End If
                PH_DOMICILIATION_BANCAIRE.Text = dvTable(intIndex)("DOS_CB").ToString & " " & dvTable(intIndex)("DOS_CG").ToString & " " & dvTable(intIndex)("DOS_COMPTE").ToString & " " & dvTable(intIndex)("DOS_CLERIB").ToString
                PH_EMETTEUR.Text = dvTable(intIndex)("EMETEUR").ToString.ToUpper
                ' FindRows matches on the view's sort keys, so this counts rows with the same
                ' ID_RELEVE and record code 34. For example, three transfer lines give 3.
                intNbDetails = dvTable.FindRows(New Object() {dvTable(intIndex)("ID_RELEVE"), "34"}).Length
                Me.Details.RepeatCountOnEmptyDataSource = intNbDetails

                ' With no transfer lines, the following row is read as the totals row. The index
                ' moves onto it here and past it at the end, so both rows are consumed in one
                ' pass.
                If intNbDetails = 0 Then
                    intIndex += 1
                    RECAP_NB_VIREMENT.Text = intNbDetails
                    RECAP_MONTANT_TOTAL.Text = FormaterMontant(dvTable(intIndex)("MONTANT_TOTAL").ToString, 2) & " " & dvTable(intIndex)("ECR_MONNAIE").ToString
                    AfficherRecap()
                    Me.Details.Visible = False
                Else
                    Me.Details.Visible = True
                    CacherRecap()
                    ' Hidden while lines print; DetailRecap_BeforePrint shows it again.
                    GroupHeaderEntetes.Visible = False
                End If
        End Select
        intIndex += 1

    End Sub

    ''' <summary>
    ''' Handles one 34 row, then looks ahead: if the next row is a 39, it fills the recap and steps
    ''' past that row too.
    ''' </summary>
    Private Sub Details_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Details.BeforePrint
        Dim strCodeEnregistrement As String

        If intIndex >= dvTable.Count Then Exit Sub

        strCodeEnregistrement = TransformeCStr(dvTable(intIndex)("CODE_ENREGISTREMENT"), False, True)
        Select Case strCodeEnregistrement
            Case "34"
                DT_DONNEUR_ORDRE.Text = dvTable(intIndex)("ECR_DESTINATAIRE").ToString.ToUpper

                If dvTable(intIndex)("ECR_DATE1") Is DBNull.Value Then
                    DT_DATE_EXECUTION.Text = "-"
                Else
                    DT_DATE_EXECUTION.Text = Format(dvTable(intIndex)("ECR_DATE1"), "dd/MM/yyyy")
                End If

                DT_REFERENCE.Text = dvTable(intIndex)("ECR_LIBELLE2").ToString
                DT_MONTANT_TRANSACTION.Text = FormaterMontant(dvTable(intIndex)("ECR_MONTANT").ToString, 2) & " " & dvTable(intIndex)("ECR_MONNAIE").ToString
                DT_MOTIF_LIBELLE.Text = dvTable(intIndex)("ECR_MOTIF_REJET").ToString
                DT_DOM.Text = dvTable(intIndex)("ECR_LIBELLE1").ToString

        End Select

        intIndex += 1
        strCodeEnregistrement = TransformeCStr(dvTable(intIndex)("CODE_ENREGISTREMENT"), False, True)

        ' For example, with 2 lines the recap shows 2 and the formatted MONTANT_TOTAL followed by
        ' ECR_MONNAIE.
        Select Case strCodeEnregistrement
            Case "39"
                RECAP_NB_VIREMENT.Text = intNbDetails
                RECAP_MONTANT_TOTAL.Text = FormaterMontant(dvTable(intIndex)("MONTANT_TOTAL").ToString, 2) & " " & dvTable(intIndex)("ECR_MONNAIE").ToString
                intIndex += 1
                AfficherRecap()
        End Select

        ' Once every row is consumed, no page break follows the final detail.
        If intIndex = dvTable.Count Then
            DetailPageBreak.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Re-enables the header band that Detail_BeforePrint hid, so the next statement gets its
    ''' header.
    ''' </summary>
    Private Sub DetailRecap_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailRecap.BeforePrint
        GroupHeaderEntetes.Visible = True
    End Sub

    ''' <summary>
    ''' Fills the same header fields that Detail_BeforePrint sets for a 31 row, taken from the row
    ''' at intIndex.
    ''' </summary>
    Private Sub GroupHeaderEntetes_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderEntetes.BeforePrint

        If intIndex >= dvTable.Count Then Exit Sub

        PH_NOM_FICHIER.Text = CType(dvTable(intIndex)("NOM_FICHIER"), String)
        If dvTable(intIndex)("DATE_RECEPTION") Is DBNull.Value Then
            PH_DATE_RECEPTION.Text = "-"
        Else
            PH_DATE_RECEPTION.Text = Format(dvTable(intIndex)("DATE_RECEPTION"), "dd/MM/yyyy")
        End If

        If dvTable(intIndex)("DATE_RELEVE") Is DBNull.Value Then
            PH_DATE_VIREMENT_RECU.Text = "Virements du -"
        Else
            PH_DATE_VIREMENT_RECU.Text = "Virements du " & Format(dvTable(intIndex)("DATE_RELEVE"), "dd/MM/yyyy")
        End If
        PH_DOMICILIATION_BANCAIRE.Text = dvTable(intIndex)("DOS_CB").ToString & " " & dvTable(intIndex)("DOS_CG").ToString & " " & dvTable(intIndex)("DOS_COMPTE").ToString & " " & dvTable(intIndex)("DOS_CLERIB").ToString
        PH_EMETTEUR.Text = dvTable(intIndex)("EMETEUR").ToString.ToUpper

    End Sub

    ''' <summary>
    ''' Shows the page break only while at least two rows remain from intIndex onward. With 10 rows,
    ''' index 8 shows it and index 9 does not.
    ''' </summary>
    Public Sub AfficherRecap()
        XrPageBreak1.Visible = intIndex < dvTable.Count - 1
    End Sub

    ''' <summary>
    ''' Keeps the recap from adding a break while transfer lines are printing.
    ''' </summary>
    Public Sub CacherRecap()
        XrPageBreak1.Visible = False
    End Sub

End Class

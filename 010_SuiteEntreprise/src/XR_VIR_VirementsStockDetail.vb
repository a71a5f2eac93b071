' Prints the detail of one transfer record. The report-level BeforePrint loads the VIREMENT rows
' for the globally selected id, sets how many times the Detail band repeats and fills the header
' labels. Each Detail BeforePrint then copies the row at the shared cursor into the labels and
' advances the cursor. The report handler must run first, so that the cursor is reset and the
' table is loaded before any Detail pass.
Imports System
Imports System.Collections.Generic
Imports System.Drawing.Printing

Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.Data.Filtering

Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule

Public Class XR_VIR_VirementsStockDetail

    ''' <summary>
    ''' Row index that Detail_BeforePrint reads and advances; it is reset to 0 on each report print
    ''' so that a reprint starts again at the first row.
    ''' </summary>
    Private intParcourir As Integer = 0
    Private objDataTable As DataTable = Nothing

    Sub New()
        MyBase.New()

        Try
            InitializeComponent()
            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Drops the last character of the message and appends the report class name, taken
            ' from after the final dot of its type name.
            Throw New System.Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub
    Private Sub XR_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        Dim strSQL As String

        intParcourir = 0

        ' Defaults to one band pass, so the report still prints once when no row is found and the
        ' handler exits early.
        Detail.RepeatCountOnEmptyDataSource = 1
        Detail.PrintOnEmptyDataSource = True

        strSQL = "SELECT * FROM VIREMENT WHERE VIR_NUM = " & gintIdElementSelectionne & ";"

        objDataTable = RecupererDonneesBase(strSQL, ModuleVirement.BDD, True, Nothing, -1, Nothing, Nothing)

        If objDataTable Is Nothing OrElse objDataTable.Rows.Count = 0 Then
            AlerteAfficherMessage(8108, strSQL, "", "")
            Exit Sub
        End If

        ' Gives one Detail pass per returned row; for example, 3 rows give 3 passes, reading
        ' indexes 0, 1 and 2.
        Detail.RepeatCountOnEmptyDataSource = objDataTable.Rows.Count

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblSociete.Text = Traduire("Société :") & " " & gstrSocieteSelectionne
        Text2.Text = gstrNomProduit

        GeneralRechercherControlATraduireEtat(Me)

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        ' Cancels the band when the table did not load or the cursor is past the last row, which
        ' covers the single pass left from the default.
        If objDataTable Is Nothing OrElse intParcourir >= objDataTable.Rows.Count Then
            e.Cancel = True
            Exit Sub
        End If

        lblCodeBeneficiaire.Text = TransformeCStr(objDataTable.Rows(intParcourir)("BENEF_CODE"), False, True)
        lblRaisonSociale.Text = TransformeCStr(objDataTable.Rows(intParcourir)("VIR_RS"), False, True)
        lblCompteBancaire.Text = TransformeCStr(objDataTable.Rows(intParcourir)("VIR_AGENCE"), False, True)
        lblRIB.Text = TransformeCStr(objDataTable.Rows(intParcourir)("VIR_CB"), False, True) & " " & TransformeCStr(objDataTable.Rows(intParcourir)("VIR_CG"), False, True) & " " & TransformeCStr(objDataTable.Rows(intParcourir)("VIR_COMPTE"), False, True) & " " & TransformeCStr(objDataTable.Rows(intParcourir)("VIR_CLERIB"), False, True)

        ' Includes the second address line only when it is non-empty, so no blank line appears
        ' before the postcode.
        If TransformeCStr(objDataTable.Rows(intParcourir)("VIR_AD2"), False, True) <> "" Then
            lblAdresse.Text = TransformeCStr(objDataTable.Rows(intParcourir)("VIR_AD1"), False, True) & vbCrLf & TransformeCStr(objDataTable.Rows(intParcourir)("VIR_AD2"), False, True) & vbCrLf & TransformeCStr(objDataTable.Rows(intParcourir)("VIR_CP"), False, True) & vbCrLf & TransformeCStr(objDataTable.Rows(intParcourir)("VIR_VILLE"), False, True)
        Else
            lblAdresse.Text = TransformeCStr(objDataTable.Rows(intParcourir)("VIR_AD1"), False, True) & vbCrLf & TransformeCStr(objDataTable.Rows(intParcourir)("VIR_CP"), False, True) & vbCrLf & TransformeCStr(objDataTable.Rows(intParcourir)("VIR_VILLE"), False, True)
        End If
        lblTelephone.Text = TransformeCStr(objDataTable.Rows(intParcourir)("VIR_TEL"), False, True)

        lblMontant.Text = Format(TransformeCDbl(objDataTable.Rows(intParcourir)("VIR_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR"
        If gblnAfficherEquivalent Then
            ' Converts at 6.55957 francs per euro; for example, 100.00 EUR gives 655.957, printed
            ' as 655.96 FRF.
            lblEquivalent.Text = CStr(Traduire("Equivalent à")) & " " & Format(TransformeCDbl(objDataTable.Rows(intParcourir)("VIR_MONTANT"), 0) * 6.55957, "###,###,###,###,###,##0.00") & " FRF"
        Else
            lblEquivalent.Text = ""
        End If

        If TransformeCStr(objDataTable.Rows(intParcourir)("VIR_EXECUTION"), False, True) = "" Then
            lblExecution.Text = ""
        Else
            ' Formats the raw field as a date only when its string form is non-empty.
            lblExecution.Text = CStr(Format(objDataTable.Rows(intParcourir)("VIR_EXECUTION"), "dd/MM/yyyy"))
        End If

        lblLibelle.Text = TransformeCStr(objDataTable.Rows(intParcourir)("VIR_LIBELLE"), False, True)
        lblReference.Text = TransformeCStr(objDataTable.Rows(intParcourir)("VIR_REF"), False, True)

        ' Moves the cursor so that the next Detail pass reads the next row.
        intParcourir = intParcourir + 1

    End Sub

End Class

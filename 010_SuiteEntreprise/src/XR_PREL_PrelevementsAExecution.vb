' Builds a printed list of direct debits due within a given number of days, grouped by company
' with a subtotal per company and a running overall total. The rows are not bound to the report;
' the code walks a sorted DataView by hand. The outer Detail band repeats once per company, and
' the nested Detail1 band repeats once per row of that company. Both bands read the view through
' the shared intCompteurLigne, which only Detail1 advances, so the bands must print in that order.
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports TurboDLL.General

Public Class XR_PREL_PrelevementsAExecution

    ''' <summary>
    ''' Index into this view is shared by both bands; the view is sorted in the constructor so rows
    ''' of one company sit together.
    ''' </summary>
    Private viewDataView As DataView = Nothing
    Private strNbJours As String = ""
    Private strEquivalent As String = ""
    Private intCompteurLigne As Integer = 0
    Private intSousTotalNbPrel As Integer = 0
    Private dblSousTotalMontant As Double = 0
    Private dblTotalMontant As Double = 0

    Public Sub New(ByVal dTablePP As DataTable, ByVal strNbJoursPP As String, ByVal strEquivalentPP As String)

        MyBase.New()
        Try

            'Required By XtraReport Pages
            Me.InitializeComponent()

            ' While language administration is running, only the designer layout is built and no
            ' data is loaded.
            If gblnAdministrationDesLanguesEnCours Then Exit Sub

            viewDataView = New DataView(dTablePP)
            strNbJours = strNbJoursPP
            strEquivalent = strEquivalentPP

            Name = "XR_PREL_PrelevementsAExecution"

            'Dans un Try : Au cas ou le developpeur a fait une erreur sur le nom d'un champ declare dans Sort
            Try
                ' The sort on SOC_CODE first is what lets Me_BeforePrint count companies as runs
                ' of equal codes.
                viewDataView.Sort = "SOC_CODE, DEST_CODE, PRE_EXECUTION, PRE_MONTANT"
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Name)
            End Try

            ' titre du produit
            Text26.Text = gstrNomProduit

            ' Traduction des champs du rapport.
            Call GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Drops the last character of the message, usually its final period, before adding the
            ' report's class name.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

#Region "Evènements Form et Band"

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        ' Initialisation de la date et du titre.
        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        Me.lblTitre.Text = Traduire("Liste des prélèvements dont la date d'exécution est prévue") & " " & vbCrLf _
        & Traduire("dans moins de") & " " & strNbJours & " " & Traduire("jours")

        ' Resets the shared row index and the overall total so that printing the report again
        ' starts from the first row.
        intCompteurLigne = 0
        dblTotalMontant = 0

        Dim lsocCodeEncours As Integer = 0

        Dim nbMaxLigne As Integer = 0
        ' Counts the changes of SOC_CODE in the sorted view. For example, codes 1,1,2,3,3 give
        ' three runs, so the Detail band repeats three times.
        For i2 = 0 To viewDataView.Count - 1
            ' Nbr ligne pour chaque SOC_CODE check Saut de Page
            If lsocCodeEncours <> TransformeCInt(viewDataView(i2)("SOC_CODE"), 0) Then
                lsocCodeEncours = TransformeCInt(viewDataView(i2)("SOC_CODE"), 0)
                nbMaxLigne = nbMaxLigne + 1
            End If
        Next i2

        Me.Detail.RepeatCountOnEmptyDataSource = nbMaxLigne
        Me.Detail.PrintOnEmptyDataSource = True

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        intSousTotalNbPrel = 0
        dblSousTotalMontant = 0

        ' intCompteurLigne points at the first row of the current company, because Detail1 has
        ' consumed exactly the previous company's rows.
        Me.lblSOC_NOM.Text = TransformeCStr(viewDataView(intCompteurLigne)("SOC_NOM"), False, True)

        Dim arrRows() As DataRow
        ' Selecting the company's rows gives Detail1's repeat count. For code 1 above this is 2,
        ' so Detail1 prints rows 0 and 1 and the next Detail starts at row 2.
        arrRows = Me.viewDataView.Table.Select("SOC_CODE = '" & TransformeCStr(viewDataView(intCompteurLigne)("SOC_CODE"), False, True) & "'")
        Me.Detail1.RepeatCountOnEmptyDataSource = arrRows.Length
        Me.Detail.PrintOnEmptyDataSource = True

    End Sub

    Private Sub Detail1_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail1.BeforePrint

        ' Détail
        Me.lblDEST_CODE.Text = TransformeCStr(viewDataView(intCompteurLigne)("DEST_CODE"), False, True)
        Me.lblPRE_RS.Text = TransformeCStr(viewDataView(intCompteurLigne)("PRE_RS"), False, True)
        Me.lblPRE_MONTANT.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("PRE_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
        ' A blank PRE_RS blanks the execution date on that line.
        If TransformeCStr(viewDataView(intCompteurLigne)("PRE_RS"), False, True) = "" Then ' Test pour ne pas afficher l'exécution si aucun PRELEVEMENT
            Me.lblPRE_EXECUTION.Text = ""
        Else
            Me.lblPRE_EXECUTION.Text = Format(viewDataView(intCompteurLigne)("PRE_EXECUTION"), "dd/MM/yyyy HH:mm")
        End If

        ' Sous Total
        intSousTotalNbPrel = intSousTotalNbPrel + 1
        dblSousTotalMontant = dblSousTotalMontant + TransformeCDbl(viewDataView(intCompteurLigne)("PRE_MONTANT"), 0)
        Me.lblSousTotal.Text = Traduire("Nombre de prélèvements concernés :") & " " & intSousTotalNbPrel & " " & Traduire("pour un montant de :") & "  " & Format(dblSousTotalMontant, "###,###,###,###,###,##0.00") & " EUR "

        ' Total
        dblTotalMontant = dblTotalMontant + TransformeCDbl(viewDataView(intCompteurLigne)("PRE_MONTANT"), 0)
        ' The count shown is the whole view's row count, while the amount grows line by line, so
        ' the two match only after the last row.
        Me.lblTotal.Text = Traduire("Total toutes sociétés :") & " " & viewDataView.Count & " " & Traduire("prélèvements pour un montant total de") & " " & Format(dblTotalMontant, "###,###,###,###,###,##0.00") & " EUR "
        ' strEquivalent must convert with CBool, for example "True", "False" or a number. The euro
        ' total is multiplied by 6.55957, so 100 EUR shows 655.96 FRF.
        If CBool(strEquivalent) Then
            Me.lblEquivalent.Text = Traduire("Equivalents à") & " " & Format(dblTotalMontant * 6.55957, "###,###,###,###,###,##0.00") & " FRF"
        Else
            Me.lblEquivalent.Text = ""
        End If

        ' Advancing the shared row index here moves both this band and the next company header to
        ' the next row.
        intCompteurLigne = intCompteurLigne + 1

    End Sub

#End Region

End Class

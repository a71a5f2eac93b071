' Fills and shows the header blocks of a direct-debit remittance report as it prints. Both
' handlers read shared report state: the array of rows being processed, the current position in
' the detail view and the index of the previously processed operation. GroupHeader1's handler
' picks one row of the detail view and copies its execution date, debit count and total amount
' into labels. The other handler shows the sender, contact, identifier and domiciliation headers,
' plus GroupHeader1, only on the last operation of the current set.
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports TurboDLL
Imports TurboDLL.General
Partial Public Class XR_SDD_BordereauRemise
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Leaves the labels as they are when the current edition mode does not call for this header or
    ''' when no detail row is left to read.
    ''' </summary>
    Private Sub GroupHeader1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeader1.BeforePrint

        'Edition simple -----------------------------------
        If General.gblnEditerBordereauSimplifie = True AndAlso
            Not TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleTransmission.ValeurModule Then
            Exit Sub
        End If
        If General.gblnEditionDetailleeTrans = False AndAlso
            TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleTransmission.ValeurModule Then

            Exit Sub

        End If
        '--------------------------------------------------------------

        Dim intPositionDansDataView As Integer = 0
        ' -1 marks "no rows in processing", so the bound check below becomes
        ' intPositionTraitementTable - 1.
        Dim intNbEnrEnTraitement As Integer = -1

        If Me.tabDataRowEnTraitement Is Nothing Then
            intNbEnrEnTraitement = -1
        Else
            intNbEnrEnTraitement = Me.tabDataRowEnTraitement.Length
        End If
        If Not IsNothing(Me.dvDetail) Then
            If Me.dvDetail.Count = 0 Then
                Exit Sub
            End If

            ' Stops before reading past the view, e.g. position 4 with 3 rows in processing and 7
            ' rows in the view gives 7 >= 7, so nothing is filled.
            If Me.intPositionTraitementTable + intNbEnrEnTraitement >= Me.dvDetail.Count Then
                Exit Sub
            End If

            ' -1 means no row has been processed yet, so row 0 is read. After a page break the
            ' header describes the next set, which starts right after the rows now in processing,
            ' e.g. 4 + 3 = row 7.
            If Me.intPositionTraitementTable = -1 Then
                intPositionDansDataView = 0
            Else
                If (Me.blnSautDePageAffiche = False) Then
                    intPositionDansDataView = Me.intPositionTraitementTable
                Else
                    If Me.dvDetail.Count > 0 Then
                        intPositionDansDataView = Me.intPositionTraitementTable + Me.tabDataRowEnTraitement.Length
                    End If
                End If


            End If

            ' An empty field shows "-", not a blank, and the same rule holds for the count and
            ' amount.
            If TransformeCStr(Me.dvDetail.Item(intPositionDansDataView)("REDD_DATE"), False, True) = "" Then
                Me.lblDateDExecution_Value.Text = "-"
            Else
                Me.lblDateDExecution_Value.Text = Format(CDate(TransformeCStr(Me.dvDetail.Item(intPositionDansDataView)("REDD_DATE"), False, True)), "")
            End If

            If TransformeCStr(Me.dvDetail.Item(intPositionDansDataView)("REDD_NOMBRE_TOTAL"), False, True) = "" Then
                Me.lblNombreDEuroprelevementsSEPA_Value.Text = "-"
            Else
                Me.lblNombreDEuroprelevementsSEPA_Value.Text = TransformeCStr(Me.dvDetail.Item(intPositionDansDataView)("REDD_NOMBRE_TOTAL"), False, True)
            End If

            If TransformeCStr(Me.dvDetail.Item(intPositionDansDataView)("REDD_MONTANT_TOTAL"), False, True) = "" Then
                Me.lblMontantDeLaRemiseEUR_Value.Text = "-"
            Else
                ' Groups thousands and keeps two decimals, so 1234.5 gives 1234.50 with a group
                ' separator, followed by " EUR". A value that cannot convert falls back to 0.
                Me.lblMontantDeLaRemiseEUR_Value.Text = Format(TransformeCDbl(Me.dvDetail.Item(intPositionDansDataView)("REDD_MONTANT_TOTAL"), 0.0R), "###,###,###,###,###,##0.00") + " EUR"
            End If

        End If

    End Sub

    Private Sub GroupHeaderRemettant_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderRemettant.BeforePrint

        ' Every header gets the same test. With 3 rows in processing, the threshold is index 2, so
        ' indexes 0 and 1 hide the blocks and index 2 shows them. With no array, the blocks always
        ' show.
        Me.GroupHeaderRemettant.Visible = Me.tabDataRowEnTraitement Is Nothing OrElse Me.intOperationTraiteePrecedement >= Me.tabDataRowEnTraitement.Length - 1

        Me.GroupHeaderContact.Visible = Me.tabDataRowEnTraitement Is Nothing OrElse Me.intOperationTraiteePrecedement >= Me.tabDataRowEnTraitement.Length - 1
        Me.GroupHeaderTel.Visible = Me.tabDataRowEnTraitement Is Nothing OrElse Me.intOperationTraiteePrecedement >= Me.tabDataRowEnTraitement.Length - 1
        Me.GroupHeaderFax.Visible = Me.tabDataRowEnTraitement Is Nothing OrElse Me.intOperationTraiteePrecedement >= Me.tabDataRowEnTraitement.Length - 1
        Me.GroupHeaderICS.Visible = Me.tabDataRowEnTraitement Is Nothing OrElse Me.intOperationTraiteePrecedement >= Me.tabDataRowEnTraitement.Length - 1
        Me.GroupHeaderSiret.Visible = Me.tabDataRowEnTraitement Is Nothing OrElse Me.intOperationTraiteePrecedement >= Me.tabDataRowEnTraitement.Length - 1
        Me.GroupHeaderUltimate.Visible = Me.tabDataRowEnTraitement Is Nothing OrElse Me.intOperationTraiteePrecedement >= Me.tabDataRowEnTraitement.Length - 1
        Me.GroupHeaderDomiciliation.Visible = Me.tabDataRowEnTraitement Is Nothing OrElse Me.intOperationTraiteePrecedement >= Me.tabDataRowEnTraitement.Length - 1
        Me.GroupHeader1.Visible = Me.tabDataRowEnTraitement Is Nothing OrElse Me.intOperationTraiteePrecedement >= Me.tabDataRowEnTraitement.Length - 1


    End Sub
End Class

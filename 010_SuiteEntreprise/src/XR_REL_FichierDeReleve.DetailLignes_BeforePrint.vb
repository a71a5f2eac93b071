' Fills the detail bands of a bank statement report from the statement rows, one row each time the
' detail band prints. The handler moves a shared row counter forward, then chooses what shows for
' that row: the plain line, the line with an equivalent amount column, or a complementary label
' line. The choice depends on the record code, the currency and two flags held as strings. It also
' adds to running debit and credit totals kept in fields, and shows or hides the total and balance
' bands according to the current row's currency. The title band's handler only makes the
' page-break band visible again.
#Region "Imports"

Imports DevExpress.Data.Filtering
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports TurboDLL.General
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

#End Region

Partial Public Class XR_REL_FichierDeReleve
    Inherits DevExpress.XtraReports.UI.XtraReport

#Region "Affichage / masquage overview releve 554"
    ''' <summary>
    ''' Runs once for each printing of the detail band. Everything below reads dRowsFichierDeReleve
    ''' at intCompteurLigne, so this counter, not the band's own data source, decides which
    ''' statement row is printed.
    ''' </summary>
    Private Sub DetailLignes_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailLignes.BeforePrint

        'Gestion de l'ẽlaborations des open item - début

        If dRowsFichierDeReleve.Length = 0 Then
            ' With no rows, nothing is changed and the counter is not moved forward.
            Exit Sub
        End If
        ' Comptage de lignes pour les open item
        intCompteurLigne = intCompteurLigne + 1

        'Gestion de l'ẽlaborations des open item - fin


        '=================================================================
        ' Equivalent - Premier detail Releve

        DetailLigne1.Visible = True

        If TurboDLL.General.TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("CODE_ENREGISTREMENT")) <> "04" Then
            DetailLigne1.Visible = False
        Else
            ' A EUR row with strblnEquivalent equal to "True" goes to the second layout instead.
            ' Both tests compare exact strings, so a flag holding "true" in lowercase would not
            ' match.
            If TurboDLL.General.TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("REL_DEVISE")) = "EUR" And strblnEquivalent = "True" Then
                DetailLigne1.Visible = False
            End If
        End If


        'Incrustation du libellé de l'opération dans le fichier des revelés s'il est à blanc

        Dim ObjDataRowView() As DataRowView = viewDataViewOpe.FindRows(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_CODEOPE").ToString)

        ' FindRows searches on the view's sort key, so viewDataViewOpe must be sorted on the
        ' operation code. Only the first match is used. When nothing matches, the label stays
        ' empty and both fallbacks below are skipped.
        Dim strLibOperation As String = ""

        If ObjDataRowView.Length > 0 Then
            strLibOperation = ObjDataRowView(0)("ECR_LIBOPE").ToString
        End If

        If DetailLigne1.Visible = True Then

            lblECR_DATEOPE_1.Text = ""
            ' An empty date leaves the label blank instead of passing an empty value to Format.
            If TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_DATEOPE")) <> "" Then
                lblECR_DATEOPE_1.Text = Format(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_DATEOPE"), "dd/MM/yyyy")
            End If


            ' Four cases build the text from the label and the reference. When both are present
            ' the result is "LABEL / REF". When only one is present, that one is used. When both
            ' are empty, the result is empty.
            If TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_LIBELLE")) <> "" And TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_REF")) <> "" Then
                lblECR_LIBELLE_ECR_REF_1.Text = TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_LIBELLE")) & " / " & TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_REF"))
            ElseIf TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_LIBELLE")) <> "" And TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_REF")) = "" Then
                lblECR_LIBELLE_ECR_REF_1.Text = TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_LIBELLE"))
            ElseIf TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_LIBELLE")) = "" And TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_REF")) <> "" Then
                lblECR_LIBELLE_ECR_REF_1.Text = TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_REF"))
            ElseIf TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_LIBELLE")) = "" And TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_REF")) = "" Then
                lblECR_LIBELLE_ECR_REF_1.Text = ""
            End If

            ' Intégration du libelle operation si libellé a blanc
            If lblECR_LIBELLE_ECR_REF_1.Text = "" AndAlso strLibOperation.Length > 0 Then
                ' An empty text falls back to the operation label followed by its code in
                ' brackets, for example "Label (C1)".
                lblECR_LIBELLE_ECR_REF_1.Text = strLibOperation & " (" & dRowsFichierDeReleve(intCompteurLigne).Item("ECR_CODEOPE").ToString & ")"
            ElseIf gblnUtiliseCodeOperationDansEdition AndAlso strLibOperation.Length > 0 Then
                ' When the text is not empty and gblnUtiliseCodeOperationDansEdition is set, the
                ' "Label (C1)" prefix goes on a line of its own above the existing text.
                lblECR_LIBELLE_ECR_REF_1.Text = strLibOperation & " (" & dRowsFichierDeReleve(intCompteurLigne).Item("ECR_CODEOPE").ToString & ")" & vbCrLf & lblECR_LIBELLE_ECR_REF_1.Text
            End If
            lblECR_LIBELLE_ECR_REF_1.Text = CAMT053supprimerLIB(lblECR_LIBELLE_ECR_REF_1.Text, vbCrLf)

            lblECR_NUMPIECE_1.Text = TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_NUMPIECE"))

            lblECR_DATEVAL_1.Text = ""
            If TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_DATEVAL")) <> "" Then
                lblECR_DATEVAL_1.Text = Format(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_DATEVAL"), "dd/MM/yyyy")
            End If

            lblDebit_ECR_MONTANT_1.Text = ""
            lblCredit_ECR_MONTANT_1.Text = ""
            ' Both amount labels are cleared first so the unused column does not keep the previous
            ' row's value. The sign picks the column. For example, -1234.5 goes to debit as
            ' "1,234.50", while 0 goes to credit as "0.00". The exact separators depend on the
            ' current culture.
            If TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_MONTANT")) <> "" Then
                If TransformeCDbl(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_MONTANT")) < 0 Then
                    lblDebit_ECR_MONTANT_1.Text = Format(Math.Abs(TransformeCDbl(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_MONTANT"))), "###,###,###,###,###,##0.00")
                ElseIf TransformeCDbl(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_MONTANT")) >= 0 Then
                    lblCredit_ECR_MONTANT_1.Text = Format(TransformeCDbl(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_MONTANT")), "###,###,###,###,###,##0.00")
                End If
            End If
        End If

        '=================================================================
        ' Equivalent - Second detail Releve

        ' on affiche bien cette ligne
        DetailLigne2.Visible = True

        If TurboDLL.General.TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("CODE_ENREGISTREMENT")) <> "04" Then
            DetailLigne2.Visible = False
        Else
            If TurboDLL.General.TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("REL_DEVISE")) = "EUR" And strblnEquivalent = "True" Then
                DetailLigne2.Visible = True
            Else
                DetailLigne2.Visible = False
            End If
        End If

        If DetailLigne2.Visible = True Then

            lblECR_DATEOPE_2.Text = ""
            If TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_DATEOPE")) <> "" Then
                lblECR_DATEOPE_2.Text = Format(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_DATEOPE"), "dd/MM/yyyy")
            End If

            If TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_LIBELLE")) <> "" AndAlso TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_REF")) <> "" Then
                lblECR_LIBELLE_ECR_REF_2.Text = TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_LIBELLE")) & " / " & TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_REF"))
            ElseIf TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_LIBELLE")) <> "" AndAlso TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_REF")) = "" Then
                lblECR_LIBELLE_ECR_REF_2.Text = TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_LIBELLE"))
            ElseIf TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_LIBELLE")) = "" AndAlso TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_REF")) <> "" Then
                lblECR_LIBELLE_ECR_REF_2.Text = TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_REF"))
            ElseIf TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_LIBELLE")) = "" AndAlso TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_REF")) = "" Then
                lblECR_LIBELLE_ECR_REF_2.Text = ""
            End If

            ' Intégration du libelle operation si libellé a blanc
            If lblECR_LIBELLE_ECR_REF_2.Text = "" AndAlso strLibOperation.Length > 0 Then
                lblECR_LIBELLE_ECR_REF_2.Text = strLibOperation & " (" & dRowsFichierDeReleve(intCompteurLigne).Item("ECR_CODEOPE").ToString & ")"
            ElseIf gblnUtiliseCodeOperationDansEdition AndAlso strLibOperation.Length > 0 Then
                lblECR_LIBELLE_ECR_REF_2.Text = strLibOperation & " (" & dRowsFichierDeReleve(intCompteurLigne).Item("ECR_CODEOPE").ToString & ")" & vbCrLf & lblECR_LIBELLE_ECR_REF_2.Text
            End If

            lblECR_NUMPIECE_2.Text = TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_NUMPIECE"))

            lblECR_DATEVAL_2.Text = ""
            If TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_DATEVAL")) <> "" Then
                lblECR_DATEVAL_2.Text = Format(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_DATEVAL"), "dd/MM/yyyy")
            End If

            lblDebit_ECR_MONTANT_2.Text = ""
            lblCredit_ECR_MONTANT_2.Text = ""
            If TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_MONTANT")) <> "" Then
                If TransformeCDbl(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_MONTANT")) < 0 Then
                    lblDebit_ECR_MONTANT_2.Text = Format(Math.Abs(TransformeCDbl(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_MONTANT"))), "###,###,###,###,###,##0.00")
                ElseIf TransformeCDbl(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_MONTANT")) >= 0 Then
                    lblCredit_ECR_MONTANT_2.Text = Format(TransformeCDbl(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_MONTANT")), "###,###,###,###,###,##0.00")
                End If
            End If

            ' The equivalent column multiplies the amount by 6.55957 and shows the sign as a
            ' suffix rather than a minus. For example, 100 gives 655.957 and shows "655.96 +",
            ' while -10 uses the absolute value 10 and shows "65.60 -".
            If TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_MONTANT")) <> "" Then
                If TransformeCDbl(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_MONTANT")) >= 0 Then
                    lblEquivalent_ECR_MONTANT_2.Text = Format(TransformeCDbl(TransformeCDbl(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_MONTANT")) * 6.55957), "###,###,###,###,###,##0.00") + " +"
                ElseIf TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_MONTANT")) < 0 Then
                    lblEquivalent_ECR_MONTANT_2.Text = Format(TransformeCDbl(Math.Abs(TransformeCDbl(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_MONTANT"))) * 6.55957), "###,###,###,###,###,##0.00") + " -"
                End If
            End If
        End If


        'Affichage libelle complémentaire

        DetailLibelleComplementaire.Visible = True

        'Ajouté cette option pour un client
        If TurboDLL.General.TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("CODE_ENREGISTREMENT")) = "05" Then
            ' Rows with record code "05" carry the complementary label. They show only when
            ' strAfficherLibComp is exactly "True"; any other code hides the band.
            If strAfficherLibComp = "True" Then
                DetailLibelleComplementaire.Visible = True
            Else
                DetailLibelleComplementaire.Visible = False
            End If
        Else
            DetailLibelleComplementaire.Visible = False
        End If

        ' The text is set whatever the band's visibility, so a hidden band still holds the current
        ' row's label.
        lblLibelleComplementaire.Text = TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_LIBELLE"))

        ' Calcul du total de page
        If TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_MONTANT")) <> "" Then
            ' Totals skip rows with code "05" and zero amounts. The debit total keeps the negative
            ' sign, so rows of -100 and -50.25 show "-150.25". The totals are fields that keep
            ' growing with each printed row, and nothing in this handler resets them.
            If TransformeCDbl(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_MONTANT")) < 0 And Not TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("CODE_ENREGISTREMENT")) = "05" Then
                dbllblTotalDebit_ECR_MONTANT = dbllblTotalDebit_ECR_MONTANT + TransformeCDbl(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_MONTANT"))
                lblTotalDebit_ECR_MONTANT.Text = Format(dbllblTotalDebit_ECR_MONTANT, "###,###,###,###,###,##0.00")
            ElseIf TransformeCDbl(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_MONTANT")) > 0 And Not TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("CODE_ENREGISTREMENT")) = "05" Then
                dbllblTotalCredit_ECR_MONTANT = dbllblTotalCredit_ECR_MONTANT + TransformeCDbl(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_MONTANT"))
                lblTotalCredit_ECR_MONTANT.Text = Format(dbllblTotalCredit_ECR_MONTANT, "###,###,###,###,###,##0.00")
            End If
        End If

        ' The second pair of totals is built the same way from the same rows and feeds the labels
        ' used by DetailReportTotal2.
        If TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_MONTANT")) <> "" Then
            If TransformeCDbl(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_MONTANT")) < 0 And Not TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("CODE_ENREGISTREMENT")) = "05" Then
                dbllblTotalDebit_ECR_MONTANT_2 = dbllblTotalDebit_ECR_MONTANT_2 + TransformeCDbl(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_MONTANT"))
                lblTotalDebit_ECR_MONTANT_2.Text = Format(dbllblTotalDebit_ECR_MONTANT_2, "###,###,###,###,###,##0.00")
            ElseIf TransformeCDbl(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_MONTANT")) > 0 And Not TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("CODE_ENREGISTREMENT")) = "05" Then
                dbllblTotalCredit_ECR_MONTANT_2 = dbllblTotalCredit_ECR_MONTANT_2 + TransformeCDbl(dRowsFichierDeReleve(intCompteurLigne).Item("ECR_MONTANT"))
                lblTotalCredit_ECR_MONTANT_2.Text = Format(dbllblTotalCredit_ECR_MONTANT_2, "###,###,###,###,###,##0.00")
            End If
        End If

        ' AfficheValeurEnEuro
        If TurboDLL.General.TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("REL_DEVISE")) = "EUR" And strblnEquivalent = "True" Then
            ' The three band choices below follow only the current row's currency and flag. Each
            ' printed row sets them again, so the last row printed before a band is drawn decides
            ' whether it shows. DetailReportTotal2 and DetailReportSoldeEquivalent always show
            ' together, and DetailReportTotal1 shows exactly when they do not.
            DetailReportTotal1.Visible = False
        Else
            DetailReportTotal1.Visible = True
        End If

        If TurboDLL.General.TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("REL_DEVISE")) = "EUR" And strblnEquivalent = "True" Then
            DetailReportTotal2.Visible = True
        Else
            DetailReportTotal2.Visible = False
        End If

        If TurboDLL.General.TransformeCStr(dRowsFichierDeReleve(intCompteurLigne).Item("REL_DEVISE")) = "EUR" And strblnEquivalent = "True" Then
            DetailReportSoldeEquivalent.Visible = True
        Else
            DetailReportSoldeEquivalent.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Runs each time the title band prints. It makes the page-break band visible again, whatever
    ''' state other code may have left it in.
    ''' </summary>
    Private Sub DetailTitre_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailTitre.BeforePrint
        DetailSautDePage.Visible = True
    End Sub

#End Region

End Class

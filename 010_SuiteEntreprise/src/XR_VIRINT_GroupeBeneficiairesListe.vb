' Prints a list of transfers grouped by beneficiary, driven row by row from a sorted DataView
' rather than from a bound data source. The constructor sorts the view and stores the header and
' selection texts. The report's BeforePrint fills the header, resets the row state and makes the
' Detail band repeat once per table row. Each Detail pass picks one of two sub-bands: Detail1 for
' the first row of a new beneficiary code, Detail2 for later rows of the same code. The sub-band
' handlers then read the row the counter has just passed.
Imports DevExpress.XtraReports.UI
Imports Enums
Imports TurboDLL.General
Imports TurboDLL.Security

Public Class XR_VIRINT_GroupeBeneficiairesListe

    ''' <summary>
    ''' Sorted copy of the incoming table; every band reads rows from it by position, never through
    ''' data binding.
    ''' </summary>
    Dim viewDataView As DataView = Nothing

    Dim strNomSoc As String = ""
    Dim strTri As String = ""
    Dim strblnAfficherSelection As String = ""
    Dim strSelectionBanque As String = ""
    Dim strSelectionRaisonSociale As String = ""
    Dim strSelectionCodeBenef As String = ""
    Dim strSelRepere As String = ""
    ''' <summary>
    ''' Position of the next row to print, advanced once per Detail pass.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0
    Dim intNBBENEF As Integer = 0

    ''' <summary>
    ''' Beneficiary code of the group currently being printed, compared with each new row to detect
    ''' a change.
    ''' </summary>
    Dim strBENEF_CODETraite As String = Nothing

    Public Sub New(ByVal dTablePP As DataTable, _
                    ByVal strNomSocPP As String, _
                    ByVal strTriPP As String, _
                    ByVal strblnAfficherSelectionPP As String, _
                    ByVal strSelectionBanquePP As String, _
                    ByVal strSelectionRaisonSocialePP As String, _
                    ByVal strSelectionCodeBenefPP As String, _
                    ByVal strSelReperePP As String, _
                      ByVal strTabTriPP() As String, _
    ByVal strTabOrdreTriPP() As XRColumnSortOrder)

        Try

            Call InitializeComponent()

            ' During language administration the constructor stops here, so no view is created and
            ' no labels are set.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then Exit Sub

            viewDataView = New DataView(dTablePP)

            strTri = strTriPP
            'Indentification du nom de la form 
            Me.Name = "XR_VIRINT_GroupeBeneficiairesListe"

            Try
                ' Builds the sort expression from the parallel arrays of columns and orders; if
                ' that fails, only a message is shown and the view keeps its unsorted order.
                viewDataView.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)


            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try


            strNomSoc = strNomSocPP
            strTri = strTriPP
            strblnAfficherSelection = strblnAfficherSelectionPP
            strSelectionBanque = strSelectionBanquePP
            strSelectionRaisonSociale = strSelectionRaisonSocialePP
            strSelectionCodeBenef = strSelectionCodeBenefPP
            strSelRepere = strSelReperePP

            Text26.Text = TurboDLL.General.gstrNomProduit

            'Traduction des contrôles Devexpress
            Call GeneralRechercherControlATraduireEtat(Me)


        Catch ex As Exception
            ' Drops the last character of the original message and appends the class name after
            ' its last dot, e.g. "A.B.XR_VIRINT_GroupeBeneficiairesListe" gives
            ' "XR_VIRINT_GroupeBeneficiairesListe".
            Throw New System.Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))

        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, _
                                ByVal e As System.Drawing.Printing.PrintEventArgs) _
                                Handles MyBase.BeforePrint

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblNomSoc.Text = TurboDLL.General.Traduire("Société :") & " " & strNomSoc
        lblSelRepere.Text = TurboDLL.General.Traduire("Groupe :") & " " & strSelRepere
        lblTri.Text = strTri

        ' The string is converted implicitly to Boolean, so it must hold text such as "True" or
        ' "False".
        If strblnAfficherSelection Then
            GroupHeaderSelection.Visible = True
        Else
            GroupHeaderSelection.Visible = False
        End If

        lblSelectionCodeBenef.Text = strSelectionCodeBenef
        lblSelectionRaisonSociale.Text = strSelectionRaisonSociale
        lblSelectionBanque.Text = strSelectionBanque

        ' Resetting the counter and group state lets a repeated print pass start again from the
        ' first row.
        intCompteurLigne = 0
        intNBBENEF = 0
        strBENEF_CODETraite = Nothing

        ' With no data source, Detail is printed once per table row; the view has no filter, so
        ' this count matches the view's row count.
        Me.Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
        Me.Detail.PrintOnEmptyDataSource = True

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, _
                        ByVal e As System.Drawing.Printing.PrintEventArgs) _
                        Handles Detail.BeforePrint

        ' Grouping depends on the sort keeping equal codes next to each other; codes A, A, B print
        ' Detail1, Detail2, Detail1 and leave intNBBENEF at 2.
        If strBENEF_CODETraite <> viewDataView.Item(intCompteurLigne)("BENEF_CODE").ToString Then
            Detail1.Visible = True
            Detail2.Visible = False
            strBENEF_CODETraite = viewDataView.Item(intCompteurLigne)("BENEF_CODE")
            intNBBENEF = intNBBENEF + 1
        Else
            Detail1.Visible = False
            Detail2.Visible = True
        End If

        ' Shows the total row count of the table, not the number of beneficiaries.
        lblNbVirSel.Text = TurboDLL.General.Traduire("Nombre de virements sélectionnés :") & " " & viewDataView.Table.Rows.Count

        ' Incremented before the sub-bands print, which is why their handlers read index
        ' intCompteurLigne - 1.
        intCompteurLigne += 1

    End Sub

    Private Sub Detail_1_BeforePrint(ByVal sender As Object, _
        ByVal e As System.Drawing.Printing.PrintEventArgs) _
        Handles Detail1.BeforePrint

        ' Full row for a new beneficiary, including code, name and country that Detail2 leaves
        ' out.
        lblBENEF_CODE.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("BENEF_CODE"), False, True)
        lblBENEF_RS.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("BENEF_RS"), False, True)
        lblBENEF_CODEPAYS.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("BENEF_CODEPAYS"), False, True)
        lblDOB_AGENCE.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("DOB_AGENCE"), False, True)
        lblDOB_IBAN2.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("DOB_IBAN2"), False, True)
        lblBENEF_REPERE.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("BENEF_REPERE"), False, True)
        lblBQE_NOM.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("BQE_NOM"), False, True)
        lblBQE_CODEPAYS.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("BQE_CODEPAYS"), False, True)
        lblBQE_BIC.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("BQE_BIC"), False, True)

        lblBENEF_REF_OPE.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("BENEF_REF_OPE"), False, True)
        ' Missing amounts fall back to 0. The pattern gives thousands grouping and two decimals,
        ' so 1234.5 prints as 1,234.50 with a comma group separator.
        lblBENEF_MONTANT2.Text = Format(TransformeCDbl(viewDataView.Item(intCompteurLigne - 1)("BENEF_MONTANT"), 0), "###,###,###,###,###,##0.00")
        lblBENEF_DEVISE.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("BENEF_DEVISE"), False, True)

    End Sub

    Private Sub Detail_2_BeforePrint(ByVal sender As Object, _
        ByVal e As System.Drawing.Printing.PrintEventArgs) _
        Handles Detail2.BeforePrint

        ' Later rows of the same beneficiary repeat only the bank, operation reference, amount and
        ' currency fields.
        lblDOB_AGENCE_2.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("DOB_AGENCE"), False, True)
        lblDOB_IBAN2_2.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("DOB_IBAN2"), False, True)
        lblBENEF_REPERE_2.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("BENEF_REPERE"), False, True)
        lblBQE_NOM_2.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("BQE_NOM"), False, True)
        lblBQE_CODEPAYS_2.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("BQE_CODEPAYS"), False, True)
        lblBQE_BIC_2.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("BQE_BIC"), False, True)

        lblBENEF_REF_OPE_2.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("BENEF_REF_OPE"), False, True)
        lblBENEF_MONTANT2_2.Text = Format(TransformeCDbl(viewDataView.Item(intCompteurLigne - 1)("BENEF_MONTANT"), 0), "###,###,###,###,###,##0.00")
        lblBENEF_DEVISE_2.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("BENEF_DEVISE"), False, True)

    End Sub

End Class

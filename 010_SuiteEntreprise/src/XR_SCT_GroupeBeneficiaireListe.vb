' Prints a list of beneficiaries and their bank transfers by filling the detail band by hand from
' a sorted DataView instead of binding the report to data. The constructor wraps the table, sorts
' it and stores the company and selection texts. The report's BeforePrint then writes the header
' labels, resets the row counter and break key, and makes the detail band repeat once per table
' row. Each detail BeforePrint reads the row at the counter and shows Detail1 when a new
' BENEF_CODE starts or Detail2 for further rows of the same code.
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports TurboDLL

Public Class XR_SCT_GroupeBeneficiaireListe
    ' Déclarations des variables de la classe.
    Dim viewDataView As DataView = Nothing
    Dim strNomSoc As String = ""
    Dim strTri As String = Nothing
    Dim strAfficherSelection As String = ""
    Dim strSelectionBanque As String = ""
    Dim strSelectionRaisonSociale As String = ""
    Dim strSelectionCodeBenef As String = ""
    Dim strSelRepere As String = ""

    ''' <summary>
    ''' Index into the sorted view of the next row to print; it is advanced once per detail printing
    ''' and reset in Me_BeforePrint.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0
    ''' <summary>
    ''' Counts the rows that open a new beneficiary group, i.e. each time Detail1 is shown.
    ''' </summary>
    Dim intNBBenef As Integer = 0

    ' variable de rupture
    Dim strBenef_CODETraite As String = Nothing

    Public Sub New( _
    ByVal dTablePP As DataTable, _
    ByVal strNomSocPP As String, _
    ByVal strTriPP As String, _
    ByVal blnAfficherSelectionPP As String, _
    ByVal strSelectionBanquePP As String, _
    ByVal strSelectionRaisonSocialePP As String, _
    ByVal strSelectionCodeBenefPP As String, _
    ByVal strSelReperePP As String, _
    ByVal strTabTriPP As String(), _
    ByVal strTabOrdreTriPP As XRColumnSortOrder())

        MyBase.New()

        Try

            ' Cet appel est requis par le concepteur.
            InitializeComponent()

            ' In language administration mode the constructor stops here, so the view, sort and
            ' selection texts are left at their defaults.
            If gblnAdministrationDesLanguesEnCours = True Then
                Exit Sub
            End If

            viewDataView = New DataView(dTablePP)

            strTri = strTriPP

            ' Nom du fichier XLM que le programme affectera.
            Me.Name = "XR_SCT_GroupeBeneficiaireListe"

            Try
                ' The sort string comes from the parallel arrays of column names and orders. On
                ' failure only a message is shown and the view stays unsorted, so rows with the
                ' same code may not be adjacent.
                viewDataView.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch excep As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            strNomSoc = strNomSocPP
            strAfficherSelection = blnAfficherSelectionPP

            strSelectionBanque = strSelectionBanquePP
            strSelectionRaisonSociale = strSelectionRaisonSocialePP
            strSelectionCodeBenef = strSelectionCodeBenefPP

            strSelRepere = strSelReperePP


            Text26.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)

        Catch excep As Exception
            ' Drops the last character of the inner message and appends the short class name, e.g.
            ' "Bad value." becomes "Bad value dans la création de XR_SCT_GroupeBeneficiaireListe".
            Throw New Exception(excep.Message.Remove(excep.Message.Length - 1) & " dans la création de " & Me.ToString().Substring(Me.ToString().LastIndexOf(".") + 1))
        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        Me.lblNomSoc.Text = Traduire("Société :") & " " & strNomSoc
        Me.lblTri.Text = strTri.ToString()

        Me.lblSelectionCodeBenef.Text = Traduire("Code bénéficiaire :") & " " & strSelectionCodeBenef
        Me.lblSelectionRaisonSociale.Text = Traduire("Raison sociale :") & " " & strSelectionRaisonSociale
        Me.lblSelectionBanque.Text = Traduire("Banque :") & " " & strSelectionBanque

        Me.lblSelRepere.Text = strSelRepere

        ' The flag arrives as a string, and only the exact text "True" shows the selection header.
        If strAfficherSelection = "True" Then
            Me.GroupHeaderSelection.Visible = True
        Else
            Me.GroupHeaderSelection.Visible = False
        End If

        'redéfinir le nombre de lignes 
        Me.Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
        ' Resetting the counter and break key here lets a second rendering start again from row 0
        ' with a fresh first group.
        intCompteurLigne = 0
        intNBBenef = 0
        strBenef_CODETraite = Nothing

        'redéfinir la propriété du détail pour qu'il soit imprimé
        Me.Detail.PrintOnEmptyDataSource = True

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint


        ' Break test against the previous row's code. For codes A, A, B in view order, the bands
        ' printed are Detail1, Detail2, Detail1.
        If strBenef_CODETraite <> viewDataView(intCompteurLigne)("Benef_CODE").ToString Then
            ' nouveau bénéficiaire.
            Me.Detail1.Visible = True
            Me.Detail2.Visible = False

            strBenef_CODETraite = viewDataView(intCompteurLigne)("BENEF_CODE")

            Me.lblBenefCode1.Text = TransformeCStr(viewDataView(intCompteurLigne)("BENEF_CODE"), False, True)
            Me.lblBenefRs1.Text = TransformeCStr(viewDataView(intCompteurLigne)("BENEF_RS"), False, True)

            Me.lblBenefCodePays1.Text = TransformeCStr(viewDataView(intCompteurLigne)("BENEF_CODEPAYS"), False, True)
            Me.lblDobAgence1.Text = TransformeCStr(viewDataView(intCompteurLigne)("DOB_AGENCE"), False, True)
            Me.lblBqeNom1.Text = TransformeCStr(viewDataView(intCompteurLigne)("BQE_NOM"), False, True)
            Me.lblDOBIban2_1.Text = TransformeCStr(viewDataView(intCompteurLigne)("DOB_IBAN2"), False, True)

            Me.lblBenefRefId1.Text = TransformeCStr(viewDataView(intCompteurLigne)("BENEF_REF_ID"), False, True)
            Me.lblBenefRi1.Text = TransformeCStr(viewDataView(intCompteurLigne)("BENEF_RI"), False, True)

            ' Nulls become 0 before formatting with group separators and two decimals, so 1234.5
            ' prints as 1,234.50 under the current culture's separators.
            Me.lblBenefMontant1.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("BENEF_MONTANT"), 0), "###,###,###,###,###,##0.00")

            intNBBenef += 1
        Else
            Me.Detail1.Visible = False
            Me.Detail2.Visible = True

            ' Continuation rows repeat only the bank, reference and amount columns; code, name and
            ' country are left to the group's Detail1 row.
            Me.lblDOBAgence2.Text = TransformeCStr(viewDataView(intCompteurLigne)("DOB_AGENCE"), False, True)
            Me.lblBqeNom2.Text = TransformeCStr(viewDataView(intCompteurLigne)("BQE_NOM"), False, True)
            Me.lblDOBIban2_2.Text = TransformeCStr(viewDataView(intCompteurLigne)("DOB_IBAN2"), False, True)

            Me.lblBenefRefId2.Text = TransformeCStr(viewDataView(intCompteurLigne)("BENEF_REF_ID"), False, True)
            Me.lblBenefRi2.Text = TransformeCStr(viewDataView(intCompteurLigne)("BENEF_RI"), False, True)

            Me.lblBenefMontant2.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("BENEF_MONTANT"), 0), "###,###,###,###,###,##0.00")

        End If

        ' Shows the number of table rows, not the number of distinct beneficiaries, and is
        ' rewritten with the same value on every row.
        Me.lblTotalVir.Text = Traduire("Nombre de virements SEPA sélectionnés :") & " " & viewDataView.Table.Rows.Count


        ' Must stay last so every label above reads the current row before the counter moves on.
        intCompteurLigne += 1

    End Sub
End Class

' Prints a list of SEPA transfer beneficiaries from a DataTable, with a header showing company,
' sort and selection criteria. The constructor wraps the table in a sorted DataView and stores the
' header texts. Report BeforePrint fills the header, resets the shared row counter, grouping key
' and beneficiary count, and makes the Detail band repeat once per table row. Each Detail print
' then reads the view row at that counter, so the counter and the view order must stay in step.
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports TurboDLL.General

Public Class XR_SCT_BeneficiairesListe

    ''' <summary>
    ''' Row source read by position in Detail_BeforePrint; it stays Nothing when construction stops
    ''' early.
    ''' </summary>
    Dim viewBeneficiairesSCT As DataView = Nothing
    Dim strNomSoc As String = ""
    ''' <summary>
    ''' Compared with the text "True" in Me_BeforePrint to show or hide the selection header.
    ''' </summary>
    Dim strAfficherSelection As String = ""
    Dim strSelectionBanque As String = ""
    Dim strSelectionRaisonSociale As String = ""
    Dim strSelectionCodeBenef As String = ""
    Dim strSelRepere As String = ""
    Dim strTri As String = ""
    ''' <summary>
    ''' Index of the next view row to print; it goes up by one per Detail print.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0
    ''' <summary>
    ''' Counts distinct consecutive Benef_CODE values printed so far.
    ''' </summary>
    Dim intNBBenef As Integer = 0

    ''' <summary>
    ''' Benef_CODE of the previous printed row, used to detect a new beneficiary.
    ''' </summary>
    Dim strBenef_CODETraite As String = Nothing

    Public Sub New(ByVal dTablePP As DataTable _
                , ByVal strNomSocPP As String _
                , ByVal strTriPP As String _
                , ByVal blnAfficherSelectionPP As String _
                , ByVal strSelectionBanquePP As String _
                , ByVal strSelectionRaisonSocialePP As String _
                , ByVal strSelectionCodeBenefPP As String _
                , ByVal strSelReperePP As String _
                , ByVal strTabTriPP() As String _
                , ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)
        Try
            Me.InitializeComponent()
            ' When this global flag is set, the method returns right after InitializeComponent, so
            ' every data field keeps its default value.
            If gblnAdministrationDesLanguesEnCours Then
                Exit Sub
            End If

            viewBeneficiairesSCT = New DataView(dTablePP)
            strNomSoc = strNomSocPP
            strTri = strTriPP

            Dim strNomEtat As String = CStr("XR_SCT_BeneficiairesListe")
            Me.Name = strNomEtat
            'Tri de la DataView
            Try
                ' If building or applying the sort string fails, a message is shown and the view
                ' stays in table order.
                viewBeneficiairesSCT.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            strAfficherSelection = blnAfficherSelectionPP
            strSelectionBanque = strSelectionBanquePP
            strSelectionRaisonSociale = strSelectionRaisonSocialePP
            strSelectionCodeBenef = strSelectionCodeBenefPP
            strSelRepere = strSelReperePP


            Me.Text26.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Rebuilds the error without the original message's last character, then adds the
            ' class name taken after the last dot of ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint

        'Date et nom de la société et Repère
        Me.lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm")
        Me.lblNomSoc.Text = Traduire("Société :") & " " & strNomSoc
        If strAfficherSelection = "True" Then
            Me.GroupHeaderSelection.Visible = True
        Else
            Me.GroupHeaderSelection.Visible = False
        End If
        If strTri = "" Then
            Me.lblTri.Text = Traduire("Tri des Virements SEPA par raison sociale.")
        Else
            Me.lblTri.Text = strTri
        End If

        Me.lblSelectionCodeBenef.Text = Traduire("Code bénéficiaire :") & " " & strSelectionCodeBenef
        Me.lblSelectionBanque.Text = Traduire("Banque :") & " " & strSelectionBanque
        Me.lblSelectionRaisonSociale.Text = Traduire("Raison sociale :") & " " & strSelectionRaisonSociale
        Me.lblSelectionRepere.Text = Traduire("Groupe :") & " " & strSelRepere

        ' These resets make each new print pass start numbering and grouping from the first row
        ' again.
        intCompteurLigne = 0
        intNBBenef = 0
        strBenef_CODETraite = Nothing

        ' The band has no bound data source, so it prints once per table row. The view has no
        ' filter, so its row count equals the table's.
        Me.Detail.RepeatCountOnEmptyDataSource = viewBeneficiairesSCT.Table.Rows.Count()
        Me.Detail.PrintOnEmptyDataSource = True

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint


        ' Only the previous row is compared, so rows with the same code are grouped only when the
        ' sort puts them next to each other. With codes A, A, B: row 0 uses Detail_1 (count 1),
        ' row 1 uses Detail_2, and row 2 uses Detail_1 (count 2).
        If strBenef_CODETraite <> viewBeneficiairesSCT.Item(intCompteurLigne)("Benef_CODE").ToString Then
            Me.Detail_1.Visible = True
            Me.Detail_2.Visible = False

            ' Storing the code here makes the following rows with the same code take the Else
            ' branch.
            strBenef_CODETraite = viewBeneficiairesSCT.Item(intCompteurLigne)("Benef_CODE")

            Me.fldBENEF_RS.Text = viewBeneficiairesSCT.Item(intCompteurLigne)("Benef_RS")
            Me.fldBENEF_CODE.Text = viewBeneficiairesSCT.Item(intCompteurLigne)("Benef_CODE")
            ' Null bank fields print as empty text, so they never pass DBNull to Text.
            If Not IsDBNull(viewBeneficiairesSCT.Item(intCompteurLigne)("BQE_BIC")) Then
                Me.fldBQE_BIC.Text = viewBeneficiairesSCT.Item(intCompteurLigne)("BQE_BIC")
            Else
                Me.fldBQE_BIC.Text = ""
            End If
            If Not IsDBNull(viewBeneficiairesSCT.Item(intCompteurLigne)("BQE_NOM")) Then
                Me.fldBQE_NOM.Text = viewBeneficiairesSCT.Item(intCompteurLigne)("BQE_NOM")
            Else
                Me.fldBQE_NOM.Text = ""
            End If
            Me.fldBENEF_CODEPAYS.Text = viewBeneficiairesSCT.Item(intCompteurLigne)("Benef_CODEPAYS")
            Me.fldBENEF_REP.Text = TransformeCStr(viewBeneficiairesSCT.Item(intCompteurLigne)("Benef_REPERE"), False, True)
            Me.fldDOB_AGENCE.Text = TransformeCStr(viewBeneficiairesSCT.Item(intCompteurLigne)("DOB_AGENCE"), False, True)
            If Not IsDBNull(viewBeneficiairesSCT.Item(intCompteurLigne)("DOB_IBAN2")) Then
                Me.fldDOB_IBAN2.Text = viewBeneficiairesSCT.Item(intCompteurLigne)("DOB_IBAN2")
            Else
                Me.fldDOB_IBAN2.Text = ""
            End If
            intNBBenef += 1
        Else
            ' Continuation line: only bank, country, reference, branch and IBAN are shown, with no
            ' name or code repeated.
            Me.Detail_1.Visible = False
            Me.Detail_2.Visible = True
            If Not IsDBNull(viewBeneficiairesSCT.Item(intCompteurLigne)("BQE_BIC")) Then
                Me.fldBQE_BIC_2.Text = viewBeneficiairesSCT.Item(intCompteurLigne)("BQE_BIC")
            Else
                Me.fldBQE_BIC_2.Text = ""
            End If
            If Not IsDBNull(viewBeneficiairesSCT.Item(intCompteurLigne)("BQE_NOM")) Then
                Me.fldBQE_NOM_2.Text = viewBeneficiairesSCT.Item(intCompteurLigne)("BQE_NOM")
            Else
                Me.fldBQE_NOM_2.Text = ""
            End If
            Me.fldBENEF_CODEPAYS_2.Text = viewBeneficiairesSCT.Item(intCompteurLigne)("Benef_CODEPAYS")
            Me.fldBENEF_REP_2.Text = TransformeCStr(viewBeneficiairesSCT.Item(intCompteurLigne)("Benef_REPERE"), False, True)
            Me.fldDOB_AGENCE_2.Text = TransformeCStr(viewBeneficiairesSCT.Item(intCompteurLigne)("DOB_AGENCE"), False, True)
            If Not IsDBNull(viewBeneficiairesSCT.Item(intCompteurLigne)("DOB_IBAN2")) Then
                Me.fldDOB_IBAN2_2.Text = viewBeneficiairesSCT.Item(intCompteurLigne)("DOB_IBAN2")
            Else
                Me.fldDOB_IBAN2_2.Text = ""
            End If
        End If

        ' Rewritten on every row, so the total shows the count reached at the last printed row.
        Me.lblTotalBenef.Text = Traduire("Nombre de bénéficiaires sélectionnés :") & " " & intNBBenef.ToString
        ' Must run after the fields are read, so the next Detail print reads the next view row.
        intCompteurLigne += 1

    End Sub
End Class

' Prints a list of bank beneficiaries from a DataTable, with the company name, sort description
' and selection criteria in the headers. The constructor wraps the table in a sorted DataView. The
' report is not bound to data, so Me_BeforePrint makes the Detail band repeat once per table row,
' and Detail_BeforePrint reads the matching view row through a shared counter. Rows with the same
' BENEF_CODE are grouped: the first one prints the full beneficiary block and is counted, and
' later ones print only the bank and account lines. The counter, the count and the last code are
' reset at the start of each print run.
Imports TurboDLL.General

Imports DevExpress.XtraReports.UI

Public Class XR_VIRINT_BeneficiairesListe

    Private viewDataView As DataView = Nothing
    Private strNomSoc As String = ""
    Private strTri As String = ""
    Private strblnAfficherSelection As String = ""
    Private strSelectionBanque As String = ""
    Private strSelectionRaisonSociale As String = ""
    Private strSelectionCodeBenef As String = ""
    Private strSelRepere As String = ""
    ''' <summary>
    ''' Index into viewDataView of the row that the next Detail print shows.
    ''' </summary>
    Private intCompteurLigne As Integer = 0
    Private intNBBenef As Integer = 0
    ''' <summary>
    ''' BENEF_CODE of the last row printed. A different code marks the start of a new beneficiary.
    ''' </summary>
    Private strBENEF_CODETraite As String = Nothing

#Region "Code perso"

    Public Sub New(ByVal dTablePP As DataTable _
                , ByVal strNomSocPP As String _
                , ByVal strTriPP As String _
                , ByVal strblnAfficherSelectionPP As String _
                , ByVal strSelectionBanquePP As String _
                , ByVal strSelectionRaisonSocialePP As String _
                , ByVal strSelectionCodeBenefPP As String _
                , ByVal strSelReperePP As String _
                , ByVal strTabTriPP() As String _
                , ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)

        MyBase.New()

        ' Any failure here is rethrown as a new exception. Its message is the original one without
        ' its last character, followed by the class name taken after the last dot.
        Try
            ' Do not remove: this initializes designer
            InitializeComponent()

            ' When language administration is in progress, only the designer layout is built. No
            ' data, sort or translation is applied.
            If gblnAdministrationDesLanguesEnCours Then Exit Sub

            Me.strNomSoc = strNomSocPP
            Me.strTri = strTriPP
            Me.strblnAfficherSelection = strblnAfficherSelectionPP
            Me.strSelectionBanque = strSelectionBanquePP
            Me.strSelectionRaisonSociale = strSelectionRaisonSocialePP
            Me.strSelectionCodeBenef = strSelectionCodeBenefPP
            Me.strSelRepere = strSelReperePP

            Me.viewDataView = New DataView(dTablePP)

            'tri
            Me.Name = "XR_VIRINT_BeneficiairesListe"
            ' A sort failure only shows a message and does not stop construction. The view keeps
            ' its previous order, and Detail_BeforePrint then merges only codes that happen to be
            ' adjacent.
            Try
                Me.viewDataView.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            Text12.Text = gstrNomProduit

            'Recherche et traduction des controles 
            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' propagate error to the caller
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) + " dans la création de " + Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

#End Region

#Region "Code qui se charge à la création. Remplie le relatif depends par exemple"

    Private Sub Me_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblNomSoc.Text = Me.strNomSoc

        ' Resetting here makes a second print or export start again from the first view row
        ' instead of indexing past the end.
        Me.intCompteurLigne = 0
        Me.intNBBenef = 0
        Me.strBENEF_CODETraite = Nothing

        ' With no data source bound, the Detail band prints once per row of the underlying table.
        ' Each print picks its row through intCompteurLigne.
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
        Detail.PrintOnEmptyDataSource = True

    End Sub

    ''' <summary>
    ''' Chooses which of the two detail sub-bands is visible for the current row and fills its
    ''' labels from the view.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        ' This relies on the sort keeping equal codes next to each other. For example, codes A, A,
        ' B print Detail1, Detail2, Detail1 and leave intNBBenef at 2.
        If strBENEF_CODETraite <> Me.viewDataView(Me.intCompteurLigne).Item("BENEF_CODE").ToString Then

            Me.Detail1.Visible = True
            Me.Detail2.Visible = False

            Me.strBENEF_CODETraite = Me.viewDataView(Me.intCompteurLigne).Item("BENEF_CODE")

            Me.lblBENEF_CODE1.Text = TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("BENEF_CODE"), False, True)
            Me.lblBENEF_RS1.Text = TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("BENEF_RS"), False, True)
            Me.lblBENEF_CODEPAYS1.Text = TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("BENEF_CODEPAYS"), False, True)
            Me.lblDOB_AGENCE1.Text = TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("DOB_AGENCE"), False, True)
            Me.lblDOB_IBAN2_1.Text = TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("DOB_IBAN2"), False, True)

            Me.lblBENEF_REPERE1.Text = TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("BENEF_REPERE"), False, True)
            Me.lblBQE_NOM1.Text = TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("BQE_NOM"), False, True)
            Me.lblBQE_CODEPAYS1.Text = TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("BQE_CODEPAYS"), False, True)
            Me.lblBQE_BIC1.Text = TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("BQE_BIC"), False, True)

            ' Only the first row of each code is counted, so this counts distinct beneficiaries
            ' rather than printed rows.
            Me.intNBBenef = Me.intNBBenef + 1
        Else
            ' Repeat rows of the same beneficiary show only their agency, IBAN, reference and bank
            ' fields.
            Me.Detail1.Visible = False
            Me.Detail2.Visible = True

            Me.lblDOB_AGENCE2.Text = TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("DOB_AGENCE"), False, True)
            Me.lblDOB_IBAN2_2.Text = TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("DOB_IBAN2"), False, True)

            Me.lblBENEF_REPERE2.Text = TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("BENEF_REPERE"), False, True)
            Me.lblBQE_NOM2.Text = TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("BQE_NOM"), False, True)
            Me.lblBQE_CODEPAYS2.Text = TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("BQE_CODEPAYS"), False, True)
            Me.lblBQE_BIC2.Text = TransformeCStr(Me.viewDataView(Me.intCompteurLigne).Item("BQE_BIC"), False, True)
        End If
        ' The label is rewritten on every row, so after the last row it shows the total number of
        ' distinct codes.
        Me.lblNbVirSel.Text = Traduire("Nombre de bénéficiaires sélectionnés :") & " " & Me.intNBBenef.ToString

        ' This is advanced once per Detail print and reset when the document is generated, so it
        ' tracks the row being printed.
        Me.intCompteurLigne = Me.intCompteurLigne + 1
    End Sub

    Private Sub lblTri_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTri.BeforePrint
        ' The sort description comes from the constructor and is copied in at print time.
        lblTri.Text = strTri
    End Sub

    Private Sub GroupHeaderSelection_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderSelection.BeforePrint
        lblSelectionCodeBenef.Text = Me.strSelectionCodeBenef
        lblSelectionRaisonSociale.Text = Me.strSelectionRaisonSociale
        ' The "all" choice is compared in its translated upper-case form and shown as the
        ' translated lower-case word. Any other value prints as given.
        lblSelRepere.Text = IIf(strSelRepere = Traduire("TOUS"), Traduire("tous"), strSelRepere)
        lblSelectionBanque.Text = Me.strSelectionBanque
    End Sub

#End Region

End Class

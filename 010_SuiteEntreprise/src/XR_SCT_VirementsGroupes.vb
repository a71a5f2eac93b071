' A report that lists SEPA transfers and groups consecutive rows for the same beneficiary. The
' constructor wraps the given table in a DataView sorted from the column and order arrays. The
' report's BeforePrint resets the shared row counter and beneficiary marker, fills the header
' labels and repeats the Detail band once per view row. Each Detail pass reads the view row at the
' counter, shows either the full beneficiary band or the transfer-only band, and then advances the
' counter. Rows for one beneficiary are merged only when the sort places them next to each other.
Imports TurboDLL.General

Public Class XR_SCT_VirementsGroupes

#Region "Déclaration des variables"
    Dim viewDataView As System.Data.DataView = Nothing
    Dim strNomSoc As String = ""
    Dim strTri As String = ""
    Dim strGroupe As String = ""
    Dim intCompteurLigne As Integer = 0   'Compte le nombre d'enreg. traiter
    ''' <summary>
    ''' Code of the beneficiary whose details were last printed in full. It is compared with each
    ''' new row to choose between Detail1 and Detail2.
    ''' </summary>
    Dim strBENEF_CODETraite As String = Nothing

#End Region

    Public Sub New(ByVal dTablePP As DataTable, ByVal strNomSocPP As String, ByVal strTriPP As String, ByVal strGroupePP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)
        MyBase.New()

        Try

            'Cet appel est requis par le Concepteur .
            InitializeComponent()

            ' During language administration, only the designed layout is built. No data view,
            ' texts or sort are set.
            If gblnAdministrationDesLanguesEnCours = True Then
                Exit Sub
            End If

            viewDataView = New System.Data.DataView(dTablePP)
            strNomSoc = strNomSocPP
            strTri = strTriPP
            strGroupe = strGroupePP
            Me.Name = "XR_SCT_VirementsGroupes"


            'Trie
            Try
                ' A sort failure only shows a message and construction continues, so the view
                ' keeps the table's row order.
                Me.viewDataView.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex2 As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            Me.Text11.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception

            ' Rethrows with the original message minus its last character, followed by the type
            ' name after the last dot of ToString, e.g. "XR_SCT_VirementsGroupes".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))

        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        ' Reset on every print pass so that a re-render starts again at view row 0 with no
        ' beneficiary marked as already printed.
        intCompteurLigne = 0
        strBENEF_CODETraite = Nothing

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblNomSoc.Text = Traduire("Société :") & " " & strNomSoc
        lblGroupe.Text = strGroupe
        If strTri = "" Then
            lblTri.Text = Traduire("Tri des Virements SEPA par raison sociale.")
        Else
            lblTri.Text = strTri
        End If

        ' The count comes from the view, not the underlying table.
        lblTotalNbVir.Text = Traduire("Nombre de virements SEPA sélectionnés :") & " " & viewDataView.Count
        ' Detail is driven by a repeat count rather than a bound source, so it prints once per
        ' view row. That keeps the counter in step with the view's rows.
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Count
        ' Without this the empty-data-source repeat count would not apply and Detail would not
        ' print.
        Detail.PrintOnEmptyDataSource = True
    End Sub
    ''' <summary>
    ''' Runs once per repeated Detail band and reads the view row whose index equals the number of
    ''' bands already printed.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        'Permet de grouper les virements d'un même bénéficiaire et de ne pas répéter ses coordonnées.

        If strBENEF_CODETraite <> viewDataView.Item(intCompteurLigne)("BENEF_CODE").ToString Then
            Me.Detail1.Visible = True             'Visible la première ligne de détail (qui contient le bénéficiaire)
            Me.Detail2.Visible = False            'Invisible la deuxième
            ' Stored before the labels are filled, so the next row with the same code takes the
            ' Else branch.
            strBENEF_CODETraite = TransformeCStr(viewDataView.Item(intCompteurLigne)("BENEF_CODE"), False, True)       'Enregistre le code bénéficiaire traité

            lblBeneftCode1.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("BENEF_CODE"), False, True)
            lblCtRs1.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("CT_RS"), False, True)
            lblCtDestCodePays.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("CT_BENEF_CODEPAYS"), False, True)
            lblCtAgence1.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("CT_AGENCE"), False, True)
            lblCtBqeNom1.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("CT_BQE_NOM"), False, True)
            lblCtIban2_1.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("CT_IBAN2"), False, True)
            lblCtRefId1.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("CT_REF_ID"), False, True)
            ' The amount is formatted with the current culture's separators, e.g. 1234.5 prints as
            ' "1,234.50 EUR" under an English culture.
            lblCtMontant1.Text = Format(TransformeCDbl(viewDataView.Item(intCompteurLigne)("CT_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR"
            lblCtRi1.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("CT_RI"), False, True)

        Else
            ' For later transfers to the same beneficiary, only the bank, IBAN, reference, amount
            ' and RI are shown.
            Me.Detail1.Visible = False             'Invisible la première ligne de détail
            Me.Detail2.Visible = True

            lblCtAgence2.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("CT_AGENCE"), False, True)
            lblCtBqeNom2.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("CT_BQE_NOM"), False, True)
            lblCtIban2_2.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("CT_IBAN2"), False, True)
            lblCtRefId2.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("CT_REF_ID"), False, True)
            lblCtMontant2.Text = Format(TransformeCDbl(viewDataView.Item(intCompteurLigne)("CT_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR"
            lblCtRi2.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("CT_RI"), False, True)

        End If
        ' Incremented after the row is read, so the index always stays one step behind the band's
        ' repeat count.
        intCompteurLigne = intCompteurLigne + 1

    End Sub

End Class

' Prints a list of payment recipients from a DataTable. The detail band is not data-bound: it is
' filled by hand from a sorted DataView over that table. The constructor stores the sort, the
' selection texts and the company name. The report's BeforePrint then resets the counters and
' makes the detail band repeat once per table row. Each detail BeforePrint reads the view row at
' the shared counter and then advances it. Consecutive rows sharing a DEST_CODE print as one full
' line followed by shorter continuation lines that hold only bank, country, group, branch and IBAN
' data.
Imports TurboDLL
Public Class XR_SMR_DestinatairesListe
    Dim viewDestinatairesDRE As DataView = Nothing
    Dim strNomSoc As String = ""
    Dim strAfficherSelection As String = ""
    Dim strSelectionBanque As String = ""
    Dim strSelectionRaisonSociale As String = ""
    Dim strSelectionCodeDEST As String = ""
    Dim strSelRepere As String = ""
    Dim strTri As String = ""
    ''' <summary>
    ''' Index of the next view row to print; only Detail_BeforePrint advances it, and only
    ''' Me_BeforePrint resets it.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0
    ''' <summary>
    ''' Counts recipients, not rows: it rises only when DEST_CODE differs from the previous row's.
    ''' </summary>
    Dim intNBBenef As Integer = 0
    ''' <summary>
    ''' DEST_CODE of the last row printed; Nothing at the start, so the first row with a non-empty
    ''' code opens a new recipient.
    ''' </summary>
    Dim strDEST_CODETraite As String = Nothing


    Public Sub New(ByVal dTablePP As DataTable, ByVal strNomSocPP As String, ByVal strTriPP As String, ByVal blnAfficherSelectionPP As String, ByVal strSelectionBanquePP As String, ByVal strSelectionRaisonSocialePP As String, ByVal strSelectionCodeDESTPP As String, ByVal strSelReperePP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)
        'Cet appel est requis par le concepteur.
        MyBase.New()
        Try
            InitializeComponent()

            ' In language administration mode, construction stops after InitializeComponent,
            ' leaving the view Nothing and every stored text empty.
            If gblnAdministrationDesLanguesEnCours Then
                Exit Sub
            End If

            viewDestinatairesDRE = New DataView(dTablePP)

            strNomSoc = strNomSocPP
            strTri = strTriPP

            Me.Name = "XR_SMR_DestinatairesListe"
            Try
                ' A bad sort only shows a message and leaves the view in table order, so equal
                ' codes may no longer be adjacent and would each print as a full line.
                viewDestinatairesDRE.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            strAfficherSelection = blnAfficherSelectionPP
            strSelectionBanque = strSelectionBanquePP
            strSelectionRaisonSociale = strSelectionRaisonSocialePP
            strSelectionCodeDEST = strSelectionCodeDESTPP
            strSelRepere = strSelReperePP

            Text26.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(CType(Me, DevExpress.XtraReports.UI.XtraReport))
        Catch ex As Exception
            ' Rethrows with the report's class name appended, after Remove drops the last
            ' character of the original message.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        ' Resetting here lets a second rendering of the same report start again at row 0 with a
        ' zero total.
        intCompteurLigne = 0
        intNBBenef = 0
        strDEST_CODETraite = Nothing
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblNomSoc.Text = Traduire("Société :") & " " & strNomSoc

        ' The flag arrives as a string, so only the exact text "True" shows the selection header.
        If strAfficherSelection = "True" Then
            GroupHeaderSelection.Visible = True
        Else
            GroupHeaderSelection.Visible = False
        End If

        If strTri = "" Then
            lblTri.Text = Traduire("Tri des demandes de règlement par raison sociale.")
        Else
            lblTri.Text = strTri
        End If


        lblSelectionCodeBenef.Text = Traduire("Code destinataire :") & " " & strSelectionCodeDEST
        lblSelectionBanque.Text = Traduire("Banque :") & " " & strSelectionBanque
        lblSelectionRaisonSociale.Text = Traduire("Raison sociale :") & " " & strSelectionRaisonSociale
        lblSelectionRepere.Text = Traduire("Groupe :") & " " & strSelRepere

        ' With no bound data source, the band repeats once per table row; no row filter is set on
        ' the view, so this count matches the rows Detail_BeforePrint reads by index.
        Me.Detail.RepeatCountOnEmptyDataSource = viewDestinatairesDRE.Table.Rows.Count
        Me.Detail.PrintOnEmptyDataSource = True


    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' Example with sorted codes A, A, B: the first A prints Detail_1 and the count becomes 1,
        ' the second A prints Detail_2 only, and B prints Detail_1 with the count at 2.
        If strDEST_CODETraite <> viewDestinatairesDRE(intCompteurLigne)("DEST_CODE").ToString Then
            Detail_1.Visible = True
            Detail_2.Visible = False

            strDEST_CODETraite = viewDestinatairesDRE(intCompteurLigne)("DEST_CODE")

            fldDEST_RS.Text = viewDestinatairesDRE(intCompteurLigne)("DEST_RS")
            fldDEST_CODE.Text = viewDestinatairesDRE(intCompteurLigne)("DEST_CODE")

            If Not IsDBNull(viewDestinatairesDRE(intCompteurLigne)("BQE_BIC")) Then
                fldBQE_BIC.Text = viewDestinatairesDRE(intCompteurLigne)("BQE_BIC")
            Else
                fldBQE_BIC.Text = ""
            End If
            If Not IsDBNull(viewDestinatairesDRE(intCompteurLigne)("BQE_NOM")) Then
                fldBQE_NOM.Text = viewDestinatairesDRE(intCompteurLigne)("BQE_NOM")
            Else
                fldBQE_NOM.Text = ""
            End If

            fldDEST_CODEPAYS.Text = viewDestinatairesDRE(intCompteurLigne)("DEST_CODEPAYS")
            fldDEST_REP.Text = TransformeCStr(viewDestinatairesDRE(intCompteurLigne)("DEST_REPERE"), False, True)
            fldDOD_AGENCE.Text = TransformeCStr(viewDestinatairesDRE(intCompteurLigne)("DOD_AGENCE"), False, True)

            ' On the full line DOD_QXBAN takes priority over DOD_IBAN2; continuation lines show
            ' DOD_IBAN2 only.
            If Not IsDBNull(viewDestinatairesDRE(intCompteurLigne)("DOD_QXBAN")) Then
                fldDOD_IBAN2.Text = viewDestinatairesDRE(intCompteurLigne)("DOD_QXBAN")
            ElseIf Not IsDBNull(viewDestinatairesDRE(intCompteurLigne)("DOD_IBAN2")) Then
                fldDOD_IBAN2.Text = viewDestinatairesDRE(intCompteurLigne)("DOD_IBAN2")
            Else
                fldDOD_IBAN2.Text = ""
            End If

            intNBBenef += 1
        Else
            Detail_1.Visible = False
            Detail_2.Visible = True
            If Not IsDBNull(viewDestinatairesDRE(intCompteurLigne)("BQE_BIC")) Then
                fldBQE_BIC_2.Text = viewDestinatairesDRE(intCompteurLigne)("BQE_BIC")
            Else
                fldBQE_BIC_2.Text = ""
            End If
            If Not IsDBNull(viewDestinatairesDRE(intCompteurLigne)("BQE_NOM")) Then
                fldBQE_NOM_2.Text = viewDestinatairesDRE(intCompteurLigne)("BQE_NOM")
            Else
                fldBQE_NOM_2.Text = ""
            End If

            fldDEST_CODEPAYS_2.Text = viewDestinatairesDRE(intCompteurLigne)("DEST_CODEPAYS")
            fldDEST_REP_2.Text = TransformeCStr(viewDestinatairesDRE(intCompteurLigne)("DEST_REPERE"), False, True)
            fldDOD_AGENCE_2.Text = TransformeCStr(viewDestinatairesDRE(intCompteurLigne)("DOD_AGENCE"), False, True)
            If Not IsDBNull(viewDestinatairesDRE(intCompteurLigne)("DOD_IBAN2")) Then
                fldDOD_IBAN2_2.Text = viewDestinatairesDRE(intCompteurLigne)("DOD_IBAN2")
            Else
                fldDOD_IBAN2_2.Text = ""
            End If
        End If

        ' The label is rewritten for every row, so after the last row it shows the final recipient
        ' count.
        lblTotalBenef.Text = Traduire("Nombre de destinataires sélectionnés :") & " " & intNBBenef.ToString

        ' Advancing once per band keeps the i-th repetition aligned with row i of the view.
        intCompteurLigne += 1

    End Sub

End Class

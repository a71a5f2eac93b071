' Prints a DevExpress report of SEPA direct debits, grouped by the dest_CODE value. The
' constructor wraps the supplied table in a DataView, sorts it and keeps the header texts. The
' report's BeforePrint fills the header labels and resets the row index. It also makes the Detail
' band repeat once per table row, because no data source is bound. Each Detail print then reads
' the view row at that index and shows either the first-row layout or the continuation layout.
' Rows with the same dest_CODE are grouped only when the sort places them next to each other.
Imports DevExpress.XtraReports.UI
Imports TurboDLL
Imports TurboDLL.DialogueDevExpress
Imports TurboDLL.Donnees

Public Class XR_SDD_PrelevementsGroupes
    ''' <summary>
    ''' The view that Detail_BeforePrint reads by position, in the order set by the constructor's
    ''' sort.
    ''' </summary>
    Private viewDataView As DataView = Nothing
    Private strNomSoc As String = ""
    Private strTri As String = ""
    Private strGroupe As String = ""
    ''' <summary>
    ''' Index of the view row the next Detail print reads. It is advanced once per print and reset
    ''' each time the report starts printing.
    ''' </summary>
    Private intCompteurLigne As Integer = 0
    ''' <summary>
    ''' Holds the dest_CODE of the previously printed row, which decides whether the current row
    ''' opens a new group.
    ''' </summary>
    Private strdest_CODETraite As String = Nothing

#Region "   Création du Constructeur QUI VA CREER/FAIR L'ETAT "
    Public Sub New(ByVal dTablePP As DataTable, _
                   ByVal strNomSocPP As String, _
                   ByVal strTriPP As String, _
                   ByVal strGroupePP As String, _
                   ByVal strTabTriPP() As String, _
                   ByVal strTabOrdreTriPP() As XRColumnSortOrder)
        Try
            '......................................................
            ' Appel pour la création de la feuille
            '......................................................
            Me.InitializeComponent()

            ' While language administration is running, the constructor stops after building the
            ' layout, so viewDataView stays Nothing and no data is attached.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then Exit Sub

            viewDataView = New DataView(dTablePP)
            strNomSoc = strNomSocPP
            strTri = strTriPP
            strGroupe = strGroupePP

            '......................................................
            Me.Name = "XR_SDD_PrelevementsGroupes"
            '......................................................
            Try
                ' If building or applying the sort fails, a message is shown and the report goes
                ' on with the view in its unsorted order.
                viewDataView.Sort = General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            '......................................................
            Text11.Text = TurboDLL.General.gstrNomProduit
            'caractères internationaux
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)
            '......................................................

        Catch ex As Exception
            ' Rethrows with the last character of the message removed and the class name appended.
            ' For example, "Erreur." becomes "Erreur dans la création de
            ' XR_SDD_PrelevementsGroupes".
            Throw (New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1)))
        End Try
    End Sub
#End Region

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        ' Both the index and the group code are reset here, so a second print of the same report
        ' (for example, preview and then print) starts again at row 0 with no carried-over group.
        intCompteurLigne = 0
        strdest_CODETraite = Nothing
        lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm")
        lblNomSoc.Text = TurboDLL.General.Traduire("Société :") & " " & strNomSoc
        lblGroupe.Text = strGroupe
        ' With no sort label supplied, the label text comes from the selected SEPA module. Any
        ' other module leaves lblTri as it is.
        If strTri = "" Then
            If TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule() Then
                lblTri.Text = TurboDLL.General.Traduire("Tri des prélèvements SEPA par raison sociale.")
            ElseIf TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule() Then
                lblTri.Text = TurboDLL.General.Traduire("Tri des prélèvements SEPA B2B par raison sociale.")
            End If
        Else
            lblTri.Text = strTri
        End If
        lblTotalNbVir.Text = TurboDLL.General.Traduire("Nombre de prélèvements SEPA sélectionnés :") & " " & viewDataView.Table.Rows.Count
        '........................................................................................
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
        Detail.PrintOnEmptyDataSource = True

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        '----------------------------------------------------------------
        If strdest_CODETraite <> viewDataView(intCompteurLigne)("dest_CODE").ToString Then
            Detail1.Visible = True
            Detail2.Visible = False
            strdest_CODETraite = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("dest_CODE"), False, True)
            lblDestCode1.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("dest_CODE"), False, True)
            lblDdRs1.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("dd_RS"), False, True)
            lblDdDestCodePays.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("dd_dest_CODEPAYS"), False, True)
            lblDdAgence1.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("dd_AGENCE"), False, True)
            lblDdBqeNom1.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("dd_BQE_NOM"), False, True)
            lblDdIban2_1.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("dd_IBAN2"), False, True)
            lblDdRefId1.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("dd_REF_ID"), False, True)
            ' The pattern adds group separators and two decimals. For example, 1234.5 prints as
            ' "1,234.50 EUR", with the separators following the current culture.
            lblDdMontant1.Text = Format(TurboDLL.General.TransformeCDbl(viewDataView(intCompteurLigne)("DD_MONTANT"), 0), "###,###,###,###,###,##0.00") + " EUR"
            lblDdRi1.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("dd_RI"), False, True)
        Else
            ' Continuation rows repeat only the bank, IBAN, reference, amount and RI fields. The
            ' debtor code, name and country appear only on the group's first row.
            Detail1.Visible = False
            Detail2.Visible = True
            lblDdAgence2.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("dd_AGENCE"), False, True)
            lblDdBqeNom2.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("dd_BQE_NOM"), False, True)
            lblDdIban2_2.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("dd_IBAN2"), False, True)
            lblDdRefId2.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("dd_REF_ID"), False, True)
            lblDdMontant2.Text = Format(TurboDLL.General.TransformeCDbl(viewDataView(intCompteurLigne)("DD_MONTANT"), 0), "###,###,###,###,###,##0.00") + " EUR"
            lblDdRi2.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("dd_RI"), False, True)
        End If
        '----------------------------------------------------------------
        intCompteurLigne += 1

    End Sub
End Class

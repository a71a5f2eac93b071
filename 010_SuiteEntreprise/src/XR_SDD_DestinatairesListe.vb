' Prints a list of SEPA direct-debit recipients from a DataTable, with the rows taken in the order
' of a sorted DataView. The constructor stores the view, the sort and the selection texts.
' Me_BeforePrint fills the header labels, makes Detail repeat once per table row, and resets the
' shared counters. Detail_BeforePrint then reads the view row at intCompteurLigne. It shows the
' full band Detail_1 when DEST_CODE changes and the reduced band Detail_2 when the code repeats,
' so rows must be consumed strictly in view order.
Imports DevExpress.XtraReports.UI
Imports TurboDLL.General
Imports TurboDLL.AccesModules

Partial Public Class XR_SDD_DestinatairesListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Rows are read by index in Detail_BeforePrint, so the sort set on this view decides which
    ''' rows are adjacent and therefore grouped.
    ''' </summary>
    Dim viewDestinatairesSDD As DataView = Nothing
    Dim strNomSoc As String = ""
    ''' <summary>
    ''' Kept as text and compared with the literal "True" in Me_BeforePrint; any other value hides
    ''' the selection header.
    ''' </summary>
    Dim strAfficherSelection As String = ""
    Dim strSelectionBanque As String = ""
    Dim strSelectionRaisonSociale As String = ""
    Dim strSelectionCodeDest As String = ""
    Dim strSelRepere As String = ""
    Dim strTri As String = ""

    ''' <summary>
    ''' Index of the next view row to print; it advances by one per Detail pass.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0
    ''' <summary>
    ''' Count of DEST_CODE changes printed so far, i.e. of runs of adjacent rows, not of distinct
    ''' codes overall.
    ''' </summary>
    Dim intNBDest As Integer = 0
    ''' <summary>
    ''' In VB string comparison Nothing equals "", so the first row opens a new group unless its
    ''' DEST_CODE is empty.
    ''' </summary>
    Dim strDEST_CODETraite As String = Nothing

    Public Sub New(ByVal dTablePP As DataTable, _
                    ByVal strNomSocPP As String, _
                    ByVal strTriPP As String, _
                    ByVal blnAfficherSelectionPP As String, _
                    ByVal strSelectionBanquePP As String, _
                    ByVal strSelectionRaisonSocialePP As String, _
                    ByVal strSelectionCodeDestPP As String, _
                    ByVal strSelReperePP As String, _
                    ByVal strTabTriPP() As String, _
                    ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)

        Try
            InitializeComponent()

            'Gestion de  l'administration de la langue
            If gblnAdministrationDesLanguesEnCours = True Then
                ' Leaving here skips data setup, so the view stays Nothing.
                Exit Sub
            End If

            viewDestinatairesSDD = New DataView(dTablePP)

            strNomSoc = strNomSocPP
            strTri = strTriPP

            Me.Name = "XR_SDD_DestinatairesListe"


            Try
                ' The sort string is built from the parallel arrays of columns and directions; on
                ' failure a message is shown and the view stays unsorted while construction
                ' continues.
                viewDestinatairesSDD.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" + Me.Name)
            End Try


            strAfficherSelection = blnAfficherSelectionPP
            strSelectionBanque = strSelectionBanquePP
            strSelectionRaisonSociale = strSelectionRaisonSocialePP
            strSelectionCodeDest = strSelectionCodeDestPP
            strSelRepere = strSelReperePP

            Text26.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Drops the last character of the message and appends the class's short name, e.g.
            ' "Erreur." becomes "Erreur dans la création de XR_SDD_DestinatairesListe".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString().Substring(Me.ToString().LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblNomSoc.Text = Traduire("Société :") + " " + strNomSoc

        If strAfficherSelection = "True" Then
            GroupHeaderSelection.Visible = True
        Else
            GroupHeaderSelection.Visible = False
        End If

        ' With no sort text the label depends on the module; for any other module lblTri keeps its
        ' designer text, and only the B2B branch also retitles the report.
        If strTri = "" Then
            If gstrModuleSelectionne = ListeModule.ModuleSEPADebitDirect.ValeurModule Then
                lblTri.Text = Traduire("Tri des prélèvements SEPA par raison sociale.")
            ElseIf gstrModuleSelectionne = ListeModule.ModuleSEPADebitDirectB2B.ValeurModule Then
                lblTri.Text = Traduire("Tri des prélèvements SEPA B2B par raison sociale.")
                Text16.Text = Traduire("Liste des destinataires de prélèvement SEPA B2B")
            End If
        Else
            lblTri.Text = strTri
        End If

        lblSelectionCodeDest.Text = Traduire("Code destinataire :") + " " + strSelectionCodeDest
        lblSelectionBanque.Text = Traduire("Banque :") + " " + strSelectionBanque
        lblSelectionRaisonSociale.Text = Traduire("Raison sociale :") + " " + strSelectionRaisonSociale
        lblSelectionRepere.Text = Traduire("Groupe :") + " " + strSelRepere

        ' Detail runs once per table row, giving one Detail_BeforePrint call per view index.
        Detail.RepeatCountOnEmptyDataSource = viewDestinatairesSDD.Table.Rows.Count
        Detail.PrintOnEmptyDataSource = True

        ' Reset at each print start so the row walk and the recipient count begin again from the
        ' first row.
        intCompteurLigne = 0
        intNBDest = 0
        strDEST_CODETraite = Nothing

    End Sub

   

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        ' Example with codes A, A, B in view order: Detail_1, Detail_2, Detail_1, giving intNBDest
        ' = 2.
        If strDEST_CODETraite <> viewDestinatairesSDD.Item(intCompteurLigne)("DEST_CODE").ToString Then
            Detail_1.Visible = True
            Detail_2.Visible = False
            strDEST_CODETraite = viewDestinatairesSDD.Item(intCompteurLigne)("DEST_CODE")
            fldDEST_RS.Text = viewDestinatairesSDD.Item(intCompteurLigne)("DEST_RS")
            fldDEST_CODE.Text = viewDestinatairesSDD.Item(intCompteurLigne)("DEST_CODE")

            ' Null values are shown as "-".
            If viewDestinatairesSDD.Item(intCompteurLigne)("BQE_BIC") IsNot DBNull.Value Then
                fldBQE_BIC.Text = viewDestinatairesSDD.Item(intCompteurLigne)("BQE_BIC")
            Else
                fldBQE_BIC.Text = "-"
            End If
            

            If viewDestinatairesSDD.Item(intCompteurLigne)("BQE_NOM") IsNot DBNull.Value Then
                fldBQE_NOM.Text = viewDestinatairesSDD.Item(intCompteurLigne)("BQE_NOM")
            Else
                fldBQE_NOM.Text = "-"
            End If

            fldDEST_CODEPAYS.Text = viewDestinatairesSDD.Item(intCompteurLigne)("DEST_CODEPAYS")
            fldDEST_REP.Text = TransformeCStr(viewDestinatairesSDD.Item(intCompteurLigne)("DEST_REPERE"), False, True)

            If viewDestinatairesSDD.Item(intCompteurLigne)("DOD_AGENCE") Is DBNull.Value Then
                fldDOD_AGENCE.Text = "-"
            Else
                fldDOD_AGENCE.Text = TransformeCStr(viewDestinatairesSDD.Item(intCompteurLigne)("DOD_AGENCE"), False, True)
            End If

            If viewDestinatairesSDD.Item(intCompteurLigne)("DOD_IBAN2") IsNot DBNull.Value Then
                fldDOD_IBAN2.Text = viewDestinatairesSDD.Item(intCompteurLigne)("DOD_IBAN2")
            Else
                fldDOD_IBAN2.Text = "-"
            End If


            intNBDest = intNBDest + 1
        Else
            ' A continuation row repeats only bank, country, group, agency and IBAN; the name and
            ' code are not printed again.
            Detail_1.Visible = False
            Detail_2.Visible = True
            If viewDestinatairesSDD.Item(intCompteurLigne)("BQE_BIC") IsNot DBNull.Value Then
                fldBQE_BIC_2.Text = viewDestinatairesSDD.Item(intCompteurLigne)("BQE_BIC")
            Else
                fldBQE_BIC_2.Text = "-"
            End If
            If viewDestinatairesSDD.Item(intCompteurLigne)("BQE_NOM") IsNot DBNull.Value Then
                fldBQE_NOM_2.Text = viewDestinatairesSDD.Item(intCompteurLigne)("BQE_NOM")
            Else
                fldBQE_NOM_2.Text = "-"
            End If
            fldDEST_CODEPAYS_2.Text = viewDestinatairesSDD.Item(intCompteurLigne)("DEST_CODEPAYS")
            fldDEST_REP_2.Text = TransformeCStr(viewDestinatairesSDD.Item(intCompteurLigne)("DEST_REPERE"), False, True)
            ' Unlike the Detail_1 branch, DOD_AGENCE gets no "-" substitution here.
            fldDOD_AGENCE_2.Text = TransformeCStr(viewDestinatairesSDD.Item(intCompteurLigne)("DOD_AGENCE"), False, True)
            If viewDestinatairesSDD.Item(intCompteurLigne)("DOD_IBAN2") IsNot DBNull.Value Then
                fldDOD_IBAN2_2.Text = viewDestinatairesSDD.Item(intCompteurLigne)("DOD_IBAN2")
            Else
                fldDOD_IBAN2_2.Text = "-"
            End If
        End If

        ' Rewritten on every row, so the label ends with the count reached after the last row.
        lblTotalDest.Text = Traduire("Nombre de destinataires sélectionnés :") + " " + intNBDest.ToString()


        ' Advanced only after all reads of the current row.
        intCompteurLigne = intCompteurLigne + 1

    End Sub

End Class

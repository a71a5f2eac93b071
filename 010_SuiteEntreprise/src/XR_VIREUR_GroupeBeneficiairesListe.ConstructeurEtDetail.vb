' Prints a list of transfers grouped by beneficiary code, with a header showing the date, company,
' group, sort and the selection ranges used. The constructor wraps the supplied table in a sorted
' view and stores the selection values. The report's BeforePrint writes the header texts, sets the
' detail band to repeat once per table row with no bound data source, and resets the row state.
' Detail_BeforePrint then walks the view by position with a shared counter and picks which detail
' block to show. Detail_1's handler runs after it for the same row, filling the beneficiary labels
' and formatting the IBAN in groups of four.
Partial Public Class XR_VIREUR_GroupeBeneficiairesListe
    Inherits DevExpress.XtraReports.UI.XtraReport

#Region "Declarations des variables"

    ''' <summary>
    ''' Selection bounds and header values copied from the constructor parameters; an empty string
    ''' means no bound was given.
    ''' </summary>
    Dim strSelectionRaisonSociale1 As String = ""
    Dim strSelectionCodeBenef1 As String = ""
    Dim strSelectionCodeBenef2 As String = ""
    Dim strSelectionBanque1 As String = ""
    Dim strSelectionBanque2 As String = ""
    Dim strVirAuto As String = ""
    Dim strSelRepere As String = ""
    Dim strNomSoc As String = ""
    Dim strTri As String = ""
    Dim strOrdreTri As String = ""
    ''' <summary>
    ''' Position in viewDataView of the next row to print; Detail_BeforePrint advances it once per
    ''' detail, so handlers running after it read row intCompteurLigne - 1.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0
    ''' <summary>
    ''' Number of beneficiary code changes met so far; reset in Me_BeforePrint and raised only when
    ''' a row's code differs from the previous row's.
    ''' </summary>
    Dim intNBBENEF As Integer = 0
#End Region

    ''' <summary>
    ''' Parameters ending in 1 and 2 are the lower and upper bounds of each selection and only feed
    ''' header texts; no filter is applied with them. strTabTriPP and strTabOrdreTriPP set the
    ''' view's sort, while strTriPP and strOrdreTriPP only label it.
    ''' </summary>
    Public Sub New(ByVal dTablePP As System.Data.DataTable _
    , ByVal strSelectionRaisonSociale1PP As String _
    , ByVal strSelectionRaisonSociale2PP As String _
    , ByVal strSelectionCodeBenef1PP As String _
    , ByVal strSelectionCodeBenef2PP As String _
    , ByVal strSelectionBanque1PP As String _
    , ByVal strSelectionBanque2PP As String _
    , ByVal strVirAutoPP As String _
    , ByVal strSelReperePP As String _
    , ByVal strNomSocPP As String _
    , ByVal strTriPP As String _
    , ByVal strOrdreTriPP As String _
    , ByVal strTabTriPP() As String _
    , ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)

        ' Any failure is rethrown as a new exception whose message drops the last character of the
        ' original one and adds the text after the last dot of Me.ToString; the original exception
        ' is not attached.
        Try
            Me.InitializeComponent()
            ' In language administration mode the report stops once its layout is built, so no
            ' view is created and no parameter is stored.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
                Exit Sub
            End If
            ' The view, not the table, gives the row order that every print handler reads by
            ' position.
            viewDataView = New System.Data.DataView(dTablePP)
            strTri = strTriPP
            '----- donner un nom à l'état pour l'affichage en cas d'erreur
            Me.Name = "XR_VIREUR_GroupeBeneficiairesListe"
            '----- requête
            Try
                ' A sort that fails only shows a message; construction goes on with the view in
                ' table order.
                viewDataView.Sort = General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try
            '----- init des variables passées
            strSelectionRaisonSociale1 = strSelectionRaisonSociale1PP
            strSelectionRaisonSociale2 = strSelectionRaisonSociale2PP
            strSelectionCodeBenef1 = strSelectionCodeBenef1PP
            strSelectionCodeBenef2 = strSelectionCodeBenef2PP
            strSelectionBanque1 = strSelectionBanque1PP
            strSelectionBanque2 = strSelectionBanque2PP
            strVirAuto = strVirAutoPP
            strSelRepere = strSelReperePP
            strNomSoc = strNomSocPP
            strTri = strTriPP
            strOrdreTri = strOrdreTriPP

            Text26.Text = TurboDLL.General.gstrNomProduit

            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            '---- générer 'erreur avec le nom de la form
            'aussi lever une exception
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " _
            & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))

        End Try
    End Sub

    ''' <summary>
    ''' Runs before printing: sets header texts from the stored values, then resets the row state so
    ''' the detail walk starts again from row 0.
    ''' </summary>
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblSoc.Text = TurboDLL.General.Traduire("Société :") & " " & strNomSoc
        lblRepere.Text = TurboDLL.General.Traduire("Groupe :") & " " & strSelRepere

        '----- titre de la requête avec le tri
        Select Case strTri
            ' strTri picks the title; any value other than these seven leaves lblTri unchanged.
            Case "BENEF_CODE"
                lblTri.Text = TurboDLL.General.Traduire("Tri par code bénéficiaire") & " " & strOrdreTri
            Case "BENEF_MONTANT"
                lblTri.Text = TurboDLL.General.Traduire("Tri par montant") & " " & strOrdreTri
            Case "BENEF_RS"
                lblTri.Text = TurboDLL.General.Traduire("Tri par raison sociale") & " " & strOrdreTri
            Case "BENEF_LIBELLE"
                lblTri.Text = TurboDLL.General.Traduire("Tri par libellé") & " " & strOrdreTri
            Case "BENEF_REF"
                lblTri.Text = TurboDLL.General.Traduire("Tri par référence") & " " & strOrdreTri
            Case "BQE_NOM"
                lblTri.Text = TurboDLL.General.Traduire("Tri par banque") & " " & strOrdreTri
            Case "BENEF_CODEPAYS"
                lblTri.Text = TurboDLL.General.Traduire("Tri par code pays") & " " & strOrdreTri
        End Select

        '----- cas où la section ne doit pas apparaître
        If strSelectionCodeBenef1 = "" And strSelectionCodeBenef2 = "" And _
        strSelectionRaisonSociale1 = "" And strSelectionRaisonSociale2 = "" Then
            ' The selection header is hidden only when both beneficiary code bounds and both
            ' company name bounds are empty; the bank bounds are not tested here.
            GroupHeaderSelection.Visible = False
        Else
            GroupHeaderSelection.Visible = True
        End If

        '----- affichage de la sélection code bénéficiaire
        If strSelectionCodeBenef1 = "" And strSelectionCodeBenef2 = "" Then
            ' Each range reads as follows: no bound gives "Tous", only the upper gives "jusqu'à"
            ' with it, only the lower gives "à partir de", and both give "de X à Y". Bounds "100"
            ' and "200" give "de 100 à 200" before translation. Company name and bank follow the
            ' same four cases.
            lblSelCodeBenef.Text = TurboDLL.General.Traduire("Tous")
        ElseIf strSelectionCodeBenef1 = "" And strSelectionCodeBenef2 <> "" Then
            lblSelCodeBenef.Text = TurboDLL.General.Traduire("jusqu'à") & " " & strSelectionCodeBenef2
        ElseIf strSelectionCodeBenef1 <> "" And strSelectionCodeBenef2 = "" Then
            lblSelCodeBenef.Text = TurboDLL.General.Traduire("à partir de") & " " & strSelectionCodeBenef1
        ElseIf strSelectionCodeBenef1 <> "" And strSelectionCodeBenef2 <> "" Then
            lblSelCodeBenef.Text = TurboDLL.General.Traduire("de") & " " & strSelectionCodeBenef1 & " " & TurboDLL.General.Traduire("à") & " " & strSelectionCodeBenef2
        End If


        '----- affichage de la sélection raison sociale
        If strSelectionRaisonSociale1 = "" And strSelectionRaisonSociale2 = "" Then
            lblSelRaisonSoc.Text = TurboDLL.General.Traduire("Tous")
        ElseIf strSelectionRaisonSociale1 = "" And strSelectionRaisonSociale2 <> "" Then
            lblSelRaisonSoc.Text = TurboDLL.General.Traduire("jusqu'à") & " " & strSelectionRaisonSociale2
        ElseIf strSelectionRaisonSociale1 <> "" And strSelectionRaisonSociale2 = "" Then
            lblSelRaisonSoc.Text = TurboDLL.General.Traduire("à partir de") & " " & strSelectionRaisonSociale1
        ElseIf strSelectionRaisonSociale1 <> "" And strSelectionRaisonSociale2 <> "" Then
            lblSelRaisonSoc.Text = TurboDLL.General.Traduire("de") & " " & strSelectionRaisonSociale1 & " " & TurboDLL.General.Traduire("à") & " " & strSelectionRaisonSociale2
        End If

        '----- affichage de la sélection Banque
        If strSelectionBanque1 = "" And strSelectionBanque2 = "" Then
            lblBanque.Text = TurboDLL.General.Traduire("Tous")
        ElseIf strSelectionBanque1 = "" And strSelectionBanque2 <> "" Then
            lblBanque.Text = TurboDLL.General.Traduire("jusqu'à") & " " & strSelectionBanque2
        ElseIf strSelectionBanque1 <> "" And strSelectionBanque2 = "" Then
            lblBanque.Text = TurboDLL.General.Traduire("à partir de") & " " & strSelectionBanque1
        ElseIf strSelectionBanque1 <> "" And strSelectionBanque2 <> "" Then
            lblBanque.Text = TurboDLL.General.Traduire("de") & " " & strSelectionBanque1 & " " & TurboDLL.General.Traduire("à") & " " & strSelectionBanque2
        End If

        ' strVirAuto is compared as text, so only the exact string "True" shows Detail_4 in place
        ' of Detail_3; Detail_BeforePrint repeats this choice on every row.
        If strVirAuto = "True" Then
            Detail_3.Visible = False
            Detail_4.Visible = True
        Else
            Detail_3.Visible = True
            Detail_4.Visible = False
        End If
        GroupHeader_1.Visible = True
        GroupHeader_2.Visible = True
        ' With no bound data source, the detail band repeats once per row of the underlying table,
        ' and the handlers take each value from viewDataView by position.
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
        Detail.PrintOnEmptyDataSource = True
        intCompteurLigne = 0
        intNBBENEF = 0
        strBENEF_CODETraite = Nothing

    End Sub

    ''' <summary>
    ''' Called once per repetition of the detail band; treats intCompteurLigne as the current row,
    ''' then advances it.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        ' Shows the full beneficiary block Detail_1 when the row's BENEF_CODE differs from the
        ' last one shown, otherwise Detail_2. For codes A, A, B the rows get Detail_1, Detail_2,
        ' Detail_1, and intNBBENEF ends at 2. Equal codes form one block only when the sort places
        ' them next to each other.
        If strBENEF_CODETraite <> viewDataView.Item(intCompteurLigne).Item("BENEF_CODE").ToString Then
            Detail_1.Visible = True
            Detail_2.Visible = False
            strBENEF_CODETraite = viewDataView.Item(intCompteurLigne).Item("BENEF_CODE")
            intNBBENEF = intNBBENEF + 1
        Else
            Detail_1.Visible = False
            Detail_2.Visible = True
        End If

        If strVirAuto = "True" Then
            Detail_3.Visible = False
            Detail_4.Visible = True
        Else
            Detail_3.Visible = True
            Detail_4.Visible = False
        End If

        ' The total is the row count of the whole table, so every row writes the same text.
        lblTotal.Text = TurboDLL.General.Traduire("Nombre de virements sélectionnés :") & " " & viewDataView.Table.Rows.Count
        ' Advanced last, so Detail_1's handler, reading row intCompteurLigne - 1, sees the row
        ' just handled here.
        intCompteurLigne = intCompteurLigne + 1
    End Sub

    ''' <summary>
    ''' Fills the beneficiary labels from the row Detail_BeforePrint has just handled, which is why
    ''' every read uses intCompteurLigne - 1.
    ''' </summary>
    Private Sub Detail_1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail_1.BeforePrint

        lblBENEF_CODE1.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("BENEF_CODE"), False, True)
        lblBENEF_RS1.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("BENEF_RS"), False, True)
        lblBQE_NOM1.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("BQE_NOM"), False, True)
        lblDOB_AGENCE_1.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("DOB_AGENCE"), False, True)
        lblBQE_BIC1.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("BQE_BIC"), False, True)
        lblBENEF_CODEPAYS1.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("BENEF_CODEPAYS"), False, True)


        ' The IBAN is cut into groups of four separated by spaces. Each step takes four characters
        ' when the value reaches the end of that group, else whatever is left from the group's
        ' start. A 27-character value AAAABBBBCCCCDDDDEEEEFFFFGGG becomes "AAAA BBBB CCCC DDDD
        ' EEEE FFFF GGG".
        Dim strIban As String = Mid(TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("DOB_IBAN"), False, True), 1, 4)
        If TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("DOB_IBAN"), False, True).Length >= 8 Then
            strIban = strIban & " " & Mid(TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("DOB_IBAN"), False, True), 5, 4)
        Else
            ' Mid with no count takes the rest of the string; a start past the end gives "". A
            ' 10-character value becomes "AAAA BBBB CC" followed by trailing spaces, and one under
            ' 4 characters, including an empty value, gives "".
            strIban = strIban & " " & Mid(TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("DOB_IBAN"), False, True), 5)
        End If

        ' The value is re-read and re-converted for each length test, with the same thresholds of
        ' 8, 12, 16, 20 and 24 characters.
        If TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("DOB_IBAN"), False, True).Length >= 12 Then
            strIban = strIban & " " & Mid(TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("DOB_IBAN"), False, True), 9, 4)
        Else
            strIban = strIban & " " & Mid(TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("DOB_IBAN"), False, True), 9)
        End If

        If TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("DOB_IBAN"), False, True).Length >= 16 Then
            strIban = strIban & " " & Mid(TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("DOB_IBAN"), False, True), 13, 4)
        Else
            strIban = strIban & " " & Mid(TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("DOB_IBAN"), False, True), 13)
        End If

        If TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("DOB_IBAN"), False, True).Length >= 20 Then
            strIban = strIban & " " & Mid(TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("DOB_IBAN"), False, True), 17, 4)
        Else
            strIban = strIban & " " & Mid(TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("DOB_IBAN"), False, True), 17)
        End If

        If TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("DOB_IBAN"), False, True).Length >= 24 Then
            ' From 24 characters, group 21 to 24 is followed by everything from character 25. The
            ' count Length - 4 always exceeds the Length - 24 characters left, so Mid returns the
            ' whole remainder as one ungrouped tail: a 34-character value ends with 10 characters.
            ' Exactly 24 characters leaves an empty tail after the space.
            strIban = strIban & " " & Mid(TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("DOB_IBAN"), False, True), 21, 4) & " " & Mid(TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("DOB_IBAN"), False, True), 25, TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("DOB_IBAN"), False, True).Length - 4)
        Else
            strIban = strIban & " " & Mid(TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("DOB_IBAN"), False, True), 21)
        End If
        lblIban1.Text = strIban
        lblBQE_CODEPAYS1.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne - 1).Item("BQE_CODEPAYS"), False, True)
    End Sub
End Class

' Prints a list of grouped bank transfers from a DataTable, with the company, group and sort order
' in the headers and running totals. The constructor stores the header texts and wraps the table
' in a DataView sorted from the given column and order arrays. Each time the document is built,
' the report's BeforePrint resets the shared row index and totals and sets the Detail band to
' repeat once per table row. Detail_BeforePrint then reads the view row at that index, fills the
' labels, adds to the totals and moves the index on, so the two handlers must run in that order.
Imports DevExpress.XtraReports.UI
Imports TurboDLL.General

Public Class XR_VIREUR_VirementsGroupes

    '********************************************************************************************************************************
    '*  Descriptif sommaire :
    '*  Date de création :                  03/07/2008
    '*  Date de dernière modification :
    '*  Description :
    '*
    '********************************************************************************************************************************

    '*********************************************************************************************************************************
    '*  Déclaration des variables PRIVATE :
    '*********************************************************************************************************************************

    Private viewDataView As DataView = Nothing
    ''' <summary>
    ''' Header values from the caller, used only for display; strTri and strOrdreTri describe the
    ''' sort in the group header and do not drive it.
    ''' </summary>
    Private strSocNom As String = ""
    Private strEquivalent As String = ""
    Private strTri As String = ""
    Private strOrdreTri As String = ""
    Private strGroupe As String = ""
    ''' <summary>
    ''' Position in viewDataView of the row the next Detail band prints; the totals are a count of
    ''' rows and a sum of amounts.
    ''' </summary>
    Private intCompteurLigne As Integer = 0
    Private intTotal As Integer = 0
    Private dblTotal As Double = 0

    '*********************************************************************************************************************************
    '*  Fonction PUBLIC New du Etat
    '*  Cette fonction PUBLIC est la première à être appelée
    '*********************************************************************************************************************************

    Public Sub New(ByVal dTablePP As DataTable, ByVal strSocNomPP As String, ByVal strEquivalentPP As String, ByVal strTriPP As String, ByVal strOrdreTriPP As String, ByVal strGroupePP As String, _
                   ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As XRColumnSortOrder)

        Try

            '------- Appel de la méthode d'initialisation du DESIGNER
            Call InitializeComponent()

            'Appel des contrôles de traduction
            If gblnAdministrationDesLanguesEnCours = True Then
                ' Leaving here skips binding and translation, so the fields keep their defaults
                ' and viewDataView stays Nothing.
                Exit Sub
            End If

            'elements en paramêtres
            strSocNom = strSocNomPP
            strEquivalent = strEquivalentPP
            strTri = strTriPP
            strOrdreTri = strOrdreTriPP
            strGroupe = strGroupePP

            ' The view has no RowFilter, so its row count matches the table's count used later for
            ' the Detail repeat.
            viewDataView = New DataView(dTablePP)

            Me.Name = "XR_VIREUR_VirementsGroupes"
            Try
                ' A bad sort expression only shows a message; the report still prints in the
                ' table's own order.
                viewDataView.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch e As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            'Renseignement dynamiques des données de la page de garde

            Me.Text26.Text = gstrNomProduit


            Call GeneralRechercherControlATraduireEtat(Me)


        Catch e As Exception
            ' Drops the last character of the message and adds the type name after its final dot,
            ' so a full name such as A.B.XR_VIREUR_VirementsGroupes gives
            ' XR_VIREUR_VirementsGroupes.
            Throw New Exception(e.Message.Remove(e.Message.Length - 1) & " dans la création de " & _
                                MyBase.ToString.Substring(MyBase.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub
    '*********************************************************************************************************************************
    '*  Description de la méthode :
    '*
    '*********************************************************************************************************************************
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        ' Each document creation restarts the row index and the running totals.
        intCompteurLigne = 0
        ' Without this reset, a second build of the document would read past the view and add to
        ' old totals.
        intTotal = 0
        dblTotal = 0

        lblSoc.Text = Traduire("Société :") & " " & strSocNom
        lblGroupe.Text = Traduire("Groupe :") & " " & strGroupe

        ' The band is not bound to a data source; it repeats once per row, and Detail_BeforePrint
        ' supplies each row's values by index.
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
        Detail.PrintOnEmptyDataSource = True

    End Sub
    '*********************************************************************************************************************************
    '*  Description de la méthode :
    '*  Tabulation des formes pour IBAN (tous les 4 caractères)
    '*********************************************************************************************************************************

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' Builds the IBAN in groups of four split by spaces; each step takes a full group when the
        ' value is long enough, or else the rest of the value from that position. A 27-character
        ' value prints as six groups of four, then its last three characters. A 10-character value
        ' gives two groups, then its last two characters, and each later step appends a space
        ' before an empty piece.
        Dim strTabulationIBAN As String = Mid(TransformeCStr(viewDataView(intCompteurLigne)("VIR_IBAN"), False, True), 1, 4)

        If TransformeCStr(viewDataView(intCompteurLigne)("VIR_IBAN"), False, True).Length >= 8 Then
            strTabulationIBAN = strTabulationIBAN & " " & Mid(TransformeCStr(viewDataView(intCompteurLigne)("VIR_IBAN"), False, True), 5, 4)
        Else
            strTabulationIBAN = strTabulationIBAN & " " & Mid(TransformeCStr(viewDataView(intCompteurLigne)("VIR_IBAN"), False, True), 5)
        End If
        If TransformeCStr(viewDataView(intCompteurLigne)("VIR_IBAN"), False, True).Length >= 12 Then
            strTabulationIBAN = strTabulationIBAN & " " & Mid(TransformeCStr(viewDataView(intCompteurLigne)("VIR_IBAN"), False, True), 9, 4)
        Else
            strTabulationIBAN = strTabulationIBAN & " " & Mid(TransformeCStr(viewDataView(intCompteurLigne)("VIR_IBAN"), False, True), 9)
        End If
        If TransformeCStr(viewDataView(intCompteurLigne)("VIR_IBAN"), False, True).Length >= 16 Then
            strTabulationIBAN = strTabulationIBAN & " " & Mid(TransformeCStr(viewDataView(intCompteurLigne)("VIR_IBAN"), False, True), 13, 4)
        Else
            strTabulationIBAN = strTabulationIBAN & " " & Mid(TransformeCStr(viewDataView(intCompteurLigne)("VIR_IBAN"), False, True), 13)
        End If
        If TransformeCStr(viewDataView(intCompteurLigne)("VIR_IBAN"), False, True).Length >= 20 Then
            strTabulationIBAN = strTabulationIBAN & " " & Mid(TransformeCStr(viewDataView(intCompteurLigne)("VIR_IBAN"), False, True), 17, 4)
        Else
            strTabulationIBAN = strTabulationIBAN & " " & Mid(TransformeCStr(viewDataView(intCompteurLigne)("VIR_IBAN"), False, True), 17)
        End If
        If TransformeCStr(viewDataView(intCompteurLigne)("VIR_IBAN"), False, True).Length >= 24 Then
            ' The final piece starts at position 25 and runs to the end, since Mid stops at the
            ' end of the string even when the requested length goes past it.
            strTabulationIBAN = strTabulationIBAN & " " & Mid(TransformeCStr(viewDataView(intCompteurLigne)("VIR_IBAN"), False, True), 21, 4) & " " & Mid(TransformeCStr(viewDataView(intCompteurLigne)("VIR_IBAN"), False, True), 25, TransformeCStr(viewDataView(intCompteurLigne)("VIR_IBAN"), False, True).Length - 4)
        Else
            strTabulationIBAN = strTabulationIBAN & " " & Mid(TransformeCStr(viewDataView(intCompteurLigne)("VIR_IBAN"), False, True), 21)
        End If

        Me.lblBENEF_CODE.Text = TransformeCStr(viewDataView(intCompteurLigne)("BENEF_CODE"), False, True)
        Me.lblVIR_RS.Text = TransformeCStr(viewDataView(intCompteurLigne)("VIR_RS"), False, True)
        Me.lblVIR_AGENCE.Text = TransformeCStr(viewDataView(intCompteurLigne)("VIR_AGENCE"), False, True)
        Me.lblVIR_BQE_NOM.Text = TransformeCStr(viewDataView(intCompteurLigne)("VIR_BQE_NOM"), False, True)
        ' The amount is shown with thousands grouping and two decimals, followed by the text EUR.
        Me.lblVIR_MONTANT.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("VIR_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
        Me.lblIban.Text = strTabulationIBAN
        Me.lblVIR_REF_OPE.Text = TransformeCStr(viewDataView(intCompteurLigne)("VIR_REF_OPE"), False, True)

        ' The total labels are rewritten on every row, so after the last row they show the full
        ' count and sum.
        intTotal = intTotal + 1
        Me.lblTotal.Text = Traduire("Nombre total de virements :") & " " & CStr(intTotal)

        dblTotal += TransformeCDbl(viewDataView(intCompteurLigne)("VIR_MONTANT"), 0)
        Dim str As String = Traduire("Montant total :") & " " & Format(dblTotal, "###,###,###,###,###,##0.00") & " EUR "
        ' strEquivalent is a String converted to Boolean here, so it must hold text such as True
        ' or False or a number.
        If strEquivalent Then
            ' The euro total is multiplied by the fixed factor and shown with the FRF label; e.g.
            ' 100.00 EUR shows as 655.96 FRF.
            str = str & " " & Traduire("équivalent à") & " " & Format(dblTotal * 6.55957, "###,###,###,###,###,##0.00") & " FRF "
        End If
        Me.lblTotal2.Text = str


        ' The index moves only after every read of this row, so the next band reads the next row
        ' of the view.
        intCompteurLigne = intCompteurLigne + 1
    End Sub
    Private Sub GroupHeaderTri_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderTri.BeforePrint
        Dim strTemp As String = Traduire("Tri des virementes par") & " "

        ' Any other value of strTri leaves only the translated prefix, with no column name or
        ' order.
        Select Case strTri

            Case "VIR_MONTANT"
                ' strOrdreTri is added as passed, without translation.
                strTemp += Traduire("montant") & " " & strOrdreTri

            Case "BENEF_CODE"
                strTemp += Traduire("code bénéficiaire") & " " & strOrdreTri

            Case "VIR_RS"
                strTemp += Traduire("raison sociale") & " " & strOrdreTri

            Case "VIR_BQE_NOM"
                strTemp += Traduire("banque") & " " & strOrdreTri

            Case "VIR_REF_OPE"
                strTemp += Traduire("référence") & " " & strOrdreTri

        End Select
        Me.lblTri.Text = strTemp
    End Sub

End Class

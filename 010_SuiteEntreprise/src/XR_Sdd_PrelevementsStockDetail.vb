' Prints one direct-debit entry as a report. The constructor wraps the given table in a DataView
' and stores the company name and the equivalent-amount flag in fields. The BeforePrint handler
' later reads those fields and fills every label from row 0 of the view. The constructor must
' therefore run fully before printing: if it exits early, the fields keep their empty defaults.
Imports TurboDLL.General

Public Class XR_Sdd_PrelevementsStockDetail

    ''' <summary>
    ''' Only row 0 is ever read, so the table must hold at least one row before the report prints.
    ''' </summary>
    Dim viewDataView As DataView = Nothing
    Dim strSocieteSelectionne As String = ""
    ''' <summary>
    ''' Kept as text and compared with the exact string "True" in BeforePrint, so "true" or "1" hide
    ''' the equivalent line.
    ''' </summary>
    Dim strgblnAfficherEquivalent As String = ""

    Sub New(ByVal dTablePP As DataTable, ByVal strSocieteSelectionnePP As String, ByVal strgblnAfficherEquivalentPP As String)

        Try

            ' Cet appel est requis par le concepteur.
            InitializeComponent()

            ' Ne pas exécuter la procédure d'initialisation de code utilisateur lors du chargement du concepteur. Il s'agit de la procédure
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then Exit Sub

            ' Voir la documentation pour cette surcharge de la méthode New.
            viewDataView = New DataView(dTablePP)
            strSocieteSelectionne = strSocieteSelectionnePP
            strgblnAfficherEquivalent = strgblnAfficherEquivalentPP
            Me.XrLabel1.Text = TurboDLL.General.gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Drops the last character of the message and appends the class name found after the
            ' last dot, so "Erreur." becomes "Erreur dans la création de
            ' XR_Sdd_PrelevementsStockDetail".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    ''' <summary>
    ''' Runs when printing starts and fills the labels from the first row of the view and the fields
    ''' set by the constructor.
    ''' </summary>
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        Dim strIBan As String

        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        Me.lblSoc.Text = Traduire("Société :") & " " & strSocieteSelectionne

        Me.lblDestCode.Text = TransformeCStr(viewDataView(0).Item("DEST_CODE"), False, True)

        Me.lblDdRs.Text = TransformeCStr(viewDataView(0).Item("DD_RS"), False, True)
        Me.lblddDestRef.Text = TransformeCStr(viewDataView(0).Item("DD_DEST_REF"), False, True)

        Me.lblDdAd1.Text = TransformeCStr(viewDataView(0).Item("DD_AD1"), False, True)
        Me.lblDdAd2.Text = TransformeCStr(viewDataView(0).Item("DD_AD2"), False, True)
        Me.lblDdPaysBenef.Text = TransformeCStr(viewDataView(0).Item("DD_PAYS_DEST"), False, True)

        Me.lblDdAgence.Text = TransformeCStr(viewDataView(0).Item("DD_AGENCE"), False, True)
        Me.lblDDBqeNom.Text = TransformeCStr(viewDataView(0).Item("DD_BQE_NOM"), False, True)
        Me.lblDdPaysBanque.Text = "Code Pays Banque : " & TransformeCStr(viewDataView(0).Item("DD_PAYS_BANQUE"), False, True)

        Me.lblDdBqeBic.Text = "Code BIC : " & TransformeCStr(viewDataView(0).Item("DD_BQE_BIC"), False, True)

        ' Splits the IBAN into space-separated groups of four. Each check asks whether the next
        ' full group exists; if it does not, the remainder goes into that group and later groups
        ' add only a space. For example, "AAAABBBBCCCCDDDDEEEEFFFFGGG" gives "AAAA BBBB CCCC DDDD
        ' EEEE FFFF GGG".
        strIBan = Mid(TransformeCStr(viewDataView(0).Item("DD_IBAN"), False, True), 1, 4)
        If TransformeCStr(viewDataView(0).Item("DD_IBAN"), False, True).Length >= 8 Then
            strIBan &= " " & Mid(TransformeCStr(viewDataView(0).Item("DD_IBAN"), False, True), 5, 4)
        Else
            strIBan &= " " & Mid(TransformeCStr(viewDataView(0).Item("DD_IBAN"), False, True), 5)
        End If
        If TransformeCStr(viewDataView(0).Item("DD_IBAN"), False, True).Length >= 12 Then
            strIBan &= " " & Mid(TransformeCStr(viewDataView(0).Item("DD_IBAN"), False, True), 9, 4)
        Else
            strIBan &= " " & Mid(TransformeCStr(viewDataView(0).Item("DD_IBAN"), False, True), 9)
        End If
        If TransformeCStr(viewDataView(0).Item("DD_IBAN"), False, True).Length >= 16 Then
            strIBan &= " " & Mid(TransformeCStr(viewDataView(0).Item("DD_IBAN"), False, True), 13, 4)
        Else
            strIBan &= " " & Mid(TransformeCStr(viewDataView(0).Item("DD_IBAN"), False, True), 13)
        End If
        If TransformeCStr(viewDataView(0).Item("DD_IBAN"), False, True).Length >= 20 Then
            strIBan &= " " & Mid(TransformeCStr(viewDataView(0).Item("DD_IBAN"), False, True), 17, 4)
        Else
            strIBan &= " " & Mid(TransformeCStr(viewDataView(0).Item("DD_IBAN"), False, True), 17)
        End If
        If TransformeCStr(viewDataView(0).Item("DD_IBAN"), False, True).Length >= 24 Then
            ' The last Mid asks for more characters than remain, so it returns everything from
            ' position 25 onward as one final group.
            strIBan &= " " & Mid(TransformeCStr(viewDataView(0).Item("DD_IBAN"), False, True), 21, 4) & " " & Mid(TransformeCStr(viewDataView(0).Item("DD_IBAN"), False, True), 25, TransformeCStr(viewDataView(0).Item("DD_IBAN"), False, True).Length - 4)
        Else
            strIBan &= " " & Mid(TransformeCStr(viewDataView(0).Item("DD_IBAN"), False, True), 21)
        End If

        lblDdIban.Text = strIBan

        ' Groups thousands and keeps two decimals before adding the currency code; a value that
        ' cannot be converted is treated as 0.
        Me.lblDdMontantDdDevise.Text = Format(TurboDLL.General.TransformeCDbl(viewDataView(0).Item("DD_MONTANT"), 0), "###,###,###,###,###,##0.00") & " " & TurboDLL.General.TransformeCStr(viewDataView(0).Item("DD_DEVISE"), False, True)

        If strgblnAfficherEquivalent = "True" Then
            ' Multiplies the amount by the fixed factor and rounds it to two decimals with the
            ' format, so 100 becomes 655.96 FRF.
            Me.lblEquivalent.Text = Traduire("Equivalent à") & " " & Format(TurboDLL.General.TransformeCDbl(TurboDLL.General.TransformeCDbl(viewDataView(0).Item("DD_MONTANT"), 0) * (6.55957), 0), "###,###,###,###,###,##0.00") & " FRF"
        Else
            Me.lblEquivalent.Text = ""
        End If

        ' An empty execution value leaves the label blank; any other value goes through CDate, so
        ' it must parse as a date.
        If TurboDLL.General.TransformeCStr(viewDataView(0).Item("DD_EXECUTION"), False, True) = "" Then
            Me.lblDdExecution.Text = ""
        Else
            Me.lblDdExecution.Text = Format(CDate(viewDataView(0).Item("DD_EXECUTION")), "dd/MM/yyyy")
        End If

        Me.lblDdRefId.Text = TurboDLL.General.TransformeCStr(viewDataView(0).Item("DD_REF_ID"), False, True)
        Me.lblDdRi.Text = TurboDLL.General.TransformeCStr(viewDataView(0).Item("DD_RI"), False, True)

      End Sub

End Class

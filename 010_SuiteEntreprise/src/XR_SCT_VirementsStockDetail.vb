''' <summary>
''' Fills a printed detail sheet for one credit transfer from the first row of a data table. The
''' constructor wraps the caller's table in a DataView and keeps the selected company name and a
''' display flag in fields. It also puts the product name in XrLabel1 and has the shared translation
''' routine walk the report's controls. The BeforePrint handler then reads that first row into the
''' labels. It formats the IBAN in groups of four, adds an optional FRF equivalent line, and shows
''' the execution date only when one is set.
''' </summary>
Public Class XR_SCT_VirementsStockDetail
    ''' <summary>
    ''' The view over the constructor's table; BeforePrint reads only its row 0.
    ''' </summary>
    Dim viewDataView As DataView = Nothing
    Dim strSocieteSelectionne As String = ""
    ''' <summary>
    ''' Held as text: only the exact string "True" makes BeforePrint show the equivalent amount.
    ''' </summary>
    Dim strgblnAfficherEquivalent As String = ""
    Public Sub New(ByVal dTablePP As DataTable, ByVal strSocieteSelectionnePP As String, ByVal strgblnAfficherEquivalentPP As String)
        MyBase.New()
        Try
            Me.InitializeComponent()
            ' When the language administration flag is set, construction stops after
            ' InitializeComponent, so the view stays Nothing and the two strings stay empty.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then Exit Sub

            viewDataView = New System.Data.DataView(dTablePP)

            strSocieteSelectionne = strSocieteSelectionnePP
            strgblnAfficherEquivalent = strgblnAfficherEquivalentPP
            XrLabel1.Text = TurboDLL.General.gstrNomProduit
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' The original message loses its last character and gains the short class name, e.g.
            ' "Erreur." becomes "Erreur dans la création de XR_SCT_VirementsStockDetail".
            Throw New System.Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & MyClass.ToString.Substring(MyClass.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub
#Region " Evènements Etat "
    ''' <summary>
    ''' Runs before the report renders, so the date label shows print time rather than construction
    ''' time.
    ''' </summary>
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        Dim strIban As String

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblSoc.Text = TurboDLL.General.Traduire("Société :") & " " & strSocieteSelectionne

        lblBenefCode.Text = TurboDLL.General.TransformeCStr(viewDataView(0)("BENEF_CODE"), False, True)
        lblCtRs.Text = TurboDLL.General.TransformeCStr(viewDataView(0)("CT_RS"), False, True)
        lblCtDestRef.Text = TurboDLL.General.TransformeCStr(viewDataView(0)("CT_BENEF_REF"), False, True)
        lblCtAd1.Text = TurboDLL.General.TransformeCStr(viewDataView(0)("CT_AD1"), False, True)
        lblCtAd2.Text = TurboDLL.General.TransformeCStr(viewDataView(0)("CT_AD2"), False, True)
        lblCtPaysBenef.Text = TurboDLL.General.TransformeCStr(viewDataView(0)("CT_PAYS_BENEF"), False, True)
        lblCtAgence.Text = TurboDLL.General.TransformeCStr(viewDataView(0)("CT_AGENCE"), False, True)
        lblCtBqeNom.Text = TurboDLL.General.TransformeCStr(viewDataView(0)("CT_BQE_NOM"), False, True)
        lblCtPaysBanque.Text = TurboDLL.General.Traduire("Code Pays Banque :") & " " & TurboDLL.General.TransformeCStr(viewDataView(0)("CT_PAYS_BANQUE"), False, True)
        lblCtBqeBic.Text = TurboDLL.General.Traduire("Code BIC :") & " " & TurboDLL.General.TransformeCStr(viewDataView(0)("CT_BQE_BIC"), False, True)

        'Mise en forme du champ "CT_IBAN" de la table "CREDIT_TRANSFERT"
        'par groupes de 4 caractères séparés par un espace
        strIban = Mid(TurboDLL.General.TransformeCStr(viewDataView(0)("CT_IBAN"), False, True), 1, 4)
        ' For values shorter than the threshold, Mid returns whatever is left (possibly nothing),
        ' yet the separating space is still appended.
        If TurboDLL.General.TransformeCStr(viewDataView(0)("CT_IBAN"), False, True).Length >= 8 Then
            strIban = strIban & " " & Mid(TurboDLL.General.TransformeCStr(viewDataView(0)("CT_IBAN"), False, True), 5, 4)
        Else
            strIban = strIban & " " & Mid(TurboDLL.General.TransformeCStr(viewDataView(0)("CT_IBAN"), False, True), 5)
        End If
        If TurboDLL.General.TransformeCStr(viewDataView(0)("CT_IBAN"), False, True).Length >= 12 Then
            strIban = strIban & " " & Mid(TurboDLL.General.TransformeCStr(viewDataView(0)("CT_IBAN"), False, True), 9, 4)
        Else
            strIban = strIban & " " & Mid(TurboDLL.General.TransformeCStr(viewDataView(0)("CT_IBAN"), False, True), 9)
        End If
        If TurboDLL.General.TransformeCStr(viewDataView(0)("CT_IBAN"), False, True).Length >= 16 Then
            strIban = strIban & " " & Mid(TurboDLL.General.TransformeCStr(viewDataView(0)("CT_IBAN"), False, True), 13, 4)
        Else
            strIban = strIban & " " & Mid(TurboDLL.General.TransformeCStr(viewDataView(0)("CT_IBAN"), False, True), 13)
        End If
        If TurboDLL.General.TransformeCStr(viewDataView(0)("CT_IBAN"), False, True).Length >= 20 Then
            strIban = strIban & " " & Mid(TurboDLL.General.TransformeCStr(viewDataView(0)("CT_IBAN"), False, True), 17, 4)
        Else
            strIban = strIban & " " & Mid(TurboDLL.General.TransformeCStr(viewDataView(0)("CT_IBAN"), False, True), 17)
        End If
        If TurboDLL.General.TransformeCStr(viewDataView(0)("CT_IBAN"), False, True).Length >= 24 Then
            ' Mid clamps a length beyond the string's end, so Length - 4 from position 25 takes
            ' every character left.
            strIban = strIban & " " & Mid(TurboDLL.General.TransformeCStr(viewDataView(0)("CT_IBAN"), False, True), 21, 4) & " " & Mid(TurboDLL.General.TransformeCStr(viewDataView(0)("CT_IBAN"), False, True), 25, TurboDLL.General.TransformeCStr(viewDataView(0)("CT_IBAN"), False, True).Length - 4)
        Else
            strIban = strIban & " " & Mid(TurboDLL.General.TransformeCStr(viewDataView(0)("CT_IBAN"), False, True), 21)
        End If
        lblCtIban.Text = strIban

        ' The amount is shown with thousands grouping and two decimals, followed by the currency
        ' code from CT_DEVISE.
        lblCtMontantCtDevise.Text = Format(TurboDLL.General.TransformeCDbl(viewDataView(0)("CT_MONTANT"), 0), "###,###,###,###,###,##0.00") & " " & TurboDLL.General.TransformeCStr(viewDataView(0)("CT_DEVISE"), False, True)
        If strgblnAfficherEquivalent = "True" Then
            ' The equivalent is the amount times 6.55957, re-read through TransformeCDbl,
            ' formatted like the main amount and suffixed "FRF"; e.g. 100 gives 655.96 once
            ' rounded to two decimals by the format.
            lblEquivalent.Text = TurboDLL.General.Traduire("Equivalent à") & " " & Format(TurboDLL.General.TransformeCDbl(TurboDLL.General.TransformeCDbl(viewDataView(0)("CT_MONTANT"), 0) * 6.55957, 0), "###,###,###,###,###,##0.00") & " FRF"
        Else
            lblEquivalent.Text = ""
        End If

        ' An empty or null execution value leaves the label blank; any other value must convert
        ' through CDate before it can be formatted as a day, month and year.
        If TurboDLL.General.TransformeCStr(viewDataView(0)("CT_EXECUTION"), False, True) = "" Then
            lblCtExecution.Text = ""
        Else
            lblCtExecution.Text = Format(CDate(viewDataView(0)("CT_EXECUTION")), "dd/MM/yyyy")
        End If

        lblCtRefId.Text = TurboDLL.General.TransformeCStr(viewDataView(0)("CT_REF_ID"), False, True)
        lblCtRi.Text = TurboDLL.General.TransformeCStr(viewDataView(0)("CT_RI"), False, True)

    End Sub

#End Region
End Class

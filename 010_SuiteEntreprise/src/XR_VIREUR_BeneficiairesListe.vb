' Prints a list of beneficiaries as a DevExpress report, one detail pass per row of the supplied
' table, with a header that recalls the selection criteria and the sort used. The constructor
' keeps a sorted DataView over the table and stores the criteria strings. The report's BeforePrint
' resets the shared counters; then each detail BeforePrint reads the view row at intCompteurLigne,
' fills the labels and moves the counter on by one. Rows are therefore consumed strictly in print
' order. The group header handlers only switch sections on or off from the stored criteria and
' strVirAuto.
Imports TurboDLL
Imports System.Drawing.Printing
Public Class XR_VIREUR_BeneficiairesListe
    ''' <summary>
    ''' Sorted view over the caller's table; the detail band reads it by position, not through data
    ''' binding.
    ''' </summary>
    Private viewDataView As DataView = Nothing
    ''' <summary>
    ''' Lower and upper bounds of each selection range, empty meaning no bound; here they only build
    ''' the criteria labels and do not filter any rows.
    ''' </summary>
    Private strSelectionBanque1 As String = ""
    Private strSelectionBanque2 As String = ""
    Private strSelectionRaisonSociale1 As String = ""
    Private strSelectionRaisonSociale2 As String = ""
    Private strSelectionCodeBenef1 As String = ""
    Private strSelectionCodeBenef2 As String = ""
    Private strSelRepere As String = ""
    ''' <summary>
    ''' Decides which header (GroupHeader_1 or GroupHeader_2) is shown, whether Detail3 is shown and
    ''' whether the automatic transfer section is shown.
    ''' </summary>
    Private strVirAuto As String = ""
    Private strNomSoc As String = ""
    ''' <summary>
    ''' Column name matched in lblTri_BeforePrint; strOrdreTri is appended as is to the resulting
    ''' text.
    ''' </summary>
    Private strTri As String = ""
    Private strOrdreTri As String = ""
    ''' <summary>
    ''' Position of the next view row to print; reset to 0 in Me_BeforePrint and advanced at the
    ''' very end of Detail_BeforePrint.
    ''' </summary>
    Private intCompteurLigne As Integer = 0
    ''' <summary>
    ''' Count of the DOB_CODE changes seen so far, which is the number shown in lblTotal.
    ''' </summary>
    Private intNBBenef As Integer = 0
    ''' <summary>
    ''' DOB_CODE of the previous printed row; it starts as Nothing, which VB string comparison
    ''' treats as equal to an empty string.
    ''' </summary>
    Private strDOB_CODETraite As String = Nothing

    ''' <summary>
    ''' strTabTriPP and strTabOrdreTriPP go to strFunctionOrdre, whose result becomes the view's
    ''' Sort expression; the other string arguments are only stored for display.
    ''' </summary>
    Public Sub New(ByVal dTablePP As DataTable, ByVal strSelectionBanque1PP As String, ByVal strSelectionBanque2PP As String, _
                   ByVal strSelectionRaisonSociale1PP As String, ByVal strSelectionRaisonSociale2PP As String, ByVal strSelectionCodeBenef1PP As String, _
                   ByVal strSelectionCodeBenef2PP As String, ByVal strSelReperePP As String, ByVal strVirAutoPP As String, ByVal strNomSocPP As String, _
                   ByVal strTriPP As String, ByVal strOrdreTriPP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)
        Try
            InitializeComponent()

            'cette condition permet de ne pas charger les formulaires dans la procedure Form_Load() lors d'une traduction
            If gblnAdministrationDesLanguesEnCours = True Then Exit Sub
            ' Must be built before the Sort assignment below and before any print handler runs,
            ' since all of them read viewDataView.
            viewDataView = New DataView(dTablePP)
            Me.strSelectionBanque1 = strSelectionBanque1PP
            Me.strSelectionBanque2 = strSelectionBanque2PP
            Me.strSelectionRaisonSociale1 = strSelectionRaisonSociale1PP
            Me.strSelectionRaisonSociale2 = strSelectionRaisonSociale2PP
            Me.strSelectionCodeBenef1 = strSelectionCodeBenef1PP
            Me.strSelectionCodeBenef2 = strSelectionCodeBenef2PP
            Me.strSelRepere = strSelReperePP
            Me.strVirAuto = strVirAutoPP
            Me.strNomSoc = strNomSocPP
            Me.strTri = strTriPP
            Me.strOrdreTri = strOrdreTriPP
            Me.Name = "XR_VIREUR_BeneficiairesListe"

            ' A bad sort expression only raises a message box; the view keeps its unsorted order
            ' and construction goes on.
            Try
                'on trie la DataView et pour une DataTable, il faudra lui donner une DataView de la Table
                viewDataView.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)

            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" + Me.Name)
            End Try

            xrLabel1.Text = gstrNomProduit

            'traduire
            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Any other failure is rethrown with the last character of its message removed and the
            ' text after the last dot of Me.ToString appended. For example, "Erreur." becomes
            ' "Erreur dans la création de " followed by that text.
            Throw New Exception((ex.Message).Remove(ex.Message.Length - 1) + " dans la création de " + CStr(Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1)))
        End Try
    End Sub

    ''' <summary>
    ''' Runs once before any band, so resetting the counters here lets a second preview or print
    ''' start again from row 0.
    ''' </summary>
    Private Sub Me_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblSoc.Text = Traduire("Société :") + " " + strNomSoc

        'répète le détail autant de fois qu'il y a de lignes dans la dataView
        detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
        'nécessaire pour imprimer sur un DataSource null sans afficher d'erreur
        detail.PrintOnEmptyDataSource = True
        intCompteurLigne = 0
        intNBBenef = 0
        strDOB_CODETraite = Nothing
    End Sub

    ''' <summary>
    ''' Both label sets (suffix 1 and 2) get the same values, because only one of Detail1 and
    ''' Detail2 is made visible further down.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        lblBENEF_CODE.Text = TransformeCStr(viewDataView(intCompteurLigne)("BENEF_CODE"), False, True)
        lblBENEF_RS.Text = TransformeCStr(viewDataView(intCompteurLigne)("BENEF_RS"), False, True)
        lblBQE_NOM.Text = TransformeCStr(viewDataView(intCompteurLigne)("BQE_NOM"), False, True)
        lblBENEF_REPERE1.Text = TransformeCStr(viewDataView(intCompteurLigne)("BENEF_REPERE"), False, True)
        lblBENEF_CODEPAYS1.Text = TransformeCStr(viewDataView(intCompteurLigne)("BENEF_CODEPAYS"), False, True)
        lblDOB_AGENCE1.Text = TransformeCStr(viewDataView(intCompteurLigne)("DOB_AGENCE"), False, True)
        ' Builds the IBAN in blocks of four separated by spaces. Mid past the end returns an empty
        ' string, so a 10-character value gives blocks of 4, 4 and 2 followed by three spaces.
        Dim strIban As String = Mid(TransformeCStr(viewDataView(intCompteurLigne)("DOB_IBAN"), False, True), 1, 4)
        If TransformeCStr(viewDataView(intCompteurLigne)("DOB_IBAN"), False, True).Length >= 8 Then
            strIban += " " + Mid(TransformeCStr(viewDataView(intCompteurLigne)("DOB_IBAN"), False, True), 5, 4)
        Else
            strIban += " " + Mid(TransformeCStr(viewDataView(intCompteurLigne)("DOB_IBAN"), False, True), 5)
        End If
        If TransformeCStr(viewDataView(intCompteurLigne)("DOB_IBAN"), False, True).Length >= 12 Then
            strIban += " " + Mid(TransformeCStr(viewDataView(intCompteurLigne)("DOB_IBAN"), False, True), 9, 4)
        Else
            strIban += " " + Mid(TransformeCStr(viewDataView(intCompteurLigne)("DOB_IBAN"), False, True), 9)
        End If
        If TransformeCStr(viewDataView(intCompteurLigne)("DOB_IBAN"), False, True).Length >= 16 Then
            strIban += " " + Mid(TransformeCStr(viewDataView(intCompteurLigne)("DOB_IBAN"), False, True), 13, 4)
        Else
            strIban += " " + Mid(TransformeCStr(viewDataView(intCompteurLigne)("DOB_IBAN"), False, True), 13)
        End If
        If TransformeCStr(viewDataView(intCompteurLigne)("DOB_IBAN"), False, True).Length >= 20 Then
            strIban += " " + Mid(TransformeCStr(viewDataView(intCompteurLigne)("DOB_IBAN"), False, True), 17, 4)
        Else
            strIban += " " + Mid(TransformeCStr(viewDataView(intCompteurLigne)("DOB_IBAN"), False, True), 17)
        End If
        If TransformeCStr(viewDataView(intCompteurLigne)("DOB_IBAN"), False, True).Length >= 24 Then
            ' The last block takes everything from position 25 on, since Mid trims a length that
            ' runs beyond the end; a 27-character value ends with a block of 3.
            strIban += " " + Mid(TransformeCStr(viewDataView(intCompteurLigne)("DOB_IBAN"), False, True), 21, 4) + " " + Mid(TransformeCStr(viewDataView(intCompteurLigne)("DOB_IBAN"), False, True), 25, TransformeCStr(viewDataView(intCompteurLigne)("DOB_IBAN"), False, True).Length - 4)
        Else
            strIban += " " + Mid(TransformeCStr(viewDataView(intCompteurLigne)("DOB_IBAN"), False, True), 21)
        End If
        lblIban1.Text = strIban
        lblBQE_BIC1.Text = TransformeCStr(viewDataView(intCompteurLigne)("BQE_BIC"), False, True)
        lblBQE_CODEPAYS1.Text = TransformeCStr(viewDataView(intCompteurLigne)("BQE_CODEPAYS"), False, True)
        lblBENEF_REPERE2.Text = TransformeCStr(viewDataView(intCompteurLigne)("BENEF_REPERE"), False, True)
        lblBENEF_CODEPAYS2.Text = TransformeCStr(viewDataView(intCompteurLigne)("BENEF_CODEPAYS"), False, True)
        lblDOB_AGENCE2.Text = TransformeCStr(viewDataView(intCompteurLigne)("DOB_AGENCE"), False, True)
        lblIban2.Text = strIban
        lblBQE_BIC2.Text = TransformeCStr(viewDataView(intCompteurLigne)("BQE_BIC"), False, True)
        lblBQE_CODEPAYS2.Text = TransformeCStr(viewDataView(intCompteurLigne)("BQE_CODEPAYS"), False, True)
        ' Periodicity 1 is shown as monthly and 3 as quarterly. Any other value, 0 included, is
        ' shown as custom, with the raw column text in months.
        If TransformeCInt(viewDataView(intCompteurLigne)("BENEF_PERIODICITE"), 0) = 1 Then
            lblPeriodicite.Text = Traduire("Périodicité : Mensuelle")
        ElseIf TransformeCInt(viewDataView(intCompteurLigne)("BENEF_PERIODICITE"), 0) = 3 Then
            lblPeriodicite.Text = Traduire("Périodicité : Trimestrielle")
        Else
            lblPeriodicite.Text = Traduire("Périodicité : Personnalisée") + " (" + TransformeCStr(viewDataView(intCompteurLigne)("BENEF_PERIODICITE"), False, True) + " " + Traduire("mois") + ")"
        End If
        lblPremierVir.Text = Traduire("Premier virement :") + " " + TransformeCStr(viewDataView(intCompteurLigne)("BENEF_PREMIER_VIR"), False, True)
        ' An empty last-transfer date is shown as a dash rather than a blank.
        If TransformeCStr(viewDataView(intCompteurLigne)("BENEF_TOP_DATE"), False, True) = "" Then lblDernierVir.Text = Traduire("Dernier virement effectué : -") Else lblDernierVir.Text = Traduire("Dernier virement effectué :") + " " + TransformeCStr(viewDataView(intCompteurLigne)("BENEF_TOP_DATE"), False, True)

        ' A non-zero total count takes precedence over the end date. Only without a count is the
        ' end date shown, or "Permanent" when that date is empty too.
        If TransformeCInt(viewDataView(intCompteurLigne)("BENEF_NB_VIR"), 0) <> 0 Then
            lblDuree.Text = Traduire("Nb total Virements :") + " " + TransformeCStr(viewDataView(intCompteurLigne)("BENEF_NB_VIR"), False, True)
        Else
            'si pas de fin de virement renseignée, on écrit "Permanent"
            If TransformeCStr(viewDataView(intCompteurLigne)("BENEF_FIN_VIR"), False, True) = "" Then
                lblDuree.Text = Traduire("Permanent")
            Else
                ' Shows the full month name (False means not abbreviated) and the year of
                ' BENEF_FIN_VIR, converted with CDate.
                lblDuree.Text = Traduire("Dernier virement en :") + " " + MonthName(CDate(viewDataView(intCompteurLigne)("BENEF_FIN_VIR")).Month, False) + " " + CStr(CDate(viewDataView(intCompteurLigne)("BENEF_FIN_VIR")).Year)
            End If
        End If

        ' The remaining count starts from the "-" text and is only replaced when a total can be
        ' known and a periodicity is set.
        Dim intNBVirEffectues As Integer = 0
        Dim intNBVirAEffectuer As Integer = 0
        Dim intPeriodicite As Integer = TransformeCInt(viewDataView(intCompteurLigne)("BENEF_PERIODICITE"), 0)
        Dim intNbVir As Integer = TransformeCInt(viewDataView(intCompteurLigne)("BENEF_NB_VIR"), 0)
        Dim strNbPrelAEffectuer As String = Traduire("Nb de prél. à effectuer : -")
        'si pas de nb de virement, ni de fin de virement renseignés !!!
        If (intNbVir = 0 And TransformeCStr(viewDataView(intCompteurLigne)("BENEF_FIN_VIR"), False, True) = "") Or intPeriodicite = 0 Then
            'il n'y a rien d'affiché et on ne calcul pas le Nb de virement à effectuer
        Else
            'si la date du dernier prélèvement complétée on calcul le nombre de mois depuis le premier virement
            'on affecte à la variable, la valeur arrondie du nombre de mois écoulés depuis le premier virement
            If TransformeCStr(viewDataView(intCompteurLigne)("BENEF_TOP_DATE"), False, True) <> "" Then intNBVirEffectues = Fix(DateDiff("m", TransformeCStr(viewDataView(intCompteurLigne)("BENEF_PREMIER_VIR"), False, True), TransformeCStr(viewDataView(intCompteurLigne)("BENEF_TOP_DATE"), False, True)) / intPeriodicite) + 1
            'si le nombre total de virements n'est pas renseigné, on le calcule à partir de la date de fin
            If intNbVir = 0 Then
                ' With no total count, it is derived from the end date, truncated as in the line
                ' above. For example, January to December every 3 months gives Fix(11 / 3) + 1 = 4.
                intNbVir = Fix(DateDiff("m", TransformeCStr(viewDataView(intCompteurLigne)("BENEF_PREMIER_VIR"), False, True), TransformeCStr(viewDataView(intCompteurLigne)("BENEF_FIN_VIR"), False, True)) / intPeriodicite) + 1
            End If
            'le nombre de prélèvement restant à effectuer est donc la différence entre le nombre de prélèvement à effectuer et le nombre de prélèvement réalisé
            intNBVirAEffectuer = intNbVir - intNBVirEffectues
            'le nombre affiché ne doit jamais être inférieur à 0
            If intNBVirAEffectuer > 0 Then
                strNbPrelAEffectuer = Traduire("Nb de virements à effectuer :") + " " + CStr(intNBVirAEffectuer)
            Else
                strNbPrelAEffectuer = Traduire("Nb de virements à effectuer : 0")
            End If
        End If
        lblNbVirAEffectuer.Text = strNbPrelAEffectuer
        ' Thousands separators and two decimals follow the current culture; the currency text is
        ' always EUR.
        lblMontant.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("BENEF_MONTANT"), 0), "###,###,###,###,###,##0.00") + " EUR "

        'gestion des valeurs répétées
        If strDOB_CODETraite <> viewDataView(intCompteurLigne)("DOB_CODE").ToString Then
            Detail1.Visible = True
            Detail2.Visible = False
            strDOB_CODETraite = viewDataView(intCompteurLigne)("DOB_CODE")
            intNBBenef = intNBBenef + 1 'permet d'afficher le nombre de bénéficiaires sélectionnés
        Else                 'sinon
            Detail1.Visible = False
            Detail2.Visible = True
        End If
        ' Rewritten on every row, so the label ends up holding the count reached at the last row
        ' printed.
        lblTotal.Text = Traduire("Nombre de bénéficiaires sélectionnés :") + " " + intNBBenef.ToString
        ' Must stay the last step: every read above uses the current position.
        intCompteurLigne = intCompteurLigne + 1
    End Sub

    ''' <summary>
    ''' The section is hidden only when every range bound and the group filter are empty and
    ''' strVirAuto compares equal to False. Each range label then follows the four If lines, one per
    ''' empty/filled combination: both empty gives "Tous", only the upper gives "jusqu'à X", only
    ''' the lower gives "à partir de X", and both give "de X à Y".
    ''' </summary>
    Private Sub GroupHeaderSelection_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderSelection.BeforePrint
        'cache la section de sélection des critères quand aucun critère n'est sélectionné.
        If strSelectionCodeBenef1 = "" And strSelectionCodeBenef2 = "" And strSelectionRaisonSociale1 = "" And strSelectionRaisonSociale2 = "" And strSelectionBanque1 = "" And strSelectionBanque2 = "" And strSelRepere = "" And strVirAuto = False Then
            GroupHeaderSelection.Visible = False
        Else
            GroupHeaderSelection.Visible = True
        End If

        If strSelectionCodeBenef1 = "" And strSelectionCodeBenef2 = "" Then lblSelCodeBenef.Text = Traduire("Tous")
        If strSelectionCodeBenef1 = "" And strSelectionCodeBenef2 <> "" Then lblSelCodeBenef.Text = Traduire("jusqu'à") + " " + strSelectionCodeBenef2
        If strSelectionCodeBenef1 <> "" And strSelectionCodeBenef2 = "" Then lblSelCodeBenef.Text = Traduire("à partir de") + " " + strSelectionCodeBenef1
        If strSelectionCodeBenef1 <> "" And strSelectionCodeBenef2 <> "" Then lblSelCodeBenef.Text = Traduire("de") + " " + strSelectionCodeBenef1 + " à " + strSelectionCodeBenef2

        If strSelectionRaisonSociale1 = "" And strSelectionRaisonSociale2 = "" Then lblSelRaisonSoc.Text = Traduire("Tous")
        If strSelectionRaisonSociale1 = "" And strSelectionRaisonSociale2 <> "" Then lblSelRaisonSoc.Text = Traduire("jusqu'à") + " " + strSelectionRaisonSociale2
        If strSelectionRaisonSociale1 <> "" And strSelectionRaisonSociale2 = "" Then lblSelRaisonSoc.Text = Traduire("à partir de") + " " + strSelectionRaisonSociale1
        If strSelectionRaisonSociale1 <> "" And strSelectionRaisonSociale2 <> "" Then lblSelRaisonSoc.Text = Traduire("de") + " " + strSelectionRaisonSociale1 + " à " + strSelectionRaisonSociale2

        If strSelRepere = "" Then lblSelRepere.Text = Traduire("Tous") Else lblSelRepere.Text = strSelRepere

        If strSelectionBanque1 = "" And strSelectionBanque2 = "" Then lblSelBanque.Text = Traduire("Tous")
        If strSelectionBanque1 = "" And strSelectionBanque2 <> "" Then lblSelBanque.Text = Traduire("jusqu'à") + " " + strSelectionBanque2
        If strSelectionBanque1 <> "" And strSelectionBanque2 = "" Then lblSelBanque.Text = Traduire("à partir de") + " " + strSelectionBanque1
        If strSelectionBanque1 <> "" And strSelectionBanque2 <> "" Then lblSelBanque.Text = Traduire("de") + " " + strSelectionBanque1 + " à " + strSelectionBanque2
    End Sub

    ''' <summary>
    ''' Shown only when strVirAuto does not compare equal to False, the same test used for the
    ''' header switch below.
    ''' </summary>
    Private Sub GroupHeaderVirAuto_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderVirAuto.BeforePrint
        'cache la section de virements automatiques si rien n'est sélectionné.
        'Afin de ne pas afficher une partie vide sur l'état
        If strVirAuto = False Then
            GroupHeaderVirAuto.Visible = False
        Else
            GroupHeaderVirAuto.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' This handler and GroupHeader_2_BeforePrint apply the same rule, so whichever header prints
    ''' first sets the visibility of both headers and Detail3. Without automatic transfers
    ''' GroupHeader_1 is shown; with them, GroupHeader_2 and Detail3 are shown.
    ''' </summary>
    Private Sub GroupHeader_1_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) _
        Handles GroupHeader_1.BeforePrint
        'gère l'affichage des entêtes, si virements automatiques ou non
        If strVirAuto = False Then
            GroupHeader_1.Visible = True
            GroupHeader_2.Visible = False
            Detail3.Visible = False
        Else
            GroupHeader_1.Visible = False
            GroupHeader_2.Visible = True
            Detail3.Visible = True
        End If
    End Sub

    Private Sub GroupHeader_2_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) _
      Handles GroupHeader_2.BeforePrint
        'gère l'affichage des entêtes, si virements automatiques ou non
        If strVirAuto = False Then
            GroupHeader_1.Visible = True
            GroupHeader_2.Visible = False
            Detail3.Visible = False
        Else
            GroupHeader_1.Visible = False
            GroupHeader_2.Visible = True
            Detail3.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Only these five column names are recognised; any other strTri leaves the label's existing
    ''' text untouched.
    ''' </summary>
    Private Sub lblTri_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTri.BeforePrint
        Select Case strTri
            Case "BENEF_CODE"
                lblTri.Text = Traduire("Tri par code bénéficiaire") + " " + strOrdreTri
            Case "BENEF_CODEPAYS"
                lblTri.Text = Traduire("Tri par code pays") + " " + strOrdreTri
            Case "BENEF_RS"
                lblTri.Text = Traduire("Tri par raison sociale") + " " + strOrdreTri
            Case "BENEF_REPERE"
                lblTri.Text = Traduire("Tri par groupe") + " " + strOrdreTri
            Case "BQE_NOM"
                lblTri.Text = Traduire("Tri par banque") + " " + strOrdreTri
        End Select
    End Sub

End Class

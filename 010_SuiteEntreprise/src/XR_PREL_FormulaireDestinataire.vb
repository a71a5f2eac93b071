' Prints a direct-debit form as a DevExpress report, combining debtor data passed in as a string
' array with the creditor address read from the selected company's SOCIETE record. The
' report-level BeforePrint runs the query, stores the table and sets how many times the Detail
' band repeats. Detail.BeforePrint then fills both form copies from the array and the current
' table row. A shared counter, reset by the report handler, picks the row, so the report handler
' must run before any Detail band.
Imports DevExpress.XtraReports.UI
Imports TurboDLL
Imports TurboDLL.General

Partial Public Class XR_PREL_FormulaireDestinataire

    ''' <summary>
    ''' Index of the company row used by the next Detail band; it advances once per band.
    ''' </summary>
    Dim intParcourir As Integer = 0
    Dim objDataTable As DataTable = Nothing
    ''' <summary>
    ''' Indexes 0 to 3 are read unchecked in Detail_BeforePrint, so the array needs at least four
    ''' elements.
    ''' </summary>
    Dim strTabElements() As String = Nothing

    Public Sub New(ByVal TabElements() As String)

        Try
            'Appel de la procédure d'initialisation
            InitializeComponent()

            'Attribution du tableau à la variable de portée globale
            strTabElements = TabElements

            Text5.Text = TurboDLL.General.gstrNomProduit

            'Recherche des labels à traduire
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Rebuilds the message without its last character and appends the class name taken
            ' after the last dot of Me.ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    Private Sub XR_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        Dim strReq As String = ""

        ' Reset on every print so a reprint or export starts again at row 0.
        intParcourir = 0

        ' Répétion du traitement en fonction du nombre de lignes du tableau temporaire
        Detail.RepeatCountOnEmptyDataSource = 1
        ' With no data source the band prints once by default, so the form still appears when the
        ' query fails.
        Detail.PrintOnEmptyDataSource = True

        strReq = "SELECT * FROM SOCIETE WHERE SOC_CODE = " & CStr(gintSocieteSelectionne) & ";"

        ' Récupération des informations de la société sélectionnée
        objDataTable = BaseDeDonnees.RecupererDonneesBase(strReq, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' Both a null and an empty result raise alert 8108 with the query text, leave the repeat
        ' count at 1 and print one form with empty creditor labels.
        If objDataTable Is Nothing Then
            Alerte1.AlerteAfficherMessage(8108, strReq, "", "")
        ElseIf objDataTable.Rows.Count = 0 Then
            Alerte1.AlerteAfficherMessage(8108, strReq, "", "")
        Else
            ' One Detail band per returned row; each band consumes one row through intParcourir.
            Detail.RepeatCountOnEmptyDataSource = objDataTable.Rows.Count
        End If

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        ' Index 0 fills the debtor address and index 3 the account name, each on both copies of
        ' the form.
        lblAdresseDebiteurAutorisationPrelevement.Text = strTabElements(0)
        lblAdresseDebiteurDemandePrelevement.Text = strTabElements(0)

        lblNomCompteAutorisationPrelevement.Text = strTabElements(3)
        lblNomCompteDemandePrelevement.Text = strTabElements(3)

        ' Element 1 is cut at fixed positions 1-5, 7-11, 13-23 and 25-26, skipping positions 6, 12
        ' and 24; "12345 67890 12345678901 23" gives 12345, 67890, 12345678901 and 23. A shorter
        ' string yields short or empty parts.
        lblCGAutorisationPrelevement.Text = Mid(strTabElements(1), 1, 5)
        lblCBAutorisationPrelevement.Text = Mid(strTabElements(1), 7, 5)
        lblCompteAutorisationPrelevement.Text = Mid(strTabElements(1), 13, 11)
        lblCleRibAutorisationPrelevement.Text = Mid(strTabElements(1), 25, 2)

        lblCGDemandePrelevement.Text = Mid(strTabElements(1), 1, 5)
        lblCBDemandePrelevement.Text = Mid(strTabElements(1), 7, 5)
        lblCompteDemandePrelevement.Text = Mid(strTabElements(1), 13, 11)
        lblCleRibDemandePrelevement.Text = Mid(strTabElements(1), 25, 2)

        lblNumEmetteur.Text = strTabElements(2)

        ' Bands beyond the row count keep the creditor labels unchanged.
        If objDataTable IsNot Nothing AndAlso intParcourir < objDataTable.Rows.Count Then
            ' The second address line is included only when non-empty, so no blank line appears
            ' between line one and the postcode.
            If TransformeCStr(objDataTable.Rows(intParcourir)("SOC_AD2"), False, True) <> "" Then
                lblAdresseCreancierAutorisationPrelevement.Text = TransformeCStr(objDataTable.Rows(intParcourir)("SOC_NOM"), False, True) & vbCrLf & TransformeCStr(objDataTable.Rows(intParcourir)("SOC_AD1"), False, True) & vbCrLf & TransformeCStr(objDataTable.Rows(intParcourir)("SOC_AD2"), False, True) & vbCrLf & TransformeCStr(objDataTable.Rows(intParcourir)("SOC_CP"), False, True) & " " & TransformeCStr(objDataTable.Rows(intParcourir)("SOC_VILLE"), False, True)
                lblAdresseCreancierDemandePrelevement.Text = TransformeCStr(objDataTable.Rows(intParcourir)("SOC_NOM"), False, True) & vbCrLf & TransformeCStr(objDataTable.Rows(intParcourir)("SOC_AD1"), False, True) & vbCrLf & TransformeCStr(objDataTable.Rows(intParcourir)("SOC_AD2"), False, True) & vbCrLf & TransformeCStr(objDataTable.Rows(intParcourir)("SOC_CP"), False, True) & " " & TransformeCStr(objDataTable.Rows(intParcourir)("SOC_VILLE"), False, True)
            Else
                lblAdresseCreancierAutorisationPrelevement.Text = TransformeCStr(objDataTable.Rows(intParcourir)("SOC_NOM"), False, True) & vbCrLf & TransformeCStr(objDataTable.Rows(intParcourir)("SOC_AD1"), False, True) & vbCrLf & TransformeCStr(objDataTable.Rows(intParcourir)("SOC_CP"), False, True) & " " & TransformeCStr(objDataTable.Rows(intParcourir)("SOC_VILLE"), False, True)
                lblAdresseCreancierDemandePrelevement.Text = TransformeCStr(objDataTable.Rows(intParcourir)("SOC_NOM"), False, True) & vbCrLf & TransformeCStr(objDataTable.Rows(intParcourir)("SOC_AD1"), False, True) & vbCrLf & TransformeCStr(objDataTable.Rows(intParcourir)("SOC_CP"), False, True) & " " & TransformeCStr(objDataTable.Rows(intParcourir)("SOC_VILLE"), False, True)
            End If
        End If

        ' Advances after every band, even when no row was read.
        intParcourir += 1

    End Sub

End Class

' Prints a list of transfers grouped by company, with a subtotal footer per company and a recap at
' the end. The constructor stores a view sorted on SOC_CODE and the title. The report-level
' BeforePrint seeds the first company and makes the detail band repeat once per row. Each
' DetailListe print event reads the next row through a shared counter, adds to the totals, and
' looks one row ahead to decide whether to close the current company. The counter and totals are
' shared state, so these events must run in order, once per row.
Imports TurboDLL.General

Public Class XR_VIR_VirementsAExec
    Private viewDataView As DataView = Nothing
    Private SousTotalNbVir As Integer = 0 'int
    Private SousTotalMontant As Double = 0.0 'double
    Private strTitre As String = ""
    Private blnVirInt As Boolean = False
    '///////////////////////////////////////
    '/// Saut de page //////////////////////
    '/// compteur de ligne /////////////////
    Private intCompteurLigne As Integer = -1
    Private strCodeSocieteEnCours As String = ""
    Private strSocieteEnCours As String = ""
    '/////////////////////////////////////////////////////////////////
    '////////// RECAPITULATIF ////////////////////////////////////////
    Private dblMontantToutVirement As Double = 0
    Private intTotalNbVir As Integer = 0
    Private dblTotalMontant As Double = 0
    Public Sub New(ByVal dTablePP As DataTable, ByVal strTitrePP As String, ByVal blnVirInt As Boolean)
        MyBase.New()
        Try
            InitializeComponent()
            ' In language administration mode setup stops here and viewDataView stays Nothing.
            If gblnAdministrationDesLanguesEnCours Then Exit Sub

            viewDataView = New DataView(dTablePP)

            ' Sorting keeps each company's rows contiguous, which the look-ahead in
            ' DetailListe_BeforePrint relies on to see each company change exactly once.
            viewDataView.Sort = "SOC_CODE ASC"
            strTitre = strTitrePP

            Me.blnVirInt = blnVirInt
            Me.Name = "XR_VIR_VirementsAExec"
            Text2.Text = gstrNomProduit
            GeneralRechercherControlATraduireEtat(Me)
        Catch exp As Exception
            ' The rethrown message drops the last character of the original message and appends
            ' the class name, taken after the last dot of Me.ToString.
            Throw New Exception(exp.Message.Remove(exp.Message.Length - 1) & " dans la création de " & _
                                                    Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblTitre.Text = strTitre
        If blnVirInt Then
            Text7.Text = Traduire("Montant Devise")
        End If
        ' With no rows the company labels stay empty and the detail band repeats zero times.
        If viewDataView.Count > 0 Then
            strCodeSocieteEnCours = TransformeCStr(viewDataView(0).Item("SOC_CODE"))
            strSocieteEnCours = TransformeCStr(viewDataView(0).Item("SOC_NOM"))
        End If
        ' appel sur la ligne du détail pour le distinct des sociétés 
        Call fillInfo()

        ' The detail band repeats once per row even with no bound data source; each repetition
        ' fetches its row through intCompteurLigne.
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Count
        Detail.PrintOnEmptyDataSource = True
    End Sub

#Region "Saut de page"
    Private Sub DetailListe_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailListe.BeforePrint
        intCompteurLigne += 1

        ' The amount is parsed from its string form, so it must parse under the current culture or
        ' this throws.
        dblTotalMontant += Double.Parse(viewDataView(intCompteurLigne).Item("VIR_MONTANT").ToString())
        ' total pour toute les sociétés
        dblMontantToutVirement += Double.Parse(viewDataView(intCompteurLigne).Item("VIR_MONTANT").ToString())

        intTotalNbVir += 1

        '//////////////////////////////////////////////////////////////////////////
        ' gestion du saut de page
        If (intCompteurLigne < viewDataView.Count - 1) AndAlso (viewDataView(intCompteurLigne + 1).Item("SOC_CODE").ToString <> strCodeSocieteEnCours) Then
            ' remplissage du sous récapitulatif
            ' sous total
            ' sous recap
            Call fillSousRecap()
            ' Reset only after fillSousRecap has copied the totals into the footer labels.
            intTotalNbVir = 0
            dblTotalMontant = 0
            '/////////////////////////////////////////////
            ' Cette ligne correspond à la premiere ligne de la nouvelle société ajoutée
            strCodeSocieteEnCours = viewDataView(intCompteurLigne + 1).Item("SOC_CODE").ToString
            strSocieteEnCours = viewDataView(intCompteurLigne + 1).Item("SOC_NOM").ToString
            ' recharger GroupHeaderSociete parce que repeatEvery
            Call fillInfo()
            Call sautDePage(True)
            GroupFooterSousRecap.Visible = True
        Else
            Call sautDePage(False)
            GroupFooterSousRecap.Visible = False
        End If
        '/////////////////////////////////////////////////////////////////////////
        'gestion du recapitulatif
        If intCompteurLigne >= viewDataView.Count - 1 Then
            Call fillSousRecap()
            Call afficheRecap(True)
            GroupFooterSousRecap.Visible = True
        End If
        lblBENEF_CODE.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("BENEF_CODE"))
        lblVIR_RS.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("VIR_RS"))
        If Not blnVirInt Then
            lblVIR_MONTANT.Text = FormaterMontant(viewDataView(intCompteurLigne).Item("VIR_MONTANT").ToString(), 2) & " EUR"
        Else
            ' International amounts use each row's own decimal count and currency code instead of
            ' 2 decimals and EUR.
            lblVIR_MONTANT.Text = FormaterMontant(viewDataView(intCompteurLigne).Item("VIR_MONTANT").ToString(), Integer.Parse(viewDataView(intCompteurLigne).Item("VIR_NBDECIMALE").ToString())) & " " & viewDataView(intCompteurLigne).Item("VIR_DEVISE").ToString
        End If
        lblVIR_EXECUTION.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("VIR_EXECUTION"))
    End Sub

    Private Sub fillInfo()
        lblSociete_Value.Text = strSocieteEnCours
    End Sub

    Private Sub sautDePage(ByVal blnAffiche As Boolean)
        DetailSautDePage.Visible = blnAffiche
    End Sub

    Private Sub fillSousRecap()
        lblVirementPourCetteSociete_Value.Text = intTotalNbVir.ToString()

        ' In international mode the subtotal amount labels are hidden rather than filled, and only
        ' the count is shown.
        If Not blnVirInt Then
            lblMontant_Value.Text = FormaterMontant(dblTotalMontant.ToString(), 2) & " EUR"
        Else
            lblMontant.Visible = False
            lblMontant_Value.Visible = False
        End If
    End Sub

    Private Sub afficheRecap(ByVal blnAffiche As Boolean)
        ReportFooter.Visible = blnAffiche
        ' The overall count is the view's row count, not an accumulated counter.
        lblNBVirementTotal_Value.Text = CStr(viewDataView.Count)

        If Not blnVirInt Then
            lblMontantTotal_Value.Text = FormaterMontant(dblMontantToutVirement.ToString(), 2) & " EUR"
        Else
            lblMontantTotal_Value.Visible = False
            lblMontantTotal.Visible = False
        End If
    End Sub

#End Region

End Class

' Prints a report of LCR response rows (drawer, due date, acceptance, amounts, refusal reason),
' either for a single statement or for several batches keyed by ID_REMISE with one batch per page.
' The Detail band is not bound to rows; instead Me_BeforePrint sets how many times it repeats, and
' each Detail print fills its labels by hand from the sorted viewDataView at the row cursor
' intCompteurLigne. In batch mode intNumeroLigneEntete picks the current header row.
' Detail_BeforePrint decides when a batch ends, and DetailSautDePage_BeforePrint then advances
' that index and refreshes the header labels. The group header handlers show or hide the refused
' and detail headers from the history flag and the row count.
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports TurboDLL

''' <summary>
''' Two constructors select the mode. The DataTable one leaves blnSourceBoiteEnvoi False and takes
''' header text from its parameters. The DataSet one sets it True and reads headers from the EnTete
''' table.
''' </summary>
Public Class XR_REL_ReponseRLCR

    Private strSociete As String = ""
    Private strCompte As String = ""
    Private strRIB As String = ""
    ''' <summary>
    ''' Compared as the literal text "True" or "False", not parsed, so any other value matches
    ''' neither test in the group header handlers.
    ''' </summary>
    Private strblnHistorique As String = ""
    Private strNbEffets As String = ""
    ''' <summary>
    ''' Sorted view of the detail rows that every handler reads; Detail_BeforePrint walks it in
    ''' order with intCompteurLigne.
    ''' </summary>
    Private viewDataView As DataView = Nothing
    ''' <summary>
    ''' Header rows, one per batch, set only by the DataSet constructor; it stays Nothing in
    ''' single-statement mode.
    ''' </summary>
    Private dtEnTete As DataTable = Nothing
    Private dtDetail As DataTable = Nothing
    ''' <summary>
    ''' Index of the current batch in dtEnTete. Only DetailSautDePage_BeforePrint moves it, and it
    ''' never goes past the last row.
    ''' </summary>
    Private intNumeroLigneEntete As Integer = 0
    ''' <summary>
    ''' True only after the DataSet constructor; every handler uses it to choose between batch and
    ''' single-statement mode.
    ''' </summary>
    Private blnSourceBoiteEnvoi As Boolean = False
    Private dblTotalDebit As Double = 0
    Private dblTotalCredit As Double = 0

    ''' <summary>
    ''' Row cursor into viewDataView. Every Detail print that shows a row advances it; separator
    ''' prints, whose controls are hidden, do not.
    ''' </summary>
    Private intCompteurLigne As Integer = 0

    ''' <summary>
    ''' Single-statement mode. The sort arrays go through General.strFunctionOrdre to build the
    ''' view's Sort string. A failing sort only shows a message box, and the view keeps its default
    ''' order.
    ''' </summary>
    Public Sub New(ByVal dTablePP As DataTable, _
                   ByVal strSocietePP As String, _
                   ByVal strComptePP As String, _
                   ByVal strRIBPP As String, _
                   ByVal strblnHistoriquePP As String, _
                   ByVal strNbEffetsPP As String, _
                   ByVal strTabTriPP() As String, _
                   ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)

        Try

            InitializeComponent()

            ' During language administration the constructor stops right after
            ' InitializeComponent, leaving viewDataView Nothing and skipping the translation pass
            ' below.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
                Exit Sub
            End If

            viewDataView = New DataView(dTablePP)

            strSociete = strSocietePP
            strCompte = strComptePP
            strRIB = strRIBPP
            strblnHistorique = strblnHistoriquePP
            strNbEffets = strNbEffetsPP

            Me.Name = "XR_REL_ReponseRLCR"

            Try
                viewDataView.Sort = General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            XrLabel1.Text = TurboDLL.General.gstrNomProduit

            'appel de la function table la fonction de traduction pour les Etats
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)

        Catch GeneralException As System.Exception
            ' Rethrows as a plain Exception: the original message loses its last character and
            ' gets the class's short name (the text after the last dot of ToString) appended. The
            ' inner exception is not attached.
            Throw New System.Exception(GeneralException.Message.Remove(GeneralException.Message.Length - 1) _
                   & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    ''' <summary>
    ''' Batch mode: the DataSet must hold tables named EnTete and Detail.
    ''' </summary>
    Public Sub New(ByVal dsImpressionPP As DataSet)

        Try

            InitializeComponent()

            dtEnTete = dsImpressionPP.Tables("EnTete")
            dtDetail = dsImpressionPP.Tables("Detail")

            viewDataView = New DataView(dtDetail)
            ' FindRows in Me_BeforePrint searches on this sort key, so ID_REMISE must remain the
            ' only sort column. The cursor walk in Detail_BeforePrint also needs the dtEnTete rows
            ' in the same ascending ID_REMISE order.
            viewDataView.Sort = "ID_REMISE ASC"

            blnSourceBoiteEnvoi = True

            Me.Name = "XR_REL_ReponseRLCR"

        Catch GeneralException As System.Exception
            Throw New System.Exception(GeneralException.Message.Remove(GeneralException.Message.Length - 1) _
                    & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    ''' <summary>
    ''' Runs before the report prints and sets how many times Detail prints. DevExpress uses
    ''' RepeatCountOnEmptyDataSource when the report's data source is empty, and Detail_BeforePrint
    ''' supplies one view row per print.
    ''' </summary>
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        Dim ctlControlLocal As XRControl

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        ' Simplified edition prints only the header labels, because every Detail control is
        ' hidden. In batch mode Detail repeats once per header row with DetailSautDePage kept
        ' visible, so each batch still reaches its own page.
        If General.IsEditionSimplifiee = True Then

            'Lors d'une édition via la boite d'envoi eMail ligne trop longue sur le byCnt, le byJnlPc 
            'Donc ajout role EditionSimplifiee permettant d'avoir un état de synthese 
            GroupHeader_.Visible = False
            GroupFooter.Visible = False
            XrCrossBandBox1.Visible = False
            XrCrossBandBox2.Visible = False


            For Each ctlControlLocal In Detail.Controls()
                ctlControlLocal.Visible = False
            Next

            If blnSourceBoiteEnvoi = True Then
                Detail.RepeatCountOnEmptyDataSource = dtEnTete.Rows.Count()
                DetailSautDePage.Visible = True
            Else
                Detail.RepeatCountOnEmptyDataSource = 1
                DetailSautDePage.Visible = False

            End If
        Else

            Dim intNbLignes As Integer = 0
            Dim rowEnTete As DataRow
            Dim viewDataViewLocal() As DataRowView

            intNbLignes = 0

            ' Each batch costs its row count, or one print when it has no rows, which
            ' Detail_BeforePrint turns into a separator. Example: batches A with 3 rows, B with
            ' none and C with 2 give 3+1+2 = 6 prints.
            If blnSourceBoiteEnvoi = True Then
                For Each rowEnTete In dtEnTete.Rows
                    viewDataViewLocal = viewDataView.FindRows(rowEnTete("ID_REMISE"))
                    If viewDataViewLocal.Length > 0 Then
                        intNbLignes = intNbLignes + viewDataViewLocal.Length
                    Else
                        intNbLignes = intNbLignes + 1
                    End If
                Next
                Detail.RepeatCountOnEmptyDataSource = intNbLignes
                ' With a count of zero, Detail is not printed at all.
                Detail.PrintOnEmptyDataSource = (intNbLignes <> 0)
            Else
                ' Single-statement mode prints one Detail per view row.
                Detail.RepeatCountOnEmptyDataSource = viewDataView.Count()
                Detail.PrintOnEmptyDataSource = (viewDataView.Count() <> 0)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Fills one Detail print from the row at intCompteurLigne and, in batch mode, decides whether
    ''' a page break follows. Trace with A(3), B(0), C(2): A1 and A2 print; A3 sees C next and shows
    ''' the break, which moves the header to B. The next print finds C under the cursor, mismatches
    ''' B, becomes a separator and breaks again, moving the header to C. Then C1 and C2 print with
    ''' no break, since C is the last header.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        Dim ctlControlLocal As XRControl
        Dim blnSeparateur As Boolean = False

        ' In simplified edition Me_BeforePrint has already hidden the Detail controls, so no row
        ' is read and the cursor never moves.
        If General.IsEditionSimplifiee = True Then Exit Sub

        ' This print is a separator when the view is empty, when the cursor is past the end of the
        ' view, or when the row at the cursor belongs to a different ID_REMISE than the current
        ' header. Its cells are hidden and it can trigger the page break to the next batch.
        If viewDataView.Count = 0 OrElse (blnSourceBoiteEnvoi = True AndAlso intNumeroLigneEntete < dtEnTete.Rows.Count AndAlso (intCompteurLigne >= viewDataView.Count() OrElse dtEnTete.Rows(intNumeroLigneEntete)("ID_REMISE").ToString <> viewDataView(intCompteurLigne)("ID_REMISE").ToString)) Then

            blnSeparateur = True

            For Each ctlControlLocal In Detail.Controls()
                ctlControlLocal.Visible = False
            Next
            ' No break is requested on the last header, so the report ends without a further page
            ' break.
            If intNumeroLigneEntete < (dtEnTete.Rows.Count - 1) Then
                DetailSautDePage.Visible = True
            Else
                DetailSautDePage.Visible = False
            End If
            ' Group headers are made visible again on a separator print or on the last data row
            ' before a page break. Other data rows hide them.
            GroupHeaderDetail.Visible = True
            GroupHeaderTire.Visible = True
            GroupHeaderRefuses.Visible = True

        Else
            For Each ctlControlLocal In Detail.Controls()
                ctlControlLocal.Visible = True
            Next
            ' Breaks after this row only in batch mode, when a later header exists, and when the
            ' next view row is missing or has another ID_REMISE. In other words, this row is the
            ' last of its batch.
            DetailSautDePage.Visible = (blnSourceBoiteEnvoi = True AndAlso intNumeroLigneEntete < (dtEnTete.Rows.Count - 1) AndAlso (intCompteurLigne + 1 >= viewDataView.Count() OrElse dtEnTete.Rows(intNumeroLigneEntete)("ID_REMISE").ToString <> viewDataView(intCompteurLigne + 1)("ID_REMISE").ToString))
            GroupHeaderDetail.Visible = DetailSautDePage.Visible
            GroupHeaderTire.Visible = DetailSautDePage.Visible
            GroupHeaderRefuses.Visible = DetailSautDePage.Visible

        End If


        ' Past the end of the view, labels keep their previous text.
        If intCompteurLigne < viewDataView.Count Then

            lblLCR_NOM_TIREUR.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne).Item("LCR_NOM_TIREUR"), False, True)
            lblLCR_REF_TIREUR.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne).Item("LCR_REF_TIREUR"), False, True)

            ' The text form is checked first, so an empty value shows a blank instead of reaching
            ' the Date conversion below.
            Dim LCR_DATE_ECHEANCE As String = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne).Item("LCR_DATE_ECHEANCE"), False, True)

            If LCR_DATE_ECHEANCE = "" Then
                lblLCR_DATE_ECHEANCE.Text = ""
            Else
                lblLCR_DATE_ECHEANCE.Text = Format(CType(viewDataView(intCompteurLigne).Item("LCR_DATE_ECHEANCE"), Date), "dd/MM/yyyy")
                ' The match is made on the formatted text, so it depends on the dd/MM/yyyy format
                ' used just above.
                If lblLCR_DATE_ECHEANCE.Text = "30/11/1999" Then
                    lblLCR_DATE_ECHEANCE.Text = "Effets à vue"
                End If
            End If

            lblLCR_REF_TIRE.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne).Item("LCR_REF_TIRE"), False, True)

            ' Batch mode shows the stored acceptance value as is. Single mode maps codes 0, 1 and
            ' 2 to NA, AC and BO, and code 3 to a blank.
            If blnSourceBoiteEnvoi = True Then
                lblLCR_ACCEPTATION.Text = viewDataView(intCompteurLigne).Item("LCR_ACCEPTATION").ToString()
            Else
                If TurboDLL.General.TransformeCInt(viewDataView(intCompteurLigne).Item("LCR_ACCEPTATION"), 0) = 0 Then
                    lblLCR_ACCEPTATION.Text = "NA"
                Else
                    If TurboDLL.General.TransformeCInt(viewDataView(intCompteurLigne).Item("LCR_ACCEPTATION"), 0) = 1 Then
                        lblLCR_ACCEPTATION.Text = "AC"
                    Else
                        If TurboDLL.General.TransformeCInt(viewDataView(intCompteurLigne).Item("LCR_ACCEPTATION"), 0) = 2 Then
                            lblLCR_ACCEPTATION.Text = "BO"
                        Else
                            If TurboDLL.General.TransformeCInt(viewDataView(intCompteurLigne).Item("LCR_ACCEPTATION"), 0) = 3 Then
                                lblLCR_ACCEPTATION.Text = ""
                            End If
                        End If
                    End If
                End If
            End If

            ' Batch mode takes the decimal count from the current header row and the initial
            ' amount from LCR_MONTANT_OPERATION. Single mode uses two decimals and
            ' LCR_MONTANT_INITIAL. DirectCast does no conversion, so REL_LCR_NBDECIMALE must hold
            ' Integer values.
            If blnSourceBoiteEnvoi = True Then

                lblLCR_MONTANT_ACC.Text = TurboDLL.General.FormaterMontant(viewDataView(intCompteurLigne).Item("LCR_MONTANT_ACC"), DirectCast(dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_NBDECIMALE"), Integer))
                lblLCR_MONTANT_REFUS.Text = TurboDLL.General.FormaterMontant(viewDataView(intCompteurLigne).Item("LCR_MONTANT_REFUS"), DirectCast(dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_NBDECIMALE"), Integer))
                lblLCR_MONTANT_INITIAL.Text = TurboDLL.General.FormaterMontant(viewDataView(intCompteurLigne).Item("LCR_MONTANT_OPERATION"), DirectCast(dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_NBDECIMALE"), Integer))

            Else

                lblLCR_MONTANT_ACC.Text = TurboDLL.General.FormaterMontant(viewDataView(intCompteurLigne).Item("LCR_MONTANT_ACC"), 2)
                lblLCR_MONTANT_REFUS.Text = TurboDLL.General.FormaterMontant(viewDataView(intCompteurLigne).Item("LCR_MONTANT_REFUS"), 2)
                lblLCR_MONTANT_INITIAL.Text = TurboDLL.General.FormaterMontant(viewDataView(intCompteurLigne).Item("LCR_MONTANT_INITIAL"), 2)

            End If

            ' A reason code of zero leaves the column blank; any other code is shown as text.
            If TurboDLL.General.TransformeCInt(viewDataView(intCompteurLigne).Item("LCR_MOTIF_REFUS"), 0) = 0 Then
                lblLCR_MOTIF_REFUS.Text = ""
            Else
                lblLCR_MOTIF_REFUS.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne).Item("LCR_MOTIF_REFUS"), False, True)
            End If


        End If

        ' Runs only on prints that show a row, so a separator does not consume the next batch's
        ' first row.
        If Not blnSeparateur Then intCompteurLigne = intCompteurLigne + 1


    End Sub


    ''' <summary>
    ''' Fills the batch header labels. In batch mode it reads the header row at
    ''' intNumeroLigneEntete. Otherwise it uses the constructor's strings and the first view row,
    ''' which must exist.
    ''' </summary>
    Private Sub GroupHeaderTire_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderTire.BeforePrint

        If blnSourceBoiteEnvoi = True Then

            ' With the history flag set, a batch with no refused amount hides its Detail rows. And
            ' evaluates both operands, so the header row is read even when the flag is off.
            If strblnHistorique = "True" And TurboDLL.General.TransformeCDbl(dtEnTete.Rows(intNumeroLigneEntete)("LCR_MONTANT_REFUS"), 0) = 0 Then
                Me.Detail.Visible = False
            Else
                Me.Detail.Visible = True
            End If

            lblSociete.Text = dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_SOC")

            ' An empty account is shown as a dash.
            If dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_COMPTE").ToString() = "" Then
                lblCompte.Text = "-"
            Else
                lblCompte.Text = dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_COMPTE")
            End If

            lblRib.Text = dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_RIB")
            lblREL_LCR_NUM_RELEVE.Text = dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_NUM_RELEVE")

            If TurboDLL.General.TransformeCStr(dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_DATE_EXTRAIT"), False, True) = "" Then
                lblREL_LCR_DATE_EXTRAIT.Text = ""
            Else
                lblREL_LCR_DATE_EXTRAIT.Text = Format(dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_DATE_EXTRAIT"), "dd/MM/yyyy")
            End If

            lblREL_LCR_DEVISE.Text = dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_DEVISE")

            lblNbEffets.Text = dtEnTete.Rows(intNumeroLigneEntete)("NB_EFFETS")

            lblREL_LCR_MONTANT_ACC.Text = TurboDLL.General.FormaterMontant(dtEnTete.Rows(intNumeroLigneEntete)("LCR_MONTANT_ACC"), DirectCast(dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_NBDECIMALE"), Integer))
            lblREL_LCR_MONTANT_REFUS.Text = TurboDLL.General.FormaterMontant(dtEnTete.Rows(intNumeroLigneEntete)("LCR_MONTANT_REFUS"), DirectCast(dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_NBDECIMALE"), Integer))
            lblREL_LCR_MONTANT_INITIAL.Text = TurboDLL.General.FormaterMontant(dtEnTete.Rows(intNumeroLigneEntete)("LCR_MONTANT_INITIAL"), DirectCast(dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_NBDECIMALE"), Integer))

            ' Each amount caption is translated text followed by the batch's currency code and a
            ' colon.
            lblMontantAccepte.Text = TurboDLL.General.Traduire("Montant accepté") & " " & TurboDLL.General.TransformeCStr(dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_DEVISE"), False, True) & " :"
            lblMontantRefuse.Text = TurboDLL.General.Traduire("Montant refusé") & " " & TurboDLL.General.TransformeCStr(dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_DEVISE"), False, True) & " :"
            lblMontantInitial.Text = TurboDLL.General.Traduire("Montant initial") & " " & TurboDLL.General.TransformeCStr(dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_DEVISE"), False, True) & " :"

        Else
            lblSociete.Text = strSociete
            lblCompte.Text = strCompte
            lblRib.Text = strRIB
            ' The statement number, date and currency come from viewDataView(0), the first row in
            ' sort order.
            lblREL_LCR_NUM_RELEVE.Text = viewDataView(0)("REL_LCR_NUM_RELEVE")

            If TurboDLL.General.TransformeCStr(viewDataView(0)("REL_LCR_DATE_EXTRAIT"), False, True) = "" Then
                lblREL_LCR_DATE_EXTRAIT.Text = ""
            Else
                lblREL_LCR_DATE_EXTRAIT.Text = Format(viewDataView(0)("REL_LCR_DATE_EXTRAIT"), "dd/MM/yyyy")
            End If

            lblREL_LCR_DEVISE.Text = viewDataView(0)("REL_LCR_DEVISE")

            lblNbEffets.Text = strNbEffets

            ' Single mode reads the REL_LCR_MONTANT_* total columns with two decimals. Batch mode
            ' reads LCR_MONTANT_* from the header row with that row's decimal count.
            lblREL_LCR_MONTANT_ACC.Text = TurboDLL.General.FormaterMontant(viewDataView(0)("REL_LCR_MONTANT_ACC"), 2)
            lblREL_LCR_MONTANT_REFUS.Text = TurboDLL.General.FormaterMontant(viewDataView(0)("REL_LCR_MONTANT_REFUS"), 2)
            lblREL_LCR_MONTANT_INITIAL.Text = TurboDLL.General.FormaterMontant(viewDataView(0)("REL_LCR_MONTANT_INITIAL"), 2)

            lblMontantAccepte.Text = TurboDLL.General.Traduire("Montant accepté") & " " & TurboDLL.General.TransformeCStr(viewDataView(0)("REL_LCR_DEVISE"), False, True) & " :"
            lblMontantRefuse.Text = TurboDLL.General.Traduire("Montant refusé") & " " & TurboDLL.General.TransformeCStr(viewDataView(0)("REL_LCR_DEVISE"), False, True) & " :"
            lblMontantInitial.Text = TurboDLL.General.Traduire("Montant initial") & " " & TurboDLL.General.TransformeCStr(viewDataView(0)("REL_LCR_DEVISE"), False, True) & " :"

        End If

    End Sub

    ''' <summary>
    ''' Shown only when the history flag is "True" and the view has at most one row.
    ''' Detail_BeforePrint may set it visible again, so this check is repeated on each print.
    ''' </summary>
    Private Sub GroupHeaderRefuses_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderRefuses.BeforePrint
        If strblnHistorique = "False" Or viewDataView.Count > 1 Then
            Me.GroupHeaderRefuses.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Counterpart of GroupHeaderRefuses: shown only when the flag is not "True" and the view has
    ''' at most one row. Example: flag "False" with one row shows this header and hides the refused
    ''' one.
    ''' </summary>
    Private Sub GroupHeaderDetail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderDetail.BeforePrint
        If strblnHistorique = "True" Or viewDataView.Count > 1 Then
            Me.GroupHeaderDetail.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' When visible, moves to the next batch and refreshes the header labels, so the page that
    ''' follows shows the new batch's figures.
    ''' </summary>
    Private Sub DetailSautDePage_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailSautDePage.BeforePrint

        If blnSourceBoiteEnvoi = True Then

            intNumeroLigneEntete = intNumeroLigneEntete + 1

            ' Past the last header the index is stepped back, so it stays on the last row and
            ' later reads of dtEnTete remain in range.
            If dtEnTete.Rows.Count <= intNumeroLigneEntete Then
                intNumeroLigneEntete = intNumeroLigneEntete - 1
                Exit Sub
            End If

            ' Same rule as in GroupHeaderTire_BeforePrint, applied to the batch that has just
            ' become current.
            If strblnHistorique = "True" And TurboDLL.General.TransformeCDbl(dtEnTete.Rows(intNumeroLigneEntete)("LCR_MONTANT_REFUS"), 0) = 0 Then
                Me.Detail.Visible = False
            Else
                Me.Detail.Visible = True
            End If

            lblSociete.Text = dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_SOC")

            If dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_COMPTE").ToString() = "" Then
                lblCompte.Text = "-"
            Else
                lblCompte.Text = dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_COMPTE")
            End If

            lblRib.Text = dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_RIB")
            lblREL_LCR_NUM_RELEVE.Text = dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_NUM_RELEVE")

            If TurboDLL.General.TransformeCStr(dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_DATE_EXTRAIT"), False, True) = "" Then
                lblREL_LCR_DATE_EXTRAIT.Text = ""
            Else
                lblREL_LCR_DATE_EXTRAIT.Text = Format(dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_DATE_EXTRAIT"), "dd/MM/yyyy")
            End If

            lblREL_LCR_DEVISE.Text = dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_DEVISE")

            lblNbEffets.Text = dtEnTete.Rows(intNumeroLigneEntete)("NB_EFFETS")

            lblREL_LCR_MONTANT_ACC.Text = TurboDLL.General.FormaterMontant(dtEnTete.Rows(intNumeroLigneEntete)("LCR_MONTANT_ACC"), DirectCast(dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_NBDECIMALE"), Integer))
            lblREL_LCR_MONTANT_REFUS.Text = TurboDLL.General.FormaterMontant(dtEnTete.Rows(intNumeroLigneEntete)("LCR_MONTANT_REFUS"), DirectCast(dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_NBDECIMALE"), Integer))
            lblREL_LCR_MONTANT_INITIAL.Text = TurboDLL.General.FormaterMontant(dtEnTete.Rows(intNumeroLigneEntete)("LCR_MONTANT_INITIAL"), DirectCast(dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_NBDECIMALE"), Integer))

            lblMontantAccepte.Text = TurboDLL.General.Traduire("Montant accepté") & " " & TurboDLL.General.TransformeCStr(dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_DEVISE"), False, True) & " :"
            lblMontantRefuse.Text = TurboDLL.General.Traduire("Montant refusé") & " " & TurboDLL.General.TransformeCStr(dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_DEVISE"), False, True) & " :"
            lblMontantInitial.Text = TurboDLL.General.Traduire("Montant initial") & " " & TurboDLL.General.TransformeCStr(dtEnTete.Rows(intNumeroLigneEntete)("REL_LCR_DEVISE"), False, True) & " :"

        Else
            ' Single mode has only one statement, so this sets the same values that
            ' GroupHeaderTire_BeforePrint already set.
            lblSociete.Text = strSociete
            lblCompte.Text = strCompte
            lblRib.Text = strRIB
            lblREL_LCR_NUM_RELEVE.Text = viewDataView(0)("REL_LCR_NUM_RELEVE")

            If TurboDLL.General.TransformeCStr(viewDataView(0)("REL_LCR_DATE_EXTRAIT"), False, True) = "" Then
                lblREL_LCR_DATE_EXTRAIT.Text = ""
            Else
                lblREL_LCR_DATE_EXTRAIT.Text = Format(viewDataView(0)("REL_LCR_DATE_EXTRAIT"), "dd/MM/yyyy")
            End If

            lblREL_LCR_DEVISE.Text = viewDataView(0)("REL_LCR_DEVISE")

            lblNbEffets.Text = strNbEffets

            lblREL_LCR_MONTANT_ACC.Text = TurboDLL.General.FormaterMontant(viewDataView(0)("REL_LCR_MONTANT_ACC"), 2)
            lblREL_LCR_MONTANT_REFUS.Text = TurboDLL.General.FormaterMontant(viewDataView(0)("REL_LCR_MONTANT_REFUS"), 2)
            lblREL_LCR_MONTANT_INITIAL.Text = TurboDLL.General.FormaterMontant(viewDataView(0)("REL_LCR_MONTANT_INITIAL"), 2)

            lblMontantAccepte.Text = TurboDLL.General.Traduire("Montant accepté") & " " & TurboDLL.General.TransformeCStr(viewDataView(0)("REL_LCR_DEVISE"), False, True) & " :"
            lblMontantRefuse.Text = TurboDLL.General.Traduire("Montant refusé") & " " & TurboDLL.General.TransformeCStr(viewDataView(0)("REL_LCR_DEVISE"), False, True) & " :"
            lblMontantInitial.Text = TurboDLL.General.Traduire("Montant initial") & " " & TurboDLL.General.TransformeCStr(viewDataView(0)("REL_LCR_DEVISE"), False, True) & " :"

        End If

    End Sub


End Class

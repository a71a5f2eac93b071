''' <summary>
''' Prints a bank remittance slip for transfers: the rows of a DataTable, grouped by execution date,
''' with each date getting its own slip, count and total. The rows are not bound to the report.
''' Instead, Me_BeforePrint sets how often the detail band repeats, and the band handlers walk a
''' sorted DataView through two shared indexes, intCompteurLigne and intIndexLigneDataView.
''' Detail1_BeforePrint shows XrPageBreak1 when the next row's date differs from the printed
''' remittance date. Detail_BeforePrint then holds the index for that break. The label handlers read
''' the row at intIndexLigneDataView, so they depend on this ordering of events.
''' </summary>
Public Class XR_VIR_RemiseVirements

    ''' <summary>
    ''' Stays Nothing when the constructor exits early during language administration, so every
    ''' handler that reads it needs the full constructor path.
    ''' </summary>
    Private viewDataView As DataView = Nothing
    ''' <summary>
    ''' Index of the row whose date, reference and type labels show. The per-date totals are also
    ''' computed around this row.
    ''' </summary>
    Private intIndexLigneDataView As Integer = 0
    Private strNom_Soc As String = ""
    Private strAgence As String = ""
    Private strRib As String = ""
    Private strFax As String = ""
    Private strNo_emetteur As String = ""
    Private strContact As String = ""
    Private strTelContact As String = ""
    Private strFaxContact As String = ""
    ''' <summary>
    ''' Starts at -1 so that the first Detail_BeforePrint call moves it to row 0.
    ''' </summary>
    Private intCompteurLigne As Integer = -1

    ''' <summary>
    ''' Stores the company, bank and contact header values given by the caller. It also sorts the
    ''' view with the columns and directions that General.strFunctionOrdre turns into a sort
    ''' expression.
    ''' </summary>
    Public Sub New(ByVal dTablePP As DataTable, ByVal strNom_SocPP As String, ByVal strAgencePP As String, ByVal strRibPP As String, ByVal strFaxPP As String, ByVal strNo_emetteurPP As String, ByVal strContactPP As String, ByVal strTelContactPP As String, ByVal strFaxContactPP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)

        Dim objGestionIniPP As TurboDLL.GestionDesFichiersIni.GestionFichierIni

        Try
            InitializeComponent()
            ' In language administration mode only the designer controls are needed for
            ' translation, so the data setup is skipped.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
                Exit Sub
            End If
            Me.viewDataView = New DataView(dTablePP)

            objGestionIniPP = New TurboDLL.GestionDesFichiersIni.GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))
            ' The default "-1" is not "TRUE", so the beneficiary code column stays hidden when the
            ' key is absent.
            If objGestionIniPP.LireINI("GENERAL", "AfficherCodeDansBordereau", "-1").ToUpper = "TRUE" Then
                lblCodeBeneficiaire.Visible = True
                lblBENEF_CODE.Visible = True
            Else
                lblCodeBeneficiaire.Visible = False
                lblBENEF_CODE.Visible = False
            End If

            Me.Name = "XR_VIR_RemiseVirements"
            ' A bad sort expression only shows a message box, and the report goes on with the view
            ' in its unsorted order.
            Try
                Me.viewDataView.Sort = General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex1 As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try
            Me.strNom_Soc = strNom_SocPP
            Me.strAgence = strAgencePP
            Me.strRib = strRibPP
            Me.strFax = strFaxPP
            Me.strNo_emetteur = strNo_emetteurPP
            Me.strContact = strContactPP
            Me.strTelContact = strTelContactPP
            Me.strFaxContact = strFaxContactPP

            Me.Text26.Text = TurboDLL.General.gstrNomProduit
            'Traduction(formulaire, langue à utiliser)
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)

        Catch ex2 As Exception
            ' Drops the last character of the inner message and adds the text after the last dot
            ' of Me.ToString. For example, "Erreur." becomes "Erreur dans la création de
            ' XR_VIR_RemiseVirements".
            Throw New Exception(ex2.Message.Remove(ex2.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        ' Stamps the print time, for example "03/07/2024 14:05".
        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        ' Each contact group header shows only when its value was supplied, which avoids a bare
        ' "Contact :" line.
        If strContact = "" Then
            Me.GroupHeaderContact.Visible = False
        Else
            Me.GroupHeaderContact.Visible = True
        End If

        If strTelContact = "" Then
            Me.GroupHeaderTelContact.Visible = False
        Else
            Me.GroupHeaderTelContact.Visible = True
        End If

        If strFaxContact = "" Then
            Me.GroupHeaderFaxContact.Visible = False
        Else
            Me.GroupHeaderFaxContact.Visible = True
        End If

        ' In simplified mode the column headers, footer and cross-band boxes are hidden, leaving
        ' one summary per date.
        Me.GroupHeaderEntetes.Visible = Not (General.gblnEditerBordereauSimplifie)
        Me.GroupFooter.Visible = Not (General.gblnEditerBordereauSimplifie)
        Me.XrCrossBandBox1.Visible = Not (General.gblnEditerBordereauSimplifie)
        Me.XrCrossBandBox2.Visible = Not (General.gblnEditerBordereauSimplifie)

        ' In simplified mode the detail band prints one slip per date run rather than one line per
        ' transfer.
        If General.gblnEditerBordereauSimplifie = True Then
            Dim objObjetsDetailPP As DevExpress.XtraReports.UI.XRControl
            'Effacer le contenu des lignes de détails
            For Each objObjetsDetailPP In Me.Details.Controls
                objObjetsDetailPP.Visible = False
            Next

            'Compter le nombre de lignes du Dataview
            Dim intNbLignesDataView As Integer = 0
            Dim intLigneDataView As Integer
            Dim strDateCourante As String = ""

            ' Counts changes of date between consecutive rows, not distinct dates. For dates
            ' 01/02, 01/02, 05/02, 01/02 the count is 3.
            For intLigneDataView = 0 To Me.viewDataView.Count - 1
                If strDateCourante <> Format(Me.viewDataView.Item(intLigneDataView).Row.Item("VIR_EXECUTION"), "dd/MM/yyyy") Then
                    strDateCourante = Format(Me.viewDataView.Item(intLigneDataView).Row.Item("VIR_EXECUTION"), "dd/MM/yyyy")
                    intNbLignesDataView = intNbLignesDataView + 1
                End If
            Next intLigneDataView
            Me.Detail.RepeatCountOnEmptyDataSource = intNbLignesDataView
        Else
            ' In full mode the detail band repeats once per row of the view.
            Me.Detail.RepeatCountOnEmptyDataSource = Me.viewDataView.Count()
        End If
        ' The report has no data source, so the band would not print at all without this.
        ' RepeatCountOnEmptyDataSource alone sets how many times it runs.
        Me.Detail.PrintOnEmptyDataSource = True
    End Sub

    ''' <summary>
    ''' With an empty agency the label keeps its designer text. The fax is only appended after an
    ''' agency, for example "Agence X (N° Fax : 0102)".
    ''' </summary>
    Private Sub lblDomiciliation_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblDomiciliation.BeforePrint
        If Me.strAgence <> "" Then
            Me.lblDomiciliation.Text = Me.strAgence
            If Not (Me.strFax = "") Then
                Me.lblDomiciliation.Text = Me.lblDomiciliation.Text & " (N° Fax : " & Me.strFax & ")"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prints "-" instead of an empty issuer number.
    ''' </summary>
    Private Sub lblNo_emetteur_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblNo_emetteur.BeforePrint
        If Me.strNo_emetteur <> "" Then
            Me.lblNo_emetteur.Text = Me.strNo_emetteur
        Else
            Me.lblNo_emetteur.Text = "-"
        End If
    End Sub

    ''' <summary>
    ''' A null or empty execution date shows "-". Detail1_BeforePrint compares against this exact
    ''' text.
    ''' </summary>
    Private Sub lblDateRemise_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblDateRemise.BeforePrint
        If Me.viewDataView.Item(intIndexLigneDataView).Row.Item("VIR_EXECUTION").ToString = "" Then
            Me.lblDateRemise.Text = "-"
        Else
            Me.lblDateRemise.Text = Format(Me.viewDataView.Item(intIndexLigneDataView).Row.Item("VIR_EXECUTION"), "dd/MM/yyyy")
        End If
    End Sub

    ''' <summary>
    ''' An empty reference is shown as "-".
    ''' </summary>
    Private Sub lblReferenceRemise_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblReferenceRemise.BeforePrint
        If Me.viewDataView.Item(intIndexLigneDataView).Row.Item("REV_REFERENCE").ToString <> "" Then
            Me.lblReferenceRemise.Text = Me.viewDataView.Item(intIndexLigneDataView).Row.Item("REV_REFERENCE").ToString
        Else
            Me.lblReferenceRemise.Text = "-"
        End If
    End Sub

    Private Sub lblNomSoc_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblNomSoc.BeforePrint
        Me.lblNomSoc.Text = Me.strNom_Soc
    End Sub

    Private Sub lblTitre_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTitre.BeforePrint
        ' A media value of 1 gives the tele-transmitted title, and any other value gives the
        ' magnetic-media title. Both titles go through translation.
        If General.gintMediaUtilise = 1 Then
            Me.lblTitre.Text = TurboDLL.General.Traduire("Bordereau de remise en banque de virements télétransmis")
        Else
            Me.lblTitre.Text = TurboDLL.General.Traduire("Bordereau de remise en banque de virements magnétiques")
        End If
    End Sub

    Private Sub lblContact_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblContact.BeforePrint
        Me.lblContact.Text = TurboDLL.General.Traduire("Contact :") & " " & Me.strContact
    End Sub

    Private Sub lblTelContact_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTelContact.BeforePrint
        Me.lblTelContact.Text = TurboDLL.General.Traduire("Tél. :") & " " & Me.strTelContact
    End Sub

    Private Sub lblFaxContact_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblFaxContact.BeforePrint
        Me.lblFaxContact.Text = TurboDLL.General.Traduire("Fax:") & " " & Me.strFaxContact
    End Sub


    Private Sub lblRib_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblRib.BeforePrint
        Me.lblRib.Text = Me.strRib
    End Sub

    ''' <summary>
    ''' Shows the transfer type of the current row with no placeholder, so an empty value prints
    ''' blank.
    ''' </summary>
    Private Sub lblTypeRemise_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTypeRemise.BeforePrint
        Me.lblTypeRemise.Text = Me.viewDataView.Item(intIndexLigneDataView).Row.Item("TYPE_LIBELLE").ToString()
    End Sub

    ''' <summary>
    ''' Counts the rows in the first contiguous run that shares the current row's date, stopping at
    ''' the first different date after the run. For dates A, A, B, B, B with the current row at
    ''' index 2, rows 2 to 4 are counted and the result is 3.
    ''' </summary>
    Private Sub lblNombreTotal_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblNombreTotal.BeforePrint
        Dim blnFound As Boolean = False
        Dim intNbRemise As Integer = 0
        Dim intCompteur As Integer = 0

        For intCompteur = 0 To Me.viewDataView.Count - 1
            If Format(Me.viewDataView.Item(intCompteur).Row.Item("VIR_EXECUTION"), "dd/MM/yyyy") = Format(Me.viewDataView.Item(intIndexLigneDataView).Row.Item("VIR_EXECUTION"), "dd/MM/yyyy") Then
                blnFound = True
            ElseIf blnFound = True Then
                Exit For
            End If

            If blnFound = True Then
                intNbRemise += 1
            End If
        Next

        Me.lblNombreTotal.Text = intNbRemise.ToString()
    End Sub

    ''' <summary>
    ''' Sums the amounts over the same date run as lblNombreTotal_BeforePrint, using the same
    ''' first-contiguous-run rule.
    ''' </summary>
    Private Sub lblMontantTotal_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblMontantTotal.BeforePrint
        Dim blnFound As Boolean = False
        Dim intMontantTotal As Double = 0
        Dim intCompteur As Integer = 0

        For intCompteur = 0 To Me.viewDataView.Count - 1
            If Format(Me.viewDataView.Item(intCompteur).Row.Item("VIR_EXECUTION"), "dd/MM/yyyy") = Format(Me.viewDataView.Item(intIndexLigneDataView).Row.Item("VIR_EXECUTION"), "dd/MM/yyyy") Then
                blnFound = True
            ElseIf blnFound = True Then
                Exit For
            End If

            If blnFound = True Then
                ' Parses the amount's text with the current culture. A non-numeric or empty amount
                ' throws here.
                intMontantTotal += Double.Parse(Me.viewDataView.Item(intCompteur).Row.Item("VIR_MONTANT").ToString())
            End If
        Next

        ' Two decimals with group separators, for example 1234567.5 becomes "1,234,567.50" under
        ' an English culture.
        Me.lblMontantTotal.Text = Format(intMontantTotal, "###,###,###,###,###,##0.00")
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' When the previous pass showed a page break, Detail1_BeforePrint has already advanced the
        ' counter. Skipping the increment here keeps that row from being passed over.
        If Me.XrPageBreak1.Visible = False Then
            intCompteurLigne = intCompteurLigne + 1
            Me.intIndexLigneDataView = intCompteurLigne
        End If
    End Sub

    ''' <summary>
    ''' Fills one transfer line in full mode, or finds where the next date starts in simplified
    ''' mode. It then decides whether a page break follows.
    ''' </summary>
    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Details.BeforePrint
        Dim intIndexDataView As Integer
        If General.gblnEditerBordereauSimplifie Then
            ' Scans forward for the first row whose date text differs from the printed remittance
            ' date. It jumps the index there and breaks the page, so each date gets its own
            ' simplified slip.
            For intIndexDataView = Me.intIndexLigneDataView To Me.viewDataView.Count - 1
                If Me.lblDateRemise.Text <> If(Me.viewDataView.Item(intIndexDataView).Row.Item("VIR_EXECUTION").ToString = "", "-", Format(Me.viewDataView.Item(intIndexDataView).Row.Item("VIR_EXECUTION"), "dd/MM/yyyy")) Then
                    Me.intIndexLigneDataView = intIndexDataView
                    Me.XrPageBreak1.Visible = True
                    Exit Sub
                End If
            Next
        Else
            ' Detail fields are read at intCompteurLigne, while the date checks below use
            ' intIndexLigneDataView. Detail_BeforePrint keeps the two equal when no break was
            ' pending.
            Me.lblVIR_RS.Text = TurboDLL.General.TransformeCStr(Me.viewDataView.Item(Me.intCompteurLigne).Item("VIR_RS"), False, True)
            Me.lblBENEF_CODE.Text = TurboDLL.General.TransformeCStr(Me.viewDataView.Item(Me.intCompteurLigne).Item("BENEF_CODE"), False, True)
            Me.lblVIR_AGENCE.Text = TurboDLL.General.TransformeCStr(Me.viewDataView.Item(Me.intCompteurLigne).Item("VIR_AGENCE"), False, True)
            Me.lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB.Text = TurboDLL.General.TransformeCStr(Me.viewDataView.Item(Me.intCompteurLigne).Item("VIR_CB"), False, True) & " " & TurboDLL.General.TransformeCStr(Me.viewDataView.Item(Me.intCompteurLigne).Item("VIR_CG"), False, True) & " " & TurboDLL.General.TransformeCStr(Me.viewDataView.Item(Me.intCompteurLigne).Item("VIR_COMPTE"), False, True) & " " & TurboDLL.General.TransformeCStr(Me.viewDataView.Item(Me.intCompteurLigne).Item("VIR_CLERIB"), False, True)
            Me.lblVIR_MONTANT.Text = Format(TurboDLL.General.TransformeCDbl(Me.viewDataView.Item(Me.intCompteurLigne).Item("VIR_MONTANT"), 0.0), "###,###,###,###,###,##0.00") & " EUR "
            Me.lblVIR_LIBELLE.Text = TurboDLL.General.TransformeCStr(Me.viewDataView.Item(Me.intCompteurLigne).Item("VIR_LIBELLE"), False, True)
            Me.lblVIR_REF.Text = TurboDLL.General.TransformeCStr(Me.viewDataView.Item(Me.intCompteurLigne).Item("VIR_REF"), False, True)
            ' On the last row no break is needed. Otherwise a break is shown when the next row's
            ' date differs from the printed date text.
            If Me.intIndexLigneDataView < Me.viewDataView.Count - 1 Then
                If Me.lblDateRemise.Text <> Format(Me.viewDataView.Item(Me.intIndexLigneDataView + 1).Row.Item("VIR_EXECUTION"), "dd/MM/yyyy") Then
                    Me.XrPageBreak1.Visible = True
                    ' Advances to the first row of the new date now, so the labels on the next
                    ' slip read that row. Detail_BeforePrint then skips its own increment because
                    ' the break is visible.
                    Me.intCompteurLigne = Me.intCompteurLigne + 1
                    Me.intIndexLigneDataView = Me.intCompteurLigne
                Else
                    Me.XrPageBreak1.Visible = False
                End If
            Else
                Me.XrPageBreak1.Visible = False
            End If
        End If
    End Sub
End Class

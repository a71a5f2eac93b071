''' <summary>
''' Prints the detail sheet of one direct-debit recipient from the first row of a supplied table,
''' along with the company and group names passed to the constructor. The constructor stores the
''' table (wrapped in a DataView) and the two names, puts the product name in XrLabel1 and runs the
''' report through the translation routine. Me_BeforePrint later reads those fields to fill the
''' labels. When language administration is in progress, the constructor returns right after
''' InitializeComponent, so the fields keep their initial values. Besides copying columns, the print
''' handler chooses texts for the periodicity and the end of the debit, and computes how many debits
''' remain.
''' </summary>
Public Class XR_PREL_GroupeDestinatairesDetail

    ''' <summary>
    ''' Only row 0 of this view is ever read, so the table must hold at least one row by the time
    ''' the report prints.
    ''' </summary>
    Dim viewDataView As DataView = Nothing
    Dim strNomSoc As String = ""
    Dim strGroupe As String = ""

    Public Sub New(ByVal dTablePP As DataTable, ByVal strNomSocPP As String, ByVal strGroupePP As String)

        MyBase.New()

        Try
            InitializeComponent()

            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
                ' Returning here leaves viewDataView as Nothing and both names empty.
                Exit Sub
            End If

            viewDataView = New DataView(dTablePP)
            strNomSoc = strNomSocPP
            strGroupe = strGroupePP

            Me.Name = "XR_PREL_GroupeDestinatairesDetail"
            XrLabel1.Text = TurboDLL.General.gstrNomProduit
            TurboDLL.General.GeneralRechercherControlATraduireEtat(CType(Me, DevExpress.XtraReports.UI.XRControl))
        Catch ex As Exception
            ' Rebuilds the error text by dropping the last character of the original message, then
            ' adding the French suffix and the part of Me.ToString after its last dot.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        Dim iTemp, iNbAvp, iNbPeriode, i_Periodicite As Integer
        Dim sAvp As String

        ' The timestamp is taken when the report prints, not when it is constructed.
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        ' Titre
        lblTitre.Text = TurboDLL.General.Traduire("Détail du destinataire :") & " " & TurboDLL.General.TransformeCStr(viewDataView.Item(0).Item("DEST_RS"), False, True)
        lblSoc.Text = TurboDLL.General.Traduire("Société :") & " " & strNomSoc
        lblGroupe.Text = TurboDLL.General.Traduire("Groupe :") & " " & strGroupe
        'Traiter si le destinateur a cette option
        If TurboDLL.General.TransformeCStr(viewDataView.Item(0).Item("DEST_PERIODICITE"), False, True) = "" Or TurboDLL.General.TransformeCInt(viewDataView.Item(0).Item("DEST_PERIODICITE"), 0D) = 0 Then
            ' A recipient with an empty or zero periodicity gets the Detail1 band hidden, yet the
            ' labels below are still filled.
            Detail1.Visible = False
        End If
        'Informations de base
        lblDEST_CODE.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(0).Item("DEST_CODE"), False, True)
        lblDEST_RS.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(0).Item("DEST_RS"), False, True)
        'Traiter si le destinateur a deux ligne d'adresse renseignée
        If TurboDLL.General.TransformeCStr(viewDataView.Item(0).Item("DEST_AD2"), False, True) <> "" Then
            ' The second address line is inserted only when DEST_AD2 is non-empty, so no blank
            ' line appears between the first line and the postcode and town.
            lblDEST_AD1_DEST_AD2_DEST_CP_DEST_VILLE.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(0).Item("DEST_AD1"), False, True) & vbNewLine & TurboDLL.General.TransformeCStr(viewDataView.Item(0).Item("DEST_AD2"), False, True) & vbNewLine & TurboDLL.General.TransformeCStr(viewDataView.Item(0).Item("DEST_CP"), False, True) & " " & TurboDLL.General.TransformeCStr(viewDataView.Item(0).Item("DEST_VILLE"), False, True)
        Else
            lblDEST_AD1_DEST_AD2_DEST_CP_DEST_VILLE.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(0).Item("DEST_AD1"), False, True) & vbNewLine & TurboDLL.General.TransformeCStr(viewDataView.Item(0).Item("DEST_CP"), False, True) & " " & TurboDLL.General.TransformeCStr(viewDataView.Item(0).Item("DEST_VILLE"), False, True)
        End If
        lblDEST_TEL.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(0).Item("DEST_TEL"), False, True)
        ' Informations du prélèvement
        lblDOD_AGENCE.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(0).Item("DOD_AGENCE"), False, True)
        lblDOD_RIB.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(0).Item("DOD_RIB"), False, True)
        ' The amount falls back to 0.0 when the column can't be converted. For example, 1234.5
        ' gives 1,234.50 followed by "EUR ", with separators from the current culture.
        lblDEST_MONTANT.Text = Format(TurboDLL.General.TransformeCDbl(viewDataView.Item(0).Item("DEST_MONTANT"), 0.0), "###,###,###,###,###,##0.00") & "EUR "
        lblDEST_LIBELLE.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(0).Item("DEST_LIBELLE"), False, True)
        lblDEST_REF.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(0).Item("DEST_REF"), False, True)
        ' Caracteristique de prélèvement
        If TurboDLL.General.TransformeCInt(viewDataView.Item(0).Item("DEST_PERIODICITE"), 0D) = 1 Then
            ' Periodicity is a number of months: 1, 2 and 3 get translated words, and any other
            ' value, zero included, falls to the Else branch.
            lblDEST_PERIODICITE.Text = TurboDLL.General.Traduire("mensuelle")
        ElseIf TurboDLL.General.TransformeCInt(viewDataView.Item(0).Item("DEST_PERIODICITE"), 0D) = 2 Then
            lblDEST_PERIODICITE.Text = TurboDLL.General.Traduire("bimensuelle")
        ElseIf TurboDLL.General.TransformeCInt(viewDataView.Item(0).Item("DEST_PERIODICITE"), 0D) = 3 Then
            lblDEST_PERIODICITE.Text = TurboDLL.General.Traduire("trimsetrielle")
        Else
            ' For example, 6 prints as "6" followed by the translated word for months.
            lblDEST_PERIODICITE.Text = CStr(TurboDLL.General.TransformeCInt(viewDataView.Item(0).Item("DEST_PERIODICITE"), 0D)) & " " & TurboDLL.General.Traduire("mois")
        End If
        'Date du premier prélèvement
        If TurboDLL.General.TransformeCStr(viewDataView.Item(0).Item("DEST_PREMIER_AVP"), False, True) = "" Then
            lblDEST_PREMIER_AVP.Text = ""
        Else
            lblDEST_PREMIER_AVP.Text = Format(CDate(viewDataView.Item(0).Item("DEST_PREMIER_AVP")), "dd/MM/yyyy")
        End If
        'Nombre de prélèvement effectués
        If TurboDLL.General.TransformeCInt(viewDataView.Item(0).Item("DEST_NB_AVP"), 0D) <> 0 Then
            ' A fixed count wins over an end date. The end date is looked at only when DEST_NB_AVP
            ' is zero, and with neither one the debit is shown as permanent.
            lblDEST_NB_AVP_DEST_FIN_AVP.Text = CStr(TurboDLL.General.TransformeCInt(viewDataView.Item(0).Item("DEST_NB_AVP"), 0D)) & " " & TurboDLL.General.Traduire("prélèvements en tout")
        ElseIf TurboDLL.General.TransformeCStr(viewDataView.Item(0).Item("DEST_FIN_AVP"), False, True) = "" Then
            lblDEST_NB_AVP_DEST_FIN_AVP.Text = TurboDLL.General.Traduire("Prélèvement permanent")
        Else
            ' False asks for the full month name rather than an abbreviation.
            lblDEST_NB_AVP_DEST_FIN_AVP.Text = TurboDLL.General.Traduire("Dernier prélèvement en") & " " & MonthName(CDate(viewDataView.Item(0).Item("DEST_FIN_AVP")).Month, False) & " " & CDate(viewDataView.Item(0).Item("DEST_FIN_AVP")).Year
        End If

        'Initialiser nombre de prélèvement restant à effectuer
        iTemp = 0 : iNbPeriode = 0 : i_Periodicite = TurboDLL.General.TransformeCInt(viewDataView.Item(0).Item("DEST_PERIODICITE"), 0D) : iNbAvp = TurboDLL.General.TransformeCInt(viewDataView.Item(0).Item("DEST_NB_AVP"), 0D) : sAvp = "-"
        ' traiter si on a pas de prélèvement déjà effectué
        If (iNbAvp = 0 And TurboDLL.General.TransformeCStr(viewDataView.Item(0).Item("DEST_FIN_AVP"), False, True) = "") Or i_Periodicite = 0 Then
            ' ne pas afficher pour les prélèvements permanats
        Else
            ' calculer le nombre de prélèvement déjà effectués
            If TurboDLL.General.TransformeCStr(viewDataView.Item(0).Item("DEST_TOP_DATE"), False, True) <> "" Then
                ' Debits already made are the whole periods between the first debit and
                ' DEST_TOP_DATE, plus one for the first debit itself. With a first debit in
                ' January, a top date in July and periodicity 3, DateDiff gives 6, and 6 / 3 = 2,
                ' so iTemp = 3. Without a top date, iTemp stays 0.
                iTemp = Fix(DateDiff("m", TurboDLL.General.TransformeCStr(viewDataView.Item(0).Item("DEST_PREMIER_AVP"), False, True), TurboDLL.General.TransformeCStr(viewDataView.Item(0).Item("DEST_TOP_DATE"), False, True)) / i_Periodicite) + 1
            End If
            ' calculer le nombre de prélèvement restant à faire
            If iNbAvp = 0 Then
                ' With no fixed count, the total comes from the end date. The quotient is
                ' truncated as above, so 11 / 2 + 1 gives 5 + 1 = 6.
                iNbAvp = Fix(DateDiff("m", TurboDLL.General.TransformeCStr(viewDataView.Item(0).Item("DEST_PREMIER_AVP"), False, True), TurboDLL.General.TransformeCStr(viewDataView.Item(0).Item("DEST_FIN_AVP"), False, True)) / i_Periodicite) + 1
            End If
            ' With DEST_NB_AVP = 10 and iTemp = 3 from the example above, 7 remain.
            iNbPeriode = iNbAvp - iTemp
            If iNbPeriode > 0 Then
                sAvp = CStr(iNbPeriode)
            Else
                ' When more debits were made than planned, the result shows as 0 rather than a
                ' negative count.
                sAvp = "0"
            End If
        End If
        ' "-" remains when the periodicity is zero, or when there is neither a count nor an end
        ' date.
        lblNbRestant.Text = sAvp

        ' The top date is shown as converted text, not reformatted like the first debit date.
        lblDEST_TOP_DATE.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(0).Item("DEST_TOP_DATE"), False, True)

    End Sub

End Class

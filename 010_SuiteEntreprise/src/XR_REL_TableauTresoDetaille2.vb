' Prints a cash-flow report row by row from a DataTable whose TYPE_LIGNE column decides how each
' row looks. The constructor stores the report parameters as strings and wraps the table in a
' DataView. The report's BeforePrint sets the title and header labels, counts some row types,
' resets the shared row index and makes the Detail band repeat once per view row. Each Detail
' print reads the row at that index, picks the visible sub-band, fonts, header and footer, fills
' the amount labels, then advances the index. The seven column-header handlers build their dates
' from the start date and the period type.
Imports TurboDLL.General

Public Class XR_REL_TableauTresoDetaille2

#Region "Déclaration de variables"

    Dim strNomSociete As String = "" ' initialisation de la variable paramètre
    Dim strBanque As String = ""
    Dim strComptes As String = ""
    Dim strDevise As String = ""
    Dim strTypePeriode As String = ""
    ''' <summary>
    ''' Holds the start date already rewritten by the constructor as dd/MM/yyyy in the invariant
    ''' culture. Every column handler parses it back with ParseExact using that same pattern.
    ''' </summary>
    Dim strDateDebut As String = ""
    ''' <summary>
    ''' Kept exactly as the caller passed it and used only in the title. Unlike the start date, it
    ''' is not normalized.
    ''' </summary>
    Dim strDateFin As String = ""
    Dim strRealise As String = ""
    Dim strPrevisionnel As String = ""
    Dim strNbEcrDebit As String = ""
    Dim strNbEcrCredit As String = ""
    ''' <summary>
    ''' Starts as Nothing rather than "". The VB string = operator treats Nothing as equal to "", so
    ''' the group test in BeforePrint still takes the account-list branch if the value is never set.
    ''' </summary>
    Dim strGroupeDeCompte As String = Nothing
    ''' <summary>
    ''' Stays Nothing if the constructor exits early during language administration.
    ''' </summary>
    Dim viewDataView As DataView = Nothing
    ''' <summary>
    ''' Incremented in BeforePrint and never reset there. Each print of the same report instance
    ''' adds to the values left by the previous print.
    ''' </summary>
    Dim intCompteurID_LIGNE_Debit As Integer = 0
    Dim intCompteurID_LIGNE_Credit As Integer = 0
    ''' <summary>
    ''' Index in viewDataView of the row the next Detail print fills. It is reset when the report
    ''' prints and incremented after each Detail.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0
    ''' <summary>
    ''' Two shared Font instances are reassigned to labels row after row. A label keeps whichever
    ''' font it was last given until Detail_BeforePrint sets it again.
    ''' </summary>
    Dim fntGras As New Font("Arial", 8.25, FontStyle.Bold)
    Dim fntNormal As New Font("Arial", 8.25, FontStyle.Regular)

#End Region

    ''' <summary>
    ''' Procedure de création de l'état
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal dTablePP As DataTable, ByVal strNomSocietePP As String, ByVal strBanquePP As String, ByVal strComptesPP As String, ByVal strDevisePP As String, ByVal strTypePeriodePP As String, ByVal strDateDebutPP As String, ByVal strDateFinPP As String, ByVal strRealisePP As String, ByVal strPrevisionnelPP As String, ByVal strNbEcrDebitPP As String, ByVal strNbEcrCreditPP As String, ByVal strGroupeDeComptePP As String)
        MyBase.New()

        Try
            InitializeComponent()
            ' In language-administration mode only the designer components are built. No data,
            ' parameters or translation pass are applied, so viewDataView stays Nothing.
            If gblnAdministrationDesLanguesEnCours = True Then Exit Sub
            viewDataView = New DataView(dTablePP)

            strNomSociete = strNomSocietePP
            strBanque = strBanquePP
            strComptes = strComptesPP
            strDevise = strDevisePP
            strTypePeriode = strTypePeriodePP
            ' CDate parses the incoming text with the current culture. The result is then written
            ' in a fixed invariant dd/MM/yyyy form, so the ParseExact calls in the column handlers
            ' do not depend on the user's culture.
            strDateDebut = CDate(strDateDebutPP).ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
            strDateFin = strDateFinPP
            strRealise = strRealisePP
            strPrevisionnel = strPrevisionnelPP
            strNbEcrDebit = strNbEcrDebitPP
            strNbEcrCredit = strNbEcrCreditPP
            strGroupeDeCompte = strGroupeDeComptePP
            Me.Name = "XR_REL_TableauTresoDetaille2"

            Text7.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)

        Catch objException As Exception
            ' Rebuilds only the message text. It drops the last character of the original message
            ' and appends the short class name, taken as the text after the last dot of ToString.
            ' For example, "Valeur incorrecte." becomes "Valeur incorrecte dans la création de
            ' XR_REL_TableauTresoDetaille2".
            Throw New Exception(objException.Message.Remove(objException.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

#Region "Evènements"

    ''' <summary>
    ''' Evènement d'impression de l'état
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.printing.PrintEventArgs) Handles Me.BeforePrint
        ' On affiche la date du jour
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        ' The period type is matched against its French, English and German spellings. An
        ' unmatched value leaves lblTitre with its designer text, and the title text itself is a
        ' fixed French literal.
        Select Case strTypePeriode
            Case "Jour", "Day", "Tag"
                lblTitre.Text = "Tableau de trésorerie par jour pour la période du " & strDateDebut & " au " & strDateFin
            Case "Semaine", "Week", "Woche"
                lblTitre.Text = "Tableau de trésorerie par semaine pour la période du " & strDateDebut & " au " & strDateFin
            Case "2 semaines", "2 Weeks", "2 Wochen"
                lblTitre.Text = "Tableau de trésorerie par quinzaine pour la période du " & strDateDebut & " au " & strDateFin
            Case "Mois", "Month", "Monat"
                lblTitre.Text = "Tableau de trésorerie par mois pour la période du " & strDateDebut & " au " & strDateFin
            Case "Trimestre", "Quarter", "Vierteljahr"
                lblTitre.Text = "Tableau de trésorerie par trimestre pour la période du " & strDateDebut & " au " & strDateFin
        End Select

        lblNomSociete.Text = strNomSociete ' affectation du paramètre "Nom Société" à l'état
        lblBanque.Text = strBanque ' affectation du paramètre "Banque" à l'étaT
        lblComptes.Text = strComptes ' affectation du paramètre "Compte" à l'état
        lblDevise.Text = strDevise ' affectation du paramètre "Devise" à l'état
        ' An empty value or the "-- AUCUN --" entry means no group was chosen, so the header shows
        ' the account list. Otherwise the group name replaces the account list in lblComptes.
        If strGroupeDeCompte = "" Or strGroupeDeCompte = "-- AUCUN --" Then
            lblComptes_text.Text = Traduire("Comptes bancaires :")
        Else
            lblComptes_text.Text = Traduire("Groupe de compte :")
            lblComptes.Text = strGroupeDeCompte
        End If

        ' CBool converts the flag strings, for example "True", "False" or numeric text. When
        ' neither flag is true, lblEcritures keeps its designer text.
        If CBool(strRealise) AndAlso CBool(strPrevisionnel) Then
            lblEcritures.Text = Traduire("Réalisées et prévisionnelles")
        ElseIf CBool(strRealise) Then
            lblEcritures.Text = Traduire("Réalisées")
        ElseIf CBool(strPrevisionnel) Then
            lblEcritures.Text = Traduire("Prévisionnelles")
        End If

        ' The first view row's ID_LIGNE is the reference. Both counting loops below only count
        ' rows whose ID_LIGNE differs from it.
        Dim strID_LIGNE_COURANT_DEBIT As String = viewDataView.Item(0)("ID_LIGNE")
        Dim strID_LIGNE_COURANT_CREDIT As String = viewDataView.Item(0)("ID_LIGNE")

        For Each objDataRow As DataRow In viewDataView.Table.Rows
            ' Debit counting: with only realised entries, TYPE_LIGNE 1 rows are counted. With only
            ' forecast entries, type 2 rows are counted. With both flags set, type 1 rows are
            ' counted, the same as realised only.
            If CBool(strRealise) And Not CBool(strPrevisionnel) Then

                If objDataRow("TYPE_LIGNE").ToString = "1" Then
                    If objDataRow("ID_LIGNE").ToString <> strID_LIGNE_COURANT_DEBIT Then
                        intCompteurID_LIGNE_Debit += 1
                    End If
                End If
            ElseIf Not CBool(strRealise) And CBool(strPrevisionnel) Then

                If objDataRow("TYPE_LIGNE").ToString = "2" Then
                    If objDataRow("ID_LIGNE").ToString <> strID_LIGNE_COURANT_DEBIT Then
                        intCompteurID_LIGNE_Debit += 1
                    End If
                End If
            ElseIf CBool(strRealise) And CBool(strPrevisionnel) Then

                If objDataRow("TYPE_LIGNE").ToString = "1" Then
                    If objDataRow("ID_LIGNE").ToString <> strID_LIGNE_COURANT_DEBIT Then
                        intCompteurID_LIGNE_Debit += 1
                    End If
                End If
            End If

            ' Credit counting mirrors the debit block: type 3 for realised only, type 4 for
            ' forecast only, and type 3 again when both flags are set.
            If CBool(strRealise) And Not CBool(strPrevisionnel) Then
                If objDataRow("TYPE_LIGNE").ToString = "3" Then
                    If objDataRow("ID_LIGNE").ToString <> strID_LIGNE_COURANT_CREDIT Then
                        intCompteurID_LIGNE_Credit += 1
                    End If
                End If
            ElseIf Not CBool(strRealise) And CBool(strPrevisionnel) Then
                If objDataRow("TYPE_LIGNE").ToString = "4" Then
                    If objDataRow("ID_LIGNE").ToString <> strID_LIGNE_COURANT_CREDIT Then
                        intCompteurID_LIGNE_Credit += 1
                    End If
                End If
            ElseIf CBool(strRealise) And CBool(strPrevisionnel) Then
                If objDataRow("TYPE_LIGNE").ToString = "3" Then
                    If objDataRow("ID_LIGNE").ToString <> strID_LIGNE_COURANT_CREDIT Then
                        intCompteurID_LIGNE_Credit += 1
                    End If
                End If
            End If
        Next

        ' Rewinds the row index so that every print, including a reprint, starts
        ' Detail_BeforePrint at view row 0.
        intCompteurLigne = 0
        ' The Detail band is not driven by a bound data source here. It is repeated once per view
        ' row, and each repetition reads its own row through intCompteurLigne.
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Count
        Detail.PrintOnEmptyDataSource = True
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.printing.PrintEventArgs) Handles Detail.BeforePrint
        ' TYPE_LIGNE 2, 4, 6 and 8 print in the Detail1 sub-band (the _1 labels). Every other
        ' type, including 0, prints in Detail2 (the _2 labels). Exactly one of the two sub-bands
        ' is visible per row.
        If TransformeCInt(viewDataView(intCompteurLigne)("TYPE_LIGNE"), 0D) = 2 Or _
        TransformeCInt(viewDataView(intCompteurLigne)("TYPE_LIGNE"), 0D) = 4 Or _
        TransformeCInt(viewDataView(intCompteurLigne)("TYPE_LIGNE"), 0D) = 6 Or _
        TransformeCInt(viewDataView(intCompteurLigne)("TYPE_LIGNE"), 0D) = 8 Then
            Detail1.Visible = True
        Else
            Detail1.Visible = False
        End If
        If TransformeCInt(viewDataView(intCompteurLigne)("TYPE_LIGNE"), 0D) = 2 Or _
        TransformeCInt(viewDataView(intCompteurLigne)("TYPE_LIGNE"), 0D) = 4 Or _
        TransformeCInt(viewDataView(intCompteurLigne)("TYPE_LIGNE"), 0D) = 6 Or _
        TransformeCInt(viewDataView(intCompteurLigne)("TYPE_LIGNE"), 0D) = 8 Then
            Detail2.Visible = False
        Else
            Detail2.Visible = True
        End If

        ' Types 5 and 7 bold the visible _2 labels, and types 6 and 8 bold the visible _1 labels.
        ' Any other type resets all four labels to normal, which undoes bolding left by an earlier
        ' row.
        Select Case TransformeCInt(viewDataView(intCompteurLigne)("TYPE_LIGNE"), 0D)
            Case 5, 7
                lblIntitule_2.Font = fntGras
                lblMONTANT_TOTAL_IMP_2.Font = fntGras
            Case 6, 8
                lblIntitule_1.Font = fntGras
                lblMONTANT_TOTAL_IMP_1.Font = fntGras
            Case Else
                lblIntitule_1.Font = fntNormal
                lblIntitule_2.Font = fntNormal
                lblMONTANT_TOTAL_IMP_1.Font = fntNormal
                lblMONTANT_TOTAL_IMP_2.Font = fntNormal
        End Select

        ' Header and footer are hidden by default for each row and only switched on by the rules
        ' below, so nothing carries over from the previous row.
        DetailHeader.Visible = False
        DetailFooter.Visible = False

        ' A type 0 row (initial balances) always gets both its own header and footer.
        If TransformeCInt(viewDataView(intCompteurLigne)("TYPE_LIGNE"), 0D) = 0 Then
            DetailHeader.Visible = True
            DetailFooter.Visible = True
        End If

        ' Types pair up as 1 with 2, 3 with 4, 5 with 6 and 7 with 8. An odd-type row opens a
        ' header unless the row just before it is its even partner. At index 0 no header is added.
        If TransformeCInt(viewDataView(intCompteurLigne)("TYPE_LIGNE"), 0D) = 1 Then
            If intCompteurLigne > 0 Then
                If TransformeCInt(viewDataView(intCompteurLigne - 1)("TYPE_LIGNE"), 0D) <> 2 Then
                    DetailHeader.Visible = True
                End If
            End If
        End If

        ' An even-type row closes with a footer unless the next row is its odd partner. Example:
        ' for types 1,2,1,2,3, rows 1 and 2 get no footer or header, row 3 gets a footer because
        ' the next row is 3, and row 4 gets a header.
        If TransformeCInt(viewDataView(intCompteurLigne)("TYPE_LIGNE"), 0D) = 2 Then
            If ((viewDataView.Count - 1) > intCompteurLigne) Then
                If TransformeCInt(viewDataView(intCompteurLigne + 1)("TYPE_LIGNE"), 0D) <> 1 Then
                    DetailFooter.Visible = True
                End If
            End If
        End If

        If TransformeCInt(viewDataView(intCompteurLigne)("TYPE_LIGNE"), 0D) = 3 Then
            If intCompteurLigne > 0 Then
                If TransformeCInt(viewDataView(intCompteurLigne - 1)("TYPE_LIGNE"), 0D) <> 4 Then
                    DetailHeader.Visible = True
                End If
            End If
        End If

        ' Same footer rule for the 3/4 pair: a type 4 row shows the footer unless it is followed
        ' directly by a type 3 row.
        If TransformeCInt(viewDataView(intCompteurLigne)("TYPE_LIGNE"), 0D) = 4 Then
            If ((viewDataView.Count - 1) > intCompteurLigne) Then
                If TransformeCInt(viewDataView(intCompteurLigne + 1)("TYPE_LIGNE"), 0D) <> 3 Then
                    DetailFooter.Visible = True
                End If
            End If
        End If

        If TransformeCInt(viewDataView(intCompteurLigne)("TYPE_LIGNE"), 0D) = 5 Then
            If intCompteurLigne > 0 Then
                If TransformeCInt(viewDataView(intCompteurLigne - 1)("TYPE_LIGNE"), 0D) <> 6 Then
                    DetailHeader.Visible = True
                End If
            End If
        End If

        ' Same footer rule for the 5/6 pair.
        If TransformeCInt(viewDataView(intCompteurLigne)("TYPE_LIGNE"), 0D) = 6 Then
            If ((viewDataView.Count - 1) > intCompteurLigne) Then
                If TransformeCInt(viewDataView(intCompteurLigne + 1)("TYPE_LIGNE"), 0D) <> 5 Then
                    DetailFooter.Visible = True
                End If
            End If
        End If

        If TransformeCInt(viewDataView(intCompteurLigne)("TYPE_LIGNE"), 0D) = 7 Then
            If intCompteurLigne > 0 Then
                If TransformeCInt(viewDataView(intCompteurLigne - 1)("TYPE_LIGNE"), 0D) <> 8 Then
                    DetailHeader.Visible = True
                End If
            End If
        End If

        ' Same footer rule for the 7/8 pair. On the last row these pair checks are skipped, and
        ' the rule below supplies the footer instead.
        If TransformeCInt(viewDataView(intCompteurLigne)("TYPE_LIGNE"), 0D) = 8 Then
            If ((viewDataView.Count - 1) > intCompteurLigne) Then
                If TransformeCInt(viewDataView(intCompteurLigne + 1)("TYPE_LIGNE"), 0D) <> 7 Then
                    DetailFooter.Visible = True
                End If
            End If
        End If

        ' The last view row always shows the footer, whatever its type.
        If viewDataView.Count - 1 = intCompteurLigne Then
            DetailFooter.Visible = True
        End If

        ' The TYPE_LIGNE text is compared with 0 through VB's implicit conversion, so type 0 rows
        ' get the translated initial-balance caption.
        If TransformeCStr(viewDataView(intCompteurLigne)("TYPE_LIGNE"), False, True) = 0 Then
            lblIntitule_1.Text = Traduire("Soldes initiaux")
            lblIntitule_2.Text = Traduire("Soldes initiaux")
        Else
            ' Compares the raw flag strings, not their Boolean values. When they differ, the
            ' NATURE_OPE_IMP label column is used. When they are equal text, NATURE_OPE is used
            ' instead.
            If strRealise <> strPrevisionnel Then
                lblIntitule_1.Text = TransformeCStr(viewDataView(intCompteurLigne)("NATURE_OPE_IMP"), False, True)
                lblIntitule_2.Text = TransformeCStr(viewDataView(intCompteurLigne)("NATURE_OPE_IMP"), False, True)
            Else
                lblIntitule_1.Text = TransformeCStr(viewDataView(intCompteurLigne)("NATURE_OPE"), False, True)
                lblIntitule_2.Text = TransformeCStr(viewDataView(intCompteurLigne)("NATURE_OPE"), False, True)
            End If
        End If

        ' Each of the seven period amounts and the total is written to both label sets, although
        ' only one set is visible. A blank value gives an empty label rather than 0.00. Others are
        ' grouped with two decimals, for example 1234567.5 becomes 1,234,567.50, with separators
        ' following the current culture.
        If TransformeCStr(viewDataView(intCompteurLigne)("DATE1_IMP"), False, True) = "" Then
            lblDATE1_IMP_1.Text = ""
        Else
            lblDATE1_IMP_1.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE1_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        If TransformeCStr(viewDataView(intCompteurLigne)("DATE2_IMP"), False, True) = "" Then
            lblDATE2_IMP_1.Text = ""
        Else
            lblDATE2_IMP_1.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE2_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        If TransformeCStr(viewDataView(intCompteurLigne)("DATE3_IMP"), False, True) = "" Then
            lblDATE3_IMP_1.Text = ""
        Else
            lblDATE3_IMP_1.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE3_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        If TransformeCStr(viewDataView(intCompteurLigne)("DATE4_IMP"), False, True) = "" Then
            lblDATE4_IMP_1.Text = ""
        Else
            lblDATE4_IMP_1.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE4_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        If TransformeCStr(viewDataView(intCompteurLigne)("DATE5_IMP"), False, True) = "" Then
            lblDATE5_IMP_1.Text = ""
        Else
            lblDATE5_IMP_1.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE5_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        If TransformeCStr(viewDataView(intCompteurLigne)("DATE6_IMP"), False, True) = "" Then
            lblDATE6_IMP_1.Text = ""
        Else
            lblDATE6_IMP_1.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE6_IMP"), 0), "###,###,###,###,###,##0.00")
        End If


        If TransformeCStr(viewDataView(intCompteurLigne)("DATE7_IMP"), False, True) = "" Then
            lblDATE7_IMP_1.Text = ""
        Else
            lblDATE7_IMP_1.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE7_IMP"), 0), "###,###,###,###,###,##0.00")
        End If


        If TransformeCStr(viewDataView(intCompteurLigne)("MONTANT_TOTAL_IMP"), False, True) = "" Then
            lblMONTANT_TOTAL_IMP_1.Text = ""
        Else
            lblMONTANT_TOTAL_IMP_1.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("MONTANT_TOTAL_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        '======================================================================================

        If TransformeCStr(viewDataView(intCompteurLigne)("DATE1_IMP"), False, True) = "" Then
            lblDATE1_IMP_2.Text = ""
        Else
            lblDATE1_IMP_2.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE1_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        If TransformeCStr(viewDataView(intCompteurLigne)("DATE2_IMP"), False, True) = "" Then
            lblDATE2_IMP_2.Text = ""
        Else
            lblDATE2_IMP_2.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE2_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        If TransformeCStr(viewDataView(intCompteurLigne)("DATE3_IMP"), False, True) = "" Then
            lblDATE3_IMP_2.Text = ""
        Else
            lblDATE3_IMP_2.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE3_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        If TransformeCStr(viewDataView(intCompteurLigne)("DATE4_IMP"), False, True) = "" Then
            lblDATE4_IMP_2.Text = ""
        Else
            lblDATE4_IMP_2.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE4_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        If TransformeCStr(viewDataView(intCompteurLigne)("DATE5_IMP"), False, True) = "" Then
            lblDATE5_IMP_2.Text = ""
        Else
            lblDATE5_IMP_2.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE5_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        If TransformeCStr(viewDataView(intCompteurLigne)("DATE6_IMP"), False, True) = "" Then
            lblDATE6_IMP_2.Text = ""
        Else
            lblDATE6_IMP_2.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE6_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        If TransformeCStr(viewDataView(intCompteurLigne)("DATE7_IMP"), False, True) = "" Then
            lblDATE7_IMP_2.Text = ""
        Else
            lblDATE7_IMP_2.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("DATE7_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        If TransformeCStr(viewDataView(intCompteurLigne)("MONTANT_TOTAL_IMP"), False, True) = "" Then
            lblMONTANT_TOTAL_IMP_2.Text = ""
        Else
            lblMONTANT_TOTAL_IMP_2.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne)("MONTANT_TOTAL_IMP"), 0), "###,###,###,###,###,##0.00")
        End If

        ' Advances the shared index only after every read of the current row. If anything above
        ' throws, the index does not move.
        intCompteurLigne += 1
    End Sub

    Private Sub lblColonne1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.printing.PrintEventArgs) Handles lblColonne1.BeforePrint
        ' The first column is the start date itself. The column label is the GeneralGetNomJour
        ' result, a space, and the date in dd/MM/yyyy form, where "/" follows the current
        ' culture's date separator.
        Dim dDate As Date = Date.ParseExact(strDateDebut, "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        lblColonne1.Text = GeneralGetNomJour(dDate, 3) & " " & Format(dDate, "dd/MM/yyyy")
    End Sub

    ''' <summary>
    ''' Column k shows the start date plus k-1 periods. Here that is one day, 7 days, 14 days, one
    ''' month or three months. An unmatched period type leaves the start date unchanged.
    ''' </summary>
    Private Sub lblColonne2_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.printing.PrintEventArgs) Handles lblColonne2.BeforePrint
        Dim dDate As Date = Date.ParseExact(strDateDebut, "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        Select Case strTypePeriode
            Case "Jour", "Day", "Tag"
                dDate = dDate.AddDays(1)
            Case "Semaine", "Week", "Woche"
                dDate = dDate.AddDays(7)
            Case "2 semaines", "2 Weeks", "2 Wochen"
                dDate = dDate.AddDays(14)
            Case "Mois", "Month", "Monat"
                ' AddMonths clamps to the end of a shorter month, so a start on the 31st can give
                ' a column on the 30th or the 28th/29th.
                dDate = dDate.AddMonths(1)
            Case "Trimestre", "Quarter", "Vierteljahr"
                dDate = dDate.AddMonths(3)
        End Select
        lblColonne2.Text = GeneralGetNomJour(dDate, 3) & " " & Format(dDate, "dd/MM/yyyy")
    End Sub

    ''' <summary>
    ''' Two periods after the start: 2 days, 14 days, 28 days, 2 months or 6 months.
    ''' </summary>
    Private Sub lblColonne3_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.printing.PrintEventArgs) Handles lblColonne3.BeforePrint
        Dim dDate As Date = Date.ParseExact(strDateDebut, "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        Select Case strTypePeriode
            Case "Jour", "Day", "Tag"
                dDate = dDate.AddDays(2)
            Case "Semaine", "Week", "Woche"
                dDate = dDate.AddDays(14)
            Case "2 semaines", "2 Weeks", "2 Wochen"
                dDate = dDate.AddDays(28)
            Case "Mois", "Month", "Monat"
                dDate = dDate.AddMonths(2)
            Case "Trimestre", "Quarter", "Vierteljahr"
                dDate = dDate.AddMonths(6)
        End Select
        lblColonne3.Text = GeneralGetNomJour(dDate, 3) & " " & Format(dDate, "dd/MM/yyyy")
    End Sub

    ''' <summary>
    ''' Three periods after the start: 3 days, 21 days, 42 days, 3 months or 9 months.
    ''' </summary>
    Private Sub lblColonne4_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.printing.PrintEventArgs) Handles lblColonne4.BeforePrint
        Dim dDate As Date = Date.ParseExact(strDateDebut, "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        Select Case strTypePeriode
            Case "Jour", "Day", "Tag"
                dDate = dDate.AddDays(3)
            Case "Semaine", "Week", "Woche"
                dDate = dDate.AddDays(21)
            Case "2 semaines", "2 Weeks", "2 Wochen"
                dDate = dDate.AddDays(42)
            Case "Mois", "Month", "Monat"
                dDate = dDate.AddMonths(3)
            Case "Trimestre", "Quarter", "Vierteljahr"
                dDate = dDate.AddMonths(9)
        End Select
        lblColonne4.Text = GeneralGetNomJour(dDate, 3) & " " & Format(dDate, "dd/MM/yyyy")
    End Sub

    ''' <summary>
    ''' Four periods after the start: 4 days, 28 days, 56 days, 4 months or 12 months.
    ''' </summary>
    Private Sub lblColonne5_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.printing.PrintEventArgs) Handles lblColonne5.BeforePrint
        Dim dDate As Date = Date.ParseExact(strDateDebut, "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        Select Case strTypePeriode
            Case "Jour", "Day", "Tag"
                dDate = dDate.AddDays(4)
            Case "Semaine", "Week", "Woche"
                dDate = dDate.AddDays(28)
            Case "2 semaines", "2 Weeks", "2 Wochen"
                dDate = dDate.AddDays(56)
            Case "Mois", "Month", "Monat"
                dDate = dDate.AddMonths(4)
            Case "Trimestre", "Quarter", "Vierteljahr"
                dDate = dDate.AddMonths(12)
        End Select
        lblColonne5.Text = GeneralGetNomJour(dDate, 3) & " " & Format(dDate, "dd/MM/yyyy")
    End Sub

    ''' <summary>
    ''' Five periods after the start: 5 days, 35 days, 70 days, 5 months or 15 months.
    ''' </summary>
    Private Sub lblColonne6_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.printing.PrintEventArgs) Handles lblColonne6.BeforePrint
        Dim dDate As Date = Date.ParseExact(strDateDebut, "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        Select Case strTypePeriode
            Case "Jour", "Day", "Tag"
                dDate = dDate.AddDays(5)
            Case "Semaine", "Week", "Woche"
                dDate = dDate.AddDays(35)
            Case "2 semaines", "2 Weeks", "2 Wochen"
                dDate = dDate.AddDays(70)
            Case "Mois", "Month", "Monat"
                dDate = dDate.AddMonths(5)
            Case "Trimestre", "Quarter", "Vierteljahr"
                dDate = dDate.AddMonths(15)
        End Select
        lblColonne6.Text = GeneralGetNomJour(dDate, 3) & " " & Format(dDate, "dd/MM/yyyy")
    End Sub

    ''' <summary>
    ''' Six periods after the start, the last column: 6 days, 42 days, 84 days, 6 months or 18
    ''' months.
    ''' </summary>
    Private Sub lblColonne7_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.printing.PrintEventArgs) Handles lblColonne7.BeforePrint
        Dim dDate As Date = Date.ParseExact(strDateDebut, "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        Select Case strTypePeriode
            Case "Jour", "Day", "Tag"
                dDate = dDate.AddDays(6)
            Case "Semaine", "Week", "Woche"
                dDate = dDate.AddDays(42)
            Case "2 semaines", "2 Weeks", "2 Wochen"
                dDate = dDate.AddDays(84)
            Case "Mois", "Month", "Monat"
                dDate = dDate.AddMonths(6)
            Case "Trimestre", "Quarter", "Vierteljahr"
                dDate = dDate.AddMonths(18)
        End Select
        lblColonne7.Text = GeneralGetNomJour(dDate, 3) & " " & Format(dDate, "dd/MM/yyyy")
    End Sub

#End Region


    ''' <summary>
    ''' Nothing is set here. Detail1's visibility and label contents are decided in
    ''' Detail_BeforePrint.
    ''' </summary>
    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.printing.PrintEventArgs) Handles Detail1.BeforePrint

    End Sub
End Class

' Turns the rows of a DataTable into a printed integration report, with one pass of the Detail
' band per row. The rows are sorted by file name, integration flag, record code and number. The
' Detail band is repeated once per row of the sorted view without being bound to it.
' Detail1_BeforePrint reads the row at intCompteurLigne, shows or hides the sub-bands and headers,
' fills the labels, then advances the counter and looks at the next row to decide on the group
' footer. The header and label handlers that run afterwards read row intCompteurLigne - 1, the row
' just printed.
Imports System.drawing.printing
Imports TurboDLL.General
Imports System.data

Public Class XR_REL_RapportIntegration
    ''' <summary>
    ''' Compared with the string "True" to decide whether the kept .BAK name of the file is shown.
    ''' </summary>
    Private strFichierRenomme As String = ""
    Private strNomFichier As String = ""
    ''' <summary>
    ''' Every row is read through this view, so indexes follow the sort order set in the
    ''' constructor, not the order of the table.
    ''' </summary>
    Private viewDataView As DataView = Nothing
    ''' <summary>
    ''' Index of the next row the Detail band will print. It goes up by one per Detail print, so the
    ''' other handlers read index - 1 for the current row.
    ''' </summary>
    Private intCompteurLigne As Integer = 0
    ''' <summary>
    ''' Together with blnIntegrationOK, this is the key of the current group; a change in either one
    ''' opens a new file header in the Detail handler.
    ''' </summary>
    Private strNomFichierEnCours As String = ""
    Private blnIntegrationOK As Boolean = False
    ''' <summary>
    ''' Counts the places where two consecutive rows have different file names; the total printed is
    ''' this number plus one.
    ''' </summary>
    Private intNbFichiers As Integer = 0
    ''' <summary>
    ''' Set when a row with a record code other than 04, 05 or 07 is printed, and cleared when a
    ''' footer is shown, so each group gets at most one footer.
    ''' </summary>
    Private bln01Existant As Boolean = False

    Public Sub New(ByVal dTablePP As DataTable, ByVal strFichierRenommePP As String, ByVal strNomFichierPP As String)
        MyBase.New()

        Try
            InitializeComponent()
            ' During language administration the constructor returns right after building the
            ' layout, leaving the view Nothing and the fields at their defaults.
            If gblnAdministrationDesLanguesEnCours Then
                Exit Sub
            End If
            viewDataView = New DataView(dTablePP)
            strFichierRenomme = strFichierRenommePP
            strNomFichier = strNomFichierPP
            Name = "XR_REL_RapportIntegration"
            Try
                ' If sorting fails, for example on a missing column, only a message box appears
                ' and the report goes on with the unsorted view.
                viewDataView.Sort = "NOM_FICHIER, CODE_INTEGRATION, CODE_ENREGISTREMENT, REL_NUM"
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Name)
            End Try
            Text1.Text = gstrNomProduit
            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Drops the last character of the original message and appends the class name taken
            ' after the last dot of ToString, e.g. "Bad value." becomes "Bad value dans la
            ' création de XR_REL_RapportIntegration". Only the message is carried over, not the
            ' original exception.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        ' Report-level handler; it runs before any band, so it sets the starting state of the
        ' headers and labels.
        lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm")
        ' Repeating Detail Count times with no data source makes Detail1_BeforePrint run once per
        ' view row, which is what drives intCompteurLigne.
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Count
        Detail.PrintOnEmptyDataSource = True
        ' On the first print the counter is still 0, so this branch is taken whenever the view has
        ' rows.
        If viewDataView.Count > 0 AndAlso intCompteurLigne < viewDataView.Count Then
            ' The flag is compared as text, so this relies on TransformeCStr turning the Boolean
            ' into "True" or "False". The integrated and rejected headers are chosen from the last
            ' row of the view.
            If TransformeCStr(viewDataView(viewDataView.Count - 1).Item("CODE_INTEGRATION"), False, True) = "True" Then
                GroupHeader_ComptesIntegre.Visible = True
            Else
                GroupHeader_ComptesIntegre.Visible = False
            End If
            ' The rejected header needs both a non-integrated last row and a rejected-statement
            ' count above zero; a null count defaults to 0 and hides it.
            If TransformeCStr(viewDataView(viewDataView.Count - 1).Item("CODE_INTEGRATION"), False, True) = "False" And TransformeCInt(viewDataView(viewDataView.Count - 1).Item("NB_EXTRAITS_REJETES"), 0) > 0 Then
                GroupHeader_ComptesRejetes.Visible = True
            Else
                GroupHeader_ComptesRejetes.Visible = False
            End If
            ' An empty conformity report on the first row labels the file as processed; any other
            ' value labels it as rejected.
            If TransformeCStr(viewDataView(0).Item("RAPPORT_CONFORMITE_EXTRAIT"), False, True) = "" Then
                lblFichier.Text = Traduire("Fichier traité :") & " " & TransformeCStr(viewDataView(0).Item("NOM_FICHIER"), False, True)
            ElseIf TransformeCStr(viewDataView(0).Item("RAPPORT_CONFORMITE_EXTRAIT"), False, True) = "" Then
                lblFichier.Text = Traduire("Fichier traité :") & " " & TransformeCStr(viewDataView(0).Item("NOM_FICHIER"), False, True)
            Else
                lblFichier.Text = Traduire("Fichier rejeté :") & " " & TransformeCStr(viewDataView(0).Item("NOM_FICHIER"), False, True)
            End If

            If strFichierRenomme = "True" Then
                If TransformeCStr(viewDataView(0).Item("RAPPORT_CONFORMITE_EXTRAIT"), False, True) = "" Then
                    ' Keeps all but the last three characters of the file name and adds "BAK",
                    ' e.g. "RELEVE.TXT" becomes "RELEVE.BAK". When the conformity report is not
                    ' empty, the label is cleared instead.
                    lblFichierConserve.Text = "(" & Traduire("Fichier conservé :") & " " & Mid(TransformeCStr(viewDataView(0).Item("NOM_FICHIER"), False, True), 1, TransformeCStr(viewDataView(0).Item("NOM_FICHIER"), False, True).Length - 3) & "BAK)"
                ElseIf TransformeCStr(viewDataView(0).Item("RAPPORT_CONFORMITE_EXTRAIT"), False, True) = "" Then
                    lblFichierConserve.Text = "(" & Traduire("Fichier conservé :") & " " & Mid(TransformeCStr(viewDataView(0).Item("NOM_FICHIER"), False, True), 1, TransformeCStr(viewDataView(0).Item("NOM_FICHIER"), False, True).Length - 3) & "BAK)"
                Else
                    lblFichierConserve.Text = ""
                End If
            End If
            ' The integrated and rejected totals come from the last row of the view.
            lblNB_EXTRAITS_INTEGRES.Text = TransformeCStr(viewDataView(viewDataView.Count - 1).Item("NB_EXTRAITS_INTEGRES"), False, True)
            lblNB_EXTRAITS_REJETES.Text = TransformeCStr(viewDataView(viewDataView.Count - 1).Item("NB_EXTRAITS_REJETES"), False, True)
        Else
            ' With no rows, placeholders "-" fill the labels and only the rejected header stays
            ' visible.
            GroupHeader_ComptesIntegre.Visible = False
            GroupHeader_ComptesRejetes.Visible = True
            lblFichier.Text = "-"
            lblFichierConserve.Text = "-"
            lblNB_EXTRAITS_INTEGRES.Text = "-"
            lblNB_EXTRAITS_REJETES.Text = "-"
        End If
    End Sub

    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        If viewDataView.Count > 0 Then
            ' Records 04, 05 and 07 hide every sub-band and header and do not set bln01Existant;
            ' the labels below are still filled for them.
            If TransformeCStr(viewDataView(intCompteurLigne).Item("CODE_ENREGISTREMENT"), False, True) = "04" OrElse TransformeCStr(viewDataView(intCompteurLigne).Item("CODE_ENREGISTREMENT"), False, True) = "05" OrElse TransformeCStr(viewDataView(intCompteurLigne).Item("CODE_ENREGISTREMENT"), False, True) = "07" Then
                DetailReportEtat.Visible = False
                GroupHeaderFichier.Visible = False
                DetailEtat.Visible = False
                GroupFooterEtat.Visible = False
                GroupHeader_ComptesRejetes.Visible = False
                GroupHeader_ComptesIntegre.Visible = False
            Else
                DetailReportEtat.Visible = True
                bln01Existant = True
                ' A new group starts when the file name or the integration flag differs from the
                ' stored key. The first row starts one unless its file name is empty and its flag
                ' is False, which match the initial field values.
                If TransformeCStr(viewDataView(intCompteurLigne).Item("NOM_FICHIER"), False, True) <> strNomFichierEnCours OrElse TransformeCBool(viewDataView(intCompteurLigne).Item("CODE_INTEGRATION")) <> blnIntegrationOK Then
                    strNomFichierEnCours = TransformeCStr(viewDataView(intCompteurLigne).Item("NOM_FICHIER"), False, True)
                    blnIntegrationOK = TransformeCBool(viewDataView(intCompteurLigne).Item("CODE_INTEGRATION"))

                    DetailEtat.Visible = True

                    ' The group headers appear only when the row that opens the group has record
                    ' code 01.
                    If TransformeCStr(viewDataView(intCompteurLigne).Item("CODE_INTEGRATION"), False, True) = "True" AndAlso TransformeCStr(viewDataView(intCompteurLigne).Item("CODE_ENREGISTREMENT"), False, True) = "01" Then
                        GroupHeader_ComptesIntegre.Visible = True
                    Else
                        GroupHeader_ComptesIntegre.Visible = False
                    End If

                    If TransformeCStr(viewDataView(intCompteurLigne).Item("CODE_INTEGRATION"), False, True) = "False" AndAlso TransformeCStr(viewDataView(intCompteurLigne).Item("CODE_ENREGISTREMENT"), False, True) = "01" Then
                        GroupHeader_ComptesRejetes.Visible = True
                    Else
                        GroupHeader_ComptesRejetes.Visible = False
                    End If

                    GroupHeaderFichier.Visible = True
                Else
                    GroupHeaderFichier.Visible = False
                    DetailEtat.Visible = False
                    GroupFooterEtat.Visible = False
                    GroupHeader_ComptesRejetes.Visible = False
                    GroupHeader_ComptesIntegre.Visible = False
                End If

                If TransformeCStr(viewDataView(intCompteurLigne).Item("CODE_INTEGRATION"), False, True) = "False" Then
                    Detail_ComptesIntegre.Visible = False
                Else
                    Detail_ComptesIntegre.Visible = True
                End If

                ' The value set in this block is overwritten by the next block, which decides
                ' Detail_ComptesRejetes from RAPPORT_INTEGRATION alone.
                If TransformeCStr(viewDataView(intCompteurLigne).Item("RAPPORT_CONFORMITE_EXTRAIT"), False, True) = "" Then
                    If TransformeCStr(viewDataView(intCompteurLigne).Item("CODE_INTEGRATION"), False, True) = "True" Then
                        Detail_ComptesRejetes.Visible = False
                    Else
                        Detail_ComptesRejetes.Visible = True
                    End If
                ElseIf TransformeCStr(viewDataView(intCompteurLigne).Item("RAPPORT_CONFORMITE_EXTRAIT"), False, True) = "" Then
                    If TransformeCStr(viewDataView(intCompteurLigne).Item("CODE_INTEGRATION"), False, True) = "False" Then
                        Detail_ComptesRejetes.Visible = True
                    Else
                        Detail_ComptesRejetes.Visible = False
                    End If
                Else
                    Detail_ComptesRejetes.Visible = False
                End If

                ' The rejected-accounts detail is shown only when the row has a non-empty
                ' integration report.
                If TransformeCStr(viewDataView(intCompteurLigne).Item("RAPPORT_INTEGRATION"), False, True) <> "" Then
                    If TransformeCStr(viewDataView(intCompteurLigne).Item("RAPPORT_INTEGRATION"), False, True) <> "" Then
                        Detail_ComptesRejetes.Visible = True
                    Else
                        Detail_ComptesRejetes.Visible = False
                    End If
                Else
                    Detail_ComptesRejetes.Visible = False
                End If

                ' The conformity detail is shown only when the row has a non-empty conformity
                ' report.
                If TransformeCStr(viewDataView(intCompteurLigne).Item("RAPPORT_CONFORMITE_EXTRAIT"), False, True) <> "" Then
                    If TransformeCStr(viewDataView(intCompteurLigne).Item("RAPPORT_CONFORMITE_EXTRAIT"), False, True) <> "" Then
                        DetailRapportConformite.Visible = True
                    Else
                        DetailRapportConformite.Visible = False
                    End If
                Else
                    DetailRapportConformite.Visible = False
                End If
            End If

            ' Bank, branch and account codes joined by spaces; a non-empty IBAN replaces the whole
            ' text.
            lblDOS_CB_DOS_CG_DOS_COMPTE_1.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DOS_CB"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne).Item("DOS_CG"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne).Item("DOS_COMPTE"), False, True)
            If IsEmpty(viewDataView(intCompteurLigne).Item("DOS_IBAN"), True) = False Then
                lblDOS_CB_DOS_CG_DOS_COMPTE_1.Text = viewDataView(intCompteurLigne).Item("DOS_IBAN").ToString
            End If
            lblREL_DEVISE.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("REL_DEVISE"), False, True)
            If TransformeCStr(viewDataView(intCompteurLigne).Item("REL_DATE_DEBUT"), False, True) = "" Then
                lblREL_DATE_DEBUT.Text = ""
            Else
                lblREL_DATE_DEBUT.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("REL_DATE_DEBUT"), False, True)
            End If
            ' A null balance defaults to 0. The format groups thousands and keeps two decimals
            ' with the current culture's separators, e.g. 1234567.5 gives "1,234,567.50" under an
            ' English culture.
            lblREL_SOLDE_DEBUT.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne).Item("REL_SOLDE_DEBUT"), 0), "###,###,###,###,###,##0.00")
            If TransformeCStr(viewDataView(intCompteurLigne).Item("REL_DATE_FIN"), False, True) = "" Then
                lblREL_DATE_FIN.Text = ""
            Else
                lblREL_DATE_FIN.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("REL_DATE_FIN"), False, True)
            End If
            lblREL_SOLDE_FIN.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne).Item("REL_SOLDE_FIN"), 0), "###,###,###,###,###,##0.00")
            lblNB_ECRITURES_EXTRAIT_1.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("NB_ECRITURES_EXTRAIT"), False, True)
            lblDOS_CB_DOS_CG_DOS_COMPTE_2.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DOS_CB"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne).Item("DOS_CG"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne).Item("DOS_COMPTE"), False, True)
            If IsEmpty(viewDataView(intCompteurLigne).Item("DOS_IBAN"), True) = False Then
                lblDOS_CB_DOS_CG_DOS_COMPTE_2.Text = viewDataView(intCompteurLigne).Item("DOS_IBAN").ToString
            End If
            lblNB_ECRITURES_EXTRAIT_2.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("NB_ECRITURES_EXTRAIT"), False, True)

            ' An empty integration report prints the translated "non précisé" instead of a blank.
            If TransformeCStr(viewDataView(intCompteurLigne).Item("RAPPORT_INTEGRATION"), False, True) = "" Then
                lblRAPPORT_INTEGRATION.Text = Traduire("non précisé")
            Else
                lblRAPPORT_INTEGRATION.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("RAPPORT_INTEGRATION"), False, True)
            End If

            lblRAPPORT_CONFORMITE_EXTRAIT.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("RAPPORT_CONFORMITE_EXTRAIT"), False, True)

            ' From here on, intCompteurLigne - 1 is the printed row and intCompteurLigne is the
            ' next one.
            intCompteurLigne += 1

            ' Rows A, A, B give one change here, so the total label later reads 2.
            If viewDataView.Table.Rows.Count > intCompteurLigne Then
                If TransformeCStr(viewDataView(intCompteurLigne - 1).Item("NOM_FICHIER"), False, True) <> TransformeCStr(viewDataView(intCompteurLigne).Item("NOM_FICHIER"), False, True) Then
                    intNbFichiers += 1
                End If
            End If

            ' Marks that the footer was already decided by the integration-flag rule, so the
            ' file-name rule below is skipped for this row.
            Dim bln05Existant As Boolean = False
            If intCompteurLigne > 0 Then
                ' A footer closes the group when a group row was printed, more rows remain and the
                ' next row's flag differs. E.g. (F1, True, 01) then (F1, False, 01): after the
                ' first row the counter is 1, the flags differ, and the footer shows with the
                ' integrated detail.
                If bln01Existant = True AndAlso viewDataView.Table.Rows.Count <> intCompteurLigne AndAlso viewDataView.Table.Rows.Count > intCompteurLigne AndAlso TransformeCStr(viewDataView(intCompteurLigne - 1).Item("CODE_INTEGRATION"), False, True) <> TransformeCStr(viewDataView(intCompteurLigne).Item("CODE_INTEGRATION"), False, True) Then
                    GroupFooterEtat.Visible = True
                    DetailReportEtat.Visible = True
                    DetailRapportConformite.Visible = False
                    If TransformeCStr(viewDataView(intCompteurLigne - 1).Item("CODE_INTEGRATION"), False, True) = "False" AndAlso TransformeCStr(viewDataView(intCompteurLigne - 1).Item("CODE_ENREGISTREMENT"), False, True) = "01" Then
                        Detail_ComptesRejetes.Visible = True
                    Else
                        Detail_ComptesRejetes.Visible = False
                    End If
                    If TransformeCStr(viewDataView(intCompteurLigne - 1).Item("CODE_INTEGRATION"), False, True) = "True" AndAlso TransformeCStr(viewDataView(intCompteurLigne - 1).Item("CODE_ENREGISTREMENT"), False, True) = "01" Then
                        Detail_ComptesIntegre.Visible = True
                    Else
                        Detail_ComptesIntegre.Visible = False
                    End If
                    bln05Existant = True
                    bln01Existant = False
                Else
                    GroupFooterEtat.Visible = False
                End If
            End If

            If bln05Existant = False Then
                ' Otherwise a footer is shown when the next row belongs to another file. On the
                ' last row the counter equals the row count, so no footer is set here.
                If intCompteurLigne > 0 AndAlso bln01Existant = True AndAlso viewDataView.Table.Rows.Count <> intCompteurLigne AndAlso viewDataView.Table.Rows.Count > intCompteurLigne AndAlso strNomFichierEnCours <> "" AndAlso TransformeCStr(viewDataView(intCompteurLigne - 1).Item("NOM_FICHIER"), False, True) <> TransformeCStr(viewDataView(intCompteurLigne).Item("NOM_FICHIER"), False, True) Then
                    GroupFooterEtat.Visible = True
                    bln01Existant = False
                Else
                    GroupFooterEtat.Visible = False
                End If
            End If
        Else
            ' With an empty view the detail labels are blanked so the single repeated band prints
            ' empty.
            lblDOS_CB_DOS_CG_DOS_COMPTE_1.Text = ""
            lblREL_DEVISE.Text = ""
            lblREL_DATE_DEBUT.Text = ""
            lblREL_SOLDE_DEBUT.Text = ""
            lblREL_DATE_FIN.Text = ""
            lblREL_SOLDE_FIN.Text = ""
            lblNB_ECRITURES_EXTRAIT_1.Text = ""
            lblDOS_CB_DOS_CG_DOS_COMPTE_2.Text = ""
            lblNB_ECRITURES_EXTRAIT_2.Text = ""
            lblRAPPORT_INTEGRATION.Text = ""
            lblRAPPORT_CONFORMITE_EXTRAIT.Text = ""
        End If
    End Sub

    Private Sub lblTotal_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTotal.BeforePrint
        ' "+" is evaluated before "&", so the count is increased by one before it is joined to the
        ' text; e.g. two changes print 3.
        lblTotal.Text = Traduire("Nombre de fichiers total :") & " " & intNbFichiers + 1.ToString()
    End Sub

    ''' <summary>
    ''' Fills the file header from the row just printed, or from row 0 before any Detail has run.
    ''' Unlike the report-level label, the text here begins with "(".
    ''' </summary>
    Private Sub GroupHeaderFichier_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderFichier.BeforePrint
        ' The check uses >= because after the last Detail the counter equals the row count and
        ' index counter - 1 is still valid.
        If viewDataView.Count > 0 AndAlso viewDataView.Table.Rows.Count >= intCompteurLigne Then
            Dim i As Integer
            If intCompteurLigne = 0 Then
                i = intCompteurLigne
            Else
                i = intCompteurLigne - 1
            End If
            If TransformeCStr(viewDataView(i).Item("RAPPORT_CONFORMITE_EXTRAIT"), False, True) = "" Then
                lblFichier.Text = "(" & Traduire("Fichier traité :") & " " & TransformeCStr(viewDataView(i).Item("NOM_FICHIER"), False, True)
            ElseIf TransformeCStr(viewDataView(i).Item("RAPPORT_CONFORMITE_EXTRAIT"), False, True) = "" Then
                lblFichier.Text = "(" & Traduire("Fichier traité :") & " " & TransformeCStr(viewDataView(i).Item("NOM_FICHIER"), False, True)
            Else
                lblFichier.Text = "(" & Traduire("Fichier rejeté :") & " " & TransformeCStr(viewDataView(i).Item("NOM_FICHIER"), False, True)
            End If
            If strFichierRenomme = "True" Then
                If TransformeCStr(viewDataView(i).Item("RAPPORT_CONFORMITE_EXTRAIT"), False, True) = "" Then
                    lblFichierConserve.Text = "(" & Traduire("Fichier conservé :") & " " & Mid(TransformeCStr(viewDataView(i).Item("NOM_FICHIER"), False, True), 1, TransformeCStr(viewDataView(i).Item("NOM_FICHIER"), False, True).Length - 3) & "BAK)"
                ElseIf TransformeCStr(viewDataView(i).Item("RAPPORT_CONFORMITE_EXTRAIT"), False, True) = "" Then
                    lblFichierConserve.Text = "(" & Traduire("Fichier conservé :") & " " & Mid(TransformeCStr(viewDataView(i).Item("NOM_FICHIER"), False, True), 1, TransformeCStr(viewDataView(i).Item("NOM_FICHIER"), False, True).Length - 3) & "BAK)"
                Else
                    lblFichierConserve.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The totals are refreshed from the printed row only while more rows remain; after the last
    ''' row the label keeps its earlier text.
    ''' </summary>
    Private Sub lblNB_EXTRAITS_INTEGRES_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblNB_EXTRAITS_INTEGRES.BeforePrint
        If viewDataView.Table.Rows.Count > intCompteurLigne Then
            lblNB_EXTRAITS_INTEGRES.Text = TransformeCStr(viewDataView(intCompteurLigne - 1).Item("NB_EXTRAITS_INTEGRES"), False, True)
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the integrated total: the rejected total is read from the printed row only
    ''' while rows remain after it.
    ''' </summary>
    Private Sub lblNB_EXTRAITS_REJETES_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblNB_EXTRAITS_REJETES.BeforePrint
        If viewDataView.Table.Rows.Count > intCompteurLigne Then
            lblNB_EXTRAITS_REJETES.Text = TransformeCStr(viewDataView(intCompteurLigne - 1).Item("NB_EXTRAITS_REJETES"), False, True)
        End If
    End Sub

End Class

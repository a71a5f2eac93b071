' Builds a printable SEPA direct-debit remittance slip with DevExpress XtraReports from a
' DataTable of debit lines and a set of header strings given to the constructor. The constructor
' stores the strings in fields, wraps the table in a DataView, sorts it and sets band and label
' visibility from an INI setting and global flags. When printing starts, Me_BeforePrint copies the
' header strings into labels and makes the detail band repeat once per table row. Each
' Detail_BeforePrint then fills the line labels from the view row given by the shared counter
' intCompteurLigne, so lines print in the view's sort order.
#Region " Imports "

Imports DevExpress.XtraReports.UI
Imports TurboDLL
Imports TurboDLL.General

#End Region

Public Class XR_SDD_Historique
#Region " Déclarations des variables "

    ''' <summary>
    ''' Holds the debit lines in sorted order; stays Nothing when the constructor exits early, so
    ''' the print handlers need the full constructor path to have run.
    ''' </summary>
    Dim viewDataView As DataView = Nothing

    Dim strUltimateDebtorRS As String = ""
    Dim strUltimateDebtorAD1 As String = ""
    Dim strUltimateDebtorAD2 As String = ""

    Dim strNom_Soc As String = ""
    Dim strSiret As String = ""
    Dim strAgence As String = ""
    Dim strIbanSoc As String = ""

    Dim strFax As String = ""
    Dim strno_emetteur As String = ""

    Dim strContact As String = ""
    Dim strTelContact As String = ""
    Dim strFaxContact As String = ""
    Dim strBanque As String = ""
    Dim strDeviseCompte As String = ""
    Dim strMontantTotal As String = ""
    Dim strMediaUtilise As String = ""
    Dim strNombreTotal As String = ""
    Dim strReferenceRemise As String = ""
    Dim strDateRemise As String = ""

    ''' <summary>
    ''' Index of the view row the next detail print reads; zeroed in Me_BeforePrint and advanced by
    ''' Detail_BeforePrint.
    ''' </summary>
    Private intCompteurLigne As Integer = 0

#End Region

#Region " Constructeur "

    ''' <summary>
    ''' strTabTriPP and strTabOrdreTriPP are paired column names and sort directions passed to
    ''' strFunctionOrdre to build the view's sort expression; every other string is copied unchanged
    ''' into a field for Me_BeforePrint.
    ''' </summary>
    Public Sub New(ByVal dTablePP As DataTable, ByVal strUltimateDebtorRSPP As String, ByVal strUltimateDebtorAD1PP As String, _
        ByVal strUltimateDebtorAD2PP As String, ByVal strNom_SocPP As String, _
        ByVal strSiretPP As String, ByVal strAgencePP As String, ByVal strIbanSocPP As String, ByVal strFaxPP As String, _
        ByVal strno_emetteurPP As String, _
        ByVal strContactPP As String, ByVal strTelContactPP As String, ByVal strFaxContactPP As String, _
        ByVal strBanquePP As String, ByVal strDeviseComptePP As String, ByVal strMontantTotalPP As String, _
     ByVal strMediaUtilisePP As String, ByVal strNombreTotalPP As String, _
     ByVal strReferenceRemisePP As String, ByVal strDateRemisePP As String, _
  ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)

        Try

            InitializeComponent()

            ' When this global flag is set, only the designer controls are created: no field is
            ' filled, the view stays Nothing and no visibility or title is set.
            If gblnAdministrationDesLanguesEnCours Then
                Exit Sub
            End If

            strUltimateDebtorRS = strUltimateDebtorRSPP
            strUltimateDebtorAD1 = strUltimateDebtorAD1PP
            strUltimateDebtorAD2 = strUltimateDebtorAD2PP
            strNom_Soc = strNom_SocPP
            strSiret = strSiretPP
            strAgence = strAgencePP
            strIbanSoc = strIbanSocPP
            strFax = strFaxPP
            strno_emetteur = strno_emetteurPP
            strContact = strContactPP
            strTelContact = strTelContactPP
            strFaxContact = strFaxContactPP
            strBanque = strBanquePP
            strDeviseCompte = strDeviseComptePP
            strMontantTotal = strMontantTotalPP
            strMediaUtilise = strMediaUtilisePP
            strNombreTotal = strNombreTotalPP
            strReferenceRemise = strReferenceRemisePP
            strDateRemise = strDateRemisePP

            viewDataView = New DataView(dTablePP)

            ' Reads key AfficherCodeDansBordereau in section GENERAL of bpeuro.ini in the
            ' application folder; the default "-1" applies when the key is missing, which hides
            ' the code labels. Only "TRUE", in any case, shows both the caption and the per-line
            ' code.
            Dim instanceGest As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))
            If instanceGest.LireINI("GENERAL", "AfficherCodeDansBordereau", "-1").ToUpper = "TRUE" Then
                lblCodeDestinataire.Visible = True
                lblDEST_CODE.Visible = True
            Else
                lblCodeDestinataire.Visible = False
                lblDEST_CODE.Visible = False
            End If

            Me.Name = "XR_SDD_Historique"
            ' A bad sort expression does not stop the report: the user gets a message box and the
            ' view keeps its unsorted order.
            Try

                'Tri du data view.
                viewDataView.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception

                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            ' The simplified slip hides the per-line bands and keeps only the header summary with
            ' totals.
            If gblnEditerBordereauSimplifie Then
                GroupHeaderEnTete.Visible = False
                Detail.Visible = False
                GroupFooter.Visible = False
            End If

            Text26.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)
        Catch e As Exception
            ' Rethrows with the original message minus its last character, followed by the class
            ' name taken after the last dot of Me.ToString, so the caller can see which report
            ' failed to build.
            Throw New Exception(e.Message.Remove(e.Message.Length - 1) & " dans la création de " & _
                                                        Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

#End Region

#Region " Evènements du report "

    ''' <summary>
    ''' Runs once at the start of the report and must set up the row count before any detail band
    ''' prints.
    ''' </summary>
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint

        ' Any other selected module keeps the title set in the designer.
        If gstrModuleSelectionne = AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule Then
            lblTitre.Text = Traduire("Bordereau de remise en banque de prélèvement SEPA télétransmis")
        ElseIf gstrModuleSelectionne = AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule Then
            lblTitre.Text = Traduire("Bordereau de remise en banque de prélèvement SEPA B2B télétransmis")
        End If


        ' Stamps the print time, not the remittance date, which is shown separately below.
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        lblNomSoc.Text = strNom_Soc

        ' Each optional contact group header is hidden when its value is empty, so no blank
        ' caption prints.
        If strContact = "" Then
            GroupHeaderContact.Visible = False
        Else
            GroupHeaderContact.Visible = True
        End If
        lblContact.Text = strContact

        If strTelContact = "" Then
            GroupHeaderTelContact.Visible = False
        Else
            GroupHeaderTelContact.Visible = True
        End If
        lblTelContact.Text = strTelContact

        If strFaxContact = "" Then
            GroupHeaderFaxContact.Visible = False
        Else
            GroupHeaderFaxContact.Visible = True
        End If
        lblFaxContact.Text = strFaxContact

        lblICS_Value.Text = strno_emetteur

        lblSiret.Text = strSiret

        If strUltimateDebtorRS = "" Then
            GroupHeaderUltimate.Visible = False
        Else
            GroupHeaderUltimate.Visible = True
        End If
        lblUltimate.Text = strUltimateDebtorRS

        ' Example: agency "Paris Centre" with fax "0102" gives "Paris Centre (N° Fax : 0102)",
        ' with the fax caption translated; with no fax the agency text is shown alone.
        Dim strAdresse_domcl As String = strAgence

        If strFax <> "" Then
            strAdresse_domcl &= " (" & Traduire("N° Fax :") & " " & strFax & ")"
        End If
        lblDomiciliation.Text = strAdresse_domcl

        lblBanque.Text = strBanque

        lblIbanSoc.Text = strIbanSoc

        lblDeviseSoc.Text = strDeviseCompte

        ' An empty date or reference prints as "-" instead of a blank cell.
        If strDateRemise = "" Then
            lblDateRemise.Text = "-"
        Else
            lblDateRemise.Text = strDateRemise
        End If

        If strReferenceRemise = "" Then
            lblReference.Text = "-"
        Else
            lblReference.Text = strReferenceRemise
        End If

        lblNombreTotal.Text = strNombreTotal

        lblMontantTotal.Text = strMontantTotal

        ' permet de gérer le nombre de ligne detail et création des pages suivantes
        intCompteurLigne = 0
        ' The detail band repeats once per row of the underlying table, and each pass reads the
        ' row at intCompteurLigne. No RowFilter is set, so this count matches the view's count.
        ' Printing on an empty source keeps the header and footer bands on the page even when the
        ' table has no rows.
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count

        'Gestion entete et pied de page sur la page vide 
        Detail.PrintOnEmptyDataSource = True

    End Sub

    ''' <summary>
    ''' Reads row intCompteurLigne of the sorted view and fills one line of the slip; the counter
    ''' must be in range, so it relies on the repeat count set in Me_BeforePrint.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint


        ' TransformeCStr is used here so that an empty or missing value can be compared with ""
        ' below.
        lblDdRs.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DD_RS"), False, True)
        ' CType for DD_BQE_BIC needs a non-null string value. DBNull there raises
        ' InvalidCastException.
        lblDEST_CODE.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DEST_CODE"), False, True)

        ' The final creditor line appears only when NOM_OPERANT_BIS has a value, prefixed by its
        ' translated caption.
        If TransformeCStr(viewDataView.Item(intCompteurLigne).Item("NOM_OPERANT_BIS"), False, True) <> "" Then
            lblCreancierFinal.Text = Traduire("Creancier final :") & " " & TransformeCStr(viewDataView.Item(intCompteurLigne).Item("NOM_OPERANT_BIS"), False, True)
        Else
            lblCreancierFinal.Text = ""
        End If

        ' Splits the IBAN into groups of four separated by spaces. Example with a 27-character
        ' IBAN: the first six groups cover characters 1 to 24, the length is under 28, so the last
        ' step takes Mid from 25, which yields the last three characters.
        Dim strNouvelIban As String = Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DD_IBAN")), 1, 4)

        If viewDataView.Item(intCompteurLigne).Item("DD_IBAN").ToString.Length >= 8 Then
            strNouvelIban = strNouvelIban & " " & Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DD_IBAN")), 5, 4)
        Else
            strNouvelIban = strNouvelIban & " " & Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DD_IBAN")), 5, viewDataView.Item(intCompteurLigne).Item("DD_IBAN").ToString.Length - 4)
        End If

        If viewDataView.Item(intCompteurLigne).Item("DD_IBAN").ToString.Length >= 12 Then
            strNouvelIban = strNouvelIban & " " & Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DD_IBAN")), 9, 4)
        Else
            strNouvelIban = strNouvelIban & " " & Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DD_IBAN")), 9, viewDataView.Item(intCompteurLigne).Item("DD_IBAN").ToString.Length - 4)
        End If

        If viewDataView.Item(intCompteurLigne).Item("DD_IBAN").ToString.Length >= 16 Then
            strNouvelIban = strNouvelIban & " " & Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DD_IBAN")), 13, 4)
        Else
            strNouvelIban = strNouvelIban & " " & Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DD_IBAN")), 13, viewDataView.Item(intCompteurLigne).Item("DD_IBAN").ToString.Length - 4)
        End If

        If viewDataView.Item(intCompteurLigne).Item("DD_IBAN").ToString.Length >= 20 Then
            strNouvelIban = strNouvelIban & " " & Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DD_IBAN")), 17, 4)
        Else
            strNouvelIban = strNouvelIban & " " & Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DD_IBAN")), 17 _
                                                        , viewDataView.Item(intCompteurLigne).Item("DD_IBAN").ToString.Length - 4)
        End If

        If viewDataView.Item(intCompteurLigne).Item("DD_IBAN").ToString.Length >= 24 Then
            strNouvelIban = strNouvelIban & " " & Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DD_IBAN")), 21, 4)
        Else
            strNouvelIban = strNouvelIban & " " & Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DD_IBAN")), 21 _
                                            , viewDataView.Item(intCompteurLigne).Item("DD_IBAN").ToString.Length - 4)
        End If

        ' At 28 characters or more, the seventh group of four is added and then everything from
        ' character 29 onward; for 34 characters that last group holds six.
        If viewDataView.Item(intCompteurLigne).Item("DD_IBAN").ToString.Length >= 28 Then
            strNouvelIban = strNouvelIban & " " & Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DD_IBAN")), 25, 4) & _
             " " & Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DD_IBAN")), 29, viewDataView.Item(intCompteurLigne).Item("DD_IBAN").ToString.Length - 4)
        Else
            strNouvelIban = strNouvelIban & " " & Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DD_IBAN")), 25 _
                                            , viewDataView.Item(intCompteurLigne).Item("DD_IBAN").ToString.Length - 4)
        End If

        lblDdIban.Text = strNouvelIban

        ' CType needs a string value in DD_BQE_BIC.
        lblDdBqeBic.Text = CType(viewDataView.Item(intCompteurLigne).Item("DD_BQE_BIC"), String)


        If TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DD_ECO"), False, True) = "" Then
            lblDdEco.Text = "-"
        Else
            lblDdEco.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DD_ECO"), False, True)
        End If
        lblDdRefId.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DD_REF_ID"), False, True)
        lblDdRi.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DD_RI"), False, True)

        ' Formats with grouping separators and two decimals under the current culture; example:
        ' 1234.5 gives "1,234.50 EUR " in en-US or "1 234,50 EUR " in fr-FR.
        lblDdMontant.Text = Format(TransformeCDbl(viewDataView.Item(intCompteurLigne).Item("DD_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "

        lblReferenceMandat_Value.Text = viewDataView.Item(intCompteurLigne).Item("DD_MANDAT_REF").ToString

        ' DirectCast needs the column to hold a Date; a null signature date leaves the label
        ' empty.
        If Not IsDBNull(viewDataView.Item(intCompteurLigne).Item("DD_MANDAT_DATE_SIGN")) Then
            lblDateSignature_Value.Text = DirectCast(viewDataView.Item(intCompteurLigne).Item("DD_MANDAT_DATE_SIGN"), Date).ToShortDateString
        Else
            lblDateSignature_Value.Text = ""
        End If

        ' The asterisk points to the legend in the page footer. Any other code, or none, leaves
        ' lblEtat empty.
        lblEtat.Text = ""
        ' Only FRST, RCUR, FNAL and OOFF get the asterisk.
        If TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DD_ETAT_MANDAT").ToString, False, True) <> "" Then
            Dim strEtatMandat As String = viewDataView.Item(intCompteurLigne).Item("DD_ETAT_MANDAT").ToString
            Select Case strEtatMandat
                Case "FRST"
                    lblEtat.Text = "FRST *"
                Case "RCUR"
                    lblEtat.Text = "RCUR *"
                Case "FNAL"
                    lblEtat.Text = "FNAL *"
                Case "OOFF"
                    lblEtat.Text = "OOFF *"
            End Select
        End If

        ' The counter is reset only when the report starts building, so it must be incremented exactly once per detail print.
        intCompteurLigne += 1
    End Sub

#End Region

End Class

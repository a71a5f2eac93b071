' Prints a bank remittance slip for direct debits from a DataTable in which each row is one
' operation and REP_NUM groups the rows into remittances. The constructor stores the header texts,
' wraps the table in a DataView sorted by REP_NUM first, and reads one ini switch. Me_BeforePrint
' resets every cursor field, fills the page header and makes the Detail band repeat once per
' remittance. Each Detail pass moves to the next REP_NUM and loads its rows. Each
' DetailOperation_1 pass prints the next of those rows, and GroupHeader_0 reads the remittance
' totals using the same cursors, so all of them depend on Me_BeforePrint running first.
Option Strict Off
Option Explicit On

Imports TurboDLL.General

Public Class XR_PREL_RemisePrelevements

    ''' <summary>
    ''' True when a page break follows the current remittance. GroupHeader_0 then reads the first
    ''' row of the next remittance instead of the current one.
    ''' </summary>
    Private blnSautDePageAffiche As Boolean = False
    Private intParcourir As Integer = 0
    Private viewDataView As DataView = Nothing

    Private strNomSoc As String = ""
    Private strAgence As String = ""
    Private strRib As String = ""
    Private strFax As String = ""
    Private strNoEmetteur As String = ""
    Private strContact As String = ""
    Private strTelContact As String = ""
    Private strFaxContact As String = ""
    Private strBordereauSimplifie As String = ""
    Private strMediaUtilise As String = ""

    ''' <summary>
    ''' Rows of the remittance being printed, in the view's sort order. Nothing until the first
    ''' Detail pass.
    ''' </summary>
    Private tabDataRowEnTraitement() As DataRow = Nothing
    ''' <summary>
    ''' REP_NUM of the remittance being printed; -1 means none has been picked yet.
    ''' </summary>
    Private intREP_NUMPrecedent As Integer = -1
    ''' <summary>
    ''' Index in viewDataView of the first row of the current remittance; -1 before the first.
    ''' </summary>
    Private intPositionTraitementTable As Integer = -1
    ''' <summary>
    ''' Index in tabDataRowEnTraitement of the last operation printed; -1 restarts the operation
    ''' loop for a new remittance.
    ''' </summary>
    Private intOperationTraiteePrecedement As Integer = -1
    Public Sub New(ByVal dTablePP As DataTable, ByVal Nom_SocPP As String, ByVal AgencePP As String, ByVal RibPP As String, _
                        ByVal FaxPP As String, ByVal no_emetteurPP As String, ByVal ContactPP As String, ByVal TelContactPP As String, _
                        ByVal FaxContactPP As String, ByVal BordereauSimplifiePP As String, ByVal MediaUtilisePP As String, _
                        ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)
        MyBase.New()

        Try

            'Cet appel est requis par le Win Form Designer.
            InitializeComponent()

            ' Exiting here leaves viewDataView as Nothing, so printing only raises the empty-data
            ' alert.
            If gblnAdministrationDesLanguesEnCours Then
                Exit Sub
            End If

            strNomSoc = Nom_SocPP
            strAgence = AgencePP
            strRib = RibPP
            strFax = FaxPP
            strNoEmetteur = no_emetteurPP
            strContact = ContactPP
            strTelContact = TelContactPP
            strFaxContact = FaxContactPP
            strBordereauSimplifie = BordereauSimplifiePP
            strMediaUtilise = MediaUtilisePP

            '***Instanciation TableDataSource***
            viewDataView = New DataView(dTablePP)

            Dim objGestionFichierIniBPEURO As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))
            ' Only the text TRUE, in any case, shows the code column. A missing key returns -1 and
            ' hides it.
            If objGestionFichierIniBPEURO.LireINI("GENERAL", "AfficherCodeDansBordereau", "-1").ToUpper = "TRUE" Then
                lblCodeDestinataire.Visible = True
                lblDEST_CODE.Visible = True
            Else
                lblCodeDestinataire.Visible = False
                lblDEST_CODE.Visible = False
            End If

            Me.Name = "XR_PREL_RemisePrelevements"

            '***Tri***
            Try
                ' REP_NUM is always the first sort key, so the rows of one remittance sit next to
                ' each other. The counting loop and the cursor logic below rely on this.
                If strFunctionOrdre(strTabTriPP, strTabOrdreTriPP) = "" Then
                    viewDataView.Sort = "REP_NUM"
                Else
                    viewDataView.Sort = "REP_NUM, " & strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
                End If
            Catch Except As Exception
            End Try

            Me.Text31.Text = gstrNomProduit
            GeneralRechercherControlATraduireEtat(CType(Me, DevExpress.XtraReports.UI.XRControl))

        Catch ex As Exception
            ' The rebuilt message drops the last character of the original one and appends the
            ' text after the last dot of Me.ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        Dim intMontantTotal, intNombreTotal As Integer
        ' The cursors are reset on every print so that regenerating the document starts again from
        ' the first remittance.
        intParcourir = 0
        intREP_NUMPrecedent = -1
        intPositionTraitementTable = -1
        intOperationTraiteePrecedement = -1
        tabDataRowEnTraitement = Nothing
        blnSautDePageAffiche = False

        If viewDataView Is Nothing OrElse viewDataView.Count = 0 Then '24/06/2008: véfirier si la DataView est pleine avant de traiter les données
            AlerteAfficherMessage(8117, Traduire("La table des données est vide pour l'édition :") & " " & Me.Name, "", "")
            Exit Sub
        End If

        '***Date***
        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")


        Me.lblTitre.Text = Traduire("Bordereau de remise en banque de Prélèvements télétransmis")

        '***Remettant***
        Me.lblRemettant.Text = strNomSoc

        '***Contact***
        If strContact = "" Then
            Me.GroupHeaderContact.Visible = False
        Else
            Me.GroupHeaderContact.Visible = True
            Me.lblContact.Text = strContact
        End If

        '***Tél***
        If strTelContact = "" Then
            Me.GroupHeaderTel.Visible = False
        Else
            Me.GroupHeaderTel.Visible = True
            Me.lblTelContact.Text = strTelContact
        End If

        '***Fax***
        If strFaxContact = "" Then
            Me.GroupHeaderFax.Visible = False
        Else
            Me.GroupHeaderFax.Visible = True
            Me.lblFax.Text = strFaxContact
        End If

        '***Domiciliation***
        Dim strDomiciliation As String = strAgence
        ' An agency A with fax F gives "A (N° Fax : F)"; with no fax only the agency is shown.
        If strFax <> "" Then
            strDomiciliation = strDomiciliation & " (" & Traduire("N° Fax") & " : " & strFax & ")"
        End If
        Me.lblDomiciliation.Text = strDomiciliation

        '***Adresse Virement***
        Me.lblRib.Text = strRib

        '***No Emetteur***
        If strNoEmetteur = "" Then
            Me.lblEmetteur.Text = "-"
        Else
            Me.lblEmetteur.Text = strNoEmetteur
        End If

        '***Calculs***
        intMontantTotal = -1
        ' intMontantTotal holds the previous REP_NUM here, not an amount. The count goes up at
        ' each change, so sorted REP_NUM 5,5,7,7,7,9 gives 3. Rows with an empty REP_NUM are
        ' skipped.
        intNombreTotal = 0
        Dim viewDataRowView As DataRowView
        For Each viewDataRowView In viewDataView
            If TransformeCStr(viewDataRowView.Item("REP_NUM"), False, True) <> "" Then
                If TransformeCInt(viewDataRowView.Item("REP_NUM"), 0) <> intMontantTotal OrElse intMontantTotal = -1 Then
                    intMontantTotal = TransformeCInt(viewDataRowView.Item("REP_NUM"), 0)
                    intNombreTotal = intNombreTotal + 1
                End If
            End If
        Next
        ' The Detail band has no data source of its own, so it repeats once per remittance counted
        ' above.
        Me.Detail.RepeatCountOnEmptyDataSource = intNombreTotal
        Me.Detail.PrintOnEmptyDataSource = True
        ' Tag holds how many remittances are still to finish. It is decremented after each
        ' remittance, and the page break shows only while it is above zero, so no
        ' break follows the last remittance.
        Me.Detail.Tag = intNombreTotal

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        Dim i1 As Integer

        ' The scan restarts at row 0 each time and takes the first row past the current position
        ' whose REP_NUM differs. With 5,5,7,7,7,9, the first pass stops at row 0 and the second at
        ' row 2.
        For i1 = 0 To viewDataView.Count - 1
            If TransformeCStr(viewDataView(i1)("REP_NUM"), False, True) <> "" AndAlso (TransformeCInt(viewDataView(i1)("REP_NUM"), 0) <> intREP_NUMPrecedent OrElse intREP_NUMPrecedent = -1) Then
                If i1 > intPositionTraitementTable Then

                    intREP_NUMPrecedent = TransformeCInt(viewDataView(i1)("REP_NUM"), 0)
                    intPositionTraitementTable = i1

                    'On a trouvé le prochain REP_NUM. Il faut maintenant déterminer le nombre d'opérations associées à cette remise en banque (REP_NUM)
                    tabDataRowEnTraitement = viewDataView.Table.Select("REP_NUM = " & CStr(intREP_NUMPrecedent), viewDataView.Sort)
                    intOperationTraiteePrecedement = -1
                    ' The operation band repeats once per row of this remittance.
                    Me.DetailOperation_1.RepeatCountOnEmptyDataSource = tabDataRowEnTraitement.Length
                    Exit For

                End If
            End If
        Next

        ' A simplified slip prints only the remittance headers. HideAllDetails turns on the page
        ' break band, which is hidden again after the last remittance.
        If strBordereauSimplifie = "True" Then
            'Ne pas afficher les données de l'opération
            HideAllDetails()
            Me.DetailOperation_1.Visible = False
            ' Tag is numeric only after Me_BeforePrint has stored the count.
            If IsNumeric(Me.Detail.Tag) Then
                Me.Detail.Tag = CInt(Me.Detail.Tag) - 1
                Me.DetailSautDePage.Visible = CInt(Me.Detail.Tag) > 0
            End If
            blnSautDePageAffiche = Me.DetailSautDePage.Visible
        End If

    End Sub

    Private Sub DetailOperation_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailOperation_1.BeforePrint

        Dim i1 As Integer

        ' Each pass prints the first row after the last one printed, then stops.
        For i1 = 0 To tabDataRowEnTraitement.Length - 1
            If i1 > intOperationTraiteePrecedement Then
                intOperationTraiteePrecedement = i1

                Me.lblPRE_RS.Text = TransformeCStr(tabDataRowEnTraitement(i1)("PRE_RS"), False, True)
                ' Convert.ToString keeps a string code as is. A null gives an empty text and another
                ' type gives its text form.
                Me.lblDEST_CODE.Text = Convert.ToString(tabDataRowEnTraitement(i1)("DEST_CODE")) 'Possibilité que le DEST_CODE commence par des '0'
                Me.lblPRE_AGENCE.Text = TransformeCStr(tabDataRowEnTraitement(i1)("PRE_AGENCE"), False, True)
                Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.Text = TransformeCStr(tabDataRowEnTraitement(i1)("PRE_CB"), False, True) & " " & TransformeCStr(tabDataRowEnTraitement(i1)("PRE_CG"), False, True) & " " & TransformeCStr(tabDataRowEnTraitement(i1)("PRE_COMPTE"), False, True) & " " & TransformeCStr(tabDataRowEnTraitement(i1)("PRE_CLERIB"), False, True)
                ' Group and decimal separators follow the current culture, and a missing amount
                ' prints as 0.00 EUR.
                Me.lblPRE_MONTANT.Text = Format(TransformeCDbl(tabDataRowEnTraitement(i1)("PRE_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR"
                Me.lblPRE_LIBELLE.Text = TransformeCStr(tabDataRowEnTraitement(i1)("PRE_LIBELLE"), False, True)
                Me.lblPRE_REF.Text = TransformeCStr(tabDataRowEnTraitement(i1)("PRE_REF"), False, True)
                Exit For
            End If
        Next

        ' After Exit For, i1 is the row just printed. If no row was left, the VB loop counter ends
        ' at Length, the test fails and the count is not decremented twice.
        If i1 = tabDataRowEnTraitement.Length - 1 Then
            'On est sur la dernière opération sélectionnée
            If IsNumeric(Me.Detail.Tag) Then
                Me.Detail.Tag = CInt(Me.Detail.Tag) - 1 'Modifier le nombre de sauts de pages à afficher
                If CInt(Me.Detail.Tag) > 0 Then
                    'Afficher le saut de page
                    Me.DetailSautDePage.Visible = True
                    blnSautDePageAffiche = True
                Else
                    Me.DetailSautDePage.Visible = False
                    blnSautDePageAffiche = False
                End If
            End If
        End If

    End Sub

    Private Sub GroupHeader_0_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeader_0.BeforePrint
        Dim i1 As Integer = 0
        Dim iLengthTabDataRow As Integer = -1

        If tabDataRowEnTraitement Is Nothing Then
            'Remise en banque banque sans opérations
            iLengthTabDataRow = -1
        Else
            iLengthTabDataRow = tabDataRowEnTraitement.Length
        End If

        If Not IsNothing(viewDataView) Then
            If viewDataView.Count = 0 Then Exit Sub
            ' This exits once the current remittance reaches the end of the view. On the first
            ' call, -1 plus -1 never passes the test.
            If intPositionTraitementTable + iLengthTabDataRow >= viewDataView.Count Then Exit Sub

            ' The first header reads row 0, before any Detail pass has set the cursors.
            If intPositionTraitementTable = -1 Then
                i1 = 0
            Else
                If Not blnSautDePageAffiche Then
                    i1 = intPositionTraitementTable
                Else
                    If viewDataView.Count > 0 Then
                        ' After a page break, the header belongs to the next remittance, whose
                        ' first row follows the current block. A position of 0 with 2 rows gives
                        ' row 2.
                        i1 = intPositionTraitementTable + tabDataRowEnTraitement.Length
                    End If
                End If
            End If

            ' An empty total shows "-" instead of a formatted 0.00.
            If TransformeCStr(viewDataView(i1)("MONTANT_TOTAL"), False, True) = "" Then
                lblMontantDeLaRemiseEUR_1.Text = "-"
            Else
                lblMontantDeLaRemiseEUR_1.Text = Format(TransformeCDbl(viewDataView(i1)("MONTANT_TOTAL"), 0), "###,###,###,###,###,##0.00") & " EUR"
            End If

            If TransformeCStr(viewDataView(i1)("NOMBRE_TOTAL"), False, True) = "" Then
                lblNombreDEuroprelevementsSEPA_1.Text = "-"
            Else
                lblNombreDEuroprelevementsSEPA_1.Text = TransformeCStr(viewDataView(i1)("NOMBRE_TOTAL"), False, True)
            End If

            If TransformeCStr(viewDataView(i1)("PRE_EXECUTION"), False, True) = "" Then
                lblDateDExecution_1.Text = "-"
            Else
                ' The text is parsed back with CDate and shown in the general date format. Text
                ' that does not parse as a date throws.
                lblDateDExecution_1.Text = Format(CDate(TransformeCStr(viewDataView(i1)("PRE_EXECUTION"), False, True)))
            End If

            lblReferenceRemise_1.Text = TransformeCStr(viewDataView(i1)("REP_REFERENCE"), False, True)
            lblTypeRemise.Text = TransformeCStr(viewDataView(i1)("TYPE_LIBELLE"), False, True)
        End If

    End Sub


    ''' <summary>
    ''' Hides every control of GroupHeader_1 and both cross-band boxes, then shows the page break.
    ''' Detail_BeforePrint hides the break again after the last remittance.
    ''' </summary>
    Public Sub HideAllDetails()
        For Each oCTRL As DevExpress.XtraReports.UI.XRControl In Me.GroupHeader_1.Controls
            oCTRL.Visible = False
        Next

        'Masquer les CrossBandBox
        Me.XrCrossBandBox2.Visible = False
        Me.XrCrossBandBox3.Visible = False

        'Afficher le saut de page
        Me.DetailSautDePage.Visible = True

    End Sub

End Class

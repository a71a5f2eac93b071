' Prints a bank remittance slip for SEPAmail payment requests as a report. Its Detail band repeats
' once per distinct REDRE_NUM batch, and its inner DetailOperation band repeats once per request
' row of that batch. The constructor stores the issuer's header values and wraps the data table in
' a view sorted first by REDRE_NUM, so each batch's rows are contiguous. Me_BeforePrint fills the
' fixed header, counts the batches and sets the repeat counts. Then each Detail pass loads the
' next batch, each DetailOperation pass prints the next row of it, and GroupHeader1 picks the view
' row whose batch totals it shows. These handlers share cursor fields (previous REDRE_NUM, table
' position, operation index, Detail.Tag countdown, page-break flag) that Me_BeforePrint resets, so
' they depend on that print order.
Imports System.Drawing.Printing
Imports System.IO
Imports TurboDLL

Public Class XR_SMR_MissiveDRE

    ''' <summary>
    ''' Category purpose code. When it is not empty, Me_BeforePrint appends it and its translated
    ''' label to the transfer-type title.
    ''' </summary>
    Private strCategoryPurpose As String = "" '  Cut Chq Non

    ''' <summary>
    ''' Set by DetailOperation_BeforePrint when a batch's last row has printed and more batches
    ''' remain. GroupHeader1_BeforePrint then reads totals from the row just past the current batch
    ''' instead of from the current batch.
    ''' </summary>
    Private blnSautDePageAffiche As Boolean = False

    Private intParcourir As Integer = 0

    ''' <summary>
    ''' View over the constructor's table, sorted with REDRE_NUM as the first key. Every handler
    ''' indexes rows through it, and it stays Nothing when the constructor exits early for language
    ''' administration.
    ''' </summary>
    Private viewDataView As DataView = Nothing


    ''' <summary>
    ''' Issuer header values copied from the constructor arguments and written into labels by
    ''' Me_BeforePrint. An empty contact, phone, fax or ultimate-creditor name hides its own group
    ''' header band.
    ''' </summary>
    Private strNomSoc As String = ""
    Private strDeviseCompte As String = ""
    Private strSiret As String = ""
    Private strAgence As String = ""
    Private strIbanSoc As String = ""
    Private strQXBANSoc As String = ""
    Private strFax As String = ""
    Private strNoEmetteur As String = ""

    Private strContact As String = ""
    Private strTelContact As String = ""
    Private strFaxContact As String = ""

    Private strBanque As String = ""
    Private strReference As String = ""
    Private strUltimatecreditorRS As String = ""
    Private strUltimatecreditorAD1 As String = ""
    Private strUltimatecreditorAD2 As String = ""
    ''' <summary>
    ''' When True, this acts like General.IsEditionSimplifiee: the operation rows are hidden and a
    ''' page break follows each batch.
    ''' </summary>
    Private blnForcerEditionSimplifiee As Boolean = False


    ''' <summary>
    ''' Récupération des données en base IDEM que pour un Redre_num 
    ''' Permet de simplifier les méthodes Details_BeforePrint...
    ''' </summary>
    ''' <remarks></remarks>
    Private tabDataRowEnTraitement() As DataRow = Nothing

    ''' <summary>
    ''' ID d'un REDRE_NUM pour permettre de savoir quand pour quel ID_BENEF on fait un changement de page
    ''' </summary>
    ''' <remarks></remarks>
    Private intREDRE_NUMPrecedent As Integer = -1

    ''' <summary>
    ''' Position dans le datable de la première ligne d'ordre dont le REDRE_NUM est inconnu dans la variable intREDRE_NUMPrecedent
    ''' </summary>
    ''' <remarks></remarks>
    Private intPositionTraitementTable As Integer = -1

    ''' <summary>
    ''' Indice de l'opération en cours de traitement
    ''' </summary>
    ''' <remarks></remarks>
    Private intOperationTraiteePrecedement As Integer = -1


    ''' <summary>
    ''' strTabTriPP and strTabOrdreTriPP are turned by General.strFunctionOrdre into extra sort keys
    ''' placed after REDRE_NUM. Any exception raised during construction is rethrown with the class
    ''' name added to its message.
    ''' </summary>
    Public Sub New(ByVal strCategoryPurposePP As String, _
                   ByVal dTablePP As DataTable, _
                       ByVal Nom_SocPP As String, _
                       ByVal DeviseComptePP As String, _
                       ByVal SiretPP As String, _
                       ByVal AgencePP As String, _
                       ByVal IbanSocPP As String, _
                       ByVal QXBANSocPP As String, _
                       ByVal FaxPP As String, _
                       ByVal no_emetteurPP As String, _
                       ByVal ContactPP As String, _
                       ByVal TelContactPP As String, _
                       ByVal FaxContactPP As String, _
                       ByVal BanquePP As String, _
                       ByVal ReferencePP As String, _
                       ByVal MediaUtilisePP As String, _
                       ByVal UltimatecreditorRSPP As String, _
                       ByVal UltimatecreditorAD1PP As String, _
                       ByVal UltimatecreditorAD2PP As String, _
                       ByVal strTabTriPP() As String, _
                       ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder, Optional ByVal blnForcerEditionSimplifieePP As Boolean = False)

        MyBase.New()

        Dim objGestionFichierini As GestionDesFichiersIni.GestionFichierIni
        Dim objERREUR, ex As Exception

        Try

            InitializeComponent()

            ' During language administration only the designer controls are built. Every field
            ' keeps its default and viewDataView stays Nothing, so Me_BeforePrint later shows its
            ' empty-table alert.
            If gblnAdministrationDesLanguesEnCours Then
                Exit Sub
            End If

            strCategoryPurpose = strCategoryPurposePP
            strNomSoc = Nom_SocPP
            strDeviseCompte = DeviseComptePP
            strSiret = SiretPP
            strAgence = AgencePP
            strIbanSoc = IbanSocPP
            strQXBANSoc = QXBANSocPP
            strFax = FaxPP
            strNoEmetteur = no_emetteurPP
            strContact = ContactPP
            strTelContact = TelContactPP
            strFaxContact = FaxContactPP
            strBanque = BanquePP
            strReference = ReferencePP
            strUltimatecreditorRS = UltimatecreditorRSPP
            strUltimatecreditorAD1 = UltimatecreditorAD1PP
            strUltimatecreditorAD2 = UltimatecreditorAD2PP
            blnForcerEditionSimplifiee = blnForcerEditionSimplifieePP

            ' The view keeps a reference to dTablePP, so Table.Select in Detail_BeforePrint
            ' searches the same rows the view sorts.
            viewDataView = New DataView(dTablePP)

            ' Récupérer l'option de gestion de ne pas affiché le nom de l'élément pour suprimer l'affichage des nomes de reglement et grille de choix

            objGestionFichierini = New GestionDesFichiersIni.GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))
            ' The key is read from bpeuro.ini beside the executable with default "-1". Only the
            ' text TRUE, in any letter case, shows the beneficiary code caption and value.
            If objGestionFichierini.LireINI("GENERAL", "AfficherCodeDansBordereau", "-1").ToUpper = "TRUE" Then
                lblCodeBeneficiaire.Visible = True
                lblDEST_CODE.Visible = True
            Else
                lblCodeBeneficiaire.Visible = False
                lblDEST_CODE.Visible = False
            End If


            ' Name is also the text shown in the empty-table alert raised by Me_BeforePrint.
            Name = "XR_SMR_MissiveDRE"

            '' Mode d'appliquer des tris sur le report 
            '' Création des tris sur la table en interne 
            ''==============================
            Try

                ' REDRE_NUM stays the first key in both branches because the batch count and
                ' Detail_BeforePrint rely on all rows of one REDRE_NUM being next to each other.
                If General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP) = "" Then
                    ' Avoir un tri par defaut qui n'est pas "BENEF" car le tri d'aprés le bénéficiare est interduit 
                    viewDataView.Sort = "REDRE_NUM"
                Else
                    viewDataView.Sort = "REDRE_NUM, " & General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
                End If
            Catch ex1 As Exception
                ' A failure while building or applying the sort is only kept in ex, so
                ' construction continues with whatever order the view already had.
                ex = ex1
            End Try

            ' Récupération du nom du produit 
            Text31.Text = TurboDLL.General.gstrNomProduit


            'On appelle la procédure qui permet du traduire les contrôles.
            GeneralRechercherControlATraduireEtat(Me)


        Catch objERREUR
            Dim strMes As String
            ' The last character of the original message is dropped, then the class's short name
            ' (the text after the last dot of ToString) is appended. Only this text is carried by
            ' the new exception.
            strMes = objERREUR.Message.Remove(objERREUR.Message.Length - 1) & " dans la création de " & Me.ToString().Substring(Me.ToString.LastIndexOf(".") + 1)
            Throw New Exception(strMes)
        End Try

    End Sub

    ''' <summary>
    ''' Runs once before the report prints. It sets titles and header labels, resets the cursor
    ''' fields shared with the band handlers, and decides how many times the Detail band repeats.
    ''' </summary>
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        Dim dataRowView As DataRowView
        Dim intCountNbOrdre As Integer
        Dim intREDRE_NUM As Integer
        Dim strTitre As String

        ' gintMediaUtilise = 1 selects the teletransmitted title; any other value selects the
        ' magnetic one.
        If gintMediaUtilise = 1 Then
            Me.lblTitre.Text = TurboDLL.General.Traduire("Bordereau de remise en banque de demandes de règlement SEPAmail télétransmis")
        Else
            Me.lblTitre.Text = TurboDLL.General.Traduire("Bordereau de remise en banque de demandes de règlement SEPAmail magnétiques")
        End If

        ' Resetting the cursors here lets a second print or preview start again from the first
        ' batch instead of continuing after the last one.
        intParcourir = 0
        intREDRE_NUMPrecedent = -1
        intPositionTraitementTable = -1
        intOperationTraiteePrecedement = -1

        ' With no rows the alert is shown and the method ends before any repeat count is set, so
        ' no batch is counted.
        If viewDataView Is Nothing OrElse viewDataView.Count = 0 Then
            Alerte1.AlerteAfficherMessage(8117, TurboDLL.General.Traduire("La table des données est vide pour l'édition : ") & Me.Name, "", "")
            Exit Sub
        End If

        strTitre = TurboDLL.General.Traduire("Demande de règlement SEPAmail")
        If Not TurboDLL.General.IsEmpty(Me.strCategoryPurpose, True) Then
            ' {0} receives the raw purpose code and {1} its label from
            ' General.TraduireCategoryPurpose, both placed after the translated base title.
            strTitre = String.Format(TurboDLL.General.Traduire("Demande de règlement SEPAmail") & " - {0} ({1})", Me.strCategoryPurpose, General.TraduireCategoryPurpose(Me.strCategoryPurpose))
        End If
        Me.XrLabelTypeVirement_Value.Text = strTitre


        'Récupère la dte du jour et mise en forme
        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        Me.lblRemettant.Text = Me.strNomSoc
        ' Each optional contact line has its own group header band. That band is hidden when the
        ' value is empty, so no blank captioned line is printed.
        If Me.strContact <> "" Then
            Me.GroupHeaderContact.Visible = True
            Me.lblContact.Text = TurboDLL.General.Traduire("Contact :") & " " & Me.strContact
        Else
            Me.GroupHeaderContact.Visible = False
        End If
        If Me.strTelContact <> "" Then
            Me.GroupHeaderTel.Visible = True
            Me.lblTelContact.Text = TurboDLL.General.Traduire("Tél. :") & " " & Me.strTelContact
        Else
            Me.GroupHeaderTel.Visible = False
        End If
        If Me.strFaxContact <> "" Then
            Me.GroupHeaderFax.Visible = True
            Me.lblFax.Text = TurboDLL.General.Traduire("Fax :") & " " & Me.strFaxContact
        Else
            Me.GroupHeaderFax.Visible = False
        End If

        Me.lblSiret.Text = Me.strSiret

        If Me.strUltimatecreditorRS <> "" Then
            Me.GroupHeaderUltimate.Visible = True
            Me.lblUltimate.Text = Me.strUltimatecreditorRS
        Else
            Me.GroupHeaderUltimate.Visible = False
        End If

        Dim strDomicil As String = Me.strAgence
        ' Example: agency "PARIS" with fax "0102" prints "PARIS (N° Fax : 0102)"; without a fax,
        ' only the agency is printed.
        If Me.strFax <> "" Then
            strDomicil = strDomicil & " (" & TurboDLL.General.Traduire("N° Fax :") & " " & Me.strFax & ")"
        End If

        Me.lblDomiciliation.Text = strDomicil
        Me.lblBanque.Text = Me.strBanque
        Me.lblIBANSociete.Text = Me.strIbanSoc
        Me.lblQXBANSociete.Text = Me.strQXBANSoc


        intREDRE_NUM = -1
        intCountNbOrdre = 0

        ' Counts batches as changes of REDRE_NUM between consecutive rows of the sorted view,
        ' skipping rows whose REDRE_NUM is blank. For example, the values blank, 7, 7, 9 give 2.
        For Each dataRowView In viewDataView
            If TurboDLL.General.TransformeCStr(dataRowView("REDRE_NUM"), False, True) = "" Then
                ' Demande de règlement non télétransmise
            Else
                ' The -1 test makes the first numbered row always open a batch.
                If TurboDLL.General.TransformeCInt(dataRowView("REDRE_NUM"), 0D) <> intREDRE_NUM OrElse intREDRE_NUM = -1 Then
                    intREDRE_NUM = TurboDLL.General.TransformeCInt(dataRowView("REDRE_NUM"), 0D)
                    intCountNbOrdre = intCountNbOrdre + 1
                End If


            End If
        Next

        ' In simplified mode only one line per batch remains: the operation rows, the cross-band
        ' boxes and the group header and footer are hidden.
        If General.IsEditionSimplifiee OrElse blnForcerEditionSimplifiee Then
            ' Annulation des lignes de details 
            DetailOperation.Visible = False
            XrCrossBandBox2.Visible = False
            XrCrossBandBox1.Visible = False
            GroupHeader.Visible = False
            GroupFooter.Visible = False
        End If

        ' Detail prints on an empty data source and repeats once per batch. Tag holds the same
        ' count, and DetailOperation_BeforePrint decrements it to know when the last batch has
        ' ended.
        Detail.RepeatCountOnEmptyDataSource = intCountNbOrdre
        Detail.PrintOnEmptyDataSource = True
        Detail.Tag = intCountNbOrdre
    End Sub

    ''' <summary>
    '''  Récupération d'un REDRE_NUM pour faire un saut de page lorsque le REDRE_NUM n'est plus identique
    '''  et gére une pagination par beneficiaire au sein d'un saut de page
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' Each Detail pass moves to the next batch: the first row past intPositionTraitementTable
        ' whose REDRE_NUM is set and differs from the previous batch's number.
        Dim intOrdreEnCours As Integer

        For intOrdreEnCours = 0 To Me.viewDataView.Count - 1
            If TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intOrdreEnCours)("REDRE_NUM"), False, True) <> "" AndAlso (TurboDLL.General.TransformeCInt(Me.viewDataView.Item(intOrdreEnCours)("REDRE_NUM"), 0D) <> Me.intREDRE_NUMPrecedent OrElse Me.intREDRE_NUMPrecedent = -1) Then
                ' Rows at or before the current position belong to batches already printed.
                ' Example: rows 0-2 hold 7 and row 3 holds 9; with position 0 and previous 7, row
                ' 3 is chosen.
                If intOrdreEnCours > intPositionTraitementTable Then

                    Me.intREDRE_NUMPrecedent = TurboDLL.General.TransformeCInt(Me.viewDataView(intOrdreEnCours)("REDRE_NUM"), 0D)
                    ' The stored position is the first view row of the new batch;
                    ' GroupHeader1_BeforePrint adds the batch length to it to reach the following
                    ' batch.
                    Me.intPositionTraitementTable = intOrdreEnCours

                    ' All rows of the batch come from the table with this filter. The view's
                    ' sort keys are passed to Select.
                    Me.tabDataRowEnTraitement = Me.viewDataView.Table.Select("REDRE_NUM = " & CStr(Me.intREDRE_NUMPrecedent), Me.viewDataView.Sort)
                    ' Resetting the operation index makes DetailOperation start again at the new
                    ' batch's first row. The repeat count prints one operation band per row, e.g.
                    ' 3 bands for 3 rows with REDRE_NUM = 9.
                    Me.intOperationTraiteePrecedement = -1
                    Me.DetailOperation.RepeatCountOnEmptyDataSource = Me.tabDataRowEnTraitement.Length

                    Exit For
                End If
            End If
        Next

        ' In simplified mode the page break after each batch is switched on here, because the
        ' hidden DetailOperation band never toggles it.
        If General.IsEditionSimplifiee OrElse blnForcerEditionSimplifiee Then
            ' Permet d'afficher un saut de page par vire-compte 
            Me.DetailSautDePage.Visible = True
        End If


    End Sub

    ''' <summary>
    ''' Gérer la pagination pour un même vire compte par une itération sur les REDRE
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' - Permet de savoir quand il faut une saut de page suple : blnSautDePageAffiche
    ''' - Permet de connaitre la position du dernier datarow traité dans la table à afficher : intPositionTraitementTable
    ''' </remarks>
    Private Sub DetailOperation_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailOperation.BeforePrint
        ' Each pass prints the next row of the current batch. The loop stops at the first index
        ' above intOperationTraiteePrecedement, records that index, fills the labels and exits.
        Dim intItemTemp As Integer = 0
        Dim intOrdre As Integer = 0
        Dim strIbanFormatter As String
        Dim strDateExpirationTemp As String

        For intItemTemp = intOrdre To Me.tabDataRowEnTraitement.Length - 1

            If intItemTemp > Me.intOperationTraiteePrecedement Then
                Me.intOperationTraiteePrecedement = intItemTemp

                Me.lblBeneficiaire.Text = TurboDLL.General.TransformeCStr(Me.tabDataRowEnTraitement(intItemTemp)("DRE_RS"), False, True)
                Me.lblDEST_CODE.Text = TurboDLL.General.TransformeCStr(Me.tabDataRowEnTraitement(intItemTemp)("DEST_CODE"), False, True)

                ' The final-recipient label is shown only when NOM_OPERANT_BIS has text, with the
                ' value on a new line under its caption.
                If TurboDLL.General.TransformeCStr(Me.tabDataRowEnTraitement(intItemTemp)("NOM_OPERANT_BIS"), False, True).ToString <> "" Then

                    Me.lblNomOperantBis.Visible = True
                    Me.lblNomOperantBis.Text = TurboDLL.General.Traduire("Dest. final :") & " " & vbNewLine & TurboDLL.General.TransformeCStr(Me.tabDataRowEnTraitement(intItemTemp)("NOM_OPERANT_BIS"), False, True)

                Else

                    Me.lblNomOperantBis.Visible = False

                End If

                strIbanFormatter = String.Empty
                ' IBANs longer than 4 characters are printed in blocks of four separated by
                ' spaces. For a 27-character IBAN, six full blocks are built and the branch at
                ' position 25 adds the last 3 characters. An empty or shorter IBAN leaves the text
                ' empty.
                If Not TurboDLL.General.IsEmpty(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), True) AndAlso TurboDLL.General.TransformeCStr(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), False, True).Length > 4 Then
                    strIbanFormatter = Mid(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), 1, 4)

                    If TurboDLL.General.TransformeCStr(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), False, True).ToString.Length >= 8 Then
                        strIbanFormatter = strIbanFormatter & " " & Mid(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), 5, 4)
                    Else
                        strIbanFormatter = strIbanFormatter & " " & Mid(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), 5, TurboDLL.General.TransformeCStr(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), False, True).ToString.Length - 4)
                    End If

                    If TurboDLL.General.TransformeCStr(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), False, True).ToString.Length >= 12 Then
                        strIbanFormatter = strIbanFormatter & " " & Mid(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), 9, 4)
                    Else
                        strIbanFormatter = strIbanFormatter & " " & Mid(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), 9, TurboDLL.General.TransformeCStr(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), False, True).ToString.Length - 4)
                    End If

                    If TurboDLL.General.TransformeCStr(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), False, True).ToString.Length >= 16 Then
                        strIbanFormatter = strIbanFormatter & " " & Mid(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), 13, 4)
                    Else
                        strIbanFormatter = strIbanFormatter & " " & Mid(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), 13, TurboDLL.General.TransformeCStr(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), False, True).ToString.Length - 4)
                    End If

                    If TurboDLL.General.TransformeCStr(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), False, True).ToString.Length >= 20 Then
                        strIbanFormatter = strIbanFormatter & " " & Mid(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), 17, 4)
                    Else
                        strIbanFormatter = strIbanFormatter & " " & Mid(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), 17, TurboDLL.General.TransformeCStr(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), False, True).ToString.Length - 4)
                    End If

                    If TurboDLL.General.TransformeCStr(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), False, True).ToString.Length >= 24 Then
                        strIbanFormatter = strIbanFormatter & " " & Mid(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), 21, 4)
                    Else
                        strIbanFormatter = strIbanFormatter & " " & Mid(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), 21, TurboDLL.General.TransformeCStr(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), False, True).ToString.Length - 4)
                    End If

                    If TurboDLL.General.TransformeCStr(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), False, True).ToString.Length >= 28 Then
                        ' From 28 characters on, the block starting at 25 is closed and everything
                        ' from position 29 onward is appended as one final group.
                        strIbanFormatter = strIbanFormatter & " " & Mid(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), 25, 4) & " " & Mid(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), 29, Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN").ToString.Length - 4)
                    Else
                        strIbanFormatter = strIbanFormatter & " " & Mid(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), 25, TurboDLL.General.TransformeCStr(Me.tabDataRowEnTraitement(intItemTemp)("DRE_IBAN"), False, True).ToString.Length - 4)
                    End If
                End If
                ' A QXBAN value other than empty or "QX" is printed exactly as stored; otherwise
                ' the formatted IBAN is printed in the same label.
                If TurboDLL.General.IsEmpty(Me.tabDataRowEnTraitement(intItemTemp)("DRE_QXBAN"), True) OrElse Me.tabDataRowEnTraitement(intItemTemp)("DRE_QXBAN").ToString = "QX" Then
                    Me.lblIBAN_QXBAN.Text = strIbanFormatter
                Else
                    Me.lblIBAN_QXBAN.Text = Me.tabDataRowEnTraitement(intItemTemp)("DRE_QXBAN")
                End If

                ' The pair of flags is tested first, so the two single-flag branches only catch
                ' rows where exactly one flag is true. Neither flag prints "-".
                If TurboDLL.General.TransformeCBool(Me.tabDataRowEnTraitement(intItemTemp)("MODIF_MONTANT_ACCEPTEE")) AndAlso TurboDLL.General.TransformeCBool(Me.tabDataRowEnTraitement(intItemTemp)("PAIEMENT_IMMEDIAT")) Then
                    Me.lblOptions.Text = TurboDLL.General.Traduire("Montant modifiable et paiement immédiat")
                ElseIf TurboDLL.General.TransformeCBool(Me.tabDataRowEnTraitement(intItemTemp)("MODIF_MONTANT_ACCEPTEE")) Then
                    Me.lblOptions.Text = TurboDLL.General.Traduire("Montant modifiable")
                ElseIf TurboDLL.General.TransformeCBool(Me.tabDataRowEnTraitement(intItemTemp)("PAIEMENT_IMMEDIAT")) Then
                    Me.lblOptions.Text = TurboDLL.General.Traduire("Paiement immédiat")
                Else
                    Me.lblOptions.Text = "-"
                End If

                strDateExpirationTemp = Nothing
                ' DRE_EXPIRATION wins when that column exists. Otherwise the date is the print day
                ' plus NB_JOURS_AVANT_EXPIRATION days, e.g. 10 gives the date ten days later. With
                ' neither column, or an empty value, the label is set to Nothing.
                If Me.viewDataView.Table.Columns.Contains("DRE_EXPIRATION") Then
                    If Not TurboDLL.General.IsEmpty(Me.tabDataRowEnTraitement(intItemTemp)("DRE_EXPIRATION"), True) Then
                        strDateExpirationTemp = Format(Me.tabDataRowEnTraitement(intItemTemp)("DRE_EXPIRATION"), "dd/MM/yyyy")
                    End If
                ElseIf Me.viewDataView.Table.Columns.Contains("NB_JOURS_AVANT_EXPIRATION") Then
                    If Not TurboDLL.General.IsEmpty(Me.tabDataRowEnTraitement(intItemTemp)("NB_JOURS_AVANT_EXPIRATION"), True) Then
                        strDateExpirationTemp = Format(Now.AddDays(TurboDLL.General.TransformeCInt(Me.tabDataRowEnTraitement(intItemTemp)("NB_JOURS_AVANT_EXPIRATION"), 0D)), "dd/MM/yyyy")
                    End If
                End If

                Me.lblDateExpiration.Text = strDateExpirationTemp

                ' Reference and motive are printed with ToString, so a null value prints as empty
                ' text.
                Me.lblReference.Text = Me.tabDataRowEnTraitement(intItemTemp)("DRE_REF_ID").ToString

                Me.lblMotif.Text = Me.tabDataRowEnTraitement(intItemTemp)("DRE_RI").ToString

                ' The attachment mention depends only on ID_PIECE_JOINTE being non-empty, and
                ' stays blank when the column is absent from the table.
                If Me.viewDataView.Table.Columns.Contains("ID_PIECE_JOINTE") Then
                    Me.lblPJ.Text = If(TurboDLL.General.IsEmpty(Me.tabDataRowEnTraitement(intItemTemp)("ID_PIECE_JOINTE"), True), "", "Avec pièce jointe")
                Else
                    Me.lblPJ.Text = ""
                End If

                ' An empty amount leaves the label blank, marking a modifiable amount. Otherwise
                ' 1234.5 prints as 1,234.50 EUR, with separators from the current culture.
                If TurboDLL.General.TransformeCStr(Me.tabDataRowEnTraitement(intItemTemp)("DRE_MONTANT"), False, True) = "" Then
                    ' Montant modifiable
                    Me.lblMontant.Text = ""
                Else
                    Me.lblMontant.Text = Format(TurboDLL.General.TransformeCDbl(Me.tabDataRowEnTraitement(intItemTemp)("DRE_MONTANT"), 0.0), "###,###,###,###,###,##0.00") & " EUR"
                End If


                ' Sortie en sortant de la procédure 
                Exit For

            End If

        Next

        ' After Exit For, intItemTemp is the row just printed, and the countdown in Detail.Tag
        ' drops only when that is the batch's last row. If the loop finds no row, intItemTemp ends
        ' at Length and nothing changes.
        If intItemTemp = Me.tabDataRowEnTraitement.Length - 1 Then
            If IsNumeric(Me.Detail.Tag) Then
                Me.Detail.Tag = DirectCast(Me.Detail.Tag, Integer) - 1

                ' Example: with 3 batches Tag starts at 3. After the first batch's last row it is
                ' 2, so a break is shown and the flag is set. After the third it is 0, so no break
                ' follows the final batch.
                If DirectCast(Me.Detail.Tag, Integer) > 0 Then
                    ' Afficher un saut de page
                    Me.DetailSautDePage.Visible = True

                    Me.blnSautDePageAffiche = True
                Else
                    ' Ne pas afficher un saut de page a la prochaine boucle de traitment
                    Me.DetailSautDePage.Visible = False
                    Me.blnSautDePageAffiche = False


                End If
            End If
        End If


    End Sub

    Private Sub GroupHeader1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeader1.BeforePrint
        ' Chooses which view row supplies the batch date, request count and total amount, then
        ' fills those labels from it.
        Dim intGroupebyInt As Integer = 0
        Dim intTabDataRowEnTraitementCot As Integer = -1


        ' Before the first batch is loaded the array is Nothing, and -1 then stands for its length
        ' in the end-of-view test.
        If Me.tabDataRowEnTraitement Is Nothing Then
            intTabDataRowEnTraitementCot = -1
        Else
            intTabDataRowEnTraitementCot = Me.tabDataRowEnTraitement.Length
        End If

        '' La redondance d'entête est gérée lorsque l'on a pas d'édition simplifiée
        ''==========
        If Not (General.IsEditionSimplifiee OrElse blnForcerEditionSimplifiee) Then
            If IsNothing(viewDataView) Then
                Exit Sub

            ElseIf viewDataView.Count = 0 Then
                Exit Sub

            ElseIf intPositionTraitementTable + intTabDataRowEnTraitementCot >= Me.viewDataView.Count Then
                Exit Sub

            ElseIf intPositionTraitementTable = -1 Then
                ' C'est à la toute première itération 
                intGroupebyInt = 0

            ElseIf Me.blnSautDePageAffiche = False Then
                ' Iteration après le dénombrement des fichiers 
                intGroupebyInt = Me.intPositionTraitementTable

            Else
                ' Itération lors du détail d'un fichier

                If Me.viewDataView.Count > 0 Then
                    ' After a page break the header belongs to the next batch, which starts right
                    ' after the current one in the sorted view. Position 3 plus 2 rows gives row
                    ' 5.
                    intGroupebyInt = Me.intPositionTraitementTable + Me.tabDataRowEnTraitement.Length
                End If

            End If

        Else
            ' In simplified mode the current batch's first row is used, and the -1 start value is
            ' mapped to row 0.
            intGroupebyInt = Me.intPositionTraitementTable
            If intGroupebyInt < 0 Then
                intGroupebyInt = 0
            End If

        End If


        ''  Assignation des valeurs 
        ''=============================
        If TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intGroupebyInt)("REDRE_DATE"), False, True) = "" Then
            ' A blank REDRE_DATE prints "-"; otherwise the text is parsed with CDate.
            Me.lblDateDExecution.Text = "-"
        Else
            ' Format with an empty pattern gives the default date text of the current culture.
            Me.lblDateDExecution.Text = Format(CDate(TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intGroupebyInt)("REDRE_DATE"), False, True)), "")
        End If


        ' Batch totals come from the chosen row's own NOMBRE_TOTAL and MONTANT_TOTAL columns.
        ' Blanks print "-", and the amount uses the same pattern and EUR suffix as the row
        ' amounts.
        If TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intGroupebyInt)("NOMBRE_TOTAL"), False, True) = "" Then
            Me.lblNombreDEuroprelevementsSEPA.Text = "-"
        Else
            Me.lblNombreDEuroprelevementsSEPA.Text = TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intGroupebyInt)("NOMBRE_TOTAL"), False, True)
        End If

        If TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intGroupebyInt)("MONTANT_TOTAL"), False, True) = "" Then
            Me.lblMontantDeLaRemiseEUR.Text = "-"
        Else
            Me.lblMontantDeLaRemiseEUR.Text = Format(TurboDLL.General.TransformeCDbl(Me.viewDataView.Item(intGroupebyInt)("MONTANT_TOTAL"), 0.0), "###,###,###,###,###,##0.00") & " EUR"
        End If


        ' DEBUG 
        '-------------
        Call VisuDataRow_DEBUG(Me.viewDataView)
        '-------------

    End Sub


End Class

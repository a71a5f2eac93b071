' Prints one report of rejected or rectified transfers for a single received file, walking its
' rows with a shared cursor instead of binding the report to data. The constructor filters and
' sorts the rows so that each statement reads 31 (statement header), then its 34 rows (transfers),
' then 39 (closing totals). The main detail band repeats once per 31 row; each pass counts the 34
' rows that follow and sets how often the rejected or the rectified sub-band repeats. The matching
' group footer then consumes the 39 row and loads the header values for the next statement. Every
' handler reads `dvInfo` at `intIndex` and advances it, so the bands must print in this order.
Imports TurboDLL.General

Public Class XR_REL_InfosComplementaires_VirementRejete

    ''' <summary>
    ''' Filtered, sorted view of the file's rows; every band handler reads it at position
    ''' `intIndex`.
    ''' </summary>
    Private dvInfo As DataView = Nothing

    ''' <summary>
    ''' Cursor into `dvInfo` shared by all band handlers; each handler moves it past the row it
    ''' consumed (31, 34 or 39).
    ''' </summary>
    Private intIndex As Int32 = 0
    ''' <summary>
    ''' Number of 34 rows printed since the last 39 footer; reset to 0 by either footer.
    ''' </summary>
    Private intNbVirementRejete As Int32 = 0       '== Initialisation compteur nb virement rejeté
    Private strNomFichier As String = Nothing                '== Nom du fichier TXT de récupération cf. EBICS
    ''' <summary>
    ''' Count of 31 rows in the file, used as the repeat count of the main detail band.
    ''' </summary>
    Private intNbReleve As Int32 = 0

    ''' <summary>
    ''' Header values captured from the row at the cursor by sub_entete_BackupInfos and pushed to
    ''' the labels by sub_entete_RemplirInfos, so that each page header shows the current statement.
    ''' </summary>
    Private entete_NomFichierRemise As String = Nothing          '== Nom du fichier des opérations analysées
    Private entete_DateReception As Date = Nothing         '== Date RECEPTION des données EBICS
    Private entete_DateVirement As Date = Nothing
    Private entete_Domiciliation As String = Nothing
    Private entete_Emetteur As String = Nothing
    Private entete_Title As String = Nothing

    '== Variable servant à terminer le document
    Private blnTerminerDocument As Boolean = False

    '*******************************************************************************************************
    '== TRAITEMENTS DIVERS
    '*******************************************************************************************************
    Public Sub New(ByVal dtDataTableTraitementPP As DataTable, ByVal strNomFichierPP As String)
        ' Any failure below is rethrown with the original message minus its last character,
        ' followed by the short class name.
        MyBase.New()
        Try
            'This call is required by the Windows Form Designer.
            InitializeComponent()

            '== Je quitte si l'on est en train de traduire cet écran
            If gblnAdministrationDesLanguesEnCours Then Return

            '== Je crée ma table mémoire trié par numéro d'enregistrement
            strNomFichier = strNomFichierPP
            ' Single quotes in the file name are doubled so that it stays a valid literal in the
            ' filter expression. Sorting by statement and then by record code puts 31 before 34
            ' and 34 before 39 within each statement, which the cursor logic relies on.
            dvInfo = New DataView(dtDataTableTraitementPP, "NOM_FICHIER='" & Replace(strNomFichier, "'", "''") & "'", "ID_RELEVE ASC, CODE_ENREGISTREMENT ASC", DataViewRowState.CurrentRows)

            '===============================================================================================================
            '== Récupère le nb de relevé présent dans le fichier pour permettre de répéter le détail
            '===============================================================================================================
            intNbReleve = dtDataTableTraitementPP.Select("NOM_FICHIER='" & Replace(strNomFichier, "'", "''") & "' AND CODE_ENREGISTREMENT = 31").Length

            ' Shows the global product name in this label.
            Text26.Text = gstrNomProduit

            '== Traduction automatisée
            GeneralRechercherControlATraduireEtat(Me)
        Catch excErr As Exception
            Throw New Exception(excErr.Message.Remove(excErr.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

#Region "Initialisation du programme"

    ''' <summary>
    ''' Runs before the report prints: rewinds the cursor and loads the header from the first row,
    ''' which is normally the first statement's 31.
    ''' </summary>
    Private Sub XR_REL_InfosComplementaires_VirementRejete_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        Me.intIndex = 0
        sub_entete_BackupInfos()
        sub_entete_RemplirInfos()

        ' The detail band has no data source, so it prints only through this setting, once per
        ' statement; with 3 rows coded 31 it runs 3 times.
        Me.Detail.PrintOnEmptyDataSource = True
        '=== Je répète le détail (correction des RIB suivant le nb de relevé présent dans le fichier)
        Me.Detail.RepeatCountOnEmptyDataSource = Me.intNbReleve
    End Sub

#End Region

#Region "Entête"

    ''' <summary>
    ''' Refills the header labels on each page from the values last captured, which change after
    ''' each 39 footer.
    ''' </summary>
    Private Sub PageHeader_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PageHeader.BeforePrint
        sub_entete_RemplirInfos()
    End Sub

    ''' <summary>
    ''' Copies the header fields from the row at the cursor; past the end it leaves the previous
    ''' values unchanged.
    ''' </summary>
    Private Sub sub_entete_BackupInfos()
        If Me.intIndex < 0 Then Exit Sub

        If intIndex >= dvInfo.Count Then Exit Sub

        ' `.Date` drops any time part so only the day is shown.
        Me.entete_DateReception = CDate(dvInfo.Item(intIndex)("DATE_RECEPTION")).Date
        Me.entete_DateVirement = CDate(dvInfo.Item(intIndex)("DATE_RELEVE")).Date
        Me.entete_Emetteur = dvInfo.Item(intIndex)("EMETEUR")
        ' The bank details are four columns joined with single spaces.
        Me.entete_Domiciliation = dvInfo.Item(intIndex)("DOS_CB").ToString & " " & dvInfo.Item(intIndex)("DOS_CG").ToString & " " & dvInfo.Item(intIndex)("DOS_COMPTE").ToString & " " & dvInfo.Item(intIndex)("DOS_CLERIB").ToString

        Me.entete_NomFichierRemise = strNomFichier

        Me.entete_Title = If(TransformeCStr(dvInfo.Item(intIndex)("CODE_OPERATION"), False, True) = "21" OrElse TransformeCStr(dvInfo.Item(intIndex)("CODE_OPERATION"), False, True) = "12", "Virements rejetés", "Virements rectifiés")
    End Sub

    ''' <summary>
    ''' Pushes the captured header values into the labels and shows exactly one of the two group
    ''' headers, chosen from the title.
    ''' </summary>
    Private Sub sub_entete_RemplirInfos()
        Me.lblDATE_RECEPTION.Text = entete_DateReception
        Me.lblDATE_VIREMENT.Text = entete_DateVirement
        Me.lblEMETTEUR.Text = entete_Emetteur
        Me.lblDOMICILIATION_BANCAIRE.Text = entete_Domiciliation
        Me.lblNOM_FICHIER.Text = Me.entete_NomFichierRemise
        Me.lblTitle.Text = entete_Title
        GroupHeaderRectifie.Visible = entete_Title.Contains("rectifi")
        GroupHeaderVirementRejete.Visible = Not (entete_Title.Contains("rectifi"))
    End Sub

    ''' <summary>
    ''' Expected to land on a 31 row. It picks the sub-band for the statement, counts its 34 rows
    ''' and moves the cursor past the 31 row; rows with any other code leave the cursor unchanged.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' Once all rows are consumed, the extra repetitions do nothing.
        If intIndex >= dvInfo.Count Then Exit Sub

        Dim strCODE_ENREGISTREMENT As String = dvInfo.Item(intIndex)("CODE_ENREGISTREMENT").ToString
        Select Case strCODE_ENREGISTREMENT
            Case "31"
                Dim strCODE_OPERATION As String = dvInfo.Item(intIndex)("CODE_OPERATION").ToString
                Select Case strCODE_OPERATION
                    Case "21", "12"
                        Dim intNbVirementSurOperation As Integer
                        Dim intI As Integer
                        '== Cas de virement rejeté ou rectifié
                        '=======================================================================================================
                        '== Si le prochain enregistrement n'est pas une fin de prélèvement
                        '== Je vais testé combien d'enregistrement sont présent dans le prélèvement actuel
                        '=======================================================================================================
                        '=== Teste le prochain enregistrement
                        If intIndex < dvInfo.Count - 1 Then
                            '=== le prochain enregistrement est un virement
                            If dvInfo.Item(intIndex + 1)("CODE_ENREGISTREMENT").ToString = "34" Then
                                ' Counts the unbroken run of 34 rows after the 31 row. For rows
                                ' 31, 34, 34, 39 the loop counts 2 and stops at the 39, so the
                                ' rejected sub-band repeats twice.
                                intNbVirementSurOperation = 0
                                For intI = intIndex + 1 To dvInfo.Count - 1
                                    If dvInfo.Item(intI)("CODE_ENREGISTREMENT").ToString <> "34" Then
                                        '=== Sort de la boucle en sautant l'incrémentation -1 pour ne pas avoir le de problème de saut de l'enregistrement "39" si en fin de fichier
                                        Exit For
                                    Else
                                        intNbVirementSurOperation += 1
                                    End If
                                Next
                                '== Si le prochain enregistrement n'est pas un virement sur l'opération courante
                                Me.DetailsVirementRejete.PrintOnEmptyDataSource = True
                                Me.DetailsVirementRejete.RepeatCountOnEmptyDataSource = intNbVirementSurOperation
                            Else
                                ' No 34 row follows, so this sub-band is not printed for the
                                ' statement.
                                Me.DetailsVirementRejete.PrintOnEmptyDataSource = False
                            End If
                        Else
                            Me.DetailsVirementRejete.PrintOnEmptyDataSource = False
                        End If
                        ' Only one of the two sub-bands may print for a statement, so the
                        ' rectified one is switched off here.
                        Me.DetailVirementRectifie.PrintOnEmptyDataSource = False

                        ' A statement with no transfers still shows its recap footer.
                        If Me.DetailsVirementRejete.PrintOnEmptyDataSource = False Then
                            Me.AfficherRecapRejete()
                        End If
                        ' Hides the other kind's footer so that only the rejected recap can
                        ' appear.
                        GroupFooterRectifie.Visible = False
                        ' Moves past the 31 row so that the sub-band starts on the first 34 row.
                        Me.intIndex += 1

                    Case Else
                        Dim intNbVirementSurOperation As Integer
                        Dim intI As Integer
                        '== Cas de virement rejeté ou rectifié
                        '=======================================================================================================
                        '== Si le prochain enregistrement n'est pas une fin de prélèvement
                        '== Je vais testé combien d'enregistrement sont présent dans le prélèvement actuel
                        '=======================================================================================================
                        '=== Teste le prochain enregistrement
                        If intIndex < dvInfo.Count - 1 Then
                            '=== le prochain enregistrement est un virement
                            If dvInfo.Item(intIndex + 1)("CODE_ENREGISTREMENT").ToString = "34" Then
                                ' Same count of consecutive 34 rows, this time sizing the
                                ' rectified sub-band.
                                intNbVirementSurOperation = 0
                                For intI = intIndex + 1 To dvInfo.Count - 1
                                    If dvInfo.Item(intI)("CODE_ENREGISTREMENT").ToString <> "34" Then
                                        '== Sort de la boucle en sautant l'incrémentation -1 pour ne pas avoir le de problème de saut de l'enregistrement "39" si en fin de fichier
                                        Exit For
                                    Else
                                        intNbVirementSurOperation += 1
                                    End If
                                Next
                                '== Si le prochain enregistrement n'est pas un virement sur l'opération courante
                                Me.DetailVirementRectifie.PrintOnEmptyDataSource = True
                                Me.DetailVirementRectifie.RepeatCountOnEmptyDataSource = intNbVirementSurOperation
                            Else
                                Me.DetailVirementRectifie.PrintOnEmptyDataSource = False
                            End If
                        Else
                            Me.DetailVirementRectifie.PrintOnEmptyDataSource = False
                        End If
                        ' Switches off the rejected sub-band for this statement.
                        Me.DetailsVirementRejete.PrintOnEmptyDataSource = False

                        If DetailVirementRectifie.PrintOnEmptyDataSource = False Then
                            AfficherRecapRectifie()
                        End If

                        ' Hides the rejected footer so that only the rectified recap can appear.
                        GroupFooterVirementRejete.Visible = False
                        Me.intIndex += 1
                End Select
        End Select
        ' The page-break band prints from here only when neither sub-band prints, that is, for a
        ' statement with no 34 rows; otherwise the sub-band handlers set it.
        DetailPageBreak.PrintOnEmptyDataSource = Not (DetailVirementRectifie.PrintOnEmptyDataSource OrElse DetailsVirementRejete.PrintOnEmptyDataSource)
    End Sub

#End Region
#Region "Détail des virements rejetés"

    ''' <summary>
    ''' Prints one 34 row per repetition and, when the next row is the 39 row, shows the rejected
    ''' recap and decides whether a page break follows.
    ''' </summary>
    Private Sub DetailsVirementRejete_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailsVirementRejete.BeforePrint
        If intIndex >= dvInfo.Count Then Exit Sub

        Dim strCODE_ENREGISTREMENT As String = dvInfo.Item(intIndex)("CODE_ENREGISTREMENT").ToString
        Select Case strCODE_ENREGISTREMENT
            Case "34"
                '== Affichage des données du détail
                '=================================================================================
                Me.DETAIL_BENEFICIAIRE.Text = TransformeCStr(dvInfo.Item(intIndex)("ECR_DESTINATAIRE"), False, True)
                ' Amount and currency are joined with a space.
                Me.DETAIL_MONTANT.Text = TransformeCStr(dvInfo.Item(intIndex)("ECR_MONTANT"), False, True) & " " & TransformeCStr(dvInfo.Item(intIndex)("ECR_MONNAIE"), False, True)
                ' The execution date is formatted as day/month/year.
                Me.DETAIL_DATE_EXECUTION.Text = Format(dvInfo.Item(intIndex)("ECR_DATE1"), "dd/MM/yyyy")
                Me.DETAIL_RIB.Text = TransformeCStr(dvInfo.Item(intIndex)("ECR_LIBELLE3"), False, True)
                Me.DETAIL_LIBELLE.Text = TransformeCStr(dvInfo.Item(intIndex)("ECR_LIBELLE2"), False, True)
                Me.DETAIL_REFERENCE.Text = TransformeCStr(dvInfo.Item(intIndex)("ECR_LIBELLE1"), False, True)
                Me.DETAIL_MOTIF_REJET.Text = TransformeCStr(dvInfo.Item(intIndex)("ECR_MOTIF_REJET"), False, True)

                '== Alimentation des récapitulatifs
                '=====================================================================================================
                intNbVirementRejete += 1

                '= 0) Teste le prélèvement suivant, s'il appartient à la même banque
                If intIndex < dvInfo.Count - 1 Then
                    ' A 39 row next closes the statement, so the recap footer is shown.
                    If TransformeCStr(dvInfo.Item(intIndex + 1)("CODE_ENREGISTREMENT"), False, True) = "39" Then
                        AfficherRecapRejete()
                        ' A page break is requested only if rows remain after that 39. With 7
                        ' rows, a 34 at index 5 and a 39 at index 6: 6 < 6 is false, so no break
                        ' is requested.
                        DetailPageBreak.PrintOnEmptyDataSource = intIndex + 1 < dvInfo.Count - 1
                    Else
                        DetailPageBreak.PrintOnEmptyDataSource = False
                    End If
                Else
                    ' The last row of the view is a 34 with no 39 after it; the recap is shown
                    ' anyway and no break is requested.
                    AfficherRecapRejete()
                    DetailPageBreak.PrintOnEmptyDataSource = False
                End If

                ' Advances to the next 34 or to the closing 39 row.
                intIndex += 1
        End Select
    End Sub

    ''' <summary>
    ''' Same walk as the rejected sub-band, but it shows the beneficiary and the old and new account
    ''' values of each rectified transfer.
    ''' </summary>
    Private Sub DetailVirementRectifie_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailVirementRectifie.BeforePrint
        If intIndex >= dvInfo.Count Then Exit Sub

        Dim strCODE_ENREGISTREMENT As String = dvInfo.Item(intIndex)("CODE_ENREGISTREMENT").ToString
        Select Case strCODE_ENREGISTREMENT
            Case "34"

                '== Affichage des données du détail
                '=================================================================================
                Me.lblBeneficiaire_Value.Text = TransformeCStr(dvInfo.Item(intIndex)("ECR_DESTINATAIRE"), False, True)
                ' The old account comes from ECR_LIBELLE1 and the new one from ECR_LIBELLE2.
                Me.lblAncienCompte_Value.Text = TransformeCStr(dvInfo.Item(intIndex)("ECR_LIBELLE1"), False, True)
                Me.lblNouveauCompte_Value.Text = TransformeCStr(dvInfo.Item(intIndex)("ECR_LIBELLE2"), False, True)

                '== Alimentation des récapitulatifs
                '=====================================================================================================
                intNbVirementRejete += 1

                '= 0) Teste le prélèvement suivant, s'il appartient à la même banque
                If intIndex < dvInfo.Count - 1 Then
                    If TransformeCStr(dvInfo.Item(intIndex + 1)("CODE_ENREGISTREMENT"), False, True) = "39" Then
                        AfficherRecapRectifie()
                        ' Unlike the rejected branch, this requests the break without checking
                        ' whether rows remain after the 39. Whether a page break actually shows is
                        ' decided in DetailPageBreak_BeforePrint from the cursor.
                        DetailPageBreak.PrintOnEmptyDataSource = True
                    Else
                        DetailPageBreak.PrintOnEmptyDataSource = False
                    End If
                Else
                    ' Last row of the view: the recap is shown, and the page-break setting keeps
                    ' its previous value.
                    AfficherRecapRectifie()
                End If

                intIndex += 1

        End Select
    End Sub

    ''' <summary>
    ''' These only make a footer visible; its content is filled when that footer's BeforePrint runs
    ''' on the 39 row.
    ''' </summary>
    Public Sub AfficherRecapRejete()
        GroupFooterVirementRejete.Visible = True
    End Sub
    Public Sub AfficherRecapRectifie()
        GroupFooterRectifie.Visible = True
    End Sub

    Private Sub GroupFooterVirementRejete_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooterVirementRejete.BeforePrint
        '*************************************************************************************************************
        '=== Traitement du RECAPITULATIF GROUP FOOTER Virement rejeté
        '*************************************************************************************************************
        If intIndex >= dvInfo.Count Then Exit Sub

        ' The cursor should now be on the statement's 39 row; any other code leaves the footer
        ' fields and the cursor unchanged.
        Dim strCODE_ENREGISTREMENT As String = dvInfo.Item(intIndex)("CODE_ENREGISTREMENT").ToString

        Select Case strCODE_ENREGISTREMENT
            Case "39"
                ' The count comes from the counter incremented once per printed 34 row. The total
                ' comes from the 39 row itself.
                Me.RECAP_NB_VIREMENTS.Text = Me.intNbVirementRejete
                Me.RECAP_MONTANT_TOTAL.Text = dvInfo.Item(intIndex)("MONTANT_TOTAL").ToString & " " & dvInfo.Item(intIndex)("ECR_MONNAIE").ToString


                ' Resets the counter for the next statement and steps past the 39 row.
                intNbVirementRejete = 0
                intIndex += 1
                ' Captures header values from the next statement's 31 row for the following page
                ' header; after the last statement it keeps the old values.
                sub_entete_BackupInfos()
        End Select
    End Sub

#End Region
#Region "Détail des virements Rectifiés"

    Private Sub GroupFooterRectifie_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooterRectifie.BeforePrint
        '*************************************************************************************************************
        '=== Traitement du RECAPITULATIF GROUP FOOTER Virement rectifié
        '*************************************************************************************************************
        If intIndex >= dvInfo.Count Then Exit Sub

        Dim strCODE_ENREGISTREMENT As String = dvInfo.Item(intIndex)("CODE_ENREGISTREMENT").ToString

        Select Case strCODE_ENREGISTREMENT
            Case "39"
                ' Shows how many rectified rows were printed for the statement, then resets the
                ' counter, advances and reloads the header as the rejected footer does.
                Me.lblNbCorrectionDomiciliation_Value.Text = Me.intNbVirementRejete

                intNbVirementRejete = 0
                intIndex += 1

                sub_entete_BackupInfos()
        End Select
    End Sub

#End Region
#Region "Saut de page"

    Private Sub DetailPageBreak_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailPageBreak.BeforePrint
        '*****************************************************************************************
        '== Traitement du détail Bordereau lettre RECO - SUITE DU DETAIL
        '*****************************************************************************************
        If intIndex >= dvInfo.Count Then
            ' Once the cursor has passed the last row, the page-break control is hidden so that no
            ' break follows the final statement.
            Me.XrPageBreak1.Visible = False
        Else
            Me.XrPageBreak1.Visible = True
        End If
    End Sub
#End Region

End Class

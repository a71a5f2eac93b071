' Prints reconciled entries grouped by account, from a DataTable passed to the constructor. The
' constructor sorts the rows by account code, LETTRAGE and value date, drops some rows whose
' ECR_PREV_NUM appears again further down, and keeps the result as a sorted view. The report has
' no bound data source. Its BeforePrint counts the accounts and repeats the Detail band once per
' account, each Detail repeats the Details band once per row of that account, and Details reads
' the row at the shared cursor intCompteurLigne and then advances it. Each Detail must therefore
' run before its Details rows, so that the cursor points at the first row of its account.
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules.ListeModule

Public Class XR_REL_RapproEffectues
    Inherits DevExpress.XtraReports.UI.XtraReport
    ''' <summary>
    ''' Sorted rows read by all three print handlers; stays Nothing when the constructor exits early
    ''' during language administration.
    ''' </summary>
    Dim viewDataView As DataView = Nothing
    ''' <summary>
    ''' Shared cursor: index in viewDataView of the next row Details will print, also read by Detail
    ''' to find where its account starts.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0
    ''' <summary>
    ''' Last reconciliation and forecast numbers printed, used to blank a line's columns when it
    ''' repeats the previous entry.
    ''' </summary>
    Dim strLastEcrRelNum As String = ""
    Dim strLastEcrPrevNum As String = ""

    Public Sub New(ByVal dTablePP As DataTable)

        MyBase.New()

        Try

            Me.InitializeComponent()

            If gblnAdministrationDesLanguesEnCours Then
                Exit Sub
            End If

            ' Sorting first matters: the adjacency test below and the account grouping in the
            ' print handlers both rely on this order.
            Dim viewDataViewPP As New DataView(dTablePP, "", "ECR_REL_DOS_CODE ASC, LETTRAGE ASC, ECR_REL_DATE_VAL", System.Data.DataViewRowState.CurrentRows)
            dTablePP = viewDataViewPP.ToTable

            Dim dTablePP_Result As DataTable = dTablePP.Clone()
            Dim i As Integer
            Dim j As Integer
            Dim bRepet As Boolean
            For i = 0 To dTablePP.Rows.Count - 1
                j = 0
                bRepet = False
                ' Finds the first later row with the same ECR_PREV_NUM; on a hit, j keeps that
                ' row's index.
                For j = i + 1 To dTablePP.Rows.Count - 1
                    If i <> j Then
                        If dTablePP.Rows.Item(i)("ECR_PREV_NUM").ToString = dTablePP.Rows.Item(j)("ECR_PREV_NUM").ToString Then
                            bRepet = True
                            Exit For
                        End If
                    End If
                Next
                ' A row is kept when no later row shares its number, or when the first such row is
                ' the very next one. Example: numbers A,B,A give a first match at index 2 for row
                ' 0, and 2-0=2, so row 0 is dropped while rows 1 and 2 are kept. The last
                ' occurrence of a number is always kept.
                If Not bRepet OrElse Math.Abs(j - i) <= 1 Then
                    dTablePP_Result.ImportRow(dTablePP.Rows.Item(i))
                End If
            Next

            dTablePP = dTablePP_Result.Copy()

            viewDataView = New DataView(dTablePP, "", "ECR_REL_DOS_CODE ASC, LETTRAGE ASC, ECR_REL_DATE_VAL", System.Data.DataViewRowState.CurrentRows)

            'traduction
            Me.Name = "XR_REL_RapproEffectues"
            Me.XrLabel3.Text = gstrNomProduit
            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Rethrows with the original message minus its last character, followed by the class
            ' name.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        Me.lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm")

        ' Reset on every print so a second print starts from the first row and does not blank its
        ' first entries.
        intCompteurLigne = 0
        strLastEcrRelNum = ""
        strLastEcrPrevNum = ""

        Dim nbCptDetruits As Integer = 0
        Dim oldCpt As String = ""

        ' Counts changes of account code, which equals the number of distinct accounts because the
        ' view is sorted by account first; codes 10,10,12 give 2.
        For Each viewRow As DataRowView In viewDataView
            If viewRow("ECR_REL_DOS_CODE").ToString <> oldCpt Then
                nbCptDetruits += 1
                oldCpt = viewRow("ECR_REL_DOS_CODE").ToString
            End If
        Next

        If nbCptDetruits = 0 Then
            Me.Detail.Visible = False
        Else
            Me.lblCompteRendu.Text = viewDataView.Count & " " & Traduire("opération(s)") & " " & Traduire("sur les écritures prévisionnelles pour") & " " & nbCptDetruits & " " & Traduire("compte(s)")
        End If

        ' One Detail band per account.
        Me.Detail.RepeatCountOnEmptyDataSource = nbCptDetruits
        Me.Detail.PrintOnEmptyDataSource = True

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        If intCompteurLigne < viewDataView.Count Then

            Dim oldCpt As String = ""
            Dim nbOpeSurCpteDonne As Integer = 0

            ' Counts rows from the cursor until the account code changes; a cursor at 0 with codes
            ' 10,10,12 gives 2.
            For i As Integer = intCompteurLigne To viewDataView.Count - 1
                If viewDataView.Item(i).Item("ECR_REL_DOS_CODE").ToString <> oldCpt Then
                    If Not oldCpt = "" Then
                        Exit For
                    Else
                        oldCpt = viewDataView.Item(i).Item("ECR_REL_DOS_CODE").ToString
                    End If
                End If
                nbOpeSurCpteDonne += 1
            Next

            ' The account label is looked up by its code; an empty result makes the sentence below
            ' say "ce compte".
            Me.lblCompte_Value.Text = RecupererDonneeChamp(ModuleSociete.BDD, "DOMICILIATION_SOCIETE", "DOS_INTITULE", "DOS_CODE = " & viewDataView.Item(intCompteurLigne).Item("ECR_REL_DOS_CODE").ToString, "", Nothing)
            Me.lblCompteRenduParCompte_Value.Text = nbOpeSurCpteDonne & " opération" & CStr(IIf(nbOpeSurCpteDonne = 1, "", "s")) & " sur les écritures prévisionnelles pour " & CStr(IIf(Me.lblCompte_Value.Text = "", "ce compte", "le compte ''" & Me.lblCompte_Value.Text & "''"))
            ' The nested band repeats once per row of this account, and Details advances the
            ' cursor that many times, so the next Detail begins at the next account.
            Me.Details.RepeatCountOnEmptyDataSource = nbOpeSurCpteDonne
            Me.Details.PrintOnEmptyDataSource = True

        End If

    End Sub

    Private Sub Details_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Details.BeforePrint

        If intCompteurLigne < viewDataView.Count Then

            Dim viewRow As DataRowView = viewDataView.Item(intCompteurLigne)

            'affichage des ECR_PREV uniquement si elle est differente de la precedente
            If strLastEcrPrevNum = viewRow("ECR_PREV_NUM").ToString Then
                Me.lblLibelleRefPrev_Value.Text = ""
                Me.lblNumPiecePrev_Value.Text = ""
                Me.lblMontantPrev_Value.Text = ""
                Me.lblDateValeurPrev_Value.Text = ""
            Else

                strLastEcrPrevNum = CStr(viewRow("ECR_PREV_NUM"))

                Me.lblLibelleRefPrev_Value.Text = viewRow("ECR_PREV_LIBELLE").ToString & "/" & viewRow("ECR_PREV_REF").ToString
                Me.lblNumPiecePrev_Value.Text = viewRow("ECR_PREV_NUMPIECE").ToString
                Me.lblMontantPrev_Value.Text = FormaterMontant(viewRow("ECR_PREV_MONTANT_TRANSMIS").ToString, 2)

                If Not viewRow("ECR_PREV_DATE_VAL") Is DBNull.Value AndAlso viewRow("ECR_PREV_DATE_VAL").ToString <> "" Then
                    Try
                        Dim dateVal As DateTime = System.DateTime.Parse(CStr(viewRow("ECR_PREV_DATE_VAL")))
                        ' Comparing with Nothing tests for DateTime.MinValue; that value and any
                        ' parse failure both leave the date blank.
                        If dateVal <> Nothing Then
                            Me.lblDateValeurPrev_Value.Text = Format(dateVal, "dd/MM/yyyy")
                        Else
                            Throw New Exception
                        End If
                    Catch ex As Exception
                        Me.lblDateValeurPrev_Value.Text = ""
                    End Try
                Else
                    Me.lblDateValeurPrev_Value.Text = ""
                End If
            End If

            'affichage des ECR_REL dans tous les cas
            If viewRow("ECR_REL_NUM").ToString = strLastEcrRelNum Then
                Me.lblLibelleRefRel_Value.Text = ""
                Me.lblNumPieceRel_Value.Text = ""
                Me.lblMontantRel_Value.Text = ""
                Me.lblDateValeurRel_Value.Text = ""
            Else
                strLastEcrRelNum = viewRow("ECR_REL_NUM").ToString
                Me.lblLibelleRefRel_Value.Text = viewRow("ECR_REL_LIBELLE").ToString & "/" & viewRow("ECR_REL_REF").ToString
                Me.lblNumPieceRel_Value.Text = viewRow("ECR_REL_NUMPIECE").ToString
                Me.lblMontantRel_Value.Text = FormaterMontant(viewRow("ECR_REL_MONTANT_TRANSMIS").ToString, 2)

                If Not viewRow("ECR_REL_DATE_VAL") Is DBNull.Value AndAlso viewRow("ECR_REL_DATE_VAL").ToString <> "" Then
                    Try
                        Dim dateVal As DateTime = System.DateTime.Parse(CStr(viewRow("ECR_REL_DATE_VAL")))
                        If dateVal <> Nothing Then
                            Me.lblDateValeurRel_Value.Text = Format(dateVal, "dd/MM/yyyy")
                        Else
                            Throw New Exception
                        End If
                    Catch ex As Exception
                        Me.lblDateValeurRel_Value.Text = ""
                    End Try
                Else
                    Me.lblDateValeurRel_Value.Text = ""
                End If

            End If
        End If

        ' Advances on every call, even past the end of the view, which keeps the cursor in step
        ' with the band repeats.
        intCompteurLigne += 1

    End Sub

End Class

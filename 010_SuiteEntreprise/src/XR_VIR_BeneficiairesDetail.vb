' Fills a DevExpress report describing one beneficiary from a flat DataTable. Each row repeats the
' beneficiary fields and carries an account code (DOB_CODE) with optional group entries
' (BENEF_REPERE, amount, auto flag). The report's BeforePrint counts the accounts and sets how
' often the account band repeats. Each printing of the account band moves a row cursor to the next
' account and gathers that account's group rows. Each printing of the group band then steps a
' second cursor through those rows, so both cursors are state shared across the handlers.
Imports TurboDLL

Public Class XR_VIR_BeneficiairesDetail

    Private strNomSoc As String = ""
    Private DataTableBeneficiaire As DataTable = Nothing
    ''' <summary>
    ''' Row index of the account being printed; -1 means none yet, so the next account band takes
    ''' row 0.
    ''' </summary>
    Private intPositionComptePrecedent As Integer = -1
    Private drListeGroupe() As DataRow
    ''' <summary>
    ''' Index into drListeGroupe of the last group printed; -1 makes the next group band take
    ''' element 0.
    ''' </summary>
    Private intPositionGroupePrecedent As Integer = -1

    Public Sub New(ByVal dTablePP As DataTable, ByVal NomSoc As String)
        MyBase.New()

        'Cet appel est requis par le Concepteur.
        Try
            'L'Appel requis par le concepteur de composants
            InitializeComponent()
            'Ajoutez une initialisation quelconque après l'appel InitializeComponent()   

            DataTableBeneficiaire = dTablePP
            strNomSoc = NomSoc

            Me.XrLabel3.Text = TurboDLL.General.gstrNomProduit

            Dim oThisControl As DevExpress.XtraReports.UI.XRControl = Me
            GeneralRechercherControlATraduireEtat(oThisControl)
        Catch ex As Exception
            ' The message loses its last character and gets the class's short name appended, taken
            ' after the last dot of ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        Dim boolPremierPassage As Boolean

        ' Cursors return to -1 so each generation of the document restarts from the first account
        ' and group.
        intPositionComptePrecedent = -1
        intPositionGroupePrecedent = -1

        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        ' Rows(0) requires the table to hold at least one row.
        Me.lblTitre.Text = Traduire("Détail du bénéficiaire :") + " " + TransformeCStr(DataTableBeneficiaire.Rows(0)("BENEF_CODE"), False, True)

        Me.lblNomSoc.Text = Traduire("Société :") + " " + strNomSoc

        ' Counts accounts by changes of DOB_CODE between consecutive rows, so rows of one account
        ' must be adjacent; a first row with DOB_CODE -1 is not counted. Codes 5,5,8 give 2; a
        ' single row with -1 gives 0.
        Dim intTCpt As Integer = 0
        boolPremierPassage = False
        Dim intCodeCpt As Integer = -1
        Dim drCur As DataRow
        For Each drCur In DataTableBeneficiaire.Rows
            If Not boolPremierPassage Then
                boolPremierPassage = True

                Me.lblBENEF_CODE.Text = TransformeCStr(drCur("BENEF_CODE"), False, True)
                Me.lblBENEF_RS.Text = TransformeCStr(drCur("BENEF_RS"), False, True)

                If TransformeCStr(drCur("BENEF_AD2"), False, True) <> "" Then
                    Me.lblBENEF_AD1_BENEF_AD2_BENEF_CP_BENEF_VILLE.Text = TransformeCStr(drCur("BENEF_AD1"), False, True) & vbCrLf & _
                                                                    TransformeCStr(drCur("BENEF_AD2"), False, True) & vbCrLf & _
                                                                    TransformeCStr(drCur("BENEF_CP"), False, True) & " " & _
                                                                    TransformeCStr(drCur("BENEF_VILLE"), False, True)
                Else
                    Me.lblBENEF_AD1_BENEF_AD2_BENEF_CP_BENEF_VILLE.Text = TransformeCStr(drCur("BENEF_AD1"), False, True) & vbCrLf & _
                                                                    TransformeCStr(drCur("BENEF_CP"), False, True) & " " & _
                                                                    TransformeCStr(drCur("BENEF_VILLE"), False, True)
                End If

                Me.lblBENEF_TEL.Text = TransformeCStr(drCur("BENEF_TEL"), False, True)

                intCodeCpt = CInt(drCur("DOB_CODE"))

                If intCodeCpt <> -1 Then
                    intTCpt = intTCpt + 1
                End If
            Else
                If intCodeCpt <> CInt(drCur("DOB_CODE")) Then
                    intCodeCpt = CInt(drCur("DOB_CODE"))
                    intTCpt = intTCpt + 1
                End If
            End If
        Next drCur

        ' The account band repeats once per counted account, and DetailNoCompte replaces it when
        ' there are none.
        DetailCompte.RepeatCountOnEmptyDataSource = intTCpt
        DetailCompte.PrintOnEmptyDataSource = True

        If intTCpt = 0 Then
            Me.DetailCompte.Visible = False
            Me.DetailNoCompte.Visible = True
        Else
            Me.DetailCompte.Visible = True
            DetailCompte.RepeatCountOnEmptyDataSource = intTCpt
            DetailCompte.PrintOnEmptyDataSource = True
            Me.DetailNoCompte.Visible = False
        End If
    End Sub

    Private Sub DetailCompte_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCompte.BeforePrint
        ' Finds the first row after the cursor whose DOB_CODE differs from the cursor row's; with
        ' codes 5,5,8 the first call takes row 0 and the second skips row 1 and takes row 2.
        For intIndex As Integer = 0 To DataTableBeneficiaire.Rows.Count - 1
            If intPositionComptePrecedent = -1 OrElse (intIndex > intPositionComptePrecedent AndAlso CInt(DataTableBeneficiaire.Rows(intIndex)("DOB_CODE")) <> CInt(DataTableBeneficiaire.Rows(intPositionComptePrecedent)("DOB_CODE"))) Then
                intPositionComptePrecedent = intIndex

                Me.lblDOB_AGENCE.Text = TransformeCStr(DataTableBeneficiaire.Rows(intIndex)("DOB_AGENCE"), False, True)
                Me.lblDOB_RIB.Text = TransformeCStr(DataTableBeneficiaire.Rows(intIndex)("DOB_RIB"), False, True)

                ' Group rows are this account's rows with a non-empty BENEF_REPERE; their count
                ' sets how often DetailGroupe repeats.
                drListeGroupe = DataTableBeneficiaire.Select("DOB_CODE= " & DataTableBeneficiaire.Rows(intIndex)("DOB_CODE").ToString & " AND Benef_REPERE IS NOT NULL AND Benef_REPERE<>''")
                intPositionGroupePrecedent = -1

                If drListeGroupe.Length = 0 Then
                    Me.DetailGroupe.Visible = False
                    Me.DetailNoGroupe.Visible = True
                Else
                    Me.DetailGroupe.Visible = True
                    DetailGroupe.RepeatCountOnEmptyDataSource = drListeGroupe.Length
                    DetailGroupe.PrintOnEmptyDataSource = True

                    Me.DetailNoGroupe.Visible = False
                End If

                Exit For
            End If
        Next intIndex
    End Sub

    Private Sub DetailGroup_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailGroupe.BeforePrint
        ' Takes the first index above the cursor, so each printing moves to the next element of
        ' drListeGroupe.
        For intIndex As Integer = 0 To Me.DetailGroupe.RepeatCountOnEmptyDataSource - 1
            If intIndex > intPositionGroupePrecedent Then
                intPositionGroupePrecedent = intIndex

                Me.lblBENEF_REPERE.Text = TransformeCStr(drListeGroupe(intIndex)("BENEF_REPERE"), False, True)
                ' A missing amount shows as 0.00, with thousands grouping and two decimals.
                Me.lblBENEF_MONTANT.Text = Format(TransformeCDbl(drListeGroupe(intIndex)("BENEF_MONTANT"), 0), "###,###,###,###,###,##0.00")

                ' BENEF_AUTO passes through its string form into CBool, so its text must read as a
                ' Boolean such as True or False.
                If CBool(TransformeCStr(drListeGroupe(intIndex)("BENEF_AUTO"), False, True)) Then
                    Me.lblBENEF_AUTO.Text = "Vir. Auto"
                Else
                    Me.lblBENEF_AUTO.Text = ""
                End If
                Exit For
            End If
        Next intIndex
    End Sub
End Class

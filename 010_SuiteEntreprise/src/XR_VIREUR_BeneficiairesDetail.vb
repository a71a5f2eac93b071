' Fills a printed report for one beneficiary from a DataTable. Each row carries the beneficiary's
' fields, one bank account (DOB_CODE) and possibly one group. The report BeforePrint handler fills
' the header and identity labels from the first row, counts the accounts and sets how many times
' the account band repeats. Each print of the account band takes the next account's row, formats
' its IBAN and selects that account's group rows into drListeGroupe, which the group band then
' reads one row per print. Index fields carry the position between these handlers, so rows of one
' account must be contiguous in the table.
Imports TurboDLL

Public Class XR_VIREUR_BeneficiairesDetail

    'Nom de la société
    Private strNomSoc As String = ""
    'TableBeneficiaire
    Dim DataTableBeneficiaire As DataTable = Nothing
    'Pour le groupe et sousgroupe
    Private intPositionComptePrecedent As Integer = -1
    ''' <summary>
    ''' Group rows of the current account, filled by DetailCompte_BeforePrint and read by
    ''' DetailGroup_BeforePrint.
    ''' </summary>
    Private drListeGroupe() As DataRow
    ''' <summary>
    ''' Index in drListeGroupe of the last group printed; -1 means none yet, and it is reset each
    ''' time a new account is chosen.
    ''' </summary>
    Private intPositionGroupePrecedent As Integer = -1

    ''' <summary>
    ''' Only stores the table and company name; the table is first read at print time.
    ''' </summary>
    Public Sub New(ByVal dTablePP As DataTable, ByVal NomSoc As String)
        MyBase.New()

        Try
            InitializeComponent()
            DataTableBeneficiaire = dTablePP
            strNomSoc = NomSoc

            'Nom du produit
            Text12.Text = TurboDLL.General.gstrNomProduit

            'Pour la traduction (XtraReport)
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Rethrows with the inner message minus its last character, followed by the class name
            ' taken after the last dot of Me.ToString.
            Throw New System.Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        ' Rewinds the account cursor so the first DetailCompte print starts again at row 0 when
        ' the report is printed again.
        Me.intPositionComptePrecedent = -1

        '**********Header********************'
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblNomSoc.Text = TurboDLL.General.Traduire("Société :") & " " & strNomSoc
        ' Expects at least one row, since the title reads BENEF_CODE from row 0.
        lblTitre.Text = TurboDLL.General.Traduire("Détail du bénéficiaire européen :") & " " & TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(0).Item("BENEF_CODE"), False, True)

        '**********Compte bancaire*******************'

        Dim strAdresse As String
        Dim nbLignes As Integer = 0
        ' Stays False until the first row has filled the beneficiary labels.
        Dim numComptePrecedent As Boolean = False

        Dim numCompte As Integer = -1

        ' Only a change from the previous row's DOB_CODE counts as a new account, so codes 5, 5, 7
        ' give nbLignes 2 but 5, 7, 5 give 3; this matches the row walk in
        ' DetailCompte_BeforePrint.
        For Each drBANCAIRES As DataRow In DataTableBeneficiaire.Rows

            If numComptePrecedent = False Then
                'On assure le passage dans la boucle pour avoir les renseignements sur le bénéficiaire
                numComptePrecedent = True

                lblBENEF_CODE.Text = TurboDLL.General.TransformeCStr(drBANCAIRES.Item("BENEF_CODE"), False, True)
                lblBENEF_RS.Text = TurboDLL.General.TransformeCStr(drBANCAIRES.Item("BENEF_RS"), False, True)
                lblBENEF_IDNAT.Text = TurboDLL.General.TransformeCStr(drBANCAIRES.Item("BENEF_IDNAT"), False, True)
                lblBENEF_CODEPAYS.Text = TurboDLL.General.TransformeCStr(drBANCAIRES.Item("BENEF_CODEPAYS"), False, True)

                ' Non-empty address lines are joined with CrLf and AD3 gets no trailing break, so
                ' AD1 "a", empty AD2 and AD3 "c" give "a" CrLf "c".
                strAdresse = ""
                If TurboDLL.General.TransformeCStr(drBANCAIRES.Item("BENEF_AD1"), False, True) <> "" Then
                    strAdresse = TurboDLL.General.TransformeCStr(drBANCAIRES.Item("BENEF_AD1"), False, True) & ControlChars.CrLf
                End If
                If TurboDLL.General.TransformeCStr(drBANCAIRES.Item("BENEF_AD2"), False, True) <> "" Then
                    strAdresse = strAdresse & TurboDLL.General.TransformeCStr(drBANCAIRES.Item("BENEF_AD2"), False, True) & ControlChars.CrLf
                End If
                If TurboDLL.General.TransformeCStr(drBANCAIRES.Item("BENEF_AD3"), False, True) <> "" Then
                    strAdresse = strAdresse & TurboDLL.General.TransformeCStr(drBANCAIRES.Item("BENEF_AD3"), False, True)
                End If

                lblAdresse.Text = strAdresse
                lblBENEF_TEL.Text = TurboDLL.General.TransformeCStr(drBANCAIRES.Item("BENEF_TEL"), False, True)

                ' DirectCast needs DOB_CODE to hold a boxed Integer; a first-row code of -1 is not
                ' counted, so a beneficiary whose only row has -1 gets nbLignes 0.
                numCompte = DirectCast(drBANCAIRES.Item("DOB_CODE"), Integer)
                If numCompte <> -1 Then
                    nbLignes = nbLignes + 1
                End If

            ElseIf numCompte <> DirectCast(drBANCAIRES.Item("DOB_CODE"), Integer) Then
                'Si c'est un nouveau compte
                numCompte = DirectCast(drBANCAIRES.Item("DOB_CODE"), Integer)
                nbLignes = nbLignes + 1
            End If
        Next

        ' The band has no data source of its own, so repeating it nbLignes times on an empty
        ' source prints one copy per account.
        Me.DetailCompte.RepeatCountOnEmptyDataSource = nbLignes
        Me.DetailCompte.PrintOnEmptyDataSource = True

        'On met la bonne bande
        If nbLignes = 0 Then
            ' No account: the DetailNoCompte band replaces the account band.
            Me.DetailCompte.Visible = False
            Me.DetailNoCompte.Visible = True
            Exit Sub
        Else
            Me.DetailCompte.Visible = True
            Me.DetailCompte.RepeatCountOnEmptyDataSource = nbLignes
            Me.DetailCompte.PrintOnEmptyDataSource = True
            Me.DetailNoCompte.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Runs once per repetition of the account band and moves the account cursor to the next
    ''' account's first row, filling the bank labels and preparing the group band.
    ''' </summary>
    Private Sub DetailCompte_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCompte.BeforePrint
        Dim i As Integer

        For i = 0 To Me.DataTableBeneficiaire.Rows.Count - 1
            ' On the first print row 0 is taken; after that, the first row past the cursor whose
            ' DOB_CODE differs from the cursor row's starts the next account.
            If (Me.intPositionComptePrecedent = -1) OrElse (i > Me.intPositionComptePrecedent AndAlso DirectCast(Me.DataTableBeneficiaire.Rows(i).Item("DOB_CODE"), Integer) <> DirectCast(Me.DataTableBeneficiaire.Rows(Me.intPositionComptePrecedent).Item("DOB_CODE"), Integer)) Then
                Me.intPositionComptePrecedent = i
                ' Makes the group band start again from the first group of this account.
                Me.intPositionGroupePrecedent = -1

                Me.lblDOB_AGENCE.Text = TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("DOB_AGENCE"), False, True)
                Me.lblBQE_NOM.Text = TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("BQE_NOM"), False, True)
                Me.lblBQE_CODEPAYS.Text = TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("BQE_CODEPAYS"), False, True)
                lblBQE_BIC.Text = TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("BQE_BIC"), False, True)

                ' Splits the IBAN into blocks of four separated by spaces: a 27-character value
                ' gives blocks at positions 1, 5, 9, 13, 17 and 21, then characters 25 to 27 as
                ' the last block.
                Dim iban As String = Mid(TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("DOB_IBAN"), False, True), 1, 4)
                If TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("DOB_IBAN"), False, True).Length >= 8 Then
                    iban += " " & Mid(TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("DOB_IBAN"), False, True), 5, 4)
                Else
                    iban += " " & Mid(TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("DOB_IBAN"), False, True), 5, TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("DOB_IBAN"), False, True).Length - 4)
                End If
                If TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("DOB_IBAN"), False, True).Length >= 12 Then
                    iban += " " & Mid(TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("DOB_IBAN"), False, True), 9, 4)
                Else
                    iban += " " & Mid(TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("DOB_IBAN"), False, True), 9, TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("DOB_IBAN"), False, True).Length - 4)
                End If
                If TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("DOB_IBAN"), False, True).Length >= 16 Then
                    iban += " " & Mid(TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("DOB_IBAN"), False, True), 13, 4)
                Else
                    iban += " " & Mid(TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("DOB_IBAN"), False, True), 13, TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("DOB_IBAN"), False, True).Length - 4)
                End If
                If TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("DOB_IBAN"), False, True).Length >= 20 Then
                    iban += " " & Mid(TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("DOB_IBAN"), False, True), 17, 4)
                Else
                    iban += " " & Mid(TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("DOB_IBAN"), False, True), 17, TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("DOB_IBAN"), False, True).Length - 4)
                End If
                If TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("DOB_IBAN"), False, True).Length >= 24 Then
                    ' Mid returns whatever remains when the length asked runs past the end, so
                    ' everything from character 25 forms the last block.
                    iban += " " & Mid(TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("DOB_IBAN"), False, True), 21, 4) & " " & Mid(TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("DOB_IBAN"), False, True), 25, TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("DOB_IBAN"), False, True).Length - 4)
                Else
                    iban += " " & Mid(TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("DOB_IBAN"), False, True), 21, TurboDLL.General.TransformeCStr(DataTableBeneficiaire.Rows(i).Item("DOB_IBAN"), False, True).Length - 4)
                End If
                Me.lblIban.Text = iban


                'pour les groupes
                drListeGroupe = DataTableBeneficiaire.Select("DOB_CODE= " & DataTableBeneficiaire.Rows(i).Item("DOB_CODE").ToString & " AND Benef_REPERE IS NOT NULL AND Benef_REPERE<>''")
                'Si il n'y a pas d'info, on affiche uniquement la bande "Aucun groupe associé à ce compte"
                If drListeGroupe.Length = 0 Then
                    ' The account has no group rows, so DetailNoGroupe is shown instead.
                    Me.DetailGroupe.Visible = False
                    Me.DetailNoGroupe.Visible = True

                Else
                    'sinon, on affiche uniquement la bande avec les groupes
                    Me.DetailGroupe.Visible = True
                    ' The group count becomes the repeat count, which DetailGroup_BeforePrint also
                    ' uses as its loop bound.
                    Me.DetailGroupe.RepeatCountOnEmptyDataSource = drListeGroupe.Length
                    Me.DetailGroupe.PrintOnEmptyDataSource = True
                    Me.DetailNoGroupe.Visible = False
                End If
                ' Stops after one match, so each band print moves forward by exactly one account.
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs once per repetition of the group band and fills the labels from the next row of
    ''' drListeGroupe.
    ''' </summary>
    Private Sub DetailGroup_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailGroupe.BeforePrint
        Dim intCpt As Integer

        For intCpt = 0 To DetailGroupe.RepeatCountOnEmptyDataSource - 1
            ' The first index past the cursor is the next group, so successive prints read groups
            ' 0, 1, 2 and onward.
            If intCpt > Me.intPositionGroupePrecedent Then
                Me.intPositionGroupePrecedent = intCpt
                Me.lblBENEF_REPERE.Text = TurboDLL.General.Traduire("Groupe") & " " & TurboDLL.General.TransformeCStr(Me.drListeGroupe(intCpt).Item("BENEF_REPERE"), False, True)
                ' Formats with group separators and two decimals in the current culture, then
                ' appends the currency text.
                Me.lblBENEF_MONTANT.Text = Format(TurboDLL.General.TransformeCDbl(Me.drListeGroupe(intCpt).Item("BENEF_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "

                ' The text of BENEF_AUTO is compared with True, so the label reads "Vir. Auto"
                ' only when that text converts to True.
                If TurboDLL.General.TransformeCStr(Me.drListeGroupe(intCpt).Item("BENEF_AUTO"), False, True) = True Then
                    Me.lblAuto.Text = TurboDLL.General.Traduire("Vir. Auto")
                Else
                    Me.lblAuto.Text = ""
                End If

                Exit For
            End If
        Next

    End Sub

End Class

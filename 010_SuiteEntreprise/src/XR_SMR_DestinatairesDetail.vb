' Prints a detail report for one recipient from a data table whose rows each join the recipient to
' one of its bank accounts and, optionally, a group entry. The report's own print event fills the
' recipient header from the first row and counts account blocks by changes in DOD_CODE between
' consecutive rows. The account section then prints once per block, with no data source. Each time
' it prints, it advances to the next block and loads that block's group rows. The group section
' prints once per loaded row. The three handlers share the position fields, so the report event
' must run first to reset them, and rows of one account must sit next to each other.
Imports TurboDLL.General

Public Class XR_SMR_DestinatairesDetail
    Private strTitre As String = ""
    Private strNomSoc As String = ""
    Private strNbLignes As String = ""
    Private DataTableDestinataire As DataTable = Nothing
    ''' <summary>
    ''' Row index of the account block printed last; -1 means none yet, so the next account print
    ''' starts at row 0.
    ''' </summary>
    Private intPositionComptePrecedent As Integer = -1
    ''' <summary>
    ''' Rows of the current account that have a non-empty DEST_REPERE, indexed by the group section.
    ''' </summary>
    Private drListeGroupe As DataRow()
    ''' <summary>
    ''' Index in the group row list printed last; it is reset to -1 whenever a new account block is
    ''' loaded.
    ''' </summary>
    Private intPositionGroupePrecedent As Integer = -1

    Public Sub New(ByVal dTablePP As DataTable, ByVal Titre As String, ByVal NomSoc As String, ByVal NbLignes As String)
        MyBase.New()
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            DataTableDestinataire = dTablePP
            strTitre = Titre
            strNomSoc = NomSoc
            strNbLignes = NbLignes
            Text12.Text = gstrNomProduit
            ' Add any initialization after the InitializeComponent() call.

            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Drops the last character of the inner message and appends the class name, so
            ' "Erreur." becomes "Erreur dans la création de XR_SMR_DestinatairesDetail".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        ' Resetting here lets a second print of the report start again from the first account.
        intPositionComptePrecedent = -1
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblTitre.Text = strTitre
        lblNomSoc.Text = Traduire("Société :") & " " & strNomSoc

        Dim intComptage As Integer = 0
        Dim bolPremier As Boolean = False
        Dim DrItem As DataRow
        Dim intDodCode As Integer = -1

        For Each DrItem In DataTableDestinataire.Rows
            If Not bolPremier Then
                bolPremier = True

                lblBenefCode.Text = TransformeCStr(DrItem("DEST_CODE"), False, True)
                lblBenefRs.Text = TransformeCStr(DrItem("DEST_RS"), False, True)
                lblBenefRef.Text = TransformeCStr(DrItem("DEST_REF"), False, True)
                lblBenefAd1.Text = TransformeCStr(DrItem("DEST_AD1"), False, True)
                lblBenefAd2.Text = TransformeCStr(DrItem("DEST_AD2"), False, True)
                lblPaysBenef.Text = TransformeCStr(DrItem("PAYS_DEST"), False, True)
                lblBenefMail.Text = TransformeCStr(DrItem("DEST_MAIL"), False, True)

                ' A first-row DOD_CODE of -1 counts as no account; later rows are counted on each
                ' change of code. For example, codes 5, 5, 7 give 2 and a single -1 gives 0.
                intDodCode = DirectCast(DrItem("DOD_CODE"), Integer)
                If intDodCode <> -1 Then
                    intComptage += 1
                End If
            Else
                If intDodCode <> DirectCast(DrItem("DOD_CODE"), Integer) Then
                    intDodCode = DirectCast(DrItem("DOD_CODE"), Integer)
                    intComptage += 1
                End If
            End If
        Next

        ' With no data source bound, this repeat count makes the section print once per account
        ' block.
        DetailCompte.RepeatCountOnEmptyDataSource = intComptage
        DetailCompte.PrintOnEmptyDataSource = True

        If intComptage = 0 Then
            DetailCompte.Visible = False
            DetailNoCompte.Visible = True
        Else
            DetailCompte.Visible = True
            DetailCompte.RepeatCountOnEmptyDataSource = intComptage
            DetailCompte.PrintOnEmptyDataSource = True
            DetailNoCompte.Visible = False
        End If
    End Sub

    Private Sub DetailCompte_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCompte.BeforePrint
        Dim int As Integer

        For int = 0 To DataTableDestinataire.Rows.Count - 1
            ' Finds the first row after the previous block whose DOD_CODE differs from it. With
            ' codes 5, 5, 7, the first print takes row 0 and the second takes row 2.
            If intPositionComptePrecedent = -1 OrElse (int > intPositionComptePrecedent AndAlso DirectCast(DataTableDestinataire.Rows(int)("DOD_CODE"), Integer) <> DirectCast(DataTableDestinataire.Rows(intPositionComptePrecedent)("DOD_CODE"), Integer)) Then

                intPositionComptePrecedent = int
                intPositionGroupePrecedent = -1

                lblDobAgence.Text = TransformeCStr(DataTableDestinataire.Rows(int)("DOD_AGENCE"), False, True)
                lblBqeNom.Text = TransformeCStr(DataTableDestinataire.Rows(int)("BQE_NOM"), False, True)
                lblPaysBanque.Text = TransformeCStr(DataTableDestinataire.Rows(int)("PAYS_BANQUE"), False, True)
                lblBqeBic.Text = TransformeCStr(DataTableDestinataire.Rows(int)("BQE_BIC"), False, True)

                ' DOD_QXBAN takes precedence over DOD_IBAN2 whenever it is not null.
                If Not IsDBNull(DataTableDestinataire.Rows(int)("DOD_QXBAN")) Then
                    lblDobIban2.Text = CStr(DataTableDestinataire.Rows(int)("DOD_QXBAN"))
                Else
                    lblDobIban2.Text = TransformeCStr(DataTableDestinataire.Rows(int)("DOD_IBAN2"), False, True)
                End If


                ' The filter matches every row of this account anywhere in the table, not only the
                ' contiguous block.
                drListeGroupe = DataTableDestinataire.Select("DOD_CODE= " & DataTableDestinataire.Rows(int)("DOD_CODE").ToString & " AND DEST_REPERE IS NOT NULL AND DEST_REPERE<>''")

                If drListeGroupe.Length = 0 Then
                    DetailGroupe.Visible = False
                    DetailNoGroupe.Visible = True
                Else
                    DetailGroupe.Visible = True
                    DetailGroupe.RepeatCountOnEmptyDataSource = drListeGroupe.Length
                    DetailGroupe.PrintOnEmptyDataSource = True
                    DetailNoGroupe.Visible = False
                End If

                Exit For
            End If
        Next
    End Sub

    Private Sub DetailGroup_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailGroupe.BeforePrint
        Dim int As Integer

        For int = 0 To DetailGroupe.RepeatCountOnEmptyDataSource - 1
            ' Each print takes the index one past the previous one, so the repeat count set by the
            ' account section walks drListeGroupe once in order.
            If int > intPositionGroupePrecedent Then
                intPositionGroupePrecedent = int

                ' The amount is formatted with group separators and two decimals, for example
                ' 1234.5 gives "1,234.50" under an English culture.
                lblGroupeBenefRepereBenefMontantBenefDevise.Text = Traduire("Groupe") & " " & TransformeCStr(drListeGroupe(int)("DEST_REPERE"), False, True) & " : " & Format(TransformeCDbl(drListeGroupe(int)("DEST_MONTANT"), 0), "###,###,###,###,###,##0.00") & " " & TransformeCStr(drListeGroupe(int)("DEST_DEVISE"), False, True)
                lblBenefRefId.Text = TransformeCStr(drListeGroupe(int)("DEST_REF_ID"), False, True)
                lblBenefRI.Text = TransformeCStr(drListeGroupe(int)("DEST_RI"), False, True)

                Exit For
            End If
        Next
    End Sub

End Class

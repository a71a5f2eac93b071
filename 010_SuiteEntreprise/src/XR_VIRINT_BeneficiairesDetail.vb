' Prints the detail of one beneficiary. The header shows the beneficiary's identity and address,
' taken from the first data row. One account block follows for each run of consecutive rows that
' share a DOB_CODE, and each block is followed by that account's groups. The report's BeforePrint
' counts those runs and sets the repeat count of DetailCompte; each DetailCompte pass then moves
' to the next run and loads drListeGroupe with Select; each DetailGroupe pass prints the next of
' those rows. The handlers share the position fields, which are reset at the start of each print
' or new account so the walk starts over.
Option Explicit On
Option Strict On
Imports TurboDLL.General

Public Class XR_VIRINT_BeneficiairesDetail

    Dim strTitre As String = "", strNomSoc As String = "", strNbLignes As String = ""
    Dim DataTableBeneficiaire As DataTable = Nothing
    ''' <summary>
    ''' Index of the row that opened the last printed account block; -1 means none yet, so the next
    ''' DetailCompte pass starts at row 0.
    ''' </summary>
    Dim intPositionComptePrecedent As Integer = -1
    ''' <summary>
    ''' Group rows of the current account, refilled on each DetailCompte pass and read by index in
    ''' DetailGroup_BeforePrint.
    ''' </summary>
    Dim drListeGroupe() As DataRow
    ''' <summary>
    ''' Last index of drListeGroupe already printed; reset to -1 whenever a new account is loaded.
    ''' </summary>
    Dim intPositionGroupePrecedent As Integer = -1
    Public Sub New(ByVal dTablePP As DataTable, ByVal strTitrePP As String, ByVal strNomSocPP As String, ByVal strNbLignesPP As String)
        MyBase.New()

        'Cet appel est requis par le concepteur.
        Try
            InitializeComponent()

            DataTableBeneficiaire = dTablePP
            strTitre = strTitrePP
            strNomSoc = strNomSocPP
            strNbLignes = strNbLignesPP
            Me.Text12.Text = gstrNomProduit
            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Rethrows with the message minus its last character, followed by the class's short
            ' name (the text after the last dot); the new exception does not carry the original as
            ' its inner exception.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        ' Reset so the account walk starts again from the first row on every print or reprint.
        intPositionComptePrecedent = -1
        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        Me.lblNomSoc.Text = strNomSoc
        Me.lblTitre.Text = strTitre

        'Parcourt le tableau pour afficher le détail des groupes de bénéficiaires
        Dim il_CompteAfficher As Integer = 0 'Permet de sortir le nbr de comptes réellement affiché
        Dim ib_Premier_Beneficiaire As Boolean = False 'Permet de savoir si on doit afficher le 1er bénéficiaire
        Dim il_Compte_Precedent As Integer = -1

        ' Only the first row feeds the header, but every row is scanned to count accounts. A block
        ' is counted each time DOB_CODE differs from the previous row's, so codes 5,5,7,5 give 3
        ' blocks, which matches the walk in DetailCompte_BeforePrint. DirectCast needs DOB_CODE to
        ' hold a boxed Integer; DBNull throws.
        For Each dr As DataRow In DataTableBeneficiaire.Rows
            If ib_Premier_Beneficiaire = False Then
                ib_Premier_Beneficiaire = True
                Me.lblBENEF_CODE.Text = TransformeCStr(dr("BENEF_CODE"), False, True)
                Me.lblBENEF_RS.Text = TransformeCStr(dr("BENEF_RS"), False, True)
                Me.lblBENEF_IDNAT.Text = TransformeCStr(dr("BENEF_IDNAT"), False, True)
                Me.lblBENEF_CODEPAYS.Text = TransformeCStr(dr("BENEF_CODEPAYS"), False, True)

                'Traitement de l'adresse du bénéficiaire
                Dim StrAdresse As String = ""
                ' Non-empty address lines are joined with line breaks; the third line gets no
                ' trailing break.
                If TransformeCStr(dr("BENEF_AD1"), False, True) <> "" Then StrAdresse = TransformeCStr(dr("BENEF_AD1"), False, True) & vbCrLf
                If TransformeCStr(dr("BENEF_AD2"), False, True) <> "" Then StrAdresse += TransformeCStr(dr("BENEF_AD2"), False, True) & vbCrLf
                If TransformeCStr(dr("BENEF_AD3"), False, True) <> "" Then StrAdresse += TransformeCStr(dr("BENEF_AD3"), False, True)
                Me.lblAdresse.Text = StrAdresse
                Me.lblBENEF_TEL.Text = TransformeCStr(dr("BENEF_TEL"), False, True)

                'Définit si on est sur un nouveau compte
                il_Compte_Precedent = DirectCast(dr("DOB_CODE"), Integer)
                ' A first code of -1 is not counted, but any later code that differs from it is.
                If il_Compte_Precedent <> -1 Then il_CompteAfficher += 1
            ElseIf il_Compte_Precedent <> DirectCast(dr("DOB_CODE"), Integer) Then
                il_Compte_Precedent = DirectCast(dr("DOB_CODE"), Integer)
                il_CompteAfficher += 1
            End If
        Next

        'Sécurisation pour l'affichage des données du header (sinon l'oblet DetailCompte plante) 
        Me.DetailCompte.RepeatCountOnEmptyDataSource = il_CompteAfficher
        Me.DetailCompte.PrintOnEmptyDataSource = True

        ' With no account (an empty table, or only rows with code -1), the no-account band is
        ' shown instead.
        If il_CompteAfficher = 0 Then
            Me.DetailCompte.Visible = False
            Me.DetailNoCompte.Visible = True
        Else ' il y a au moins un compte
            Me.DetailCompte.Visible = True
            Me.DetailCompte.RepeatCountOnEmptyDataSource = il_CompteAfficher
            Me.DetailCompte.PrintOnEmptyDataSource = True
            Me.DetailNoCompte.Visible = False
        End If

    End Sub

    Private Sub DetailCompte_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCompte.BeforePrint

        For il_i As Integer = 0 To DataTableBeneficiaire.Rows.Count - 1
            ' Picks row 0 on the first pass; after that, picks the first row past the previous
            ' block's row whose DOB_CODE differs from it. For example, codes 5,5,7 give rows 0 and
            ' then 2.
            If intPositionComptePrecedent = -1 OrElse (il_i > intPositionComptePrecedent AndAlso DirectCast(DataTableBeneficiaire.Rows(il_i)("DOB_CODE"), Integer) <> DirectCast(DataTableBeneficiaire.Rows(intPositionComptePrecedent)("DOB_CODE"), Integer)) Then
                'INITIALISATION DE LA POSITION SUR LA LIGNE
                intPositionComptePrecedent = il_i

                'AFFECTATION DES LABELS
                Me.lblDOB_AGENCE.Text = TransformeCStr(DataTableBeneficiaire.Rows(il_i)("DOB_AGENCE"), False, True)
                Me.lblBQE_NOM.Text = TransformeCStr(DataTableBeneficiaire.Rows(il_i)("BQE_NOM"), False, True)
                Me.lblBQE_CODEPAYS.Text = TransformeCStr(DataTableBeneficiaire.Rows(il_i)("BQE_CODEPAYS"), False, True)
                Me.lblBQE_BIC.Text = TransformeCStr(DataTableBeneficiaire.Rows(il_i)("BQE_BIC"), False, True)
                Me.lblDOB_IBAN2.Text = TransformeCStr(DataTableBeneficiaire.Rows(il_i)("DOB_IBAN2"), False, True)

                'TRAITEMENT DU GRPE
                drListeGroupe = DataTableBeneficiaire.Select("DOB_CODE= " & DataTableBeneficiaire.Rows(il_i)("DOB_CODE").ToString & " AND Benef_REPERE IS NOT NULL AND Benef_REPERE<>''")
                intPositionGroupePrecedent = -1
                If drListeGroupe.Length = 0 Then
                    'GESTION DE L'ABSENCE DES GROUPES
                    Me.DetailGroupe.Visible = False
                    Me.DetailNoGroupe.Visible = True
                Else
                    'GESTION DE LA PREISENCE DES GROUPES
                    Me.DetailGroupe.Visible = True
                    ' One group band pass for each matching row.
                    Me.DetailGroupe.RepeatCountOnEmptyDataSource = drListeGroupe.Length
                    Me.DetailGroupe.PrintOnEmptyDataSource = True
                    Me.DetailNoGroupe.Visible = False
                End If
                ' Only one account is loaded per band pass.
                Exit For
            End If

        Next il_i
    End Sub

    Private Sub DetailGroup_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailGroupe.BeforePrint

        ' Each pass takes the first index past the last one printed, which is the next group row
        ' in order; the loop bound is the repeat count set from drListeGroupe.Length.
        For i As Integer = 0 To DetailGroupe.RepeatCountOnEmptyDataSource - 1
            If i > intPositionGroupePrecedent Then
                intPositionGroupePrecedent = i
                Me.lblBENEF_REPERE.Text = Traduire("Groupe") & " " & TransformeCStr(drListeGroupe(i)("BENEF_REPERE"), False, True)
                ' With the current culture's separators, 1234567.5 prints as "1,234,567.50"; its currency is
                ' the next label's.
                Me.lblBENEF_MONTANT.Text = Format(TransformeCDbl(drListeGroupe(i)("BENEF_MONTANT"), 0), "###,###,###,###,###,##0.00")
                Me.lblBENEF_DEVISE.Text = TransformeCStr(drListeGroupe(i)("BENEF_DEVISE"), False, True)
                Me.lblBENEF_REF_OPE.Text = TransformeCStr(drListeGroupe(i)("BENEF_REF_OPE"), False, True)
                Exit For
            End If

        Next i
    End Sub

End Class

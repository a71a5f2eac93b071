' Builds a DevExpress report for one beneficiary from a DataTable whose rows pair the beneficiary
' with bank accounts (DOB_CODE) and groups (Benef_REPERE). The report's BeforePrint fills the
' header from the first row and counts accounts. That count decides how many times DetailCompte
' repeats over an empty data source. Each DetailCompte print moves to the next account row,
' selects that account's group rows and sets how often DetailGroupe repeats. The position fields
' carry this progress from one band event to the next, so the events must fire in print order.
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing.PaperKind
Imports DevExpress.XtraReports.UI.XRLabel
Imports DevExpress.XtraReports.UI.XRPageInfo
Imports TurboDLL

Public Class XR_SCT_BeneficiairesDetail
    Private strTitre As String = ""
    Private strNomSoc As String = ""
    Private strNbLignes As String = ""

    ''' <summary>
    ''' Source rows for every band; rows of one account must be adjacent, because both the count and
    ''' the account walk compare neighbouring DOB_CODE values.
    ''' </summary>
    Private DataTableBeneficiaire As DataTable = Nothing
    ''' <summary>
    ''' Index of the row whose account DetailCompte printed last; -1 means no account has printed
    ''' yet.
    ''' </summary>
    Private intPositionComptePrecedent As Integer = -1
    ''' <summary>
    ''' Group rows of the current account, rebuilt on every DetailCompte print and read by index in
    ''' DetailGroup_BeforePrint.
    ''' </summary>
    Private drListeGroupe() As DataRow
    ''' <summary>
    ''' Index into drListeGroupe of the group printed last; -1 before the first group of each
    ''' account.
    ''' </summary>
    Private intPositionGroupePrecedent As Integer = -1

    Public Sub New(ByVal dTablePP As DataTable, ByVal Titre As String, ByVal NomSoc As String, ByVal NbLignes As String)
        Try
            ' Cet appel est requis par le Concepteur.
            InitializeComponent()

            DataTableBeneficiaire = dTablePP
            strTitre = Titre
            strNomSoc = NomSoc
            strNbLignes = NbLignes
            Text12.Text = TurboDLL.General.gstrNomProduit
            GeneralRechercherControlATraduireEtat(Me)

            '***************************************************************
        Catch ex As Exception
            ' Rethrows with the original message minus its last character, followed by the class
            ' name after the last dot; the original exception is not attached as inner exception.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) _
    Handles Me.BeforePrint
        ' Reset so that each generation of the report walks the accounts again from row 0.
        intPositionComptePrecedent = -1
        lblDate.Text = Strings.Format(Now, "dd/MM/yyyy HH:mm")
        lblTitre.Text = strTitre
        lblNomSoc.Text = TurboDLL.General.Traduire("Société :") & " " & strNomSoc

        Dim intCount As Integer = 0
        Dim bolIsNotFirst As Boolean = False
        Dim intDobLong As Integer = -1
        Dim drRow As DataRow

        ' Counts changes of DOB_CODE between adjacent rows; for example, codes 5,5,7 give a count
        ' of 2.
        For Each drRow In DataTableBeneficiaire.Rows
            If Not bolIsNotFirst Then
                bolIsNotFirst = True
                lblBenefCode.Text = TurboDLL.General.TransformeCStr(drRow("Benef_CODE"), False, True)
                lblBenefRs.Text = TurboDLL.General.TransformeCStr(drRow("Benef_RS"), False, True)
                lblBenefRef.Text = TurboDLL.General.TransformeCStr(drRow("Benef_REF"), False, True)
                lblBenefAd1.Text = TurboDLL.General.TransformeCStr(drRow("Benef_AD1"), False, True)
                lblBenefAd2.Text = TurboDLL.General.TransformeCStr(drRow("Benef_AD2"), False, True)
                lblPaysBenef.Text = TurboDLL.General.TransformeCStr(drRow("PAYS_Benef"), False, True)
                lblBenefMail.Text = TurboDLL.General.TransformeCStr(drRow("Benef_MAIL"), False, True)

                'Ne compter dans le nombre de ligne que les avec un compte bancaire
                intDobLong = DirectCast(drRow("DOB_CODE"), Integer)
                ' A first row with DOB_CODE -1 means no bank account and is not counted.
                If intDobLong <> -1 Then intCount += 1
                'si code compte different utilise pour compter les comptes bancaires des benef
            Else
                ' Any later change counts, so codes 5,7,5 give 3 because the first 5 is not
                ' adjacent to the last.
                If intDobLong <> DirectCast(drRow("DOB_CODE"), Integer) Then
                    intDobLong = DirectCast(drRow("DOB_CODE"), Integer)
                    intCount += 1
                End If
            End If
        Next

        'Mise en place du comptage dans la proprété RepeatCountOnEmptyDataSource
        Me.DetailCompte.RepeatCountOnEmptyDataSource = intCount
        Me.DetailCompte.PrintOnEmptyDataSource = True
        ' With no account, the DetailNoCompte band replaces the account band.
        If intCount = 0 Then
            Me.DetailCompte.Visible = False
            Me.DetailNoCompte.Visible = True
        Else
            Me.DetailCompte.Visible = True
            Me.DetailCompte.RepeatCountOnEmptyDataSource = intCount
            Me.DetailCompte.PrintOnEmptyDataSource = True
            Me.DetailNoCompte.Visible = False
        End If
        'FIN Mise en place du comptage dans la proprété RepeatCountOnEmptyDataSource
    End Sub

    Private Sub DetailCompte_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCompte.BeforePrint
        'Différence entre position dans la datatable et la position de la pointe lecture
        Dim intIndexLong As Integer = 0

        Dim intLoopCompte As Integer
        ' Finds the first row after the last printed one whose DOB_CODE differs from it. With
        ' codes 5,5,7, the first print takes row 0 and the second skips row 1 and takes row 2.
        For intLoopCompte = 0 To DataTableBeneficiaire.Rows.Count - 1
            'Variable intPositionComptePrecedent permet de vérifier que c'est bien le premier enregistrement du compte
            'Plus le filtre avec P>n pour être sur le bon enregistrement
            If (intPositionComptePrecedent = -1) OrElse (intLoopCompte > intPositionComptePrecedent AndAlso DirectCast(DataTableBeneficiaire.Rows(intLoopCompte).Item("DOB_CODE"), Integer) <> DirectCast(DataTableBeneficiaire.Rows(intPositionComptePrecedent).Item("DOB_CODE"), Integer)) Then
                intPositionComptePrecedent = intLoopCompte
                lblDobAgence.Text = TransformeCStr(DataTableBeneficiaire.Rows(intLoopCompte).Item("DOB_AGENCE"), False, True)
                lblBqeNom.Text = TransformeCStr(DataTableBeneficiaire.Rows(intLoopCompte).Item("BQE_NOM"), False, True)
                lblPaysBanque.Text = TransformeCStr(DataTableBeneficiaire.Rows(intLoopCompte).Item("PAYS_BANQUE"), False, True)
                lblBqeBic.Text = TransformeCStr(DataTableBeneficiaire.Rows(intLoopCompte).Item("BQE_BIC"), False, True)
                lblDobIban2.Text = TransformeCStr(DataTableBeneficiaire.Rows(intLoopCompte).Item("DOB_IBAN2"), False, True)

                '******************************************************
                drListeGroupe = DataTableBeneficiaire.Select("DOB_CODE= " & DataTableBeneficiaire.Rows(intLoopCompte).Item("DOB_CODE").ToString() & " AND Benef_REPERE IS NOT NULL AND Benef_REPERE<>''")
                ' Restarts the group walk for the new account before DetailGroupe prints.
                intPositionGroupePrecedent = -1
                If drListeGroupe.Length = 0 Then
                    Me.DetailGroupe.Visible = False
                    Me.DetailNoGroupe.Visible = True
                Else
                    Me.DetailGroupe.Visible = True
                    ' DetailGroupe then prints once per selected group row.
                    Me.DetailGroupe.RepeatCountOnEmptyDataSource = drListeGroupe.Length
                    Me.DetailGroupe.PrintOnEmptyDataSource = True
                    Me.DetailNoGroupe.Visible = False
                End If
                '******************************************************

                Exit For
            End If
        Next
    End Sub

    Private Sub DetailGroup_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailGroupe.BeforePrint
        Dim intLoopGroupe As Integer
        ' Takes the first index past the last printed group, which is previous + 1. Starting from
        ' -1 it reads index 0, then 1, and so on up to the repeat count.
        For intLoopGroupe = 0 To Me.DetailGroupe.RepeatCountOnEmptyDataSource - 1
            If intLoopGroupe > intPositionGroupePrecedent Then
                intPositionGroupePrecedent = intLoopGroupe
                ' The amount falls back to 0 when TransformeCDbl cannot convert it, and is shown
                ' with thousands separators and two decimals.
                lblGroupeBenefRepereBenefMontantBenefDevise.Text = TurboDLL.General.Traduire("Groupe") & " " & TransformeCStr(drListeGroupe(intLoopGroupe).Item("Benef_REPERE"), False, True) & " : " & Strings.Format(TransformeCDbl(drListeGroupe(intLoopGroupe).Item("Benef_MONTANT"), 0), "###,###,###,###,###,##0.00") & " " & TransformeCStr(drListeGroupe(intLoopGroupe).Item("Benef_DEVISE"), False, True)
                lblBenefRefId.Text = TurboDLL.General.TransformeCStr(drListeGroupe(intLoopGroupe).Item("Benef_REF_ID"), False, True)
                lblBenefRI.Text = TurboDLL.General.TransformeCStr(drListeGroupe(intLoopGroupe).Item("Benef_RI"), False, True)
                Exit Sub
            End If
        Next
    End Sub
End Class

''' <summary>
''' Prints a nested report of companies, their operations, the users authorised for each operation
''' and each user's authorisations, all taken from four tables of one DataSet. The constructor sorts
''' the tables into DataViews whose row order follows that nesting. Each band's BeforePrint handler
''' reads its current row through its own index counter, then sets how many times the child band
''' repeats by counting matching rows. The counters only move forward and are never reset, so the
''' handlers rely on the report engine firing the bands in document order.
''' </summary>
Public Class XR_PRH_ListeHabilitations

    Private dvSociete As DataView
    Private intIndexSociete As Integer = 0
    Private dvOperation As DataView
    Private intIndexOperation As Integer = 0
    Private dvUser As DataView
    Private intIndexUser As Integer = 0
    Private dvHabilitation As DataView
    Private intIndexHabilitation As Integer = 0
    Public Sub New(ByVal dsPP As DataSet)
        MyBase.New()
        InitializeComponent()
        ' When language administration is active, construction stops here and the data views are
        ' left unset.
        If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then Exit Sub

        dvSociete = New DataView(dsPP.Tables("SOCIETES"), "", "SOC_CODE ASC", DataViewRowState.CurrentRows)
        dvOperation = New DataView(dsPP.Tables("OPERATIONS"), "", "SOC_CODE ASC, TYPE_OPERATION ASC", DataViewRowState.CurrentRows)
        ' Users are rebuilt in operation order: for each ID_OPERATION met in dvOperation, that
        ' operation's users are appended sorted by PROFIL_SE, so walking dvUser sequentially
        ' matches the operations being walked.
        dvUser = ReorderDataTable(dsPP.Tables("USERS"), dvOperation, "ID_OPERATION", "PROFIL_SE ASC")
        ' The same reordering is applied to habilitations, grouped by ID_USER in dvUser's order
        ' and sorted by TYPE.
        dvHabilitation = ReorderDataTable(dsPP.Tables("HABILITATIONS"), dvUser, "ID_USER", "TYPE ASC")

        Me.Name = "XR_PRH_ListeHabilitations"

        Me.Text26.Text = TurboDLL.General.gstrNomProduit
        TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)
    End Sub
    Private Sub Me_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        Me.lblDate.Text = Format(Now, "dd/MM/yyyy")
        ' SOCIETES must hold at least one row, otherwise index 0 fails here.
        Me.lblNomTitulaire_Value.Text = dvSociete(0).Item("SOC_NOM").ToString

        'On fait apparaitre une nouvelle bande à chaque nouvelle société
        Me.Detail.RepeatCountOnEmptyDataSource = dvSociete.Count
        Me.Detail.PrintOnEmptyDataSource = True
    End Sub
    Private Sub GroupHeaderTitle_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderTitle.BeforePrint
        ' The company counter can already be past the end when this header prints. With 3
        ' companies and intIndexSociete = 3, the clamp reads row 2.
        Me.lblNomTitulaire_Value.Text = dvSociete(IIf(intIndexSociete >= dvSociete.Count, dvSociete.Count - 1, intIndexSociete).ToString).Item("SOC_NOM").ToString
    End Sub
    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        If intIndexSociete < dvSociete.Count Then
            'Affichage des opérations par sociétés
            DetailOperation.RepeatCountOnEmptyDataSource = New DataView(dvOperation.Table, "SOC_CODE = " & dvSociete(intIndexSociete).Item("SOC_CODE").ToString, "", DataViewRowState.CurrentRows).Count
            DetailOperation.PrintOnEmptyDataSource = True
            ' No page break follows the last company.
            If intIndexSociete >= dvSociete.Count - 1 Then
                Me.DetailSautDePage.Visible = False
            End If
            intIndexSociete += 1
        End If
    End Sub

    Private Sub DetailOperation_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailOperation.BeforePrint
        If intIndexOperation < dvOperation.Count Then
            ' The counter is stepped back so the loop lands on the current row first and then
            ' skips rows whose type is "*" or "0". For example, from index 4 with rows 4 and 5
            ' marked "*", it stops at 6.
            intIndexOperation -= 1
            Do
                intIndexOperation += 1
            Loop While intIndexOperation < dvOperation.Count AndAlso (dvOperation(intIndexOperation).Item("TYPE_OPERATION").ToString = "*" OrElse dvOperation(intIndexOperation).Item("TYPE_OPERATION").ToString = "0")

            Me.lblTypeOpe_Value.Text = "**** " & FormAccueilParamParapheur.RetourneLibelleOperation(dvOperation(intIndexOperation).Item("TYPE_OPERATION").ToString) & " ****"
            ' The title header is hidden after the first operation, and GroupFooter turns it back
            ' on when the company changes.
            Me.GroupHeaderTitle.Visible = False
            'Affichage des utilisateurs autorisés par opérations
            DetailUtilisateur.RepeatCountOnEmptyDataSource = New DataView(dvUser.Table, "ID_OPERATION = " & dvOperation(intIndexOperation).Item("ID_OPERATION").ToString, "", DataViewRowState.CurrentRows).Count
            DetailUtilisateur.PrintOnEmptyDataSource = True
            intIndexOperation += 1
        End If
    End Sub
    Private Sub DetailUtilisateur_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailUtilisateur.BeforePrint
        If intIndexUser < dvUser.Count Then
            Me.lblUtilisateur_Value.Text = dvUser(intIndexUser).Item("PROFIL_SE").ToString
            'Affichage des habilitations par utilisateur
            DetailHabilitation.RepeatCountOnEmptyDataSource = New DataView(dvHabilitation.Table, "ID_USER = " & dvUser(intIndexUser).Item("ID_USER").ToString, "", DataViewRowState.CurrentRows).Count
            DetailHabilitation.PrintOnEmptyDataSource = True
            intIndexUser += 1
        End If
    End Sub
    Private Sub DetailHabilitation_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailHabilitation.BeforePrint
        If intIndexHabilitation < dvHabilitation.Count Then
            ' The type shows only on the first row of each user's run. If rows 3 and 4 share
            ' ID_USER, row 4 prints a blank type.
            If intIndexHabilitation > 0 AndAlso dvHabilitation(intIndexHabilitation - 1).Item("ID_USER").ToString = dvHabilitation(intIndexHabilitation).Item("ID_USER").ToString Then Me.lblHabilitation_Value.Text = "" Else Me.lblHabilitation_Value.Text = dvHabilitation(intIndexHabilitation).Item("TYPE").ToString
            Me.lblCompte_Value.Text = dvHabilitation(intIndexHabilitation).Item("NUMERO_COMPTE").ToString
            Me.lblCosignataire_Value.Text = dvHabilitation(intIndexHabilitation).Item("COSIGNATAIRE").ToString
            ' A ceiling equal to 999999999999 prints "Pas de limite". Any other value goes through
            ' TransformeCDec with default 0 and is divided by 1000, so 250000 prints 250.
            Me.lblPlafond_Value.Text = IIf(CDbl(dvHabilitation(intIndexHabilitation).Item("PLAFOND").ToString) = 999999999999, "Pas de limite", CDec(TurboDLL.General.TransformeCDec(dvHabilitation(intIndexHabilitation).Item("PLAFOND").ToString, 0D) / 1000)).ToString
            intIndexHabilitation += 1
        End If
    End Sub

    Private Sub GroupFooter_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooter.BeforePrint
        'afficher le groupeheader sauf pour la 1ère et dernière société car ça se répète
        If intIndexOperation > 0 AndAlso intIndexOperation < dvOperation.Count - 1 AndAlso dvOperation(intIndexOperation - 1).Item("SOC_CODE").ToString <> dvOperation(intIndexOperation).Item("SOC_CODE").ToString Then
            Me.GroupHeaderTitle.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Builds a copy of dtToReorder whose rows follow the order of the strSortColumn values in
    ''' dvOrder. Rows sharing a value are kept together and sorted by strAnnexeSortColumn.
    ''' </summary>
    Private Function ReorderDataTable(ByVal dtToReorder As DataTable, ByVal dvOrder As DataView, ByVal strSortColumn As String, Optional ByVal strAnnexeSortColumn As String = "") As DataView
        Dim dtToReturn As DataTable = dtToReorder.Clone
        Dim strFilter As String = ""
        Dim drv As DataRowView
        Dim dtInterm As DataTable
        Dim dr As DataRow
        Dim dvInterm As DataView
        For Each drv In dvOrder
            ' Only a change of value triggers an import, so a value repeated on adjacent rows is
            ' imported once. A value that reappears after a different one would be imported again.
            If strFilter = "" OrElse strFilter <> drv.Item(strSortColumn).ToString Then
                strFilter = drv.Item(strSortColumn)
                ' The value is concatenated into the filter unquoted, so it is compared as a
                ' number or literal.
                dvInterm = New DataView(dtToReorder, strSortColumn & " = " & strFilter, strAnnexeSortColumn, DataViewRowState.CurrentRows)
                dtInterm = dvInterm.ToTable
                For Each dr In dtInterm.Rows
                    dtToReturn.ImportRow(dr)
                Next
            End If
        Next
        ' The returned view has no sort, so it keeps the order in which the rows were imported.
        Return New DataView(dtToReturn)
    End Function

End Class

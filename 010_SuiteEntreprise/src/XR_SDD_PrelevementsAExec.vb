' Prints a report of SEPA operations grouped by company. The constructor wraps the supplied table
' in a DataView sorted by company, destination, execution date and amount. Before printing, the
' report counts the company groups and makes the Detail band repeat once per group. Each Detail
' pass finds the next group, loads its rows and fills the company and running totals. The nested
' DetailListe band then repeats once per row of that group, reading the sorted view through a line
' counter that is shared across all groups, so the fields must keep their values between band
' calls.
Option Explicit On
Option Strict On

Imports TurboDLL.General

Public Class XR_SDD_PrelevementsAExec

    Private viewDataView As DataView = Nothing '.... propriété de la classe
    Dim strTitre As String = "" '.... propriété de la classe
    Dim strEquivalent As String = "" '.... propriété de la classe
    Dim strblnVirInt As String = "" '.... propriété de la classe
    Dim intCompteurSOC_CODE As Integer = 0 '.... Compteur du nombre de doublon SOC_CODE ( sert uniquement pour le RepeatCount sur l'état )
    Dim tabDataRowEnTraitement() As DataRow = Nothing '.... Table des DataRow de la requête correspondant à la societe d'émetteur traité
    ''' <summary>
    ''' A value of -1 means no company has been handled yet; together with
    ''' intPositionOperationTraitee it lets each Detail pass resume after the last group found.
    ''' </summary>
    Dim intSOC_CODEPrecedent As Integer = -1
    Dim intPositionOperationTraitee As Integer = -1
    ''' <summary>
    ''' Counts Detail passes so far; when it equals intCompteurSOC_CODE, the group being printed is
    ''' the last one.
    ''' </summary>
    Dim intCompteurCompteurSOC_CODE As Integer = 0
    Dim intTotalNbVir As Integer = 0
    Dim dblTotalMontant As Double = 0
    ''' <summary>
    ''' Index into the sorted view of the next row DetailListe prints; it is never reset, so it runs
    ''' on across all groups.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0

    Public Sub New(ByVal dTablePP As DataTable, ByVal strTitrePP As String, ByVal strEquivalentPP As String, ByVal strblnVirIntPP As String)
        MyBase.New()
        Dim e As Exception
        Dim eNoMsg As Exception
        Try
            Me.InitializeComponent()
            ' In language administration mode, setup stops here and the view and settings below
            ' stay unset.
            If gblnAdministrationDesLanguesEnCours Then Exit Sub
            viewDataView = New DataView(dTablePP)
            strTitre = strTitrePP
            strEquivalent = strEquivalentPP
            strblnVirInt = strblnVirIntPP
            Me.Name = "XR_SDD_PrelevementsAExec"
            ' A failing sort only shows a message box, and construction goes on with the view
            ' unsorted.
            Try
                viewDataView.Sort = "SOC_CODE ASC, DEST_CODE ASC, DD_EXECUTION, DD_MONTANT ASC"
            Catch e
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try
            Text11.Text = gstrNomProduit
            GeneralRechercherControlATraduireEtat(Me)
        Catch eNoMsg
            ' Drops the last character of the inner message and appends the class name, taken
            ' after the last dot of the type's full name.
            Throw New Exception(eNoMsg.Message.Remove((eNoMsg.Message.Length - 1)) & " dans la création de " & Me.ToString.Substring((Me.ToString.LastIndexOf(".") + 1)))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        Dim intValeurControl3 As Integer = -1
        Dim dr As DataRowView = Nothing
        ' ENTETE 
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblTitre.Text = strTitre
        ' The flags are compared as text, so only the exact strings "True" and "False" match.
        If strblnVirInt = "True" Then
            lblSousTotalMontant.Visible = False
        Else
            lblSousTotalMontant.Visible = True
        End If
        If strblnVirInt = "False" And strEquivalent = "True" Then
            lblSousTotalEqu.Visible = True
        Else
            lblSousTotalEqu.Visible = False
        End If
        ' Reading row 0 requires the view to hold at least one row.
        lblSocNom.Text = Traduire("Société :") & " " & TransformeCStr(viewDataView(0)("SOC_NOM"), False, True)
        For Each dr In viewDataView
            If TransformeCStr(dr("SOC_CODE"), False, True) <> "" Then
                ' Counts changes between consecutive codes in sort order, so codes 3,3,5 give two
                ' groups; rows with an empty SOC_CODE are skipped.
                If (TransformeCInt(dr("SOC_CODE"), 0) <> intValeurControl3) OrElse (intValeurControl3 = -1) Then
                    intValeurControl3 = TransformeCInt(dr("SOC_CODE"), 0)
                    intCompteurSOC_CODE += 1
                End If
            End If
        Next
        Detail.RepeatCountOnEmptyDataSource = intCompteurSOC_CODE
        Detail.PrintOnEmptyDataSource = True
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        Dim intIndexTraitementListeDataRow As Integer = 0
        Dim intIndex1 As Integer = -1
        Dim dblSousTotalMontant As Double = 0 'Cumul des montants sur la répétition de la sociéte en cours

        intCompteurCompteurSOC_CODE += 1
        For intIndexTraitementListeDataRow = 0 To viewDataView.Count - 1
            ' Scans from the top for a row whose company differs from the previous group and lies
            ' after that group's first row; with sorted codes 3,3,5, the second pass skips rows 0
            ' and 1 and stops at row 2.
            If TransformeCInt(viewDataView(intIndexTraitementListeDataRow)("SOC_CODE"), 0) <> intSOC_CODEPrecedent OrElse intSOC_CODEPrecedent = -1 Then
                If intIndexTraitementListeDataRow > intPositionOperationTraitee Then ' On dimensionne une première fois le tableau de DataRow uniquement sur les sociétés à traiter qui n'ont jamais été traitées 
                    intSOC_CODEPrecedent = TransformeCInt(viewDataView(intIndexTraitementListeDataRow)("SOC_CODE"), 0) 'on garde en mémoire la société en cours
                    intPositionOperationTraitee = intIndexTraitementListeDataRow 'on stocke en quelle position se trouve cette société
                    ' Takes all rows of that company from the underlying table; their count sets
                    ' how many DetailListe rows follow.
                    tabDataRowEnTraitement = viewDataView.Table.Select("SOC_CODE = " & intSOC_CODEPrecedent) 'on dimensionne le tableau de DataRow sur la société en cours
                    DetailListe.RepeatCountOnEmptyDataSource = tabDataRowEnTraitement.Length ' On sort une ligne de DetailListe par DataRow dans le tableau
                    ' With an empty company name, the labels keep the previous group's values and
                    ' no totals are added.
                    If TransformeCStr(viewDataView(intIndexTraitementListeDataRow)("SOC_NOM"), False, True) = "" Then Exit For
                    lblSocNom.Text = Traduire("Société :") & " " & TransformeCStr(viewDataView(intIndexTraitementListeDataRow)("SOC_NOM"), False, True)
                    dblSousTotalMontant = 0
                    For intIndex1 = 0 To tabDataRowEnTraitement.Length - 1 'On boucle sur chaque DataRow dans le tableau pour calculer le Montant total de la société
                        dblSousTotalMontant += TransformeCDbl(tabDataRowEnTraitement(intIndex1).Item("DD_MONTANT"), 0)
                    Next
                    lblSousTotalNbVir.Text = Traduire("Nombre de virements SEPA sélectionnés pour cette société :") & " " & tabDataRowEnTraitement.Length
                    lblSousTotalMontant.Text = Traduire("Montant :") & " " & Format(dblSousTotalMontant, "###,###,###,###,###,##0.00") & " EUR"
                    ' The EUR amount multiplied by 6.55957 gives the FRF figure shown.
                    lblSousTotalEqu.Text = Traduire("équivalent à :") & " " & Format(dblSousTotalMontant * CDbl(6.55957), "###,###,###,###,###,##0.00") & " FRF"
                    ' The grand totals accumulate over passes, so after each group they show the
                    ' sum of all groups printed so far.
                    intTotalNbVir += tabDataRowEnTraitement.Length
                    lblTotalNbVir.Text = Traduire("Nombre de virements SEPA (toutes sociétés) :") & " " & intTotalNbVir
                    dblTotalMontant += dblSousTotalMontant
                    lblTotalMontant.Text = Traduire("Montant :") & " " & Format(dblTotalMontant, "###,###,###,###,###,##0.00") & " EUR"
                    lblTotalEqu.Text = Traduire("équivalent à :") & " " & Format(dblTotalMontant * CDbl(6.55957), "###,###,###,###,###,##0.00") & " FRF"
                    Exit For
                End If
            End If
        Next
    End Sub

    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailListe.BeforePrint
        ' The page break after the rows is hidden only for the last company group.
        If intCompteurSOC_CODE = intCompteurCompteurSOC_CODE Then
            DetailSautDePage.Visible = False
        Else
            DetailSautDePage.Visible = True
        End If
        ' Reads by the shared counter rather than from tabDataRowEnTraitement, which relies on the
        ' sort keeping each company's rows contiguous and matching the selected count.
        lblDestCode.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DEST_CODE"), False, True)
        lblDdRs.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DD_RS"), False, True)
        lblDdMontant.Text = Format(TransformeCDbl(viewDataView.Item(intCompteurLigne).Item("DD_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
        lblDdExecution.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DD_EXECUTION"), False, True)
        intCompteurLigne += 1
    End Sub

End Class

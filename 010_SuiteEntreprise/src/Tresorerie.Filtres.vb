''' <summary>
''' The search panel's filters of the balancing transfer proposals (group, type of group, groups
''' with an operation, groups with an account under its floor) and of the surplus placements
''' (group), with the status bar's count and total.
''' </summary>
Partial Module Trésorerie

    ''' <summary>Keeps the panel's choices for the next filtering (and the next proposal run).</summary>
    Public Sub SaveCheckBoxValueVirementsEquilibrage()
        strTypeDeGroupe = TurboDLL.General.TransformeCStr(Recherche.cbeTresorerieVirementsEquilibrageTypeDeGroupe.EditValue, False, True)
        If strTypeDeGroupe = "" Then strTypeDeGroupe = "-TOUS-"
        blnGroupeAvecOperation = Recherche.ceTresorerieVirementsEquilibrageAvecOperation.Checked
        blnGroupeAvecSoldeSousPiedCompte = Recherche.ceTresorerieVirementsEquilibrageCompteSousPiedCompte.Checked
    End Sub

    Public Sub UpdateFiltreVirementsEquilibrage()
        If DataViewVirementsEquilibrage Is Nothing Then Exit Sub
        Dim lstConditions As New List(Of String)
        Select Case strTypeDeGroupe
            Case "Avec compte pivot" : lstConditions.Add("TYPE_EQUI = 'CPT_PIVOT'")
            Case "Sans compte pivot" : lstConditions.Add("TYPE_EQUI = 'INTRA_SOC'")
        End Select
        ' A value of -1 means all groups; ID_GROUPE is a text column of the proposals.
        Dim intGroupe As Integer = TurboDLL.General.TransformeCInt(Recherche.lueSelectionTresorerieVirementsEquilibrageGroupe.EditValue, -1)
        If intGroupe <> -1 Then lstConditions.Add("ID_GROUPE = '" & intGroupe & "'")
        ' The proposal job marks the groups with operations (NB_OPERATION) and with an account
        ' under its floor (ALERTE); the other rows keep DBNull.
        If blnGroupeAvecOperation Then lstConditions.Add("NB_OPERATION IS NOT NULL")
        If blnGroupeAvecSoldeSousPiedCompte Then lstConditions.Add("ALERTE IS NOT NULL")
        Try
            DataViewVirementsEquilibrage.RowFilter = String.Join(" AND ", lstConditions)
        Catch ex As Exception
        End Try
        If DataGrid1.gvFrame2TresorerieVirementsEquilibrage IsNot Nothing Then
            DataGrid1.gvFrame2TresorerieVirementsEquilibrage.RefreshData()
            DataGrid1.gvFrame2TresorerieVirementsEquilibrage.ExpandAllGroups()
        End If
        UpdateStatusBarVirementEquilibrage()
    End Sub

    ''' <summary>The number of transfers proposed (with an amount) and their total, or the empty panel.</summary>
    Public Sub UpdateStatusBarVirementEquilibrage()
        If DataViewVirementsEquilibrage Is Nothing Then Exit Sub
        Dim intNb As Integer = 0
        Dim decTotal As Decimal = 0
        For Each drv As DataRowView In DataViewVirementsEquilibrage
            Dim decMontant As Decimal = TurboDLL.General.TransformeCDec(drv("MONTANT"), 0)
            If decMontant <> 0 Then
                intNb += 1
                decTotal += decMontant
            End If
        Next
        DataGrid1.DataGridAfficherPanelAucunElements(DataViewVirementsEquilibrage.Count = 0, DataGrid1.gcFrame2TresorerieVirementsEquilibrage, "Aucun élément sélectionné.", True)
        If intNb = 0 Then
            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun virement d'équilibrage"), Nothing, Nothing, False, False)
        Else
            StatusBar.StatusBarChangerTexte(CStr(intNb) & " " & TurboDLL.General.Traduire("virement(s) d'équilibrage pour un total de") & " " & TurboDLL.General.FormaterMontant(CStr(decTotal), 2) & " EUR", Nothing, Nothing, False, False)
        End If
    End Sub

    Public Sub UpdateFiltrePlacementExcedent()
        If DataViewPlacementExcedent Is Nothing Then Exit Sub
        Dim intGroupe As Integer = TurboDLL.General.TransformeCInt(Recherche.lueSelectionTresoreriePlacementExcedentGroupe.EditValue, -1)
        Try
            DataViewPlacementExcedent.RowFilter = If(intGroupe = -1, "", "ID_GROUPE = " & intGroupe)
        Catch ex As Exception
        End Try
        If DataGrid1.gvFrame2TresoreriePlacementExcedent IsNot Nothing Then
            DataGrid1.gvFrame2TresoreriePlacementExcedent.RefreshData()
            DataGrid1.gvFrame2TresoreriePlacementExcedent.ExpandAllGroups()
        End If
        Dim decTotal As Decimal = 0
        For Each drv As DataRowView In DataViewPlacementExcedent
            decTotal += TurboDLL.General.TransformeCDec(drv("MONTANT"), 0)
        Next
        DataGrid1.DataGridAfficherPanelAucunElements(DataViewPlacementExcedent.Count = 0, DataGrid1.gcFrame2TresoreriePlacementExcedent, "Aucun élément sélectionné.", True)
        If DataViewPlacementExcedent.Count = 0 Then
            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun placement d'excédent"), Nothing, Nothing, False, False)
        Else
            StatusBar.StatusBarChangerTexte(CStr(DataViewPlacementExcedent.Count) & " " & TurboDLL.General.Traduire("placement(s) d'excédent pour un total de") & " " & TurboDLL.General.FormaterMontant(CStr(decTotal), 2) & " EUR", Nothing, Nothing, False, False)
        End If
    End Sub

End Module

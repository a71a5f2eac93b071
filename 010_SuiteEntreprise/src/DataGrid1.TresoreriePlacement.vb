''' <summary>
''' The grids of the surplus placements (kpFrame2_TRESOPLACEMENT: the placements proposed, grouped
''' by balancing group) and of their history (kpFrame2_TRESOHISTOPLACEMENT: openings, closings,
''' subscriptions and redemptions, grouped by group), built as the other treasury grids are: a new
''' read-only grid and view filling the main form's panel.
''' </summary>
Partial Module DataGrid1

    ''' <summary>
    ''' Each call creates a new grid and view, stores them in the module fields and adds the grid to
    ''' the panel. The fields then refer to the newest pair.
    ''' </summary>
    Public Sub CreerGrilleTRESO_PLACEMENT_EXCEDENT()
        gcFrame2TresoreriePlacementExcedent = New DevExpress.XtraGrid.GridControl
        gvFrame2TresoreriePlacementExcedent = New DevExpress.XtraGrid.Views.Grid.GridView
        ' ID_GROUPE is listed first so that CreerGrilleTresorerie groups the proposed placements
        ' by it. The MONTANT and both SOLDE columns match the amount prefixes and get the
        ' two-decimal format.
        CreerGrilleTresorerie(gcFrame2TresoreriePlacementExcedent, gvFrame2TresoreriePlacementExcedent, "gcFrame2TresoreriePlacementExcedent", General.gfrmMainForm.kpFrame2_TRESOPLACEMENT,
                              New String(,) {{"ID_GROUPE", "Groupe"}, {"TYPE_PLACEMENT", "Type de placement"}, {"NAME", "Placement"}, {"MONTANT", "Montant"},
                                             {"SOLDE_VALEUR_PREV", "Solde prévisionnel"}, {"SOLDE_APRES_PLACEMENT", "Solde après placement"}, {"COMMENTAIRE", "Commentaire"}})
    End Sub

    Public Sub CreerGrilleTRESO_HISTORIQUE_PLACEMENT_EXCEDENT()
        gcFrame2TresorerieHistoriquePlacement = New DevExpress.XtraGrid.GridControl
        gvFrame2TresorerieHistoriquePlacement = New DevExpress.XtraGrid.Views.Grid.GridView
        ' Here GROUPE leads and groups the history. Only MONTANT matches the amount prefixes, so
        ' the date and labels keep their default display.
        CreerGrilleTresorerie(gcFrame2TresorerieHistoriquePlacement, gvFrame2TresorerieHistoriquePlacement, "gcFrame2TresorerieHistoriquePlacement", General.gfrmMainForm.kpFrame2_TRESOHISTOPLACEMENT,
                              New String(,) {{"GROUPE", "Groupe"}, {"DATE_PLACEMENT", "Date"}, {"TYPE_PLACEMENT", "Type de placement"}, {"LIBELLE", "Opération"}, {"MONTANT", "Montant"}})
    End Sub

    ''' <summary>Columns in the order given, the first one grouping the rows; amounts formatted.</summary>
    Private Sub CreerGrilleTresorerie(ByVal gc As DevExpress.XtraGrid.GridControl, ByVal gv As DevExpress.XtraGrid.Views.Grid.GridView, ByVal strNom As String,
                                      ByVal pnlParent As Control, ByVal tabColonnes(,) As String)
        CType(gc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gv, System.ComponentModel.ISupportInitialize).BeginInit()
        pnlParent.SuspendLayout()
        gc.Dock = DockStyle.Fill
        gc.MainView = gv
        gc.Name = strNom
        gc.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gv})
        gv.GridControl = gc
        ' Names are built from strNom without its two-letter prefix.
        ' "gcFrame2TresorerieHistoriquePlacement" gives the view
        ' "gvFrame2TresorerieHistoriquePlacement" and, for MONTANT, the column
        ' "colFrame2TresorerieHistoriquePlacementMONTANT". strNom must therefore be at least two
        ' characters long.
        gv.Name = "gv" & strNom.Substring(2)
        gv.OptionsBehavior.Editable = False
        gv.OptionsView.ShowGroupPanel = False
        ' One column is made per row of the two-dimensional array, with the field name at index 0
        ' and the caption at index 1. VisibleIndex follows that row order.
        For i As Integer = 0 To tabColonnes.GetLength(0) - 1
            Dim col As New DevExpress.XtraGrid.Columns.GridColumn
            col.FieldName = tabColonnes(i, 0)
            col.Caption = tabColonnes(i, 1)
            col.Name = "col" & strNom.Substring(2) & tabColonnes(i, 0)
            col.OptionsColumn.AllowEdit = False
            If tabColonnes(i, 0).StartsWith("MONTANT") OrElse tabColonnes(i, 0).StartsWith("SOLDE") Then
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                col.DisplayFormat.FormatString = "n2"
            End If
            col.Visible = True
            col.VisibleIndex = i
            gv.Columns.Add(col)
        Next
        ' tabColonnes must hold at least one row, because Columns(0) is read here to set the
        ' grouping.
        gv.Columns(0).GroupIndex = 0
        pnlParent.Controls.Add(gc)
        ' EndInit runs in the reverse order of BeginInit, view before grid, once all columns and
        ' the panel parent are set.
        CType(gv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gc, System.ComponentModel.ISupportInitialize).EndInit()
        pnlParent.ResumeLayout(False)
    End Sub

End Module

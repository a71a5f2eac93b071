' Loads the treasury balancing groups that have a placement account, along with those pivot
' accounts. The constructor computes each account's current balance once. ThreadLoop offers each
' pivot account's balance above its DOS_PIED_COMPTE amount to the shared current portfolio and
' records what remains. It then copies both balances onto the portfolio's per-group summary and
' builds sorted views of Sicav and term-deposit operations. The constructor must run before
' ThreadLoop, and the first three properties stay Nothing until ThreadLoop has run.
Imports TurboDLL
Public Class ThreadPlacementExcedent
    Dim dvPlacementExcedent As DataView = Nothing
    Dim dvOPCVM As DataView = Nothing
    Dim dvDepotATerme As DataView = Nothing
    Dim dvListeGroupe As DataView = Nothing
    Dim dvListeComptePivot As DataView = Nothing
    Public Sub New()
        Dim Select_Command As String
        Dim Donnees As DataTable
        ' Only groups with a placement account are read. If this query returns Nothing, every view
        ' stays Nothing.
        Donnees = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM GROUPE_EQUILIBRAGE WHERE DOS_CPT_PLACEMENT IS NOT NULL", AccesModules.ListeModule.ModuleTresorerie.BDD(), True, Nothing, -1, Nothing, Nothing)
        If Donnees IsNot Nothing Then
            dvListeGroupe = New DataView(Donnees)
            Select_Command = "SELECT * FROM VIR_EQUI"
            ' With no groups, no WHERE clause is added and every VIR_EQUI row is loaded. For
            ' placement accounts 12 and 15, the text becomes "WHERE DOS_CODE IN (12, 15)".
            If dvListeGroupe.Count > 0 Then
                Select_Command &= " WHERE DOS_CODE IN ("
                For Each drv As DataRowView In dvListeGroupe
                    ' A separator is added only after a previous code, never straight after the
                    ' opening parenthesis.
                    If Not Select_Command.EndsWith("(") AndAlso Not Select_Command.EndsWith(",") Then
                        Select_Command &= ", "
                    End If
                    If Not IsDBNull(drv("DOS_CPT_PLACEMENT")) Then
                        Select_Command &= drv("DOS_CPT_PLACEMENT").ToString
                    End If
                Next
                Select_Command &= ")"
            End If
            Donnees = BaseDeDonnees.RecupererDonneesBase(Select_Command, AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
            If Donnees IsNot Nothing Then
                Dim montant As Decimal
                Donnees.Columns.Add("SOLDE_VALEUR_PREV", Type.GetType("System.Decimal"))
                Donnees.Columns.Add("SOLDE_APRES_PLACEMENT", Type.GetType("System.Decimal"))
                Donnees.Columns.Add("BBAN_IBAN")
                For Each dr As DataRow In Donnees.Rows
                    ' The balance is taken as of the current moment and kept for every later
                    ' ThreadLoop run.
                    montant = RecupererSoldeCompte(dr("DOS_CODE").ToString, Now)
                    dr("SOLDE_VALEUR_PREV") = montant
                    ' This starts equal to the balance, so an account that gets no placement shows
                    ' no change.
                    dr("SOLDE_APRES_PLACEMENT") = dr("SOLDE_VALEUR_PREV")

                    ' The IBAN is used when present; otherwise the RIB is formatted with the
                    ' account's country code.
                    If dr("DOS_IBAN").ToString <> "" Then
                        dr("BBAN_IBAN") = GeneralFormaterIbanBban(dr("DOS_IBAN").ToString, 0, "")
                    Else
                        dr("BBAN_IBAN") = GeneralFormaterIbanBban(CStr(dr("DOS_RIB")), 2, CStr(dr("DOS_CODEPAYS")))
                    End If

                Next
                ' Sorting on DOS_CODE is what lets FindRows look up a pivot account by a group's
                ' DOS_CPT_PLACEMENT.
                dvListeComptePivot = New DataView(Donnees, "", "DOS_CODE ASC", DataViewRowState.CurrentRows)
            End If

        End If

    End Sub

    Public Sub ThreadLoop()
        'refresh Treso
        Trésorerie.PortefeuilleCourant.CleanOperations()
        If dvListeGroupe IsNot Nothing AndAlso dvListeComptePivot IsNot Nothing Then
        For Each drv As DataRowView In dvListeGroupe
            Dim montant As Decimal
            If Not IsDBNull(drv("DOS_CPT_PLACEMENT")) Then
                Dim dr2() As DataRowView = dvListeComptePivot.FindRows(drv("DOS_CPT_PLACEMENT"))
                If dr2.Length > 0 Then
                    ' The amount offered is the balance minus DOS_PIED_COMPTE. For example, a
                    ' balance of 150000 with 20000 kept gives 130000.
                    montant = TurboDLL.General.TransformeCDec(dr2(0)("SOLDE_VALEUR_PREV").ToString(), 0) - TurboDLL.General.TransformeCDec(dr2(0)("DOS_PIED_COMPTE").ToString(), 0)
                    Trésorerie.PortefeuilleCourant.PlacerMonArgentAuMieux(montant, drv)
                    ' The portfolio is indexed by group ID. DOS_PIED_COMPTE is added back, so a
                    ' returned 30000 in the example above gives a balance after placement of
                    ' 50000.
                    montant = Trésorerie.PortefeuilleCourant(CInt(drv("ID")))
                    dr2(0)("SOLDE_APRES_PLACEMENT") = montant + TurboDLL.General.TransformeCDec(dr2(0)("DOS_PIED_COMPTE").ToString(), 0)
                End If
            End If
        Next
        End If
        dvPlacementExcedent = Trésorerie.PortefeuilleCourant.OperationToDataViewResume()

        ' Sorting on ID_GROUPE lets FindRows below match summary rows to a group's ID.
        dvPlacementExcedent.Sort = "ID_GROUPE ASC"


        If dvListeGroupe IsNot Nothing AndAlso dvListeComptePivot IsNot Nothing Then
        For Each drv As DataRowView In dvListeGroupe
            If Not IsDBNull(drv("DOS_CPT_PLACEMENT")) Then
                Dim dr2() As DataRowView = dvListeComptePivot.FindRows(drv("DOS_CPT_PLACEMENT"))
                Dim dr3() As DataRowView = dvPlacementExcedent.FindRows(drv("ID"))
                If dr2.Length > 0 AndAlso dr3.Length > 0 Then
                    ' Every summary row of the group gets the same pivot-account balances.
                    For Each drv2 As DataRowView In dr3
                        drv2("SOLDE_VALEUR_PREV") = dr2(0)("SOLDE_VALEUR_PREV")
                        drv2("SOLDE_APRES_PLACEMENT") = dr2(0)("SOLDE_APRES_PLACEMENT")
                    Next
                End If
            End If
        Next
        End If
        ' Each operation view is rebuilt on each run and sorted on its own ID column.
        dvOPCVM = New DataView(Trésorerie.PortefeuilleCourant.OperationsToDataTable(Global.SuiteEntreprise.PlacementExcedent.TypePlacementExcedent.Sicav), "", "ID_SICAV ASC", DataViewRowState.CurrentRows)


        dvDepotATerme = New DataView(Trésorerie.PortefeuilleCourant.OperationsToDataTable(Global.SuiteEntreprise.PlacementExcedent.TypePlacementExcedent.DepotTerme), "", "ID_DEPOT ASC", DataViewRowState.CurrentRows)

    End Sub
    Public ReadOnly Property PlacementExcedent() As DataView
        Get
            Return dvPlacementExcedent
        End Get
    End Property

    Public ReadOnly Property OPCVM() As DataView
        Get
            Return dvOPCVM
        End Get
    End Property

    Public ReadOnly Property DepotTerme() As DataView
        Get
            Return dvDepotATerme
        End Get
    End Property

    ''' <summary>
    ''' This view is set by the constructor, and each ThreadLoop run overwrites its
    ''' SOLDE_APRES_PLACEMENT values in place.
    ''' </summary>
    Public ReadOnly Property ListeComptePivot() As DataView
        Get
            Return dvListeComptePivot
        End Get
    End Property
End Class

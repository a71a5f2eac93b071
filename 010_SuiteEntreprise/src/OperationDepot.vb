''' <summary>
''' Wraps one term deposit as a placement operation so it can be written as a row in either a
''' summary table or a detailed deposit table. ToDataRow picks the layout from its flag. The summary
''' layout builds its name and comment from the naming helpers in PlacementExcedent. The wrapped
''' deposit is the only state. ToDataRow needs it set, through the constructor or DepotConcerne,
''' before it is called.
''' </summary>
Public Class OperationDepot
    Inherits Operation

    Private depotCourant As DepotATerme = Nothing

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal depot As DepotATerme)
        MyBase.New()
        depotCourant = depot
    End Sub


    ''' <summary>
    ''' The row takes dt's schema but is not added to dt, so the caller must add it. Summary column
    ''' names match InitialisationStructureTableResumePlacement, so dt must carry those columns or
    ''' the assignments fail.
    ''' </summary>
    Public Overrides Function ToDataRow(ByRef dt As System.Data.DataTable, Optional ByVal blnResume As Boolean = False) As System.Data.DataRow
        Dim dr As System.Data.DataRow = dt.NewRow

        If blnResume Then
            ' Numbering by the rows already in dt gives IDs 0, 1, 2… only if each returned row is
            ' added before the next call.
            dr("ID") = dt.Rows.Count
            dr("ID_GROUPE") = depotCourant.IdGroupe
            dr("TYPE_PLACEMENT") = "Dépôt à terme"
            dr("NAME") = PlacementExcedent.TypeDepotATermeToNom(depotCourant.TypeDepot)
            dr("MONTANT") = depotCourant.Capital
            dr("COMMENTAIRE") = GenerationCommentaire(depotCourant)
            dr("ID_PLACEMENT") = depotCourant.ID
        Else
            dr("ID_DEPOT") = depotCourant.ID
            ' The stored type code differs from the enum. TypeDepotToInteger gives the column its
            ' number.
            dr("TYPE_DEPOT") = TypeDepotToInteger(depotCourant.TypeDepot)
            dr("CAPITAL") = depotCourant.Capital
            dr("DUREE") = depotCourant.Duree
            dr("DATE_DEBUT") = depotCourant.DateDebut
            dr("TAUX") = depotCourant.Taux
            dr("MODE_VERSEMENT") = depotCourant.ModeVersement
            dr("DUREE_PAS") = depotCourant.PasDuree
            dr("ID_GROUPE") = depotCourant.IdGroupe
        End If

        Return dr
    End Function

    Public Function GenerationCommentaire(ByVal depot As DepotATerme) As String
        Return "Ouverture d'un " & PlacementExcedent.TypeDepotATermeToNom(depot.TypeDepot) & " pour un capital de " & _
        TurboDLL.General.FormaterMontant(depot.Capital, 2) & " sur une durée de " & _
        PlacementExcedent.DureeToString(depot.Duree, depot.PasDuree)
    End Function

    ''' <summary>
    ''' Maps CDN to 0, BMT to 1 and DAT to 2. Any other value keeps the initial 0, the same code as
    ''' CDN.
    ''' </summary>
    Public Function TypeDepotToInteger(ByVal typeDepot As DepotATerme.TypeDepotTerme) As Integer
        Dim resT As Integer = 0
        Select Case typeDepot
            Case DepotATerme.TypeDepotTerme.BMT
                resT = 1
            Case DepotATerme.TypeDepotTerme.CDN
                resT = 0
            Case DepotATerme.TypeDepotTerme.DAT
                resT = 2
        End Select
        Return resT
    End Function

#Region "Propriétés"

    Public Property DepotConcerne() As DepotATerme
        Get
            Return depotCourant
        End Get
        Set(ByVal Value As DepotATerme)
            depotCourant = Value
        End Set
    End Property

    Public Overrides Property NbAchat() As Integer
        Get
            ' Deposits carry no purchase count, so reading gives 0 and the setter discards its
            ' value.
            Return 0
        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property

    Public Overrides Property IdGroupe() As String
        Get
            ' Without a wrapped deposit the getter yields 0 and the setter does nothing, so
            ' neither throws on an empty operation.
            Return If(depotCourant Is Nothing, 0, depotCourant.IdGroupe)
        End Get
        Set(ByVal Value As String)
            If depotCourant IsNot Nothing Then
                depotCourant.IdGroupe = Value
            End If
        End Set
    End Property

#End Region

End Class

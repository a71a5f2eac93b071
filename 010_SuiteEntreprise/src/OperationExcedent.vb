''' <summary>
''' A subscription or redemption of units of a SolutionPlacement, identified by strIdSol. The
''' direction is always one of "Souscription", "Rachat" or "Aucune opération".
''' </summary>
Public Class OperationExcedent
    Inherits Operation

    Private strIdSol As String
    ''' <summary>
    ''' The quantity is kept as text. NbAchat, MontantTotal and the row amounts convert it, so it
    ''' must hold an integer.
    ''' </summary>
    Private intNbAchat As String
    Private decMontantUnitaire As Decimal
    Private strSensOperation As String
    ''' <summary>
    ''' Stays -1 when built from a DataRow, because that constructor never reads a group.
    ''' </summary>
    Private intIdGroupe As Integer = -1

    ''' <summary>
    ''' Constructeur de la classe OperationExcedent
    ''' </summary>
    ''' <param name="strIdSolPP">Identifiant de la solution de placement associée</param>
    ''' <param name="intNbAchatPP">Nombre d'item(s) de la solution à acheter/vendre</param>
    ''' <param name="decPrixSol">Prix de la solution de placement</param>
    ''' <param name="strSensOpePP">Sens de l'opération (Souscription/Rachat/Aucune opération)</param>
    ''' <param name="intIdGroupePP">Identifiant de groupe de la solution</param>
    Public Sub New(ByVal strIdSolPP As String, ByVal intNbAchatPP As String, ByVal decPrixSol As String, ByVal strSensOpePP As String, ByVal intIdGroupePP As Integer)
        MyBase.New()
        ' Any other direction, including a different case, becomes "Aucune opération".
        If strSensOpePP <> "Souscription" AndAlso strSensOpePP <> "Rachat" AndAlso strSensOpePP <> "Aucune opération" then strSensOpePP = "Aucune opération"
        strSensOperation = strSensOpePP
        strIdSol = strIdSolPP
        ' decPrixSol arrives as text and is converted to Decimal here.
        decMontantUnitaire = decPrixSol
        intNbAchat = intNbAchatPP
        intIdGroupe = intIdGroupePP
    End Sub

    Public Sub New(ByVal sol As SolutionPlacement, ByVal intNbAchatPP As String, ByVal strSensOpePP As String)
        MyBase.New()
        If strSensOpePP <> "Souscription" AndAlso strSensOpePP <> "Rachat" AndAlso strSensOpePP <> "Aucune opération" Then
            strSensOpePP = "Aucune opération"
        End If
        strSensOperation = strSensOpePP
        strIdSol = sol.Id
        decMontantUnitaire = sol.Prix
        intNbAchat = intNbAchatPP
        intIdGroupe = sol.IdGroupe
    End Sub

    ''' <summary>
    '''      Initialise une opération de placement excédentaire à partir d'une ligne de la DataTable des opérations excédentaire
    ''' </summary>
    ''' <param name="drOpe">Ligne (DataRow) représentant l'opération excédentaire à initialiser</param>
    Public Sub New(ByVal drOpe As System.Data.DataRow)

        MyBase.New()
        ' A Nothing row leaves every field at its default. An unreadable PRIX becomes 0.
        If Not drOpe Is Nothing Then
            strSensOperation = drOpe("TYPE_OPE").ToString
            strIdSol = drOpe("ID_SICAV").ToString
            decMontantUnitaire = TurboDLL.General.TransformeCDec(drOpe("PRIX").ToString, 0D)
            intNbAchat = drOpe("NB_ACHAT").ToString
        End If

    End Sub

    ''' <summary>
    ''' Constructeur à partir d'une opération existante
    ''' </summary>
    Public Sub New(ByVal op As OperationExcedent)

        MyBase.new()
        ' A Nothing source leaves every field at its default, with the group at -1.
        If Not op Is Nothing Then
            strSensOperation = op.strSensOperation
            strIdSol = op.IdSolution
            decMontantUnitaire = op.MontantUnitaire
            intNbAchat = op.NbAchat
            intIdGroupe = op.IdGroupe
        End If

    End Sub

    ''' <summary>
    ''' Renvoi d'une ligne de type  DataRow à partir de l'objet de type OperationEXcedent considéré
    ''' </summary>
    ''' <param name="dt">Structure de la table DataTable à remplir</param>
    Public Overrides Function ToDataRow(ByRef dt As System.Data.DataTable, Optional ByVal blnResume As Boolean = False) As System.Data.DataRow
        Dim dr As System.Data.DataRow = dt.NewRow

        ' Returns Nothing when no solution matches strIdSol, so callers must test the result
        ' before adding it.
        Dim sol As SolutionPlacement = SolutionPlacement.GetThisSolution(strIdSol)
        If Not sol Is Nothing Then
            If blnResume Then
                ' The ID is the current row count, so rows must be added as they are produced to
                ' keep IDs distinct.
                dr("ID") = dt.Rows.Count
                dr("ID_GROUPE") = sol.IdGroupe
                dr("TYPE_PLACEMENT") = "OPCVM"
                dr("NAME") = sol.Name
                ' Amount = quantity × unit price. Example: 12 units at 150.25 give 1803.
                dr("MONTANT") = CDbl(intNbAchat) * decMontantUnitaire
                dr("COMMENTAIRE") = GenerationCommentaire(sol)
                dr("ID_PLACEMENT") = sol.Id
            Else
                dr("ID_SICAV") = strIdSol
                dr("NOM_SICAV") = sol.Name & " ( " & sol.NbDispo & " en stock ) "
                dr("PRIX") = decMontantUnitaire
                dr("TYPE_OPE") = strSensOperation
                dr("NB_ACHAT") = intNbAchat
                dr("CODE_VALEUR") = sol.CodeValeur
                dr("MONTANT") = CDbl(intNbAchat) * decMontantUnitaire
                dr("FRAIS") = sol.Frais
                dr("ID_GROUPE") = sol.IdGroupe
            End If

            Return dr
        End If

        Return Nothing
    End Function

    Public Function GenerationCommentaire(ByVal mySol As SolutionPlacement) As String
        ' The sentence reads: direction, quantity, quoted fund name, unit price, then the total in
        ' EUR.
        Return strSensOperation & " de " & intNbAchat & " '" & mySol.Name & "' a " & _
        TurboDLL.General.FormaterMontant(decMontantUnitaire, 2) & " EUR pour " & _
        TurboDLL.General.FormaterMontant(CDbl(intNbAchat) * decMontantUnitaire, 2) & " EUR"
    End Function

    ''' <summary>
    '''     Mise à jour de l'opération de placement excédentaire à partir d'une ligne  (DataRow) d'opération excédentaire
    ''' </summary>
    ''' <param name="dr">Ligne DataRow décrivant la nouvelle opération excédentaires</param>
    Public Sub Update(ByVal dr As System.Data.DataRow)

        ' The row goes through the DataRow constructor, so only TYPE_OPE and NB_ACHAT affect the
        ' merge.
        Dim opeExc As New OperationExcedent(dr)

        ' Same direction adds the quantities. Opposite directions subtract, and a negative result
        ' flips the direction and keeps the quantity positive. Example: Souscription 5 merged with
        ' Rachat 8 leaves 3 and Rachat. From "Aucune opération", a negative result takes the
        ' direction of the merged operation.
        If opeExc.SensOperation = SensOperation Then
            'On met a jour le nombre d'achat
            NbAchat += opeExc.NbAchat
        Else
            NbAchat -= opeExc.NbAchat

            If NbAchat < 0 Then
                NbAchat = -NbAchat
                If SensOperation = "Souscription" Then
                    SensOperation = "Rachat"
                ElseIf SensOperation = "Rachat" Then
                    SensOperation = "Souscription"
                Else
                    SensOperation = opeExc.SensOperation
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Mise à jour de l'opération de placement excédentaire à partir d'un objet opérationExcedent
    ''' </summary>
    Public Sub Update(ByVal opeExc As OperationExcedent)

        ' Same merge rules as the DataRow overload.
        If opeExc.SensOperation = SensOperation Then
            'On met a jour le nombre d'achat
            NbAchat += opeExc.NbAchat
        Else
            NbAchat -= opeExc.NbAchat

            If NbAchat < 0 Then
                NbAchat = -NbAchat
                If SensOperation = "Souscription" Then
                    SensOperation = "Rachat"
                ElseIf SensOperation = "Rachat" Then
                    SensOperation = "Souscription"
                Else
                    SensOperation = opeExc.SensOperation
                End If
            End If
        End If

    End Sub

#Region "Propriétés"

    Public Property IdSolution() As String
        Get
            Return strIdSol
        End Get
        Set(ByVal Value As String)
            strIdSol = Value
        End Set
    End Property

    Public Overrides Property NbAchat() As Integer
        Get
            Return intNbAchat
        End Get
        Set(ByVal Value As Integer)
            intNbAchat = Value
        End Set
    End Property

    Public Property MontantUnitaire() As Decimal
        Get
            Return decMontantUnitaire
        End Get
        Set(ByVal Value As Decimal)
            decMontantUnitaire = Value
        End Set
    End Property

    Public ReadOnly Property MontantTotal() As Decimal
        Get
            Return CDbl(intNbAchat) * decMontantUnitaire
        End Get
    End Property

    Public Property SensOperation() As String
        Get
            Return strSensOperation
        End Get
        Set(ByVal Value As String)
            ' Same normalisation as the constructors: an unknown text becomes "Aucune opération".
            If Value <> "Souscription" AndAlso Value <> "Rachat" AndAlso Value <> "Aucune opération" Then
                strSensOperation = "Aucune opération"
            Else
                strSensOperation = Value
            End If
        End Set
    End Property

    Public Overrides Property IdGroupe() As String
        Get
            Return intIdGroupe
        End Get
        Set(ByVal Value As String)
            ' Stored as Integer through TransformeCInt with default 0. The getter returns it as
            ' text.
            intIdGroupe = TurboDLL.General.TransformeCInt(Value, 0D)
        End Set
    End Property

#End Region

End Class

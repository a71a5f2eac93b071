Partial Public Module General

    ''' <summary>
    ''' A chain of settings, each a key with its value, kept as one text in a field of a base
    ''' ("CLE1=valeur1;CLE2=valeur2", ToString), as the treasury keeps its various settings
    ''' (PARAM_DIVERS.PARAM_DIVERS of the statements' base: the analysis depth, the repositioning
    ''' of the entries, the balancing transfers...) and a SWIFTNet operation its parameters
    ''' (OPE_SWIFT.PARAM_DIVERS). Made on a base, a table and a field, it reads the chain of the
    ''' table's first row. A property of the module (bProprieteModule) is the table's one chain:
    ''' each change (Add, Remove, Chaine(cle) = ...) is written back at once. Otherwise the caller
    ''' writes ToString where it belongs.
    ''' </summary>
    Public Class Chaine

        Private Const SEPARATEUR As Char = ";"c
        Private Const EGAL As Char = "="c

        Private ReadOnly _cles As New List(Of String)
        Private ReadOnly _valeurs As New Dictionary(Of String, String)
        Private ReadOnly _blnProprieteModule As Boolean = False
        Private ReadOnly _bdd As BaseDeDonnees.ListeBDD
        Private ReadOnly _strTable As String = Nothing
        Private ReadOnly _strChamp As String = Nothing

        ''' <summary>An empty chain.</summary>
        Public Sub New()
        End Sub

        ''' <summary>The chain kept in the field strChamp of the first row of strTable, on the base bdd.</summary>
        Public Sub New(ByVal bdd As BaseDeDonnees.ListeBDD, ByVal strTable As String, ByVal strChamp As String, Optional ByVal bProprieteModule As Boolean = False)
            _bdd = bdd
            _strTable = strTable
            _strChamp = strChamp
            _blnProprieteModule = bProprieteModule
            Charger(TransformeCStr(BaseDeDonnees.RecupererDonneeChamp(bdd, strTable, strChamp), False, False))
        End Sub

        Private Sub Charger(ByVal strChaine As String)
            For Each kv As KeyValuePair(Of String, String) In LireChaine(strChaine)
                If Not _valeurs.ContainsKey(kv.Key) Then _cles.Add(kv.Key)
                _valeurs(kv.Key) = kv.Value
            Next
        End Sub

        ''' <summary>The pairs of a chain of settings, in their order ("" gives none).</summary>
        Friend Shared Function LireChaine(ByVal strChaine As String) As List(Of KeyValuePair(Of String, String))
            Dim lstPaires As New List(Of KeyValuePair(Of String, String))
            If String.IsNullOrEmpty(strChaine) Then Return lstPaires
            For Each strPaire As String In strChaine.Split(SEPARATEUR)
                Dim intEgal As Integer = strPaire.IndexOf(EGAL)
                If intEgal <= 0 Then Continue For
                lstPaires.Add(New KeyValuePair(Of String, String)(strPaire.Substring(0, intEgal), strPaire.Substring(intEgal + 1)))
            Next
            Return lstPaires
        End Function

        Public Function IsClePresente(ByVal strCle As String) As Boolean
            Return strCle IsNot Nothing AndAlso _valeurs.ContainsKey(strCle)
        End Function

        ''' <summary>The value of a key; "" when the chain doesn't hold it.</summary>
        Public Function GetValeur(ByVal strCle As String) As String
            Dim strValeur As String = Nothing
            If strCle IsNot Nothing AndAlso _valeurs.TryGetValue(strCle, strValeur) Then Return strValeur
            Return ""
        End Function

        ''' <summary>Adds a key with its value (a key already held: ArgumentException, as a Hashtable).</summary>
        Public Sub Add(ByVal strCle As String, ByVal strValeur As String)
            If _valeurs.ContainsKey(strCle) Then Throw New ArgumentException("La clé " & strCle & " est déjà présente.")
            _cles.Add(strCle)
            _valeurs(strCle) = If(strValeur, "")
            Enregistrer()
        End Sub

        ''' <summary>Removes a key and its value (nothing happens for a key not held).</summary>
        Public Sub Remove(ByVal strCle As String)
            If Not _valeurs.Remove(strCle) Then Return
            _cles.Remove(strCle)
            Enregistrer()
        End Sub

        ''' <summary>The value of a key; setting it adds the key or replaces its value.</summary>
        Public Property Chaine(ByVal strCle As String) As String
            Get
                Return GetValeur(strCle)
            End Get
            Set(ByVal value As String)
                If Not _valeurs.ContainsKey(strCle) Then _cles.Add(strCle)
                _valeurs(strCle) = If(value, "")
                Enregistrer()
            End Set
        End Property

        ''' <summary>The keys with their values.</summary>
        Public Function ToHashTable() As Hashtable
            Dim ht As New Hashtable
            For Each strCle As String In _cles
                ht(strCle) = _valeurs(strCle)
            Next
            Return ht
        End Function

        ''' <summary>The chain as it is kept: "CLE1=valeur1;CLE2=valeur2".</summary>
        Public Overrides Function ToString() As String
            Return String.Join(SEPARATEUR, _cles.Select(Function(strCle) strCle & EGAL & _valeurs(strCle)))
        End Function

        ''' <summary>Writes the chain of a module's property back into its table (its one row, made when absent).</summary>
        Private Sub Enregistrer()
            If Not _blnProprieteModule Then Return
            Dim lstParametres As New List(Of SqlClient.SqlParameter) From {New SqlClient.SqlParameter("@P1", ToString())}
            Dim intLignes As Integer = BaseDeDonnees.ExecuterRequete("UPDATE " & _strTable & " SET " & _strChamp & " = @P1", _bdd, False, Nothing, True, -1, lstParametres)
            If intLignes = 0 Then
                BaseDeDonnees.ExecuterRequete("INSERT INTO " & _strTable & " (" & _strChamp & ") VALUES (@P1)", _bdd, False, Nothing, True, -1, lstParametres)
            End If
        End Sub

    End Class

End Module

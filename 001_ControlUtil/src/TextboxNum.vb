'########################################################################################################
' Zone de saisie numerique : chiffres, et si AutoriserDecimales un separateur decimal suivi d'au plus
' NbDecimales chiffres (General.GeneralTesterChaineMontant), avec une partie entiere d'au plus
' LongPartieEntiere chiffres quand elle est renseignee.
'########################################################################################################
Public Class TextboxNum
    Inherits TextboxUtil

    Private mblnDecimales As Boolean
    Private mintLongPartieEntiere As Integer
    Private mintNbDecimales As Integer

    Public Sub New()
        MyBase.New()
        AutoriserCaractAlphaMaj = False
        AutoriserCaractNum = True
    End Sub

    Public Property AutoriserDecimales() As Boolean
        Get
            Return mblnDecimales
        End Get
        Set(ByVal Value As Boolean)
            mblnDecimales = Value
        End Set
    End Property

    ' Nombre maximal de chiffres avant le separateur decimal, 0 pour aucune limite
    Public Property LongPartieEntiere() As Integer
        Get
            Return mintLongPartieEntiere
        End Get
        Set(ByVal Value As Integer)
            mintLongPartieEntiere = Value
        End Set
    End Property

    ' Nombre maximal de chiffres apres le separateur decimal
    Public Property NbDecimales() As Integer
        Get
            Return mintNbDecimales
        End Get
        Set(ByVal Value As Integer)
            mintNbDecimales = Value
        End Set
    End Property

    ' Nombre saisi ecrit pour une requete SQL ("0" si rien n'est saisi)
    Public Function getNombre() As String
        Return FiltreSaisie.NombrePourSQL(Text)
    End Function

    Public Overrides Sub TesterChaine()
        If Not mblnDecimales Then
            MyBase.TesterChaine()
            Exit Sub
        End If

        Dim strTexte As String = NettoyerMontant(Text, False, mintNbDecimales)
        If mintLongPartieEntiere > 0 Then
            strTexte = LimiterPartieEntiere(strTexte, mintLongPartieEntiere)
        End If
        If strTexte.Length > LongueurMaximale Then strTexte = strTexte.Substring(0, LongueurMaximale)
        EcrireTexteNettoye(strTexte)
    End Sub

    ' Garde au plus intLongueur chiffres avant le separateur decimal (le signe n'est pas compte)
    Friend Shared Function LimiterPartieEntiere(ByVal strTexte As String, ByVal intLongueur As Integer) As String
        Dim strSigne As String = ""
        If strTexte.StartsWith("-") Then
            strSigne = "-"
            strTexte = strTexte.Substring(1)
        End If
        Dim intSep As Integer = strTexte.IndexOf(FiltreSaisie.SeparateurDecimal)
        Dim strEntier As String = If(intSep < 0, strTexte, strTexte.Substring(0, intSep))
        Dim strReste As String = If(intSep < 0, "", strTexte.Substring(intSep))
        If strEntier.Length > intLongueur Then strEntier = strEntier.Substring(0, intLongueur)
        Return strSigne & strEntier & strReste
    End Function

End Class

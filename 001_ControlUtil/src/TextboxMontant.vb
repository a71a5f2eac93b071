Imports System.Globalization

'########################################################################################################
' Zone de saisie d'un montant : chiffres, un separateur decimal suivi d'au plus NbDecimales chiffres,
' le signe moins en tete si AutoriserNegatif (General.GeneralTesterChaineMontant), et au plus
' longueurPartieEntiereDuMontant chiffres avant le separateur. Avec AutoriserNegatifUniquement le
' montant saisi est toujours negatif. Le point et la virgule tapes valent le separateur decimal de la
' culture quand ils n'y sont pas le separateur de milliers.
'########################################################################################################
Public Class TextboxMontant
    Inherits TextboxUtil

    ' Casse du texte, ecrite dans CharacterCasing par son numero
    Public Enum Casing
        Normale = 0
        Majuscule = 1
        Minuscule = 2
    End Enum

    ' Casse du texte, ecrite dans CharacterCasing par son numero
    Public Enum CharacterCasingEnum
        Normal = 0
        Upper = 1
        Lower = 2
    End Enum

    Private mblnNegatif As Boolean
    Private mblnNegatifUniquement As Boolean
    Private mintLongueurPartieEntiere As Integer
    Private mintNbDecimales As Integer = 2

    Public Sub New()
        MyBase.New()
    End Sub

    Public Property AutoriserNegatif() As Boolean
        Get
            Return mblnNegatif
        End Get
        Set(ByVal Value As Boolean)
            mblnNegatif = Value
        End Set
    End Property

    ' Le montant ne peut etre que negatif : le signe moins est remis en tete du texte saisi
    Public Property AutoriserNegatifUniquement() As Boolean
        Get
            Return mblnNegatifUniquement
        End Get
        Set(ByVal Value As Boolean)
            mblnNegatifUniquement = Value
        End Set
    End Property

    ' Nombre maximal de chiffres avant le separateur decimal, 0 pour aucune limite
    Public Property longueurPartieEntiereDuMontant() As Integer
        Get
            Return mintLongueurPartieEntiere
        End Get
        Set(ByVal Value As Integer)
            mintLongueurPartieEntiere = Value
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

    '====================================================================
    'Procedure   : getMontant
    'Description : montant saisi ecrit pour une requete SQL (point decimal, "0" si rien n'est saisi,
    '              "-" en tete d'un montant negatif)
    '====================================================================
    Public Function getMontant() As String
        Return FiltreSaisie.NombrePourSQL(Text)
    End Function

    ' Montant saisi
    Public Function getMontantBrutDouble() As Double
        Return CDbl(FiltreSaisie.ValeurNombre(Text))
    End Function

    '====================================================================
    'Procedure   : setMontantFormate
    'Description : affiche un montant avec intNbDecimales decimales
    '
    'Paramètres  : strMontant : le montant (culture courante ou point decimal)
    '              intLongueurPartieEntiere : nombre maximal de chiffres avant le separateur
    '              intNbDecimales : nombre de decimales affichees
    '====================================================================
    Public Sub setMontantFormate(ByVal strMontant As String, ByVal intLongueurPartieEntiere As Integer, ByVal intNbDecimales As Integer)
        Dim strTexte As String = FiltreSaisie.ValeurNombre(strMontant).ToString("F" & Math.Max(0, intNbDecimales), CultureInfo.CurrentCulture)
        If intLongueurPartieEntiere > 0 Then strTexte = TextboxNum.LimiterPartieEntiere(strTexte, intLongueurPartieEntiere)
        Text = strTexte
    End Sub

    ' Remet le montant a zero
    Public Sub init()
        setMontantFormate("0", mintLongueurPartieEntiere, mintNbDecimales)
    End Sub

    Public Overrides Sub TesterChaine()
        Dim strTexte As String = NettoyerMontant(SeparateurTape(Text), mblnNegatif OrElse mblnNegatifUniquement, mintNbDecimales)
        If mintLongueurPartieEntiere > 0 Then
            strTexte = TextboxNum.LimiterPartieEntiere(strTexte, mintLongueurPartieEntiere)
        End If
        If mblnNegatifUniquement AndAlso strTexte <> "" AndAlso Not strTexte.StartsWith("-") Then
            strTexte = "-" & strTexte
        End If
        If strTexte.Length > LongueurMaximale Then strTexte = strTexte.Substring(0, LongueurMaximale)
        EcrireTexteNettoye(strTexte)
    End Sub

    ' Le point ou la virgule qui n'est ni le separateur decimal ni le separateur de milliers de la
    ' culture devient le separateur decimal
    Private Shared Function SeparateurTape(ByVal strTexte As String) As String
        Dim nf As NumberFormatInfo = CultureInfo.CurrentCulture.NumberFormat
        For Each strAutre As String In New String() {".", ","}
            If strAutre <> nf.NumberDecimalSeparator AndAlso strAutre <> nf.NumberGroupSeparator Then
                strTexte = strTexte.Replace(strAutre, nf.NumberDecimalSeparator)
            End If
        Next
        Return strTexte
    End Function

End Class

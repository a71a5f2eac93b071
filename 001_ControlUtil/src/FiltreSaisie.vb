Imports System.Globalization
Imports DevExpress.Utils

'########################################################################################################
' Regles communes aux controles de saisie de la suite (TextboxUtil et ses derives, MemoEditSuite,
' ComboAlphaNum, TextboxMontant) : jeu de caracteres autorises, casse, alignement, montants.
' Le nettoyage lui-meme est fait par General.GeneralTesterChaineAlphaNum / GeneralTesterChaineMontant.
'########################################################################################################
Friend Module FiltreSaisie

    Private Const LETTRES_MAJUSCULES As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
    Private Const CHIFFRES As String = "0123456789"
    ' Caracteres non alphanumeriques du jeu de caracteres SEPA (hors espace)
    Private Const NON_ALPHANUM_SEPA As String = "/-?:().,'+"

    '====================================================================
    'Procedure   : CaracteresAutorises
    'Description : tableau des caracteres autorises a la saisie, un caractere par element
    '
    'Paramètres  : blnAlphaMaj : lettres majuscules A-Z
    '              blnNum : chiffres
    '              blnEspace : espace
    '              blnNonAlphaNum : tous les signes ASCII imprimables qui ne sont ni lettre ni chiffre
    '              blnNonAlphaNumSEPA : les signes du jeu SEPA / - ? : ( ) . , ' +
    '              strSpeciaux : caracteres autorises en plus (les elements vides sont ignores)
    '              strAutres : autres caracteres autorises par le controle
    '====================================================================
    Public Function CaracteresAutorises(ByVal blnAlphaMaj As Boolean, ByVal blnNum As Boolean, ByVal blnEspace As Boolean,
                                        ByVal blnNonAlphaNum As Boolean, ByVal blnNonAlphaNumSEPA As Boolean,
                                        ByVal strSpeciaux() As String, Optional ByVal strAutres As String = "") As String()
        Dim sb As New System.Text.StringBuilder
        If blnAlphaMaj Then sb.Append(LETTRES_MAJUSCULES)
        If blnNum Then sb.Append(CHIFFRES)
        If blnEspace Then sb.Append(" ")
        If blnNonAlphaNum Then
            For i As Integer = 33 To 126
                If Not Char.IsLetterOrDigit(ChrW(i)) Then sb.Append(ChrW(i))
            Next
        End If
        If blnNonAlphaNumSEPA Then sb.Append(NON_ALPHANUM_SEPA)
        If strSpeciaux IsNot Nothing Then
            For Each s As String In strSpeciaux
                If Not String.IsNullOrEmpty(s) Then sb.Append(s)
            Next
        End If
        sb.Append(strAutres)

        Dim liste As New List(Of String)
        For Each c As Char In sb.ToString
            If Not liste.Contains(c) Then liste.Add(c)
        Next
        Return liste.ToArray
    End Function

    '====================================================================
    'Procedure   : CasseDemandee
    'Description : casse designee par la propriete CharacterCasing des controles, ecrite en texte
    '              ("Upper", "Normal"...) ou par la valeur d'une enumeration de casse ("1"...)
    'Retour      : Nothing si la valeur ne designe aucune casse (la casse du controle reste alors
    '              celle de ses Properties)
    '====================================================================
    Public Function CasseDemandee(ByVal strValeur As String) As CharacterCasing?
        Select Case If(strValeur, "").Trim.ToUpperInvariant
            Case "0", "NORMAL", "NORMALE"
                Return CharacterCasing.Normal
            Case "1", "UPPER", "UPPERCASE", "MAJUSCULE"
                Return CharacterCasing.Upper
            Case "2", "LOWER", "LOWERCASE", "MINUSCULE"
                Return CharacterCasing.Lower
        End Select
        Return Nothing
    End Function

    Public Function AppliquerCasse(ByVal strTexte As String, ByVal casse As CharacterCasing) As String
        Select Case casse
            Case CharacterCasing.Upper
                Return strTexte.ToUpper
            Case CharacterCasing.Lower
                Return strTexte.ToLower
        End Select
        Return strTexte
    End Function

    '====================================================================
    'Procedure   : AlignementDemande
    'Description : alignement designe par la propriete TextAlign des controles, ecrite en texte
    '              ("Left", "Center"...) ou par la valeur d'une enumeration d'alignement
    '              (0 gauche, 1 droite, 2 centre, comme HorizontalAlignment)
    'Retour      : Nothing si la valeur ne designe aucun alignement
    '====================================================================
    Public Function AlignementDemande(ByVal strValeur As String) As HorzAlignment?
        Select Case If(strValeur, "").Trim.ToUpperInvariant
            Case "0", "LEFT", "GAUCHE", "OPTIONGAUCHE"
                Return HorzAlignment.Near
            Case "1", "RIGHT", "DROITE", "OPTIONDROITE"
                Return HorzAlignment.Far
            Case "2", "CENTER", "CENTRE", "OPTIONCENTRE"
                Return HorzAlignment.Center
        End Select
        Return Nothing
    End Function

    ' Alignement du texte de la zone de saisie pour un alignement DevExpress
    Public Function AlignementZoneTexte(ByVal alignement As HorzAlignment) As HorizontalAlignment
        Select Case alignement
            Case HorzAlignment.Center
                Return HorizontalAlignment.Center
            Case HorzAlignment.Far
                Return HorizontalAlignment.Right
        End Select
        Return HorizontalAlignment.Left
    End Function

    ' Texte pret a etre place entre apostrophes dans une requete
    Public Function DoublerApostrophes(ByVal strTexte As String) As String
        Return If(strTexte, "").Replace("'", "''")
    End Function

    ' Separateur decimal de la saisie (celui de la culture courante)
    Public Function SeparateurDecimal() As String
        Return CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    End Function

    '====================================================================
    'Procedure   : ValeurNombre
    'Description : valeur du nombre saisi (culture courante, a defaut culture invariante)
    'Retour      : 0 pour un texte vide ou qui n'est pas un nombre
    '====================================================================
    Public Function ValeurNombre(ByVal strTexte As String) As Decimal
        Dim d As Decimal
        ' Les separateurs de milliers (espaces) d'un montant formate sont ignores
        Dim s As String = If(strTexte, "").Replace(" ", "").Replace(ChrW(&HA0), "").Replace(ChrW(&H202F), "")
        If Decimal.TryParse(s, NumberStyles.Number, CultureInfo.CurrentCulture, d) Then Return d
        If Decimal.TryParse(s, NumberStyles.Number, CultureInfo.InvariantCulture, d) Then Return d
        Return 0D
    End Function

    ' Nombre ecrit pour une requete SQL : point decimal, sans zero inutile ("0", "-12.5", "1234.56")
    Public Function NombrePourSQL(ByVal strTexte As String) As String
        Return ValeurNombre(strTexte).ToString("0.##########", CultureInfo.InvariantCulture)
    End Function

End Module

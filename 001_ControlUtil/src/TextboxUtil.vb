Imports DevExpress.XtraEditors
Imports DevExpress.Utils

'########################################################################################################
' Zone de saisie etanche : a chaque changement du texte (frappe, collage ou affectation), le texte est
' mis dans la casse demandee puis nettoye des caracteres non autorises et coupe a la longueur maximale
' (General.GeneralTesterChaineAlphaNum). Les caracteres autorises sont choisis par les proprietes
' AutoriserCaract... ; les lettres autorisees sont les majuscules A-Z, les minuscules ou les lettres
' accentuees se donnent dans AutoriserCaractSpeciaux.
'########################################################################################################
Public Class TextboxUtil
    Inherits TextEdit

    Private mblnTesterChaine As Boolean = True
    Private mblnAlphaMaj As Boolean = True
    Private mblnNum As Boolean = True
    Private mblnEspace As Boolean
    Private mblnNonAlphaNum As Boolean
    Private mblnNonAlphaNumSEPA As Boolean
    Private mstrCaractSpeciaux() As String = New String() {}
    Private mstrCasing As String
    Private mstrTextAlign As String
    Private mintMaxLength As Integer
    ' Controle de travail qui recoit le texte nettoye par General
    Private ReadOnly mTampon As New Control

    Public Sub New()
        MyBase.New()
        AddHandler Properties.Appearance.Changed, AddressOf Appearance_Changed
    End Sub

    Public Property AutoriserCaractAlphaMaj() As Boolean
        Get
            Return mblnAlphaMaj
        End Get
        Set(ByVal Value As Boolean)
            mblnAlphaMaj = Value
        End Set
    End Property

    Public Property AutoriserCaractNum() As Boolean
        Get
            Return mblnNum
        End Get
        Set(ByVal Value As Boolean)
            mblnNum = Value
        End Set
    End Property

    Public Property AutoriserCaractEspace() As Boolean
        Get
            Return mblnEspace
        End Get
        Set(ByVal Value As Boolean)
            mblnEspace = Value
        End Set
    End Property

    Public Property AutoriserCaractNonAlphaNum() As Boolean
        Get
            Return mblnNonAlphaNum
        End Get
        Set(ByVal Value As Boolean)
            mblnNonAlphaNum = Value
        End Set
    End Property

    Public Property AutoriserCaractNonAlphaNumSEPA() As Boolean
        Get
            Return mblnNonAlphaNumSEPA
        End Get
        Set(ByVal Value As Boolean)
            mblnNonAlphaNumSEPA = Value
        End Set
    End Property

    Public Property AutoriserCaractSpeciaux() As String()
        Get
            Return mstrCaractSpeciaux
        End Get
        Set(ByVal Value As String())
            mstrCaractSpeciaux = If(Value, New String() {})
        End Set
    End Property

    ''' <summary>
    ''' Casse du texte : "Upper", "Lower", "Normal" ou le numero d'une enumeration de casse.
    ''' Une valeur vide laisse la casse de Properties.CharacterCasing.
    ''' </summary>
    Public Property CharacterCasing() As String
        Get
            Return mstrCasing
        End Get
        Set(ByVal Value As String)
            mstrCasing = Value
            Dim casse = FiltreSaisie.CasseDemandee(Value)
            If casse.HasValue Then Properties.CharacterCasing = casse.Value
        End Set
    End Property

    ''' <summary>
    ''' Alignement du texte : "Left", "Center", "Right" ou le numero d'une enumeration d'alignement.
    ''' Une valeur vide laisse l'alignement de Properties.Appearance.
    ''' </summary>
    Public Property TextAlign() As String
        Get
            Return mstrTextAlign
        End Get
        Set(ByVal Value As String)
            mstrTextAlign = Value
            Dim alignement = FiltreSaisie.AlignementDemande(Value)
            If alignement.HasValue Then
                Properties.Appearance.Options.UseTextOptions = True
                Properties.Appearance.TextOptions.HAlignment = alignement.Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Longueur maximale donnee au controle ; elle est reportee sur Properties.MaxLength, qui reste
    ''' la limite de la saisie quand elle est renseignee.
    ''' </summary>
    Public Property MaxLength() As Integer
        Get
            Return mintMaxLength
        End Get
        Set(ByVal Value As Integer)
            mintMaxLength = Value
            If Value > 0 Then Properties.MaxLength = Value
        End Set
    End Property

    Public Property PasswordChar() As Char
        Get
            Return Properties.PasswordChar
        End Get
        Set(ByVal Value As Char)
            Properties.PasswordChar = Value
        End Set
    End Property

    ' Texte en lecture seule (le controle reste actif, on peut le selectionner et le copier)
    Public Property ReadOnlyTexte() As Boolean
        Get
            Return Properties.ReadOnly
        End Get
        Set(ByVal Value As Boolean)
            Properties.ReadOnly = Value
        End Set
    End Property

    ' Texte avec les apostrophes doublees, pour une requete
    Public ReadOnly Property strDoubleApostrophe() As String
        Get
            Return FiltreSaisie.DoublerApostrophes(Text)
        End Get
    End Property

    ' Longueur maximale du texte nettoye : Properties.MaxLength, a defaut MaxLength, 0 pour aucune
    Protected ReadOnly Property LongueurMaximale() As Integer
        Get
            If Properties.MaxLength > 0 Then Return Properties.MaxLength
            If mintMaxLength > 0 Then Return mintMaxLength
            Return Integer.MaxValue
        End Get
    End Property

    ' Caracteres autorises par les proprietes du controle
    Protected Overridable Function CaracteresAutorises() As String()
        Return FiltreSaisie.CaracteresAutorises(mblnAlphaMaj, mblnNum, mblnEspace, mblnNonAlphaNum, mblnNonAlphaNumSEPA, mstrCaractSpeciaux)
    End Function

    '====================================================================
    'Procedure   : TesterChaine
    'Description : met le texte du controle dans la casse demandee et le nettoie des caracteres
    '              non autorises
    '====================================================================
    Public Overridable Sub TesterChaine()
        Dim strTexte As String = FiltreSaisie.AppliquerCasse(Text, Properties.CharacterCasing)
        EcrireTexteNettoye(NettoyerAlphaNum(strTexte, CaracteresAutorises(), LongueurMaximale))
    End Sub

    ' Texte nettoye par General.GeneralTesterChaineAlphaNum
    Protected Function NettoyerAlphaNum(ByVal strTexte As String, ByVal strCaractAutorises() As String, ByVal intMaxLength As Integer) As String
        Dim blnTester As Boolean = True
        mTampon.Text = strTexte
        GeneralTesterChaineAlphaNum(strTexte, blnTester, strCaractAutorises, mTampon, intMaxLength)
        Return mTampon.Text
    End Function

    ' Texte nettoye par General.GeneralTesterChaineMontant
    Protected Function NettoyerMontant(ByVal strTexte As String, ByVal blnNegatif As Boolean, ByVal intNbDecimales As Integer) As String
        Dim blnTester As Boolean = True
        mTampon.Text = strTexte
        GeneralTesterChaineMontant(strTexte, blnTester, blnNegatif, FiltreSaisie.SeparateurDecimal, mTampon, intNbDecimales)
        Return mTampon.Text
    End Function

    ' Remplace le texte du controle par le texte nettoye, s'il differe, sans le tester de nouveau
    Protected Sub EcrireTexteNettoye(ByVal strTexte As String)
        If strTexte = Text Then Exit Sub
        mblnTesterChaine = False
        Try
            Text = strTexte
        Finally
            mblnTesterChaine = True
        End Try
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        If mblnTesterChaine Then
            Dim strAvant As String = Text
            Dim intPosition As Integer = SelectionStart
            TesterChaine()
            If Text <> strAvant Then
                ' Le curseur reste apres le dernier caractere garde ; le changement a deja ete signale
                SelectionStart = Math.Max(0, Math.Min(Text.Length, intPosition - (strAvant.Length - Text.Length)))
                Exit Sub
            End If
        End If
        MyBase.OnTextChanged(e)
    End Sub

    ' L'alignement demande a Properties.Appearance est celui de la zone de saisie
    Private Sub Appearance_Changed(ByVal sender As Object, ByVal e As EventArgs)
        If Properties.Appearance.Options.UseTextOptions Then
            MaskBox.TextAlign = FiltreSaisie.AlignementZoneTexte(Properties.Appearance.TextOptions.HAlignment)
        End If
    End Sub

End Class

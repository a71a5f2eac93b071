Imports ComponentFactory.Krypton.Toolkit

'########################################################################################################
' Liste deroulante dont le texte se saisit (DropDownStyle DropDown) de facon etanche : le texte tape est
' mis dans la casse CharacterCasing et nettoye des caracteres non autorises (lettres majuscules si
' AutoriserCaractAlpha, chiffres, et selon les proprietes l'espace, les signes non alphanumeriques,
' ceux du jeu SEPA et les caracteres speciaux donnes). Avec AutoriserAutoCompletion, le texte tape est
' complete par le premier element de la liste qui commence par lui, la partie ajoutee selectionnee.
'########################################################################################################
Public Class ComboAlphaNum
    Inherits KryptonComboBox

    Private mblnAutoCompletion As Boolean
    Private mblnAlpha As Boolean = True
    Private mblnEspace As Boolean
    Private mblnNonAlphaNum As Boolean
    Private mblnNonAlphaNumSEPA As Boolean
    Private mstrCaractSpeciaux() As String = New String() {}
    Private mCasing As CharacterCasing = CharacterCasing.Normal
    ' Vrai entre la frappe d'un caractere et le changement de texte qu'elle entraine
    Private mblnSaisie As Boolean
    Private mblnEffacement As Boolean
    Private mblnTesterChaine As Boolean = True
    Private ReadOnly mTampon As New Control

    Public Sub New()
        MyBase.New()
    End Sub

    Public Property AutoriserAutoCompletion() As Boolean
        Get
            Return mblnAutoCompletion
        End Get
        Set(ByVal Value As Boolean)
            mblnAutoCompletion = Value
        End Set
    End Property

    Public Property AutoriserCaractAlpha() As Boolean
        Get
            Return mblnAlpha
        End Get
        Set(ByVal Value As Boolean)
            mblnAlpha = Value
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

    Public Property CharacterCasing() As CharacterCasing
        Get
            Return mCasing
        End Get
        Set(ByVal Value As CharacterCasing)
            mCasing = Value
        End Set
    End Property

    ' Texte avec les apostrophes doublees, pour une requete
    Public ReadOnly Property strDoubleApostrophe() As String
        Get
            Return FiltreSaisie.DoublerApostrophes(Text)
        End Get
    End Property

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        mblnEffacement = (e.KeyCode = Keys.Back OrElse e.KeyCode = Keys.Delete)
        ' La suppression est une saisie, sans completion
        If mblnEffacement Then mblnSaisie = True
        MyBase.OnKeyDown(e)
    End Sub

    Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
        If Not Char.IsControl(e.KeyChar) Then
            mblnSaisie = True
            mblnEffacement = False
            e.KeyChar = FiltreSaisie.AppliquerCasse(e.KeyChar, mCasing).Chars(0)
        End If
        MyBase.OnKeyPress(e)
    End Sub

    Protected Overrides Sub OnKeyUp(ByVal e As KeyEventArgs)
        mblnSaisie = False
        MyBase.OnKeyUp(e)
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        If mblnSaisie AndAlso mblnTesterChaine AndAlso DropDownStyle <> ComboBoxStyle.DropDownList Then
            mblnSaisie = False
            Dim blnEffacement As Boolean = mblnEffacement
            mblnEffacement = False
            If TesterChaine() Then Exit Sub
            If mblnAutoCompletion AndAlso Not blnEffacement AndAlso Completer() Then Exit Sub
        End If
        MyBase.OnTextChanged(e)
    End Sub

    '====================================================================
    'Procedure   : TesterChaine
    'Description : met le texte saisi dans la casse demandee et le nettoie des caracteres non
    '              autorises ; le texte d'un element de la liste est laisse tel quel
    'Retour      : True si le texte a ete change (le changement a alors ete signale)
    '====================================================================
    Private Function TesterChaine() As Boolean
        Dim strAvant As String = Text
        If FindStringExact(strAvant) >= 0 Then Return False
        Dim strTexte As String = FiltreSaisie.AppliquerCasse(strAvant, mCasing)
        Dim strAutorises() As String = FiltreSaisie.CaracteresAutorises(mblnAlpha, True, mblnEspace, mblnNonAlphaNum, mblnNonAlphaNumSEPA, mstrCaractSpeciaux)
        Dim blnTester As Boolean = True
        mTampon.Text = strTexte
        GeneralTesterChaineAlphaNum(strTexte, blnTester, strAutorises, mTampon, If(MaxLength > 0, MaxLength, Integer.MaxValue))
        If mTampon.Text = strAvant Then Return False

        Dim intPosition As Integer = SelectionStart
        mblnTesterChaine = False
        Try
            Text = mTampon.Text
            SelectionStart = Math.Max(0, Math.Min(Text.Length, intPosition - (strAvant.Length - Text.Length)))
        Finally
            mblnTesterChaine = True
        End Try
        Return True
    End Function

    '====================================================================
    'Procedure   : Completer
    'Description : complete le texte tape par le premier element qui commence par lui
    'Retour      : True si le texte a ete complete (le changement a alors ete signale)
    '====================================================================
    Private Function Completer() As Boolean
        Dim strTape As String = Text
        If strTape = "" Then Return False
        Dim intIndex As Integer = FindString(strTape)
        If intIndex < 0 Then Return False
        Dim strElement As String = GetItemText(Items(intIndex))
        If strElement.Length <= strTape.Length Then Return False
        mblnTesterChaine = False
        Try
            Text = strElement
            [Select](strTape.Length, strElement.Length - strTape.Length)
        Finally
            mblnTesterChaine = True
        End Try
        Return True
    End Function

End Class

' A multi-line memo that filters its own text on every change. OnTextChanged saves the text and
' caret, then calls TesterChaine. TesterChaine applies the casing from Properties.CharacterCasing,
' builds the allowed characters through FiltreSaisie and has GeneralTesterChaineAlphaNum put the
' cleaned text into the hidden mTampon control. When the result differs, it is written back while
' mblnTesterChaine is False, so that nested change is not filtered again, and the caret is moved
' back. The string properties CharacterCasing and TextAlign are parsed by FiltreSaisie and reach
' Properties only when they name a value.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

'########################################################################################################
' Zone de saisie sur plusieurs lignes, etanche comme TextboxAlphaNum : lettres majuscules, chiffres,
' et selon ses proprietes l'espace, les signes non alphanumeriques, ceux du jeu SEPA et les
' caracteres speciaux donnes ; les retours a la ligne quand Properties.AcceptsReturn.
'########################################################################################################
Public Class MemoEditSuite
    Inherits MemoEdit

    ''' <summary>
    ''' This is False only while TesterChaine writes the cleaned text, so the TextChanged raised by
    ''' that write goes straight to the base class.
    ''' </summary>
    Private mblnTesterChaine As Boolean = True
    Private mblnEspace As Boolean
    Private mblnNonAlphaNum As Boolean
    Private mblnNonAlphaNumSEPA As Boolean
    Private mstrCaractSpeciaux() As String = New String() {}
    Private mstrCasing As String
    Private mstrTextAlign As String
    Private mintMaxLength As Integer
    ''' <summary>
    ''' Scratch control: its Text carries the cleaned result out of GeneralTesterChaineAlphaNum, and
    ''' nothing else reads it.
    ''' </summary>
    Private ReadOnly mTampon As New Control

    Public Sub New()
        MyBase.New()
        ' Any change to Properties.Appearance, including the one made by the TextAlign setter,
        ' also realigns the inner MaskBox.
        AddHandler Properties.Appearance.Changed, AddressOf Appearance_Changed
    End Sub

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

    ' Casse du texte ("Upper", "Lower", "Normal" ou un numero de casse), vide pour celle de Properties
    Public Property CharacterCasing() As String
        Get
            Return mstrCasing
        End Get
        Set(ByVal Value As String)
            mstrCasing = Value
            ' For example, " upper " is trimmed and upper-cased to "UPPER", which gives
            ' CharacterCasing.Upper. Text such as "x" gives Nothing, so Properties keeps its
            ' casing while mstrCasing still holds "x".
            Dim casse = FiltreSaisie.CasseDemandee(Value)
            If casse.HasValue Then Properties.CharacterCasing = casse.Value
        End Set
    End Property

    ' Alignement du texte ("Left", "Center", "Right" ou un numero d'alignement), vide pour celui de Properties
    Public Property TextAlign() As String
        Get
            Return mstrTextAlign
        End Get
        Set(ByVal Value As String)
            mstrTextAlign = Value
            Dim alignement = FiltreSaisie.AlignementDemande(Value)
            If alignement.HasValue Then
                ' UseTextOptions must be True for HAlignment to count; setting them raises
                ' Appearance_Changed, which copies the alignment to MaskBox.
                Properties.Appearance.Options.UseTextOptions = True
                Properties.Appearance.TextOptions.HAlignment = alignement.Value
            End If
        End Set
    End Property

    ' Longueur maximale, reportee sur Properties.MaxLength qui reste la limite quand elle est renseignee
    Public Property MaxLength() As Integer
        Get
            Return mintMaxLength
        End Get
        Set(ByVal Value As Integer)
            mintMaxLength = Value
            ' A value of 0 or less is only stored, so Properties.MaxLength keeps its earlier
            ' limit.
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

    Public Property ReadOnlyTexte() As Boolean
        Get
            Return Properties.ReadOnly
        End Get
        Set(ByVal Value As Boolean)
            Properties.ReadOnly = Value
        End Set
    End Property

    Public ReadOnly Property strDoubleApostrophe() As String
        Get
            Return FiltreSaisie.DoublerApostrophes(Text)
        End Get
    End Property

    '====================================================================
    'Procedure   : TesterChaine
    'Description : met le texte dans la casse demandee et le nettoie des caracteres non autorises
    '====================================================================
    Public Sub TesterChaine()
        ' The casing is read from Properties, not from mstrCasing, so a casing set directly on
        ' Properties is also applied.
        Dim strTexte As String = FiltreSaisie.AppliquerCasse(Text, Properties.CharacterCasing)
        Dim strAutorises() As String = FiltreSaisie.CaracteresAutorises(True, True, mblnEspace, mblnNonAlphaNum, mblnNonAlphaNumSEPA,
                                                                       mstrCaractSpeciaux, If(Properties.AcceptsReturn, vbCrLf, ""))
        ' For example, Properties.MaxLength 0 and MaxLength 20 give 20; with both at 0 the length
        ' is unlimited.
        Dim intMax As Integer = If(Properties.MaxLength > 0, Properties.MaxLength, If(mintMaxLength > 0, mintMaxLength, Integer.MaxValue))
        Dim blnTester As Boolean = True
        mTampon.Text = strTexte
        GeneralTesterChaineAlphaNum(strTexte, blnTester, strAutorises, mTampon, intMax)
        ' This compares with Text, not strTexte, so a change of casing alone is also written back.
        If mTampon.Text = Text Then Exit Sub
        mblnTesterChaine = False
        Try
            Text = mTampon.Text
        Finally
            mblnTesterChaine = True
        End Try
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        If mblnTesterChaine Then
            Dim strAvant As String = Text
            Dim intPosition As Integer = SelectionStart
            TesterChaine()
            ' For example, typing "$" into "AB|CD" gives "AB$CD" with the caret at 3; the cleaned
            ' text is "ABCD", so the caret goes to 3-(5-4)=2, just after B, clamped to the text
            ' length.
            If Text <> strAvant Then
                SelectionStart = Math.Max(0, Math.Min(Text.Length, intPosition - (strAvant.Length - Text.Length)))
                ' The nested write has already raised the base TextChanged with the cleaned text,
                ' so the rejected text is never signalled.
                Exit Sub
            End If
        End If
        MyBase.OnTextChanged(e)
    End Sub

    Private Sub Appearance_Changed(ByVal sender As Object, ByVal e As EventArgs)
        ' Without text options, the MaskBox alignment is left as it is.
        If Properties.Appearance.Options.UseTextOptions Then
            MaskBox.TextAlign = FiltreSaisie.AlignementZoneTexte(Properties.Appearance.TextOptions.HAlignment)
        End If
    End Sub

End Class

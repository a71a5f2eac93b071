' A montant field paired with its equivalent in another currency: a TextboxMontant with a
' LabelControl beneath it. Most amount and input properties forward to the inner textbox, so their
' values live there, not in this control. AfficherEquivalent rebuilds the label whenever
' equivalent, TextEquivalent, devise, deviseEq or taux is set, and on every TextChanged of the
' textbox, so the label follows typing as well as setMontantFormate and init. Focus and Select
' pass the focus on to the textbox.
Imports System.Globalization
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

'########################################################################################################
' Montant avec son equivalent : une zone de saisie de montant (TextboxMontant, rendue par getTextbox)
' et, dessous, l'equivalent du montant dans une autre devise quand equivalent est vrai :
' "<TextEquivalent> <montant x taux> <deviseEq>", par exemple "Equivalent à 655,96 FRF" pour
' 100,00 EUR au taux 6,55957.
'########################################################################################################
Public Class TextboxMontantEq
    Inherits UserControl

    ''' <summary>
    ''' WithEvents is required for the Handles clause on mTextbox_TextChanged.
    ''' </summary>
    Private WithEvents mTextbox As TextboxMontant
    Private ReadOnly mLabel As LabelControl
    Private mblnEquivalent As Boolean
    Private mstrTextEquivalent As String = "Equivalent à"
    Private mstrDevise As String = "EUR"
    Private mstrDeviseEq As String = "FRF"
    ''' <summary>
    ''' With the default rate of 1, the equivalent equals the amount.
    ''' </summary>
    Private mdblTaux As Double = 1
    Private mblnMasquerBorder As Boolean
    ''' <summary>
    ''' Color.Empty means no colour was chosen, and the textbox keeps its own back colour.
    ''' </summary>
    Private mColor As Color = Color.Empty

    Public Sub New()
        MyBase.New()
        mTextbox = New TextboxMontant With {.Dock = DockStyle.Top, .Name = "txtMontant"}
        mLabel = New LabelControl With {.Dock = DockStyle.Top, .Visible = False, .Name = "lblEquivalent"}
        Controls.Add(mLabel)
        ' Both controls dock to the top; the textbox is added last, so it takes the top edge and
        ' the label sits beneath it.
        Controls.Add(mTextbox)
        Size = New Size(192, 43)
    End Sub

    ' La zone de saisie du montant
    Public Function getTextbox() As TextboxMontant
        Return mTextbox
    End Function

#Region "Montant"
    Public Function getMontant() As String
        Return mTextbox.getMontant
    End Function

    Public Function getMontantBrutDouble() As Double
        Return mTextbox.getMontantBrutDouble
    End Function

    Public Sub setMontantFormate(ByVal strMontant As String, ByVal intLongueurPartieEntiere As Integer, ByVal intNbDecimales As Integer)
        ' Setting the textbox text raises its TextChanged, which refreshes the equivalent label.
        mTextbox.setMontantFormate(strMontant, intLongueurPartieEntiere, intNbDecimales)
    End Sub

    Public Sub init()
        mTextbox.init()
    End Sub

    Public Property NbDecimales() As Integer
        Get
            Return mTextbox.NbDecimales
        End Get
        Set(ByVal Value As Integer)
            mTextbox.NbDecimales = Value
        End Set
    End Property

    Public Property longueurPartieEntiereDuMontant() As Integer
        Get
            Return mTextbox.longueurPartieEntiereDuMontant
        End Get
        Set(ByVal Value As Integer)
            mTextbox.longueurPartieEntiereDuMontant = Value
        End Set
    End Property

    Public Property AutoriserNegatif() As Boolean
        Get
            Return mTextbox.AutoriserNegatif
        End Get
        Set(ByVal Value As Boolean)
            mTextbox.AutoriserNegatif = Value
        End Set
    End Property

    ' Autre nom de AutoriserNegatif
    Public Property negatif() As Boolean
        Get
            Return mTextbox.AutoriserNegatif
        End Get
        Set(ByVal Value As Boolean)
            mTextbox.AutoriserNegatif = Value
        End Set
    End Property

    Public Property AutoriserNegatifUniquement() As Boolean
        Get
            Return mTextbox.AutoriserNegatifUniquement
        End Get
        Set(ByVal Value As Boolean)
            mTextbox.AutoriserNegatifUniquement = Value
        End Set
    End Property

    Public Property CharacterCasing() As String
        Get
            Return mTextbox.CharacterCasing
        End Get
        Set(ByVal Value As String)
            mTextbox.CharacterCasing = Value
        End Set
    End Property

    Public Property MaxLength() As Integer
        Get
            Return mTextbox.MaxLength
        End Get
        Set(ByVal Value As Integer)
            mTextbox.MaxLength = Value
        End Set
    End Property

    ' Autre nom de MaxLength
    Public Property maxLen() As Integer
        Get
            Return mTextbox.MaxLength
        End Get
        Set(ByVal Value As Integer)
            mTextbox.MaxLength = Value
        End Set
    End Property

    Public Property PasswordChar() As Char
        Get
            Return mTextbox.PasswordChar
        End Get
        Set(ByVal Value As Char)
            mTextbox.PasswordChar = Value
        End Set
    End Property

    Public Property ReadOnlyTexte() As Boolean
        Get
            Return mTextbox.ReadOnlyTexte
        End Get
        Set(ByVal Value As Boolean)
            mTextbox.ReadOnlyTexte = Value
        End Set
    End Property

    ' Qualifiant du montant de l'ordre (-1 : non renseigne)
    Public Property QualifiantMontantOrdre() As Integer = -1
#End Region

#Region "Equivalent"
    ' Affiche l'equivalent du montant sous la zone de saisie
    Public Property equivalent() As Boolean
        Get
            Return mblnEquivalent
        End Get
        Set(ByVal Value As Boolean)
            mblnEquivalent = Value
            ' Each setter in this region redraws right away, so the order in which they are set
            ' does not matter.
            AfficherEquivalent()
        End Set
    End Property

    Public Property TextEquivalent() As String
        Get
            Return mstrTextEquivalent
        End Get
        Set(ByVal Value As String)
            mstrTextEquivalent = Value
            AfficherEquivalent()
        End Set
    End Property

    ' Devise du montant saisi
    Public Property devise() As String
        Get
            Return mstrDevise
        End Get
        Set(ByVal Value As String)
            mstrDevise = Value
            AfficherEquivalent()
        End Set
    End Property

    ' Devise de l'equivalent
    Public Property deviseEq() As String
        Get
            Return mstrDeviseEq
        End Get
        Set(ByVal Value As String)
            mstrDeviseEq = Value
            AfficherEquivalent()
        End Set
    End Property

    ' Nombre d'unites de deviseEq pour une unite de devise
    Public Property taux() As Double
        Get
            Return mdblTaux
        End Get
        Set(ByVal Value As Double)
            mdblTaux = Value
            AfficherEquivalent()
        End Set
    End Property

    Public Property CouleurEquivalent() As Color
        Get
            Return mLabel.ForeColor
        End Get
        Set(ByVal Value As Color)
            ' The colour is applied to the label directly and needs no redraw.
            mLabel.ForeColor = Value
        End Set
    End Property

    Private Sub AfficherEquivalent()
        ' L'equivalent n'a de sens que d'une devise a une autre
        mLabel.Visible = mblnEquivalent AndAlso Not String.Equals(mstrDevise, mstrDeviseEq, StringComparison.OrdinalIgnoreCase)
        If Not mLabel.Visible Then Exit Sub
        Dim dblEquivalent As Double = mTextbox.getMontantBrutDouble * mdblTaux
        ' The decimal count follows the textbox NbDecimales, with negatives raised to 0, and "N"
        ' adds group separators. For example, 1234.5 at rate 2 with 2 decimals is 2,469.00 in an
        ' English culture.
        mLabel.Text = mstrTextEquivalent & " " & dblEquivalent.ToString("N" & Math.Max(0, mTextbox.NbDecimales), CultureInfo.CurrentCulture) & " " & mstrDeviseEq
    End Sub

    Private Sub mTextbox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mTextbox.TextChanged
        ' This keeps the label in step with every edit of the amount, typed or set in code.
        AfficherEquivalent()
    End Sub
#End Region

#Region "Presentation"
    ' Zone de saisie sans bordure
    Public Property masquerBorder() As Boolean
        Get
            Return mblnMasquerBorder
        End Get
        Set(ByVal Value As Boolean)
            mblnMasquerBorder = Value
            ' MaskBox is the inner editing box, so this border is removed or restored
            ' independently of the outer editor frame.
            mTextbox.MaskBox.BorderStyle = If(Value, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.Fixed3D)
        End Set
    End Property

    ' Couleur de fond de la zone de saisie (Color.Empty : celle par defaut)
    Public Property color() As Color
        Get
            Return mColor
        End Get
        Set(ByVal Value As Color)
            mColor = Value
            ' Setting Color.Empty later only records it; the colour applied before stays on the
            ' textbox.
            If Not Value.IsEmpty Then mTextbox.BackColor = Value
        End Set
    End Property

    ' Bulle d'aide de la zone de saisie
    Public Property ToolTip() As String
        Get
            Return mTextbox.ToolTip
        End Get
        Set(ByVal Value As String)
            mTextbox.ToolTip = Value
        End Set
    End Property

    Public Property ToolTipController() As DevExpress.Utils.ToolTipController
#End Region

    ' Le focus va a la zone de saisie
    Public Shadows Function Focus() As Boolean
        ' Shadows hides Control.Focus only for calls made through a TextboxMontantEq reference; a
        ' call through a Control reference still focuses the UserControl itself.
        Return mTextbox.Focus()
    End Function

    Public Shadows Sub [Select]()
        ' The cast calls the parameterless Control.Select on the inner textbox.
        DirectCast(mTextbox, Control).Select()
    End Sub

End Class

Imports DevExpress.XtraEditors
Imports DevExpress.Utils

'########################################################################################################
' Bouton d'aide place a cote d'une zone de saisie : un clic affiche la bulle d'aide (titre Texte, texte
' ToolTip, ou Texte seul quand ToolTip est vide) puis rend le focus a la zone de saisie ControlSuivant.
'########################################################################################################
Public Class BoutonTooltip
    Inherits SimpleButton

    Private mstrTexte As String = ""
    Private mToolTipController As ToolTipController
    Private mToolTipControllerPropre As ToolTipController

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        Me.New()
        container.Add(Me)
    End Sub

    ' Texte de l'aide (titre de la bulle quand ToolTip est renseigne)
    Public Property Texte() As String
        Get
            Return mstrTexte
        End Get
        Set(ByVal Value As String)
            mstrTexte = If(Value, "")
        End Set
    End Property

    ' Zone de saisie qui reprend le focus apres l'affichage de l'aide
    Public Property ControlSuivant() As Control

    ' Controleur qui affiche la bulle (a defaut, celui du bouton)
    Public Shadows Property ToolTipController() As ToolTipController
        Get
            Return mToolTipController
        End Get
        Set(ByVal Value As ToolTipController)
            mToolTipController = Value
        End Set
    End Property

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        MyBase.OnClick(e)
        AfficherAide()
        If ControlSuivant IsNot Nothing AndAlso ControlSuivant.CanFocus Then ControlSuivant.Focus()
    End Sub

    ' Affiche la bulle d'aide sous le bouton
    Private Sub AfficherAide()
        Dim ctrl As ToolTipController = mToolTipController
        If ctrl Is Nothing Then
            If mToolTipControllerPropre Is Nothing Then mToolTipControllerPropre = New ToolTipController
            ctrl = mToolTipControllerPropre
        End If
        Dim strAide As String = If(ToolTip <> "", ToolTip, mstrTexte)
        If strAide = "" Then Exit Sub
        ctrl.ShowHint(strAide, If(ToolTip <> "", mstrTexte, ""), ToolTipLocation.Default, PointToScreen(New Point(0, Height)))
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso mToolTipControllerPropre IsNot Nothing Then mToolTipControllerPropre.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class

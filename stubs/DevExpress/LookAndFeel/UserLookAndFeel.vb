' Stand-in for DevExpress.LookAndFeel.UserLookAndFeel: the skin settings of a control or of the
' whole program (Default). Skins only change looks: the values are kept as they are set.
Namespace DevExpress.LookAndFeel
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class UserLookAndFeel
        Public Event StyleChanged As EventHandler

        Private Shared ReadOnly mDefault As New UserLookAndFeel()
        Private mSkinName As String = "DevExpress Style"
        Private mStyle As LookAndFeelStyle = LookAndFeelStyle.Skin

        Public Sub New()
        End Sub

        ' The looks of an owner (a control); Nothing for looks of their own.
        Public Sub New(ByVal owner As Object)
            Me.Owner = owner
        End Sub

        Public ReadOnly Property Owner As Object

        Public Shared ReadOnly Property [Default] As UserLookAndFeel
            Get
                Return mDefault
            End Get
        End Property

        Public Property SkinName As String
            Get
                Return mSkinName
            End Get
            Set(ByVal value As String)
                mSkinName = value
                RaiseEvent StyleChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Style As LookAndFeelStyle
            Get
                Return mStyle
            End Get
            Set(ByVal value As LookAndFeelStyle)
                mStyle = value
                RaiseEvent StyleChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property UseWindowsXPTheme As Boolean

        Public ReadOnly Property ActiveSkinName As String
            Get
                Return If(UseDefaultLookAndFeel AndAlso Me IsNot mDefault, mDefault.SkinName, SkinName)
            End Get
        End Property

        Public Sub SetSkinStyle(ByVal skinName As String)
            Style = LookAndFeelStyle.Skin
            Me.SkinName = skinName
        End Sub

        Public Sub SetDefaultStyle()
            UseDefaultLookAndFeel = True
        End Sub

        Public Sub Assign(ByVal source As UserLookAndFeel)
            mSkinName = source.SkinName
            mStyle = source.Style
            UseDefaultLookAndFeel = source.UseDefaultLookAndFeel
            RaiseEvent StyleChanged(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace

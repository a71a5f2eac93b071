' Stand-in for DevExpress.Utils.AppearanceObject: colours, font and text options of a control
' or of a part of it. A control that owns one applies the values it uses.
Namespace DevExpress.Utils
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class AppearanceObject
        Public Event Changed As EventHandler

        Private mFont As Font
        Private mForeColor As Color = Color.Empty
        Private mBackColor As Color = Color.Empty

        Public Property Font As Font
            Get
                Return If(mFont, Control.DefaultFont)
            End Get
            Set(ByVal value As Font)
                mFont = value
                Options.UseFont = value IsNot Nothing
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return mForeColor
            End Get
            Set(ByVal value As Color)
                mForeColor = value
                Options.UseForeColor = Not value.IsEmpty
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return mBackColor
            End Get
            Set(ByVal value As Color)
                mBackColor = value
                Options.UseBackColor = Not value.IsEmpty
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property BackColor2 As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property GradientMode As Drawing2D.LinearGradientMode
        Private mImage As Image

        Public Property Image As Image
            Get
                Return mImage
            End Get
            Set(ByVal value As Image)
                mImage = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property ImageAlign As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property ImageIndex As Integer = -1
        Public Property ImageList As Object
        Public Property Options As New AppearanceOptions

        Private WithEvents mTextOptions As New TextOptions

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property TextOptions As TextOptions
            Get
                Return mTextOptions
            End Get
        End Property

        Private Sub mTextOptions_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles mTextOptions.Changed
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ' Applies the colours and the font that are in use to a Windows Forms control.
        Friend Sub ApplyTo(ByVal c As Control)
            If mFont IsNot Nothing Then c.Font = mFont
            If Not mForeColor.IsEmpty Then c.ForeColor = mForeColor
            If Not mBackColor.IsEmpty Then c.BackColor = mBackColor
        End Sub

        Public Sub Assign(ByVal source As AppearanceObject)
            ' Only the font and the two main colours are copied here, and Options and the other
            ' values stay as they were; DevExpress's Assign copies all of them.
            mFont = source.mFont
            mForeColor = source.mForeColor
            mBackColor = source.mBackColor
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Sub Reset()
            ' Options, BackColor2, Image and the text options stay as they are here; DevExpress's
            ' Reset restores them to their defaults too.
            mFont = Nothing
            mForeColor = Color.Empty
            mBackColor = Color.Empty
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace

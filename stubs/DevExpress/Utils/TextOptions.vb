' Stand-in for DevExpress.Utils.TextOptions: alignment and wrapping of an appearance's text; a
' change raises Changed.
Namespace DevExpress.Utils
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class TextOptions
        Public Event Changed As EventHandler

        Private mHAlignment As HorzAlignment = HorzAlignment.Default
        Private mVAlignment As VertAlignment = VertAlignment.Default
        Private mWordWrap As WordWrap = WordWrap.Default

        Public Property HAlignment As HorzAlignment
            Get
                Return mHAlignment
            End Get
            Set(ByVal value As HorzAlignment)
                mHAlignment = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property VAlignment As VertAlignment
            Get
                Return mVAlignment
            End Get
            Set(ByVal value As VertAlignment)
                mVAlignment = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property WordWrap As WordWrap
            Get
                Return mWordWrap
            End Get
            Set(ByVal value As WordWrap)
                mWordWrap = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>
        ''' Unlike HAlignment, VAlignment and WordWrap, a change of Trimming or HotkeyPrefix raises
        ''' no Changed in this stub, while DevExpress raises it for these too.
        ''' </summary>
        Public Property Trimming As Trimming = Trimming.Default
        Public Property HotkeyPrefix As HKeyPrefix = HKeyPrefix.Default
    End Class

    Public Enum Trimming
        [Default]
        None
        Character
        Word
        EllipsisCharacter
        EllipsisWord
        EllipsisPath
    End Enum

    Public Enum HKeyPrefix
        [Default]
        None
        Show
        Hide
    End Enum
End Namespace

' Stand-in for DevExpress.XtraEditors.Mask.MaskProperties: the input mask of a text editor.
Namespace DevExpress.XtraEditors.Mask
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class MaskProperties
        Public Event AfterChange As EventHandler

        Private mEditMask As String = ""
        Private mMaskType As MaskType = MaskType.None

        Public Property EditMask As String
            Get
                Return mEditMask
            End Get
            Set(ByVal value As String)
                mEditMask = If(value, "")
                RaiseEvent AfterChange(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property MaskType As MaskType
            Get
                Return mMaskType
            End Get
            Set(ByVal value As MaskType)
                mMaskType = value
                RaiseEvent AfterChange(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property SaveLiteral As Boolean = True
        Public Property ShowPlaceHolders As Boolean = True
        Public Property PlaceHolder As Char = "_"c
        Public Property IgnoreMaskBlank As Boolean = True
        Public Property BeepOnError As Boolean
        Public Property AutoComplete As AutoCompleteType = AutoCompleteType.Default
        Public Property Culture As Globalization.CultureInfo

        ''' <summary>
        ''' Assign copies only the mask, its type and UseMaskAsDisplayFormat in this stub, unlike
        ''' DevExpress, which also copies the other settings such as PlaceHolder and SaveLiteral.
        ''' </summary>
        Public Sub Assign(ByVal source As MaskProperties)
            mEditMask = source.EditMask
            mMaskType = source.MaskType
            UseMaskAsDisplayFormat = source.UseMaskAsDisplayFormat
            RaiseEvent AfterChange(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Enum AutoCompleteType
        [Default]
        None
        Strong
        Optimistic
    End Enum
End Namespace

' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemTextEdit: the settings of a text
' editor (mask, length, casing, password character).
Imports DevExpress.XtraEditors.Mask

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        ' The editor that these settings make (a grid cell's editor).
        Public Overrides Function CreateEditor() As BaseEdit
            Return New TextEdit
        End Function

        Private mMaxLength As Integer
        Private mCharacterCasing As CharacterCasing = CharacterCasing.Normal
        Private mPasswordChar As Char = ControlChars.NullChar
        Private ReadOnly mMask As New MaskProperties

        Public Sub New()
            AddHandler mMask.AfterChange, Sub(s, e) OnPropertiesChanged()
        End Sub

        Public ReadOnly Property Mask As MaskProperties
            Get
                Return mMask
            End Get
        End Property

        Public Property MaxLength As Integer
            Get
                Return mMaxLength
            End Get
            Set(ByVal value As Integer)
                mMaxLength = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property CharacterCasing As CharacterCasing
            Get
                Return mCharacterCasing
            End Get
            Set(ByVal value As CharacterCasing)
                mCharacterCasing = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property PasswordChar As Char
            Get
                Return mPasswordChar
            End Get
            Set(ByVal value As Char)
                mPasswordChar = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property UseSystemPasswordChar As Boolean
        Public Property ValidateOnEnterKey As Boolean
        Public Property NullValuePrompt As String = ""
        Public Property NullValuePromptShowForEmptyValue As Boolean
        Public Property HideSelection As Boolean = True

        ' With UseMaskAsDisplayFormat, the mask is also the display format.
        Public Overrides Function GetDisplayText(ByVal editValue As Object) As String
            If Mask.UseMaskAsDisplayFormat AndAlso Mask.EditMask <> "" AndAlso editValue IsNot Nothing _
               AndAlso Not TypeOf editValue Is DBNull AndAlso Mask.MaskType <> MaskType.RegEx _
               AndAlso Mask.MaskType <> MaskType.Regular AndAlso Mask.MaskType <> MaskType.Simple _
               AndAlso TypeOf editValue Is IFormattable Then
                Return CType(editValue, IFormattable).ToString(Mask.EditMask, Nothing)
            End If
            Return MyBase.GetDisplayText(editValue)
        End Function

        ''' <summary>
        ''' This Assign copies only the max length, casing, password character and mask from another
        ''' text-edit item. The DevExpress Assign also copies the other text-edit settings, so here
        ''' UseSystemPasswordChar, ValidateOnEnterKey, NullValuePrompt,
        ''' NullValuePromptShowForEmptyValue and HideSelection keep their own values.
        ''' </summary>
        Public Overrides Sub Assign(ByVal item As RepositoryItem)
            MyBase.Assign(item)
            Dim t = TryCast(item, RepositoryItemTextEdit)
            If t Is Nothing Then Return
            mMaxLength = t.MaxLength
            mCharacterCasing = t.CharacterCasing
            mPasswordChar = t.PasswordChar
            Mask.Assign(t.Mask)
        End Sub
    End Class
End Namespace

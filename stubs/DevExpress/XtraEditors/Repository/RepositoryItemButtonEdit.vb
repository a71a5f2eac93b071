' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit: a text editor's
' settings with its side buttons (one Ellipsis button until others are added).
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        ' The editor that these settings make (a grid cell's editor).
        Public Overrides Function CreateEditor() As BaseEdit
            Return New ButtonEdit
        End Function

        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler

        Private ReadOnly mButtons As New EditorButtonCollection
        Private mTextEditStyle As TextEditStyles = TextEditStyles.Standard

        Public Sub New()
            mButtons.AddDefault(CreateDefaultButton())
            AddHandler mButtons.CollectionChanged, Sub(s, e) OnPropertiesChanged()
        End Sub

        ' The button that the editor shows until the designer or the code adds its own.
        Protected Overridable Function CreateDefaultButton() As EditorButton
            Return New EditorButton(ButtonPredefines.Ellipsis)
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Buttons As EditorButtonCollection
            Get
                Return mButtons
            End Get
        End Property

        Public Property TextEditStyle As TextEditStyles
            Get
                Return mTextEditStyle
            End Get
            Set(ByVal value As TextEditStyles)
                mTextEditStyle = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property ButtonsStyle As BorderStyles = BorderStyles.Default

        Friend Sub RaiseButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
            RaiseEvent ButtonPressed(sender, e)
            RaiseEvent ButtonClick(sender, e)
        End Sub
    End Class
End Namespace

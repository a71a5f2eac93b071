' Stand-in for DevExpress.XtraEditors.SimpleButton: a button with a skin and an appearance.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors
    Public Class SimpleButton
        Inherits Button

        Private WithEvents mAppearance As New AppearanceObject

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return mAppearance
            End Get
        End Property

        Public Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property ButtonStyle As BorderStyles = BorderStyles.Default
        Public Property ImageLocation As ImageLocation = ImageLocation.Default
        Public Property AllowFocus As Boolean = True
        Public Property ToolTip As String = ""

        Private Sub mAppearance_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles mAppearance.Changed
            mAppearance.ApplyTo(Me)
            If mAppearance.Image IsNot Nothing Then Image = mAppearance.Image
        End Sub
    End Class

    Public Enum ImageLocation
        [Default]
        TopCenter
        TopLeft
        TopRight
        MiddleCenter
        MiddleLeft
        MiddleRight
        BottomCenter
        BottomLeft
        BottomRight
    End Enum
End Namespace

' Stand-in for DevExpress.XtraEditors.XtraForm: a form with a skin and an appearance.
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors
    Public Class XtraForm
        Inherits Form

        Private WithEvents mAppearance As New AppearanceObject

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return mAppearance
            End Get
        End Property

        ''' <summary>
        ''' LookAndFeel is only stored here, so no skin is painted on the form, unlike DevExpress.
        ''' </summary>
        Public Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel

        Private Sub mAppearance_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles mAppearance.Changed
            mAppearance.ApplyTo(Me)
        End Sub
    End Class
End Namespace

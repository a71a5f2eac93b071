' Stand-in for DevExpress.XtraEditors.PanelControl: a panel with a skin and an appearance.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors
    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Private WithEvents mAppearance As New AppearanceObject
        ''' <summary>
        ''' Until BorderStyle is set, the panel keeps the Windows Forms default of no frame although
        ''' this field reads Default, unlike DevExpress, which draws a frame for Default.
        ''' </summary>
        Private mBorderStyle As BorderStyles = BorderStyles.Default

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return mAppearance
            End Get
        End Property

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return mBorderStyle
            End Get
            Set(ByVal value As BorderStyles)
                mBorderStyle = value
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property ContentImage As Image
        Public Property ContentImageAlignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property FireScrollEventOnMouseWheel As Boolean
        Public Property AllowTouchScroll As Boolean

        Private Sub mAppearance_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles mAppearance.Changed
            mAppearance.ApplyTo(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

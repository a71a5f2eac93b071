' Stand-in for DevExpress.XtraEditors.LabelControl: a label whose Appearance sets its font,
' colours and alignment.
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors
    Public Class LabelControl
        Inherits Label

        Private WithEvents mAppearance As New AppearanceObject
        Private mAutoSizeMode As LabelAutoSizeMode = LabelAutoSizeMode.Default

        Public Sub New()
            AutoSize = True
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return mAppearance
            End Get
        End Property

        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return mAutoSizeMode
            End Get
            Set(ByVal value As LabelAutoSizeMode)
                mAutoSizeMode = value
                ' Vertical turns AutoSize off in this stub, so the height does not grow to fit
                ' wrapped text, unlike DevExpress, where Vertical keeps the width and grows the
                ' height.
                AutoSize = value <> LabelAutoSizeMode.None AndAlso value <> LabelAutoSizeMode.Vertical
            End Set
        End Property

        Private mBorderStyle As DevExpress.XtraEditors.Controls.BorderStyles = DevExpress.XtraEditors.Controls.BorderStyles.Default

        ' The label's frame: none by default (and NoBorder), else a line around it.
        Public Shadows Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
            Get
                Return mBorderStyle
            End Get
            Set(ByVal value As DevExpress.XtraEditors.Controls.BorderStyles)
                mBorderStyle = value
                MyBase.BorderStyle = If(value = DevExpress.XtraEditors.Controls.BorderStyles.Default OrElse value = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        ''' <summary>
        ''' LineVisible, AllowHtmlString and the line settings below are only stored in this stub,
        ''' which draws no line and shows HTML tags as plain text, unlike DevExpress, which draws
        ''' the line and formats the tags.
        ''' </summary>
        Public Property LineVisible As Boolean
        Public Property AllowHtmlString As Boolean
        Public Property ShowLineShadow As Boolean
        Public Property LineColor As Color = Color.Empty
        Public Property LineOrientation As LabelLineOrientation = LabelLineOrientation.Default
        Public Property LineLocation As LineLocation = LineLocation.Default
        Public Property ImageAlignToText As ImageAlignToText = ImageAlignToText.None

        Private mToolTip As String = ""
        Private mToolTipController As ToolTipController

        Public Property ToolTipTitle As String = ""
        Public Property ToolTipIconType As ToolTipIconType = ToolTipIconType.None
        Public Property SuperTip As SuperToolTip
        Public Property StyleController As IStyleController
        Public Property AllowHtmlTextInToolTip As DefaultBoolean = DefaultBoolean.Default

        ' The hint, shown by the control's ToolTipController or the default one.
        Public Property ToolTip As String
            Get
                Return mToolTip
            End Get
            Set(ByVal value As String)
                mToolTip = If(value, "")
                Dim controller = If(mToolTipController, ToolTipController.DefaultController)
                If mToolTip <> "" Then controller.SetToolTip(Me, mToolTip)
            End Set
        End Property

        Public Property ToolTipController As ToolTipController
            Get
                Return mToolTipController
            End Get
            Set(ByVal value As ToolTipController)
                mToolTipController = value
                If value IsNot Nothing AndAlso mToolTip <> "" Then value.SetToolTip(Me, mToolTip)
            End Set
        End Property

        Private Sub mAppearance_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles mAppearance.Changed
            mAppearance.ApplyTo(Me)
            ' The text's place: across by HAlignment, down by VAlignment.
            Dim h = mAppearance.TextOptions.HAlignment
            Dim v = mAppearance.TextOptions.VAlignment
            Dim row = If(v = VertAlignment.Center, 1, If(v = VertAlignment.Bottom, 2, 0))
            Dim col = If(h = HorzAlignment.Center, 1, If(h = HorzAlignment.Far, 2, 0))
            TextAlign = CType(CInt(ContentAlignment.TopLeft) << (row * 4 + col), ContentAlignment)
        End Sub
    End Class
End Namespace

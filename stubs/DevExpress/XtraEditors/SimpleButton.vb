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

        ' DevExpress draws no image for an index outside the ImageList, where Mono's Button throws at paint.
        Public Shadows Property ImageIndex As Integer
            Get
                Return MyBase.ImageIndex
            End Get
            Set(ByVal value As Integer)
                If MyBase.ImageList Is Nothing OrElse value < MyBase.ImageList.Images.Count Then MyBase.ImageIndex = value
            End Set
        End Property

        ' A button with a DialogResult gives it to its modal form, then raises Click: .NET's form
        ' closes on it after the handlers (its modal loop sees it), Mono's as soon as it is set,
        ' before them. The result is kept on the form here, the handlers run, then the form closes
        ' on the result they left (None keeps it open), as on Windows.
        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            Dim f As Form = FindForm()
            Dim resultat As DialogResult = DialogResult
            If resultat = DialogResult.None OrElse f Is Nothing OrElse Not f.Modal Then
                MyBase.OnClick(e)
                Return
            End If
            Dim blnFermeture As Boolean = False
            Dim fermeture As ComponentModel.CancelEventHandler = Sub(o, args) blnFermeture = True
            GetType(Form).GetField("dialog_result", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(f, resultat)
            DialogResult = DialogResult.None
            AddHandler f.Closing, fermeture
            Try
                MyBase.OnClick(e)
            Finally
                RemoveHandler f.Closing, fermeture
                DialogResult = resultat
            End Try
            If Not blnFermeture AndAlso f.Modal AndAlso f.DialogResult <> DialogResult.None Then f.DialogResult = f.DialogResult
        End Sub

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

' Stand-in for DevExpress.XtraBars.PopupControlContainer: a panel of controls shown as a popup
' (by ShowPopup, or as the drop-down of a button).
Namespace DevExpress.XtraBars
    ''' <summary>
    ''' Shows the panel in a Windows Forms ToolStripDropDown made on first use; ShowCloseButton,
    ''' ShowSizeGrip and CloseOnLostFocus are only stored by this class, so no close button or size
    ''' grip appears as in DevExpress, and BeginInit and EndInit do nothing.
    ''' </summary>
    <ToolboxItem(False)>
    Public Class PopupControlContainer
        Inherits Panel
        Implements ISupportInitialize

        Public Event Popup As EventHandler
        Public Event CloseUp As EventHandler

        Private mStrip As ToolStripDropDown

        Public Sub New()
            Visible = False
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Private ReadOnly mAppearance As New DevExpress.Utils.AppearanceObject
        Private mBorderStyle As DevExpress.XtraEditors.Controls.BorderStyles = DevExpress.XtraEditors.Controls.BorderStyles.Default

        ' The panel's colours: its back colour when set (the border colour is looks only).
        Public ReadOnly Property Appearance As DevExpress.Utils.AppearanceObject
            Get
                Return mAppearance
            End Get
        End Property

        Public Shadows Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
            Get
                Return mBorderStyle
            End Get
            Set(ByVal value As DevExpress.XtraEditors.Controls.BorderStyles)
                mBorderStyle = value
                MyBase.BorderStyle = If(value = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Property Manager As BarManager
        Public Property CloseOnOuterMouseClick As Boolean = True
        Public Property CloseOnLostFocus As Boolean = True
        Public Property ShowCloseButton As Boolean
        Public Property ShowSizeGrip As Boolean
        Public Property Ribbon As Object

        ' The drop-down that shows the panel; made on first use.
        Friend ReadOnly Property Strip As ToolStripDropDown
            Get
                If mStrip Is Nothing Then
                    mStrip = New ToolStripDropDown() With {.AutoClose = CloseOnOuterMouseClick}
                    AddHandler mStrip.Opening,
                        Sub()
                            If Parent IsNot Nothing AndAlso Not TypeOf Parent Is ToolStrip Then Parent.Controls.Remove(Me)
                            Visible = True
                            If mStrip.Items.Count = 0 Then mStrip.Items.Add(New ToolStripControlHost(Me) With {.AutoSize = False, .Size = Size})
                        End Sub
                    AddHandler mStrip.Opened, Sub() RaiseEvent Popup(Me, EventArgs.Empty)
                    AddHandler mStrip.Closed, Sub() RaiseEvent CloseUp(Me, EventArgs.Empty)
                End If
                Return mStrip
            End Get
        End Property

        Public Sub ShowPopup(ByVal p As Point)
            Strip.Show(p)
        End Sub

        Public Sub ShowPopup(ByVal manager As BarManager, ByVal p As Point)
            Me.Manager = manager
            ShowPopup(p)
        End Sub

        Public Sub HidePopup()
            If mStrip IsNot Nothing Then mStrip.Close()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

' Stand-in for DevExpress.XtraTab.XtraTabPage: a page of a tab control: a panel whose Text is its
' header. A hidden page (PageVisible) keeps its place in TabPages but shows no header; a
' disabled one (PageEnabled) cannot be picked by the user.
Imports DevExpress.Utils

Namespace DevExpress.XtraTab
    Public Class XtraTabPage
        Inherits Panel

        Private mPageVisible As Boolean = True
        Private mPageEnabled As Boolean = True
        Private ReadOnly mAppearance As New PageAppearance

        Public Sub New()
            Visible = False
            AddHandler mAppearance.PageClient.Changed, Sub(s, e) mAppearance.PageClient.ApplyTo(Me)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As PageAppearance
            Get
                Return mAppearance
            End Get
        End Property

        ' The tab control that holds the page.
        Public ReadOnly Property TabControl As XtraTabControl
            Get
                Return TryCast(Parent, XtraTabControl)
            End Get
        End Property

        Public Property PageVisible As Boolean
            Get
                Return mPageVisible
            End Get
            Set(ByVal value As Boolean)
                mPageVisible = value
                If TabControl IsNot Nothing Then TabControl.PageChanged(Me)
            End Set
        End Property

        Public Property PageEnabled As Boolean
            Get
                Return mPageEnabled
            End Get
            Set(ByVal value As Boolean)
                mPageEnabled = value
                Enabled = value
                If TabControl IsNot Nothing Then TabControl.PageChanged(Me)
            End Set
        End Property

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = value
                If TabControl IsNot Nothing Then TabControl.PageChanged(Me)
            End Set
        End Property

        ''' <summary>
        ''' Image, ImageIndex, the tooltip values, ShowCloseButton and TabPageWidth are only stored
        ''' in this stub, whereas in DevExpress they change the page's tab header or the tooltip
        ''' shown over it.
        ''' </summary>
        Public Property Image As Image
        Public Property ImageIndex As Integer = -1
        Public Property Tooltip As String = ""
        Public Property TooltipTitle As String = ""
        Public Property TooltipIconType As DevExpress.Utils.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
        Public Property SuperTip As DevExpress.Utils.SuperToolTip
        Public Property ShowCloseButton As DefaultBoolean = DefaultBoolean.Default
        Public Property TabPageWidth As Integer
    End Class
End Namespace

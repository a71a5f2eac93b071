' Stand-in for DevExpress.XtraEditors.SplitContainerControl: two panels split by a bar that the
' user moves. It holds a Windows Forms SplitContainer: Horizontal puts the panels side by side,
' SplitterPosition is the size of the fixed panel (Panel1 unless FixedPanel is Panel2), and
' PanelVisibility hides one panel.
Imports DevExpress.LookAndFeel

Namespace DevExpress.XtraEditors
    Public Class SplitContainerControl
        Inherits Control
        Implements ISupportInitialize

        Public Event SplitterPositionChanged As EventHandler
        Public Event SplitterMoved As EventHandler

        Private WithEvents mSplit As SplitContainer
        Private ReadOnly mPanel1 As SplitGroupPanel
        Private ReadOnly mPanel2 As SplitGroupPanel
        Private mHorizontal As Boolean = True
        Private mPosition As Integer = 100
        Private mVisibility As SplitPanelVisibility = SplitPanelVisibility.Both
        ' Between BeginInit and EndInit the designer sets the initial values: no change is raised.
        Private mInitialisation As Integer
        Private mFixedPanel As SplitFixedPanel = SplitFixedPanel.Panel1
        Private mUpdating As Boolean

        Public Sub New()
            mSplit = New SplitContainer With {.Dock = DockStyle.Fill, .Orientation = Orientation.Vertical}
            mPanel1 = New SplitGroupPanel(Me)
            mPanel2 = New SplitGroupPanel(Me)
            mSplit.Panel1.Controls.Add(mPanel1)
            mSplit.Panel2.Controls.Add(mPanel2)
            Controls.Add(mSplit)
            Size = New Size(400, 200)
            PanelsChanged()
        End Sub

        Public ReadOnly Property Panel1 As SplitGroupPanel
            Get
                Return mPanel1
            End Get
        End Property

        Public ReadOnly Property Panel2 As SplitGroupPanel
            Get
                Return mPanel2
            End Get
        End Property

        ''' <summary>
        ''' LookAndFeel is only stored here, so no skin is painted on the bar or panels, unlike
        ''' DevExpress.
        ''' </summary>
        Public Property LookAndFeel As New UserLookAndFeel
        Public Property AutoSizeMode As AutoSizeMode = AutoSizeMode.GrowOnly
        Public Property ShowCaption As Boolean
        Public Property AlwaysScrollActiveControlIntoView As Boolean = True
        ''' <summary>
        ''' IsSplitterFixed is only stored in this stub, so the user can still drag the bar, unlike
        ''' DevExpress, where True keeps the bar from moving.
        ''' </summary>
        Public Property IsSplitterFixed As Boolean

        ' True: Panel1 left of Panel2; False: Panel1 above Panel2.
        Public Property Horizontal As Boolean
            Get
                Return mHorizontal
            End Get
            Set(ByVal value As Boolean)
                mHorizontal = value
                PanelsChanged()
            End Set
        End Property

        Public Property SplitterPosition As Integer
            Get
                Return mPosition
            End Get
            Set(ByVal value As Integer)
                If value = mPosition Then Return
                mPosition = value
                PanelsChanged()
                If mInitialisation = 0 Then RaiseEvent SplitterPositionChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property PanelVisibility As SplitPanelVisibility
            Get
                Return mVisibility
            End Get
            Set(ByVal value As SplitPanelVisibility)
                mVisibility = value
                PanelsChanged()
            End Set
        End Property

        Public Property FixedPanel As SplitFixedPanel
            Get
                Return mFixedPanel
            End Get
            Set(ByVal value As SplitFixedPanel)
                mFixedPanel = value
                PanelsChanged()
            End Set
        End Property


        Public Sub SwapPanels()
            Dim p1 = mPanel1.Controls.Cast(Of Control)().ToArray()
            Dim p2 = mPanel2.Controls.Cast(Of Control)().ToArray()
            mPanel1.Controls.Clear()
            mPanel2.Controls.Clear()
            mPanel1.Controls.AddRange(p2)
            mPanel2.Controls.AddRange(p1)
        End Sub

        ' Puts the settings on the Windows Forms split container.
        Friend Sub PanelsChanged()
            If mSplit Is Nothing OrElse mPanel2 Is Nothing Then Return
            mUpdating = True
            Try
                mSplit.Orientation = If(mHorizontal, Orientation.Vertical, Orientation.Horizontal)
                mSplit.FixedPanel = If(mFixedPanel = SplitFixedPanel.Panel2, FixedPanel.Panel2, If(mFixedPanel = SplitFixedPanel.Panel1, FixedPanel.Panel1, FixedPanel.None))
                mSplit.Panel1Collapsed = mVisibility = SplitPanelVisibility.Panel2
                mSplit.Panel2Collapsed = mVisibility = SplitPanelVisibility.Panel1
                Dim total = If(mHorizontal, mSplit.Width, mSplit.Height)
                Dim distance = If(mFixedPanel = SplitFixedPanel.Panel2, total - mPosition - mSplit.SplitterWidth, mPosition)
                Try
                    mSplit.Panel1MinSize = mPanel1.MinSize
                    mSplit.Panel2MinSize = mPanel2.MinSize
                    If distance > 0 AndAlso distance < total Then mSplit.SplitterDistance = distance
                Catch ex As InvalidOperationException
                    ' The container is too small for the sizes asked: they apply once it grows.
                End Try
            Finally
                mUpdating = False
            End Try
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            PanelsChanged()
        End Sub

        ' The user moved the bar: the fixed panel's new size is the position.
        Private Sub mSplit_SplitterMoved(ByVal sender As Object, ByVal e As SplitterEventArgs) Handles mSplit.SplitterMoved
            If mUpdating Then Return
            Dim total = If(mHorizontal, mSplit.Width, mSplit.Height)
            Dim pos = If(mFixedPanel = SplitFixedPanel.Panel2, total - mSplit.SplitterDistance - mSplit.SplitterWidth, mSplit.SplitterDistance)
            RaiseEvent SplitterMoved(Me, EventArgs.Empty)
            If pos <> mPosition Then
                mPosition = pos
                RaiseEvent SplitterPositionChanged(Me, EventArgs.Empty)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInitialisation += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If mInitialisation > 0 Then mInitialisation -= 1
            PanelsChanged()
        End Sub
    End Class
End Namespace

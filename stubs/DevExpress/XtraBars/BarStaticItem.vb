' Stand-in for DevExpress.XtraBars.BarStaticItem: a text of a bar (a pane of the status bar).
' AutoSize Spring makes it take the free width of its bar.
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraBars
    Public Class BarStaticItem
        Inherits BarItem

        Private mAutoSize As BarStaticItemSize = BarStaticItemSize.Content
        Private mTextAlignment As StringAlignment = StringAlignment.Near

        Public Property AutoSize As BarStaticItemSize
            Get
                Return mAutoSize
            End Get
            Set(ByVal value As BarStaticItemSize)
                mAutoSize = value
                Refresh()
            End Set
        End Property

        Public Property TextAlignment As StringAlignment
            Get
                Return mTextAlignment
            End Get
            Set(ByVal value As StringAlignment)
                mTextAlignment = value
                Refresh()
            End Set
        End Property

        ''' <summary>
        ''' LeftIndent, RightIndent and Border are kept as set but never applied to the view here.
        ''' In DevExpress, the indents pad the text and Border draws a frame around the item.
        ''' </summary>
        Public Property LeftIndent As Integer
        Public Property RightIndent As Integer
        Public Property Border As BorderStyles = BorderStyles.Default
        Public Property AllowHtmlText2 As Boolean

        Friend Overrides Function CreateLink() As BarItemLink
            Return New BarStaticItemLink(Me)
        End Function

        Friend Overrides Function CreateView(ByVal link As BarItemLink, ByVal kind As BarViewKind) As ToolStripItem
            Dim view As ToolStripItem
            Select Case kind
                Case BarViewKind.StatusBar : view = New ToolStripStatusLabel()
                Case BarViewKind.DropDown : view = New ToolStripMenuItem()
                Case Else : view = New ToolStripLabel()
            End Select
            AddHandler view.Click, Sub() OnClick(link)
            Return view
        End Function

        Friend Overrides Sub UpdateView(ByVal link As BarItemLink, ByVal view As ToolStripItem)
            MyBase.UpdateView(link, view)
            Select Case mTextAlignment
                Case StringAlignment.Center : view.TextAlign = ContentAlignment.MiddleCenter
                Case StringAlignment.Far : view.TextAlign = ContentAlignment.MiddleRight
                Case Else : view.TextAlign = ContentAlignment.MiddleLeft
            End Select
            Dim statusLabel As ToolStripStatusLabel = TryCast(view, ToolStripStatusLabel)
            If statusLabel IsNot Nothing Then
                statusLabel.Spring = (mAutoSize = BarStaticItemSize.Spring)
                If mAutoSize = BarStaticItemSize.None AndAlso link.Width > 0 Then
                    statusLabel.AutoSize = False
                    statusLabel.Width = link.Width
                End If
            End If
            view.DisplayStyle = If(view.Image IsNot Nothing AndAlso view.Text <> "", ToolStripItemDisplayStyle.ImageAndText,
                                   If(view.Image IsNot Nothing, ToolStripItemDisplayStyle.Image, ToolStripItemDisplayStyle.Text))
        End Sub
    End Class
End Namespace

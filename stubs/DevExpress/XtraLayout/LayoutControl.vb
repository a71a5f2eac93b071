' Stand-in for DevExpress.XtraLayout.LayoutControl: a container whose controls are arranged by
' layout items (Root). The designer places the controls; the layout keeps its items, draws the
' captions of the items (left of their control or above it) and the texts and lines of the items
' without control, and gives its controls common looks (IStyleController).
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Namespace DevExpress.XtraLayout
    Public Class LayoutControl
        Inherits ContainerControl
        Implements ISupportInitialize
        Implements IStyleController

        Private mRoot As LayoutControlGroup
        Private ReadOnly mAppearance As New LayoutAppearanceCollection

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            Root = New LayoutControlGroup
        End Sub

        Public Property Root As LayoutControlGroup
            Get
                Return mRoot
            End Get
            Set(ByVal value As LayoutControlGroup)
                If mRoot IsNot Nothing Then mRoot.mOwner = Nothing
                mRoot = value
                If value IsNot Nothing Then value.mOwner = Me
                Invalidate()
            End Set
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As LayoutAppearanceCollection
            Get
                Return mAppearance
            End Get
        End Property

        Public Property OptionsView As New OptionsView
        Public Property OptionsFocus As New OptionsFocus
        Public Property LookAndFeel As New UserLookAndFeel
        Public Property AllowCustomizationMenu As Boolean = True
        Public Property MenuManager As Object

        ' Every item of the layout, the groups included.
        Public ReadOnly Property Items As List(Of BaseLayoutItem)
            Get
                Dim result As New List(Of BaseLayoutItem)
                Collect(mRoot, result)
                Return result
            End Get
        End Property

        Private Shared Sub Collect(ByVal item As BaseLayoutItem, ByVal result As List(Of BaseLayoutItem))
            If item Is Nothing Then Return
            result.Add(item)
            Dim g = TryCast(item, LayoutControlGroup)
            If g Is Nothing Then Return
            For Each it In g.Items
                Collect(it, result)
            Next
        End Sub

        ' The layout item that holds a control, searched through the groups.
        Public Function GetItemByControl(ByVal control As Control) As LayoutControlItem
            Return FindItem(mRoot, control)
        End Function

        Private Shared Function FindItem(ByVal group As LayoutControlGroup, ByVal control As Control) As LayoutControlItem
            If group Is Nothing Then Return Nothing
            For Each it In group.Items
                Dim lci = TryCast(it, LayoutControlItem)
                If lci IsNot Nothing AndAlso lci.Control Is control Then Return lci
                Dim found = FindItem(TryCast(it, LayoutControlGroup), control)
                If found IsNot Nothing Then Return found
            Next
            Return Nothing
        End Function

        ' The place of an item in the control, when all the groups above it have no border (their
        ' items are then placed from their own place); Nothing otherwise.
        Private Function AbsoluteBounds(ByVal item As BaseLayoutItem) As Rectangle?
            Dim loc = item.Location
            Dim p = item.Parent
            While p IsNot Nothing
                If p.GroupBordersVisible AndAlso p IsNot mRoot Then Return Nothing
                loc.Offset(p.Location)
                p = p.Parent
            End While
            Return New Rectangle(loc, item.Size)
        End Function

        ' Draws the captions of the items and the items without control.
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            ' This stub never draws group borders or group captions, unlike DevExpress, which
            ' draws them. Separators and labels under any bordered group other than Root are
            ' skipped too, since AbsoluteBounds gives Nothing for them.
            MyBase.OnPaint(e)
            For Each it In Items
                If Not it.IsShown Then Continue For
                Dim font = If(it.AppearanceItemCaption.Options.UseFont, it.AppearanceItemCaption.Font, Me.Font)
                Dim color = If(it.AppearanceItemCaption.ForeColor.IsEmpty, ForeColor, it.AppearanceItemCaption.ForeColor)
                Dim lci = TryCast(it, LayoutControlItem)
                If TypeOf it Is SimpleSeparator Then
                    Dim b = AbsoluteBounds(it)
                    If b.HasValue Then
                        Dim r = b.Value
                        If r.Width >= r.Height Then
                            e.Graphics.DrawLine(SystemPens.ControlDark, r.Left, r.Top + r.Height \ 2, r.Right, r.Top + r.Height \ 2)
                        Else
                            e.Graphics.DrawLine(SystemPens.ControlDark, r.Left + r.Width \ 2, r.Top, r.Left + r.Width \ 2, r.Bottom)
                        End If
                    End If
                ElseIf TypeOf it Is SimpleLabelItem Then
                    Dim b = AbsoluteBounds(it)
                    If b.HasValue AndAlso it.Text <> "" Then
                        Dim r = b.Value
                        r = New Rectangle(r.X + it.Padding.Left, r.Y + it.Padding.Top, Math.Max(0, r.Width - it.Padding.Width), Math.Max(0, r.Height - it.Padding.Height))
                        TextRenderer.DrawText(e.Graphics, it.Text, font, r, color, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
                    End If
                ElseIf lci IsNot Nothing AndAlso lci.TextVisible AndAlso lci.Text <> "" AndAlso lci.Control IsNot Nothing AndAlso lci.Control.Parent Is Me AndAlso lci.Control.Visible Then
                    Dim c = lci.Control.Bounds
                    Dim w = If(lci.TextSize.Width > 0, lci.TextSize.Width, TextRenderer.MeasureText(lci.Text, font).Width)
                    Dim r As Rectangle
                    If lci.TextLocation = Locations.Top Then
                        Dim h = If(lci.TextSize.Height > 0, lci.TextSize.Height, font.Height)
                        r = New Rectangle(c.Left, c.Top - lci.TextToControlDistance - h, c.Width, h)
                    Else
                        r = New Rectangle(c.Left - lci.TextToControlDistance - w, c.Top, w, c.Height)
                    End If
                    TextRenderer.DrawText(e.Graphics, lci.Text, font, r, color, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                End If
            Next
        End Sub

        Private ReadOnly Property StyleAppearance As AppearanceObject Implements IStyleController.StyleAppearance
            Get
                Return mAppearance.Control
            End Get
        End Property

        Private ReadOnly Property StyleLookAndFeel As UserLookAndFeel Implements IStyleController.StyleLookAndFeel
            Get
                Return LookAndFeel
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If mRoot IsNot Nothing Then mRoot.ApplyVisibility(False)
            Invalidate()
        End Sub

        Public Sub BeginUpdate()
            SuspendLayout()
        End Sub

        Public Sub EndUpdate()
            ResumeLayout()
            Invalidate()
        End Sub

        ''' <summary>
        ''' BestFit does nothing in this stub, unlike DevExpress, where it resizes the layout items
        ''' to fit their contents.
        ''' </summary>
        Public Sub BestFit()
        End Sub
    End Class
End Namespace

' Stand-in for DevExpress.XtraReports.UI.XRControl: the base of every report control and band.
' It keeps what the designer and the report code set (text, place, size, looks), its child
' controls and data bindings, and raises BeforePrint/AfterPrint when the plain renderer
' (ReportRenderer) prints it. The looks are kept as plain properties; the renderer writes text.
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.UI
    <ToolboxItem(False)>
    Public Class XRControl
        Inherits Component
        Implements ISupportInitialize, IEnumerable

        Public Event BeforePrint As PrintEventHandler
        Public Event AfterPrint As EventHandler
        Public Event TextChanged As EventHandler

        Private ReadOnly mControls As XRControlCollection
        Private ReadOnly mDataBindings As XRBindingCollection
        Private ReadOnly mStylePriority As New StylePriority
        Private ReadOnly mFormattingRules As New FormattingRuleCollection
        Private mText As String = ""
        Private mFont As Font
        Private mTextAlignment As TextAlignment?
        Friend mParent As XRControl

        Public Sub New()
            mControls = CreateControls()
            mDataBindings = New XRBindingCollection(Me)
        End Sub

        ' The collection of child controls (cells for a row, rows for a table, bands for a report).
        Protected Overridable Function CreateControls() As XRControlCollection
            Return New XRControlCollection(Me)
        End Function

        ' A control enumerates its child controls.
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mControls.GetEnumerator()
        End Function

        Public Property Name As String = ""

        Public Overridable Property Text As String
            Get
                Return mText
            End Get
            Set(ByVal value As String)
                If value Is Nothing Then value = ""
                If value = mText Then Return
                mText = value
                RaiseEvent TextChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Overridable Property Location As Point
        Public Overridable Property Size As Size

        Public Property Left As Integer
            Get
                Return Location.X
            End Get
            Set(ByVal value As Integer)
                Location = New Point(value, Location.Y)
            End Set
        End Property

        Public Property Top As Integer
            Get
                Return Location.Y
            End Get
            Set(ByVal value As Integer)
                Location = New Point(Location.X, value)
            End Set
        End Property

        Public Overridable Property Width As Integer
            Get
                Return Size.Width
            End Get
            Set(ByVal value As Integer)
                Size = New Size(value, Size.Height)
            End Set
        End Property

        Public Overridable Property Height As Integer
            Get
                Return Size.Height
            End Get
            Set(ByVal value As Integer)
                Size = New Size(Size.Width, value)
            End Set
        End Property

        Public ReadOnly Property Right As Integer
            Get
                Return Left + Width
            End Get
        End Property

        Public ReadOnly Property Bottom As Integer
            Get
                Return Top + Height
            End Get
        End Property

        Public Property Bounds As Rectangle
            Get
                Return New Rectangle(Location, Size)
            End Get
            Set(ByVal value As Rectangle)
                Location = value.Location
                Size = value.Size
            End Set
        End Property

        Public Property Font As Font
            Get
                If mFont Is Nothing AndAlso mParent IsNot Nothing Then Return mParent.Font
                If mFont Is Nothing Then Return DefaultReportFont
                Return mFont
            End Get
            Set(ByVal value As Font)
                mFont = value
            End Set
        End Property

        Private Shared sDefaultFont As Font
        Friend Shared ReadOnly Property DefaultReportFont As Font
            Get
                If sDefaultFont Is Nothing Then sDefaultFont = New Font("Times New Roman", 9.75F)
                Return sDefaultFont
            End Get
        End Property

        ''' <summary>
        ''' Unlike Font and TextAlignment, these looks do not fall back to the parent or a style
        ''' when unset but start at the fixed values given here, whereas DevExpress lets a control
        ''' take its appearance from its parent and its styles.
        ''' </summary>
        Public Property BackColor As Color = Color.Transparent
        Public Property ForeColor As Color = Color.Black
        Public Property BorderColor As Color = Color.Black
        Public Property Borders As BorderSide = BorderSide.None
        Public Property BorderWidth As Single = 1
        Public Property BorderDashStyle As Integer
        Public Property Padding As PaddingInfo
        ' Taken from the parent (table, row, band) until set on the control.
        Public Overridable Property TextAlignment As TextAlignment
            Get
                If mTextAlignment.HasValue Then Return mTextAlignment.Value
                If mParent IsNot Nothing Then Return mParent.TextAlignment
                Return TextAlignment.TopLeft
            End Get
            Set(ByVal value As TextAlignment)
                mTextAlignment = value
            End Set
        End Property
        Public Property CanGrow As Boolean = True
        Public Property CanShrink As Boolean
        Public Property Multiline As Boolean
        Public Property WordWrap As Boolean = True
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public Overridable Property KeepTogether As Boolean
        Public Property Tag As Object
        Public Property NavigateUrl As String = ""
        Public Property Target As String = ""
        Public Property Bookmark As String = ""
        Public Property StyleName As String = ""
        Public Property EvenStyleName As String = ""
        Public Property OddStyleName As String = ""
        Public Property LockedInUserDesigner As Boolean
        Public Property AnchorVertical As VerticalAnchorStyles
        Public Property AnchorHorizontal As HorizontalAnchorStyles
        Public Property Dpi As Single = 100.0F
        Public Property Scripts As New XRControlScripts

        Public ReadOnly Property StylePriority As StylePriority
            Get
                Return mStylePriority
            End Get
        End Property

        Public ReadOnly Property FormattingRules As FormattingRuleCollection
            Get
                Return mFormattingRules
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Controls As XRControlCollection
            Get
                Return mControls
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property DataBindings As XRBindingCollection
            Get
                Return mDataBindings
            End Get
        End Property

        Public ReadOnly Property Parent As XRControl
            Get
                Return mParent
            End Get
        End Property

        ' The band that holds the control (the control itself for a band).
        Public ReadOnly Property Band As Band
            Get
                Dim c As XRControl = Me
                While c IsNot Nothing AndAlso Not TypeOf c Is Band
                    c = c.mParent
                End While
                Return CType(c, Band)
            End Get
        End Property

        ' The report (or detail report) whose data the control prints.
        Public ReadOnly Property Report As XtraReportBase
            Get
                Dim c As XRControl = Me
                While c IsNot Nothing AndAlso Not TypeOf c Is XtraReportBase
                    c = c.mParent
                End While
                Return CType(c, XtraReportBase)
            End Get
        End Property

        Public ReadOnly Property RootReport As XtraReport
            Get
                Dim c As XRControl = Me
                While c.mParent IsNot Nothing
                    c = c.mParent
                End While
                Return TryCast(c, XtraReport)
            End Get
        End Property

        Public Function FindControl(ByVal name As String, ByVal ignoreCase As Boolean) As XRControl
            For Each c As XRControl In mControls
                If String.Compare(c.Name, name, ignoreCase) = 0 Then Return c
                Dim found As XRControl = c.FindControl(name, ignoreCase)
                If found IsNot Nothing Then Return found
            Next
            Return Nothing
        End Function

        Public Sub BringToFront()
            If mParent IsNot Nothing Then mParent.Controls.MoveToEnd(Me)
        End Sub

        Public Sub SendToBack()
            If mParent IsNot Nothing Then mParent.Controls.MoveToStart(Me)
        End Sub

        Public Sub ResetText()
            Text = ""
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overridable Sub OnBeforePrint(ByVal e As PrintEventArgs)
            RaiseEvent BeforePrint(Me, e)
        End Sub

        Protected Overridable Sub OnAfterPrint(ByVal e As EventArgs)
            RaiseEvent AfterPrint(Me, e)
        End Sub

        ' Raises BeforePrint; True when the handlers let the control print.
        Friend Function RaiseBeforePrint() As Boolean
            Dim e As New PrintEventArgs()
            OnBeforePrint(e)
            Return Not e.Cancel
        End Function

        Friend Sub RaiseAfterPrint()
            OnAfterPrint(EventArgs.Empty)
        End Sub

        ' The text the plain renderer writes for the control, after its bindings are applied.
        Friend Overridable Function GetPrintText(ByVal context As PrintContext) As String
            Return Text
        End Function

        ' Puts the values of the current data row into the bound properties.
        Friend Overridable Sub ApplyBindings(ByVal context As PrintContext)
            For Each b As XRBinding In mDataBindings
                Dim value As Object = context.GetValue(Me, b)
                Dim shown As String = XRBinding.FormatValue(value, b.FormatString)
                Select Case b.PropertyName
                    Case "Text"
                        Text = shown
                    Case "Tag"
                        Tag = value
                    Case "NavigateUrl"
                        NavigateUrl = shown
                    Case "Bookmark"
                        Bookmark = shown
                    Case Else
                        SetBoundValue(b.PropertyName, value)
                End Select
            Next
        End Sub

        Friend Overridable Sub SetBoundValue(ByVal propertyName As String, ByVal value As Object)
            Dim p As PropertyDescriptor = TypeDescriptor.GetProperties(Me)(propertyName)
            If p Is Nothing OrElse p.IsReadOnly Then Return
            If value Is Nothing OrElse value Is DBNull.Value Then Return
            p.SetValue(Me, Convert.ChangeType(value, p.PropertyType))
        End Sub
    End Class
End Namespace

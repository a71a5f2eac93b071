' Stand-in for DevExpress.XtraReports.UI.XtraReportBase: what a report and a detail report share:
' bands, data source (DataTable, DataView, DataSet with DataMember, IList), filter and the current
' row while the plain renderer prints.
Namespace DevExpress.XtraReports.UI
    Public MustInherit Class XtraReportBase
        Inherits Band

        Friend mCurrentRows As ReportRowSource

        Protected Overrides Function CreateControls() As XRControlCollection
            Return New BandCollection(Me)
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Bands As BandCollection
            Get
                Return CType(Controls, BandCollection)
            End Get
        End Property

        Public Property DataSource As Object
        Public Property DataMember As String = ""
        Public Property DataAdapter As Object
        Public Property FilterString As String = ""
        Public ReadOnly Property ReportPrintOptions As New ReportPrintOptions

        ' The value of a field in the row being printed (of this report or, failing that, of the
        ' reports above it).
        Public Function GetCurrentColumnValue(ByVal columnName As String) As Object
            Dim r As XtraReportBase = Me
            While r IsNot Nothing
                If r.mCurrentRows IsNot Nothing AndAlso r.mCurrentRows.HasField(columnName) Then
                    Return r.mCurrentRows.GetValue(columnName)
                End If
                r = If(r.Parent Is Nothing, Nothing, r.Parent.Report)
            End While
            Dim root As XtraReport = RootReport
            If root IsNot Nothing Then
                For Each f As CalculatedField In root.CalculatedFields
                    If f.Name = columnName OrElse columnName.EndsWith("." & f.Name) Then Return f.Evaluate(Me)
                Next
            End If
            Return Nothing
        End Function

        Public Function GetCurrentColumnValue(Of T)(ByVal columnName As String) As T
            Return CType(GetCurrentColumnValue(columnName), T)
        End Function

        Public Function GetCurrentRow() As Object
            If mCurrentRows Is Nothing Then Return Nothing
            Return mCurrentRows.Current
        End Function

        Public ReadOnly Property CurrentRowIndex As Integer
            Get
                If mCurrentRows Is Nothing Then Return -1
                Return mCurrentRows.Position
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                If mCurrentRows Is Nothing Then Return 0
                Return mCurrentRows.Count
            End Get
        End Property

        Friend Function FindBand(Of T As Band)() As T
            For Each b As Band In Bands
                If TypeOf b Is T Then Return CType(b, T)
            Next
            Return Nothing
        End Function
    End Class
End Namespace

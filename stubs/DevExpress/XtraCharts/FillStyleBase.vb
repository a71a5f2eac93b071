' Stand-in for DevExpress.XtraCharts.FillStyleBase: how a surface is filled: the mode, and the
' options of that mode (a gradient gets gradient options of its shape when it is chosen).
Namespace DevExpress.XtraCharts
    Public Class FillStyleBase
        Inherits ChartElement

        Private mFillMode As FillMode = FillMode.Empty

        Public Property Options As FillOptionsBase

        Public Property FillMode As FillMode
            Get
                Return mFillMode
            End Get
            Set(ByVal value As FillMode)
                mFillMode = value
                If value = FillMode.Gradient AndAlso Not IsGradient(Options) Then Options = CreateGradientOptions()
                If value = FillMode.Solid AndAlso Options Is Nothing Then Options = New SolidFillOptions
            End Set
        End Property

        Protected Overridable Function CreateGradientOptions() As FillOptionsBase
            Return New RectangleGradientFillOptions
        End Function

        Private Shared Function IsGradient(ByVal options As FillOptionsBase) As Boolean
            Return TypeOf options Is RectangleGradientFillOptions OrElse TypeOf options Is PolygonGradientFillOptions
        End Function

        Public Overrides Function Clone() As Object
            Dim c As FillStyleBase = CType(MyBase.Clone(), FillStyleBase)
            If Options IsNot Nothing Then c.Options = CType(Options.Clone(), FillOptionsBase)
            Return c
        End Function
    End Class
End Namespace

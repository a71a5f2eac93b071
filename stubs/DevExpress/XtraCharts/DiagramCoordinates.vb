' Stand-in for DevExpress.XtraCharts.DiagramCoordinates: the argument and value at a place of an
' XY diagram.
Namespace DevExpress.XtraCharts
    ''' <summary>
    ''' ArgumentValue returns the argument field that ArgumentScaleType names, the qualitative one
    ''' otherwise.
    ''' </summary>
    Public Class DiagramCoordinates
        Public Property IsEmpty As Boolean = True
        Public Property ArgumentScaleType As ScaleType = ScaleType.Qualitative
        Public Property ValueScaleType As ScaleType = ScaleType.Numerical
        Public Property QualitativeArgument As String = ""
        Public Property NumericalArgument As Double
        Public Property DateTimeArgument As Date
        Public Property NumericalValue As Double
        Public Property DateTimeValue As Date

        Public ReadOnly Property ArgumentValue As Object
            Get
                Select Case ArgumentScaleType
                    Case ScaleType.DateTime : Return DateTimeArgument
                    Case ScaleType.Numerical : Return NumericalArgument
                    Case Else : Return QualitativeArgument
                End Select
            End Get
        End Property
    End Class
End Namespace

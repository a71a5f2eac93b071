''' <summary>
''' Compares triplets by ID_BENEF_DEST, DOMICILIATION_CODE and REPERE using VB string =, so two
''' instances with the same three values are equal.
''' </summary>
Public Class ClsTripletRepere
    Implements IEquatable(Of ClsTripletRepere)
    Public ID_BENEF_DEST As String
    Public DOMICILIATION_CODE As String
    Public REPERE As String

    '    DEFINITION DES METHODES
    Public Overloads Function Equals(other As ClsTripletRepere) As Boolean Implements IEquatable(Of ClsTripletRepere).Equals
        If Me.ID_BENEF_DEST = other.ID_BENEF_DEST And Me.DOMICILIATION_CODE = other.DOMICILIATION_CODE And Me.REPERE = other.REPERE Then
            Equals = True
        Else
            Equals = False
        End If
    End Function

End Class

' Holds the made-up record as a nested class with twelve string properties, each a plain get and
' set over its own underscore field, with no check, trimming or conversion, so what a generator
' assigns is exactly what the grid reads back.
Partial Public Class FormAjoutParCopierColler

    ''' <summary>
    ''' The fields of a record made up for the demonstration (sbDemo) that the generators fill and
    ''' the grid reads: the code and name, the address, the bank account and the mandate.
    ''' </summary>
    Partial Public Class DonneeAleatoire

        Public Property CODE As String
            Get
                Return _CODE
            End Get
            Set(value As String)
                ' The value is stored as given, so an empty value or Nothing replaces the earlier
                ' one without complaint.
                _CODE = value
            End Set
        End Property

        Public Property RS As String
            Get
                Return _RS
            End Get
            Set(value As String)
                _RS = value
            End Set
        End Property

        ''' <summary>
        ''' AD1, AD2 and AD3 are independent fields; none is filled or shifted from another when one
        ''' is empty.
        ''' </summary>
        Public Property AD1 As String
            Get
                Return _AD1
            End Get
            Set(value As String)
                _AD1 = value
            End Set
        End Property

        Public Property AD2 As String
            Get
                Return _AD2
            End Get
            Set(value As String)
                _AD2 = value
            End Set
        End Property

        Public Property AD3 As String
            Get
                Return _AD3
            End Get
            Set(value As String)
                _AD3 = value
            End Set
        End Property

        Public Property CP As String
            Get
                Return _CP
            End Get
            Set(value As String)
                _CP = value
            End Set
        End Property

        Public Property VILLE As String
            Get
                Return _VILLE
            End Get
            Set(value As String)
                _VILLE = value
            End Set
        End Property

        Public Property BIC As String
            Get
                Return _BIC
            End Get
            Set(value As String)
                _BIC = value
            End Set
        End Property

        ''' <summary>
        ''' IBAN, QXBAN and RIB are stored separately, so nothing here keeps them consistent with
        ''' each other or with BIC; a generator that changes one must set the others itself.
        ''' </summary>
        Public Property IBAN As String
            Get
                Return _IBAN
            End Get
            Set(value As String)
                _IBAN = value
            End Set
        End Property

        Public Property QXBAN As String
            Get
                Return _QXBAN
            End Get
            Set(value As String)
                _QXBAN = value
            End Set
        End Property

        Public Property RIB As String
            Get
                Return _RIB
            End Get
            Set(value As String)
                _RIB = value
            End Set
        End Property

        Public Property MANDAT_REF As String
            Get
                Return _MANDAT_REF
            End Get
            Set(value As String)
                ' The mandate reference is kept as given, with no check of its length or format.
                _MANDAT_REF = value
            End Set
        End Property

    End Class

End Class

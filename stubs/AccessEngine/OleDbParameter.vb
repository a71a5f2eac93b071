' Stands in for System.Data.OleDb.OleDbParameter: a value passed to a request, by its place (?) or
' by its name (@NAME).
Imports System.Data.Common

Public NotInheritable Class OleDbParameter
    Inherits DbParameter
    Implements ICloneable

    Private _nom As String = ""
    Private _valeur As Object
    Private _type As DbType = DbType.Object
    Private _oleDbType As OleDbType = OleDbType.Variant
    Private _direction As ParameterDirection = ParameterDirection.Input
    Private _colonneSource As String = ""

    Public Sub New()
    End Sub

    Public Sub New(ByVal name As String, ByVal value As Object)
        _nom = name
        _valeur = value
    End Sub

    Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
        _nom = name
        Me.OleDbType = dataType
    End Sub

    Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer)
        Me.New(name, dataType)
        Me.Size = size
    End Sub

    Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
        Me.New(name, dataType, size)
        _colonneSource = srcColumn
    End Sub

    Public Overrides Property DbType As DbType
        Get
            Return _type
        End Get
        Set(ByVal value As DbType)
            ' Setting DbType here leaves OleDbType unchanged, unlike the real class, where the two
            ' stay linked and setting either one sets the other.
            _type = value
        End Set
    End Property

    Public Property OleDbType As OleDbType
        Get
            Return _oleDbType
        End Get
        Set(ByVal value As OleDbType)
            _oleDbType = value
            Select Case value
                Case OleDbType.Boolean : _type = DbType.Boolean
                Case OleDbType.Date, OleDbType.DBDate, OleDbType.DBTimeStamp : _type = DbType.DateTime
                Case OleDbType.Currency, OleDbType.Decimal, OleDbType.Numeric : _type = DbType.Decimal
                Case OleDbType.Double : _type = DbType.Double
                Case OleDbType.Integer : _type = DbType.Int32
                Case OleDbType.SmallInt : _type = DbType.Int16
                Case OleDbType.BigInt : _type = DbType.Int64
                Case OleDbType.UnsignedTinyInt : _type = DbType.Byte
                Case OleDbType.Single : _type = DbType.Single
                Case OleDbType.Binary, OleDbType.VarBinary, OleDbType.LongVarBinary : _type = DbType.Binary
                Case OleDbType.Guid : _type = DbType.Guid
                Case OleDbType.Char, OleDbType.WChar, OleDbType.VarChar, OleDbType.VarWChar, OleDbType.LongVarChar, OleDbType.LongVarWChar, OleDbType.BSTR : _type = DbType.String
                Case Else : _type = DbType.Object
            End Select
        End Set
    End Property

    Public Overrides Property Direction As ParameterDirection
        Get
            Return _direction
        End Get
        Set(ByVal value As ParameterDirection)
            _direction = value
        End Set
    End Property

    Public Overrides Property IsNullable As Boolean

    Public Overrides Property ParameterName As String
        Get
            Return _nom
        End Get
        Set(ByVal value As String)
            _nom = If(value, "")
        End Set
    End Property

    Public Overrides Property Size As Integer

    Public Overrides Property SourceColumn As String
        Get
            Return _colonneSource
        End Get
        Set(ByVal value As String)
            _colonneSource = If(value, "")
        End Set
    End Property

    Public Overrides Property SourceColumnNullMapping As Boolean

    Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current

    Public Overrides Property Value As Object
        Get
            Return _valeur
        End Get
        Set(ByVal value As Object)
            ' In this stub the value sets no type: DbType and OleDbType keep whatever was set
            ' before. The real class infers both from the value when none was set explicitly.
            _valeur = value
        End Set
    End Property

    Public Overrides Sub ResetDbType()
        _type = DbType.Object
        _oleDbType = OleDbType.Variant
    End Sub

    Public Function Clone() As Object Implements ICloneable.Clone
        Dim p As New OleDbParameter(_nom, _valeur)
        p._type = _type
        p._oleDbType = _oleDbType
        p._direction = _direction
        p._colonneSource = _colonneSource
        p.Size = Size
        p.IsNullable = IsNullable
        p.SourceVersion = SourceVersion
        Return p
    End Function

    Public Overrides Function ToString() As String
        Return _nom
    End Function

End Class

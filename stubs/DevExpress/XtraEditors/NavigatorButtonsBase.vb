' Stand-in for DevExpress.XtraEditors.NavigatorButtonsBase: the buttons of a grid's navigator,
' named by what they do.
Namespace DevExpress.XtraEditors
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class NavigatorButtonsBase
        Public Event Changed As EventHandler

        Private ReadOnly mAll As New List(Of NavigatorButton)

        Public Sub New()
            For Each kind In {NavigatorButtonType.First, NavigatorButtonType.PrevPage, NavigatorButtonType.Prev, NavigatorButtonType.Next,
                              NavigatorButtonType.NextPage, NavigatorButtonType.Last, NavigatorButtonType.Append, NavigatorButtonType.Remove,
                              NavigatorButtonType.Edit, NavigatorButtonType.EndEdit, NavigatorButtonType.CancelEdit}
                Dim b As New NavigatorButton(kind, TextOf(kind))
                AddHandler b.Changed, Sub(s, e) RaiseEvent Changed(Me, EventArgs.Empty)
                mAll.Add(b)
            Next
        End Sub

        Private Shared Function TextOf(ByVal kind As NavigatorButtonType) As String
            Select Case kind
                Case NavigatorButtonType.First : Return "|<"
                Case NavigatorButtonType.PrevPage : Return "<<"
                Case NavigatorButtonType.Prev : Return "<"
                Case NavigatorButtonType.Next : Return ">"
                Case NavigatorButtonType.NextPage : Return ">>"
                Case NavigatorButtonType.Last : Return ">|"
                Case NavigatorButtonType.Append : Return "+"
                Case NavigatorButtonType.Remove : Return "-"
                Case NavigatorButtonType.Edit : Return "e"
                Case NavigatorButtonType.EndEdit : Return "v"
                Case Else : Return "x"
            End Select
        End Function

        ' The buttons in the order they show.
        Public ReadOnly Property All As IList(Of NavigatorButton)
            Get
                Return mAll
            End Get
        End Property

        Public ReadOnly Property First As NavigatorButton
            Get
                Return mAll(0)
            End Get
        End Property

        Public ReadOnly Property PrevPage As NavigatorButton
            Get
                Return mAll(1)
            End Get
        End Property

        Public ReadOnly Property Prev As NavigatorButton
            Get
                Return mAll(2)
            End Get
        End Property

        Public ReadOnly Property [Next] As NavigatorButton
            Get
                Return mAll(3)
            End Get
        End Property

        Public ReadOnly Property NextPage As NavigatorButton
            Get
                Return mAll(4)
            End Get
        End Property

        Public ReadOnly Property Last As NavigatorButton
            Get
                Return mAll(5)
            End Get
        End Property

        Public ReadOnly Property Append As NavigatorButton
            Get
                Return mAll(6)
            End Get
        End Property

        Public ReadOnly Property Remove As NavigatorButton
            Get
                Return mAll(7)
            End Get
        End Property

        Public ReadOnly Property Edit As NavigatorButton
            Get
                Return mAll(8)
            End Get
        End Property

        Public ReadOnly Property EndEdit As NavigatorButton
            Get
                Return mAll(9)
            End Get
        End Property

        Public ReadOnly Property CancelEdit As NavigatorButton
            Get
                Return mAll(10)
            End Get
        End Property
    End Class
End Namespace

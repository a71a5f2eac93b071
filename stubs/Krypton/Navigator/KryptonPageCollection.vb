' Stand-in for ComponentFactory.Krypton.Navigator.KryptonPageCollection: the pages of a
' KryptonNavigator (KryptonNavigator.Pages), in order. A page is found by its position or by its
' UniqueName or Name. Adding, inserting, removing or clearing pages tells the navigator, which
' holds the pages and keeps a selected one.
Imports System.Collections.ObjectModel

Namespace ComponentFactory.Krypton.Navigator
    Public Class KryptonPageCollection
        Inherits Collection(Of KryptonPage)

        Private ReadOnly mOwner As KryptonNavigator

        Friend Sub New(ByVal owner As KryptonNavigator)
            mOwner = owner
        End Sub

        ' The page whose UniqueName, else whose Name, is the one given; Nothing if none.
        Default Public Overloads ReadOnly Property Item(ByVal name As String) As KryptonPage
            Get
                For Each page As KryptonPage In Me
                    If page.UniqueName = name Then Return page
                Next
                For Each page As KryptonPage In Me
                    If page.Name = name Then Return page
                Next
                Return Nothing
            End Get
        End Property

        Public Sub AddRange(ByVal pages As KryptonPage())
            For Each page As KryptonPage In pages
                Add(page)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As KryptonPage)
            If item Is Nothing Then Throw New ArgumentNullException(NameOf(item))
            If Contains(item) Then Throw New ArgumentException("The page is already in the collection.")
            MyBase.InsertItem(index, item)
            mOwner.PageInserted(item)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Dim page As KryptonPage = Me(index)
            MyBase.RemoveItem(index)
            mOwner.PageRemoved(page, index)
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As KryptonPage)
            RemoveAt(index)
            Insert(index, item)
        End Sub

        Protected Overrides Sub ClearItems()
            Dim pages As New List(Of KryptonPage)(Me)
            MyBase.ClearItems()
            For Each page As KryptonPage In pages
                mOwner.PageRemoved(page, 0)
            Next
        End Sub
    End Class
End Namespace

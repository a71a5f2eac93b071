' Stand-in for DevExpress.XtraTab.TabPageChangingEventArgs: a page about to be selected; Cancel
' keeps the current one.
Namespace DevExpress.XtraTab
    Public Class TabPageChangingEventArgs
        Inherits TabPageChangedEventArgs

        Public Sub New(ByVal prevPage As XtraTabPage, ByVal page As XtraTabPage)
            MyBase.New(prevPage, page)
        End Sub

        Public Property Cancel As Boolean
    End Class

    Public Delegate Sub TabPageChangingEventHandler(ByVal sender As Object, ByVal e As TabPageChangingEventArgs)
End Namespace

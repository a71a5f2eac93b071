' Stand-in for DevExpress.XtraPrinting.LinkCollection: the links (printable components) of a
' printing system.
Namespace DevExpress.XtraPrinting
    Public Class LinkCollection
        Inherits List(Of LinkBase)

        Private ReadOnly mOwner As PrintingSystem

        Public Sub New(ByVal owner As PrintingSystem)
            mOwner = owner
        End Sub

        Public Overloads Sub Add(ByVal link As LinkBase)
            MyBase.Add(link)
            If link.AssignedPrintingSystem Is Nothing Then link.PrintingSystem = mOwner
        End Sub

        Public Overloads Sub AddRange(ByVal links As Object())
            For Each l As Object In links
                Add(CType(l, LinkBase))
            Next
        End Sub
    End Class
End Namespace

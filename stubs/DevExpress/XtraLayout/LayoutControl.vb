' Stand-in for DevExpress.XtraLayout.LayoutControl: a container whose controls are arranged by
' layout items (Root). The designer places the controls; the layout keeps its items.
Imports DevExpress.LookAndFeel

Namespace DevExpress.XtraLayout
    Public Class LayoutControl
        Inherits ContainerControl
        Implements ISupportInitialize

        Private mRoot As New LayoutControlGroup

        Public Property Root As LayoutControlGroup
            Get
                Return mRoot
            End Get
            Set(ByVal value As LayoutControlGroup)
                mRoot = value
            End Set
        End Property

        Public Property OptionsView As New OptionsView
        Public Property LookAndFeel As New UserLookAndFeel
        Public Property Appearance As New DevExpress.Utils.AppearanceObject
        Public Property AllowCustomizationMenu As Boolean = True

        ' The layout item that holds a control, searched through the groups.
        Public Function GetItemByControl(ByVal control As Control) As LayoutControlItem
            Return FindItem(mRoot, control)
        End Function

        Private Shared Function FindItem(ByVal group As LayoutControlGroup, ByVal control As Control) As LayoutControlItem
            If group Is Nothing Then Return Nothing
            For Each it In group.Items
                Dim lci = TryCast(it, LayoutControlItem)
                If lci IsNot Nothing AndAlso lci.Control Is control Then Return lci
                Dim found = FindItem(TryCast(it, LayoutControlGroup), control)
                If found IsNot Nothing Then Return found
            Next
            Return Nothing
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

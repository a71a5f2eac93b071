' Stand-in for DevExpress.XtraEditors.StyleController: a component holding the looks shared by the
' editors that name it (looks only).
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors
    Public Class StyleController
        Inherits Component
        Implements IStyleController

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' Changing these settings notifies no editor in this stub, unlike DevExpress, where
        ''' editors that name the controller take up the new looks.
        ''' </summary>
        Public Property Appearance As New AppearanceObject
        Public Property AppearanceDisabled As New AppearanceObject
        Public Property AppearanceFocused As New AppearanceObject
        Public Property AppearanceReadOnly As New AppearanceObject
        Public Property AppearanceDropDown As New AppearanceObject
        Public Property LookAndFeel As New UserLookAndFeel
        Public Property BorderStyle As BorderStyles = BorderStyles.Default
        Public Property ButtonsStyle As BorderStyles = BorderStyles.Default

        Private ReadOnly Property StyleAppearance As AppearanceObject Implements IStyleController.StyleAppearance
            Get
                Return Appearance
            End Get
        End Property

        Private ReadOnly Property StyleLookAndFeel As UserLookAndFeel Implements IStyleController.StyleLookAndFeel
            Get
                Return LookAndFeel
            End Get
        End Property
    End Class
End Namespace

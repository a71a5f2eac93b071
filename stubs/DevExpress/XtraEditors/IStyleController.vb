' Stand-in for DevExpress.XtraEditors.IStyleController: what gives editors their common looks (a
' StyleController component, a layout control).
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors
    Public Interface IStyleController
        ReadOnly Property StyleAppearance As AppearanceObject
        ReadOnly Property StyleLookAndFeel As UserLookAndFeel
    End Interface
End Namespace

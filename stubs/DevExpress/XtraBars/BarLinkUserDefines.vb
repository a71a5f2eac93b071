' Stand-in for DevExpress.XtraBars.BarLinkUserDefines: the settings of a link that override those of its item.
Namespace DevExpress.XtraBars
    <Flags>
    Public Enum BarLinkUserDefines
        None = 0
        Caption = 1
        Glyph = 2
        PaintStyle = 4
        Width = 8
        KeyTip = 16
        DropDownKeyTip = 32
        ActAsButtonGroup = 64
    End Enum
End Namespace

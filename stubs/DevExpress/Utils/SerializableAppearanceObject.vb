' Stand-in for DevExpress.Utils.SerializableAppearanceObject: an appearance that the designer
' creates on its own (the appearance of an editor button).
Namespace DevExpress.Utils
    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class
End Namespace

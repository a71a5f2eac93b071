' Stand-in for DevExpress.XtraLayout.OptionsFocus: how the layout control orders the focus of its
' controls (kept as set; the controls keep their TabIndex).
Namespace DevExpress.XtraLayout
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class OptionsFocus
        Public Property EnableAutoTabOrder As Boolean = True
        Public Property AllowFocusGroups As Boolean = True
        Public Property AllowFocusControlOnLabelClick As Boolean
    End Class
End Namespace

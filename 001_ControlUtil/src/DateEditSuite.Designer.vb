Partial Class DateEditSuite
    Inherits DevExpress.XtraEditors.DateEdit

    'Dispose substitue la méthode Dispose de la classe parente pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.Container

    '''<summary>
    ''' Méthode requise pour le Concepteur - ne pas modifier
    ''' le contenu de cette méthode avec l'éditeur de code
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
        CType(Me.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DateEdit
        '
        Me.EditValue = Today
        Me.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "dd/MM/yyyy"
        CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        CType(Me.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

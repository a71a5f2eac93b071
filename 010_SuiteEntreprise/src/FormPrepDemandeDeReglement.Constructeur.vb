Partial Public Class FormPrepDemandeDeReglement

    ''' <summary>
    ''' The remittance preparation of the SEPAmail payment requests waiting (the toolbar's Préparer
    ''' la remise, the languages administration). The form works on the company selected in the
    ''' suite (gintSocieteSelectionne); the callers pass 0. Its load, closing, key and help
    ''' handlers are joined here.
    ''' </summary>
    Public Sub New(Optional ByVal intCodeSoc As Integer = 0)
        MyBase.New()

        InitializeComponent()

        AddHandler Me.Load, AddressOf FormPrepRemiseDRE_Load
        AddHandler Me.Closing, AddressOf FormPrepRemiseDRE_Closing
        AddHandler Me.KeyDown, AddressOf Form_KeyDown
        AddHandler Me.HelpRequested, AddressOf FormPrepRemiseDRE_HelpRequested

        Me.Icon = General.IconeSuiteEntreprise
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

End Class

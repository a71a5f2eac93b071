Partial Public Class FormParametrageOPCVM

    ''' <summary>
    ''' The placements settings, opened on the account group given (-1: none).
    ''' </summary>
    Public Sub New(ByVal intIdGroupe As Integer)
        MyBase.New()

        InitializeComponent()

        intIdGroupeInit = intIdGroupe
        Me.Icon = General.IconeSuiteEntreprise
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

End Class

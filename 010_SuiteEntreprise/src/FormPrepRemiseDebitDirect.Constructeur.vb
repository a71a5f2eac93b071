Partial Public Class FormPrepRemiseDebitDirect

    ''' <summary>
    ''' The remittance preparation of the SEPA direct debits waiting, CORE or B2B (blnIsB2bPP), for
    ''' the creditor identifier (ICS) that the check before the remittance found on the debits
    ''' (SDDTestAvantRemise; Nothing: any of the company's). Its load, closing, key and help
    ''' handlers are joined here.
    ''' </summary>
    Public Sub New(ByVal blnIsB2bPP As Boolean, ByVal strICSUtilisePP As String)
        MyBase.New()

        blnIsB2b = blnIsB2bPP
        strICSUtilise = strICSUtilisePP

        InitializeComponent()

        AddHandler Me.Load, AddressOf FormPrepRemiseDD_Load
        AddHandler Me.Closing, AddressOf FormPrepRemiseDD_Closing
        AddHandler Me.KeyDown, AddressOf Form_KeyDown
        AddHandler Me.HelpRequested, AddressOf FormPrepRemiseDD_HelpRequested

        Me.Icon = General.IconeSuiteEntreprise
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    ''' <summary>
    ''' What the remittance does with the ultimate creditor typed (TestEnregistrerUltimateCreditor):
    ''' changes the one chosen (1), adds a new one (2), or keeps the one already saved under that
    ''' name (3).
    ''' </summary>
    Private Enum VoirUltimateCreditor
        actionModif = 1
        actionAjout = 2
        actionNon = 3
    End Enum

End Class

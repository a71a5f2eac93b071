''' <summary>
''' The rows of the suite's tables as plain records, filled from one base and written to another
''' through CLSRequeteInsert (the conversion of the transfers of the Virement module into SEPA
''' credit transfers).
''' </summary>
Partial Public Module ModuleBDD

    ''' <summary>
    ''' A SEPA credit transfer batch (a row of REMISE_CT): its issuer account (DOS_CODE), creation
    ''' and execution dates, branch, bank, IBAN, reference and company; the values as CLSRequeteInsert
    ''' takes them.
    ''' </summary>
    Public Class RemiseCT
        Public DOS_CODE As String
        Public RECT_CREATION As String
        Public RECT_DATE As String
        Public RECT_AGENCE As String
        Public RECT_BANQUE As String
        Public RECT_IBAN As String
        Public RECT_REF_ID As String
        Public SOC_CODE As String
    End Class

End Module

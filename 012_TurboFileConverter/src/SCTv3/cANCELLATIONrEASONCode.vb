Imports System.Xml.Serialization
Namespace SCTv3


#Region "Object"

    ''' <summary>
    ''' Member names are written verbatim as the XML text, so renaming a member changes the output.
    ''' No member has an explicit value; each takes its position, with CHQB as 0, so reordering
    ''' changes the numbers.
    ''' </summary>
    <System.Serializable(), _
    System.Xml.Serialization.XmlType(TypeName:="cANCELLATIONrEASONCode", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public Enum CANCELLATIONrEASONCode


        '''<summary>
        '''Debtor asks its bank to stop payment, as so-called stop payment notice, of a cheque that it had issued.
        '''</summary>
        CHQB


        '''<summary>
        '''Creditor, or in the case of a creditor payment activation request, debtor, requires cancellation of the original request, for example, because of duplication in case of a request to pay.
        '''</summary>
        CUST


        '''<summary>
        '''Debtor requires cancellation as the agreed delivery did not take place (or is not likely to take place) in time for any reason, and the debtor is not willing to accept late delivery.
        '''</summary>
        DUPL


        '''<summary>
        '''The clearing agent rejects the clearing of a transaction as it has already been cleared with a sister bank. This typically occurs when the transaction has been cleared in the 'Cover Mode' instead of in 'MT202 Mode'.
        '''</summary>
        FOCR


        '''<summary>
        '''Payer or payee who issued a duplicate payment is, as a consequence, asking for a refund.
        '''</summary>
        TECH

    End Enum

#End Region

End Namespace

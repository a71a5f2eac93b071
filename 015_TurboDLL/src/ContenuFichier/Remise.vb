''' <summary>
''' A batch of a bank file: a payment information block of a SEPA file (PmtInf), or the lines
''' from a header record (03) to its total record (08) of a CFONB file. It keeps its lines in the
''' file (to remove it from a CFONB file), its kind, reference, date, issuing account, amount and
''' operations, and what its header announces (number of operations, control sum).
''' </summary>
Public Class Remise
    Public Property Numero_Ligne_Debut As Integer
    Public Property Numero_Ligne_Fin As Integer
    ''' <summary>SCT, SDD CORE, SDD B2B (with the sequence type), VIR, AVP, LCR, ETR...</summary>
    Public Property Type_Remise As String = ""
    Public Property Reference_Remise As String = ""
    ''' <summary>The sequence type of a direct debit batch: FRST, RCUR, OOFF, FNAL.</summary>
    Public Property SeqTp_Remise As String = ""
    ''' <summary>The local instrument of a direct debit batch: CORE or B2B.</summary>
    Public Property LclInstrm As String = ""
    Public Property Category_Purpose As String = ""
    Public Property DateExecution As Date
    Public Property Compte_Emetteur As New Compte_Emetteur
    Public Property Montant_Remise As New MontantDevise
    Public Property Operations As New List(Of TSS.Operation)
    ''' <summary>The number of operations and the control sum that the batch announces; -1 when it announces none.</summary>
    Public Property Nombre_Operations_Annonce As Integer = -1
    Public Property Montant_Annonce As Decimal = -1D

    Public ReadOnly Property Nombre_Operations As Integer
        Get
            Return Operations.Count
        End Get
    End Property
End Class

Partial Public Module TSS

    ''' <summary>
    ''' The server's answer: what it knows of the files (Order_Ids), the validations of the
    ''' smartphones (tss_Xmls, each signed), the dates up to which each smartphone received its
    ''' statements, the suite's smartphones and its reference date (Date_Reference, the same as long
    ''' as one suite alone uses the id).
    ''' </summary>
    Public Class TssResponse
        Public Property Order_Ids As New List(Of Order_Id)
        Public Property tss_Xmls As New List(Of Tss_Xml)
        Public Property Dates_Synchros As New List(Of DateSynchroReleve)
        Public Property Smartphones As New List(Of MiniSmart)
        Public Property Date_Reference As String
    End Class

End Module

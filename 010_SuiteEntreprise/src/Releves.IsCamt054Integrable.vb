' Decides whether a camt.054 notification file can be integrated. It requires the SEPA restitution
' flag, deserializes the file, and checks each entry's bank transaction domain, family and
' sub-family codes. The first entry matching one of three accepted PMNT combinations gives True. A
' null document, no match, or any exception gives False. Every exit from the Try runs the Finally
' block, which closes the reader and the stream.
Partial Module Releves

    Public Function IsCamt054Integrable(ByVal strPath As String) As Boolean
        If Not TurboDLL.AccesModules.AccesModule.NumeroSerie.Restitution_SEPA Then Return False
        Dim strMsg As String = Nothing
        Dim fs As System.IO.FileStream = Nothing
        Dim xtr As System.Xml.XmlTextReader = Nothing
        Dim xrs As System.Xml.Serialization.XmlSerializer = Nothing
        Dim cmt As TurboDLL.camt_054_001_02.Document = Nothing
        Dim lyt As TurboDLL.camt_054_001_02.AccountNotification2
        Dim ntr As TurboDLL.camt_054_001_02.ReportEntry2
        Dim rtr As Boolean
        Dim Phase1, Phase2, Phase3 As String
        Try
            xrs = New System.Xml.Serialization.XmlSerializer(GetType(TurboDLL.camt_054_001_02.Document))
            fs = New System.IO.FileStream(strPath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            xtr = New System.Xml.XmlTextReader(fs)
            ' Clearing the resolver stops the reader from fetching external DTDs or entities named
            ' in the file.
            xtr.XmlResolver = Nothing
            ' Deserialize returns Object, and the implicit conversion to Document relies on Option
            ' Strict being off.
            cmt = xrs.Deserialize(xtr)
            If cmt IsNot Nothing Then
                For Each lyt In cmt.BkToCstmrDbtCdtNtfctn.NtfctnCollection
                    For Each ntr In lyt.NtryCollection
                        ' If BkTxCd, Domn or Fmly is missing on any entry, these accesses throw,
                        ' and the Catch returns False for the whole file.
                        Phase1 = ntr.BkTxCd.Domn.Cd
                        Phase2 = ntr.BkTxCd.Domn.Fmly.Cd
                        Phase3 = ntr.BkTxCd.Domn.Fmly.SubFmlyCd
                        ' Only whole triples count. PMNT/ICDT/RRTN matches, while PMNT/ICDT/ESCT
                        ' matches nothing and the scan moves to the next entry.
                        Select Case Phase1
                            Case "PMNT" '--------------------------------------- PMNT ---------------------------------------------
                                Select Case Phase2
                                    Case "ICDT" '------------------------------- ICDT ---------------------------------------
                                        Select Case Phase3
                                            Case "RRTN" '---------------------- RRTN ---------------------------------
                                                ' The GoTo leaves both loops and the Try at the
                                                ' first match, and the Finally still runs before
                                                ' Return rtr.
                                                rtr = True : GoTo skip_no_check
                                        End Select

                                    Case "IDDT" '------------------------------- IDDT ---------------------------------------
                                        Select Case Phase3
                                            Case "UPDD" '---------------------- UPDD ---------------------------------
                                                rtr = True : GoTo skip_no_check
                                        End Select

                                    Case "RCDT" '----------------------------- RCDT -----------------------------------
                                        Select Case Phase3
                                            Case "ESCT" '----------------------- ESCT -------------------------------
                                                rtr = True : GoTo skip_no_check
                                        End Select
                                End Select
                        End Select
                    Next
                Next

            Else
                GoTo skip_check

            End If

        Catch ex As Exception
            ' Any read, parse or member-access failure ends with False.
            strMsg = ex.Message : rtr = False
            GoTo skip_no_check
        Finally
            If xtr IsNot Nothing Then xtr.Close()
            If fs IsNot Nothing Then fs.Close()
        End Try

' Reached when the document is null or when every entry was scanned without a match.
skip_check:
        Return False

skip_no_check:
        ' Reached only by GoTo, either from a match with True or from the Catch with False.
        Return rtr

    End Function

End Module

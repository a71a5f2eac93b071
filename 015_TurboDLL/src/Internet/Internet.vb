Imports System.Net

''' <summary>
''' TurboDLL.Internet: the posts to the servers of the suite (TSS) and the proxy that they go
''' through.
''' </summary>
Public Module Internet

    ''' <summary>
    ''' Posts the bytes (text/xml) and gives the server's response; Nothing, with the reason in
    ''' strErreur, when the post fails. With gblnLogPost what is posted is written to
    ''' log\LogPost_&lt;date&gt;.txt.
    ''' </summary>
    Public Function PostDonnee(ByVal url As String, ByVal Buffer() As Byte, Optional ByRef strErreur As String = Nothing) As WebResponse
        Try
            ServicePointManager.Expect100Continue = False
            If gblnLogPost Then EcrireLignesLog("LogPost_" & Today.ToString("yyyy_MM_dd") & ".txt", {Now.ToString("dd/MM/yyyy HH:mm:ss") & " POST " & url, Text.Encoding.UTF8.GetString(Buffer)})
            Dim request As WebRequest = WebRequest.Create(url)
            request.Method = "POST"
            request.ContentLength = Buffer.Length
            request.ContentType = "text/xml"
            Using requestStream As Stream = request.GetRequestStream()
                requestStream.Write(Buffer, 0, Buffer.Length)
            End Using
            Return request.GetResponse()
        Catch ex As Exception
            strErreur = ex.Message
            AddErreurSev2ToLog("PostDonnee > " & url & " : " & ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Sets the proxy of the posts as the Internet settings of the suite give it: the proxy
    ''' library of the suite (proxyv2.dll beside the programs, 007_Proxy's Proxy.ClassProxy, reached
    ''' by its name as it references TurboDLL) detects it, testing it on the TSS server when asked.
    ''' Without that library, or on error, the proxy stays as it was.
    ''' </summary>
    Public Sub DetectionProxy(Optional ByRef FormPP As Form = Nothing, Optional ByVal TestProxy As Boolean = True)
        Try
            Dim typeProxy As Type = Type.GetType("Proxy.ClassProxy, proxyv2")
            If typeProxy Is Nothing Then Return
            Dim objProxy As Object = Activator.CreateInstance(typeProxy, New Object() {FormPP})
            WebRequest.DefaultWebProxy = CType(CallByName(objProxy, "Detection", CallType.Method, TestProxy, TSS.gstrServeurTSS), IWebProxy)
        Catch ex As Exception
            'si erreur,on ne fait rien
        End Try
    End Sub

End Module

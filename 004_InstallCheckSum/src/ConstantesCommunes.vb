Namespace Global.TurboDLL

    ''' <summary>
    ''' Names shared by the parts: the root of Config.XML and the elements of its signature.
    ''' </summary>
    Public Module ConstantesCommunes

        Public Class ConstConfigSE
            Public Const rootConfig As String = "CONFIG_SE"
        End Class

        ''' <summary>
        ''' The signature of Config.XML: SIGNATURE holds the MD5 of the file taken without CLE and
        ''' SIGNATURE and with the CONFIG_INTERNE element in their place; CLE is kept outside it.
        ''' </summary>
        Public Class ConstConfigSeHash
            Public Const XML_SE As String = "CLE"
            Public Const MD5 As String = "SIGNATURE"
            Public Const CONFIG_INTERNE As String = "TURBOKOCHONNE"
            Public Const CONTENU_INTERNE As String = "URBOKOCHONNET"
        End Class

    End Module

End Namespace

' Declares the WinHTTP functions, flag constants and structures that Detection_Proxy_Auto uses to
' ask Windows which proxy serves a URL. The Unicode declarations and the CharSet.Unicode layouts
' pass strings as wide-character pointers in the order the native calls expect, so the field order
' must not change.
Imports System.Runtime.InteropServices
Module winhttpvb
    ''' <summary>
    ''' These values match the WinHTTP flags and are combined with Or, so each one must stay a
    ''' separate bit.
    ''' </summary>
    Public Const WINHTTP_AUTOPROXY_AUTO_DETECT = 1
    Public Const WINHTTP_AUTOPROXY_CONFIG_URL = &H2
    Public Const WINHTTP_AUTO_DETECT_TYPE_DHCP = 1
    Public Const WINHTTP_AUTO_DETECT_TYPE_DNS_A = 2
    Public Const WINHTTP_ACCESS_TYPE_NO_PROXY As Integer = 1


    Public Declare Unicode Function WinHttpDetectAutoProxyConfigUrl Lib "Winhttp" (ByVal dwAutoDetectFlags As Integer, ByRef ppwstrAutoConfigUrl As IntPtr) As Boolean

    Public Declare Function WinHttpGetIEProxyConfigForCurrentUser Lib _
         "Winhttp" (ByRef IE_PROXY_CONFIG As _
                    WINHTTP_CURRENT_USER_IE_PROXY_CONFIG) As Boolean

    Public Declare Unicode Function WinHttpOpen Lib "Winhttp" (ByVal UserAgent As String, ByVal _
                     dwAccessType As Integer, ByVal pwszProxyName As String, ByVal pwszProxyBypass As String, ByVal dwFlags As Integer) As IntPtr
    Public Declare Unicode Function WinHttpGetProxyForUrl Lib "Winhttp" (ByVal hSession As IntPtr, ByVal URL As String, ByRef ProxyOption As WINHTTP_AUTOPROXY_OPTIONS, ByRef ProxyInfo As PROXY_INFO) As Boolean

    Public Declare Unicode Function WinHttpCloseHandle Lib "Winhttp" (ByVal hSession As IntPtr) As Integer
    ''' <summary>
    ''' Masks the error code into the unsigned 32-bit range as a Long, so -1 reads as 4294967295
    ''' rather than a negative number.
    ''' </summary>
    Public Function GetLastError() As Long
        Return Marshal.GetLastWin32Error() And &HFFFFFFFFL
    End Function
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)> _
    Public Structure WINHTTP_AUTOPROXY_OPTIONS
        Public dwFlags As Integer
        Public dwAutoDetectFlags As Integer
        Public autoConfigUrl As String
        Public lpReserved As IntPtr
        Public dwReserved As Integer
        Public autoLogon As Integer
    End Structure


    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)> _
    Public Structure WINHTTP_CURRENT_USER_IE_PROXY_CONFIG
        ''' <summary>
        ''' A Boolean inside a structure marshals as a four-byte Win32 BOOL, which matches the
        ''' native field size.
        ''' </summary>
        Public fAutoDetect As Boolean
        Public lpszAutoConfigUrl As String
        Public lpszProxy As String
        Public lpszProxyBypass As String
    End Structure
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)> _
    Public Structure PROXY_INFO
        ''' <summary>
        ''' WinHTTP fills these fields when the call succeeds; proxy is the value
        ''' Detection_Proxy_Auto returns.
        ''' </summary>
        Dim dwAccessType As Integer
        Dim proxy As String
        Dim proxyBypass As String
    End Structure

End Module

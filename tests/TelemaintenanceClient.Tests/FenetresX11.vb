' Sends a window-manager close request to top-level X11 windows, chosen by exact title, through
' the display named by the environment. Each public call opens its own connection and closes it in
' a Finally block. The private Fenetres lists the root window's children on the connection it is
' given. Fenetres() is meant to be called first, before the other process starts, so that its
' result can be passed as the exclusion set to FermerFenetres. That way only windows that appeared
' later are matched.
Imports System.Runtime.InteropServices

''' <summary>
''' Closes another process's window as a user would, through the X server of the test display:
''' finds the top-level windows by title and sends them WM_DELETE_WINDOW. Windows open before the
''' other process started (this process's own among them) can be left out.
''' </summary>
Friend Module FenetresX11

    ''' <summary>
    ''' The library is loaded by its soname, so each P/Invoke below binds to the system Xlib.
    ''' </summary>
    Private Const X11 As String = "libX11.so.6"
    Private Const ClientMessage As Integer = 33

    <StructLayout(LayoutKind.Sequential)>
    Private Structure XClientMessageEvent
        Public type As Integer
        Public serial As IntPtr
        Public send_event As Integer
        Public display As IntPtr
        Public window As IntPtr
        Public message_type As IntPtr
        Public format As Integer
        ''' <summary>
        ''' On a 64-bit process each Integer field is padded to pointer alignment. That makes type
        ''' through format plus these 5 data slots take 12 longs, and reste adds the other 12 to
        ''' reach an XEvent's 24.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public data As IntPtr()
        ' The rest of the 24 longs of an XEvent.
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> Public reste As IntPtr()
    End Structure

    <DllImport(X11)> Private Function XOpenDisplay(ByVal nom As IntPtr) As IntPtr
    End Function
    <DllImport(X11)> Private Function XDefaultRootWindow(ByVal d As IntPtr) As IntPtr
    End Function
    <DllImport(X11)> Private Function XQueryTree(ByVal d As IntPtr, ByVal w As IntPtr, ByRef racine As IntPtr, ByRef parent As IntPtr, ByRef enfants As IntPtr, ByRef nombre As Integer) As Integer
    End Function
    <DllImport(X11)> Private Function XFetchName(ByVal d As IntPtr, ByVal w As IntPtr, ByRef nom As IntPtr) As Integer
    End Function
    <DllImport(X11)> Private Function XInternAtom(ByVal d As IntPtr, ByVal nom As String, ByVal existant As Boolean) As IntPtr
    End Function
    <DllImport(X11)> Private Function XSendEvent(ByVal d As IntPtr, ByVal w As IntPtr, ByVal propager As Boolean, ByVal masque As IntPtr, ByRef evenement As XClientMessageEvent) As Integer
    End Function
    <DllImport(X11)> Private Function XFlush(ByVal d As IntPtr) As Integer
    End Function
    <DllImport(X11)> Private Function XFree(ByVal p As IntPtr) As Integer
    End Function
    <DllImport(X11)> Private Function XCloseDisplay(ByVal d As IntPtr) As Integer
    End Function

    ''' <summary>The top-level windows open now.</summary>
    Public Function Fenetres() As HashSet(Of IntPtr)
        ' A null display name makes Xlib use the DISPLAY environment variable. Without a reachable
        ' server the set is empty, so nothing gets excluded later.
        Dim d As IntPtr = XOpenDisplay(IntPtr.Zero)
        If d = IntPtr.Zero Then Return New HashSet(Of IntPtr)
        Try
            ' The children are copied into the set before the Finally block closes the connection
            ' they were read on.
            Return New HashSet(Of IntPtr)(Fenetres(d))
        Finally
            XCloseDisplay(d)
        End Try
    End Function

    Private Function Fenetres(ByVal d As IntPtr) As IntPtr()
        Dim racine, parent, enfants As IntPtr
        Dim nombre As Integer
        ' A zero return from XQueryTree means the tree could not be read; that gives no windows
        ' rather than an exception.
        If XQueryTree(d, XDefaultRootWindow(d), racine, parent, enfants, nombre) = 0 Then Return {}
        ' When nombre is 0 the upper bound is -1, so the array is empty and the Copy/XFree branch
        ' is skipped.
        Dim liste(nombre - 1) As IntPtr
        If nombre > 0 Then
            Marshal.Copy(enfants, liste, 0, nombre)
            XFree(enfants)
        End If
        Return liste
    End Function

    ''' <summary>Closes the top-level windows titled <paramref name="titre"/>, but for
    ''' <paramref name="exclues"/>; returns how many there were.</summary>
    Public Function FermerFenetres(ByVal titre As String, Optional ByVal exclues As HashSet(Of IntPtr) = Nothing) As Integer
        Dim d As IntPtr = XOpenDisplay(IntPtr.Zero)
        If d = IntPtr.Zero Then Return 0
        Try
            Dim fermees As Integer = 0
            For Each w As IntPtr In Fenetres(d)
                If exclues IsNot Nothing AndAlso exclues.Contains(w) Then Continue For
                Dim nom As IntPtr
                ' Windows with no WM_NAME are skipped, so a title of "" matches only windows whose
                ' name is set to an empty string, never unnamed ones.
                If XFetchName(d, w, nom) = 0 OrElse nom = IntPtr.Zero Then Continue For
                Dim texte As String = Marshal.PtrToStringAnsi(nom)
                XFree(nom)
                If texte <> titre Then Continue For
                ' The data array gets exactly 5 elements and reste gets 12 (bound 11), matching
                ' the SizeConst of each marshalled array.
                Dim evenement As New XClientMessageEvent With {
                    .type = ClientMessage, .window = w, .format = 32,
                    .message_type = XInternAtom(d, "WM_PROTOCOLS", False),
                    .data = {XInternAtom(d, "WM_DELETE_WINDOW", False), IntPtr.Zero, IntPtr.Zero, IntPtr.Zero, IntPtr.Zero},
                    .reste = New IntPtr(11) {}}
                ' With propagation off and an empty event mask, X delivers the event to the client
                ' that created the window, which is the behaviour the close protocol expects.
                XSendEvent(d, w, False, IntPtr.Zero, evenement)
                ' This counts requests sent, not windows actually closed; the target may still
                ' ignore the request.
                fermees += 1
            Next
            ' Xlib buffers requests, so the flush pushes the events to the server before the count
            ' is returned.
            XFlush(d)
            Return fermees
        Finally
            XCloseDisplay(d)
        End Try
    End Function

End Module

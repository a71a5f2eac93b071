''' <summary>
''' Opens a pre-filled email for the user to finish, built from the recipient, subject and body
''' properties; it never sends anything itself. Passing False to the constructor makes it try to
''' start Outlook (major version 9 or higher), log on to MAPI and keep the application, namespace
''' and Outbox folder; any failure leaves oApp as Nothing. Generer then either displays an Outlook
''' mail item with the HTML body, or builds a mailto: URI from the plain-text body and starts it
''' through the shell. Errors are passed to Alerte1.AlerteAfficherMessage with a numeric code, and
''' Generer returns False.
''' </summary>
Public Class EMail

#Region "DEFINITION DES VARIABLES"
    Dim strBodyHTML As String
    Dim strBody As String
    Dim strDest As String
    Dim strSujet As String
    Dim oApp As Outlook.Application
    Dim oNameSpace As Outlook._NameSpace
    Dim oOutboxFolder As Outlook.MAPIFolder
    ''' <summary>
    ''' True selects the mailto path; the constructor always overwrites this value.
    ''' </summary>
    Dim blnTypeDefaut As Boolean = True
#End Region

#Region "DEFINITION DES PROPRIETES"

    Public Property Destinataire As String
        Get
            Return strDest
        End Get
        Set(ByVal value As String)
            strDest = value
        End Set
    End Property
    Public Property Sujet As String
        Get
            Return strSujet
        End Get
        Set(ByVal value As String)
            strSujet = value
        End Set
    End Property
    Public Property BodyHTML As String
        Get
            Return strBodyHTML
        End Get
        Set(ByVal value As String)
            strBodyHTML = value
        End Set
    End Property

    Public Property BodyTexte As String
        Get
            Return strBody
        End Get
        Set(ByVal value As String)
            strBody = value
        End Set
    End Property
#End Region

#Region "DEFINITION DES SUB/FUNCTIONS"
    Public Sub New(ByVal blnTypeDefaut As Boolean)
        Me.blnTypeDefaut = blnTypeDefaut
        If Me.blnTypeDefaut = False Then
            Dim strVersion As String
            Dim intVersion As Integer
            Try
                Dim o As New Outlook.Application

                strVersion = o.Version
                ' For a version such as "9.0.0.1234" the text before the first dot gives 9; with
                ' no dot, Substring throws, the outer Catch swallows it and oApp stays Nothing.
                intVersion = CInt(strVersion.Substring(0, strVersion.IndexOf(".")))

                If intVersion >= 9 Then
                    Try
                        oApp = New Outlook.Application
                        oNameSpace = oApp.GetNamespace("MAPI")
                        ' Shows the profile dialog and starts a new MAPI session.
                        oNameSpace.Logon(, , True, True)
                        oOutboxFolder = oNameSpace.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderOutbox)

                    Catch ex As Exception
                        oApp = Nothing
                    End Try

                End If


            Catch ex As Exception
            End Try
        End If
    End Sub
    Public Function Generer() As Boolean

        ' Outlook is used only when the constructor got False and setup succeeded. That path uses
        ' only BodyHTML, while the mailto path uses only BodyTexte.
        If blnTypeDefaut = False AndAlso Not oApp Is Nothing Then

            Dim oMailItem As Outlook._MailItem
            Try
                oMailItem = oApp.CreateItem(Outlook.OlItemType.olMailItem)

                With oMailItem
                    .To = strDest
                    .Subject = strSujet
                    .HTMLBody = strBodyHTML
                    .Display()

                End With
            Catch ex As System.Exception
                Alerte1.AlerteAfficherMessage(8129, ex.Message, "", "")
                While Not ex.InnerException Is Nothing
                    MsgBox("--------------------------------")
                    MsgBox("The following InnerException reported: " & ex.InnerException.ToString)
                    ex = ex.InnerException
                End While

                Return False
            End Try

        Else

            Dim aLink As String = ""

            ' Line breaks are reduced to LF so escaping gives one %0A per break, which becomes
            ' %0D%0A: "a" CRLF "b" ends as "a%0D%0Ab". The field keeps this escaped text.
            strBody = If(strBody, "").Replace(vbCrLf, vbLf)
            strBody = strBody.Replace(vbTab, "   ")
            strBody = Uri.EscapeDataString(strBody).Replace("%0A", "%0D%0A")

            ' aLink starts empty, so the prefix is always added, followed by the recipient as
            ' given.
            If LCase(Left(aLink, 7)) <> "mailto:" Then
                aLink = "mailto:" & strDest
            End If

            If strSujet <> "" Then
                aLink = aLink & "?subject=" & Uri.EscapeDataString(strSujet)
            End If
            If strBody <> "" Then
                ' A body after a subject gives "mailto:x?subject=Hi&body=..."; with no subject,
                ' "?body=..." follows directly.
                aLink = aLink & IIf(strSujet = "", "?", "&").ToString
                aLink = aLink & "body=" & strBody
            End If

            'Ouvrir l'explorateur par défaut pour envoi de courriel
            Try
                Process.Start(aLink)
            Catch w As System.ComponentModel.Win32Exception
                Alerte1.AlerteAfficherMessage(8127, w.Message, "", "")
                Return False
            Catch ex As System.Exception
                Alerte1.AlerteAfficherMessage(8128, ex.Message, "", "")
                While Not ex.InnerException Is Nothing
                    MsgBox("--------------------------------")
                    MsgBox("The following InnerException reported: " & ex.InnerException.ToString)
                    ex = ex.InnerException
                End While

                Return False
            End Try
        End If

        ' True means the message was displayed or handed to the default handler, not that it was
        ' sent.
        Return True

    End Function
#End Region

End Class

' Holds the settings of one message box (text, caption, buttons, icon, default button) plus a slot
' for its answer, so they travel as a single object. The constructor's optional defaults equal the
' field initializers: OK, Exclamation, Button1.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Public Class ClsModalMsgBox
    ''' <summary>
    ''' Starts at None; the constructor never sets it, nor MyDevExpressMsgbox, which stays Nothing
    ''' until assigned.
    ''' </summary>
    Public drResultat As System.Windows.Forms.DialogResult = Windows.Forms.DialogResult.None
    Public MyDevExpressMsgbox As XtraMessageBox = Nothing
    Public strCaptionMsgbox As String
    Public StrContenuMsgBox As String
    Public MsgBoxButtons As MessageBoxButtons = MessageBoxButtons.OK
    Public IconMsgBox As MessageBoxIcon = MessageBoxIcon.Exclamation
    Public MsgBoxDefaultButton As MessageBoxDefaultButton = MessageBoxDefaultButton.Button1

    Sub New(ByVal Message As String, ByVal Titre As String, _
         Optional ByVal Buttons As System.Windows.Forms.MessageBoxButtons = System.Windows.Forms.MessageBoxButtons.OK, _
         Optional ByVal icons As System.Windows.Forms.MessageBoxIcon = System.Windows.Forms.MessageBoxIcon.Exclamation, _
         Optional ByVal ButtonDefault As System.Windows.Forms.MessageBoxDefaultButton = System.Windows.Forms.MessageBoxDefaultButton.Button1)

        strCaptionMsgbox = Titre
        StrContenuMsgBox = Message
        MsgBoxButtons = Buttons
        IconMsgBox = icons
        MsgBoxDefaultButton = ButtonDefault

    End Sub

End Class

''' <summary>
''' Holds the text, title, buttons and icon for a message box, which the constructor fills. It also
''' has a Result field that starts as None and a field for a DevExpress message box, which is left
''' as Nothing.
''' </summary>
Public Class ClsModalMsgBox

    Public MyDevExpressMsgbox As DevExpress.XtraEditors.XtraMessageBox = Nothing
    Public strCaptionMsgbox As String
    Public StrContenuMsgBox As String
    Public MsgBoxButtons As MessageBoxButtons = MessageBoxButtons.OK
    Public IconMsgBox As MessageBoxIcon = MessageBoxIcon.None
    Public Result As DialogResult = DialogResult.None


    Sub New(ByVal Message As String, ByVal Titre As String, Optional ByVal Buttons As MessageBoxButtons _
           = MessageBoxButtons.OK, Optional ByVal icons As MessageBoxIcon = MessageBoxIcon.None)
        Me.strCaptionMsgbox = Titre
        Me.StrContenuMsgBox = Message
        Me.MsgBoxButtons = Buttons
        Me.IconMsgBox = icons
    End Sub


End Class

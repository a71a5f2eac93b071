' Shows coded messages to the user in DevExpress message boxes, picking the box style from the
' leading digit of the code, and reports unhandled exceptions in an RTF dialog.
' AlerteAfficherMessage first sets the shared DefautLookAndFeel field, then dispatches to a
' private helper. Each helper fetches its text from a GetMessage* function and shows it either
' directly or through XtraMessageBoxModal, depending on the calling thread. The helpers read
' DefautLookAndFeel, so they rely on the entry function having set it first. A form timer runs
' only while a Yes/No question is open and turns an Escape press into an Alt+N keystroke.
Imports System.Threading
Imports DevExpress.LookAndFeel
Imports TurboDLL


Module Alerte1

    ''' <summary>
    ''' Form timer that is started only around the Yes/No question box (category 6) and stopped as
    ''' soon as that box returns, so the Escape check never runs at other times.
    ''' </summary>
    Private WithEvents TimerAlerte As New System.Windows.Forms.Timer
    ''' <summary>
    ''' Set on every AlerteAfficherMessage call and read by the private helpers, which is why those
    ''' helpers are reached only through that function.
    ''' </summary>
    Private DefautLookAndFeel As UserLookAndFeel

#Region "Fonctions de traduction"
    ''' <summary>
    ''' Afficher un message d'erreur 
    ''' </summary>
    Public Function AlerteAfficherMessage(ByVal intCodeErreur As Integer, Optional ByVal strTexte As String = "", Optional ByVal strTexte2 As String = "", Optional ByVal strTexte3 As String = "") As MsgBoxResult
        ' Category taken from the first digit of the code; the -1 start value is never inspected,
        ' because codes of 999 or less return before the Select.
        Dim intChiffre As Integer
        Dim drResultat As DialogResult
        intChiffre = -1
        ' With no main form, a standalone look-and-feel with the Office 2007 Blue skin is built;
        ' otherwise the boxes follow the main form's current skin.
        If (gfrmMainForm Is Nothing = True) Then
            DefautLookAndFeel = New UserLookAndFeel(Nothing)
            DefautLookAndFeel.SetSkinStyle("Office 2007 Blue")
            DefautLookAndFeel.Style = LookAndFeelStyle.Skin
        Else
            DefautLookAndFeel = gfrmMainForm.LookAndFeel
        End If
        'Récupérer le premier chiffre pour connaitre le niveau d'erreur
        If intCodeErreur > 999 Then
            ' Mid takes the leading decimal digit: 6012 gives 6 (Yes/No question), 8003 gives 8
            ' (error), and 10001 gives 1; codes starting with 2, 3 or 4 fall to Case Else.
            intChiffre = CInt(Mid(intCodeErreur.ToString, 1, 1))
        Else
            ' For codes of 999 or less, strTexte is shown as-is in an OK error box with no message
            ' lookup. An unnamed foreground thread shows the box itself; a named or background
            ' thread hands it to the main form through XtraMessageBoxModal.
            If (Thread.CurrentThread.Name Is Nothing) AndAlso (Not Thread.CurrentThread.IsBackground) Then
                Return DevExpress.XtraEditors.XtraMessageBox.Show(DefautLookAndFeel, strTexte, gstrNomProduit, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Return XtraMessageBoxModal(strTexte, gstrNomProduit, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            End If
        End If
        Select Case intChiffre
            Case 1
                'information
                drResultat = AlerteAfficherMessageInformation(intCodeErreur, strTexte, strTexte2)
            Case 5
                'avertissement
                drResultat = AlerteAfficherMessageAvertissement(intCodeErreur, strTexte, strTexte2)
            Case 6
                'Question
                'par exemple pour fermer la boite de dialogue avec escape + N
                TimerAlerte.Interval = 10
                TimerAlerte.Start()
                drResultat = AlerteAfficherMessageQuestion(intCodeErreur, strTexte, strTexte2, strTexte3)
                TimerAlerte.Stop()
            Case 7
                'Question2
                drResultat = AlerteAfficherMessageQuestion2(intCodeErreur, strTexte, strTexte2, strTexte3)
            Case 8
                'Erreur
                drResultat = AlerteAfficherMessageErreur(intCodeErreur, strTexte, strTexte2)
            Case 9
                'Erreur avec le ok et cancel
                drResultat = AlerteAfficherMessageErreurOkCancel(intCodeErreur, strTexte, strTexte2)
            Case Else
                'Erreur Inconnue
                If (Thread.CurrentThread.Name Is Nothing) AndAlso (Not Thread.CurrentThread.IsBackground) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(Traduire("Une erreur inconnue s'est produite") & " (" & intCodeErreur & ").", gstrNomProduit, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    XtraMessageBoxModal(Traduire("Une erreur inconnue s'est produite") & " (" & intCodeErreur & ").", gstrNomProduit, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                Return MsgBoxResult.Abort
        End Select

        ' drResultat is a DialogResult returned as MsgBoxResult; the two enumerations share
        ' numeric values (OK 1, Cancel 2, Yes 6, No 7), so callers can compare the result against
        ' MsgBoxResult members.
        Return drResultat
    End Function
    ''' <summary>
    ''' Handlers to attach to unhandled-exception events; each one routes the exception to the same
    ''' RTF report dialog. blnCacherQuitter is fixed at construction and passed to every
    ''' FormException this instance opens.
    ''' </summary>
    Public Class GestionDesExceptionsNonInterceptees

        Private blnCacherQuitter As Boolean = False
        Public Sub New(Optional ByVal blnCacherQuitterPP As Boolean = False)
            blnCacherQuitter = blnCacherQuitterPP
        End Sub

        ''' <summary>
        ''' The signature matches Application.ThreadException, so this can be added as that event's
        ''' handler.
        ''' </summary>
        Public Sub OnThreadException(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
            AlerteGestionExceptions(e.Exception)
        End Sub

        Public Sub OnException(ByVal sender As Object, ByVal e As Exception)
            AlerteGestionExceptions(e)
        End Sub

        Private Sub AlerteGestionExceptions(ByVal ExceptionAGerer As Exception)
            ' HelpLink is overwritten with the product web address before the form receives it, so
            ' any link set where the exception was thrown is replaced.
            ExceptionAGerer.HelpLink = gstrAdresseWeb
            Dim frmFormException As FormException
            Dim strTexteErreur As String

            ' The report is RTF. Backslashes in the message are doubled and its braces escaped so
            ' they print literally and do not start RTF control words or groups.
            strTexteErreur = "{\rtf1\ansi"
            ' In RTF, \fs counts half-points: \fs17 is 8.5 pt body text, and each \fs3\par is a
            ' 1.5 pt spacer line between sections.
            strTexteErreur += "\fs17\par" & " Version " & gstrNomProduit & " : " & Application.ProductVersion & " \par"
            strTexteErreur += "\fs3\par"
            strTexteErreur += "\fs17\par" & " Une exception du type : " & ExceptionAGerer.GetType().ToString() & " s'est produite. \par"
            strTexteErreur += "\fs3\par"
            strTexteErreur += "\fs17 Le message que contient l'exception est : " & Replace(Replace(Replace(ExceptionAGerer.Message, "\", "\\"), "{", "\{"), "}", "\}") & "\par"
            strTexteErreur += "\fs3\par"
            strTexteErreur += "\fs17 La source de l'exception est : " & ExceptionAGerer.TargetSite.Name & "\par"
            strTexteErreur += "\par"
            strTexteErreur += "\fs17 Pour avoir plus d'informations sur cette erreur et avoir une assistance : Veuillez contacter votre banque. \par}"


            'Show FormException
            frmFormException = New FormException(strTexteErreur, ExceptionAGerer.HelpLink, ExceptionAGerer.StackTrace, blnCacherQuitter)
            ' ShowDialog blocks until the report closes; only then is the form disposed, clicks
            ' re-enabled and the cursor reset, in that order.
            frmFormException.ShowDialog()
            frmFormException.Dispose()
            Call BloquerDebloquerClique(False)
            Call LanceurModuleMettreCurseurParDefaut()
        End Sub
    End Class
    ''' <summary>
    ''' transformer le numéro d'erreur en message d'information et l'afficher
    ''' </summary>
    Private Function AlerteAfficherMessageInformation(ByVal intCodeErreur As Integer, Optional ByVal strTexte As String = "", Optional ByVal strText2 As String = "") As MsgBoxResult
        Dim strTexteMsgBox As String

        ' The GetMessage* lookup turns the code and up to two substitution texts into the message;
        ' every helper below follows this fetch-then-show pattern with its own buttons and icon.
        strTexteMsgBox = GetMessageInformation(intCodeErreur, strTexte, strText2)

        If (Thread.CurrentThread.Name Is Nothing) AndAlso (Not Thread.CurrentThread.IsBackground) Then
            AlerteAfficherMessageInformation = DevExpress.XtraEditors.XtraMessageBox.Show(DefautLookAndFeel, Traduire(strTexteMsgBox), gstrNomProduit, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            AlerteAfficherMessageInformation = XtraMessageBoxModal(strTexteMsgBox, gstrNomProduit, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Function
    Private Function AlerteAfficherMessageAvertissement(ByVal intCodeErreur As Integer, Optional ByVal strTexte As String = "", Optional ByVal strTexte2 As String = "") As MsgBoxResult
        Dim strTexteMsgBox As String

        strTexteMsgBox = GetMessageAvertissement(intCodeErreur, strTexte, strTexte2)


        If (Thread.CurrentThread.Name Is Nothing) AndAlso (Not Thread.CurrentThread.IsBackground) Then
            AlerteAfficherMessageAvertissement = DevExpress.XtraEditors.XtraMessageBox.Show(DefautLookAndFeel, Traduire(strTexteMsgBox), gstrNomProduit, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            AlerteAfficherMessageAvertissement = XtraMessageBoxModal(strTexteMsgBox, gstrNomProduit, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Function
    ''' <summary>
    ''' Yes/No box with Yes (Button1) as the default; this is the box the Escape timer targets.
    ''' </summary>
    Private Function AlerteAfficherMessageQuestion(ByVal intCodeErreur As Integer, Optional ByVal strTexte As String = "", Optional ByVal strTexte2 As String = "", Optional ByVal strTexte3 As String = "") As MsgBoxResult
        Dim strTexteMsgBox As String

        strTexteMsgBox = GetMessageQuestion(intCodeErreur, strTexte, strTexte2, strTexte3)


        If (Thread.CurrentThread.Name Is Nothing) AndAlso (Not Thread.CurrentThread.IsBackground) Then
            AlerteAfficherMessageQuestion = DevExpress.XtraEditors.XtraMessageBox.Show(DefautLookAndFeel, Traduire(strTexteMsgBox), gstrNomProduit, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        Else
            AlerteAfficherMessageQuestion = XtraMessageBoxModal(strTexteMsgBox, gstrNomProduit, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        End If
    End Function
    ''' <summary>
    ''' Same as the Yes/No question but with Cancel as a third answer, and without the Escape timer.
    ''' </summary>
    Private Function AlerteAfficherMessageQuestion2(ByVal intCodeErreur As Integer, Optional ByVal strTexte As String = "", Optional ByVal strTexte2 As String = "", Optional ByVal strTexte3 As String = "") As MsgBoxResult
        Dim strTexteMsgBox As String

        strTexteMsgBox = GetMessageQuestion2(intCodeErreur, strTexte, strTexte2, strTexte3)


        If (Thread.CurrentThread.Name Is Nothing) AndAlso (Not Thread.CurrentThread.IsBackground) Then
            AlerteAfficherMessageQuestion2 = DevExpress.XtraEditors.XtraMessageBox.Show(DefautLookAndFeel, Traduire(strTexteMsgBox), gstrNomProduit, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        Else
            AlerteAfficherMessageQuestion2 = XtraMessageBoxModal(strTexteMsgBox, gstrNomProduit, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        End If
    End Function
    Private Function AlerteAfficherMessageErreur(ByVal intCodeErreur As Integer, Optional ByVal strTexte As String = "", Optional ByVal strTexte2 As String = "") As MsgBoxResult
        Dim strTexteMsgBox As String

        strTexteMsgBox = GetMessageErreur(intCodeErreur, strTexte, strTexte2)


        If (Thread.CurrentThread.Name Is Nothing) AndAlso (Not Thread.CurrentThread.IsBackground) Then
            AlerteAfficherMessageErreur = DevExpress.XtraEditors.XtraMessageBox.Show(DefautLookAndFeel, Traduire(strTexteMsgBox), gstrNomProduit, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            AlerteAfficherMessageErreur = XtraMessageBoxModal(strTexteMsgBox, gstrNomProduit, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End If
    End Function
    ''' <summary>
    ''' Returns OK or Cancel, so the caller can abandon the operation.
    ''' </summary>
    Private Function AlerteAfficherMessageErreurOkCancel(ByVal intCodeErreur As Integer, Optional ByVal strTexte As String = "", Optional ByVal strTexte2 As String = "") As MsgBoxResult
        Dim strTexteMsgBox As String

        strTexteMsgBox = GetMessageErreurOkCancel(intCodeErreur, strTexte, strTexte2)


        If (Thread.CurrentThread.Name Is Nothing) AndAlso (Not Thread.CurrentThread.IsBackground) Then
            AlerteAfficherMessageErreurOkCancel = DevExpress.XtraEditors.XtraMessageBox.Show(DefautLookAndFeel, Traduire(strTexteMsgBox), gstrNomProduit, MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
        Else
            AlerteAfficherMessageErreurOkCancel = XtraMessageBoxModal(strTexteMsgBox, gstrNomProduit, MessageBoxButtons.OKCancel, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End If
    End Function

    ''' <summary>
    ''' Lets a named or background thread show a box. The main form is asked to display it, this
    ''' thread then sleeps in 100 ms steps until the form clears blnAttenteMsgBoxModal, and the
    ''' answer is read from the request object. Needs gfrmMainForm to exist; the message and title
    ''' are translated here.
    ''' </summary>
    Private Function XtraMessageBoxModal(ByVal strMessage As String, ByVal Titre As String, Optional ByVal Buttons As MessageBoxButtons = MessageBoxButtons.OK, Optional ByVal icons As MessageBoxIcon = MessageBoxIcon.Warning, Optional ByVal ButtonDefault As MessageBoxDefaultButton = MessageBoxDefaultButton.Button1) As DialogResult
        Dim ClsModalMsgBox1 As ClsModalMsgBox

        ClsModalMsgBox1 = New ClsModalMsgBox(Traduire(strMessage), Traduire(Titre), Buttons, icons, ButtonDefault)
        gfrmMainForm.ShowModalMsgBoxDialog(ClsModalMsgBox1)
        Do While (gfrmMainForm.blnAttenteMsgBoxModal = True)
            Thread.Sleep(100)
        Loop
        Return ClsModalMsgBox1.drResultat
    End Function

    Private Sub TimerAlerte_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerAlerte.Tick
        Dim action As Long

        ' Any exception from the key poll or SendKeys is swallowed, so a tick never raises.
        Try
            action = GetAsyncKeyState(Keys.Escape)
            ' GetAsyncKeyState sets the high bit while the key is down. The Short is widened to
            ' Long with its sign, so -32768 becomes a negative Long whose &H8000 bit is still set,
            ' and the test is true.
            If (action And &H8000L) Then
                ' %N is Alt+N, sent to the active window, which while the timer runs is the
                ' question box.
                SendKeys.Send("%N")
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Win32 user32 import that takes a virtual-key code; Keys.Escape supplies that code.
    ''' </summary>
    Private Declare Function GetAsyncKeyState Lib "user32" (ByVal uAction As Integer) As Short

#End Region


End Module

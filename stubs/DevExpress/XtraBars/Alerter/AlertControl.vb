' Stand-in for DevExpress.XtraBars.Alerter.AlertControl: small notice windows that appear at the
' bottom right of the screen, stacked, and close by themselves after AutoFormDelay milliseconds.
' A click on a window raises AlertClick; a click on one of its Buttons raises ButtonClick.
Namespace DevExpress.XtraBars.Alerter
    Public Class AlertControl
        Inherits Component

        Public Event AlertClick As AlertClickEventHandler
        Public Event ButtonClick As AlertButtonClickEventHandler
        Public Event BeforeFormShow As AlertFormEventHandler
        Public Event FormLoad As AlertFormLoadEventHandler
        Public Event FormClosing As AlertFormClosingEventHandler
        Public Event FormClosed As EventHandler

        Private ReadOnly mForms As New List(Of AlertForm)
        Private ReadOnly mButtons As New AlertButtonCollection()

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ' The windows that are open.
        Public ReadOnly Property AlertFormList As List(Of AlertForm)
            Get
                Return mForms
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Buttons As AlertButtonCollection
            Get
                Return mButtons
            End Get
        End Property

        Public Property AutoFormDelay As Integer = 7000
        Public Property AutoHeight As Boolean
        Public Property AllowHotTrack As Boolean = True
        Public Property AllowHtmlText As Boolean
        ''' <summary>
        ''' ShowCloseButton, ShowPinButton, AllowHotTrack, FormShowingEffect, FormDisplaySpeed and
        ''' the appearances are only stored in this stub; DevExpress uses them in its windows.
        ''' </summary>
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowPinButton As Boolean = True
        Public Property ShowToolTips As Boolean = True
        Public Property FormMaxCount As Integer
        Public Property FormShowingEffect As AlertFormShowingEffect = AlertFormShowingEffect.FadeIn
        Public Property FormDisplaySpeed As AlertFormDisplaySpeed = AlertFormDisplaySpeed.Moderate
        Public Property FormLocation As AlertFormLocation = AlertFormLocation.BottomRight
        Public Property AppearanceCaption As New DevExpress.Utils.AppearanceObject
        Public Property AppearanceText As New DevExpress.Utils.AppearanceObject
        Public Property AppearanceHotTrackedText As New DevExpress.Utils.AppearanceObject
        Public Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel

        Public Sub Show(ByVal owner As Form, ByVal caption As String, ByVal text As String)
            Show(owner, New AlertInfo(caption, text))
        End Sub

        Public Sub Show(ByVal owner As Form, ByVal caption As String, ByVal text As String, ByVal image As Image)
            Show(owner, New AlertInfo(caption, text, image))
        End Sub

        Public Sub Show(ByVal owner As Form, ByVal caption As String, ByVal text As String, ByVal hotTrackedText As String)
            Show(owner, New AlertInfo(caption, text, hotTrackedText))
        End Sub

        Public Sub Show(ByVal owner As Form, ByVal caption As String, ByVal text As String, ByVal hotTrackedText As String, ByVal image As Image)
            Show(owner, New AlertInfo(caption, text, hotTrackedText, image))
        End Sub

        Public Sub Show(ByVal owner As Form, ByVal caption As String, ByVal text As String, ByVal hotTrackedText As String, ByVal image As Image, ByVal tag As Object)
            Show(owner, New AlertInfo(caption, text, hotTrackedText, image, tag))
        End Sub

        ''' <summary>
        ''' Every window goes at the bottom right of the primary screen's working area, stacked
        ''' upward, whatever owner and FormLocation say, and appears at once; DevExpress places it
        ''' by FormLocation and animates it.
        ''' </summary>
        Public Sub Show(ByVal owner As Form, ByVal info As AlertInfo)
            If FormMaxCount > 0 AndAlso mForms.Count >= FormMaxCount Then mForms(0).Close()
            Dim form As New AlertForm(Me, info)
            Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
            Dim top As Integer = area.Bottom
            For Each other As AlertForm In mForms
                top = Math.Min(top, other.Top)
            Next
            form.Location = New Point(area.Right - form.Width - 8, top - form.Height - 8)
            RaiseEvent BeforeFormShow(Me, New AlertFormEventArgs(form))
            mForms.Add(form)
            RaiseEvent FormLoad(Me, New AlertFormLoadEventArgs(form))
            form.Show()
        End Sub

        Friend Sub RaiseAlertClick(ByVal form As AlertForm)
            RaiseEvent AlertClick(Me, New AlertClickEventArgs(form.Info, form))
        End Sub

        Friend Sub RaiseButtonClick(ByVal form As AlertForm, ByVal button As AlertButton)
            RaiseEvent ButtonClick(Me, New AlertButtonClickEventArgs(button, form.Info, form))
        End Sub

        Friend Sub RaiseFormClosing(ByVal form As AlertForm, ByVal e As AlertFormClosingEventArgs)
            RaiseEvent FormClosing(Me, e)
        End Sub

        Friend Sub FormClosedBy(ByVal form As AlertForm)
            mForms.Remove(form)
            RaiseEvent FormClosed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                For Each form As AlertForm In mForms.ToArray()
                    form.Close()
                Next
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace

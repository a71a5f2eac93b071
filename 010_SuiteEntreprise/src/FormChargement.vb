' Loading screen shown while the main form prepares its objects on a background worker. The
' constructor applies the branding chosen by gblnAfficherLogoTurbo and wires the worker's DoWork
' handler, and Load resets the gauge and starts the worker. DoWork hands the preload to the main
' form's thread through Invoke. Progress events either advance the gauge by a fixed step or
' replace the status text. Completion turns the preload's Boolean into DialogResult OK or Abort,
' which closes the form when it is shown with ShowDialog.
Imports TurboDLL

Public Class FormChargement
    ''' <summary>
    ''' Written by DoWork on the worker thread and read by RunWorkerCompleted on the UI thread; it
    ''' starts True, so it becomes False only when the preload returns False.
    ''' </summary>
    Dim blnPrechargementOK As Boolean = True
    ''' <summary>
    ''' Signature matches PreChargementObjetsMainForm, so Invoke can run it and return its Boolean
    ''' boxed as Object.
    ''' </summary>
    Public Delegate Function PreLoadFormPrincipale_Delegate() As Boolean

    Public Sub New()
        Me.InitializeComponent()

        Me.Icon = General.IconeSuiteEntreprise
        Me.Logo.Image = General.LogoSuiteEntreprise

        Me.Text = "Chargement de la " & TurboDLL.General.gstrNomProduit
        Me.lblCopyright.Text = "Copyright © 1995-2016 Exemple Éditions."

        Me.lbSuiteEnt.Text = TurboDLL.General.gstrNomProduit
        ' The same flag picks the colour scheme in Load, so the images shown here and the palette
        ' applied there always match.
        If TurboDLL.General.gblnAfficherLogoTurbo = True Then

            Me.imgSplashBP.Visible = True
            Me.imgSplashCE.Visible = False
            Me.Logo.Visible = True

        Else
            Me.imgSplashBP.Visible = False
            Me.imgSplashCE.Visible = True
            Me.Logo.Visible = False

        End If

        'Récupére en traduction les contrôles
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

        ' DoWork is attached here, unlike the other worker events that use Handles; it must be
        ' attached before Load calls RunWorkerAsync, or the worker would do nothing and complete
        ' with the flag still True.
        AddHandler bgwChargement.DoWork, AddressOf bgwChargement_DoWork
    End Sub

    ''' <summary>
    ''' Forces an immediate repaint whenever the form is activated.
    ''' </summary>
    Private Sub FormChargement_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Marking the request handled stops it from being passed on to the parent control.
    ''' </summary>
    Private Sub FormChargement_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested


        ' Indicate that the help was requested.
        hlpevent.Handled = True
    End Sub
    Private Sub FormChargement_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The scale starts at 0 and the label shows "0%" until the first progress step.
        Me.LinearGauge1.Scales(0).MajorTickCount = 8
        Me.LinearGauge1.Scales(0).Value = 0
        CType(Me.LinearGauge1.Labels(0), DevExpress.XtraGauges.Core.Model.Label).Text = CStr(Me.LinearGauge1.Scales(0).Value) & "%"
        Me.Cursor = Cursors.WaitCursor
        ' None keeps the form open; only RunWorkerCompleted sets a result that closes it.
        Me.DialogResult = Windows.Forms.DialogResult.None

        Me.bgwChargement.RunWorkerAsync()

        ' The grey scheme also recolours the gauge label text and all ten state indicators so they
        ' stay readable on the darker background.
        If TurboDLL.General.gblnAfficherLogoTurbo = True Then
            Me.lcActionEnCours.ForeColor = System.Drawing.ColorTranslator.FromHtml("#27348A")
            Me.lcActionEnCours.BackColor = System.Drawing.ColorTranslator.FromHtml("#c2e1f2")

            Me.GaugeControl1.BackColor = System.Drawing.ColorTranslator.FromHtml("#c2e1f2")
            Me.PanelControlMilieuDroite.BackColor = System.Drawing.ColorTranslator.FromHtml("#c2e1f2")

        Else
            Me.lcActionEnCours.ForeColor = System.Drawing.ColorTranslator.FromHtml("#FFFFFF")
            Me.lcActionEnCours.BackColor = System.Drawing.ColorTranslator.FromHtml("#706F6F")
            Me.GaugeControl1.BackColor = System.Drawing.ColorTranslator.FromHtml("#706F6F")
            Me.PanelControlMilieuDroite.BackColor = System.Drawing.ColorTranslator.FromHtml("#706F6F")
            CType(Me.LabelComponent1, DevExpress.XtraGauges.Core.Model.Label).AppearanceText.TextBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:#FFFFFF")
            CType(Me.LinearScaleStateIndicatorComponent1, DevExpress.XtraGauges.Core.Primitive.BaseLeafPrimitive).Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#706F6F;Style2:White]")
            CType(Me.LinearScaleStateIndicatorComponent2, DevExpress.XtraGauges.Core.Primitive.BaseLeafPrimitive).Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#706F6F;Style2:White]")
            CType(Me.LinearScaleStateIndicatorComponent3, DevExpress.XtraGauges.Core.Primitive.BaseLeafPrimitive).Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#706F6F;Style2:White]")
            CType(Me.LinearScaleStateIndicatorComponent4, DevExpress.XtraGauges.Core.Primitive.BaseLeafPrimitive).Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#706F6F;Style2:White]")
            CType(Me.LinearScaleStateIndicatorComponent5, DevExpress.XtraGauges.Core.Primitive.BaseLeafPrimitive).Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#706F6F;Style2:White]")
            CType(Me.LinearScaleStateIndicatorComponent6, DevExpress.XtraGauges.Core.Primitive.BaseLeafPrimitive).Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#706F6F;Style2:White]")
            CType(Me.LinearScaleStateIndicatorComponent7, DevExpress.XtraGauges.Core.Primitive.BaseLeafPrimitive).Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#706F6F;Style2:White]")
            CType(Me.LinearScaleStateIndicatorComponent8, DevExpress.XtraGauges.Core.Primitive.BaseLeafPrimitive).Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#706F6F;Style2:White]")
            CType(Me.LinearScaleStateIndicatorComponent9, DevExpress.XtraGauges.Core.Primitive.BaseLeafPrimitive).Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#706F6F;Style2:White]")
            CType(Me.LinearScaleStateIndicatorComponent10, DevExpress.XtraGauges.Core.Primitive.BaseLeafPrimitive).Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#706F6F;Style2:White]")

        End If

    End Sub

    Public Sub ChangementTexteChargement(ByVal strTexte As String)
        Me.lcActionEnCours.Text = strTexte
    End Sub

    Public Sub AvancementProgressionProgressBar()
        ' Each call adds a fixed 8.34 whatever the reported percentage; twelve calls give 100.08,
        ' which the label rounds to "100%", and six give 50.04, shown as "50%".
        Me.LinearGauge1.Scales(0).Value = CSng(Me.LinearGauge1.Scales(0).Value + 8.34)
        ' CInt rounds the single to the nearest integer, so 8.34 is shown as "8%".
        CType(Me.LinearGauge1.Labels(0), DevExpress.XtraGauges.Core.Model.Label).Text = CInt(Me.LinearGauge1.Scales(0).Value).ToString() & "%"

    End Sub

    ''' <summary>
    ''' Restores the cursor that Load set to WaitCursor before closing.
    ''' </summary>
    Public Sub FermerLaForm()
        Me.Cursor = Cursors.Default
        Me.Close()

    End Sub

    Friend Sub bgwChargement_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwChargement.ProgressChanged
        ' A percentage of -1 means a text update with the new status in UserState; any other value
        ' only advances the gauge by one step.
        If e.ProgressPercentage <> -1 Then
            AvancementProgressionProgressBar()
        Else
            ChangementTexteChargement(e.UserState.ToString())
        End If
    End Sub

    ''' <summary>
    ''' Builds the main form's objects. They are made on the thread that owns the main form's
    ''' handle (created in its constructor), through Invoke, while the worker waits for the result;
    ''' False turns the completion into Abort.
    ''' </summary>
    Private Sub bgwChargement_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        ' CBool unboxes the Object that Invoke returns; Invoke blocks the worker until the main
        ' form's thread has finished the preload.
        blnPrechargementOK = CBool(General.gfrmMainForm.Invoke(New PreLoadFormPrincipale_Delegate(AddressOf General.gfrmMainForm.PreChargementObjetsMainForm)))
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork returns; any DialogResult other than None closes a modal
    ''' form, so the caller reads OK or Abort.
    ''' </summary>
    Private Sub bgwChargement_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwChargement.RunWorkerCompleted
        If blnPrechargementOK = True Then
            DialogResult = Windows.Forms.DialogResult.OK
        Else
            DialogResult = Windows.Forms.DialogResult.Abort
        End If

    End Sub

End Class

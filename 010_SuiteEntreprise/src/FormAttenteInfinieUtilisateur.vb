''' <summary>
''' The wait window shown while a task of unknown length runs (file cutting, smartphone
''' association, SEPAmail integration...): two lines of text over a bar that keeps moving, until the
''' caller closes it. Texte1 and Texte2 can be changed while it is shown.
''' </summary>
Public Class FormAttenteInfinieUtilisateur
    Inherits DevExpress.XtraEditors.XtraForm

    Private ReadOnly lblTexte1 As New DevExpress.XtraEditors.LabelControl
    Private ReadOnly lblTexte2 As New DevExpress.XtraEditors.LabelControl
    Private ReadOnly pbAttente As New System.Windows.Forms.ProgressBar

    Public Sub New()
        Me.New("Traitement en cours ...", "")
    End Sub

    Public Sub New(ByVal strTexte1 As String, ByVal strTexte2 As String)
        MyBase.New()

        Me.SuspendLayout()
        Me.Icon = General.IconeSuiteEntreprise
        Me.Text = TurboDLL.General.gstrNomProduit
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.ControlBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(380, 110)

        lblTexte1.Location = New Point(15, 15)
        lblTexte1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        lblTexte1.Size = New Size(350, 18)
        lblTexte2.Location = New Point(15, 40)
        lblTexte2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        lblTexte2.Size = New Size(350, 18)
        pbAttente.Location = New Point(15, 70)
        pbAttente.Size = New Size(350, 20)
        pbAttente.Style = ProgressBarStyle.Marquee
        pbAttente.MarqueeAnimationSpeed = 30

        Me.Controls.Add(lblTexte1)
        Me.Controls.Add(lblTexte2)
        Me.Controls.Add(pbAttente)
        Me.ResumeLayout(False)

        Texte1 = strTexte1
        Texte2 = strTexte2
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    ''' <summary>The first line, shown at once.</summary>
    Public Property Texte1 As String
        Get
            Return lblTexte1.Text
        End Get
        Set(ByVal value As String)
            lblTexte1.Text = value
            lblTexte1.Refresh()
        End Set
    End Property

    ''' <summary>The second line, shown at once.</summary>
    Public Property Texte2 As String
        Get
            Return lblTexte2.Text
        End Get
        Set(ByVal value As String)
            lblTexte2.Text = value
            lblTexte2.Refresh()
        End Set
    End Property

    ''' <summary>Painted at once, since the caller goes on working on this same thread.</summary>
    Private Sub FormAttenteInfinieUtilisateur_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Refresh()
    End Sub

End Class

' Shows text handed in at construction in a rich text box and can print it. The constructor keeps
' the text in a field, the Load handler copies it into the box, and the print button sends the
' box's text to the printer picked in a dialog.
Imports ClassImpression
Imports DevExpress.XtraEditors

Public Class FormListeMAJ
    ''' <summary>
    ''' Holds the text between construction and Load, and stays empty when no builder is given.
    ''' </summary>
    Dim strTexteAAfficher As String = ""

    Public Sub New(ByVal sbTexteAAfficherPP As System.Text.StringBuilder, Optional ByVal strTitre As String = "")
        '
        ' Required for Windows Form Designer support
        '

        InitializeComponent()

        Me.Icon = General.IconeSuiteEntreprise

        ' A Nothing builder is replaced so ToString yields empty text instead of failing.
        If sbTexteAAfficherPP Is Nothing Then
            sbTexteAAfficherPP = New System.Text.StringBuilder
        End If
        strTexteAAfficher = sbTexteAAfficherPP.ToString

        ' An empty title keeps the form's existing caption.
        If strTitre <> "" Then
            Me.Text = strTitre
        End If


        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub FormListeMAJ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rtbListeMAJ.Text = strTexteAAfficher

        General.GeneralAfficherForm(Me)

        Dim Imglist As System.Windows.Forms.ImageList = New System.Windows.Forms.ImageList
        Imglist.TransparentColor = System.Drawing.Color.Transparent
        Dim MySkinResources As System.Resources.ResourceManager = System.Resources.ResourceManager.CreateFileBasedResourceManager("images", My.Application.Info.DirectoryPath, Nothing)

        Imglist.Images.Add(CType(MySkinResources.GetObject("toolbar_imprimer"), System.Drawing.Image))

        ' The print icon is the only image added, so it sits at index 0.
        btnImprimer.Image = Imglist.Images(0)
        btnImprimer.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
    End Sub

    Private Sub btnImprimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimer.Click
        Dim MyPrintDialog As New PrintDialog()
        MyPrintDialog.Document = New Printing.PrintDocument
        Dim result As DialogResult = MyPrintDialog.ShowDialog()
        If result = DialogResult.OK Then
            ' Only the printer name is taken from the dialog.
            Dim MyImpression As clsImpression = New clsImpression(rtbListeMAJ.Text, MyPrintDialog.PrinterSettings.PrinterName)
            MyImpression.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            MyImpression.Print()
        End If
    End Sub

  
End Class

' A DevExpress dialog that shows report text given to its constructor, prints it to a printer the
' user picks, and closes on OK.
Imports System.Windows.Forms
Imports System.Drawing.Printing

Public Class FormListeMAJ
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Holds the constructor's text until Load copies it into rtbListeMAJ.
    ''' </summary>
    Dim strTexteAAfficher As String = ""

    Public Sub New(ByVal strTexteAAfficherPP As String, Optional ByVal strTitrePP As String = "Rapport")
        MyBase.New()
        InitializeComponent()
        Me.Icon = Main.IconeSuiteEntreprise

        strTexteAAfficher = strTexteAAfficherPP
        LienHypertexte.Visible = False

        Me.Text = strTitrePP
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub FormListeMAJ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form is shown and repainted before the text box is filled.
        Me.Visible = True
        Refresh()
        rtbListeMAJ.Text = strTexteAAfficher
    End Sub

    Private Sub bntImprimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntImprimer.Click
        Dim monPrintDialog As PrintDialog

        monPrintDialog = New PrintDialog
        monPrintDialog.Document = New PrintDocument

        If (monPrintDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            ' Only the chosen printer name is passed on, so other dialog choices such as copies
            ' are not used. The current box text is printed, not the stored field.
            Dim clsImpression1 As ClassImpression.clsImpression = New ClassImpression.clsImpression(rtbListeMAJ.Text, monPrintDialog.PrinterSettings.PrinterName)
            clsImpression1.Font = New Font("Microsoft Sans Serif", 8.25!)
            clsImpression1.Print()
        End If
    End Sub

    Private Sub LienHypertexte_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LienHypertexte.LinkClicked
        Dim ChemineFICHIER As String = "C:\test.csv"

        Try
            ' Opens the file with its associated program. Any exception, such as a missing file,
            ' is swallowed.
            System.Diagnostics.Process.Start(ChemineFICHIER)
        Catch ex As Exception
        End Try
    End Sub
End Class

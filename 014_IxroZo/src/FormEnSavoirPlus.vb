' An information dialog that shows branding images and the update notes listed in accueil.XML, a
' file in the application's startup folder. The constructor takes the icon and images from Logo
' and shows the turbo logo only when Logo.gblnAfficherLogoTurbo is True. On Load, the XML is read
' into a DataSet, and the rows of its TURBOUPDATE table are joined into the rich text box. Any
' failure shows a fixed message instead.
Imports System.Xml
Imports System.Data
Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Public Class FormEnSavoirPlus
    Inherits DevExpress.XtraEditors.XtraForm

    Sub New()

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.Icon = Logo.IconeSuiteEntreprise
        Me.pbLogo.Image = Logo.LogoSuiteEntreprise
        Me.pbGroupe.Image = Logo.LogoBandeau

        If Logo.gblnAfficherLogoTurbo = True Then
            Me.imgLogoTurbo.Visible = True
        Else
            Me.imgLogoTurbo.Visible = False
        End If

        ' The box is fixed at 132x50 and StretchImage scales any LogoTurbo image to fill it.
        Me.imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        Me.imgLogoTurbo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLogoTurbo.Image = Logo.LogoTurbo

    End Sub
  



    ''' <summary>
    ''' Marking the request handled stops the help request from passing on to parent controls.
    ''' </summary>
    Private Sub FormAPropos_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Faire savoir que la requête Help est traitée.
        hlpevent.Handled = True
    End Sub

    Private Sub FormAPropos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Récupère la version de l'application
        Dim strVersion As String = Application.ProductVersion
        Dim strDir As String = Path.Combine(Application.StartupPath, "accueil.XML")
        Dim strUpdate As String = ""


        Me.Focus()
        Try
            Dim xeDataSet As New DataSet
            Dim xeRow As DataRow


            ' This throws if the file is missing or is not valid XML, and the Catch below then
            ' shows the error text.
            xeDataSet.ReadXml(strDir)

            ' Parcours les tables contenues dans le DataSet
            If xeDataSet.Tables.Count > 0 Then
                Dim tblTables As DataTableCollection = xeDataSet.Tables
                Dim tblTable As DataTable
                For Each tblTable In tblTables

                    ' Teste le nom de la table de manière à différencier les sous-dataset
                    Select Case tblTable.TableName
                        Case "TURBOUPDATE"
                            For Each xeRow In tblTable.Rows
                                ' Rows whose VERSION and EVOLUTIONS are both empty are skipped;
                                ' VERSION "2.1" with EVOLUTIONS "Fix" adds "Version 2.1", a blank
                                ' line, "Fix" and a line break.
                                If xeRow("VERSION") <> "" OrElse xeRow("EVOLUTIONS") <> "" Then
                                    strUpdate += "Version " & xeRow("VERSION") & vbCrLf & vbCrLf & xeRow("EVOLUTIONS") & vbCrLf
                                End If
                            Next
                    End Select

                Next
            End If
            ' This swaps the two-character sequences that é and è become when UTF-8 text is read
            ' as Latin-1.
            Me.rtbListeMAJ.Text = strUpdate.Replace("Ã©", "é").Replace("Ã¨", "è")

        Catch ex As System.Exception
            strUpdate = "Le fichier contenant la liste des mises à jour est absent ou son contenu est incorrect"
            Me.rtbListeMAJ.Text = strUpdate

        End Try

    End Sub

    Private Sub BtnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnnuler.Click
        ' Setting DialogResult closes a modally shown form, and the caller receives OK.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

    End Sub
End Class

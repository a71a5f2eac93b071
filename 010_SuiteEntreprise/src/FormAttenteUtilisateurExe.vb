''' <summary>
''' A waiting window that shows a caller-supplied title and, for a known progress file in the
''' application folder, copies that file's message and progress into a label and progress bar. The
''' constructor stores the title and file name, Load picks the first message and starts TimerMain,
''' and each tick rereads the file from the start. Only "TFC.EVOL" is read on ticks; "TFC.INST" just
''' gets the fixed message. Clicking the close picture stops DataGrid1's threadManager thread, if
''' still alive, before closing.
''' </summary>
Public Class FormAttenteUtilisateurExe

    Private strTitre As String = Nothing
    Private strFile As String = Nothing
    Public Sub New(ByVal strTitrePP As String, ByVal strFileNamePP As String)

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.Icon = General.IconeSuiteEntreprise
        strTitre = strTitrePP
        strFile = strFileNamePP
        lblTitre.Text = strTitre

        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    Private Sub FormAttenteUtilisateur_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblTexte.Text = ""
        ' The name is uppercased, so any letter case matches; any other file name leaves the label
        ' empty.
        Select Case strFile.ToUpper
            Case "TFC.EVOL"
                lblTexte.Text = "Conversion en cours..."
            Case "TFC.INST"
                lblTexte.Text = "Conversion en cours..."
        End Select
        TimerMain.Start()
    End Sub

    Private Sub TimerMain_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerMain.Tick
        Dim strLine As String
        Select Case strFile.ToUpper
            Case "TFC.EVOL"
                Try
                    ' The whole file is read on every tick, so the last MSG1=, COURANT= or MAX=
                    ' line in it decides what is shown.
                    Using FileInst As New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\" & strFile)
                        While Not FileInst.EndOfStream
                            strLine = FileInst.ReadLine
                            If strLine.StartsWith("MSG1=") Then
                                lblTexte.Text = strLine.Substring("MSG1=".Length)
                            End If
                            If strLine.StartsWith("COURANT=") Then
                                ' Maximum is raised before EditValue is set, so a value above it
                                ' still fits: COURANT=150 with Maximum 100 sets Maximum to 150,
                                ' then the value to 150.
                                If ProgressBarMain.Properties.Maximum < strLine.Substring("COURANT=".Length) Then
                                    ProgressBarMain.Properties.Maximum = strLine.Substring("COURANT=".Length)
                                End If
                                ProgressBarMain.EditValue = strLine.Substring("COURANT=".Length)
                            End If
                            If strLine.StartsWith("MAX=") Then
                                ProgressBarMain.Properties.Maximum = strLine.Substring("MAX=".Length)
                            End If

                        End While
                    End Using
                Catch
                End Try
        End Select
    End Sub

    Private Sub FormAttenteUtilisateurExe_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub PictureEditClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureEditClose.Click
        If DataGrid1.threadManager.IsAlive = True Then
            DataGrid1.threadManager.Abort()
        End If
        Me.Close()
    End Sub

End Class

' Asks for a merge-letter file name and, when the dialog is confirmed with OK, checks it, appends
' ".rtf" if missing and creates an empty file of that name in the data folder. Any failed check
' cancels the closing, so the dialog stays open for correction. Callers read the result through
' SelectedFile, which is empty unless OK was used.
Imports TurboDLL
Public Class FormChoixNomLettreFusion


    Sub New()

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()
        '
        Me.Icon = General.IconeSuiteEntreprise

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        '-----------------------------------------
        ' Traduction Automatique (ne PAS effectuer avant Initializecomponent
        '-----------------------------------------
        Call TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    Private Sub FormChoixNomLettreFusion_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim IsCorrect As Boolean

        ' Any result other than OK clears the text, so SelectedFile returns an empty string.
        If Me.DialogResult <> System.Windows.Forms.DialogResult.OK Then
            TextEditFile.Text = ""

        Else

            ' Path separators are among the invalid file-name characters, so the name cannot point
            ' outside the data folder.
            Dim liste As New System.Collections.Generic.List(Of Char)(IO.Path.GetInvalidFileNameChars())

            IsCorrect = True

            For Each caractere As Char In TextEditFile.Text.Trim
                If liste.Contains(caractere) Then
                    IsCorrect = False
                    Exit For
                End If
            Next

            If Not IsCorrect OrElse TextEditFile.Text.Trim.Length = 0 Then
                Call Alerte1.AlerteAfficherMessage(8977, "", "", "")
                e.Cancel = True
            Else

                ' l'extension du fichier est bien en ".rtf"
                If Not TextEditFile.Text.Trim.ToUpper.EndsWith(".RTF") Then
                    TextEditFile.Text &= ".rtf"
                End If

                ' An existing file is refused rather than overwritten.
                If IO.File.Exists(IO.Path.Combine(BaseDeDonnees.gstrCheminDonnees, TextEditFile.Text.Trim)) Then
                    Call Alerte1.AlerteAfficherMessage(5932, "", "", "")
                    e.Cancel = True
                    Exit Sub
                Else
                    Try
                        ' The empty Using block creates a zero-byte file and releases it at once.
                        Using writer As New System.IO.StreamWriter(IO.Path.Combine(BaseDeDonnees.gstrCheminDonnees, TextEditFile.Text.Trim))
                        End Using
                    Catch ex As Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                        e.Cancel = True
                    End Try
                End If

            End If

        End If


    End Sub

    Public ReadOnly Property SelectedFile() As String
        Get
            ' Trimmed to match the name used when the file was created.
            Return TextEditFile.Text.Trim
        End Get

    End Property

End Class

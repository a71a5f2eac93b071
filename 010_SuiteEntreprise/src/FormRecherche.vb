Public Class FormRecherche

#Region " Déclarations "
    Public RichTextBox As RichTextBox
    Public frm As Form
    Friend IndexRecherche As Integer
#End Region

    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()
        Me.Icon = IconeSuiteEntreprise


        TurboDLL.General.GeneralRechercherControlATraduire(Me)
        'Ajoutez une initialisation quelconque après l'appel InitializeComponent()

    End Sub

#Region " Boutons "

#Region " Annuler "
    Friend Sub btnAnnuler_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        Me.Dispose()
    End Sub
#End Region

#Region " Poursuivre "
    Private Sub txtRecherche_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRecherche.TextChanged
        If txtRecherche.Text.Length > 0 Then
            Me.btnPoursuivre.Enabled = True
            ' A new search text restarts from the beginning.
            IndexRecherche = 0
        Else
            Me.btnPoursuivre.Enabled = False
        End If
    End Sub

    Friend Sub btnPoursuivre_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPoursuivre.Click
        If Me.TrouveTexte = False Then
            Alerte1.AlerteAfficherMessage(8406, "", "", "") 'Le texte recherché n'a pu être trouvé.
        End If
    End Sub
#End Region

#End Region '/SECTION BOUTONS

    Friend Sub frmRecherche_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Met le focus sur le textbox
        txtRecherche.Select()
    End Sub

    ''' <summary>
    ''' Selects the next match in RichTextBox from IndexRecherche and returns True, or returns False
    ''' and rewinds to 0 so the next search restarts at the top.
    ''' </summary>
    Friend Function TrouveTexte() As Boolean
        'Cherche le mot dans le rtb
        If chkEntier.Checked = True Then
            ' When both boxes are checked, whole-word and match-case apply together.
            Me.IndexRecherche = Me.RichTextBox.Find(Me.txtRecherche.Text, Me.IndexRecherche, RichTextBoxFinds.WholeWord Or If(chkCasse.Checked, RichTextBoxFinds.MatchCase, RichTextBoxFinds.None))
        ElseIf chkCasse.Checked = True Then
            Me.IndexRecherche = Me.RichTextBox.Find(Me.txtRecherche.Text, Me.IndexRecherche, RichTextBoxFinds.MatchCase)
        Else
            Me.IndexRecherche = Me.RichTextBox.Find(Me.txtRecherche.Text, Me.IndexRecherche, RichTextBoxFinds.None)
        End If

        'Positionne le focus dans le rtb
        Me.RichTextBox.Focus()

        'Balaye le rtb complètement. Si rien n'est trouvé, IndexRecherche=-1
        If Me.IndexRecherche = -1 Then
            Me.IndexRecherche = 0
            Return False

        Else
            ' The next search resumes one character past the match start, so overlapping matches
            ' count: "aa" in "aaa" is found at 0, then at 1.
            Me.IndexRecherche = Me.IndexRecherche + 1
            Return True
        End If
    End Function

End Class

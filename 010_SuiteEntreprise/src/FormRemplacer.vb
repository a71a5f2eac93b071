Public Class FormRemplacer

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
    Private Sub btnRemplacer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemplacer.Click
        ' An empty selection means no match is selected yet, so nothing is replaced; otherwise the
        ' next match is selected for the following click.
        If Me.RichTextBox.SelectedText.Length > 0 Then
            Me.Remplacer()
            TrouveTexte()
        End If
    End Sub

    Public Sub txtRecherche_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRecherche.TextChanged
        If txtRecherche.Text.Length > 0 Then
            Me.btnPoursuivre.Enabled = True
            Me.btnRemplacer.Enabled = True
            Me.btnRemplacerTout.Enabled = True
            ' A new search text restarts from the beginning.
            IndexRecherche = 0
        Else
            Me.btnPoursuivre.Enabled = False
            Me.btnRemplacer.Enabled = False
            Me.btnRemplacerTout.Enabled = False
        End If
    End Sub

    Private Sub btnRemplacerTout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemplacerTout.Click
        If Me.TrouveTexte = False Then
            Alerte1.AlerteAfficherMessage(8406, "", "", "") 'Le texte recherché n'a pu être trouvé.
            Exit Sub
        End If

        'Effectue des remplacements tant que le texte est trouvé
        Me.Remplacer()
        ' The first replacement is done before the loop; with three matches the loop runs twice
        ' and reports 3.
        Dim Compteur As Integer = 1
        ' Each search resumes just after the previously inserted text, and the final failed
        ' search rewinds IndexRecherche to 0.
        Do Until Me.TrouveTexte = False
            Me.Remplacer()
            Compteur = Compteur + 1
        Loop
        Alerte1.AlerteAfficherMessage(1101, CStr(Compteur), "", "") 'Remplacements effectués : XXX
    End Sub

    ''' <summary>
    ''' Pastes over the current selection, so it must follow a successful TrouveTexte; the clipboard
    ''' keeps the replacement text afterwards.
    ''' </summary>
    Private Sub Remplacer()
        'Remplace le mot trouvé dans le rtb par le mot de remplacement
        Clipboard.SetDataObject(CStr(Me.txtRemplace.Text))
        Me.RichTextBox.Paste()
        Me.IndexRecherche = Me.RichTextBox.SelectionStart
    End Sub

#End Region

    Friend Sub btnAnnuler_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        Me.Dispose()
    End Sub

    Friend Sub btnPoursuivre_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPoursuivre.Click
        If Me.TrouveTexte = False Then
            Alerte1.AlerteAfficherMessage(8406, "", "", "") 'Le texte recherché n'a pu être trouvé.
        End If
    End Sub

    Friend Sub frmRecherche_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Met le focus sur le textbox
        txtRecherche.Select()
    End Sub

    Friend Function TrouveTexte() As Boolean
        'Cherche le mot dans le rtb
        If chkEntier.Checked = True Then
            ' When both boxes are checked, whole-word and match-case are combined.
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
            Me.IndexRecherche = Me.IndexRecherche + 1
            Return True
        End If
    End Function

End Class

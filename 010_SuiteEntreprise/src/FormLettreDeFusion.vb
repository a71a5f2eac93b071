' Lets the user edit an RTF template in a RichTextBox built entirely in code. A toolstrip sets
' style, font, colour and alignment, and a side list of merge-field names inserts a field at the
' caret on double-click. The constructor fixes the file path, the read-only flag, the database
' object and whether the list shows. Load reads the file and fills the list, choosing the field
' names first by database object, then by file name, then by the selected navigation node.
' Enregistrer writes RTF back, creating the folder first, and closes with OK; Annuler closes with
' Cancel.
Imports System.IO
Imports TurboDLL
Imports TurboDLL.AccesModules

''' <summary>
''' Editor of a merge letter or mail template (.rtf in the data folder): the text with its
''' font, bold, italic, underline, colour and alignment, and the merge fields, inserted as
''' « << NAME >> », the names that the merging code of the letter replaces (the signers' mail of
''' the Parapheur base, the mandate letters, the history letters of the selected node). A missing
''' file is created on saving.
''' </summary>
Public Class FormLettreDeFusion
    Inherits DevExpress.XtraEditors.XtraForm

    Private ReadOnly strFichier As String
    Private ReadOnly blnLectureSeule As Boolean
    ''' <summary>
    ''' Used only in an Object.Equals test against the Parapheur module's database to pick that
    ''' field set; Nothing skips the test.
    ''' </summary>
    Private ReadOnly objBdd As Object
    Private ReadOnly blnAfficherChamps As Boolean

    Private ReadOnly tsOutils As New ToolStrip
    Private WithEvents rtbLettre As New RichTextBox
    Private WithEvents lbChamps As New ListBox
    Private ReadOnly pnlBoutons As New Panel
    Private WithEvents sbEnregistrer As New DevExpress.XtraEditors.SimpleButton
    Private ReadOnly sbAnnuler As New DevExpress.XtraEditors.SimpleButton

    Public Sub New(ByVal strFichierPP As String, ByVal blnLectureSeulePP As Boolean, ByVal objBddPP As Object, ByVal blnAfficherChampsPP As Boolean)
        MyBase.New()
        strFichier = strFichierPP
        blnLectureSeule = blnLectureSeulePP
        objBdd = objBddPP
        blnAfficherChamps = blnAfficherChampsPP

        Me.SuspendLayout()
        Me.Icon = General.IconeSuiteEntreprise
        Me.Text = "Lettre de fusion"
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(860, 560)

        ' Each style button toggles its own FontStyle bit on the selection, through Bouton and
        ' BasculerStyle.
        tsOutils.Items.Add(Bouton("G", FontStyle.Bold))
        tsOutils.Items.Add(Bouton("I", FontStyle.Italic))
        tsOutils.Items.Add(Bouton("S", FontStyle.Underline))
        tsOutils.Items.Add(New ToolStripSeparator)
        tsOutils.Items.Add(New ToolStripButton("Police...", Nothing, AddressOf ChoisirPolice))
        tsOutils.Items.Add(New ToolStripButton("Couleur...", Nothing, AddressOf ChoisirCouleur))
        tsOutils.Items.Add(New ToolStripSeparator)
        ' Alignment applies to the paragraphs the selection touches, or to the caret's paragraph.
        tsOutils.Items.Add(New ToolStripButton("Gauche", Nothing, Sub() rtbLettre.SelectionAlignment = HorizontalAlignment.Left))
        tsOutils.Items.Add(New ToolStripButton("Centre", Nothing, Sub() rtbLettre.SelectionAlignment = HorizontalAlignment.Center))
        tsOutils.Items.Add(New ToolStripButton("Droite", Nothing, Sub() rtbLettre.SelectionAlignment = HorizontalAlignment.Right))

        rtbLettre.Dock = DockStyle.Fill
        ' In read-only mode typing is blocked here, Enregistrer is disabled and double-clicks on
        ' the field list do nothing.
        rtbLettre.ReadOnly = blnLectureSeule
        rtbLettre.AcceptsTab = True
        lbChamps.Dock = DockStyle.Right
        lbChamps.Width = 220
        ' Hidden when not asked for, but Load still fills it.
        lbChamps.Visible = blnAfficherChamps
        sbEnregistrer.Text = "Enregistrer"
        sbEnregistrer.Enabled = Not blnLectureSeule
        ' Absolute positions inside the 40-pixel panel, with no anchoring, so widening the form
        ' does not move the buttons.
        sbEnregistrer.Location = New Point(680, 8)
        sbAnnuler.Text = "Annuler"
        sbAnnuler.DialogResult = DialogResult.Cancel
        sbAnnuler.Location = New Point(765, 8)
        pnlBoutons.Dock = DockStyle.Bottom
        pnlBoutons.Height = 40
        pnlBoutons.Controls.AddRange(New Control() {sbEnregistrer, sbAnnuler})

        ' Docking follows the reverse of the order controls are added. The bottom panel and the
        ' toolstrip take their edges first, then the list takes the right side, and the text box
        ' fills what is left.
        Me.Controls.Add(rtbLettre)
        Me.Controls.Add(lbChamps)
        Me.Controls.Add(tsOutils)
        Me.Controls.Add(pnlBoutons)
        ' Escape closes with Cancel. No AcceptButton is set, so Enter stays in the letter as a new
        ' line.
        Me.CancelButton = sbAnnuler
        Me.ResumeLayout(False)
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    ''' <summary>
    ''' The lambda captures the style passed in, so each button flips only its own bit. The caption
    ''' is drawn in that style.
    ''' </summary>
    Private Function Bouton(ByVal strTexte As String, ByVal style As FontStyle) As ToolStripButton
        Dim tsb As New ToolStripButton(strTexte)
        tsb.Font = New Font(tsb.Font, style)
        AddHandler tsb.Click, Sub() BasculerStyle(style)
        Return tsb
    End Function

    Private Sub BasculerStyle(ByVal style As FontStyle)
        ' SelectionFont is Nothing when the selection mixes fonts, so the control's base font is
        ' used instead. XOR flips one bit: Bold|Italic Xor Bold gives Italic, so one click sets
        ' the style and the next clears it. On a mixed selection, the whole selection takes the
        ' base font's family and size.
        Dim police As Font = If(rtbLettre.SelectionFont, rtbLettre.Font)
        rtbLettre.SelectionFont = New Font(police, police.Style Xor style)
    End Sub

    Private Sub ChoisirPolice(ByVal sender As Object, ByVal e As EventArgs)
        Using dlg As New FontDialog
            ' The dialog starts from the same fallback font; cancelling leaves the selection
            ' unchanged.
            dlg.Font = If(rtbLettre.SelectionFont, rtbLettre.Font)
            If dlg.ShowDialog(Me) = DialogResult.OK Then rtbLettre.SelectionFont = dlg.Font
        End Using
    End Sub

    Private Sub ChoisirCouleur(ByVal sender As Object, ByVal e As EventArgs)
        Using dlg As New ColorDialog
            ' The dialog starts from the selection's colour; cancelling leaves it unchanged.
            dlg.Color = rtbLettre.SelectionColor
            If dlg.ShowDialog(Me) = DialogResult.OK Then rtbLettre.SelectionColor = dlg.Color
        End Using
    End Sub

    Private Sub FormLettreDeFusion_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' With no path, the form keeps its default title and an empty editor, and the field list
        ' is left unfilled.
        If strFichier Is Nothing Then Exit Sub
        Me.Text = TurboDLL.General.Traduire("Lettre de fusion") & " - " & Path.GetFileName(strFichier)
        If File.Exists(strFichier) Then
            Try
                ' LoadFile with RichText raises ArgumentException on content that isn't valid RTF.
                ' The catch then reads the file as plain text in the system's default code page.
                rtbLettre.LoadFile(strFichier, RichTextBoxStreamType.RichText)
            Catch ex As ArgumentException
                ' Not RTF: the template is read as text.
                rtbLettre.Text = File.ReadAllText(strFichier, System.Text.Encoding.Default)
            End Try
        End If
        ' Cleared first, so loading again does not duplicate the names.
        lbChamps.Items.Clear()
        For Each strChamp As String In ChampsDeFusion()
            lbChamps.Items.Add(strChamp)
        Next
    End Sub

    ''' <summary>The merge fields the merging code of this letter knows.</summary>
    Private Function ChampsDeFusion() As String()
        ' This test comes first, so a Parapheur letter gets the signers' fields whatever its file
        ' name or the selected node.
        If objBdd IsNot Nothing AndAlso Object.Equals(objBdd, ListeModule.ModuleParapheur.BDD()) Then
            Return New String() {"SOCIETE", "BANQUE", "CHEMIN COMPLET FICHIER", "MONTANT TOTAL", "NOM FICHIER", "RIB/IBAN", "INTITULE DU COMPTE", "TYPE_OPERATION"}
        End If
        ' Compared in invariant upper case, so any casing of the two mandate file names matches. A
        ' null path becomes an empty name and falls through to the node test.
        Dim strNom As String = Path.GetFileName(If(strFichier, "")).ToUpperInvariant
        If strNom = "LETTREMIGRATION.RTF" OrElse strNom = "LETTRENOTIFICATION.RTF" Then
            Return New String() {"NOM OU RAISON SOCIALE", "ADRESSE 1", "ADRESSE 2", "CP VILLE", "DESTINATAIRE", "SIRET", "ICS", "REFERENCE MANDAT", "IBAN",
                                 "ADRESSE 1 DESTINATAIRE", "ADRESSE 2 DESTINATAIRE", "PROCHAIN PRELEVEMENT", "DATE PRELEVEMENT", "REFERENCE_DESTINATAIRE",
                                 "MAIL DESTINATAIRE", "DATE CREATION MANDAT"}
        End If
        ' Otherwise the navigation node selected in the main window picks the set, and any node
        ' not listed gets the Case Else set.
        Select Case General.gstrNoeudSelectionne
            Case ListeModule.ModuleVirement.VIR_HISTORIQUE, ListeModule.ModulePrelevement.PREL_HISTORIQUE
                Return New String() {"NOM OU RAISON SOCIALE", "ADRESSE", "COMPLEMENT ADRESSE", "CODE POSTAL", "VILLE", "TELEPHONE", "MONTANT", "MONNAIE",
                                     "LIBELLE", "REFERENCE", "DATE EXECUTION", "DATE DU JOUR", "RIB", "BANQUE", "SOCIETE"}
            Case ListeModule.ModuleVIREUR.VIREUR_HISTORIQUE
                Return New String() {"NOM OU RAISON SOCIALE", "ADRESSE 1", "ADRESSE 2", "ADRESSE 3", "TELEPHONE", "MONTANT", "MONNAIE", "MOTIF 1",
                                     "REF OPERATION", "DATE EXECUTION", "DATE DU JOUR", "IBAN", "BANQUE", "SOCIETE"}
            Case ListeModule.ModuleSEPADebitDirect.SDD_HISTORIQUE
                Return New String() {"NOM OU RAISON SOCIALE", "ADRESSE 1", "ADRESSE 2", "ADRESSE 3", "TELEPHONE", "MONTANT", "MONNAIE", "MOTIF 1",
                                     "REF OPERATION", "DATE EXECUTION", "DATE DU JOUR", "IBAN", "BANQUE", "SOCIETE", "REFERENCE MANDAT", "ICS", "CP VILLE",
                                     "DESTINATAIRE", "ADRESSE 1 DESTINATAIRE", "ADRESSE 2 DESTINATAIRE", "MAIL DESTINATAIRE", "DATE PRELEVEMENT", "PROCHAIN PRELEVEMENT"}
            Case Else
                Return New String() {"NOM OU RAISON SOCIALE", "ADRESSE 1", "ADRESSE 2", "ADRESSE 3", "TELEPHONE", "MONTANT", "MONNAIE", "MOTIF 1",
                                     "REF OPERATION", "DATE EXECUTION", "DATE DU JOUR", "IBAN", "BANQUE", "SOCIETE", "CP VILLE", "DESTINATAIRE",
                                     "ADRESSE 1 DESTINATAIRE", "ADRESSE 2 DESTINATAIRE", "MAIL DESTINATAIRE", "DATE PRELEVEMENT", "PROCHAIN PRELEVEMENT"}
        End Select
    End Function

    Private Sub lbChamps_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lbChamps.DoubleClick
        If blnLectureSeule OrElse lbChamps.SelectedItem Is Nothing Then Exit Sub
        ' Replaces the selection, or inserts at the caret, with the field in the << NAME >> form
        ' with a space inside each bracket. Focus then goes back to the letter so typing can
        ' continue.
        rtbLettre.SelectedText = "<< " & lbChamps.SelectedItem.ToString & " >>"
        rtbLettre.Focus()
    End Sub

    Private Sub sbEnregistrer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles sbEnregistrer.Click
        Try
            ' Creates the folder if it is missing and does nothing when it exists. Any error is
            ' shown, and the form stays open with its edits.
            Directory.CreateDirectory(Path.GetDirectoryName(strFichier))
            rtbLettre.SaveFile(strFichier, RichTextBoxStreamType.RichText)
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class

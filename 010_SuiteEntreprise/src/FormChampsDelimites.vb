Imports TurboDLL.General
Imports System.Text
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Text.RegularExpressions

Public Class FormChampsDelimites

#Region "Variables"
    ''' <summary>
    ''' Only the constructor and the reset write this list. Clicks, Positionner and Supprimer change
    ''' the box only, so any reload redraws from this list and drops the separators edited since.
    ''' </summary>
    Private _lstDelimiteurs As New List(Of Integer)

#End Region

#Region "Initialisations"
    ''' <summary>
    ''' Constructeur
    ''' Remarque : ici les délimiteurs sont déjà existants et ils ont été récupéré de la base...
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal strCheminFichierSource As String, ByVal lstDelimiteurs As List(Of Integer))

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Centrer la fenêtre
        GeneralAfficherForm(Me)

        ' Ajouter une icône
        Me.Icon = IconeSuiteEntreprise

        ' A fixed-width font keeps each character column aligned from line to line, so one pipe
        ' per line forms a visible vertical separator.
        RichTextBox1.Font = New Font(FontFamily.GenericMonospace, 10)
        RichTextBox1.ReadOnly = False
        ' Any load this assignment triggers runs with the initial empty list. The chargerFichier
        ' call below clears the box and redraws with the supplied list.
        btnCheminFichierSource.Text = strCheminFichierSource

        ' Affecter les délimiteurs prédéfinis en input
        _lstDelimiteurs = lstDelimiteurs

        ' On charge le fichier...
        chargerFichier()

    End Sub
#End Region

#Region "Méthodes"
    ''' <summary>
    ''' Chargement du fichier dans le rich text box 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub chargerFichier()
        Try
            ' En premier lieu, on se fait un tableau des 5 premières lignes de la source
            Dim maListeDes5PremieresLigneDeLaSource As New List(Of String)

            ' A missing path leaves the box empty, and no separators are drawn.
            If File.Exists(btnCheminFichierSource.Text) Then

                ' Encoding.Default is the system ANSI code page.
                Using mySourceReader As StreamReader = New StreamReader(btnCheminFichierSource.Text, Encoding.Default)
                    Dim cpt As Integer = 0
                    ' Always five entries. Past the end of the file, ReadLine returns Nothing for
                    ' the remaining ones.
                    While cpt < 5
                        cpt += 1
                        maListeDes5PremieresLigneDeLaSource.Add(mySourceReader.ReadLine)
                    End While
                End Using
            End If

            RichTextBox1.Clear()
            RichTextBox1.SelectionColor = Color.Black
            RichTextBox1.Lines = maListeDes5PremieresLigneDeLaSource.ToArray
            RichTextBox1.SelectionColor = Color.Black

            ' Must come after the text is set, since separators are inserted into the displayed
            ' lines. Errors here or while reading are swallowed by the empty Catch.
            PlacerPropositionDelimiteurs()

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Preoposition d'ajout de délimiteurs, soit en fonction d'un proposition, soit en fonction d'une liste existante donnée en paramètre
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PlacerPropositionDelimiteurs()
        ' Dans le cas où la liste n'est pas définie, elle nous sert de liste de sortie
        If _lstDelimiteurs Is Nothing OrElse _lstDelimiteurs.Count = 0 Then

            ' Nous proposons de pister les espaces sur la première ligne
            If RichTextBox1.Lines.Length = 0 Then Exit Sub

            ' Récupérationion de la première ligne
            Dim myFirstLine As String = RichTextBox1.Lines(0)
            If TurboDLL.General.IsEmpty(myFirstLine, True) Then Exit Sub

            ' Récupération par expression régulière de toutes les occurences suivies d'un espace
            Dim myPatternPourTrouverToutesLesOccurencesDEspaces As String = "\s+"
            ' A run of several whitespace characters is a single match, so it gets one separator,
            ' at its first character.
            Dim myMatchs As MatchCollection = Regex.Matches(myFirstLine, myPatternPourTrouverToutesLesOccurencesDEspaces)
            Dim iIndexRelativeLigne As Integer = 0
            Dim i As Integer

            ' Boucler pour remplacer les espaces
            For i = 0 To myMatchs.Count - 1
                ' Each inserted pipe pushes later columns right, so the n-th run goes n positions
                ' further. For "AB  CD EF" the runs start at 2 and 6, the pipes go to 2 then 7,
                ' and the line becomes "AB|  CD| EF".
                Me.AjouterOuSupprimerLigne(myMatchs(i).Index + iIndexRelativeLigne)
                iIndexRelativeLigne += 1
            Next


        Else 'Sinon, prédéfinition via la liste _lstDelimiteurs 

            ' The ascending order is required by the shift below. This sorts the caller's own
            ' list, because the constructor keeps the reference rather than a copy.
            _lstDelimiteurs.Sort()
            Dim iIndexRelativeLigneAvecLigneDeSeparation As Integer = 0
            Dim j As Integer

            ' Boucler pour remplacer les espaces
            For j = 0 To _lstDelimiteurs.Count - 1
                ' Stored values are columns of the unmarked line; adding j turns them into display
                ' columns past the j pipes already inserted.
                Me.AjouterOuSupprimerLigne(_lstDelimiteurs(j) + iIndexRelativeLigneAvecLigneDeSeparation)
                iIndexRelativeLigneAvecLigneDeSeparation += 1
            Next

        End If

    End Sub
#End Region

#Region "Ev_ChangementFichierSource"
    ''' <summary>
    ''' Reloading keeps _lstDelimiteurs: a supplied list is reapplied to the new file, and only an
    ''' empty one leads to a fresh whitespace proposal.
    ''' </summary>
    Private Sub btnCheminFichierSource_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheminFichierSource.EditValueChanged
        ' Charger le fichier
        chargerFichier()
    End Sub
#End Region

#Region "Ev_SurRichTextBloxDsactivPopup_ClickDuBouton"

    ''' <summary>
    ''' The position passed on is measured in the displayed line, pipes included. Clicking on a pipe
    ''' removes it; clicking elsewhere inserts one before the clicked character, in every line.
    ''' </summary>
    Private Sub RichTextBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichTextBox1.MouseClick

        ' On récupère la position du curseur (index zero-based pos absolue)
        Dim positionCurseurAbsolu As Integer = RichTextBox1.SelectionStart

        ' Récupération de l'indice numérique de la ligne à partir de la position Absolue du curseur
        Dim indexLigne As Integer = RichTextBox1.GetLineFromCharIndex(RichTextBox1.SelectionStart)

        ' Récupération de la position du début de la ligne
        Dim indexAbsoluVersLigne As Integer = RichTextBox1.GetFirstCharIndexFromLine(indexLigne)

        ' Calcul de la position relative du curseur (celle-ci ne varie pas quelle que soit la ligne croisée)
        Dim positionCurseurRelative As Integer = positionCurseurAbsolu - indexAbsoluVersLigne

        ' Ajout d'un une ligne de séparation
        AjouterOuSupprimerLigne(positionCurseurRelative)

        sbReinitialiser.Focus()

    End Sub
#End Region


#Region "Ev_Réinit"
    Private Sub sbReinitialiser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbReinitialiser.Click

        Dim resultat As DialogResult = XtraMessageBox.Show("Ceci réinitialisera tous les délimiteurs, souhaitez-vous continuer ?", "Réinitialiser les délimiteurs", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If resultat = Windows.Forms.DialogResult.Yes Then
            ' After this the list is empty, so PlacerPropositionDelimiteurs falls back to the
            ' whitespace proposal; reset proposes separators again rather than leaving none. It
            ' also empties the list held by the caller.
            _lstDelimiteurs.Clear()
            chargerFichier()
        End If

        ' Update de l'état...
        UpdateEtatDelimiteurs()

    End Sub

    ''' <summary>
    ''' Each press doubles the zoom. RichTextBox accepts ZoomFactor only strictly between 1/64 and
    ''' 64, so starting from 1.0 the sixth consecutive press in either direction, which would fall
    ''' outside that range, leaves the zoom as it is.
    ''' </summary>
    Private Sub sbZoomIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbZoomIn.Click
        ' Si tu veux agrandir le texte d'un Rich Text Box lorsqu’il a le focus tu vas utiliser la propriété ZoomFactor , certe si tu utilises le double de l’original comme valeur de départ, l’agrandissement de la taille  du texte sera plus significatif. Il faut ainsi déterminer du texte d’origine de la zone Rich Text Box. 
        If Me.RichTextBox1.ZoomFactor * 2 < 64 Then Me.RichTextBox1.ZoomFactor *= 2
    End Sub

    Private Sub sbZoomOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbZoomOut.Click
        If Me.RichTextBox1.ZoomFactor / 2 > 1 / 64 Then Me.RichTextBox1.ZoomFactor /= 2
    End Sub
#End Region

#Region "Ev_Supprimer"

    ''' <summary>
    ''' Suppression d'un délimiteur
    ''' </summary>
    ''' <param name="PositionCurseurRelative"></param>
    ''' <remarks></remarks>
    Private Sub SupprimerDelimiteur(ByVal PositionCurseurRelative As Integer)


        ' Calcul du nombre de "délimiteur" au-dessus de toi (ligne de séparation)
        Dim iNbSeparateurRencontre As Integer = 0

        Dim myListeDelimiteurs As List(Of Integer) = ListerDelimiteurs()

        ' Les parcourir pour calculer le décalage
        ' garder le compte du nombre de délimiteurs croisés avec un indice inférieur (pointeurs en avant seulement)
        myListeDelimiteurs.Sort()

        Dim indexDelimiteur As Integer
        For Each indexDelimiteur In myListeDelimiteurs
            If indexDelimiteur < PositionCurseurRelative Then
                iNbSeparateurRencontre += 1
            End If
        Next

        Dim iIndexLigne As Integer
        Dim decalageIndexRelatifLigne As Integer
        Dim iPositionAbsoluLigneDuCurseur As Integer
        For iIndexLigne = 0 To RichTextBox1.Lines.Length - 1

            ' Récupération de la position du début de la ligne
            iPositionAbsoluLigneDuCurseur = RichTextBox1.GetFirstCharIndexFromLine(iIndexLigne)

            ' PositionCurseurRelative is an unmarked column, and adding the separators before it
            ' gives the display column. With pipes at 2 and 6, removing 6 reads display column 7
            ' of "AB|  CD| EF".
            decalageIndexRelatifLigne = iPositionAbsoluLigneDuCurseur + PositionCurseurRelative

            ' positionner le curseur
            RichTextBox1.SelectionStart = decalageIndexRelatifLigne + iNbSeparateurRencontre
            RichTextBox1.SelectionLength = 1
            ' Only a "|" is removed, so a line without a pipe at that column is left as is.
            If RichTextBox1.SelectedText = "|" Then RichTextBox1.SelectedText = ""

        Next

    End Sub
#End Region

#Region "Ev_Positionner"
    Private Sub sbPositionner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbPositionner.Click

        ' 1. Appel à la méthode de positionnement
        Using maFenetre As FormChampsDelimites_Positionner = New FormChampsDelimites_Positionner

            ' Récupération de la position saisie
            If maFenetre.ShowDialog = Windows.Forms.DialogResult.OK Then

                ' Values 0 and 1 are rejected. GetFirstCharIndexFromLine(1) is the first line's
                ' displayed length plus one for its line break. It is -1 when only one line
                ' exists, and then nothing is placed.
                Dim MaPosition As Integer = TurboDLL.General.TransformeCInt(maFenetre.Tag, 0)

                ' Si elle est supérieure à l'indice Zéro & et inférieure à la longueur de la première ligne alors....
                If MaPosition > 1 AndAlso MaPosition < RichTextBox1.GetFirstCharIndexFromLine(1) Then  ' > 1 suivant la demande utilisateur...

                    ' 1. Calcul du nombre de "délimiteur" au-dessus de toi (ligne de séparation)
                    Dim iNbSeparateurRencontre As Integer = 0

                    Dim myListeDelimiteurs As List(Of Integer) = ListerDelimiteurs()

                    ' Les parcourir pour calculer le décalage
                    ' garder le compte du nombre de délimiteurs croisés avec un indice inférieur (pointeurs en avant seulement)
                    myListeDelimiteurs.Sort()

                    Dim indexDelimiteur As Integer
                    For Each indexDelimiteur In myListeDelimiteurs
                        ' A separator exactly at MaPosition is not counted, so the new pipe lands
                        ' just before it.
                        If indexDelimiteur < MaPosition Then
                            iNbSeparateurRencontre += 1
                        End If
                    Next

                    ' on prend en compte les délimiteurs....
                    MaPosition += iNbSeparateurRencontre

                    Dim iIndexLigne As Integer
                    Dim iPositionAbsoluLigneDuCurseur As Integer
                    For iIndexLigne = 0 To RichTextBox1.Lines.Length - 1

                        ' Récupération de la position du début de la ligne
                        iPositionAbsoluLigneDuCurseur = RichTextBox1.GetFirstCharIndexFromLine(iIndexLigne)

                        iPositionAbsoluLigneDuCurseur += MaPosition

                        ' positionner le curseur
                        RichTextBox1.SelectionStart = iPositionAbsoluLigneDuCurseur
                        RichTextBox1.SelectionLength = 0

                        ' Ecrire (puisqu'il est désactivé ! ...)
                        RichTextBox1.SelectionColor = Color.Red
                        ' Inserts without checking, unlike AjouterOuSupprimerLigne, so positioning
                        ' on an existing separator adds a second one.
                        RichTextBox1.SelectedText = "|"

                    Next

                End If

            End If

        End Using

        UpdateEtatDelimiteurs()

    End Sub

#End Region

#Region "Ev_Supprimer"
    Private Sub sbSupprimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbSupprimer.Click

        Dim myListesDesDelimiteursCroises As List(Of Integer) = ListerDelimiteurs()

        Using maFenetre As FormChampsDelimites_Supprimer = New FormChampsDelimites_Supprimer(myListesDesDelimiteursCroises)

            ' Récupération de la liste saisie
            If maFenetre.ShowDialog = DialogResult.OK Then

                ' Relies on the dialog leaving a List(Of Integer) in Tag when it returns OK.
                Dim myListe As List(Of Integer) = CType(maFenetre.Tag, List(Of Integer))

                ' Les ordonner en ordre décroissant (car la suppression doit se commencer par la fin pour ne pas avoir un effet de glissement après suppression)
                myListe.Sort()
                myListe.Reverse()

                ' Boucler sur la liste desc pour supprimer
                Dim i As Integer
                For i = myListe.Count - 1 To 0 Step -1

                    ' Each call recounts the separators from the box, so the offsets stay correct
                    ' whatever order the positions are removed in.
                    SupprimerDelimiteur(myListe(i))

                Next i

            End If

        End Using

        UpdateEtatDelimiteurs()

    End Sub
#End Region


#Region "Status"
    Private Sub UpdateEtatDelimiteurs()
        Dim myLsDelimiteur As List(Of Integer) = ListerDelimiteurs()
        myLsDelimiteur.Sort()

        ' Positions shown are zero-based columns of the unmarked first line, e.g. "Délimiteurs en
        ' positions : 2,6".
        If myLsDelimiteur.Count = 0 Then
            lblStatutDelimiteurs.Text = "Aucun délimiteur positionné actuellement"
        ElseIf myLsDelimiteur.Count = 1 Then
            lblStatutDelimiteurs.Text = "Délimiteur en position : " & myLsDelimiteur(0)
        Else ' >= 2
            Dim mySB As New StringBuilder
            mySB.Append("Délimiteurs en positions : ")
            Dim x As Integer
            For Each x In myLsDelimiteur
                mySB.Append(x).Append(",")
            Next
            ' Supprimer la dernière virgule
            mySB.Remove(mySB.Length - 1, 1)
            lblStatutDelimiteurs.Text = mySB.ToString
        End If
    End Sub
#End Region


    Private Sub btnCheminFichierSource_ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) Handles btnCheminFichierSource.ButtonClick

        ' Récupérer le nom du fichier auprès de l'utilisateur 
        Dim reponse As DialogResult = OpenFileDialog1.ShowDialog()

        If reponse = DialogResult.OK AndAlso File.Exists(OpenFileDialog1.FileName) Then
            btnCheminFichierSource.Text = OpenFileDialog1.FileName
        End If

    End Sub

    ''' <summary>
    ''' The button's DialogResult is OK, so the caller reads this list from Tag after ShowDialog
    ''' returns; Cancel leaves Tag unset.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click

        ' Récupération de la liste des délimiteurs croisés...
        Me.Tag = ListerDelimiteurs()

    End Sub

#Region "Méthodes utilitaires"
    Private Sub AjouterOuSupprimerLigne(ByVal positionCurseurRelative As Integer)

        Dim iIndexLigne As Integer
        Dim iPositionPredefinieCurseur As Integer
        For iIndexLigne = 0 To RichTextBox1.Lines.Length - 1

            ' Récupération de la position du début de la ligne
            iPositionPredefinieCurseur = RichTextBox1.GetFirstCharIndexFromLine(iIndexLigne)

            iPositionPredefinieCurseur += positionCurseurRelative

            ' positionner le curseur
            RichTextBox1.SelectionStart = iPositionPredefinieCurseur
            RichTextBox1.SelectionLength = 1

            ' Whether to insert or remove is decided per line from the character found at that
            ' column.
            If RichTextBox1.SelectedText = "|" Then

                RichTextBox1.SelectedText = ""

            Else

                ' Ecrire (puisqu'il est désactivé ! ...)
                RichTextBox1.SelectionLength = 0
                RichTextBox1.SelectionColor = Color.Red
                RichTextBox1.SelectedText = "|"
                ' Resetting the colour keeps text typed afterwards at the insertion point from
                ' coming out red.
                RichTextBox1.SelectionColor = Color.Black
            End If

        Next

        UpdateEtatDelimiteurs()

    End Sub

    ''' <summary>
    ''' Liste et retourne les index zero-based relatifs à la première ligne des délimiteurs présents sur cette dernière
    ''' </summary>
    ''' <remarks></remarks>
    Private Function ListerDelimiteurs() As List(Of Integer)

        Dim lsRetourListe As New List(Of Integer)

        ' Aucune ligne chargée : aucun délimiteur
        If RichTextBox1.Lines.Length = 0 Then Return lsRetourListe

        ' Only the first line is read; the other lines are taken to carry the same pipes.
        Dim LigneAAnalyser As String = RichTextBox1.Lines(0)

        Dim index As Integer
        Dim cptDecalage As Integer = 0
        Dim unCarac As Char

        For index = 0 To LigneAAnalyser.Length - 1
            unCarac = LigneAAnalyser.Chars(index)

            If unCarac.Equals("|"c) Then
                ' Each earlier pipe shifted the text right by one, so subtracting their count
                ' gives the column in the unmarked line. For example, "AB|  CD| EF" yields 2 and
                ' 6.
                lsRetourListe.Add(index - cptDecalage)
                cptDecalage += 1
            End If
        Next

        Return lsRetourListe

    End Function
#End Region

End Class

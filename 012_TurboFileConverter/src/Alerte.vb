' Turns a numeric error code and up to two pieces of context text into a French message and shows
' it in a modal error box with a single OK button. Each fixed phrase goes through Traduire, which
' currently hands its text back unchanged, so the message appears exactly as written here.
Imports System.Windows.Forms

Module Alerte

    ''' <summary>
    ''' Returns its argument untouched. Messages are built as if a translation step existed, so
    ''' changing this body changes every phrase that passes through it at once.
    ''' </summary>
    Public Function Traduire(strMessage As String) As String
        ' Pas encore traduit !
        Return strMessage
    End Function

    ''' <summary>
    ''' strTexte and strTexte2 mean different things per code: for 8302, 8331 and 8333 the first is
    ''' a base, folder or file name and the second the detail, while 8332 and 8334 put strTexte in
    ''' the detail slot. Unlisted codes fall to Case Else, so 9999 gives "Une erreur inconnue s'est
    ''' produite (9999).".
    ''' </summary>
    Public Function AlerteAfficherMessageErreur(ByVal intCodeErreur As Integer, Optional ByVal strTexte As String = "", Optional ByVal strTexte2 As String = "") As MsgBoxResult

        Dim strMessage As String
        Select Case intCodeErreur

            Case 8108
                ' ExecuteSQLRequest
                strMessage = Traduire("Il y a eu un problème lors de l'exécution de la requête suivante") & " : " & vbCrLf & strTexte & "."

            Case 8302
                ' AccessOpen
                strMessage = Traduire("Problème lors de la connexion à la base") & " " & strTexte & "." & vbCrLf & Traduire("L'application va être arrêtée.") & vbCrLf & Traduire("Détail") & " : " & strTexte2

            Case 8303
                ' AccessClose
                strMessage = Traduire("Problème lors de la fermeture de la base") & " " & strTexte & "."

            Case 8331
                ' DirExits ou CreateDir
                strMessage = Traduire("Un problème d'accès au répertoire") & " " & strTexte & " " & Traduire("est intervenu") & "." & Traduire("Vérifier vos droits d'accès ou la disponibilité de ce répertoire.") & vbCrLf & Traduire("Détail :") & " " & strTexte2

            Case 8332
                ' InitAccess
                strMessage = Traduire("Une mise à jour ou une compression des bases de données est en cours, veuillez attendre quelques secondes avant d'ouvrir la Suite Entreprise v2.") & vbCrLf & Traduire("Si le problème persiste, veuillez contacter votre GarbeRo.") & vbCrLf & Traduire("Détail :") & " " & strTexte

            Case 8333
                ' InitAccess 8333
                strMessage = Traduire("Le fichier") & " " & strTexte & " " & Traduire("est corrompu") & ". " & Traduire("Effectuez une restauration ou contactez votre GarbeRo.") & vbCrLf & Traduire("Détail :") & " " & strTexte2

            Case 8334
                ' InitAccess 8334
                strMessage = Traduire("Les composants du MDAC sont probablement mal installés, veuillez contacter votre GarbeRo.") & vbCrLf & Traduire("Détail :") & " " & strTexte

            Case 0
                ' AjouterTransaction
                strMessage = "Un virement de trésorerie ne peut être convertit en SCT"

            Case Else
                strMessage = Traduire("Une erreur inconnue s'est produite") & " (" & intCodeErreur & ")."

        End Select

        ' With only an OK button the dialog returns OK, and the cast carries its numeric value
        ' over to MsgBoxResult.Ok.
        Return CType(MessageBox.Show(strMessage, "Suite Entreprise", MessageBoxButtons.OK, MessageBoxIcon.Error), MsgBoxResult)

    End Function

End Module

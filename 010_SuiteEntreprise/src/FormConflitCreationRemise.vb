' Resolves a naming conflict when a remittance file already exists in the remittances folder. The
' user, or an INI setting, chooses to add to the file, delete it or create a new numbered file.
' The constructor stores the file name and whether adding is allowed. The Load handler builds a
' warning about signatures or validations already attached to the file, searches for a free
' numbered name and preselects an option. FormClosing records the option and asks for confirmation
' before an attached file is reused or removed. IsAuto applies the same choice and confirmation
' rules from configuration, and the results are exposed through ChoixRemise and NouveauNomFichier.
Imports TurboDLL.ParapheurValideur
Imports TurboDLL
Imports System.Windows.Forms
Imports System.IO
Imports TurboDLL.GestionDesFichiersIni

Public Class FormConflitCreationRemise

    ''' <summary>
    ''' Holds the bare file name; every path is built as gstrCheminRemises plus a backslash plus
    ''' this name. The name must contain a dot, because Load and IsAuto split it at the first dot,
    ''' and Substring throws when IndexOf returns -1.
    ''' </summary>
    Private strNomFichier As String = Nothing
    ''' <summary>
    ''' Set only when a free numbered name was found; FormClosing reads it when the CREATE option is
    ''' chosen.
    ''' </summary>
    Private strNouveauNomFichier As String = Nothing
    ''' <summary>
    ''' Holds "ADD", "CREATE" or "DELETE", or Nothing when the dialog is cancelled or the
    ''' confirmation is declined.
    ''' </summary>
    Private strChoixRemise As String = Nothing
    ''' <summary>
    ''' When False, the add option is removed from the radio group and is never preselected.
    ''' </summary>
    Private blnAjoutPermi As Boolean = True

    Public Sub New(ByVal strNomFichierPP As String, Optional ByVal blnAjoutPermiPP As Boolean = True)
        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.Icon = SuiteEntreprise.General.IconeSuiteEntreprise
        strNomFichier = strNomFichierPP
        blnAjoutPermi = blnAjoutPermiPP
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

#Region "Propriété"

    Public ReadOnly Property ChoixRemise() As String
        Get
            Return strChoixRemise
        End Get
    End Property

    Public ReadOnly Property NouveauNomFichier() As String
        Get
            Return strNouveauNomFichier
        End Get
    End Property
#End Region

#Region "Chargement du formulaire"

    Private Sub FormConflitCreationRemise_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim intNumFichierEnCours As Integer = 0
        Dim blnFichierExiste As Boolean = False

        ' Splits at the first dot: "REM.20.txt" gives the prefix "REM__" and the extension
        ' ".20.txt", and a counter is inserted between them.
        Dim strDebutNomfichierNonSignees As String = strNomFichier.Substring(0, strNomFichier.IndexOf(".")) & "__"
        Dim strExtensionFichier As String = strNomFichier.Substring(strNomFichier.IndexOf("."))

        Dim strMsg2 As String = Nothing
        Dim blnSignatureMultiple As Boolean = False
        Dim blnDemandeSignature As Boolean = False
        Dim blnDemandeValidation As Boolean = False

        If AccesModules.AccesModule.NumeroSerie.Parapheur Then
            If ParapheurValideur.Parapheur_fct_Parapheur_Active Then

                ' Reads the signature and validation data attached to the existing file.
                Dim motc = ContenuFichier.GetAvailableObjParapheurValideur(TurboDLL.General.gstrCheminRemises & "\" & strNomFichier)

                If motc.Signataires.Count > 0 Then
                    strMsg2 = "Par ailleurs " & If(motc.Signataires.Count = 1, "une signature ", "des signatures ")
                    blnSignatureMultiple = motc.Signataires.Count > 1
                    blnDemandeSignature = True
                    Dim strListeSignataires As String = ""
                    For Each utilisateurParaphe In motc.Signataires
                        If strListeSignataires.Length > 0 Then strListeSignataires &= ", "
                        strListeSignataires &= "de " & utilisateurParaphe
                    Next
                    ' Replaces the last separator with " et": "de A, de B, de C" becomes "de A, de
                    ' B et de C".
                    If strListeSignataires.Contains(", ") Then strListeSignataires = strListeSignataires.Substring(0, strListeSignataires.LastIndexOf(", ")) & " et" & strListeSignataires.Substring(strListeSignataires.LastIndexOf(",") + 1)
                    strMsg2 &= "(" & strListeSignataires & ")"
                End If

            End If
        End If

        If AccesModules.AccesModule.NumeroSerie.TSS Then
            If TSS.IsSuiteActive Then

                Dim motc = ContenuFichier.GetAvailableObjParapheurValideur(TurboDLL.General.gstrCheminRemises & "\" & strNomFichier)

                If motc.Valideur IsNot Nothing AndAlso motc.Valideur.Trim.Length > 0 Then
                    blnDemandeValidation = True
                    ' Joins this part to the signature text with " et " when signature text
                    ' exists. The EnCours state is described as a validation, and any other state
                    ' as a refusal.
                    strMsg2 &= If(strMsg2 Is Nothing, "Par ailleurs ", " et ") _
                        & If(motc.FluxValide = EtatValidationFlux.EnCours, "une validation ", "un refus ") & "(de " & motc.Valideur & ")"
                End If

            End If
        End If

        ' Uses the plural verb when several signatures are mentioned, or when a signature and a
        ' validation are both mentioned.
        If strMsg2 IsNot Nothing Then strMsg2 &= If(blnSignatureMultiple OrElse (blnDemandeSignature AndAlso blnDemandeValidation), " concernent déjà ce fichier.", " concerne déjà ce fichier.")

        Dim strMsg1 As String = "Le fichier " & strNomFichier & " existe déjà."

        lblMessage1.Text = strMsg1
        ' FormClosing tests lciMessage2's visibility, so hiding it here also means no confirmation
        ' is asked when the dialog closes.
        If strMsg2 Is Nothing Then
            lciMessage2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            lblMessage2.Text = strMsg2
        End If

        intNumFichierEnCours = 0
        blnFichierExiste = False

        ' Tries suffixes from 1 upward and stops at the first name that does not exist, or after
        ' 99999 attempts.
        Do
            intNumFichierEnCours = intNumFichierEnCours + 1
            blnFichierExiste = File.Exists(TurboDLL.General.gstrCheminRemises & "\" & strDebutNomfichierNonSignees & TurboDLL.General.ComblerString(intNumFichierEnCours, True, "0", 4) & strExtensionFichier)
        Loop Until blnFichierExiste = False Or intNumFichierEnCours >= 99999 ' Si le nom de fichier existe déjà, on change de nom

        ' When no free name exists, item 1 (create) is removed, so only the remaining options can
        ' be chosen.
        If blnFichierExiste Then
            RadioGroupChoixRemise.Properties.Items.RemoveAt(1)
        Else
            strNouveauNomFichier = strDebutNomfichierNonSignees & TurboDLL.General.ComblerString(intNumFichierEnCours, True, "0", 4) & strExtensionFichier
        End If

        Dim strTexteBouton As String

        If Not blnFichierExiste Then
            strTexteBouton = "Créer un nouveau fichier (" & strNouveauNomFichier & ")"
            RadioGroupChoixRemise.Properties.Items(1).Description = strTexteBouton
            ' When a signature or validation is attached, creating a new file is preselected and
            ' marked as recommended, so the existing file stays untouched.
            If blnDemandeSignature OrElse blnDemandeValidation Then
                Me.RadioGroupChoixRemise.EditValue = "CREATE"
                ' Rendre ce bouton plus incitatif
                With Me.RadioGroupChoixRemise.Properties.Items(1)
                    .Description &= " (Recommandé)"
                End With
            ElseIf blnAjoutPermi Then
                Me.RadioGroupChoixRemise.EditValue = "ADD"
            Else
                Me.RadioGroupChoixRemise.EditValue = "DELETE"
            End If
        Else
            If blnAjoutPermi Then
                Me.RadioGroupChoixRemise.EditValue = "ADD"
            Else
                Me.RadioGroupChoixRemise.EditValue = "DELETE"
            End If
        End If

        ' Runs last so it overrides the earlier preselection: item 0 (add) is removed and CREATE
        ' is selected.
        If Not blnAjoutPermi Then
            Me.RadioGroupChoixRemise.Properties.Items.RemoveAt(0)
            Me.RadioGroupChoixRemise.EditValue = "CREATE"
        End If

    End Sub

#End Region

#Region "Quand le formulaire se ferme"

    Private Sub FormConflitCreationRemise_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' On cancel, ChoixRemise is left Nothing, so no option is reported.
        If Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            strChoixRemise = Nothing
            Return
        End If

        strChoixRemise = RadioGroupChoixRemise.EditValue

        If strChoixRemise = "ADD" OrElse strChoixRemise = "DELETE" Then
            ' Message 6940 is asked only when the warning line was shown. Answering No cancels the
            ' closing so the user can choose again. Any other answer deletes the signature data of
            ' the existing file before that file is reused or removed.
            If lciMessage2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                Dim Reponse1 As MsgBoxResult = SuiteEntreprise.Alerte1.AlerteAfficherMessage(6940, "", "", "")
                If Reponse1 = MsgBoxResult.No Then
                    e.Cancel = True
                Else
                    ParapheurValideur.Parapheur_fct_Suppression_Fichier_Signature(TurboDLL.General.gstrCheminRemises & "\" & strNomFichier)
                End If
            End If
        End If

        If strChoixRemise = "CREATE" Then
            ' Publishes the full path of the new file through Toolbar1's
            ' gstrCheminFichierRemiseCreee field.
            Toolbar1.gstrCheminFichierRemiseCreee = TurboDLL.General.gstrCheminRemises & "\" & strNouveauNomFichier
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Reads SiConflitRemise from Ralrerex.ini: 1 = ADD, 2 = CREATE, 3 = DELETE, and 0 or missing
    ''' (or 1 when adding is not permitted) returns False so the dialog is shown. Any other value
    ''' returns True with ChoixRemise left Nothing.
    ''' </summary>
    Public Function IsAuto() As Boolean
        Dim gini As New GestionFichierIni(My.Application.Info.DirectoryPath & "\RalreRex.ini")

        ' The default "0" is used when the SiConflitRemise key is absent, which leads to the
        ' dialog being shown.
        Dim intRemisePacs As Integer = TurboDLL.General.TransformeCInt(gini.LireINI("TRANSMISSION", "SiConflitRemise", "0"), 0D)
        Dim intNumFichierEnCours As Integer = 0
        Dim blnFichierExiste As Boolean = False

        Dim strDebutNomfichierNonSignees As String = strNomFichier.Substring(0, strNomFichier.IndexOf(".")) & "__"
        Dim strExtensionFichier As String = strNomFichier.Substring(strNomFichier.IndexOf("."))

        Select Case intRemisePacs
            Case 1 'Si val = 1 on fait un ajout
                If Not blnAjoutPermi Then Return False
                strChoixRemise = "ADD"
            Case 2
                ' Runs the same free-name search as Load but caps it at 9999. The new name is
                ' built from the last counter tried.
                Do
                    intNumFichierEnCours = intNumFichierEnCours + 1
                    blnFichierExiste = File.Exists(TurboDLL.General.gstrCheminRemises & "\" & strDebutNomfichierNonSignees & TurboDLL.General.ComblerString(intNumFichierEnCours, True, "0", 4) & strExtensionFichier)
                Loop While blnFichierExiste = True AndAlso intNumFichierEnCours < 9999
                strNouveauNomFichier = strDebutNomfichierNonSignees & TurboDLL.General.ComblerString(intNumFichierEnCours, True, "0", 4) & strExtensionFichier
                strChoixRemise = "CREATE"

            Case 3
                strChoixRemise = "DELETE"
            Case 0 'Pas de remise automatique, on affiche le formulaire
                Return False
        End Select

        Dim blnDemandeSignature As Boolean = False
        Dim blnDemandeValidation As Boolean = False
        Dim blnSignatureMultiple As Boolean = False

        If AccesModules.AccesModule.NumeroSerie.Parapheur Then
            If ParapheurValideur.Parapheur_fct_Parapheur_Active Then

                Dim motc = ContenuFichier.GetAvailableObjParapheurValideur(TurboDLL.General.gstrCheminRemises & "\" & strNomFichier)

                ' Only the presence of signatories matters here; no message text is built, because
                ' no dialog is shown.
                blnDemandeSignature = (motc.Signataires.Count <> 0)
            End If
        End If

        If AccesModules.AccesModule.NumeroSerie.TSS Then
            If TSS.IsSuiteActive Then

                Dim motc = ContenuFichier.GetAvailableObjParapheurValideur(TurboDLL.General.gstrCheminRemises & "\" & strNomFichier)

                If motc.Valideur IsNot Nothing AndAlso motc.Valideur.Trim.Length > 0 Then
                    blnDemandeValidation = True
                End If
            End If
        End If

        ' Checker que la remise ne soit pas ecrase si le fichier est signe ou valide
        If strChoixRemise = "ADD" OrElse strChoixRemise = "DELETE" Then
            ' Follows the same rule as FormClosing but tests the flags instead of the label's
            ' visibility. Declining sets the choice to Nothing while IsAuto still returns True.
            If blnDemandeValidation OrElse blnDemandeSignature Then
                Dim Reponse1 As MsgBoxResult = SuiteEntreprise.Alerte1.AlerteAfficherMessage(6940, "", "", "")
                If Reponse1 = MsgBoxResult.No Then
                    strChoixRemise = Nothing
                Else
                    ParapheurValideur.Parapheur_fct_Suppression_Fichier_Signature(TurboDLL.General.gstrCheminRemises & "\" & strNomFichier)
                End If
            End If
        End If

        Return True
    End Function


End Class

' Carries one dialog request, with its inputs, from a caller to the main form and makes the caller
' wait for the outcome. A constructor records which dialog to show (Formulaire) and fills only the
' fields its parameters cover. ShowDialog then passes the whole object to
' Mainform.ShowModalFormDialog and polls the main form's blnAttenteFormModal flag until it is
' False. The public fields are the shared state between caller and displaying code, and dr is read
' back as the result.
Imports System.Windows.Forms

Public Class ClsModalForm

    Public tag As Object
    ''' <summary>
    ''' ShowDialog returns this as it stands when the wait ends, so it stays None unless something
    ''' assigns it first.
    ''' </summary>
    Public dr As DialogResult = DialogResult.None
    Public Formulaire As Type_Form
    Private frmMainForm As Mainform
    Public strCodeBanque As String
    Public strCodeGuichet As String
    Public strCompte As String
    Public strCleRIB As String
    Public strDeviseReleveLCR As String
    Public strNbDecimal As String
    Public strContenu As String
    Public strSens As String
    Public strSocParDefaut As String
    Public strSensFormat As String
    Public enumType As EnumerateursEcrituresComptables.EnumTypeSelection
    Public ListeEcritures As List(Of CLSEcritureComptable)
    Public blnIntegrationAuto As Boolean = False

    ''' <summary>
    ''' Sets only the dialog kind and the main form; every data field keeps its default (Nothing, or
    ''' False for blnIntegrationAuto).
    ''' </summary>
    Sub New(ByVal _Formulaire As Type_Form, ByRef _frmMainForm As Mainform)
        Formulaire = _Formulaire
        frmMainForm = _frmMainForm
    End Sub

    ''' <summary>
    ''' strSocParDefaut is Nothing when the argument is omitted.
    ''' </summary>
    Sub New(ByVal _Formulaire As Type_Form, ByRef _frmMainForm As Mainform, _
            ByVal _strCodeBanque As String, ByVal _strCodeGuichet As String, _
            ByVal _strCompte As String, ByVal _strCleRIB As String, _
            ByVal _strDeviseReleveLCR As String, ByVal _strNbDecimal As String, _
            Optional ByRef _strSocParDefaut As String = Nothing)
        Formulaire = _Formulaire
        frmMainForm = _frmMainForm
        strCodeBanque = _strCodeBanque
        strCodeGuichet = _strCodeGuichet
        strCompte = _strCompte
        strCleRIB = _strCleRIB
        strDeviseReleveLCR = _strDeviseReleveLCR
        strNbDecimal = _strNbDecimal
        strSocParDefaut = _strSocParDefaut
    End Sub

    ' Constructeur utilisé pour la recherche d'écritures comptables
    Sub New(ByVal _Formulaire As Type_Form, ByRef _frmMainForm As Mainform, _
             ByVal _strContenu As String, ByVal _enumType As EnumerateursEcrituresComptables.EnumTypeSelection, _
             ByVal _strSens As String, ByVal _strSensFormat As String)
        Formulaire = _Formulaire
        frmMainForm = _frmMainForm
        strContenu = _strContenu
        enumType = _enumType
        strSens = _strSens
        strSensFormat = _strSensFormat
    End Sub

    ' Constructeur utilisé pour l'importation automatique d'écritures comptables (+ création client auto) pour les virements internationaux, virements français et prélèvements
    Sub New(ByVal _Formulaire As Type_Form, ByRef _frmMainForm As Mainform, _
            ByVal _ListeEcrituresPP As List(Of clsEcritureComptable), _
            Optional ByVal _blnIntegrationAuto As Boolean = False)
        ' Keeps a reference to the caller's list, so later changes to that list are seen here.
        Formulaire = _Formulaire
        frmMainForm = _frmMainForm
        ListeEcritures = _ListeEcrituresPP
        blnIntegrationAuto = _blnIntegrationAuto
    End Sub

    ''' <summary>
    ''' Numbering starts at 1, so an unassigned Type_Form (0) matches no member.
    ''' </summary>
    Enum Type_Form

        FormReleveCreerCompte = 1
        FormMessage = 2
        FormSelectionEcrituresComptables = 3
        FormApercuIntegrationEcrituresComptables = 4

    End Enum

    Function ShowDialog() As DialogResult
        frmMainForm.ShowModalFormDialog(Me)

        ' Blocks the calling thread, sleeping 100 ms between checks, and returns only once the
        ' flag reads False.
        While frmMainForm.blnAttenteFormModal = True
            Threading.Thread.Sleep(100)
        End While

        Return dr
    End Function

End Class

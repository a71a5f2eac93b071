' Sets up the EBICS server profile form. The constructor builds the controls, copies the server's
' id, mode, URL, host ID and name into private fields for the rest of the partial class, sets the
' icon, and then translates the controls once they exist.
Imports TurboDLL.General
Imports ControlUtil

Partial Public Class FormServeurEbicsProfil
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New(ByVal IdServeur As Integer, ByVal NouveauModifier As String, ByVal EbicsURL As String, ByVal EbicsHostID As String, ByVal NomServeur As String, ByVal strNomDeLaFormQuiApelleFormServeurEbicsProfil As String)
        InitializeComponent()
        intIdServeur = IdServeur
        strNouveauModifier = NouveauModifier
        ' Despite the txt prefix, these fields hold plain strings, not text box controls.
        txtEbicsURL = EbicsURL
        txtEbicsHostID = EbicsHostID
        txtNomServeur = NomServeur
        Me.Icon = General.IconeSuiteEntreprise

        ' Traduction de la form et de ses controles
        GeneralRechercherControlATraduire(Me)
    End Sub

    Dim blnNouvelEnregistrement As Boolean = False
    Dim intIdServeur As Integer = -1
    ''' <summary>
    ''' The constructor never sets this, so it stays -1 after construction.
    ''' </summary>
    Dim intIdProfil As Integer = -1
    Dim strNouveauModifier As String = ""
    Dim txtEbicsURL As String = ""
    Dim txtEbicsHostID As String = ""
    Dim txtNomServeur As String = ""
    Dim strNomForm As String = ""

    Dim isEntered As Boolean = False
End Class

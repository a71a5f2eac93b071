Imports ControlUtil


Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Imports TurboDLL
Imports TurboDLL.GestionMultiDev


Partial Public Class FormParametrage
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Exactly 42 slots (indices 0 to 41), each starting as an empty string rather than Nothing, so
    ''' any slot can be read before it is assigned without a null check.
    ''' </summary>
    Friend donnees() As String = {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                                  "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                                  "", "", "", "", "", "", "", "", "", "", "", ""}

    ''' <summary>
    ''' Starts as True for every new form instance.
    ''' </summary>
    Dim blnRemplirComboModules As Boolean = True

#Region "Gestion du panel des chemins"

    ''' <summary>
    ''' Starts as True for every new form instance, like blnRemplirComboModules.
    ''' </summary>
    Dim blnRemplirComboChemins As Boolean = True
    ''' <summary>
    ''' Starts empty rather than Nothing, so string operations on it cannot hit a null reference.
    ''' </summary>
    Dim strCheminBases As String = ""

    ''' <summary>
    ''' Each form instance gets its own configuration object, created by the field initializer
    ''' before the constructor body runs.
    ''' </summary>
    Dim ConfigXMLLocal As New TurboDLL.GestionFichierXML.CONFIG_SE

#End Region

    ''' <summary>
    ''' The icon and the translation pass must come after InitializeComponent, because before it the
    ''' designer controls do not exist yet. The translation call runs only once, here, so controls
    ''' added after construction are not covered by it.
    ''' </summary>
    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()
        ' Icône SE en haut de la fiche
        Me.Icon = General.IconeSuiteEntreprise
        '--- 17/08/06 : Lancement de la rechercher de controls à traduire en anglais
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().

    End Sub

    ''' <summary>
    ''' The debugger steps over this method instead of stopping inside it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose (disposing True), not from
        ' the finalizer path. The Nothing check covers a designer that created no component
        ' container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base class is always disposed, whichever path the call took.
        MyBase.Dispose(disposing)
    End Sub

End Class

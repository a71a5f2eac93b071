' Designer-side declaration of an XtraReport that lays out a profile sheet as group header bands
' holding pairs of labels, a caption label and a matching "_Value" label for each item. The items
' repeat for three groups named Sign, Encr and Auth, followed by two labels about module access.
' The class also keeps one PROFILS value and four DataView fields, and it overrides Dispose to
' release the designer component container before the base report.
Imports TurboDLL
Imports DevExpress.XtraReports.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_EtatProfil
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Sign group bands, with the certificate type in one header band and the common name and
    ''' serial number in a second; every control is Friend WithEvents so code in the same assembly
    ''' can reach it and attach handlers with Handles clauses.
    ''' </summary>
    Friend WithEvents GroupHeaderTypeSign As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblTypeCertifSign As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTypeCertifSign_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderDetailSign As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblCommonNameSign As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCommonNameSign_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSNCertifSign As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSNCertifSign_Value As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Encr group, with the same type and detail band layout as Sign.
    ''' </summary>
    Friend WithEvents GroupHeaderTypeEncr As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblTypeCertifEncr As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTypeCertifEncr_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderDetailEncr As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblSNCertifEncr As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSNCertifEncr_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCommonNameEncr_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCommonNameEncr As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Auth group; here the detail band is declared before the type band, but declaration order
    ''' does not set the band order in the report.
    ''' </summary>
    Friend WithEvents GroupHeaderDetailAuth As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblCommonNameAuth As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSNCertifAuth As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSNCertifAuth_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCommonNameAuth_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderTypeAuth As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblTypeCertifAuth As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTypeCertifAuth_Value As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Root and expiry label pairs for each of the three groups, kept apart from the band
    ''' declarations above.
    ''' </summary>
    Friend WithEvents lblAcRootSign As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAcRootSign_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAcRootEncr As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAcRootEncr_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAcRootAuth As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAcRootAuth_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDatePeremptionSign As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDatePeremptionSign_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDatePeremptionEncr As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDatePeremptionEncr_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDatePeremptionAuth As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDatePeremptionAuth_Value As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' XrLabel1 and XrLabel3 keep designer default names, so code that refers to them must use
    ''' those names as they stand.
    ''' </summary>
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAccesModuleSDD_B2B_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAccesModuleSMR_Value As DevExpress.XtraReports.UI.XRLabel

    ''' <summary>
    ''' Dim at class level makes these fields Private, so only this class, across all its partial
    ''' parts, can read or set them.
    ''' </summary>
    Dim profilCourant As GestionFichierXML.PROFILS
    Dim dvSociete As System.Data.DataView
    Dim dvCompte As System.Data.DataView
    Dim dvServeur As System.Data.DataView
    Dim dvEbicsProfil As System.Data.DataView

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not from a finalizer, and only once
        ' the designer has created the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the report's own resources are still freed when
        ' there is no container.
        MyBase.Dispose(disposing)
    End Sub

End Class

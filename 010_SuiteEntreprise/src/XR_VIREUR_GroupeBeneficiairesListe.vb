' Designer-side part of a DevExpress XtraReport that releases its component container when the
' report is disposed and declares private fields holding a DataView and two strings.
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports Outils.Data
Imports Outils.Divers
Imports Outils.Database
Imports Outils.Tsdb07
Imports Outils.Erreur
Imports Outils.Files
Imports Outils.Formulaire
Imports Outils.Excel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_VIREUR_GroupeBeneficiairesListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container may be Nothing, so it is checked first, and it is released only when
        ' disposing is True, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, after the container, so XtraReport still releases its
        ' own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur
    Private components As System.ComponentModel.IContainer

#Region " Declaration des variables"

    Private viewDataView As DataView
    Private strSelectionRaisonSociale2 As String

    Dim strBENEF_CODETraite As String

#End Region

End Class

' Designer-side part of a DevExpress form that holds one data row for the form and frees its
' component container when the form is disposed.
Imports ClassImpression.Modules
Imports ClassImpression.Modules.Classe
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports TurboDLL
Imports System.Runtime.InteropServices
Imports System.Xml.XPath
Imports VB = Microsoft.VisualBasic
Imports System.Security.Cryptography

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormServeurEbicsProfil
    Inherits DevExpress.XtraEditors.XtraForm

    'Requise par le Concepteur Windows Form

    Private RowServEbicsProfil As DataRow

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are freed only on explicit disposal, not during finalization, and only when
        ' the container exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal always runs, whichever branch was taken.
        MyBase.Dispose(disposing)
    End Sub
End Class

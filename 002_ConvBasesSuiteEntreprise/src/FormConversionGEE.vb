' Holds the designer-managed half of a DevExpress form: its component container, the controls it
' declares and one DataTable field. Dispose releases the container before handing off to the base
' form. The controls are declared WithEvents, so event handlers elsewhere in the class can attach
' to them with Handles clauses.
Imports System.Data.OleDb
Imports DAO
Imports DevExpress.XtraEditors.Controls 'Pour la grille de données
Imports System.Xml 'Manipulation des fichiers XML 


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormConversionGEE
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when Dispose() is called explicitly (disposing True). On
        ' the finalizer path they are skipped, and the Nothing check covers a form whose designer
        ' created no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed on both paths, after the component container.
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each text-edit name below comes as a pair, suffixed 1 and 2.
    ''' </summary>
    Friend WithEvents txtREPERE_BENEF2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtREPERE_BENEF1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVIREMENT2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVIREMENT1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtREMISE_VIREMENT2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtREMISE_VIREMENT1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDOM_BENEF2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDOM_BENEF1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSOC_BENEF2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSOC_BENEF1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBENEF2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBENEF1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gcTransmission As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRELANCE2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRELANCE1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSCE_OPE2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSCE_OPE1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSCENARIO2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSCENARIO1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOPERATION2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOPERATION1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSERVEUR2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSERVEUR1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pbcConvBase As DevExpress.XtraEditors.ProgressBarControl
    ''' <summary>
    ''' The BackgroundWorker raises ProgressChanged and RunWorkerCompleted on the UI thread but
    ''' DoWork on a worker thread. Controls such as the progress bar and label must therefore be
    ''' updated from the first two events only.
    ''' </summary>
    Friend WithEvents bgwConversion As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblTacheEffectuee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnAide As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl

    ''' <summary>
    ''' It has no initializer, so it remains Nothing until code assigns a table. Reading its members
    ''' before then throws a NullReferenceException.
    ''' </summary>
    Private objTableRecupDonnees As DataTable 'Table contenant les données de la table temporaire

End Class

' Holds the import form's selection defaults and sets up its appearance. The constructor runs the
' designer setup, then applies the shared icon and logos, showing the Turbo logo only when the
' global flag allows. Dispose frees designer components before the base form.
Imports System.Data
Imports System.Data.OleDb
Imports System.ComponentModel
Imports Microsoft.Office.Interop
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports TurboDLL.FonctionsUtiles
Imports TurboDLL.General

Partial Public Class FormImport
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclaration des variables"

    Private DataTableSoc As New DataTable
    Private DataTableDom As New DataTable
    ''' <summary>
    ''' The selected company code starts at "-1", the target base at SE_PtfW.accdb and the imported
    ''' data type at "Effets".
    ''' </summary>
    Private strCodeSocSelec As String = "-1"
    Private strBaseCibleSelec As String = "SE_PtfW.accdb"
    Private strTypeDonnesImpSelec As String = "Effets"
    Private _blnActiverEvenement As Boolean = True
    Private strCodeDomSelec As String = String.Empty
    Private _blnInterdireGestionClient As Boolean = False
    Private _toolTipShown As Boolean = False
    Private _blnGestionAutoCycleVieMandat As Boolean = False

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.

    Public blnAttenteFormModal As Boolean = False
    Public blnAttenteMsgBoxModal As Boolean = False

#End Region

#Region "Constructeur"

    Public Sub New()

        InitializeComponent()

        ' This must follow InitializeComponent, which creates Logo and imgLogoTurbo.
        Me.Icon = Main.IconeSuiteEntreprise
        Me.Logo.Image = Main.LogoSuiteEntreprise

        'AFFICHAGE DU LOGO SUIVANT LES AUTORISATIONS
        If gblnAfficherLogoTurbo Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If
        ' With a fixed 132 by 50 box and StretchImage, the logo fills that box whatever its own
        ' size.
        imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        imgLogoTurbo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = Main.LogoTurbo

    End Sub

#End Region

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components field may be Nothing, so it is checked before disposal.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class

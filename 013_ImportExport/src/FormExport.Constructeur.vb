Imports ClassImpression
Imports System.Data.OleDb
Imports TurboDLL.ObjetDonnees

Partial Public Class FormExport
    Inherits DevExpress.XtraEditors.XtraForm

    Dim isChargementForm As Boolean = False 'Flag qui permet de savoir si le Form Export est charge entierement ou pas
    Dim DataTableSoc As New DataTable 'Table résultat de la requete de selection des sociétés
    Dim DataTableDom As New DataTable 'Table résultat de la requete de selection des domiciliations

    ''' <summary>
    ''' Both codes start at "-1" and keep it until a selection is stored in them.
    ''' </summary>
    Dim strCodeSocSelec As String = "-1" 'Code de la société sélectionnée dans le combo des sociétés
    Dim strCodeDomSelec As String = "-1" 'Code de la domiciliation sélectionnée dans le combo des domiciliations
    ''' <summary>
    ''' Declared As String, so -1 is kept as the text "-1", the same start value as the codes above.
    ''' </summary>
    Dim intNumRelSelec As String = -1
    Dim intNumRelSelec_To As String = -1
    ''' <summary>
    ''' Default source database file and default data type when the form opens.
    ''' </summary>
    Dim strBaseSourceSelec As String = "SE_PtfW.accdb"
    Dim strTypeDonnesExpSelec As String = "Effets"

    Dim blnAttenteFormModal As Boolean = False
    Dim blnAttenteMsgBoxModal As Boolean = False

    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()
        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent()
        Me.Icon = TurboImport.Main.IconeSuiteEntreprise
        Me.Logo.Image = TurboImport.Main.LogoSuiteEntreprise

        ' Visibility follows the global flag at construction only; changing the flag later does
        ' not update an open form.
        If (TurboDLL.General.gblnAfficherLogoTurbo = True) Then
            Me.imgLogoTurbo.Visible = True
        Else
            Me.imgLogoTurbo.Visible = False
        End If

        ' StretchImage fills this fixed 132x50 box whatever the image's own proportions, so a logo
        ' with another aspect ratio comes out distorted.
        Me.imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        Me.imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        Me.imgLogoTurbo.Image = TurboImport.Main.LogoTurbo

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose; when called from the finalizer
        ' (disposing = False), managed objects are left alone.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases so the form's own handles are always released.
        MyBase.Dispose(disposing)
    End Sub

End Class

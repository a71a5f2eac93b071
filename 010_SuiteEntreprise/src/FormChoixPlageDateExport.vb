' Lets the user pick an export date range and a target file path, then returns them to the caller
' through the DateDebut, DateFin and Path properties. The constructor stores the proposed dates,
' Load copies them into the two date editors and pre-fills the path from RalreRex.ini. The edit
' handlers keep the start date strictly before the end date. On closing with a non-Cancel result,
' the path is checked and remembered in the ini file.
Option Strict Off
Option Explicit On

Imports TurboDLL

Public Class FormChoixPlageDateExport
    ''' <summary>
    ''' Shared by the constructor, the edit handlers and the properties; they hold whatever the
    ''' editors last reported.
    ''' </summary>
    Dim dtDebut As Date = Now
    Dim dtFin As Date = Now

    Public Sub New(ByVal dtDebutPP As Date, ByVal dtFinPP As Date)
        Me.InitializeComponent()
        Me.Icon = General.IconeSuiteEntreprise
        Me.Logo.Image = General.LogoSuiteEntreprise
        Me.LogoEvreRa.Image = General.LogoBandeau                                     'Logo du bandeau
        If TurboDLL.General.gblnAfficherLogoTurbo = True Then                           'Afficher ou non le logo Turbo
            Me.imgLogoTurbo.Visible = True
        Else
            Me.imgLogoTurbo.Visible = False
        End If
        Me.imgLogoTurbo.Size = New Drawing.Size(132, 50)                                'Logo Turbo 
        Me.imgLogoTurbo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLogoTurbo.Image = General.LogoTurbo
        ' Only the fields are set here; the editors receive these values later, in Load.
        dtDebut = dtDebutPP
        dtFin = dtFinPP
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    Private Sub FormParametrageCashPooling_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.DateEditDebut.EditValue = dtDebut
        Me.DateEditFin.EditValue = dtFin

        Dim dirFical As String = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "RalreRex.ini")
        Dim gestionIniToFile As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(dirFical)
        ' Falls back to Export.csv in the application folder when the ini has no saved path.
        Me.TextEditPath.Text = gestionIniToFile.LireINI("IMPEXP", "CheminExportIntegre", My.Application.Info.DirectoryPath & "\Export.csv")
    End Sub

    Private Sub DateTimePickerDebut_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateEditDebut.EditValueChanged
        dtDebut = DateEditDebut.EditValue

        ' With an end of the 10th and a start set to the 12th, the start is reset to the 9th. That
        ' reset raises this handler again, which stores the 9th.
        If dtDebut > dtFin Then
            Me.DateEditDebut.EditValue = dtFin.AddDays(-1)
        End If
    End Sub

    Private Sub DateTimePickerFin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateEditFin.EditValueChanged
        dtFin = Me.DateEditFin.EditValue

        ' The same rule runs from the other side: the end is pushed to the day after the start.
        If dtDebut > dtFin Then
            Me.DateEditFin.EditValue = dtDebut.AddDays(1)
        End If
    End Sub

    Private Sub ButtonBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonBrowse.Click
        Using dialog As SaveFileDialog = New SaveFileDialog()
            If dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Me.TextEditPath.Text = dialog.FileName
            End If
        End Using
    End Sub

    Private Sub FormChoixPlageDateExport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' On Cancel the path is cleared, so Path gives the caller nothing to export to.
        If Me.DialogResult = System.Windows.Forms.DialogResult.Cancel Then
            Me.TextEditPath.Text = Nothing
        Else
            Try
                ' A path is accepted only when it is not itself a folder and its parent folder
                ' exists. Otherwise the close is blocked with alert 8976.
                If Not System.IO.Directory.Exists(Me.TextEditPath.Text) AndAlso System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(Me.TextEditPath.Text)) Then
                Else
                    Alerte1.AlerteAfficherMessage(8976, "", "", "")
                    e.Cancel = True
                End If
            Catch ex As Exception
                'Si le path n'est pas saisi par l'utilisateur
                Alerte1.AlerteAfficherMessage(8976, "", "", "")
                e.Cancel = True
            End Try

            Dim dirFical As String = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "RalreRex.ini")
            Dim gestionIniToFile As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(dirFical)
            ' The ini is written only for an accepted path, so the next opening proposes the last
            ' valid choice.
            If Not e.Cancel Then
                gestionIniToFile.EcrireINI("IMPEXP", "CheminExportIntegre", Me.TextEditPath.Text.Trim)
            End If
        End If
    End Sub

    Public Property DateDebut() As Date
        Get
            Return dtDebut
        End Get
        Set(ByVal dtDebutPP As Date)
            dtDebut = dtDebutPP
        End Set
    End Property

    Public Property DateFin() As Date
        Get
            Return dtFin
        End Get
        Set(ByVal dtFinPP As Date)
            dtFin = dtFinPP
        End Set
    End Property

    ''' <summary>
    ''' Reads the text box directly, so it reflects the cleared value after Cancel.
    ''' </summary>
    Public ReadOnly Property Path() As String
        Get
            Return TextEditPath.Text
        End Get
    End Property


End Class

' Shows a wait dialog whose progress bar loops until a stop is requested, then stops its timer and
' closes itself. The constructor stores the mode, message and report flag and sets the tick
' interval. Each Timer1 tick steps the bar and checks blnContinuer, which ArreterProgression
' clears from outside. In report-retrieval mode the form instead clears it itself once the shared
' retrieval flag in Recherche goes false.
Imports DevExpress.XtraEditors


Public Class FormAttenteUtilisateur2
    Inherits DevExpress.XtraEditors.XtraForm

    Private blnRecupRapportXML As Boolean = False
    Private strTextAttenteUtilisateur As String = ""
    Private blnContinuer As Boolean = True
    Private intNbRepetitions As Integer = 0
    ''' <summary>
    ''' Public so callers can read whether the minimum display time has passed; setting it True
    ''' lifts the Integration minimum early.
    ''' </summary>
    Public blnTempsMini As Boolean = False

    Private intType As Integer = 0

    ''' <summary>
    ''' An intType other than Edition or Integration leaves the designer interval, and every tick
    ''' then does nothing.
    ''' </summary>
    Public Sub New(Optional ByVal strText As String = "", Optional ByVal blnRecupRapportXMLPP As Boolean = False, Optional ByVal intType As Integer = Type.Edition, Optional ByVal blnTopMost As Boolean = True)
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        'Icon suite Entreprise
        Me.Icon = General.IconeSuiteEntreprise

        strTextAttenteUtilisateur = strText
        blnRecupRapportXML = blnRecupRapportXMLPP

        Me.intType = intType

        Select Case intType
            Case Type.Edition
                Timer1.Interval = 100
            Case Type.Integration
                Timer1.Interval = 5
        End Select

        Me.TopMost = blnTopMost

        'Traduire le formulaire
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    Public Sub ArreterProgression()
        blnContinuer = False
    End Sub

    Private Sub FormAttenteUtilisateur_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An empty message keeps the designer's label text.
        If strTextAttenteUtilisateur <> "" Then
            Label1.Text = strTextAttenteUtilisateur
        End If
        Timer1.Start()
        Application.DoEvents()
    End Sub

    Private Sub Forms_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        'Désactive l'aide
        hlpevent.Handled = True
    End Sub

#Region "Progressbar"
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Select Case intType
            Case Type.Edition
                If blnContinuer = False Then
                    'Arreter progressbar
                    Timer1.Stop()
                    Me.Close()
                Else
                    ' Wrapping to 0 when full makes the bar cycle forever instead of stopping at
                    ' Maximum.
                    If ProgressBar1.Text = ProgressBar1.Properties.Maximum Then
                        ProgressBar1.Text = 0
                    Else
                        ProgressBar1.PerformStep()
                    End If
                End If
                Application.DoEvents()
                Me.Refresh()

                ' This check runs after the stop test above, so closing happens on the tick after
                ' retrieval ends.
                If blnRecupRapportXML = True Then
                    If Recherche.gblnThreadRecupRapportXMLEnCours = True Then
                    Else
                        blnContinuer = False
                    End If
                End If
            Case Type.Integration
                intNbRepetitions += 1

                ' The 21st tick is the first that can honour a stop request, so the dialog never
                ' just flashes.
                If intNbRepetitions > 20 Then
                    blnTempsMini = True
                End If

                If blnTempsMini = True Then
                    If blnContinuer = False Then
                        'Arreter progressbar
                        Timer1.Stop()
                        Me.Close()
                    End If
                End If

                If ProgressBar1.Text = ProgressBar1.Properties.Maximum Then
                    ProgressBar1.Text = 0
                Else
                    ProgressBar1.PerformStep()
                End If
                Application.DoEvents()
                Me.Refresh()
        End Select

    End Sub
#End Region

#Region "Enumeration"
    Private Enum Type
        Edition = 0
        Integration = 1
    End Enum
#End Region

End Class

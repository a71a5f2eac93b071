' Starts the conversion tool: registers DevExpress skins and the logo, then runs either an
' unattended conversion chosen by command-line arguments or an interactive one chosen on a
' FormAccueilConvBases dialog, ending in General.LancerConversionSE or
' General.LancerConversionGEE. General.gblnConversionAuto is set before either conversion starts.
' Any exception is shown in a message box, after which both the SE and GEE bases are closed.
Imports DevExpress.XtraEditors
Imports System.Xml.Serialization
Imports DevExpress.LookAndFeel

Friend Module LanceurConversion
    ''' <summary>
    ''' Shared look-and-feel object read from a temporary form in Main; the reference is kept after
    ''' that form is disposed.
    ''' </summary>
    Public DefautLookAndFeelConversion As DevExpress.LookAndFeel.UserLookAndFeel

    <STAThread()> _
    Public Sub Main(Optional ByVal strArguments() As String = Nothing)
        Try

            '--- Fixe l'aparment State à threading.ApartmentState.STA pour eviter l'erreur des ActiveX ---- 
            ' (only when the thread is not STA already: Mono refuses the call on a running thread)
            If System.Threading.Thread.CurrentThread.GetApartmentState() <> Threading.ApartmentState.STA Then System.Threading.Thread.CurrentThread.TrySetApartmentState(Threading.ApartmentState.STA)
            ' This instance exists only so its DefaultLookAndFeel1 can be read before skins are
            ' registered. It is disposed below, and a fresh form is built for the interactive
            ' dialog.
            Dim objLancement As New FormAccueilConvBases

            DefautLookAndFeelConversion = objLancement.DefaultLookAndFeel1.LookAndFeel

            ' getion du theme avec le style WINDOWS XP
            DevExpress.UserSkins.OfficeSkins.Register()
            DevExpress.UserSkins.BonusSkins.Register()
            DevExpress.Skins.SkinManager.EnableFormSkins()

            DevExpress.LookAndFeel.LookAndFeelHelper.ForceDefaultLookAndFeelChanged()


            'Force Toutes les fenêtres MDI enfant aient le même aspect.
            DevExpress.Skins.SkinManager.EnableMdiFormSkins()

            CType(objLancement, IDisposable).Dispose()

            Logo.gestionLogo()

            ' Any argument switches to unattended mode: argument 0 picks the conversion, and
            ' arguments 1 and 2 are two folder paths. Fewer than three arguments raises an index
            ' error that the Catch reports. An unknown argument 0 matches no Case, so nothing is
            ' converted.
            If strArguments.Length > 0 Then

                General.gblnConversionAuto = True

                Select Case strArguments(0)
                    Case "SE2005"
                        ' Argument 1 becomes the SE2005 folder and argument 2 the SEv2 folder. The
                        ' same pair fills the last two parameters of LancerConversionSE, while the
                        ' six dialog paths are passed as Nothing.
                        General.gStrRepertoireSEv2 = Trim(strArguments(2)).Trim
                        General.gStrRepertoireSE2005 = Trim(strArguments(1)).Trim
                        General.LancerConversionSE(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Trim(strArguments(1)).Trim, Trim(strArguments(2)).Trim)

                    Case "GEE"
                        General.LancerConversionGEE(Trim(strArguments(1)).Trim, Trim(strArguments(2)).Trim)


                End Select

            Else


                General.gblnConversionAuto = False
                Dim objChoixUtilisateur As New FormAccueilConvBases
                objChoixUtilisateur.ShowDialog()

                'Check si le bouton ok a été cliqué ( = l'utilisateur a cliqué soit sur GEE soit Succesive ensemble
                If objChoixUtilisateur.DialogResult = DialogResult.OK Then
                    ' Choice 1 runs the SE conversion, and choices 2 and 3 both run the GEE
                    ' conversion with the same six trimmed paths; any other value converts
                    ' nothing.
                    Select Case objChoixUtilisateur.intChoixUtilisateur

                        Case 1
                            General.LancerConversionSE(objChoixUtilisateur.meCheminDonneesAConvertir.Text.Trim, _
                                                        objChoixUtilisateur.meCheminDonneesCibles.Text.Trim, _
                                                        objChoixUtilisateur.meCheminRemisesAConvertir.Text.Trim, _
                                                        objChoixUtilisateur.meCheminRemisesCibles.Text.Trim, _
                                                        objChoixUtilisateur.meCheminAfbAConvertir.Text.Trim, _
                                                        objChoixUtilisateur.meCheminAfbCibles.Text.Trim)

                        Case 2, 3
                            General.LancerConversionGEE(objChoixUtilisateur.meCheminDonneesAConvertir.Text.Trim, _
                                                        objChoixUtilisateur.meCheminDonneesCibles.Text.Trim, _
                                                        objChoixUtilisateur.meCheminRemisesAConvertir.Text.Trim, _
                                                        objChoixUtilisateur.meCheminRemisesCibles.Text.Trim, _
                                                        objChoixUtilisateur.meCheminAfbAConvertir.Text.Trim, _
                                                        objChoixUtilisateur.meCheminAfbCibles.Text.Trim)

                    End Select
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erreur lors de la conversion des bases.")
            General.FermetureBasesSE()
            General.FermetureBasesGEE()
        End Try
    End Sub

End Module

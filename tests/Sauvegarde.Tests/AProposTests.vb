''' <summary>
''' Starts the program and answers its windows through a Repondeur. The welcome window first opens
''' the about window by its button, then is cancelled once that window has been seen. The about
''' window's serial, version and workstation labels are read before it is closed. The three texts
''' are then checked against the serial written by Installation, the informational version of the
''' form's assembly and the machine name.
''' </summary>
Public Class AProposTests
    Implements IDisposable

    Private ReadOnly inst As New Installation()

    Public Sub Dispose() Implements IDisposable.Dispose
        inst.Dispose()
    End Sub

    <Fact>
    Public Sub A_propos_montre_le_numero_de_serie_la_version_et_le_poste()
        Dim apropos As FormAPropos = Nothing
        Dim strSerie As String = Nothing, strVersion As String = Nothing, strPoste As String = Nothing
        inst.Lancer(Function(f)
                        If TypeOf f Is FormAccueilJalmeRauve2009 Then
                            If apropos Is Nothing Then
                                ' Returning False lets the Repondeur ask about the welcome window
                                ' again at a later tick. By then apropos is set, so the cancel
                                ' branch closes the window.
                                CType(f, FormAccueilJalmeRauve2009).btnApropos.PerformClick()
                                Return False
                            End If
                            CType(f, FormAccueilJalmeRauve2009).btnAnnuler.PerformClick()
                        ElseIf TypeOf f Is FormAPropos Then
                            apropos = CType(f, FormAPropos)
                            strSerie = apropos.Lblnum_serie.Text
                            strVersion = apropos.lblVersion.Text
                            strPoste = apropos.lblUtil2.Text
                            apropos.BtnAnnuler.PerformClick()
                        End If
                        Return True
                    End Function)

        Assert.Equal(Installation.NUM_SERIE, strSerie)
        ' The version of the program (its entry assembly when started on its own).
        Assert.Equal(Reflection.CustomAttributeExtensions.GetCustomAttribute(Of Reflection.AssemblyInformationalVersionAttribute)(GetType(FormAPropos).Assembly).InformationalVersion, strVersion)
        Assert.Equal(SystemInformation.ComputerName, strPoste)
    End Sub
End Class

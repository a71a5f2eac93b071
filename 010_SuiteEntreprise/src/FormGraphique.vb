' Loads a saved chart layout into ChartControl1 from an XML file named after the selected menu
' node. The history and outstanding-balance nodes add a "1" suffix in the special case. If the
' file is missing, an alert is shown and the form closes. The legend panel is shown for only one
' file name.
Imports TurboDLL.AccesModules.ListeModule
Imports System.IO

Partial Public Class FormGraphique
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Fonctions"

    Private Sub ChargerChart()

        ' Selon le menu appelant, changer le code appelé.
        ' C'est un code pour Historique, d'autres pour le Tableau de trésorerie, En cours
        Select Case gstrNoeudSelectionne
            Case PORT_CLIENTS
                ' A node value N maps to N.xcxyd.xml in the XML folder. A node matching no case
                ' leaves strCheminFichier with its previous value.
                strCheminFichier = System.IO.Path.Combine(gstrCheminFichiersXML, gstrNoeudSelectionne & ".xcxyd.xml")
            Case PORT_HISTORIQUE
                If Not blnCasSpecial Then
                    strCheminFichier = System.IO.Path.Combine(gstrCheminFichiersXML, gstrNoeudSelectionne & ".xcxyd.xml")

                Else
                    ' With blnCasSpecial set, node N maps to N1.xcxyd.xml instead.
                    strCheminFichier = System.IO.Path.Combine(gstrCheminFichiersXML, gstrNoeudSelectionne & "1.xcxyd.xml")

                End If
            Case PORT_EN_COURS_CC
                If Not blnCasSpecial Then
                    strCheminFichier = System.IO.Path.Combine(gstrCheminFichiersXML, gstrNoeudSelectionne & ".xcxyd.xml")

                Else
                    strCheminFichier = System.IO.Path.Combine(gstrCheminFichiersXML, gstrNoeudSelectionne & "1.xcxyd.xml")

                End If

            Case PORT_RISQUE_CLIENT
                strCheminFichier = System.IO.Path.Combine(gstrCheminFichiersXML, gstrNoeudSelectionne & ".xcxyd.xml")

            Case REL_TABLEAU_DE_TRESORERIE
                strCheminFichier = System.IO.Path.Combine(gstrCheminFichiersXML, gstrNoeudSelectionne & ".xcxyd.xml")

        End Select

        If File.Exists(strCheminFichier) = True Then
            Dim fr As Stream
            fr = File.OpenRead(strCheminFichier)
            ChartControl1.LoadFromStream(fr)
            fr.Close()
        Else
            ' The missing path is passed to message 8141.
            Alerte1.AlerteAfficherMessage(8141, strCheminFichier, "", "")
            Me.Close()
        End If

        'pour le graphe 54 on affiche la légende sinon on la cache
        If Path.GetFileName(strCheminFichier) = "54.xcxyd.xml" Then
            ' Only the bare file name is compared, so 54.xcxyd.xml shows the legend while
            ' 541.xcxyd.xml hides it.
            pnlLegende.Visible = True
        Else
            pnlLegende.Visible = False
        End If

    End Sub


#End Region

End Class

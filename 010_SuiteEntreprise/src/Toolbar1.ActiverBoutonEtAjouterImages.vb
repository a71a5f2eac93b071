' Helpers for toolbars: one sets Enabled on DevExpress bar items, one fills an ImageList from a
' resource manager using an enum's member names as resource keys, and one toggles the search state
' of the currently selected node.
Imports System.Windows.Forms
Imports SuiteEntreprise.General
Imports DevExpress.XtraBars
Imports SuiteEntreprise.Controls
Imports ADODB
Imports DevExpress.XtraEditors.Controls

Partial Module Toolbar1

#Region "Bouton Activer"
    Public Sub ToolbarActiverBouton(ByVal objectObject As Object, ByVal blnActiverBouton As Boolean)
        ' Type names are compared exactly, so subclasses of these item types and any other object
        ' are left unchanged without error.
        If objectObject.GetType.ToString = GetType(BarButtonItem).ToString Then
            CType(objectObject, BarButtonItem).Enabled = blnActiverBouton
        ElseIf objectObject.GetType.ToString = GetType(BarSubItem).ToString Then
            CType(objectObject, BarSubItem).Enabled = blnActiverBouton
        ElseIf objectObject.GetType.ToString = GetType(BarCheckItem).ToString Then
            CType(objectObject, BarCheckItem).Enabled = blnActiverBouton
        End If
    End Sub
#End Region

#Region "Ajouter image ImageList"
    Private Sub AjouterImages(ByVal imagesType As Type, ByRef rm As Resources.ResourceManager, ByRef imgListe As ImageList)
        Dim strError As String = ""
        Try
            Dim strNomImages As String() = [Enum].GetNames(imagesType)
            Dim strEnregistrement As String
            For Each strEnregistrement In strNomImages
                ' Kept so the alert in the catch can name the failing key; any failure ends the
                ' loop, so later names are not added.
                strError = strEnregistrement
                ' A key missing from the resources makes GetObject return Nothing, so GetType
                ' throws and control reaches the catch.
                Select Case rm.GetObject(strEnregistrement).GetType.FullName
                    Case "System.Drawing.Bitmap"
                        imgListe.Images.Add(CType(rm.GetObject(strEnregistrement), Image))
                    ' Icons use the ImageList's Icon overload; every other type is cast to Image.
                    Case "System.Drawing.Icon"
                        imgListe.Images.Add(CType(rm.GetObject(strEnregistrement), Icon))
                    Case Else
                        imgListe.Images.Add(CType(rm.GetObject(strEnregistrement), Image))
                End Select
            Next
        Catch ex As Exception
            AlerteAfficherMessage(8102, strError, "", "")
        End Try
    End Sub
#End Region

    Private Sub MajBoutonRecherche()
        ' Flips the search flag for the selected node: True becomes False and False becomes True.
        If General.AfficherRecherche.StatusRecherche(General.gstrNoeudSelectionne) Then
            General.AfficherRecherche.DefinirRecherche(General.gstrNoeudSelectionne, False)
        Else
            General.AfficherRecherche.DefinirRecherche(General.gstrNoeudSelectionne, True)
        End If
    End Sub


End Module

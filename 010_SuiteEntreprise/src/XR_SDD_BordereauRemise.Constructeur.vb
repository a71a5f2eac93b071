' Sets up a report from a DataSet: after designer initialization it takes the EnTete and Detail
' tables, wraps Detail in a DataView, puts the product name in the title and translates labels.
' Failures are rethrown with the class name appended.
Imports TurboDLL
Imports ControlUtil
Imports System.Xml.XPath
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Native
Imports System.Resources
Imports DevExpress.XtraReports.UI

Partial Public Class XR_SDD_BordereauRemise
    Inherits DevExpress.XtraReports.UI.XtraReport

#Region "Déclarations"

    Dim blnSautDePageAffiche As Boolean = False
    Dim intParcourir As Integer = 0
    Dim intIndexEntete As Integer = -1
    Dim blnFirstRun As Boolean = True
    Dim blnIsB2B As Boolean = False

    ''' <summary>
    ''' These start at -1, a value below any zero-based index.
    ''' </summary>
    Dim intID_REMISEPrecedent As Integer = -1
    Dim intPositionTraitementTable As Integer = -1
    Dim intOperationTraiteePrecedement As Integer = -1

    Sub New(ByVal dsImpressionPP As DataSet, _
             ByVal strTabTriPP() As String, _
             ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder, _
             Optional ByVal blnIsB2bPP As Boolean = False)

        Try
            ' Cet appel est nécessaire pour le Concepteur.
            Me.InitializeComponent()

            ' When this global flag is set the constructor stops here, so the tables and DataView
            ' stay unassigned and blnIsB2B keeps False.
            If gblnAdministrationDesLanguesEnCours Then
                Exit Sub
            End If

            dtEnTete = dsImpressionPP.Tables("EnTete")
            dtDetail = dsImpressionPP.Tables("Detail")
            blnIsB2B = blnIsB2bPP
            Me.Name = "XR_SDD_BordereauRemise"

            ' Initialisation du DataView de détail
            dvDetail = New DataView(dtDetail)

            ' Mets le nom de l'application dans le titre
            Text31.Text = gstrNomProduit

            ' Traduction des libellés
            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Drops the message's last character, then appends the text after the last dot of
            ' ToString, so the new message names this class.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

#End Region

End Class

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Public Module General

    Friend WithEvents PanelToolTip As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CheckBox1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl

    '########################################################################################################
    ' Suite de methode pour rendre etanche au saisie utlisateur param 1 doit etre un txt envoyé sur le keypress

    '====================================================================
    'Procedure   : GeneralTesterChaineAlphaNum
    'Description : nettoyage de la chaine de caractère par rapport aux caractere autorises
    '
    'Paramètres  : strTexte : chaine de caractere a tester
    '              blnTesterChaine : true si on teste la chaine, False sinon
    '              strCaractAutorises : tableau de caractère autorises
    '              control: le controle a tester
    '              intMaxLength : longueur maximale de la chaine
    '====================================================================
    Public Sub GeneralTesterChaineAlphaNum(ByVal strTexte As String, ByRef blnTesterChaine As Boolean, _
                                           ByVal strCaractAutorises() As String, ByRef control As Control, _
                                           ByVal intMaxLength As Integer)
        ' Only runs when the flag is True. The flag is cleared while the cleaned text is written
        ' back and set to True again on exit.
        If blnTesterChaine Then
            Dim rc As Boolean
            Dim iLenTexte, i As Integer
            iLenTexte = 0
            i = 0
            ' In VB an empty string equals Nothing, so empty text exits here without updating the
            ' control or resetting the flag.
            If strTexte = Nothing Then Exit Sub
            rc = True
            ' Truncation happens before filtering, so the result can be shorter than intMaxLength.
            ' With a limit of 3 and only digits allowed, "1a23" becomes "1a2", then "12".
            If strTexte.Length > intMaxLength Then
                strTexte = strTexte.Substring(0, intMaxLength)
            End If

            For iLenTexte = 0 To strTexte.Length - 1
                rc = True
                For i = 0 To strCaractAutorises.Length - 1
                    ' Each allowed entry is compared with one character, so an entry longer than
                    ' one character never matches.
                    If strTexte.Substring(iLenTexte, 1) = strCaractAutorises(i) Then
                        rc = False
                        Exit For
                    End If
                Next i

                If rc Then
                    ' Suppression du caractère non correct
                    strTexte = strTexte.Remove(iLenTexte, 1)
                    ' Stepping back makes the next pass read the character that moved into the
                    ' removed position.
                    iLenTexte = iLenTexte - 1
                End If

                ' The For bound was fixed at the original length. This stops the scan once the
                ' index reaches the end of the shortened text, before Substring reads past it.
                If iLenTexte = strTexte.Length - 1 Then
                    Exit For
                End If

            Next iLenTexte

            ' Cleared before Text is set, so a text-change handler that shares this flag and calls
            ' back in skips the check.
            blnTesterChaine = False

            control.Text = strTexte

        End If

        blnTesterChaine = True
    End Sub

    '====================================================================
    'Procedure   : GeneralTesterChaineMontant
    'Description : teste le format d'un montant et le verifie
    '
    'Paramètres  : strTexte : chaine de caractere a tester
    '              blnTesterChaine : true si on teste la chaine, False sinon
    '              bNegatif : si true, la chaine peut etre negative
    '              gstrSymboleSepDecimales : caractere de separation dez décimales
    '              control: le controle a tester
    '              intNbDecimalesMax : le nombre de décimales maximal
    '====================================================================
    Public Sub GeneralTesterChaineMontant(ByVal strTexte As String, ByRef blnTesterChaine As Boolean, _
                                           ByVal bNegatif As Boolean, ByVal gstrSymboleSepDecimales As String, _
                                           ByRef control As Control, ByVal intNbDecimalesMax As Integer)
        If blnTesterChaine Then
            Dim rc As Boolean
            Dim iLenTexte, i, iIdxSep As Integer
            i = 0
            iIdxSep = -1
            rc = True

            Dim strCaractAutorises() = {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"}

            ' Test du premier caractere de la chaine
            For iLenTexte = 0 To strTexte.Length - 1
                rc = True
                ' A minus sign is kept only as the first character and only when bNegatif is True.
                If iLenTexte = 0 AndAlso (strTexte.Substring(iLenTexte, 1) = "-" And bNegatif) Then
                    rc = False
                Else
                    For i = 0 To strCaractAutorises.Length - 1
                        ' Characters more than intNbDecimalesMax places after the separator leave
                        ' rc True and are removed. With separator "," and 2 decimals, "12,345"
                        ' becomes "12,34".
                        If iIdxSep <> -1 And iLenTexte >= iIdxSep + intNbDecimalesMax + 1 Then
                            Exit For
                        End If
                        If strTexte.Substring(iLenTexte, 1) = gstrSymboleSepDecimales Then
                            ' When no decimals are allowed, every separator is removed.
                            If intNbDecimalesMax <= 0 Then
                                rc = True
                                Exit For
                            Else
                                ' Only the first separator is kept. Later ones skip every digit
                                ' comparison and are removed.
                                If iIdxSep = -1 Then
                                    iIdxSep = iLenTexte
                                    rc = False
                                    Exit For
                                Else
                                    Continue For
                                End If
                            End If
                        End If

                        If strTexte.Substring(iLenTexte, 1) = strCaractAutorises(i) Then
                            rc = False
                            Exit For
                        End If
                    Next i
                    If rc Then
                        ' Suppression du caractère non correct
                        strTexte = strTexte.Remove(iLenTexte, 1)
                        iLenTexte = iLenTexte - 1
                    End If
                End If

                If iLenTexte = strTexte.Length - 1 Then
                    Exit For
                End If

            Next iLenTexte

            blnTesterChaine = False

            control.Text = strTexte

        End If

        blnTesterChaine = True
    End Sub
    '########################################################################################################

    '====================================================================
    'Procedure   : SelectionTable
    'Description : retourne les enregistrements répondants aux critères passés en paramètres
    '
    'Paramètres  : ByVal dt As System.Data.DataTable 
    '              ByVal strCondition As String
    '              ByVal strSort : tri à appliquer au retour
    'Retour      : System.Data.DataRow()
    '====================================================================
    Public Function SelectionTable(ByVal dt As System.Data.DataTable, ByVal strCondition As String, Optional ByVal strSort As String = "") As System.Data.DataRow()
        Dim dvwListe As System.Data.DataView
        Dim drv As System.Data.DataRowView
        Dim dr() As System.Data.DataRow

        ' Starts empty, so no match returns a zero-length array rather than Nothing.
        dr = New DataRow() {}

        ' Selection des enregistrements en fonction de la condition appliquée
        dvwListe = New System.Data.DataView(dt, strCondition, strSort, DataViewRowState.CurrentRows)

        ' Recuperation dans la table passée en paramètre d'un ligne à la fois
        For Each drv In dvwListe
            ReDim Preserve dr(dr.Length)
            dr(dr.Length - 1) = drv.Row
        Next
        SelectionTable = dr
    End Function

    Public Class GestionFichierIni
        ''' <summary>
        ''' The ANSI entry points convert strings to the system code page.
        ''' </summary>
        Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer

        Private Fichier As String
        Private MAX_ENTRY As Integer = 32768

        Public Sub New(ByVal FichierPP As String)
            Fichier = FichierPP
        End Sub

        Public Function LireINI(ByVal Entete As String, ByVal Variable As String) As String
            ' The Integer -1 converts to the string "-1".
            Dim VALEUR_ERREUR As String = -1
            Try
                Dim nSize As Integer
                Dim returnBuffer As New System.Text.StringBuilder(MAX_ENTRY)
                ' A missing section or key yields "-1", which cannot be told apart from a stored
                ' "-1". Values longer than MAX_ENTRY are cut short.
                nSize = GetPrivateProfileString(Entete, Variable, VALEUR_ERREUR, returnBuffer, MAX_ENTRY, Fichier)
                ' Impossible de savoir s'il s'agit d'un int ou d'un string, ie si la variable existe
                Return returnBuffer.ToString
            Catch
                Return VALEUR_ERREUR
            End Try

        End Function
        Public Function EcrireINI(ByVal Entete As String, ByVal Variable As String, ByVal Valeur As String) As Long
            Return WritePrivateProfileString(Entete, Variable, Valeur, Fichier)
        End Function
    End Class

End Module

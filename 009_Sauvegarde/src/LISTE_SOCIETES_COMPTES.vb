' Models a LISTE_SOCIETES_COMPTES XML element as a list of SOCIETE_COMPTE entries, each a pair of
' SOC_CODE and DOS_CODE strings. The outer class offers the usual list operations, all routed
' through the lazily created SOCIETE_COMPTECollection property, so the list is never Nothing when
' used this way. The two comma-joining functions do not read this instance's list. Instead, they
' resolve a profile index and read that profile's list inside ConfigXMLSe.
Option Strict On
Option Explicit On

Imports System
Imports System.Xml
Imports System.Xml.Serialization


<System.SerializableAttribute(), _
System.Xml.Serialization.XmlType(TypeName:="LISTE_SOCIETES_COMPTES")> _
Public Class LISTE_SOCIETES_COMPTES

    <System.Xml.Serialization.XmlElementAttribute(GetType(SOCIETE_COMPTE), ElementName:="SOCIETE_COMPTE", IsNullable:=False), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objSOCIETE_COMPTECollection As SOCIETE_COMPTECollection


    ''' <summary>
    ''' DispId -4 is the COM enumerator id, so COM clients can run For Each over this object and get
    ''' its SOCIETE_COMPTE entries.
    ''' </summary>
    <System.Runtime.InteropServices.DispIdAttribute(-4)> _
    Public Function GetEnumerator() As System.Collections.IEnumerator
        Return Me.SOCIETE_COMPTECollection.GetEnumerator
    End Function


    Public Function Add(ByVal obj As SOCIETE_COMPTE) As SOCIETE_COMPTE
        Return Me.SOCIETE_COMPTECollection.Add(obj)
    End Function


    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Default Public ReadOnly Property Item(ByVal index As Integer) As SOCIETE_COMPTE
        Get
            Return CType(Me.SOCIETE_COMPTECollection.Item(index), SOCIETE_COMPTE)
        End Get
    End Property


    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.SOCIETE_COMPTECollection.Count
        End Get
    End Property


    Public Sub Clear()
        Me.SOCIETE_COMPTECollection.Clear()
    End Sub


    Public Function Remove(ByVal index As Integer) As SOCIETE_COMPTE
        ' The item is looked up by position so it can be returned, then removed by reference.
        Dim objItem As SOCIETE_COMPTE = Me.SOCIETE_COMPTECollection.Item(index)
        Remove = objItem
        Me.SOCIETE_COMPTECollection.Remove(objItem)
    End Function


    Public Sub Remove(ByVal obj As Object)
        ' CType throws InvalidCastException when obj is not a SOCIETE_COMPTE, so nothing is
        ' removed in that case.
        Me.SOCIETE_COMPTECollection.Remove(CType(obj, SOCIETE_COMPTE))
    End Sub

    Public Function RecupListeComptesAvecVirgules(Optional ByVal intIndexProfilPP As Integer = -1, Optional ByVal strNomUtilisateurPP As String = Nothing) As String

        Dim strTexteListeDossiers As String = ""
        Dim i As Integer = 0
        ' An explicit index wins and the name is ignored. With index -1, the name is resolved
        ' through ConfigXMLSe.RecupIndexProfils. With neither (a name of Nothing or empty, which
        ' VB compares alike), the result is an empty string.
        If intIndexProfilPP = -1 AndAlso strNomUtilisateurPP <> Nothing Then
            intIndexProfilPP = ConfigXMLSe.RecupIndexProfils(strNomUtilisateurPP)
        ElseIf intIndexProfilPP = -1 AndAlso strNomUtilisateurPP = Nothing Then
            Return strTexteListeDossiers
        End If

        For Each objListeCompte As SOCIETE_COMPTE In ConfigXMLSe.PROFILSCollection(intIndexProfilPP).LISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection

            i = i + 1
            ' A comma follows every code except the last, detected by comparing the counter with
            ' Count. For example, DOS_CODE values 01, 02, 03 give "01,02,03". One entry gives no
            ' comma, and an empty list gives "".
            If i <> ConfigXMLSe.PROFILSCollection(intIndexProfilPP).LISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection.Count Then
                strTexteListeDossiers = strTexteListeDossiers & objListeCompte.DOS_CODE & ","
            Else
                strTexteListeDossiers = strTexteListeDossiers & objListeCompte.DOS_CODE
            End If
        Next

        Return strTexteListeDossiers
    End Function

    Public Function RecupListeSocietesAvecVirgules(Optional ByVal intIndexProfilPP As Integer = -1, Optional ByVal strNomUtilisateurPP As String = Nothing) As String

        Dim strTexteListeDossiers As String = ""
        Dim i As Integer = 0
        If intIndexProfilPP = -1 AndAlso strNomUtilisateurPP <> Nothing Then
            intIndexProfilPP = ConfigXMLSe.RecupIndexProfils(strNomUtilisateurPP)
        ElseIf intIndexProfilPP = -1 AndAlso strNomUtilisateurPP = Nothing Then
            Return strTexteListeDossiers
        End If

        For Each objListeSociete As SOCIETE_COMPTE In ConfigXMLSe.PROFILSCollection(intIndexProfilPP).LISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection

            i = i + 1
            ' This uses the same index rules and joining as the DOS_CODE version over the same
            ' collection, so both strings list entries in the same order, position by position.
            If i <> ConfigXMLSe.PROFILSCollection(intIndexProfilPP).LISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection.Count Then
                strTexteListeDossiers = strTexteListeDossiers & objListeSociete.SOC_CODE & ","
            Else
                strTexteListeDossiers = strTexteListeDossiers & objListeSociete.SOC_CODE
            End If
        Next

        Return strTexteListeDossiers
    End Function


    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SOCIETE_COMPTECollection() As SOCIETE_COMPTECollection
        Get
            ' Creating the collection on first access lets Add, Count and the enumerator work on
            ' an instance with no SOCIETE_COMPTE elements. The public field itself can still be
            ' Nothing after deserialization.
            If objSOCIETE_COMPTECollection Is Nothing Then
                objSOCIETE_COMPTECollection = New SOCIETE_COMPTECollection()
            End If
            Return objSOCIETE_COMPTECollection
        End Get
        Set(ByVal Value As SOCIETE_COMPTECollection)
            objSOCIETE_COMPTECollection = Value
        End Set
    End Property
End Class


<System.SerializableAttribute(), _
System.Xml.Serialization.XmlType(TypeName:="SOCIETE_COMPTE")> _
Public Class SOCIETE_COMPTE

    ''' <summary>
    ''' With IsNullable False, a Nothing code is left out of the XML rather than written as xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="SOC_CODE", IsNullable:=False, DataType:="string"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public objSOC_CODE As String

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="DOS_CODE", IsNullable:=False, DataType:="string"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public objDOS_CODE As String


    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SOC_CODE() As String
        Get
            Return objSOC_CODE
        End Get
        Set(ByVal Value As String)
            objSOC_CODE = Value
        End Set
    End Property


    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property DOS_CODE() As String
        Get
            Return objDOS_CODE
        End Get
        Set(ByVal Value As String)
            objDOS_CODE = Value
        End Set
    End Property
End Class

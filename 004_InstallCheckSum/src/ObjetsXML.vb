' Declares the classes that XmlSerializer maps onto a configuration document whose root element is
' NewDataSet and holds CONFIG_SE entries. It also maps PROFILS entries, each with string settings,
' a RESTREINDRE_SOCIETES_COMPTES flag and list, EBICS server blocks with CONF_CERT name and value
' lists, and AUTORISATIONS blocks. Each type stores its XML data in public obj-prefixed fields
' that carry the element names, and exposes XmlIgnore properties of the same name for code, so
' each value maps to one element. Collection getters create an empty collection on first read, so
' callers can add items without null checks. EBICS, LISTE_SOCIETES_COMPTES and NewDataSet wrap one
' inner collection and forward list operations to it, while the two comma-list methods of
' LISTE_SOCIETES_COMPTES read the shared profile list in ConfigXMLSe rather than their own
' instance.
Option Explicit On

Namespace Global.TurboDLL.GestionFichierXML

<Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute(TypeName:="PROFILS")>  _
Partial Public Class PROFILS
	
	''' <summary>
	''' Public fields carrying XmlElement are what the serializer reads and writes. The XML name
	''' comes from ElementName, so renaming a field is harmless, but changing ElementName stops
	''' existing files from filling it. With IsNullable false, a field left as Nothing produces no
	''' element at all instead of an xsi:nil one.
	''' </summary>
	<Global.System.Xml.Serialization.XmlElementAttribute(ElementName:="NOM", _
	IsNullable:=false, DataType:="string"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objNOM As String
	
	<Global.System.Xml.Serialization.XmlElementAttribute(ElementName:="PASSWORD", _
	IsNullable:=false, DataType:="string"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objPASSWORD As String
	
	''' <summary>
	''' The DROITS_ and INTERDIRE_ values are typed String, not Boolean, so no conversion happens on
	''' load: whatever text the element holds reaches callers unchanged, and a missing element
	''' leaves Nothing.
	''' </summary>
	<Global.System.Xml.Serialization.XmlElementAttribute(ElementName:="DROITS_ADMINISTRATEUR", _
	IsNullable:=false, DataType:="string"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objDROITS_ADMINISTRATEUR As String
	
	<Global.System.Xml.Serialization.XmlElementAttribute(ElementName:="DROITS_MANAGER_RISQUE", _
	IsNullable:=false, DataType:="string"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objDROITS_MANAGER_RISQUE As String
	
	<Global.System.Xml.Serialization.XmlElementAttribute(ElementName:="INTERDIRE_GESTION_CLIENT", _
	IsNullable:=false, DataType:="string"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objINTERDIRE_GESTION_CLIENT As String
	
	''' <summary>
	''' The CHEMIN values are stored exactly as read, with no path handling in this class.
	''' </summary>
	<Global.System.Xml.Serialization.XmlElementAttribute(ElementName:="CHEMINDONNEES", _
	IsNullable:=false, DataType:="string"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objCHEMINDONNEES As String
	
	<Global.System.Xml.Serialization.XmlElementAttribute(ElementName:="CHEMINAFB", _
	IsNullable:=false, DataType:="string"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objCHEMINAFB As String
	
	<Global.System.Xml.Serialization.XmlElementAttribute(ElementName:="CHEMINREMISES", _
	IsNullable:=false, DataType:="string"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objCHEMINREMISES As String
	
	<Global.System.Xml.Serialization.XmlElementAttribute(ElementName:="SOCIETE_DEFAUT", _
	IsNullable:=false, DataType:="string"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objSOCIETE_DEFAUT As String
	
	''' <summary>
	''' Unlike the other flags this one is a Boolean with the xs:boolean data type, so the element
	''' text must be true, false, 1 or 0 or deserialization fails. An absent element leaves False,
	''' and being a value type it is always written out.
	''' </summary>
	<Global.System.Xml.Serialization.XmlElementAttribute(ElementName:="RESTREINDRE_SOCIETES_COMPTES", _
	IsNullable:=false, DataType:="boolean"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objRESTREINDRE_SOCIETES_COMPTES As Boolean
	
	''' <summary>
	''' A single LISTE_SOCIETES_COMPTES element whose SOCIETE_COMPTE children hold the
	''' SOC_CODE/DOS_CODE pairs used by the comma-list methods.
	''' </summary>
	<Global.System.Xml.Serialization.XmlElementAttribute([Type]:=GetType(LISTE_SOCIETES_COMPTES), ElementName:="LISTE_SOCIETES_COMPTES", _
	IsNullable:=false), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objLISTE_SOCIETES_COMPTES As LISTE_SOCIETES_COMPTES
	
	''' <summary>
	''' The field is a collection while Type names the item class, so each EBICS element met
	''' directly under the profile becomes one entry, with no wrapping list element.
	''' </summary>
	<Global.System.Xml.Serialization.XmlElementAttribute([Type]:=GetType(EBICS), ElementName:="EBICS", _
	IsNullable:=false), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objEBICSCollection As EBICSCollection
	
	''' <summary>
	''' Same repeated-element mapping as EBICS: every AUTORISATIONS element under the profile adds
	''' one AUTORISATIONS entry.
	''' </summary>
	<Global.System.Xml.Serialization.XmlElementAttribute([Type]:=GetType(AUTORISATIONS), ElementName:="AUTORISATIONS", _
	IsNullable:=false), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objAUTORISATIONSCollection As AUTORISATIONSCollection
	
	''' <summary>
	''' The property twins are marked XmlIgnore so the serializer sees only the obj fields and each
	''' value maps to one element.
	''' </summary>
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property NOM As String
		Get
			Return Me.objNOM
		End Get
		Set
			Me.objNOM = value
		End Set
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property PASSWORD As String
		Get
			Return Me.objPASSWORD
		End Get
		Set
			Me.objPASSWORD = value
		End Set
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property DROITS_ADMINISTRATEUR As String
		Get
			Return Me.objDROITS_ADMINISTRATEUR
		End Get
		Set
			Me.objDROITS_ADMINISTRATEUR = value
		End Set
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property DROITS_MANAGER_RISQUE As String
		Get
			Return Me.objDROITS_MANAGER_RISQUE
		End Get
		Set
			Me.objDROITS_MANAGER_RISQUE = value
		End Set
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property INTERDIRE_GESTION_CLIENT As String
		Get
			Return Me.objINTERDIRE_GESTION_CLIENT
		End Get
		Set
			Me.objINTERDIRE_GESTION_CLIENT = value
		End Set
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property CHEMINDONNEES As String
		Get
			Return Me.objCHEMINDONNEES
		End Get
		Set
			Me.objCHEMINDONNEES = value
		End Set
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property CHEMINAFB As String
		Get
			Return Me.objCHEMINAFB
		End Get
		Set
			Me.objCHEMINAFB = value
		End Set
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property CHEMINREMISES As String
		Get
			Return Me.objCHEMINREMISES
		End Get
		Set
			Me.objCHEMINREMISES = value
		End Set
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property SOCIETE_DEFAUT As String
		Get
			Return Me.objSOCIETE_DEFAUT
		End Get
		Set
			Me.objSOCIETE_DEFAUT = value
		End Set
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property RESTREINDRE_SOCIETES_COMPTES As Boolean
		Get
			Return Me.objRESTREINDRE_SOCIETES_COMPTES
		End Get
		Set
			Me.objRESTREINDRE_SOCIETES_COMPTES = value
		End Set
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property LISTE_SOCIETES_COMPTES As LISTE_SOCIETES_COMPTES
		Get
			' Creating the list on first read means this getter never returns Nothing; assigning
			' Nothing just resets it, and the next read yields a fresh empty list. Until something
			' reads it the field stays Nothing, so an untouched profile writes no
			' LISTE_SOCIETES_COMPTES element.
			If (Me.objLISTE_SOCIETES_COMPTES Is Nothing) Then
				Me.objLISTE_SOCIETES_COMPTES = New LISTE_SOCIETES_COMPTES()
			End If
			Return Me.objLISTE_SOCIETES_COMPTES
		End Get
		Set
			Me.objLISTE_SOCIETES_COMPTES = value
		End Set
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property EBICSCollection As EBICSCollection
		Get
			' Same lazy creation, so For Each over a profile with no EBICS elements simply runs
			' zero times.
			If (Me.objEBICSCollection Is Nothing) Then
				Me.objEBICSCollection = New EBICSCollection()
			End If
			Return Me.objEBICSCollection
		End Get
		Set
			Me.objEBICSCollection = value
		End Set
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property AUTORISATIONSCollection As AUTORISATIONSCollection
		Get
			' Lazy creation again; callers can Add authorisation blocks straight after
			' constructing a profile.
			If (Me.objAUTORISATIONSCollection Is Nothing) Then
				Me.objAUTORISATIONSCollection = New AUTORISATIONSCollection()
			End If
			Return Me.objAUTORISATIONSCollection
		End Get
		Set
			Me.objAUTORISATIONSCollection = value
		End Set
	End Property
End Class
''' <summary>
''' EBICS is a list-like wrapper whose only data is the repeated SERVER children. Every member goes
''' through the SERVERCollection property, so its lazy creation runs first and none of them meets a
''' Nothing field.
''' </summary>
<Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute(TypeName:="EBICS")>  _
Public Class EBICS
	
	<Global.System.Xml.Serialization.XmlElementAttribute([Type]:=GetType(SERVER), ElementName:="SERVER", _
	IsNullable:=false), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objSERVERCollection As SERVERCollection
	
	''' <summary>
	''' DispId -4 is the COM DISPID_NEWENUM identifier, letting COM clients enumerate the servers;
	''' VB For Each over an EBICS instance also uses this GetEnumerator.
	''' </summary>
	<Global.System.Runtime.InteropServices.DispIdAttribute(-4)>  _
	Public Function GetEnumerator() As Global.System.Collections.IEnumerator
		Return Me.SERVERCollection.GetEnumerator
	End Function
	
	Public Function Add(ByVal obj As SERVER) As SERVER
		Return Me.SERVERCollection.Add(obj)
	End Function
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Default Public ReadOnly Property Item(ByVal index As Integer) As SERVER
		Get
			' Default property, so an EBICS value indexed with 0 returns its first SERVER; range
			' handling is left to the inner collection.
			Return Me.SERVERCollection(index)
		End Get
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public ReadOnly Property Count() As Integer
		Get
			Return Me.SERVERCollection.Count
		End Get
	End Property
	
	Public Sub Clear()
		Me.SERVERCollection.Clear
	End Sub
	
	Public Function Remove(ByVal index As Integer) As SERVER
		' Reads the entry at the position first so it can be returned after removal by reference;
		' the caller gets back the detached SERVER.
		Dim value As SERVER = Me.SERVERCollection(index)
		Me.SERVERCollection.Remove(value)
		Return value
	End Function
	
	Public Sub Remove(ByVal obj As Object)
		' The Object overload casts with CType, so a non-SERVER argument raises
		' InvalidCastException before the collection is touched, while Nothing casts to Nothing
		' and is passed on.
		Me.SERVERCollection.Remove(CType(obj,SERVER))
	End Sub
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property SERVERCollection As SERVERCollection
		Get
			If (Me.objSERVERCollection Is Nothing) Then
				Me.objSERVERCollection = New SERVERCollection()
			End If
			Return Me.objSERVERCollection
		End Get
		Set
			Me.objSERVERCollection = value
		End Set
	End Property
End Class
''' <summary>
''' SERVER carries one NOM_SERVEUR element followed by any number of CONF_CERT blocks, mapped the
''' same repeated-element way.
''' </summary>
<Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute(TypeName:="SERVER")>  _
Public Class SERVER
	
	<Global.System.Xml.Serialization.XmlElementAttribute(ElementName:="NOM_SERVEUR", _
	IsNullable:=false, DataType:="string"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objNOM_SERVEUR As String
	
	<Global.System.Xml.Serialization.XmlElementAttribute([Type]:=GetType(CONF_CERT), ElementName:="CONF_CERT", _
	IsNullable:=false), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objCONF_CERTCollection As CONF_CERTCollection
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property NOM_SERVEUR As String
		Get
			Return Me.objNOM_SERVEUR
		End Get
		Set
			Me.objNOM_SERVEUR = value
		End Set
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property CONF_CERTCollection As CONF_CERTCollection
		Get
			If (Me.objCONF_CERTCollection Is Nothing) Then
				Me.objCONF_CERTCollection = New CONF_CERTCollection()
			End If
			Return Me.objCONF_CERTCollection
		End Get
		Set
			Me.objCONF_CERTCollection = value
		End Set
	End Property
End Class
''' <summary>
''' CONF_CERT keeps NAME_CERT and VALUE_CERT as two separate repeated lists; nothing in the class
''' pairs the nth name with the nth value, so any such pairing is up to the code that fills them.
''' </summary>
<Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute(TypeName:="CONF_CERT")>  _
Public Class CONF_CERT
	''' <summary>
	''' IsNullable is true here, unlike elsewhere: a Nothing entry in the list is written as an
	''' element marked xsi:nil rather than dropped, so list positions survive a round trip.
	''' </summary>
	<Global.System.Xml.Serialization.XmlElementAttribute([Type]:=GetType(NAME_CERT), ElementName:="NAME_CERT", _
	IsNullable:=true), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objNAME_CERTCollection As NAME_CERTCollection
	
	
	<Global.System.Xml.Serialization.XmlElementAttribute([Type]:=GetType(VALUE_CERT), ElementName:="VALUE_CERT", _
	IsNullable:=true), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objVALUE_CERTCollection As VALUE_CERTCollection
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property NAME_CERTCollection As NAME_CERTCollection
		Get
			If (Me.objNAME_CERTCollection Is Nothing) Then
				Me.objNAME_CERTCollection = New NAME_CERTCollection()
			End If
			Return Me.objNAME_CERTCollection
		End Get
		Set
			Me.objNAME_CERTCollection = value
		End Set
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property VALUE_CERTCollection As VALUE_CERTCollection
		Get
			If (Me.objVALUE_CERTCollection Is Nothing) Then
				Me.objVALUE_CERTCollection = New VALUE_CERTCollection()
			End If
			Return Me.objVALUE_CERTCollection
		End Get
		Set
			Me.objVALUE_CERTCollection = value
		End Set
	End Property
End Class
''' <summary>
''' NAME_CERT wraps a single string that is the element's text content, so the XML is a NAME_CERT
''' element with plain text inside and no child elements.
''' </summary>
<Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute(TypeName:="NAME_CERT")>  _
Public Class NAME_CERT
	
	<Global.System.Xml.Serialization.XmlTextAttribute(DataType:="string"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objValue As String
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property Value As String
		Get
			Return Me.objValue
		End Get
		Set
			Me.objValue = value
		End Set
	End Property
End Class
''' <summary>
''' VALUE_CERT mirrors NAME_CERT: its whole value is the text of the VALUE_CERT element.
''' </summary>
<Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute(TypeName:="VALUE_CERT")>  _
Public Class VALUE_CERT
	
	<Global.System.Xml.Serialization.XmlTextAttribute(DataType:="string"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objValue As String
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property Value As String
		Get
			Return Me.objValue
		End Get
		Set
			Me.objValue = value
		End Set
	End Property
End Class
''' <summary>
''' LISTE_SOCIETES_COMPTES wraps the repeated SOCIETE_COMPTE entries of one profile, with the same
''' forwarding members as EBICS plus two helpers that build comma-separated code lists.
''' </summary>
<Global.System.Serializable(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute(TypeName:="LISTE_SOCIETES_COMPTES")>  _
Public Class LISTE_SOCIETES_COMPTES
	
	<Global.System.Xml.Serialization.XmlElementAttribute([Type]:=GetType(SOCIETE_COMPTE), ElementName:="SOCIETE_COMPTE", _
	IsNullable:=false), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objSOCIETE_COMPTECollection As SOCIETE_COMPTECollection
	
	''' <summary>
	''' DISPID_NEWENUM again, for COM enumeration of the SOCIETE_COMPTE entries.
	''' </summary>
	<Global.System.Runtime.InteropServices.DispIdAttribute(-4)>  _
	Public Function GetEnumerator() As Global.System.Collections.IEnumerator
		Return Me.SOCIETE_COMPTECollection.GetEnumerator
	End Function
	
	Public Function Add(ByVal obj As SOCIETE_COMPTE) As SOCIETE_COMPTE
		Return Me.SOCIETE_COMPTECollection.Add(obj)
	End Function
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Default Public ReadOnly Property Item(ByVal index As Integer) As SOCIETE_COMPTE
		Get
			Return Me.SOCIETE_COMPTECollection(index)
		End Get
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public ReadOnly Property Count() As Integer
		Get
			Return Me.SOCIETE_COMPTECollection.Count
		End Get
	End Property
	
	Public Sub Clear()
		Me.SOCIETE_COMPTECollection.Clear
	End Sub
	
	Public Function Remove(ByVal index As Integer) As SOCIETE_COMPTE
		' Capture before removal so the removed SOCIETE_COMPTE can be handed back to the caller.
		Dim value As SOCIETE_COMPTE = Me.SOCIETE_COMPTECollection(index)
		Me.SOCIETE_COMPTECollection.Remove(value)
		Return value
	End Function
	
	Public Sub Remove(ByVal obj As Object)
		' A non-SOCIETE_COMPTE argument fails in CType with InvalidCastException before the list
		' is changed.
		Me.SOCIETE_COMPTECollection.Remove(CType(obj,SOCIETE_COMPTE))
	End Sub
	
	''' <summary>
	''' Fonction qui renvoi le string contenant la liste des comptes pouvant etre utilise par le profil.
	''' Les comptes sont separes par un ",".
	''' </summary>
	Public Function RecupListeComptesAvecVirgules(Optional ByVal intIndexProfilPP As Integer = -1, Optional ByVal strNomUtilisateurPP As String = Nothing) As String
		' Resolves which profile to read, then walks its SOCIETE_COMPTE entries in stored order
		' and joins their DOS_CODE values with a bare comma. An explicit index wins and the name
		' is then ignored; with no index the name is looked up, and with neither the result is an
		' empty string.
		Dim compte As SOCIETE_COMPTE
		Dim strListeComptes As String = ""
		Dim intIndexCourant As Integer = 0
		
		'Si l'index du profil de l'utilisateur n'est pas fourni en parametre 
		'mais que le nom de l'utilisateur l'est, on recupere son index profil
		If intIndexProfilPP = -1 AndAlso strNomUtilisateurPP <> Nothing Then
			' RecupIndexProfils turns the user name into a position in
			' ConfigXMLSe.PROFILSCollection; -1 is treated as no matching profile.
			intIndexProfilPP = ConfigXMLSe.RecupIndexProfils(strNomUtilisateurPP)
			If intIndexProfilPP = -1 Then Return strListeComptes
			
			'Sinon, s'il ne connait pas ni l'index du profil, ni le nom de l'utilisateur
			'impossible d'avoir sa liste, on retourne donc une chaine vide
		ElseIf intIndexProfilPP = -1 AndAlso strNomUtilisateurPP = Nothing Then
			return strListeComptes
		End If
		
		' The list walked belongs to the profile at that index in ConfigXMLSe, not to this
		' instance, so the result is the same whichever LISTE_SOCIETES_COMPTES the method is
		' called on. The SOCIETE_COMPTECollection getter creates an empty list when none exists,
		' so a profile without entries leaves the loop unrun and the result empty.
		For Each compte In ConfigXMLSe.PROFILSCollection(intIndexProfilPP).LISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection
			intIndexCourant = intIndexCourant + 1
			' Position is compared with Count to leave out the trailing comma: with DOS_CODE
			' values D1, D2 and D3, Count is 3, positions 1 and 2 append "D1," and "D2,", and
			' position 3 appends D3 alone, giving D1,D2,D3.
			If intIndexCourant <> ConfigXMLSe.PROFILSCollection(intIndexProfilPP).LISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection.Count Then
				strListeComptes = strListeComptes & compte.DOS_CODE & ","
			Else
				' A DOS_CODE of Nothing concatenates as an empty string, so a missing code shows
				' up as an empty slot such as D1,,D3.
				strListeComptes = strListeComptes & compte.DOS_CODE
			End If
		Next
		
		Return strListeComptes
	End Function
	
	''' <summary>
	''' Fonction qui renvoi le string contenant la liste des societes pouvant etre utilise par le profil.
	''' Les societes sont separees par une "," (ex: [SOC1],[SOC2],[SOC3]).
	''' </summary>
	Public Function RecupListeSocietesAvecVirgules(Optional ByVal intIndexProfilPP As Integer = -1, Optional ByVal strNomUtilisateurPP As String = Nothing) As String
		' Same resolution and joining as RecupListeComptesAvecVirgules but over SOC_CODE. Because
		' both walk the same list in the same order, the nth code in this string and the nth code
		' in the DOS_CODE string come from the same SOCIETE_COMPTE, as long as no code itself
		' contains a comma.
		Dim compte As SOCIETE_COMPTE
		Dim strListeSocietes As String = ""
		Dim intIndexCourant As Integer = 0
		
		'Si l'index du profil de l'utilisateur n'est pas fourni en parametre 
		'mais que le nom de l'utilisateur l'est, on recupere son index profil
		If intIndexProfilPP = -1 AndAlso strNomUtilisateurPP <> Nothing Then
			intIndexProfilPP = ConfigXMLSe.RecupIndexProfils(strNomUtilisateurPP)
			If intIndexProfilPP = -1 Then Return strListeSocietes
			
			'Sinon, s'il ne connait pas ni l'index du profil, ni le nom de l'utilisateur
			'impossible d'avoir sa liste, on retourne donc une chaine vide
		ElseIf intIndexProfilPP = -1 AndAlso strNomUtilisateurPP = Nothing Then
			return strListeSocietes
		End If
		
		For Each compte In ConfigXMLSe.PROFILSCollection(intIndexProfilPP).LISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection
			intIndexCourant = intIndexCourant + 1
			' Same position-versus-Count test; a single entry with SOC_CODE S1 takes the Else
			' branch at once and gives S1 with no comma.
			If intIndexCourant <> ConfigXMLSe.PROFILSCollection(intIndexProfilPP).LISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection.Count Then
				strListeSocietes = strListeSocietes & compte.SOC_CODE & ","
			Else
				strListeSocietes = strListeSocietes & compte.SOC_CODE
			End If
		Next
		
		Return strListeSocietes
	End Function
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property SOCIETE_COMPTECollection As SOCIETE_COMPTECollection
		Get
			' Lazy creation, which the two helpers rely on when a profile has no SOCIETE_COMPTE
			' entries.
			If (Me.objSOCIETE_COMPTECollection Is Nothing) Then
				Me.objSOCIETE_COMPTECollection = New SOCIETE_COMPTECollection()
			End If
			Return Me.objSOCIETE_COMPTECollection
		End Get
		Set
			Me.objSOCIETE_COMPTECollection = value
		End Set
	End Property
End Class
<Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute(TypeName:="SOCIETE_COMPTE")>  _
Partial Public Class SOCIETE_COMPTE
	
	''' <summary>
	''' SOCIETE_COMPTE holds one SOC_CODE and one DOS_CODE element, both plain strings; an entry
	''' missing either leaves Nothing, which the comma-list helpers turn into an empty slot.
	''' </summary>
	<Global.System.Xml.Serialization.XmlElementAttribute(ElementName:="SOC_CODE", _
	IsNullable:=false, DataType:="string"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objSOC_CODE As String
	
	<Global.System.Xml.Serialization.XmlElementAttribute(ElementName:="DOS_CODE", _
	IsNullable:=false, DataType:="string"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objDOS_CODE As String
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property SOC_CODE As String
		Get
			Return Me.objSOC_CODE
		End Get
		Set
			Me.objSOC_CODE = value
		End Set
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property DOS_CODE As String
		Get
			Return Me.objDOS_CODE
		End Get
		Set
			Me.objDOS_CODE = value
		End Set
	End Property
End Class
<Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute(TypeName:="AUTORISATIONS")>  _
Partial Public Class AUTORISATIONS
	
	''' <summary>
	''' AUTORISATIONS holds only ACCES_ string elements. Like the profile flags, they are not
	''' converted, so the text stored in the file is exactly what callers compare against.
	''' </summary>
	<Global.System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_PORT", _
	IsNullable:=false, DataType:="string"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objACCES_PORT As String
	
	<Global.System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_VIR", _
	IsNullable:=false, DataType:="string"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objACCES_VIR As String
	
	<Global.System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_VIREUR", _
	IsNullable:=false, DataType:="string"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objACCES_VIREUR As String
	
	<Global.System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_PREL", _
	IsNullable:=false, DataType:="string"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objACCES_PREL As String
	
	<Global.System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_REL", _
	IsNullable:=false, DataType:="string"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objACCES_REL As String
	
	<Global.System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_TRANS", _
	IsNullable:=false, DataType:="string"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objACCES_TRANS As String
	
	<Global.System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_SOC", _
	IsNullable:=false, DataType:="string"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objACCES_SOC As String
	
	<Global.System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_VIRINT", _
	IsNullable:=false, DataType:="string"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objACCES_VIRINT As String
	
	<Global.System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_OPESWIFT", _
	IsNullable:=false, DataType:="string"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objACCES_OPESWIFT As String
	
	<Global.System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_SCT", _
	IsNullable:=false, DataType:="string"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objACCES_SCT As String
	
	<Global.System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_SDD", _
	IsNullable:=false, DataType:="string"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objACCES_SDD As String
	
	''' <summary>
	''' Pass-through properties; the serializer uses the fields above, so these matter only to code.
	''' </summary>
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property ACCES_PORT As String
		Get
			Return Me.objACCES_PORT
		End Get
		Set
			Me.objACCES_PORT = value
		End Set
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property ACCES_VIR As String
		Get
			Return Me.objACCES_VIR
		End Get
		Set
			Me.objACCES_VIR = value
		End Set
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property ACCES_VIREUR As String
		Get
			Return Me.objACCES_VIREUR
		End Get
		Set
			Me.objACCES_VIREUR = value
		End Set
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property ACCES_PREL As String
		Get
			Return Me.objACCES_PREL
		End Get
		Set
			Me.objACCES_PREL = value
		End Set
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property ACCES_REL As String
		Get
			Return Me.objACCES_REL
		End Get
		Set
			Me.objACCES_REL = value
		End Set
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property ACCES_TRANS As String
		Get
			Return Me.objACCES_TRANS
		End Get
		Set
			Me.objACCES_TRANS = value
		End Set
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property ACCES_SOC As String
		Get
			Return Me.objACCES_SOC
		End Get
		Set
			Me.objACCES_SOC = value
		End Set
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property ACCES_VIRINT As String
		Get
			Return Me.objACCES_VIRINT
		End Get
		Set
			Me.objACCES_VIRINT = value
		End Set
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property ACCES_OPESWIFT As String
		Get
			Return Me.objACCES_OPESWIFT
		End Get
		Set
			Me.objACCES_OPESWIFT = value
		End Set
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property ACCES_SCT As String
		Get
			Return Me.objACCES_SCT
		End Get
		Set
			Me.objACCES_SCT = value
		End Set
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property ACCES_SDD As String
		Get
			Return Me.objACCES_SDD
		End Get
		Set
			Me.objACCES_SDD = value
		End Set
	End Property
End Class
''' <summary>
''' NewDataSet is the only class here with XmlRootAttribute, so it is the type to hand to
''' XmlSerializer for a whole document. The root element must be named NewDataSet for
''' deserialization to accept it.
''' </summary>
<Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlRootAttribute(ElementName:="NewDataSet", IsNullable:=false)>  _
Public Class NewDataSet
	
	''' <summary>
	''' Each CONFIG_SE element directly under the root becomes one entry of the collection.
	''' </summary>
	<Global.System.Xml.Serialization.XmlElementAttribute([Type]:=GetType(CONFIG_SE), ElementName:="CONFIG_SE", _
	IsNullable:=false), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public objCONFIG_SECollection As CONFIG_SECollection
	
	''' <summary>
	''' The enumerator comes from the collection property, so enumerating an empty NewDataSet first
	''' creates the empty list and then yields nothing.
	''' </summary>
	<Global.System.Runtime.InteropServices.DispIdAttribute(-4)>  _
	Public Function GetEnumerator() As Global.System.Collections.IEnumerator
		Return Me.CONFIG_SECollection.GetEnumerator
	End Function
	
	Public Function Add(ByVal obj As CONFIG_SE) As CONFIG_SE
		Return Me.CONFIG_SECollection.Add(obj)
	End Function
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Default Public ReadOnly Property Item(ByVal index As Integer) As CONFIG_SE
		Get
			Return Me.CONFIG_SECollection(index)
		End Get
	End Property
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public ReadOnly Property Count() As Integer
		Get
			Return Me.CONFIG_SECollection.Count
		End Get
	End Property
	
	Public Sub Clear()
		Me.CONFIG_SECollection.Clear
	End Sub
	
	Public Function Remove(ByVal index As Integer) As CONFIG_SE
		' Read the entry first so it can be returned once removed.
		Dim value As CONFIG_SE = Me.CONFIG_SECollection(index)
		Me.CONFIG_SECollection.Remove(value)
		Return value
	End Function
	
	Public Sub Remove(ByVal obj As Object)
		' Arguments that are not CONFIG_SE fail in the cast before anything is removed.
		Me.CONFIG_SECollection.Remove(CType(obj,CONFIG_SE))
	End Sub
	
	<Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property CONFIG_SECollection As CONFIG_SECollection
		Get
			' Lazily created, so Add works on a freshly constructed NewDataSet without first
			' assigning CONFIG_SECollection.
			If (Me.objCONFIG_SECollection Is Nothing) Then
				Me.objCONFIG_SECollection = New CONFIG_SECollection()
			End If
			Return Me.objCONFIG_SECollection
		End Get
		Set
			Me.objCONFIG_SECollection = value
		End Set
	End Property
End Class
End Namespace

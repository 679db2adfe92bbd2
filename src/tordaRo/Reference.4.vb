' Declares plain data classes that System.Xml.Serialization turns into and reads from XML elements
' of web service messages; each class sets its XML type namespace through XmlTypeAttribute. Every
' class is private fields behind public read/write properties with no logic, so values pass
' through unchanged in both directions. A caller fills the properties and the serializer writes an
' element for each one that holds a value. On reading, the serializer builds the object with the
' implicit parameterless constructor and sets each property from the element of the same name.
' Instances share no state and need no call order beyond setting properties before serialization;
' property names, with their exact case and spelling, are the element names on the wire.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace tordaRo
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class PELRERA_BusquedaClientes
        Inherits Object
        
        ''' <summary>
        ''' The class is marked Serializable, so binary serializers work on these private fields by
        ''' their names, while XML uses the property names. Renaming a field affects only binary
        ''' output. When a response omits the clave element, the field keeps its default 0, which
        ''' cannot be told apart from a real key of 0.
        ''' </summary>
        Private claveField As Integer
        
        ''' <summary>
        ''' If this is left as Nothing, no Nombre element is written, because the serializer skips
        ''' null reference members by default. An empty string instead produces an empty element, so
        ''' the two states look different on the wire.
        ''' </summary>
        Private nombreField As String
        
        '''<remarks/>
        Public Property clave() As Integer
            Get
                ' The class carries DebuggerStepThrough, so stepping in the debugger passes over
                ' this getter and setter instead of stopping inside them. The value comes back as
                ' stored, with no range check, so negative keys return unchanged.
                Return Me.claveField
            End Get
            Set
                ' An incoming value outside the Integer range makes deserialization fail before
                ' this setter is reached. For example, 2147483648 is one above Integer.MaxValue,
                ' 2147483647.
                Me.claveField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nombre() As String
            Get
                ' Returns the same string reference the setter stored, with no trimming and no
                ' change of case or whitespace.
                Return Me.nombreField
            End Get
            Set
                ' Any string is accepted, including Nothing and text of any length, because the
                ' setter performs no check.
                Me.nombreField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class PELRERA_BusquedaGpoFact
        Inherits Object
        
        ''' <summary>
        ''' Carries the same Integer-plus-Nombre pair as PELRERA_BusquedaClientes, but the key is in
        ''' an element named ID_GrupoFact. XML written for one class therefore leaves the other's
        ''' key at 0.
        ''' </summary>
        Private iD_GrupoFactField As Integer
        
        ''' <summary>
        ''' Nombre has the same element name and type in each search class here. Each class is still
        ''' a separate XML type, so an object of one cannot be passed where another is declared.
        ''' </summary>
        Private nombreField As String
        
        '''<remarks/>
        Public Property ID_GrupoFact() As Integer
            Get
                ' A returned 0 may mean an ID of 0 or an element that was absent in the response,
                ' because an Integer has no empty state.
                Return Me.iD_GrupoFactField
            End Get
            Set
                ' Stored without checks. This class does not enforce uniqueness, so two objects
                ' may hold the same key.
                Me.iD_GrupoFactField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nombre() As String
            Get
                ' Returns Nothing when the response had no Nombre element. Callers that call
                ' string methods on the result must test for Nothing first.
                Return Me.nombreField
            End Get
            Set
                ' Assigning Nothing removes the element from the next serialization; it does not
                ' send an empty value.
                Me.nombreField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class PELRERA_BusquedaGpoMayor
        Inherits Object
        
        ''' <summary>
        ''' This has the same shape as PELRERA_BusquedaGpoFact, but the XML type name comes from the
        ''' class name in the namespace set by XmlTypeAttribute. The two types are therefore not
        ''' interchangeable on the wire.
        ''' </summary>
        Private iD_GrupoMayorField As Integer
        
        ''' <summary>
        ''' Nombre has the same element name as in PELRERA_BusquedaGpoFact. In a message, only the
        ''' enclosing XML type and the key's element name tell the two kinds of record apart.
        ''' </summary>
        Private nombreField As String
        
        '''<remarks/>
        Public Property ID_GrupoMayor() As Integer
            Get
                ' The element name ID_GrupoMayor must match exactly, because XML names are
                ' case-sensitive. A response spelled differently leaves this at 0.
                Return Me.iD_GrupoMayorField
            End Get
            Set
                ' No validation is done. Assigning 0 cannot be told apart later from never
                ' assigning, since 0 is the Integer default.
                Me.iD_GrupoMayorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nombre() As String
            Get
                ' Returns Nothing if neither the caller nor the serializer ever set the name.
                Return Me.nombreField
            End Get
            Set
                ' Stores any string. Renaming this property would rename the element, so the other
                ' side of the message would no longer match it.
                Me.nombreField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class PELRERA_ObtieneRelLayouts
        Inherits Object
        
        ''' <summary>
        ''' ID_RelLayoutCta, clave and Nombre are independent values: setting one never changes
        ''' another, and no link between the relation key and clave is checked.
        ''' </summary>
        Private iD_RelLayoutCtaField As Integer
        
        ''' <summary>
        ''' The element name is lowercase clave here, while PELRERA_VerificaCtaUGLayout and
        ''' PELRERA_VerificaCtaUG use Clave. Each must keep its own case.
        ''' </summary>
        Private claveField As Integer
        
        ''' <summary>
        ''' Follows the same rule as every String member in this namespace: Nothing is omitted on
        ''' output, and an empty string is written as an empty element.
        ''' </summary>
        Private nombreField As String
        
        '''<remarks/>
        Public Property ID_RelLayoutCta() As Integer
            Get
                ' Returns the relation key exactly as stored.
                Return Me.iD_RelLayoutCtaField
            End Get
            Set
                ' Stored unchecked. A response that omits this element leaves it at 0.
                Me.iD_RelLayoutCtaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property clave() As Integer
            Get
                ' Reads from the lowercase clave element. Renaming the property to Clave would
                ' change the element name, and every response would then leave this field at 0.
                Return Me.claveField
            End Get
            Set
                ' The value is stored as given, with no comparison against ID_RelLayoutCta.
                Me.claveField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nombre() As String
            Get
                ' Returns the stored name, or Nothing if it was never set.
                Return Me.nombreField
            End Get
            Set
                ' Stores the reference without copying or trimming it.
                Me.nombreField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class PELRERA_VerificaCtaUGLayout
        Inherits Object
        
        ''' <summary>
        ''' Clave and ID_Layout are both value types and the class has no string members. Every
        ''' serialized instance therefore writes both elements, even when they hold 0.
        ''' </summary>
        Private claveField As Integer
        
        ''' <summary>
        ''' Uses the same element name and type as the key in PELRERA_ObtieneLayouts, so a layout
        ''' key can be copied between the two classes by plain assignment.
        ''' </summary>
        Private iD_LayoutField As Integer
        
        '''<remarks/>
        Public Property Clave() As Integer
            Get
                ' An instance that was never set returns 0 here as well.
                Return Me.claveField
            End Get
            Set
                ' Any Integer is accepted, including negative values.
                Me.claveField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ID_Layout() As Integer
            Get
                ' Returns the layout key as stored, with no lookup.
                Return Me.iD_LayoutField
            End Get
            Set
                ' Stores the key. Setting it does not check that a matching layout exists
                ' anywhere.
                Me.iD_LayoutField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class PELRERA_ObtieneLayouts
        Inherits Object
        
        ''' <summary>
        ''' Six members of three kinds: two Integers, three Strings and one Date. The Integers and
        ''' the Date are always written; each String is written only when it is not Nothing.
        ''' </summary>
        Private iD_LayoutField As Integer
        
        ''' <summary>
        ''' The name is carried as given, Nothing included.
        ''' </summary>
        Private nombreField As String
        
        ''' <summary>
        ''' ProcedimientoSP is opaque text here. Nothing in this class reads or interprets it.
        ''' </summary>
        Private procedimientoSPField As String
        
        ''' <summary>
        ''' A Date is written as an xs:dateTime value. If unset, it holds Date.MinValue and is still
        ''' written, so receivers see that value instead of an absent element.
        ''' </summary>
        Private fechaAltaField As Date
        
        ''' <summary>
        ''' Tipo is a bare Integer with no enumeration behind it in this class. Any number is
        ''' accepted, and its meaning is defined outside this class.
        ''' </summary>
        Private tipoField As Integer
        
        ''' <summary>
        ''' Extension is free text. No format is enforced on it.
        ''' </summary>
        Private extensionField As String
        
        '''<remarks/>
        Public Property ID_Layout() As Integer
            Get
                ' Returns the stored key; 0 when unset.
                Return Me.iD_LayoutField
            End Get
            Set
                ' Setting ID_Layout does not touch any other member. The record stays whatever mix
                ' of values the caller or serializer left in it.
                Me.iD_LayoutField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nombre() As String
            Get
                ' Returns the stored reference unchanged.
                Return Me.nombreField
            End Get
            Set
                Me.nombreField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProcedimientoSP() As String
            Get
                ' Returns the text exactly as it was assigned or read.
                Return Me.procedimientoSPField
            End Get
            Set
                Me.procedimientoSPField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaAlta() As Date
            Get
                ' Returns Date.MinValue if neither the caller nor the response supplied a value.
                Return Me.fechaAltaField
            End Get
            Set
                ' The setter keeps the Date's Kind. The serializer writes a local time with an
                ' offset, a UTC time with Z, and an unspecified time with no zone, so the same
                ' instant can appear in different forms.
                Me.fechaAltaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Tipo() As Integer
            Get
                ' Returns the stored number without mapping it to any named value.
                Return Me.tipoField
            End Get
            Set
                ' No range check is done, so negative values are stored as given.
                Me.tipoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Extension() As String
            Get
                ' Returns Nothing when the element was absent.
                Return Me.extensionField
            End Get
            Set
                ' Stores the text as given, including Nothing or an empty string.
                Me.extensionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class PELRERA_VerifcaGrupoFact
        Inherits Object
        
        ''' <summary>
        ''' Holds one Integer and no string. The serialized form is the type's element plus a single
        ''' ID_GrupoFact element, written even when the value is 0.
        ''' </summary>
        Private iD_GrupoFactField As Integer
        
        '''<remarks/>
        Public Property ID_GrupoFact() As Integer
            Get
                ' Returns the stored key; 0 when unset or absent from the response.
                Return Me.iD_GrupoFactField
            End Get
            Set
                ' An out-of-range number in incoming XML fails in the serializer, so this setter
                ' only ever receives a valid Integer.
                Me.iD_GrupoFactField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class PELRERA_ObtieneRelGposFactGposMay
        Inherits Object
        
        ''' <summary>
        ''' The property name ID_RelGposFactGposMayo is the element name as spelled. Changing its
        ''' spelling changes the XML the class reads and writes.
        ''' </summary>
        Private iD_RelGposFactGposMayoField As Integer
        
        ''' <summary>
        ''' Matches the key of PELRERA_BusquedaGpoFact and PELRERA_VerifcaGrupoFact in name and
        ''' type, so values can be assigned across these classes without conversion.
        ''' </summary>
        Private iD_GrupoFactField As Integer
        
        ''' <summary>
        ''' Same optional-string rule as elsewhere: Nothing produces no element.
        ''' </summary>
        Private nombreField As String
        
        '''<remarks/>
        Public Property ID_RelGposFactGposMayo() As Integer
            Get
                ' Returns the relation key as stored.
                Return Me.iD_RelGposFactGposMayoField
            End Get
            Set
                ' Stored without checking it against ID_GrupoFact.
                Me.iD_RelGposFactGposMayoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ID_GrupoFact() As Integer
            Get
                ' Returns the group key as stored.
                Return Me.iD_GrupoFactField
            End Get
            Set
                ' Any Integer is accepted. This class keeps no link between this key and the
                ' relation key.
                Me.iD_GrupoFactField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nombre() As String
            Get
                ' Returns Nothing if the response omitted the name.
                Return Me.nombreField
            End Get
            Set
                Me.nombreField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class PELRERA_ObtieneRelCtasGpos
        Inherits Object
        
        ''' <summary>
        ''' Same layout as PELRERA_ObtieneRelLayouts: a relation key, then lowercase clave, then
        ''' Nombre. The relation key's element name differs, so neither class can fully read the
        ''' other's XML.
        ''' </summary>
        Private iD_RelCtasGposFactField As Integer
        
        ''' <summary>
        ''' Lowercase clave, the same element name as in PELRERA_BusquedaClientes, so keys can be
        ''' assigned between those two classes directly.
        ''' </summary>
        Private claveField As Integer
        
        ''' <summary>
        ''' The name string is optional on the wire, like the others.
        ''' </summary>
        Private nombreField As String
        
        '''<remarks/>
        Public Property ID_RelCtasGposFact() As Integer
            Get
                ' Returns the relation key unchanged.
                Return Me.iD_RelCtasGposFactField
            End Get
            Set
                ' Stored as given; an absent element leaves 0.
                Me.iD_RelCtasGposFactField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property clave() As Integer
            Get
                ' Returns the key read from the lowercase element.
                Return Me.claveField
            End Get
            Set
                ' No validation is done, so duplicates and negatives are stored.
                Me.claveField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nombre() As String
            Get
                ' Returns the stored reference.
                Return Me.nombreField
            End Get
            Set
                Me.nombreField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class PELRERA_VerificaCtaUG
        Inherits Object
        
        ''' <summary>
        ''' A single capitalised Clave member. An instance with nothing set still writes Clave with
        ''' the value 0.
        ''' </summary>
        Private claveField As Integer
        
        '''<remarks/>
        Public Property Clave() As Integer
            Get
                ' Returns the key as stored.
                Return Me.claveField
            End Get
            Set
                ' Any Integer is accepted, including 0, which is also the unset value.
                Me.claveField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class PELRERA_GruposFact
        Inherits Object
        
        ''' <summary>
        ''' Twenty members: sixteen Strings, three Integers and one Date. A partly filled record
        ''' serializes to only the strings that were set, plus the four value-type members, which
        ''' are always present.
        ''' </summary>
        Private iD_GrupoFactField As Integer
        
        Private nombreField As String
        
        ''' <summary>
        ''' RazonSocial is independent of Nombre; setting one does not set the other.
        ''' </summary>
        Private razonSocialField As String
        
        ''' <summary>
        ''' RFC is plain text, with no format or length check here.
        ''' </summary>
        Private rFCField As String
        
        ''' <summary>
        ''' The address parts are separate Strings, each omitted when Nothing, so a receiver may get
        ''' any subset of them.
        ''' </summary>
        Private coloniaField As String
        
        Private calleField As String
        
        ''' <summary>
        ''' NumeroExt is kept as text, so values that mix digits and letters are stored as given.
        ''' </summary>
        Private numeroExtField As String
        
        ''' <summary>
        ''' NumeroInt is often empty in practice. Nothing gives no element and an empty string gives
        ''' an empty element.
        ''' </summary>
        Private numeroIntField As String
        
        ''' <summary>
        ''' CodPos is a String, so leading zeros survive. A code written as 01234 keeps five
        ''' characters, which an Integer would reduce to 1234.
        ''' </summary>
        Private codPosField As String
        
        Private ciudadField As String
        
        Private estadoField As String
        
        Private paisField As String
        
        ''' <summary>
        ''' Tel1 and Tel2 are Strings, so leading zeros, plus signs and separators are kept exactly.
        ''' </summary>
        Private tel1Field As String
        
        Private tel2Field As String
        
        ''' <summary>
        ''' Always written as a dateTime, even when left at Date.MinValue.
        ''' </summary>
        Private fechaAltaField As Date
        
        ''' <summary>
        ''' TipoPago holds text while intTipoPago holds a number. This class does not keep them
        ''' consistent, so a caller that updates one must update the other.
        ''' </summary>
        Private tipoPagoField As String
        
        ''' <summary>
        ''' CtaPago is a String, while CtaMaestra below is an Integer. Values cannot be assigned
        ''' between them without a conversion by the caller.
        ''' </summary>
        Private ctaPagoField As String
        
        Private ctaMaestraField As Integer
        
        ''' <summary>
        ''' intTipoPago is a bare Integer. Its default 0 is written whenever the record is
        ''' serialized.
        ''' </summary>
        Private intTipoPagoField As Integer
        
        ''' <summary>
        ''' DIRECCION is a single string, independent of Calle, NumeroExt, Colonia and the other
        ''' address parts. It is not built from them here, so setting the parts leaves it unchanged.
        ''' </summary>
        Private dIRECCIONField As String
        
        '''<remarks/>
        Public Property ID_GrupoFact() As Integer
            Get
                ' Returns the group key; 0 when unset.
                Return Me.iD_GrupoFactField
            End Get
            Set
                Me.iD_GrupoFactField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nombre() As String
            Get
                Return Me.nombreField
            End Get
            Set
                Me.nombreField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RazonSocial() As String
            Get
                ' Returns the stored text unchanged.
                Return Me.razonSocialField
            End Get
            Set
                Me.razonSocialField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RFC() As String
            Get
                ' Returns the text exactly as assigned, in the case it was given.
                Return Me.rFCField
            End Get
            Set
                Me.rFCField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Colonia() As String
            Get
                Return Me.coloniaField
            End Get
            Set
                Me.coloniaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Calle() As String
            Get
                Return Me.calleField
            End Get
            Set
                Me.calleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumeroExt() As String
            Get
                Return Me.numeroExtField
            End Get
            Set
                Me.numeroExtField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumeroInt() As String
            Get
                Return Me.numeroIntField
            End Get
            Set
                Me.numeroIntField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CodPos() As String
            Get
                Return Me.codPosField
            End Get
            Set
                ' Stores the code as text with no padding or trimming.
                Me.codPosField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ciudad() As String
            Get
                Return Me.ciudadField
            End Get
            Set
                Me.ciudadField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Estado() As String
            Get
                Return Me.estadoField
            End Get
            Set
                Me.estadoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Pais() As String
            Get
                Return Me.paisField
            End Get
            Set
                Me.paisField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Tel1() As String
            Get
                Return Me.tel1Field
            End Get
            Set
                Me.tel1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Tel2() As String
            Get
                Return Me.tel2Field
            End Get
            Set
                Me.tel2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaAlta() As Date
            Get
                Return Me.fechaAltaField
            End Get
            Set
                ' Keeps the Date's Kind, which decides how the zone appears in the XML.
                Me.fechaAltaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TipoPago() As String
            Get
                Return Me.tipoPagoField
            End Get
            Set
                ' Changing TipoPago leaves intTipoPago as it was.
                Me.tipoPagoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CtaPago() As String
            Get
                Return Me.ctaPagoField
            End Get
            Set
                Me.ctaPagoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CtaMaestra() As Integer
            Get
                Return Me.ctaMaestraField
            End Get
            Set
                ' Any Integer is accepted, and 0 is both the default and a possible value.
                Me.ctaMaestraField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intTipoPago() As Integer
            Get
                Return Me.intTipoPagoField
            End Get
            Set
                ' Changing intTipoPago leaves TipoPago as it was.
                Me.intTipoPagoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DIRECCION() As String
            Get
                Return Me.dIRECCIONField
            End Get
            Set
                ' Assigning DIRECCION does not touch the separate address members.
                Me.dIRECCIONField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class PELRERA_GruposMayores
        Inherits Object
        
        ''' <summary>
        ''' This repeats the address and contact members of PELRERA_GruposFact, without the payment
        ''' members and without DIRECCION. There is no shared base type, so a change made to one
        ''' class is not reflected in the other.
        ''' </summary>
        Private iD_GrupoMayorField As Integer
        
        ''' <summary>
        ''' Element names here equal those in PELRERA_GruposFact for fourteen members, Nombre
        ''' through FechaAlta. Those members can be copied property by property; only the key has a
        ''' different name.
        ''' </summary>
        Private nombreField As String
        
        Private razonSocialField As String
        
        Private rFCField As String
        
        Private coloniaField As String
        
        Private calleField As String
        
        Private numeroExtField As String
        
        Private numeroIntField As String
        
        ''' <summary>
        ''' Kept as text, so leading zeros in the code are preserved.
        ''' </summary>
        Private codPosField As String
        
        Private ciudadField As String
        
        Private estadoField As String
        
        Private paisField As String
        
        Private tel1Field As String
        
        Private tel2Field As String
        
        ''' <summary>
        ''' Always serialized; Date.MinValue is written if the value was never set.
        ''' </summary>
        Private fechaAltaField As Date
        
        '''<remarks/>
        Public Property ID_GrupoMayor() As Integer
            Get
                ' Returns the key, which has the same element name as in PELRERA_BusquedaGpoMayor.
                Return Me.iD_GrupoMayorField
            End Get
            Set
                ' Stored without checks; an absent element leaves 0.
                Me.iD_GrupoMayorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nombre() As String
            Get
                Return Me.nombreField
            End Get
            Set
                Me.nombreField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RazonSocial() As String
            Get
                Return Me.razonSocialField
            End Get
            Set
                Me.razonSocialField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RFC() As String
            Get
                ' Returns the text exactly as assigned.
                Return Me.rFCField
            End Get
            Set
                Me.rFCField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Colonia() As String
            Get
                Return Me.coloniaField
            End Get
            Set
                Me.coloniaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Calle() As String
            Get
                Return Me.calleField
            End Get
            Set
                Me.calleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumeroExt() As String
            Get
                Return Me.numeroExtField
            End Get
            Set
                Me.numeroExtField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumeroInt() As String
            Get
                Return Me.numeroIntField
            End Get
            Set
                Me.numeroIntField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CodPos() As String
            Get
                Return Me.codPosField
            End Get
            Set
                Me.codPosField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ciudad() As String
            Get
                Return Me.ciudadField
            End Get
            Set
                Me.ciudadField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Estado() As String
            Get
                Return Me.estadoField
            End Get
            Set
                Me.estadoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Pais() As String
            Get
                Return Me.paisField
            End Get
            Set
                Me.paisField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Tel1() As String
            Get
                Return Me.tel1Field
            End Get
            Set
                Me.tel1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Tel2() As String
            Get
                Return Me.tel2Field
            End Get
            Set
                Me.tel2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaAlta() As Date
            Get
                Return Me.fechaAltaField
            End Get
            Set
                ' Keeps the Date's Kind, so the written zone depends on how the caller built the
                ' value.
                Me.fechaAltaField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsConsultaRecibo
        Inherits Object
        
        ''' <summary>
        ''' dblFactura is declared Integer, so it holds whole numbers only. A response element with
        ''' a fractional value such as 10.5 makes deserialization fail; it is not rounded.
        ''' </summary>
        Private dblFacturaField As Integer
        
        ''' <summary>
        ''' intCliente is a separate number from Nombre; this class does not check that they belong
        ''' together.
        ''' </summary>
        Private intClienteField As Integer
        
        ''' <summary>
        ''' Nothing produces no Nombre element, as elsewhere.
        ''' </summary>
        Private nombreField As String
        
        ''' <summary>
        ''' datFecha is a real Date here, unlike the String date bounds in the listing classes.
        ''' </summary>
        Private datFechaField As Date
        
        ''' <summary>
        ''' dblTotal here is Decimal, which keeps base-ten amounts exactly: 0.1 plus 0.2 gives 0.3.
        ''' The Double totals in the listing classes give 0.30000000000000004 for the same sum.
        ''' </summary>
        Private dblTotalField As Decimal
        
        '''<remarks/>
        Public Property dblFactura() As Integer
            Get
                ' Returns the whole-number value as stored.
                Return Me.dblFacturaField
            End Get
            Set
                Me.dblFacturaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intCliente() As Integer
            Get
                Return Me.intClienteField
            End Get
            Set
                Me.intClienteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nombre() As String
            Get
                Return Me.nombreField
            End Get
            Set
                Me.nombreField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property datFecha() As Date
            Get
                Return Me.datFechaField
            End Get
            Set
                Me.datFechaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dblTotal() As Decimal
            Get
                ' Returns the exact Decimal. Converting it to Double for the listing classes may
                ' lose trailing digits.
                Return Me.dblTotalField
            End Get
            Set
                ' Stores the amount with no rounding or scale applied.
                Me.dblTotalField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsListadoFacturasDeposito
        Inherits Object
        
        ''' <summary>
        ''' strLetraFolio through intZona form a group of nine members that recur with the same
        ''' names and types in clsListadoFacturasResumido. The class keeps no split between these
        ''' and the result members that follow.
        ''' </summary>
        Private strLetraFolioField As String
        
        ''' <summary>
        ''' dblFacturaIni and dblFacturaFin are Integers. Nothing here checks that Ini is not above
        ''' Fin, so a reversed range such as 500 to 100 is stored and sent as given.
        ''' </summary>
        Private dblFacturaIniField As Integer
        
        Private dblFacturaFinField As Integer
        
        ''' <summary>
        ''' The date bounds are Strings, so no date parsing happens in this class. The text format
        ''' is whatever the caller assigns, and FechaIniEnc below holds a separate Date that is not
        ''' derived from it.
        ''' </summary>
        Private datFechaIniField As String
        
        Private datFechaFinField As String
        
        Private intClienteField As Integer
        
        ''' <summary>
        ''' intEstatus, Ord and intZona are bare Integers. 0 is both their default and a possible
        ''' real value, so an unset filter and a filter of 0 look the same.
        ''' </summary>
        Private intEstatusField As Integer
        
        Private ordField As Integer
        
        Private intZonaField As Integer
        
        ''' <summary>
        ''' Cliente is text, separate from the numeric intCliente; neither is filled from the other.
        ''' </summary>
        Private clienteField As String
        
        ''' <summary>
        ''' Recarga, Comision and dblTotal are independent Doubles. dblTotal is not computed from
        ''' the other two here, so a total of 100 with Recarga 80 and Comision 15 is stored without
        ''' complaint.
        ''' </summary>
        Private recargaField As Double
        
        Private comisionField As Double
        
        ''' <summary>
        ''' Double sums can carry binary rounding, for example 0.30000000000000004 for 0.1 plus 0.2.
        ''' Comparing totals for equality needs a tolerance.
        ''' </summary>
        Private dblTotalField As Double
        
        ''' <summary>
        ''' Banco, Referencia and strBancoDestino are free text, each omitted on output when
        ''' Nothing.
        ''' </summary>
        Private bancoField As String
        
        Private referenciaField As String
        
        ''' <summary>
        ''' datFecha is a Date, while datFechaIni and datFechaFin are Strings. The class does not
        ''' relate them.
        ''' </summary>
        Private datFechaField As Date
        
        Private strBancoDestinoField As String
        
        ''' <summary>
        ''' Estacion is a String here, while clsPolizasEnc carries intEstacion as an Integer, so
        ''' copying between them needs a conversion.
        ''' </summary>
        Private estacionField As String
        
        Private clienteEncField As String
        
        ''' <summary>
        ''' FechaIniEnc and FechaFinEnc are Dates, always written, and independent of the String
        ''' bounds above.
        ''' </summary>
        Private fechaIniEncField As Date
        
        Private fechaFinEncField As Date
        
        ''' <summary>
        ''' FacturaIniEnc and FacturaFinEnc repeat the invoice range as separate Integers. Setting
        ''' dblFacturaIni does not update them.
        ''' </summary>
        Private facturaIniEncField As Integer
        
        Private facturaFinEncField As Integer
        
        '''<remarks/>
        Public Property strLetraFolio() As String
            Get
                Return Me.strLetraFolioField
            End Get
            Set
                Me.strLetraFolioField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dblFacturaIni() As Integer
            Get
                ' Returns the lower bound as stored, with no comparison against the upper.
                Return Me.dblFacturaIniField
            End Get
            Set
                Me.dblFacturaIniField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dblFacturaFin() As Integer
            Get
                Return Me.dblFacturaFinField
            End Get
            Set
                Me.dblFacturaFinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property datFechaIni() As String
            Get
                ' Returns the text unparsed, so an invalid date string passes through unnoticed.
                Return Me.datFechaIniField
            End Get
            Set
                ' Any string is accepted, including one that is not a date.
                Me.datFechaIniField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property datFechaFin() As String
            Get
                Return Me.datFechaFinField
            End Get
            Set
                Me.datFechaFinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intCliente() As Integer
            Get
                Return Me.intClienteField
            End Get
            Set
                Me.intClienteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intEstatus() As Integer
            Get
                Return Me.intEstatusField
            End Get
            Set
                Me.intEstatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ord() As Integer
            Get
                Return Me.ordField
            End Get
            Set
                Me.ordField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intZona() As Integer
            Get
                Return Me.intZonaField
            End Get
            Set
                Me.intZonaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Cliente() As String
            Get
                Return Me.clienteField
            End Get
            Set
                Me.clienteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Recarga() As Double
            Get
                Return Me.recargaField
            End Get
            Set
                Me.recargaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Comision() As Double
            Get
                Return Me.comisionField
            End Get
            Set
                Me.comisionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dblTotal() As Double
            Get
                ' Returns the stored Double, which is not recomputed from Recarga and Comision.
                Return Me.dblTotalField
            End Get
            Set
                ' Stores the total. Recarga and Comision are left untouched.
                Me.dblTotalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Banco() As String
            Get
                Return Me.bancoField
            End Get
            Set
                Me.bancoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Referencia() As String
            Get
                Return Me.referenciaField
            End Get
            Set
                Me.referenciaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property datFecha() As Date
            Get
                Return Me.datFechaField
            End Get
            Set
                Me.datFechaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strBancoDestino() As String
            Get
                Return Me.strBancoDestinoField
            End Get
            Set
                Me.strBancoDestinoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Estacion() As String
            Get
                Return Me.estacionField
            End Get
            Set
                Me.estacionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ClienteEnc() As String
            Get
                Return Me.clienteEncField
            End Get
            Set
                Me.clienteEncField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaIniEnc() As Date
            Get
                Return Me.fechaIniEncField
            End Get
            Set
                ' Keeps the Date's Kind, so the zone written for FechaIniEnc depends on the
                ' caller.
                Me.fechaIniEncField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaFinEnc() As Date
            Get
                Return Me.fechaFinEncField
            End Get
            Set
                Me.fechaFinEncField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FacturaIniEnc() As Integer
            Get
                Return Me.facturaIniEncField
            End Get
            Set
                Me.facturaIniEncField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FacturaFinEnc() As Integer
            Get
                Return Me.facturaFinEncField
            End Get
            Set
                Me.facturaFinEncField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsListadoFacturasResumido
        Inherits Object
        
        ''' <summary>
        ''' Repeats the nine-member group of clsListadoFacturasDeposito with identical names and
        ''' types, but the two classes share no base type, so a change to one is not reflected in
        ''' the other.
        ''' </summary>
        Private strLetraFolioField As String
        
        Private dblFacturaIniField As Integer
        
        Private dblFacturaFinField As Integer
        
        ''' <summary>
        ''' String bounds again: no date parsing and no check that the start precedes the end.
        ''' </summary>
        Private datFechaIniField As String
        
        Private datFechaFinField As String
        
        Private intClienteField As Integer
        
        Private intEstatusField As Integer
        
        Private ordField As Integer
        
        Private intZonaField As Integer
        
        ''' <summary>
        ''' ClaveCliente and intCliente are two separate Integers; setting one does not set the
        ''' other.
        ''' </summary>
        Private claveClienteField As Integer
        
        Private clienteField As String
        
        ''' <summary>
        ''' CantidadAplicaciones is an Integer count with no lower bound here, so a negative value
        ''' is stored as given.
        ''' </summary>
        Private cantidadAplicacionesField As Integer
        
        Private recargaField As Double
        
        Private comisionField As Double
        
        ''' <summary>
        ''' The total element is named Total here but dblTotal in clsListadoFacturasDeposito, so
        ''' code copying between the classes must map the names by hand.
        ''' </summary>
        Private totalField As Double
        
        ''' <summary>
        ''' Estacion is free text and may be Nothing, in which case it is not written.
        ''' </summary>
        Private estacionField As String
        
        Private clienteEncField As String
        
        Private fechaIniEncField As Date
        
        Private fechaFinEncField As Date
        
        Private facturaIniEncField As Integer
        
        Private facturaFinEncField As Integer
        
        '''<remarks/>
        Public Property strLetraFolio() As String
            Get
                Return Me.strLetraFolioField
            End Get
            Set
                Me.strLetraFolioField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dblFacturaIni() As Integer
            Get
                Return Me.dblFacturaIniField
            End Get
            Set
                Me.dblFacturaIniField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dblFacturaFin() As Integer
            Get
                Return Me.dblFacturaFinField
            End Get
            Set
                Me.dblFacturaFinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property datFechaIni() As String
            Get
                Return Me.datFechaIniField
            End Get
            Set
                Me.datFechaIniField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property datFechaFin() As String
            Get
                Return Me.datFechaFinField
            End Get
            Set
                Me.datFechaFinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intCliente() As Integer
            Get
                Return Me.intClienteField
            End Get
            Set
                Me.intClienteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intEstatus() As Integer
            Get
                Return Me.intEstatusField
            End Get
            Set
                Me.intEstatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ord() As Integer
            Get
                Return Me.ordField
            End Get
            Set
                Me.ordField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intZona() As Integer
            Get
                Return Me.intZonaField
            End Get
            Set
                Me.intZonaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ClaveCliente() As Integer
            Get
                Return Me.claveClienteField
            End Get
            Set
                ' No check ties this key to the Cliente text.
                Me.claveClienteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Cliente() As String
            Get
                Return Me.clienteField
            End Get
            Set
                Me.clienteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CantidadAplicaciones() As Integer
            Get
                Return Me.cantidadAplicacionesField
            End Get
            Set
                ' Stored unchecked; it is not derived from any other member.
                Me.cantidadAplicacionesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Recarga() As Double
            Get
                Return Me.recargaField
            End Get
            Set
                Me.recargaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Comision() As Double
            Get
                Return Me.comisionField
            End Get
            Set
                Me.comisionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Total() As Double
            Get
                Return Me.totalField
            End Get
            Set
                ' Stored as given. It is not recomputed from Recarga and Comision.
                Me.totalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Estacion() As String
            Get
                Return Me.estacionField
            End Get
            Set
                Me.estacionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ClienteEnc() As String
            Get
                Return Me.clienteEncField
            End Get
            Set
                Me.clienteEncField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaIniEnc() As Date
            Get
                Return Me.fechaIniEncField
            End Get
            Set
                Me.fechaIniEncField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaFinEnc() As Date
            Get
                Return Me.fechaFinEncField
            End Get
            Set
                Me.fechaFinEncField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FacturaIniEnc() As Integer
            Get
                Return Me.facturaIniEncField
            End Get
            Set
                Me.facturaIniEncField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FacturaFinEnc() As Integer
            Get
                Return Me.facturaFinEncField
            End Get
            Set
                Me.facturaFinEncField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsRegistroConsultaCorreo
        Inherits Object
        
        ''' <summary>
        ''' ID and Descripcion are a plain pair: an Integer that is always written and a String that
        ''' is written only when not Nothing.
        ''' </summary>
        Private idField As Integer
        
        ''' <summary>
        ''' Carried unchanged in both directions.
        ''' </summary>
        Private descripcionField As String
        
        '''<remarks/>
        Public Property ID() As Integer
            Get
                ' Returns 0 when unset or absent from the response.
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Descripcion() As String
            Get
                Return Me.descripcionField
            End Get
            Set
                Me.descripcionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsConfigCorreo
        Inherits Object
        
        ''' <summary>
        ''' Each member of this class is an independent value. The class does not build or check any
        ''' combination of them.
        ''' </summary>
        Private strDirCorreoField As String
        
        ''' <summary>
        ''' Like every String member here, this value is held and serialized as ordinary text, with
        ''' no transformation by the class.
        ''' </summary>
        Private strPassCorreoField As String
        
        ''' <summary>
        ''' No format check is applied to this text.
        ''' </summary>
        Private strHostCorreoField As String
        
        ''' <summary>
        ''' strPuertoCorreo is an Integer despite its prefix, so the element must hold a whole
        ''' number. Text such as 1234 parses, while an empty element makes deserialization fail.
        ''' </summary>
        Private strPuertoCorreoField As Integer
        
        ''' <summary>
        ''' strTituloCorreo, strSubjectCorreo and strCuerpoCorreo are three separate strings. None
        ''' is filled from another.
        ''' </summary>
        Private strTituloCorreoField As String
        
        Private strSubjectCorreoField As String
        
        Private strCuerpoCorreoField As String
        
        '''<remarks/>
        Public Property strDirCorreo() As String
            Get
                Return Me.strDirCorreoField
            End Get
            Set
                Me.strDirCorreoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strPassCorreo() As String
            Get
                Return Me.strPassCorreoField
            End Get
            Set
                Me.strPassCorreoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strHostCorreo() As String
            Get
                Return Me.strHostCorreoField
            End Get
            Set
                Me.strHostCorreoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strPuertoCorreo() As Integer
            Get
                ' Returns the stored number; 0 when the element was absent.
                Return Me.strPuertoCorreoField
            End Get
            Set
                ' No range check is done, so values outside any valid port range are stored as
                ' given.
                Me.strPuertoCorreoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strTituloCorreo() As String
            Get
                Return Me.strTituloCorreoField
            End Get
            Set
                Me.strTituloCorreoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strSubjectCorreo() As String
            Get
                Return Me.strSubjectCorreoField
            End Get
            Set
                Me.strSubjectCorreoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strCuerpoCorreo() As String
            Get
                ' Returns the text unchanged, with no escaping or templating applied here.
                Return Me.strCuerpoCorreoField
            End Get
            Set
                Me.strCuerpoCorreoField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsReportePoliza
        Inherits Object
        
        ''' <summary>
        ''' intPeriodo is a bare Integer; 0 is written when it is unset.
        ''' </summary>
        Private intPeriodoField As Integer
        
        Private strPolizaField As String
        
        Private dtmFechaField As Date
        
        ''' <summary>
        ''' intPartida is stored as given; this class does not number or order lines.
        ''' </summary>
        Private intPartidaField As Integer
        
        Private strCuentaField As String
        
        ''' <summary>
        ''' intTipoCuenta is a number with no enumeration behind it here.
        ''' </summary>
        Private intTipoCuentaField As Integer
        
        Private strDescripcionField As String
        
        Private strReferenciaField As String
        
        ''' <summary>
        ''' dblCargo and dblAbono are separate Doubles and nothing here compares them. A line with
        ''' both set, say 50 and 50, is accepted.
        ''' </summary>
        Private dblCargoField As Double
        
        Private dblAbonoField As Double
        
        ''' <summary>
        ''' NombreReporte and Estacion are free text, each omitted on output when Nothing.
        ''' </summary>
        Private nombreReporteField As String
        
        Private estacionField As String
        
        '''<remarks/>
        Public Property intPeriodo() As Integer
            Get
                Return Me.intPeriodoField
            End Get
            Set
                Me.intPeriodoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strPoliza() As String
            Get
                Return Me.strPolizaField
            End Get
            Set
                Me.strPolizaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dtmFecha() As Date
            Get
                ' Returns Date.MinValue if never set.
                Return Me.dtmFechaField
            End Get
            Set
                Me.dtmFechaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intPartida() As Integer
            Get
                Return Me.intPartidaField
            End Get
            Set
                Me.intPartidaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strCuenta() As String
            Get
                Return Me.strCuentaField
            End Get
            Set
                Me.strCuentaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intTipoCuenta() As Integer
            Get
                Return Me.intTipoCuentaField
            End Get
            Set
                Me.intTipoCuentaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strDescripcion() As String
            Get
                Return Me.strDescripcionField
            End Get
            Set
                Me.strDescripcionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strReferencia() As String
            Get
                Return Me.strReferenciaField
            End Get
            Set
                Me.strReferenciaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dblCargo() As Double
            Get
                ' Returns the Double as stored; sums of many lines may show binary rounding.
                Return Me.dblCargoField
            End Get
            Set
                Me.dblCargoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dblAbono() As Double
            Get
                Return Me.dblAbonoField
            End Get
            Set
                Me.dblAbonoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NombreReporte() As String
            Get
                Return Me.nombreReporteField
            End Get
            Set
                Me.nombreReporteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Estacion() As String
            Get
                Return Me.estacionField
            End Get
            Set
                Me.estacionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsPolizasEnc
        Inherits Object
        
        ''' <summary>
        ''' Eighteen members that mix header-like and line-like values in one flat record. The class
        ''' relates none of them to another.
        ''' </summary>
        Private intEmpresaField As Integer
        
        ''' <summary>
        ''' intEstacion is an Integer, while clsReportePoliza carries Estacion as a String.
        ''' </summary>
        Private intEstacionField As Integer
        
        Private intPeriodoField As Integer
        
        ''' <summary>
        ''' intMes has no range check, so 0 or 13 are stored as given.
        ''' </summary>
        Private intMesField As Integer
        
        Private strTipoPolizaField As String
        
        Private strFolioPolizaField As String
        
        ''' <summary>
        ''' strPoliza is separate from strTipoPoliza and strFolioPoliza; it is not composed from
        ''' them here.
        ''' </summary>
        Private strPolizaField As String
        
        Private dtmFechaField As Date
        
        Private strDescripcionField As String
        
        ''' <summary>
        ''' dblCargos and dblAbonos are Strings despite the prefix. Amounts such as 1500.50 travel
        ''' as text, and the code that reads them must turn them into numbers and choose the decimal
        ''' separator.
        ''' </summary>
        Private dblCargosField As String
        
        Private dblAbonosField As String
        
        Private strUsuarioAltaField As String
        
        ''' <summary>
        ''' intPartida has the same name and type as in clsReportePoliza, so it can be assigned
        ''' across directly.
        ''' </summary>
        Private intPartidaField As Integer
        
        Private strTipoCodif1Field As String
        
        Private strCuentaField As String
        
        ''' <summary>
        ''' The property spelling strReferncia is the element name. Spelling it like strReferencia
        ''' in clsReportePoliza would change the XML.
        ''' </summary>
        Private strRefernciaField As String
        
        ''' <summary>
        ''' intCargo and dblImporte are stored separately. This class keeps no link between them, so
        ''' the caller must set both.
        ''' </summary>
        Private intCargoField As Integer
        
        Private dblImporteField As Double
        
        '''<remarks/>
        Public Property intEmpresa() As Integer
            Get
                Return Me.intEmpresaField
            End Get
            Set
                Me.intEmpresaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intEstacion() As Integer
            Get
                Return Me.intEstacionField
            End Get
            Set
                Me.intEstacionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intPeriodo() As Integer
            Get
                Return Me.intPeriodoField
            End Get
            Set
                Me.intPeriodoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intMes() As Integer
            Get
                Return Me.intMesField
            End Get
            Set
                Me.intMesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strTipoPoliza() As String
            Get
                Return Me.strTipoPolizaField
            End Get
            Set
                Me.strTipoPolizaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strFolioPoliza() As String
            Get
                Return Me.strFolioPolizaField
            End Get
            Set
                Me.strFolioPolizaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strPoliza() As String
            Get
                Return Me.strPolizaField
            End Get
            Set
                Me.strPolizaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dtmFecha() As Date
            Get
                Return Me.dtmFechaField
            End Get
            Set
                Me.dtmFechaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strDescripcion() As String
            Get
                Return Me.strDescripcionField
            End Get
            Set
                Me.strDescripcionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dblCargos() As String
            Get
                ' Returns the text unparsed, Nothing if absent.
                Return Me.dblCargosField
            End Get
            Set
                ' Any text is accepted, including a value that is not a number.
                Me.dblCargosField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dblAbonos() As String
            Get
                Return Me.dblAbonosField
            End Get
            Set
                Me.dblAbonosField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strUsuarioAlta() As String
            Get
                Return Me.strUsuarioAltaField
            End Get
            Set
                Me.strUsuarioAltaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intPartida() As Integer
            Get
                Return Me.intPartidaField
            End Get
            Set
                Me.intPartidaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strTipoCodif1() As String
            Get
                Return Me.strTipoCodif1Field
            End Get
            Set
                Me.strTipoCodif1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strCuenta() As String
            Get
                Return Me.strCuentaField
            End Get
            Set
                Me.strCuentaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strReferncia() As String
            Get
                ' Reads the element spelled strReferncia; a response using another spelling leaves
                ' this as Nothing.
                Return Me.strRefernciaField
            End Get
            Set
                Me.strRefernciaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intCargo() As Integer
            Get
                Return Me.intCargoField
            End Get
            Set
                Me.intCargoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dblImporte() As Double
            Get
                Return Me.dblImporteField
            End Get
            Set
                ' Stored without rounding; intCargo is not updated.
                Me.dblImporteField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsObtenTiposPoliza
        Inherits Object
        
        ''' <summary>
        ''' intTipo, strTipoPol and strDescripcion form one row. The Integer is always written, and
        ''' each String only when not Nothing.
        ''' </summary>
        Private intTipoField As Integer
        
        ''' <summary>
        ''' strTipoPol is text and is not derived from intTipo.
        ''' </summary>
        Private strTipoPolField As String
        
        Private strDescripcionField As String
        
        '''<remarks/>
        Public Property intTipo() As Integer
            Get
                ' Returns 0 when unset, the same as a real type of 0.
                Return Me.intTipoField
            End Get
            Set
                Me.intTipoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strTipoPol() As String
            Get
                Return Me.strTipoPolField
            End Get
            Set
                Me.strTipoPolField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strDescripcion() As String
            Get
                ' Returns the description as stored, Nothing if absent.
                Return Me.strDescripcionField
            End Get
            Set
                Me.strDescripcionField = value
            End Set
        End Property
    End Class
End Namespace

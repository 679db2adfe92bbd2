' Defines the message shapes exchanged with an XML web service and the argument objects that
' report its asynchronous calls. Each data class is a plain property bag: every public property
' wraps one private field, and XmlSerializer writes it as an element of the same name in the
' namespace set by XmlTypeAttribute. Value-typed members always go out, as 0, False or
' DateTime.MinValue when never set, while String members left as Nothing are omitted. The
' completed-event argument classes keep the raw results array with the error, cancellation flag
' and caller state. Their Result property rethrows any failure first, then casts element zero,
' often to a data class defined here.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace tordaRo
    
    ''' <summary>
    ''' Marked Serializable, so runtime formatters such as BinaryFormatter copy the private fields
    ''' below by name, while XmlSerializer uses the public properties. Renaming a field breaks the
    ''' former, and renaming a property changes the XML element name and breaks the latter.
    ''' DebuggerStepThrough makes the debugger step over these accessors, and
    ''' DesignerCategory("code") keeps Visual Studio from opening the class in a designer. No setter
    ''' validates, converts or derives another member's value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsListadoFacturasReferenciaEntrada
        
        ''' <summary>
        ''' Backing store for strLetraFolio. It stays Nothing until assigned, and a Nothing value
        ''' produces no element at all when the object is serialized to XML.
        ''' </summary>
        Private strLetraFolioField As String
        
        ''' <summary>
        ''' Decimal despite the prefix, so the XML carries a decimal value. An instance never given
        ''' a value sends 0 rather than leaving the element out.
        ''' </summary>
        Private dblFacturaIniField As Decimal
        
        ''' <summary>
        ''' Paired with dblFacturaIniField as the other end of a range. Nothing here checks that
        ''' this value is not below the start, so a request with start 500 and end 100 is sent as
        ''' given.
        ''' </summary>
        Private dblFacturaFinField As Decimal
        
        ''' <summary>
        ''' Held as String, not Date, so the serializer writes the text exactly as the caller
        ''' formatted it. Parsing, and the choice of accepted format, are left to whoever reads the
        ''' message.
        ''' </summary>
        Private datFechaIniField As String
        
        ''' <summary>
        ''' Same text-only handling as datFechaIniField. The two are not compared or checked as a
        ''' pair.
        ''' </summary>
        Private datFechaFinField As String
        
        ''' <summary>
        ''' Integer with default 0, so a receiver cannot tell an unset value from one explicitly set
        ''' to 0.
        ''' </summary>
        Private intClienteField As Integer
        
        ''' <summary>
        ''' Also defaults to 0 and is always serialized. The allowed values are not constrained by
        ''' this class.
        ''' </summary>
        Private intEstatusField As Integer
        
        ''' <summary>
        ''' Lower-case field behind the Ord property. XmlSerializer names the element after the
        ''' property, Ord, while runtime serialization records this field name, so each name matters
        ''' to a different format.
        ''' </summary>
        Private ordField As Integer
        
        ''' <summary>
        ''' Free text, passed through unchanged; Nothing omits the element.
        ''' </summary>
        Private strReferenciaField As String
        
        ''' <summary>
        ''' Typed String although clsObtenZonas.intZona is Integer, so copying a zone key from that
        ''' class into this one needs a conversion; for example, 7 becomes the text "7".
        ''' </summary>
        Private intZonaField As String
        
        ''' <summary>
        ''' String members from here down follow the same rule: Nothing is left out of the XML,
        ''' while an empty string is written as an empty element.
        ''' </summary>
        Private nombreEstacionFacturaField As String
        
        Private clienteFacturaField As String
        
        ''' <summary>
        ''' Integer like intClienteField, and likewise indistinguishable from an explicit 0 when
        ''' left unset.
        ''' </summary>
        Private noEmpresaField As Integer
        
        ''' <summary>
        ''' XmlSerializer needs both a public Get and a public Set. It skips a property without both
        ''' when writing or reading, so keep the pair together on every serialized member.
        ''' </summary>
        Public Property strLetraFolio() As String
            Get
                Return Me.strLetraFolioField
            End Get
            Set
                Me.strLetraFolioField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the stored Decimal as is. No rounding happens in this class, so
        ''' precision is whatever the setter received.
        ''' </summary>
        Public Property dblFacturaIni() As Decimal
            Get
                Return Me.dblFacturaIniField
            End Get
            Set
                Me.dblFacturaIniField = value
            End Set
        End Property
        
        Public Property dblFacturaFin() As Decimal
            Get
                Return Me.dblFacturaFinField
            End Get
            Set
                Me.dblFacturaFinField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stores any string, including one that is not a date. Failures surface only where the
        ''' text is eventually parsed.
        ''' </summary>
        Public Property datFechaIni() As String
            Get
                Return Me.datFechaIniField
            End Get
            Set
                Me.datFechaIniField = value
            End Set
        End Property
        
        Public Property datFechaFin() As String
            Get
                Return Me.datFechaFinField
            End Get
            Set
                Me.datFechaFinField = value
            End Set
        End Property
        
        Public Property intCliente() As Integer
            Get
                Return Me.intClienteField
            End Get
            Set
                Me.intClienteField = value
            End Set
        End Property
        
        Public Property intEstatus() As Integer
            Get
                Return Me.intEstatusField
            End Get
            Set
                Me.intEstatusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Differs from its field only in the case of the first letter and the suffix. The XML
        ''' element is Ord, so changing this name changes the message the other side expects.
        ''' </summary>
        Public Property Ord() As Integer
            Get
                Return Me.ordField
            End Get
            Set
                Me.ordField = value
            End Set
        End Property
        
        Public Property strReferencia() As String
            Get
                Return Me.strReferenciaField
            End Get
            Set
                Me.strReferenciaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Exposes the String-typed zone field; see intZonaField for the type difference with
        ''' clsObtenZonas.
        ''' </summary>
        Public Property intZona() As String
            Get
                Return Me.intZonaField
            End Get
            Set
                Me.intZonaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The element name NombreEstacionFactura comes from this property, not from the
        ''' camel-cased field behind it.
        ''' </summary>
        Public Property NombreEstacionFactura() As String
            Get
                Return Me.nombreEstacionFacturaField
            End Get
            Set
                Me.nombreEstacionFacturaField = value
            End Set
        End Property
        
        Public Property ClienteFactura() As String
            Get
                Return Me.clienteFacturaField
            End Get
            Set
                Me.clienteFacturaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Last member of the class. It is value-typed, so it is always present in the serialized
        ''' output even when never assigned.
        ''' </summary>
        Public Property NoEmpresa() As Integer
            Get
                Return Me.noEmpresaField
            End Get
            Set
                Me.noEmpresaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds an Integer key with its String description. The key is Integer here but String in
    ''' clsListadoFacturasReferenciaEntrada, so values moving between the two must be converted. An
    ''' unset key serializes as 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsObtenZonas
        
        Private intZonaField As Integer
        
        Private strDescripcionField As String
        
        ''' <summary>
        ''' The element intZona carries integer data. A non-numeric value in incoming XML makes
        ''' deserialization fail rather than producing 0.
        ''' </summary>
        Public Property intZona() As Integer
            Get
                Return Me.intZonaField
            End Get
            Set
                Me.intZonaField = value
            End Set
        End Property
        
        Public Property strDescripcion() As String
            Get
                Return Me.strDescripcionField
            End Get
            Set
                Me.strDescripcionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same key-and-text shape as clsObtenZonas, but the element names are Reg and Nombre_C, taken
    ''' from the properties exactly, underscore included.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsObtenEstaciones
        
        ''' <summary>
        ''' Only the property name Reg reaches the XML; this field name matters only to runtime
        ''' serialization.
        ''' </summary>
        Private regField As Integer
        
        Private nombre_CField As String
        
        Public Property Reg() As Integer
            Get
                Return Me.regField
            End Get
            Set
                Me.regField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Renaming this property to drop the underscore would change the element name and stop
        ''' values from binding when the XML is read.
        ''' </summary>
        Public Property Nombre_C() As String
            Get
                Return Me.nombre_CField
            End Get
            Set
                Me.nombre_CField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Flat record that puts the members ending in Partida, those ending in Factura, the Emp and
    ''' Sucursal groups and six Leyenda strings in one object. Each member holds a single value, so
    ''' several sets of Partida values need several instances, each repeating every other member. No
    ''' member is computed from another inside this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsBuscarDatosFactura
        
        ''' <summary>
        ''' Integer key; it is 0 when unset and always serialized.
        ''' </summary>
        Private intEmpresaField As Integer
        
        Private strLetraFolioField As String
        
        ''' <summary>
        ''' Integer despite the dbl prefix, so the element has integer content and fractional values
        ''' cannot be carried. Converting 12.7 with CInt gives 13 before it can be stored.
        ''' </summary>
        Private dblFacturasField As Integer
        
        ''' <summary>
        ''' Date, not String like the dates in clsListadoFacturasReferenciaEntrada. When never
        ''' assigned, it serializes as DateTime.MinValue rather than being omitted.
        ''' </summary>
        Private datFechaField As Date
        
        ''' <summary>
        ''' Named with lng but typed Integer, so values beyond Integer.MaxValue (2147483647) cannot
        ''' be stored.
        ''' </summary>
        Private lngClienteField As Integer
        
        ''' <summary>
        ''' Text fields from here through strNomCiudadField pass through unchanged, and each is
        ''' omitted independently when Nothing.
        ''' </summary>
        Private strRFCField As String
        
        Private strNombreFiscalField As String
        
        Private strDireccionField As String
        
        Private strColoniaField As String
        
        Private strCodigoField As String
        
        Private strTelefonoField As String
        
        Private strNomCiudadField As String
        
        ''' <summary>
        ''' Kept apart from the Partida totals. Setting dblCantidadPartida to 3 and dblPrecioU to 10
        ''' leaves SubTotalPartida at 0; nothing here multiplies them, so any product must be stored
        ''' by the caller.
        ''' </summary>
        Private dblCantidadPartidaField As Double
        
        Private intProductoField As Integer
        
        Private strNomProductoField As String
        
        ''' <summary>
        ''' Double, unlike the Decimal amounts in clsGenerarFactura and clsUltimaFactura. A value
        ''' such as 0.1 is a binary approximation, so sums of several of these can differ from the
        ''' exact decimal result in the last digits.
        ''' </summary>
        Private dblPrecioUField As Double
        
        ''' <summary>
        ''' Neither SubTotalPartida nor TotalPartida is derived here; each holds whatever was last
        ''' assigned.
        ''' </summary>
        Private subTotalPartidaField As Double
        
        Private totalPartidaField As Double
        
        ''' <summary>
        ''' The Factura amounts are likewise independent. With dblSubTotalFactura at 100 and
        ''' dblMontoIVAFactura at 16, dblTotalFactura still reads 0 unless 116 is assigned.
        ''' </summary>
        Private dblSubTotalFacturaField As Double
        
        Private dblMontoIVAFacturaField As Double
        
        Private dblTotalFacturaField As Double
        
        ''' <summary>
        ''' Stored as given, with no scale imposed. Whether a caller passes a fraction or a
        ''' whole-number percentage is not fixed by this class.
        ''' </summary>
        Private dblPtajeIVAFacturaField As Double
        
        ''' <summary>
        ''' Text kept apart from the numeric totals; changing dblTotalFactura does not update it.
        ''' </summary>
        Private strCantLetraField As String
        
        Private strObservacionesField As String
        
        Private strTipoPagoField As String
        
        ''' <summary>
        ''' The Emp group (DomicilioEmp, CDEmp, CPEmp, RFCEmp) and web are plain strings, each
        ''' omitted when Nothing.
        ''' </summary>
        Private domicilioEmpField As String
        
        Private cDEmpField As String
        
        Private cPEmpField As String
        
        Private rFCEmpField As String
        
        Private webField As String
        
        ''' <summary>
        ''' The Sucursal group repeats the same pattern of one string per element.
        ''' </summary>
        Private nomSucursalField As String
        
        Private dirSucursalField As String
        
        Private cDSucursalField As String
        
        Private cPSucursalField As String
        
        Private telSucursalField As String
        
        ''' <summary>
        ''' Six separate Leyenda fields rather than a collection. Each maps to its own element,
        ''' Leyenda1 through Leyenda6, so a seventh would need a new property here and a matching
        ''' element in the message.
        ''' </summary>
        Private leyenda1Field As String
        
        Private leyenda2Field As String
        
        Private leyenda3Field As String
        
        Private leyenda4Field As String
        
        Private leyenda5Field As String
        
        Private leyenda6Field As String
        
        ''' <summary>
        ''' Every accessor in this class only reads or writes its backing field. Keeping them that
        ''' way matters because DebuggerStepThrough hides them from stepping, so logic added here
        ''' would be easy to miss while debugging.
        ''' </summary>
        Public Property intEmpresa() As Integer
            Get
                Return Me.intEmpresaField
            End Get
            Set
                Me.intEmpresaField = value
            End Set
        End Property
        
        Public Property strLetraFolio() As String
            Get
                Return Me.strLetraFolioField
            End Get
            Set
                Me.strLetraFolioField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Exposes the Integer field under the dbl name; in XML the element is dblFacturas, with
        ''' integer content.
        ''' </summary>
        Public Property dblFacturas() As Integer
            Get
                Return Me.dblFacturasField
            End Get
            Set
                Me.dblFacturasField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the stored Date unchanged, so callers see DateTime.MinValue when
        ''' nothing was set.
        ''' </summary>
        Public Property datFecha() As Date
            Get
                Return Me.datFechaField
            End Get
            Set
                Me.datFechaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Keeps its lng name in the XML even though the type is Integer.
        ''' </summary>
        Public Property lngCliente() As Integer
            Get
                Return Me.lngClienteField
            End Get
            Set
                Me.lngClienteField = value
            End Set
        End Property
        
        Public Property strRFC() As String
            Get
                Return Me.strRFCField
            End Get
            Set
                Me.strRFCField = value
            End Set
        End Property
        
        Public Property strNombreFiscal() As String
            Get
                Return Me.strNombreFiscalField
            End Get
            Set
                Me.strNombreFiscalField = value
            End Set
        End Property
        
        Public Property strDireccion() As String
            Get
                Return Me.strDireccionField
            End Get
            Set
                Me.strDireccionField = value
            End Set
        End Property
        
        Public Property strColonia() As String
            Get
                Return Me.strColoniaField
            End Get
            Set
                Me.strColoniaField = value
            End Set
        End Property
        
        Public Property strCodigo() As String
            Get
                Return Me.strCodigoField
            End Get
            Set
                Me.strCodigoField = value
            End Set
        End Property
        
        Public Property strTelefono() As String
            Get
                Return Me.strTelefonoField
            End Get
            Set
                Me.strTelefonoField = value
            End Set
        End Property
        
        Public Property strNomCiudad() As String
            Get
                Return Me.strNomCiudadField
            End Get
            Set
                Me.strNomCiudadField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Double, so fractional values are allowed for this member in the message.
        ''' </summary>
        Public Property dblCantidadPartida() As Double
            Get
                Return Me.dblCantidadPartidaField
            End Get
            Set
                Me.dblCantidadPartidaField = value
            End Set
        End Property
        
        Public Property intProducto() As Integer
            Get
                Return Me.intProductoField
            End Get
            Set
                Me.intProductoField = value
            End Set
        End Property
        
        Public Property strNomProducto() As String
            Get
                Return Me.strNomProductoField
            End Get
            Set
                Me.strNomProductoField = value
            End Set
        End Property
        
        Public Property dblPrecioU() As Double
            Get
                Return Me.dblPrecioUField
            End Get
            Set
                Me.dblPrecioUField = value
            End Set
        End Property
        
        ''' <summary>
        ''' SubTotalPartida and TotalPartida start with a capital while their fields do not. The
        ''' capitalised names are what appear in the XML.
        ''' </summary>
        Public Property SubTotalPartida() As Double
            Get
                Return Me.subTotalPartidaField
            End Get
            Set
                Me.subTotalPartidaField = value
            End Set
        End Property
        
        Public Property TotalPartida() As Double
            Get
                Return Me.totalPartidaField
            End Get
            Set
                Me.totalPartidaField = value
            End Set
        End Property
        
        Public Property dblSubTotalFactura() As Double
            Get
                Return Me.dblSubTotalFacturaField
            End Get
            Set
                Me.dblSubTotalFacturaField = value
            End Set
        End Property
        
        Public Property dblMontoIVAFactura() As Double
            Get
                Return Me.dblMontoIVAFacturaField
            End Get
            Set
                Me.dblMontoIVAFacturaField = value
            End Set
        End Property
        
        Public Property dblTotalFactura() As Double
            Get
                Return Me.dblTotalFacturaField
            End Get
            Set
                Me.dblTotalFacturaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the stored value unchanged; see the field for the absence of any fixed scale.
        ''' </summary>
        Public Property dblPtajeIVAFactura() As Double
            Get
                Return Me.dblPtajeIVAFacturaField
            End Get
            Set
                Me.dblPtajeIVAFacturaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No link to dblTotalFactura is kept, so reading this after changing the total returns the
        ''' old text.
        ''' </summary>
        Public Property strCantLetra() As String
            Get
                Return Me.strCantLetraField
            End Get
            Set
                Me.strCantLetraField = value
            End Set
        End Property
        
        Public Property strObservaciones() As String
            Get
                Return Me.strObservacionesField
            End Get
            Set
                Me.strObservacionesField = value
            End Set
        End Property
        
        Public Property strTipoPago() As String
            Get
                Return Me.strTipoPagoField
            End Get
            Set
                Me.strTipoPagoField = value
            End Set
        End Property
        
        Public Property DomicilioEmp() As String
            Get
                Return Me.domicilioEmpField
            End Get
            Set
                Me.domicilioEmpField = value
            End Set
        End Property
        
        Public Property CDEmp() As String
            Get
                Return Me.cDEmpField
            End Get
            Set
                Me.cDEmpField = value
            End Set
        End Property
        
        Public Property CPEmp() As String
            Get
                Return Me.cPEmpField
            End Get
            Set
                Me.cPEmpField = value
            End Set
        End Property
        
        Public Property RFCEmp() As String
            Get
                Return Me.rFCEmpField
            End Get
            Set
                Me.rFCEmpField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The lower-case element name web comes directly from this property.
        ''' </summary>
        Public Property web() As String
            Get
                Return Me.webField
            End Get
            Set
                Me.webField = value
            End Set
        End Property
        
        Public Property NomSucursal() As String
            Get
                Return Me.nomSucursalField
            End Get
            Set
                Me.nomSucursalField = value
            End Set
        End Property
        
        Public Property DirSucursal() As String
            Get
                Return Me.dirSucursalField
            End Get
            Set
                Me.dirSucursalField = value
            End Set
        End Property
        
        Public Property CDSucursal() As String
            Get
                Return Me.cDSucursalField
            End Get
            Set
                Me.cDSucursalField = value
            End Set
        End Property
        
        Public Property CPSucursal() As String
            Get
                Return Me.cPSucursalField
            End Get
            Set
                Me.cPSucursalField = value
            End Set
        End Property
        
        Public Property TelSucursal() As String
            Get
                Return Me.telSucursalField
            End Get
            Set
                Me.telSucursalField = value
            End Set
        End Property
        
        ''' <summary>
        ''' First of the six Leyenda properties; Leyenda2 through Leyenda6 behave the same way.
        ''' </summary>
        Public Property Leyenda1() As String
            Get
                Return Me.leyenda1Field
            End Get
            Set
                Me.leyenda1Field = value
            End Set
        End Property
        
        Public Property Leyenda2() As String
            Get
                Return Me.leyenda2Field
            End Get
            Set
                Me.leyenda2Field = value
            End Set
        End Property
        
        Public Property Leyenda3() As String
            Get
                Return Me.leyenda3Field
            End Get
            Set
                Me.leyenda3Field = value
            End Set
        End Property
        
        Public Property Leyenda4() As String
            Get
                Return Me.leyenda4Field
            End Get
            Set
                Me.leyenda4Field = value
            End Set
        End Property
        
        Public Property Leyenda5() As String
            Get
                Return Me.leyenda5Field
            End Get
            Set
                Me.leyenda5Field = value
            End Set
        End Property
        
        Public Property Leyenda6() As String
            Get
                Return Me.leyenda6Field
            End Get
            Set
                Me.leyenda6Field = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds an Integer key, a String name and a Decimal Comision.
    ''' BuscaClienteCompletedEventArgs.Result is typed as an array of this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsBuscaCliente
        
        Private claveClienteField As Integer
        
        Private nombreClienteField As String
        
        ''' <summary>
        ''' Decimal, so a value like 0.1 keeps its exact decimal digits, unlike the Double amounts
        ''' in clsObtenFactura.
        ''' </summary>
        Private comisionField As Decimal
        
        Public Property ClaveCliente() As Integer
            Get
                Return Me.claveClienteField
            End Get
            Set
                Me.claveClienteField = value
            End Set
        End Property
        
        Public Property NombreCliente() As String
            Get
                Return Me.nombreClienteField
            End Get
            Set
                Me.nombreClienteField = value
            End Set
        End Property
        
        Public Property Comision() As Decimal
            Get
                Return Me.comisionField
            End Get
            Set
                Me.comisionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Record whose Banco and TipoPago are Integer and whose TotalSinComision is Decimal.
    ''' clsObtenFactura has TipoPago and Banco typed String, so copying between the two needs
    ''' explicit conversions. GenerarFacturaCompletedEventArgs.Result is an Integer, not this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsGenerarFactura
        
        Private clienteField As Integer
        
        Private letraFolioField As String
        
        ''' <summary>
        ''' Decimal total; it is 0 when unset and is still written to the XML.
        ''' </summary>
        Private totalSinComisionField As Decimal
        
        ''' <summary>
        ''' Both Date members here, FechaFactura and FechaDeposito, are non-nullable. An instance
        ''' where FechaDeposito was never set still sends DateTime.MinValue for it.
        ''' </summary>
        Private fechaFacturaField As Date
        
        ''' <summary>
        ''' UsuarioAlta and MaquinaAlta are plain strings. Nothing in this class fills them, so they
        ''' stay Nothing, and are omitted, unless the caller sets them.
        ''' </summary>
        Private usuarioAltaField As String
        
        Private maquinaAltaField As String
        
        ''' <summary>
        ''' Integer codes. clsTiposPago and clsUltimaFactura also have an Integer TipoPago, while
        ''' clsObtenFactura uses String for TipoPago and Banco.
        ''' </summary>
        Private tipoPagoField As Integer
        
        Private bancoField As Integer
        
        Private cuentaField As String
        
        Private referenciaField As String
        
        Private fechaDepositoField As Date
        
        ''' <summary>
        ''' BancoDestino is String whereas Banco is Integer, so the two cannot be swapped without a
        ''' conversion.
        ''' </summary>
        Private bancoDestinoField As String
        
        Private cuentaDestinoField As String
        
        Public Property Cliente() As Integer
            Get
                Return Me.clienteField
            End Get
            Set
                Me.clienteField = value
            End Set
        End Property
        
        Public Property LetraFolio() As String
            Get
                Return Me.letraFolioField
            End Get
            Set
                Me.letraFolioField = value
            End Set
        End Property
        
        Public Property TotalSinComision() As Decimal
            Get
                Return Me.totalSinComisionField
            End Get
            Set
                Me.totalSinComisionField = value
            End Set
        End Property
        
        Public Property FechaFactura() As Date
            Get
                Return Me.fechaFacturaField
            End Get
            Set
                Me.fechaFacturaField = value
            End Set
        End Property
        
        Public Property UsuarioAlta() As String
            Get
                Return Me.usuarioAltaField
            End Get
            Set
                Me.usuarioAltaField = value
            End Set
        End Property
        
        Public Property MaquinaAlta() As String
            Get
                Return Me.maquinaAltaField
            End Get
            Set
                Me.maquinaAltaField = value
            End Set
        End Property
        
        Public Property TipoPago() As Integer
            Get
                Return Me.tipoPagoField
            End Get
            Set
                Me.tipoPagoField = value
            End Set
        End Property
        
        Public Property Banco() As Integer
            Get
                Return Me.bancoField
            End Get
            Set
                Me.bancoField = value
            End Set
        End Property
        
        Public Property Cuenta() As String
            Get
                Return Me.cuentaField
            End Get
            Set
                Me.cuentaField = value
            End Set
        End Property
        
        Public Property Referencia() As String
            Get
                Return Me.referenciaField
            End Get
            Set
                Me.referenciaField = value
            End Set
        End Property
        
        Public Property FechaDeposito() As Date
            Get
                Return Me.fechaDepositoField
            End Get
            Set
                Me.fechaDepositoField = value
            End Set
        End Property
        
        Public Property BancoDestino() As String
            Get
                Return Me.bancoDestinoField
            End Get
            Set
                Me.bancoDestinoField = value
            End Set
        End Property
        
        Public Property CuentaDestino() As String
            Get
                Return Me.cuentaDestinoField
            End Get
            Set
                Me.cuentaDestinoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Three-member record returned through ObtenSaldoClienteCompletedEventArgs.Result: a String
    ''' Nombre, an Integer ClienteConDV and a Decimal SaldoDisponible.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsObtenSaldoCliente
        
        Private nombreField As String
        
        ''' <summary>
        ''' Integer, so it can hold at most Integer.MaxValue. A missing element on read leaves it at
        ''' 0.
        ''' </summary>
        Private clienteConDVField As Integer
        
        ''' <summary>
        ''' Decimal amount. When the element is absent from incoming XML, the field keeps its
        ''' default of 0, which reads the same as a real zero.
        ''' </summary>
        Private saldoDisponibleField As Decimal
        
        Public Property Nombre() As String
            Get
                Return Me.nombreField
            End Get
            Set
                Me.nombreField = value
            End Set
        End Property
        
        Public Property ClienteConDV() As Integer
            Get
                Return Me.clienteConDVField
            End Get
            Set
                Me.clienteConDVField = value
            End Set
        End Property
        
        Public Property SaldoDisponible() As Decimal
            Get
                Return Me.saldoDisponibleField
            End Get
            Set
                Me.saldoDisponibleField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Record returned by ObtenFacturaCompletedEventArgs.Result. Its amounts are Double, and its
    ''' TipoPago and Banco are String, unlike Total in clsUltimaFactura (Decimal) and TipoPago and
    ''' Banco there and in clsGenerarFactura (Integer). Each Date member reads DateTime.MinValue
    ''' when its element was absent from the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsObtenFactura
        
        Private empresaField As Integer
        
        Private letraFolioField As String
        
        Private facturaField As Integer
        
        Private clienteField As Integer
        
        Private fechaField As Date
        
        ''' <summary>
        ''' SubTotal, MontoIva and Total are stored separately. Nothing enforces that SubTotal plus
        ''' MontoIva equals Total, so a SubTotal of 100 and a MontoIva of 16 may arrive beside any
        ''' Total.
        ''' </summary>
        Private subTotalField As Double
        
        Private montoIvaField As Double
        
        Private totalField As Double
        
        ''' <summary>
        ''' Percentages here are Double and, like dblPtajeIVAFactura, carry no fixed scale.
        ''' </summary>
        Private porcentajeIvaField As Double
        
        Private cantidadLetraField As String
        
        Private observacionesField As String
        
        Private porcentajeComisionField As Double
        
        ''' <summary>
        ''' Integer status; its allowed values are not listed in this class.
        ''' </summary>
        Private estatusField As Integer
        
        ''' <summary>
        ''' Non-nullable Date, so an unset value equals DateTime.MinValue, which in VB is also what
        ''' Nothing means for a Date.
        ''' </summary>
        Private fechaCancelacionField As Date
        
        Private usuarioAltaField As String
        
        Private fechaAltaField As Date
        
        Private maquinaAltaField As String
        
        ''' <summary>
        ''' String here although clsGenerarFactura sends TipoPago as Integer. A reader expecting a
        ''' number must convert it.
        ''' </summary>
        Private tipoPagoField As String
        
        Private bancoField As String
        
        Private cuentaField As String
        
        Private referenciaField As String
        
        ''' <summary>
        ''' Integer; it is 0 when the element is absent.
        ''' </summary>
        Private fichaField As Integer
        
        Private tipoFacturaField As Integer
        
        Private fechaSaldoAplicadoField As Date
        
        ''' <summary>
        ''' Integer rather than Boolean, so any integer value is accepted; nothing here restricts it
        ''' to 0 and 1.
        ''' </summary>
        Private bitIdentificadorField As Integer
        
        Public Property Empresa() As Integer
            Get
                Return Me.empresaField
            End Get
            Set
                Me.empresaField = value
            End Set
        End Property
        
        Public Property LetraFolio() As String
            Get
                Return Me.letraFolioField
            End Get
            Set
                Me.letraFolioField = value
            End Set
        End Property
        
        Public Property Factura() As Integer
            Get
                Return Me.facturaField
            End Get
            Set
                Me.facturaField = value
            End Set
        End Property
        
        Public Property Cliente() As Integer
            Get
                Return Me.clienteField
            End Get
            Set
                Me.clienteField = value
            End Set
        End Property
        
        Public Property Fecha() As Date
            Get
                Return Me.fechaField
            End Get
            Set
                Me.fechaField = value
            End Set
        End Property
        
        Public Property SubTotal() As Double
            Get
                Return Me.subTotalField
            End Get
            Set
                Me.subTotalField = value
            End Set
        End Property
        
        Public Property MontoIva() As Double
            Get
                Return Me.montoIvaField
            End Get
            Set
                Me.montoIvaField = value
            End Set
        End Property
        
        Public Property Total() As Double
            Get
                Return Me.totalField
            End Get
            Set
                Me.totalField = value
            End Set
        End Property
        
        Public Property PorcentajeIva() As Double
            Get
                Return Me.porcentajeIvaField
            End Get
            Set
                Me.porcentajeIvaField = value
            End Set
        End Property
        
        Public Property CantidadLetra() As String
            Get
                Return Me.cantidadLetraField
            End Get
            Set
                Me.cantidadLetraField = value
            End Set
        End Property
        
        Public Property Observaciones() As String
            Get
                Return Me.observacionesField
            End Get
            Set
                Me.observacionesField = value
            End Set
        End Property
        
        Public Property PorcentajeComision() As Double
            Get
                Return Me.porcentajeComisionField
            End Get
            Set
                Me.porcentajeComisionField = value
            End Set
        End Property
        
        Public Property Estatus() As Integer
            Get
                Return Me.estatusField
            End Get
            Set
                Me.estatusField = value
            End Set
        End Property
        
        Public Property FechaCancelacion() As Date
            Get
                Return Me.fechaCancelacionField
            End Get
            Set
                Me.fechaCancelacionField = value
            End Set
        End Property
        
        Public Property UsuarioAlta() As String
            Get
                Return Me.usuarioAltaField
            End Get
            Set
                Me.usuarioAltaField = value
            End Set
        End Property
        
        Public Property FechaAlta() As Date
            Get
                Return Me.fechaAltaField
            End Get
            Set
                Me.fechaAltaField = value
            End Set
        End Property
        
        Public Property MaquinaAlta() As String
            Get
                Return Me.maquinaAltaField
            End Get
            Set
                Me.maquinaAltaField = value
            End Set
        End Property
        
        Public Property TipoPago() As String
            Get
                Return Me.tipoPagoField
            End Get
            Set
                Me.tipoPagoField = value
            End Set
        End Property
        
        Public Property Banco() As String
            Get
                Return Me.bancoField
            End Get
            Set
                Me.bancoField = value
            End Set
        End Property
        
        Public Property Cuenta() As String
            Get
                Return Me.cuentaField
            End Get
            Set
                Me.cuentaField = value
            End Set
        End Property
        
        Public Property Referencia() As String
            Get
                Return Me.referenciaField
            End Get
            Set
                Me.referenciaField = value
            End Set
        End Property
        
        Public Property Ficha() As Integer
            Get
                Return Me.fichaField
            End Get
            Set
                Me.fichaField = value
            End Set
        End Property
        
        Public Property TipoFactura() As Integer
            Get
                Return Me.tipoFacturaField
            End Get
            Set
                Me.tipoFacturaField = value
            End Set
        End Property
        
        Public Property FechaSaldoAplicado() As Date
            Get
                Return Me.fechaSaldoAplicadoField
            End Get
            Set
                Me.fechaSaldoAplicadoField = value
            End Set
        End Property
        
        Public Property BitIdentificador() As Integer
            Get
                Return Me.bitIdentificadorField
            End Get
            Set
                Me.bitIdentificadorField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' An Integer Banco with its NombreBanco text. ObtenBancosCompletedEventArgs.Result is an array
    ''' of these.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsObtenBancos
        
        Private bancoField As Integer
        
        Private nombreBancoField As String
        
        Public Property Banco() As Integer
            Get
                Return Me.bancoField
            End Get
            Set
                Me.bancoField = value
            End Set
        End Property
        
        Public Property NombreBanco() As String
            Get
                Return Me.nombreBancoField
            End Get
            Set
                Me.nombreBancoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' An Integer TipoPago with its Nombre. ObtenTiposPagoCompletedEventArgs.Result is an array of
    ''' these, and the Integer key matches TipoPago in clsGenerarFactura and clsUltimaFactura.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsTiposPago
        
        Private tipoPagoField As Integer
        
        Private nombreField As String
        
        Public Property TipoPago() As Integer
            Get
                Return Me.tipoPagoField
            End Get
            Set
                Me.tipoPagoField = value
            End Set
        End Property
        
        Public Property Nombre() As String
            Get
                Return Me.nombreField
            End Get
            Set
                Me.nombreField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Record returned by ConsultaFacturaCompletedEventArgs.Result. It keeps CuentaDeposito and
    ''' Cuenta as separate strings and holds Total as Decimal.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsUltimaFactura
        
        Private tipoPagoField As Integer
        
        Private bancoField As Integer
        
        Private cuentaDepositoField As String
        
        Private referenciaField As String
        
        Private cuentaField As String
        
        Private facturaField As Integer
        
        ''' <summary>
        ''' Date; it is DateTime.MinValue when the element was absent.
        ''' </summary>
        Private fechaField As Date
        
        ''' <summary>
        ''' Decimal here, while clsObtenFactura.Total is Double. Converting between them can change
        ''' the trailing digits of values that have no exact binary form.
        ''' </summary>
        Private totalField As Decimal
        
        Public Property TipoPago() As Integer
            Get
                Return Me.tipoPagoField
            End Get
            Set
                Me.tipoPagoField = value
            End Set
        End Property
        
        Public Property Banco() As Integer
            Get
                Return Me.bancoField
            End Get
            Set
                Me.bancoField = value
            End Set
        End Property
        
        Public Property CuentaDeposito() As String
            Get
                Return Me.cuentaDepositoField
            End Get
            Set
                Me.cuentaDepositoField = value
            End Set
        End Property
        
        Public Property Referencia() As String
            Get
                Return Me.referenciaField
            End Get
            Set
                Me.referenciaField = value
            End Set
        End Property
        
        Public Property Cuenta() As String
            Get
                Return Me.cuentaField
            End Get
            Set
                Me.cuentaField = value
            End Set
        End Property
        
        Public Property Factura() As Integer
            Get
                Return Me.facturaField
            End Get
            Set
                Me.facturaField = value
            End Set
        End Property
        
        Public Property Fecha() As Date
            Get
                Return Me.fechaField
            End Get
            Set
                Me.fechaField = value
            End Set
        End Property
        
        Public Property Total() As Decimal
            Get
                Return Me.totalField
            End Get
            Set
                Me.totalField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of the asynchronous ObtieneRFC call. The constructor is Friend, so only code in this
    ''' assembly builds instances. Subscribers read Error, Cancelled and UserState from
    ''' AsyncCompletedEventArgs and the String payload through Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtieneRFCCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Array of return values; only element 0 is read. The reference passed in is stored
        ''' directly, so later changes to that array show through Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Hands the exception, cancellation flag and user state to the base class, which exposes
        ''' them as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Each read repeats the check and the cast; no value is cached.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Throws before results is touched: a TargetInvocationException wrapping Error
                ' when the call failed, or InvalidOperationException when it was cancelled. A
                ' failed call therefore never yields a default string.
                Me.RaiseExceptionIfNecessary
                ' CType from Object to String. A Nothing element yields Nothing, while an empty or
                ' Nothing array throws here instead of returning a default.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SelecionaPartidasPolizaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same pattern as the other completed-event classes: a results array read only at index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array without inspecting it, so a wrong shape shows up only when Result is
        ''' read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Typed as a clsPartidaPoliza array. A Nothing element comes back as Nothing, and an
        ''' element of another type throws InvalidCastException.
        ''' </summary>
        Public ReadOnly Property Result() As clsPartidaPoliza()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsPartidaPoliza())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EstaActivoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Expected to hold a single Boolean in element 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' VB converts a Nothing element to False, so once the error and cancel checks pass, a
        ''' missing value reads the same as a real False.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenFolioCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Expected to hold an Integer in element 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A Nothing element converts to 0, indistinguishable from an actual 0.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Conversions follow VB rules, so a boxed Long in range is converted rather than
                ' rejected.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ConsultaFacturaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Expected to hold one clsUltimaFactura in element 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' When the first element is Nothing, Result is Nothing, and accessing its members would
        ''' then throw NullReferenceException.
        ''' </summary>
        Public ReadOnly Property Result() As clsUltimaFactura
            Get
                Me.RaiseExceptionIfNecessary
                ' Throws InvalidCastException if element 0 holds another type.
                Return CType(Me.results(0),clsUltimaFactura)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenTiposPagoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Expected to hold a clsTiposPago array in element 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Result hands back the very array stored in results, so modifying it alters what later
        ''' reads return.
        ''' </summary>
        Public ReadOnly Property Result() As clsTiposPago()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsTiposPago())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenBancosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Expected to hold a clsObtenBancos array in element 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The cast only reinterprets the reference; no element is copied or checked.
        ''' </summary>
        Public ReadOnly Property Result() As clsObtenBancos()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsObtenBancos())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenFacturaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Expected to hold one clsObtenFactura in element 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the clsObtenFactura from element 0, or Nothing, after the error and cancel
        ''' checks.
        ''' </summary>
        Public ReadOnly Property Result() As clsObtenFactura
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsObtenFactura)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenSaldoClienteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Expected to hold one clsObtenSaldoCliente in element 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' SaldoDisponible is read from the returned object only after this check, so a failed call
        ''' cannot present an unset 0 as a real value.
        ''' </summary>
        Public ReadOnly Property Result() As clsObtenSaldoCliente
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsObtenSaldoCliente)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GenerarFacturaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The payload is an Integer, not a clsGenerarFactura.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A Nothing element converts to 0, so a zero here can mean either a returned 0 or no
        ''' value.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class BuscaClienteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Expected to hold a clsBuscaCliente array in element 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The array may be Nothing; check for it before reading Length or looping.
        ''' </summary>
        Public ReadOnly Property Result() As clsBuscaCliente()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsBuscaCliente())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenIVACompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Expected to hold a Decimal in element 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A Nothing element converts to 0. A boxed Double would be converted to Decimal by VB
        ''' rules rather than rejected.
        ''' </summary>
        Public ReadOnly Property Result() As Decimal
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Decimal)
            End Get
        End Property
    End Class
    
End Namespace

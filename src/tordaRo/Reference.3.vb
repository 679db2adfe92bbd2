' Declares seven data classes that XmlSerializer maps to and from XML elements in the namespace
' set by each XmlTypeAttribute; they store values and do nothing else. Each public property wraps
' one private field, and its exact name and type fix the element name and text format, so renaming
' or retyping a property changes the XML. PELRERA_FacturaEnc and PELRERA_FacturaDet use typed
' Integer, Decimal, Date and Boolean values, while PELRERA_FacturaImp holds comparable values
' mostly as Strings, so moving data between them takes explicit conversions. The classes share no
' state, hold no references to each other and need no call order.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace tordaRo

    ''' <summary>
    ''' Every property except Tipo, CFDI and CodigoQR is a String, so amounts, dates and numbers are
    ''' held as text exactly as the sender wrote them, and XmlSerializer writes them back unchanged,
    ''' with no parsing, rounding or validation. A badly formatted amount therefore never stops a
    ''' record from loading; the failure moves to whichever code later converts the text. Null
    ''' Strings are left out of the XML and read back as Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class PELRERA_FacturaImp

        ''' <summary>
        ''' These fields are storage only: XmlSerializer reads and writes through the public
        ''' properties below, so the property names form the XML. SerializableAttribute makes
        ''' runtime serialization use these private field names instead, so renaming a field changes
        ''' that format even when the XML stays the same.
        ''' </summary>
        Private noFacturaField As String

        Private lngClienteField As String

        ''' <summary>
        ''' Tipo is an Integer, so it is always written, and a missing element reads back as 0. A
        ''' record whose Tipo was never set looks the same as one set to 0.
        ''' </summary>
        Private tipoField As Integer

        Private letraFolioField As String

        ''' <summary>
        ''' NoEmpresa is text here but PELRERA_FacturaEnc.intEmpresa is an Integer. CInt("12") gives
        ''' 12, but CInt("") throws InvalidCastException and CInt("3000000000") throws
        ''' OverflowException, so empty or oversized text must be handled before converting.
        ''' </summary>
        Private noEmpresaField As String

        Private nombreEmpresaField As String

        Private direccionEmpresaField As String

        Private ciudadEmpresaField As String

        Private cPEmpresaField As String

        Private rFCEmpresaField As String

        ''' <summary>
        ''' The same String-to-Integer rule applies here against PELRERA_FacturaEnc.intEstacion: an
        ''' empty or non-numeric value cannot convert.
        ''' </summary>
        Private noEstacionField As String

        Private nombreEstacionField As String

        Private claveSIICField As String

        Private direccionEstacionField As String

        Private ciudadEstacionField As String

        Private cPEstacionField As String

        Private rFCField As String

        Private nombreFiscalField As String

        ''' <summary>
        ''' Direccion is a single String, while PELRERA_ObtieneCliente holds address parts in
        ''' several properties. Nothing in these classes turns those parts into this one value.
        ''' </summary>
        Private direccionField As String

        Private ciudadClienteField As String

        ''' <summary>
        ''' CPCliente is text, while PELRERA_ObtieneCliente.CP is an Integer. A value coming from
        ''' there has already lost any leading zeros and must be padded again if a fixed width is
        ''' needed.
        ''' </summary>
        Private cPClienteField As String

        ''' <summary>
        ''' IVA holds text, while dblIVA on PELRERA_FacturaEnc and PELRERA_FacturaDet is Decimal.
        ''' Decimal.Parse without a culture argument uses the current culture, so "16.00" gives
        ''' 16.00 where the period is the decimal separator but 1600 where it is a group separator.
        ''' Passing CultureInfo.InvariantCulture gives 16.00 everywhere.
        ''' </summary>
        Private iVAField As String

        Private montoIVAField As String

        ''' <summary>
        ''' MontoIVA, Subtotal and Total are separate Strings. No setter checks that they agree and
        ''' none reformats them, so "100" and "100.00" remain different texts that compare as
        ''' unequal, even though both convert to equal Decimal values.
        ''' </summary>
        Private subtotalField As String

        Private totalField As String

        ''' <summary>
        ''' Observaciones is free text; XmlSerializer escapes characters such as &amp;, &lt; and
        ''' &gt; when writing and restores them when reading, so they round-trip.
        ''' </summary>
        Private observacionesField As String

        ''' <summary>
        ''' TipoPago is text here and on PELRERA_FacturaEnc.strTipoPago. PELRERA_ObtieneCliente
        ''' carries both an Integer intTipoPago and a String TipoPago, so only its String form
        ''' copies straight into this property.
        ''' </summary>
        Private tipoPagoField As String

        Private cuentaPagoField As String

        ''' <summary>
        ''' TotalLetra is set on its own; assigning a new Total leaves this text as it was.
        ''' </summary>
        Private totalLetraField As String

        Private yearAprobacionField As String

        Private noAprobacionField As String

        Private certificadoField As String

        ''' <summary>
        ''' FechaEmision is text, unlike the Date fields on the other classes. Parsing it with the
        ''' current culture is ambiguous for short forms: "01/02" reads as a different day and month
        ''' under month-first and day-first cultures, while DateTime.ParseExact with a fixed format
        ''' reads it the same way everywhere.
        ''' </summary>
        Private fechaEmisionField As String

        ''' <summary>
        ''' Sello and Cadena are ordinary Strings with no length limit here; they are written as
        ''' element text with markup characters escaped, and they are restored on reading.
        ''' </summary>
        Private selloField As String

        Private cadenaField As String

        ''' <summary>
        ''' Partida through Descripcion hold one set of line values, so a record carries one line;
        ''' an invoice with three lines takes three records, each repeating every header value
        ''' above. All are text, while PELRERA_FacturaDet holds intPartida, intUnidad and its line
        ''' amounts as Integer or Decimal.
        ''' </summary>
        Private partidaField As String

        Private unidadField As String

        Private cantidadField As String

        Private precioUField As String

        ''' <summary>
        ''' The Det prefix keeps these line amounts apart from the header's MontoIVA, Subtotal and
        ''' Total; both sets are independent Strings with no link between them.
        ''' </summary>
        Private detMontoIVAField As String

        Private detSubtotalField As String

        Private detTotalField As String

        Private descripcionField As String

        ''' <summary>
        ''' FolioFiscalSAT, CertificadoSAT, FechaCertificadoSAT, FechaEmisionSAT and SelloSAT appear
        ''' only on this class. PELRERA_FacturaEnc has no field for them, so these values cannot be
        ''' taken from a header object.
        ''' </summary>
        Private folioFiscalSATField As String

        Private certificadoSATField As String

        Private fechaCertificadoSATField As String

        Private fechaEmisionSATField As String

        Private selloSATField As String

        ''' <summary>
        ''' CFDI is an Integer like PELRERA_FacturaEnc.intCFDI, so the two copy across with no
        ''' conversion; a missing element reads back as 0.
        ''' </summary>
        Private cFDIField As Integer

        ''' <summary>
        ''' CodigoQR is a single Byte, not a Byte array, so it holds one number from 0 to 255 and is
        ''' written as that number. CByte(300) throws OverflowException.
        ''' </summary>
        Private codigoQRField As Byte

        ''' <summary>
        ''' Predial has no counterpart on any other class here.
        ''' </summary>
        Private predialField As String

        ''' <summary>
        ''' The invoice number is text here but an Integer (intNoFactura) on PELRERA_FacturaEnc and
        ''' PELRERA_FacturaDet. "00123" keeps its zeros as text but becomes 123 as an Integer, and
        ''' text with letters cannot convert at all.
        ''' </summary>
        Public Property NoFactura() As String
            Get
                ' Getters return the stored field directly, so reading a property never throws,
                ' and a String property never filled from XML or code returns Nothing.
                Return Me.noFacturaField
            End Get
            Set
                ' The setter keeps the value as given, with no trimming, length check or Nothing
                ' check. Nothing makes XmlSerializer omit the element and reads back as Nothing,
                ' while an empty string is written as an empty element and reads back as an empty
                ' string, so the two stay distinguishable. The same holds for every String
                ' property in this file.
                Me.noFacturaField = value
            End Set
        End Property

        ''' <summary>
        ''' The element is named lngCliente on both this record and PELRERA_FacturaEnc. Here it is
        ''' a String, and on the header it is a Long, so copying between them needs a conversion
        ''' that fails on non-digit text.
        ''' </summary>
        Public Property lngCliente() As String
            Get
                Return Me.lngClienteField
            End Get
            Set
                Me.lngClienteField = value
            End Set
        End Property

        Public Property Tipo() As Integer
            Get
                Return Me.tipoField
            End Get
            Set
                Me.tipoField = value
            End Set
        End Property

        ''' <summary>
        ''' LetraFolio is a String here and strLetraFolio is a String on PELRERA_FacturaEnc and
        ''' PELRERA_FacturaDet, so it needs no conversion from this record. An empty string and
        ''' Nothing remain different values on those classes too.
        ''' </summary>
        Public Property LetraFolio() As String
            Get
                Return Me.letraFolioField
            End Get
            Set
                Me.letraFolioField = value
            End Set
        End Property

        Public Property NoEmpresa() As String
            Get
                Return Me.noEmpresaField
            End Get
            Set
                Me.noEmpresaField = value
            End Set
        End Property

        Public Property NombreEmpresa() As String
            Get
                Return Me.nombreEmpresaField
            End Get
            Set
                Me.nombreEmpresaField = value
            End Set
        End Property

        Public Property DireccionEmpresa() As String
            Get
                Return Me.direccionEmpresaField
            End Get
            Set
                Me.direccionEmpresaField = value
            End Set
        End Property

        Public Property CiudadEmpresa() As String
            Get
                Return Me.ciudadEmpresaField
            End Get
            Set
                Me.ciudadEmpresaField = value
            End Set
        End Property

        Public Property CPEmpresa() As String
            Get
                Return Me.cPEmpresaField
            End Get
            Set
                Me.cPEmpresaField = value
            End Set
        End Property

        ''' <summary>
        ''' VB's = on Strings under the default Option Compare Binary is case- and space-sensitive:
        ''' "ABC" = "abc" and "ABC " = "ABC" are both False. Comparing this value with strRFCEmpresa
        ''' on PELRERA_FacturaEnc or PELRERA_FacturaDet therefore needs the same case and no stray
        ''' spaces.
        ''' </summary>
        Public Property RFCEmpresa() As String
            Get
                Return Me.rFCEmpresaField
            End Get
            Set
                Me.rFCEmpresaField = value
            End Set
        End Property

        Public Property NoEstacion() As String
            Get
                Return Me.noEstacionField
            End Get
            Set
                Me.noEstacionField = value
            End Set
        End Property

        Public Property NombreEstacion() As String
            Get
                Return Me.nombreEstacionField
            End Get
            Set
                Me.nombreEstacionField = value
            End Set
        End Property

        Public Property ClaveSIIC() As String
            Get
                Return Me.claveSIICField
            End Get
            Set
                Me.claveSIICField = value
            End Set
        End Property

        Public Property DireccionEstacion() As String
            Get
                Return Me.direccionEstacionField
            End Get
            Set
                Me.direccionEstacionField = value
            End Set
        End Property

        Public Property CiudadEstacion() As String
            Get
                Return Me.ciudadEstacionField
            End Get
            Set
                Me.ciudadEstacionField = value
            End Set
        End Property

        Public Property CPEstacion() As String
            Get
                Return Me.cPEstacionField
            End Get
            Set
                Me.cPEstacionField = value
            End Set
        End Property

        Public Property RFC() As String
            Get
                Return Me.rFCField
            End Get
            Set
                Me.rFCField = value
            End Set
        End Property

        Public Property NombreFiscal() As String
            Get
                Return Me.nombreFiscalField
            End Get
            Set
                Me.nombreFiscalField = value
            End Set
        End Property

        Public Property Direccion() As String
            Get
                Return Me.direccionField
            End Get
            Set
                Me.direccionField = value
            End Set
        End Property

        Public Property CiudadCliente() As String
            Get
                Return Me.ciudadClienteField
            End Get
            Set
                Me.ciudadClienteField = value
            End Set
        End Property

        Public Property CPCliente() As String
            Get
                Return Me.cPClienteField
            End Get
            Set
                Me.cPClienteField = value
            End Set
        End Property

        Public Property IVA() As String
            Get
                Return Me.iVAField
            End Get
            Set
                Me.iVAField = value
            End Set
        End Property

        Public Property MontoIVA() As String
            Get
                Return Me.montoIVAField
            End Get
            Set
                Me.montoIVAField = value
            End Set
        End Property

        Public Property Subtotal() As String
            Get
                Return Me.subtotalField
            End Get
            Set
                Me.subtotalField = value
            End Set
        End Property

        Public Property Total() As String
            Get
                Return Me.totalField
            End Get
            Set
                Me.totalField = value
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

        Public Property TipoPago() As String
            Get
                Return Me.tipoPagoField
            End Get
            Set
                Me.tipoPagoField = value
            End Set
        End Property

        Public Property CuentaPago() As String
            Get
                Return Me.cuentaPagoField
            End Get
            Set
                Me.cuentaPagoField = value
            End Set
        End Property

        Public Property TotalLetra() As String
            Get
                Return Me.totalLetraField
            End Get
            Set
                Me.totalLetraField = value
            End Set
        End Property

        Public Property YearAprobacion() As String
            Get
                Return Me.yearAprobacionField
            End Get
            Set
                Me.yearAprobacionField = value
            End Set
        End Property

        Public Property NoAprobacion() As String
            Get
                Return Me.noAprobacionField
            End Get
            Set
                Me.noAprobacionField = value
            End Set
        End Property

        Public Property Certificado() As String
            Get
                Return Me.certificadoField
            End Get
            Set
                Me.certificadoField = value
            End Set
        End Property

        Public Property FechaEmision() As String
            Get
                Return Me.fechaEmisionField
            End Get
            Set
                Me.fechaEmisionField = value
            End Set
        End Property

        Public Property Sello() As String
            Get
                Return Me.selloField
            End Get
            Set
                Me.selloField = value
            End Set
        End Property

        Public Property Cadena() As String
            Get
                Return Me.cadenaField
            End Get
            Set
                Me.cadenaField = value
            End Set
        End Property

        Public Property Partida() As String
            Get
                Return Me.partidaField
            End Get
            Set
                Me.partidaField = value
            End Set
        End Property

        Public Property Unidad() As String
            Get
                Return Me.unidadField
            End Get
            Set
                Me.unidadField = value
            End Set
        End Property

        Public Property Cantidad() As String
            Get
                Return Me.cantidadField
            End Get
            Set
                Me.cantidadField = value
            End Set
        End Property

        Public Property PrecioU() As String
            Get
                Return Me.precioUField
            End Get
            Set
                Me.precioUField = value
            End Set
        End Property

        Public Property DetMontoIVA() As String
            Get
                Return Me.detMontoIVAField
            End Get
            Set
                Me.detMontoIVAField = value
            End Set
        End Property

        Public Property DetSubtotal() As String
            Get
                Return Me.detSubtotalField
            End Get
            Set
                Me.detSubtotalField = value
            End Set
        End Property

        Public Property DetTotal() As String
            Get
                Return Me.detTotalField
            End Get
            Set
                Me.detTotalField = value
            End Set
        End Property

        Public Property Descripcion() As String
            Get
                Return Me.descripcionField
            End Get
            Set
                Me.descripcionField = value
            End Set
        End Property

        Public Property FolioFiscalSAT() As String
            Get
                Return Me.folioFiscalSATField
            End Get
            Set
                Me.folioFiscalSATField = value
            End Set
        End Property

        Public Property CertificadoSAT() As String
            Get
                Return Me.certificadoSATField
            End Get
            Set
                Me.certificadoSATField = value
            End Set
        End Property

        Public Property FechaCertificadoSAT() As String
            Get
                Return Me.fechaCertificadoSATField
            End Get
            Set
                Me.fechaCertificadoSATField = value
            End Set
        End Property

        Public Property FechaEmisionSAT() As String
            Get
                Return Me.fechaEmisionSATField
            End Get
            Set
                Me.fechaEmisionSATField = value
            End Set
        End Property

        Public Property SelloSAT() As String
            Get
                Return Me.selloSATField
            End Get
            Set
                Me.selloSATField = value
            End Set
        End Property

        Public Property CFDI() As Integer
            Get
                Return Me.cFDIField
            End Get
            Set
                Me.cFDIField = value
            End Set
        End Property

        Public Property CodigoQR() As Byte
            Get
                Return Me.codigoQRField
            End Get
            Set
                Me.codigoQRField = value
            End Set
        End Property

        Public Property Predial() As String
            Get
                Return Me.predialField
            End Get
            Set
                Me.predialField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' This class has eight properties, all Strings except the Decimal dblPtajeIva. A missing
    ''' element leaves a String as Nothing and the Decimal as 0. DebuggerStepThroughAttribute, found
    ''' on every class here, makes the debugger step over these getters and setters instead of into
    ''' them, and DesignerCategoryAttribute("code") opens the file in the code editor instead of a
    ''' designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class PELRERA_ObtieneDatosEmisor

        Private strRFCField As String

        Private strNombreField As String

        Private strDireccionField As String

        Private strCiudadField As String

        ''' <summary>
        ''' dblPtajeIva is Decimal, so products with it keep exact base-10 digits. A missing element
        ''' leaves it at 0, and anything multiplied by it then comes out 0 instead of failing.
        ''' </summary>
        Private dblPtajeIvaField As Decimal

        ''' <summary>
        ''' strCP is text here but an Integer on PELRERA_ObtieneCliente.CP; the comment on that
        ''' field shows how leading zeros are lost in the Integer form.
        ''' </summary>
        Private strCPField As String

        ''' <summary>
        ''' strDireccion and strDireccionFact are two independent Strings; setting one does not
        ''' change the other.
        ''' </summary>
        Private strDireccionFactField As String

        Private strEstadoField As String

        Public Property strRFC() As String
            Get
                Return Me.strRFCField
            End Get
            Set
                Me.strRFCField = value
            End Set
        End Property

        Public Property strNombre() As String
            Get
                Return Me.strNombreField
            End Get
            Set
                Me.strNombreField = value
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

        Public Property strCiudad() As String
            Get
                Return Me.strCiudadField
            End Get
            Set
                Me.strCiudadField = value
            End Set
        End Property

        Public Property dblPtajeIva() As Decimal
            Get
                Return Me.dblPtajeIvaField
            End Get
            Set
                Me.dblPtajeIvaField = value
            End Set
        End Property

        Public Property strCP() As String
            Get
                Return Me.strCPField
            End Get
            Set
                Me.strCPField = value
            End Set
        End Property

        Public Property strDireccionFact() As String
            Get
                Return Me.strDireccionFactField
            End Get
            Set
                Me.strDireccionFactField = value
            End Set
        End Property

        Public Property strEstado() As String
            Get
                Return Me.strEstadoField
            End Get
            Set
                Me.strEstadoField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' This is the typed invoice header. PELRERA_FacturaDet repeats strRFCEmpresa, strLetraFolio
    ''' and intNoFactura, and no object reference links a header to its lines. Keep those three
    ''' values identical on a header and its lines when building an invoice.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class PELRERA_FacturaEnc

        ''' <summary>
        ''' intID is a separate Integer from intNoFactura, and PELRERA_FacturaDet has no intID, so
        ''' intID cannot be used to find a header's lines. A new object starts at 0, which is also
        ''' what a missing element reads as.
        ''' </summary>
        Private intIDField As Integer

        Private strRFCEmpresaField As String

        Private strLetraFolioField As String

        ''' <summary>
        ''' intNoFactura is an Integer, so its values run up to 2,147,483,647. An unset header
        ''' writes 0, the same value a missing element reads back as.
        ''' </summary>
        Private intNoFacturaField As Integer

        Private intEmpresaField As Integer

        Private strNomEmpresaField As String

        Private strDirEmpresaField As String

        Private strCiudadEmpresaField As String

        Private strCPEmpresaField As String

        Private intEstacionField As Integer

        ''' <summary>
        ''' The Sucursal Strings share no element names with any property of PELRERA_FacturaImp, so
        ''' any copying between the two classes has to be written field by field.
        ''' </summary>
        Private strNomSucursalField As String

        Private strClaveSIICField As String

        Private strDirSucursalField As String

        Private strCiudadSucursalField As String

        Private strCPSucursalField As String

        Private intClienteField As Integer

        Private strNombreClienteField As String

        Private strRFCClienteField As String

        Private strDirClienteField As String

        Private strCiudadClienteField As String

        Private strCPClienteField As String

        ''' <summary>
        ''' The amount fields are Decimal, so sums stay exact in base 10: 0.1D + 0.2D equals 0.3D,
        ''' whereas the same sum in Double gives 0.30000000000000004. XmlSerializer writes Decimal
        ''' with a period as the separator whatever the culture, so the XML text does not depend on
        ''' machine settings.
        ''' </summary>
        Private dblIVAField As Decimal

        ''' <summary>
        ''' dblMontoIVA, dblSubtotal and dblTotal are set independently, and no setter derives one
        ''' from the others. If dblSubtotal 100.00 and dblMontoIVA 16.00 are meant to give dblTotal
        ''' 116.00, the code filling the header has to set all three.
        ''' </summary>
        Private dblMontoIVAField As Decimal

        Private dblSubtotalField As Decimal

        Private dblTotalField As Decimal

        ''' <summary>
        ''' strTotalLetra is stored as given and is not recomputed when dblTotal changes.
        ''' </summary>
        Private strTotalLetraField As String

        Private strObservacionesField As String

        Private strTipoPagoField As String

        Private strCuentaPagoField As String

        ''' <summary>
        ''' intEstatus is an Integer with no set of allowed values here; any number, including a
        ''' negative one, is kept.
        ''' </summary>
        Private intEstatusField As Integer

        ''' <summary>
        ''' datFechaAlta is a Date value, so when never set it holds Date.MinValue and is still
        ''' written. XmlSerializer writes a Local-kind Date with the machine's UTC offset and a
        ''' Utc-kind one with a Z, so a Local value written on one machine and read on another can
        ''' shift to the reader's local time.
        ''' </summary>
        Private datFechaAltaField As Date

        Private strUsuarioAltaField As String

        Private strMaquinaAltaField As String

        ''' <summary>
        ''' bitEmitida is written as true or false; a missing element reads back as False, the same
        ''' as a new object.
        ''' </summary>
        Private bitEmitidaField As Boolean

        Private intCFDIField As Integer

        Private strSistemaOrigenField As String

        ''' <summary>
        ''' lngCliente is a Long beside the Integer intCliente on the same class. Nothing keeps the
        ''' two equal, and only lngCliente can hold values above 2,147,483,647.
        ''' </summary>
        Private lngClienteField As Long

        Private intGrupoFactField As Integer

        ''' <summary>
        ''' dblComisionMontoIVA, dblComisionSubtotal and dblComisionTotal are kept apart from
        ''' dblMontoIVA, dblSubtotal and dblTotal; no property adds one set into the other.
        ''' </summary>
        Private dblComisionMontoIVAField As Decimal

        Private dblComisionSubtotalField As Decimal

        Private dblComisionTotalField As Decimal

        ''' <summary>
        ''' Nothing here requires datInicioPeriodo to be on or before datFinPeriodo. When neither is
        ''' set, both hold Date.MinValue and are still written, so a reader cannot tell an unset
        ''' period from a set one without checking for that value.
        ''' </summary>
        Private datInicioPeriodoField As Date

        Private datFinPeriodoField As Date

        Private strReferenciaField As String

        Public Property intID() As Integer
            Get
                Return Me.intIDField
            End Get
            Set
                Me.intIDField = value
            End Set
        End Property

        Public Property strRFCEmpresa() As String
            Get
                Return Me.strRFCEmpresaField
            End Get
            Set
                Me.strRFCEmpresaField = value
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

        Public Property intNoFactura() As Integer
            Get
                Return Me.intNoFacturaField
            End Get
            Set
                Me.intNoFacturaField = value
            End Set
        End Property

        Public Property intEmpresa() As Integer
            Get
                Return Me.intEmpresaField
            End Get
            Set
                Me.intEmpresaField = value
            End Set
        End Property

        Public Property strNomEmpresa() As String
            Get
                Return Me.strNomEmpresaField
            End Get
            Set
                Me.strNomEmpresaField = value
            End Set
        End Property

        Public Property strDirEmpresa() As String
            Get
                Return Me.strDirEmpresaField
            End Get
            Set
                Me.strDirEmpresaField = value
            End Set
        End Property

        Public Property strCiudadEmpresa() As String
            Get
                Return Me.strCiudadEmpresaField
            End Get
            Set
                Me.strCiudadEmpresaField = value
            End Set
        End Property

        Public Property strCPEmpresa() As String
            Get
                Return Me.strCPEmpresaField
            End Get
            Set
                Me.strCPEmpresaField = value
            End Set
        End Property

        Public Property intEstacion() As Integer
            Get
                Return Me.intEstacionField
            End Get
            Set
                Me.intEstacionField = value
            End Set
        End Property

        Public Property strNomSucursal() As String
            Get
                Return Me.strNomSucursalField
            End Get
            Set
                Me.strNomSucursalField = value
            End Set
        End Property

        Public Property strClaveSIIC() As String
            Get
                Return Me.strClaveSIICField
            End Get
            Set
                Me.strClaveSIICField = value
            End Set
        End Property

        Public Property strDirSucursal() As String
            Get
                Return Me.strDirSucursalField
            End Get
            Set
                Me.strDirSucursalField = value
            End Set
        End Property

        Public Property strCiudadSucursal() As String
            Get
                Return Me.strCiudadSucursalField
            End Get
            Set
                Me.strCiudadSucursalField = value
            End Set
        End Property

        Public Property strCPSucursal() As String
            Get
                Return Me.strCPSucursalField
            End Get
            Set
                Me.strCPSucursalField = value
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

        Public Property strNombreCliente() As String
            Get
                Return Me.strNombreClienteField
            End Get
            Set
                Me.strNombreClienteField = value
            End Set
        End Property

        Public Property strRFCCliente() As String
            Get
                Return Me.strRFCClienteField
            End Get
            Set
                Me.strRFCClienteField = value
            End Set
        End Property

        Public Property strDirCliente() As String
            Get
                Return Me.strDirClienteField
            End Get
            Set
                Me.strDirClienteField = value
            End Set
        End Property

        Public Property strCiudadCliente() As String
            Get
                Return Me.strCiudadClienteField
            End Get
            Set
                Me.strCiudadClienteField = value
            End Set
        End Property

        Public Property strCPCliente() As String
            Get
                Return Me.strCPClienteField
            End Get
            Set
                Me.strCPClienteField = value
            End Set
        End Property

        Public Property dblIVA() As Decimal
            Get
                Return Me.dblIVAField
            End Get
            Set
                Me.dblIVAField = value
            End Set
        End Property

        Public Property dblMontoIVA() As Decimal
            Get
                Return Me.dblMontoIVAField
            End Get
            Set
                Me.dblMontoIVAField = value
            End Set
        End Property

        Public Property dblSubtotal() As Decimal
            Get
                Return Me.dblSubtotalField
            End Get
            Set
                Me.dblSubtotalField = value
            End Set
        End Property

        Public Property dblTotal() As Decimal
            Get
                Return Me.dblTotalField
            End Get
            Set
                Me.dblTotalField = value
            End Set
        End Property

        Public Property strTotalLetra() As String
            Get
                Return Me.strTotalLetraField
            End Get
            Set
                Me.strTotalLetraField = value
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

        Public Property strCuentaPago() As String
            Get
                Return Me.strCuentaPagoField
            End Get
            Set
                Me.strCuentaPagoField = value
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

        Public Property datFechaAlta() As Date
            Get
                Return Me.datFechaAltaField
            End Get
            Set
                Me.datFechaAltaField = value
            End Set
        End Property

        Public Property strUsuarioAlta() As String
            Get
                Return Me.strUsuarioAltaField
            End Get
            Set
                Me.strUsuarioAltaField = value
            End Set
        End Property

        Public Property strMaquinaAlta() As String
            Get
                Return Me.strMaquinaAltaField
            End Get
            Set
                Me.strMaquinaAltaField = value
            End Set
        End Property

        Public Property bitEmitida() As Boolean
            Get
                Return Me.bitEmitidaField
            End Get
            Set
                Me.bitEmitidaField = value
            End Set
        End Property

        Public Property intCFDI() As Integer
            Get
                Return Me.intCFDIField
            End Get
            Set
                Me.intCFDIField = value
            End Set
        End Property

        Public Property strSistemaOrigen() As String
            Get
                Return Me.strSistemaOrigenField
            End Get
            Set
                Me.strSistemaOrigenField = value
            End Set
        End Property

        Public Property lngCliente() As Long
            Get
                Return Me.lngClienteField
            End Get
            Set
                Me.lngClienteField = value
            End Set
        End Property

        Public Property intGrupoFact() As Integer
            Get
                Return Me.intGrupoFactField
            End Get
            Set
                Me.intGrupoFactField = value
            End Set
        End Property

        Public Property dblComisionMontoIVA() As Decimal
            Get
                Return Me.dblComisionMontoIVAField
            End Get
            Set
                Me.dblComisionMontoIVAField = value
            End Set
        End Property

        Public Property dblComisionSubtotal() As Decimal
            Get
                Return Me.dblComisionSubtotalField
            End Get
            Set
                Me.dblComisionSubtotalField = value
            End Set
        End Property

        Public Property dblComisionTotal() As Decimal
            Get
                Return Me.dblComisionTotalField
            End Get
            Set
                Me.dblComisionTotalField = value
            End Set
        End Property

        Public Property datInicioPeriodo() As Date
            Get
                Return Me.datInicioPeriodoField
            End Get
            Set
                Me.datInicioPeriodoField = value
            End Set
        End Property

        Public Property datFinPeriodo() As Date
            Get
                Return Me.datFinPeriodoField
            End Get
            Set
                Me.datFinPeriodoField = value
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
    End Class

    ''' <summary>
    ''' One typed line item. Its amounts have the same Decimal type as the header's, yet no property
    ''' here sums line dblTotal values into PELRERA_FacturaEnc.dblTotal. The properties from NoEs to
    ''' NoCliente use a different naming style from the int, dbl and str ones above them, and
    ''' XmlSerializer writes them after strDescripcion, in the order the properties are declared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class PELRERA_FacturaDet

        Private strRFCEmpresaField As String

        Private strLetraFolioField As String

        Private intNoFacturaField As Integer

        ''' <summary>
        ''' intPartida is an Integer here but text on PELRERA_FacturaImp.Partida. No property checks
        ''' that partida numbers on one invoice are unique or consecutive, so two lines with the
        ''' same intPartida both serialize as given.
        ''' </summary>
        Private intPartidaField As Integer

        Private intTipoProdField As Integer

        ''' <summary>
        ''' intProducto is an Integer, while PELRERA_Sel_TransaccXFact.NoProducto is a Long; CInt of
        ''' a Long above 2,147,483,647 throws OverflowException.
        ''' </summary>
        Private intProductoField As Integer

        ''' <summary>
        ''' intUnidad is an Integer, while PELRERA_FacturaImp.Unidad is text, so the two need a
        ''' conversion in either direction.
        ''' </summary>
        Private intUnidadField As Integer

        ''' <summary>
        ''' Nothing here multiplies dblCantidad by dblPrecioU. When a caller does, Decimal keeps
        ''' every digit, so 40.125 times 21.50 gives 862.6875, and any rounding is the caller's
        ''' choice. Math.Round on a Decimal rounds half to even by default, so 0.125 to two places
        ''' gives 0.12, while MidpointRounding.AwayFromZero gives 0.13.
        ''' </summary>
        Private dblCantidadField As Decimal

        Private dblPrecioUField As Decimal

        ''' <summary>
        ''' dblIVA appears on each line and on the header as separate Decimals; nothing compares
        ''' them, so a line can carry a value different from its header's.
        ''' </summary>
        Private dblIVAField As Decimal

        Private dblMontoIVAField As Decimal

        Private dblSubtotalField As Decimal

        Private dblTotalField As Decimal

        Private intTransaccionField As Integer

        Private strDescripcionField As String

        ''' <summary>
        ''' NoEs, NoVehiculo and NoCliente are Integer here but Long on PELRERA_Sel_TransaccXFact.
        ''' Values copied from a transaction row must stay within Integer range.
        ''' </summary>
        Private noEsField As Integer

        ''' <summary>
        ''' Fecha is a Date, so an unset line still writes Date.MinValue; the Local-kind offset
        ''' behavior described on the header's datFechaAlta applies here too.
        ''' </summary>
        Private fechaField As Date

        ''' <summary>
        ''' ClaveEstacion and RFC_Estacion have the same names and String type as on
        ''' PELRERA_Sel_TransaccXFact, so values pass between them without conversion and serialize
        ''' under identical element names.
        ''' </summary>
        Private claveEstacionField As String

        Private rFC_EstacionField As String

        Private noVehiculoField As Integer

        Private hostField As String

        Private usuarioField As String

        Private noClienteField As Integer

        Public Property strRFCEmpresa() As String
            Get
                Return Me.strRFCEmpresaField
            End Get
            Set
                Me.strRFCEmpresaField = value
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

        Public Property intNoFactura() As Integer
            Get
                Return Me.intNoFacturaField
            End Get
            Set
                Me.intNoFacturaField = value
            End Set
        End Property

        Public Property intPartida() As Integer
            Get
                Return Me.intPartidaField
            End Get
            Set
                Me.intPartidaField = value
            End Set
        End Property

        Public Property intTipoProd() As Integer
            Get
                Return Me.intTipoProdField
            End Get
            Set
                Me.intTipoProdField = value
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

        Public Property intUnidad() As Integer
            Get
                Return Me.intUnidadField
            End Get
            Set
                Me.intUnidadField = value
            End Set
        End Property

        Public Property dblCantidad() As Decimal
            Get
                Return Me.dblCantidadField
            End Get
            Set
                Me.dblCantidadField = value
            End Set
        End Property

        Public Property dblPrecioU() As Decimal
            Get
                Return Me.dblPrecioUField
            End Get
            Set
                Me.dblPrecioUField = value
            End Set
        End Property

        Public Property dblIVA() As Decimal
            Get
                Return Me.dblIVAField
            End Get
            Set
                Me.dblIVAField = value
            End Set
        End Property

        Public Property dblMontoIVA() As Decimal
            Get
                Return Me.dblMontoIVAField
            End Get
            Set
                Me.dblMontoIVAField = value
            End Set
        End Property

        Public Property dblSubtotal() As Decimal
            Get
                Return Me.dblSubtotalField
            End Get
            Set
                Me.dblSubtotalField = value
            End Set
        End Property

        Public Property dblTotal() As Decimal
            Get
                Return Me.dblTotalField
            End Get
            Set
                Me.dblTotalField = value
            End Set
        End Property

        Public Property intTransaccion() As Integer
            Get
                Return Me.intTransaccionField
            End Get
            Set
                Me.intTransaccionField = value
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

        Public Property NoEs() As Integer
            Get
                Return Me.noEsField
            End Get
            Set
                Me.noEsField = value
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

        Public Property ClaveEstacion() As String
            Get
                Return Me.claveEstacionField
            End Get
            Set
                Me.claveEstacionField = value
            End Set
        End Property

        Public Property RFC_Estacion() As String
            Get
                Return Me.rFC_EstacionField
            End Get
            Set
                Me.rFC_EstacionField = value
            End Set
        End Property

        Public Property NoVehiculo() As Integer
            Get
                Return Me.noVehiculoField
            End Get
            Set
                Me.noVehiculoField = value
            End Set
        End Property

        Public Property Host() As String
            Get
                Return Me.hostField
            End Get
            Set
                Me.hostField = value
            End Set
        End Property

        Public Property Usuario() As String
            Get
                Return Me.usuarioField
            End Get
            Set
                Me.usuarioField = value
            End Set
        End Property

        Public Property NoCliente() As Integer
            Get
                Return Me.noClienteField
            End Get
            Set
                Me.noClienteField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One fuel transaction row as returned for invoice selection. Identifiers here are Long, wider
    ''' than the Integer fields they are copied into on PELRERA_FacturaDet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class PELRERA_Sel_TransaccXFact

        ''' <summary>
        ''' This is a Long, while PELRERA_FacturaDet.NoCliente and
        ''' PELRERA_Sel_TransaccXFactParam.NoCliente are Integer. Moving a value above
        ''' 2,147,483,647 into either throws OverflowException.
        ''' </summary>
        Private noClienteField As Long

        Private nombreField As String

        ''' <summary>
        ''' NoVehiculo is a Long here, while PELRERA_Sel_TransaccXFactParam has the Integer
        ''' NoVehiculo_Ini and NoVehiculo_Fin, which cannot hold values above 2,147,483,647.
        ''' </summary>
        Private noVehiculoField As Long

        ''' <summary>
        ''' Fecha is a Date here and on PELRERA_FacturaDet, so it copies without conversion, unlike
        ''' the Long identifiers beside it.
        ''' </summary>
        Private fechaField As Date

        ''' <summary>
        ''' Litros and Pesos sit beside dblSubtotal and dblTotal on the same row. No property ties
        ''' them together, so each keeps whatever was set.
        ''' </summary>
        Private litrosField As Decimal

        Private pesosField As Decimal

        Private noEsField As Long

        ''' <summary>
        ''' This is a Long, while PELRERA_FacturaDet.intTransaccion is an Integer. The same
        ''' overflow applies when a selected transaction is copied into a line item.
        ''' </summary>
        Private notransaccField As Long

        Private noProductoField As Long

        ''' <summary>
        ''' Consecutivo is a Long with no counterpart on PELRERA_FacturaDet.
        ''' </summary>
        Private consecutivoField As Long

        ''' <summary>
        ''' bitFacturaGrupo and ID_GrupoFact are set independently. Nothing here requires
        ''' ID_GrupoFact to be nonzero when bitFacturaGrupo is True, or zero when it is False.
        ''' </summary>
        Private bitFacturaGrupoField As Boolean

        ''' <summary>
        ''' This is a Long, while PELRERA_FacturaEnc.intGrupoFact and the filter's GrupoFact are
        ''' Integer.
        ''' </summary>
        Private iD_GrupoFactField As Long

        ''' <summary>
        ''' Excluir is only a stored Boolean; nothing in this class drops or skips a row because it
        ''' is True.
        ''' </summary>
        Private excluirField As Boolean

        Private nombreGrupoField As String

        ''' <summary>
        ''' dblPrecioU, dblIVA, dblMontoIVA, dblSubtotal, dblTotal and strDescripcion have the same
        ''' names and types as on PELRERA_FacturaDet, so they copy across directly.
        ''' PELRERA_FacturaDet.dblCantidad has no same-named value here.
        ''' </summary>
        Private dblPrecioUField As Decimal

        Private dblIVAField As Decimal

        Private dblMontoIVAField As Decimal

        Private dblSubtotalField As Decimal

        Private dblTotalField As Decimal

        Private strDescripcionField As String

        ''' <summary>
        ''' TotalLetra is set per row and, as on the other classes, is not recomputed from dblTotal.
        ''' </summary>
        Private totalLetraField As String

        ''' <summary>
        ''' The Comision values here are named SubtotalComision, IvaComision and TotalComision,
        ''' while the header uses dblComisionSubtotal, dblComisionMontoIVA and dblComisionTotal, so
        ''' moving them takes explicit assignments instead of name matching. bitFactComisionSeparado
        ''' is stored without affecting any amount.
        ''' </summary>
        Private bitFactComisionSeparadoField As Boolean

        Private subtotalComisionField As Decimal

        Private ivaComisionField As Decimal

        Private totalComisionField As Decimal

        Private bitLayoutField As Boolean

        Private claveEstacionField As String

        Private rFC_EstacionField As String

        Public Property NoCliente() As Long
            Get
                Return Me.noClienteField
            End Get
            Set
                Me.noClienteField = value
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

        Public Property NoVehiculo() As Long
            Get
                Return Me.noVehiculoField
            End Get
            Set
                Me.noVehiculoField = value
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

        Public Property Litros() As Decimal
            Get
                Return Me.litrosField
            End Get
            Set
                Me.litrosField = value
            End Set
        End Property

        Public Property Pesos() As Decimal
            Get
                Return Me.pesosField
            End Get
            Set
                Me.pesosField = value
            End Set
        End Property

        Public Property NoEs() As Long
            Get
                Return Me.noEsField
            End Get
            Set
                Me.noEsField = value
            End Set
        End Property

        ''' <summary>
        ''' The element name is Notransacc with a lowercase t, and XML element matching is
        ''' case-sensitive, so a payload spelling it NoTransacc would leave this property at 0.
        ''' </summary>
        Public Property Notransacc() As Long
            Get
                Return Me.notransaccField
            End Get
            Set
                Me.notransaccField = value
            End Set
        End Property

        Public Property NoProducto() As Long
            Get
                Return Me.noProductoField
            End Get
            Set
                Me.noProductoField = value
            End Set
        End Property

        Public Property Consecutivo() As Long
            Get
                Return Me.consecutivoField
            End Get
            Set
                Me.consecutivoField = value
            End Set
        End Property

        Public Property bitFacturaGrupo() As Boolean
            Get
                Return Me.bitFacturaGrupoField
            End Get
            Set
                Me.bitFacturaGrupoField = value
            End Set
        End Property

        Public Property ID_GrupoFact() As Long
            Get
                Return Me.iD_GrupoFactField
            End Get
            Set
                Me.iD_GrupoFactField = value
            End Set
        End Property

        Public Property Excluir() As Boolean
            Get
                Return Me.excluirField
            End Get
            Set
                Me.excluirField = value
            End Set
        End Property

        Public Property NombreGrupo() As String
            Get
                Return Me.nombreGrupoField
            End Get
            Set
                Me.nombreGrupoField = value
            End Set
        End Property

        Public Property dblPrecioU() As Decimal
            Get
                Return Me.dblPrecioUField
            End Get
            Set
                Me.dblPrecioUField = value
            End Set
        End Property

        Public Property dblIVA() As Decimal
            Get
                Return Me.dblIVAField
            End Get
            Set
                Me.dblIVAField = value
            End Set
        End Property

        Public Property dblMontoIVA() As Decimal
            Get
                Return Me.dblMontoIVAField
            End Get
            Set
                Me.dblMontoIVAField = value
            End Set
        End Property

        Public Property dblSubtotal() As Decimal
            Get
                Return Me.dblSubtotalField
            End Get
            Set
                Me.dblSubtotalField = value
            End Set
        End Property

        Public Property dblTotal() As Decimal
            Get
                Return Me.dblTotalField
            End Get
            Set
                Me.dblTotalField = value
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

        Public Property TotalLetra() As String
            Get
                Return Me.totalLetraField
            End Get
            Set
                Me.totalLetraField = value
            End Set
        End Property

        Public Property bitFactComisionSeparado() As Boolean
            Get
                Return Me.bitFactComisionSeparadoField
            End Get
            Set
                Me.bitFactComisionSeparadoField = value
            End Set
        End Property

        Public Property SubtotalComision() As Decimal
            Get
                Return Me.subtotalComisionField
            End Get
            Set
                Me.subtotalComisionField = value
            End Set
        End Property

        Public Property IvaComision() As Decimal
            Get
                Return Me.ivaComisionField
            End Get
            Set
                Me.ivaComisionField = value
            End Set
        End Property

        Public Property TotalComision() As Decimal
            Get
                Return Me.totalComisionField
            End Get
            Set
                Me.totalComisionField = value
            End Set
        End Property

        Public Property bitLayout() As Boolean
            Get
                Return Me.bitLayoutField
            End Get
            Set
                Me.bitLayoutField = value
            End Set
        End Property

        Public Property ClaveEstacion() As String
            Get
                Return Me.claveEstacionField
            End Get
            Set
                Me.claveEstacionField = value
            End Set
        End Property

        Public Property RFC_Estacion() As String
            Get
                Return Me.rFC_EstacionField
            End Get
            Set
                Me.rFC_EstacionField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class PELRERA_Sel_TransaccXFactParam

        ''' <summary>
        ''' GrupoMayor and GrupoFact are separate Integers; nothing requires one to be set when the
        ''' other is.
        ''' </summary>
        Private grupoMayorField As Integer

        Private grupoFactField As Integer

        Private noClienteField As Integer

        Private todosField As Integer

        ''' <summary>
        ''' FechaCorte is independent of FechaInicial and FechaFinal; nothing here makes it fall
        ''' inside that range.
        ''' </summary>
        Private fechaCorteField As Date

        ''' <summary>
        ''' DiaFacturacion is stored without a range check, so 0, 31 or 40 are all kept alike.
        ''' </summary>
        Private diaFacturacionField As Integer

        ''' <summary>
        ''' FechaInicial and FechaFinal carry no ordering rule here, so a start after the end is
        ''' kept as given. XmlSerializer's Local-kind offset handling applies to both when the
        ''' filter is written on one machine and read on another.
        ''' </summary>
        Private fechaInicialField As Date

        Private fechaFinalField As Date

        Private filtraRangosFechaField As Integer

        ''' <summary>
        ''' NoVehiculo_Ini and NoVehiculo_Fin are independent Integers; nothing requires the first
        ''' to be at most the second.
        ''' </summary>
        Private noVehiculo_IniField As Integer

        Private noVehiculo_FinField As Integer

        Private tipoEstacionField As Integer

        Private magnaField As Integer

        Private dieselField As Integer

        Private premiumField As Integer

        Public Property GrupoMayor() As Integer
            Get
                Return Me.grupoMayorField
            End Get
            Set
                Me.grupoMayorField = value
            End Set
        End Property

        Public Property GrupoFact() As Integer
            Get
                Return Me.grupoFactField
            End Get
            Set
                Me.grupoFactField = value
            End Set
        End Property

        Public Property NoCliente() As Integer
            Get
                Return Me.noClienteField
            End Get
            Set
                Me.noClienteField = value
            End Set
        End Property

        Public Property Todos() As Integer
            Get
                Return Me.todosField
            End Get
            Set
                Me.todosField = value
            End Set
        End Property

        Public Property FechaCorte() As Date
            Get
                Return Me.fechaCorteField
            End Get
            Set
                Me.fechaCorteField = value
            End Set
        End Property

        Public Property DiaFacturacion() As Integer
            Get
                Return Me.diaFacturacionField
            End Get
            Set
                Me.diaFacturacionField = value
            End Set
        End Property

        Public Property FechaInicial() As Date
            Get
                Return Me.fechaInicialField
            End Get
            Set
                Me.fechaInicialField = value
            End Set
        End Property

        Public Property FechaFinal() As Date
            Get
                Return Me.fechaFinalField
            End Get
            Set
                Me.fechaFinalField = value
            End Set
        End Property

        Public Property FiltraRangosFecha() As Integer
            Get
                Return Me.filtraRangosFechaField
            End Get
            Set
                Me.filtraRangosFechaField = value
            End Set
        End Property

        Public Property NoVehiculo_Ini() As Integer
            Get
                Return Me.noVehiculo_IniField
            End Get
            Set
                Me.noVehiculo_IniField = value
            End Set
        End Property

        Public Property NoVehiculo_Fin() As Integer
            Get
                Return Me.noVehiculo_FinField
            End Get
            Set
                Me.noVehiculo_FinField = value
            End Set
        End Property

        Public Property TipoEstacion() As Integer
            Get
                Return Me.tipoEstacionField
            End Get
            Set
                Me.tipoEstacionField = value
            End Set
        End Property

        Public Property Magna() As Integer
            Get
                Return Me.magnaField
            End Get
            Set
                Me.magnaField = value
            End Set
        End Property

        Public Property Diesel() As Integer
            Get
                Return Me.dieselField
            End Get
            Set
                Me.dieselField = value
            End Set
        End Property

        Public Property Premium() As Integer
            Get
                Return Me.premiumField
            End Get
            Set
                Me.premiumField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' This class has fourteen properties whose names mix casing, such as clave, NOMBRE, DIRECCION
    ''' and intTipoPago. XmlSerializer matches element names case-sensitively, so an incoming Nombre
    ''' or Clave element would be skipped and the property left at Nothing or 0. The names must stay
    ''' exactly as written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class PELRERA_ObtieneCliente

        Private claveField As Integer

        Private nOMBREField As String

        ''' <summary>
        ''' RFC here, strRFCCliente on PELRERA_FacturaEnc and RFC on PELRERA_FacturaImp are all
        ''' Strings, so they copy as is. The case- and space-sensitive comparison noted on
        ''' RFCEmpresa applies to them as well.
        ''' </summary>
        Private rFCField As String

        Private calleField As String

        Private coloniaField As String

        Private ciudadField As String

        ''' <summary>
        ''' Estado here and strEstado on PELRERA_ObtieneDatosEmisor are Strings; PELRERA_FacturaImp
        ''' has no property of that name.
        ''' </summary>
        Private estadoField As String

        ''' <summary>
        ''' CP is an Integer here, while strCP on PELRERA_ObtieneDatosEmisor and the CP properties
        ''' of PELRERA_FacturaImp are Strings. CInt("01234") gives 1234, which serializes as 1234,
        ''' so a fixed width has to be restored; for example, 1234.ToString("D5") gives "01234".
        ''' </summary>
        Private cpField As Integer

        Private noExteriorField As String

        ''' <summary>
        ''' intTipoPago (Integer) and TipoPago (String) are separate values. Setting one leaves the
        ''' other unchanged, and nothing here keeps them consistent.
        ''' </summary>
        Private intTipoPagoField As Integer

        ''' <summary>
        ''' strCtaPago is a String, like CuentaPago on PELRERA_FacturaImp and strCuentaPago on
        ''' PELRERA_FacturaEnc, so it copies without conversion.
        ''' </summary>
        Private strCtaPagoField As String

        ''' <summary>
        ''' DIRECCION is kept alongside Calle, NoExterior and Colonia and is not derived from them;
        ''' changing Calle does not change DIRECCION.
        ''' </summary>
        Private dIRECCIONField As String

        Private tipoPagoField As String

        ''' <summary>
        ''' This is an Integer like PELRERA_FacturaEnc.intGrupoFact, but narrower than the Long
        ''' ID_GrupoFact on transaction rows.
        ''' </summary>
        Private grupoFactField As Integer

        Public Property clave() As Integer
            Get
                Return Me.claveField
            End Get
            Set
                Me.claveField = value
            End Set
        End Property

        Public Property NOMBRE() As String
            Get
                Return Me.nOMBREField
            End Get
            Set
                Me.nOMBREField = value
            End Set
        End Property

        Public Property RFC() As String
            Get
                Return Me.rFCField
            End Get
            Set
                Me.rFCField = value
            End Set
        End Property

        Public Property Calle() As String
            Get
                Return Me.calleField
            End Get
            Set
                Me.calleField = value
            End Set
        End Property

        Public Property Colonia() As String
            Get
                Return Me.coloniaField
            End Get
            Set
                Me.coloniaField = value
            End Set
        End Property

        Public Property Ciudad() As String
            Get
                Return Me.ciudadField
            End Get
            Set
                Me.ciudadField = value
            End Set
        End Property

        Public Property Estado() As String
            Get
                Return Me.estadoField
            End Get
            Set
                Me.estadoField = value
            End Set
        End Property

        Public Property CP() As Integer
            Get
                Return Me.cpField
            End Get
            Set
                Me.cpField = value
            End Set
        End Property

        Public Property NoExterior() As String
            Get
                Return Me.noExteriorField
            End Get
            Set
                Me.noExteriorField = value
            End Set
        End Property

        Public Property intTipoPago() As Integer
            Get
                Return Me.intTipoPagoField
            End Get
            Set
                Me.intTipoPagoField = value
            End Set
        End Property

        Public Property strCtaPago() As String
            Get
                Return Me.strCtaPagoField
            End Get
            Set
                Me.strCtaPagoField = value
            End Set
        End Property

        Public Property DIRECCION() As String
            Get
                Return Me.dIRECCIONField
            End Get
            Set
                Me.dIRECCIONField = value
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

        Public Property GrupoFact() As Integer
            Get
                Return Me.grupoFactField
            End Get
            Set
                Me.grupoFactField = value
            End Set
        End Property
    End Class

End Namespace

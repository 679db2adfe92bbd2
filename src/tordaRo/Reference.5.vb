' Defines plain data classes that XmlSerializer maps to and from XML elements, all in the one
' namespace named in their XmlTypeAttribute. Each class pairs one private field with each public
' read/write property and has no logic, so values pass through exactly as assigned or received,
' with no checks. clsResultadoBusqueda is the only class whose properties hold other classes:
' clsDatosCliente, clsDatosBusquedaCliente, clsDatosAnexo, clsDatosApoderado and an array of
' clsDatosCorreo, so one instance carries all of them together. Element names come from the public
' property names, so renaming or retyping a property changes the XML shape. Option Strict Off
' allows implicit narrowing, so assigning the Double 2.5 to an Integer property stores 2 and 3.5
' stores 4, by banker's rounding.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace tordaRo
	
	''' <summary>
	''' XmlTypeAttribute puts the type and its elements in the given namespace, and the XML read
	''' must use that same namespace or XmlSerializer skips its elements and every property keeps
	''' its default. SerializableAttribute also allows runtime serialization, which stores the
	''' private field names rather than the property names. DebuggerStepThroughAttribute makes the
	''' debugger step over the accessors, and DesignerCategoryAttribute with "code" keeps the class
	''' out of the visual designer. XmlSerializer needs the implicit public parameterless
	''' constructor that every class in the file relies on.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
	Public Class clsObtenTiposCuenta
		
		''' <summary>
		''' Integer fields start at 0, and XmlSerializer always writes value-type properties, so an
		''' unset Tipo_Cuenta still goes out as 0 and the receiver cannot tell it from a real 0.
		''' </summary>
		Private tipo_CuentaField As Integer
		
		''' <summary>
		''' String fields start as Nothing. XmlSerializer leaves a Nothing string out of the XML,
		''' but writes an empty string as an empty element, so after a round trip the first reads
		''' back as Nothing and the second as an empty string.
		''' </summary>
		Private nombreField As String
		
		Private resultadoField As String
		
		Private tipoCtaIVAField As Integer
		
		''' <summary>
		''' The element name is the property name exactly, underscore and case included, so
		''' Tipo_Cuenta and a renamed Tipo_cuenta would be different elements.
		''' </summary>
		Public Property Tipo_Cuenta() As Integer
			Get
				Return Me.tipo_CuentaField
			End Get
			Set
				Me.tipo_CuentaField = value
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
		
		Public Property Resultado() As String
			Get
				Return Me.resultadoField
			End Get
			Set
				Me.resultadoField = value
			End Set
		End Property
		
		''' <summary>
		''' TipoCtaIVA is a second, independent integer: nothing here relates its value to
		''' Tipo_Cuenta.
		''' </summary>
		Public Property TipoCtaIVA() As Integer
			Get
				Return Me.tipoCtaIVAField
			End Get
			Set
				Me.tipoCtaIVAField = value
			End Set
		End Property
	End Class
	
	''' <summary>
	''' Every instance carries its own datFecha, strTipoPoliza and strFolioPoliza beside its line
	''' values, and nothing in the type links several instances. Any grouping of lines by those
	''' values is up to the code that builds or reads them.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
	Public Class clsPoliza
		
		''' <summary>
		''' Date fields default to Date.MinValue, midnight on 1 January of year 1. An unset datFecha
		''' is not omitted but written as 0001-01-01T00:00:00.
		''' </summary>
		Private datFechaField As Date
		
		Private strTipoPolizaField As String
		
		Private strFolioPolizaField As String
		
		Private cuentaField As String
		
		''' <summary>
		''' intTipoCuenta and intTipo are separate integers, and neither is range-checked, so any
		''' Integer value is stored and serialized unchanged.
		''' </summary>
		Private intTipoCuentaField As Integer
		
		Private descripcionField As String
		
		Private referenciaField As String
		
		''' <summary>
		''' Debe and Haber are Double, binary floating point, unlike the Decimal amounts in the
		''' other classes. Adding 0.1 and 0.2 gives 0.30000000000000004, so sums or equality checks
		''' on these values need rounding or a tolerance.
		''' </summary>
		Private debeField As Double
		
		Private haberField As Double
		
		Private intTipoField As Integer
		
		Public Property datFecha() As Date
			Get
				Return Me.datFechaField
			End Get
			Set
				Me.datFechaField = value
			End Set
		End Property
		
		Public Property strTipoPoliza() As String
			Get
				Return Me.strTipoPolizaField
			End Get
			Set
				Me.strTipoPolizaField = value
			End Set
		End Property
		
		Public Property strFolioPoliza() As String
			Get
				Return Me.strFolioPolizaField
			End Get
			Set
				Me.strFolioPolizaField = value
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
		
		Public Property intTipoCuenta() As Integer
			Get
				Return Me.intTipoCuentaField
			End Get
			Set
				Me.intTipoCuentaField = value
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
		
		Public Property Referencia() As String
			Get
				Return Me.referenciaField
			End Get
			Set
				Me.referenciaField = value
			End Set
		End Property
		
		''' <summary>
		''' Debe and Haber are set independently; nothing stops both being nonzero on one instance
		''' or keeps a set of instances balanced.
		''' </summary>
		Public Property Debe() As Double
			Get
				Return Me.debeField
			End Get
			Set
				Me.debeField = value
			End Set
		End Property
		
		Public Property Haber() As Double
			Get
				Return Me.haberField
			End Get
			Set
				Me.haberField = value
			End Set
		End Property
		
		Public Property intTipo() As Integer
			Get
				Return Me.intTipoField
			End Get
			Set
				Me.intTipoField = value
			End Set
		End Property
	End Class
	
	''' <summary>
	''' Shares Cuenta, intTipoCuenta, Descripcion, Referencia, Debe and Haber with clsPoliza but has
	''' no common base, and its date is dtmFecha rather than datFecha. Moving data between the two
	''' types therefore has to copy each property by hand, and the dates land in different element
	''' names.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
	Public Class clsPolizaPrevia
		
		Private intPeriodoField As Integer
		
		Private strPolizaField As String
		
		Private dtmFechaField As Date
		
		''' <summary>
		''' intPartida is whatever the caller assigns; the class does not number or order instances
		''' itself.
		''' </summary>
		Private intPartidaField As Integer
		
		Private cuentaField As String
		
		Private intTipoCuentaField As Integer
		
		Private descripcionField As String
		
		Private referenciaField As String
		
		''' <summary>
		''' Same Double behaviour as in clsPoliza: amounts such as 0.1 are not exact, so totals
		''' built from Debe and Haber need rounding before comparison.
		''' </summary>
		Private debeField As Double
		
		Private haberField As Double
		
		''' <summary>
		''' intEstacion defaults to 0 and is always written, so an unset value is indistinguishable
		''' from 0 on the receiving side.
		''' </summary>
		Private intEstacionField As Integer
		
		Public Property intPeriodo() As Integer
			Get
				Return Me.intPeriodoField
			End Get
			Set
				Me.intPeriodoField = value
			End Set
		End Property
		
		Public Property strPoliza() As String
			Get
				Return Me.strPolizaField
			End Get
			Set
				Me.strPolizaField = value
			End Set
		End Property
		
		Public Property dtmFecha() As Date
			Get
				Return Me.dtmFechaField
			End Get
			Set
				Me.dtmFechaField = value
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
		
		Public Property Cuenta() As String
			Get
				Return Me.cuentaField
			End Get
			Set
				Me.cuentaField = value
			End Set
		End Property
		
		Public Property intTipoCuenta() As Integer
			Get
				Return Me.intTipoCuentaField
			End Get
			Set
				Me.intTipoCuentaField = value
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
		
		Public Property Referencia() As String
			Get
				Return Me.referenciaField
			End Get
			Set
				Me.referenciaField = value
			End Set
		End Property
		
		Public Property Debe() As Double
			Get
				Return Me.debeField
			End Get
			Set
				Me.debeField = value
			End Set
		End Property
		
		Public Property Haber() As Double
			Get
				Return Me.haberField
			End Get
			Set
				Me.haberField = value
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
	End Class
	
	''' <summary>
	''' Holds an integer Clave, two text values and a Resultado string. The only thing in the type
	''' that can report an outcome is that free-form string, so callers must agree on its text.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
	Public Class clsRegistroConsulta
		
		Private claveField As Integer
		
		''' <summary>
		''' XML element names are case-sensitive: the property RFC produces an element named RFC,
		''' and the lower-case private field name has no effect on the XML.
		''' </summary>
		Private rFCField As String
		
		Private nombreField As String
		
		Private resultadoField As String
		
		Public Property Clave() As Integer
			Get
				Return Me.claveField
			End Get
			Set
				Me.claveField = value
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
		
		Public Property Nombre() As String
			Get
				Return Me.nombreField
			End Get
			Set
				Me.nombreField = value
			End Set
		End Property
		
		Public Property Resultado() As String
			Get
				Return Me.resultadoField
			End Get
			Set
				Me.resultadoField = value
			End Set
		End Property
	End Class
	
	''' <summary>
	''' Instances of this class travel together as the DatosCorreos array of clsResultadoBusqueda.
	''' intId, intCliente and intTipoCorreo are plain integers with no link enforced to any other
	''' object.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
	Public Class clsDatosCorreo
		
		Private intIdField As Integer
		
		Private intClienteField As Integer
		
		Private intTipoCorreoField As Integer
		
		Private strCorreoField As String
		
		''' <summary>
		''' strParametro is free text; a Nothing value is omitted from the XML rather than sent
		''' empty.
		''' </summary>
		Private strParametroField As String
		
		Public Property intId() As Integer
			Get
				Return Me.intIdField
			End Get
			Set
				Me.intIdField = value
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
		
		Public Property intTipoCorreo() As Integer
			Get
				Return Me.intTipoCorreoField
			End Get
			Set
				Me.intTipoCorreoField = value
			End Set
		End Property
		
		Public Property strCorreo() As String
			Get
				Return Me.strCorreoField
			End Get
			Set
				Me.strCorreoField = value
			End Set
		End Property
		
		Public Property strParametro() As String
			Get
				Return Me.strParametroField
			End Get
			Set
				Me.strParametroField = value
			End Set
		End Property
	End Class
	
	''' <summary>
	''' Mixes Integer, Date, Decimal, Boolean and String properties. Every value-type property is
	''' always serialized with its default when unset, while the String properties are omitted when
	''' Nothing, so a partly filled instance still emits all the numbers, dates and flags.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
	Public Class clsDatosBusquedaCliente
		
		Private noEstadoField As Integer
		
		''' <summary>
		''' FechaAlta and FechaModificacion default to Date.MinValue and are written even when never
		''' set.
		''' </summary>
		Private fechaAltaField As Date
		
		Private nomCompletoField As String
		
		Private folioVehiculosField As Integer
		
		Private folioChoferesField As Integer
		
		Private passwordSField As String
		
		''' <summary>
		''' Modifico (Integer), FechaModificacion (Date) and Modificado (String) are three
		''' independent values; setting one does not update the others.
		''' </summary>
		Private modificoField As Integer
		
		Private fechaModificacionField As Date
		
		''' <summary>
		''' Decimal keeps base-10 values exact, so 0.1 plus 0.2 is exactly 0.3 here, unlike the
		''' Double amounts of clsPoliza.
		''' </summary>
		Private saldoDebitoField As Decimal
		
		Private limiteCreditoField As Decimal
		
		''' <summary>
		''' Boolean properties default to False and are always written, as the text false; when
		''' read, XmlSerializer accepts true, false, 1 or 0.
		''' </summary>
		Private validarLocalField As Boolean
		
		Private modificadoField As String
		
		Private blnAdministracionAvanzadaField As Boolean
		
		Private intGrupoClienteField As Integer
		
		Private odometroField As Integer
		
		Private bitPagoLineaField As Boolean
		
		Private bitFacturaAutomaticaField As Boolean
		
		Private bitEmpleadoField As Boolean
		
		Private bitPersonalizadosField As Boolean
		
		Private bitPrestamoCreditoField As Boolean
		
		Private nomUsuField As String
		
		Private nomModField As String
		
		Private nomEmpField As String
		
		''' <summary>
		''' The element name is the lower-case inttipocte exactly as the property is spelled, next
		''' to mixed-case names such as intGrupo, so the XML must match that case.
		''' </summary>
		Private inttipocteField As Integer
		
		Private intGrupoField As Integer
		
		''' <summary>
		''' bitTodas is one more independent flag; nothing in the class makes it change or ignore
		''' intGrupo or intGrupoCliente.
		''' </summary>
		Private bitTodasField As Boolean
		
		Private nombreEmpresaBaseField As String
		
		Public Property NoEstado() As Integer
			Get
				Return Me.noEstadoField
			End Get
			Set
				Me.noEstadoField = value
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
		
		Public Property NomCompleto() As String
			Get
				Return Me.nomCompletoField
			End Get
			Set
				Me.nomCompletoField = value
			End Set
		End Property
		
		Public Property FolioVehiculos() As Integer
			Get
				Return Me.folioVehiculosField
			End Get
			Set
				Me.folioVehiculosField = value
			End Set
		End Property
		
		Public Property FolioChoferes() As Integer
			Get
				Return Me.folioChoferesField
			End Get
			Set
				Me.folioChoferesField = value
			End Set
		End Property
		
		Public Property PasswordS() As String
			Get
				Return Me.passwordSField
			End Get
			Set
				Me.passwordSField = value
			End Set
		End Property
		
		Public Property Modifico() As Integer
			Get
				Return Me.modificoField
			End Get
			Set
				Me.modificoField = value
			End Set
		End Property
		
		Public Property FechaModificacion() As Date
			Get
				Return Me.fechaModificacionField
			End Get
			Set
				Me.fechaModificacionField = value
			End Set
		End Property
		
		Public Property SaldoDebito() As Decimal
			Get
				Return Me.saldoDebitoField
			End Get
			Set
				Me.saldoDebitoField = value
			End Set
		End Property
		
		Public Property LimiteCredito() As Decimal
			Get
				Return Me.limiteCreditoField
			End Get
			Set
				Me.limiteCreditoField = value
			End Set
		End Property
		
		Public Property ValidarLocal() As Boolean
			Get
				Return Me.validarLocalField
			End Get
			Set
				Me.validarLocalField = value
			End Set
		End Property
		
		Public Property Modificado() As String
			Get
				Return Me.modificadoField
			End Get
			Set
				Me.modificadoField = value
			End Set
		End Property
		
		Public Property blnAdministracionAvanzada() As Boolean
			Get
				Return Me.blnAdministracionAvanzadaField
			End Get
			Set
				Me.blnAdministracionAvanzadaField = value
			End Set
		End Property
		
		Public Property intGrupoCliente() As Integer
			Get
				Return Me.intGrupoClienteField
			End Get
			Set
				Me.intGrupoClienteField = value
			End Set
		End Property
		
		Public Property Odometro() As Integer
			Get
				Return Me.odometroField
			End Get
			Set
				Me.odometroField = value
			End Set
		End Property
		
		Public Property bitPagoLinea() As Boolean
			Get
				Return Me.bitPagoLineaField
			End Get
			Set
				Me.bitPagoLineaField = value
			End Set
		End Property
		
		Public Property bitFacturaAutomatica() As Boolean
			Get
				Return Me.bitFacturaAutomaticaField
			End Get
			Set
				Me.bitFacturaAutomaticaField = value
			End Set
		End Property
		
		Public Property bitEmpleado() As Boolean
			Get
				Return Me.bitEmpleadoField
			End Get
			Set
				Me.bitEmpleadoField = value
			End Set
		End Property
		
		Public Property bitPersonalizados() As Boolean
			Get
				Return Me.bitPersonalizadosField
			End Get
			Set
				Me.bitPersonalizadosField = value
			End Set
		End Property
		
		Public Property bitPrestamoCredito() As Boolean
			Get
				Return Me.bitPrestamoCreditoField
			End Get
			Set
				Me.bitPrestamoCreditoField = value
			End Set
		End Property
		
		Public Property NomUsu() As String
			Get
				Return Me.nomUsuField
			End Get
			Set
				Me.nomUsuField = value
			End Set
		End Property
		
		Public Property NomMod() As String
			Get
				Return Me.nomModField
			End Get
			Set
				Me.nomModField = value
			End Set
		End Property
		
		Public Property NomEmp() As String
			Get
				Return Me.nomEmpField
			End Get
			Set
				Me.nomEmpField = value
			End Set
		End Property
		
		Public Property inttipocte() As Integer
			Get
				Return Me.inttipocteField
			End Get
			Set
				Me.inttipocteField = value
			End Set
		End Property
		
		Public Property intGrupo() As Integer
			Get
				Return Me.intGrupoField
			End Get
			Set
				Me.intGrupoField = value
			End Set
		End Property
		
		Public Property bitTodas() As Boolean
			Get
				Return Me.bitTodasField
			End Get
			Set
				Me.bitTodasField = value
			End Set
		End Property
		
		Public Property NombreEmpresaBase() As String
			Get
				Return Me.nombreEmpresaBaseField
			End Get
			Set
				Me.nombreEmpresaBaseField = value
			End Set
		End Property
	End Class
	
	''' <summary>
	''' Combines four single objects and one array into one result. Each nested property may be
	''' Nothing, in which case XmlSerializer writes no element for it and a reader gets Nothing
	''' back, so callers should check each part before use.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
	Public Class clsResultadoBusqueda
		
		Private datosClienteField As clsDatosCliente
		
		Private datosBusquedaField As clsDatosBusquedaCliente
		
		Private datosAnexoField As clsDatosAnexo
		
		Private datosApoderadoField As clsDatosApoderado
		
		''' <summary>
		''' Arrays serialize as a wrapper element named DatosCorreos with one clsDatosCorreo element
		''' per item. A Nothing array writes no wrapper, while an empty array writes an empty one.
		''' </summary>
		Private datosCorreosField() As clsDatosCorreo
		
		Public Property DatosCliente() As clsDatosCliente
			Get
				Return Me.datosClienteField
			End Get
			Set
				Me.datosClienteField = value
			End Set
		End Property
		
		Public Property DatosBusqueda() As clsDatosBusquedaCliente
			Get
				Return Me.datosBusquedaField
			End Get
			Set
				Me.datosBusquedaField = value
			End Set
		End Property
		
		Public Property DatosAnexo() As clsDatosAnexo
			Get
				Return Me.datosAnexoField
			End Get
			Set
				Me.datosAnexoField = value
			End Set
		End Property
		
		Public Property DatosApoderado() As clsDatosApoderado
			Get
				Return Me.datosApoderadoField
			End Get
			Set
				Me.datosApoderadoField = value
			End Set
		End Property
		
		''' <summary>
		''' The setter stores the array reference itself, so later changes to that array's items are
		''' seen through this property too.
		''' </summary>
		Public Property DatosCorreos() As clsDatosCorreo()
			Get
				Return Me.datosCorreosField
			End Get
			Set
				Me.datosCorreosField = value
			End Set
		End Property
	End Class
	
	''' <summary>
	''' A flat record of identity, address, contact, commission, payment and flag values. The class
	''' does not check that any of them are filled in or consistent with one another.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
	Public Class clsDatosCliente
		
		Private claveField As Integer
		
		Private rFCField As String
		
		Private nombreField As String
		
		Private paternoField As String
		
		Private maternoField As String
		
		Private calleField As String
		
		''' <summary>
		''' NoInterior and NoExterior are strings, so they keep any leading zeros or letters exactly
		''' as sent.
		''' </summary>
		Private noInteriorField As String
		
		Private noExteriorField As String
		
		Private coloniaField As String
		
		Private ciudadField As String
		
		Private estadoField As String
		
		''' <summary>
		''' CP is an Integer, so text with leading zeros loses them when read: an element containing
		''' 01000 becomes 1000 and is written back as 1000.
		''' </summary>
		Private cpField As Integer
		
		Private tel1Field As String
		
		Private tel2Field As String
		
		Private faxField As String
		
		Private contactoField As String
		
		''' <summary>
		''' Comision and ComisionAfiliadas are Decimal and independent; ComisionAParte is a separate
		''' Boolean that the class never applies to either amount.
		''' </summary>
		Private comisionField As Decimal
		
		Private comisionAfiliadasField As Decimal
		
		Private strCtaPagoField As String
		
		Private intTipoPagoField As Integer
		
		Private noEmprField As Integer
		
		Private noEmprBaseField As Integer
		
		Private noClientField As Integer
		
		Private zonaField As Integer
		
		''' <summary>
		''' Password is an ordinary String property, serialized as element text exactly as assigned.
		''' </summary>
		Private passwordField As String
		
		Private usuarioField As Integer
		
		''' <summary>
		''' TipoCliente is a String, while clsDatosBusquedaCliente carries its own Integer
		''' inttipocte; nothing converts between them.
		''' </summary>
		Private tipoClienteField As String
		
		Private autorizadoField As Boolean
		
		Private comisionAParteField As Boolean
		
		Private factGrupoField As Boolean
		
		Private eMailField As String
		
		Public Property Clave() As Integer
			Get
				Return Me.claveField
			End Get
			Set
				Me.claveField = value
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
		
		Public Property Nombre() As String
			Get
				Return Me.nombreField
			End Get
			Set
				Me.nombreField = value
			End Set
		End Property
		
		Public Property Paterno() As String
			Get
				Return Me.paternoField
			End Get
			Set
				Me.paternoField = value
			End Set
		End Property
		
		Public Property Materno() As String
			Get
				Return Me.maternoField
			End Get
			Set
				Me.maternoField = value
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
		
		Public Property NoInterior() As String
			Get
				Return Me.noInteriorField
			End Get
			Set
				Me.noInteriorField = value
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
		
		Public Property Tel1() As String
			Get
				Return Me.tel1Field
			End Get
			Set
				Me.tel1Field = value
			End Set
		End Property
		
		Public Property Tel2() As String
			Get
				Return Me.tel2Field
			End Get
			Set
				Me.tel2Field = value
			End Set
		End Property
		
		Public Property Fax() As String
			Get
				Return Me.faxField
			End Get
			Set
				Me.faxField = value
			End Set
		End Property
		
		Public Property Contacto() As String
			Get
				Return Me.contactoField
			End Get
			Set
				Me.contactoField = value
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
		
		Public Property ComisionAfiliadas() As Decimal
			Get
				Return Me.comisionAfiliadasField
			End Get
			Set
				Me.comisionAfiliadasField = value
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
		
		Public Property intTipoPago() As Integer
			Get
				Return Me.intTipoPagoField
			End Get
			Set
				Me.intTipoPagoField = value
			End Set
		End Property
		
		Public Property NoEmpr() As Integer
			Get
				Return Me.noEmprField
			End Get
			Set
				Me.noEmprField = value
			End Set
		End Property
		
		Public Property NoEmprBase() As Integer
			Get
				Return Me.noEmprBaseField
			End Get
			Set
				Me.noEmprBaseField = value
			End Set
		End Property
		
		Public Property NoClient() As Integer
			Get
				Return Me.noClientField
			End Get
			Set
				Me.noClientField = value
			End Set
		End Property
		
		Public Property Zona() As Integer
			Get
				Return Me.zonaField
			End Get
			Set
				Me.zonaField = value
			End Set
		End Property
		
		Public Property Password() As String
			Get
				Return Me.passwordField
			End Get
			Set
				Me.passwordField = value
			End Set
		End Property
		
		Public Property Usuario() As Integer
			Get
				Return Me.usuarioField
			End Get
			Set
				Me.usuarioField = value
			End Set
		End Property
		
		Public Property TipoCliente() As String
			Get
				Return Me.tipoClienteField
			End Get
			Set
				Me.tipoClienteField = value
			End Set
		End Property
		
		Public Property Autorizado() As Boolean
			Get
				Return Me.autorizadoField
			End Get
			Set
				Me.autorizadoField = value
			End Set
		End Property
		
		Public Property ComisionAParte() As Boolean
			Get
				Return Me.comisionAParteField
			End Get
			Set
				Me.comisionAParteField = value
			End Set
		End Property
		
		Public Property FactGrupo() As Boolean
			Get
				Return Me.factGrupoField
			End Get
			Set
				Me.factGrupoField = value
			End Set
		End Property
		
		Public Property eMail() As String
			Get
				Return Me.eMailField
			End Get
			Set
				Me.eMailField = value
			End Set
		End Property
	End Class
	
	''' <summary>
	''' All values except intTipoPersona are strings, so the serializer applies no format rules to
	''' any of them.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
	Public Class clsDatosAnexo
		
		Private strRFCField As String
		
		''' <summary>
		''' strFechaNac is a String, not a Date as in clsDatosApoderado.datFechaNac, so any text is
		''' accepted and a date format is not enforced when reading or writing.
		''' </summary>
		Private strFechaNacField As String
		
		Private strCurpField As String
		
		Private strPaisField As String
		
		Private strActividadField As String
		
		Private strTipoIdentificacionField As String
		
		Private strAutoridadIdentificacionField As String
		
		Private strNumeroIdentificacionField As String
		
		''' <summary>
		''' intTipoPersona defaults to 0 and is always serialized, so an unset value looks the same
		''' as an explicit 0.
		''' </summary>
		Private intTipoPersonaField As Integer
		
		Private strEjecutivoField As String
		
		Public Property strRFC() As String
			Get
				Return Me.strRFCField
			End Get
			Set
				Me.strRFCField = value
			End Set
		End Property
		
		Public Property strFechaNac() As String
			Get
				Return Me.strFechaNacField
			End Get
			Set
				Me.strFechaNacField = value
			End Set
		End Property
		
		Public Property strCurp() As String
			Get
				Return Me.strCurpField
			End Get
			Set
				Me.strCurpField = value
			End Set
		End Property
		
		Public Property strPais() As String
			Get
				Return Me.strPaisField
			End Get
			Set
				Me.strPaisField = value
			End Set
		End Property
		
		Public Property strActividad() As String
			Get
				Return Me.strActividadField
			End Get
			Set
				Me.strActividadField = value
			End Set
		End Property
		
		Public Property strTipoIdentificacion() As String
			Get
				Return Me.strTipoIdentificacionField
			End Get
			Set
				Me.strTipoIdentificacionField = value
			End Set
		End Property
		
		Public Property strAutoridadIdentificacion() As String
			Get
				Return Me.strAutoridadIdentificacionField
			End Get
			Set
				Me.strAutoridadIdentificacionField = value
			End Set
		End Property
		
		Public Property strNumeroIdentificacion() As String
			Get
				Return Me.strNumeroIdentificacionField
			End Get
			Set
				Me.strNumeroIdentificacionField = value
			End Set
		End Property
		
		Public Property intTipoPersona() As Integer
			Get
				Return Me.intTipoPersonaField
			End Get
			Set
				Me.intTipoPersonaField = value
			End Set
		End Property
		
		Public Property strEjecutivo() As String
			Get
				Return Me.strEjecutivoField
			End Get
			Set
				Me.strEjecutivoField = value
			End Set
		End Property
	End Class
	
	''' <summary>
	''' Holds two separate strings, strRFC and strRFCApoderado; nothing in the class compares or
	''' links them.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
	Public Class clsDatosApoderado
		
		Private strRFCField As String
		
		Private strRFCApoderadoField As String
		
		Private strNombreField As String
		
		Private strApellidoPField As String
		
		Private strApellidoMField As String
		
		''' <summary>
		''' datFechaNac is a Date, so unlike clsDatosAnexo.strFechaNac it must parse as an XML
		''' dateTime when read, and when unset it is written as Date.MinValue.
		''' </summary>
		Private datFechaNacField As Date
		
		Private strCurpField As String
		
		Private strTipoIdentificacionField As String
		
		Private strAutoridadIdentificacionField As String
		
		Private strNumeroIdentificacionField As String
		
		Public Property strRFC() As String
			Get
				Return Me.strRFCField
			End Get
			Set
				Me.strRFCField = value
			End Set
		End Property
		
		Public Property strRFCApoderado() As String
			Get
				Return Me.strRFCApoderadoField
			End Get
			Set
				Me.strRFCApoderadoField = value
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
		
		Public Property strApellidoP() As String
			Get
				Return Me.strApellidoPField
			End Get
			Set
				Me.strApellidoPField = value
			End Set
		End Property
		
		Public Property strApellidoM() As String
			Get
				Return Me.strApellidoMField
			End Get
			Set
				Me.strApellidoMField = value
			End Set
		End Property
		
		Public Property datFechaNac() As Date
			Get
				Return Me.datFechaNacField
			End Get
			Set
				Me.datFechaNacField = value
			End Set
		End Property
		
		Public Property strCurp() As String
			Get
				Return Me.strCurpField
			End Get
			Set
				Me.strCurpField = value
			End Set
		End Property
		
		Public Property strTipoIdentificacion() As String
			Get
				Return Me.strTipoIdentificacionField
			End Get
			Set
				Me.strTipoIdentificacionField = value
			End Set
		End Property
		
		Public Property strAutoridadIdentificacion() As String
			Get
				Return Me.strAutoridadIdentificacionField
			End Get
			Set
				Me.strAutoridadIdentificacionField = value
			End Set
		End Property
		
		Public Property strNumeroIdentificacion() As String
			Get
				Return Me.strNumeroIdentificacionField
			End Get
			Set
				Me.strNumeroIdentificacionField = value
			End Set
		End Property
	End Class
	
	''' <summary>
	''' Two integers only; both default to 0 and are always serialized.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
	Public Class clsDatosUsuario
		
		Private claveField As Integer
		
		Private zonaField As Integer
		
		Public Property Clave() As Integer
			Get
				Return Me.claveField
			End Get
			Set
				Me.claveField = value
			End Set
		End Property
		
		Public Property Zona() As Integer
			Get
				Return Me.zonaField
			End Get
			Set
				Me.zonaField = value
			End Set
		End Property
	End Class
	
	''' <summary>
	''' Codigo, Mensaje and Hay_Error are set independently, so nothing ties Hay_Error to any
	''' particular Codigo value. Readers should test each value they rely on instead of inferring
	''' one from another.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
	Public Class clsResultado
		
		Private codigoField As Integer
		
		Private mensajeField As String
		
		''' <summary>
		''' Hay_Error defaults to False, so a result whose flag was never set reads as no error.
		''' </summary>
		Private hay_ErrorField As Boolean
		
		Public Property Codigo() As Integer
			Get
				Return Me.codigoField
			End Get
			Set
				Me.codigoField = value
			End Set
		End Property
		
		Public Property Mensaje() As String
			Get
				Return Me.mensajeField
			End Get
			Set
				Me.mensajeField = value
			End Set
		End Property
		
		Public Property Hay_Error() As Boolean
			Get
				Return Me.hay_ErrorField
			End Get
			Set
				Me.hay_ErrorField = value
			End Set
		End Property
	End Class
	
	''' <summary>
	''' A string and a Boolean that are independent of each other: setting bitTodasLetras does not
	''' clear or change strLetraFolio.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
	Public Class clsObtenLetraUsuario
		
		Private strLetraFolioField As String
		
		Private bitTodasLetrasField As Boolean
		
		Public Property strLetraFolio() As String
			Get
				Return Me.strLetraFolioField
			End Get
			Set
				Me.strLetraFolioField = value
			End Set
		End Property
		
		Public Property bitTodasLetras() As Boolean
			Get
				Return Me.bitTodasLetrasField
			End Get
			Set
				Me.bitTodasLetrasField = value
			End Set
		End Property
	End Class
	
	''' <summary>
	''' Carries a key, name, Decimal Comision and RFC under names that differ from clsDatosCliente
	''' (ClaveCliente, NombreCliente versus Clave, Nombre), so the two map to different XML elements
	''' and values need copying by hand.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
	Public Class clsBuscaDatosCliente
		
		Private claveClienteField As Integer
		
		Private nombreClienteField As String
		
		Private comisionField As Decimal
		
		Private rFCField As String
		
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
		
		Public Property RFC() As String
			Get
				Return Me.rFCField
			End Get
			Set
				Me.rFCField = value
			End Set
		End Property
	End Class
	
	''' <summary>
	''' An integer IDBanco with two strings; IDBanco defaults to 0 and is always written.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
	Public Class clsObtenPelnoRix
		
		Private iDBancoField As Integer
		
		Private nombreField As String
		
		Private cuentaField As String
		
		Public Property IDBanco() As Integer
			Get
				Return Me.iDBancoField
			End Get
			Set
				Me.iDBancoField = value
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
		
		Public Property Cuenta() As String
			Get
				Return Me.cuentaField
			End Get
			Set
				Me.cuentaField = value
			End Set
		End Property
	End Class
	
	''' <summary>
	''' One row of a listing, carrying both the row values and the filter values (FechaInicio,
	''' FechaFin, FacturaInicio, FacturaFin, BancoDestino, TipoReporte) on the same instance, with
	''' no checks across them.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
	Public Class clsListadoFacturasReferencia
		
		Private strLetraFolioField As String
		
		''' <summary>
		''' dblFactura is an Integer, holding whole numbers from -2,147,483,648 to 2,147,483,647; a
		''' fractional value assigned under Option Strict Off is rounded, for example 10.5 becomes
		''' 10.
		''' </summary>
		Private dblFacturaField As Integer
		
		Private clienteField As String
		
		Private strNombreEstacionField As String
		
		''' <summary>
		''' Recarga, Comision and dblTotal are stored separately and dblTotal is not computed:
		''' setting Recarga to 100 and Comision to 5 leaves dblTotal at 0 until it is assigned.
		''' </summary>
		Private recargaField As Decimal
		
		Private comisionField As Decimal
		
		Private dblTotalField As Decimal
		
		Private strDescripcionEstatusField As String
		
		Private tipoPagoField As String
		
		Private bancoField As String
		
		Private cuentaField As String
		
		Private strReferenciaField As String
		
		''' <summary>
		''' datFecha is a true Date, unlike the string range bounds, so it must parse as an XML
		''' dateTime and is written as Date.MinValue when unset.
		''' </summary>
		Private datFechaField As Date
		
		Private intZonaField As Integer
		
		Private strZonaField As String
		
		''' <summary>
		''' FechaInicio and FechaFin are strings and FacturaInicio and FacturaFin are integers; the
		''' class checks neither format nor that a start comes before its end.
		''' </summary>
		Private fechaInicioField As String
		
		Private fechaFinField As String
		
		Private facturaInicioField As Integer
		
		Private facturaFinField As Integer
		
		Private bancoDestinoField As String
		
		Private tipoReporteField As String
		
		''' <summary>
		''' NombreEstacionFactura and ClienteFactura are separate from strNombreEstacion and
		''' Cliente; the class never copies values between these pairs.
		''' </summary>
		Private nombreEstacionFacturaField As String
		
		Private clienteFacturaField As String
		
		Public Property strLetraFolio() As String
			Get
				Return Me.strLetraFolioField
			End Get
			Set
				Me.strLetraFolioField = value
			End Set
		End Property
		
		Public Property dblFactura() As Integer
			Get
				Return Me.dblFacturaField
			End Get
			Set
				Me.dblFacturaField = value
			End Set
		End Property
		
		Public Property Cliente() As String
			Get
				Return Me.clienteField
			End Get
			Set
				Me.clienteField = value
			End Set
		End Property
		
		Public Property strNombreEstacion() As String
			Get
				Return Me.strNombreEstacionField
			End Get
			Set
				Me.strNombreEstacionField = value
			End Set
		End Property
		
		Public Property Recarga() As Decimal
			Get
				Return Me.recargaField
			End Get
			Set
				Me.recargaField = value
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
		
		Public Property dblTotal() As Decimal
			Get
				Return Me.dblTotalField
			End Get
			Set
				Me.dblTotalField = value
			End Set
		End Property
		
		Public Property strDescripcionEstatus() As String
			Get
				Return Me.strDescripcionEstatusField
			End Get
			Set
				Me.strDescripcionEstatusField = value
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
		
		Public Property strReferencia() As String
			Get
				Return Me.strReferenciaField
			End Get
			Set
				Me.strReferenciaField = value
			End Set
		End Property
		
		Public Property datFecha() As Date
			Get
				Return Me.datFechaField
			End Get
			Set
				Me.datFechaField = value
			End Set
		End Property
		
		Public Property intZona() As Integer
			Get
				Return Me.intZonaField
			End Get
			Set
				Me.intZonaField = value
			End Set
		End Property
		
		Public Property strZona() As String
			Get
				Return Me.strZonaField
			End Get
			Set
				Me.strZonaField = value
			End Set
		End Property
		
		Public Property FechaInicio() As String
			Get
				Return Me.fechaInicioField
			End Get
			Set
				Me.fechaInicioField = value
			End Set
		End Property
		
		Public Property FechaFin() As String
			Get
				Return Me.fechaFinField
			End Get
			Set
				Me.fechaFinField = value
			End Set
		End Property
		
		Public Property FacturaInicio() As Integer
			Get
				Return Me.facturaInicioField
			End Get
			Set
				Me.facturaInicioField = value
			End Set
		End Property
		
		Public Property FacturaFin() As Integer
			Get
				Return Me.facturaFinField
			End Get
			Set
				Me.facturaFinField = value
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
		
		Public Property TipoReporte() As String
			Get
				Return Me.tipoReporteField
			End Get
			Set
				Me.tipoReporteField = value
			End Set
		End Property
		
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
	End Class
End Namespace

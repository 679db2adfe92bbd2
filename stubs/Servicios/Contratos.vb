' Part of the stand-in of the two SOAP servers: the wire contract of Service1 (/wsPELRERA/Service1.asmx),
' data classes and operations exactly as the client proxy (src/tordaRo) expects them: names, case, order, types.
Imports System.ServiceModel
Imports System.Xml.Serialization

#Region "Clases de datos"

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsPartidaPoliza
    Public Property strFecha As String = ""
    Public Property intPartida As Integer
    Public Property strCuenta As String = ""
    Public Property strDescripcion As String = ""
    Public Property strReferencia As String = ""
    Public Property dblDebe As Decimal
    Public Property dblHaber As Decimal
    Public Property strLetraFolio As String = ""
    Public Property intTipoCuenta As Integer
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_EstatusFacturas
    Public Property intEstatus As Integer
    Public Property strDescripcion As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_FacturasRealizadas
    Public Property Cliente As Integer
    Public Property NomCliente As String = ""
    Public Property Serie As String = ""
    Public Property Folio As Integer
    Public Property Subtotal As Decimal
    Public Property IVA As Decimal
    Public Property Total As Decimal
    Public Property Fecha As Date
    Public Property Estatus As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_FacturasRealizadasParam
    Public Property LetraFolio As String = ""
    Public Property intNoFacturaIni As Integer
    Public Property intNoFacturaFin As Integer
    Public Property intCliente As Integer
    Public Property intGrupoFact As Integer
    Public Property FechIni As Date
    Public Property FechFin As Date
    Public Property bitEmitida As Boolean
    Public Property intEstatus As Integer
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_LayoutResult
    Public Property row As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_Extractor
    Public Property strLetraFolio As String = ""
    Public Property intNoFactura As Integer
    Public Property strRFCEmpresa As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_ExtractorParam
    Public Property LetraFolio As String = ""
    Public Property intNoFacturaIni As Integer
    Public Property intNoFacturaFin As Integer
    Public Property intGrupoFact As Integer
    Public Property intCliente As Integer
    Public Property FechIni As Date
    Public Property FechFin As Date
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_ExtensionesLayout
    Public Property ID_Extension As Integer
    Public Property Descripcion As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_ObtieneTiposPagos
    Public Property intTipoPago As Integer
    Public Property strNombre As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_InsertEnviosLayout
    Public Property intFolio As Integer
    Public Property strLetraFolio As String = ""
    Public Property intLayoutID As Integer
    Public Property dtFechaInsert As Date
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_ObtieneCorreos
    Public Property Correo As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_FacturaImp
    Public Property NoFactura As String = ""
    Public Property lngCliente As String = ""
    Public Property Tipo As Integer
    Public Property LetraFolio As String = ""
    Public Property NoEmpresa As String = ""
    Public Property NombreEmpresa As String = ""
    Public Property DireccionEmpresa As String = ""
    Public Property CiudadEmpresa As String = ""
    Public Property CPEmpresa As String = ""
    Public Property RFCEmpresa As String = ""
    Public Property NoEstacion As String = ""
    Public Property NombreEstacion As String = ""
    Public Property ClaveSIIC As String = ""
    Public Property DireccionEstacion As String = ""
    Public Property CiudadEstacion As String = ""
    Public Property CPEstacion As String = ""
    Public Property RFC As String = ""
    Public Property NombreFiscal As String = ""
    Public Property Direccion As String = ""
    Public Property CiudadCliente As String = ""
    Public Property CPCliente As String = ""
    Public Property IVA As String = ""
    Public Property MontoIVA As String = ""
    Public Property Subtotal As String = ""
    Public Property Total As String = ""
    Public Property Observaciones As String = ""
    Public Property TipoPago As String = ""
    Public Property CuentaPago As String = ""
    Public Property TotalLetra As String = ""
    Public Property YearAprobacion As String = ""
    Public Property NoAprobacion As String = ""
    Public Property Certificado As String = ""
    Public Property FechaEmision As String = ""
    Public Property Sello As String = ""
    Public Property Cadena As String = ""
    Public Property Partida As String = ""
    Public Property Unidad As String = ""
    Public Property Cantidad As String = ""
    Public Property PrecioU As String = ""
    Public Property DetMontoIVA As String = ""
    Public Property DetSubtotal As String = ""
    Public Property DetTotal As String = ""
    Public Property Descripcion As String = ""
    Public Property FolioFiscalSAT As String = ""
    Public Property CertificadoSAT As String = ""
    Public Property FechaCertificadoSAT As String = ""
    Public Property FechaEmisionSAT As String = ""
    Public Property SelloSAT As String = ""
    Public Property CFDI As Integer
    Public Property CodigoQR As Byte
    Public Property Predial As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_ObtieneDatosEmisor
    Public Property strRFC As String = ""
    Public Property strNombre As String = ""
    Public Property strDireccion As String = ""
    Public Property strCiudad As String = ""
    Public Property dblPtajeIva As Decimal
    Public Property strCP As String = ""
    Public Property strDireccionFact As String = ""
    Public Property strEstado As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_FacturaEnc
    Public Property intID As Integer
    Public Property strRFCEmpresa As String = ""
    Public Property strLetraFolio As String = ""
    Public Property intNoFactura As Integer
    Public Property intEmpresa As Integer
    Public Property strNomEmpresa As String = ""
    Public Property strDirEmpresa As String = ""
    Public Property strCiudadEmpresa As String = ""
    Public Property strCPEmpresa As String = ""
    Public Property intEstacion As Integer
    Public Property strNomSucursal As String = ""
    Public Property strClaveSIIC As String = ""
    Public Property strDirSucursal As String = ""
    Public Property strCiudadSucursal As String = ""
    Public Property strCPSucursal As String = ""
    Public Property intCliente As Integer
    Public Property strNombreCliente As String = ""
    Public Property strRFCCliente As String = ""
    Public Property strDirCliente As String = ""
    Public Property strCiudadCliente As String = ""
    Public Property strCPCliente As String = ""
    Public Property dblIVA As Decimal
    Public Property dblMontoIVA As Decimal
    Public Property dblSubtotal As Decimal
    Public Property dblTotal As Decimal
    Public Property strTotalLetra As String = ""
    Public Property strObservaciones As String = ""
    Public Property strTipoPago As String = ""
    Public Property strCuentaPago As String = ""
    Public Property intEstatus As Integer
    Public Property datFechaAlta As Date
    Public Property strUsuarioAlta As String = ""
    Public Property strMaquinaAlta As String = ""
    Public Property bitEmitida As Boolean
    Public Property intCFDI As Integer
    Public Property strSistemaOrigen As String = ""
    Public Property lngCliente As Long
    Public Property intGrupoFact As Integer
    Public Property dblComisionMontoIVA As Decimal
    Public Property dblComisionSubtotal As Decimal
    Public Property dblComisionTotal As Decimal
    Public Property datInicioPeriodo As Date
    Public Property datFinPeriodo As Date
    Public Property strReferencia As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_FacturaDet
    Public Property strRFCEmpresa As String = ""
    Public Property strLetraFolio As String = ""
    Public Property intNoFactura As Integer
    Public Property intPartida As Integer
    Public Property intTipoProd As Integer
    Public Property intProducto As Integer
    Public Property intUnidad As Integer
    Public Property dblCantidad As Decimal
    Public Property dblPrecioU As Decimal
    Public Property dblIVA As Decimal
    Public Property dblMontoIVA As Decimal
    Public Property dblSubtotal As Decimal
    Public Property dblTotal As Decimal
    Public Property intTransaccion As Integer
    Public Property strDescripcion As String = ""
    Public Property NoEs As Integer
    Public Property Fecha As Date
    Public Property ClaveEstacion As String = ""
    Public Property RFC_Estacion As String = ""
    Public Property NoVehiculo As Integer
    Public Property Host As String = ""
    Public Property Usuario As String = ""
    Public Property NoCliente As Integer
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_Sel_TransaccXFact
    Public Property NoCliente As Long
    Public Property Nombre As String = ""
    Public Property NoVehiculo As Long
    Public Property Fecha As Date
    Public Property Litros As Decimal
    Public Property Pesos As Decimal
    Public Property NoEs As Long
    Public Property Notransacc As Long
    Public Property NoProducto As Long
    Public Property Consecutivo As Long
    Public Property bitFacturaGrupo As Boolean
    Public Property ID_GrupoFact As Long
    Public Property Excluir As Boolean
    Public Property NombreGrupo As String = ""
    Public Property dblPrecioU As Decimal
    Public Property dblIVA As Decimal
    Public Property dblMontoIVA As Decimal
    Public Property dblSubtotal As Decimal
    Public Property dblTotal As Decimal
    Public Property strDescripcion As String = ""
    Public Property TotalLetra As String = ""
    Public Property bitFactComisionSeparado As Boolean
    Public Property SubtotalComision As Decimal
    Public Property IvaComision As Decimal
    Public Property TotalComision As Decimal
    Public Property bitLayout As Boolean
    Public Property ClaveEstacion As String = ""
    Public Property RFC_Estacion As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_Sel_TransaccXFactParam
    Public Property GrupoMayor As Integer
    Public Property GrupoFact As Integer
    Public Property NoCliente As Integer
    Public Property Todos As Integer
    Public Property FechaCorte As Date
    Public Property DiaFacturacion As Integer
    Public Property FechaInicial As Date
    Public Property FechaFinal As Date
    Public Property FiltraRangosFecha As Integer
    Public Property NoVehiculo_Ini As Integer
    Public Property NoVehiculo_Fin As Integer
    Public Property TipoEstacion As Integer
    Public Property Magna As Integer
    Public Property Diesel As Integer
    Public Property Premium As Integer
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_ObtieneCliente
    Public Property clave As Integer
    Public Property NOMBRE As String = ""
    Public Property RFC As String = ""
    Public Property Calle As String = ""
    Public Property Colonia As String = ""
    Public Property Ciudad As String = ""
    Public Property Estado As String = ""
    Public Property CP As Integer
    Public Property NoExterior As String = ""
    Public Property intTipoPago As Integer
    Public Property strCtaPago As String = ""
    Public Property DIRECCION As String = ""
    Public Property TipoPago As String = ""
    Public Property GrupoFact As Integer
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_BusquedaClientes
    Public Property clave As Integer
    Public Property Nombre As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_BusquedaGpoFact
    Public Property ID_GrupoFact As Integer
    Public Property Nombre As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_BusquedaGpoMayor
    Public Property ID_GrupoMayor As Integer
    Public Property Nombre As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_ObtieneRelLayouts
    Public Property ID_RelLayoutCta As Integer
    Public Property clave As Integer
    Public Property Nombre As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_VerificaCtaUGLayout
    Public Property Clave As Integer
    Public Property ID_Layout As Integer
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_ObtieneLayouts
    Public Property ID_Layout As Integer
    Public Property Nombre As String = ""
    Public Property ProcedimientoSP As String = ""
    Public Property FechaAlta As Date
    Public Property Tipo As Integer
    Public Property Extension As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_VerifcaGrupoFact
    Public Property ID_GrupoFact As Integer
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_ObtieneRelGposFactGposMay
    Public Property ID_RelGposFactGposMayo As Integer
    Public Property ID_GrupoFact As Integer
    Public Property Nombre As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_ObtieneRelCtasGpos
    Public Property ID_RelCtasGposFact As Integer
    Public Property clave As Integer
    Public Property Nombre As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_VerificaCtaUG
    Public Property Clave As Integer
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_GruposFact
    Public Property ID_GrupoFact As Integer
    Public Property Nombre As String = ""
    Public Property RazonSocial As String = ""
    Public Property RFC As String = ""
    Public Property Colonia As String = ""
    Public Property Calle As String = ""
    Public Property NumeroExt As String = ""
    Public Property NumeroInt As String = ""
    Public Property CodPos As String = ""
    Public Property Ciudad As String = ""
    Public Property Estado As String = ""
    Public Property Pais As String = ""
    Public Property Tel1 As String = ""
    Public Property Tel2 As String = ""
    Public Property FechaAlta As Date
    Public Property TipoPago As String = ""
    Public Property CtaPago As String = ""
    Public Property CtaMaestra As Integer
    Public Property intTipoPago As Integer
    Public Property DIRECCION As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class PELRERA_GruposMayores
    Public Property ID_GrupoMayor As Integer
    Public Property Nombre As String = ""
    Public Property RazonSocial As String = ""
    Public Property RFC As String = ""
    Public Property Colonia As String = ""
    Public Property Calle As String = ""
    Public Property NumeroExt As String = ""
    Public Property NumeroInt As String = ""
    Public Property CodPos As String = ""
    Public Property Ciudad As String = ""
    Public Property Estado As String = ""
    Public Property Pais As String = ""
    Public Property Tel1 As String = ""
    Public Property Tel2 As String = ""
    Public Property FechaAlta As Date
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsConsultaRecibo
    Public Property dblFactura As Integer
    Public Property intCliente As Integer
    Public Property Nombre As String = ""
    Public Property datFecha As Date
    Public Property dblTotal As Decimal
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsListadoFacturasDeposito
    Public Property strLetraFolio As String = ""
    Public Property dblFacturaIni As Integer
    Public Property dblFacturaFin As Integer
    Public Property datFechaIni As String = ""
    Public Property datFechaFin As String = ""
    Public Property intCliente As Integer
    Public Property intEstatus As Integer
    Public Property Ord As Integer
    Public Property intZona As Integer
    Public Property Cliente As String = ""
    Public Property Recarga As Double
    Public Property Comision As Double
    Public Property dblTotal As Double
    Public Property Banco As String = ""
    Public Property Referencia As String = ""
    Public Property datFecha As Date
    Public Property strBancoDestino As String = ""
    Public Property Estacion As String = ""
    Public Property ClienteEnc As String = ""
    Public Property FechaIniEnc As Date
    Public Property FechaFinEnc As Date
    Public Property FacturaIniEnc As Integer
    Public Property FacturaFinEnc As Integer
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsListadoFacturasResumido
    Public Property strLetraFolio As String = ""
    Public Property dblFacturaIni As Integer
    Public Property dblFacturaFin As Integer
    Public Property datFechaIni As String = ""
    Public Property datFechaFin As String = ""
    Public Property intCliente As Integer
    Public Property intEstatus As Integer
    Public Property Ord As Integer
    Public Property intZona As Integer
    Public Property ClaveCliente As Integer
    Public Property Cliente As String = ""
    Public Property CantidadAplicaciones As Integer
    Public Property Recarga As Double
    Public Property Comision As Double
    Public Property Total As Double
    Public Property Estacion As String = ""
    Public Property ClienteEnc As String = ""
    Public Property FechaIniEnc As Date
    Public Property FechaFinEnc As Date
    Public Property FacturaIniEnc As Integer
    Public Property FacturaFinEnc As Integer
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsRegistroConsultaCorreo
    Public Property ID As Integer
    Public Property Descripcion As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsConfigCorreo
    Public Property strDirCorreo As String = ""
    Public Property strPassCorreo As String = ""
    Public Property strHostCorreo As String = ""
    Public Property strPuertoCorreo As Integer
    Public Property strTituloCorreo As String = ""
    Public Property strSubjectCorreo As String = ""
    Public Property strCuerpoCorreo As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsReportePoliza
    Public Property intPeriodo As Integer
    Public Property strPoliza As String = ""
    Public Property dtmFecha As Date
    Public Property intPartida As Integer
    Public Property strCuenta As String = ""
    Public Property intTipoCuenta As Integer
    Public Property strDescripcion As String = ""
    Public Property strReferencia As String = ""
    Public Property dblCargo As Double
    Public Property dblAbono As Double
    Public Property NombreReporte As String = ""
    Public Property Estacion As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsPolizasEnc
    Public Property intEmpresa As Integer
    Public Property intEstacion As Integer
    Public Property intPeriodo As Integer
    Public Property intMes As Integer
    Public Property strTipoPoliza As String = ""
    Public Property strFolioPoliza As String = ""
    Public Property strPoliza As String = ""
    Public Property dtmFecha As Date
    Public Property strDescripcion As String = ""
    Public Property dblCargos As String = ""
    Public Property dblAbonos As String = ""
    Public Property strUsuarioAlta As String = ""
    Public Property intPartida As Integer
    Public Property strTipoCodif1 As String = ""
    Public Property strCuenta As String = ""
    Public Property strReferncia As String = ""
    Public Property intCargo As Integer
    Public Property dblImporte As Double
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsObtenTiposPoliza
    Public Property intTipo As Integer
    Public Property strTipoPol As String = ""
    Public Property strDescripcion As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsObtenTiposCuenta
    Public Property Tipo_Cuenta As Integer
    Public Property Nombre As String = ""
    Public Property Resultado As String = ""
    Public Property TipoCtaIVA As Integer
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsPoliza
    Public Property datFecha As Date
    Public Property strTipoPoliza As String = ""
    Public Property strFolioPoliza As String = ""
    Public Property Cuenta As String = ""
    Public Property intTipoCuenta As Integer
    Public Property Descripcion As String = ""
    Public Property Referencia As String = ""
    Public Property Debe As Double
    Public Property Haber As Double
    Public Property intTipo As Integer
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsPolizaPrevia
    Public Property intPeriodo As Integer
    Public Property strPoliza As String = ""
    Public Property dtmFecha As Date
    Public Property intPartida As Integer
    Public Property Cuenta As String = ""
    Public Property intTipoCuenta As Integer
    Public Property Descripcion As String = ""
    Public Property Referencia As String = ""
    Public Property Debe As Double
    Public Property Haber As Double
    Public Property intEstacion As Integer
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsRegistroConsulta
    Public Property Clave As Integer
    Public Property RFC As String = ""
    Public Property Nombre As String = ""
    Public Property Resultado As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsDatosCorreo
    Public Property intId As Integer
    Public Property intCliente As Integer
    Public Property intTipoCorreo As Integer
    Public Property strCorreo As String = ""
    Public Property strParametro As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsDatosBusquedaCliente
    Public Property NoEstado As Integer
    Public Property FechaAlta As Date
    Public Property NomCompleto As String = ""
    Public Property FolioVehiculos As Integer
    Public Property FolioChoferes As Integer
    Public Property PasswordS As String = ""
    Public Property Modifico As Integer
    Public Property FechaModificacion As Date
    Public Property SaldoDebito As Decimal
    Public Property LimiteCredito As Decimal
    Public Property ValidarLocal As Boolean
    Public Property Modificado As String = ""
    Public Property blnAdministracionAvanzada As Boolean
    Public Property intGrupoCliente As Integer
    Public Property Odometro As Integer
    Public Property bitPagoLinea As Boolean
    Public Property bitFacturaAutomatica As Boolean
    Public Property bitEmpleado As Boolean
    Public Property bitPersonalizados As Boolean
    Public Property bitPrestamoCredito As Boolean
    Public Property NomUsu As String = ""
    Public Property NomMod As String = ""
    Public Property NomEmp As String = ""
    Public Property inttipocte As Integer
    Public Property intGrupo As Integer
    Public Property bitTodas As Boolean
    Public Property NombreEmpresaBase As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsResultadoBusqueda
    Public Property DatosCliente As clsDatosCliente
    Public Property DatosBusqueda As clsDatosBusquedaCliente
    Public Property DatosAnexo As clsDatosAnexo
    Public Property DatosApoderado As clsDatosApoderado
    Public Property DatosCorreos As clsDatosCorreo()
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsDatosCliente
    Public Property Clave As Integer
    Public Property RFC As String = ""
    Public Property Nombre As String = ""
    Public Property Paterno As String = ""
    Public Property Materno As String = ""
    Public Property Calle As String = ""
    Public Property NoInterior As String = ""
    Public Property NoExterior As String = ""
    Public Property Colonia As String = ""
    Public Property Ciudad As String = ""
    Public Property Estado As String = ""
    Public Property CP As Integer
    Public Property Tel1 As String = ""
    Public Property Tel2 As String = ""
    Public Property Fax As String = ""
    Public Property Contacto As String = ""
    Public Property Comision As Decimal
    Public Property ComisionAfiliadas As Decimal
    Public Property strCtaPago As String = ""
    Public Property intTipoPago As Integer
    Public Property NoEmpr As Integer
    Public Property NoEmprBase As Integer
    Public Property NoClient As Integer
    Public Property Zona As Integer
    Public Property Password As String = ""
    Public Property Usuario As Integer
    Public Property TipoCliente As String = ""
    Public Property Autorizado As Boolean
    Public Property ComisionAParte As Boolean
    Public Property FactGrupo As Boolean
    Public Property eMail As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsDatosAnexo
    Public Property strRFC As String = ""
    Public Property strFechaNac As String = ""
    Public Property strCurp As String = ""
    Public Property strPais As String = ""
    Public Property strActividad As String = ""
    Public Property strTipoIdentificacion As String = ""
    Public Property strAutoridadIdentificacion As String = ""
    Public Property strNumeroIdentificacion As String = ""
    Public Property intTipoPersona As Integer
    Public Property strEjecutivo As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsDatosApoderado
    Public Property strRFC As String = ""
    Public Property strRFCApoderado As String = ""
    Public Property strNombre As String = ""
    Public Property strApellidoP As String = ""
    Public Property strApellidoM As String = ""
    Public Property datFechaNac As Date
    Public Property strCurp As String = ""
    Public Property strTipoIdentificacion As String = ""
    Public Property strAutoridadIdentificacion As String = ""
    Public Property strNumeroIdentificacion As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsDatosUsuario
    Public Property Clave As Integer
    Public Property Zona As Integer
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsResultado
    Public Property Codigo As Integer
    Public Property Mensaje As String = ""
    Public Property Hay_Error As Boolean
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsObtenLetraUsuario
    Public Property strLetraFolio As String = ""
    Public Property bitTodasLetras As Boolean
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsBuscaDatosCliente
    Public Property ClaveCliente As Integer
    Public Property NombreCliente As String = ""
    Public Property Comision As Decimal
    Public Property RFC As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsObtenPelnoRix
    Public Property IDBanco As Integer
    Public Property Nombre As String = ""
    Public Property Cuenta As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsListadoFacturasReferencia
    Public Property strLetraFolio As String = ""
    Public Property dblFactura As Integer
    Public Property Cliente As String = ""
    Public Property strNombreEstacion As String = ""
    Public Property Recarga As Decimal
    Public Property Comision As Decimal
    Public Property dblTotal As Decimal
    Public Property strDescripcionEstatus As String = ""
    Public Property TipoPago As String = ""
    Public Property Banco As String = ""
    Public Property Cuenta As String = ""
    Public Property strReferencia As String = ""
    Public Property datFecha As Date
    Public Property intZona As Integer
    Public Property strZona As String = ""
    Public Property FechaInicio As String = ""
    Public Property FechaFin As String = ""
    Public Property FacturaInicio As Integer
    Public Property FacturaFin As Integer
    Public Property BancoDestino As String = ""
    Public Property TipoReporte As String = ""
    Public Property NombreEstacionFactura As String = ""
    Public Property ClienteFactura As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsListadoFacturasReferenciaEntrada
    Public Property strLetraFolio As String = ""
    Public Property dblFacturaIni As Decimal
    Public Property dblFacturaFin As Decimal
    Public Property datFechaIni As String = ""
    Public Property datFechaFin As String = ""
    Public Property intCliente As Integer
    Public Property intEstatus As Integer
    Public Property Ord As Integer
    Public Property strReferencia As String = ""
    Public Property intZona As String = ""
    Public Property NombreEstacionFactura As String = ""
    Public Property ClienteFactura As String = ""
    Public Property NoEmpresa As Integer
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsObtenZonas
    Public Property intZona As Integer
    Public Property strDescripcion As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsObtenEstaciones
    Public Property Reg As Integer
    Public Property Nombre_C As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsBuscarDatosFactura
    Public Property intEmpresa As Integer
    Public Property strLetraFolio As String = ""
    Public Property dblFacturas As Integer
    Public Property datFecha As Date
    Public Property lngCliente As Integer
    Public Property strRFC As String = ""
    Public Property strNombreFiscal As String = ""
    Public Property strDireccion As String = ""
    Public Property strColonia As String = ""
    Public Property strCodigo As String = ""
    Public Property strTelefono As String = ""
    Public Property strNomCiudad As String = ""
    Public Property dblCantidadPartida As Double
    Public Property intProducto As Integer
    Public Property strNomProducto As String = ""
    Public Property dblPrecioU As Double
    Public Property SubTotalPartida As Double
    Public Property TotalPartida As Double
    Public Property dblSubTotalFactura As Double
    Public Property dblMontoIVAFactura As Double
    Public Property dblTotalFactura As Double
    Public Property dblPtajeIVAFactura As Double
    Public Property strCantLetra As String = ""
    Public Property strObservaciones As String = ""
    Public Property strTipoPago As String = ""
    Public Property DomicilioEmp As String = ""
    Public Property CDEmp As String = ""
    Public Property CPEmp As String = ""
    Public Property RFCEmp As String = ""
    Public Property web As String = ""
    Public Property NomSucursal As String = ""
    Public Property DirSucursal As String = ""
    Public Property CDSucursal As String = ""
    Public Property CPSucursal As String = ""
    Public Property TelSucursal As String = ""
    Public Property Leyenda1 As String = ""
    Public Property Leyenda2 As String = ""
    Public Property Leyenda3 As String = ""
    Public Property Leyenda4 As String = ""
    Public Property Leyenda5 As String = ""
    Public Property Leyenda6 As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsBuscaCliente
    Public Property ClaveCliente As Integer
    Public Property NombreCliente As String = ""
    Public Property Comision As Decimal
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsGenerarFactura
    Public Property Cliente As Integer
    Public Property LetraFolio As String = ""
    Public Property TotalSinComision As Decimal
    Public Property FechaFactura As Date
    Public Property UsuarioAlta As String = ""
    Public Property MaquinaAlta As String = ""
    Public Property TipoPago As Integer
    Public Property Banco As Integer
    Public Property Cuenta As String = ""
    Public Property Referencia As String = ""
    Public Property FechaDeposito As Date
    Public Property BancoDestino As String = ""
    Public Property CuentaDestino As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsObtenSaldoCliente
    Public Property Nombre As String = ""
    Public Property ClienteConDV As Integer
    Public Property SaldoDisponible As Decimal
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsObtenFactura
    Public Property Empresa As Integer
    Public Property LetraFolio As String = ""
    Public Property Factura As Integer
    Public Property Cliente As Integer
    Public Property Fecha As Date
    Public Property SubTotal As Double
    Public Property MontoIva As Double
    Public Property Total As Double
    Public Property PorcentajeIva As Double
    Public Property CantidadLetra As String = ""
    Public Property Observaciones As String = ""
    Public Property PorcentajeComision As Double
    Public Property Estatus As Integer
    Public Property FechaCancelacion As Date
    Public Property UsuarioAlta As String = ""
    Public Property FechaAlta As Date
    Public Property MaquinaAlta As String = ""
    Public Property TipoPago As String = ""
    Public Property Banco As String = ""
    Public Property Cuenta As String = ""
    Public Property Referencia As String = ""
    Public Property Ficha As Integer
    Public Property TipoFactura As Integer
    Public Property FechaSaldoAplicado As Date
    Public Property BitIdentificador As Integer
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsObtenBancos
    Public Property Banco As Integer
    Public Property NombreBanco As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsTiposPago
    Public Property TipoPago As Integer
    Public Property Nombre As String = ""
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class clsUltimaFactura
    Public Property TipoPago As Integer
    Public Property Banco As Integer
    Public Property CuentaDeposito As String = ""
    Public Property Referencia As String = ""
    Public Property Cuenta As String = ""
    Public Property Factura As Integer
    Public Property Fecha As Date
    Public Property Total As Decimal
End Class

<XmlType([Namespace]:="http://tempuri.org/")>
Public Enum Tipo_Busqueda
    Clave
    RFC
    Nombre
End Enum

#End Region

#Region "Operaciones"

<ServiceContract([Namespace]:="http://tempuri.org/", Name:="Service1Soap"), XmlSerializerFormat>
Public Interface IService1
    <OperationContract(Action:="http://tempuri.org/ObtieneExtensionesLayout")>
    Function ObtieneExtensionesLayout() As PELRERA_ExtensionesLayout()
    <OperationContract(Action:="http://tempuri.org/ExtractorPELRERA")>
    Function ExtractorPELRERA(ExtractorParam As PELRERA_ExtractorParam) As PELRERA_Extractor()
    <OperationContract(Action:="http://tempuri.org/GeneraLayoutTXT")>
    Function GeneraLayoutTXT(LetraFolio As String, intFactura As Integer, SP As String, [extension] As String) As PELRERA_LayoutResult()
    <OperationContract(Action:="http://tempuri.org/GeneraLayoutXLSX")>
    Function GeneraLayoutXLSX(LetraFolio As String, intFactura As Integer, SP As String, [extension] As String) As Object
    <OperationContract(Action:="http://tempuri.org/FacturasRealizadas")>
    Function FacturasRealizadas(Param As PELRERA_FacturasRealizadasParam) As PELRERA_FacturasRealizadas()
    <OperationContract(Action:="http://tempuri.org/EstatusFacturas")>
    Function EstatusFacturas() As PELRERA_EstatusFacturas()
    <OperationContract(Action:="http://tempuri.org/CancelarFactura")>
    Sub CancelarFactura(LetraFolio As String, intFactura As Integer)
    <OperationContract(Action:="http://tempuri.org/ObtieneRFC")>
    Function ObtieneRFC(Nombre As String, APaterno As String, AMaterno As String, FechaNac As Date) As String
    <OperationContract(Action:="http://tempuri.org/InsertaPartidaPoliza")>
    Sub InsertaPartidaPoliza(PartidaPoliza As clsPartidaPoliza)
    <OperationContract(Action:="http://tempuri.org/SelecionaPartidasPoliza")>
    Function SelecionaPartidasPoliza(Fecha As String, LetraFolio As String) As clsPartidaPoliza()
    <OperationContract(Action:="http://tempuri.org/EstaActivo")>
    Function EstaActivo() As Boolean
    <OperationContract(Action:="http://tempuri.org/ObtenFolio")>
    Function ObtenFolio(Letra As String) As Integer
    <OperationContract(Action:="http://tempuri.org/ConsultaFactura")>
    Function ConsultaFactura(Cliente As Integer, LetraFolio As String) As clsUltimaFactura
    <OperationContract(Action:="http://tempuri.org/ObtenTiposPago")>
    Function ObtenTiposPago() As clsTiposPago()
    <OperationContract(Action:="http://tempuri.org/ObtenBancos")>
    Function ObtenBancos() As clsObtenBancos()
    <OperationContract(Action:="http://tempuri.org/ObtenFactura")>
    Function ObtenFactura(LetraFolio As String, Factura As Integer) As clsObtenFactura
    <OperationContract(Action:="http://tempuri.org/ObtenSaldoCliente")>
    Function ObtenSaldoCliente(ClaveCliente As Integer) As clsObtenSaldoCliente
    <OperationContract(Action:="http://tempuri.org/GuardarEvento")>
    Sub GuardarEvento(Empresa As Integer, Estacion As Integer, Usuario As String, Accion As String, Maquina As String)
    <OperationContract(Action:="http://tempuri.org/GenerarFactura")>
    Function GenerarFactura(Datos As clsGenerarFactura) As Integer
    <OperationContract(Action:="http://tempuri.org/BuscaCliente")>
    Function BuscaCliente(NombreCliente As String) As clsBuscaCliente()
    <OperationContract(Action:="http://tempuri.org/ObtenIVA")>
    Function ObtenIVA() As Decimal
    <OperationContract(Action:="http://tempuri.org/BuscarDatosFactura")>
    Function BuscarDatosFactura(intEmpresa As Integer, strLetraFolio As String, dblFactura As Double) As clsBuscarDatosFactura()
    <OperationContract(Action:="http://tempuri.org/ValidaReferencia")>
    Function ValidaReferencia(intCliente As Integer, Referencia As String) As Integer
    <OperationContract(Action:="http://tempuri.org/ObtenEstaciones")>
    Function ObtenEstaciones(LetraFolio As String, bitLetra As Boolean) As clsObtenEstaciones()
    <OperationContract(Action:="http://tempuri.org/ObtenZonas")>
    Function ObtenZonas(LetraFolio As String, bitLetra As Boolean) As clsObtenZonas()
    <OperationContract(Action:="http://tempuri.org/ListadoFacturasReferencia")>
    Function ListadoFacturasReferencia(Datos As clsListadoFacturasReferenciaEntrada) As clsListadoFacturasReferencia()
    <OperationContract(Action:="http://tempuri.org/ListadoFacturas")>
    Function ListadoFacturas(Datos As clsListadoFacturasReferenciaEntrada) As clsListadoFacturasReferencia()
    <OperationContract(Action:="http://tempuri.org/ObtenPelnoRix")>
    Function ObtenPelnoRix() As clsObtenPelnoRix()
    <OperationContract(Action:="http://tempuri.org/BuscaDatosCliente")>
    Function BuscaDatosCliente(Clave As Integer) As clsBuscaDatosCliente
    <OperationContract(Action:="http://tempuri.org/ObtenLetraUsuario")>
    Function ObtenLetraUsuario(strUsuario As String) As clsObtenLetraUsuario
    <OperationContract(Action:="http://tempuri.org/Cliente")>
    Function Cliente(DatosCliente As clsDatosCliente) As clsResultado
    <OperationContract(Action:="http://tempuri.org/Anexo")>
    Function Anexo(DatosAnexo As clsDatosAnexo) As clsResultado
    <OperationContract(Action:="http://tempuri.org/Apoderado")>
    Function Apoderado(DatosApoderado As clsDatosApoderado) As clsResultado
    <OperationContract(Action:="http://tempuri.org/BorraCliente")>
    Function BorraCliente(Clave As Integer, RFC As String) As clsResultado
    <OperationContract(Action:="http://tempuri.org/ConsultaDatosUsuario")>
    Function ConsultaDatosUsuario(Usuario As String, Empresa As Integer) As clsDatosUsuario
    <OperationContract(Action:="http://tempuri.org/ConsultaCliente")>
    Function ConsultaCliente(Clave As Integer) As clsResultadoBusqueda
    <OperationContract(Action:="http://tempuri.org/ConsultaClienteRFC")>
    Function ConsultaClienteRFC(RFC As String) As clsResultadoBusqueda
    <OperationContract(Action:="http://tempuri.org/ConsultasClientes")>
    Function ConsultasClientes(Busqueda As String, TipoBusqueda As Tipo_Busqueda) As clsRegistroConsulta()
    <OperationContract(Action:="http://tempuri.org/ConsultasEmpresas")>
    Function ConsultasEmpresas(Busqueda As String, TipoBusqueda As Tipo_Busqueda) As clsRegistroConsulta()
    <OperationContract(Action:="http://tempuri.org/PolizaPrevia")>
    Function PolizaPrevia(intPeriodo As Integer, strPoliza As String, intEstacion As Integer) As clsPolizaPrevia()
    <OperationContract(Action:="http://tempuri.org/Poliza")>
    Function Poliza(intTipo As Integer, datFecha As Date, LetraFolio As String) As clsPoliza()
    <OperationContract(Action:="http://tempuri.org/ObtenTiposCuenta")>
    Function ObtenTiposCuenta() As clsObtenTiposCuenta()
    <OperationContract(Action:="http://tempuri.org/ObtenTiposPoliza")>
    Function ObtenTiposPoliza() As clsObtenTiposPoliza()
    <OperationContract(Action:="http://tempuri.org/PolizasEnc")>
    Sub PolizasEnc(Datos As clsPolizasEnc)
    <OperationContract(Action:="http://tempuri.org/PolizasDetalle")>
    Sub PolizasDetalle(Datos As clsPolizasEnc)
    <OperationContract(Action:="http://tempuri.org/ReportePoliza")>
    Function ReportePoliza(intPeriodo As Integer, strPoliza As String, Estacion As Integer, NombreEstacion As String) As clsReportePoliza()
    <OperationContract(Action:="http://tempuri.org/ObtieneConfiguracionCorreo")>
    Function ObtieneConfiguracionCorreo(Tipo As Integer) As clsConfigCorreo
    <OperationContract(Action:="http://tempuri.org/ObtieneCorreosAlertaSaldo")>
    Function ObtieneCorreosAlertaSaldo(Cliente As Integer) As String()
    <OperationContract(Action:="http://tempuri.org/BorraCorreo")>
    Function BorraCorreo(Id As Integer) As clsResultado
    <OperationContract(Action:="http://tempuri.org/Correo")>
    Function Correo(DatosCorreo As clsDatosCorreo) As clsResultado
    <OperationContract(Action:="http://tempuri.org/ConsultasTiposCorreos")>
    Function ConsultasTiposCorreos() As clsRegistroConsultaCorreo()
    <OperationContract(Action:="http://tempuri.org/ObtenEstacionesv2")>
    Function ObtenEstacionesv2(LetraFolio As String, bitLetra As Boolean, intZona As Integer) As clsObtenEstaciones()
    <OperationContract(Action:="http://tempuri.org/ListadoFacturasResumido")>
    Function ListadoFacturasResumido(Datos As clsListadoFacturasResumido) As clsListadoFacturasResumido()
    <OperationContract(Action:="http://tempuri.org/ListadoFacturasDeposito")>
    Function ListadoFacturasDeposito(Datos As clsListadoFacturasDeposito) As clsListadoFacturasDeposito()
    <OperationContract(Action:="http://tempuri.org/ConsultaRecibos")>
    Function ConsultaRecibos(strLetraFolio As String, intFactura As Integer) As clsConsultaRecibo()
    <OperationContract(Action:="http://tempuri.org/InsertaDocumentoRecibos")>
    Sub InsertaDocumentoRecibos(strClave As String, strLetraFolio As String, intFolio As Integer)
    <OperationContract(Action:="http://tempuri.org/CancelaDocumentoRecibos")>
    Sub CancelaDocumentoRecibos(strClave As String, strLetraFolio As String)
    <OperationContract(Action:="http://tempuri.org/ObtieneClaveDocumento")>
    Function ObtieneClaveDocumento(strLetraFolio As String, intFolio As Integer) As String
    <OperationContract(Action:="http://tempuri.org/CancelaRecibo")>
    Sub CancelaRecibo(strLetraFolio As String, intFolio As Integer)
    <OperationContract(Action:="http://tempuri.org/AgregaGrupoMayor")>
    Sub AgregaGrupoMayor(GrupoMayor As String)
    <OperationContract(Action:="http://tempuri.org/ObtieneGruposMayores")>
    Function ObtieneGruposMayores() As PELRERA_GruposMayores()
    <OperationContract(Action:="http://tempuri.org/ModificarGrupoMayor")>
    Sub ModificarGrupoMayor(GrupoMayor As PELRERA_GruposMayores)
    <OperationContract(Action:="http://tempuri.org/ObtieneGruposFact")>
    Function ObtieneGruposFact() As PELRERA_GruposFact()
    <OperationContract(Action:="http://tempuri.org/AgregaGrupoFact")>
    Sub AgregaGrupoFact(GrupoFact As PELRERA_GruposFact)
    <OperationContract(Action:="http://tempuri.org/ModificarGrupoFact")>
    Sub ModificarGrupoFact(GrupoFact As PELRERA_GruposFact)
    <OperationContract(Action:="http://tempuri.org/VerificaCliente")>
    Function VerificaCliente(Cliente As PELRERA_VerificaCtaUG) As PELRERA_VerificaCtaUG()
    <OperationContract(Action:="http://tempuri.org/AnadirCtaGpoFact")>
    Sub AnadirCtaGpoFact(ID_GrupoFact As Integer, ID_CtaUG As Integer)
    <OperationContract(Action:="http://tempuri.org/ObtieneRelCtasGpos")>
    Function ObtieneRelCtasGpos(ID_GrupoFact As Integer) As PELRERA_ObtieneRelCtasGpos()
    <OperationContract(Action:="http://tempuri.org/DesagruparCtaGpoFact")>
    Function DesagruparCtaGpoFact(ID_RelCtasGposFact As Integer) As Object
    <OperationContract(Action:="http://tempuri.org/AnadirGpoFactGpoMayor")>
    Sub AnadirGpoFactGpoMayor(ID_GpoMayor As Integer, ID_GpoFact As Integer)
    <OperationContract(Action:="http://tempuri.org/DesagruparGpoFactGpoMayo")>
    Sub DesagruparGpoFactGpoMayo(ID_RelGposFactGposMayo As Integer)
    <OperationContract(Action:="http://tempuri.org/ObtieneRelGposFactGposMayo")>
    Function ObtieneRelGposFactGposMayo(ID_GrupoMayor As Integer) As PELRERA_ObtieneRelGposFactGposMay()
    <OperationContract(Action:="http://tempuri.org/VerificaGrupoFact")>
    Function VerificaGrupoFact(ID_GrupoFact As PELRERA_VerifcaGrupoFact) As PELRERA_VerifcaGrupoFact()
    <OperationContract(Action:="http://tempuri.org/AgregarLayouts")>
    Sub AgregarLayouts(Layout As PELRERA_ObtieneLayouts)
    <OperationContract(Action:="http://tempuri.org/ModificarLayout")>
    Sub ModificarLayout(Layout As PELRERA_ObtieneLayouts)
    <OperationContract(Action:="http://tempuri.org/ObtieneLayouts")>
    Function ObtieneLayouts(Cliente As Integer) As PELRERA_ObtieneLayouts()
    <OperationContract(Action:="http://tempuri.org/AgregarRelLayout")>
    Sub AgregarRelLayout(ID_Layout As Integer, ID_Cuenta As Integer)
    <OperationContract(Action:="http://tempuri.org/DesasiganrRelLayout")>
    Sub DesasiganrRelLayout(ID_RelLayoutCta As Integer)
    <OperationContract(Action:="http://tempuri.org/VerificaClienteLayouts")>
    Function VerificaClienteLayouts(Cliente As PELRERA_VerificaCtaUGLayout) As PELRERA_VerificaCtaUGLayout()
    <OperationContract(Action:="http://tempuri.org/ObtieneRelLayouts")>
    Function ObtieneRelLayouts(ID_Layout As Integer) As PELRERA_ObtieneRelLayouts()
    <OperationContract(Action:="http://tempuri.org/BusquedaGpoMayor")>
    Function BusquedaGpoMayor(Nombre As String) As PELRERA_BusquedaGpoMayor()
    <OperationContract(Action:="http://tempuri.org/BusquedaGpoFact")>
    Function BusquedaGpoFact(Nombre As String) As PELRERA_BusquedaGpoFact()
    <OperationContract(Action:="http://tempuri.org/BusquedaClientes")>
    Function BusquedaClientes(Nombre As String) As PELRERA_BusquedaClientes()
    <OperationContract(Action:="http://tempuri.org/ObtieneGrupoMayor")>
    Function ObtieneGrupoMayor(ID_GpoMayor As Object) As PELRERA_GruposMayores()
    <OperationContract(Action:="http://tempuri.org/ObtieneGrupoFact")>
    Function ObtieneGrupoFact(ID_GrupoFact As Integer) As PELRERA_GruposFact()
    <OperationContract(Action:="http://tempuri.org/ObtieneCliente")>
    Function ObtieneCliente(clave As Integer) As PELRERA_ObtieneCliente()
    <OperationContract(Action:="http://tempuri.org/ObtieneTransacciones")>
    Function ObtieneTransacciones(TransacParam As PELRERA_Sel_TransaccXFactParam) As PELRERA_Sel_TransaccXFact()
    <OperationContract(Action:="http://tempuri.org/ObtieneFolio")>
    Function ObtieneFolio() As Object
    <OperationContract(Action:="http://tempuri.org/ObtieneFolioB")>
    Function ObtieneFolioB() As Object
    <OperationContract(Action:="http://tempuri.org/ActualizaFolio")>
    Sub ActualizaFolio(FolioActual As Long, Usuario As String, Host As String)
    <OperationContract(Action:="http://tempuri.org/ActualizaFolioB")>
    Sub ActualizaFolioB(FolioActual As Long, Usuario As String, Host As String)
    <OperationContract(Action:="http://tempuri.org/VerificaCtaMaestra")>
    Function VerificaCtaMaestra(CtaMaestra As Integer, GpoFact As Integer) As Object
    <OperationContract(Action:="http://tempuri.org/InsertaCtaMaestra")>
    Sub InsertaCtaMaestra(GpoFact As Integer, CtaMaestra As Long)
    <OperationContract(Action:="http://tempuri.org/InsertaFacDet")>
    Function InsertaFacDet(Detalle As PELRERA_FacturaDet()) As Object
    <OperationContract(Action:="http://tempuri.org/InsertaFacEnc")>
    Sub InsertaFacEnc(DatosFacEnc As PELRERA_FacturaEnc)
    <OperationContract(Action:="http://tempuri.org/ObtienDatosEmisor")>
    Function ObtienDatosEmisor() As PELRERA_ObtieneDatosEmisor()
    <OperationContract(Action:="http://tempuri.org/ObtieneTotalLetra")>
    Function ObtieneTotalLetra(Total As Decimal) As Object
    <OperationContract(Action:="http://tempuri.org/FacturaImpPELRERA")>
    Function FacturaImpPELRERA(Factura As Integer, Folio As String, RFCEmpresa As String) As PELRERA_FacturaImp()
    <OperationContract(Action:="http://tempuri.org/ObtieneCorreosPELRERA")>
    Function ObtieneCorreosPELRERA(Cliente As Integer) As PELRERA_ObtieneCorreos()
    <OperationContract(Action:="http://tempuri.org/InsertEnvioLayout")>
    Sub InsertEnvioLayout(DatosLayout As PELRERA_InsertEnviosLayout)
    <OperationContract(Action:="http://tempuri.org/ObtieneCtaMaestra")>
    Function ObtieneCtaMaestra(GrupoFact As Integer) As Integer
    <OperationContract(Action:="http://tempuri.org/ObtieneTiposPagos")>
    Function ObtieneTiposPagos() As PELRERA_ObtieneTiposPagos()
End Interface

#End Region

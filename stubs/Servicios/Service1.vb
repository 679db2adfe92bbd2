' Part of the stand-in of the two SOAP servers: the Service1 service (/wsPELRERA/Service1.asmx):
' balance receipts, pólizas, customers, groups, layouts, transactions and invoices, on the store (Datos.vb).
Imports System.Globalization
Imports System.ServiceModel
Imports System.Xml
Imports System.Xml.Schema
Imports System.Xml.Serialization

''' <summary>
''' The value of an operation that returns Object, written with xsi:type (xsd:int / xsd:string) as an
''' ASMX service does, so the client gets an Integer or a String.
''' </summary>
Public Class ValorTipado
    Implements IXmlSerializable

    Public Property Valor As Object

    Public Sub New()
    End Sub

    Public Sub New(valor As Object)
        Me.Valor = valor
    End Sub

    Public Function GetSchema() As XmlSchema Implements IXmlSerializable.GetSchema
        Return Nothing
    End Function

    Public Sub ReadXml(reader As XmlReader) Implements IXmlSerializable.ReadXml
        ' Reads every value back as a String whatever xsi:type it carries, while XmlSerializer
        ' reading an Object element typed xsd:int gives an Integer.
        Valor = reader.ReadElementContentAsString()
    End Sub

    Public Sub WriteXml(writer As XmlWriter) Implements IXmlSerializable.WriteXml
        writer.WriteAttributeString("xmlns", "xsd", Nothing, "http://www.w3.org/2001/XMLSchema")
        ' Only an Integer is typed xsd:int here; Long, Decimal, Boolean and every other type is
        ' typed xsd:string, while an ASMX service serializing Object writes the matching XML
        ' Schema type, such as xsd:long or xsd:decimal.
        writer.WriteAttributeString("xsi", "type", "http://www.w3.org/2001/XMLSchema-instance", If(TypeOf Valor Is Integer, "xsd:int", "xsd:string"))
        writer.WriteString(Convert.ToString(Valor, CultureInfo.InvariantCulture))
    End Sub
End Class

Public Class Service1
    Implements IService1

#Region "Auxiliares"

    Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    Private Shared Function Tasa() As Decimal
        Return BD.IVA
    End Function

    Private Shared Function Cuenta(tipo As clsObtenTiposCuenta) As String
        Dim p As String() = tipo.Resultado.Split("-"c)
        Return If(p.Length > 2, p(2), "")
    End Function

    Private Shared Function TipoCuentaDe(tipo As Integer) As clsObtenTiposCuenta
        Return BD.TiposCuenta.FirstOrDefault(Function(t) t.Tipo_Cuenta = tipo)
    End Function

    Private Shared Function NombreUsuario(clave As Integer) As String
        Dim u = BD.Usuarios.FirstOrDefault(Function(x) x.Clave = clave)
        Return If(u Is Nothing, "", u.Usuario)
    End Function

    Private Shared Function NombreEstacion(clave As Integer) As String
        Dim e = BuscaEstacion(clave)
        Return If(e Is Nothing, "", e.Nombre)
    End Function

    Private Shared Function TipoPagoCliente(id As Integer) As String
        Dim t = BD.TiposPagoCliente.FirstOrDefault(Function(x) x.intTipoPago = id)
        Return If(t Is Nothing, "", t.strNombre)
    End Function

    Private Shared Function LeeFecha(s As String, ByRef f As Date) As Boolean
        If String.IsNullOrWhiteSpace(s) Then Return False
        Return Date.TryParseExact(s.Trim(), {"yyyy-MM-dd", "yyyyMMdd", "dd/MM/yyyy", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-dd HH:mm:ss", "dd/MM/yyyy HH:mm:ss"}, Inv, DateTimeStyles.None, f) _
            OrElse Date.TryParse(s, Inv, DateTimeStyles.None, f)
    End Function

    Private Shared Function EnRango(f As Date, ini As Date, fin As Date) As Boolean
        If ini <> Date.MinValue AndAlso f < ini Then Return False
        If fin <> Date.MinValue Then
            If fin.TimeOfDay = TimeSpan.Zero Then fin = fin.AddDays(1).AddTicks(-1)
            If f > fin Then Return False
        End If
        Return True
    End Function

    Private Shared Function Resultado(codigo As Integer, mensaje As String, Optional hayError As Boolean = False) As clsResultado
        Return New clsResultado With {.Codigo = codigo, .Mensaje = mensaje, .Hay_Error = hayError}
    End Function

#End Region

#Region "Catálogos"

    Public Function EstaActivo() As Boolean Implements IService1.EstaActivo
        Return True
    End Function

    Public Function ObtenIVA() As Decimal Implements IService1.ObtenIVA
        Return BD.IVA
    End Function

    Public Function ObtenBancos() As clsObtenBancos() Implements IService1.ObtenBancos
        Return BD.Bancos.ToArray()
    End Function

    Public Function ObtenPelnoRix() As clsObtenPelnoRix() Implements IService1.ObtenPelnoRix
        Return BD.CuentasEmpresa.ToArray()
    End Function

    Public Function ObtenTiposPago() As clsTiposPago() Implements IService1.ObtenTiposPago
        Return BD.TiposPagoRecibo.ToArray()
    End Function

    Public Function ObtenTiposCuenta() As clsObtenTiposCuenta() Implements IService1.ObtenTiposCuenta
        Return BD.TiposCuenta.ToArray()
    End Function

    Public Function ObtenTiposPoliza() As clsObtenTiposPoliza() Implements IService1.ObtenTiposPoliza
        Return BD.TiposPoliza.ToArray()
    End Function

    Public Function ConsultasTiposCorreos() As clsRegistroConsultaCorreo() Implements IService1.ConsultasTiposCorreos
        Return BD.TiposCorreo.ToArray()
    End Function

    Public Function ObtieneTiposPagos() As PELRERA_ObtieneTiposPagos() Implements IService1.ObtieneTiposPagos
        Return BD.TiposPagoCliente.ToArray()
    End Function

    Public Function ObtieneConfiguracionCorreo(Tipo As Integer) As clsConfigCorreo Implements IService1.ObtieneConfiguracionCorreo
        Return If(BD.ConfigCorreo.ElementAtOrDefault(Tipo - 1), New clsConfigCorreo)
    End Function

    Public Function ObtenLetraUsuario(strUsuario As String) As clsObtenLetraUsuario Implements IService1.ObtenLetraUsuario
        Dim u = BD.Usuarios.FirstOrDefault(Function(x) String.Equals(x.Usuario, If(strUsuario, "").Trim(), StringComparison.OrdinalIgnoreCase))
        If u Is Nothing Then Return New clsObtenLetraUsuario
        Return New clsObtenLetraUsuario With {.strLetraFolio = u.LetraFolio, .bitTodasLetras = u.TodasLetras}
    End Function

    Public Function ConsultaDatosUsuario(Usuario As String, Empresa As Integer) As clsDatosUsuario Implements IService1.ConsultaDatosUsuario
        Dim u = BD.Usuarios.FirstOrDefault(Function(x) String.Equals(x.Usuario, If(Usuario, "").Trim(), StringComparison.OrdinalIgnoreCase))
        Dim e = BuscaEstacion(Empresa)
        Return New clsDatosUsuario With {.Clave = If(u Is Nothing, 0, u.Clave), .Zona = If(e Is Nothing, 0, e.Zona)}
    End Function

    Private Shared Function EstacionesDe(LetraFolio As String, bitLetra As Boolean) As IEnumerable(Of Estacion)
        Return BD.Estaciones.Where(Function(e) bitLetra OrElse String.Equals(e.Letra, If(LetraFolio, "").Trim(), StringComparison.OrdinalIgnoreCase))
    End Function

    Public Function ObtenEstaciones(LetraFolio As String, bitLetra As Boolean) As clsObtenEstaciones() Implements IService1.ObtenEstaciones
        Return ObtenEstacionesv2(LetraFolio, bitLetra, 0)
    End Function

    Public Function ObtenEstacionesv2(LetraFolio As String, bitLetra As Boolean, intZona As Integer) As clsObtenEstaciones() Implements IService1.ObtenEstacionesv2
        Return EstacionesDe(LetraFolio, bitLetra).Where(Function(e) intZona = 0 OrElse e.Zona = intZona) _
            .Select(Function(e) New clsObtenEstaciones With {.Reg = e.Clave, .Nombre_C = e.Nombre}).ToArray()
    End Function

    Public Function ObtenZonas(LetraFolio As String, bitLetra As Boolean) As clsObtenZonas() Implements IService1.ObtenZonas
        Dim zonas = EstacionesDe(LetraFolio, bitLetra).Select(Function(e) e.Zona).Distinct().ToList()
        Return BD.Zonas.Where(Function(z) zonas.Contains(z.intZona)).ToArray()
    End Function

    Public Sub GuardarEvento(Empresa As Integer, Estacion As Integer, Usuario As String, Accion As String, Maquina As String) Implements IService1.GuardarEvento
        BD.Eventos.Add(New Evento With {.Empresa = Empresa, .Estacion = Estacion, .Usuario = Usuario, .Accion = Accion, .Maquina = Maquina, .Fecha = Date.Now})
    End Sub

    Public Function ObtieneRFC(Nombre As String, APaterno As String, AMaterno As String, FechaNac As Date) As String Implements IService1.ObtieneRFC
        Return CalculaRFC(Nombre, APaterno, AMaterno, FechaNac)
    End Function

#End Region

#Region "Recibos de saldo"

    Public Function ObtenFolio(Letra As String) As Integer Implements IService1.ObtenFolio
        Dim ultimo As Integer = 0
        BD.FoliosRecibo.TryGetValue(If(Letra, "").Trim().ToUpperInvariant(), ultimo)
        Return ultimo + 1
    End Function

    Public Function BuscaCliente(NombreCliente As String) As clsBuscaCliente() Implements IService1.BuscaCliente
        Return BD.Clientes.Where(Function(c) c.Datos.TipoCliente = "D" AndAlso Contiene(NombreCompleto(c), NombreCliente)) _
            .Select(Function(c) New clsBuscaCliente With {.ClaveCliente = c.Datos.Clave, .NombreCliente = NombreCompleto(c), .Comision = c.Datos.Comision}).ToArray()
    End Function

    Public Function ObtenSaldoCliente(ClaveCliente As Integer) As clsObtenSaldoCliente Implements IService1.ObtenSaldoCliente
        Dim c = Almacen.BuscaCliente(ClaveCliente)
        If c Is Nothing OrElse c.Datos.TipoCliente <> "D" Then Return New clsObtenSaldoCliente
        Return New clsObtenSaldoCliente With {.Nombre = NombreCompleto(c), .ClienteConDV = c.Datos.Clave, .SaldoDisponible = c.Busqueda.SaldoDebito}
    End Function

    Public Function BuscaDatosCliente(Clave As Integer) As clsBuscaDatosCliente Implements IService1.BuscaDatosCliente
        Dim c = Almacen.BuscaCliente(Clave)
        If c Is Nothing Then Return New clsBuscaDatosCliente
        Return New clsBuscaDatosCliente With {.ClaveCliente = c.Datos.Clave, .NombreCliente = NombreCompleto(c), .Comision = c.Datos.Comision, .RFC = c.Datos.RFC}
    End Function

    Private Shared Function Serie(s As String) As String
        Return If(s, "").Trim().ToUpperInvariant()
    End Function

    Public Function ConsultaFactura(Cliente As Integer, LetraFolio As String) As clsUltimaFactura Implements IService1.ConsultaFactura
        Dim r = BD.Recibos.Where(Function(x) x.Cliente = Cliente AndAlso x.Serie = Serie(LetraFolio) AndAlso x.Estatus = 1).OrderByDescending(Function(x) x.Folio).FirstOrDefault()
        If r Is Nothing Then Return New clsUltimaFactura
        Return New clsUltimaFactura With {.TipoPago = r.TipoPago, .Banco = r.Banco, .CuentaDeposito = r.CuentaDestino, .Referencia = r.Referencia,
            .Cuenta = r.Cuenta, .Factura = r.Folio, .Fecha = r.FechaFactura, .Total = r.Total}
    End Function

    Public Function ValidaReferencia(intCliente As Integer, Referencia As String) As Integer Implements IService1.ValidaReferencia
        Return BD.Recibos.Where(Function(x) x.Cliente = intCliente AndAlso x.Estatus = 1 AndAlso String.Equals(x.Referencia.Trim(), If(Referencia, "").Trim(), StringComparison.OrdinalIgnoreCase)).Count()
    End Function

    Public Function GenerarFactura(Datos As clsGenerarFactura) As Integer Implements IService1.GenerarFactura
        Dim c = Almacen.BuscaCliente(Datos.Cliente)
        If c Is Nothing OrElse c.Datos.TipoCliente <> "D" Then Throw New FaultException("El cliente " & Datos.Cliente & " no es cliente de débito")
        If Datos.TotalSinComision <= 0 Then Throw New FaultException("El importe debe ser mayor a cero")
        Dim s As String = Serie(Datos.LetraFolio)
        Dim folio As Integer = ObtenFolio(s)
        BD.FoliosRecibo(s) = folio
        Dim r As New Recibo With {.Serie = s, .Folio = folio, .Cliente = Datos.Cliente, .TipoPago = Datos.TipoPago, .Banco = Datos.Banco,
            .Cuenta = If(Datos.Cuenta, ""), .Referencia = If(Datos.Referencia, ""), .FechaFactura = If(Datos.FechaFactura = Date.MinValue, Date.Now, Datos.FechaFactura),
            .FechaDeposito = Datos.FechaDeposito, .BancoDestino = If(Datos.BancoDestino, ""), .CuentaDestino = If(Datos.CuentaDestino, ""),
            .UsuarioAlta = If(Datos.UsuarioAlta, ""), .MaquinaAlta = If(Datos.MaquinaAlta, ""), .FechaAlta = Date.Now,
            .Recarga = Datos.TotalSinComision, .PorcentajeComision = c.Datos.Comision}
        r.Comision = Math.Round(r.Recarga * r.PorcentajeComision / 100D, 2)
        r.Total = Math.Round(r.Recarga * (1D + r.PorcentajeComision / 100D), 2)
        r.Subtotal = Math.Round(r.Total / (1D + Tasa()), 2)
        r.MontoIVA = r.Total - r.Subtotal
        BD.Recibos.Add(r)
        c.Busqueda.SaldoDebito += r.Recarga
        Return folio
    End Function

    Public Sub InsertaDocumentoRecibos(strClave As String, strLetraFolio As String, intFolio As Integer) Implements IService1.InsertaDocumentoRecibos
        BD.Documentos.Add(New Documento With {.Clave = If(strClave, ""), .Serie = Serie(strLetraFolio), .Folio = intFolio})
    End Sub

    Public Function ObtieneClaveDocumento(strLetraFolio As String, intFolio As Integer) As String Implements IService1.ObtieneClaveDocumento
        Dim d = BD.Documentos.FirstOrDefault(Function(x) x.Serie = Serie(strLetraFolio) AndAlso x.Folio = intFolio)
        Return If(d Is Nothing, "", d.Clave)
    End Function

    Public Function ConsultaRecibos(strLetraFolio As String, intFactura As Integer) As clsConsultaRecibo() Implements IService1.ConsultaRecibos
        Dim clave As String = ObtieneClaveDocumento(strLetraFolio, intFactura)
        Dim folios As List(Of Integer) = If(clave = "", New List(Of Integer) From {intFactura},
            BD.Documentos.Where(Function(x) x.Clave = clave AndAlso x.Serie = Serie(strLetraFolio)).Select(Function(x) x.Folio).ToList())
        Return BD.Recibos.Where(Function(r) r.Serie = Serie(strLetraFolio) AndAlso folios.Contains(r.Folio)).OrderBy(Function(r) r.Folio) _
            .Select(Function(r) New clsConsultaRecibo With {.dblFactura = r.Folio, .intCliente = r.Cliente, .Nombre = NombreDe(r.Cliente), .datFecha = r.FechaFactura, .dblTotal = r.Total}).ToArray()
    End Function

    Private Shared Function NombreDe(clave As Integer) As String
        Dim c = Almacen.BuscaCliente(clave)
        Return If(c Is Nothing, "", NombreCompleto(c))
    End Function

    Public Sub CancelaRecibo(strLetraFolio As String, intFolio As Integer) Implements IService1.CancelaRecibo
        Dim r = BD.Recibos.FirstOrDefault(Function(x) x.Serie = Serie(strLetraFolio) AndAlso x.Folio = intFolio)
        If r Is Nothing Then Throw New FaultException("El recibo " & strLetraFolio & "-" & intFolio & " no existe")
        If r.Estatus = 2 Then Return
        r.Estatus = 2
        r.FechaCancelacion = Date.Now
        Dim c = Almacen.BuscaCliente(r.Cliente)
        If c IsNot Nothing Then c.Busqueda.SaldoDebito -= r.Recarga
    End Sub

    Public Sub CancelaDocumentoRecibos(strClave As String, strLetraFolio As String) Implements IService1.CancelaDocumentoRecibos
        For Each d In BD.Documentos.Where(Function(x) x.Clave = strClave AndAlso x.Serie = Serie(strLetraFolio))
            d.Cancelado = True
        Next
    End Sub

    Public Function ObtenFactura(LetraFolio As String, Factura As Integer) As clsObtenFactura Implements IService1.ObtenFactura
        Dim r = BD.Recibos.FirstOrDefault(Function(x) x.Serie = Serie(LetraFolio) AndAlso x.Folio = Factura)
        If r Is Nothing Then Return New clsObtenFactura
        Dim c = Almacen.BuscaCliente(r.Cliente)
        Return New clsObtenFactura With {.Empresa = If(c Is Nothing, 0, c.Datos.NoEmpr), .LetraFolio = r.Serie, .Factura = r.Folio, .Cliente = r.Cliente,
            .Fecha = r.FechaFactura, .SubTotal = r.Subtotal, .MontoIva = r.MontoIVA, .Total = r.Total, .PorcentajeIva = Tasa() * 100D,
            .CantidadLetra = ImporteConLetra(r.Total), .PorcentajeComision = r.PorcentajeComision, .Estatus = r.Estatus,
            .FechaCancelacion = r.FechaCancelacion, .UsuarioAlta = r.UsuarioAlta, .FechaAlta = r.FechaAlta, .MaquinaAlta = r.MaquinaAlta,
            .TipoPago = NombreTipoPago(r.TipoPago), .Banco = NombreBanco(r.Banco), .Cuenta = r.Cuenta, .Referencia = r.Referencia,
            .FechaSaldoAplicado = r.FechaAlta}
    End Function

    Private Shared Function NombreTipoPago(id As Integer) As String
        Dim t = BD.TiposPagoRecibo.FirstOrDefault(Function(x) x.TipoPago = id)
        Return If(t Is Nothing, "", t.Nombre)
    End Function

    Private Shared Function NombreBanco(id As Integer) As String
        Dim b = BD.Bancos.FirstOrDefault(Function(x) x.Banco = id)
        Return If(b Is Nothing, "", b.NombreBanco)
    End Function

    Public Function BuscarDatosFactura(intEmpresa As Integer, strLetraFolio As String, dblFactura As Double) As clsBuscarDatosFactura() Implements IService1.BuscarDatosFactura
        Dim r = BD.Recibos.FirstOrDefault(Function(x) x.Serie = Serie(strLetraFolio) AndAlso x.Folio = CInt(dblFactura))
        If r Is Nothing Then Return {}
        Dim c = Almacen.BuscaCliente(r.Cliente)
        Dim est = If(BuscaEstacion(c.Datos.NoEmpr), New Estacion)
        Dim em = BD.Emisor
        Dim lineas As New List(Of Tuple(Of Integer, String, Decimal)) From {Tuple.Create(1, em.ProductoRecarga, r.Recarga)}
        If r.Comision > 0 Then lineas.Add(Tuple.Create(2, em.ProductoComision, r.Comision))
        Dim leyenda = Function(i As Integer) If(em.Leyendas.ElementAtOrDefault(i), "")
        Return lineas.Select(Function(l) New clsBuscarDatosFactura With {
            .intEmpresa = intEmpresa, .strLetraFolio = r.Serie, .dblFacturas = r.Folio, .datFecha = r.FechaFactura, .lngCliente = r.Cliente,
            .strRFC = c.Datos.RFC, .strNombreFiscal = NombreCompleto(c), .strDireccion = Direccion(c.Datos.Calle, c.Datos.NoExterior, c.Datos.NoInterior, ""),
            .strColonia = c.Datos.Colonia, .strCodigo = c.Datos.CP.ToString(), .strTelefono = c.Datos.Tel1, .strNomCiudad = c.Datos.Ciudad,
            .dblCantidadPartida = 1, .intProducto = l.Item1, .strNomProducto = l.Item2, .dblPrecioU = l.Item3,
            .SubTotalPartida = Math.Round(l.Item3 / (1D + Tasa()), 2), .TotalPartida = l.Item3,
            .dblSubTotalFactura = r.Subtotal, .dblMontoIVAFactura = r.MontoIVA, .dblTotalFactura = r.Total, .dblPtajeIVAFactura = Tasa() * 100D,
            .strCantLetra = ImporteConLetra(r.Total), .strObservaciones = r.Referencia, .strTipoPago = NombreTipoPago(r.TipoPago),
            .DomicilioEmp = em.Datos.strDireccion, .CDEmp = em.Datos.strCiudad, .CPEmp = em.Datos.strCP, .RFCEmp = em.Datos.strRFC, .web = em.Web,
            .NomSucursal = est.Nombre, .DirSucursal = est.Direccion, .CDSucursal = est.Ciudad, .CPSucursal = est.CP, .TelSucursal = est.Telefono,
            .Leyenda1 = leyenda(0), .Leyenda2 = leyenda(1), .Leyenda3 = leyenda(2), .Leyenda4 = leyenda(3), .Leyenda5 = leyenda(4), .Leyenda6 = leyenda(5)}).ToArray()
    End Function

    Public Function ObtieneCorreosAlertaSaldo(Cliente As Integer) As String() Implements IService1.ObtieneCorreosAlertaSaldo
        Return BD.Correos.Where(Function(c) c.intCliente = Cliente AndAlso c.intTipoCorreo = BD.TipoCorreoAlerta).Select(Function(c) c.strCorreo).ToArray()
    End Function

#End Region

#Region "Listados de recibos"

    Private Shared Function FiltraRecibos(serieTxt As String, ini As Integer, fin As Integer, fIni As String, fFin As String, cliente As Integer,
                                          estatus As Integer, zona As Integer, referencia As String, empresa As Integer) As List(Of Recibo)
        Dim d1, d2 As Date
        Dim hayIni As Boolean = LeeFecha(fIni, d1), hayFin As Boolean = LeeFecha(fFin, d2)
        Return BD.Recibos.Where(Function(r)
                                    Dim c = Almacen.BuscaCliente(r.Cliente)
                                    Dim est = If(c Is Nothing, Nothing, BuscaEstacion(c.Datos.NoEmpr))
                                    If Serie(serieTxt) <> "" AndAlso r.Serie <> Serie(serieTxt) Then Return False
                                    If ini > 0 AndAlso r.Folio < ini Then Return False
                                    If fin > 0 AndAlso r.Folio > fin Then Return False
                                    If hayIni AndAlso r.FechaFactura.Date < d1.Date Then Return False
                                    If hayFin AndAlso r.FechaFactura.Date > d2.Date Then Return False
                                    If cliente > 0 AndAlso r.Cliente <> cliente Then Return False
                                    If estatus > 0 AndAlso r.Estatus <> estatus Then Return False
                                    If zona > 0 AndAlso (est Is Nothing OrElse est.Zona <> zona) Then Return False
                                    If empresa > 0 AndAlso (c Is Nothing OrElse c.Datos.NoEmpr <> empresa) Then Return False
                                    If Not String.IsNullOrWhiteSpace(referencia) AndAlso Not Contiene(r.Referencia, referencia) Then Return False
                                    Return True
                                End Function).OrderBy(Function(r) r.Serie).ThenBy(Function(r) r.Folio).ToList()
    End Function

    Private Shared Function Listado(Datos As clsListadoFacturasReferenciaEntrada, conReferencia As Boolean) As clsListadoFacturasReferencia()
        If Datos Is Nothing Then Datos = New clsListadoFacturasReferenciaEntrada
        Dim zona As Integer = 0
        Integer.TryParse(Datos.intZona, zona)
        Dim lista = FiltraRecibos(Datos.strLetraFolio, CInt(Datos.dblFacturaIni), CInt(Datos.dblFacturaFin), Datos.datFechaIni, Datos.datFechaFin,
                                  Datos.intCliente, Datos.intEstatus, zona, If(conReferencia, Datos.strReferencia, ""), Datos.NoEmpresa)
        Return lista.Select(Function(r)
                                Dim c = Almacen.BuscaCliente(r.Cliente)
                                Dim est = If(If(c Is Nothing, Nothing, BuscaEstacion(c.Datos.NoEmpr)), New Estacion)
                                Dim z = BD.Zonas.FirstOrDefault(Function(x) x.intZona = est.Zona)
                                Return New clsListadoFacturasReferencia With {.strLetraFolio = r.Serie, .dblFactura = r.Folio,
                                    .Cliente = r.Cliente & " - " & NombreDe(r.Cliente), .strNombreEstacion = est.Nombre, .Recarga = r.Recarga, .Comision = r.Comision,
                                    .dblTotal = r.Total, .strDescripcionEstatus = If(r.Estatus = 1, "ACTIVA", "CANCELADA"), .TipoPago = NombreTipoPago(r.TipoPago),
                                    .Banco = NombreBanco(r.Banco), .Cuenta = r.Cuenta, .strReferencia = r.Referencia, .datFecha = r.FechaFactura,
                                    .intZona = est.Zona, .strZona = If(z Is Nothing, "", z.strDescripcion), .FechaInicio = Datos.datFechaIni, .FechaFin = Datos.datFechaFin,
                                    .FacturaInicio = CInt(Datos.dblFacturaIni), .FacturaFin = CInt(Datos.dblFacturaFin), .BancoDestino = r.BancoDestino,
                                    .TipoReporte = If(conReferencia, "REFERENCIA", "GENERAL"), .NombreEstacionFactura = Datos.NombreEstacionFactura, .ClienteFactura = Datos.ClienteFactura}
                            End Function).ToArray()
    End Function

    Public Function ListadoFacturas(Datos As clsListadoFacturasReferenciaEntrada) As clsListadoFacturasReferencia() Implements IService1.ListadoFacturas
        Return Listado(Datos, False)
    End Function

    Public Function ListadoFacturasReferencia(Datos As clsListadoFacturasReferenciaEntrada) As clsListadoFacturasReferencia() Implements IService1.ListadoFacturasReferencia
        Return Listado(Datos, True)
    End Function

    Public Function ListadoFacturasResumido(Datos As clsListadoFacturasResumido) As clsListadoFacturasResumido() Implements IService1.ListadoFacturasResumido
        If Datos Is Nothing Then Datos = New clsListadoFacturasResumido
        Dim lista = FiltraRecibos(Datos.strLetraFolio, Datos.dblFacturaIni, Datos.dblFacturaFin, Datos.datFechaIni, Datos.datFechaFin, Datos.intCliente, Datos.intEstatus, Datos.intZona, "", 0)
        Dim d1, d2 As Date
        LeeFecha(Datos.datFechaIni, d1) : LeeFecha(Datos.datFechaFin, d2)
        Return lista.GroupBy(Function(r) r.Cliente).Select(Function(g)
                                                               Dim c = Almacen.BuscaCliente(g.Key)
                                                               Return New clsListadoFacturasResumido With {.strLetraFolio = Datos.strLetraFolio, .ClaveCliente = g.Key, .Cliente = NombreDe(g.Key),
                                                                   .CantidadAplicaciones = g.Count(), .Recarga = g.Sum(Function(r) r.Recarga), .Comision = g.Sum(Function(r) r.Comision), .Total = g.Sum(Function(r) r.Total),
                                                                   .Estacion = If(c Is Nothing, "", NombreEstacion(c.Datos.NoEmpr)), .ClienteEnc = If(Datos.intCliente > 0, NombreDe(Datos.intCliente), ""),
                                                                   .FechaIniEnc = d1, .FechaFinEnc = d2, .FacturaIniEnc = Datos.dblFacturaIni, .FacturaFinEnc = Datos.dblFacturaFin}
                                                           End Function).ToArray()
    End Function

    Public Function ListadoFacturasDeposito(Datos As clsListadoFacturasDeposito) As clsListadoFacturasDeposito() Implements IService1.ListadoFacturasDeposito
        If Datos Is Nothing Then Datos = New clsListadoFacturasDeposito
        Dim lista = FiltraRecibos(Datos.strLetraFolio, Datos.dblFacturaIni, Datos.dblFacturaFin, Datos.datFechaIni, Datos.datFechaFin, Datos.intCliente, Datos.intEstatus, Datos.intZona, "", 0)
        Dim d1, d2 As Date
        LeeFecha(Datos.datFechaIni, d1) : LeeFecha(Datos.datFechaFin, d2)
        Return lista.Select(Function(r)
                                Dim c = Almacen.BuscaCliente(r.Cliente)
                                Return New clsListadoFacturasDeposito With {.strLetraFolio = r.Serie, .Cliente = r.Cliente & " - " & NombreDe(r.Cliente),
                                    .Recarga = r.Recarga, .Comision = r.Comision, .dblTotal = r.Total, .Banco = NombreBanco(r.Banco), .Referencia = r.Referencia,
                                    .datFecha = r.FechaFactura, .strBancoDestino = r.BancoDestino, .Estacion = If(c Is Nothing, "", NombreEstacion(c.Datos.NoEmpr)),
                                    .ClienteEnc = If(Datos.intCliente > 0, NombreDe(Datos.intCliente), ""), .FechaIniEnc = d1, .FechaFinEnc = d2,
                                    .FacturaIniEnc = Datos.dblFacturaIni, .FacturaFinEnc = Datos.dblFacturaFin}
                            End Function).ToArray()
    End Function

#End Region

#Region "Pólizas"

    Public Sub InsertaPartidaPoliza(PartidaPoliza As clsPartidaPoliza) Implements IService1.InsertaPartidaPoliza
        Dim p = PartidaPoliza
        If p.intTipoCuenta = 0 Then
            Dim t = BD.TiposCuenta.FirstOrDefault(Function(x) Cuenta(x) = If(p.strCuenta, "").Trim())
            If t IsNot Nothing Then p.intTipoCuenta = t.Tipo_Cuenta
        End If
        p.strLetraFolio = Serie(p.strLetraFolio)
        p.intPartida = BD.PartidasPoliza.Where(Function(x) x.strFecha = p.strFecha AndAlso x.strLetraFolio = p.strLetraFolio).Count() + 1
        BD.PartidasPoliza.Add(p)
    End Sub

    Public Function SelecionaPartidasPoliza(Fecha As String, LetraFolio As String) As clsPartidaPoliza() Implements IService1.SelecionaPartidasPoliza
        Return BD.PartidasPoliza.Where(Function(x) x.strFecha = If(Fecha, "").Trim() AndAlso x.strLetraFolio = Serie(LetraFolio)).ToArray()
    End Function

    Public Function Poliza(intTipo As Integer, datFecha As Date, LetraFolio As String) As clsPoliza() Implements IService1.Poliza
        Dim recibos = BD.Recibos.Where(Function(r) r.Serie = Serie(LetraFolio) AndAlso r.Estatus = 1 AndAlso r.FechaFactura.Date = datFecha.Date).ToList()
        If recibos.Count = 0 Then Return {}
        Dim tipoPol = BD.TiposPoliza.FirstOrDefault(Function(t) t.intTipo = intTipo)
        Dim referencia As String = String.Join("-", recibos.Select(Function(r) r.Folio)) & "-"
        Dim iva As Decimal = recibos.Sum(Function(r) r.MontoIVA)
        Dim comision As Decimal = recibos.Sum(Function(r) Math.Round(r.Comision / (1D + Tasa()), 2))
        Dim saldo As Decimal = recibos.Sum(Function(r) r.Total) - iva - comision
        Dim lineas As New List(Of clsPoliza)
        For Each par In {Tuple.Create(43, saldo), Tuple.Create(45, iva), Tuple.Create(50, comision)}
            If par.Item2 = 0 Then Continue For
            Dim t = If(TipoCuentaDe(par.Item1), New clsObtenTiposCuenta With {.Tipo_Cuenta = par.Item1})
            lineas.Add(New clsPoliza With {.datFecha = datFecha.Date, .strTipoPoliza = If(tipoPol Is Nothing, "", tipoPol.strTipoPol),
                .strFolioPoliza = datFecha.ToString("yyyyMMdd"), .Cuenta = Cuenta(t), .intTipoCuenta = t.Tipo_Cuenta, .Descripcion = t.Nombre,
                .Referencia = referencia, .Debe = 0, .Haber = CDbl(par.Item2), .intTipo = intTipo})
        Next
        Return lineas.ToArray()
    End Function

    Private Shared Function MismaPoliza(p As clsPolizasEnc, intPeriodo As Integer, strPoliza As String, intEstacion As Integer) As Boolean
        Return p.intPeriodo = intPeriodo AndAlso p.strPoliza = If(strPoliza, "") AndAlso (intEstacion = 0 OrElse p.intEstacion = intEstacion)
    End Function

    Public Sub PolizasEnc(Datos As clsPolizasEnc) Implements IService1.PolizasEnc
        BD.PolizasEnc.RemoveAll(Function(p) MismaPoliza(p, Datos.intPeriodo, Datos.strPoliza, Datos.intEstacion) AndAlso p.intEstacion = Datos.intEstacion)
        BD.PolizasDet.RemoveAll(Function(p) MismaPoliza(p, Datos.intPeriodo, Datos.strPoliza, Datos.intEstacion) AndAlso p.intEstacion = Datos.intEstacion)
        BD.PolizasEnc.Add(Datos)
    End Sub

    Public Sub PolizasDetalle(Datos As clsPolizasEnc) Implements IService1.PolizasDetalle
        Datos.intPartida = BD.PolizasDet.Where(Function(p) MismaPoliza(p, Datos.intPeriodo, Datos.strPoliza, Datos.intEstacion) AndAlso p.intEstacion = Datos.intEstacion).Count() + 1
        BD.PolizasDet.Add(Datos)
    End Sub

    Private Shared Function TipoCodif(p As clsPolizasEnc) As Integer
        Dim n As Integer
        Integer.TryParse(If(p.strTipoCodif1, "").Trim(), n)
        Return n
    End Function

    Public Function PolizaPrevia(intPeriodo As Integer, strPoliza As String, intEstacion As Integer) As clsPolizaPrevia() Implements IService1.PolizaPrevia
        Return BD.PolizasDet.Where(Function(p) MismaPoliza(p, intPeriodo, strPoliza, intEstacion)).OrderBy(Function(p) p.intPartida) _
            .Select(Function(p) New clsPolizaPrevia With {.intPeriodo = p.intPeriodo, .strPoliza = p.strPoliza, .dtmFecha = p.dtmFecha, .intPartida = p.intPartida,
                .Cuenta = p.strCuenta, .intTipoCuenta = TipoCodif(p), .Descripcion = p.strDescripcion, .Referencia = p.strReferncia,
                .Debe = If(p.intCargo = 0, p.dblImporte, 0), .Haber = If(p.intCargo = 1, p.dblImporte, 0), .intEstacion = p.intEstacion}).ToArray()
    End Function

    Public Function ReportePoliza(intPeriodo As Integer, strPoliza As String, Estacion As Integer, NombreEstacion As String) As clsReportePoliza() Implements IService1.ReportePoliza
        Dim enc = BD.PolizasEnc.FirstOrDefault(Function(p) MismaPoliza(p, intPeriodo, strPoliza, Estacion))
        Return BD.PolizasDet.Where(Function(p) MismaPoliza(p, intPeriodo, strPoliza, Estacion)).OrderBy(Function(p) p.intPartida) _
            .Select(Function(p) New clsReportePoliza With {.intPeriodo = p.intPeriodo, .strPoliza = p.strPoliza, .dtmFecha = p.dtmFecha, .intPartida = p.intPartida,
                .strCuenta = p.strCuenta, .intTipoCuenta = TipoCodif(p), .strDescripcion = p.strDescripcion, .strReferencia = p.strReferncia,
                .dblCargo = If(p.intCargo = 0, p.dblImporte, 0), .dblAbono = If(p.intCargo = 1, p.dblImporte, 0),
                .NombreReporte = If(enc Is Nothing, "", enc.strDescripcion), .Estacion = If(NombreEstacion, "")}).ToArray()
    End Function

#End Region

#Region "Clientes"

    Public Function ConsultasClientes(Busqueda As String, TipoBusqueda As Tipo_Busqueda) As clsRegistroConsulta() Implements IService1.ConsultasClientes
        Dim clave As Integer
        Return BD.Clientes.Where(Function(c)
                                     Select Case TipoBusqueda
                                         Case Tipo_Busqueda.Clave : Return Integer.TryParse(If(Busqueda, "").Trim(), clave) AndAlso c.Datos.Clave = clave
                                         Case Tipo_Busqueda.RFC : Return Contiene(c.Datos.RFC, Busqueda)
                                         Case Else : Return Contiene(NombreCompleto(c), Busqueda)
                                     End Select
                                 End Function) _
            .Select(Function(c) New clsRegistroConsulta With {.Clave = c.Datos.Clave, .RFC = c.Datos.RFC, .Nombre = NombreCompleto(c), .Resultado = c.Datos.Clave & "|" & NombreCompleto(c)}).ToArray()
    End Function

    Public Function ConsultasEmpresas(Busqueda As String, TipoBusqueda As Tipo_Busqueda) As clsRegistroConsulta() Implements IService1.ConsultasEmpresas
        Dim clave As Integer
        Return BD.Estaciones.Where(Function(e)
                                       Select Case TipoBusqueda
                                           Case Tipo_Busqueda.Clave : Return Integer.TryParse(If(Busqueda, "").Trim(), clave) AndAlso e.Clave = clave
                                           Case Tipo_Busqueda.RFC : Return Contiene(e.RFC, Busqueda)
                                           Case Else : Return Contiene(e.Nombre, Busqueda)
                                       End Select
                                   End Function) _
            .Select(Function(e) New clsRegistroConsulta With {.Clave = e.Clave, .RFC = e.RFC, .Nombre = e.Nombre, .Resultado = e.Clave & "|" & e.Nombre}).ToArray()
    End Function

    Private Shared Function Ficha(c As ClienteReg) As clsResultadoBusqueda
        Dim b = c.Busqueda
        b.NomCompleto = NombreCompleto(c)
        b.NomEmp = NombreEstacion(c.Datos.NoEmpr)
        b.NombreEmpresaBase = NombreEstacion(c.Datos.NoEmprBase)
        If c.Apoderado.datFechaNac < New Date(1900, 1, 1) Then c.Apoderado.datFechaNac = New Date(1900, 1, 1)
        Return New clsResultadoBusqueda With {.DatosCliente = c.Datos, .DatosBusqueda = b, .DatosAnexo = c.Anexo, .DatosApoderado = c.Apoderado,
            .DatosCorreos = BD.Correos.Where(Function(x) x.intCliente = c.Datos.Clave).ToArray()}
    End Function

    Public Function ConsultaCliente(Clave As Integer) As clsResultadoBusqueda Implements IService1.ConsultaCliente
        Dim c = Almacen.BuscaCliente(Clave)
        If c Is Nothing Then Return New clsResultadoBusqueda With {.DatosCorreos = {}}
        Return Ficha(c)
    End Function

    Public Function ConsultaClienteRFC(RFC As String) As clsResultadoBusqueda Implements IService1.ConsultaClienteRFC
        Dim c = BD.Clientes.Where(Function(x) String.Equals(x.Datos.RFC, If(RFC, "").Trim(), StringComparison.OrdinalIgnoreCase)).OrderByDescending(Function(x) x.Datos.Clave).FirstOrDefault()
        If c Is Nothing Then Return New clsResultadoBusqueda With {.DatosCorreos = {}}
        Return Ficha(c)
    End Function

    Public Function Cliente(DatosCliente As clsDatosCliente) As clsResultado Implements IService1.Cliente
        Dim d = DatosCliente
        If d Is Nothing OrElse String.IsNullOrWhiteSpace(d.Nombre) Then Return Resultado(0, "El nombre del cliente es obligatorio", True)
        If String.IsNullOrWhiteSpace(d.RFC) Then Return Resultado(0, "El RFC del cliente es obligatorio", True)
        If d.NoEmpr <> 0 AndAlso BuscaEstacion(d.NoEmpr) Is Nothing Then Return Resultado(0, "La estación " & d.NoEmpr & " no existe", True)
        Dim c As ClienteReg
        If d.Clave = 0 Then
            d.Clave = NuevoId(BD.Clientes.Select(Function(x) x.Datos.Clave))
            c = New ClienteReg
            c.Busqueda.FechaAlta = Date.Now
            c.Busqueda.NomUsu = NombreUsuario(d.Usuario)
            BD.Clientes.Add(c)
        Else
            c = Almacen.BuscaCliente(d.Clave)
            If c Is Nothing Then Return Resultado(d.Clave, "El cliente " & d.Clave & " no existe", True)
            c.Busqueda.FechaModificacion = Date.Now
            c.Busqueda.Modifico = d.Usuario
            c.Busqueda.NomMod = NombreUsuario(d.Usuario)
        End If
        d.RFC = d.RFC.Trim().ToUpperInvariant()
        c.Datos = d
        UltimoCliente = d.Clave
        Return Resultado(d.Clave, "Cliente guardado")
    End Function

    ''' <summary>The customer an annex or representative attaches to: the last saved one if it has that RFC, else the newest with it.</summary>
    Private Shared Function ClientePorRFC(rfc As String) As ClienteReg
        rfc = If(rfc, "").Trim()
        Dim c = Almacen.BuscaCliente(UltimoCliente)
        If c IsNot Nothing AndAlso String.Equals(c.Datos.RFC, rfc, StringComparison.OrdinalIgnoreCase) Then Return c
        Return BD.Clientes.Where(Function(x) String.Equals(x.Datos.RFC, rfc, StringComparison.OrdinalIgnoreCase)).OrderByDescending(Function(x) x.Datos.Clave).FirstOrDefault()
    End Function

    Public Function Anexo(DatosAnexo As clsDatosAnexo) As clsResultado Implements IService1.Anexo
        Dim c = ClientePorRFC(DatosAnexo.strRFC)
        If c Is Nothing Then Return Resultado(0, "No existe un cliente con el RFC " & DatosAnexo.strRFC, True)
        c.Anexo = DatosAnexo
        Return Resultado(c.Datos.Clave, "Anexo guardado")
    End Function

    Public Function Apoderado(DatosApoderado As clsDatosApoderado) As clsResultado Implements IService1.Apoderado
        Dim c = ClientePorRFC(DatosApoderado.strRFC)
        If c Is Nothing Then Return Resultado(0, "No existe un cliente con el RFC " & DatosApoderado.strRFC, True)
        c.Apoderado = DatosApoderado
        Return Resultado(c.Datos.Clave, "Apoderado guardado")
    End Function

    Public Function BorraCliente(Clave As Integer, RFC As String) As clsResultado Implements IService1.BorraCliente
        Dim n As Integer = BD.Clientes.RemoveAll(Function(c) c.Datos.Clave = Clave AndAlso String.Equals(c.Datos.RFC, If(RFC, "").Trim(), StringComparison.OrdinalIgnoreCase))
        If n = 0 Then Return Resultado(Clave, "El cliente " & Clave & " no existe", True)
        BD.Correos.RemoveAll(Function(x) x.intCliente = Clave)
        Return Resultado(Clave, "Cliente borrado")
    End Function

    Public Function Correo(DatosCorreo As clsDatosCorreo) As clsResultado Implements IService1.Correo
        Dim d = DatosCorreo
        If Almacen.BuscaCliente(d.intCliente) Is Nothing Then Return Resultado(0, "El cliente " & d.intCliente & " no existe", True)
        If String.IsNullOrWhiteSpace(d.strCorreo) Then Return Resultado(0, "El correo está vacío", True)
        If d.intId = 0 Then
            UltimoCorreo = Math.Max(UltimoCorreo + 1, NuevoId(BD.Correos.Select(Function(x) x.intId)))
            d.intId = UltimoCorreo
            BD.Correos.Add(d)
        Else
            Dim i As Integer = BD.Correos.FindIndex(Function(x) x.intId = d.intId)
            If i < 0 Then Return Resultado(d.intId, "El correo " & d.intId & " no existe", True)
            BD.Correos(i) = d
        End If
        Return Resultado(d.intId, "Correo guardado")
    End Function

    Public Function BorraCorreo(Id As Integer) As clsResultado Implements IService1.BorraCorreo
        If BD.Correos.RemoveAll(Function(x) x.intId = Id) = 0 Then Return Resultado(Id, "El correo " & Id & " no existe", True)
        Return Resultado(Id, "Correo borrado")
    End Function

#End Region

#Region "Grupos mayores"

    Public Function ObtieneGruposMayores() As PELRERA_GruposMayores() Implements IService1.ObtieneGruposMayores
        Return BD.GruposMayores.ToArray()
    End Function

    Public Sub AgregaGrupoMayor(GrupoMayor As String) Implements IService1.AgregaGrupoMayor
        If String.IsNullOrWhiteSpace(GrupoMayor) Then Throw New FaultException("El nombre del grupo es obligatorio")
        BD.GruposMayores.Add(New PELRERA_GruposMayores With {.ID_GrupoMayor = NuevoId(BD.GruposMayores.Select(Function(g) g.ID_GrupoMayor)), .Nombre = GrupoMayor.Trim(), .FechaAlta = Date.Now})
    End Sub

    Public Sub ModificarGrupoMayor(GrupoMayor As PELRERA_GruposMayores) Implements IService1.ModificarGrupoMayor
        Dim i As Integer = BD.GruposMayores.FindIndex(Function(g) g.ID_GrupoMayor = GrupoMayor.ID_GrupoMayor)
        If i < 0 Then Throw New FaultException("El grupo mayor " & GrupoMayor.ID_GrupoMayor & " no existe")
        GrupoMayor.FechaAlta = BD.GruposMayores(i).FechaAlta
        BD.GruposMayores(i) = GrupoMayor
    End Sub

    Public Function ObtieneGrupoMayor(ID_GpoMayor As Object) As PELRERA_GruposMayores() Implements IService1.ObtieneGrupoMayor
        Dim id As Integer
        If ID_GpoMayor Is Nothing OrElse Not Integer.TryParse(Convert.ToString(ID_GpoMayor, Inv), id) Then Return {}
        Return BD.GruposMayores.Where(Function(g) g.ID_GrupoMayor = id).ToArray()
    End Function

    Public Function BusquedaGpoMayor(Nombre As String) As PELRERA_BusquedaGpoMayor() Implements IService1.BusquedaGpoMayor
        Return BD.GruposMayores.Where(Function(g) Contiene(g.Nombre, Nombre)).Select(Function(g) New PELRERA_BusquedaGpoMayor With {.ID_GrupoMayor = g.ID_GrupoMayor, .Nombre = g.Nombre}).ToArray()
    End Function

    Public Sub AnadirGpoFactGpoMayor(ID_GpoMayor As Integer, ID_GpoFact As Integer) Implements IService1.AnadirGpoFactGpoMayor
        If Not BD.GruposMayores.Any(Function(g) g.ID_GrupoMayor = ID_GpoMayor) Then Throw New FaultException("El grupo mayor " & ID_GpoMayor & " no existe")
        If Not BD.GruposFact.Any(Function(g) g.ID_GrupoFact = ID_GpoFact) Then Throw New FaultException("El grupo " & ID_GpoFact & " no existe")
        If BD.RelGposMayores.Any(Function(r) r.A = ID_GpoMayor AndAlso r.B = ID_GpoFact) Then Return
        BD.RelGposMayores.Add(New Relacion With {.ID = NuevoId(BD.RelGposMayores.Select(Function(r) r.ID)), .A = ID_GpoMayor, .B = ID_GpoFact})
    End Sub

    Public Sub DesagruparGpoFactGpoMayo(ID_RelGposFactGposMayo As Integer) Implements IService1.DesagruparGpoFactGpoMayo
        BD.RelGposMayores.RemoveAll(Function(r) r.ID = ID_RelGposFactGposMayo)
    End Sub

    Public Function ObtieneRelGposFactGposMayo(ID_GrupoMayor As Integer) As PELRERA_ObtieneRelGposFactGposMay() Implements IService1.ObtieneRelGposFactGposMayo
        Return BD.RelGposMayores.Where(Function(r) r.A = ID_GrupoMayor).Select(Function(r) New PELRERA_ObtieneRelGposFactGposMay With {
            .ID_RelGposFactGposMayo = r.ID, .ID_GrupoFact = r.B, .Nombre = If(BD.GruposFact.FirstOrDefault(Function(g) g.ID_GrupoFact = r.B)?.Nombre, "")}).ToArray()
    End Function

    ''' <summary>0 already in a major group; 1 unknown group; 2 may be added.</summary>
    Public Function VerificaGrupoFact(ID_GrupoFact As PELRERA_VerifcaGrupoFact) As PELRERA_VerifcaGrupoFact() Implements IService1.VerificaGrupoFact
        Dim id As Integer = If(ID_GrupoFact Is Nothing, 0, ID_GrupoFact.ID_GrupoFact)
        Dim codigo As Integer = If(Not BD.GruposFact.Any(Function(g) g.ID_GrupoFact = id), 1, If(BD.RelGposMayores.Any(Function(r) r.B = id), 0, 2))
        Return {New PELRERA_VerifcaGrupoFact With {.ID_GrupoFact = codigo}}
    End Function

#End Region

#Region "Grupos de facturación"

    Private Shared Function ConDireccion(g As PELRERA_GruposFact) As PELRERA_GruposFact
        g.DIRECCION = Direccion(g.Calle, g.NumeroExt, g.NumeroInt, g.Colonia)
        g.TipoPago = If(g.intTipoPago = 0, g.TipoPago, TipoPagoCliente(g.intTipoPago))
        Return g
    End Function

    Public Function ObtieneGruposFact() As PELRERA_GruposFact() Implements IService1.ObtieneGruposFact
        Return BD.GruposFact.ToArray()
    End Function

    Public Function ObtieneGrupoFact(ID_GrupoFact As Integer) As PELRERA_GruposFact() Implements IService1.ObtieneGrupoFact
        Return BD.GruposFact.Where(Function(g) g.ID_GrupoFact = ID_GrupoFact).ToArray()
    End Function

    Public Function BusquedaGpoFact(Nombre As String) As PELRERA_BusquedaGpoFact() Implements IService1.BusquedaGpoFact
        Return BD.GruposFact.Where(Function(g) Contiene(g.Nombre, Nombre)).Select(Function(g) New PELRERA_BusquedaGpoFact With {.ID_GrupoFact = g.ID_GrupoFact, .Nombre = g.Nombre}).ToArray()
    End Function

    Public Sub AgregaGrupoFact(GrupoFact As PELRERA_GruposFact) Implements IService1.AgregaGrupoFact
        If String.IsNullOrWhiteSpace(GrupoFact.Nombre) Then Throw New FaultException("El nombre del grupo es obligatorio")
        GrupoFact.ID_GrupoFact = NuevoId(BD.GruposFact.Select(Function(g) g.ID_GrupoFact))
        GrupoFact.FechaAlta = Date.Now
        GrupoFact.CtaMaestra = 0
        BD.GruposFact.Add(ConDireccion(GrupoFact))
    End Sub

    Public Sub ModificarGrupoFact(GrupoFact As PELRERA_GruposFact) Implements IService1.ModificarGrupoFact
        Dim i As Integer = BD.GruposFact.FindIndex(Function(g) g.ID_GrupoFact = GrupoFact.ID_GrupoFact)
        If i < 0 Then Throw New FaultException("El grupo " & GrupoFact.ID_GrupoFact & " no existe")
        GrupoFact.CtaMaestra = BD.GruposFact(i).CtaMaestra
        GrupoFact.FechaAlta = BD.GruposFact(i).FechaAlta
        BD.GruposFact(i) = ConDireccion(GrupoFact)
    End Sub

    ''' <summary>The last row carries the code in Clave: 0 already in a group; 1 unknown account; 2 may be added.</summary>
    Public Function VerificaCliente(Cliente As PELRERA_VerificaCtaUG) As PELRERA_VerificaCtaUG() Implements IService1.VerificaCliente
        Dim clave As Integer = If(Cliente Is Nothing, 0, Cliente.Clave)
        Dim codigo As Integer = If(Almacen.BuscaCliente(clave) Is Nothing, 1, If(GrupoDe(clave) <> 0, 0, 2))
        Return {New PELRERA_VerificaCtaUG With {.Clave = codigo}}
    End Function

    Public Sub AnadirCtaGpoFact(ID_GrupoFact As Integer, ID_CtaUG As Integer) Implements IService1.AnadirCtaGpoFact
        If Not BD.GruposFact.Any(Function(g) g.ID_GrupoFact = ID_GrupoFact) Then Throw New FaultException("El grupo " & ID_GrupoFact & " no existe")
        If Almacen.BuscaCliente(ID_CtaUG) Is Nothing Then Throw New FaultException("La cuenta " & ID_CtaUG & " no existe")
        If GrupoDe(ID_CtaUG) <> 0 Then Throw New FaultException("La cuenta " & ID_CtaUG & " ya pertenece a un grupo")
        BD.RelCtasGpos.Add(New Relacion With {.ID = NuevoId(BD.RelCtasGpos.Select(Function(r) r.ID)), .A = ID_GrupoFact, .B = ID_CtaUG})
    End Sub

    Public Function ObtieneRelCtasGpos(ID_GrupoFact As Integer) As PELRERA_ObtieneRelCtasGpos() Implements IService1.ObtieneRelCtasGpos
        Return BD.RelCtasGpos.Where(Function(r) r.A = ID_GrupoFact).Select(Function(r) New PELRERA_ObtieneRelCtasGpos With {.ID_RelCtasGposFact = r.ID, .clave = r.B, .Nombre = NombreDe(r.B)}).ToArray()
    End Function

    ''' <summary>1 the account is the group's master (kept); 2 removed; 0 unknown link.</summary>
    Public Function DesagruparCtaGpoFact(ID_RelCtasGposFact As Integer) As Object Implements IService1.DesagruparCtaGpoFact
        Dim r = BD.RelCtasGpos.FirstOrDefault(Function(x) x.ID = ID_RelCtasGposFact)
        If r Is Nothing Then Return New ValorTipado(0)
        Dim g = BD.GruposFact.FirstOrDefault(Function(x) x.ID_GrupoFact = r.A)
        If g IsNot Nothing AndAlso g.CtaMaestra = r.B Then Return New ValorTipado(1)
        BD.RelCtasGpos.Remove(r)
        Return New ValorTipado(2)
    End Function

    ''' <summary>1 unknown account; 2 exists and is a member; 3 exists, not a member.</summary>
    Public Function VerificaCtaMaestra(CtaMaestra As Integer, GpoFact As Integer) As Object Implements IService1.VerificaCtaMaestra
        If Almacen.BuscaCliente(CtaMaestra) Is Nothing Then Return New ValorTipado(1)
        Return New ValorTipado(If(BD.RelCtasGpos.Any(Function(r) r.A = GpoFact AndAlso r.B = CtaMaestra), 2, 3))
    End Function

    Public Sub InsertaCtaMaestra(GpoFact As Integer, CtaMaestra As Long) Implements IService1.InsertaCtaMaestra
        Dim g = BD.GruposFact.FirstOrDefault(Function(x) x.ID_GrupoFact = GpoFact)
        If g Is Nothing Then Throw New FaultException("El grupo " & GpoFact & " no existe")
        g.CtaMaestra = CInt(CtaMaestra)
    End Sub

    Public Function ObtieneCtaMaestra(GrupoFact As Integer) As Integer Implements IService1.ObtieneCtaMaestra
        Dim g = BD.GruposFact.FirstOrDefault(Function(x) x.ID_GrupoFact = GrupoFact)
        Return If(g Is Nothing, 0, g.CtaMaestra)
    End Function

    Public Function ObtieneCliente(clave As Integer) As PELRERA_ObtieneCliente() Implements IService1.ObtieneCliente
        Dim c = Almacen.BuscaCliente(clave)
        If c Is Nothing Then Return {}
        Dim d = c.Datos
        Return {New PELRERA_ObtieneCliente With {.clave = d.Clave, .NOMBRE = NombreCompleto(c), .RFC = d.RFC, .Calle = d.Calle, .Colonia = d.Colonia,
            .Ciudad = d.Ciudad, .Estado = d.Estado, .CP = d.CP, .NoExterior = d.NoExterior, .intTipoPago = d.intTipoPago, .strCtaPago = d.strCtaPago,
            .DIRECCION = Direccion(d.Calle, d.NoExterior, d.NoInterior, d.Colonia), .TipoPago = TipoPagoCliente(d.intTipoPago), .GrupoFact = GrupoDe(d.Clave)}}
    End Function

    Public Function BusquedaClientes(Nombre As String) As PELRERA_BusquedaClientes() Implements IService1.BusquedaClientes
        Return BD.Clientes.Where(Function(c) Contiene(NombreCompleto(c), Nombre)).Select(Function(c) New PELRERA_BusquedaClientes With {.clave = c.Datos.Clave, .Nombre = NombreCompleto(c)}).ToArray()
    End Function

    Public Function ObtieneCorreosPELRERA(Cliente As Integer) As PELRERA_ObtieneCorreos() Implements IService1.ObtieneCorreosPELRERA
        Return BD.Correos.Where(Function(c) c.intCliente = Cliente AndAlso c.intTipoCorreo = BD.TipoCorreoFactura).Select(Function(c) New PELRERA_ObtieneCorreos With {.Correo = c.strCorreo}).ToArray()
    End Function

#End Region

#Region "Layouts"

    Public Function ObtieneExtensionesLayout() As PELRERA_ExtensionesLayout() Implements IService1.ObtieneExtensionesLayout
        Return BD.Extensiones.ToArray()
    End Function

    Private Shared Function ConExtension(l As PELRERA_ObtieneLayouts) As PELRERA_ObtieneLayouts
        Dim e = BD.Extensiones.FirstOrDefault(Function(x) x.ID_Extension = l.Tipo)
        If e Is Nothing Then Throw New FaultException("El tipo de layout " & l.Tipo & " no existe")
        l.Extension = e.Descripcion
        Return l
    End Function

    Public Sub AgregarLayouts(Layout As PELRERA_ObtieneLayouts) Implements IService1.AgregarLayouts
        If String.IsNullOrWhiteSpace(Layout.Nombre) Then Throw New FaultException("El nombre del layout es obligatorio")
        Layout.ID_Layout = NuevoId(BD.Layouts.Select(Function(l) l.ID_Layout))
        Layout.FechaAlta = Date.Now
        BD.Layouts.Add(ConExtension(Layout))
    End Sub

    Public Sub ModificarLayout(Layout As PELRERA_ObtieneLayouts) Implements IService1.ModificarLayout
        Dim i As Integer = BD.Layouts.FindIndex(Function(l) l.ID_Layout = Layout.ID_Layout)
        If i < 0 Then Throw New FaultException("El layout " & Layout.ID_Layout & " no existe")
        Layout.FechaAlta = BD.Layouts(i).FechaAlta
        BD.Layouts(i) = ConExtension(Layout)
    End Sub

    Public Function ObtieneLayouts(Cliente As Integer) As PELRERA_ObtieneLayouts() Implements IService1.ObtieneLayouts
        If Cliente = 0 Then Return BD.Layouts.ToArray()
        Dim ids = BD.RelLayouts.Where(Function(r) r.B = Cliente).Select(Function(r) r.A).ToList()
        Return BD.Layouts.Where(Function(l) ids.Contains(l.ID_Layout)).ToArray()
    End Function

    Public Function ObtieneRelLayouts(ID_Layout As Integer) As PELRERA_ObtieneRelLayouts() Implements IService1.ObtieneRelLayouts
        Return BD.RelLayouts.Where(Function(r) r.A = ID_Layout).Select(Function(r) New PELRERA_ObtieneRelLayouts With {.ID_RelLayoutCta = r.ID, .clave = r.B, .Nombre = NombreDe(r.B)}).ToArray()
    End Function

    ''' <summary>The last row carries the code in Clave: 0 already linked to the layout; 1 unknown account; 2 may be linked.</summary>
    Public Function VerificaClienteLayouts(Cliente As PELRERA_VerificaCtaUGLayout) As PELRERA_VerificaCtaUGLayout() Implements IService1.VerificaClienteLayouts
        Dim clave As Integer = If(Cliente Is Nothing, 0, Cliente.Clave)
        Dim layout As Integer = If(Cliente Is Nothing, 0, Cliente.ID_Layout)
        Dim codigo As Integer = If(Almacen.BuscaCliente(clave) Is Nothing, 1, If(BD.RelLayouts.Any(Function(r) r.A = layout AndAlso r.B = clave), 0, 2))
        Return {New PELRERA_VerificaCtaUGLayout With {.Clave = codigo, .ID_Layout = layout}}
    End Function

    Public Sub AgregarRelLayout(ID_Layout As Integer, ID_Cuenta As Integer) Implements IService1.AgregarRelLayout
        If Not BD.Layouts.Any(Function(l) l.ID_Layout = ID_Layout) Then Throw New FaultException("El layout " & ID_Layout & " no existe")
        If Almacen.BuscaCliente(ID_Cuenta) Is Nothing Then Throw New FaultException("La cuenta " & ID_Cuenta & " no existe")
        If BD.RelLayouts.Any(Function(r) r.A = ID_Layout AndAlso r.B = ID_Cuenta) Then Return
        BD.RelLayouts.Add(New Relacion With {.ID = NuevoId(BD.RelLayouts.Select(Function(r) r.ID)), .A = ID_Layout, .B = ID_Cuenta})
    End Sub

    Public Sub DesasiganrRelLayout(ID_RelLayoutCta As Integer) Implements IService1.DesasiganrRelLayout
        BD.RelLayouts.RemoveAll(Function(r) r.ID = ID_RelLayoutCta)
    End Sub

    Private Shared Function LineasFactura(LetraFolio As String, intFactura As Integer) As List(Of PELRERA_FacturaDet)
        Return BD.FacturasDet.Where(Function(l) l.strLetraFolio = Serie(LetraFolio) AndAlso l.intNoFactura = intFactura).OrderBy(Function(l) l.intPartida).ToList()
    End Function

    Private Shared Function Campos(l As PELRERA_FacturaDet) As String()
        Return {l.strLetraFolio & "-" & l.intNoFactura, l.intPartida.ToString(), l.Fecha.ToString("yyyy-MM-dd HH:mm", Inv), l.NoEs.ToString(), l.NoVehiculo.ToString(),
            l.strDescripcion, l.dblCantidad.ToString("0.00", Inv), l.dblPrecioU.ToString("0.0000", Inv), l.dblSubtotal.ToString("0.00", Inv),
            l.dblMontoIVA.ToString("0.00", Inv), l.dblTotal.ToString("0.00", Inv)}
    End Function

    Private Shared ReadOnly Columnas As String() = {"Folio", "Partida", "Fecha", "Estacion", "Vehiculo", "Producto", "Litros", "Precio", "Subtotal", "IVA", "Total"}

    Public Function GeneraLayoutTXT(LetraFolio As String, intFactura As Integer, SP As String, [extension] As String) As PELRERA_LayoutResult() Implements IService1.GeneraLayoutTXT
        Dim sep As String = If(String.Equals(SP, "sp_LayoutTXT", StringComparison.OrdinalIgnoreCase), "|", ",")
        Return LineasFactura(LetraFolio, intFactura).Select(Function(l) New PELRERA_LayoutResult With {.row = String.Join(sep, Campos(l))}).ToArray()
    End Function

    Public Function GeneraLayoutXLSX(LetraFolio As String, intFactura As Integer, SP As String, [extension] As String) As Object Implements IService1.GeneraLayoutXLSX
        Dim lineas = LineasFactura(LetraFolio, intFactura)
        If lineas.Count = 0 Then Return New ValorTipado("")
        Dim sb As New System.Text.StringBuilder
        Dim fila = Sub(valores As String())
                       sb.Append("<row>")
                       For i As Integer = 0 To Columnas.Length - 1
                           sb.Append("<" & Columnas(i) & ">" & System.Security.SecurityElement.Escape(valores(i)) & "</" & Columnas(i) & ">")
                       Next
                       sb.Append("</row>")
                   End Sub
        For Each l In lineas : fila(Campos(l)) : Next
        fila({"TOTAL", "", "", "", "", "", lineas.Sum(Function(l) l.dblCantidad).ToString("0.00", Inv), "", lineas.Sum(Function(l) l.dblSubtotal).ToString("0.00", Inv),
              lineas.Sum(Function(l) l.dblMontoIVA).ToString("0.00", Inv), lineas.Sum(Function(l) l.dblTotal).ToString("0.00", Inv)})
        Return New ValorTipado(sb.ToString())
    End Function

    Public Sub InsertEnvioLayout(DatosLayout As PELRERA_InsertEnviosLayout) Implements IService1.InsertEnvioLayout
        BD.EnviosLayout.Add(DatosLayout)
    End Sub

#End Region

#Region "Transacciones y facturas"

    Public Function ObtieneTransacciones(TransacParam As PELRERA_Sel_TransaccXFactParam) As PELRERA_Sel_TransaccXFact() Implements IService1.ObtieneTransacciones
        Dim p = If(TransacParam, New PELRERA_Sel_TransaccXFactParam With {.Todos = 1, .Magna = 1, .Premium = 1, .Diesel = 1})
        Dim pct As Decimal = BD.Emisor.Datos.dblPtajeIva
        Dim lista As New List(Of PELRERA_Sel_TransaccXFact)
        For Each t In BD.Transacciones.Where(Function(x) Not x.Facturada).OrderBy(Function(x) x.Fecha)
            Dim c = Almacen.BuscaCliente(t.NoCliente)
            Dim est = If(BuscaEstacion(t.NoEs), New Estacion)
            Dim grupo As Integer = GrupoDe(t.NoCliente)
            If p.Todos <> 1 Then
                If p.NoCliente <> 0 AndAlso t.NoCliente <> p.NoCliente Then Continue For
                If p.GrupoFact <> 0 AndAlso grupo <> p.GrupoFact Then Continue For
                If p.GrupoMayor <> 0 AndAlso Not BD.RelGposMayores.Any(Function(r) r.A = p.GrupoMayor AndAlso r.B = grupo) Then Continue For
            End If
            If p.FiltraRangosFecha = 1 Then
                If t.Fecha.Date < p.FechaInicial.Date OrElse t.Fecha.Date > p.FechaFinal.Date Then Continue For
            ElseIf p.FechaCorte <> Date.MinValue AndAlso t.Fecha.Date > p.FechaCorte.Date Then
                Continue For
            End If
            If p.NoVehiculo_Ini <> 0 AndAlso t.NoVehiculo < p.NoVehiculo_Ini Then Continue For
            If p.NoVehiculo_Fin <> 0 AndAlso t.NoVehiculo > p.NoVehiculo_Fin Then Continue For
            If p.TipoEstacion <> 0 AndAlso est.Tipo <> p.TipoEstacion Then Continue For
            If p.DiaFacturacion <> 0 AndAlso (c Is Nothing OrElse c.DiaFacturacion <> p.DiaFacturacion) Then Continue For
            If Not ((t.NoProducto = 1 AndAlso p.Magna = 1) OrElse (t.NoProducto = 2 AndAlso p.Premium = 1) OrElse (t.NoProducto = 3 AndAlso p.Diesel = 1)) Then Continue For
            Dim subtotal As Decimal = Math.Round(t.Pesos / (1D + pct / 100D), 2)
            Dim comPct As Decimal = If(c Is Nothing, 0D, c.ComisionFact)
            Dim subCom As Decimal = Math.Round(subtotal * comPct / 100D, 2)
            Dim ivaCom As Decimal = Math.Round(subCom * pct / 100D, 2)
            Dim g = BD.GruposFact.FirstOrDefault(Function(x) x.ID_GrupoFact = grupo)
            lista.Add(New PELRERA_Sel_TransaccXFact With {.NoCliente = t.NoCliente, .Nombre = NombreDe(t.NoCliente), .NoVehiculo = t.NoVehiculo, .Fecha = t.Fecha,
                .Litros = t.Litros, .Pesos = t.Pesos, .NoEs = t.NoEs, .Notransacc = t.Notransacc, .NoProducto = t.NoProducto, .Consecutivo = t.Consecutivo,
                .bitFacturaGrupo = grupo <> 0, .ID_GrupoFact = grupo, .Excluir = False, .NombreGrupo = If(g Is Nothing, "", g.Nombre),
                .dblPrecioU = If(t.Litros = 0, 0, Math.Round(subtotal / t.Litros, 4)), .dblIVA = pct, .dblMontoIVA = t.Pesos - subtotal, .dblSubtotal = subtotal,
                .dblTotal = t.Pesos, .strDescripcion = If(BD.Productos.FirstOrDefault(Function(x) x.Id = t.NoProducto)?.Nombre, ""), .TotalLetra = ImporteConLetra(t.Pesos),
                .bitFactComisionSeparado = c IsNot Nothing AndAlso c.FactComisionSeparado, .SubtotalComision = subCom, .IvaComision = ivaCom, .TotalComision = subCom + ivaCom,
                .bitLayout = BD.RelLayouts.Any(Function(r) r.B = t.NoCliente), .ClaveEstacion = est.ClaveEstacion, .RFC_Estacion = est.RFC})
        Next
        Return lista.ToArray()
    End Function

    Public Function ObtieneFolio() As Object Implements IService1.ObtieneFolio
        Return New ValorTipado(BD.FolioFacturaA)
    End Function

    Public Function ObtieneFolioB() As Object Implements IService1.ObtieneFolioB
        Return New ValorTipado(BD.FolioFacturaB)
    End Function

    Public Sub ActualizaFolio(FolioActual As Long, Usuario As String, Host As String) Implements IService1.ActualizaFolio
        BD.FolioFacturaA = CInt(Math.Max(BD.FolioFacturaA, FolioActual))
    End Sub

    Public Sub ActualizaFolioB(FolioActual As Long, Usuario As String, Host As String) Implements IService1.ActualizaFolioB
        BD.FolioFacturaB = CInt(Math.Max(BD.FolioFacturaB, FolioActual))
    End Sub

    Public Function ObtieneTotalLetra(Total As Decimal) As Object Implements IService1.ObtieneTotalLetra
        Return New ValorTipado(ImporteConLetra(Total))
    End Function

    Public Function ObtienDatosEmisor() As PELRERA_ObtieneDatosEmisor() Implements IService1.ObtienDatosEmisor
        Return {BD.Emisor.Datos}
    End Function

    Public Function InsertaFacDet(Detalle As PELRERA_FacturaDet()) As Object Implements IService1.InsertaFacDet
        For Each l In If(Detalle, {})
            l.strLetraFolio = Serie(l.strLetraFolio)
            BD.FacturasDet.RemoveAll(Function(x) x.strRFCEmpresa = l.strRFCEmpresa AndAlso x.strLetraFolio = l.strLetraFolio AndAlso x.intNoFactura = l.intNoFactura AndAlso x.intPartida = l.intPartida)
            BD.FacturasDet.Add(l)
            If l.intTransaccion <> 0 Then
                Dim t = BD.Transacciones.FirstOrDefault(Function(x) x.Notransacc = l.intTransaccion AndAlso x.NoEs = l.NoEs)
                If t IsNot Nothing Then t.Facturada = True
            End If
        Next
        Return New ValorTipado("OK")
    End Function

    Public Sub InsertaFacEnc(DatosFacEnc As PELRERA_FacturaEnc) Implements IService1.InsertaFacEnc
        Dim f = DatosFacEnc
        f.strLetraFolio = Serie(f.strLetraFolio)
        If f.datFechaAlta = Date.MinValue Then f.datFechaAlta = Date.Now
        BD.FacturasEnc.RemoveAll(Function(x) x.strRFCEmpresa = f.strRFCEmpresa AndAlso x.strLetraFolio = f.strLetraFolio AndAlso x.intNoFactura = f.intNoFactura)
        f.intID = NuevoId(BD.FacturasEnc.Select(Function(x) x.intID))
        BD.FacturasEnc.Add(f)
    End Sub

    Public Function EstatusFacturas() As PELRERA_EstatusFacturas() Implements IService1.EstatusFacturas
        Return BD.EstatusFacturas.ToArray()
    End Function

    Private Shared Function TextoEstatus(estatus As Integer) As String
        Select Case estatus
            Case 1 : Return "Activa"
            Case 2 : Return "Cancelada"
            Case Else : Return "Error"
        End Select
    End Function

    Public Function FacturasRealizadas(Param As PELRERA_FacturasRealizadasParam) As PELRERA_FacturasRealizadas() Implements IService1.FacturasRealizadas
        Dim p = If(Param, New PELRERA_FacturasRealizadasParam)
        Return BD.FacturasEnc.Where(Function(f) (Serie(p.LetraFolio) = "" OrElse f.strLetraFolio = Serie(p.LetraFolio)) _
                AndAlso (p.intNoFacturaIni = 0 OrElse f.intNoFactura >= p.intNoFacturaIni) AndAlso (p.intNoFacturaFin = 0 OrElse f.intNoFactura <= p.intNoFacturaFin) _
                AndAlso (p.intCliente = 0 OrElse f.intCliente = p.intCliente) AndAlso (p.intGrupoFact = 0 OrElse f.intGrupoFact = p.intGrupoFact) _
                AndAlso EnRango(f.datFechaAlta, p.FechIni.Date, p.FechFin) AndAlso (p.intEstatus = 0 OrElse f.intEstatus = p.intEstatus)) _
            .OrderBy(Function(f) f.strLetraFolio).ThenBy(Function(f) f.intNoFactura) _
            .Select(Function(f) New PELRERA_FacturasRealizadas With {.Cliente = f.intCliente, .NomCliente = f.strNombreCliente, .Serie = f.strLetraFolio,
                .Folio = f.intNoFactura, .Subtotal = f.dblSubtotal, .IVA = f.dblMontoIVA, .Total = f.dblTotal, .Fecha = f.datFechaAlta, .Estatus = TextoEstatus(f.intEstatus)}).ToArray()
    End Function

    Public Sub CancelarFactura(LetraFolio As String, intFactura As Integer) Implements IService1.CancelarFactura
        Dim f = BD.FacturasEnc.FirstOrDefault(Function(x) x.strLetraFolio = Serie(LetraFolio) AndAlso x.intNoFactura = intFactura)
        If f Is Nothing Then Throw New FaultException("La factura " & LetraFolio & "-" & intFactura & " no existe")
        If f.intEstatus <> 1 Then Throw New FaultException("La factura " & LetraFolio & "-" & intFactura & " no está activa")
        f.intEstatus = 2
        ' Its transactions become billable again.
        For Each l In BD.FacturasDet.Where(Function(x) x.strRFCEmpresa = f.strRFCEmpresa AndAlso x.strLetraFolio = f.strLetraFolio AndAlso x.intNoFactura = f.intNoFactura AndAlso x.intTransaccion <> 0)
            Dim t = BD.Transacciones.FirstOrDefault(Function(x) x.Notransacc = l.intTransaccion AndAlso x.NoEs = l.NoEs)
            If t IsNot Nothing Then t.Facturada = False
        Next
    End Sub

    Public Function ExtractorPELRERA(ExtractorParam As PELRERA_ExtractorParam) As PELRERA_Extractor() Implements IService1.ExtractorPELRERA
        Dim p = If(ExtractorParam, New PELRERA_ExtractorParam)
        Return BD.FacturasEnc.Where(Function(f) (Serie(p.LetraFolio) = "" OrElse f.strLetraFolio = Serie(p.LetraFolio)) _
                AndAlso (p.intNoFacturaIni = 0 OrElse f.intNoFactura >= p.intNoFacturaIni) AndAlso (p.intNoFacturaFin = 0 OrElse f.intNoFactura <= p.intNoFacturaFin) _
                AndAlso (p.intCliente = 0 OrElse f.intCliente = p.intCliente) AndAlso (p.intGrupoFact = 0 OrElse f.intGrupoFact = p.intGrupoFact) _
                AndAlso EnRango(f.datFechaAlta, p.FechIni, p.FechFin)) _
            .OrderBy(Function(f) f.intNoFactura) _
            .Select(Function(f) New PELRERA_Extractor With {.strRFCEmpresa = f.strRFCEmpresa, .strLetraFolio = f.strLetraFolio, .intNoFactura = f.intNoFactura}).ToArray()
    End Function

    ''' <summary>Print rows of an invoice: one per stored line.</summary>
    Public Shared Function FilasImpresion(Factura As Integer, LetraFolio As String, RFCEmpresa As String) As List(Of FacturaIMPECN)
        Dim f = BD.FacturasEnc.FirstOrDefault(Function(x) x.intNoFactura = Factura AndAlso x.strLetraFolio = Serie(LetraFolio) AndAlso
                                                  (String.IsNullOrEmpty(RFCEmpresa) OrElse String.Equals(x.strRFCEmpresa, RFCEmpresa.Trim(), StringComparison.OrdinalIgnoreCase)))
        If f Is Nothing Then Return New List(Of FacturaIMPECN)
        Dim n = Function(d As Decimal) d.ToString("0.00", Inv)
        Return BD.FacturasDet.Where(Function(l) l.strRFCEmpresa = f.strRFCEmpresa AndAlso l.strLetraFolio = f.strLetraFolio AndAlso l.intNoFactura = f.intNoFactura) _
            .OrderBy(Function(l) l.intPartida) _
            .Select(Function(l) New FacturaIMPECN With {.NoFactura = f.intNoFactura.ToString(), .LetraFolio = f.strLetraFolio, .NoEmpresa = f.intEmpresa.ToString(),
                .NombreEmpresa = f.strNomEmpresa, .DireccionEmpresa = f.strDirEmpresa, .CiudadEmpresa = f.strCiudadEmpresa, .CPEmpresa = f.strCPEmpresa,
                .RFCEmpresa = f.strRFCEmpresa, .NoEstacion = l.NoEs.ToString(), .NombreEstacion = NombreEstacion(l.NoEs), .ClaveSIIC = l.ClaveEstacion,
                .DireccionEstacion = If(BuscaEstacion(l.NoEs)?.Direccion, ""), .CiudadEstacion = If(BuscaEstacion(l.NoEs)?.Ciudad, ""), .CPEstacion = If(BuscaEstacion(l.NoEs)?.CP, ""),
                .RFC = f.strRFCCliente, .NombreFiscal = f.strNombreCliente, .Direccion = f.strDirCliente, .CiudadCliente = f.strCiudadCliente, .CPCliente = f.strCPCliente,
                .IVA = n(f.dblIVA), .MontoIVA = n(f.dblMontoIVA), .Subtotal = n(f.dblSubtotal), .Total = n(f.dblTotal), .Observaciones = f.strObservaciones,
                .TipoPago = f.strTipoPago, .CuentaPago = f.strCuentaPago, .TotalLetra = f.strTotalLetra, .FechaEmision = f.datFechaAlta.ToString("yyyy-MM-ddTHH:mm:ss", Inv),
                .Partida = l.intPartida.ToString(), .Unidad = "LITRO", .Cantidad = n(l.dblCantidad), .PrecioU = l.dblPrecioU.ToString("0.0000", Inv),
                .DetMontoIVA = n(l.dblMontoIVA), .DetSubtotal = n(l.dblSubtotal), .DetTotal = n(l.dblTotal), .Descripcion = l.strDescripcion,
                .lngCliente = f.intCliente.ToString(), .CFDI = f.intCFDI, .NoOperador = l.NoVehiculo.ToString(), .UnidadECN = l.NoVehiculo.ToString()}).ToList()
    End Function

    Public Function FacturaImpPELRERA(Factura As Integer, Folio As String, RFCEmpresa As String) As PELRERA_FacturaImp() Implements IService1.FacturaImpPELRERA
        Return FilasImpresion(Factura, Folio, RFCEmpresa).Select(Function(r) New PELRERA_FacturaImp With {.NoFactura = r.NoFactura, .lngCliente = r.lngCliente,
            .Tipo = If(r.LetraFolio = "B", 2, 1), .LetraFolio = r.LetraFolio, .NoEmpresa = r.NoEmpresa, .NombreEmpresa = r.NombreEmpresa, .DireccionEmpresa = r.DireccionEmpresa,
            .CiudadEmpresa = r.CiudadEmpresa, .CPEmpresa = r.CPEmpresa, .RFCEmpresa = r.RFCEmpresa, .NoEstacion = r.NoEstacion, .NombreEstacion = r.NombreEstacion,
            .ClaveSIIC = r.ClaveSIIC, .DireccionEstacion = r.DireccionEstacion, .CiudadEstacion = r.CiudadEstacion, .CPEstacion = r.CPEstacion, .RFC = r.RFC,
            .NombreFiscal = r.NombreFiscal, .Direccion = r.Direccion, .CiudadCliente = r.CiudadCliente, .CPCliente = r.CPCliente, .IVA = r.IVA, .MontoIVA = r.MontoIVA,
            .Subtotal = r.Subtotal, .Total = r.Total, .Observaciones = r.Observaciones, .TipoPago = r.TipoPago, .CuentaPago = r.CuentaPago, .TotalLetra = r.TotalLetra,
            .FechaEmision = r.FechaEmision, .Partida = r.Partida, .Unidad = r.Unidad, .Cantidad = r.Cantidad, .PrecioU = r.PrecioU, .DetMontoIVA = r.DetMontoIVA,
            .DetSubtotal = r.DetSubtotal, .DetTotal = r.DetTotal, .Descripcion = r.Descripcion, .CFDI = r.CFDI}).ToArray()
    End Function

#End Region

End Class

' Part of the stand-in of the two SOAP servers: the invoicing service (/FacturacionServices/wsFacturacion.asmx):
' catalogs, invoice e-mail queue, an invoice's ZIP and print rows, on the same store as Service1.
Imports System.IO
Imports System.IO.Compression
Imports System.ServiceModel
Imports System.Xml.Linq
Imports System.Xml.Serialization

#Region "Contrato"

<XmlType([Namespace]:="http://tempuri.org/")>
Public Enum Catalogos
    Identificaciones
    Actividades
    Giros
    Paises
End Enum

<XmlType([Namespace]:="http://tempuri.org/")>
Public Class CatalogoGenerico
    Public Property Clave As String = ""
    Public Property Valor As String = ""
End Class

''' <summary>Print row of an invoice (the shape of src/FacturaIMPECN.vb).</summary>
<XmlType([Namespace]:="http://tempuri.org/")>
Public Class FacturaIMPECN
    Public Property NoFactura As String = ""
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
    Public lngCliente As String = ""
    Public Property FolioFiscalSAT As String = ""
    Public Property CertificadoSAT As String = ""
    Public Property FechaCertificadoSAT As String = ""
    Public Property FechaEmisionSAT As String = ""
    Public Property SelloSAT As String = ""
    Public Property CFDI As Integer
    Public Property CodigoQR As Byte()
    Public Property Retencion As Decimal
    Public Property NoOperador As String = ""
    Public Property UnidadECN As String = ""
    Public Property Sellos As String = ""
    Public Property Entrega As String = ""
    Public Property Pagare As String = ""
End Class

<ServiceContract([Namespace]:="http://tempuri.org/", Name:="wsFacturacionSoap"), XmlSerializerFormat>
Public Interface IwsFacturacion
    <OperationContract(Action:="http://tempuri.org/ObtenerCatalogo")>
    Function ObtenerCatalogo(catalogo As Catalogos) As CatalogoGenerico()
    <OperationContract(Action:="http://tempuri.org/AgregarEnvio")>
    Sub AgregarEnvio(LetraFolio As String, NoFactura As Integer, Correo As String, RFCEmpresa As String)
    <OperationContract(Action:="http://tempuri.org/ObtenerArchivoZIP")>
    Function ObtenerArchivoZIP(Claves As String()) As Byte()
    <OperationContract(Action:="http://tempuri.org/ObtieneDatosFacturaImp")>
    Function ObtieneDatosFacturaImp(Factura As Integer, LetraFolio As String, RFCEmpresa As String) As FacturaIMPECN()
End Interface

#End Region

Public Class wsFacturacion
    Implements IwsFacturacion

    Public Function ObtenerCatalogo(catalogo As Catalogos) As CatalogoGenerico() Implements IwsFacturacion.ObtenerCatalogo
        Dim c = BD.Catalogos.FirstOrDefault(Function(x) x.Nombre = catalogo.ToString())
        Return If(c Is Nothing, {}, c.Filas.ToArray())
    End Function

    Public Sub AgregarEnvio(LetraFolio As String, NoFactura As Integer, Correo As String, RFCEmpresa As String) Implements IwsFacturacion.AgregarEnvio
        If String.IsNullOrWhiteSpace(Correo) Then Throw New FaultException("El correo está vacío")
        If Not BD.FacturasEnc.Any(Function(f) f.strLetraFolio = If(LetraFolio, "").Trim().ToUpperInvariant() AndAlso f.intNoFactura = NoFactura) Then
            Throw New FaultException("La factura " & LetraFolio & "-" & NoFactura & " no existe")
        End If
        BD.EnviosCorreo.Add(New EnvioCorreo With {.LetraFolio = LetraFolio, .NoFactura = NoFactura, .Correo = Correo.Trim(), .RFCEmpresa = If(RFCEmpresa, ""), .Fecha = Date.Now})
    End Sub

    ''' <summary>
    ''' A ZIP holding "&lt;key&gt;.xml" (header and lines) for each key "&lt;RFC&gt;-&lt;Serie&gt;-&lt;Folio&gt;".
    ''' </summary>
    Public Function ObtenerArchivoZIP(Claves As String()) As Byte() Implements IwsFacturacion.ObtenerArchivoZIP
        Using ms As New MemoryStream()
            Using zip As New ZipArchive(ms, ZipArchiveMode.Create, True)
                For Each clave In If(Claves, {})
                    Dim p As String() = If(clave, "").Split("-"c)
                    Dim folio As Integer
                    If p.Length < 3 OrElse Not Integer.TryParse(p(p.Length - 1), folio) Then Throw New FaultException("Clave de factura no válida: " & clave)
                    Dim rfc As String = String.Join("-", p.Take(p.Length - 2))
                    Dim serie As String = p(p.Length - 2).ToUpperInvariant()
                    Dim f = BD.FacturasEnc.FirstOrDefault(Function(x) x.strRFCEmpresa = rfc AndAlso x.strLetraFolio = serie AndAlso x.intNoFactura = folio)
                    If f Is Nothing Then Throw New FaultException("La factura " & clave & " no existe")
                    Dim lineas = BD.FacturasDet.Where(Function(l) l.strRFCEmpresa = rfc AndAlso l.strLetraFolio = serie AndAlso l.intNoFactura = folio).OrderBy(Function(l) l.intPartida)
                    Dim xml As New XElement("Factura",
                        New XAttribute("RFCEmisor", f.strRFCEmpresa), New XAttribute("Serie", f.strLetraFolio), New XAttribute("Folio", f.intNoFactura),
                        New XAttribute("Fecha", f.datFechaAlta.ToString("yyyy-MM-ddTHH:mm:ss")), New XAttribute("Estatus", f.intEstatus),
                        New XElement("Receptor", New XAttribute("Cliente", f.intCliente), New XAttribute("RFC", f.strRFCCliente), New XAttribute("Nombre", f.strNombreCliente)),
                        New XElement("Conceptos", lineas.Select(Function(l) New XElement("Concepto",
                            New XAttribute("Partida", l.intPartida), New XAttribute("Descripcion", l.strDescripcion), New XAttribute("Cantidad", l.dblCantidad),
                            New XAttribute("PrecioU", l.dblPrecioU), New XAttribute("Subtotal", l.dblSubtotal), New XAttribute("IVA", l.dblMontoIVA), New XAttribute("Total", l.dblTotal)))),
                        New XElement("Totales", New XAttribute("Subtotal", f.dblSubtotal), New XAttribute("IVA", f.dblMontoIVA), New XAttribute("Total", f.dblTotal),
                            New XAttribute("TotalLetra", f.strTotalLetra)))
                    Using w As New StreamWriter(zip.CreateEntry(clave & ".xml").Open())
                        Dim doc As New XDocument(New XDeclaration("1.0", "utf-8", Nothing), xml)
                        doc.Save(w)
                    End Using
                Next
            End Using
            Return ms.ToArray()
        End Using
    End Function

    Public Function ObtieneDatosFacturaImp(Factura As Integer, LetraFolio As String, RFCEmpresa As String) As FacturaIMPECN() Implements IwsFacturacion.ObtieneDatosFacturaImp
        Return Service1.FilasImpresion(Factura, LetraFolio, RFCEmpresa).ToArray()
    End Function

End Class

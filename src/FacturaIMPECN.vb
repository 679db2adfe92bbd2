''' <summary>
''' Holds one invoice as a flat record with no logic, placing issuer, station, customer, totals and
''' payment text beside the fields of a single detail line, so each instance carries one line item
''' together with its header.
''' </summary>
Public Class FacturaIMPECN
    Public Property NoFactura As String
    Public Property LetraFolio As String
    Public Property NoEmpresa As String
    Public Property NombreEmpresa As String
    Public Property DireccionEmpresa As String
    Public Property CiudadEmpresa As String
    Public Property CPEmpresa As String
    Public Property RFCEmpresa As String
    Public Property NoEstacion As String
    Public Property NombreEstacion As String
    Public Property ClaveSIIC As String
    Public Property DireccionEstacion As String
    Public Property CiudadEstacion As String
    Public Property CPEstacion As String
    Public Property RFC As String
    Public Property NombreFiscal As String
    Public Property Direccion As String
    Public Property CiudadCliente As String
    Public Property CPCliente As String
    Public Property IVA As String
    Public Property MontoIVA As String
    Public Property Subtotal As String
    Public Property Total As String
    Public Property Observaciones As String
    Public Property TipoPago As String
    Public Property CuentaPago As String
    Public Property TotalLetra As String
    Public Property YearAprobacion As String
    Public Property NoAprobacion As String
    Public Property Certificado As String
    Public Property FechaEmision As String
    Public Property Sello As String
    Public Property Cadena As String
    ''' <summary>
    ''' The detail-line fields from Partida through Descripcion hold one line item per instance,
    ''' because the class has no collection of lines.
    ''' </summary>
    Public Property Partida As String
    Public Property Unidad As String
    Public Property Cantidad As String
    Public Property PrecioU As String
    Public Property DetMontoIVA As String
    Public Property DetSubtotal As String
    Public Property DetTotal As String
    Public Property Descripcion As String
    ''' <summary>
    ''' Unlike its neighbours, lngCliente is a public field rather than a property, so code that
    ''' enumerates only properties will skip it.
    ''' </summary>
    Public lngCliente As String

    Public Property FolioFiscalSAT As String
    Public Property CertificadoSAT As String
    Public Property FechaCertificadoSAT As String
    Public Property FechaEmisionSAT As String
    Public Property SelloSAT As String
    Public Property CFDI As Integer
    Public Property CodigoQR As Byte()
    ''' <summary>
    ''' Retencion is the only Decimal amount, while MontoIVA, Subtotal and Total stay strings, so
    ''' combining them requires parsing those first.
    ''' </summary>
    Public Property Retencion As Decimal
    Public Property NoOperador As String
    Public Property UnidadECN As String
    Public Property Sellos As String
    Public Property Entrega As String
    Public Property Pagare As String
End Class

' Part of the stand-in of the two SOAP servers: the in-memory data store, seeded at start from
' datos.json (beside the program); every call reads and changes it. Nothing is written to disk.
Imports System.Globalization
Imports System.IO
Imports System.Text.Json

#Region "Registros del almacén"

Public Class Usuario
    Public Property Usuario As String = ""
    Public Property Clave As Integer
    Public Property LetraFolio As String = ""
    Public Property TodasLetras As Boolean
End Class

Public Class Estacion
    Public Property Clave As Integer
    Public Property Nombre As String = ""
    Public Property RFC As String = ""
    Public Property Letra As String = ""
    Public Property Zona As Integer
    Public Property Tipo As Integer
    Public Property Direccion As String = ""
    Public Property Ciudad As String = ""
    Public Property CP As String = ""
    Public Property Telefono As String = ""
    Public Property ClaveEstacion As String = ""
End Class

''' <summary>
''' One customer: the full customer file (Clientes screen) and its fuel-billing settings.
''' </summary>
Public Class ClienteReg
    Public Property Datos As New clsDatosCliente
    Public Property Busqueda As New clsDatosBusquedaCliente
    Public Property Anexo As New clsDatosAnexo
    Public Property Apoderado As New clsDatosApoderado
    Public Property FactComisionSeparado As Boolean
    Public Property ComisionFact As Decimal
    Public Property DiaFacturacion As Integer
End Class

Public Class Recibo
    Public Property Serie As String = ""
    Public Property Folio As Integer
    Public Property Cliente As Integer
    Public Property TipoPago As Integer
    Public Property Banco As Integer
    Public Property Cuenta As String = ""
    Public Property Referencia As String = ""
    Public Property FechaFactura As Date
    Public Property FechaDeposito As Date
    Public Property BancoDestino As String = ""
    Public Property CuentaDestino As String = ""
    Public Property UsuarioAlta As String = ""
    Public Property MaquinaAlta As String = ""
    Public Property Recarga As Decimal
    Public Property PorcentajeComision As Decimal
    Public Property Comision As Decimal
    Public Property Subtotal As Decimal
    Public Property MontoIVA As Decimal
    Public Property Total As Decimal
    ''' <summary>1 active, 2 cancelled.</summary>
    Public Property Estatus As Integer = 1
    Public Property FechaCancelacion As Date
    Public Property FechaAlta As Date
End Class

Public Class Documento
    Public Property Clave As String = ""
    Public Property Serie As String = ""
    Public Property Folio As Integer
    Public Property Cancelado As Boolean
End Class

''' <summary>A link with its own ID: A = group/layout/major group, B = account/group.</summary>
Public Class Relacion
    Public Property ID As Integer
    Public Property A As Integer
    Public Property B As Integer
End Class

Public Class Producto
    Public Property Id As Integer
    Public Property Nombre As String = ""
    Public Property Precio As Decimal
End Class

Public Class Transaccion
    Public Property NoEs As Integer
    Public Property Notransacc As Integer
    Public Property NoCliente As Integer
    Public Property NoVehiculo As Integer
    Public Property Fecha As Date
    Public Property Litros As Decimal
    Public Property Pesos As Decimal
    Public Property NoProducto As Integer
    Public Property Consecutivo As Integer
    Public Property Facturada As Boolean
End Class

Public Class Emisor
    Public Property Datos As New PELRERA_ObtieneDatosEmisor
    Public Property Web As String = ""
    Public Property Telefono As String = ""
    Public Property Leyendas As String() = {}
    Public Property ProductoRecarga As String = ""
    Public Property ProductoComision As String = ""
End Class

Public Class Catalogo
    Public Property Nombre As String = ""
    Public Property Filas As New List(Of CatalogoGenerico)
End Class

Public Class EnvioCorreo
    Public Property LetraFolio As String = ""
    Public Property NoFactura As Integer
    Public Property Correo As String = ""
    Public Property RFCEmpresa As String = ""
    Public Property Fecha As Date
End Class

Public Class Evento
    Public Property Empresa As Integer
    Public Property Estacion As Integer
    Public Property Usuario As String = ""
    Public Property Accion As String = ""
    Public Property Maquina As String = ""
    Public Property Fecha As Date
End Class

''' <summary>
''' The whole store; datos.json has the same shape. Seed dates are shifted at load so that
''' FechaBase falls on today.
''' </summary>
Public Class BaseDatos
    Public Property FechaBase As Date
    Public Property IVA As Decimal
    Public Property Usuarios As New List(Of Usuario)
    Public Property Zonas As New List(Of clsObtenZonas)
    Public Property Estaciones As New List(Of Estacion)
    Public Property Bancos As New List(Of clsObtenBancos)
    Public Property CuentasEmpresa As New List(Of clsObtenPelnoRix)
    Public Property TiposPagoRecibo As New List(Of clsTiposPago)
    Public Property TiposCuenta As New List(Of clsObtenTiposCuenta)
    Public Property TiposPoliza As New List(Of clsObtenTiposPoliza)
    Public Property TiposCorreo As New List(Of clsRegistroConsultaCorreo)
    Public Property TipoCorreoAlerta As Integer
    Public Property TipoCorreoFactura As Integer
    Public Property TiposPagoCliente As New List(Of PELRERA_ObtieneTiposPagos)
    Public Property ConfigCorreo As New List(Of clsConfigCorreo)
    Public Property Catalogos As New List(Of Catalogo)
    Public Property Emisor As New Emisor
    Public Property Clientes As New List(Of ClienteReg)
    Public Property Correos As New List(Of clsDatosCorreo)
    Public Property FoliosRecibo As New Dictionary(Of String, Integer)
    Public Property Recibos As New List(Of Recibo)
    Public Property Documentos As New List(Of Documento)
    Public Property PartidasPoliza As New List(Of clsPartidaPoliza)
    Public Property PolizasEnc As New List(Of clsPolizasEnc)
    Public Property PolizasDet As New List(Of clsPolizasEnc)
    Public Property GruposMayores As New List(Of PELRERA_GruposMayores)
    Public Property RelGposMayores As New List(Of Relacion)
    Public Property GruposFact As New List(Of PELRERA_GruposFact)
    Public Property RelCtasGpos As New List(Of Relacion)
    Public Property Extensiones As New List(Of PELRERA_ExtensionesLayout)
    Public Property Layouts As New List(Of PELRERA_ObtieneLayouts)
    Public Property RelLayouts As New List(Of Relacion)
    Public Property Productos As New List(Of Producto)
    Public Property Transacciones As New List(Of Transaccion)
    Public Property FolioFacturaA As Integer
    Public Property FolioFacturaB As Integer
    Public Property EstatusFacturas As New List(Of PELRERA_EstatusFacturas)
    Public Property FacturasEnc As New List(Of PELRERA_FacturaEnc)
    Public Property FacturasDet As New List(Of PELRERA_FacturaDet)
    Public Property EnviosLayout As New List(Of PELRERA_InsertEnviosLayout)
    Public Property EnviosCorreo As New List(Of EnvioCorreo)
    Public Property Eventos As New List(Of Evento)
End Class

#End Region

Public Module Almacen

    Public BD As New BaseDatos
    ''' <summary>Clave of the customer last saved by Cliente(); Anexo and Apoderado attach to it.</summary>
    Public UltimoCliente As Integer
    ''' <summary>Last e-mail id handed out. Ids are never reused, as with an identity column: the
    ''' program saves the grid's new e-mails before it deletes the removed ones by id.</summary>
    Public UltimoCorreo As Integer

#Region "Carga"

    Public Sub Cargar(ruta As String)
        BD = JsonSerializer.Deserialize(Of BaseDatos)(File.ReadAllText(ruta))
        Dim d As TimeSpan = Date.Today - BD.FechaBase.Date
        Dim mueve = Function(f As Date) If(f = Date.MinValue, f, f + d)
        For Each t In BD.Transacciones : t.Fecha = mueve(t.Fecha) : Next
        For Each r In BD.Recibos
            r.FechaFactura = mueve(r.FechaFactura) : r.FechaDeposito = mueve(r.FechaDeposito) : r.FechaAlta = mueve(r.FechaAlta)
        Next
        For Each f In BD.FacturasEnc
            f.datFechaAlta = mueve(f.datFechaAlta) : f.datInicioPeriodo = mueve(f.datInicioPeriodo) : f.datFinPeriodo = mueve(f.datFinPeriodo)
            If f.strTotalLetra = "" Then f.strTotalLetra = ImporteConLetra(f.dblTotal)
        Next
        For Each l In BD.FacturasDet : l.Fecha = mueve(l.Fecha) : Next
        For Each c In BD.Clientes
            c.Busqueda.FechaAlta = mueve(c.Busqueda.FechaAlta) : c.Busqueda.FechaModificacion = mueve(c.Busqueda.FechaModificacion)
        Next
        For Each g In BD.GruposMayores : g.FechaAlta = mueve(g.FechaAlta) : Next
        For Each g In BD.GruposFact : g.FechaAlta = mueve(g.FechaAlta) : Next
        For Each l In BD.Layouts : l.FechaAlta = mueve(l.FechaAlta) : Next
    End Sub

#End Region

#Region "Búsquedas"

    Public Function BuscaCliente(clave As Integer) As ClienteReg
        Return BD.Clientes.FirstOrDefault(Function(c) c.Datos.Clave = clave)
    End Function

    Public Function BuscaEstacion(clave As Integer) As Estacion
        Return BD.Estaciones.FirstOrDefault(Function(e) e.Clave = clave)
    End Function

    ''' <summary>Full name: company name, or name and surnames. The program stores "." as a company's surnames.</summary>
    Public Function NombreCompleto(c As ClienteReg) As String
        Return String.Join(" ", {c.Datos.Nombre, c.Datos.Paterno, c.Datos.Materno}.Where(Function(s) Not String.IsNullOrWhiteSpace(s) AndAlso s.Trim() <> ".")).Trim()
    End Function

    Public Function Direccion(calle As String, noExt As String, noInt As String, colonia As String) As String
        Dim s As String = Trim(calle & " " & noExt)
        If Not String.IsNullOrWhiteSpace(noInt) Then s &= " INT " & noInt.Trim()
        If Not String.IsNullOrWhiteSpace(colonia) Then s &= ", COL. " & colonia.Trim()
        Return s
    End Function

    ''' <summary>The billing group of the account (0 if none).</summary>
    Public Function GrupoDe(clave As Integer) As Integer
        Dim r = BD.RelCtasGpos.FirstOrDefault(Function(x) x.B = clave)
        Return If(r Is Nothing, 0, r.A)
    End Function

    Public Function NuevoId(ids As IEnumerable(Of Integer)) As Integer
        Return If(ids.Any(), ids.Max(), 0) + 1
    End Function

    Public Function Contiene(texto As String, buscado As String) As Boolean
        If String.IsNullOrEmpty(buscado) Then Return True
        Return (If(texto, "")).IndexOf(buscado.Trim(), StringComparison.OrdinalIgnoreCase) >= 0
    End Function

#End Region

#Region "Importe con letra"

    Private ReadOnly Unidades As String() = {"", "UN", "DOS", "TRES", "CUATRO", "CINCO", "SEIS", "SIETE", "OCHO", "NUEVE", "DIEZ",
        "ONCE", "DOCE", "TRECE", "CATORCE", "QUINCE", "DIECISEIS", "DIECISIETE", "DIECIOCHO", "DIECINUEVE", "VEINTE",
        "VEINTIUN", "VEINTIDOS", "VEINTITRES", "VEINTICUATRO", "VEINTICINCO", "VEINTISEIS", "VEINTISIETE", "VEINTIOCHO", "VEINTINUEVE"}
    Private ReadOnly Decenas As String() = {"", "", "", "TREINTA", "CUARENTA", "CINCUENTA", "SESENTA", "SETENTA", "OCHENTA", "NOVENTA"}
    Private ReadOnly Centenas As String() = {"", "CIENTO", "DOSCIENTOS", "TRESCIENTOS", "CUATROCIENTOS", "QUINIENTOS", "SEISCIENTOS", "SETECIENTOS", "OCHOCIENTOS", "NOVECIENTOS"}

    ''' <summary>0 to 999 in Spanish words.</summary>
    Private Function Cientos(n As Integer) As String
        If n = 100 Then Return "CIEN"
        Dim s As String = Centenas(n \ 100)
        Dim r As Integer = n Mod 100
        Dim t As String
        If r < 30 Then
            t = Unidades(r)
        Else
            t = Decenas(r \ 10) & If(r Mod 10 > 0, " Y " & Unidades(r Mod 10), "")
        End If
        Return Trim(s & " " & t)
    End Function

    ''' <summary>The amount in Spanish words, e.g. 1200.50 → "UN MIL DOSCIENTOS PESOS 50/100 M.N.".</summary>
    Public Function ImporteConLetra(importe As Decimal) As String
        importe = Math.Round(Math.Abs(importe), 2)
        Dim entero As Long = CLng(Math.Floor(importe))
        Dim centavos As Integer = CInt((importe - entero) * 100)
        Dim partes As New List(Of String)
        Dim millones As Long = entero \ 1000000
        Dim miles As Integer = CInt((entero \ 1000) Mod 1000)
        Dim resto As Integer = CInt(entero Mod 1000)
        If millones > 0 Then partes.Add(If(millones = 1, "UN MILLON", Cientos(CInt(millones Mod 1000)) & " MILLONES"))
        If miles > 0 Then partes.Add(Cientos(miles) & " MIL")
        If resto > 0 Then partes.Add(Cientos(resto))
        Dim letras As String = If(partes.Count = 0, "CERO", String.Join(" ", partes))
        If millones > 0 AndAlso miles = 0 AndAlso resto = 0 Then letras &= " DE"
        Return letras & If(entero = 1, " PESO ", " PESOS ") & centavos.ToString("00") & "/100 M.N."
    End Function

#End Region

#Region "RFC de persona física"

    Private Function Limpia(s As String) As String
        s = If(s, "").Trim().ToUpperInvariant()
        Dim sb As New System.Text.StringBuilder
        For Each ch As Char In s.Normalize(System.Text.NormalizationForm.FormD)
            If ch = "Ñ"c OrElse CharUnicodeInfo.GetUnicodeCategory(ch) <> UnicodeCategory.NonSpacingMark Then sb.Append(ch)
        Next
        Return sb.ToString().Normalize(System.Text.NormalizationForm.FormC)
    End Function

    ''' <summary>
    ''' 13-character RFC of an individual by the SAT rule: first letter and first inner vowel of the
    ''' paternal surname, first letter of the maternal one (X if none), first letter of the name (the
    ''' second name when the first is JOSE or MARIA), YYMMDD, two-character homoclave, check digit.
    ''' </summary>
    Public Function CalculaRFC(nombre As String, paterno As String, materno As String, fecha As Date) As String
        nombre = Limpia(nombre) : paterno = Limpia(paterno) : materno = Limpia(materno)
        Dim nombres As String() = nombre.Split(" "c, StringSplitOptions.RemoveEmptyEntries)
        Dim nom As String = If(nombres.Length > 1 AndAlso (nombres(0) = "JOSE" OrElse nombres(0) = "MARIA" OrElse nombres(0) = "MA." OrElse nombres(0) = "J."), nombres(1), If(nombres.Length > 0, nombres(0), "X"))
        Dim pat As String = If(paterno = "", "X", paterno)
        Dim vocal As Char = "X"c
        For i As Integer = 1 To pat.Length - 1
            If "AEIOU".Contains(pat(i)) Then vocal = pat(i) : Exit For
        Next
        Dim letras As String = pat(0) & vocal & If(materno = "", "X", materno(0).ToString()) & nom(0)
        Dim rfc As String = letras & fecha.ToString("yyMMdd")
        ' Homoclave: two-digit codes of the full name "PATERNO MATERNO NOMBRE".
        Dim completo As String = Trim(paterno & " " & materno) & " " & nombre
        Dim cadena As New System.Text.StringBuilder("0")
        For Each ch As Char In completo
            cadena.Append(ValorHomoclave(ch))
        Next
        Dim suma As Long = 0
        Dim s As String = cadena.ToString()
        For i As Integer = 0 To s.Length - 2
            suma += CLng(s.Substring(i, 2)) * CLng(s.Substring(i + 1, 1))
        Next
        Dim tres As Integer = CInt(suma Mod 1000)
        Const tabla As String = "123456789ABCDEFGHIJKLMNPQRSTUVWXYZ"
        rfc &= tabla(tres \ 34) & tabla(tres Mod 34)
        ' Check digit.
        Const valores As String = "0123456789ABCDEFGHIJKLMN&OPQRSTUVWXYZ Ñ"
        Dim total As Integer = 0
        For i As Integer = 0 To 11
            total += Math.Max(valores.IndexOf(rfc(i)), 0) * (13 - i)
        Next
        Dim r As Integer = total Mod 11
        rfc &= If(r = 0, "0", If(11 - r = 10, "A", (11 - r).ToString()))
        Return rfc
    End Function

    Private Function ValorHomoclave(ch As Char) As String
        If ch = " "c Then Return "00"
        If Char.IsDigit(ch) Then Return "0" & ch
        If ch = "&"c Then Return "10"
        If ch = "Ñ"c Then Return "40"
        If ch >= "A"c AndAlso ch <= "I"c Then Return (AscW(ch) - AscW("A"c) + 11).ToString()
        If ch >= "J"c AndAlso ch <= "R"c Then Return (AscW(ch) - AscW("J"c) + 21).ToString()
        If ch >= "S"c AndAlso ch <= "Z"c Then Return (AscW(ch) - AscW("S"c) + 32).ToString()
        Return "00"
    End Function

#End Region

End Module

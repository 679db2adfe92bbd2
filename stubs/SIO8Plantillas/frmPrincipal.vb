' Stand-in for the maker's SIO8Plantillas.frmPrincipal (template main form), written from the program's callers.
Imports System.Configuration
Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Text
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' A plain shell: option list on the left, button bar and header icon on top, the active option's
''' screen in the content panel and a message line at the bottom.
''' </summary>
Public Class frmPrincipal

#Region "Declaraciones"
    Public Event OpcionSeleccionada(ByVal idx As Integer, ByVal Texto As String)
    Public Event Boton_Click(ByVal Posicion As Integer, ByVal BotonTexto As String)
    Public Event ErrorVersion()
    Public Event Inicio()

    Public Enum TipoImpresion
        VistaPrevia
        Impresora
        Archivo
    End Enum

    Private Class Opcion
        Public Texto As String
        Public Pantalla As Control
        Public Icono As Image
    End Class

    Private ReadOnly _Opciones As New List(Of Opcion)
    Private _OpcionActiva As Integer = -1
    Private _Usuario As String
    Private _Permisos As DataTable = TablaPermisos()
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Propiedades"
    ''' <summary>
    ''' Module key; the permission file beside the exe already holds this module's rows.
    ''' </summary>
    Public Property Modulo As String = ""

    ''' <summary>
    ''' Version of the program, compared with the setting VersionMinima.
    ''' </summary>
    Public Property Version As String = ""

    Public Property ModoDebug As Boolean

    ''' <summary>
    ''' Header icon of the active option.
    ''' </summary>
    Public Property Icono As Image
        Get
            Return picIcono.Image
        End Get
        Set(ByVal value As Image)
            picIcono.Image = value
        End Set
    End Property

    ''' <summary>
    ''' Signed-in user: the setting Usuario, else the OS user.
    ''' </summary>
    Public ReadOnly Property Usuario As String
        Get
            If _Usuario Is Nothing Then
                _Usuario = ConfigurationManager.AppSettings("Usuario")
                If String.IsNullOrEmpty(_Usuario) Then _Usuario = Environment.UserName
            End If
            Return _Usuario
        End Get
    End Property

    Public ReadOnly Property ColorFondo As RG.Controls.ModGeneral.Fondo
        Get
            Return RG.Controls.ModGeneral.Fondo.Azul_Default
        End Get
    End Property

    ''' <summary>
    ''' Permission rows of the user: Descripcion (String) and Valor (Boolean).
    ''' </summary>
    Public Property Permisos_Usuario As DataTable
        Get
            Return _Permisos
        End Get
        Set(ByVal value As DataTable)
            _Permisos = value
        End Set
    End Property
#End Region

#Region "Inicio"
    ''' <summary>
    ''' Sign-in stand-in: takes the user, loads Permisos.txt from the program's folder (one
    ''' "Descripcion=True|False" per line, # starts a comment), checks the setting VersionMinima and
    ''' raises ErrorVersion or Inicio.
    ''' </summary>
    Public Sub IniciarAplicacion()
        _Usuario = Nothing
        Dim u As String = Usuario

        Dim dt As DataTable = TablaPermisos()
        Dim archivo As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Permisos.txt")
        If File.Exists(archivo) Then
            For Each linea In File.ReadAllLines(archivo)
                linea = linea.Trim()
                Dim p As Integer = linea.IndexOf("="c)
                If linea = "" OrElse linea.StartsWith("#") OrElse p < 1 Then Continue For
                Dim valor As Boolean
                Boolean.TryParse(linea.Substring(p + 1).Trim(), valor)
                dt.Rows.Add(linea.Substring(0, p).Trim(), valor)
            Next
        End If
        _Permisos = dt

        Dim minima As Version = Nothing
        Dim actual As Version = Nothing
        If System.Version.TryParse(ConfigurationManager.AppSettings("VersionMinima"), minima) AndAlso
           System.Version.TryParse(Version, actual) AndAlso actual < minima Then
            Mensaje("La versión " & Version & " es menor a la mínima requerida " & minima.ToString())
            RaiseEvent ErrorVersion()
        Else
            RaiseEvent Inicio()
        End If
    End Sub

    Private Shared Function TablaPermisos() As DataTable
        Dim dt As New DataTable("Permisos")
        dt.Columns.Add("Descripcion", GetType(String))
        dt.Columns.Add("Valor", GetType(Boolean))
        Return dt
    End Function

    ''' <summary>
    ''' Points ws at http://(setting ServidorServicios)(Ruta) and returns whether its ?wsdl answers 200.
    ''' Ip1 and Ip2 are tried, in order, only when that setting is absent.
    ''' </summary>
    Public Function ValidaServicios(ByVal ws As SoapHttpClientProtocol, ByVal Ruta As String, ByVal Ip1 As String, ByVal Ip2 As String) As Boolean
        Dim servidores As New List(Of String)
        Dim servidor As String = ConfigurationManager.AppSettings("ServidorServicios")
        If Not String.IsNullOrEmpty(servidor) Then
            servidores.Add(servidor)
        Else
            If Not String.IsNullOrEmpty(Ip1) Then servidores.Add(Ip1)
            If Not String.IsNullOrEmpty(Ip2) Then servidores.Add(Ip2)
        End If
        For Each s In servidores
            ws.Url = "http://" & s & Ruta
            If Responde(ws.Url & "?wsdl") Then Return True
        Next
        Return False
    End Function

    Private Shared Function Responde(ByVal Url As String) As Boolean
        Try
            Dim req As HttpWebRequest = CType(WebRequest.Create(Url), HttpWebRequest)
            req.Method = "GET"
            req.Timeout = 5000
            req.ReadWriteTimeout = 5000
            Using resp As HttpWebResponse = CType(req.GetResponse(), HttpWebResponse)
                Return resp.StatusCode = HttpStatusCode.OK
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region

#Region "Configuracion"
    ''' <summary>
    ''' Reads an object of type T from the XML file Ruta; errors reach the caller.
    ''' </summary>
    Public Function ObtieneConfiguracion(Of T)(ByVal Ruta As String) As T
        Using fs As New FileStream(Ruta, FileMode.Open, FileAccess.Read)
            Dim xs As New XmlSerializer(GetType(T))
            Return CType(xs.Deserialize(fs), T)
        End Using
    End Function

    ''' <summary>
    ''' Writes Obj as XML to Ruta; False when it could not be written.
    ''' </summary>
    Public Function GuardarConfiguracion(Of T)(ByVal Ruta As String, ByVal Obj As T) As Boolean
        Try
            Using fs As New FileStream(Ruta, FileMode.Create, FileAccess.Write)
                Dim xs As New XmlSerializer(GetType(T))
                xs.Serialize(fs, Obj)
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region

#Region "Opciones"
    ''' <summary>
    ''' Adds an option at the next index. A Form screen is shown inside the content panel (not top
    ''' level, no border), so its ParentForm is this form. An invisible option can only be chosen
    ''' with SeleccionaOpcion.
    ''' </summary>
    Public Sub AgregarOpcion(ByVal Texto As String, ByVal Pantalla As Control, ByVal Icono As Image, ByVal Visible As Boolean)
        Dim idx As Integer = _Opciones.Count
        _Opciones.Add(New Opcion With {.Texto = Texto, .Pantalla = Pantalla, .Icono = Icono})
        If Pantalla IsNot Nothing Then
            Dim f As Form = TryCast(Pantalla, Form)
            If f IsNot Nothing Then
                f.TopLevel = False
                f.FormBorderStyle = FormBorderStyle.None
            End If
            Pantalla.Dock = DockStyle.Fill
            Pantalla.Visible = False
            pnlContenido.Controls.Add(Pantalla)
        End If
        Dim btn As New Button
        btn.Name = "opc" & idx
        btn.Text = Texto
        btn.Image = Icono
        btn.ImageAlign = ContentAlignment.MiddleLeft
        btn.TextImageRelation = TextImageRelation.ImageBeforeText
        btn.TextAlign = ContentAlignment.MiddleLeft
        btn.FlatStyle = FlatStyle.Flat
        btn.Size = New Size(flpOpciones.Width - 8, If(Icono Is Nothing, 36, Math.Max(36, Icono.Height + 8)))
        btn.Visible = Visible
        btn.Tag = idx
        AddHandler btn.Click, AddressOf Opcion_Click
        flpOpciones.Controls.Add(btn)
    End Sub

    Private Sub Opcion_Click(ByVal sender As Object, ByVal e As EventArgs)
        SeleccionaOpcion(CInt(CType(sender, Control).Tag))
    End Sub

    ''' <summary>
    ''' Shows the option's screen, puts its icon in the header and raises OpcionSeleccionada.
    ''' </summary>
    Public Sub SeleccionaOpcion(ByVal idx As Integer)
        If idx < 0 OrElse idx >= _Opciones.Count Then Exit Sub
        Dim op As Opcion = _Opciones(idx)
        For Each o In _Opciones
            If o.Pantalla IsNot Nothing AndAlso o IsNot op Then o.Pantalla.Visible = False
        Next
        For Each c As Control In flpOpciones.Controls
            c.BackColor = If(CInt(c.Tag) = idx, Color.LightSteelBlue, Color.Transparent)
        Next
        _OpcionActiva = idx
        lblTitulo.Text = op.Texto
        picIcono.Image = op.Icono
        If op.Pantalla IsNot Nothing Then
            op.Pantalla.Visible = True
            op.Pantalla.BringToFront()
        End If
        RaiseEvent OpcionSeleccionada(idx, op.Texto)
    End Sub
#End Region

#Region "Botones"
    ''' <summary>
    ''' Adds a button named "btn" and its text to the bar; a click raises Boton_Click with the active option.
    ''' </summary>
    Public Sub AgregarBoton(ByVal Texto As String, Optional ByVal Imagen As Image = Nothing)
        Dim btn As New Button
        btn.Name = "btn" & Texto
        btn.Text = Texto
        btn.Image = Imagen
        btn.TextImageRelation = TextImageRelation.ImageBeforeText
        btn.AutoSize = True
        btn.BackColor = Color.White
        AddHandler btn.Click, AddressOf Boton_Click_Interno
        flpBotones.Controls.Add(btn)
    End Sub

    Public Sub QuitarBotones()
        For Each c As Control In flpBotones.Controls.Cast(Of Control).ToArray()
            flpBotones.Controls.Remove(c)
            c.Dispose()
        Next
    End Sub

    Private Sub Boton_Click_Interno(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent Boton_Click(_OpcionActiva, CType(sender, Control).Text)
    End Sub
#End Region

#Region "Mensajes"
    Public Sub Mensaje(ByVal Texto As String)
        lblMensaje.Text = Texto
    End Sub
#End Region

#Region "Datos"
    ''' <summary>
    ''' An array becomes one row per element, with one column per public property of the array's
    ''' element type; any other object becomes a one-row table of its own properties.
    ''' </summary>
    Public Function Convertir_A_Datatable(ByVal obj As Object) As DataTable
        Dim arreglo As Array = TryCast(obj, Array)
        Dim props() As PropertyInfo
        If arreglo IsNot Nothing Then
            props = arreglo.GetType().GetElementType().GetProperties()
        Else
            props = obj.GetType().GetProperties()
        End If
        Dim dt As New DataTable
        For Each prop As PropertyInfo In props
            dt.Columns.Add(prop.Name, If(Nullable.GetUnderlyingType(prop.PropertyType), prop.PropertyType))
        Next
        For Each elemento In If(arreglo, New Object() {obj})
            Dim dr As DataRow = dt.NewRow
            For Each prop As PropertyInfo In props
                dr(prop.Name) = If(prop.GetValue(elemento, Nothing), DBNull.Value)
            Next
            dt.Rows.Add(dr)
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Report renderer stand-in (the .rdlc files are not part of the program). VistaPrevia and
    ''' Impresora show the table in a window titled with the report and the destination; Archivo
    ''' writes the rows as tab-separated text, column names first, to RutaArchivo. The page size and
    ''' margins are not used.
    ''' </summary>
    Public Sub Imprimir(ByVal Datos As DataTable, ByVal RutaReporte As String, Optional ByVal Tipo As TipoImpresion = TipoImpresion.VistaPrevia,
                        Optional ByVal RutaArchivo As String = "", Optional ByVal Impresora As String = "",
                        Optional ByVal AltoPagina As Double = 0, Optional ByVal AnchoPagina As Double = 0,
                        Optional ByVal MargenIzq As Double = 0, Optional ByVal MargenDer As Double = 0,
                        Optional ByVal MargenSup As Double = 0, Optional ByVal MargenInf As Double = 0)
        Dim reporte As String = RutaReporte.Substring(RutaReporte.LastIndexOfAny(New Char() {"\"c, "/"c}) + 1)
        If Tipo = TipoImpresion.Archivo Then
            Dim sb As New StringBuilder
            sb.AppendLine(String.Join(vbTab, Datos.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
            For Each fila As DataRow In Datos.Rows
                sb.AppendLine(String.Join(vbTab, fila.ItemArray.Select(Function(v) Convert.ToString(v))))
            Next
            File.WriteAllText(RutaArchivo, sb.ToString(), New UTF8Encoding(False))
        Else
            Dim frm As New Form
            Dim dgv As New DataGridView
            dgv.Name = "dgvDatos"
            dgv.Dock = DockStyle.Fill
            dgv.ReadOnly = True
            dgv.AllowUserToAddRows = False
            dgv.DataSource = Datos
            frm.Controls.Add(dgv)
            frm.Name = "frmVistaPrevia"
            frm.Text = reporte & If(Tipo = TipoImpresion.Impresora, " - Impresora " & Impresora, " - Vista previa")
            frm.Size = New Size(800, 500)
            frm.StartPosition = FormStartPosition.CenterParent
            frm.Show(Me)
        End If
    End Sub
#End Region

End Class

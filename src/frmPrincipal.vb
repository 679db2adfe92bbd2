' Main window of a billing and balances desktop client built on a base template. Load checks that
' both SOAP services answer, loads or creates the XML configuration and fills four client catalogs
' from the billing service, then starts the template. When the template raises Inicio, the form
' derives screen and start-screen flags from the user's permission rows, hands services and
' catalogs to each embedded screen, and registers them as numbered options. Menu selections and
' toolbar clicks come back as an option index plus a button caption, which the form maps to calls
' on the matching screen, while screen events swap the toolbar buttons. Client and company lookups
' share one search dialog fed by a background worker, and balance receipts can be printed or
' rendered to PDF and mailed.
Imports LorsaNix.wsFactura
Imports RG.Functions
Imports SIO8Plantillas
Imports System.IO
Imports LorsaNix.tordaRo
Imports Tools
Imports System.Net.Mail
Partial Public Class frmPrincipal
#Region "Declaraciones"
    ''' <summary>
    ''' Proxy for the service behind most screens (balances, stations, group and layout catalogs,
    ''' client and company searches, mail settings); frmPrincipal_Inicio hands it to the screens.
    ''' </summary>
    Private ws As New tordaRo.Service1
    ''' <summary>
    ''' Proxy for the billing service; it supplies the four catalogs built in Load and is handed to
    ''' DatosClientes.
    ''' </summary>
    Private wsf As New wsFactura.wsFactura
    ''' <summary>
    ''' Configuration file kept beside the executable; Load creates it with a default report folder
    ''' when it is missing.
    ''' </summary>
    Private RutaXml As String = IO.Path.Combine(Application.StartupPath, "PELRERA.xml")
    ''' <summary>
    ''' The four catalog tables are filled once in Load, each with ID and NOMBRE columns built by
    ''' Catalogos, and DatosClientes receives them by reference.
    ''' </summary>
    Private dtTiposIdentificacion As New DataTable
    Private dtActividadesEconomicas As New DataTable
    Private dtGiros As New DataTable
    Private dtPaises As New DataTable
    ''' <summary>
    ''' Result of the latest search; backBusqueda writes it on the worker thread and
    ''' RunWorkerCompleted reads it once the worker has finished.
    ''' </summary>
    Private dtB As New DataTable
    ''' <summary>
    ''' Text and filter type of the most recent request; a pending rerun reads whatever these hold
    ''' when it starts, so only the newest request is sent.
    ''' </summary>
    Private _Texto As String
    Private _Tipo As Integer
    Private _Empresa As Integer
    ''' <summary>
    ''' Chooses the query the worker runs: True for companies (set by DatosClientes_BuscarEmpresa),
    ''' False for clients (set by DatosCliente_Buscar).
    ''' </summary>
    Private _BuscaEmpresa As Boolean
    ''' <summary>
    ''' Set when a search arrives while the worker is busy; RunWorkerCompleted clears it and
    ''' restarts the worker.
    ''' </summary>
    Private _Pendiente As Boolean
    ''' <summary>
    ''' A fresh dialog replaces this on each lookup; because it is WithEvents, the Buscar handler
    ''' follows the new instance.
    ''' </summary>
    Private WithEvents busqueda As RG.Controls.frmBuscar
    ''' <summary>
    ''' The screens are created with the form and registered as menu options in frmPrincipal_Inicio;
    ''' the code treats their registration order as the option index used in OpcionSeleccionada and
    ''' Boton_Click.
    ''' </summary>
    Private WithEvents Saldos As New ctrSaldos
    Private WithEvents SaldosReimpresion As New usrBusquedaSaldos
    Private WithEvents ReporteRecibos As New ctrReportes
    Private WithEvents DatosClientes As New ctrCliente
    Private WithEvents PolizasAfiliados As New PolizasAfiliados
    Private WithEvents CatGruposMayores As New ctrCatGposMayores
    Private WithEvents CatGruposFact As New ctrCatGruposFact
    Private WithEvents CatLayouts As New ctrCatLayouts
    Private WithEvents FacturacionTransacc As New frmFacturacionTransacc
    Private WithEvents Facturacion As New frmFacturacion
    Private WithEvents ExtractorFacturas As New frmExtractor
    Private WithEvents ReporteFacturas As New frmReporteFacturas

#End Region

    ''' <summary>
    ''' Subscribes to the base form's Inicio event, which drives all screen setup; Load only
    ''' prepares services, configuration and catalogs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler MyBase.Inicio, AddressOf frmPrincipal_Inicio
    End Sub

#Region "Metodos"

#Region "Inicio"
    Private Sub frmPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Modulo = "PELRERA"
        Version = "1.3.2"
        ModoDebug = False

        ' Each proxy must pass ValidaServicios with its service path and two candidate hosts; if
        ' either fails, the exception ends Load before configuration, catalogs or
        ' IniciarAplicacion run.
        If Not ValidaServicios(wsf, "/FacturacionServices/wsFacturacion.asmx", "172.20.2.7", "172.20.2.44") Then
            Throw New Exception("No se pudo conectar con el servicio web")
        End If
        If Not ValidaServicios(ws, "/wsPELRERA/Service1.asmx", "172.20.2.7", "172.20.2.44") Then
            Throw New Exception("No se pudo conectar con el servicio web")
        End If

        ' When PELRERA.xml is missing, a default configuration is written and read back, so cfg
        ' matches the stored file. If the save fails, the in-memory default is kept. Any error
        ' here is shown, and if cfg is still unset the default is used, since later report
        ' paths depend on cfg being set.
        Try
            If File.Exists(RutaXml) Then
                cfg = ObtieneConfiguracion(Of Config)(RutaXml)
            Else
                cfg = New Config
                cfg.RutaReportes = "C:\GalnodorSystem\Reportes\"
                If GuardarConfiguracion(Of Config)(RutaXml, cfg) Then
                    cfg = ObtieneConfiguracion(Of Config)(RutaXml)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Configuracion")

        End Try
        If cfg Is Nothing Then
            cfg = New Config
            cfg.RutaReportes = "C:\GalnodorSystem\Reportes\"
        End If
        ' The catalogs are read once here, before IniciarAplicacion, so the tables exist when
        ' frmPrincipal_Inicio hands them to DatosClientes; a failing catalog call throws out of
        ' Load.
        dtTiposIdentificacion = Catalogos(wsFactura.Catalogos.Identificaciones)
        dtActividadesEconomicas = Catalogos(wsFactura.Catalogos.Actividades)
        dtGiros = Catalogos(wsFactura.Catalogos.Giros)
        dtPaises = Catalogos(wsFactura.Catalogos.Paises)
        IniciarAplicacion()

    End Sub

    ''' <summary>
    ''' Raised by the template once the user is signed in: the screens get their services and
    ''' catalogs, are registered at their option indexes and the first granted one opens.
    ''' </summary>
    Private Sub frmPrincipal_Inicio()
        ' Permissions are read first because every AgregarOpcion call and the start-screen choice
        ' below read the Pantalla and Seleccion flags this sets.
        ObtienePermisos()
        ' The user's folio letter and all-letters flag go into shared state before the screens
        ' start, and the station lookup below uses that letter.
        Dim letra = ws.ObtenLetraUsuario(Usuario)
        LetraFolio = letra.strLetraFolio
        BitTodasLetras = letra.bitTodasLetras

        Saldos.ws = ws
        PolizasAfiliados.ws = ws
        ' Only the first station returned for the letter is used; its Reg and Nombre_C give
        ' PolizasAfiliados its station.
        Dim estacion = ws.ObtenEstaciones(LetraFolio, False)(0)
        PolizasAfiliados.Estacion = estacion.Reg
        PolizasAfiliados.NombreEstacion = estacion.Nombre_C
        ' Every add, search, delete, authorize and edit right, and every section of the client
        ' screen, is tied to the single Clientes permission.
        With DatosClientes
            .ws = wsf
            .wsUG = ws
            .dtTiposIdentificacion = dtTiposIdentificacion
            .dtActividades = dtActividadesEconomicas
            .dtGiros = dtGiros
            .dtPaises = dtPaises
            .Usuario = Usuario
            .PermisoAgregarCliente = PantallaClientes
            .PermisoBuscarCliente = PantallaClientes
            .PermisoBorrarCliente = PantallaClientes
            .PermisoAutorizarCliente = PantallaClientes
            .PermisoEditarCliente = PantallaClientes
            .HabilitaPrincipal = PantallaClientes
            .HabilitaDatosPersonales = PantallaClientes
            .HabilitaDatosContacto = PantallaClientes
            .HabilitaDatosDireccion = PantallaClientes
            .HabilitaDatosApoderado = PantallaClientes
            .HabilitaDatosEstacion = PantallaClientes
        End With
        CatGruposMayores.ws = ws
        CatGruposFact.ws = ws
        CatLayouts.ws = ws
        ExtractorFacturas.ws = ws
        ReporteFacturas.ws = ws
        Facturacion.Usuario = Usuario
        ' The Saldos events are bound with AddHandler instead of Handles; receipt printing reuses
        ' Imprime, the same handler that serves reprints.
        AddHandler Saldos.ImprimirRecibo, AddressOf Imprime
        AddHandler Saldos.EnviaCorreo, AddressOf EnviaCorreo
        AddHandler Saldos.Mensaje, AddressOf MuestraMensaje

        ' Registration order gives the indexes: 0 Saldos, 1 Reportes, 2 Poliza, 3 Clientes, 4
        ' Reimpresion, 5 to 7 the three catalogs, 8 Facturacion, 9 Vista previa, 10 Extractor, 11
        ' Facturas. The index-based handlers and the selecciones array follow this order.
        AgregarOpcion("Saldos", Saldos, My.Resources.deposit, PantallaSaldos)
        AgregarOpcion("Reportes", ReporteRecibos, My.Resources.reportesel, PantallaReporte)
        AgregarOpcion("Poliza", PolizasAfiliados, My.Resources.report, PantallaPoliza)
        AgregarOpcion("Clientes", DatosClientes, My.Resources.group1, PantallaClientes)
        AgregarOpcion("Reimpresion", SaldosReimpresion, My.Resources.REPORTE_SELECT, PantallaReimpresion)
        AgregarOpcion("Grupos Mayores", CatGruposMayores, My.Resources.catalogo1_select, PantallaCatGposMayores)
        AgregarOpcion("Grupos de Facturacion", CatGruposFact, My.Resources.catalogo1_select, PantallaCatGpoFact)
        AgregarOpcion("Layouts", CatLayouts, My.Resources.lay_out, PantallaCatLayout)
        AgregarOpcion("Facturacion", FacturacionTransacc, My.Resources.factura_select, PantallaFact)
        ' The preview passes False where the other screens pass a permission flag; the code opens
        ' it through SeleccionaOpcion(9) when FacturacionTransacc raises VistaPreviaEvento.
        AgregarOpcion("Vista previa", Facturacion, My.Resources.factura16_select, False)
        AgregarOpcion("Extractor", ExtractorFacturas, My.Resources.descargar, PantallaExtractor)
        AgregarOpcion("Facturas", ReporteFacturas, My.Resources.PDF_SELECT, PantallaFacturasRealizadas)
        ' Both read ParentForm, so they start once their screens sit on this form.
        Saldos.Inicio()
        DatosClientes.Inicio()
        ' One entry per registered option in the same order, with False at index 9 so the preview
        ' is never the start screen.
        Dim selecciones() As Boolean = {SeleccionSaldos, SeleccionReporte, SeleccionPoliza, SeleccionClientes, SeleccionReimpresion, SeleccionCatGposMayores, SeleccionCatGpoFact, SeleccionCatLayout, SeleccionFacturacion, False, SeleccionExtractor, SeleccionPanatallaFacturasRealizadas}
        ' With no start screen flagged, IndexOf returns -1 and nothing is selected. Example: if
        ' only SeleccionClientes is True, IndexOf gives 3 and the client screen opens.
        If Array.IndexOf(selecciones, True) >= 0 Then SeleccionaOpcion(Array.IndexOf(selecciones, True))
    End Sub

#Region "Busquedas"
    ''' <summary>
    ''' Runs on the worker thread; the service result is converted to a DataTable and left in dtB
    ''' for the completion handler.
    ''' </summary>
    Private Sub backBusqueda_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles backBusqueda.DoWork
        ' dtB is reset before the call, so if the service throws, the completion handler binds an
        ' empty table rather than the previous results; the error itself arrives in e.Error.
        dtB = New DataTable
        If _BuscaEmpresa Then
            dtB = Convertir_A_Datatable(ws.ConsultasEmpresas(_Texto, _Tipo))
        Else
            dtB = Convertir_A_Datatable(ws.ConsultasClientes(_Texto, _Tipo))
        End If
    End Sub

    Private Sub backBusqueda_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles backBusqueda.RunWorkerCompleted
        ' A request queued while this search ran takes precedence: the worker restarts with the
        ' newest _Texto and _Tipo, the finished results are discarded and the dialog stays in its
        ' loading state. Example: typing "A" and then "AB" during the first search shows only the
        ' "AB" results.
        If _Pendiente Then
            _Pendiente = False
            backBusqueda.RunWorkerAsync()
            Return
        End If
        ' The error is shown, but the dialog still receives dtB (the empty table from DoWork) and
        ' its loading state is cleared.
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message, MsgBoxStyle.Critical, "Busqueda")
        End If
        busqueda.Datos = dtB
        busqueda.Cargando = False
    End Sub

    ''' <summary>
    ''' The filter is always stored. A new search starts only when the worker is idle; while one is
    ''' running, this request is marked pending and runs when the current search completes.
    ''' </summary>
    Private Sub busqueda_Buscar(Filtro As String, Tipo As Integer) Handles busqueda.Buscar
        _Texto = ""
        _Tipo = 0
        _Texto = Filtro
        _Tipo = Tipo
        ' The dialog shows loading until RunWorkerCompleted clears Cargando; a queued request
        ' keeps it on through the rerun.
        busqueda.Cargando = True
        If Not backBusqueda.IsBusy Then
            backBusqueda.RunWorkerAsync()
        Else
            _Pendiente = True
        End If
    End Sub

    ''' <summary>
    ''' Client lookup: the flag makes the worker call ConsultasClientes, and the Clave value of the
    ''' chosen row reaches DatosClientes only when the dialog closes with OK.
    ''' </summary>
    Private Sub DatosCliente_Buscar() Handles DatosClientes.Buscar
        _BuscaEmpresa = False
        ' Any earlier dialog is disposed before a new one is created, so only one search dialog
        ' instance is kept.
        If busqueda IsNot Nothing Then busqueda.Dispose()
        busqueda = New RG.Controls.frmBuscar
        busqueda.FiltroActivos = False
        Dim filtros As New List(Of String)
        filtros.Add("Clave")
        filtros.Add("RFC")
        filtros.Add("NOMBRE")
        busqueda.Filtros = filtros
        busqueda.Campo_Retorno = "Clave"
        If busqueda.ShowDialog = Windows.Forms.DialogResult.OK Then
            DatosClientes.ClaveSeleccionado = busqueda.Valor
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Builds a two-column table from a billing catalog, copying each item's Clave to ID and Valor
    ''' to NOMBRE. Columns added by name alone are String columns, so keys are stored as text. An
    ''' empty catalog gives a table with both columns and no rows.
    ''' </summary>
    Private Function Catalogos(cat As wsFactura.Catalogos) As DataTable
        Dim dtCatalogo As New DataTable
        dtCatalogo.Columns.Add("ID")
        dtCatalogo.Columns.Add("NOMBRE")
        Dim drFila As DataRow
        For Each c As CatalogoGenerico In wsf.ObtenerCatalogo(cat)
            drFila = dtCatalogo.NewRow
            drFila("ID") = c.Clave
            drFila("NOMBRE") = c.Valor
            dtCatalogo.Rows.Add(drFila)
        Next
        Return dtCatalogo
    End Function


#End Region

#Region "Menu_Botones"
    ''' <summary>
    ''' Clears every Pantalla (screen granted) and Seleccion (start screen) flag, then walks the
    ''' user's permission rows. A row whose Valor is True grants its screen, and it becomes the
    ''' start screen only if no other Seleccion flag is set yet, so the first granted row in table
    ''' order usually wins. Example: rows Reportes True then Saldos True grant both screens, but
    ''' only SeleccionReporte is set. Rows with False, or with a Descripcion not listed below,
    ''' change nothing.
    ''' </summary>
    Private Sub ObtienePermisos()
        PantallaSaldos = False
        PantallaClientes = False
        PantallaReporte = False
        PantallaPoliza = False
        PantallaReimpresion = False
        PantallaCatGposMayores = False
        PantallaCatGpoFact = False
        PantallaCatLayout = False
        PantallaFact = False
        PantallaExtractor = False
        PantallaFacturasRealizadas = False

        SeleccionSaldos = False
        SeleccionReporte = False
        SeleccionPoliza = False
        SeleccionClientes = False
        SeleccionReimpresion = False
        SeleccionCatGposMayores = False
        SeleccionCatGpoFact = False
        SeleccionCatLayout = False
        SeleccionFacturacion = False
        SeleccionExtractor = False
        SeleccionPanatallaFacturasRealizadas = False

        ' Valor is compared with True through late binding, so each row's Valor must convert to
        ' Boolean.
        For Each p In Permisos_Usuario.Rows
            Select Case p("Descripcion")
                Case "Saldos"
                    If p("Valor") = True Then
                        PantallaSaldos = True
                        ' Saldos becomes the start screen only when no other screen has already
                        ' claimed it.
                        If SeleccionReporte = True Or _
                            SeleccionPoliza = True Or _
                            SeleccionClientes = True Or _
                            SeleccionReimpresion = True Or _
                            SeleccionCatGposMayores = True Or _
                            SeleccionCatGpoFact = True Or _
                            SeleccionCatLayout = True Or _
                            SeleccionFacturacion = True Or _
                            SeleccionExtractor = True Or _
                            SeleccionPanatallaFacturasRealizadas = True Then
                            SeleccionSaldos = False
                        Else
                            SeleccionSaldos = True
                        End If
                    End If
                Case "Clientes"
                    If p("Valor") = True Then
                        PantallaClientes = True
                        If SeleccionReporte = True Or _
                           SeleccionPoliza = True Or _
                           SeleccionSaldos = True Or _
                            SeleccionReimpresion = True Or _
                            SeleccionCatGposMayores = True Or _
                            SeleccionCatGpoFact = True Or _
                            SeleccionCatLayout = True Or _
                            SeleccionFacturacion = True Or _
                            SeleccionExtractor = True Or _
                            SeleccionPanatallaFacturasRealizadas = True Then
                            SeleccionClientes = False
                        Else
                            SeleccionClientes = True
                        End If
                    End If
                Case "Reportes"
                    If p("Valor") = True Then
                        PantallaReporte = True
                        If SeleccionClientes = True Or _
                            SeleccionPoliza = True Or _
                            SeleccionSaldos = True Or _
                            SeleccionReimpresion = True Or _
                            SeleccionCatGposMayores = True Or _
                            SeleccionCatGpoFact = True Or _
                            SeleccionCatLayout = True Or _
                            SeleccionFacturacion = True Or _
                            SeleccionExtractor = True Or _
                            SeleccionPanatallaFacturasRealizadas = True Then
                            SeleccionReporte = False
                        Else
                            SeleccionReporte = True
                        End If

                    End If
                Case "Poliza"
                    If p("Valor") = True Then
                        PantallaPoliza = True
                        If SeleccionClientes = True Or _
                            SeleccionReporte = True Or _
                            SeleccionSaldos = True Or _
                            SeleccionReimpresion = True Or _
                            SeleccionCatGposMayores = True Or _
                            SeleccionCatGpoFact = True Or _
                            SeleccionCatLayout = True Or _
                            SeleccionFacturacion = True Or _
                            SeleccionExtractor = True Or _
                            SeleccionPanatallaFacturasRealizadas = True Then
                            SeleccionPoliza = False
                        Else
                            SeleccionPoliza = True
                        End If
                    End If
                Case "Reimpresion"
                    If p("Valor") = True Then
                        PantallaReimpresion = True
                        If SeleccionClientes = True Or _
                            SeleccionReporte = True Or _
                            SeleccionSaldos = True Or _
                            SeleccionPoliza = True Or _
                            SeleccionCatGposMayores = True Or _
                            SeleccionCatGpoFact = True Or _
                            SeleccionCatLayout = True Or _
                            SeleccionFacturacion = True Or _
                            SeleccionExtractor = True Or _
                            SeleccionPanatallaFacturasRealizadas = True Then
                            SeleccionReimpresion = False
                        Else
                            SeleccionReimpresion = True
                        End If
                    End If
                    'modulo de grupos de facts
                Case "GruposFacts"
                    'modulo de grupos mayores
                Case "CatalogoGruposMayores"
                    If p("Valor") = True Then
                        PantallaCatGposMayores = True
                        If SeleccionClientes = True Or _
                            SeleccionReporte = True Or _
                            SeleccionSaldos = True Or _
                            SeleccionPoliza = True Or _
                            SeleccionCatGposMayores = True Or _
                            SeleccionCatGpoFact = True Or _
                            SeleccionCatLayout = True Or _
                            SeleccionFacturacion = True Or _
                            SeleccionExtractor = True Or _
                            SeleccionPanatallaFacturasRealizadas = True Then
                            SeleccionCatGposMayores = False
                        Else
                            SeleccionCatGposMayores = True
                        End If
                    End If
                Case "CatalogoGruposFacturacion"
                    If p("Valor") = True Then
                        PantallaCatGpoFact = True
                        If SeleccionClientes = True Or _
                            SeleccionReporte = True Or _
                            SeleccionSaldos = True Or _
                            SeleccionPoliza = True Or _
                            SeleccionCatGposMayores = True Or _
                            SeleccionCatGpoFact = True Or _
                            SeleccionCatLayout = True Or _
                            SeleccionFacturacion = True Or _
                            SeleccionExtractor = True Or _
                            SeleccionPanatallaFacturasRealizadas = True Then
                            SeleccionCatGpoFact = False
                        Else
                            SeleccionCatGpoFact = True
                        End If
                    End If
                Case "CatalogoLayout"
                    If p("Valor") = True Then
                        PantallaCatLayout = True
                        If SeleccionClientes = True Or _
                            SeleccionReporte = True Or _
                            SeleccionSaldos = True Or _
                            SeleccionPoliza = True Or _
                            SeleccionCatGposMayores = True Or _
                            SeleccionCatGpoFact = True Or _
                            SeleccionCatLayout = True Or _
                            SeleccionFacturacion = True Or _
                            SeleccionExtractor = True Or _
                            SeleccionPanatallaFacturasRealizadas = True Then
                            SeleccionCatLayout = False
                        Else
                            SeleccionCatLayout = True
                        End If
                    End If
                Case "Facturacion"
                    If p("Valor") = True Then
                        PantallaFact = True
                        If SeleccionClientes = True Or _
                            SeleccionReporte = True Or _
                            SeleccionSaldos = True Or _
                            SeleccionPoliza = True Or _
                            SeleccionCatGposMayores = True Or _
                            SeleccionCatGpoFact = True Or _
                            SeleccionCatLayout = True Or _
                            SeleccionFacturacion = True Or _
                            SeleccionExtractor = True Or _
                            SeleccionPanatallaFacturasRealizadas = True Then
                            SeleccionFacturacion = False
                        Else
                            SeleccionFacturacion = True
                        End If
                    End If
                Case "Extractor"
                    If p("Valor") = True Then
                        PantallaExtractor = True
                        If SeleccionClientes = True Or _
                            SeleccionReporte = True Or _
                            SeleccionSaldos = True Or _
                            SeleccionPoliza = True Or _
                            SeleccionCatGposMayores = True Or _
                            SeleccionCatGpoFact = True Or _
                            SeleccionCatLayout = True Or _
                            SeleccionFacturacion = True Or _
                            SeleccionExtractor = True Or _
                            SeleccionPanatallaFacturasRealizadas = True Then
                            SeleccionExtractor = False
                        Else
                            SeleccionExtractor = True
                        End If
                    End If
                Case "ReporteFacturas/CancelacionFacturas"
                    If p("Valor") Then
                        If p("Valor") = True Then
                            ' Grants the invoice report and cancellation screen, registered at
                            ' index 11.
                            PantallaFacturasRealizadas = True
                            If SeleccionClientes = True Or _
                                SeleccionReporte = True Or _
                                SeleccionSaldos = True Or _
                                SeleccionPoliza = True Or _
                                SeleccionCatGposMayores = True Or _
                                SeleccionCatGpoFact = True Or _
                                SeleccionCatLayout = True Or _
                                SeleccionFacturacion = True Or _
                                SeleccionExtractor = True Or _
                                SeleccionPanatallaFacturasRealizadas = True Then
                                SeleccionPanatallaFacturasRealizadas = False
                            Else
                                SeleccionPanatallaFacturasRealizadas = True
                            End If
                        End If
                    End If
            End Select
        Next

    End Sub

    ''' <summary>
    ''' The reprint screen's events set the toolbar: a new query clears it, viewing a receipt offers
    ''' Regresar and Reimprimir, and viewing a cancellable one adds Cancelar. Boton_Click case 4
    ''' matches these captions.
    ''' </summary>
    Private Sub MetodoNuevo() Handles SaldosReimpresion.Nuevo
        QuitarBotones()
    End Sub
    Private Sub MetodoConsulta() Handles SaldosReimpresion.Consulta
        QuitarBotones()
        AgregarBoton("Regresar")
        AgregarBoton("Reimprimir")
    End Sub

    Private Sub MetodoConsultaCancelacion() Handles SaldosReimpresion.ConsultaCancelacion
        QuitarBotones()
        AgregarBoton("Regresar")
        AgregarBoton("Cancelar")
        AgregarBoton("Reimprimir")
    End Sub

    ''' <summary>
    ''' Toolbar for the receipt report screen (index 1); Boton_Click case 1 dispatches Exportar and
    ''' Generar.
    ''' </summary>
    Private Sub EstadoInicio2()
        QuitarBotones()
        AgregarBoton("Exportar")
        AgregarBoton("Generar", My.Resources.checkmark)
    End Sub
    ''' <summary>
    ''' Entering the policy screen cancels any work in progress there.
    ''' </summary>
    Private Sub EstadoInicio3()
        PolizasAfiliados.Cancelar()
    End Sub

    ''' <summary>
    ''' Moving to any screen other than Facturacion (8) or its preview (9) resets the billing
    ''' filters, so the two billing screens keep their state while the user switches between them.
    ''' Indexes 0 to 4 also adjust the toolbar, and 0 to 3 the icon; other indexes change nothing
    ''' more here.
    ''' </summary>
    Private Sub frmPrincipalOpcionSeleccionada(idx As Integer, Texto As String) Handles Me.OpcionSeleccionada
        If Not idx = 8 And Not idx = 9 Then
            Facturacion_LimpiarCampos()
        End If

        Select Case idx
            Case 0
                Icono = My.Resources.deposit
                QuitarBotones()
            Case 1
                Icono = My.Resources.reportesel
                EstadoInicio2()
            Case 2
                Icono = My.Resources.report
                EstadoInicio3()
            Case 3
                Icono = My.Resources.group1
                DatosClientes.EstadoInicio1()
            Case 4
                ' The reprint toolbar starts empty; SaldosReimpresion's Consulta events add
                ' buttons later.
                QuitarBotones()
        End Select
    End Sub

#End Region

    ''' <summary>
    ''' Toolbar clicks arrive as option index and caption, so captions must match the AgregarBoton
    ''' texts exactly. Only indexes 0 to 4 are dispatched here; buttons on the other screens get no
    ''' action from this handler.
    ''' </summary>
    Private Sub frmPrincipal_Boton_Click(ByVal Posicion As Integer, ByVal BotonTexto As String) Handles Me.Boton_Click
        Select Case Posicion
            Case 0
                Select Case BotonTexto
                    Case "Cancelar"
                        ' Cancelling on Saldos resets the screen and empties the toolbar until
                        ' Saldos raises Consulta again.
                        Saldos.Nuevo()
                        QuitarBotones()
                    Case "Guardar"
                        Saldos.Guardar()
                End Select
            Case 1
                Select Case BotonTexto
                    Case "Generar"
                        ReporteRecibos.Generar()
                    Case "Exportar"
                        ReporteRecibos.Exportar()
                End Select
            Case 2
                Select Case BotonTexto
                    Case "Guardar"
                        PolizasAfiliados.Guardar()
                    Case "Procesar"
                        PolizasAfiliados.Procesar()
                    Case "Previa"
                        PolizasAfiliados.Imprime(True)
                    Case "Imprimir"
                        PolizasAfiliados.Imprime(False)
                    Case "Cancelar"
                        PolizasAfiliados.Cancelar()
                End Select
            Case 3
                Select Case BotonTexto
                    Case "Nuevo"
                        DatosClientes.EstadoNuevo1()
                    Case "Guardar"
                        DatosClientes.GuardarCliente()
                    Case "Inicio"
                        DatosClientes.EstadoInicio1()
                    Case "Borrar"
                        DatosClientes.BorrarCliente()
                End Select
            Case 4
                Select Case BotonTexto
                    Case "Reimprimir"
                        SaldosReimpresion.Reimprimir()
                    Case "Cancelar"
                        SaldosReimpresion.CancelarRecibos()
                    Case "Regresar"
                        SaldosReimpresion.Inicio()
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' A version mismatch reported by the base form closes the main window.
    ''' </summary>
    Private Sub frmPrincipal_ErrorVersion() Handles Me.ErrorVersion
        Me.Close()
    End Sub

    ''' <summary>
    ''' Forwards to the base form's Mensaje; it is attached to Saldos.Mensaje with AddHandler and
    ''' called by the client and policy message handlers.
    ''' </summary>
    Private Sub MuestraMensaje(texto As String)
        Mensaje(texto)
    End Sub
    ''' <summary>
    ''' Shared print path: it handles reprint requests, Saldos receipts (through AddHandler) and the
    ''' policy preview, calling Imprimir with only the data and the report path.
    ''' </summary>
    Private Sub Imprime(datos As DataTable, Ruta As String) Handles SaldosReimpresion.ImprimirRecibo
        Imprimir(datos, Ruta)
    End Sub

    ''' <summary>
    ''' Renders the receipt report to NombreArchivo.pdf in the application folder, mails it and then
    ''' deletes it. The render runs outside the Try, so its errors reach the caller. A False result
    ''' (file not produced) shows the manual-send message. An exception while sending is shown and
    ''' skips the delete, so the PDF stays in the folder.
    ''' </summary>
    Private Sub EnviaCorreo(datos As DataTable, RutaReporte As String, NombreArchivo As String, Destinatarios As List(Of String))
        Imprimir(datos, RutaReporte, TipoImpresion.Archivo, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, NombreArchivo & ".pdf"))
        Try
            If EnviarCorreoSaldo(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, NombreArchivo & ".pdf"), Destinatarios) Then
                MsgBox("Notificacion Enviada Correctamente", MsgBoxStyle.Information, "Notificacion")
            Else
                MsgBox("Existio un error al intentar enviar la notificacion, intente enviarla manualmente", MsgBoxStyle.Critical, "Notificacion")
            End If
            ' Removed after sending, so mailed receipts are not kept in the application folder.
            If IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, NombreArchivo & ".pdf")) Then
                IO.File.Delete(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, NombreArchivo & ".pdf"))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error Enviar Correo")
        End Try

    End Sub

#Region "Clientes"
    ''' <summary>
    ''' Company lookup: the flag makes the worker call ConsultasEmpresas. The hidden Resultado
    ''' column is the returned value, stored in the EmpresaSeleccionada slot for the NoEmpresa that
    ''' the client screen requested.
    ''' </summary>
    Private Sub DatosClientes_BuscarEmpresa(NoEmpresa As Integer) Handles DatosClientes.BuscarEmpresa
        _BuscaEmpresa = True
        If busqueda IsNot Nothing Then busqueda.Dispose()
        busqueda = New RG.Controls.frmBuscar
        busqueda.FiltroActivos = False
        Dim filtros As New List(Of String)
        filtros.Add("Clave")
        filtros.Add("RFC")
        filtros.Add("NOMBRE")
        busqueda.Filtros = filtros
        busqueda.Columna_Esconder = "Resultado"
        busqueda.Campo_Retorno = "Resultado"
        If busqueda.ShowDialog = Windows.Forms.DialogResult.OK Then
            DatosClientes.EmpresaSeleccionada(NoEmpresa) = busqueda.Valor
        End If
    End Sub

    ''' <summary>
    ''' Viewing an existing client and starting a new one both offer Inicio and Guardar, which
    ''' Boton_Click case 3 handles.
    ''' </summary>
    Private Sub DatosClientes_Consultar() Handles DatosClientes.Consultar
        QuitarBotones()
        AgregarBoton("Inicio")
        AgregarBoton("Guardar", My.Resources.diskette)
    End Sub

    ''' <summary>
    ''' Back at the client start state, only Nuevo is offered.
    ''' </summary>
    Private Sub DatosClientes_Inicio() Handles DatosClientes.EdoInicio
        QuitarBotones()
        AgregarBoton("Nuevo", My.Resources.add)
    End Sub

    Private Sub DatosClientes_Mensaje(msg As String) Handles DatosClientes.Mensaje
        MuestraMensaje(msg)
    End Sub

    Private Sub DatosClientes_Nuevo() Handles DatosClientes.Nuevo
        QuitarBotones()
        AgregarBoton("Inicio")
        AgregarBoton("Guardar", My.Resources.diskette)
    End Sub
#End Region

#Region "Poliza"
    ''' <summary>
    ''' Preview goes through Imprime; printing sends the report to the default printer, whose name a
    ''' new PrinterSettings reports. Both build the report path from cfg.RutaReportes, so they rely
    ''' on Load having set cfg.
    ''' </summary>
    Private Sub PolizasAfiliados_Imprimir(Reporte As String, Datos As DataTable, Previo As Boolean) Handles PolizasAfiliados.Imprimir
        If Previo Then
            Imprime(Datos, IO.Path.Combine(cfg.RutaReportes, Reporte))
        Else
            Dim impresora As String
            Dim prtSetting As New Printing.PrinterSettings
            impresora = prtSetting.PrinterName
            Imprimir(Datos, IO.Path.Combine(cfg.RutaReportes, Reporte), TipoImpresion.Impresora, , impresora)
        End If
    End Sub
    ''' <summary>
    ''' On entering, the policy screen offers only Procesar.
    ''' </summary>
    Private Sub PolizasAfiliados_Inicio() Handles PolizasAfiliados.Inicio
        QuitarBotones()
        AgregarBoton("Procesar", My.Resources.checkmark)
    End Sub
    Private Sub PolizasAfiliados_Mensaje(msg As String) Handles PolizasAfiliados.Mensaje
        MuestraMensaje(msg)
    End Sub
    ''' <summary>
    ''' After processing, Cancelar is always offered. A policy already captured adds preview and
    ''' print; otherwise it must be saved first. Boton_Click case 2 maps these captions.
    ''' </summary>
    Private Sub PolizasAfiliados_Procesado(Capturada As Boolean) Handles PolizasAfiliados.Procesado
        QuitarBotones()
        AgregarBoton("Cancelar")
        If Capturada Then
            AgregarBoton("Previa", My.Resources.search)
            AgregarBoton("Imprimir", My.Resources.printer)
        Else
            AgregarBoton("Guardar", My.Resources.diskette)
        End If
    End Sub
#End Region

    ''' <summary>
    ''' A balance under edit offers Cancelar and Guardar; Saldos_Nuevo_Inicio empties the toolbar
    ''' again.
    ''' </summary>
    Private Sub Saldos_Consulta() Handles Saldos.Consulta
        QuitarBotones()
        AgregarBoton("Cancelar")
        AgregarBoton("Guardar", My.Resources.diskette)
    End Sub

    Private Sub Saldos_Nuevo_Inicio() Handles Saldos.Nuevo_Inicio
        QuitarBotones()
    End Sub

    ''' <summary>
    ''' Sends one mail with the given file attached, using mail settings record 1 from the service.
    ''' It returns False without sending when the file is missing and True once Send completes. Send
    ''' errors reach the caller after the Finally disposes the attachment, the message and the
    ''' client.
    ''' </summary>
    Private Function EnviarCorreoSaldo(NombreArchivo As String, destinatarios As List(Of String)) As Boolean

        If System.IO.File.Exists(NombreArchivo) Then
            Dim Correo As New MailMessage
            Dim smtp As New SmtpClient
            Dim att As New Attachment(NombreArchivo)
            Try
            ' This local cfg holds the mail settings and hides the form's configuration field
            ' inside this method.
            Dim cfg As clsConfigCorreo = ws.ObtieneConfiguracionCorreo(1)
            smtp.Credentials = New System.Net.NetworkCredential(cfg.strDirCorreo, cfg.strPassCorreo)
            smtp.Host = cfg.strHostCorreo
            ' The port arrives as a string and is converted implicitly to the Integer Port.
            smtp.Port = cfg.strPuertoCorreo
            Dim Destinatario As String = ""
            ' Recipients are joined with commas and the sender's own address is appended last, so
            ' the sender is always in the To list and an empty list still yields one recipient.
            ' Example: recipients a and b give "a,b," followed by the sender address.
            For Each dest In destinatarios
                Destinatario += dest + ","
            Next
            Destinatario += cfg.strDirCorreo
            ' MailAddressCollection.Add splits the comma-separated string into separate addresses.
            Correo.To.Add(Destinatario)
            Correo.From = New System.Net.Mail.MailAddress(cfg.strDirCorreo, cfg.strTituloCorreo, System.Text.Encoding.UTF8)
            Correo.Subject = cfg.strSubjectCorreo
            Correo.SubjectEncoding = System.Text.Encoding.UTF8
            Correo.Body = cfg.strCuerpoCorreo
            Correo.BodyEncoding = System.Text.Encoding.UTF8
            Correo.Priority = MailPriority.Normal
            ' The body from the settings is sent as HTML, encoded in UTF-8.
            Correo.IsBodyHtml = True

            Correo.Attachments.Add(att)
            smtp.Send(Correo)

            Finally
                att.Dispose()
                Correo.Dispose()
                smtp.Dispose()
            End Try
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Receives the generated invoice headers and details from FacturacionTransacc; a Nothing
    ''' header table leaves the current screen unchanged. Otherwise it switches to the preview
    ''' first, and because OpcionSeleccionada skips clearing for index 9, the billing filters
    ''' survive.
    ''' </summary>
    Private Sub FacturacionTransacc_VistaPreviaEvento(dataTableFacturasEncabezado As System.Data.DataTable, TipoFact As Integer, dataTableFactDetalle As System.Data.DataTable) Handles FacturacionTransacc.VistaPreviaEvento
        If Not dataTableFacturasEncabezado Is Nothing Then
            SeleccionaOpcion(9)
            Facturacion.dtFacturasEncabezado = dataTableFacturasEncabezado
            Facturacion.dgvFacturas.DataSource = dataTableFacturasEncabezado
            ' Columns are looked up by name, so the header table must contain every column listed
            ' here. Money columns use currency format C2 and litres use N2 under the current
            ' culture; internal fields such as folio, commissions and period dates are hidden but
            ' stay in the bound table.
            Facturacion.dgvFacturas.Columns("Cliente/Grupo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Facturacion.dgvFacturas.Columns("strLetraFolio").Visible = False
            Facturacion.dgvFacturas.Columns("Litros").DefaultCellStyle.Format = "N2"
            Facturacion.dgvFacturas.Columns("Litros").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Facturacion.dgvFacturas.Columns("Pesos").DefaultCellStyle.Format = "C2"
            Facturacion.dgvFacturas.Columns("Pesos").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Facturacion.dgvFacturas.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Facturacion.dgvFacturas.Columns("dblMontoIVA").DefaultCellStyle.Format = "C2"
            Facturacion.dgvFacturas.Columns("dblMontoIVA").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Facturacion.dgvFacturas.Columns("dblMontoIVA").HeaderText = "Monto I.V.A."
            Facturacion.dgvFacturas.Columns("dblSubtotal").DefaultCellStyle.Format = "C2"
            Facturacion.dgvFacturas.Columns("dblSubtotal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Facturacion.dgvFacturas.Columns("dblSubtotal").HeaderText = "Sub Total"
            Facturacion.dgvFacturas.Columns("dblTotal").DefaultCellStyle.Format = "C2"
            Facturacion.dgvFacturas.Columns("dblTotal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Facturacion.dgvFacturas.Columns("dblTotal").HeaderText = "Total"
            Facturacion.dgvFacturas.Columns("strTotalLetra").Visible = False
            Facturacion.dgvFacturas.Columns("TipoFact").Visible = False
            Facturacion.dgvFacturas.Columns("intFolio").Visible = False
            Facturacion.dgvFacturas.Columns("IvaComision").Visible = False
            Facturacion.dgvFacturas.Columns("TotalComision").Visible = False
            Facturacion.dgvFacturas.Columns("SubtotalComision").Visible = False
            Facturacion.dgvFacturas.Columns("bitFactComisionSeparado").Visible = False
            Facturacion.dgvFacturas.Columns("InicioPeriodo").Visible = False
            Facturacion.dgvFacturas.Columns("FinPeriodo").Visible = False
            Facturacion.dgvFacturas.Columns("Referencia").Visible = False
            Facturacion.dgvFacturas.ReadOnly = True
            Facturacion.dtFacturasDetalle = dataTableFactDetalle
            ' The label counts the grid's rows after binding.
            Facturacion.lblCantidadFacturas.Text = Facturacion.dgvFacturas.RowCount & " Facturas"
        End If
    End Sub

    ''' <summary>
    ''' Resets every FacturacionTransacc filter: text boxes emptied, radio buttons cleared, the
    ''' three fuel boxes checked, date range off with all dates set to today, grid unbound and
    ''' counter at zero. VerificaDataGrid runs last so it sees the empty grid. The handler also runs
    ''' when Facturacion raises LimpiarCampos.
    ''' </summary>
    Private Sub Facturacion_LimpiarCampos() Handles Facturacion.LimpiarCampos
        With FacturacionTransacc
            .TxtGpoMayor.Text = ""
            .TxtGpoMayorRO.Text = ""
            .TxtGpo.Text = ""
            .TxtGpoFactRO.Text = ""
            .TxtCliente.Text = ""
            .TxtClienteRO.Text = ""
            .RadioButton1.Checked = False
            .RadioButton2.Checked = False
            .RadioButton3.Checked = False
            .TxtVehiculo1.Text = ""
            .TxtVehiculo2.Text = ""
            .chboxRangoFechas.Checked = False
            .chBoxMagna.Checked = True
            .chBoxPremium.Checked = True
            .chBoxDiesel.Checked = True
            .dpickFecCorte.Value = Date.Now
            .dpickFecInicial.Value = Date.Now
            .dpickFecFinal.Value = Date.Now
            .dgvTransacciones.DataSource = Nothing
            .lblNumTransacciones.Text = 0 & " transacciones."
            .VerificaDataGrid()
        End With
    End Sub

    ''' <summary>
    ''' Returning from the preview reselects index 8; because 8 is exempt from clearing, the filters
    ''' used to build the preview are still in place.
    ''' </summary>
    Private Sub Facturacion_Regresar() Handles Facturacion.Regresar
        SeleccionaOpcion(8)
    End Sub
#End Region

End Class

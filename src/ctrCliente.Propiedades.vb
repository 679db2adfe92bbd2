Imports LorsaNix.wsFactura
Imports Tools.clsCorreo
Imports Tools.clsRenapo
Imports LorsaNix.tordaRo
Imports System.Data.SqlClient
Imports Validaciones

Partial Public Class ctrCliente
    Inherits System.Windows.Forms.UserControl

#Region "Declaraciones"
    ''' <summary>
    ''' Neither service proxy is created here. Both stay Nothing until the host assigns them.
    ''' Both service proxies are Nothing until assigned. Any call made before that throws a
    ''' NullReferenceException.
    ''' </summary>
    Public Property ws As wsFactura.wsFactura
    Public Property wsUG As tordaRo.Service1
    Public WithEvents Validador As New ctrValidador
    Public WithEvents DatosCliente As New tordaRo.clsDatosCliente

    Public WithEvents DatosBusqueda As New tordaRo.clsDatosBusquedaCliente
    Public WithEvents DatosAnexo As New tordaRo.clsDatosAnexo
    Public WithEvents DatosApoderado As New tordaRo.clsDatosApoderado
    ''' <summary>
    ''' Created empty with the control, so code that reads it never meets Nothing, even before any
    ''' customer is loaded.
    ''' </summary>
    Public WithEvents DatosCorreos2 As New List(Of tordaRo.clsDatosCorreo)
    Public WithEvents CorreosAEliminar As New List(Of Integer)
    ''' <summary>
    ''' The five collapse panels are created at declaration and are private, so the host cannot
    ''' replace them.
    ''' </summary>
    Private WithEvents CollapsePanel1 As New RG.Controls.usrCollapsePanel
    Private WithEvents CollapsePanel2 As New RG.Controls.usrCollapsePanel
    Private WithEvents CollapsePanel3 As New RG.Controls.usrCollapsePanel
    Private WithEvents CollapsePanel4 As New RG.Controls.usrCollapsePanel
    Private WithEvents CollapsePanel5 As New RG.Controls.usrCollapsePanel
    Private WithEvents Cargando As New frmWait
    ''' <summary>
    ''' Starts as an empty string rather than Nothing.
    ''' </summary>
    Private MensajesErrores As String = ""
    Private WithEvents dtTiposPago As New DataTable

    ''' <summary>
    ''' All permission and Habilita flags start as False, so the host has to grant each one
    ''' explicitly after building the control.
    ''' </summary>
    Private _PermisoAgregarCliente As Boolean
    Public Property PermisoAgregarCliente() As Boolean
        Get
            Return _PermisoAgregarCliente
        End Get
        Set(ByVal value As Boolean)
            _PermisoAgregarCliente = value
        End Set
    End Property

    Private _PermisoBuscarCliente As Boolean
    Public Property PermisoBuscarCliente() As Boolean
        Get
            Return _PermisoBuscarCliente
        End Get
        Set(ByVal value As Boolean)
            _PermisoBuscarCliente = value
        End Set
    End Property

    Private _PermisoBorrarCliente As Boolean
    Public Property PermisoBorrarCliente() As Boolean
        Get
            Return _PermisoBorrarCliente
        End Get
        Set(ByVal value As Boolean)
            _PermisoBorrarCliente = value
        End Set
    End Property

    Private _PermisoAutorizarCliente As Boolean
    Public Property PermisoAutorizarCliente() As Boolean
        Get
            Return _PermisoAutorizarCliente
        End Get
        Set(ByVal value As Boolean)
            _PermisoAutorizarCliente = value
        End Set
    End Property

    Private _PermisoEditarCliente As Boolean
    Public Property PermisoEditarCliente() As Boolean
        Get
            Return _PermisoEditarCliente
        End Get
        Set(ByVal value As Boolean)
            _PermisoEditarCliente = value
        End Set
    End Property

    Private _HabilitaPrincipal As Boolean
    ''' <summary>
    ''' Permiso para habilitar los controles de Cliente
    ''' </summary>
    Public Property HabilitaPrincipal() As Boolean
        Get
            Return _HabilitaPrincipal
        End Get
        Set(ByVal value As Boolean)
            _HabilitaPrincipal = value
        End Set
    End Property

    Private _HabilitaDatosPersonales As Boolean
    ''' <summary>
    ''' Permiso para habilitar los controles de Datos Personales
    ''' </summary>
    Public Property HabilitaDatosPersonales() As Boolean
        Get
            Return _HabilitaDatosPersonales
        End Get
        Set(ByVal value As Boolean)
            _HabilitaDatosPersonales = value
        End Set
    End Property

    Private _HabilitaDatosContacto As Boolean
    ''' <summary>
    ''' Permiso para habilitar los controles de Datos de contacto
    ''' </summary>
    Public Property HabilitaDatosContacto() As Boolean
        Get
            Return _HabilitaDatosContacto
        End Get
        Set(ByVal value As Boolean)
            _HabilitaDatosContacto = value
        End Set
    End Property

    Private _HabilitaDatosDireccion As Boolean
    ''' <summary>
    ''' Permiso para habilitar los controles de Datos de Dirección
    ''' </summary>
    Public Property HabilitaDatosDireccion() As Boolean
        Get
            Return _HabilitaDatosDireccion
        End Get
        Set(ByVal value As Boolean)
            _HabilitaDatosDireccion = value
        End Set
    End Property

    Private _HabilitaDatosApoderado As Boolean
    ''' <summary>
    ''' Permiso para habilitar los controles de Apoderado
    ''' </summary>
    Public Property HabilitaDatosApoderado() As Boolean
        Get
            Return _HabilitaDatosApoderado
        End Get
        Set(ByVal value As Boolean)
            _HabilitaDatosApoderado = value
        End Set
    End Property

    Private _HabilitaDatosEstacion As Boolean
    ''' <summary>
    ''' Permiso para habilitar los controles de Estaciones
    ''' </summary>
    Public Property HabilitaDatosEstacion() As Boolean
        Get
            Return _HabilitaDatosEstacion
        End Get
        Set(ByVal value As Boolean)
            _HabilitaDatosEstacion = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' These catalog tables come from the host and start as Nothing. The setter keeps the same
    ''' DataTable reference, so changes made by either side show up in both.
    ''' The lookup tables start as Nothing. Binding a combo box to one before it is loaded leaves
    ''' that list empty.
    ''' </summary>
    Private _dtActividades As DataTable
    Public Property dtActividades() As DataTable
        Get
            Return _dtActividades
        End Get
        Set(ByVal value As DataTable)
            _dtActividades = value
        End Set
    End Property

    Private _dtGiros As DataTable
    Public Property dtGiros() As DataTable
        Get
            Return _dtGiros
        End Get
        Set(ByVal value As DataTable)
            _dtGiros = value
        End Set
    End Property

    Private _dtTiposIdentificacion As DataTable
    Public Property dtTiposIdentificacion() As DataTable
        Get
            Return _dtTiposIdentificacion
        End Get
        Set(ByVal value As DataTable)
            _dtTiposIdentificacion = value
        End Set
    End Property

    Private _dtPaises As DataTable
    Public Property dtPaises() As DataTable
        Get
            Return _dtPaises
        End Get
        Set(ByVal value As DataTable)
            _dtPaises = value
        End Set
    End Property

#Region "Eventos"

#End Region

#Region "Metodos Publicos"

    ''' <summary>
    ''' Write-only, so the host can set the user but not read it back from the control.
    ''' </summary>
    Public WriteOnly Property Usuario As String
        Set(ByVal value As String)
            _Usuario = value
        End Set
    End Property

    ''' <summary>
    ''' Write-only on purpose. Assigning a key starts a lookup through BuscaClienteCL rather than
    ''' storing anything, and assigning the same key twice runs that lookup twice.
    ''' </summary>
    Public WriteOnly Property ClaveSeleccionado As String
        Set(ByVal value As String)
            BuscaClienteCL(value)
        End Set
    End Property

    ''' <summary>
    ''' Expects a value shaped like "key|name", for example "15|Centro", which puts "15" in the key
    ''' box and "Centro" in the name box. NoEmpresa 1 fills the assigned station and 2 fills the
    ''' base station. Any other number changes nothing.
    ''' </summary>
    Default Public WriteOnly Property EmpresaSeleccionada(ByVal NoEmpresa As Integer) As String
        Set(ByVal value As String)
            If NoEmpresa = 1 Then
                ' The key box is written before the name part is read. A value with no "|"
                ' therefore updates the key and then throws IndexOutOfRangeException on index 1. A
                ' Nothing value throws before either box changes.
                txtCveEstacion_CL.Text = value.Split("|"c)(0)
                txtEstacion_CL.Text = value.Split("|"c)(1)
            End If
            If NoEmpresa = 2 Then
                txtCveEstacionBase_CL.Text = value.Split("|"c)(0)
                txtEstacionBase_CL.Text = value.Split("|"c)(1)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Validador and the other fields created with New at their declaration already exist when this
    ''' runs. In VB those initializers run before the constructor body.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Modulo and Validar_al_Final are set first so they are already in place when
        ' AgregaValidaciones runs below.
        With Validador
            .Modulo = "ClientesPELRERA"
            .Validar_al_Final = False
        End With

        ' Runs after InitializeComponent, so the designer controls it may use already exist.
        Me.AgregaValidaciones()

    End Sub

#End Region

End Class

' Declares the visual and state layer of a Windows Forms user control that collects address,
' station, payment and e-mail data through text boxes, check boxes, a combo box and a grid. The
' Dispose override releases the components container before handing off to the base UserControl's
' disposal. Controls are held in WithEvents fields so that Handles clauses bind to their events.
' Private fields keep an e-mail array, a type table, three flags and a user name, and six public
' events let a host react to the control.
Imports LorsaNix.tordaRo
Imports LorsaNix.wsFactura
Imports ClosedXML.Excel
Imports Validaciones
Imports SIO8Plantillas
Imports RG.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ctrCliente
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally ensures MyBase.Dispose still runs if disposing the container throws, so the
        ' base control and its child windows are always released.
        Try
            ' Managed components are released only on an explicit Dispose (disposing = True); from
            ' a finalizer (False), or while the container was never created (Nothing), this step
            ' is skipped.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The same flag is passed on so the base class can tell explicit disposal apart from
            ' finalization.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new control to any WithEvents field detaches Handles-declared handlers from the
    ''' old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents txtFechaAlta As System.Windows.Forms.TextBox
    Friend WithEvents paneldatos As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tlpDireccion As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtCodigoPostal_CL As System.Windows.Forms.TextBox
    Friend WithEvents txtColonia_CL As System.Windows.Forms.TextBox
    Friend WithEvents txtNoInt_CL As System.Windows.Forms.TextBox
    Friend WithEvents txtNoExt_CL As System.Windows.Forms.TextBox
    Friend WithEvents txtCalle_CL As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtCiudad_CL As System.Windows.Forms.TextBox
    Friend WithEvents txtEstado_CL As System.Windows.Forms.TextBox
    Friend WithEvents tlpOtros As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtEstacion_CL As System.Windows.Forms.TextBox
    Friend WithEvents txtCveEstacion_CL As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtCveEstacionBase_CL As System.Windows.Forms.TextBox
    Friend WithEvents txtEstacionBase_CL As System.Windows.Forms.TextBox
    Friend WithEvents btnEstacion_CL As System.Windows.Forms.Button
    Friend WithEvents btnEstacionBase_CL As System.Windows.Forms.Button
    Friend WithEvents panelTipo As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents txtEjecutivo As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dgCorreos As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' The DoWork handler of a BackgroundWorker runs on a thread-pool thread, so these controls
    ''' should be touched only from the UI thread, such as in RunWorkerCompleted or ProgressChanged.
    ''' </summary>
    Friend WithEvents backGuardando As System.ComponentModel.BackgroundWorker
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtComisionAfiliadas As System.Windows.Forms.TextBox
    Friend WithEvents chboxComision As System.Windows.Forms.CheckBox
    Friend WithEvents chboxGrupo As System.Windows.Forms.CheckBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents cboBoxTipoPago As System.Windows.Forms.ComboBox
    Friend WithEvents txtCuentaPago As System.Windows.Forms.TextBox

#Region " Variables privadas "

#Region "Controles"

#End Region

#Region "WebServices"
#End Region

#Region "Variables"

    ''' <summary>
    ''' Starts as Nothing, so taking Length or indexing it before assignment throws a
    ''' NullReferenceException.
    ''' </summary>
    Private DatosCorreos() As clsDatosCorreo

#End Region

#Region "Collapse Panels"

#End Region


    ''' <summary>
    ''' Until assigned, both Booleans are False and EmpresaSel is 0.
    ''' </summary>
    Private NuevoCliente As Boolean
    Private Limpiapantalla As Boolean
    Private EmpresaSel As Integer

#End Region

#Region "Permisos"

#Region "Donde se utiliza"


#End Region

#End Region

#Region "Propiedades"
#Region "Arrays Combos"


    ''' <summary>
    ''' Stays Nothing until a table is assigned to it.
    ''' </summary>
    Private dtTipoCorreos As DataTable

#End Region

    ''' <summary>
    ''' Nombre del usuario que ingreso al sistema
    ''' </summary>
    Private _Usuario As String


#End Region

#Region "Eventos"

#Region "Declaracion"

    ''' <summary>
    ''' Handlers run synchronously on the thread that calls RaiseEvent, in the order they were
    ''' attached; raising an event with no handler attached does nothing.
    ''' </summary>
    Public Event EdoInicio As EdoInicioEventHandler
    Public Event Buscar As BuscarEventHandler
    Public Event Nuevo As NuevoEventHandler
    Public Event Consultar As ConsultarEventHandler
    Public Event Mensaje As MensajeEventHandler
    Public Event BuscarEmpresa As BuscarEmpresaEventHandler

#End Region

#End Region

End Class

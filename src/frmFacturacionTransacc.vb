' Declares the controls, background workers, web service clients and DataTables of a Windows Forms
' form, plus its constructor and Dispose override. These declarations are one part of the partial
' class frmFacturacionTransacc. The constructor calls InitializeComponent, and any code that reads
' the control fields has to run after that call. Until something assigns them, those fields hold
' Nothing. Dispose releases the components container, when one exists, and then always hands off
' to the base Form.
Imports ClosedXML.Excel
Imports LorsaNix.tordaRo
Imports Tools
Imports SIO8Plantillas
Imports RG

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmFacturacionTransacc
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, Handles clauses in the class bind to whatever object
    ''' each field currently holds. Assigning a new control to a field moves those handlers to the
    ''' new object, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblVehiculos As System.Windows.Forms.Label
    Friend WithEvents TxtClienteRO As System.Windows.Forms.TextBox
    Friend WithEvents TxtGpoFactRO As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboxEstaciones As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtCliente As System.Windows.Forms.TextBox
    Friend WithEvents TxtVehiculo1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtGpo As System.Windows.Forms.TextBox
    Friend WithEvents TxtGpoMayor As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dpickFecCorte As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtGpoMayorRO As System.Windows.Forms.TextBox
    Friend WithEvents btnCargarTransacciones As System.Windows.Forms.Button
    Friend WithEvents dgvTransacciones As System.Windows.Forms.DataGridView
    Friend WithEvents dpickFecInicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnVistaPrevia As System.Windows.Forms.Button
    Friend WithEvents chboxRangoFechas As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboxDiaFact As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblNumTransacciones As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chBoxDiesel As System.Windows.Forms.CheckBox
    Friend WithEvents chBoxPremium As System.Windows.Forms.CheckBox
    Friend WithEvents chBoxMagna As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A BackgroundWorker raises DoWork on a thread-pool thread, so DoWork code must not touch
    ''' these controls directly. When the worker is started from the UI thread, ProgressChanged and
    ''' RunWorkerCompleted are raised back on that thread.
    ''' </summary>
    Friend WithEvents backBusqueda As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents TxtVehiculo2 As System.Windows.Forms.TextBox
    Friend WithEvents dpickFecFinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents BackgroundWorkerFacturas As System.ComponentModel.BackgroundWorker
    Friend WithEvents chboxSeleccionar As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A grid bound through a BindingSource follows whatever DataSource is later given to this
    ''' source. The grid's columns declared below then map to members of that data by their
    ''' DataPropertyName.
    ''' </summary>
    Friend WithEvents PELRERASelTransaccXFactBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ExcluirDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents NoClienteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoVehiculoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LitrosDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PesosDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoEsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NotransaccDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoProductoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ConsecutivoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BitFacturaGrupoDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDGrupoFactDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreGrupoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DblPrecioUDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DblIVADataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DblMontoIVADataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DblSubtotalDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DblTotalDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StrDescripcionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalLetraDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Raising this event with RaiseEvent does nothing when no handler has been attached, so
    ''' raising it is harmless when no listener exists.
    ''' </summary>
    Public Event VistaPreviaEvento As VistaPreviaEventoEventHandler

    ''' <summary>
    ''' Each form instance gets its own service client objects, because field initializers run when
    ''' the instance is constructed, before the constructor body. Both clients are Public, so code
    ''' outside the form can reach them.
    ''' </summary>
    Public ws As New tordaRo.Service1
    Friend WithEvents busqueda As RG.Controls.frmBuscar
    ''' <summary>
    ''' frmWait and msg are two separate Tools.frmWait instances, each created eagerly with the form
    ''' whether or not it is ever shown.
    ''' </summary>
    Dim frmWait As New Tools.frmWait
    ''' <summary>
    ''' datos has no New, so it stays Nothing until assigned. Any member access before that
    ''' assignment throws a NullReferenceException, unlike TransacParam, which holds an instance
    ''' from construction.
    ''' </summary>
    Dim datos As tordaRo.PELRERA_Sel_TransaccXFactParam
    Dim _Texto As String
    Dim _TipoBusqeda As Integer
    Dim _Pendiente As Boolean
    ''' <summary>
    ''' Each of these tables starts empty with no columns, so its schema comes from whatever later
    ''' fills or defines it.
    ''' </summary>
    Dim dtTransacc As New DataTable
    Dim dtB As New DataTable
    Dim dtGroup As New DataTable
    Dim dtClientes As New DataTable
    Dim dtClientesComisionSeparado As New DataTable
    Dim dataTableFact2 As New DataTable
    Dim dtFactComisionSeparadaTrue As New DataTable
    Dim _TipoFact As Integer
    Public wsFact As New LorsaNix.wsFactura.wsFactura
    ''' <summary>
    ''' The counter starts at zero for every new form instance.
    ''' </summary>
    Dim transaccSeleccionadas As Integer = 0
    Dim MsgeError As String
    Dim TransacParam As New tordaRo.PELRERA_Sel_TransaccXFactParam
    ''' <summary>
    ''' Referencias starts as an empty list, so looping over it before anything is added runs zero
    ''' times.
    ''' </summary>
    Dim Referencias As New List(Of Referencia)
    Dim msg As New Tools.frmWait
    Dim dtReporte As New DataTable

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form is disposed even if disposing the components
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization, and then only the base
            ' call runs. The Nothing check covers a form that never created a components
            ' container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

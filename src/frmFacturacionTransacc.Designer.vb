Partial Class frmFacturacionTransacc
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle11 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle12 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblVehiculos = New System.Windows.Forms.Label()
        Me.TxtClienteRO = New System.Windows.Forms.TextBox()
        Me.TxtGpoFactRO = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboxEstaciones = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtVehiculo2 = New System.Windows.Forms.TextBox()
        Me.TxtCliente = New System.Windows.Forms.TextBox()
        Me.TxtVehiculo1 = New System.Windows.Forms.TextBox()
        Me.TxtGpo = New System.Windows.Forms.TextBox()
        Me.TxtGpoMayor = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dpickFecCorte = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtGpoMayorRO = New System.Windows.Forms.TextBox()
        Me.dpickFecInicial = New System.Windows.Forms.DateTimePicker()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.chboxRangoFechas = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboxDiaFact = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chBoxDiesel = New System.Windows.Forms.CheckBox()
        Me.chBoxPremium = New System.Windows.Forms.CheckBox()
        Me.chBoxMagna = New System.Windows.Forms.CheckBox()
        Me.dgvTransacciones = New System.Windows.Forms.DataGridView()
        Me.ExcluirDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.NoClienteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoVehiculoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LitrosDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PesosDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoEsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NotransaccDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoProductoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ConsecutivoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BitFacturaGrupoDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDGrupoFactDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreGrupoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DblPrecioUDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DblIVADataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DblMontoIVADataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DblSubtotalDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DblTotalDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StrDescripcionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalLetraDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PELRERASelTransaccXFactBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblNumTransacciones = New System.Windows.Forms.Label()
        Me.btnVistaPrevia = New System.Windows.Forms.Button()
        Me.btnCargarTransacciones = New System.Windows.Forms.Button()
        Me.dpickFecFinal = New System.Windows.Forms.DateTimePicker()
        Me.chboxSeleccionar = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.backBusqueda = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorkerFacturas = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dgvTransacciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PELRERASelTransaccXFactBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 13
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblVehiculos, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtClienteRO, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtGpoFactRO, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cboxEstaciones, 10, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 9, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtVehiculo2, 7, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtCliente, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtVehiculo1, 6, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtGpo, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtGpoMayor, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.dpickFecCorte, 6, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtGpoMayorRO, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.dpickFecInicial, 6, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.RadioButton1, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.RadioButton2, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.RadioButton3, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.chboxRangoFechas, 8, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 9, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cboxDiaFact, 10, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 11, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.dgvTransacciones, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblNumTransacciones, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.btnVistaPrevia, 10, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.btnCargarTransacciones, 10, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.dpickFecFinal, 7, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.chboxSeleccionar, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Button1, 9, 6)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 8
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 14.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(870, 429)
        Me.TableLayoutPanel1.TabIndex = 27
        '
        'lblVehiculos
        '
        Me.lblVehiculos.AutoSize = True
        Me.lblVehiculos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVehiculos.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVehiculos.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblVehiculos.Location = New System.Drawing.Point(301, 84)
        Me.lblVehiculos.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVehiculos.Name = "lblVehiculos"
        Me.lblVehiculos.Size = New System.Drawing.Size(116, 31)
        Me.lblVehiculos.TabIndex = 27
        Me.lblVehiculos.Text = "Rango de vehiculos:"
        Me.lblVehiculos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtClienteRO
        '
        Me.TxtClienteRO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtClienteRO.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TxtClienteRO.Location = New System.Drawing.Point(174, 88)
        Me.TxtClienteRO.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtClienteRO.Name = "TxtClienteRO"
        Me.TxtClienteRO.ReadOnly = True
        Me.TxtClienteRO.Size = New System.Drawing.Size(72, 23)
        Me.TxtClienteRO.TabIndex = 14
        '
        'TxtGpoFactRO
        '
        Me.TxtGpoFactRO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtGpoFactRO.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TxtGpoFactRO.Location = New System.Drawing.Point(174, 57)
        Me.TxtGpoFactRO.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtGpoFactRO.Name = "TxtGpoFactRO"
        Me.TxtGpoFactRO.ReadOnly = True
        Me.TxtGpoFactRO.Size = New System.Drawing.Size(72, 23)
        Me.TxtGpoFactRO.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label1.Location = New System.Drawing.Point(12, 22)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 31)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Grupo Mayor (F8):"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboxEstaciones
        '
        Me.cboxEstaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboxEstaciones.FormattingEnabled = True
        Me.cboxEstaciones.Location = New System.Drawing.Point(688, 26)
        Me.cboxEstaciones.Margin = New System.Windows.Forms.Padding(4)
        Me.cboxEstaciones.Name = "cboxEstaciones"
        Me.cboxEstaciones.Size = New System.Drawing.Size(72, 21)
        Me.cboxEstaciones.TabIndex = 24
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label3.Location = New System.Drawing.Point(12, 53)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 31)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Grupo (F8):"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label7.Location = New System.Drawing.Point(571, 22)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(109, 31)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Tipo de estación:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label2.Location = New System.Drawing.Point(12, 84)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 31)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Cliente (F8):"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtVehiculo2
        '
        Me.TxtVehiculo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVehiculo2.Location = New System.Drawing.Point(489, 88)
        Me.TxtVehiculo2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtVehiculo2.MaxLength = 10
        Me.TxtVehiculo2.Name = "TxtVehiculo2"
        Me.TxtVehiculo2.Size = New System.Drawing.Size(56, 20)
        Me.TxtVehiculo2.TabIndex = 22
        '
        'TxtCliente
        '
        Me.TxtCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCliente.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TxtCliente.Location = New System.Drawing.Point(142, 88)
        Me.TxtCliente.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCliente.MaxLength = 10
        Me.TxtCliente.Name = "TxtCliente"
        Me.TxtCliente.Size = New System.Drawing.Size(24, 23)
        Me.TxtCliente.TabIndex = 11
        '
        'TxtVehiculo1
        '
        Me.TxtVehiculo1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVehiculo1.Location = New System.Drawing.Point(425, 88)
        Me.TxtVehiculo1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtVehiculo1.MaxLength = 10
        Me.TxtVehiculo1.Name = "TxtVehiculo1"
        Me.TxtVehiculo1.Size = New System.Drawing.Size(56, 20)
        Me.TxtVehiculo1.TabIndex = 21
        '
        'TxtGpo
        '
        Me.TxtGpo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtGpo.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TxtGpo.Location = New System.Drawing.Point(142, 57)
        Me.TxtGpo.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtGpo.MaxLength = 10
        Me.TxtGpo.Name = "TxtGpo"
        Me.TxtGpo.Size = New System.Drawing.Size(24, 23)
        Me.TxtGpo.TabIndex = 10
        '
        'TxtGpoMayor
        '
        Me.TxtGpoMayor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtGpoMayor.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TxtGpoMayor.Location = New System.Drawing.Point(142, 26)
        Me.TxtGpoMayor.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtGpoMayor.MaxLength = 10
        Me.TxtGpoMayor.Name = "TxtGpoMayor"
        Me.TxtGpoMayor.Size = New System.Drawing.Size(24, 23)
        Me.TxtGpoMayor.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label5.Location = New System.Drawing.Point(301, 53)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 31)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Rango de fechas:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dpickFecCorte
        '
        Me.dpickFecCorte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dpickFecCorte.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpickFecCorte.Location = New System.Drawing.Point(425, 26)
        Me.dpickFecCorte.Margin = New System.Windows.Forms.Padding(4)
        Me.dpickFecCorte.MinDate = New Date(1753, 1, 8, 0, 0, 0, 0)
        Me.dpickFecCorte.Name = "dpickFecCorte"
        Me.dpickFecCorte.Size = New System.Drawing.Size(56, 20)
        Me.dpickFecCorte.TabIndex = 18
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label4.Location = New System.Drawing.Point(301, 22)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(116, 31)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Fecha corte:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtGpoMayorRO
        '
        Me.TxtGpoMayorRO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtGpoMayorRO.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TxtGpoMayorRO.Location = New System.Drawing.Point(174, 26)
        Me.TxtGpoMayorRO.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtGpoMayorRO.Name = "TxtGpoMayorRO"
        Me.TxtGpoMayorRO.ReadOnly = True
        Me.TxtGpoMayorRO.Size = New System.Drawing.Size(72, 23)
        Me.TxtGpoMayorRO.TabIndex = 12
        '
        'dpickFecInicial
        '
        Me.dpickFecInicial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dpickFecInicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpickFecInicial.Location = New System.Drawing.Point(425, 57)
        Me.dpickFecInicial.Margin = New System.Windows.Forms.Padding(4)
        Me.dpickFecInicial.Name = "dpickFecInicial"
        Me.dpickFecInicial.Size = New System.Drawing.Size(56, 20)
        Me.dpickFecInicial.TabIndex = 20
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadioButton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.RadioButton1.Location = New System.Drawing.Point(253, 25)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(41, 25)
        Me.RadioButton1.TabIndex = 33
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadioButton2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.RadioButton2.Location = New System.Drawing.Point(253, 56)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(41, 25)
        Me.RadioButton2.TabIndex = 34
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadioButton3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton3.ForeColor = System.Drawing.Color.DodgerBlue
        Me.RadioButton3.Location = New System.Drawing.Point(253, 87)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(41, 25)
        Me.RadioButton3.TabIndex = 35
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'chboxRangoFechas
        '
        Me.chboxRangoFechas.AutoSize = True
        Me.chboxRangoFechas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chboxRangoFechas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chboxRangoFechas.ForeColor = System.Drawing.Color.DodgerBlue
        Me.chboxRangoFechas.Location = New System.Drawing.Point(552, 56)
        Me.chboxRangoFechas.Name = "chboxRangoFechas"
        Me.chboxRangoFechas.Size = New System.Drawing.Size(12, 25)
        Me.chboxRangoFechas.TabIndex = 32
        Me.chboxRangoFechas.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label6.Location = New System.Drawing.Point(570, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(111, 31)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Día de facturación:"
        '
        'cboxDiaFact
        '
        Me.cboxDiaFact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboxDiaFact.FormattingEnabled = True
        Me.cboxDiaFact.Location = New System.Drawing.Point(687, 56)
        Me.cboxDiaFact.Name = "cboxDiaFact"
        Me.cboxDiaFact.Size = New System.Drawing.Size(74, 21)
        Me.cboxDiaFact.TabIndex = 37
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label8.Location = New System.Drawing.Point(253, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 15)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "Todos"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chBoxDiesel)
        Me.Panel1.Controls.Add(Me.chBoxPremium)
        Me.Panel1.Controls.Add(Me.chBoxMagna)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(767, 25)
        Me.Panel1.Name = "Panel1"
        Me.TableLayoutPanel1.SetRowSpan(Me.Panel1, 3)
        Me.Panel1.Size = New System.Drawing.Size(81, 74)
        Me.Panel1.TabIndex = 40
        '
        'chBoxDiesel
        '
        Me.chBoxDiesel.AutoSize = True
        Me.chBoxDiesel.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chBoxDiesel.ForeColor = System.Drawing.Color.DodgerBlue
        Me.chBoxDiesel.Location = New System.Drawing.Point(16, 53)
        Me.chBoxDiesel.Name = "chBoxDiesel"
        Me.chBoxDiesel.Size = New System.Drawing.Size(60, 19)
        Me.chBoxDiesel.TabIndex = 2
        Me.chBoxDiesel.Text = "Diesel"
        Me.chBoxDiesel.UseVisualStyleBackColor = True
        '
        'chBoxPremium
        '
        Me.chBoxPremium.AutoSize = True
        Me.chBoxPremium.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chBoxPremium.ForeColor = System.Drawing.Color.DodgerBlue
        Me.chBoxPremium.Location = New System.Drawing.Point(16, 28)
        Me.chBoxPremium.Name = "chBoxPremium"
        Me.chBoxPremium.Size = New System.Drawing.Size(75, 19)
        Me.chBoxPremium.TabIndex = 1
        Me.chBoxPremium.Text = "Premium"
        Me.chBoxPremium.UseVisualStyleBackColor = True
        '
        'chBoxMagna
        '
        Me.chBoxMagna.AutoSize = True
        Me.chBoxMagna.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chBoxMagna.ForeColor = System.Drawing.Color.DodgerBlue
        Me.chBoxMagna.Location = New System.Drawing.Point(16, 1)
        Me.chBoxMagna.Name = "chBoxMagna"
        Me.chBoxMagna.Size = New System.Drawing.Size(64, 19)
        Me.chBoxMagna.TabIndex = 0
        Me.chBoxMagna.Text = "Magna"
        Me.chBoxMagna.UseVisualStyleBackColor = True
        '
        'dgvTransacciones
        '
        Me.dgvTransacciones.AllowUserToAddRows = False
        Me.dgvTransacciones.AutoGenerateColumns = False
        Me.dgvTransacciones.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTransacciones.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvTransacciones.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTransacciones.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ExcluirDataGridViewCheckBoxColumn, Me.NoClienteDataGridViewTextBoxColumn, Me.NombreDataGridViewTextBoxColumn, Me.NoVehiculoDataGridViewTextBoxColumn, Me.FechaDataGridViewTextBoxColumn, Me.LitrosDataGridViewTextBoxColumn, Me.PesosDataGridViewTextBoxColumn, Me.NoEsDataGridViewTextBoxColumn, Me.NotransaccDataGridViewTextBoxColumn, Me.NoProductoDataGridViewTextBoxColumn, Me.ConsecutivoDataGridViewTextBoxColumn, Me.BitFacturaGrupoDataGridViewCheckBoxColumn, Me.IDGrupoFactDataGridViewTextBoxColumn, Me.NombreGrupoDataGridViewTextBoxColumn, Me.DblPrecioUDataGridViewTextBoxColumn, Me.DblIVADataGridViewTextBoxColumn, Me.DblMontoIVADataGridViewTextBoxColumn, Me.DblSubtotalDataGridViewTextBoxColumn, Me.DblTotalDataGridViewTextBoxColumn, Me.StrDescripcionDataGridViewTextBoxColumn, Me.TotalLetraDataGridViewTextBoxColumn})
        Me.TableLayoutPanel1.SetColumnSpan(Me.dgvTransacciones, 11)
        Me.dgvTransacciones.DataSource = Me.PELRERASelTransaccXFactBindingSource
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTransacciones.DefaultCellStyle = DataGridViewCellStyle17
        Me.dgvTransacciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvTransacciones.GridColor = System.Drawing.Color.White
        Me.dgvTransacciones.Location = New System.Drawing.Point(11, 155)
        Me.dgvTransacciones.Name = "dgvTransacciones"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTransacciones.RowHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.dgvTransacciones.Size = New System.Drawing.Size(837, 219)
        Me.dgvTransacciones.TabIndex = 31
        '
        'ExcluirDataGridViewCheckBoxColumn
        '
        Me.ExcluirDataGridViewCheckBoxColumn.DataPropertyName = "Excluir"
        Me.ExcluirDataGridViewCheckBoxColumn.HeaderText = "Excluir"
        Me.ExcluirDataGridViewCheckBoxColumn.Name = "ExcluirDataGridViewCheckBoxColumn"
        '
        'NoClienteDataGridViewTextBoxColumn
        '
        Me.NoClienteDataGridViewTextBoxColumn.DataPropertyName = "NoCliente"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.NoClienteDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.NoClienteDataGridViewTextBoxColumn.HeaderText = "No Cliente"
        Me.NoClienteDataGridViewTextBoxColumn.Name = "NoClienteDataGridViewTextBoxColumn"
        Me.NoClienteDataGridViewTextBoxColumn.ReadOnly = True
        '
        'NombreDataGridViewTextBoxColumn
        '
        Me.NombreDataGridViewTextBoxColumn.DataPropertyName = "Nombre"
        Me.NombreDataGridViewTextBoxColumn.HeaderText = "Nombre"
        Me.NombreDataGridViewTextBoxColumn.Name = "NombreDataGridViewTextBoxColumn"
        Me.NombreDataGridViewTextBoxColumn.ReadOnly = True
        '
        'NoVehiculoDataGridViewTextBoxColumn
        '
        Me.NoVehiculoDataGridViewTextBoxColumn.DataPropertyName = "NoVehiculo"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.NoVehiculoDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.NoVehiculoDataGridViewTextBoxColumn.HeaderText = "No Vehiculo"
        Me.NoVehiculoDataGridViewTextBoxColumn.Name = "NoVehiculoDataGridViewTextBoxColumn"
        Me.NoVehiculoDataGridViewTextBoxColumn.ReadOnly = True
        '
        'FechaDataGridViewTextBoxColumn
        '
        Me.FechaDataGridViewTextBoxColumn.DataPropertyName = "Fecha"
        Me.FechaDataGridViewTextBoxColumn.HeaderText = "Fecha"
        Me.FechaDataGridViewTextBoxColumn.Name = "FechaDataGridViewTextBoxColumn"
        Me.FechaDataGridViewTextBoxColumn.ReadOnly = True
        '
        'LitrosDataGridViewTextBoxColumn
        '
        Me.LitrosDataGridViewTextBoxColumn.DataPropertyName = "Litros"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.LitrosDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.LitrosDataGridViewTextBoxColumn.HeaderText = "Litros"
        Me.LitrosDataGridViewTextBoxColumn.Name = "LitrosDataGridViewTextBoxColumn"
        Me.LitrosDataGridViewTextBoxColumn.ReadOnly = True
        '
        'PesosDataGridViewTextBoxColumn
        '
        Me.PesosDataGridViewTextBoxColumn.DataPropertyName = "Pesos"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "C2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.PesosDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.PesosDataGridViewTextBoxColumn.HeaderText = "Pesos"
        Me.PesosDataGridViewTextBoxColumn.Name = "PesosDataGridViewTextBoxColumn"
        Me.PesosDataGridViewTextBoxColumn.ReadOnly = True
        '
        'NoEsDataGridViewTextBoxColumn
        '
        Me.NoEsDataGridViewTextBoxColumn.DataPropertyName = "NoEs"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.NoEsDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle7
        Me.NoEsDataGridViewTextBoxColumn.HeaderText = "No Estación"
        Me.NoEsDataGridViewTextBoxColumn.Name = "NoEsDataGridViewTextBoxColumn"
        Me.NoEsDataGridViewTextBoxColumn.ReadOnly = True
        '
        'NotransaccDataGridViewTextBoxColumn
        '
        Me.NotransaccDataGridViewTextBoxColumn.DataPropertyName = "Notransacc"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.NotransaccDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle8
        Me.NotransaccDataGridViewTextBoxColumn.HeaderText = "No Transacción"
        Me.NotransaccDataGridViewTextBoxColumn.Name = "NotransaccDataGridViewTextBoxColumn"
        Me.NotransaccDataGridViewTextBoxColumn.ReadOnly = True
        '
        'NoProductoDataGridViewTextBoxColumn
        '
        Me.NoProductoDataGridViewTextBoxColumn.DataPropertyName = "NoProducto"
        Me.NoProductoDataGridViewTextBoxColumn.HeaderText = "NoProducto"
        Me.NoProductoDataGridViewTextBoxColumn.Name = "NoProductoDataGridViewTextBoxColumn"
        Me.NoProductoDataGridViewTextBoxColumn.ReadOnly = True
        Me.NoProductoDataGridViewTextBoxColumn.Visible = False
        '
        'ConsecutivoDataGridViewTextBoxColumn
        '
        Me.ConsecutivoDataGridViewTextBoxColumn.DataPropertyName = "Consecutivo"
        Me.ConsecutivoDataGridViewTextBoxColumn.HeaderText = "Consecutivo"
        Me.ConsecutivoDataGridViewTextBoxColumn.Name = "ConsecutivoDataGridViewTextBoxColumn"
        Me.ConsecutivoDataGridViewTextBoxColumn.ReadOnly = True
        Me.ConsecutivoDataGridViewTextBoxColumn.Visible = False
        '
        'BitFacturaGrupoDataGridViewCheckBoxColumn
        '
        Me.BitFacturaGrupoDataGridViewCheckBoxColumn.DataPropertyName = "bitFacturaGrupo"
        Me.BitFacturaGrupoDataGridViewCheckBoxColumn.HeaderText = "bitFacturaGrupo"
        Me.BitFacturaGrupoDataGridViewCheckBoxColumn.Name = "BitFacturaGrupoDataGridViewCheckBoxColumn"
        Me.BitFacturaGrupoDataGridViewCheckBoxColumn.ReadOnly = True
        Me.BitFacturaGrupoDataGridViewCheckBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.BitFacturaGrupoDataGridViewCheckBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.BitFacturaGrupoDataGridViewCheckBoxColumn.Visible = False
        '
        'IDGrupoFactDataGridViewTextBoxColumn
        '
        Me.IDGrupoFactDataGridViewTextBoxColumn.DataPropertyName = "ID_GrupoFact"
        Me.IDGrupoFactDataGridViewTextBoxColumn.HeaderText = "ID_GrupoFact"
        Me.IDGrupoFactDataGridViewTextBoxColumn.Name = "IDGrupoFactDataGridViewTextBoxColumn"
        Me.IDGrupoFactDataGridViewTextBoxColumn.ReadOnly = True
        Me.IDGrupoFactDataGridViewTextBoxColumn.Visible = False
        '
        'NombreGrupoDataGridViewTextBoxColumn
        '
        Me.NombreGrupoDataGridViewTextBoxColumn.DataPropertyName = "NombreGrupo"
        Me.NombreGrupoDataGridViewTextBoxColumn.HeaderText = "NombreGrupo"
        Me.NombreGrupoDataGridViewTextBoxColumn.Name = "NombreGrupoDataGridViewTextBoxColumn"
        Me.NombreGrupoDataGridViewTextBoxColumn.ReadOnly = True
        Me.NombreGrupoDataGridViewTextBoxColumn.Visible = False
        '
        'DblPrecioUDataGridViewTextBoxColumn
        '
        Me.DblPrecioUDataGridViewTextBoxColumn.DataPropertyName = "dblPrecioU"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "C2"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.DblPrecioUDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle9
        Me.DblPrecioUDataGridViewTextBoxColumn.HeaderText = "Precio Unitario"
        Me.DblPrecioUDataGridViewTextBoxColumn.Name = "DblPrecioUDataGridViewTextBoxColumn"
        Me.DblPrecioUDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DblIVADataGridViewTextBoxColumn
        '
        Me.DblIVADataGridViewTextBoxColumn.DataPropertyName = "dblIVA"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DblIVADataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle10
        Me.DblIVADataGridViewTextBoxColumn.HeaderText = "I.V.A"
        Me.DblIVADataGridViewTextBoxColumn.Name = "DblIVADataGridViewTextBoxColumn"
        Me.DblIVADataGridViewTextBoxColumn.ReadOnly = True
        '
        'DblMontoIVADataGridViewTextBoxColumn
        '
        Me.DblMontoIVADataGridViewTextBoxColumn.DataPropertyName = "dblMontoIVA"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "C2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DblMontoIVADataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle11
        Me.DblMontoIVADataGridViewTextBoxColumn.HeaderText = "Monto I.V.A."
        Me.DblMontoIVADataGridViewTextBoxColumn.Name = "DblMontoIVADataGridViewTextBoxColumn"
        Me.DblMontoIVADataGridViewTextBoxColumn.ReadOnly = True
        '
        'DblSubtotalDataGridViewTextBoxColumn
        '
        Me.DblSubtotalDataGridViewTextBoxColumn.DataPropertyName = "dblSubtotal"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "C2"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.DblSubtotalDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle12
        Me.DblSubtotalDataGridViewTextBoxColumn.HeaderText = "Sub Total"
        Me.DblSubtotalDataGridViewTextBoxColumn.Name = "DblSubtotalDataGridViewTextBoxColumn"
        Me.DblSubtotalDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DblTotalDataGridViewTextBoxColumn
        '
        Me.DblTotalDataGridViewTextBoxColumn.DataPropertyName = "dblTotal"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "C2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DblTotalDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.DblTotalDataGridViewTextBoxColumn.HeaderText = "Total"
        Me.DblTotalDataGridViewTextBoxColumn.Name = "DblTotalDataGridViewTextBoxColumn"
        Me.DblTotalDataGridViewTextBoxColumn.ReadOnly = True
        '
        'StrDescripcionDataGridViewTextBoxColumn
        '
        Me.StrDescripcionDataGridViewTextBoxColumn.DataPropertyName = "strDescripcion"
        Me.StrDescripcionDataGridViewTextBoxColumn.HeaderText = "Descripción"
        Me.StrDescripcionDataGridViewTextBoxColumn.Name = "StrDescripcionDataGridViewTextBoxColumn"
        Me.StrDescripcionDataGridViewTextBoxColumn.ReadOnly = True
        Me.StrDescripcionDataGridViewTextBoxColumn.Visible = False
        '
        'TotalLetraDataGridViewTextBoxColumn
        '
        Me.TotalLetraDataGridViewTextBoxColumn.DataPropertyName = "TotalLetra"
        Me.TotalLetraDataGridViewTextBoxColumn.HeaderText = "Total Letra"
        Me.TotalLetraDataGridViewTextBoxColumn.Name = "TotalLetraDataGridViewTextBoxColumn"
        Me.TotalLetraDataGridViewTextBoxColumn.ReadOnly = True
        Me.TotalLetraDataGridViewTextBoxColumn.Visible = False
        '
        'PELRERASelTransaccXFactBindingSource
        '
        Me.PELRERASelTransaccXFactBindingSource.DataSource = GetType(LorsaNix.tordaRo.PELRERA_Sel_TransaccXFact)
        '
        'lblNumTransacciones
        '
        Me.lblNumTransacciones.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblNumTransacciones.AutoSize = True
        Me.lblNumTransacciones.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblNumTransacciones.Location = New System.Drawing.Point(11, 389)
        Me.lblNumTransacciones.Name = "lblNumTransacciones"
        Me.lblNumTransacciones.Size = New System.Drawing.Size(85, 13)
        Me.lblNumTransacciones.TabIndex = 39
        Me.lblNumTransacciones.Text = "0 transacciones."
        '
        'btnVistaPrevia
        '
        Me.btnVistaPrevia.BackColor = System.Drawing.Color.DodgerBlue
        Me.TableLayoutPanel1.SetColumnSpan(Me.btnVistaPrevia, 2)
        Me.btnVistaPrevia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnVistaPrevia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVistaPrevia.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVistaPrevia.ForeColor = System.Drawing.Color.White
        Me.btnVistaPrevia.Image = My.Resources.Resources.ic_arrow_white_right
        Me.btnVistaPrevia.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVistaPrevia.Location = New System.Drawing.Point(687, 380)
        Me.btnVistaPrevia.Name = "btnVistaPrevia"
        Me.btnVistaPrevia.Size = New System.Drawing.Size(161, 32)
        Me.btnVistaPrevia.TabIndex = 30
        Me.btnVistaPrevia.Text = "Vista previa"
        Me.btnVistaPrevia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVistaPrevia.UseVisualStyleBackColor = False
        '
        'btnCargarTransacciones
        '
        Me.btnCargarTransacciones.BackColor = System.Drawing.Color.DodgerBlue
        Me.TableLayoutPanel1.SetColumnSpan(Me.btnCargarTransacciones, 2)
        Me.btnCargarTransacciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCargarTransacciones.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCargarTransacciones.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCargarTransacciones.ForeColor = System.Drawing.Color.White
        Me.btnCargarTransacciones.Image = My.Resources.Resources.cargar
        Me.btnCargarTransacciones.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCargarTransacciones.Location = New System.Drawing.Point(687, 118)
        Me.btnCargarTransacciones.Name = "btnCargarTransacciones"
        Me.btnCargarTransacciones.Size = New System.Drawing.Size(161, 31)
        Me.btnCargarTransacciones.TabIndex = 29
        Me.btnCargarTransacciones.Text = "Transacciones"
        Me.btnCargarTransacciones.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCargarTransacciones.UseVisualStyleBackColor = False
        '
        'dpickFecFinal
        '
        Me.dpickFecFinal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dpickFecFinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpickFecFinal.Location = New System.Drawing.Point(489, 57)
        Me.dpickFecFinal.Margin = New System.Windows.Forms.Padding(4)
        Me.dpickFecFinal.Name = "dpickFecFinal"
        Me.dpickFecFinal.Size = New System.Drawing.Size(56, 20)
        Me.dpickFecFinal.TabIndex = 19
        '
        'chboxSeleccionar
        '
        Me.chboxSeleccionar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chboxSeleccionar.AutoSize = True
        Me.chboxSeleccionar.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chboxSeleccionar.ForeColor = System.Drawing.Color.DodgerBlue
        Me.chboxSeleccionar.Location = New System.Drawing.Point(11, 130)
        Me.chboxSeleccionar.Name = "chboxSeleccionar"
        Me.chboxSeleccionar.Size = New System.Drawing.Size(124, 19)
        Me.chboxSeleccionar.TabIndex = 41
        Me.chboxSeleccionar.Text = "Seleccionar todos"
        Me.chboxSeleccionar.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(570, 380)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(92, 32)
        Me.Button1.TabIndex = 42
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'BackgroundWorkerFacturas
        '
        Me.BackgroundWorkerFacturas.WorkerReportsProgress = True
        '
        'frmFacturacionTransacc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 429)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "frmFacturacionTransacc"
        Me.Text = "FacturacionTransacc"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgvTransacciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PELRERASelTransaccXFactBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

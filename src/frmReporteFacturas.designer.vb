<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReporteFacturas
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReporteFacturas))
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblSerie = New System.Windows.Forms.Label()
        Me.cboSerie = New System.Windows.Forms.ComboBox()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.txtCliente = New System.Windows.Forms.TextBox()
        Me.txtClienteRo = New System.Windows.Forms.TextBox()
        Me.lblRangoFact = New System.Windows.Forms.Label()
        Me.dgvFacturas = New System.Windows.Forms.DataGridView()
        Me.PELRERAFacturasRealizadasBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblFacturas = New System.Windows.Forms.Label()
        Me.btnCargarFacturas = New System.Windows.Forms.Button()
        Me.txtRangoFactFin = New System.Windows.Forms.TextBox()
        Me.txtRangoFactIni = New System.Windows.Forms.TextBox()
        Me.lblGpoFact = New System.Windows.Forms.Label()
        Me.txtGrpoFact = New System.Windows.Forms.TextBox()
        Me.txtGpoFactRo = New System.Windows.Forms.TextBox()
        Me.lblRangoFechas = New System.Windows.Forms.Label()
        Me.dpFechInicio = New System.Windows.Forms.DateTimePicker()
        Me.dtPickerFin = New System.Windows.Forms.DateTimePicker()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.cboEstatus = New System.Windows.Forms.ComboBox()
        Me.lblEstatus = New System.Windows.Forms.Label()
        Me.backCargaFacturas = New System.ComponentModel.BackgroundWorker()
        Me.backCancelacionFactura = New System.ComponentModel.BackgroundWorker()
        Me.backBusqueda = New System.ComponentModel.BackgroundWorker()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Serie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Folio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SubtotalDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IVADataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cancelar = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Layouts = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgvFacturas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PELRERAFacturasRealizadasBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 10
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 21.39264!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.557057!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.557057!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 21.39264!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.557057!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.557057!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.308014!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.67847!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblSerie, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cboSerie, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCliente, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCliente, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtClienteRo, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblRangoFact, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.dgvFacturas, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblFacturas, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.btnCargarFacturas, 7, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtRangoFactFin, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtRangoFactIni, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblGpoFact, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtGrpoFact, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtGpoFactRo, 6, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblRangoFechas, 4, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.dpFechInicio, 5, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.dtPickerFin, 6, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBox1, 8, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cboEstatus, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEstatus, 4, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 9
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.968016!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.968016!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.968016!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.90405!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.1919!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 12.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(728, 459)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblSerie
        '
        Me.lblSerie.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSerie.AutoSize = True
        Me.lblSerie.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSerie.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblSerie.Location = New System.Drawing.Point(99, 30)
        Me.lblSerie.Name = "lblSerie"
        Me.lblSerie.Size = New System.Drawing.Size(50, 18)
        Me.lblSerie.TabIndex = 0
        Me.lblSerie.Text = "Serie:"
        Me.lblSerie.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboSerie
        '
        Me.cboSerie.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboSerie.BackColor = System.Drawing.Color.White
        Me.cboSerie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSerie.FormattingEnabled = True
        Me.cboSerie.Location = New System.Drawing.Point(155, 28)
        Me.cboSerie.Name = "cboSerie"
        Me.cboSerie.Size = New System.Drawing.Size(50, 21)
        Me.cboSerie.TabIndex = 1
        '
        'lblCliente
        '
        Me.lblCliente.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblCliente.AutoSize = True
        Me.lblCliente.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCliente.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblCliente.Location = New System.Drawing.Point(51, 88)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(98, 18)
        Me.lblCliente.TabIndex = 3
        Me.lblCliente.Text = "Cliente (F8) :"
        Me.lblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCliente
        '
        Me.txtCliente.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCliente.Location = New System.Drawing.Point(155, 87)
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(50, 20)
        Me.txtCliente.TabIndex = 4
        '
        'txtClienteRo
        '
        Me.txtClienteRo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtClienteRo.Location = New System.Drawing.Point(211, 87)
        Me.txtClienteRo.Name = "txtClienteRo"
        Me.txtClienteRo.ReadOnly = True
        Me.txtClienteRo.Size = New System.Drawing.Size(50, 20)
        Me.txtClienteRo.TabIndex = 20
        '
        'lblRangoFact
        '
        Me.lblRangoFact.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblRangoFact.AutoSize = True
        Me.lblRangoFact.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRangoFact.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblRangoFact.Location = New System.Drawing.Point(26, 146)
        Me.lblRangoFact.Name = "lblRangoFact"
        Me.lblRangoFact.Size = New System.Drawing.Size(123, 18)
        Me.lblRangoFact.TabIndex = 12
        Me.lblRangoFact.Text = "Rango Facturas:"
        Me.lblRangoFact.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgvFacturas
        '
        Me.dgvFacturas.AllowUserToAddRows = False
        Me.dgvFacturas.AutoGenerateColumns = False
        Me.dgvFacturas.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvFacturas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvFacturas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvFacturas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Cliente, Me.NomCliente, Me.Serie, Me.Folio, Me.SubtotalDataGridViewTextBoxColumn, Me.IVADataGridViewTextBoxColumn, Me.TotalDataGridViewTextBoxColumn, Me.FechaDataGridViewTextBoxColumn, Me.Estatus, Me.Cancelar, Me.Layouts})
        Me.TableLayoutPanel1.SetColumnSpan(Me.dgvFacturas, 8)
        Me.dgvFacturas.DataSource = Me.PELRERAFacturasRealizadasBindingSource
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFacturas.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvFacturas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvFacturas.Location = New System.Drawing.Point(13, 177)
        Me.dgvFacturas.Name = "dgvFacturas"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvFacturas.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvFacturas.Size = New System.Drawing.Size(654, 206)
        Me.dgvFacturas.TabIndex = 22
        '
        'PELRERAFacturasRealizadasBindingSource
        '
        Me.PELRERAFacturasRealizadasBindingSource.DataSource = GetType(LorsaNix.tordaRo.PELRERA_FacturasRealizadas)
        '
        'lblFacturas
        '
        Me.lblFacturas.AutoSize = True
        Me.lblFacturas.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFacturas.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblFacturas.Location = New System.Drawing.Point(13, 386)
        Me.lblFacturas.Name = "lblFacturas"
        Me.lblFacturas.Size = New System.Drawing.Size(75, 19)
        Me.lblFacturas.TabIndex = 23
        Me.lblFacturas.Text = "facturas."
        '
        'btnCargarFacturas
        '
        Me.btnCargarFacturas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCargarFacturas.BackColor = System.Drawing.Color.DodgerBlue
        Me.TableLayoutPanel1.SetColumnSpan(Me.btnCargarFacturas, 2)
        Me.btnCargarFacturas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCargarFacturas.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCargarFacturas.ForeColor = System.Drawing.Color.White
        Me.btnCargarFacturas.Location = New System.Drawing.Point(529, 389)
        Me.btnCargarFacturas.Name = "btnCargarFacturas"
        Me.btnCargarFacturas.Size = New System.Drawing.Size(138, 52)
        Me.btnCargarFacturas.TabIndex = 20
        Me.btnCargarFacturas.Text = "Mostrar Facturas"
        Me.btnCargarFacturas.UseVisualStyleBackColor = False
        '
        'txtRangoFactFin
        '
        Me.txtRangoFactFin.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRangoFactFin.Location = New System.Drawing.Point(211, 145)
        Me.txtRangoFactFin.Name = "txtRangoFactFin"
        Me.txtRangoFactFin.Size = New System.Drawing.Size(50, 20)
        Me.txtRangoFactFin.TabIndex = 7
        '
        'txtRangoFactIni
        '
        Me.txtRangoFactIni.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRangoFactIni.Location = New System.Drawing.Point(155, 145)
        Me.txtRangoFactIni.Name = "txtRangoFactIni"
        Me.txtRangoFactIni.Size = New System.Drawing.Size(50, 20)
        Me.txtRangoFactIni.TabIndex = 6
        '
        'lblGpoFact
        '
        Me.lblGpoFact.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblGpoFact.AutoSize = True
        Me.lblGpoFact.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGpoFact.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblGpoFact.Location = New System.Drawing.Point(272, 79)
        Me.lblGpoFact.Name = "lblGpoFact"
        Me.lblGpoFact.Size = New System.Drawing.Size(131, 36)
        Me.lblGpoFact.TabIndex = 4
        Me.lblGpoFact.Text = "Grupo Facturación (F8) :"
        Me.lblGpoFact.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGrpoFact
        '
        Me.txtGrpoFact.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGrpoFact.Location = New System.Drawing.Point(409, 87)
        Me.txtGrpoFact.Name = "txtGrpoFact"
        Me.txtGrpoFact.Size = New System.Drawing.Size(50, 20)
        Me.txtGrpoFact.TabIndex = 5
        '
        'txtGpoFactRo
        '
        Me.txtGpoFactRo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGpoFactRo.Location = New System.Drawing.Point(465, 87)
        Me.txtGpoFactRo.Name = "txtGpoFactRo"
        Me.txtGpoFactRo.ReadOnly = True
        Me.txtGpoFactRo.Size = New System.Drawing.Size(50, 20)
        Me.txtGpoFactRo.TabIndex = 21
        '
        'lblRangoFechas
        '
        Me.lblRangoFechas.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblRangoFechas.AutoSize = True
        Me.lblRangoFechas.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRangoFechas.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblRangoFechas.Location = New System.Drawing.Point(297, 146)
        Me.lblRangoFechas.Name = "lblRangoFechas"
        Me.lblRangoFechas.Size = New System.Drawing.Size(106, 18)
        Me.lblRangoFechas.TabIndex = 15
        Me.lblRangoFechas.Text = "Rango Fecha:"
        Me.lblRangoFechas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dpFechInicio
        '
        Me.dpFechInicio.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dpFechInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpFechInicio.Location = New System.Drawing.Point(409, 145)
        Me.dpFechInicio.Name = "dpFechInicio"
        Me.dpFechInicio.Size = New System.Drawing.Size(50, 20)
        Me.dpFechInicio.TabIndex = 8
        '
        'dtPickerFin
        '
        Me.dtPickerFin.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtPickerFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtPickerFin.Location = New System.Drawing.Point(465, 145)
        Me.dtPickerFin.Name = "dtPickerFin"
        Me.dtPickerFin.Size = New System.Drawing.Size(50, 20)
        Me.dtPickerFin.TabIndex = 9
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.CheckBox1.Location = New System.Drawing.Point(586, 28)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(81, 22)
        Me.CheckBox1.TabIndex = 3
        Me.CheckBox1.Text = "Emitida"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'cboEstatus
        '
        Me.cboEstatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboEstatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEstatus.FormattingEnabled = True
        Me.cboEstatus.Location = New System.Drawing.Point(409, 28)
        Me.cboEstatus.Name = "cboEstatus"
        Me.cboEstatus.Size = New System.Drawing.Size(50, 21)
        Me.cboEstatus.TabIndex = 2
        '
        'lblEstatus
        '
        Me.lblEstatus.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblEstatus.AutoSize = True
        Me.lblEstatus.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstatus.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblEstatus.Location = New System.Drawing.Point(339, 30)
        Me.lblEstatus.Name = "lblEstatus"
        Me.lblEstatus.Size = New System.Drawing.Size(64, 18)
        Me.lblEstatus.TabIndex = 1
        Me.lblEstatus.Text = "Estatus:"
        Me.lblEstatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'backCargaFacturas
        '
        '
        'backCancelacionFactura
        '
        '
        'backBusqueda
        '
        '
        'DataGridViewImageColumn1
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.NullValue = CType(resources.GetObject("DataGridViewCellStyle9.NullValue"), Object)
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Silver
        Me.DataGridViewImageColumn1.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewImageColumn1.Frozen = True
        Me.DataGridViewImageColumn1.HeaderText = "Cancelar"
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.cancel
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewImageColumn2
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10.NullValue = CType(resources.GetObject("DataGridViewCellStyle10.NullValue"), Object)
        Me.DataGridViewImageColumn2.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewImageColumn2.HeaderText = "Layouts"
        Me.DataGridViewImageColumn2.Image = My.Resources.Resources.save
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        Me.DataGridViewImageColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Cliente
        '
        Me.Cliente.DataPropertyName = "Cliente"
        Me.Cliente.HeaderText = "Cliente"
        Me.Cliente.Name = "Cliente"
        Me.Cliente.ReadOnly = True
        Me.Cliente.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'NomCliente
        '
        Me.NomCliente.DataPropertyName = "NomCliente"
        Me.NomCliente.HeaderText = "Nombre Cliente"
        Me.NomCliente.Name = "NomCliente"
        Me.NomCliente.ReadOnly = True
        Me.NomCliente.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.NomCliente.Width = 250
        '
        'Serie
        '
        Me.Serie.DataPropertyName = "Serie"
        Me.Serie.HeaderText = "Serie"
        Me.Serie.Name = "Serie"
        Me.Serie.ReadOnly = True
        Me.Serie.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Serie.Width = 50
        '
        'Folio
        '
        Me.Folio.DataPropertyName = "Folio"
        Me.Folio.HeaderText = "Folio"
        Me.Folio.Name = "Folio"
        Me.Folio.ReadOnly = True
        '
        'SubtotalDataGridViewTextBoxColumn
        '
        Me.SubtotalDataGridViewTextBoxColumn.DataPropertyName = "Subtotal"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "C2"
        Me.SubtotalDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.SubtotalDataGridViewTextBoxColumn.HeaderText = "Subtotal"
        Me.SubtotalDataGridViewTextBoxColumn.Name = "SubtotalDataGridViewTextBoxColumn"
        Me.SubtotalDataGridViewTextBoxColumn.ReadOnly = True
        '
        'IVADataGridViewTextBoxColumn
        '
        Me.IVADataGridViewTextBoxColumn.DataPropertyName = "IVA"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "C2"
        Me.IVADataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.IVADataGridViewTextBoxColumn.HeaderText = "IVA"
        Me.IVADataGridViewTextBoxColumn.Name = "IVADataGridViewTextBoxColumn"
        Me.IVADataGridViewTextBoxColumn.ReadOnly = True
        '
        'TotalDataGridViewTextBoxColumn
        '
        Me.TotalDataGridViewTextBoxColumn.DataPropertyName = "Total"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "C2"
        Me.TotalDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.TotalDataGridViewTextBoxColumn.HeaderText = "Total"
        Me.TotalDataGridViewTextBoxColumn.Name = "TotalDataGridViewTextBoxColumn"
        Me.TotalDataGridViewTextBoxColumn.ReadOnly = True
        '
        'FechaDataGridViewTextBoxColumn
        '
        Me.FechaDataGridViewTextBoxColumn.DataPropertyName = "Fecha"
        Me.FechaDataGridViewTextBoxColumn.HeaderText = "Fecha"
        Me.FechaDataGridViewTextBoxColumn.Name = "FechaDataGridViewTextBoxColumn"
        Me.FechaDataGridViewTextBoxColumn.ReadOnly = True
        '
        'Estatus
        '
        Me.Estatus.DataPropertyName = "Estatus"
        Me.Estatus.HeaderText = "Estatus"
        Me.Estatus.Name = "Estatus"
        Me.Estatus.ReadOnly = True
        Me.Estatus.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Cancelar
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.Silver
        Me.Cancelar.DefaultCellStyle = DataGridViewCellStyle7
        Me.Cancelar.HeaderText = "Cancelar"
        Me.Cancelar.Name = "Cancelar"
        Me.Cancelar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Cancelar.Text = "Cancelar"
        Me.Cancelar.UseColumnTextForButtonValue = True
        '
        'Layouts
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.White
        Me.Layouts.DefaultCellStyle = DataGridViewCellStyle8
        Me.Layouts.HeaderText = "Layouts"
        Me.Layouts.Name = "Layouts"
        Me.Layouts.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Layouts.Text = "Layouts"
        Me.Layouts.UseColumnTextForButtonValue = True
        '
        'frmReporteFacturas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(728, 459)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "frmReporteFacturas"
        Me.Text = "frmReporteFacturas"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.dgvFacturas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PELRERAFacturasRealizadasBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblSerie As System.Windows.Forms.Label
    Friend WithEvents lblEstatus As System.Windows.Forms.Label
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents lblGpoFact As System.Windows.Forms.Label
    Friend WithEvents cboSerie As System.Windows.Forms.ComboBox
    Friend WithEvents cboEstatus As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtCliente As System.Windows.Forms.TextBox
    Friend WithEvents txtClienteRo As System.Windows.Forms.TextBox
    Friend WithEvents txtGrpoFact As System.Windows.Forms.TextBox
    Friend WithEvents txtGpoFactRo As System.Windows.Forms.TextBox
    Friend WithEvents lblRangoFact As System.Windows.Forms.Label
    Friend WithEvents txtRangoFactIni As System.Windows.Forms.TextBox
    Friend WithEvents txtRangoFactFin As System.Windows.Forms.TextBox
    Friend WithEvents lblRangoFechas As System.Windows.Forms.Label
    Friend WithEvents dpFechInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtPickerFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents PELRERAFacturasRealizadasBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents btnCargarFacturas As System.Windows.Forms.Button
    Friend WithEvents dgvFacturas As System.Windows.Forms.DataGridView
    Friend WithEvents lblFacturas As System.Windows.Forms.Label
    Friend WithEvents NomClienteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents backCargaFacturas As System.ComponentModel.BackgroundWorker
    Friend WithEvents backCancelacionFactura As System.ComponentModel.BackgroundWorker
    Friend WithEvents backBusqueda As System.ComponentModel.BackgroundWorker
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewImageColumn2 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Cliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Serie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Folio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SubtotalDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IVADataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Estatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cancelar As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Layouts As System.Windows.Forms.DataGridViewButtonColumn
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrCatGruposFact
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctrCatGruposFact))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvGruposFact = New System.Windows.Forms.DataGridView()
        Me.IDGrupoFactDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RazonSocialDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RFCDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColoniaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalleDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumeroExtDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumeroIntDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodPosDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CiudadDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EstadoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaisDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tel1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tel2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaAltaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoPagoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CtaPagoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CtaMaestraDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnAñadir = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.btnEditar = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.intTipoPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PELRERAGruposFactBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblModulo = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnAgregar = New System.Windows.Forms.Button()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn()
        CType(Me.dgvGruposFact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PELRERAGruposFactBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvGruposFact
        '
        Me.dgvGruposFact.AllowUserToAddRows = False
        Me.dgvGruposFact.AutoGenerateColumns = False
        Me.dgvGruposFact.BackgroundColor = System.Drawing.Color.White
        Me.dgvGruposFact.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvGruposFact.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.dgvGruposFact.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvGruposFact.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDGrupoFactDataGridViewTextBoxColumn, Me.NombreDataGridViewTextBoxColumn, Me.RazonSocialDataGridViewTextBoxColumn, Me.RFCDataGridViewTextBoxColumn, Me.ColoniaDataGridViewTextBoxColumn, Me.CalleDataGridViewTextBoxColumn, Me.NumeroExtDataGridViewTextBoxColumn, Me.NumeroIntDataGridViewTextBoxColumn, Me.CodPosDataGridViewTextBoxColumn, Me.CiudadDataGridViewTextBoxColumn, Me.EstadoDataGridViewTextBoxColumn, Me.PaisDataGridViewTextBoxColumn, Me.Tel1DataGridViewTextBoxColumn, Me.Tel2DataGridViewTextBoxColumn, Me.FechaAltaDataGridViewTextBoxColumn, Me.TipoPagoDataGridViewTextBoxColumn, Me.CtaPagoDataGridViewTextBoxColumn, Me.CtaMaestraDataGridViewTextBoxColumn, Me.btnAñadir, Me.btnEditar, Me.intTipoPago})
        Me.TableLayoutPanel1.SetColumnSpan(Me.dgvGruposFact, 2)
        Me.dgvGruposFact.DataSource = Me.PELRERAGruposFactBindingSource
        Me.dgvGruposFact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvGruposFact.Location = New System.Drawing.Point(83, 73)
        Me.dgvGruposFact.Name = "dgvGruposFact"
        Me.dgvGruposFact.Size = New System.Drawing.Size(634, 409)
        Me.dgvGruposFact.TabIndex = 0
        '
        'IDGrupoFactDataGridViewTextBoxColumn
        '
        Me.IDGrupoFactDataGridViewTextBoxColumn.DataPropertyName = "ID_GrupoFact"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.IDGrupoFactDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.IDGrupoFactDataGridViewTextBoxColumn.HeaderText = "ID_GrupoFact"
        Me.IDGrupoFactDataGridViewTextBoxColumn.Name = "IDGrupoFactDataGridViewTextBoxColumn"
        '
        'NombreDataGridViewTextBoxColumn
        '
        Me.NombreDataGridViewTextBoxColumn.DataPropertyName = "Nombre"
        Me.NombreDataGridViewTextBoxColumn.HeaderText = "Nombre"
        Me.NombreDataGridViewTextBoxColumn.Name = "NombreDataGridViewTextBoxColumn"
        '
        'RazonSocialDataGridViewTextBoxColumn
        '
        Me.RazonSocialDataGridViewTextBoxColumn.DataPropertyName = "RazonSocial"
        Me.RazonSocialDataGridViewTextBoxColumn.HeaderText = "RazonSocial"
        Me.RazonSocialDataGridViewTextBoxColumn.Name = "RazonSocialDataGridViewTextBoxColumn"
        Me.RazonSocialDataGridViewTextBoxColumn.Visible = False
        '
        'RFCDataGridViewTextBoxColumn
        '
        Me.RFCDataGridViewTextBoxColumn.DataPropertyName = "RFC"
        Me.RFCDataGridViewTextBoxColumn.HeaderText = "RFC"
        Me.RFCDataGridViewTextBoxColumn.Name = "RFCDataGridViewTextBoxColumn"
        Me.RFCDataGridViewTextBoxColumn.Visible = False
        '
        'ColoniaDataGridViewTextBoxColumn
        '
        Me.ColoniaDataGridViewTextBoxColumn.DataPropertyName = "Colonia"
        Me.ColoniaDataGridViewTextBoxColumn.HeaderText = "Colonia"
        Me.ColoniaDataGridViewTextBoxColumn.Name = "ColoniaDataGridViewTextBoxColumn"
        Me.ColoniaDataGridViewTextBoxColumn.Visible = False
        '
        'CalleDataGridViewTextBoxColumn
        '
        Me.CalleDataGridViewTextBoxColumn.DataPropertyName = "Calle"
        Me.CalleDataGridViewTextBoxColumn.HeaderText = "Calle"
        Me.CalleDataGridViewTextBoxColumn.Name = "CalleDataGridViewTextBoxColumn"
        Me.CalleDataGridViewTextBoxColumn.Visible = False
        '
        'NumeroExtDataGridViewTextBoxColumn
        '
        Me.NumeroExtDataGridViewTextBoxColumn.DataPropertyName = "NumeroExt"
        Me.NumeroExtDataGridViewTextBoxColumn.HeaderText = "NumeroExt"
        Me.NumeroExtDataGridViewTextBoxColumn.Name = "NumeroExtDataGridViewTextBoxColumn"
        Me.NumeroExtDataGridViewTextBoxColumn.Visible = False
        '
        'NumeroIntDataGridViewTextBoxColumn
        '
        Me.NumeroIntDataGridViewTextBoxColumn.DataPropertyName = "NumeroInt"
        Me.NumeroIntDataGridViewTextBoxColumn.HeaderText = "NumeroInt"
        Me.NumeroIntDataGridViewTextBoxColumn.Name = "NumeroIntDataGridViewTextBoxColumn"
        Me.NumeroIntDataGridViewTextBoxColumn.Visible = False
        '
        'CodPosDataGridViewTextBoxColumn
        '
        Me.CodPosDataGridViewTextBoxColumn.DataPropertyName = "CodPos"
        Me.CodPosDataGridViewTextBoxColumn.HeaderText = "CodPos"
        Me.CodPosDataGridViewTextBoxColumn.Name = "CodPosDataGridViewTextBoxColumn"
        Me.CodPosDataGridViewTextBoxColumn.Visible = False
        '
        'CiudadDataGridViewTextBoxColumn
        '
        Me.CiudadDataGridViewTextBoxColumn.DataPropertyName = "Ciudad"
        Me.CiudadDataGridViewTextBoxColumn.HeaderText = "Ciudad"
        Me.CiudadDataGridViewTextBoxColumn.Name = "CiudadDataGridViewTextBoxColumn"
        Me.CiudadDataGridViewTextBoxColumn.Visible = False
        '
        'EstadoDataGridViewTextBoxColumn
        '
        Me.EstadoDataGridViewTextBoxColumn.DataPropertyName = "Estado"
        Me.EstadoDataGridViewTextBoxColumn.HeaderText = "Estado"
        Me.EstadoDataGridViewTextBoxColumn.Name = "EstadoDataGridViewTextBoxColumn"
        Me.EstadoDataGridViewTextBoxColumn.Visible = False
        '
        'PaisDataGridViewTextBoxColumn
        '
        Me.PaisDataGridViewTextBoxColumn.DataPropertyName = "Pais"
        Me.PaisDataGridViewTextBoxColumn.HeaderText = "Pais"
        Me.PaisDataGridViewTextBoxColumn.Name = "PaisDataGridViewTextBoxColumn"
        Me.PaisDataGridViewTextBoxColumn.Visible = False
        '
        'Tel1DataGridViewTextBoxColumn
        '
        Me.Tel1DataGridViewTextBoxColumn.DataPropertyName = "Tel1"
        Me.Tel1DataGridViewTextBoxColumn.HeaderText = "Tel1"
        Me.Tel1DataGridViewTextBoxColumn.Name = "Tel1DataGridViewTextBoxColumn"
        Me.Tel1DataGridViewTextBoxColumn.Visible = False
        '
        'Tel2DataGridViewTextBoxColumn
        '
        Me.Tel2DataGridViewTextBoxColumn.DataPropertyName = "Tel2"
        Me.Tel2DataGridViewTextBoxColumn.HeaderText = "Tel2"
        Me.Tel2DataGridViewTextBoxColumn.Name = "Tel2DataGridViewTextBoxColumn"
        Me.Tel2DataGridViewTextBoxColumn.Visible = False
        '
        'FechaAltaDataGridViewTextBoxColumn
        '
        Me.FechaAltaDataGridViewTextBoxColumn.DataPropertyName = "FechaAlta"
        Me.FechaAltaDataGridViewTextBoxColumn.HeaderText = "FechaAlta"
        Me.FechaAltaDataGridViewTextBoxColumn.Name = "FechaAltaDataGridViewTextBoxColumn"
        Me.FechaAltaDataGridViewTextBoxColumn.Visible = False
        '
        'TipoPagoDataGridViewTextBoxColumn
        '
        Me.TipoPagoDataGridViewTextBoxColumn.DataPropertyName = "TipoPago"
        Me.TipoPagoDataGridViewTextBoxColumn.HeaderText = "TipoPago"
        Me.TipoPagoDataGridViewTextBoxColumn.Name = "TipoPagoDataGridViewTextBoxColumn"
        Me.TipoPagoDataGridViewTextBoxColumn.Visible = False
        '
        'CtaPagoDataGridViewTextBoxColumn
        '
        Me.CtaPagoDataGridViewTextBoxColumn.DataPropertyName = "CtaPago"
        Me.CtaPagoDataGridViewTextBoxColumn.HeaderText = "CtaPago"
        Me.CtaPagoDataGridViewTextBoxColumn.Name = "CtaPagoDataGridViewTextBoxColumn"
        Me.CtaPagoDataGridViewTextBoxColumn.Visible = False
        '
        'CtaMaestraDataGridViewTextBoxColumn
        '
        Me.CtaMaestraDataGridViewTextBoxColumn.DataPropertyName = "CtaMaestra"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CtaMaestraDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.CtaMaestraDataGridViewTextBoxColumn.HeaderText = "CtaMaestra"
        Me.CtaMaestraDataGridViewTextBoxColumn.Name = "CtaMaestraDataGridViewTextBoxColumn"
        '
        'btnAñadir
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.SlateGray
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.White
        Me.btnAñadir.DefaultCellStyle = DataGridViewCellStyle13
        Me.btnAñadir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAñadir.HeaderText = "Asignar Cuenta UG"
        Me.btnAñadir.Name = "btnAñadir"
        Me.btnAñadir.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.btnAñadir.Text = "Asignar"
        Me.btnAñadir.UseColumnTextForButtonValue = True
        '
        'btnEditar
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.SlateGray
        Me.btnEditar.DefaultCellStyle = DataGridViewCellStyle14
        Me.btnEditar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEditar.HeaderText = "Editar"
        Me.btnEditar.Name = "btnEditar"
        Me.btnEditar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.btnEditar.Text = "Editar"
        Me.btnEditar.UseColumnTextForButtonValue = True
        '
        'intTipoPago
        '
        Me.intTipoPago.DataPropertyName = "intTipoPago"
        Me.intTipoPago.HeaderText = "intTipoPago"
        Me.intTipoPago.Name = "intTipoPago"
        Me.intTipoPago.Visible = False
        '
        'PELRERAGruposFactBindingSource
        '
        Me.PELRERAGruposFactBindingSource.DataSource = GetType(tordaRo.PELRERA_GruposFact)
        '
        'lblModulo
        '
        Me.lblModulo.AutoSize = True
        Me.lblModulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblModulo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblModulo.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblModulo.Location = New System.Drawing.Point(0, 0)
        Me.lblModulo.Name = "lblModulo"
        Me.lblModulo.Size = New System.Drawing.Size(280, 19)
        Me.lblModulo.TabIndex = 3
        Me.lblModulo.Text = "Catálogo de Grupos de Facturación"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.dgvGruposFact, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAgregar, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 19)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.6029!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 85.39709!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(800, 485)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'btnAgregar
        '
        Me.btnAgregar.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnAgregar.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnAgregar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAgregar.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnAgregar.ForeColor = System.Drawing.Color.White
        Me.btnAgregar.Image = My.Resources.Resources.add
        Me.btnAgregar.Location = New System.Drawing.Point(635, 3)
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(82, 64)
        Me.btnAgregar.TabIndex = 1
        Me.btnAgregar.Text = "Agregar"
        Me.btnAgregar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAgregar.UseVisualStyleBackColor = False
        '
        'DataGridViewImageColumn1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.NullValue = CType(resources.GetObject("DataGridViewCellStyle5.NullValue"), Object)
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.SlateGray
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewImageColumn1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewImageColumn1.HeaderText = "Cuentas"
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.agrupar1
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewImageColumn2
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.NullValue = CType(resources.GetObject("DataGridViewCellStyle6.NullValue"), Object)
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.SlateGray
        Me.DataGridViewImageColumn2.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewImageColumn2.HeaderText = "Editar"
        Me.DataGridViewImageColumn2.Image = My.Resources.Resources.edit1
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        Me.DataGridViewImageColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'ctrCatGruposFact
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.lblModulo)
        Me.Name = "ctrCatGruposFact"
        Me.Size = New System.Drawing.Size(800, 504)
        CType(Me.dgvGruposFact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PELRERAGruposFactBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAgregar As System.Windows.Forms.Button
    Friend WithEvents dgvGruposFact As System.Windows.Forms.DataGridView
    Friend WithEvents IDGuposFactDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblModulo As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PELRERAGruposFactBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewImageColumn2 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents IDGrupoFactDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RazonSocialDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RFCDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColoniaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CalleDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumeroExtDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumeroIntDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodPosDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CiudadDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EstadoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PaisDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tel1DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tel2DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaAltaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoPagoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CtaPagoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CtaMaestraDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnAñadir As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents btnEditar As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents intTipoPago As System.Windows.Forms.DataGridViewTextBoxColumn

End Class

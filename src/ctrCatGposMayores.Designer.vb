<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrCatGposMayores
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctrCatGposMayores))
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvGruposMayores = New System.Windows.Forms.DataGridView()
        Me.Anadir = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.btnEditar = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.lblModulo = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.IDGrupoMayorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.PELRERAGruposMayoresBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.btnAgregar = New System.Windows.Forms.Button()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn()
        CType(Me.dgvGruposMayores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.PELRERAGruposMayoresBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvGruposMayores
        '
        Me.dgvGruposMayores.AllowUserToAddRows = False
        Me.dgvGruposMayores.AutoGenerateColumns = False
        Me.dgvGruposMayores.BackgroundColor = System.Drawing.Color.White
        Me.dgvGruposMayores.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvGruposMayores.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.dgvGruposMayores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvGruposMayores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDGrupoMayorDataGridViewTextBoxColumn, Me.NombreDataGridViewTextBoxColumn, Me.RazonSocialDataGridViewTextBoxColumn, Me.RFCDataGridViewTextBoxColumn, Me.ColoniaDataGridViewTextBoxColumn, Me.CalleDataGridViewTextBoxColumn, Me.NumeroExtDataGridViewTextBoxColumn, Me.NumeroIntDataGridViewTextBoxColumn, Me.CodPosDataGridViewTextBoxColumn, Me.CiudadDataGridViewTextBoxColumn, Me.EstadoDataGridViewTextBoxColumn, Me.PaisDataGridViewTextBoxColumn, Me.Tel1DataGridViewTextBoxColumn, Me.Tel2DataGridViewTextBoxColumn, Me.FechaAltaDataGridViewTextBoxColumn, Me.Anadir, Me.btnEditar})
        Me.TableLayoutPanel2.SetColumnSpan(Me.dgvGruposMayores, 2)
        Me.dgvGruposMayores.DataSource = Me.PELRERAGruposMayoresBindingSource
        Me.dgvGruposMayores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvGruposMayores.Location = New System.Drawing.Point(83, 73)
        Me.dgvGruposMayores.Name = "dgvGruposMayores"
        Me.dgvGruposMayores.Size = New System.Drawing.Size(634, 405)
        Me.dgvGruposMayores.TabIndex = 0
        '
        'Anadir
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.SlateGray
        Me.Anadir.DefaultCellStyle = DataGridViewCellStyle1
        Me.Anadir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Anadir.HeaderText = "Grupos de Facturación"
        Me.Anadir.Name = "Anadir"
        Me.Anadir.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Anadir.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Anadir.Text = "Asignar"
        Me.Anadir.UseColumnTextForButtonValue = True
        '
        'btnEditar
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.SlateGray
        Me.btnEditar.DefaultCellStyle = DataGridViewCellStyle5
        Me.btnEditar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEditar.HeaderText = "Editar"
        Me.btnEditar.Name = "btnEditar"
        Me.btnEditar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.btnEditar.Text = "Editar"
        Me.btnEditar.ToolTipText = "Editar Grupo Mayor"
        Me.btnEditar.UseColumnTextForButtonValue = True
        '
        'lblModulo
        '
        Me.lblModulo.AutoSize = True
        Me.lblModulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblModulo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblModulo.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblModulo.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblModulo.Location = New System.Drawing.Point(0, 0)
        Me.lblModulo.Name = "lblModulo"
        Me.lblModulo.Size = New System.Drawing.Size(231, 19)
        Me.lblModulo.TabIndex = 4
        Me.lblModulo.Text = "Catálogo de Grupos Mayores"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.dgvGruposMayores, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnAgregar, 2, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 19)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.6029!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 85.39709!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(800, 481)
        Me.TableLayoutPanel2.TabIndex = 5
        '
        'IDGrupoMayorDataGridViewTextBoxColumn
        '
        Me.IDGrupoMayorDataGridViewTextBoxColumn.DataPropertyName = "ID_GrupoMayor"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.IDGrupoMayorDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.IDGrupoMayorDataGridViewTextBoxColumn.HeaderText = "Clave"
        Me.IDGrupoMayorDataGridViewTextBoxColumn.Name = "IDGrupoMayorDataGridViewTextBoxColumn"
        Me.IDGrupoMayorDataGridViewTextBoxColumn.ReadOnly = True
        '
        'NombreDataGridViewTextBoxColumn
        '
        Me.NombreDataGridViewTextBoxColumn.DataPropertyName = "Nombre"
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.NombreDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.NombreDataGridViewTextBoxColumn.HeaderText = "Nombre"
        Me.NombreDataGridViewTextBoxColumn.Name = "NombreDataGridViewTextBoxColumn"
        Me.NombreDataGridViewTextBoxColumn.ReadOnly = True
        Me.NombreDataGridViewTextBoxColumn.Width = 200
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
        'PELRERAGruposMayoresBindingSource
        '
        Me.PELRERAGruposMayoresBindingSource.DataSource = GetType(tordaRo.PELRERA_GruposMayores)
        '
        'btnAgregar
        '
        Me.btnAgregar.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnAgregar.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnAgregar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAgregar.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnAgregar.ForeColor = System.Drawing.Color.White
        Me.btnAgregar.Image = My.Resources.Resources.add
        Me.btnAgregar.Location = New System.Drawing.Point(634, 3)
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(83, 64)
        Me.btnAgregar.TabIndex = 3
        Me.btnAgregar.Text = "Agregar"
        Me.btnAgregar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAgregar.UseVisualStyleBackColor = False
        '
        'DataGridViewImageColumn1
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.NullValue = CType(resources.GetObject("DataGridViewCellStyle5.NullValue"), Object)
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.SlateGray
        Me.DataGridViewImageColumn1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewImageColumn1.HeaderText = "Grupos de Facturación"
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.agrupar
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewImageColumn2
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.NullValue = CType(resources.GetObject("DataGridViewCellStyle6.NullValue"), Object)
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.SlateGray
        Me.DataGridViewImageColumn2.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewImageColumn2.HeaderText = "Editar"
        Me.DataGridViewImageColumn2.Image = My.Resources.Resources.edit
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        Me.DataGridViewImageColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn2.ToolTipText = "Editar Grupo Mayor"
        '
        'ctrCatGposMayores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.lblModulo)
        Me.Location = New System.Drawing.Point(17, 361)
        Me.Name = "ctrCatGposMayores"
        Me.Size = New System.Drawing.Size(800, 500)
        CType(Me.dgvGruposMayores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.PELRERAGruposMayoresBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PELRERAGruposMayoresBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents dgvGruposMayores As System.Windows.Forms.DataGridView
    Friend WithEvents lblModulo As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnAgregar As System.Windows.Forms.Button
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewImageColumn2 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents IDGrupoMayorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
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
    Friend WithEvents Anadir As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents btnEditar As System.Windows.Forms.DataGridViewButtonColumn

End Class

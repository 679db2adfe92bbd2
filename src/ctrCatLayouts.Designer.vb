<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrCatLayouts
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctrCatLayouts))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.dgvLayouts = New System.Windows.Forms.DataGridView
        Me.IDLayoutDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NombreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProcedimientoSPDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FechaAltaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TipoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Extension = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Asignar = New System.Windows.Forms.DataGridViewButtonColumn
        Me.btnEditar = New System.Windows.Forms.DataGridViewButtonColumn
        Me.PELRERAObtieneLayoutsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.btnAgregar = New System.Windows.Forms.Button
        Me.lblModulo = New System.Windows.Forms.Label
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.dgvLayouts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PELRERAObtieneLayoutsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.dgvLayouts, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnAgregar, 2, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 19)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.6029!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 85.39709!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(800, 481)
        Me.TableLayoutPanel2.TabIndex = 7
        '
        'dgvLayouts
        '
        Me.dgvLayouts.AllowUserToAddRows = False
        Me.dgvLayouts.AutoGenerateColumns = False
        Me.dgvLayouts.BackgroundColor = System.Drawing.Color.White
        Me.dgvLayouts.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvLayouts.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.dgvLayouts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvLayouts.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDLayoutDataGridViewTextBoxColumn, Me.NombreDataGridViewTextBoxColumn, Me.ProcedimientoSPDataGridViewTextBoxColumn, Me.FechaAltaDataGridViewTextBoxColumn, Me.TipoDataGridViewTextBoxColumn, Me.Extension, Me.Asignar, Me.btnEditar})
        Me.TableLayoutPanel2.SetColumnSpan(Me.dgvLayouts, 2)
        Me.dgvLayouts.DataSource = Me.PELRERAObtieneLayoutsBindingSource
        Me.dgvLayouts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvLayouts.Location = New System.Drawing.Point(83, 73)
        Me.dgvLayouts.Name = "dgvLayouts"
        Me.dgvLayouts.Size = New System.Drawing.Size(634, 405)
        Me.dgvLayouts.TabIndex = 0
        '
        'IDLayoutDataGridViewTextBoxColumn
        '
        Me.IDLayoutDataGridViewTextBoxColumn.DataPropertyName = "ID_Layout"
        Me.IDLayoutDataGridViewTextBoxColumn.HeaderText = "ID_Layout"
        Me.IDLayoutDataGridViewTextBoxColumn.Name = "IDLayoutDataGridViewTextBoxColumn"
        Me.IDLayoutDataGridViewTextBoxColumn.Visible = False
        '
        'NombreDataGridViewTextBoxColumn
        '
        Me.NombreDataGridViewTextBoxColumn.DataPropertyName = "Nombre"
        Me.NombreDataGridViewTextBoxColumn.HeaderText = "Nombre"
        Me.NombreDataGridViewTextBoxColumn.Name = "NombreDataGridViewTextBoxColumn"
        Me.NombreDataGridViewTextBoxColumn.ReadOnly = True
        Me.NombreDataGridViewTextBoxColumn.Width = 150
        '
        'ProcedimientoSPDataGridViewTextBoxColumn
        '
        Me.ProcedimientoSPDataGridViewTextBoxColumn.DataPropertyName = "ProcedimientoSP"
        Me.ProcedimientoSPDataGridViewTextBoxColumn.HeaderText = "Procedimiento Almacenado"
        Me.ProcedimientoSPDataGridViewTextBoxColumn.Name = "ProcedimientoSPDataGridViewTextBoxColumn"
        Me.ProcedimientoSPDataGridViewTextBoxColumn.ReadOnly = True
        Me.ProcedimientoSPDataGridViewTextBoxColumn.Width = 200
        '
        'FechaAltaDataGridViewTextBoxColumn
        '
        Me.FechaAltaDataGridViewTextBoxColumn.DataPropertyName = "FechaAlta"
        Me.FechaAltaDataGridViewTextBoxColumn.HeaderText = "FechaAlta"
        Me.FechaAltaDataGridViewTextBoxColumn.Name = "FechaAltaDataGridViewTextBoxColumn"
        Me.FechaAltaDataGridViewTextBoxColumn.Visible = False
        '
        'TipoDataGridViewTextBoxColumn
        '
        Me.TipoDataGridViewTextBoxColumn.DataPropertyName = "Tipo"
        Me.TipoDataGridViewTextBoxColumn.HeaderText = "Tipo"
        Me.TipoDataGridViewTextBoxColumn.Name = "TipoDataGridViewTextBoxColumn"
        Me.TipoDataGridViewTextBoxColumn.Visible = False
        '
        'Extension
        '
        Me.Extension.DataPropertyName = "Extension"
        Me.Extension.HeaderText = "Extension"
        Me.Extension.Name = "Extension"
        '
        'Asignar
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.SlateGray
        Me.Asignar.DefaultCellStyle = DataGridViewCellStyle1
        Me.Asignar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Asignar.HeaderText = "Asignar Cuenta UG"
        Me.Asignar.Name = "Asignar"
        Me.Asignar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Asignar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Asignar.Text = "Asignar"
        Me.Asignar.UseColumnTextForButtonValue = True
        '
        'btnEditar
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.SlateGray
        Me.btnEditar.DefaultCellStyle = DataGridViewCellStyle2
        Me.btnEditar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEditar.HeaderText = "Editar"
        Me.btnEditar.Name = "btnEditar"
        Me.btnEditar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.btnEditar.Text = "Editar"
        Me.btnEditar.ToolTipText = "Editar Grupo Mayor"
        Me.btnEditar.UseColumnTextForButtonValue = True
        '
        'PELRERAObtieneLayoutsBindingSource
        '
        Me.PELRERAObtieneLayoutsBindingSource.DataSource = GetType(LorsaNix.tordaRo.PELRERA_ObtieneLayouts)
        '
        'btnAgregar
        '
        Me.btnAgregar.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnAgregar.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnAgregar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAgregar.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnAgregar.ForeColor = System.Drawing.Color.White
        Me.btnAgregar.Image = Global.LorsaNix.My.Resources.Resources.add
        Me.btnAgregar.Location = New System.Drawing.Point(634, 3)
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(83, 64)
        Me.btnAgregar.TabIndex = 3
        Me.btnAgregar.Text = "Agregar"
        Me.btnAgregar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAgregar.UseVisualStyleBackColor = False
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
        Me.lblModulo.Size = New System.Drawing.Size(377, 19)
        Me.lblModulo.TabIndex = 6
        Me.lblModulo.Text = "Catálogo de Layouts y Reportes Personalizados"
        '
        'DataGridViewImageColumn1
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.NullValue = CType(resources.GetObject("DataGridViewCellStyle3.NullValue"), Object)
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.SlateGray
        Me.DataGridViewImageColumn1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewImageColumn1.HeaderText = "Cuentas Fabrikam"
        Me.DataGridViewImageColumn1.Image = Global.LorsaNix.My.Resources.Resources.lay_out
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewImageColumn2
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.NullValue = CType(resources.GetObject("DataGridViewCellStyle4.NullValue"), Object)
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.SlateGray
        Me.DataGridViewImageColumn2.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewImageColumn2.HeaderText = "Editar"
        Me.DataGridViewImageColumn2.Image = Global.LorsaNix.My.Resources.Resources.edit1
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        Me.DataGridViewImageColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn2.ToolTipText = "Editar Grupo Mayor"
        '
        'ctrCatLayouts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.lblModulo)
        Me.Name = "ctrCatLayouts"
        Me.Size = New System.Drawing.Size(800, 500)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.dgvLayouts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PELRERAObtieneLayoutsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dgvLayouts As System.Windows.Forms.DataGridView
    Friend WithEvents btnAgregar As System.Windows.Forms.Button
    Friend WithEvents lblModulo As System.Windows.Forms.Label
    Friend WithEvents PELRERAObtieneLayoutsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewImageColumn2 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents IDLayoutDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProcedimientoSPDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaAltaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Extension As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Asignar As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents btnEditar As System.Windows.Forms.DataGridViewButtonColumn

End Class

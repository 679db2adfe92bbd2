<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddCtasGpoFact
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblNumCta = New System.Windows.Forms.Label()
        Me.txtCta = New System.Windows.Forms.TextBox()
        Me.btnAgregar = New System.Windows.Forms.Button()
        Me.dgvAnadirCuentas = New System.Windows.Forms.DataGridView()
        Me.IDRelCtasGposFactDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClaveDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Desagrupar = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.PELRERAObtieneRelCtasGposBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblGrupoFact = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCtaMaestra = New System.Windows.Forms.TextBox()
        Me.txtNomCtaMaestra = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgvAnadirCuentas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PELRERAObtieneRelCtasGposBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.95343!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.35211!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.77152!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.67606!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 26.13458!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.95344!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblNumCta, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCta, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAgregar, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.dgvAnadirCuentas, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblGrupoFact, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCtaMaestra, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNomCtaMaestra, 3, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.294117!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 21.17647!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.058824!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 67.05882!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(639, 340)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblNumCta
        '
        Me.lblNumCta.AutoSize = True
        Me.lblNumCta.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblNumCta.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNumCta.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblNumCta.Location = New System.Drawing.Point(73, 69)
        Me.lblNumCta.Name = "lblNumCta"
        Me.lblNumCta.Size = New System.Drawing.Size(156, 19)
        Me.lblNumCta.TabIndex = 1
        Me.lblNumCta.Text = "Número de cuenta:"
        '
        'txtCta
        '
        Me.txtCta.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtCta.Location = New System.Drawing.Point(235, 65)
        Me.txtCta.Name = "txtCta"
        Me.txtCta.Size = New System.Drawing.Size(82, 20)
        Me.txtCta.TabIndex = 2
        '
        'btnAgregar
        '
        Me.btnAgregar.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnAgregar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAgregar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAgregar.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnAgregar.ForeColor = System.Drawing.Color.White
        Me.btnAgregar.Image = Global.LorsaNix.My.Resources.Resources.add
        Me.btnAgregar.Location = New System.Drawing.Point(323, 20)
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(75, 65)
        Me.btnAgregar.TabIndex = 3
        Me.btnAgregar.Text = "Agregar"
        Me.btnAgregar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAgregar.UseVisualStyleBackColor = False
        '
        'dgvAnadirCuentas
        '
        Me.dgvAnadirCuentas.AllowUserToAddRows = False
        Me.dgvAnadirCuentas.AutoGenerateColumns = False
        Me.dgvAnadirCuentas.BackgroundColor = System.Drawing.Color.White
        Me.dgvAnadirCuentas.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvAnadirCuentas.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvAnadirCuentas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAnadirCuentas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDRelCtasGposFactDataGridViewTextBoxColumn, Me.ClaveDataGridViewTextBoxColumn, Me.NombreDataGridViewTextBoxColumn, Me.Desagrupar})
        Me.TableLayoutPanel1.SetColumnSpan(Me.dgvAnadirCuentas, 4)
        Me.dgvAnadirCuentas.DataSource = Me.PELRERAObtieneRelCtasGposBindingSource
        Me.dgvAnadirCuentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvAnadirCuentas.Location = New System.Drawing.Point(73, 114)
        Me.dgvAnadirCuentas.Name = "dgvAnadirCuentas"
        Me.dgvAnadirCuentas.Size = New System.Drawing.Size(492, 223)
        Me.dgvAnadirCuentas.TabIndex = 0
        '
        'IDRelCtasGposFactDataGridViewTextBoxColumn
        '
        Me.IDRelCtasGposFactDataGridViewTextBoxColumn.DataPropertyName = "ID_RelCtasGposFact"
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.IDRelCtasGposFactDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.IDRelCtasGposFactDataGridViewTextBoxColumn.HeaderText = "ID_RelCtasGposFact"
        Me.IDRelCtasGposFactDataGridViewTextBoxColumn.Name = "IDRelCtasGposFactDataGridViewTextBoxColumn"
        Me.IDRelCtasGposFactDataGridViewTextBoxColumn.Visible = False
        '
        'ClaveDataGridViewTextBoxColumn
        '
        Me.ClaveDataGridViewTextBoxColumn.DataPropertyName = "clave"
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.ClaveDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.ClaveDataGridViewTextBoxColumn.HeaderText = "Cuenta Nortia"
        Me.ClaveDataGridViewTextBoxColumn.Name = "ClaveDataGridViewTextBoxColumn"
        Me.ClaveDataGridViewTextBoxColumn.ReadOnly = True
        Me.ClaveDataGridViewTextBoxColumn.Width = 115
        '
        'NombreDataGridViewTextBoxColumn
        '
        Me.NombreDataGridViewTextBoxColumn.DataPropertyName = "Nombre"
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.NombreDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.NombreDataGridViewTextBoxColumn.HeaderText = "Nombre"
        Me.NombreDataGridViewTextBoxColumn.Name = "NombreDataGridViewTextBoxColumn"
        Me.NombreDataGridViewTextBoxColumn.ReadOnly = True
        Me.NombreDataGridViewTextBoxColumn.Width = 200
        '
        'Desagrupar
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.SlateGray
        Me.Desagrupar.DefaultCellStyle = DataGridViewCellStyle4
        Me.Desagrupar.FillWeight = 50.0!
        Me.Desagrupar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Desagrupar.HeaderText = "Desagrupar Cuenta"
        Me.Desagrupar.Name = "Desagrupar"
        Me.Desagrupar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Desagrupar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Desagrupar.Text = "Desagrupar"
        Me.Desagrupar.UseColumnTextForButtonValue = True
        Me.Desagrupar.Width = 130
        '
        'PELRERAObtieneRelCtasGposBindingSource
        '
        Me.PELRERAObtieneRelCtasGposBindingSource.DataSource = GetType(LorsaNix.tordaRo.PELRERA_ObtieneRelCtasGpos)
        '
        'lblGrupoFact
        '
        Me.lblGrupoFact.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblGrupoFact, 4)
        Me.lblGrupoFact.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblGrupoFact.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblGrupoFact.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblGrupoFact.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblGrupoFact.Location = New System.Drawing.Point(544, 0)
        Me.lblGrupoFact.Name = "lblGrupoFact"
        Me.lblGrupoFact.Size = New System.Drawing.Size(92, 17)
        Me.lblGrupoFact.TabIndex = 5
        Me.lblGrupoFact.Text = "lblGpoFact"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label1.Location = New System.Drawing.Point(95, 92)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(134, 19)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Cuenta Maestra:"
        '
        'txtCtaMaestra
        '
        Me.txtCtaMaestra.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtCtaMaestra.Location = New System.Drawing.Point(235, 91)
        Me.txtCtaMaestra.Name = "txtCtaMaestra"
        Me.txtCtaMaestra.Size = New System.Drawing.Size(82, 20)
        Me.txtCtaMaestra.TabIndex = 7
        '
        'txtNomCtaMaestra
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtNomCtaMaestra, 2)
        Me.txtNomCtaMaestra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNomCtaMaestra.Location = New System.Drawing.Point(323, 91)
        Me.txtNomCtaMaestra.Name = "txtNomCtaMaestra"
        Me.txtNomCtaMaestra.ReadOnly = True
        Me.txtNomCtaMaestra.Size = New System.Drawing.Size(242, 20)
        Me.txtNomCtaMaestra.TabIndex = 8
        '
        'frmAddCtasGpoFact
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(639, 340)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddCtasGpoFact"
        Me.Text = "Añadir Cuentas Nortia al Grupo de Facturación"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.dgvAnadirCuentas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PELRERAObtieneRelCtasGposBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblNumCta As System.Windows.Forms.Label
    Friend WithEvents dgvAnadirCuentas As System.Windows.Forms.DataGridView
    Friend WithEvents txtCta As System.Windows.Forms.TextBox
    Friend WithEvents btnAgregar As System.Windows.Forms.Button
    Friend WithEvents IDGrupoFactDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDRelacionCtaGpoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PELRERAObtieneRelCtasGposBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents lblGrupoFact As System.Windows.Forms.Label
    Friend WithEvents IDRelCtasGposFactDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClaveDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Desagrupar As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCtaMaestra As System.Windows.Forms.TextBox
    Friend WithEvents txtNomCtaMaestra As System.Windows.Forms.TextBox
End Class

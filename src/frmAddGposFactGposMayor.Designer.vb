<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddGposFactGposMayor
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
        Me.lblNumGpoFact = New System.Windows.Forms.Label()
        Me.txtGpoFact = New System.Windows.Forms.TextBox()
        Me.btnAgregar = New System.Windows.Forms.Button()
        Me.dgvGruposFact = New System.Windows.Forms.DataGridView()
        Me.IDRelGposFactGposMayoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDGrupoFactDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Desagrupar = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.PELRERAObtieneRelGposFactGposMayBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblGrupoMayor = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgvGruposFact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PELRERAObtieneRelGposFactGposMayBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.Controls.Add(Me.lblNumGpoFact, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtGpoFact, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAgregar, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.dgvGruposFact, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblGrupoMayor, 2, 0)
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
        'lblNumGpoFact
        '
        Me.lblNumGpoFact.AutoSize = True
        Me.lblNumGpoFact.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblNumGpoFact.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNumGpoFact.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblNumGpoFact.Location = New System.Drawing.Point(73, 69)
        Me.lblNumGpoFact.Name = "lblNumGpoFact"
        Me.lblNumGpoFact.Size = New System.Drawing.Size(156, 19)
        Me.lblNumGpoFact.TabIndex = 1
        Me.lblNumGpoFact.Text = "Grupo de facturación:"
        '
        'txtGpoFact
        '
        Me.txtGpoFact.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtGpoFact.Location = New System.Drawing.Point(235, 65)
        Me.txtGpoFact.Name = "txtGpoFact"
        Me.txtGpoFact.Size = New System.Drawing.Size(82, 20)
        Me.txtGpoFact.TabIndex = 2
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
        'dgvGruposFact
        '
        Me.dgvGruposFact.AllowUserToAddRows = False
        Me.dgvGruposFact.AutoGenerateColumns = False
        Me.dgvGruposFact.BackgroundColor = System.Drawing.Color.White
        Me.dgvGruposFact.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvGruposFact.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvGruposFact.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvGruposFact.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDRelGposFactGposMayoDataGridViewTextBoxColumn, Me.IDGrupoFactDataGridViewTextBoxColumn, Me.NombreDataGridViewTextBoxColumn, Me.Desagrupar})
        Me.TableLayoutPanel1.SetColumnSpan(Me.dgvGruposFact, 4)
        Me.dgvGruposFact.DataSource = Me.PELRERAObtieneRelGposFactGposMayBindingSource
        Me.dgvGruposFact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvGruposFact.Location = New System.Drawing.Point(73, 114)
        Me.dgvGruposFact.Name = "dgvGruposFact"
        Me.dgvGruposFact.Size = New System.Drawing.Size(492, 223)
        Me.dgvGruposFact.TabIndex = 0
        '
        'IDRelGposFactGposMayoDataGridViewTextBoxColumn
        '
        Me.IDRelGposFactGposMayoDataGridViewTextBoxColumn.DataPropertyName = "ID_RelGposFactGposMayo"
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.IDRelGposFactGposMayoDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.IDRelGposFactGposMayoDataGridViewTextBoxColumn.HeaderText = "ID_RelGposFactGposMayo"
        Me.IDRelGposFactGposMayoDataGridViewTextBoxColumn.Name = "IDRelGposFactGposMayoDataGridViewTextBoxColumn"
        Me.IDRelGposFactGposMayoDataGridViewTextBoxColumn.Visible = False
        '
        'IDGrupoFactDataGridViewTextBoxColumn
        '
        Me.IDGrupoFactDataGridViewTextBoxColumn.DataPropertyName = "ID_GrupoFact"
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.IDGrupoFactDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.IDGrupoFactDataGridViewTextBoxColumn.HeaderText = "Grupo de Facturación"
        Me.IDGrupoFactDataGridViewTextBoxColumn.Name = "IDGrupoFactDataGridViewTextBoxColumn"
        Me.IDGrupoFactDataGridViewTextBoxColumn.ReadOnly = True
        Me.IDGrupoFactDataGridViewTextBoxColumn.Width = 170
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
        Me.Desagrupar.HeaderText = "Desagrupar Grupo"
        Me.Desagrupar.Name = "Desagrupar"
        Me.Desagrupar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Desagrupar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Desagrupar.Text = "Desagrupar"
        Me.Desagrupar.UseColumnTextForButtonValue = True
        Me.Desagrupar.Width = 130
        '
        'PELRERAObtieneRelGposFactGposMayBindingSource
        '
        Me.PELRERAObtieneRelGposFactGposMayBindingSource.DataSource = GetType(LorsaNix.tordaRo.PELRERA_ObtieneRelGposFactGposMay)
        '
        'lblGrupoMayor
        '
        Me.lblGrupoMayor.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblGrupoMayor, 4)
        Me.lblGrupoMayor.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblGrupoMayor.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblGrupoMayor.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblGrupoMayor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblGrupoMayor.Location = New System.Drawing.Point(544, 0)
        Me.lblGrupoMayor.Name = "lblGrupoMayor"
        Me.lblGrupoMayor.Size = New System.Drawing.Size(92, 17)
        Me.lblGrupoMayor.TabIndex = 5
        Me.lblGrupoMayor.Text = "lblGpoMayor"
        '
        'frmAddGposFactGposMayor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(639, 340)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddGposFactGposMayor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Añadir Grupos de Facturación al Grupo Mayor"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.dgvGruposFact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PELRERAObtieneRelGposFactGposMayBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblNumGpoFact As System.Windows.Forms.Label
    Friend WithEvents dgvGruposFact As System.Windows.Forms.DataGridView
    Friend WithEvents txtGpoFact As System.Windows.Forms.TextBox
    Friend WithEvents btnAgregar As System.Windows.Forms.Button
    Friend WithEvents PELRERAObtieneRelGposFactGposMayBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents lblGrupoMayor As System.Windows.Forms.Label
    Friend WithEvents IDRelGposFactGposMayoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDGrupoFactDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Desagrupar As System.Windows.Forms.DataGridViewButtonColumn
End Class

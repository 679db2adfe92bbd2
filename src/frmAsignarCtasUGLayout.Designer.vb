<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAsignarCtasUGLayout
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
        Me.dgvCuentas = New System.Windows.Forms.DataGridView()
        Me.IDRelLayoutCtaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClaveDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Desasignar = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.PELRERAObtieneRelLayoutsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblLayout = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgvCuentas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PELRERAObtieneRelLayoutsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.Controls.Add(Me.dgvCuentas, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblLayout, 2, 0)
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
        'dgvCuentas
        '
        Me.dgvCuentas.AllowUserToAddRows = False
        Me.dgvCuentas.AutoGenerateColumns = False
        Me.dgvCuentas.BackgroundColor = System.Drawing.Color.White
        Me.dgvCuentas.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvCuentas.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvCuentas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCuentas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDRelLayoutCtaDataGridViewTextBoxColumn, Me.ClaveDataGridViewTextBoxColumn, Me.NombreDataGridViewTextBoxColumn, Me.Desasignar})
        Me.TableLayoutPanel1.SetColumnSpan(Me.dgvCuentas, 4)
        Me.dgvCuentas.DataSource = Me.PELRERAObtieneRelLayoutsBindingSource
        Me.dgvCuentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCuentas.Location = New System.Drawing.Point(73, 114)
        Me.dgvCuentas.Name = "dgvCuentas"
        Me.dgvCuentas.Size = New System.Drawing.Size(492, 223)
        Me.dgvCuentas.TabIndex = 0
        '
        'IDRelLayoutCtaDataGridViewTextBoxColumn
        '
        Me.IDRelLayoutCtaDataGridViewTextBoxColumn.DataPropertyName = "ID_RelLayoutCta"
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.IDRelLayoutCtaDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.IDRelLayoutCtaDataGridViewTextBoxColumn.HeaderText = "ID_RelLayoutCta"
        Me.IDRelLayoutCtaDataGridViewTextBoxColumn.Name = "IDRelLayoutCtaDataGridViewTextBoxColumn"
        Me.IDRelLayoutCtaDataGridViewTextBoxColumn.Visible = False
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
        'Desasignar
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.SlateGray
        Me.Desasignar.DefaultCellStyle = DataGridViewCellStyle4
        Me.Desasignar.FillWeight = 50.0!
        Me.Desasignar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Desasignar.HeaderText = "Desasignar Cuenta"
        Me.Desasignar.Name = "Desasignar"
        Me.Desasignar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Desasignar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Desasignar.Text = "Desasignar"
        Me.Desasignar.UseColumnTextForButtonValue = True
        Me.Desasignar.Width = 130
        '
        'PELRERAObtieneRelLayoutsBindingSource
        '
        Me.PELRERAObtieneRelLayoutsBindingSource.DataSource = GetType(LorsaNix.tordaRo.PELRERA_ObtieneRelLayouts)
        '
        'lblLayout
        '
        Me.lblLayout.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblLayout, 4)
        Me.lblLayout.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblLayout.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblLayout.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblLayout.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLayout.Location = New System.Drawing.Point(544, 0)
        Me.lblLayout.Name = "lblLayout"
        Me.lblLayout.Size = New System.Drawing.Size(92, 17)
        Me.lblLayout.TabIndex = 5
        Me.lblLayout.Text = "lblLayout"
        '
        'frmAsignarCtasUGLayout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(639, 340)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAsignarCtasUGLayout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Asignar Cuentas Nortia al Layout"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.dgvCuentas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PELRERAObtieneRelLayoutsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblNumCta As System.Windows.Forms.Label
    Friend WithEvents dgvCuentas As System.Windows.Forms.DataGridView
    Friend WithEvents txtCta As System.Windows.Forms.TextBox
    Friend WithEvents btnAgregar As System.Windows.Forms.Button
    Friend WithEvents PELRERAObtieneRelLayoutsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents lblLayout As System.Windows.Forms.Label
    Friend WithEvents IDRelLayoutCtaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClaveDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Desasignar As System.Windows.Forms.DataGridViewButtonColumn
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDescargaLayouts
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDescargaLayouts))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.lblFactura = New System.Windows.Forms.Label()
        Me.dgvDescargasLayouts = New System.Windows.Forms.DataGridView()
        Me.PELRERAObtieneLayoutsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.IDLayoutDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProcedimientoSP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaAltaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Extension = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descargar = New System.Windows.Forms.DataGridViewImageColumn()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgvDescargasLayouts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PELRERAObtieneLayoutsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblCliente, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblFactura, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.dgvDescargasLayouts, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(449, 261)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblCliente
        '
        Me.lblCliente.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblCliente.AutoSize = True
        Me.lblCliente.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCliente.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblCliente.Location = New System.Drawing.Point(3, 10)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(57, 18)
        Me.lblCliente.TabIndex = 0
        Me.lblCliente.Text = "Cliente"
        '
        'lblFactura
        '
        Me.lblFactura.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFactura.AutoSize = True
        Me.lblFactura.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFactura.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblFactura.Location = New System.Drawing.Point(3, 49)
        Me.lblFactura.Name = "lblFactura"
        Me.lblFactura.Size = New System.Drawing.Size(61, 18)
        Me.lblFactura.TabIndex = 1
        Me.lblFactura.Text = "Factura"
        '
        'dgvDescargasLayouts
        '
        Me.dgvDescargasLayouts.AllowUserToAddRows = False
        Me.dgvDescargasLayouts.AutoGenerateColumns = False
        Me.dgvDescargasLayouts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDescargasLayouts.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDLayoutDataGridViewTextBoxColumn, Me.NombreDataGridViewTextBoxColumn, Me.ProcedimientoSP, Me.FechaAltaDataGridViewTextBoxColumn, Me.TipoDataGridViewTextBoxColumn, Me.Extension, Me.Descargar})
        Me.dgvDescargasLayouts.DataSource = Me.PELRERAObtieneLayoutsBindingSource
        Me.dgvDescargasLayouts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDescargasLayouts.Location = New System.Drawing.Point(3, 81)
        Me.dgvDescargasLayouts.Name = "dgvDescargasLayouts"
        Me.dgvDescargasLayouts.Size = New System.Drawing.Size(443, 177)
        Me.dgvDescargasLayouts.TabIndex = 2
        '
        'PELRERAObtieneLayoutsBindingSource
        '
        Me.PELRERAObtieneLayoutsBindingSource.DataSource = GetType(Global.LorsaNix.tordaRo.PELRERA_ObtieneLayouts)
        '
        'DataGridViewImageColumn1
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.NullValue = CType(resources.GetObject("DataGridViewCellStyle2.NullValue"), Object)
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Silver
        Me.DataGridViewImageColumn1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewImageColumn1.HeaderText = "Descargar"
        Me.DataGridViewImageColumn1.Image = Global.LorsaNix.My.Resources.Resources.save
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewImageColumn1.ToolTipText = "Descargar"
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
        Me.NombreDataGridViewTextBoxColumn.Width = 300
        '
        'ProcedimientoSP
        '
        Me.ProcedimientoSP.DataPropertyName = "ProcedimientoSP"
        Me.ProcedimientoSP.HeaderText = "ProcedimientoSP"
        Me.ProcedimientoSP.Name = "ProcedimientoSP"
        Me.ProcedimientoSP.Visible = False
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
        Me.Extension.Visible = False
        '
        'Descargar
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.NullValue = CType(resources.GetObject("DataGridViewCellStyle1.NullValue"), Object)
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Silver
        Me.Descargar.DefaultCellStyle = DataGridViewCellStyle1
        Me.Descargar.HeaderText = "Descargar"
        Me.Descargar.Image = Global.LorsaNix.My.Resources.Resources.descargar
        Me.Descargar.Name = "Descargar"
        Me.Descargar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Descargar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Descargar.ToolTipText = "Descargar"
        '
        'frmDescargaLayouts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(449, 261)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "frmDescargaLayouts"
        Me.Text = "frmDescargaLayouts"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.dgvDescargasLayouts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PELRERAObtieneLayoutsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents lblFactura As System.Windows.Forms.Label
    Friend WithEvents dgvDescargasLayouts As System.Windows.Forms.DataGridView
    Friend WithEvents PELRERAObtieneLayoutsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents IDLayoutDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProcedimientoSP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaAltaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Extension As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descargar As System.Windows.Forms.DataGridViewImageColumn
End Class

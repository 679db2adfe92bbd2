' Stand-in for the maker's RG.Controls.frmBuscar (designer part), written from the program's callers.
Namespace Controls
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class frmBuscar
        Inherits System.Windows.Forms.Form

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private components As System.ComponentModel.IContainer

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.pnlFiltro = New System.Windows.Forms.FlowLayoutPanel()
            Me.cboFiltros = New System.Windows.Forms.ComboBox()
            Me.txtFiltro = New System.Windows.Forms.TextBox()
            Me.btnBuscar = New System.Windows.Forms.Button()
            Me.lblCargando = New System.Windows.Forms.Label()
            Me.dgvDatos = New System.Windows.Forms.DataGridView()
            Me.pnlBotones = New System.Windows.Forms.FlowLayoutPanel()
            Me.btnAceptar = New System.Windows.Forms.Button()
            Me.btnCancelar = New System.Windows.Forms.Button()
            Me.pnlFiltro.SuspendLayout()
            CType(Me.dgvDatos, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.pnlBotones.SuspendLayout()
            Me.SuspendLayout()
            '
            'pnlFiltro
            '
            Me.pnlFiltro.Controls.Add(Me.cboFiltros)
            Me.pnlFiltro.Controls.Add(Me.txtFiltro)
            Me.pnlFiltro.Controls.Add(Me.btnBuscar)
            Me.pnlFiltro.Controls.Add(Me.lblCargando)
            Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Top
            Me.pnlFiltro.Name = "pnlFiltro"
            Me.pnlFiltro.Size = New System.Drawing.Size(584, 34)
            '
            'cboFiltros
            '
            Me.cboFiltros.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cboFiltros.Name = "cboFiltros"
            Me.cboFiltros.Size = New System.Drawing.Size(130, 21)
            Me.cboFiltros.TabIndex = 0
            '
            'txtFiltro
            '
            Me.txtFiltro.Name = "txtFiltro"
            Me.txtFiltro.Size = New System.Drawing.Size(250, 20)
            Me.txtFiltro.TabIndex = 1
            '
            'btnBuscar
            '
            Me.btnBuscar.Name = "btnBuscar"
            Me.btnBuscar.Size = New System.Drawing.Size(75, 23)
            Me.btnBuscar.TabIndex = 2
            Me.btnBuscar.Text = "Buscar"
            '
            'lblCargando
            '
            Me.lblCargando.AutoSize = True
            Me.lblCargando.Name = "lblCargando"
            Me.lblCargando.Text = "Cargando..."
            Me.lblCargando.Visible = False
            '
            'dgvDatos
            '
            Me.dgvDatos.AllowUserToAddRows = False
            Me.dgvDatos.AllowUserToDeleteRows = False
            Me.dgvDatos.Dock = System.Windows.Forms.DockStyle.Fill
            Me.dgvDatos.MultiSelect = False
            Me.dgvDatos.Name = "dgvDatos"
            Me.dgvDatos.ReadOnly = True
            Me.dgvDatos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
            Me.dgvDatos.TabIndex = 3
            '
            'pnlBotones
            '
            Me.pnlBotones.Controls.Add(Me.btnCancelar)
            Me.pnlBotones.Controls.Add(Me.btnAceptar)
            Me.pnlBotones.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.pnlBotones.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
            Me.pnlBotones.Name = "pnlBotones"
            Me.pnlBotones.Size = New System.Drawing.Size(584, 34)
            '
            'btnAceptar
            '
            Me.btnAceptar.Name = "btnAceptar"
            Me.btnAceptar.Size = New System.Drawing.Size(75, 23)
            Me.btnAceptar.TabIndex = 4
            Me.btnAceptar.Text = "Aceptar"
            '
            'btnCancelar
            '
            Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.btnCancelar.Name = "btnCancelar"
            Me.btnCancelar.Size = New System.Drawing.Size(75, 23)
            Me.btnCancelar.TabIndex = 5
            Me.btnCancelar.Text = "Cancelar"
            '
            'frmBuscar
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.CancelButton = Me.btnCancelar
            Me.ClientSize = New System.Drawing.Size(584, 361)
            Me.Controls.Add(Me.dgvDatos)
            Me.Controls.Add(Me.pnlBotones)
            Me.Controls.Add(Me.pnlFiltro)
            Me.KeyPreview = True
            Me.MinimizeBox = False
            Me.Name = "frmBuscar"
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "Buscar"
            Me.pnlFiltro.ResumeLayout(False)
            Me.pnlFiltro.PerformLayout()
            CType(Me.dgvDatos, System.ComponentModel.ISupportInitialize).EndInit()
            Me.pnlBotones.ResumeLayout(False)
            Me.ResumeLayout(False)

        End Sub
        Friend WithEvents pnlFiltro As System.Windows.Forms.FlowLayoutPanel
        Friend WithEvents cboFiltros As System.Windows.Forms.ComboBox
        Friend WithEvents txtFiltro As System.Windows.Forms.TextBox
        Friend WithEvents btnBuscar As System.Windows.Forms.Button
        Friend WithEvents lblCargando As System.Windows.Forms.Label
        Friend WithEvents dgvDatos As System.Windows.Forms.DataGridView
        Friend WithEvents pnlBotones As System.Windows.Forms.FlowLayoutPanel
        Friend WithEvents btnAceptar As System.Windows.Forms.Button
        Friend WithEvents btnCancelar As System.Windows.Forms.Button
    End Class
End Namespace

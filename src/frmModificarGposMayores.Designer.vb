<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModificarGposMayores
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.lblNombre = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.lblRazonSocial = New System.Windows.Forms.Label()
        Me.txtRazonSocial = New System.Windows.Forms.TextBox()
        Me.lblRFC = New System.Windows.Forms.Label()
        Me.txtRFC = New System.Windows.Forms.TextBox()
        Me.lblCalle = New System.Windows.Forms.Label()
        Me.txtCalle = New System.Windows.Forms.TextBox()
        Me.lblNumeroExt = New System.Windows.Forms.Label()
        Me.txtNumeroExt = New System.Windows.Forms.TextBox()
        Me.lblNumeroInt = New System.Windows.Forms.Label()
        Me.txtNumeroInt = New System.Windows.Forms.TextBox()
        Me.lblColonia = New System.Windows.Forms.Label()
        Me.txtColonia = New System.Windows.Forms.TextBox()
        Me.lblCodPos = New System.Windows.Forms.Label()
        Me.txtCodPos = New System.Windows.Forms.TextBox()
        Me.lblCiudad = New System.Windows.Forms.Label()
        Me.txtCiudad = New System.Windows.Forms.TextBox()
        Me.lblEstado = New System.Windows.Forms.Label()
        Me.txtEstado = New System.Windows.Forms.TextBox()
        Me.lblPais = New System.Windows.Forms.Label()
        Me.txtPais = New System.Windows.Forms.TextBox()
        Me.lblTel1 = New System.Windows.Forms.Label()
        Me.txtTel1 = New System.Windows.Forms.TextBox()
        Me.lblTel2 = New System.Windows.Forms.Label()
        Me.txtTel2 = New System.Windows.Forms.TextBox()
        Me.btnGuardar = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblTitulo, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblNombre, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNombre, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblRazonSocial, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtRazonSocial, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblRFC, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtRFC, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCalle, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCalle, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblNumeroExt, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNumeroExt, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblNumeroInt, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNumeroInt, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblColonia, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtColonia, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCodPos, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCodPos, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCiudad, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCiudad, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEstado, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtEstado, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPais, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPais, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTel1, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTel1, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTel2, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTel2, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.btnGuardar, 3, 8)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Padding = New System.Windows.Forms.Padding(10, 5, 10, 5)
        Me.TableLayoutPanel1.RowCount = 9
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(760, 315)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblTitulo, 4)
        Me.lblTitulo.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblTitulo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitulo.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblTitulo.Location = New System.Drawing.Point(560, 5)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(190, 19)
        Me.lblTitulo.TabIndex = 0
        Me.lblTitulo.Text = "Grupo mayor"
        '
        'lblNombre
        '
        Me.lblNombre.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblNombre.AutoSize = True
        Me.lblNombre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNombre.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblNombre.Location = New System.Drawing.Point(10, 40)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(70, 19)
        Me.lblNombre.TabIndex = 1
        Me.lblNombre.Text = "Nombre:"
        '
        'txtNombre
        '
        Me.txtNombre.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNombre.Location = New System.Drawing.Point(180, 40)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(195, 20)
        Me.txtNombre.TabIndex = 2
        '
        'lblRazonSocial
        '
        Me.lblRazonSocial.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblRazonSocial.AutoSize = True
        Me.lblRazonSocial.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblRazonSocial.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblRazonSocial.Location = New System.Drawing.Point(380, 40)
        Me.lblRazonSocial.Name = "lblRazonSocial"
        Me.lblRazonSocial.Size = New System.Drawing.Size(130, 19)
        Me.lblRazonSocial.TabIndex = 3
        Me.lblRazonSocial.Text = "Razón social:"
        '
        'txtRazonSocial
        '
        Me.txtRazonSocial.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRazonSocial.Location = New System.Drawing.Point(550, 40)
        Me.txtRazonSocial.Name = "txtRazonSocial"
        Me.txtRazonSocial.Size = New System.Drawing.Size(195, 20)
        Me.txtRazonSocial.TabIndex = 4
        '
        'lblRFC
        '
        Me.lblRFC.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblRFC.AutoSize = True
        Me.lblRFC.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblRFC.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblRFC.Location = New System.Drawing.Point(10, 70)
        Me.lblRFC.Name = "lblRFC"
        Me.lblRFC.Size = New System.Drawing.Size(40, 19)
        Me.lblRFC.TabIndex = 5
        Me.lblRFC.Text = "RFC:"
        '
        'txtRFC
        '
        Me.txtRFC.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRFC.Location = New System.Drawing.Point(180, 70)
        Me.txtRFC.Name = "txtRFC"
        Me.txtRFC.Size = New System.Drawing.Size(195, 20)
        Me.txtRFC.TabIndex = 6
        '
        'lblCalle
        '
        Me.lblCalle.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblCalle.AutoSize = True
        Me.lblCalle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblCalle.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblCalle.Location = New System.Drawing.Point(380, 70)
        Me.lblCalle.Name = "lblCalle"
        Me.lblCalle.Size = New System.Drawing.Size(60, 19)
        Me.lblCalle.TabIndex = 7
        Me.lblCalle.Text = "Calle:"
        '
        'txtCalle
        '
        Me.txtCalle.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCalle.Location = New System.Drawing.Point(550, 70)
        Me.txtCalle.Name = "txtCalle"
        Me.txtCalle.Size = New System.Drawing.Size(195, 20)
        Me.txtCalle.TabIndex = 8
        '
        'lblNumeroExt
        '
        Me.lblNumeroExt.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblNumeroExt.AutoSize = True
        Me.lblNumeroExt.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNumeroExt.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblNumeroExt.Location = New System.Drawing.Point(10, 100)
        Me.lblNumeroExt.Name = "lblNumeroExt"
        Me.lblNumeroExt.Size = New System.Drawing.Size(130, 19)
        Me.lblNumeroExt.TabIndex = 9
        Me.lblNumeroExt.Text = "No. exterior:"
        '
        'txtNumeroExt
        '
        Me.txtNumeroExt.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumeroExt.Location = New System.Drawing.Point(180, 100)
        Me.txtNumeroExt.Name = "txtNumeroExt"
        Me.txtNumeroExt.Size = New System.Drawing.Size(195, 20)
        Me.txtNumeroExt.TabIndex = 10
        '
        'lblNumeroInt
        '
        Me.lblNumeroInt.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblNumeroInt.AutoSize = True
        Me.lblNumeroInt.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNumeroInt.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblNumeroInt.Location = New System.Drawing.Point(380, 100)
        Me.lblNumeroInt.Name = "lblNumeroInt"
        Me.lblNumeroInt.Size = New System.Drawing.Size(130, 19)
        Me.lblNumeroInt.TabIndex = 11
        Me.lblNumeroInt.Text = "No. interior:"
        '
        'txtNumeroInt
        '
        Me.txtNumeroInt.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumeroInt.Location = New System.Drawing.Point(550, 100)
        Me.txtNumeroInt.Name = "txtNumeroInt"
        Me.txtNumeroInt.Size = New System.Drawing.Size(195, 20)
        Me.txtNumeroInt.TabIndex = 12
        '
        'lblColonia
        '
        Me.lblColonia.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblColonia.AutoSize = True
        Me.lblColonia.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblColonia.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblColonia.Location = New System.Drawing.Point(10, 130)
        Me.lblColonia.Name = "lblColonia"
        Me.lblColonia.Size = New System.Drawing.Size(80, 19)
        Me.lblColonia.TabIndex = 13
        Me.lblColonia.Text = "Colonia:"
        '
        'txtColonia
        '
        Me.txtColonia.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtColonia.Location = New System.Drawing.Point(180, 130)
        Me.txtColonia.Name = "txtColonia"
        Me.txtColonia.Size = New System.Drawing.Size(195, 20)
        Me.txtColonia.TabIndex = 14
        '
        'lblCodPos
        '
        Me.lblCodPos.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblCodPos.AutoSize = True
        Me.lblCodPos.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblCodPos.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblCodPos.Location = New System.Drawing.Point(380, 130)
        Me.lblCodPos.Name = "lblCodPos"
        Me.lblCodPos.Size = New System.Drawing.Size(140, 19)
        Me.lblCodPos.TabIndex = 15
        Me.lblCodPos.Text = "Código postal:"
        '
        'txtCodPos
        '
        Me.txtCodPos.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCodPos.Location = New System.Drawing.Point(550, 130)
        Me.txtCodPos.Name = "txtCodPos"
        Me.txtCodPos.Size = New System.Drawing.Size(195, 20)
        Me.txtCodPos.TabIndex = 16
        '
        'lblCiudad
        '
        Me.lblCiudad.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblCiudad.AutoSize = True
        Me.lblCiudad.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblCiudad.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblCiudad.Location = New System.Drawing.Point(10, 160)
        Me.lblCiudad.Name = "lblCiudad"
        Me.lblCiudad.Size = New System.Drawing.Size(70, 19)
        Me.lblCiudad.TabIndex = 17
        Me.lblCiudad.Text = "Ciudad:"
        '
        'txtCiudad
        '
        Me.txtCiudad.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCiudad.Location = New System.Drawing.Point(180, 160)
        Me.txtCiudad.Name = "txtCiudad"
        Me.txtCiudad.Size = New System.Drawing.Size(195, 20)
        Me.txtCiudad.TabIndex = 18
        '
        'lblEstado
        '
        Me.lblEstado.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblEstado.AutoSize = True
        Me.lblEstado.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblEstado.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblEstado.Location = New System.Drawing.Point(380, 160)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(70, 19)
        Me.lblEstado.TabIndex = 19
        Me.lblEstado.Text = "Estado:"
        '
        'txtEstado
        '
        Me.txtEstado.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEstado.Location = New System.Drawing.Point(550, 160)
        Me.txtEstado.Name = "txtEstado"
        Me.txtEstado.Size = New System.Drawing.Size(195, 20)
        Me.txtEstado.TabIndex = 20
        '
        'lblPais
        '
        Me.lblPais.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPais.AutoSize = True
        Me.lblPais.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblPais.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblPais.Location = New System.Drawing.Point(10, 190)
        Me.lblPais.Name = "lblPais"
        Me.lblPais.Size = New System.Drawing.Size(50, 19)
        Me.lblPais.TabIndex = 21
        Me.lblPais.Text = "País:"
        '
        'txtPais
        '
        Me.txtPais.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPais.Location = New System.Drawing.Point(180, 190)
        Me.txtPais.Name = "txtPais"
        Me.txtPais.Size = New System.Drawing.Size(195, 20)
        Me.txtPais.TabIndex = 22
        '
        'lblTel1
        '
        Me.lblTel1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTel1.AutoSize = True
        Me.lblTel1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTel1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblTel1.Location = New System.Drawing.Point(380, 190)
        Me.lblTel1.Name = "lblTel1"
        Me.lblTel1.Size = New System.Drawing.Size(110, 19)
        Me.lblTel1.TabIndex = 23
        Me.lblTel1.Text = "Teléfono 1:"
        '
        'txtTel1
        '
        Me.txtTel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTel1.Location = New System.Drawing.Point(550, 190)
        Me.txtTel1.Name = "txtTel1"
        Me.txtTel1.Size = New System.Drawing.Size(195, 20)
        Me.txtTel1.TabIndex = 24
        '
        'lblTel2
        '
        Me.lblTel2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTel2.AutoSize = True
        Me.lblTel2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTel2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblTel2.Location = New System.Drawing.Point(10, 220)
        Me.lblTel2.Name = "lblTel2"
        Me.lblTel2.Size = New System.Drawing.Size(110, 19)
        Me.lblTel2.TabIndex = 25
        Me.lblTel2.Text = "Teléfono 2:"
        '
        'txtTel2
        '
        Me.txtTel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTel2.Location = New System.Drawing.Point(180, 220)
        Me.txtTel2.Name = "txtTel2"
        Me.txtTel2.Size = New System.Drawing.Size(195, 20)
        Me.txtTel2.TabIndex = 26
        '
        'btnGuardar
        '
        Me.btnGuardar.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnGuardar.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGuardar.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnGuardar.ForeColor = System.Drawing.Color.White
        Me.btnGuardar.Image = Global.LorsaNix.My.Resources.Resources.save
        Me.btnGuardar.Location = New System.Drawing.Point(665, 243)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(75, 65)
        Me.btnGuardar.TabIndex = 27
        Me.btnGuardar.Text = "Guardar"
        Me.btnGuardar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnGuardar.UseVisualStyleBackColor = False
        '
        'frmModificarGposMayores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(760, 315)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmModificarGposMayores"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modificar Grupo Mayor"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblTitulo As System.Windows.Forms.Label
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents lblRazonSocial As System.Windows.Forms.Label
    Friend WithEvents txtRazonSocial As System.Windows.Forms.TextBox
    Friend WithEvents lblRFC As System.Windows.Forms.Label
    Friend WithEvents txtRFC As System.Windows.Forms.TextBox
    Friend WithEvents lblCalle As System.Windows.Forms.Label
    Friend WithEvents txtCalle As System.Windows.Forms.TextBox
    Friend WithEvents lblNumeroExt As System.Windows.Forms.Label
    Friend WithEvents txtNumeroExt As System.Windows.Forms.TextBox
    Friend WithEvents lblNumeroInt As System.Windows.Forms.Label
    Friend WithEvents txtNumeroInt As System.Windows.Forms.TextBox
    Friend WithEvents lblColonia As System.Windows.Forms.Label
    Friend WithEvents txtColonia As System.Windows.Forms.TextBox
    Friend WithEvents lblCodPos As System.Windows.Forms.Label
    Friend WithEvents txtCodPos As System.Windows.Forms.TextBox
    Friend WithEvents lblCiudad As System.Windows.Forms.Label
    Friend WithEvents txtCiudad As System.Windows.Forms.TextBox
    Friend WithEvents lblEstado As System.Windows.Forms.Label
    Friend WithEvents txtEstado As System.Windows.Forms.TextBox
    Friend WithEvents lblPais As System.Windows.Forms.Label
    Friend WithEvents txtPais As System.Windows.Forms.TextBox
    Friend WithEvents lblTel1 As System.Windows.Forms.Label
    Friend WithEvents txtTel1 As System.Windows.Forms.TextBox
    Friend WithEvents lblTel2 As System.Windows.Forms.Label
    Friend WithEvents txtTel2 As System.Windows.Forms.TextBox
    Friend WithEvents btnGuardar As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExtractor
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
        Me.components = New System.ComponentModel.Container
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.lblMensaje = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblTiempoDescarga = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.btnDescarga = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtGpoRo = New System.Windows.Forms.TextBox
        Me.lblGpo = New System.Windows.Forms.Label
        Me.txtGpo = New System.Windows.Forms.TextBox
        Me.txtClienteRo = New System.Windows.Forms.TextBox
        Me.lblCliente = New System.Windows.Forms.Label
        Me.lblLetra = New System.Windows.Forms.Label
        Me.lblFolios = New System.Windows.Forms.Label
        Me.lblFechas = New System.Windows.Forms.Label
        Me.txtFolioFin = New System.Windows.Forms.TextBox
        Me.txtFolioInicio = New System.Windows.Forms.TextBox
        Me.dpFechFin = New System.Windows.Forms.DateTimePicker
        Me.dpFechInicio = New System.Windows.Forms.DateTimePicker
        Me.txtCliente = New System.Windows.Forms.TextBox
        Me.cboLetraFolio = New System.Windows.Forms.ComboBox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.Tomato
        Me.btnCancelar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancelar.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.ForeColor = System.Drawing.Color.White
        Me.btnCancelar.Location = New System.Drawing.Point(311, 322)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(302, 50)
        Me.btnCancelar.TabIndex = 0
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'ProgressBar1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.ProgressBar1, 2)
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 24)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(610, 53)
        Me.ProgressBar1.TabIndex = 1
        Me.ProgressBar1.Tag = ""
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'lblMensaje
        '
        Me.lblMensaje.AutoSize = True
        Me.lblMensaje.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblMensaje.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMensaje.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblMensaje.Location = New System.Drawing.Point(3, 100)
        Me.lblMensaje.Name = "lblMensaje"
        Me.lblMensaje.Size = New System.Drawing.Size(302, 18)
        Me.lblMensaje.TabIndex = 2
        Me.lblMensaje.Text = "Mensaje"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(439, 127)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(0, 13)
        Me.Label4.TabIndex = 8
        '
        'lblTiempoDescarga
        '
        Me.lblTiempoDescarga.AutoSize = True
        Me.lblTiempoDescarga.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblTiempoDescarga.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTiempoDescarga.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblTiempoDescarga.Location = New System.Drawing.Point(311, 0)
        Me.lblTiempoDescarga.Name = "lblTiempoDescarga"
        Me.lblTiempoDescarga.Size = New System.Drawing.Size(302, 21)
        Me.lblTiempoDescarga.TabIndex = 3
        Me.lblTiempoDescarga.Text = "00:00:00"
        Me.lblTiempoDescarga.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancelar, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblMensaje, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTiempoDescarga, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ProgressBar1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnDescarga, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 0, 5)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(616, 375)
        Me.TableLayoutPanel1.TabIndex = 9
        '
        'btnDescarga
        '
        Me.btnDescarga.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnDescarga.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnDescarga.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDescarga.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDescarga.ForeColor = System.Drawing.Color.White
        Me.btnDescarga.Location = New System.Drawing.Point(3, 322)
        Me.btnDescarga.Name = "btnDescarga"
        Me.btnDescarga.Size = New System.Drawing.Size(302, 50)
        Me.btnDescarga.TabIndex = 4
        Me.btnDescarga.Text = "Descargar"
        Me.btnDescarga.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.GroupBox1, 2)
        Me.GroupBox1.Controls.Add(Me.txtGpoRo)
        Me.GroupBox1.Controls.Add(Me.lblGpo)
        Me.GroupBox1.Controls.Add(Me.txtGpo)
        Me.GroupBox1.Controls.Add(Me.txtClienteRo)
        Me.GroupBox1.Controls.Add(Me.lblCliente)
        Me.GroupBox1.Controls.Add(Me.lblLetra)
        Me.GroupBox1.Controls.Add(Me.lblFolios)
        Me.GroupBox1.Controls.Add(Me.lblFechas)
        Me.GroupBox1.Controls.Add(Me.txtFolioFin)
        Me.GroupBox1.Controls.Add(Me.txtFolioInicio)
        Me.GroupBox1.Controls.Add(Me.dpFechFin)
        Me.GroupBox1.Controls.Add(Me.dpFechInicio)
        Me.GroupBox1.Controls.Add(Me.txtCliente)
        Me.GroupBox1.Controls.Add(Me.cboLetraFolio)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.GroupBox1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.GroupBox1.Location = New System.Drawing.Point(3, 141)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(610, 171)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Parametros para descarga"
        '
        'txtGpoRo
        '
        Me.txtGpoRo.Location = New System.Drawing.Point(147, 99)
        Me.txtGpoRo.Name = "txtGpoRo"
        Me.txtGpoRo.ReadOnly = True
        Me.txtGpoRo.Size = New System.Drawing.Size(106, 24)
        Me.txtGpoRo.TabIndex = 13
        '
        'lblGpo
        '
        Me.lblGpo.AutoSize = True
        Me.lblGpo.Location = New System.Drawing.Point(3, 102)
        Me.lblGpo.Name = "lblGpo"
        Me.lblGpo.Size = New System.Drawing.Size(76, 17)
        Me.lblGpo.TabIndex = 12
        Me.lblGpo.Text = "Gpo Fact: "
        Me.lblGpo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGpo
        '
        Me.txtGpo.Location = New System.Drawing.Point(79, 99)
        Me.txtGpo.Name = "txtGpo"
        Me.txtGpo.Size = New System.Drawing.Size(62, 24)
        Me.txtGpo.TabIndex = 11
        '
        'txtClienteRo
        '
        Me.txtClienteRo.Location = New System.Drawing.Point(147, 63)
        Me.txtClienteRo.Name = "txtClienteRo"
        Me.txtClienteRo.ReadOnly = True
        Me.txtClienteRo.Size = New System.Drawing.Size(106, 24)
        Me.txtClienteRo.TabIndex = 10
        '
        'lblCliente
        '
        Me.lblCliente.AutoSize = True
        Me.lblCliente.Location = New System.Drawing.Point(18, 66)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(61, 17)
        Me.lblCliente.TabIndex = 9
        Me.lblCliente.Text = "Cliente: "
        Me.lblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLetra
        '
        Me.lblLetra.AutoSize = True
        Me.lblLetra.Location = New System.Drawing.Point(29, 29)
        Me.lblLetra.Name = "lblLetra"
        Me.lblLetra.Size = New System.Drawing.Size(50, 17)
        Me.lblLetra.TabIndex = 8
        Me.lblLetra.Text = "Serie: "
        Me.lblLetra.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFolios
        '
        Me.lblFolios.AutoSize = True
        Me.lblFolios.Location = New System.Drawing.Point(274, 102)
        Me.lblFolios.Name = "lblFolios"
        Me.lblFolios.Size = New System.Drawing.Size(93, 17)
        Me.lblFolios.TabIndex = 7
        Me.lblFolios.Text = "Rango folios:"
        Me.lblFolios.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFechas
        '
        Me.lblFechas.AutoSize = True
        Me.lblFechas.Location = New System.Drawing.Point(264, 65)
        Me.lblFechas.Name = "lblFechas"
        Me.lblFechas.Size = New System.Drawing.Size(103, 17)
        Me.lblFechas.TabIndex = 6
        Me.lblFechas.Text = "Rango fechas:"
        Me.lblFechas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFolioFin
        '
        Me.txtFolioFin.Location = New System.Drawing.Point(490, 99)
        Me.txtFolioFin.Name = "txtFolioFin"
        Me.txtFolioFin.Size = New System.Drawing.Size(109, 24)
        Me.txtFolioFin.TabIndex = 5
        '
        'txtFolioInicio
        '
        Me.txtFolioInicio.Location = New System.Drawing.Point(367, 99)
        Me.txtFolioInicio.Name = "txtFolioInicio"
        Me.txtFolioInicio.Size = New System.Drawing.Size(109, 24)
        Me.txtFolioInicio.TabIndex = 4
        '
        'dpFechFin
        '
        Me.dpFechFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpFechFin.Location = New System.Drawing.Point(490, 63)
        Me.dpFechFin.Name = "dpFechFin"
        Me.dpFechFin.Size = New System.Drawing.Size(109, 24)
        Me.dpFechFin.TabIndex = 3
        '
        'dpFechInicio
        '
        Me.dpFechInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpFechInicio.Location = New System.Drawing.Point(367, 63)
        Me.dpFechInicio.Name = "dpFechInicio"
        Me.dpFechInicio.Size = New System.Drawing.Size(109, 24)
        Me.dpFechInicio.TabIndex = 2
        '
        'txtCliente
        '
        Me.txtCliente.Location = New System.Drawing.Point(79, 63)
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(62, 24)
        Me.txtCliente.TabIndex = 1
        '
        'cboLetraFolio
        '
        Me.cboLetraFolio.BackColor = System.Drawing.Color.White
        Me.cboLetraFolio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLetraFolio.FormattingEnabled = True
        Me.cboLetraFolio.Location = New System.Drawing.Point(79, 26)
        Me.cboLetraFolio.Name = "cboLetraFolio"
        Me.cboLetraFolio.Size = New System.Drawing.Size(62, 25)
        Me.cboLetraFolio.TabIndex = 0
        '
        'frmExtractor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(616, 375)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Label4)
        Me.Name = "frmExtractor"
        Me.Text = "Form1"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblMensaje As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblTiempoDescarga As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnDescarga As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboLetraFolio As System.Windows.Forms.ComboBox
    Friend WithEvents txtCliente As System.Windows.Forms.TextBox
    Friend WithEvents dpFechFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpFechInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtFolioFin As System.Windows.Forms.TextBox
    Friend WithEvents txtFolioInicio As System.Windows.Forms.TextBox
    Friend WithEvents lblFolios As System.Windows.Forms.Label
    Friend WithEvents lblFechas As System.Windows.Forms.Label
    Friend WithEvents txtClienteRo As System.Windows.Forms.TextBox
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents lblLetra As System.Windows.Forms.Label
    Friend WithEvents txtGpoRo As System.Windows.Forms.TextBox
    Friend WithEvents lblGpo As System.Windows.Forms.Label
    Friend WithEvents txtGpo As System.Windows.Forms.TextBox

End Class

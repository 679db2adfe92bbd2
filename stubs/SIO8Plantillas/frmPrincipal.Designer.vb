' Stand-in for the maker's SIO8Plantillas.frmPrincipal (designer part), written from the program's callers.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrincipal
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
        Me.pnlEncabezado = New System.Windows.Forms.Panel()
        Me.flpBotones = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.picIcono = New System.Windows.Forms.PictureBox()
        Me.flpOpciones = New System.Windows.Forms.FlowLayoutPanel()
        Me.pnlContenido = New System.Windows.Forms.Panel()
        Me.lblMensaje = New System.Windows.Forms.Label()
        Me.pnlEncabezado.SuspendLayout()
        CType(Me.picIcono, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlEncabezado
        '
        Me.pnlEncabezado.BackColor = System.Drawing.Color.FromArgb(38, 114, 236)
        Me.pnlEncabezado.Controls.Add(Me.flpBotones)
        Me.pnlEncabezado.Controls.Add(Me.lblTitulo)
        Me.pnlEncabezado.Controls.Add(Me.picIcono)
        Me.pnlEncabezado.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlEncabezado.Name = "pnlEncabezado"
        Me.pnlEncabezado.Size = New System.Drawing.Size(950, 56)
        '
        'flpBotones
        '
        Me.flpBotones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpBotones.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.flpBotones.Name = "flpBotones"
        Me.flpBotones.Padding = New System.Windows.Forms.Padding(4)
        '
        'lblTitulo
        '
        Me.lblTitulo.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTitulo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitulo.ForeColor = System.Drawing.Color.White
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(240, 56)
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picIcono
        '
        Me.picIcono.Dock = System.Windows.Forms.DockStyle.Left
        Me.picIcono.Name = "picIcono"
        Me.picIcono.Size = New System.Drawing.Size(56, 56)
        Me.picIcono.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picIcono.TabStop = False
        '
        'flpOpciones
        '
        Me.flpOpciones.AutoScroll = True
        Me.flpOpciones.BackColor = System.Drawing.Color.WhiteSmoke
        Me.flpOpciones.Dock = System.Windows.Forms.DockStyle.Left
        Me.flpOpciones.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpOpciones.Name = "flpOpciones"
        Me.flpOpciones.Size = New System.Drawing.Size(190, 430)
        Me.flpOpciones.WrapContents = False
        '
        'pnlContenido
        '
        Me.pnlContenido.AutoScroll = True
        Me.pnlContenido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlContenido.Name = "pnlContenido"
        '
        'lblMensaje
        '
        Me.lblMensaje.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblMensaje.Name = "lblMensaje"
        Me.lblMensaje.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.lblMensaje.Size = New System.Drawing.Size(950, 22)
        Me.lblMensaje.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(950, 506)
        Me.Controls.Add(Me.pnlContenido)
        Me.Controls.Add(Me.flpOpciones)
        Me.Controls.Add(Me.lblMensaje)
        Me.Controls.Add(Me.pnlEncabezado)
        Me.Name = "frmPrincipal"
        Me.pnlEncabezado.ResumeLayout(False)
        CType(Me.picIcono, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlEncabezado As System.Windows.Forms.Panel
    Friend WithEvents flpBotones As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblTitulo As System.Windows.Forms.Label
    Friend WithEvents picIcono As System.Windows.Forms.PictureBox
    Friend WithEvents flpOpciones As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pnlContenido As System.Windows.Forms.Panel
    Friend WithEvents lblMensaje As System.Windows.Forms.Label
End Class

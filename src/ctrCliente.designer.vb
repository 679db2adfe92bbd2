Partial Class ctrCliente
    Inherits System.Windows.Forms.UserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tlpApoderado = New System.Windows.Forms.TableLayoutPanel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txtNombre_Apo = New System.Windows.Forms.TextBox()
        Me.txtApP_apo = New System.Windows.Forms.TextBox()
        Me.txtApM_apo = New System.Windows.Forms.TextBox()
        Me.txtRFC_apo = New System.Windows.Forms.TextBox()
        Me.txtCurp_apo = New System.Windows.Forms.TextBox()
        Me.txtNumID_apo = New System.Windows.Forms.TextBox()
        Me.txtAut_apo = New System.Windows.Forms.TextBox()
        Me.dtp_apo = New System.Windows.Forms.DateTimePicker()
        Me.cmbTipoIdentificacion_apo = New System.Windows.Forms.ComboBox()
        Me.GpDirecciones = New System.Windows.Forms.GroupBox()
        Me.tlpDireccion = New System.Windows.Forms.TableLayoutPanel()
        Me.txtCodigoPostal_CL = New System.Windows.Forms.TextBox()
        Me.txtColonia_CL = New System.Windows.Forms.TextBox()
        Me.txtNoInt_CL = New System.Windows.Forms.TextBox()
        Me.txtNoExt_CL = New System.Windows.Forms.TextBox()
        Me.txtCalle_CL = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtCiudad_CL = New System.Windows.Forms.TextBox()
        Me.txtEstado_CL = New System.Windows.Forms.TextBox()
        Me.tlpPrincipal = New System.Windows.Forms.TableLayoutPanel()
        Me.txtEjecutivo = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtUsuario = New System.Windows.Forms.TextBox()
        Me.txtFechaAlta = New System.Windows.Forms.TextBox()
        Me.txtComision = New System.Windows.Forms.TextBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.txtClave = New System.Windows.Forms.TextBox()
        Me.paneldatos = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.panelTipo = New System.Windows.Forms.FlowLayoutPanel()
        Me.rbDebito = New System.Windows.Forms.RadioButton()
        Me.rbPrestacion = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtUsuarioModifico = New System.Windows.Forms.TextBox()
        Me.txtFechaMod = New System.Windows.Forms.TextBox()
        Me.txtLimiteCredito = New System.Windows.Forms.TextBox()
        Me.txtSaldo = New System.Windows.Forms.TextBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.rbFisica = New System.Windows.Forms.RadioButton()
        Me.rbMoral = New System.Windows.Forms.RadioButton()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtComisionAfiliadas = New System.Windows.Forms.TextBox()
        Me.chboxGrupo = New System.Windows.Forms.CheckBox()
        Me.chboxComision = New System.Windows.Forms.CheckBox()
        Me.chkAutorizado = New System.Windows.Forms.CheckBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.cboBoxTipoPago = New System.Windows.Forms.ComboBox()
        Me.txtCuentaPago = New System.Windows.Forms.TextBox()
        Me.txtNombre_CL = New System.Windows.Forms.TextBox()
        Me.lblNombreCliente = New System.Windows.Forms.Label()
        Me.txtRFC_CL = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtApPaterno_cl = New System.Windows.Forms.TextBox()
        Me.txtApMaterno_cl = New System.Windows.Forms.TextBox()
        Me.GpDatos = New System.Windows.Forms.GroupBox()
        Me.tlpDatos = New System.Windows.Forms.TableLayoutPanel()
        Me.lblFechaNac = New System.Windows.Forms.Label()
        Me.txtFechaNacimiento_CL = New System.Windows.Forms.MaskedTextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtCurp_CL = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.cmbPais_CL = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.cmbActividad_CL = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.cmbTipoIdentificacion_CL = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtAutoridad_CL = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtNumeroIdentificacion_CL = New System.Windows.Forms.TextBox()
        Me.txtFax_CL = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtContacto_CL = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.grpContacto = New System.Windows.Forms.GroupBox()
        Me.tlpContacto = New System.Windows.Forms.TableLayoutPanel()
        Me.txtTelefono1_CL = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTelefono2_CL = New System.Windows.Forms.TextBox()
        Me.txtEmail_CL = New System.Windows.Forms.TextBox()
        Me.tlpOtros = New System.Windows.Forms.TableLayoutPanel()
        Me.txtCveEstacion_CL = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtCveEstacionBase_CL = New System.Windows.Forms.TextBox()
        Me.txtEstacion_CL = New System.Windows.Forms.TextBox()
        Me.btnEstacion_CL = New System.Windows.Forms.Button()
        Me.txtEstacionBase_CL = New System.Windows.Forms.TextBox()
        Me.btnEstacionBase_CL = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgCorreos = New System.Windows.Forms.DataGridView()
        Me.backGuardando = New System.ComponentModel.BackgroundWorker()
        Me.tlpApoderado.SuspendLayout()
        Me.GpDirecciones.SuspendLayout()
        Me.tlpDireccion.SuspendLayout()
        Me.tlpPrincipal.SuspendLayout()
        Me.panelTipo.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.GpDatos.SuspendLayout()
        Me.tlpDatos.SuspendLayout()
        Me.grpContacto.SuspendLayout()
        Me.tlpContacto.SuspendLayout()
        Me.tlpOtros.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgCorreos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpApoderado
        '
        Me.tlpApoderado.ColumnCount = 6
        Me.tlpApoderado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpApoderado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpApoderado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpApoderado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpApoderado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpApoderado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpApoderado.Controls.Add(Me.Label25, 0, 0)
        Me.tlpApoderado.Controls.Add(Me.Label46, 2, 0)
        Me.tlpApoderado.Controls.Add(Me.Label52, 4, 0)
        Me.tlpApoderado.Controls.Add(Me.Label55, 0, 1)
        Me.tlpApoderado.Controls.Add(Me.Label56, 2, 1)
        Me.tlpApoderado.Controls.Add(Me.Label57, 4, 1)
        Me.tlpApoderado.Controls.Add(Me.Label58, 0, 2)
        Me.tlpApoderado.Controls.Add(Me.Label59, 2, 2)
        Me.tlpApoderado.Controls.Add(Me.Label60, 4, 2)
        Me.tlpApoderado.Controls.Add(Me.txtNombre_Apo, 1, 0)
        Me.tlpApoderado.Controls.Add(Me.txtApP_apo, 3, 0)
        Me.tlpApoderado.Controls.Add(Me.txtApM_apo, 5, 0)
        Me.tlpApoderado.Controls.Add(Me.txtRFC_apo, 3, 1)
        Me.tlpApoderado.Controls.Add(Me.txtCurp_apo, 5, 1)
        Me.tlpApoderado.Controls.Add(Me.txtNumID_apo, 3, 2)
        Me.tlpApoderado.Controls.Add(Me.txtAut_apo, 5, 2)
        Me.tlpApoderado.Controls.Add(Me.dtp_apo, 1, 1)
        Me.tlpApoderado.Controls.Add(Me.cmbTipoIdentificacion_apo, 1, 2)
        Me.tlpApoderado.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tlpApoderado.Location = New System.Drawing.Point(17, 506)
        Me.tlpApoderado.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tlpApoderado.Name = "tlpApoderado"
        Me.tlpApoderado.RowCount = 3
        Me.tlpApoderado.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpApoderado.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpApoderado.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpApoderado.Size = New System.Drawing.Size(593, 111)
        Me.tlpApoderado.TabIndex = 0
        '
        'Label25
        '
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label25.Location = New System.Drawing.Point(19, 8)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(62, 20)
        Me.Label25.TabIndex = 99
        Me.Label25.Text = "Nombre:"
        '
        'Label46
        '
        Me.Label46.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label46.Location = New System.Drawing.Point(196, 8)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(86, 20)
        Me.Label46.TabIndex = 99
        Me.Label46.Text = "Ap. Paterno:"
        '
        'Label52
        '
        Me.Label52.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label52.AutoSize = True
        Me.Label52.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label52.Location = New System.Drawing.Point(397, 8)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(84, 20)
        Me.Label52.TabIndex = 99
        Me.Label52.Text = "Ap Materno:"
        '
        'Label55
        '
        Me.Label55.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label55.AutoSize = True
        Me.Label55.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label55.Location = New System.Drawing.Point(4, 44)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(77, 20)
        Me.Label55.TabIndex = 99
        Me.Label55.Text = "Fecha Nac:"
        '
        'Label56
        '
        Me.Label56.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label56.AutoSize = True
        Me.Label56.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label56.Location = New System.Drawing.Point(243, 44)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(39, 20)
        Me.Label56.TabIndex = 99
        Me.Label56.Text = "RFC:"
        '
        'Label57
        '
        Me.Label57.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label57.AutoSize = True
        Me.Label57.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label57.Location = New System.Drawing.Point(432, 44)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(49, 20)
        Me.Label57.TabIndex = 99
        Me.Label57.Text = "CURP:"
        '
        'Label58
        '
        Me.Label58.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label58.AutoSize = True
        Me.Label58.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label58.Location = New System.Drawing.Point(24, 81)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(57, 20)
        Me.Label58.TabIndex = 99
        Me.Label58.Text = "Tipo Id:"
        '
        'Label59
        '
        Me.Label59.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label59.AutoSize = True
        Me.Label59.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label59.Location = New System.Drawing.Point(204, 81)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(78, 20)
        Me.Label59.TabIndex = 99
        Me.Label59.Text = "Numero Id:"
        '
        'Label60
        '
        Me.Label60.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label60.AutoSize = True
        Me.Label60.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label60.Location = New System.Drawing.Point(403, 81)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(78, 20)
        Me.Label60.TabIndex = 99
        Me.Label60.Text = "Aut. Emite:"
        '
        'txtNombre_Apo
        '
        Me.txtNombre_Apo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNombre_Apo.Location = New System.Drawing.Point(89, 5)
        Me.txtNombre_Apo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtNombre_Apo.Name = "txtNombre_Apo"
        Me.txtNombre_Apo.Size = New System.Drawing.Size(99, 26)
        Me.txtNombre_Apo.TabIndex = 0
        '
        'txtApP_apo
        '
        Me.txtApP_apo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtApP_apo.Location = New System.Drawing.Point(290, 5)
        Me.txtApP_apo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtApP_apo.Name = "txtApP_apo"
        Me.txtApP_apo.Size = New System.Drawing.Size(99, 26)
        Me.txtApP_apo.TabIndex = 1
        '
        'txtApM_apo
        '
        Me.txtApM_apo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtApM_apo.Location = New System.Drawing.Point(489, 5)
        Me.txtApM_apo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtApM_apo.Name = "txtApM_apo"
        Me.txtApM_apo.Size = New System.Drawing.Size(100, 26)
        Me.txtApM_apo.TabIndex = 2
        '
        'txtRFC_apo
        '
        Me.txtRFC_apo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRFC_apo.Location = New System.Drawing.Point(290, 41)
        Me.txtRFC_apo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtRFC_apo.Name = "txtRFC_apo"
        Me.txtRFC_apo.Size = New System.Drawing.Size(99, 26)
        Me.txtRFC_apo.TabIndex = 4
        '
        'txtCurp_apo
        '
        Me.txtCurp_apo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCurp_apo.Location = New System.Drawing.Point(489, 41)
        Me.txtCurp_apo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCurp_apo.Name = "txtCurp_apo"
        Me.txtCurp_apo.Size = New System.Drawing.Size(100, 26)
        Me.txtCurp_apo.TabIndex = 5
        '
        'txtNumID_apo
        '
        Me.txtNumID_apo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumID_apo.Location = New System.Drawing.Point(290, 78)
        Me.txtNumID_apo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtNumID_apo.Name = "txtNumID_apo"
        Me.txtNumID_apo.Size = New System.Drawing.Size(99, 26)
        Me.txtNumID_apo.TabIndex = 7
        '
        'txtAut_apo
        '
        Me.txtAut_apo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAut_apo.Location = New System.Drawing.Point(489, 78)
        Me.txtAut_apo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAut_apo.Name = "txtAut_apo"
        Me.txtAut_apo.Size = New System.Drawing.Size(100, 26)
        Me.txtAut_apo.TabIndex = 8
        '
        'dtp_apo
        '
        Me.dtp_apo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtp_apo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_apo.Location = New System.Drawing.Point(89, 41)
        Me.dtp_apo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtp_apo.Name = "dtp_apo"
        Me.dtp_apo.Size = New System.Drawing.Size(99, 26)
        Me.dtp_apo.TabIndex = 3
        '
        'cmbTipoIdentificacion_apo
        '
        Me.cmbTipoIdentificacion_apo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbTipoIdentificacion_apo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbTipoIdentificacion_apo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipoIdentificacion_apo.FormattingEnabled = True
        Me.cmbTipoIdentificacion_apo.Location = New System.Drawing.Point(89, 81)
        Me.cmbTipoIdentificacion_apo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbTipoIdentificacion_apo.Name = "cmbTipoIdentificacion_apo"
        Me.cmbTipoIdentificacion_apo.Size = New System.Drawing.Size(99, 28)
        Me.cmbTipoIdentificacion_apo.TabIndex = 6
        '
        'GpDirecciones
        '
        Me.GpDirecciones.AutoSize = True
        Me.GpDirecciones.Controls.Add(Me.tlpDireccion)
        Me.GpDirecciones.Location = New System.Drawing.Point(17, 361)
        Me.GpDirecciones.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GpDirecciones.Name = "GpDirecciones"
        Me.GpDirecciones.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GpDirecciones.Size = New System.Drawing.Size(593, 140)
        Me.GpDirecciones.TabIndex = 0
        Me.GpDirecciones.TabStop = False
        Me.GpDirecciones.Text = "Direccion"
        '
        'tlpDireccion
        '
        Me.tlpDireccion.ColumnCount = 6
        Me.tlpDireccion.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpDireccion.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpDireccion.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpDireccion.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpDireccion.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpDireccion.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpDireccion.Controls.Add(Me.txtCodigoPostal_CL, 3, 1)
        Me.tlpDireccion.Controls.Add(Me.txtColonia_CL, 1, 1)
        Me.tlpDireccion.Controls.Add(Me.txtNoInt_CL, 5, 0)
        Me.tlpDireccion.Controls.Add(Me.txtNoExt_CL, 3, 0)
        Me.tlpDireccion.Controls.Add(Me.txtCalle_CL, 1, 0)
        Me.tlpDireccion.Controls.Add(Me.Label16, 0, 0)
        Me.tlpDireccion.Controls.Add(Me.Label17, 0, 1)
        Me.tlpDireccion.Controls.Add(Me.Label18, 0, 2)
        Me.tlpDireccion.Controls.Add(Me.Label19, 2, 0)
        Me.tlpDireccion.Controls.Add(Me.Label20, 2, 1)
        Me.tlpDireccion.Controls.Add(Me.Label24, 2, 2)
        Me.tlpDireccion.Controls.Add(Me.Label26, 4, 0)
        Me.tlpDireccion.Controls.Add(Me.txtCiudad_CL, 1, 2)
        Me.tlpDireccion.Controls.Add(Me.txtEstado_CL, 3, 2)
        Me.tlpDireccion.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlpDireccion.Location = New System.Drawing.Point(4, 24)
        Me.tlpDireccion.Name = "tlpDireccion"
        Me.tlpDireccion.RowCount = 4
        Me.tlpDireccion.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDireccion.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDireccion.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDireccion.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpDireccion.Size = New System.Drawing.Size(585, 111)
        Me.tlpDireccion.TabIndex = 0
        '
        'txtCodigoPostal_CL
        '
        Me.txtCodigoPostal_CL.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCodigoPostal_CL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodigoPostal_CL.Location = New System.Drawing.Point(268, 41)
        Me.txtCodigoPostal_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCodigoPostal_CL.Name = "txtCodigoPostal_CL"
        Me.txtCodigoPostal_CL.Size = New System.Drawing.Size(123, 26)
        Me.txtCodigoPostal_CL.TabIndex = 4
        '
        'txtColonia_CL
        '
        Me.txtColonia_CL.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtColonia_CL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtColonia_CL.Location = New System.Drawing.Point(73, 41)
        Me.txtColonia_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtColonia_CL.Name = "txtColonia_CL"
        Me.txtColonia_CL.Size = New System.Drawing.Size(123, 26)
        Me.txtColonia_CL.TabIndex = 3
        '
        'txtNoInt_CL
        '
        Me.txtNoInt_CL.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtNoInt_CL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNoInt_CL.Location = New System.Drawing.Point(457, 5)
        Me.txtNoInt_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtNoInt_CL.Name = "txtNoInt_CL"
        Me.txtNoInt_CL.Size = New System.Drawing.Size(110, 26)
        Me.txtNoInt_CL.TabIndex = 2
        '
        'txtNoExt_CL
        '
        Me.txtNoExt_CL.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNoExt_CL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNoExt_CL.Location = New System.Drawing.Point(268, 5)
        Me.txtNoExt_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtNoExt_CL.Name = "txtNoExt_CL"
        Me.txtNoExt_CL.Size = New System.Drawing.Size(123, 26)
        Me.txtNoExt_CL.TabIndex = 1
        '
        'txtCalle_CL
        '
        Me.txtCalle_CL.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCalle_CL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCalle_CL.Location = New System.Drawing.Point(73, 5)
        Me.txtCalle_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCalle_CL.Name = "txtCalle_CL"
        Me.txtCalle_CL.Size = New System.Drawing.Size(123, 26)
        Me.txtCalle_CL.TabIndex = 0
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label16.Location = New System.Drawing.Point(21, 8)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(44, 20)
        Me.Label16.TabIndex = 99
        Me.Label16.Text = "Calle:"
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label17.Location = New System.Drawing.Point(4, 44)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(61, 20)
        Me.Label17.TabIndex = 99
        Me.Label17.Text = "Colonia:"
        '
        'Label18
        '
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label18.Location = New System.Drawing.Point(8, 80)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 20)
        Me.Label18.TabIndex = 99
        Me.Label18.Text = "Ciudad:"
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label19.Location = New System.Drawing.Point(207, 8)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 20)
        Me.Label19.TabIndex = 99
        Me.Label19.Text = "No Ext:"
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label20.Location = New System.Drawing.Point(221, 44)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(39, 20)
        Me.Label20.TabIndex = 99
        Me.Label20.Text = "C.P.:"
        '
        'Label24
        '
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label24.Location = New System.Drawing.Point(204, 80)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 20)
        Me.Label24.TabIndex = 99
        Me.Label24.Text = "Estado:"
        '
        'Label26
        '
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label26.Location = New System.Drawing.Point(399, 8)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(50, 20)
        Me.Label26.TabIndex = 99
        Me.Label26.Text = "No Int:"
        '
        'txtCiudad_CL
        '
        Me.txtCiudad_CL.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCiudad_CL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCiudad_CL.Location = New System.Drawing.Point(73, 77)
        Me.txtCiudad_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCiudad_CL.Name = "txtCiudad_CL"
        Me.txtCiudad_CL.Size = New System.Drawing.Size(123, 26)
        Me.txtCiudad_CL.TabIndex = 5
        '
        'txtEstado_CL
        '
        Me.txtEstado_CL.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEstado_CL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tlpDireccion.SetColumnSpan(Me.txtEstado_CL, 3)
        Me.txtEstado_CL.Location = New System.Drawing.Point(268, 77)
        Me.txtEstado_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtEstado_CL.Name = "txtEstado_CL"
        Me.txtEstado_CL.Size = New System.Drawing.Size(313, 26)
        Me.txtEstado_CL.TabIndex = 6
        '
        'tlpPrincipal
        '
        Me.tlpPrincipal.AutoScroll = True
        Me.tlpPrincipal.ColumnCount = 7
        Me.tlpPrincipal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPrincipal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPrincipal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPrincipal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPrincipal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPrincipal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPrincipal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPrincipal.Controls.Add(Me.txtEjecutivo, 1, 7)
        Me.tlpPrincipal.Controls.Add(Me.Label29, 0, 7)
        Me.tlpPrincipal.Controls.Add(Me.Label41, 0, 8)
        Me.tlpPrincipal.Controls.Add(Me.txtUsuario, 1, 4)
        Me.tlpPrincipal.Controls.Add(Me.txtFechaAlta, 1, 3)
        Me.tlpPrincipal.Controls.Add(Me.txtComision, 4, 5)
        Me.tlpPrincipal.Controls.Add(Me.txtPassword, 1, 2)
        Me.tlpPrincipal.Controls.Add(Me.txtNombre, 1, 1)
        Me.tlpPrincipal.Controls.Add(Me.txtClave, 1, 0)
        Me.tlpPrincipal.Controls.Add(Me.paneldatos, 0, 9)
        Me.tlpPrincipal.Controls.Add(Me.Label6, 0, 0)
        Me.tlpPrincipal.Controls.Add(Me.Label8, 0, 1)
        Me.tlpPrincipal.Controls.Add(Me.Label11, 0, 2)
        Me.tlpPrincipal.Controls.Add(Me.Label12, 0, 5)
        Me.tlpPrincipal.Controls.Add(Me.Label9, 0, 3)
        Me.tlpPrincipal.Controls.Add(Me.Label13, 0, 4)
        Me.tlpPrincipal.Controls.Add(Me.Label5, 3, 5)
        Me.tlpPrincipal.Controls.Add(Me.panelTipo, 1, 5)
        Me.tlpPrincipal.Controls.Add(Me.Label7, 2, 0)
        Me.tlpPrincipal.Controls.Add(Me.Label15, 2, 2)
        Me.tlpPrincipal.Controls.Add(Me.Label10, 2, 3)
        Me.tlpPrincipal.Controls.Add(Me.Label14, 2, 4)
        Me.tlpPrincipal.Controls.Add(Me.txtUsuarioModifico, 3, 4)
        Me.tlpPrincipal.Controls.Add(Me.txtFechaMod, 3, 3)
        Me.tlpPrincipal.Controls.Add(Me.txtLimiteCredito, 3, 2)
        Me.tlpPrincipal.Controls.Add(Me.txtSaldo, 3, 0)
        Me.tlpPrincipal.Controls.Add(Me.FlowLayoutPanel1, 1, 8)
        Me.tlpPrincipal.Controls.Add(Me.Label30, 3, 6)
        Me.tlpPrincipal.Controls.Add(Me.txtComisionAfiliadas, 4, 6)
        Me.tlpPrincipal.Controls.Add(Me.chboxGrupo, 4, 4)
        Me.tlpPrincipal.Controls.Add(Me.chboxComision, 4, 3)
        Me.tlpPrincipal.Controls.Add(Me.chkAutorizado, 4, 2)
        Me.tlpPrincipal.Controls.Add(Me.Label33, 5, 3)
        Me.tlpPrincipal.Controls.Add(Me.Label31, 5, 2)
        Me.tlpPrincipal.Controls.Add(Me.cboBoxTipoPago, 6, 2)
        Me.tlpPrincipal.Controls.Add(Me.txtCuentaPago, 6, 3)
        Me.tlpPrincipal.Location = New System.Drawing.Point(615, 298)
        Me.tlpPrincipal.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tlpPrincipal.Name = "tlpPrincipal"
        Me.tlpPrincipal.RowCount = 10
        Me.tlpPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPrincipal.Size = New System.Drawing.Size(678, 319)
        Me.tlpPrincipal.TabIndex = 0
        '
        'txtEjecutivo
        '
        Me.txtEjecutivo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tlpPrincipal.SetColumnSpan(Me.txtEjecutivo, 6)
        Me.txtEjecutivo.Location = New System.Drawing.Point(108, 234)
        Me.txtEjecutivo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtEjecutivo.Name = "txtEjecutivo"
        Me.txtEjecutivo.Size = New System.Drawing.Size(972, 26)
        Me.txtEjecutivo.TabIndex = 3
        '
        'Label29
        '
        Me.Label29.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label29.Location = New System.Drawing.Point(29, 237)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(71, 20)
        Me.Label29.TabIndex = 99
        Me.Label29.Text = "Ejecutivo:"
        '
        'Label41
        '
        Me.Label41.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label41.Location = New System.Drawing.Point(4, 272)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(96, 20)
        Me.Label41.TabIndex = 99
        Me.Label41.Text = "Tipo Persona:"
        '
        'txtUsuario
        '
        Me.txtUsuario.BackColor = System.Drawing.Color.White
        Me.txtUsuario.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUsuario.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUsuario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtUsuario.Location = New System.Drawing.Point(108, 136)
        Me.txtUsuario.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.ReadOnly = True
        Me.txtUsuario.Size = New System.Drawing.Size(180, 19)
        Me.txtUsuario.TabIndex = 99
        Me.txtUsuario.TabStop = False
        '
        'txtFechaAlta
        '
        Me.txtFechaAlta.BackColor = System.Drawing.Color.White
        Me.txtFechaAlta.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFechaAlta.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFechaAlta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFechaAlta.Location = New System.Drawing.Point(108, 104)
        Me.txtFechaAlta.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFechaAlta.Name = "txtFechaAlta"
        Me.txtFechaAlta.ReadOnly = True
        Me.txtFechaAlta.Size = New System.Drawing.Size(180, 19)
        Me.txtFechaAlta.TabIndex = 99
        Me.txtFechaAlta.TabStop = False
        '
        'txtComision
        '
        Me.txtComision.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtComision.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtComision.Location = New System.Drawing.Point(612, 166)
        Me.txtComision.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtComision.Name = "txtComision"
        Me.txtComision.Size = New System.Drawing.Size(129, 26)
        Me.txtComision.TabIndex = 2
        '
        'txtPassword
        '
        Me.txtPassword.BackColor = System.Drawing.Color.White
        Me.txtPassword.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPassword.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPassword.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPassword.Location = New System.Drawing.Point(108, 70)
        Me.txtPassword.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.ReadOnly = True
        Me.txtPassword.Size = New System.Drawing.Size(180, 19)
        Me.txtPassword.TabIndex = 99
        Me.txtPassword.TabStop = False
        '
        'txtNombre
        '
        Me.txtNombre.BackColor = System.Drawing.Color.White
        Me.txtNombre.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tlpPrincipal.SetColumnSpan(Me.txtNombre, 6)
        Me.txtNombre.Location = New System.Drawing.Point(108, 41)
        Me.txtNombre.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.ReadOnly = True
        Me.txtNombre.Size = New System.Drawing.Size(972, 19)
        Me.txtNombre.TabIndex = 99
        Me.txtNombre.TabStop = False
        '
        'txtClave
        '
        Me.txtClave.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtClave.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtClave.Location = New System.Drawing.Point(108, 5)
        Me.txtClave.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtClave.Name = "txtClave"
        Me.txtClave.Size = New System.Drawing.Size(89, 26)
        Me.txtClave.TabIndex = 0
        '
        'paneldatos
        '
        Me.paneldatos.AutoScroll = True
        Me.tlpPrincipal.SetColumnSpan(Me.paneldatos, 7)
        Me.paneldatos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.paneldatos.Location = New System.Drawing.Point(4, 305)
        Me.paneldatos.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.paneldatos.Name = "paneldatos"
        Me.paneldatos.Size = New System.Drawing.Size(1076, 3241)
        Me.paneldatos.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label6.Location = New System.Drawing.Point(26, 8)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 20)
        Me.Label6.TabIndex = 99
        Me.Label6.Text = "Clave (F4):"
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label8.Location = New System.Drawing.Point(38, 40)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 20)
        Me.Label8.TabIndex = 99
        Me.Label8.Text = "Nombre:"
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label11.Location = New System.Drawing.Point(27, 72)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 20)
        Me.Label11.TabIndex = 115
        Me.Label11.Text = "Password:"
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label12.Location = New System.Drawing.Point(12, 169)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 20)
        Me.Label12.TabIndex = 99
        Me.Label12.Text = "Tipo Cliente:"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label9.Location = New System.Drawing.Point(22, 105)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 20)
        Me.Label9.TabIndex = 99
        Me.Label9.Text = "Fecha Alta:"
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label13.Location = New System.Drawing.Point(39, 136)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 20)
        Me.Label13.TabIndex = 99
        Me.Label13.Text = "Usuario:"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label5.Location = New System.Drawing.Point(457, 169)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(147, 20)
        Me.Label5.TabIndex = 99
        Me.Label5.Text = "Comision GALNODOR (%):"
        '
        'panelTipo
        '
        Me.panelTipo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlpPrincipal.SetColumnSpan(Me.panelTipo, 2)
        Me.panelTipo.Controls.Add(Me.rbDebito)
        Me.panelTipo.Controls.Add(Me.rbPrestacion)
        Me.panelTipo.Location = New System.Drawing.Point(107, 164)
        Me.panelTipo.Name = "panelTipo"
        Me.panelTipo.Size = New System.Drawing.Size(181, 29)
        Me.panelTipo.TabIndex = 0
        Me.panelTipo.TabStop = True
        '
        'rbDebito
        '
        Me.rbDebito.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbDebito.AutoSize = True
        Me.rbDebito.Location = New System.Drawing.Point(3, 3)
        Me.rbDebito.Name = "rbDebito"
        Me.rbDebito.Size = New System.Drawing.Size(67, 24)
        Me.rbDebito.TabIndex = 1
        Me.rbDebito.TabStop = True
        Me.rbDebito.Text = "Debito"
        Me.rbDebito.UseVisualStyleBackColor = True
        '
        'rbPrestacion
        '
        Me.rbPrestacion.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbPrestacion.AutoSize = True
        Me.rbPrestacion.Location = New System.Drawing.Point(76, 3)
        Me.rbPrestacion.Name = "rbPrestacion"
        Me.rbPrestacion.Size = New System.Drawing.Size(93, 24)
        Me.rbPrestacion.TabIndex = 2
        Me.rbPrestacion.TabStop = True
        Me.rbPrestacion.Text = "Prestacion"
        Me.rbPrestacion.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label7.Location = New System.Drawing.Point(381, 8)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 20)
        Me.Label7.TabIndex = 99
        Me.Label7.Text = "Saldo:"
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label15.Location = New System.Drawing.Point(329, 72)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(101, 20)
        Me.Label15.TabIndex = 99
        Me.Label15.Text = "Limite Credito:"
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label10.Location = New System.Drawing.Point(296, 105)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(134, 20)
        Me.Label10.TabIndex = 99
        Me.Label10.Text = "Fecha Modificacion:"
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label14.Location = New System.Drawing.Point(311, 136)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(119, 20)
        Me.Label14.TabIndex = 99
        Me.Label14.Text = "Usuario Modifico:"
        '
        'txtUsuarioModifico
        '
        Me.txtUsuarioModifico.BackColor = System.Drawing.Color.White
        Me.txtUsuarioModifico.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUsuarioModifico.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUsuarioModifico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtUsuarioModifico.Location = New System.Drawing.Point(438, 136)
        Me.txtUsuarioModifico.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtUsuarioModifico.Name = "txtUsuarioModifico"
        Me.txtUsuarioModifico.ReadOnly = True
        Me.txtUsuarioModifico.Size = New System.Drawing.Size(166, 19)
        Me.txtUsuarioModifico.TabIndex = 99
        Me.txtUsuarioModifico.TabStop = False
        '
        'txtFechaMod
        '
        Me.txtFechaMod.BackColor = System.Drawing.Color.White
        Me.txtFechaMod.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFechaMod.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFechaMod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFechaMod.Location = New System.Drawing.Point(438, 104)
        Me.txtFechaMod.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFechaMod.Name = "txtFechaMod"
        Me.txtFechaMod.ReadOnly = True
        Me.txtFechaMod.Size = New System.Drawing.Size(166, 19)
        Me.txtFechaMod.TabIndex = 99
        Me.txtFechaMod.TabStop = False
        '
        'txtLimiteCredito
        '
        Me.txtLimiteCredito.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtLimiteCredito.BackColor = System.Drawing.Color.White
        Me.txtLimiteCredito.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLimiteCredito.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLimiteCredito.Location = New System.Drawing.Point(438, 72)
        Me.txtLimiteCredito.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLimiteCredito.Name = "txtLimiteCredito"
        Me.txtLimiteCredito.ReadOnly = True
        Me.txtLimiteCredito.Size = New System.Drawing.Size(123, 19)
        Me.txtLimiteCredito.TabIndex = 99
        Me.txtLimiteCredito.TabStop = False
        '
        'txtSaldo
        '
        Me.txtSaldo.BackColor = System.Drawing.Color.White
        Me.txtSaldo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSaldo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSaldo.Location = New System.Drawing.Point(438, 5)
        Me.txtSaldo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSaldo.Name = "txtSaldo"
        Me.txtSaldo.ReadOnly = True
        Me.txtSaldo.Size = New System.Drawing.Size(123, 19)
        Me.txtSaldo.TabIndex = 99
        Me.txtSaldo.TabStop = False
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.FlowLayoutPanel1.Controls.Add(Me.rbFisica)
        Me.FlowLayoutPanel1.Controls.Add(Me.rbMoral)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(107, 268)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(181, 29)
        Me.FlowLayoutPanel1.TabIndex = 116
        '
        'rbFisica
        '
        Me.rbFisica.AutoSize = True
        Me.rbFisica.Location = New System.Drawing.Point(4, 5)
        Me.rbFisica.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbFisica.Name = "rbFisica"
        Me.rbFisica.Size = New System.Drawing.Size(64, 24)
        Me.rbFisica.TabIndex = 1
        Me.rbFisica.TabStop = True
        Me.rbFisica.Text = "Fisica"
        Me.rbFisica.UseVisualStyleBackColor = True
        '
        'rbMoral
        '
        Me.rbMoral.AutoSize = True
        Me.rbMoral.Location = New System.Drawing.Point(76, 5)
        Me.rbMoral.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbMoral.Name = "rbMoral"
        Me.rbMoral.Size = New System.Drawing.Size(62, 24)
        Me.rbMoral.TabIndex = 2
        Me.rbMoral.TabStop = True
        Me.rbMoral.Text = "Moral"
        Me.rbMoral.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label30.Location = New System.Drawing.Point(450, 203)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(155, 20)
        Me.Label30.TabIndex = 117
        Me.Label30.Text = "Comision Afiliadas (%):"
        '
        'txtComisionAfiliadas
        '
        Me.txtComisionAfiliadas.Enabled = False
        Me.txtComisionAfiliadas.Location = New System.Drawing.Point(611, 200)
        Me.txtComisionAfiliadas.Name = "txtComisionAfiliadas"
        Me.txtComisionAfiliadas.Size = New System.Drawing.Size(130, 26)
        Me.txtComisionAfiliadas.TabIndex = 118
        '
        'chboxGrupo
        '
        Me.chboxGrupo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chboxGrupo.AutoSize = True
        Me.chboxGrupo.Location = New System.Drawing.Point(611, 134)
        Me.chboxGrupo.Name = "chboxGrupo"
        Me.chboxGrupo.Size = New System.Drawing.Size(167, 24)
        Me.chboxGrupo.TabIndex = 122
        Me.chboxGrupo.Text = "Facturación por grupo"
        Me.chboxGrupo.UseVisualStyleBackColor = True
        '
        'chboxComision
        '
        Me.chboxComision.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chboxComision.AutoSize = True
        Me.chboxComision.Location = New System.Drawing.Point(611, 103)
        Me.chboxComision.Name = "chboxComision"
        Me.chboxComision.Size = New System.Drawing.Size(174, 24)
        Me.chboxComision.TabIndex = 121
        Me.chboxComision.Text = "Comision por separado"
        Me.chboxComision.UseVisualStyleBackColor = True
        '
        'chkAutorizado
        '
        Me.chkAutorizado.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkAutorizado.AutoSize = True
        Me.chkAutorizado.Location = New System.Drawing.Point(612, 70)
        Me.chkAutorizado.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkAutorizado.Name = "chkAutorizado"
        Me.chkAutorizado.Size = New System.Drawing.Size(95, 24)
        Me.chkAutorizado.TabIndex = 1
        Me.chkAutorizado.Text = "Autorizado"
        Me.chkAutorizado.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label33.Location = New System.Drawing.Point(791, 105)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(111, 20)
        Me.Label33.TabIndex = 124
        Me.Label33.Text = "Cuenta de Pago:"
        '
        'Label31
        '
        Me.Label31.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label31.Location = New System.Drawing.Point(791, 72)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(95, 20)
        Me.Label31.TabIndex = 123
        Me.Label31.Text = "Tipo de pago:"
        '
        'cboBoxTipoPago
        '
        Me.cboBoxTipoPago.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cboBoxTipoPago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBoxTipoPago.FormattingEnabled = True
        Me.cboBoxTipoPago.Location = New System.Drawing.Point(908, 71)
        Me.cboBoxTipoPago.Name = "cboBoxTipoPago"
        Me.cboBoxTipoPago.Size = New System.Drawing.Size(172, 28)
        Me.cboBoxTipoPago.TabIndex = 125
        '
        'txtCuentaPago
        '
        Me.txtCuentaPago.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtCuentaPago.Location = New System.Drawing.Point(908, 102)
        Me.txtCuentaPago.MaxLength = 4
        Me.txtCuentaPago.Name = "txtCuentaPago"
        Me.txtCuentaPago.Size = New System.Drawing.Size(107, 26)
        Me.txtCuentaPago.TabIndex = 126
        '
        'txtNombre_CL
        '
        Me.txtNombre_CL.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpDatos.SetColumnSpan(Me.txtNombre_CL, 4)
        Me.txtNombre_CL.Location = New System.Drawing.Point(174, 41)
        Me.txtNombre_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtNombre_CL.Name = "txtNombre_CL"
        Me.txtNombre_CL.Size = New System.Drawing.Size(722, 26)
        Me.txtNombre_CL.TabIndex = 3
        '
        'lblNombreCliente
        '
        Me.lblNombreCliente.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblNombreCliente.AutoSize = True
        Me.lblNombreCliente.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblNombreCliente.Location = New System.Drawing.Point(104, 44)
        Me.lblNombreCliente.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNombreCliente.Name = "lblNombreCliente"
        Me.lblNombreCliente.Size = New System.Drawing.Size(62, 20)
        Me.lblNombreCliente.TabIndex = 99
        Me.lblNombreCliente.Text = "Nombre:"
        '
        'txtRFC_CL
        '
        Me.txtRFC_CL.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRFC_CL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRFC_CL.Location = New System.Drawing.Point(174, 5)
        Me.txtRFC_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtRFC_CL.Name = "txtRFC_CL"
        Me.txtRFC_CL.Size = New System.Drawing.Size(209, 26)
        Me.txtRFC_CL.TabIndex = 0
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label21.Location = New System.Drawing.Point(127, 8)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(39, 20)
        Me.Label21.TabIndex = 99
        Me.Label21.Text = "RFC:"
        '
        'Label32
        '
        Me.Label32.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label32.Location = New System.Drawing.Point(49, 80)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(117, 20)
        Me.Label32.TabIndex = 99
        Me.Label32.Text = "Apellido Paterno:"
        '
        'Label40
        '
        Me.Label40.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label40.Location = New System.Drawing.Point(422, 80)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(119, 20)
        Me.Label40.TabIndex = 99
        Me.Label40.Text = "Apellido Materno:"
        '
        'txtApPaterno_cl
        '
        Me.txtApPaterno_cl.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtApPaterno_cl.Location = New System.Drawing.Point(174, 77)
        Me.txtApPaterno_cl.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtApPaterno_cl.Name = "txtApPaterno_cl"
        Me.txtApPaterno_cl.Size = New System.Drawing.Size(209, 26)
        Me.txtApPaterno_cl.TabIndex = 4
        '
        'txtApMaterno_cl
        '
        Me.txtApMaterno_cl.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpDatos.SetColumnSpan(Me.txtApMaterno_cl, 2)
        Me.txtApMaterno_cl.Location = New System.Drawing.Point(549, 77)
        Me.txtApMaterno_cl.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtApMaterno_cl.Name = "txtApMaterno_cl"
        Me.txtApMaterno_cl.Size = New System.Drawing.Size(347, 26)
        Me.txtApMaterno_cl.TabIndex = 5
        '
        'GpDatos
        '
        Me.GpDatos.AutoSize = True
        Me.GpDatos.Controls.Add(Me.tlpDatos)
        Me.GpDatos.Location = New System.Drawing.Point(393, 0)
        Me.GpDatos.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GpDatos.Name = "GpDatos"
        Me.GpDatos.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GpDatos.Size = New System.Drawing.Size(908, 293)
        Me.GpDatos.TabIndex = 0
        Me.GpDatos.TabStop = False
        Me.GpDatos.Text = "Datos Personales"
        '
        'tlpDatos
        '
        Me.tlpDatos.ColumnCount = 5
        Me.tlpDatos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpDatos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.tlpDatos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpDatos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpDatos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.tlpDatos.Controls.Add(Me.txtNombre_CL, 1, 1)
        Me.tlpDatos.Controls.Add(Me.txtApMaterno_cl, 3, 2)
        Me.tlpDatos.Controls.Add(Me.lblNombreCliente, 0, 1)
        Me.tlpDatos.Controls.Add(Me.txtRFC_CL, 1, 0)
        Me.tlpDatos.Controls.Add(Me.Label21, 0, 0)
        Me.tlpDatos.Controls.Add(Me.Label32, 0, 2)
        Me.tlpDatos.Controls.Add(Me.txtApPaterno_cl, 1, 2)
        Me.tlpDatos.Controls.Add(Me.Label40, 2, 2)
        Me.tlpDatos.Controls.Add(Me.lblFechaNac, 0, 3)
        Me.tlpDatos.Controls.Add(Me.txtFechaNacimiento_CL, 1, 3)
        Me.tlpDatos.Controls.Add(Me.Label22, 2, 3)
        Me.tlpDatos.Controls.Add(Me.txtCurp_CL, 3, 3)
        Me.tlpDatos.Controls.Add(Me.Label47, 0, 4)
        Me.tlpDatos.Controls.Add(Me.cmbPais_CL, 1, 4)
        Me.tlpDatos.Controls.Add(Me.Label49, 2, 4)
        Me.tlpDatos.Controls.Add(Me.cmbActividad_CL, 3, 4)
        Me.tlpDatos.Controls.Add(Me.Label48, 0, 5)
        Me.tlpDatos.Controls.Add(Me.cmbTipoIdentificacion_CL, 1, 5)
        Me.tlpDatos.Controls.Add(Me.Label50, 0, 6)
        Me.tlpDatos.Controls.Add(Me.txtAutoridad_CL, 1, 6)
        Me.tlpDatos.Controls.Add(Me.Label54, 2, 6)
        Me.tlpDatos.Controls.Add(Me.txtNumeroIdentificacion_CL, 3, 6)
        Me.tlpDatos.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlpDatos.Location = New System.Drawing.Point(4, 24)
        Me.tlpDatos.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tlpDatos.Name = "tlpDatos"
        Me.tlpDatos.RowCount = 8
        Me.tlpDatos.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDatos.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDatos.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDatos.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDatos.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDatos.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDatos.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDatos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpDatos.Size = New System.Drawing.Size(900, 264)
        Me.tlpDatos.TabIndex = 0
        '
        'lblFechaNac
        '
        Me.lblFechaNac.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblFechaNac.AutoSize = True
        Me.lblFechaNac.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblFechaNac.Location = New System.Drawing.Point(42, 116)
        Me.lblFechaNac.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFechaNac.Name = "lblFechaNac"
        Me.lblFechaNac.Size = New System.Drawing.Size(124, 20)
        Me.lblFechaNac.TabIndex = 99
        Me.lblFechaNac.Text = "Fecha Nacimiento:"
        '
        'txtFechaNacimiento_CL
        '
        Me.txtFechaNacimiento_CL.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFechaNacimiento_CL.Location = New System.Drawing.Point(174, 113)
        Me.txtFechaNacimiento_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFechaNacimiento_CL.Mask = "00/00/0000"
        Me.txtFechaNacimiento_CL.Name = "txtFechaNacimiento_CL"
        Me.txtFechaNacimiento_CL.Size = New System.Drawing.Size(209, 26)
        Me.txtFechaNacimiento_CL.TabIndex = 6
        Me.txtFechaNacimiento_CL.ValidatingType = GetType(Date)
        '
        'Label22
        '
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label22.Location = New System.Drawing.Point(492, 116)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(49, 20)
        Me.Label22.TabIndex = 99
        Me.Label22.Text = "CURP:"
        '
        'txtCurp_CL
        '
        Me.txtCurp_CL.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCurp_CL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tlpDatos.SetColumnSpan(Me.txtCurp_CL, 2)
        Me.txtCurp_CL.Location = New System.Drawing.Point(549, 113)
        Me.txtCurp_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCurp_CL.Name = "txtCurp_CL"
        Me.txtCurp_CL.Size = New System.Drawing.Size(347, 26)
        Me.txtCurp_CL.TabIndex = 7
        Me.txtCurp_CL.Text = "."
        '
        'Label47
        '
        Me.Label47.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label47.Location = New System.Drawing.Point(41, 153)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(125, 20)
        Me.Label47.TabIndex = 99
        Me.Label47.Text = "Pais Nacionalidad:"
        '
        'cmbPais_CL
        '
        Me.cmbPais_CL.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbPais_CL.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbPais_CL.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbPais_CL.FormattingEnabled = True
        Me.cmbPais_CL.Location = New System.Drawing.Point(174, 149)
        Me.cmbPais_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbPais_CL.Name = "cmbPais_CL"
        Me.cmbPais_CL.Size = New System.Drawing.Size(209, 28)
        Me.cmbPais_CL.TabIndex = 8
        '
        'Label49
        '
        Me.Label49.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label49.Location = New System.Drawing.Point(470, 153)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(71, 20)
        Me.Label49.TabIndex = 99
        Me.Label49.Text = "Actividad:"
        '
        'cmbActividad_CL
        '
        Me.cmbActividad_CL.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbActividad_CL.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbActividad_CL.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.tlpDatos.SetColumnSpan(Me.cmbActividad_CL, 2)
        Me.cmbActividad_CL.FormattingEnabled = True
        Me.cmbActividad_CL.Location = New System.Drawing.Point(549, 149)
        Me.cmbActividad_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbActividad_CL.Name = "cmbActividad_CL"
        Me.cmbActividad_CL.Size = New System.Drawing.Size(347, 28)
        Me.cmbActividad_CL.TabIndex = 9
        '
        'Label48
        '
        Me.Label48.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label48.AutoSize = True
        Me.Label48.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label48.Location = New System.Drawing.Point(37, 191)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(129, 20)
        Me.Label48.TabIndex = 99
        Me.Label48.Text = "Tipo Identificacion:"
        '
        'cmbTipoIdentificacion_CL
        '
        Me.cmbTipoIdentificacion_CL.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbTipoIdentificacion_CL.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbTipoIdentificacion_CL.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipoIdentificacion_CL.FormattingEnabled = True
        Me.cmbTipoIdentificacion_CL.Location = New System.Drawing.Point(174, 187)
        Me.cmbTipoIdentificacion_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbTipoIdentificacion_CL.Name = "cmbTipoIdentificacion_CL"
        Me.cmbTipoIdentificacion_CL.Size = New System.Drawing.Size(209, 28)
        Me.cmbTipoIdentificacion_CL.TabIndex = 10
        '
        'Label50
        '
        Me.Label50.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label50.AutoSize = True
        Me.Label50.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label50.Location = New System.Drawing.Point(4, 228)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(162, 20)
        Me.Label50.TabIndex = 99
        Me.Label50.Text = "Autoridad Identificacion:"
        '
        'txtAutoridad_CL
        '
        Me.txtAutoridad_CL.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAutoridad_CL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAutoridad_CL.Location = New System.Drawing.Point(174, 225)
        Me.txtAutoridad_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAutoridad_CL.Name = "txtAutoridad_CL"
        Me.txtAutoridad_CL.Size = New System.Drawing.Size(209, 26)
        Me.txtAutoridad_CL.TabIndex = 11
        Me.txtAutoridad_CL.Text = "."
        '
        'Label54
        '
        Me.Label54.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label54.AutoSize = True
        Me.Label54.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label54.Location = New System.Drawing.Point(391, 228)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(150, 20)
        Me.Label54.TabIndex = 99
        Me.Label54.Text = "Numero Identificacion:"
        '
        'txtNumeroIdentificacion_CL
        '
        Me.txtNumeroIdentificacion_CL.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumeroIdentificacion_CL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tlpDatos.SetColumnSpan(Me.txtNumeroIdentificacion_CL, 2)
        Me.txtNumeroIdentificacion_CL.Location = New System.Drawing.Point(549, 225)
        Me.txtNumeroIdentificacion_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtNumeroIdentificacion_CL.Name = "txtNumeroIdentificacion_CL"
        Me.txtNumeroIdentificacion_CL.Size = New System.Drawing.Size(347, 26)
        Me.txtNumeroIdentificacion_CL.TabIndex = 12
        Me.txtNumeroIdentificacion_CL.Text = "."
        '
        'txtFax_CL
        '
        Me.txtFax_CL.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFax_CL.Location = New System.Drawing.Point(86, 77)
        Me.txtFax_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFax_CL.Name = "txtFax_CL"
        Me.txtFax_CL.Size = New System.Drawing.Size(92, 26)
        Me.txtFax_CL.TabIndex = 3
        Me.txtFax_CL.Text = "."
        '
        'Label23
        '
        Me.Label23.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label23.Location = New System.Drawing.Point(44, 80)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(34, 20)
        Me.Label23.TabIndex = 99
        Me.Label23.Text = "Fax:"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label1.Location = New System.Drawing.Point(10, 8)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 20)
        Me.Label1.TabIndex = 99
        Me.Label1.Text = "Contacto:"
        '
        'txtContacto_CL
        '
        Me.txtContacto_CL.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpContacto.SetColumnSpan(Me.txtContacto_CL, 3)
        Me.txtContacto_CL.Location = New System.Drawing.Point(86, 5)
        Me.txtContacto_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtContacto_CL.Name = "txtContacto_CL"
        Me.txtContacto_CL.Size = New System.Drawing.Size(275, 26)
        Me.txtContacto_CL.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label2.Location = New System.Drawing.Point(186, 44)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 20)
        Me.Label2.TabIndex = 99
        Me.Label2.Text = "Telefono2:"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label3.Location = New System.Drawing.Point(4, 44)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 20)
        Me.Label3.TabIndex = 99
        Me.Label3.Text = "Telefono1:"
        '
        'grpContacto
        '
        Me.grpContacto.AutoSize = True
        Me.grpContacto.Controls.Add(Me.tlpContacto)
        Me.grpContacto.Location = New System.Drawing.Point(11, 3)
        Me.grpContacto.Name = "grpContacto"
        Me.grpContacto.Size = New System.Drawing.Size(371, 175)
        Me.grpContacto.TabIndex = 0
        Me.grpContacto.TabStop = False
        Me.grpContacto.Text = "Contacto"
        '
        'tlpContacto
        '
        Me.tlpContacto.ColumnCount = 4
        Me.tlpContacto.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpContacto.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpContacto.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpContacto.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpContacto.Controls.Add(Me.txtTelefono1_CL, 1, 1)
        Me.tlpContacto.Controls.Add(Me.Label4, 0, 3)
        Me.tlpContacto.Controls.Add(Me.Label2, 2, 1)
        Me.tlpContacto.Controls.Add(Me.Label3, 0, 1)
        Me.tlpContacto.Controls.Add(Me.txtContacto_CL, 1, 0)
        Me.tlpContacto.Controls.Add(Me.Label1, 0, 0)
        Me.tlpContacto.Controls.Add(Me.Label23, 0, 2)
        Me.tlpContacto.Controls.Add(Me.txtFax_CL, 1, 2)
        Me.tlpContacto.Controls.Add(Me.txtTelefono2_CL, 3, 1)
        Me.tlpContacto.Controls.Add(Me.txtEmail_CL, 1, 3)
        Me.tlpContacto.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlpContacto.Location = New System.Drawing.Point(3, 22)
        Me.tlpContacto.Name = "tlpContacto"
        Me.tlpContacto.RowCount = 5
        Me.tlpContacto.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpContacto.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpContacto.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpContacto.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpContacto.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpContacto.Size = New System.Drawing.Size(365, 150)
        Me.tlpContacto.TabIndex = 0
        '
        'txtTelefono1_CL
        '
        Me.txtTelefono1_CL.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTelefono1_CL.Location = New System.Drawing.Point(86, 41)
        Me.txtTelefono1_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTelefono1_CL.Name = "txtTelefono1_CL"
        Me.txtTelefono1_CL.Size = New System.Drawing.Size(92, 26)
        Me.txtTelefono1_CL.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label4.Location = New System.Drawing.Point(29, 116)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 20)
        Me.Label4.TabIndex = 99
        Me.Label4.Text = "Email:"
        '
        'txtTelefono2_CL
        '
        Me.txtTelefono2_CL.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTelefono2_CL.Location = New System.Drawing.Point(268, 41)
        Me.txtTelefono2_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTelefono2_CL.Name = "txtTelefono2_CL"
        Me.txtTelefono2_CL.Size = New System.Drawing.Size(93, 26)
        Me.txtTelefono2_CL.TabIndex = 2
        '
        'txtEmail_CL
        '
        Me.txtEmail_CL.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpContacto.SetColumnSpan(Me.txtEmail_CL, 3)
        Me.txtEmail_CL.Location = New System.Drawing.Point(86, 113)
        Me.txtEmail_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtEmail_CL.Name = "txtEmail_CL"
        Me.txtEmail_CL.Size = New System.Drawing.Size(275, 26)
        Me.txtEmail_CL.TabIndex = 4
        '
        'tlpOtros
        '
        Me.tlpOtros.ColumnCount = 4
        Me.tlpOtros.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpOtros.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlpOtros.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlpOtros.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpOtros.Controls.Add(Me.txtCveEstacion_CL, 1, 0)
        Me.tlpOtros.Controls.Add(Me.Label27, 0, 0)
        Me.tlpOtros.Controls.Add(Me.Label28, 0, 1)
        Me.tlpOtros.Controls.Add(Me.txtCveEstacionBase_CL, 1, 1)
        Me.tlpOtros.Controls.Add(Me.txtEstacion_CL, 3, 0)
        Me.tlpOtros.Controls.Add(Me.btnEstacion_CL, 2, 0)
        Me.tlpOtros.Controls.Add(Me.txtEstacionBase_CL, 3, 1)
        Me.tlpOtros.Controls.Add(Me.btnEstacionBase_CL, 2, 1)
        Me.tlpOtros.Controls.Add(Me.GroupBox1, 0, 2)
        Me.tlpOtros.Location = New System.Drawing.Point(14, 193)
        Me.tlpOtros.Name = "tlpOtros"
        Me.tlpOtros.RowCount = 4
        Me.tlpOtros.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpOtros.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpOtros.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpOtros.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.tlpOtros.Size = New System.Drawing.Size(368, 165)
        Me.tlpOtros.TabIndex = 0
        '
        'txtCveEstacion_CL
        '
        Me.txtCveEstacion_CL.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCveEstacion_CL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCveEstacion_CL.Location = New System.Drawing.Point(113, 0)
        Me.txtCveEstacion_CL.Margin = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.txtCveEstacion_CL.Name = "txtCveEstacion_CL"
        Me.txtCveEstacion_CL.Size = New System.Drawing.Size(46, 26)
        Me.txtCveEstacion_CL.TabIndex = 0
        '
        'Label27
        '
        Me.Label27.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label27.Location = New System.Drawing.Point(38, 3)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(67, 20)
        Me.Label27.TabIndex = 99
        Me.Label27.Text = "Estacion:"
        '
        'Label28
        '
        Me.Label28.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label28.Location = New System.Drawing.Point(4, 29)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(101, 20)
        Me.Label28.TabIndex = 99
        Me.Label28.Text = "Estacion Base:"
        '
        'txtCveEstacionBase_CL
        '
        Me.txtCveEstacionBase_CL.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCveEstacionBase_CL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCveEstacionBase_CL.Location = New System.Drawing.Point(113, 26)
        Me.txtCveEstacionBase_CL.Margin = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.txtCveEstacionBase_CL.Name = "txtCveEstacionBase_CL"
        Me.txtCveEstacionBase_CL.Size = New System.Drawing.Size(46, 26)
        Me.txtCveEstacionBase_CL.TabIndex = 1
        '
        'txtEstacion_CL
        '
        Me.txtEstacion_CL.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEstacion_CL.BackColor = System.Drawing.Color.White
        Me.txtEstacion_CL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEstacion_CL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEstacion_CL.Location = New System.Drawing.Point(198, 3)
        Me.txtEstacion_CL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.txtEstacion_CL.Name = "txtEstacion_CL"
        Me.txtEstacion_CL.ReadOnly = True
        Me.txtEstacion_CL.Size = New System.Drawing.Size(166, 19)
        Me.txtEstacion_CL.TabIndex = 99
        Me.txtEstacion_CL.TabStop = False
        '
        'btnEstacion_CL
        '
        Me.btnEstacion_CL.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnEstacion_CL.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnEstacion_CL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEstacion_CL.ForeColor = System.Drawing.Color.White
        Me.btnEstacion_CL.Location = New System.Drawing.Point(159, 0)
        Me.btnEstacion_CL.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.btnEstacion_CL.Name = "btnEstacion_CL"
        Me.btnEstacion_CL.Size = New System.Drawing.Size(32, 26)
        Me.btnEstacion_CL.TabIndex = 2
        Me.btnEstacion_CL.Text = "..."
        Me.btnEstacion_CL.UseVisualStyleBackColor = False
        '
        'txtEstacionBase_CL
        '
        Me.txtEstacionBase_CL.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEstacionBase_CL.BackColor = System.Drawing.Color.White
        Me.txtEstacionBase_CL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEstacionBase_CL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEstacionBase_CL.Location = New System.Drawing.Point(198, 30)
        Me.txtEstacionBase_CL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.txtEstacionBase_CL.Name = "txtEstacionBase_CL"
        Me.txtEstacionBase_CL.ReadOnly = True
        Me.txtEstacionBase_CL.Size = New System.Drawing.Size(166, 19)
        Me.txtEstacionBase_CL.TabIndex = 99
        Me.txtEstacionBase_CL.TabStop = False
        '
        'btnEstacionBase_CL
        '
        Me.btnEstacionBase_CL.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnEstacionBase_CL.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnEstacionBase_CL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEstacionBase_CL.ForeColor = System.Drawing.Color.White
        Me.btnEstacionBase_CL.Location = New System.Drawing.Point(159, 26)
        Me.btnEstacionBase_CL.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.btnEstacionBase_CL.Name = "btnEstacionBase_CL"
        Me.btnEstacionBase_CL.Size = New System.Drawing.Size(32, 27)
        Me.btnEstacionBase_CL.TabIndex = 3
        Me.btnEstacionBase_CL.Text = "..."
        Me.btnEstacionBase_CL.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.tlpOtros.SetColumnSpan(Me.GroupBox1, 4)
        Me.GroupBox1.Controls.Add(Me.dgCorreos)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 56)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(362, 98)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Correos"
        '
        'dgCorreos
        '
        Me.dgCorreos.BackgroundColor = System.Drawing.Color.White
        Me.dgCorreos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgCorreos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgCorreos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgCorreos.GridColor = System.Drawing.Color.DodgerBlue
        Me.dgCorreos.Location = New System.Drawing.Point(3, 22)
        Me.dgCorreos.Name = "dgCorreos"
        Me.dgCorreos.RowHeadersWidth = 20
        Me.dgCorreos.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgCorreos.Size = New System.Drawing.Size(356, 73)
        Me.dgCorreos.TabIndex = 0
        '
        'backGuardando
        '
        Me.backGuardando.WorkerReportsProgress = True
        '
        'ctrCliente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.tlpOtros)
        Me.Controls.Add(Me.grpContacto)
        Me.Controls.Add(Me.tlpApoderado)
        Me.Controls.Add(Me.GpDirecciones)
        Me.Controls.Add(Me.tlpPrincipal)
        Me.Controls.Add(Me.GpDatos)
        Me.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "ctrCliente"
        Me.Size = New System.Drawing.Size(1374, 699)
        Me.tlpApoderado.ResumeLayout(False)
        Me.tlpApoderado.PerformLayout()
        Me.GpDirecciones.ResumeLayout(False)
        Me.tlpDireccion.ResumeLayout(False)
        Me.tlpDireccion.PerformLayout()
        Me.tlpPrincipal.ResumeLayout(False)
        Me.tlpPrincipal.PerformLayout()
        Me.panelTipo.ResumeLayout(False)
        Me.panelTipo.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.GpDatos.ResumeLayout(False)
        Me.tlpDatos.ResumeLayout(False)
        Me.tlpDatos.PerformLayout()
        Me.grpContacto.ResumeLayout(False)
        Me.tlpContacto.ResumeLayout(False)
        Me.tlpContacto.PerformLayout()
        Me.tlpOtros.ResumeLayout(False)
        Me.tlpOtros.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgCorreos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

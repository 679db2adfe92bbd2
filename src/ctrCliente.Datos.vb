' Edits one client record in a Windows Forms user control. A search by key fetches the client, its
' annex, its legal representative and its e-mails from the wsUG service. Limpiar1,
' Quita_DataBindings and Agrega_DataBindings swap the data objects and rebind the controls to
' them. A BackgroundWorker then sends those objects back to the service step by step and builds a
' result message. Diseno and ColorFondo build the collapsible sections and read their colour from
' the parent frmPrincipal, so they only work once the control sits on that form.
Imports System.Collections.Generic
Imports LorsaNix.tordaRo
Partial Public Class ctrCliente
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Locks the control so only the key box can be typed in; every data group, flag and payment
    ''' field is disabled and the legal-representative section is hidden. CollapsePanel5 is the
    ''' instance Diseno creates, so this must run after Diseno or it hides a panel that Diseno then
    ''' replaces.
    ''' </summary>
    Private Sub DesHabilita()
        Me.txtClave.Enabled = True
        Me.GpDatos.Enabled = False
        Me.grpContacto.Enabled = False
        Me.GpDirecciones.Enabled = False
        Me.tlpApoderado.Enabled = False
        Me.tlpOtros.Enabled = False
        Me.txtSaldo.Enabled = False
        Me.chkAutorizado.Enabled = False
        Me.chboxComision.Enabled = False
        Me.chboxGrupo.Enabled = False
        Me.txtPassword.Enabled = False
        Me.txtComision.Enabled = False
        Me.txtComisionAfiliadas.Enabled = False
        Me.rbDebito.Enabled = False
        Me.rbPrestacion.Enabled = False
        Me.txtFechaAlta.Enabled = False
        Me.txtFechaMod.Enabled = False
        Me.txtLimiteCredito.Enabled = False
        Me.txtUsuario.Enabled = False
        Me.txtUsuarioModifico.Enabled = False
        Me.txtCuentaPago.Enabled = False
        Me.cboBoxTipoPago.Enabled = False
        Me.CollapsePanel5.Visible = False
    End Sub
    ''' <summary>
    ''' Maps the parent form's background setting to a header colour for the collapse panels.
    ''' </summary>
    Private Function ColorFondo() As System.Drawing.Color
        Dim Resultado As System.Drawing.Color
        ' Needs ParentForm to be a frmPrincipal. If the cast fails, or the control has no parent
        ' form yet, this line throws, so call it only after the control is placed on that form.
        Select Case CType(Me.ParentForm, frmPrincipal).ColorFondo
            Case RG.Controls.ModGeneral.Fondo.Azul_Default
                Resultado = Drawing.Color.FromArgb(38, 114, 236)
            Case RG.Controls.ModGeneral.Fondo.Blanco
                Resultado = Drawing.Color.White
            Case RG.Controls.ModGeneral.Fondo.Rojo
                Resultado = Drawing.Color.FromArgb(172, 25, 61)
            Case RG.Controls.ModGeneral.Fondo.Negro
                Resultado = Drawing.Color.Black
            Case RG.Controls.ModGeneral.Fondo.Verde
                Resultado = Drawing.Color.FromArgb(0, 138, 0)
            Case RG.Controls.ModGeneral.Fondo.Verde_Claro
                Resultado = Drawing.Color.FromArgb(0, 193, 63)
            Case RG.Controls.ModGeneral.Fondo.Naranja
                Resultado = Drawing.Color.FromArgb(210, 71, 38)
            Case RG.Controls.ModGeneral.Fondo.Morado
                Resultado = Drawing.Color.FromArgb(140, 0, 149)
            Case RG.Controls.ModGeneral.Fondo.Amarillo
                Resultado = Drawing.Color.FromArgb(198, 148, 8)
            Case RG.Controls.ModGeneral.Fondo.Coffee
                Resultado = Drawing.Color.FromArgb(194, 125, 79)
            Case RG.Controls.ModGeneral.Fondo.AzulMarino
                Resultado = Drawing.Color.CadetBlue
        End Select
        ' A setting that matches no Case leaves Resultado at its default, Color.Empty.
        Return Resultado
    End Function
    ''' <summary>
    ''' Wraps the five data groups in collapse panels inside one group panel, all starting collapsed
    ''' and sharing the same colour, font and style. It calls ColorFondo five times, so it has the
    ''' same need for a frmPrincipal parent.
    ''' </summary>
    Private Sub Diseno()
        Dim GrupoPaneles As New RG.Controls.usrGroupPanel()
        Me.CollapsePanel1 = New RG.Controls.usrCollapsePanel()
        Me.CollapsePanel2 = New RG.Controls.usrCollapsePanel()
        Me.CollapsePanel3 = New RG.Controls.usrCollapsePanel()
        Me.CollapsePanel4 = New RG.Controls.usrCollapsePanel()
        Me.CollapsePanel5 = New RG.Controls.usrCollapsePanel()
        GrupoPaneles.TabIndex = 0

        ' Each group is docked to the top inside its collapse panel, so its height comes from its
        ' own content rather than filling the panel.
        Me.GpDatos.Dock = DockStyle.Top
        Me.GpDirecciones.Dock = DockStyle.Top
        Me.tlpOtros.Dock = DockStyle.Top
        Me.grpContacto.Dock = DockStyle.Top
        Me.tlpApoderado.Dock = DockStyle.Top

        With Me.CollapsePanel1
            .AgregarControl(Me.GpDatos)
            .Titulo = "Datos Personales"
            .Panel_Colapsado = True
            .Dock = DockStyle.Fill
            .ColorFondo = Me.ColorFondo()
            .ColorLetra = Color.White
            .FuenteLetra = New Font("Arial", 10)
            .TabIndex = 0
            .Estilo = RG.Controls.usrCollapsePanel.Tipo_Estilo.Default_1
        End With
        With Me.CollapsePanel2
            .AgregarControl(Me.GpDirecciones)
            .Titulo = "Domicilio"
            .Panel_Colapsado = True
            .Dock = DockStyle.Fill
            .ColorFondo = Me.ColorFondo()
            .ColorLetra = Color.White
            .FuenteLetra = New Font("Arial", 10)
            .TabIndex = 1
            .Estilo = RG.Controls.usrCollapsePanel.Tipo_Estilo.Default_1
        End With

        With Me.CollapsePanel4
            .AgregarControl(Me.tlpOtros)
            .Titulo = "Otros"
            .Panel_Colapsado = True
            .Dock = DockStyle.Fill
            .ColorFondo = Me.ColorFondo()
            .ColorLetra = Color.White
            .FuenteLetra = New Font("Arial", 10)
            .TabIndex = 2
            .Estilo = RG.Controls.usrCollapsePanel.Tipo_Estilo.Default_1
        End With

        With Me.CollapsePanel3
            .AgregarControl(Me.grpContacto)
            .Titulo = "Contacto"
            .Panel_Colapsado = True
            .Dock = DockStyle.Fill
            .ColorFondo = Me.ColorFondo()
            .ColorLetra = Color.White
            .FuenteLetra = New Font("Arial", 10)
            .TabIndex = 3
            .Estilo = RG.Controls.usrCollapsePanel.Tipo_Estilo.Default_1
        End With
        With Me.CollapsePanel5
            .AgregarControl(Me.tlpApoderado)
            .Titulo = "Representante Legal"
            .Panel_Colapsado = True
            .Dock = DockStyle.Fill
            .ColorFondo = Me.ColorFondo()
            .ColorLetra = Color.White
            .FuenteLetra = New Font("Arial", 10)
            .TabIndex = 4
            .Estilo = RG.Controls.usrCollapsePanel.Tipo_Estilo.Default_1
        End With

        ' Panels are added in TabIndex order, 1, 2, 4, 3, 5, so the sections read Datos
        ' Personales, Domicilio, Otros, Contacto, Representante Legal and not in field-name order.
        With GrupoPaneles
            .AgregarPanel(Me.CollapsePanel1)
            .AgregarPanel(Me.CollapsePanel2)
            .AgregarPanel(Me.CollapsePanel4)
            .AgregarPanel(Me.CollapsePanel3)
            .AgregarPanel(Me.CollapsePanel5)
        End With
        Me.tlpPrincipal.Dock = DockStyle.Fill
        GrupoPaneles.Dock = DockStyle.Top
        Me.paneldatos.Controls.Add(GrupoPaneles)
    End Sub
    ''' <summary>
    ''' Resets the screen to a blank client: drop every binding, replace all data objects with new
    ''' empty ones, rebind and clear validation marks. Bindings must be removed before the objects
    ''' are replaced, or the controls would stay tied to the old instances.
    ''' </summary>
    Private Sub Limpiar1()
        Quita_DataBindings()
        DatosAnexo = New clsDatosAnexo
        DatosCliente = New clsDatosCliente
        DatosApoderado = New clsDatosApoderado
        ' The representative's date starts at the current time, so the bound date picker gets a
        ' value inside its range rather than an unset date.
        DatosApoderado.datFechaNac = Now
        DatosBusqueda = New clsDatosBusquedaCliente

        ' With DatosCorreos set to Nothing, Agrega_DataBindings empties the e-mail grid instead of
        ' filling it. The two lists below start empty, so the next save sends no e-mails and
        ' deletes none until something fills them.
        DatosCorreos = Nothing
        DatosCorreos2 = New List(Of clsDatosCorreo)
        CorreosAEliminar = New List(Of Integer)
        Agrega_DataBindings()
        Validador.LimpiarValidaciones()

    End Sub
    ''' <summary>
    ''' Binds every data control to the current DatosCliente, DatosAnexo, DatosApoderado and
    ''' DatosBusqueda instances and fills the e-mail grid from DatosCorreos. WinForms refuses a
    ''' second binding for the same control property, so Quita_DataBindings must run before each
    ''' call.
    ''' </summary>
    Private Sub Agrega_DataBindings()
        Me.txtClave.DataBindings.Add("Text", DatosCliente, "Clave")
        Me.txtSaldo.DataBindings.Add("Text", DatosBusqueda, "SaldoDebito")

        Me.chkAutorizado.DataBindings.Add("Checked", DatosCliente, "Autorizado")
        Me.txtPassword.DataBindings.Add("Text", DatosCliente, "Password")
        Me.txtComision.DataBindings.Add("Text", DatosCliente, "Comision")
        Me.txtComisionAfiliadas.DataBindings.Add("Text", DatosCliente, "ComisionAfiliadas")
        Me.chboxComision.DataBindings.Add("Checked", DatosCliente, "ComisionAParte")
        Me.chboxGrupo.DataBindings.Add("Checked", DatosCliente, "FactGrupo")
        Me.txtCuentaPago.DataBindings.Add("Text", DatosCliente, "strCtaPago")
        Me.cboBoxTipoPago.DataBindings.Add("SelectedValue", DatosCliente, "intTipoPago")
        ' The client type is not bound; the radio buttons are set once from TipoCliente here and
        ' read back through ObtieneTipoCliente.
        AsignaTipoCliente()

        Me.txtFechaAlta.DataBindings.Add("Text", DatosBusqueda, "FechaAlta")
        Me.txtFechaMod.DataBindings.Add("Text", DatosBusqueda, "FechaModificacion")
        Me.txtLimiteCredito.DataBindings.Add("Text", DatosBusqueda, "LimiteCredito")
        Me.txtUsuario.DataBindings.Add("Text", DatosBusqueda, "NomUsu")
        Me.txtUsuarioModifico.DataBindings.Add("Text", DatosBusqueda, "NomMod")
        Me.txtEjecutivo.DataBindings.Add("Text", DatosAnexo, "strEjecutivo")

        ' The full name and, below, the two station names are copied as plain text, not bound, so
        ' later changes to DatosBusqueda do not show in these boxes.
        Me.txtNombre.Text = DatosBusqueda.NomCompleto
        'Aqui los datos del cliente
        Me.txtRFC_CL.DataBindings.Add("Text", DatosCliente, "RFC")
        Me.txtNombre_CL.DataBindings.Add("Text", DatosCliente, "Nombre")
        Me.txtApPaterno_cl.DataBindings.Add("Text", DatosCliente, "Paterno")
        Me.txtApMaterno_cl.DataBindings.Add("Text", DatosCliente, "Materno")
        ' Formatting is on, the value is pushed to the object only when the box validates, and a
        ' null source value shows as empty text.
        Me.txtFechaNacimiento_CL.DataBindings.Add("Text", DatosAnexo, "strFechaNac", True, DataSourceUpdateMode.OnValidation, "")
        Me.txtCurp_CL.DataBindings.Add("Text", DatosAnexo, "strCurp")
        Me.cmbPais_CL.DataBindings.Add("SelectedValue", DatosAnexo, "strPais")
        Me.cmbActividad_CL.DataBindings.Add("SelectedValue", DatosAnexo, "strActividad")
        Me.cmbTipoIdentificacion_CL.DataBindings.Add("SelectedValue", DatosAnexo, "strTipoIdentificacion")
        Me.txtAutoridad_CL.DataBindings.Add("Text", DatosAnexo, "strAutoridadIdentificacion")
        Me.txtNumeroIdentificacion_CL.DataBindings.Add("Text", DatosAnexo, "strNumeroIdentificacion")
        ' Setting the person-type radio buttons fires their CheckedChanged handlers, which switch
        ' the layout for an individual or a company.
        AsignaTipoPersona()

        Me.txtContacto_CL.DataBindings.Add("Text", DatosCliente, "Contacto")
        Me.txtTelefono1_CL.DataBindings.Add("Text", DatosCliente, "Tel1")
        Me.txtTelefono2_CL.DataBindings.Add("Text", DatosCliente, "Tel2")
        Me.txtFax_CL.DataBindings.Add("Text", DatosCliente, "Fax")
        Me.txtEmail_CL.DataBindings.Add("Text", DatosCliente, "eMail")

        Me.txtCalle_CL.DataBindings.Add("Text", DatosCliente, "Calle")
        Me.txtNoExt_CL.DataBindings.Add("Text", DatosCliente, "NoExterior")
        Me.txtNoInt_CL.DataBindings.Add("Text", DatosCliente, "NoInterior")
        Me.txtColonia_CL.DataBindings.Add("Text", DatosCliente, "Colonia")
        Me.txtCodigoPostal_CL.DataBindings.Add("Text", DatosCliente, "CP")
        Me.txtCiudad_CL.DataBindings.Add("Text", DatosCliente, "Ciudad")
        Me.txtEstado_CL.DataBindings.Add("Text", DatosCliente, "Estado")

        Me.txtCveEstacion_CL.DataBindings.Add("Text", DatosCliente, "NoEmpr")
        Me.txtEstacion_CL.Text = DatosBusqueda.NomEmp
        Me.txtCveEstacionBase_CL.DataBindings.Add("Text", DatosCliente, "NoEmprBase")
        Me.txtEstacionBase_CL.Text = DatosBusqueda.NombreEmpresaBase
        'Aqui los datos del apoderado
        Me.txtNombre_Apo.DataBindings.Add("Text", DatosApoderado, "strNombre")
        Me.txtApP_apo.DataBindings.Add("Text", DatosApoderado, "strApellidoP")
        Me.txtApM_apo.DataBindings.Add("Text", DatosApoderado, "strApellidoM")
        Me.txtRFC_apo.DataBindings.Add("Text", DatosApoderado, "strRFCApoderado")
        Me.txtCurp_apo.DataBindings.Add("Text", DatosApoderado, "strCurp")
        Me.txtNumID_apo.DataBindings.Add("Text", DatosApoderado, "strNumeroIdentificacion")
        Me.txtAut_apo.DataBindings.Add("Text", DatosApoderado, "strAutoridadIdentificacion")
        Me.dtp_apo.DataBindings.Add("Value", DatosApoderado, "datFechaNac")
        Me.cmbTipoIdentificacion_apo.DataBindings.Add("SelectedValue", DatosApoderado, "strTipoIdentificacion")

        ' Fills the grid one row per loaded e-mail, storing the id, address, parameter and the
        ' type value that TipoCorreo returns.
        If DatosCorreos IsNot Nothing Then
            For Each dat As clsDatosCorreo In DatosCorreos
                dgCorreos.Rows.Add()
                ' Count - 2 picks the row just added, on the assumption that the grid keeps its
                ' trailing new-entry row; with three real rows plus that row, Count is 4 and the
                ' new row is index 2.
                Dim resRow As DataGridViewRow = dgCorreos.Rows(dgCorreos.Rows.Count - 2)
                resRow.Cells("ID").Value = dat.intId
                resRow.Cells("Correo").Value = dat.strCorreo
                resRow.Cells("Parametro").Value = dat.strParametro
                resRow.Cells("Tipo").Value = TipoCorreo(dat.intTipoCorreo, "ID", "Descripcion")
            Next
        Else
            dgCorreos.Rows.Clear()
        End If

    End Sub
    ''' <summary>
    ''' Returns "D" for debit, "P" for prestación, or an empty string when neither radio is checked.
    ''' </summary>
    Private Function ObtieneTipoCliente() As String
        If rbDebito.Checked Then Return "D"
        If rbPrestacion.Checked Then Return "P"
        Return ""
    End Function
    ''' <summary>
    ''' Only "D", "C" and "P" change the radios; any other TipoCliente leaves them as they were. A
    ''' "C" clears both, so reading it back through ObtieneTipoCliente gives an empty string, not
    ''' "C".
    ''' </summary>
    Private Sub AsignaTipoCliente()
        If DatosCliente.TipoCliente = "D" Then
            rbDebito.Checked = True
            rbPrestacion.Checked = False
        End If

        If DatosCliente.TipoCliente = "C" Then
            rbDebito.Checked = False
            rbPrestacion.Checked = False
        End If

        If DatosCliente.TipoCliente = "P" Then
            rbDebito.Checked = False
            rbPrestacion.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' The integers 1 and 2 are turned into the strings "1" and "2" by the String return type. An
    ''' empty string means neither radio is checked.
    ''' </summary>
    Private Function ObtieneTipoPersona() As String
        If rbFisica.Checked Then
            Return 1
        End If
        If rbMoral.Checked Then
            Return 2
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Only 1 (individual) and 2 (company) change the radios; any other intTipoPersona keeps the
    ''' current choice and layout.
    ''' </summary>
    Private Sub AsignaTipoPersona()
        If DatosAnexo.intTipoPersona = 1 Then
            rbFisica.Checked = True
            rbMoral.Checked = False
        End If
        If DatosAnexo.intTipoPersona = 2 Then
            rbFisica.Checked = False
            rbMoral.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Undoes Agrega_DataBindings control by control and also blanks the text filled without
    ''' binding, so no control keeps showing or writing to the old objects. Any new binding added
    ''' there needs a matching Clear here.
    ''' </summary>
    Private Sub Quita_DataBindings()
        Me.txtClave.DataBindings.Clear()
        Me.txtSaldo.DataBindings.Clear()
        Me.chkAutorizado.DataBindings.Clear()
        Me.txtPassword.DataBindings.Clear()
        Me.txtComision.DataBindings.Clear()
        Me.txtComisionAfiliadas.DataBindings.Clear()
        Me.chboxComision.DataBindings.Clear()
        Me.chboxGrupo.DataBindings.Clear()
        Me.txtCuentaPago.DataBindings.Clear()
        Me.cboBoxTipoPago.DataBindings.Clear()

        Me.txtFechaAlta.DataBindings.Clear()
        Me.txtFechaMod.DataBindings.Clear()
        Me.txtLimiteCredito.DataBindings.Clear()
        Me.txtUsuario.DataBindings.Clear()
        Me.txtUsuarioModifico.DataBindings.Clear()
        Me.txtNombre.Text = ""
        Me.txtEjecutivo.DataBindings.Clear()

        'Aqui los datos del cliente
        Me.txtRFC_CL.DataBindings.Clear()
        Me.txtNombre_CL.DataBindings.Clear()
        Me.txtApPaterno_cl.DataBindings.Clear()
        Me.txtApMaterno_cl.DataBindings.Clear()
        Me.txtFechaNacimiento_CL.DataBindings.Clear()
        Me.txtCurp_CL.DataBindings.Clear()
        Me.cmbPais_CL.DataBindings.Clear()
        Me.cmbActividad_CL.DataBindings.Clear()
        Me.cmbTipoIdentificacion_CL.DataBindings.Clear()
        Me.txtAutoridad_CL.DataBindings.Clear()
        Me.txtNumeroIdentificacion_CL.DataBindings.Clear()
        Me.txtContacto_CL.DataBindings.Clear()
        Me.txtTelefono1_CL.DataBindings.Clear()
        Me.txtTelefono2_CL.DataBindings.Clear()
        Me.txtFax_CL.DataBindings.Clear()
        Me.txtEmail_CL.DataBindings.Clear()
        Me.txtCalle_CL.DataBindings.Clear()
        Me.txtNoExt_CL.DataBindings.Clear()
        Me.txtNoInt_CL.DataBindings.Clear()
        Me.txtColonia_CL.DataBindings.Clear()
        Me.txtCodigoPostal_CL.DataBindings.Clear()
        Me.txtCiudad_CL.DataBindings.Clear()
        Me.txtEstado_CL.DataBindings.Clear()
        Me.txtCveEstacion_CL.DataBindings.Clear()
        Me.txtCveEstacionBase_CL.DataBindings.Clear()
        Me.txtEstacion_CL.Text = ""
        Me.txtEstacionBase_CL.Text = ""

        'Aqui los datos del apoderado
        Me.txtNombre_Apo.DataBindings.Clear()
        Me.txtApP_apo.DataBindings.Clear()
        Me.txtApM_apo.DataBindings.Clear()
        Me.txtRFC_apo.DataBindings.Clear()
        Me.txtCurp_apo.DataBindings.Clear()
        Me.txtNumID_apo.DataBindings.Clear()
        Me.txtAut_apo.DataBindings.Clear()
        Me.dtp_apo.DataBindings.Clear()
        Me.cmbTipoIdentificacion_apo.DataBindings.Clear()

        ' The grid rows are cleared as well, since the grid is filled by hand and not bound.
        Me.dgCorreos.Rows.Clear()
    End Sub
    ''' <summary>
    ''' Looks a client up by key and shows it. Limpiar1 leaves the controls bound to fresh empty
    ''' objects; Quita_DataBindings then unbinds them so Agrega_DataBindings can bind the fetched
    ''' objects instead.
    ''' </summary>
    Private Sub BuscaClienteCL(ByVal Valor As Object)
        Limpiar1()
        Quita_DataBindings()
        ' The service call runs on the UI thread, so the screen waits until it returns.
        Dim dat As clsResultadoBusqueda = wsUG.ConsultaCliente(Valor)
        ' A missing client or a key of 0 counts as not found. The screen is then left blank and
        ' unbound until the next search or Limpiar1.
        If dat.DatosCliente Is Nothing OrElse dat.DatosCliente.Clave = 0 Then
            RaiseEvent Mensaje("El Cliente No Existe")
        Else
            Me.DatosAnexo = dat.DatosAnexo
            Me.DatosCliente = dat.DatosCliente
            Me.DatosApoderado = dat.DatosApoderado
            Me.DatosBusqueda = dat.DatosBusqueda
            Me.DatosCorreos = dat.DatosCorreos
            ' Without the search permission the fetched objects are still kept in the fields but
            ' nothing is bound or shown.
            If PermisoBuscarCliente Then
                EstadoConsultaCl()
                Agrega_DataBindings()
            Else
                RaiseEvent Mensaje("No Tiene Permisos para buscar clientes")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills the personal, contact, address, station, annex and representative fields from the
    ''' client found by RFC, without clearing the screen. The current key, RFC, client type,
    ''' commissions, payment data, person type and e-mails are not touched.
    ''' </summary>
    Private Sub BuscaClienteRFC(ByVal RFC As String)

        Dim dat As clsResultadoBusqueda = wsUG.ConsultaClienteRFC(RFC)
        If dat.DatosCliente Is Nothing Then
            RaiseEvent Mensaje("El Cliente No Existe")
            Return
        End If
        ' The same values are written both to the controls and, further down, to the bound
        ' objects, so the two agree whether or not each binding pushes its text back.
        Me.txtNombre_CL.Text = dat.DatosCliente.Nombre
        Me.txtApPaterno_cl.Text = dat.DatosCliente.Paterno
        Me.txtApMaterno_cl.Text = dat.DatosCliente.Materno
        Me.txtContacto_CL.Text = dat.DatosCliente.Contacto
        Me.txtTelefono1_CL.Text = dat.DatosCliente.Tel1
        Me.txtTelefono2_CL.Text = dat.DatosCliente.Tel2
        Me.txtFax_CL.Text = dat.DatosCliente.Fax
        Me.txtEmail_CL.Text = dat.DatosCliente.eMail
        Me.txtCalle_CL.Text = dat.DatosCliente.Calle
        Me.txtNoExt_CL.Text = dat.DatosCliente.NoExterior
        Me.txtNoInt_CL.Text = dat.DatosCliente.NoInterior
        Me.txtColonia_CL.Text = dat.DatosCliente.Colonia
        Me.txtCodigoPostal_CL.Text = dat.DatosCliente.CP
        Me.txtCiudad_CL.Text = dat.DatosCliente.Ciudad
        Me.txtEstado_CL.Text = dat.DatosCliente.Estado
        Me.txtCveEstacion_CL.Text = dat.DatosCliente.NoEmpr
        Me.txtEstacion_CL.Text = dat.DatosBusqueda.NomEmp
        Me.txtCveEstacionBase_CL.Text = dat.DatosCliente.NoEmprBase
        Me.txtEstacionBase_CL.Text = dat.DatosBusqueda.NombreEmpresaBase

        Me.txtFechaNacimiento_CL.Text = dat.DatosAnexo.strFechaNac
        Me.txtCurp_CL.Text = dat.DatosAnexo.strCurp
        Me.cmbPais_CL.SelectedValue = dat.DatosAnexo.strPais
        Me.cmbActividad_CL.SelectedValue = dat.DatosAnexo.strActividad
        Me.cmbTipoIdentificacion_CL.SelectedValue = dat.DatosAnexo.strTipoIdentificacion
        Me.txtAutoridad_CL.Text = dat.DatosAnexo.strAutoridadIdentificacion
        Me.txtNumeroIdentificacion_CL.Text = dat.DatosAnexo.strNumeroIdentificacion

        Me.txtNombre_Apo.Text = dat.DatosApoderado.strNombre
        Me.txtApP_apo.Text = dat.DatosApoderado.strApellidoP
        Me.txtApM_apo.Text = dat.DatosApoderado.strApellidoM
        Me.txtRFC_apo.Text = dat.DatosApoderado.strRFCApoderado
        Me.txtCurp_apo.Text = dat.DatosApoderado.strCurp
        Me.txtNumID_apo.Text = dat.DatosApoderado.strNumeroIdentificacion
        Me.txtAut_apo.Text = dat.DatosApoderado.strAutoridadIdentificacion
        ' A fetched date below the picker's MinDate, such as an unset one, is skipped. Setting
        ' Value still throws if the date is above MaxDate.
        If dat.DatosApoderado.datFechaNac >= Me.dtp_apo.MinDate Then Me.dtp_apo.Value = dat.DatosApoderado.datFechaNac
        Me.cmbTipoIdentificacion_apo.SelectedValue = dat.DatosApoderado.strTipoIdentificacion

        DatosCliente.Nombre = dat.DatosCliente.Nombre
        DatosCliente.Paterno = dat.DatosCliente.Paterno
        DatosCliente.Materno = dat.DatosCliente.Materno
        DatosCliente.Contacto = dat.DatosCliente.Contacto
        DatosCliente.Tel1 = dat.DatosCliente.Tel1
        DatosCliente.Tel2 = dat.DatosCliente.Tel2
        DatosCliente.Fax = dat.DatosCliente.Fax
        DatosCliente.eMail = dat.DatosCliente.eMail
        DatosCliente.Calle = dat.DatosCliente.Calle
        DatosCliente.NoExterior = dat.DatosCliente.NoExterior
        DatosCliente.NoInterior = dat.DatosCliente.NoInterior
        DatosCliente.Colonia = dat.DatosCliente.Colonia
        DatosCliente.CP = dat.DatosCliente.CP
        DatosCliente.Ciudad = dat.DatosCliente.Ciudad
        DatosCliente.Estado = dat.DatosCliente.Estado
        DatosCliente.NoEmpr = dat.DatosCliente.NoEmpr
        DatosBusqueda.NomEmp = dat.DatosBusqueda.NomEmp
        DatosCliente.NoEmprBase = dat.DatosCliente.NoEmprBase
        DatosBusqueda.NombreEmpresaBase = dat.DatosBusqueda.NombreEmpresaBase

        DatosAnexo.strFechaNac = dat.DatosAnexo.strFechaNac
        DatosAnexo.strCurp = dat.DatosAnexo.strCurp
        DatosAnexo.strPais = dat.DatosAnexo.strPais
        DatosAnexo.strActividad = dat.DatosAnexo.strActividad
        DatosAnexo.strTipoIdentificacion = dat.DatosAnexo.strTipoIdentificacion
        DatosAnexo.strAutoridadIdentificacion = dat.DatosAnexo.strAutoridadIdentificacion
        DatosAnexo.strNumeroIdentificacion = dat.DatosAnexo.strNumeroIdentificacion

        DatosApoderado.strNombre = dat.DatosApoderado.strNombre
        DatosApoderado.strApellidoP = dat.DatosApoderado.strApellidoP
        DatosApoderado.strApellidoM = dat.DatosApoderado.strApellidoM
        DatosApoderado.strRFCApoderado = dat.DatosApoderado.strRFCApoderado
        DatosApoderado.strCurp = dat.DatosApoderado.strCurp
        DatosApoderado.strNumeroIdentificacion = dat.DatosApoderado.strNumeroIdentificacion
        DatosApoderado.strAutoridadIdentificacion = dat.DatosApoderado.strAutoridadIdentificacion
        ' Same MinDate test as for the picker, so the object keeps its earlier date whenever the
        ' picker does.
        If dat.DatosApoderado.datFechaNac >= Me.dtp_apo.MinDate Then DatosApoderado.datFechaNac = dat.DatosApoderado.datFechaNac
        DatosApoderado.strTipoIdentificacion = dat.DatosApoderado.strTipoIdentificacion
    End Sub
    ''' <summary>
    ''' Enter searches by the key typed; F4 raises Buscar so the host can open its own search.
    ''' </summary>
    Private Sub txtClave_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtClave.KeyDown
        If e.KeyCode = Keys.Enter Then
            BuscaClienteCL(Me.txtClave.Text)
        End If
        If e.KeyCode = Keys.F4 Then
            RaiseEvent Buscar()
        End If
    End Sub

    Private Sub rbFisica_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFisica.CheckedChanged
        If Me.rbFisica.Checked Then Diseno_Fisica()
    End Sub

    Private Sub rbMoral_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMoral.CheckedChanged
        If Me.rbMoral.Checked Then Diseno_Moral()
    End Sub

    Private Sub btnEstacion_CL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEstacion_CL.Click
        ' 1 marks the station field and 2 the base station field, the same indexes used with
        ' EmpresaSeleccionada.
        RaiseEvent BuscarEmpresa(1)
    End Sub

    ''' <summary>
    ''' Index 2 is the base station; EmpresaSeleccionada(2) receives the result for that field.
    ''' </summary>
    Private Sub btnEstacionBase_CL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEstacionBase_CL.Click
        RaiseEvent BuscarEmpresa(2)
    End Sub
    ''' <summary>
    ''' KeyData includes modifiers, so unlike the key box only a plain Enter runs the lookup here,
    ''' and Shift+Enter does nothing.
    ''' </summary>
    Private Sub txtCveEstacion_CL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCveEstacion_CL.KeyDown
        If e.KeyData = Keys.Enter Then
            Try
                ' Takes the Resultado column of the first row that the station query returns for
                ' the typed key, converted to a DataTable by the parent form.
                Dim Resultado As String = CType(Me.ParentForm, frmPrincipal).Convertir_A_Datatable(wsUG.ConsultasEmpresas(Me.txtCveEstacion_CL.Text, tordaRo.Tipo_Busqueda.Clave)).Rows(0).Item("Resultado").ToString()
                Me.EmpresaSeleccionada(1) = Resultado
            Catch ex As Exception
                ' Any failure, such as no rows, a missing column, a service error or a parent that
                ' is not frmPrincipal, ends here; the setter gets the typed key followed by a pipe
                ' and a not-found text.
                Me.EmpresaSeleccionada(1) = Me.txtCveEstacion_CL.Text & "|No Existe"
            End Try
        End If
    End Sub
    Private Sub txtCveEstacionBase_CL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCveEstacionBase_CL.KeyDown
        If e.KeyData = Keys.Enter Then
            Try
                Dim Resultado As String = CType(Me.ParentForm, frmPrincipal).Convertir_A_Datatable(wsUG.ConsultasEmpresas(Me.txtCveEstacionBase_CL.Text, tordaRo.Tipo_Busqueda.Clave)).Rows(0).Item("Resultado").ToString()
                Me.EmpresaSeleccionada(2) = Resultado
            Catch ex As Exception
                Me.EmpresaSeleccionada(2) = Me.txtCveEstacionBase_CL.Text & "|No Existe"
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Saves the client on the BackgroundWorker thread: the client first, then the annex, the
    ''' representative for a company, the e-mails to send and the e-mails to delete. It touches only
    ''' data objects and the service, not the controls, and leaves its outcome in MensajesErrores
    ''' and Limpiapantalla.
    ''' </summary>
    Private Sub backGuardando_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles backGuardando.DoWork
        MensajesErrores = ""
        ' The logged-in user's key and zone are written into the client record before it is sent.
        Dim DatosUs As clsDatosUsuario = wsUG.ConsultaDatosUsuario(_Usuario, EmpresaSel)
        DatosCliente.NoClient = 0
        ' An empty or missing password is replaced by a fixed default so the client is never sent
        ' without one.
        If String.IsNullOrEmpty(DatosCliente.Password) Then DatosCliente.Password = "1234"
        DatosCliente.Usuario = DatosUs.Clave
        DatosCliente.Zona = DatosUs.Zona

        ' ReportProgress throws unless the worker allows progress reports; the steps used are 10,
        ' 20, 30, 40 and 99.
        backGuardando.ReportProgress(10)
        ' Everything else depends on this call: when it reports an error, nothing more is sent and
        ' its message becomes the whole result.
        Dim Res As clsResultado = wsUG.Cliente(DatosCliente)
        If Not Res.Hay_Error Then
            ' The key the service returns is stamped on every e-mail sent below and used in the
            ' result message.
            Dim CodigoCl As Integer = Res.Codigo
            DatosAnexo.strRFC = DatosCliente.RFC
            backGuardando.ReportProgress(20)
            Res = wsUG.Anexo(DatosAnexo)
            If Res.Hay_Error Then MensajesErrores &= (vbCrLf & Res.Mensaje)

            ' The representative is only sent for a company (intTipoPersona 2), and it gets the
            ' client's RFC first.
            If DatosAnexo.intTipoPersona = 2 Then
                DatosApoderado.strRFC = DatosCliente.RFC
                backGuardando.ReportProgress(30)
                Res = wsUG.Apoderado(DatosApoderado)
                If Res.Hay_Error Then MensajesErrores &= (vbCrLf & Res.Mensaje)
            End If
            backGuardando.ReportProgress(40)
            ' DatosCorreos2 is sent here, then every id in CorreosAEliminar (the loaded e-mails the
            ' user removed from the grid) is deleted.
            For Each dat As clsDatosCorreo In DatosCorreos2
                dat.intCliente = CodigoCl
                If dat.strParametro Is Nothing Then dat.strParametro = ""
                Res = wsUG.Correo(dat)
                If Res.Hay_Error Then MensajesErrores &= (vbCrLf & Res.Mensaje)
            Next
            For Each IdCorreo As Integer In CorreosAEliminar
                Res = wsUG.BorraCorreo(IdCorreo)
                If Res.Hay_Error Then MensajesErrores &= (vbCrLf & Res.Mensaje)
            Next
            ' Later steps add their errors on new lines without stopping. For example, client 57
            ' with one failed annex gives "El cliente 57 se ha guardado con los siguientes
            ' errores: " followed by two line breaks and the annex message, since each error
            ' starts with its own break.
            If Not MensajesErrores = "" Then
                MensajesErrores = "El cliente " & CodigoCl & " se ha guardado con los siguientes errores: " & vbCrLf & MensajesErrores
            Else
                MensajesErrores = "El cliente se ha guardado correctamente con la clave " & CodigoCl
            End If
            ' Limpiapantalla is True whenever the client record itself was stored, even if later
            ' steps reported errors.
            Limpiapantalla = True
        Else
            MensajesErrores = Res.Mensaje
            Limpiapantalla = False
        End If
        ' The last report is 99, not 100.
        backGuardando.ReportProgress(99)
    End Sub
End Class

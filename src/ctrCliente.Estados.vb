' Drives a client-editing user control through its screen states. Inicio binds the lookup tables
' and builds the e-mail grid once; EstadoInicio1, EstadoNuevo1 and EstadoConsultaCl then switch
' between idle, new and query modes by enabling panels and raising the matching events. On save,
' ObtenerCorreos and ObtenerDatosCliente copy the grid and form into DatosCorreos2,
' CorreosAEliminar, DatosCliente and DatosAnexo, ValidarCliente checks them, and a background
' worker saves behind the Cargando dialog. Diseno_Fisica and Diseno_Moral reshape the form for the
' two person types and re-register their Validador rules on top of the set from
' AgregaValidaciones.
Imports LorsaNix.tordaRo
Partial Public Class ctrCliente
    Inherits System.Windows.Forms.UserControl

    Public Sub Inicio()
        ' Payment types load outside the Try, so a failure here reaches the caller instead of
        ' being reported through Mensaje. Display and value members are set before DataSource so
        ' the combo binds to those columns from the start.
        dtTiposPago = modGlobal.ConvertToDataTable(wsUG.ObtieneTiposPagos)
        Me.cboBoxTipoPago.DisplayMember = "strNombre"
        Me.cboBoxTipoPago.ValueMember = "intTipoPago"
        Me.cboBoxTipoPago.DataSource = dtTiposPago

        DesHabilita()

        Try
            Me.cmbTipoIdentificacion_CL.DataSource = dtTiposIdentificacion
            Me.cmbTipoIdentificacion_CL.DisplayMember = "NOMBRE"
            Me.cmbTipoIdentificacion_CL.ValueMember = "ID"

            Me.cmbTipoIdentificacion_apo.DataSource = dtTiposIdentificacion
            Me.cmbTipoIdentificacion_apo.DisplayMember = "NOMBRE"
            Me.cmbTipoIdentificacion_apo.ValueMember = "ID"

            Me.cmbPais_CL.DataSource = dtPaises
            cmbPais_CL.DisplayMember = "NOMBRE"
            cmbPais_CL.ValueMember = "ID"

            ' If the cast below throws, dtTipoCorreos stays this empty table rather than Nothing,
            ' so a later TipoCorreo loop finds no rows and returns Nothing instead of failing.
            dtTipoCorreos = New DataTable
            ' The control must sit on frmPrincipal. Otherwise this cast throws, and the Catch
            ' reports the error and skips the rest of the block, leaving the e-mail grid without columns.
            dtTipoCorreos = DirectCast(Me.ParentForm, frmPrincipal).Convertir_A_Datatable(wsUG.ConsultasTiposCorreos)
            ' ObtenerCorreos reads cells by these exact names (ID, Correo, Parametro, Tipo), so
            ' renaming a column here breaks the save.
            Me.dgCorreos.Columns.Add("ID", "ID")
            Me.dgCorreos.Columns.Add("Correo", "Correo")
            Me.dgCorreos.Columns.Add("Parametro", "Parametro")
            ' The Tipo cell stores the Descripcion from dtTipoCorreos as plain text, which is what
            ' Mono's combo cell keeps when a type is picked (it maps no ValueMember), and
            ' TipoCorreo turns it into the ID saved as intTipoCorreo.
            Dim combo As DataGridViewComboBoxColumn = New DataGridViewComboBoxColumn()
            combo.Name = "Tipo"
            combo.HeaderText = "Tipo"


            ' If two types share a Descripcion, TipoCorreo resolves both to the first matching
            ' row's ID.
            For Each drTipo As DataRow In dtTipoCorreos.Rows
                combo.Items.Add(drTipo("Descripcion"))
            Next
            combo.DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox


            Me.dgCorreos.Columns.Add(combo)

            ' Once ID takes its displayed width, the fill columns split the remaining width by
            ' weight out of 130. Correo and Tipo each get 50/130, about 38%, and Parametro gets
            ' 30/130, about 23%.
            For Each col As DataGridViewColumn In Me.dgCorreos.Columns
                Select Case col.Name
                    Case "ID"
                        col.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
                        col.ReadOnly = True

                    Case "Correo"
                        col.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                        col.FillWeight = 50
                    Case "Parametro"
                        col.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                        col.FillWeight = 30

                    Case "Tipo"
                        col.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                        col.FillWeight = 50

                End Select
            Next
        Catch ex As Exception
            RaiseEvent Mensaje(ex.Message)
        End Try

        Me.Show()
        Diseno()

    End Sub
    ''' <summary>
    ''' Resets to idle: disables, clears NuevoCliente, empties the form, and raises EdoInicio last
    ''' so listeners see the cleared state.
    ''' </summary>
    Public Sub EstadoInicio1()
        DesHabilita()
        NuevoCliente = False
        Limpiar1()

        RaiseEvent EdoInicio()
    End Sub

    ''' <summary>
    ''' The value in column Resultado of the e-mail type whose column Columna holds Valor: the ID of
    ''' a Descripcion, or the Descripcion of an ID. Nothing when no type matches.
    ''' </summary>
    Private Function TipoCorreo(ByVal Valor As Object, ByVal Columna As String, ByVal Resultado As String) As Object
        ' Both sides are compared as text, so an integer ID 3 matches a Valor of "3" or 3. A Valor
        ' of Nothing becomes "" and only matches a row whose column is empty.
        For Each drTipo As DataRow In dtTipoCorreos.Rows
            If drTipo(Columna).ToString = Convert.ToString(Valor) Then Return drTipo(Resultado)
        Next
        Return Nothing
    End Function

    Private Sub ObtenerCorreos()
        ' Both lists are rebuilt on every call, so repeated saves never accumulate stale entries.
        DatosCorreos2 = New List(Of clsDatosCorreo)
        CorreosAEliminar = New List(Of Integer)

        For Each dr As DataGridViewRow In dgCorreos.Rows
            If Not dr.IsNewRow Then
                Dim DatosCorreo3 As New clsDatosCorreo
                With DatosCorreo3
                    .intCliente = 0
                    ' An unset or blank ID cell compares equal to "" in VB, so that row gets intId
                    ' 0.
                    .intId = IIf(CStr(dr.Cells("ID").Value) = "", 0, dr.Cells("ID").Value)
                    .strCorreo = dr.Cells("Correo").Value
                    .strParametro = dr.Cells("Parametro").Value
                    ' A row whose type was never picked, or whose text matches no Descripcion,
                    ' gets Nothing back from TipoCorreo.
                    .intTipoCorreo = TipoCorreo(dr.Cells("Tipo").Value, "Descripcion", "ID")
                End With

                DatosCorreos2.Add(DatosCorreo3)
            End If
        Next

        ''Obtener los correos que se eliminaron
        If Not DatosCorreos Is Nothing Then
            ' Every previously loaded address whose intId appears in no grid row is queued for
            ' deletion. With loaded IDs 4, 7 and 9, and a grid holding 4, 9 and a new row with 0,
            ' CorreosAEliminar ends as {7}.
            For Each dco As clsDatosCorreo In DatosCorreos
                Dim seencontro As Boolean = False
                For Each dc1 As clsDatosCorreo In DatosCorreos2
                    If dco.intId = dc1.intId Then
                        seencontro = True
                        Exit For
                    End If

                Next

                If Not seencontro Then
                    CorreosAEliminar.Add(dco.intId)
                End If
            Next

        End If

    End Sub

    Private Sub ObtenerDatosCliente()

        ' If neither radio button is checked, TipoCliente keeps whatever value it already had.
        If (Me.rbDebito.Checked) Then
            DatosCliente.TipoCliente = "D"
        End If
        If (Me.rbPrestacion.Checked) Then
            DatosCliente.TipoCliente = "P"
        End If

        If Me.rbFisica.Checked Then
            DatosAnexo.intTipoPersona = 1
        End If

        ' A legal person has no surnames or CURP (Diseno_Moral disables those boxes), so "." is
        ' stored in their place.
        If Me.rbMoral.Checked Then
            DatosAnexo.intTipoPersona = 2
            DatosCliente.Paterno = "."
            DatosCliente.Materno = "."
            DatosAnexo.strCurp = "."

        End If

        EmpresaSel = Me.txtCveEstacion_CL.Text
        ' A station picked in the search dialog only fills the boxes, so the keys are taken from them.
        DatosCliente.NoEmpr = EmpresaSel
        ' Val keeps only the leading number: "12A" gives 12, and empty or non-numeric text gives
        ' 0.
        DatosCliente.NoEmprBase = Val(Me.txtCveEstacionBase_CL.Text)
    End Sub

    ''' <summary>
    ''' ObtenerCorreos must run before ValidarCliente, which checks the addresses in DatosCorreos2.
    ''' The worker starts before the modal dialog opens, and the form returns to idle only when the
    ''' dialog closes with OK and Limpiapantalla is set.
    ''' </summary>
    Public Sub GuardarCliente()
        ObtenerCorreos()
        ObtenerDatosCliente()

        If (ValidarCliente()) Then
            Me.backGuardando.RunWorkerAsync()
            Cargando.Texto = "Guardando..."

            If Cargando.ShowDialog = DialogResult.OK Then
                If (Limpiapantalla) Then
                    EstadoInicio1()
                End If
            End If
        End If
    End Sub


    Public Sub BorrarCliente()

        Try


            RaiseEvent Mensaje("Este proceso no esta activo por el momento")

        Catch ex As Exception
            RaiseEvent Mensaje(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets up the form for a natural person. It enables the surname, CURP and identification
    ''' fields, switches the activity list to dtActividades, and hides the apoderado panel. Each
    ''' client rule is removed and then re-added, so switching types repeatedly ends with one
    ''' registration per control. The apoderado rules are only removed, since their panel is hidden.
    ''' </summary>
    Private Sub Diseno_Fisica()
        rbMoral.Checked = False

        txtApPaterno_cl.Enabled = True
        txtApMaterno_cl.Enabled = True
        txtCurp_CL.Enabled = True
        lblNombreCliente.Text = "Nombre:"
        lblFechaNac.Text = "Fecha Nacimiento:"

        txtNumeroIdentificacion_CL.Enabled = True
        txtAutoridad_CL.Enabled = True
        cmbTipoIdentificacion_CL.Enabled = True

        cmbActividad_CL.DataSource = dtActividades
        cmbActividad_CL.DisplayMember = "NOMBRE"
        cmbActividad_CL.ValueMember = "ID"

        CollapsePanel5.Visible = False

        With Me.Validador
            .QuitaControl_a_Validar(txtRFC_CL)

            .QuitaControl_a_Validar(txtApMaterno_cl)
            .QuitaControl_a_Validar(txtApPaterno_cl)


            .QuitaControl_a_Validar(txtCurp_CL)

            .QuitaControl_a_Validar(txtNumeroIdentificacion_CL)
            .QuitaControl_a_Validar(txtAutoridad_CL)
            .QuitaControl_a_Validar(cmbTipoIdentificacion_CL)


            ' A natural person is checked against the RFCFisica pattern, while Diseno_Moral uses
            ' RFCMoral.
            .AgregarControl_a_Validar(txtRFC_CL, "RFCFisica", False, True, True, True, True, True, True, True, True)

            .AgregarControl_a_Validar(txtApMaterno_cl, "Apellidos", False, True, True, True, True, True, True, True, True)
            .AgregarControl_a_Validar(txtApPaterno_cl, "Apellidos", False, True, True, True, True, True, True, True, True)


            .AgregarControl_a_Validar(txtCurp_CL, "CURP", False, True, True, True, True, True, True, True, True)

            .AgregarControl_a_Validar(txtNumeroIdentificacion_CL, "Otros", False, True, True, True, False, True, True, True, True)
            .AgregarControl_a_Validar(txtAutoridad_CL, "Otros", False, True, True, True, True, True, True, True, True)
            .AgregarControl_a_Validar(cmbTipoIdentificacion_CL, "TipoIdentificacion", False, True, True, True, True, True, True, True, True)

            .QuitaControl_a_Validar(txtNombre_Apo)
            .QuitaControl_a_Validar(txtApM_apo)
            .QuitaControl_a_Validar(txtApP_apo)
            .QuitaControl_a_Validar(txtAut_apo)
            .QuitaControl_a_Validar(txtCurp_apo)
            .QuitaControl_a_Validar(txtNumID_apo)

            .QuitaControl_a_Validar(txtRFC_apo)

            .QuitaControl_a_Validar(cmbTipoIdentificacion_apo)

        End With

    End Sub

    ''' <summary>
    ''' Sets up the form for a legal person. It fills the identification fields with "." and
    ''' disables them, uses dtGiros for the activity list, and shows the apoderado panel. It
    ''' validates RFC as RFCMoral together with the full set of apoderado fields.
    ''' </summary>
    Private Sub Diseno_Moral()

        rbFisica.Checked = False
        txtApPaterno_cl.Enabled = False
        txtApMaterno_cl.Enabled = False
        txtCurp_CL.Enabled = False

        lblNombreCliente.Text = "Razon Social:"
        lblFechaNac.Text = "Fecha Constitucion:"

        ' The identification rules removed below are not re-added for this type, so these
        ' placeholders only keep the disabled boxes from looking blank.
        txtNumeroIdentificacion_CL.Text = "."
        txtAutoridad_CL.Text = "."

        ' Setting SelectedIndex to 0 throws if the combo is empty, so dtTiposIdentificacion needs
        ' at least one row bound by Inicio.
        cmbTipoIdentificacion_CL.SelectedIndex = 0
        txtNumeroIdentificacion_CL.Enabled = False
        txtAutoridad_CL.Enabled = False
        cmbTipoIdentificacion_CL.Enabled = False

        cmbActividad_CL.DataSource = dtGiros
        cmbActividad_CL.DisplayMember = "NOMBRE"
        cmbActividad_CL.ValueMember = "ID"

        CollapsePanel5.Visible = True

        With Me.Validador
            .QuitaControl_a_Validar(txtRFC_CL)

            .QuitaControl_a_Validar(txtApMaterno_cl)
            .QuitaControl_a_Validar(txtApPaterno_cl)


            .QuitaControl_a_Validar(txtCurp_CL)

            .QuitaControl_a_Validar(txtNumeroIdentificacion_CL)
            .QuitaControl_a_Validar(txtAutoridad_CL)
            .QuitaControl_a_Validar(cmbTipoIdentificacion_CL)

            ' The surnames, CURP and identification boxes were removed above and get no new rule,
            ' so they go unchecked while this type is selected.
            .AgregarControl_a_Validar(txtRFC_CL, "RFCMoral", False, True, True, True, True, True, True, True, True)

            .QuitaControl_a_Validar(txtNombre_Apo)
            .QuitaControl_a_Validar(txtApM_apo)
            .QuitaControl_a_Validar(txtApP_apo)
            .QuitaControl_a_Validar(txtAut_apo)
            .QuitaControl_a_Validar(txtCurp_apo)
            .QuitaControl_a_Validar(txtNumID_apo)

            .QuitaControl_a_Validar(txtRFC_apo)

            .QuitaControl_a_Validar(cmbTipoIdentificacion_apo)

            ' The apoderado panel is visible for this type, so its fields carry their own name,
            ' CURP and RFCFisica rules.
            .AgregarControl_a_Validar(txtNombre_Apo, "Nombre", False, True, True, True, True, True, True, True, True)
            .AgregarControl_a_Validar(txtApM_apo, "Apellidos", False, True, True, True, True, True, True, True, True)
            .AgregarControl_a_Validar(txtApP_apo, "Apellidos", False, True, True, True, True, True, True, True, True)

            .AgregarControl_a_Validar(txtAut_apo, "Otros", False, True, True, True, True, True, True, True, True)
            .AgregarControl_a_Validar(txtCurp_apo, "CURP", False, True, True, True, True, True, True, True, True)
            .AgregarControl_a_Validar(txtNumID_apo, "Otros", False, True, True, True, False, True, True, True, True)

            .AgregarControl_a_Validar(txtRFC_apo, "RFCFisica", False, True, True, True, True, True, True, True, True)

            .AgregarControl_a_Validar(cmbTipoIdentificacion_apo, "Otros", False, True, True, True, False, True, True, True, True)


        End With


    End Sub

    ''' <summary>
    ''' Registers the base rule set. Diseno_Fisica and Diseno_Moral later replace the rules for RFC,
    ''' surnames, CURP and identification, while the address, contact, station and payment rules
    ''' stay as set here.
    ''' </summary>
    Private Sub AgregaValidaciones()
        With Me.Validador
            .AgregarControl_a_Validar(txtRFC_CL, "RFCFisica", False, True, True, False, False, True, True, True, True)

            .AgregarControl_a_Validar(txtNombre_CL, "Nombre", False, True, True, True, True, True, True, True, True)
            .AgregarControl_a_Validar(txtApMaterno_cl, "Apellidos", False, True, True, True, True, True, True, True, True)
            .AgregarControl_a_Validar(txtApPaterno_cl, "Apellidos", False, True, True, True, True, True, True, True, True)

            .AgregarControl_a_Validar(txtAutoridad_CL, "Otros", False, True, True, True, True, True, True, True, True)

            .AgregarControl_a_Validar(txtCurp_CL, "CURP", False, True, True, True, True, True, True, True, True)

            .AgregarControl_a_Validar(txtNumeroIdentificacion_CL, "Otros", False, True, True, True, False, True, True, True, True)

            .AgregarControl_a_Validar(txtEmail_CL, "EMAIL", False, True, True, True, False, True, True, True, True)

            .AgregarControl_a_Validar(txtCalle_CL, "CALLE", False, True, True, True, True, True, True, True, True)
            .AgregarControl_a_Validar(txtNoExt_CL, "NoExt", False, True, True, True, False, True, True, True, True)
            .AgregarControl_a_Validar(txtNoInt_CL, "NoInt", False, True, True, True, False, True, True, True, True)

            .AgregarControl_a_Validar(txtColonia_CL, "Colonia", False, True, True, True, True, True, True, True, True)
            .AgregarControl_a_Validar(txtCodigoPostal_CL, "CP", False, True, True, True, False, True, True, True, True)

            .AgregarControl_a_Validar(txtContacto_CL, "Otros", False, True, True, True, True, True, True, True, True)
            .AgregarControl_a_Validar(txtTelefono1_CL, "Otros", False, True, True, False, False, True, True, True, True)
            .AgregarControl_a_Validar(txtTelefono2_CL, "Otros", False, True, True, False, False, True, True, True, True)
            .AgregarControl_a_Validar(txtFax_CL, "Otros", False, True, True, True, False, True, True, True, True)
            .AgregarControl_a_Validar(txtCveEstacion_CL, "Otros", False, True, True, False, False, True, True, False)


            .AgregarControl_a_Validar(txtCveEstacionBase_CL, "Otros", False, True, True, False, False, True, True, False)
            .AgregarControl_a_Validar(cmbPais_CL, "Otros", False, True, True, True, False, True, True, True, True)

            .AgregarControl_a_Validar(cmbActividad_CL, "Otros", False, True, True, True, True, True, True, True, True)
            .AgregarControl_a_Validar(cmbTipoIdentificacion_CL, "TipoIdentificacion", False, True, True, True, True, True, True, True, True)


            .AgregarControl_a_Validar(cboBoxTipoPago, "Otros", False, True, True, True, True, True, True, True, True)
            .AgregarControl_a_Validar(txtEjecutivo, "Otros", False, True, True, True, True, True, True, True, True)
            .AgregarControl_a_Validar(txtCuentaPago, "CtaPago", False, True, True, True, True, True, True, True, True)


        End With
    End Sub

    Private Function ValidarCliente() As Boolean


        ' Validar_al_Final is on only while ValidarTodo runs and is switched back off right after.
        Validador.Validar_al_Final = True
        Validador.ValidarTodo()
        Validador.Validar_al_Final = False

        If Validador.HayErrores Then
            RaiseEvent Mensaje("Por favor verifique los campos marcados con error")
            Return False
        Else
            ' The count includes the grid's new-row placeholder, which ObtenerCorreos also skips.
            ' One typed address gives a Count of 2, so 2 - 1 = 1 passes the check.
            If Me.dgCorreos.Rows.Count - 1 = 0 Then
                RaiseEvent Mensaje("Debe Registrar por lo menos un Correo")
                Return False
            Else
                Dim correos_con_error As String = ""
                ' Every invalid address is collected into one message, one line per address, so
                ' the user sees all of them at once rather than only the first.
                For Each dc As clsDatosCorreo In Me.DatosCorreos2
                    If clsValidacion.ValidarVariable(dc.strCorreo, "ClientesPELRERA", "EMAIL").ConError Then
                        correos_con_error += "El correo " & dc.strCorreo & " tiene Error Reviselo Por favor" & vbCrLf
                    End If

                Next
                If correos_con_error <> "" Then
                    RaiseEvent Mensaje(correos_con_error)
                    Return False
                End If

            End If
            Return True
        End If

    End Function
    ''' <summary>
    ''' Enables editing and sets up a fresh client as a natural person. Commission is enabled even
    ''' when HabilitaPrincipal is false, because this line runs after Habilita. Limpiar1 runs after
    ''' the flags are set, and Nuevo is raised last.
    ''' </summary>
    Public Sub EstadoNuevo1()
        Habilita()


        chkAutorizado.Checked = False
        rbFisica.Checked = True
        NuevoCliente = True
        panelTipo.Enabled = True
        txtComision.Enabled = True
        Limpiar1()

        RaiseEvent Nuevo()
    End Sub
    ''' <summary>
    ''' Query mode locks the person-type panel and both commission boxes. These lines run after
    ''' Habilita, so they win over HabilitaPrincipal.
    ''' </summary>
    Public Sub EstadoConsultaCl()
        Habilita()

        panelTipo.Enabled = False
        txtComision.Enabled = False
        txtComisionAfiliadas.Enabled = False

        RaiseEvent Consultar()
    End Sub

    ''' <summary>
    ''' Each section's Enabled state comes from its own Habilita* flag, and most single fields
    ''' follow HabilitaPrincipal.
    ''' </summary>
    Private Sub Habilita()
        GpDatos.Enabled = HabilitaDatosPersonales
        grpContacto.Enabled = HabilitaDatosContacto
        GpDirecciones.Enabled = HabilitaDatosDireccion
        tlpApoderado.Enabled = HabilitaDatosApoderado
        tlpOtros.Enabled = HabilitaDatosEstacion


        txtSaldo.Enabled = HabilitaPrincipal
        ' Authorization is editable only when both flags are true: HabilitaPrincipal True with
        ' PermisoAutorizarCliente False leaves the box disabled.
        chkAutorizado.Enabled = IIf(HabilitaPrincipal, PermisoAutorizarCliente, False)
        Me.txtPassword.Enabled = HabilitaPrincipal
        txtComision.Enabled = HabilitaPrincipal
        txtComisionAfiliadas.Enabled = HabilitaPrincipal
        chboxComision.Enabled = HabilitaPrincipal
        chboxGrupo.Enabled = HabilitaPrincipal

        txtCuentaPago.Enabled = HabilitaPrincipal
        cboBoxTipoPago.Enabled = HabilitaPrincipal
        rbDebito.Enabled = HabilitaPrincipal
        rbPrestacion.Enabled = HabilitaPrincipal

        txtFechaAlta.Enabled = HabilitaPrincipal
        txtFechaMod.Enabled = HabilitaPrincipal
        txtLimiteCredito.Enabled = HabilitaPrincipal
        txtUsuario.Enabled = HabilitaPrincipal
        txtUsuarioModifico.Enabled = HabilitaPrincipal
        txtEjecutivo.Enabled = HabilitaPrincipal

        ' The key box stays disabled in every state.
        txtClave.Enabled = False

        ' The apoderado panel appears only for a legal person, and only when apoderado data may be
        ' edited.
        If rbFisica.Checked Then
            CollapsePanel5.Visible = False
        Else
            CollapsePanel5.Visible = HabilitaDatosApoderado
        End If
    End Sub

End Class

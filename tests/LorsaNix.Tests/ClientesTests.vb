Imports LorsaNix

''' <summary>The Clientes screen (option 3, ctrCliente; jobs C1-C11, P4, P5) through frmPrincipal, against the stub server.</summary>
<Collection("Programa")>
Public Class ClientesTests

    ''' <summary>
    ''' The main form, set by Abre; every test closes it through UI.Cierra in its Finally block, so
    ''' a failed assertion still closes the program.
    ''' </summary>
    Private frm As frmPrincipal

    ''' <summary>
    ''' The customer control taken from the form's DatosClientes field. Txt, Teclea, Tecla,
    ''' AgregaCorreo, EligeTipo and Correos all search inside it, so Abre must run before any of
    ''' them.
    ''' </summary>
    Private ctr As ctrCliente

    ''' <summary>Opens the program on option 3.</summary>
    Private Sub Abre()
        frm = UI.Principal()
        UI.Ejecuta(Sub() frm.SeleccionaOpcion(3))
        ' The field is read only after option 3 is selected, so ctr is the control the screen is
        ' showing when the test starts.
        ctr = CType(UI.Campo(frm, "DatosClientes"), ctrCliente)
    End Sub

    ''' <summary>
    ''' Returns the control as a plain Control whatever its real type; callers CType it to ComboBox,
    ''' RadioButton or DateTimePicker as they need.
    ''' </summary>
    Private Function Txt(nombre As String) As Control
        Return UI.Ejecuta(Function() UI.Control(Of Control)(ctr, nombre))
    End Function

    ''' <summary>Types into the controls (name, text pairs); each then loses focus, as when the user moves on.</summary>
    Private Sub Teclea(ParamArray pares() As String)
        UI.Ejecuta(Sub()
                       ' pares is read two at a time, with a control name at each even index and
                       ' its text at the next one. An odd count makes pares(i + 1) go past the end
                       ' for the last name.
                       For i = 0 To pares.Length - 1 Step 2
                           Dim c = UI.Control(Of Control)(ctr, pares(i))
                           c.Text = pares(i + 1)
                           ' Validating is raised before Validated, the order Windows Forms uses
                           ' when focus leaves, so handlers on either event see the new text.
                           UI.Llama(c, "OnValidating", New ComponentModel.CancelEventArgs())
                           UI.Llama(c, "OnValidated", EventArgs.Empty)
                       Next
                   End Sub)
    End Sub

    ''' <summary>Presses a key in the control (its KeyDown handler).</summary>
    Private Sub Tecla(nombre As String, k As Keys)
        ' Only KeyDown is raised; no KeyPress or KeyUp follows.
        UI.Ejecuta(Sub() UI.Llama(UI.Control(Of Control)(ctr, nombre), "OnKeyDown", New KeyEventArgs(k)))
    End Sub

    Private Sub AgregaCorreo(correo As String, tipo As String)
        ' The row is added straight to dgCorreos and only its Correo cell is written. Its index is
        ' returned so EligeTipo can reach the same row.
        Dim fila = UI.Ejecuta(Function()
                                  Dim g = UI.Control(Of DataGridView)(ctr, "dgCorreos")
                                  Dim r = g.Rows(g.Rows.Add())
                                  r.Cells("Correo").Value = correo
                                  Return r.Index
                              End Function)
        ' The type goes through the grid's edit path in EligeTipo instead of being written into
        ' the cell, as a user's pick would.
        EligeTipo(fila, tipo)
    End Sub

    ''' <summary>Picks the e-mail type by name in the row's Tipo combo, as the user does, and leaves the cell.</summary>
    Private Sub EligeTipo(fila As Integer, tipo As String)
        UI.Ejecuta(Sub()
                       Dim g = UI.Control(Of DataGridView)(ctr, "dgCorreos")
                       g.CurrentCell = g.Rows(fila).Cells("Tipo")
                       ' BeginEdit(True) makes the grid create its ComboBox editing control for
                       ' the current Tipo cell. EndEdit then commits the choice set on that combo
                       ' back into the cell.
                       g.BeginEdit(True)
                       CType(g.EditingControl, ComboBox).SelectedItem = tipo
                       g.EndEdit()
                   End Sub)
    End Sub

    Private Function Linea() As String
        ' The message line lives on the main form, not inside ctr.
        Return UI.Ejecuta(Function() CType(UI.Campo(frm, "lblMensaje"), Label).Text)
    End Function

    ''' <summary>Saves the screen and returns the new clave from the message line.</summary>
    Private Function Guarda() As String
        UI.Boton(frm, "Guardar")
        ' The pattern is anchored at both ends and captures only the digits. Any other message,
        ' such as a validation error, fails the match, and Assert.True reports the actual line.
        ' For example, "...con la clave 42" returns "42".
        Dim m = System.Text.RegularExpressions.Regex.Match(Linea(), "^El cliente se ha guardado correctamente con la clave (\d+)$")
        Assert.True(m.Success, Linea())
        Return m.Groups(1).Value
    End Function

    ''' <summary>Looks the customer up by clave and Enter (C2).</summary>
    Private Sub Consulta(clave As String)
        ' Typing first runs validation on the clave; Enter then triggers the lookup.
        Teclea("txtClave", clave)
        Tecla("txtClave", Keys.Enter)
    End Sub

    Private Function Correos() As List(Of String)
        Return UI.Ejecuta(Function() UI.Control(Of DataGridView)(ctr, "dgCorreos").Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("Correo").Value & "/" & r.Cells("Tipo").Value)).ToList())
    End Function

    ''' <summary>Drives the search dialog: filter index, text, Buscar, first row, Aceptar.</summary>
    Private Sub BuscaEnDialogo(filtro As Integer, texto As String)
        ' UI.Dialogo finds an already open frmBuscar, so the caller must first trigger its opening
        ' (the tests use UI.Lanza for that).
        Dim b = UI.Dialogo(Of RG.Controls.frmBuscar)()
        UI.Ejecuta(Sub()
                       UI.Control(Of ComboBox)(b, "cboFiltros").SelectedIndex = filtro
                       UI.Control(Of TextBox)(b, "txtFiltro").Text = texto
                       UI.Control(Of Button)(b, "btnBuscar").PerformClick()
                   End Sub)
        ' Aceptar is pressed only after dgvDatos has at least one row, since the results appear
        ' after Buscar.
        UI.Espera(Function() UI.Control(Of DataGridView)(b, "dgvDatos").Rows.Count > 0)
        UI.Ejecuta(Sub() UI.Control(Of Button)(b, "btnAceptar").PerformClick())
        ' Waiting until the dialog is hidden lets the caller's next read see the values the dialog
        ' filled back.
        UI.Espera(Function() Not b.Visible)
    End Sub

    Private Sub LlenaFisica(rfc As String)
        ' Each test passes its own RFC; the remaining values fill a complete persona física
        ' record, including a contact e-mail that one test later clears.
        Teclea("txtRFC_CL", rfc, "txtNombre_CL", "JUAN", "txtApPaterno_cl", "GOMEZ", "txtApMaterno_cl", "PEREZ",
               "txtCurp_CL", "GOPJ800101HNLMRN09", "txtAutoridad_CL", "INE", "txtNumeroIdentificacion_CL", "123456",
               "txtEmail_CL", "juan@correo.local", "txtCalle_CL", "HIDALGO", "txtNoExt_CL", "12", "txtColonia_CL", "CENTRO",
               "txtCodigoPostal_CL", "64000", "txtCiudad_CL", "MONTERREY", "txtEstado_CL", "NUEVO LEON",
               "txtCveEstacion_CL", "1", "txtCuentaPago", "1234", "txtEjecutivo", "ANA")
        UI.Ejecuta(Sub()
                       ' Index 0 is picked in the three catalogue lists and index 1 in the
                       ' payment-type list.
                       CType(Txt("cmbTipoIdentificacion_CL"), ComboBox).SelectedIndex = 0
                       CType(Txt("cmbPais_CL"), ComboBox).SelectedIndex = 0
                       CType(Txt("cmbActividad_CL"), ComboBox).SelectedIndex = 0
                       CType(Txt("cboBoxTipoPago"), ComboBox).SelectedIndex = 1
                       CType(Txt("rbDebito"), RadioButton).Checked = True
                       ' Each list then loses focus, as when the user moves on, so its binding takes the pick.
                       For Each nombre In {"cmbTipoIdentificacion_CL", "cmbPais_CL", "cmbActividad_CL", "cboBoxTipoPago"}
                           UI.Llama(Txt(nombre), "OnValidating", New ComponentModel.CancelEventArgs())
                       Next
                   End Sub)
    End Sub

    <Fact>
    Public Sub C1_C4_C11_AbreNuevoEInicio()
        Abre()
        Try
            ' Before Nuevo, the button panel holds exactly one control, named btnNuevo.
            Assert.Equal({"btnNuevo"}, UI.Ejecuta(Function() CType(UI.Campo(frm, "flpBotones"), Control).Controls.Cast(Of Control).Select(Function(c) c.Name).ToArray()))
            Assert.True(Txt("txtClave").Enabled)
            Assert.False(Txt("GpDatos").Enabled)
            ' Four payment types, three identification types, and GENERAL as the first e-mail
            ' type.
            Assert.Equal(4, UI.Ejecuta(Function() CType(Txt("cboBoxTipoPago"), ComboBox).Items.Count))
            Assert.Equal(3, UI.Ejecuta(Function() CType(Txt("cmbTipoIdentificacion_CL"), ComboBox).Items.Count))
            Assert.Equal("GENERAL", UI.Ejecuta(Function() CType(UI.Control(Of DataGridView)(ctr, "dgCorreos").Columns("Tipo"), DataGridViewComboBoxColumn).Items(0)))
            UI.Boton(frm, "Nuevo")
            ' Nuevo starts with persona física, enables the data group and locks the clave.
            Assert.True(CType(Txt("rbFisica"), RadioButton).Checked)
            Assert.True(Txt("GpDatos").Enabled)
            Assert.False(Txt("txtClave").Enabled)
            Teclea("txtNombre_CL", "ALGUIEN")
            UI.Boton(frm, "Inicio")
            ' Inicio drops the typed name, unlocks the clave and brings btnNuevo back.
            Assert.Equal("", Txt("txtNombre_CL").Text)
            Assert.True(Txt("txtClave").Enabled)
            Assert.NotNull(UI.Ejecuta(Function() CType(UI.Campo(frm, "flpBotones"), Control).Controls("btnNuevo")))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub C2_ClaveInexistente()
        Abre()
        Try
            ' 99999 is a clave the server does not hold.
            Consulta("99999")
            Assert.Equal("El Cliente No Existe", Linea())
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub C9_C2_GuardaFisicaYLaLeeConSusCorreos()
        Abre()
        Try
            UI.Boton(frm, "Nuevo")
            LlenaFisica("GOPJ800101AB1")
            AgregaCorreo("juan@correo.local", "GENERAL")
            AgregaCorreo("saldo.juan@correo.local", "APLICACION DE SALDO")
            ' The screen saves, then reads the customer back by the returned clave, so the checks
            ' below test what the server stored rather than what stayed on screen.
            Consulta(Guarda())
            Assert.Equal("GOMEZ", Txt("txtApPaterno_cl").Text)
            ' The station name comes from key "1", typed in LlenaFisica.
            Assert.Equal("ESTACION CENTRO", Txt("txtEstacion_CL").Text)
            Assert.Equal({"juan@correo.local/GENERAL", "saldo.juan@correo.local/APLICACION DE SALDO"}, Correos())
            ' Edited: the contact e-mail is optional, and a loaded e-mail takes another type.
            Dim clave = Txt("txtClave").Text
            Teclea("txtEmail_CL", "")
            EligeTipo(0, "FACTURACION")
            ' Saving a loaded customer returns the same clave instead of a new one.
            Assert.Equal(clave, Guarda())
            Consulta(clave)
            Assert.Equal({"juan@correo.local/FACTURACION", "saldo.juan@correo.local/APLICACION DE SALDO"}, Correos())
            Assert.Equal("", Txt("txtEmail_CL").Text)
            ' No error was recorded through the whole save and reload.
            Assert.Empty(UI.Errores)
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub C9_C6_GuardaMoralConRepresentante()
        Abre()
        Try
            UI.Boton(frm, "Nuevo")
            LlenaFisica("MOR010101AB1")
            ' rbMoral is checked after the physical fields are filled; the name is then replaced
            ' with the company's.
            UI.Ejecuta(Sub() CType(Txt("rbMoral"), RadioButton).Checked = True)
            Teclea("txtNombre_CL", "MORALES Y ASOCIADOS SA DE CV", "txtNombre_Apo", "ANA", "txtApP_apo", "LOPEZ", "txtApM_apo", "DIAZ",
                   "txtCurp_apo", "LODA750505MNLPZN01", "txtNumID_apo", "987", "txtAut_apo", "INE")
            UI.Ejecuta(Sub()
                           CType(Txt("dtp_apo"), DateTimePicker).Value = New Date(1975, 5, 5)
                           CType(Txt("cmbTipoIdentificacion_apo"), ComboBox).SelectedIndex = 1
                       End Sub)
            ' Raising GotFocus makes the screen compose the representative's RFC. Its first ten
            ' characters must match the CURP typed above and the birth date 1975-05-05 as yymmdd.
            UI.Ejecuta(Sub() UI.Llama(Txt("txtRFC_apo"), "OnGotFocus", EventArgs.Empty))
            Assert.StartsWith("LODA750505", Txt("txtRFC_apo").Text)
            ' Retyping the generated text through Teclea runs the same validation as leaving the
            ' box.
            Teclea("txtRFC_apo", Txt("txtRFC_apo").Text)
            AgregaCorreo("contacto@morales.local", "FACTURACION")
            Consulta(Guarda())
            Assert.True(CType(Txt("rbMoral"), RadioButton).Checked)
            Assert.Equal("MORALES Y ASOCIADOS SA DE CV", Txt("txtNombre_CL").Text)
            Assert.Equal("ANA", Txt("txtNombre_Apo").Text)
            Assert.StartsWith("LODA750505", Txt("txtRFC_apo").Text)
            Assert.Equal({"contacto@morales.local/FACTURACION"}, Correos())
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub C9_EditaEmpresaSembradaYBorraUnCorreo()
        Abre()
        Try
            ' Clave 501 is a seeded company whose two e-mails load with the saldo address first.
            Consulta("501")
            Assert.Equal({"saldos@transvalle.local/APLICACION DE SALDO", "contacto@transvalle.local/GENERAL"}, Correos())
            ' The representative comes from the server; the user only removes the contact e-mail's row.
            UI.Ejecuta(Sub()
                           Dim g = UI.Control(Of DataGridView)(ctr, "dgCorreos")
                           ' The row is removed directly from the grid collection; no validation
                           ' event is raised.
                           g.Rows.Remove(g.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("Correo").Value) = "contacto@transvalle.local"))
                       End Sub)
            Assert.Equal("501", Guarda())
            Consulta("501")
            Assert.Equal({"saldos@transvalle.local/APLICACION DE SALDO"}, Correos())
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub C5_RfcExistenteLlenaElNuevo()
        Abre()
        Try
            UI.Boton(frm, "Nuevo")
            ' An existing customer's RFC typed into a new record; Enter fills the other fields
            ' from that customer.
            Teclea("txtRFC_CL", "LRA050607CD2")
            Tecla("txtRFC_CL", Keys.Enter)
            Assert.Equal("LOGISTICA RAPIDA SA DE CV", Txt("txtNombre_CL").Text)
            Assert.Equal("AV. JUAREZ", Txt("txtCalle_CL").Text)
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub C7_EstacionPorNumero()
        Abre()
        Try
            UI.Boton(frm, "Nuevo")
            Teclea("txtCveEstacion_CL", "2")
            Tecla("txtCveEstacion_CL", Keys.Enter)
            Assert.Equal("ESTACION NORTE", Txt("txtEstacion_CL").Text)
            Teclea("txtCveEstacionBase_CL", "77")
            Tecla("txtCveEstacionBase_CL", Keys.Enter)
            ' An unknown base station leaves "No Existe" in the name box rather than an empty one.
            Assert.Equal("No Existe", Txt("txtEstacionBase_CL").Text)
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub C8_P5_EstacionBuscadaSeGuarda()
        Abre()
        Try
            UI.Boton(frm, "Nuevo")
            LlenaFisica("GOPJ800101AB2")
            AgregaCorreo("juan2@correo.local", "GENERAL")
            ' UI.Lanza is used for the click that opens the search dialog; BuscaEnDialogo then
            ' picks the dialog up through UI.Dialogo.
            UI.Lanza(Sub() UI.Llama(Txt("btnEstacion_CL"), "OnClick", EventArgs.Empty))
            BuscaEnDialogo(2, "norte")
            ' The dialog's choice fills both the station key and its name.
            Assert.Equal("2", Txt("txtCveEstacion_CL").Text)
            Assert.Equal("ESTACION NORTE", Txt("txtEstacion_CL").Text)
            Consulta(Guarda())
            Assert.Equal("ESTACION NORTE", Txt("txtEstacion_CL").Text)
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub C3_P4_BuscaClientePorNombre()
        Abre()
        Try
            ' F4 in txtClave opens the customer search.
            UI.Lanza(Sub() UI.Llama(Txt("txtClave"), "OnKeyDown", New KeyEventArgs(Keys.F4)))
            BuscaEnDialogo(2, "del valle")
            Assert.Equal("501", Txt("txtClave").Text)
            Assert.Equal("TRANSPORTES DEL VALLE SA DE CV", Txt("txtNombre_CL").Text)
            ' Once a customer is loaded, btnGuardar appears in the button panel.
            Assert.NotNull(UI.Ejecuta(Function() CType(UI.Campo(frm, "flpBotones"), Control).Controls("btnGuardar")))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub C9_ErroresQueRevisaAntesDeGuardar()
        Abre()
        Try
            UI.Boton(frm, "Nuevo")
            LlenaFisica("GOPJ800101AB3")
            ' The checks come in a fixed order: no e-mail first, then a malformed e-mail. The bad
            ' CURP is reported only after the e-mail checks pass.
            UI.Boton(frm, "Guardar")
            Assert.Equal("Debe Registrar por lo menos un Correo", Linea())
            AgregaCorreo("juan(at)correo", "GENERAL")
            UI.Boton(frm, "Guardar")
            ' The bad-address message ends with vbCrLf, which the comparison must include.
            Assert.Equal("El correo juan(at)correo tiene Error Reviselo Por favor" & vbCrLf, Linea())
            Teclea("txtCurp_CL", "XYZ")
            UI.Boton(frm, "Guardar")
            Assert.Equal("Por favor verifique los campos marcados con error", Linea())
            ' The mark is read from the ErrorProvider in the _Marcas field of ctr's Validador; a
            ' non-empty error text means txtCurp_CL is marked.
            Assert.NotEqual("", UI.Ejecuta(Function() CType(UI.Campo(UI.Campo(ctr, "Validador"), "_Marcas"), ErrorProvider).GetError(Txt("txtCurp_CL"))))
            ' The data group stays enabled so the user can correct the field.
            Assert.True(Txt("GpDatos").Enabled)
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub C9_ErrorDelServidorConservaLaPantalla()
        Abre()
        Try
            UI.Boton(frm, "Nuevo")
            LlenaFisica("GOPJ800101AB4")
            ' Station 77 is typed without Enter, so no lookup runs on screen, and the server
            ' rejects it at save.
            Teclea("txtCveEstacion_CL", "77")
            AgregaCorreo("juan4@correo.local", "GENERAL")
            UI.Boton(frm, "Guardar")
            Assert.Equal("La estación 77 no existe", Linea())
            ' After the server error the typed data is still on screen.
            Assert.Equal("JUAN", Txt("txtNombre_CL").Text)
        Finally
            UI.Cierra(frm)
        End Try
    End Sub
End Class

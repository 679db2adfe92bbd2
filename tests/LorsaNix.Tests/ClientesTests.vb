Imports LorsaNix

''' <summary>The Clientes screen (option 3, ctrCliente; jobs C1-C11, P4, P5) through frmPrincipal, against the stub server.</summary>
<Collection("Programa")>
Public Class ClientesTests

    Private frm As frmPrincipal

    ''' <summary>
    ''' Under Mono the test domain's first proxy empties ConfigurationManager.AppSettings, where the
    ''' template reads ServidorServicios and Usuario: make that happen once here and put the keys back.
    ''' </summary>
    Shared Sub New()
        Dim ws As New tordaRo.Service1
        Dim cfg = Configuration.ConfigurationManager.OpenExeConfiguration(Configuration.ConfigurationUserLevel.None)
        For Each k In cfg.AppSettings.Settings.AllKeys
            Configuration.ConfigurationManager.AppSettings(k) = cfg.AppSettings.Settings(k).Value
        Next
    End Sub
    Private ctr As ctrCliente

    ''' <summary>Opens the program on option 3.</summary>
    Private Sub Abre()
        frm = UI.Principal()
        UI.Ejecuta(Sub() frm.SeleccionaOpcion(3))
        ctr = CType(UI.Campo(frm, "DatosClientes"), ctrCliente)
    End Sub

    Private Function Txt(nombre As String) As Control
        Return UI.Ejecuta(Function() UI.Control(Of Control)(ctr, nombre))
    End Function

    ''' <summary>Types into the controls (name, text pairs); each then loses focus, as when the user moves on.</summary>
    Private Sub Teclea(ParamArray pares() As String)
        UI.Ejecuta(Sub()
                       For i = 0 To pares.Length - 1 Step 2
                           Dim c = UI.Control(Of Control)(ctr, pares(i))
                           c.Text = pares(i + 1)
                           UI.Llama(c, "OnValidating", New ComponentModel.CancelEventArgs())
                           UI.Llama(c, "OnValidated", EventArgs.Empty)
                       Next
                   End Sub)
    End Sub

    ''' <summary>Presses a key in the control (its KeyDown handler).</summary>
    Private Sub Tecla(nombre As String, k As Keys)
        UI.Ejecuta(Sub() UI.Llama(UI.Control(Of Control)(ctr, nombre), "OnKeyDown", New KeyEventArgs(k)))
    End Sub

    Private Sub AgregaCorreo(correo As String, tipo As Integer)
        UI.Ejecuta(Sub()
                       Dim g = UI.Control(Of DataGridView)(ctr, "dgCorreos")
                       Dim r = g.Rows(g.Rows.Add())
                       r.Cells("Correo").Value = correo
                       r.Cells("Tipo").Value = tipo
                   End Sub)
    End Sub

    Private Function Linea() As String
        Return UI.Ejecuta(Function() CType(UI.Campo(frm, "lblMensaje"), Label).Text)
    End Function

    Private Sub LlenaFisica(rfc As String)
        Teclea("txtRFC_CL", rfc, "txtNombre_CL", "JUAN", "txtApPaterno_cl", "GOMEZ", "txtApMaterno_cl", "PEREZ",
               "txtCurp_CL", "GOPJ800101HNLMRN09", "txtAutoridad_CL", "INE", "txtNumeroIdentificacion_CL", "123456",
               "txtEmail_CL", "juan@correo.local", "txtCalle_CL", "HIDALGO", "txtNoExt_CL", "12", "txtColonia_CL", "CENTRO",
               "txtCodigoPostal_CL", "64000", "txtCiudad_CL", "MONTERREY", "txtEstado_CL", "NUEVO LEON",
               "txtCveEstacion_CL", "1", "txtCuentaPago", "1234", "txtEjecutivo", "ANA")
        UI.Ejecuta(Sub()
                       CType(Txt("cmbTipoIdentificacion_CL"), ComboBox).SelectedIndex = 0
                       CType(Txt("cmbPais_CL"), ComboBox).SelectedIndex = 0
                       CType(Txt("cmbActividad_CL"), ComboBox).SelectedIndex = 0
                       CType(Txt("cboBoxTipoPago"), ComboBox).SelectedIndex = 1
                       CType(Txt("rbDebito"), RadioButton).Checked = True
                   End Sub)
    End Sub

    <Fact>
    Public Sub C9_GuardaFisicaYLaLeeConSusCorreos()
        Abre()
        Try
            UI.Boton(frm, "Nuevo")
            LlenaFisica("GOPJ800101AB1")
            AgregaCorreo("juan@correo.local", 1)
            AgregaCorreo("saldo.juan@correo.local", 2)
            UI.Boton(frm, "Guardar")
            Dim m = System.Text.RegularExpressions.Regex.Match(Linea(), "^El cliente se ha guardado correctamente con la clave (\d+)$")
            Assert.True(m.Success, Linea() & String.Join(vbLf, UI.Errores) & String.Join("/", UI.Mensajes))
            Teclea("txtClave", m.Groups(1).Value)
            Tecla("txtClave", Keys.Enter)
            Assert.Equal("GOMEZ", Txt("txtApPaterno_cl").Text)
            Assert.Equal("ESTACION CENTRO", Txt("txtEstacion_CL").Text)
            Dim correos = UI.Ejecuta(Function() UI.Control(Of DataGridView)(ctr, "dgCorreos").Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("Correo").Value & "/" & r.Cells("Tipo").Value).ToList())
            Assert.Equal({"juan@correo.local/1", "saldo.juan@correo.local/2"}, correos)
            Assert.Empty(UI.Errores)
        Finally
            UI.Cierra(frm)
        End Try
    End Sub
End Class

Imports System.IO
Imports System.Reflection
Imports LorsaNix

''' <summary>
''' Jobs P (shell), S (Saldos, option 0) and A (Pólizas, option 2) through frmPrincipal as the program
''' joins them, against the running stub server (seed: clients 501/502 share an RFC, 503 does not;
''' one receipt of 501 nine days ago and one of 502 five days ago).
''' </summary>
<Collection("Programa")>
Public Class SaldosPolizasTests

#Region "Ayudas"
    ''' <summary>Raises the control's KeyDown as a key press would.</summary>
    Private Shared Sub Tecla(c As Control, k As Keys)
        ' OnKeyDown is protected on Control, so reflection calls it on the instance; this raises
        ' the same KeyDown handlers a real key press would.
        UI.Ejecuta(Sub() GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {New KeyEventArgs(k)}))
    End Sub

    ''' <summary>
    ''' By default Enter follows the text. With Keys.None only the text is set, for fields whose
    ''' Enter would validate or move on too early.
    ''' </summary>
    Private Shared Sub Escribe(c As Control, texto As String, Optional k As Keys = Keys.Enter)
        UI.Ejecuta(Sub() c.Text = texto)
        If k <> Keys.None Then Tecla(c, k)
    End Sub

    Private Shared Function T(Of C As Control)(raiz As Control, nombre As String) As C
        Return UI.Ejecuta(Function() UI.Control(Of C)(raiz, nombre))
    End Function

    Private Shared Function Texto(raiz As Control, nombre As String) As String
        Return UI.Ejecuta(Function() UI.Control(Of Control)(raiz, nombre).Text)
    End Function

    Private Shared Function Botones(frm As Form) As String
        ' Only buttons named btn… whose direct parent is flpBotones count, joined by commas in
        ' control order: two buttons give "Cancelar,Guardar", and an empty bar gives "".
        Return UI.Ejecuta(Function() String.Join(",", UI.Todos(frm).OfType(Of Button).Where(Function(b) b.Name.StartsWith("btn") AndAlso b.Parent.Name = "flpBotones").Select(Function(b) b.Text)))
    End Function

    Private Shared Function Msg(frm As Form) As String
        ' lblMensaje is the form's status line, separate from the message-box text checked with
        ' UltimoMensaje.
        Return UI.Ejecuta(Function() CType(UI.Campo(frm, "lblMensaje"), Control).Text)
    End Function

    Private Shared Function Ventana(titulo As String) As Form
        ' Returns the first visible open form whose title starts with the given text, or Nothing,
        ' which the NotNull checks rely on.
        Return UI.Ejecuta(Function() Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.Text.StartsWith(titulo)))
    End Function

    ''' <summary>Client + Enter, Cuenta Poliza 42, slip, reference and amount + Enter (S2, S4, S5).</summary>
    Private Shared Sub Linea(s As Control, cliente As String, ficha As String, referencia As String, monto As String, Optional ajuste As Action = Nothing)
        ' The client goes first with Enter so that its data is loaded. The adjustment runs after
        ' that, so a changed type or account overrides the loaded values before the amount's
        ' Enter, which is what adds the line in these tests.
        Escribe(T(Of TextBox)(s, "txtClave"), cliente)
        If ajuste IsNot Nothing Then ajuste()
        Escribe(T(Of TextBox)(s, "txtctaPoliza"), "42")
        ' The slip and the reference are set without Enter; only the client, account and amount
        ' fields need their Enter handlers.
        Escribe(T(Of TextBox)(s, "txtFicha"), ficha, Keys.None)
        Escribe(T(Of TextBox)(s, "txtReferencia"), referencia, Keys.None)
        Escribe(T(Of TextBox)(s, "txtMonto"), monto)
    End Sub

    Private Shared Function Num(raiz As Control, nombre As String) As Decimal
        ' CDec throws if the text is empty or not a number, so a blank total fails the test
        ' instead of counting as zero.
        Return CDec(Texto(raiz, nombre))
    End Function

    Private Shared Function Filas(dgv As DataGridView) As Integer
        Return UI.Ejecuta(Function() dgv.Rows.Count)
    End Function
#End Region

#Region "P"
    <Fact>
    Public Sub P1_P2_P3_ArrancaRegistraLasPantallasYCambiaDeOpcion()
        Dim frm = UI.Principal()
        Try
            ' Twelve controls named opc… make up the menu, and opc9 among them is hidden.
            Assert.Equal(12, UI.Ejecuta(Function() UI.Todos(frm).Count(Function(c) c.Name.StartsWith("opc"))))
            Assert.False(UI.Ejecuta(Function() UI.Control(Of Button)(frm, "opc9").Visible))
            Dim s = CType(UI.Campo(frm, "Saldos"), Control)
            Assert.True(UI.Ejecuta(Function() s.Visible))
            Assert.Equal("A", Texto(s, "lblSerie"))
            Assert.Matches("^\d{6}$", Texto(s, "lblFolio"))
            ' The first folio is six digits and not all zeros, so a real number came back at
            ' startup.
            Assert.NotEqual("000000", Texto(s, "lblFolio"))
            ' The bar stays empty on Saldos until a client is loaded (see S2).
            Assert.Equal("", Botones(frm))
            UI.Ejecuta(Sub() frm.SeleccionaOpcion(2))
            Assert.Equal("Procesar", Botones(frm))
            UI.Ejecuta(Sub() frm.SeleccionaOpcion(1))
            Assert.Equal("Exportar,Generar", Botones(frm))
            UI.Ejecuta(Sub() frm.SeleccionaOpcion(0))
            Assert.Equal("", Botones(frm))
            Assert.Empty(UI.Errores)
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    ''' <summary>Runs a search in the open dialog (filter index, text) and accepts its only row.</summary>
    Private Shared Function Busca(filtro As Integer, texto As String) As RG.Controls.frmBuscar
        Dim b = UI.Dialogo(Of RG.Controls.frmBuscar)()
        ' The filter index picks which column the dialog searches, and the text is filtered with
        ' Enter.
        UI.Ejecuta(Sub() UI.Control(Of ComboBox)(b, "cboFiltros").SelectedIndex = filtro)
        Escribe(T(Of TextBox)(b, "txtFiltro"), texto)
        ' Accepting only once exactly one row is left ties the dialog's value to that row.
        UI.Espera(Function() T(Of DataGridView)(b, "dgvDatos").Rows.Count = 1)
        UI.Ejecuta(Sub() UI.Control(Of Button)(b, "btnAceptar").PerformClick())
        ' The dialog is returned once hidden, so the caller can still read its Valor.
        UI.Espera(Function() Not b.Visible)
        Return b
    End Function

    <Fact>
    Public Sub P4_P5_BuscaClientesYEstaciones()
        Dim frm = UI.Principal()
        Try
            Dim c = CType(UI.Campo(frm, "DatosClientes"), Control)
            UI.Lanza(Sub() GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(UI.Control(Of TextBox)(c, "txtClave"), {New KeyEventArgs(Keys.F4)}))
            ' Filter 1 with this text must find exactly one client, 503, which per the seed does
            ' not share the RFC of 501 and 502.
            Dim b = Busca(1, "LRA050607")
            Assert.Equal("503", UI.Ejecuta(Function() b.Valor))
            ' OnClick is protected on Button, so reflection raises the station button's click the
            ' way a user's click would.
            UI.Lanza(Sub() GetType(Button).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(UI.Control(Of Button)(c, "btnEstacion_CL"), {EventArgs.Empty}))
            Busca(2, "NORTE")
            ' The station name fills in after the dialog closes, so the test waits for it before
            ' checking the key beside it.
            UI.Espera(Function() Texto(c, "txtEstacion_CL") = "ESTACION NORTE")
            Assert.Equal("2", Texto(c, "txtCveEstacion_CL"))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub
#End Region

#Region "S"
    <Fact>
    Public Sub S2_ClientePorNumeroYSusMensajes()
        Dim frm = UI.Principal()
        Try
            Dim s = CType(UI.Campo(frm, "Saldos"), Control)
            ' Enter on an empty key is rejected before any lookup is made.
            Escribe(T(Of TextBox)(s, "txtClave"), "")
            Assert.Equal("Cliente No Valido", UI.UltimoMensaje())
            Escribe(T(Of TextBox)(s, "txtClave"), "1001")
            Assert.Equal("El cliente no existe o no es cliente de débito", UI.UltimoMensaje())
            Escribe(T(Of TextBox)(s, "txtClave"), "501")
            Assert.Equal("TRANSPORTES DEL VALLE SA DE CV", Texto(s, "txtnombre"))
            Assert.Equal("Cancelar,Guardar", Botones(frm))
            ' 501 has a seeded receipt, so its last-receipt label is not the "0-0" placeholder.
            Assert.NotEqual("0-0", Texto(s, "lblFacturaUlt"))
            Assert.Equal("TRANSFERENCIA", Texto(s, "lblDescTipo"))
            Assert.Equal("BANCO NACIONAL", Texto(s, "lblNomBanco"))
            Assert.Equal("BANCO NACIONAL CTA EMPRESA|12345678", Texto(s, "lblNomBancoDep"))
            ' 501 fixed the RFC: 503 is rejected and its line is refused, not added under 501's name.
            Linea(s, "503", "5000", "S2-" & Now.Ticks, "100")
            ' 501 set the batch's RFC first, so 503, with an RFC of its own, is refused.
            Assert.Equal("El cliente no pertenece al grupo que esta agregando", UI.UltimoMensaje())
            Assert.Equal("Valide el cliente", Msg(frm))
            Assert.Equal(0, Filas(T(Of DataGridView)(s, "dgResumen")))
            ' The same line under 501 is accepted, so the refusal came from the group check and
            ' not from the line's data.
            Linea(s, "501", "5000", "S2-" & Now.Ticks, "100")
            Assert.Equal(1, Filas(T(Of DataGridView)(s, "dgResumen")))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub S3_BuscaClientePorNombreConF8()
        Dim frm = UI.Principal()
        Try
            Dim s = CType(UI.Campo(frm, "Saldos"), Control)
            ' F8 opens the search by name, whereas F4 in P4 opened the search with filters.
            UI.Lanza(Sub() GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(UI.Control(Of TextBox)(s, "txtClave"), {New KeyEventArgs(Keys.F8)}))
            Dim b = UI.Dialogo(Of RG.Controls.frmBuscar)()
            ' No filter index is chosen, so the dialog's default filter is used.
            Escribe(T(Of TextBox)(b, "txtFiltro"), "SUCURSAL")
            Dim dgv = T(Of DataGridView)(b, "dgvDatos")
            UI.Espera(Function() dgv.Rows.Count = 1)
            UI.Ejecuta(Sub() UI.Control(Of Button)(b, "btnAceptar").PerformClick())
            ' The client's data loads after the dialog closes; the test waits until the name is
            ' filled in.
            UI.Espera(Function() Texto(s, "txtnombre") <> "")
            Assert.Equal("502", Texto(s, "txtClave"))
            Assert.Equal("TRANSPORTES DEL VALLE SUCURSAL NORTE", Texto(s, "txtnombre"))
            Assert.Equal("Cancelar,Guardar", Botones(frm))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub S5_ValidacionesDeLaLineaYTotales()
        Dim frm = UI.Principal()
        Try
            Dim s = CType(UI.Campo(frm, "Saldos"), Control)
            Dim dg = T(Of DataGridView)(s, "dgResumen")
                        Dim ref = "S5-" & Now.Ticks
            ' Each of the lines below breaks exactly one rule, and none of them is added. The
            ' second fails on a slip of abc, and the third on 1160 against a slip of 1000.
            Linea(s, "501", "1000", "", "1160")
            Assert.Equal("Ingrese un número de referencia", Msg(frm))
            Linea(s, "501", "abc", ref, "1160")
            Assert.Equal("Ingrese una cantidad válida en la Ficha", Msg(frm))
            Linea(s, "501", "1000", ref, "1160")
            Assert.Equal("No se puede sobrepasar el total de la ficha", Msg(frm))
            ' Type 9 is set after the client loads, replacing the client's own type, so the type
            ' check is what fails.
            Linea(s, "501", "3000", ref, "1160", Sub() Escribe(T(Of TextBox)(s, "txtTipo"), "9"))
            Assert.Equal("Seleccione un tipo de pago", Msg(frm))
            ' An account of two digits is shorter than the four-digit minimum.
            Linea(s, "501", "3000", ref, "1160", Sub() Escribe(T(Of TextBox)(s, "txtCuenta"), "12", Keys.None))
            Assert.Equal("Ingrese un número de cuenta de por lo menos 4 dígitos", Msg(frm))
            Linea(s, "501", "3000", ref, "")
            Assert.Equal("Ingrese un monto válido", Msg(frm))
            Assert.Equal(0, Filas(dg))
            Linea(s, "501", "3000", ref, "1160")
            Assert.Equal(1, Filas(dg))
            ' 1160 with IVA 0.16 and commission 5 %: 1000 + 160, commission 1160 - 1160 / 1.05.
            Assert.Equal({1000D, 160D, 55.24D, 1160D}, {Num(s, "txtSubTotal"), Num(s, "txtIVA"), Num(s, "txtComision"), Num(s, "txtTotal")})
            ' 502 already has a receipt with reference DEP-1002: answered No, the line is not added.
            UI.Responde(DialogResult.No)
            ' The No answer has to be given before this line, which asks about the duplicate
            ' reference.
            Linea(s, "502", "3000", "DEP-1002", "500")
            Assert.Equal("No se agregó el registro", Msg(frm))
            Assert.Equal(1, Filas(dg))
            ' A new reference ending in b avoids the duplicate question for 502's line.
            Linea(s, "502", "3000", ref & "b", "1740")
            Assert.Equal(2, Filas(dg))
            ' Lines of 1160 and 1740 give a total of 2900, a subtotal of 2900 / 1.16 = 2500 and
            ' IVA of 400. The commission adds 55.24 (1160 − 1160 / 1.05) and 82.86 (1740 − 1740 /
            ' 1.05), which makes 138.10.
            Assert.Equal({2500D, 400D, 138.1D, 2900D}, {Num(s, "txtSubTotal"), Num(s, "txtIVA"), Num(s, "txtComision"), Num(s, "txtTotal")})
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub S6_P6_P7_GuardaElLoteEnviaElCorreoEImprime()
        Dim frm = UI.Principal()
        Try
            Dim s = CType(UI.Campo(frm, "Saldos"), Control)
            Dim folio = CInt(Texto(s, "lblFolio"))
            ' F9 on the client key tries to save, and with no lines it is refused.
            Tecla(T(Of TextBox)(s, "txtClave"), Keys.F9)
            Assert.Equal("No tiene ninguna partida agregada, por favor agregue al menos 1", Msg(frm))
            Dim ref = "S6-" & Now.Ticks
            ' Two lines for two clients, 1050 and 525, both under the slip of 5000.
            Linea(s, "501", "5000", ref & "a", "1050")
            Linea(s, "502", "5000", ref & "b", "525")
            Assert.Equal(2, Filas(T(Of DataGridView)(s, "dgResumen")))
            ' Going back one second keeps mail files written during this save inside the
            ' LastWriteTime filter, even with coarse file times.
            Dim inicio = Date.Now.AddSeconds(-1)
            UI.Limpia()
            ' The four answers line up with the four messages checked after Guardar: OK to the
            ' success notice, Yes to sending the mail, OK to the sent notice and Yes to printing.
            UI.Responde(DialogResult.OK, DialogResult.Yes, DialogResult.OK, DialogResult.Yes)
            Boton(frm, "Guardar")
            Assert.Equal("Recarga Realizada Satisfactoriamente", UI.Mensajes(0))
            Assert.Contains("saldos@transvalle.local", UI.Mensajes(1))
            Assert.Contains("norte@transvalle.local", UI.Mensajes(1))
            Assert.Equal("Notificacion Enviada Correctamente", UI.Mensajes(2))
            Assert.Equal("¿Desea imprimir el recibo?", UI.Mensajes(3))
            ' The folio moves on by one for each saved line, so a start of 000120 becomes 000122.
            Assert.Equal((folio + 2).ToString("000000"), Texto(s, "lblFolio"))
            Assert.Equal(0, Filas(T(Of DataGridView)(s, "dgResumen")))
            Assert.Equal("", Botones(frm))
            Dim v = Ventana("rptReciboSaldos_RALROTRA.rdlc - Vista previa")
            Assert.NotNull(v)
            ' The preview's data has four rows for the two receipts.
            Assert.Equal(4, Filas(T(Of DataGridView)(v, "dgvDatos")))
            ' The mail folder comes from LORSANIX_CORREOS when that variable is set, and from the
            ' fixed path otherwise.
            Dim carpeta = If(Environment.GetEnvironmentVariable("LORSANIX_CORREOS"), "/tmp/lorsanix-correos")
            ' Only .eml files written since the save are read, and the last one naming the first
            ' client's address is taken; Last throws if there is none.
            Dim eml = New DirectoryInfo(carpeta).GetFiles("*.eml").Where(Function(f) f.LastWriteTime >= inicio).Select(Function(f) File.ReadAllText(f.FullName)).Last(Function(m) m.Contains("saldos@transvalle.local"))
            Assert.Contains("saldos@transvalle.local", eml)
            Assert.Contains("recibos@combustibles.local", eml)
            Assert.Contains("content-disposition: attachment", eml.ToLower())
            ' The PDF is named after the client and a 14-digit number, and it travels as an
            ' attachment.
            Assert.Matches("ReciboSaldo_501_\d{14}\.pdf", eml)
            ' No receipt PDF may be left behind in the program's folder after the mail is sent.
            Assert.Empty(Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "ReciboSaldo_*.pdf"))
            ' A second batch saved on the same screen gets a document key of its own.
            Linea(s, "501", "5000", ref & "c", "105")
            ' This time the mail and the print questions are both answered No.
            UI.Responde(DialogResult.OK, DialogResult.No, DialogResult.No)
            Boton(frm, "Guardar")
            ' The key is looked up for the second batch's folio, which is the starting folio plus
            ' the two lines saved before.
            Assert.NotEqual("", CType(s, ctrSaldos).ws.ObtieneClaveDocumento("A", folio + 2))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    ''' <summary>Codes emptied or changed to unknown ones after a line is added: the lookups blank the name and F9 saves nothing.</summary>
    <Fact>
    Public Sub S8_CodigosCambiadosDespuesDeAgregar()
        Dim frm = UI.Principal()
        Try
            Dim s = CType(UI.Campo(frm, "Saldos"), Control)
            Dim folio = Texto(s, "lblFolio")
            Linea(s, "501", "5000", "S8-" & Now.Ticks, "100")
            ' The bank code is emptied without Enter, and then focus loss is raised through
            ' reflection, because that is what runs the lookup that blanks the name.
            Escribe(T(Of TextBox)(s, "txtBanco"), "", Keys.None)
            UI.Ejecuta(Sub() GetType(Control).GetMethod("OnLostFocus", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(UI.Control(Of TextBox)(s, "txtBanco"), {EventArgs.Empty}))
            Assert.Equal("", Texto(s, "lblNomBanco"))
            Escribe(T(Of TextBox)(s, "txtBanco"), "1")
            ' Bank 1 is restored with Enter, while account 99 is not a known code, so one of the
            ' required codes is still missing when F9 is pressed.
            Escribe(T(Of TextBox)(s, "txtctaPoliza"), "99")
            Tecla(T(Of TextBox)(s, "txtClave"), Keys.F9)
            Assert.Equal("Seleccione un banco, un banco depósito, un tipo de pago y un tipo de cuenta para poliza", Msg(frm))
            ' The refused save keeps the line and leaves the folio unchanged.
            Assert.Equal(1, Filas(T(Of DataGridView)(s, "dgResumen")))
            Assert.Equal(folio, Texto(s, "lblFolio"))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub S7_CancelarDescartaElLote()
        Dim frm = UI.Principal()
        Try
            Dim s = CType(UI.Campo(frm, "Saldos"), Control)
            Dim folio = Texto(s, "lblFolio")
            Linea(s, "501", "5000", "S7-" & Now.Ticks, "100")
            Assert.Equal(1, Filas(T(Of DataGridView)(s, "dgResumen")))
            Boton(frm, "Cancelar")
            ' Cancelar drops the lines and resets the total to "0" without using up the folio.
            Assert.Equal(0, Filas(T(Of DataGridView)(s, "dgResumen")))
            Assert.Equal(folio, Texto(s, "lblFolio"))
            Assert.Equal("0", Texto(s, "txtTotal"))
            Assert.Equal("", Botones(frm))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub
#End Region

#Region "A"
    Private Shared Function AbrePoliza(frm As frmPrincipal, dias As Integer, tipo As String) As Control
        ' The date is set a number of days back and the type is chosen by value. The seed has
        ' receipts 9 and 5 days back, so those dates have data to process.
        UI.Ejecuta(Sub() frm.SeleccionaOpcion(2))
        Dim p = CType(UI.Campo(frm, "PolizasAfiliados"), Control)
        UI.Ejecuta(Sub()
                       UI.Control(Of DateTimePicker)(p, "datFecha").Value = Date.Today.AddDays(-dias)
                       UI.Control(Of ComboBox)(p, "cmbTipoPoliza").SelectedValue = tipo
                   End Sub)
        Boton(frm, "Procesar")
        Return p
    End Function

    ''' <summary>
    ''' The key is entered with Enter and the reference is fixed to manual. An amount of "0" is left
    ''' untyped, so "0", "0" sends both amounts empty to Agregar.
    ''' </summary>
    Private Shared Sub Cuenta(p As Control, clave As String, debe As String, haber As String)
        Escribe(T(Of TextBox)(p, "txtTipoCuentaNum"), clave)
        Escribe(T(Of TextBox)(p, "txtReferencia"), "manual", Keys.None)
        If debe <> "0" Then Escribe(T(Of TextBox)(p, "txtDebe"), debe, Keys.None)
        If haber <> "0" Then Escribe(T(Of TextBox)(p, "txtHaber"), haber, Keys.None)
        UI.Ejecuta(Sub() UI.Control(Of Button)(p, "btnAgregar").PerformClick())
    End Sub

    Private Shared Sub DobleClic(dgv As DataGridView, fila As Integer)
        ' A real double-click first makes the cell current and edits it.
        UI.Ejecuta(Sub()
                       dgv.CurrentCell = dgv.Rows(fila).Cells("Cuenta")
                       dgv.BeginEdit(True)
                   End Sub)
        ' The arguments are column 0, row fila, a point of 1,1 and a left-button event with 2
        ' clicks, as a double-click produces.
        UI.Ejecuta(Sub() GetType(DataGridView).GetMethod("OnCellMouseDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(dgv,
                        {New DataGridViewCellMouseEventArgs(0, fila, 1, 1, New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0))}))
    End Sub

    <Fact>
    Public Sub A1_A7_ProcesaAgregaQuitaGuardaImprimeYCancela()
        Dim frm = UI.Principal()
        Try
            Dim p = AbrePoliza(frm, 9, "1-I")
            Dim dgv = T(Of DataGridView)(p, "dgvTotales")
            ' The entry number is the month, " I" and the day: a date of month 7, day 12 gives "7
            ' I12".
            Assert.Equal(Date.Today.AddDays(-9).Month & " I" & Date.Today.AddDays(-9).Day, Texto(p, "txtPoliza"))
            Assert.Equal("Cancelar,Guardar", Botones(frm))
            Assert.Equal(3, Filas(dgv))
            ' Processing brings three rows, all read-only; the totals put everything in Haber.
            Assert.True(UI.Ejecuta(Function() dgv.Rows.Cast(Of DataGridViewRow).All(Function(r) r.ReadOnly)))
            Dim haber = Texto(p, "txtTotalHaber")
            Assert.Equal("0", Texto(p, "txtTotalDebe"))
            UI.Limpia()
            ' Key 99 is refused before any line is added.
            Cuenta(p, "99", "0", "0")
            Assert.Equal("Ingrese una clave válida", UI.UltimoMensaje())
            ' A Debe line equal to the whole Haber balances the entry, and the line of 10 under
            ' key 60 then unbalances it again.
            Cuenta(p, "10", haber, "0")
            Cuenta(p, "60", "10", "0")
            Assert.Equal(5, Filas(dgv))
            ' Double-clicking a processed read-only row removes nothing.
            DobleClic(dgv, 0)
            Assert.Equal(5, Filas(dgv))
            UI.Responde(DialogResult.Yes)
            ' Row 4 is the line of 10 added last; removing it after the Yes answer brings Debe and
            ' Haber back into balance.
            DobleClic(dgv, 4)
            Assert.Equal(4, Filas(dgv))
            Assert.Equal(Num(p, "txtTotalHaber"), Num(p, "txtTotalDebe"))
            Boton(frm, "Guardar")
            ' Once saved, the bar offers preview and print instead of Guardar.
            Assert.Equal("Cancelar,Previa,Imprimir", Botones(frm))
            Boton(frm, "Previa")
            Dim v = Ventana("rptPolizaDiaria_RALROTRA.rdlc - Vista previa")
            Assert.Equal(4, Filas(T(Of DataGridView)(v, "dgvDatos")))
            ' The partida numbers run 1 to 4 with no gap, even though a line was removed before
            ' saving.
            Assert.Equal({1, 2, 3, 4}, UI.Ejecuta(Function() CType(T(Of DataGridView)(v, "dgvDatos").DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CInt(r("intPartida"))).ToArray()))
            Boton(frm, "Imprimir")
            Assert.NotNull(Ventana("rptPolizaDiaria_RALROTRA.rdlc - Impresora"))
            Boton(frm, "Cancelar")
            Assert.Equal("Procesar", Botones(frm))
            ' Cancelar clears the grid and lets the date be changed again.
            Assert.Null(UI.Ejecuta(Function() dgv.DataSource))
            Assert.True(UI.Ejecuta(Function() UI.Control(Of DateTimePicker)(p, "datFecha").Enabled))
            ' Processed again, the saved entry comes back as captured.
            Boton(frm, "Procesar")
            Assert.Equal("Cancelar,Previa,Imprimir", Botones(frm))
            Assert.Equal(4, Filas(dgv))
            ' Total Debe equals the original Haber, so the balancing line was stored with its
            ' amount.
            Assert.Equal(CDec(haber), Num(p, "txtTotalDebe"))
            Assert.Empty(UI.Errores)
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    ''' <summary>Line capture: Enter on an empty key, an amount typed in Debe while Haber holds one, Agregar with Debe empty.</summary>
    <Fact>
    Public Sub A6_CapturaDeLaLinea()
        Dim frm = UI.Principal()
        Try
            Dim p = AbrePoliza(frm, 9, "1-I")
            UI.Limpia()
            ' Enter on an empty key gets the same message as an unknown key.
            Escribe(T(Of TextBox)(p, "txtTipoCuentaNum"), "")
            Assert.Equal("Ingrese una clave válida", UI.UltimoMensaje())
            Escribe(T(Of TextBox)(p, "txtTipoCuentaNum"), "60")
            Escribe(T(Of TextBox)(p, "txtHaber"), "500", Keys.None)
            Escribe(T(Of TextBox)(p, "txtDebe"), "3", Keys.None)
            ' Typing in Debe while Haber holds an amount resets Haber to 0, so a line never
            ' carries both.
            Assert.Equal({"3", "0"}, {Texto(p, "txtDebe"), Texto(p, "txtHaber")})
            Escribe(T(Of TextBox)(p, "txtDebe"), "", Keys.None)
            ' Agregar with Debe empty and Haber at 0 is refused.
            UI.Ejecuta(Sub() UI.Control(Of Button)(p, "btnAgregar").PerformClick())
            Assert.Equal("No puede agregar estos valores en debe o haber", Msg(frm))
            Assert.Empty(UI.Errores)
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub A5_PolizaDescuadradaNoSeGuarda()
        Dim frm = UI.Principal()
        Try
            ' The entry for five days back with type 3-D comes out unbalanced on processing.
            Dim p = AbrePoliza(frm, 5, "3-D")
            Assert.NotEqual(Texto(p, "txtTotalDebe"), Texto(p, "txtTotalHaber"))
            Boton(frm, "Guardar")
            Assert.Equal("La poliza no esta cuadrada por favor revise la informacion", Msg(frm))
            ' The refused save leaves the bar unchanged, so Guardar can be tried again.
            Assert.Equal("Cancelar,Guardar", Botones(frm))
            ' A line with no amount in either column is refused, just as in A6.
            Cuenta(p, "60", "0", "0")
            Assert.Equal("No puede agregar estos valores en debe o haber", Msg(frm))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub
#End Region

End Class

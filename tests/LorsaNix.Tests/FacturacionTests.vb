Imports LorsaNix

''' <summary>
''' Invoicing (jobs T1-T6): frmFacturacionTransacc (option 8) lists and previews, frmFacturacion
''' (option 9) issues, against the stub server. Tests share its data: T5 bills client 1003's transactions
''' but its last day's; the others check against what is listed.
''' </summary>
<Collection("Programa")>
Public Class FacturacionTests

    ''' <summary>
    ''' The main form, plus the listing form (ft) and the issuing form (fa) read from its fields;
    ''' the tests query both forms directly.
    ''' </summary>
    Private frm As frmPrincipal
    Private ft As frmFacturacionTransacc
    Private fa As frmFacturacion

    ''' <summary>Opens the program and goes to option 8.</summary>
    Private Sub Abre()
        frm = UI.Principal()
        ft = CType(UI.Campo(frm, "FacturacionTransacc"), frmFacturacionTransacc)
        ' Both forms are taken before option 8 is selected, so fa can be read even before the
        ' preview shows it.
        fa = CType(UI.Campo(frm, "Facturacion"), frmFacturacion)
        UI.Ejecuta(Sub() frm.SeleccionaOpcion(8))
    End Sub

    ''' <summary>
    ''' Unlike the grid and button lookups inside Carga, this one is not wrapped in UI.Ejecuta; the
    ''' tests call it inside an UI.Ejecuta block.
    ''' </summary>
    Private Function Caja(nombre As String) As TextBox
        Return UI.Control(Of TextBox)(ft, nombre)
    End Function

    Private Function Marca(nombre As String) As CheckBox
        Return UI.Control(Of CheckBox)(ft, nombre)
    End Function

    ''' <summary>Sets the filters, presses "Transacciones" and returns the table the grid shows.</summary>
    Private Function Carga(Optional filtros As Action = Nothing) As DataTable
        Return UI.Ejecuta(Function()
                              ' The filters run inside the same UI.Ejecuta call, just before the
                              ' click, so the click sees them.
                              If filtros IsNot Nothing Then filtros()
                              UI.Control(Of Button)(ft, "btnCargarTransacciones").PerformClick()
                              ' The grid's own DataSource table is returned, so edits to its rows
                              ' reach the form (VistaPreviaSeparaLineasYTotalesPorGrupo relies on
                              ' this).
                              Return CType(UI.Control(Of DataGridView)(ft, "dgvTransacciones").DataSource, DataTable)
                          End Function)
    End Function

    ''' <summary>Ticks every row with "Seleccionar todos", presses "Vista previa" and returns the headers of option 9.</summary>
    Private Function VistaPrevia() As DataTable
        Return UI.Ejecuta(Function()
                              Dim todos = Marca("chboxSeleccionar")
                              ' OnClick is raised only while the box is unticked, since a second
                              ' click would untick every row.
                              If Not todos.Checked Then UI.Llama(todos, "OnClick", EventArgs.Empty)
                              UI.Control(Of Button)(ft, "btnVistaPrevia").PerformClick()
                              Return CType(UI.Control(Of DataGridView)(fa, "dgvFacturas").DataSource, DataTable)
                          End Function)
    End Function

    Private Shared Function Suma(dt As DataTable, columna As String, filtro As String) As Decimal
        ' Sums columna over the rows that match filtro, a DataTable.Select expression; with no
        ' match the sum is 0.
        Return dt.Select(filtro).Sum(Function(r) CDec(r(columna)))
    End Function

    ''' <summary>
    ''' Runs accion with option 9's proxy sent through a relay on 127.0.0.1:5081 that passes each call
    ''' on to the server, and returns the request bodies it saw.
    ''' </summary>
    Private Function Peticiones(accion As Action) As List(Of String)
        Dim cuerpos As New List(Of String)
        ' The real address is kept both for forwarding and for restoring in the Finally block.
        Dim servidor As New Uri(fa.ws.Url)
        Dim relevo As New Net.HttpListener
        relevo.Prefixes.Add("http://127.0.0.1:5081/")
        relevo.Start()
        Task.Run(Sub()
                     Try
                         While True
                             ' GetContext waits for the next request, so the relay serves one call
                             ' at a time in a loop.
                             Dim c = relevo.GetContext()
                             ' The body is read completely so it can be recorded and then resent.
                             Dim cuerpo = New IO.StreamReader(c.Request.InputStream).ReadToEnd()
                             ' The loop runs on another task, so additions to the list are locked.
                             SyncLock cuerpos
                                 cuerpos.Add(cuerpo)
                             End SyncLock
                             Using w As New Net.WebClient
                                 w.Headers("Content-Type") = c.Request.ContentType
                                 ' Copying Content-Type and SOAPAction, and resolving RawUrl
                                 ' against the server, makes the server receive the same SOAP
                                 ' call.
                                 w.Headers("SOAPAction") = c.Request.Headers("SOAPAction")
                                 Dim r = w.UploadData(New Uri(servidor, c.Request.RawUrl), Text.Encoding.UTF8.GetBytes(cuerpo))
                                 c.Response.ContentType = w.ResponseHeaders("Content-Type")
                                 c.Response.OutputStream.Write(r, 0, r.Length)
                             End Using
                             c.Response.Close()
                         End While
                     Catch ex As Exception When Not relevo.IsListening
                     End Try
                 End Sub)
        ' Only the scheme, host and port change; the path and query of the original address are
        ' kept.
        fa.ws.Url = "http://127.0.0.1:5081" & servidor.PathAndQuery
        Try
            accion()
        Finally
            ' Restored even when accion throws; stopping the listener then ends the relay loop.
            fa.ws.Url = servidor.ToString()
            relevo.Stop()
        End Try
        Return cuerpos
    End Function

    <Fact>
    Public Sub T1_BuscaGrupoMayorPorIdGrupoPorF8YAvisaClienteInexistente()
        Abre()
        Try
            UI.Ejecuta(Sub()
                           Caja("TxtGpoMayor").Text = "1"
                           ' Raising LostFocus after typing triggers the lookup of group 1.
                           UI.Llama(Caja("TxtGpoMayor"), "OnLostFocus", EventArgs.Empty)
                       End Sub)
            Assert.Equal("CORPORATIVO NORTE", UI.Ejecuta(Function() Caja("TxtGpoMayorRO").Text))

            ' F8 in TxtGpo opens the group search dialog, started through UI.Lanza.
            UI.Lanza(Sub() UI.Llama(Caja("TxtGpo"), "OnKeyDown", New KeyEventArgs(Keys.F8)))
            Dim b = UI.Dialogo(Of RG.Controls.frmBuscar)()
            UI.Ejecuta(Sub()
                           UI.Control(Of TextBox)(b, "txtFiltro").Text = "foraneo"
                           UI.Control(Of Button)(b, "btnBuscar").PerformClick()
                       End Sub)
            ' The search for "foraneo" must return exactly one row before Aceptar is pressed.
            UI.Espera(Function() UI.Control(Of DataGridView)(b, "dgvDatos").RowCount = 1)
            UI.Ejecuta(Sub() UI.Control(Of Button)(b, "btnAceptar").PerformClick())
            ' The group name is filled after the dialog closes, so the test waits for it instead
            ' of reading it at once.
            UI.Espera(Function() Caja("TxtGpoFactRO").Text = "GRUPO FORANEO")
            Assert.Equal("2", UI.Ejecuta(Function() Caja("TxtGpo").Text))

            UI.Ejecuta(Sub()
                           Caja("TxtCliente").Text = "999999"
                           UI.Llama(Caja("TxtCliente"), "OnLostFocus", EventArgs.Empty)
                       End Sub)
            ' UltimoMensaje holds the last message shown to the user.
            Assert.Equal("El cliente no existe.", UI.UltimoMensaje())
            Assert.Equal("", UI.Ejecuta(Function() Caja("TxtClienteRO").Text))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub T2_ListaConFiltrosYCuentaLasMarcadas()
        Abre()
        Try
            ' As it opens: billing days 1 to 31, and nothing to preview or tick before a list.
            Dim dia = UI.Control(Of ComboBox)(ft, "cboxDiaFact")
            ' The day list holds Integer items 1 to 31.
            Assert.Equal(Enumerable.Range(1, 31), UI.Ejecuta(Function() dia.Items.Cast(Of Integer).ToList()))
            ' Or combines both flags, so False means the preview button and the select-all box are
            ' both disabled.
            Assert.False(UI.Ejecuta(Function() UI.Control(Of Button)(ft, "btnVistaPrevia").Enabled Or Marca("chboxSeleccionar").Enabled))
            Dim dia15 = Carga(Sub() dia.SelectedItem = 15).Rows.Cast(Of DataRow).Select(Function(r) CInt(r("NoCliente"))).Distinct()
            Assert.Equal({1001, 1002}, dia15.OrderBy(Function(x) x))
            Assert.True(UI.Ejecuta(Function() UI.Control(Of Button)(ft, "btnVistaPrevia").Enabled))
            ' The day is cleared so the later loads are not limited to day 15.
            UI.Ejecuta(Sub() dia.Text = "")

            Dim todas = Carga(Sub() Caja("TxtCliente").Text = "1004").Rows.Cast(Of DataRow).ToList()
            ' The date windows below are derived from 1004's latest transaction date, so the test
            ' does not depend on fixed dates.
            Dim ultimo = todas.Max(Function(r) CDate(r("Fecha")).Date)
            ' Both sides use "Notransacc-NoEs" keys: lista from the shown table, esperado from the
            ' full list. The sequences are compared in order.
            Dim lista = Function(t As DataTable) t.Rows.Cast(Of DataRow).Select(Function(r) r("Notransacc") & "-" & r("NoEs"))
            Dim esperado = Function(cond As Func(Of DataRow, Boolean)) todas.Where(cond).Select(Function(r) r("Notransacc") & "-" & r("NoEs"))
            ' No Premium, the last 6 days up to its last transaction.
            Dim dt = Carga(Sub()
                               Marca("chBoxPremium").Checked = False
                               Marca("chboxRangoFechas").Checked = True
                               UI.Control(Of DateTimePicker)(ft, "dpickFecInicial").Value = ultimo.AddDays(-6)
                               UI.Control(Of DateTimePicker)(ft, "dpickFecFinal").Value = ultimo
                           End Sub)
            ' If ultimo is the 20th, the window runs from the 14th to the 20th. No upper bound is
            ' needed in the expected filter because ultimo is the maximum date.
            Assert.Equal(esperado(Function(r) r("strDescripcion") <> "PREMIUM" AndAlso CDate(r("Fecha")).Date >= ultimo.AddDays(-6)), lista(dt))
            ' No range: cut-off the day before the last one, vehicles 1 to 2.
            dt = Carga(Sub()
                           Marca("chboxRangoFechas").Checked = False
                           UI.Control(Of DateTimePicker)(ft, "dpickFecCorte").Value = ultimo.AddDays(-1)
                           Caja("TxtVehiculo1").Text = "1"
                           Caja("TxtVehiculo2").Text = "2"
                       End Sub)
            ' A cut-off of ultimo - 1 keeps only the days before ultimo, and vehicles 1 to 2 mean
            ' NoVehiculo <= 2. Premium stays unticked from the previous load.
            Assert.Equal(esperado(Function(r) r("strDescripcion") <> "PREMIUM" AndAlso CDate(r("Fecha")).Date < ultimo AndAlso CInt(r("NoVehiculo")) <= 2), lista(dt))
            ' This keeps the previous assertion from passing on two empty sequences.
            Assert.NotEmpty(dt.Rows)

            Dim etiqueta = UI.Control(Of Label)(ft, "lblNumTransacciones")
            UI.Ejecuta(Sub() UI.Llama(Marca("chboxSeleccionar"), "OnClick", EventArgs.Empty))
            Assert.Equal(dt.Rows.Count & " transacciones.", UI.Ejecuta(Function() etiqueta.Text))
            ' Ticking a row sets its Excluir column.
            Assert.True(CBool(dt.Rows(0)("Excluir")))
            ' A content click on column 0 of row 0 unticks that row, so the count drops by one.
            UI.Ejecuta(Sub() UI.Llama(UI.Control(Of DataGridView)(ft, "dgvTransacciones"), "OnCellContentClick", New DataGridViewCellEventArgs(0, 0)))
            Assert.Equal(dt.Rows.Count - 1 & " transacciones.", UI.Ejecuta(Function() etiqueta.Text))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    ''' <summary>
    ''' Group 1 (1001 with its commission inside the invoice, 1002) gets one A invoice; clients
    ''' without group get one A each; 1003 bills its commission apart in a B invoice citing its A.
    ''' A folios follow ObtieneFolio, groups first; B folios follow ObtieneFolioB.
    ''' </summary>
    <Fact>
    Public Sub T3_VistaPreviaPorGrupoYPorClienteConComisionAparte()
        Abre()
        Try
            Dim dt = Carga()
            ' The expected folios are the server's current ones plus one, read before the preview.
            Dim folioA = CInt(ft.ws.ObtieneFolio()) + 1
            Dim folioB = CInt(ft.ws.ObtieneFolioB()) + 1
            Dim enc = VistaPrevia()
            Assert.True(UI.Ejecuta(Function() fa.Visible))
            Assert.Equal(enc.Rows.Count & " Facturas", UI.Ejecuta(Function() UI.Control(Of Label)(fa, "lblCantidadFacturas").Text))

            Dim grupo = enc.Select("TipoFact = 2").Single()
            Assert.Equal(1, CInt(grupo("Cliente/Grupo")))
            Assert.Equal("A - " & folioA, grupo("Folio"))
            ' Group 1's total adds the commissions to the transactions, since 1001 bills its
            ' commission inside the invoice.
            Assert.Equal(Suma(dt, "dblTotal", "ID_GrupoFact = 1") + Suma(dt, "TotalComision", "ID_GrupoFact = 1"), CDec(grupo("dblTotal")))
            Assert.Equal(dt.Select("ID_GrupoFact = 1").Length, CInt(grupo("Cantidad")))

            Dim clientes = enc.Select("TipoFact = 3 AND strLetraFolio = 'A'")
            Assert.Equal({"1003", "1004"}, clientes.Select(Function(r) r("Cliente/Grupo").ToString()).OrderBy(Function(x) x))
            ' Client A folios continue right after the group's folio (folioA + 1 onward), in the
            ' order the headers list them.
            Assert.Equal(Enumerable.Range(folioA + 1, clientes.Length), clientes.Select(Function(r) CInt(r("intFolio"))))
            Dim a1003 = clientes.Single(Function(r) CInt(r("Cliente/Grupo")) = 1003)
            Assert.Equal(Suma(dt, "dblTotal", "NoCliente = 1003"), CDec(a1003("dblTotal")))
            Dim b = enc.Select("strLetraFolio = 'B'").Single()
            ' The B invoice's Referencia is the Folio text of 1003's A invoice.
            Assert.Equal({"1003", "B - " & folioB, a1003("Folio").ToString()}, {b("Cliente/Grupo").ToString(), b("Folio").ToString(), b("Referencia").ToString()})
            Assert.Equal(Suma(dt, "TotalComision", "NoCliente = 1003"), CDec(b("dblTotal")))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the listed rows of 1004 into a made-up group 12 and those of 1003 (commission apart) into
    ''' group 1 beside 1001 (commission inside): each group invoice gets only its own lines and totals,
    ''' group 1's A keeps the commission of the rows not billed apart, and 1003's goes to a B citing it.
    ''' </summary>
    <Fact>
    Public Sub VistaPreviaSeparaLineasYTotalesPorGrupo()
        Abre()
        Try
            Dim dt = Carga()
            UI.Ejecuta(Sub()
                           ' The rows are changed in the grid's own table, so the preview sees the
                           ' new groups.
                           For Each r In dt.Select("NoCliente IN (1003, 1004)")
                               r("bitFacturaGrupo") = True
                               r("ID_GrupoFact") = If(CInt(r("NoCliente")) = 1003, 1, 12)
                               r("NombreGrupo") = "GRUPO " & r("ID_GrupoFact")
                           Next
                       End Sub)
            Dim enc = VistaPrevia()
            Dim det = fa.dtFacturasDetalle
            Assert.NotEqual(0D, Suma(dt, "TotalComision", "NoCliente = 1001"))
            For Each id In {1, 12}
                Dim g = enc.Select("TipoFact = 2 AND [Cliente/Grupo] = " & id).Single()
                ' Only the commission of rows with bitFactComisionSeparado False goes into the
                ' group total; in group 1, 1003's rows are excluded from it.
                Dim comision = Suma(dt, "TotalComision", "ID_GrupoFact = " & id & " AND bitFactComisionSeparado = False")
                Assert.Equal(Suma(dt, "dblTotal", "ID_GrupoFact = " & id) + comision, CDec(g("dblTotal")))
                Dim propias = dt.Select("ID_GrupoFact = " & id).Select(Function(r) r("NoEs") & "-" & r("Notransacc")).OrderBy(Function(x) x)
                ' Detail lines are matched by folio. The detail table names its column Notransac
                ' and the listing names it Notransacc; both keys are built as NoEs-number.
                Dim lineas = det.Select("strLetraFolio = 'A' AND Folio = '" & g("intFolio") & "'").Select(Function(r) r("NoEs") & "-" & r("Notransac")).OrderBy(Function(x) x)
                Assert.Equal(propias, lineas)
            Next
            Dim b = enc.Select("strLetraFolio = 'B'").Single()
            ' Because 1003 now sits in group 1, its B invoice cites group 1's A folio.
            Assert.Equal(enc.Select("TipoFact = 2 AND [Cliente/Grupo] = 1").Single()("Folio"), b("Referencia"))
            Assert.Equal(Suma(dt, "TotalComision", "NoCliente = 1003"), CDec(b("dblTotal")))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub T5_FacturarEmiteFoliosYQuitaLasTransacciones()
        Abre()
        Try
            ' Every transaction of 1003 but its last day's, which stays for the other tests.
            Dim todas = Carga(Sub() Caja("TxtCliente").Text = "1003").Rows.Cast(Of DataRow).ToList()
            Dim ultimo = todas.Max(Function(r) CDate(r("Fecha")).Date)
            Dim filtros = Sub()
                              Caja("TxtCliente").Text = "1003"
                              Marca("chboxRangoFechas").Checked = True
                              ' A fixed early start date leaves the end date as the only real
                              ' limit.
                              UI.Control(Of DateTimePicker)(ft, "dpickFecInicial").Value = New Date(2000, 1, 1)
                              UI.Control(Of DateTimePicker)(ft, "dpickFecFinal").Value = ultimo.AddDays(-1)
                          End Sub
            ' Before billing, the filter must yield exactly the rows dated before ultimo.
            Assert.Equal(todas.Where(Function(r) CDate(r("Fecha")).Date < ultimo).Count(), Carga(filtros).Rows.Count)
            Dim enc = VistaPrevia()
            Dim a = enc.Select("strLetraFolio = 'A'").Single()
            Dim b = enc.Select("strLetraFolio = 'B'").Single()

            ' Only the InsertEnvioLayout requests are kept. From each SOAP body the single
            ' DatosLayout element gives "letter-folio"; matching on LocalName ignores the XML
            ' namespaces.
            Dim envios = Peticiones(Sub() UI.Ejecuta(Sub() UI.Control(Of Button)(fa, "btnFacturar").PerformClick())) _
                .Where(Function(c) c.Contains("InsertEnvioLayout")) _
                .Select(Function(c) Xml.Linq.XDocument.Parse(c).Descendants().Where(Function(e) e.Name.LocalName = "DatosLayout").Single()) _
                .Select(Function(d) d.Elements().Single(Function(e) e.Name.LocalName = "strLetraFolio").Value & "-" & d.Elements().Single(Function(e) e.Name.LocalName = "intFolio").Value)
            Assert.Contains("Facturación terminada con exito.", UI.UltimoMensaje())
            ' 1003's layout is queued for each of its invoices, each under its own letter.
            Assert.Equal({"A-" & a("intFolio"), "B-" & b("intFolio")}, envios.OrderBy(Function(x) x))
            Assert.DoesNotContain(UI.Mensajes, Function(m) m.StartsWith("Erro"))
            Assert.True(UI.Ejecuta(Function() ft.Visible))
            ' The server's current folios now equal the billed ones, so each counter moved only by
            ' the folios issued.
            Assert.Equal({CInt(a("intFolio")), CInt(b("intFolio"))}, {CInt(ft.ws.ObtieneFolio()), CInt(ft.ws.ObtieneFolioB())})
            ' Billed transactions no longer appear in the list.
            Assert.Empty(Carga(filtros).Rows)

            ' Both invoices are listed in frmReporteFacturas (option 11) under client 1003.
            Dim rf = CType(UI.Campo(frm, "ReporteFacturas"), frmReporteFacturas)
            For Each serie In {"A", "B"}
                ' If picks row a or row b, and intFolio is read from the picked row.
                Dim folio = If(serie = "A", a, b)("intFolio")
                Dim filas = UI.Ejecuta(Function()
                                           ' Option 11 is selected again on each pass, inside the
                                           ' same UI.Ejecuta call as the load.
                                           frm.SeleccionaOpcion(11)
                                           UI.Control(Of ComboBox)(rf, "cboSerie").Text = serie
                                           UI.Control(Of TextBox)(rf, "txtCliente").Text = "1003"
                                           UI.Control(Of Button)(rf, "btnCargarFacturas").PerformClick()
                                           Return UI.Control(Of DataGridView)(rf, "dgvFacturas").Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Folio").Value & " " & r.Cells("NomCliente").Value).ToList()
                                       End Function)
                ' Each grid entry is "folio client-name", so the expected text is built the same
                ' way.
                Assert.Contains(folio & " DISTRIBUIDORA GARZA SA DE CV", filas)
            Next
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub T6_RegresarVuelveALaListaConLosFiltros()
        Abre()
        Try
            Dim dt = Carga(Sub()
                               Caja("TxtCliente").Text = "1004"
                               ' Magna is unticked so the test can check that the change survives
                               ' the trip back.
                               Marca("chBoxMagna").Checked = False
                           End Sub)
            VistaPrevia()
            UI.Ejecuta(Sub() UI.Control(Of Button)(fa, "btnRegresar").PerformClick())
            Assert.True(UI.Ejecuta(Function() ft.Visible AndAlso Not fa.Visible))
            ' Returning keeps the client filter, the Magna box and the listed row count.
            Assert.Equal({"1004", "False", dt.Rows.Count.ToString()}, UI.Ejecuta(Function() {Caja("TxtCliente").Text, Marca("chBoxMagna").Checked.ToString(), UI.Control(Of DataGridView)(ft, "dgvTransacciones").RowCount.ToString()}))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub
End Class

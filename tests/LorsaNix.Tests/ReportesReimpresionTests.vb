Imports LorsaNix
Imports ClosedXML.Excel

''' <summary>
''' Jobs R (receipts report, ctrReportes, option 1) and B (look up, reprint and cancel a saved
''' batch, usrBusquedaSaldos, option 4) through frmPrincipal's buttons and the stub server.
''' </summary>
<Collection("Programa")>
Public Class ReportesReimpresionTests

    ''' <summary>
    ''' Saves one batch of 105-peso top-ups for the clients on the Saldos screen (job S6), answering
    ''' No to the mail and print questions, and returns the folios it got.
    ''' </summary>
    Private Shared Function GuardaLote(frm As frmPrincipal, ParamArray clientes() As Integer) As List(Of Integer)
        Dim s = CType(UI.Campo(frm, "Saldos"), ctrSaldos)
        ' The reference comes from the clock's ticks, so each call's lines carry a reference that
        ' no earlier call used and the duplicate-reference question (see S5) never comes up.
        Dim referencia = "PRB" & Date.Now.Ticks
        Return UI.Ejecuta(Function()
                              ' Option 0 brings the Saldos screen forward before it is reset, as a
                              ' user would reach it.
                              frm.SeleccionaOpcion(0)
                              ' The batch key is the second the screen was reset (S1): take a second no
                              ' earlier batch can have.
                              Threading.Thread.Sleep(1000 - Date.Now.Millisecond)
                              s.Nuevo()
                              ' The folio shown after the reset is taken as the batch's first
                              ' folio; the rest are counted from it when the list is built at the
                              ' end.
                              Dim primero = CInt(UI.Control(Of Label)(s, "lblFolio").Text)
                              For Each c In clientes
                                  ' Typing the key alone does not load the client here, so
                                  ' CargaDatosCliente is called by name with the same key right
                                  ' after.
                                  UI.Control(Of TextBox)(s, "txtClave").Text = c
                                  UI.Llama(s, "CargaDatosCliente", c)
                                  ' Each entry reads textbox|code|label|lookup: the code goes into
                                  ' the text box and the label gets BuscaValor(lookup, code). For
                                  ' example, "txtBanco|1|lblNomBanco|0" puts 1 in txtBanco and
                                  ' BuscaValor(0, 1) in lblNomBanco, so the screen holds the same
                                  ' codes and names a user's lookups would give.
                                  For Each dato In {"txtTipo|2|lblDescTipo|2", "txtBanco|1|lblNomBanco|0", "txtBancoDep|1|lblNomBancoDep|1", "txtctaPoliza|42|lblctaPoliza|3"}
                                      Dim p = dato.Split("|"c)
                                      UI.Control(Of TextBox)(s, p(0)).Text = p(1)
                                      UI.Control(Of Label)(s, p(2)).Text = UI.Llama(s, "BuscaValor", CInt(p(3)), CInt(p(1)))
                                  Next
                                  UI.Control(Of TextBox)(s, "txtCuenta").Text = "0011223344"
                                  UI.Control(Of TextBox)(s, "txtReferencia").Text = referencia
                                  ' Each line is 105 against a slip of 1000, which stays under the
                                  ' slip-total check tested in S5.
                                  UI.Control(Of TextBox)(s, "txtFicha").Text = "1000"
                                  UI.Control(Of TextBox)(s, "txtMonto").Text = "105"
                                  ' Agregar is called once per client, so the batch ends with one
                                  ' line per client, in the order given.
                                  UI.Llama(s, "Agregar")
                              Next
                              ' Guardar runs inside the same delegate as the reset and the lines,
                              ' so nothing else can touch the screen between them.
                              s.Guardar()
                              ' The folios are counted up from the first one, one per client: a
                              ' first folio of 120 with clients 501 and 502 gives {120, 121}.
                              Return Enumerable.Range(primero, clientes.Length).ToList()
                          End Function)
    End Function

    Private Shared Function Reporte(frm As frmPrincipal) As ctrReportes
        Return CType(UI.Campo(frm, "ReporteRecibos"), ctrReportes)
    End Function

    Private Shared Function Busqueda(frm As frmPrincipal) As usrBusquedaSaldos
        Return CType(UI.Campo(frm, "SaldosReimpresion"), usrBusquedaSaldos)
    End Function

    ''' <summary>Option 1 with the folio range given; then button Generar. Returns the grid's table.</summary>
    Private Shared Function GeneraReporte(frm As frmPrincipal, ini As Integer, fin As Integer) As DataTable
        Dim r = Reporte(frm)
        UI.Ejecuta(Sub()
                       frm.SeleccionaOpcion(1)
                       ' Both dates are set to today so that the range covers the batch the test
                       ' has just saved.
                       UI.Control(Of DateTimePicker)(r, "dtpFechaIni").Value = Today
                       UI.Control(Of DateTimePicker)(r, "dtpFechaFin").Value = Today
                       ' R1 passes 0 and 0 and still expects the fresh folios in the result, so
                       ' that pair does not narrow the report down to folio 0.
                       UI.Control(Of TextBox)(r, "txtFolioIni").Text = ini
                       UI.Control(Of TextBox)(r, "txtFolioFin").Text = fin
                   End Sub)
        ' Generar is pressed through the template's bar, outside the delegate that set the
        ' filters.
        UI.Boton(frm, "Generar")
        ' The DataSource stays Nothing until a report has been generated, which the inverted-dates
        ' test relies on.
        Return UI.Ejecuta(Function() CType(UI.Control(Of DataGridView)(r, "dgvReporte").DataSource, DataTable))
    End Function

    ''' <summary>Option 4, folio typed and Buscar. Returns the receipts shown.</summary>
    Private Shared Function BuscaFolio(frm As frmPrincipal, folio As String) As DataTable
        Dim b = Busqueda(frm)
        UI.Ejecuta(Sub()
                       frm.SeleccionaOpcion(4)
                       UI.Control(Of TextBox)(b, "txtFolio").Text = folio
                       ' btnBuscar is clicked on the search screen itself, not on the bar, because
                       ' the bar only shows Regresar, Cancelar and Reimprimir after a search
                       ' succeeds.
                       UI.Control(Of Button)(b, "btnBuscar").PerformClick()
                   End Sub)
        Return UI.Ejecuta(Function() CType(UI.Control(Of DataGridView)(b, "dgvRecibos").DataSource, DataTable))
    End Function

    ''' <summary>The template's bar (other screens hold buttons of the same names, e.g. btnCancelar).</summary>
    Private Shared Function Barra(frm As frmPrincipal) As Control
        Return CType(UI.Campo(frm, "flpBotones"), Control)
    End Function

    Private Shared Function HayBoton(frm As frmPrincipal, texto As String) As Boolean
        ' The match is on the control name "btn" plus the text: "Cancelar" looks for btnCancelar,
        ' and only among the controls under the bar.
        Return UI.Ejecuta(Function() UI.Todos(Barra(frm)).Any(Function(c) c.Name = "btn" & texto))
    End Function

    Private Shared Function Columna(dt As DataTable, nombre As String) As List(Of String)
        ' Every cell is turned into a String so that columns can be compared with folio strings; a
        ' DBNull cell becomes "".
        Return dt.Rows.Cast(Of DataRow).Select(Function(f) f(nombre).ToString()).ToList()
    End Function

    <Fact>
    Public Sub R1_GeneraElReportePorFechasYUnFiltroSinResultados()
        Dim frm = UI.Principal()
        Try
            Dim folios = GuardaLote(frm, 501, 502)
            ' A folio range of 0 to 0 together with today's dates should return at least the two
            ' receipts just saved.
            Dim dt = GeneraReporte(frm, 0, 0)
            Assert.Contains(folios(0).ToString, Columna(dt, "dblFactura"))
            Assert.Contains(folios(1).ToString, Columna(dt, "dblFactura"))
            ' Every row must fall on today, because both date pickers were set to Today.
            Assert.All(Columna(dt, "datFecha"), Sub(f) Assert.Equal(Today, CDate(f).Date))
            ' The label counts the grid's rows: two rows shows "2 registros.".
            Assert.Equal(dt.Rows.Count & " registros.", UI.Ejecuta(Function() UI.Control(Of Label)(Reporte(frm), "lblRegistros").Text))

            ' Only the client filter changes; the dates and the folio range stay as set, and
            ' client 504 has no receipt in this batch.
            UI.Ejecuta(Sub() UI.Control(Of TextBox)(Reporte(frm), "txtCliente").Text = "504")
            UI.Boton(frm, "Generar")
            Assert.Equal("No se encontraron recibos con los filtros indicados", UI.UltimoMensaje())
            ' A rows count of zero shows that the grid is emptied, not left holding the previous
            ' result.
            Assert.Equal(0, UI.Ejecuta(Function() UI.Control(Of DataGridView)(Reporte(frm), "dgvReporte").Rows.Count))
            Assert.Empty(UI.Errores)
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub R2_ExportaElReporteAUnArchivoExcel()
        Dim frm = UI.Principal()
        ' A fresh GUID in the name keeps repeated runs from overwriting each other's file; the
        ' Finally deletes it.
        Dim archivo = IO.Path.Combine(IO.Path.GetTempPath(), "ReporteRecibos_" & Guid.NewGuid().ToString("N") & ".xlsx")
        Try
            Dim folios = GuardaLote(frm, 501, 502)
            ' The range is limited to the two new folios, so the sheet should hold exactly those
            ' two receipts.
            GeneraReporte(frm, folios(0), folios(1))
            UI.Ejecuta(Sub() UI.Control(Of TextBox)(Reporte(frm), "txtArchivo").Text = archivo)
            UI.Boton(frm, "Exportar")
            Assert.Equal("Reporte exportado en " & archivo, UI.UltimoMensaje())
            Using libro As New XLWorkbook(archivo)
                Dim hoja = libro.Worksheet("Recibos")
                ' The header names come from the used cells of row 1: the status description is
                ' exported and FechaInicio is not.
                Dim encabezados = hoja.Row(1).CellsUsed().Select(Function(c) c.GetString()).ToList()
                Assert.Contains("strDescripcionEstatus", encabezados)
                Assert.DoesNotContain("FechaInicio", encabezados)
                ' IndexOf counts from zero and cells from one, so a header found at index 2 means
                ' column 3.
                Dim col = encabezados.IndexOf("dblFactura") + 1
                Assert.Equal(folios.Select(Function(f) f.ToString), {hoja.Cell(2, col).GetString(), hoja.Cell(3, col).GetString()})
                ' The last used row is 3: one header row plus two receipts.
                Assert.Equal(3, hoja.LastRowUsed().RowNumber())
            End Using
        Finally
            UI.Cierra(frm)
            ' The file is deleted after the form is closed; File.Delete does not throw if the file
            ' was never written.
            IO.File.Delete(archivo)
        End Try
    End Sub

    <Fact>
    Public Sub ReporteRechazaFechasInvertidasYExportarSinReporte()
        Dim frm = UI.Principal()
        Try
            UI.Ejecuta(Sub() frm.SeleccionaOpcion(1))
            ' Exportar is tried before any Generar, so there is no report to export yet.
            UI.Boton(frm, "Exportar")
            Assert.Equal("Genere un reporte con información antes de exportar", UI.UltimoMensaje())
            ' A start date of tomorrow is later than the end date, which is left untouched.
            UI.Ejecuta(Sub() UI.Control(Of DateTimePicker)(Reporte(frm), "dtpFechaIni").Value = Today.AddDays(1))
            UI.Boton(frm, "Generar")
            Assert.Equal("La fecha inicial no puede ser mayor a la fecha final", UI.UltimoMensaje())
            ' The rejected range must not bind any data to the grid.
            Assert.Null(UI.Ejecuta(Function() UI.Control(Of DataGridView)(Reporte(frm), "dgvReporte").DataSource))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub B1_ConsultaLosRecibosDeUnFolioGuardado()
        Dim frm = UI.Principal()
        Try
            Dim folios = GuardaLote(frm, 501, 502)
            ' Searching by the second folio brings back both receipts, so the search returns the
            ' whole batch the folio belongs to.
            Dim dt = BuscaFolio(frm, folios(1))
            Assert.Equal(folios.Select(Function(f) f.ToString), Columna(dt, "Folio"))
            ' The clients come back in the order they were saved.
            Assert.Equal({"501", "502"}, Columna(dt, "Cliente"))
            Assert.Equal({"ACTIVO", "ACTIVO"}, Columna(dt, "Estatus"))
            ' And, unlike AndAlso, evaluates all three lookups; all three buttons must be on the
            ' bar.
            Assert.True(HayBoton(frm, "Regresar") And HayBoton(frm, "Cancelar") And HayBoton(frm, "Reimprimir"))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub B2_ReimprimeLosRecibosDelLote()
        Dim frm = UI.Principal()
        Try
            Dim folios = GuardaLote(frm, 501, 502)
            BuscaFolio(frm, folios(0))
            UI.Boton(frm, "Reimprimir")
            ' The preview opens as a separate form, so the test waits for it to appear among the
            ' open forms before reading it.
            UI.Espera(Function() Application.OpenForms.Cast(Of Form).Any(Function(f) f.Name = "frmVistaPrevia"))
            Dim vista = UI.Ejecuta(Function() Application.OpenForms.Cast(Of Form).First(Function(f) f.Name = "frmVistaPrevia"))
            Assert.Equal("rptReciboSaldos_RALROTRA.rdlc - Vista previa", UI.Ejecuta(Function() vista.Text))
            Dim dt = UI.Ejecuta(Function() CType(UI.Control(Of DataGridView)(vista, "dgvDatos").DataSource, DataTable))
            Assert.Equal("dsDatos", dt.TableName)
            ' The report data may repeat a folio on several rows; Distinct keeps one per folio, in
            ' order, and these must be the two batch folios.
            Assert.Equal(folios.Select(Function(f) f.ToString), Columna(dt, "dblFacturas").Distinct())
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub B3_CancelaLosRecibosYQuedanCancelados()
        Dim frm = UI.Principal()
        Try
            Dim folios = GuardaLote(frm, 501, 502)
            BuscaFolio(frm, folios(0))
            ' The confirmation has to be answered Yes for the cancel to go through; the No answer
            ' is covered by the next test.
            UI.Responde(DialogResult.Yes)
            UI.Boton(frm, "Cancelar")
            Assert.Contains("Recibos cancelados correctamente", UI.Mensajes)
            ' The grid is read again after the cancel, so the statuses shown are the refreshed
            ' ones.
            Dim dt = UI.Ejecuta(Function() CType(UI.Control(Of DataGridView)(Busqueda(frm), "dgvRecibos").DataSource, DataTable))
            Assert.Equal({"CANCELADO", "CANCELADO"}, Columna(dt, "Estatus"))
            ' Once the receipts are canceled, Cancelar leaves the bar while Reimprimir stays
            ' available.
            Assert.False(HayBoton(frm, "Cancelar"))
            Assert.True(HayBoton(frm, "Reimprimir"))
            ' The receipts report spells the status CANCELADA, while the search screen shows
            ' CANCELADO.
            Assert.Equal({"CANCELADA", "CANCELADA"}, Columna(GeneraReporte(frm, folios(0), folios(1)), "strDescripcionEstatus"))
            ' A new search by the other folio still shows both receipts as canceled, so the change
            ' was saved and not only displayed.
            Assert.Equal({"CANCELADO", "CANCELADO"}, Columna(BuscaFolio(frm, folios(1)), "Estatus"))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub CancelarRespondiendoNoNoCancelaNada()
        Dim frm = UI.Principal()
        Try
            Dim folios = GuardaLote(frm, 501)
            BuscaFolio(frm, folios(0))
            UI.Responde(DialogResult.No)
            UI.Boton(frm, "Cancelar")
            Assert.DoesNotContain("Recibos cancelados correctamente", UI.Mensajes)
            ' A new search shows the receipt still ACTIVO after the No answer.
            Assert.Equal({"ACTIVO"}, Columna(BuscaFolio(frm, folios(0)), "Estatus"))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub B4_RegresaALaBusqueda()
        Dim frm = UI.Principal()
        Try
            Dim folios = GuardaLote(frm, 501)
            BuscaFolio(frm, folios(0))
            UI.Boton(frm, "Regresar")
            ' Or evaluates both lookups; neither button may be left on the bar after Regresar.
            Assert.False(HayBoton(frm, "Regresar") Or HayBoton(frm, "Reimprimir"))
            ' Regresar clears both the typed folio and the grid's data.
            Assert.Equal("", UI.Ejecuta(Function() UI.Control(Of TextBox)(Busqueda(frm), "txtFolio").Text))
            Assert.Null(UI.Ejecuta(Function() UI.Control(Of DataGridView)(Busqueda(frm), "dgvRecibos").DataSource))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub BusquedaRechazaFolioVacioODesconocido()
        Dim frm = UI.Principal()
        Try
            BuscaFolio(frm, "")
            Assert.Equal("Ingrese un folio válido", UI.UltimoMensaje())
            BuscaFolio(frm, "999999")
            ' The message puts series A and a dash in front of the folio that was typed.
            Assert.Equal("No existe el recibo A-999999", UI.UltimoMensaje())
            ' Neither failed search may bring up the result buttons.
            Assert.False(HayBoton(frm, "Regresar"))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub
End Class

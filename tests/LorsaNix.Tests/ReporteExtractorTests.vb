Imports LorsaNix

''' <summary>
''' Jobs I (frmReporteFacturas, option 11, and frmDescargaLayouts), E (frmExtractor, option 10) and
''' X (GridPaginado in frmEjemploGridPaginado), through the program's forms and the stub server.
''' </summary>
<Collection("Programa")>
Public Class ReporteExtractorTests

#Region "Ayudas"
    ''' <summary>
    ''' The program's download folder C:\GalnodorSystem\Descargas\ as MONO_IOMAP=all maps its writes: a
    ''' "C:" folder in the current directory (File.Exists and File.Delete do not map backslashes).
    ''' </summary>
    Private Shared ReadOnly Descargas As String = "C:\GalnodorSystem\Descargas\".Replace("\"c, IO.Path.DirectorySeparatorChar)

    ''' <summary>
    ''' Selects a menu option on the main form, then reads the private field that holds the opened
    ''' screen by its name and casts it. For example, option 11 is read from "ReporteFacturas" and
    ''' option 10 from "ExtractorFacturas".
    ''' </summary>
    Private Shared Function Pantalla(Of T As Form)(p As frmPrincipal, opcion As Integer, campo As String) As T
        UI.Ejecuta(Sub() p.SeleccionaOpcion(opcion))
        Return CType(UI.Campo(p, campo), T)
    End Function

    Private Shared Function Txt(frm As Control, nombre As String) As TextBox
        Return UI.Control(Of TextBox)(frm, nombre)
    End Function

    ''' <summary>Fills the report's filters (serie A, the last 30 days) and clicks "Mostrar Facturas".</summary>
    Private Shared Function Lista(frm As frmReporteFacturas, ini As Integer, fin As Integer, Optional estatus As Integer = 0, Optional serie As String = "A") As DataGridView
        ' All filters are set in one UI.Ejecuta block so the click sees them. ini and fin are
        ' Integers assigned to Text and converted implicitly.
        UI.Ejecuta(Sub()
                       UI.Control(Of ComboBox)(frm, "cboSerie").Text = serie
                       UI.Control(Of ComboBox)(frm, "cboEstatus").SelectedIndex = estatus
                       Txt(frm, "txtRangoFactIni").Text = ini
                       Txt(frm, "txtRangoFactFin").Text = fin
                       UI.Control(Of DateTimePicker)(frm, "dpFechInicio").Value = Date.Today.AddDays(-30)
                       UI.Control(Of DateTimePicker)(frm, "dtPickerFin").Value = Date.Today
                       UI.Control(Of Button)(frm, "btnCargarFacturas").PerformClick()
                   End Sub)
        ' Returns the grid control itself, so later reads through Celda and Fondo see whatever the
        ' click loaded.
        Return UI.Control(Of DataGridView)(frm, "dgvFacturas")
    End Function

    Private Shared Function Celda(dgv As DataGridView, fila As Integer, columna As String) As Object
        ' The value comes back as Object. Callers convert it with CStr or CInt as each column
        ' needs.
        Return UI.Ejecuta(Function() dgv.Rows(fila).Cells(columna).Value)
    End Function

    ''' <summary>Name of the row's colour (late bound: the tests do not reference System.Drawing).</summary>
    Private Shared Function Fondo(dgv As DataGridView, fila As Integer) As String
        Return UI.Ejecuta(Function()
                              ' estilo is typed Object, so BackColor.Name is resolved at run time,
                              ' and a colour name such as "LightGreen" comes back without a
                              ' compile-time reference.
                              Dim estilo As Object = dgv.Rows(fila).DefaultCellStyle
                              Return CStr(estilo.BackColor.Name)
                          End Function)
    End Function

    ''' <summary>Clicks a cell the way the grid reports a mouse click.</summary>
    Private Shared Sub Clic(dgv As DataGridView, columna As Integer, fila As Integer)
        ' OnCellClick is protected, so it is invoked by name. Note the argument order:
        ' DataGridViewCellEventArgs takes the column first, and Clic takes it first as well.
        UI.Llama(dgv, "OnCellClick", New DataGridViewCellEventArgs(columna, fila))
    End Sub

    ''' <summary>Types the text and leaves the box.</summary>
    Private Shared Sub Escribe(caja As TextBox, texto As String)
        UI.Ejecuta(Sub()
                       caja.Text = texto
                       ' Setting Text alone does not run the lookups the screens do when a box is
                       ' left, so OnLostFocus is raised explicitly after it.
                       UI.Llama(caja, "OnLostFocus", EventArgs.Empty)
                   End Sub)
    End Sub

    ''' <summary>A new active invoice of serie A for client 1004, dated today; returns its folio.</summary>
    Private Shared Function NuevaFactura(ws As tordaRo.Service1) As Integer
        ' The new folio is one past what ObtieneFolio returns, and it is then recorded with
        ' ActualizaFolio. E2 creates 100 invoices this way and treats them as the range
        ' primero..primero+99.
        Dim folio As Integer = CInt(ws.ObtieneFolio()) + 1
        ' intEstatus 1 is the status I3 expects to be listed as "Activa". The client number and
        ' RFC match the fixtures used elsewhere in this class.
        ws.InsertaFacEnc(New tordaRo.PELRERA_FacturaEnc With {.strRFCEmpresa = "EMP010101AB1", .strLetraFolio = "A", .intNoFactura = folio, .intCliente = 1004,
                         .strNombreCliente = "CONSTRUCTORA SALINAS SA DE CV", .dblSubtotal = 100D, .dblMontoIVA = 16D, .dblTotal = 116D, .intEstatus = 1, .datFechaAlta = Date.Now})
        ws.ActualizaFolio(folio, "pruebas", "pruebas")
        Return folio
    End Function

    ''' <summary>Names and texts of the entries of a ZIP file (System.IO.Compression, loaded by name).</summary>
    Private Shared Function LeeZip(ruta As String) As Dictionary(Of String, String)
        ' throwOnError is True, so a missing System.IO.Compression assembly fails here with an
        ' exception instead of leaving tipo as Nothing.
        Dim tipo = Type.GetType("System.IO.Compression.ZipArchive, System.IO.Compression, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089", True)
        Dim d As New Dictionary(Of String, String)
        Using fs = IO.File.OpenRead(ruta)
            ' The archive is created and walked late bound through Object, so this project needs
            ' no compile-time reference to the compression assembly.
            Dim zip As Object = Activator.CreateInstance(tipo, New Object() {fs})
            For Each en In zip.Entries
                Using sr As New IO.StreamReader(CType(en.Open(), IO.Stream))
                    ' Keys are entry names without folders. A second entry with the same name
                    ' would overwrite the first.
                    d(CStr(en.Name)) = sr.ReadToEnd()
                End Using
            Next
        End Using
        Return d
    End Function
#End Region

#Region "I. Reporte de facturas"
    ''' <summary>I1: list by serie and folio range, then by client and status, then by group; colours and buttons follow the status.</summary>
    <Fact>
    Public Sub I1_ListaFacturasRealizadas()
        ' The Finally block closes this main form even when an assertion fails, so the next test
        ' in the collection starts clean.
        Dim p = UI.Principal()
        Try
            Dim frm = Pantalla(Of frmReporteFacturas)(p, 11, "ReporteFacturas")
            ' Folios 118 to 121 inclusive give the four rows asserted below. Row i holds folio 118
            ' + i.
            Dim dgv = Lista(frm, 118, 121)
            Assert.Equal(4, UI.Ejecuta(Function() dgv.Rows.Count))
            Assert.Equal("4 facturas.", UI.Ejecuta(Function() UI.Control(Of Label)(frm, "lblFacturas").Text))
            For i = 0 To 3
                Dim estatus = CStr(Celda(dgv, i, "Estatus"))
                Dim fila = UI.Ejecuta(Function() dgv.Rows(i))
                Assert.Equal(118 + i, CInt(Celda(dgv, i, "Folio")))
                ' Expected colour by status: Activa gives LightGreen, Cancelada gives
                ' LightSlateGray, and any other status (such as Error) gives LightYellow.
                Assert.Equal(If(estatus = "Activa", "LightGreen", If(estatus = "Cancelada", "LightSlateGray", "LightYellow")), Fondo(dgv, i))
                ' Only active rows may carry a Cancelar cell of a type other than
                ' DataGridViewTextBoxCell; every other row must keep a plain text cell there.
                Assert.Equal(estatus = "Activa", Not TypeOf fila.Cells("Cancelar") Is DataGridViewTextBoxCell)
            Next
            ' In the fixed data, A-119 is cancelled and A-120 has status Error, so one row of each
            ' non-active colour is covered.
            Assert.Equal({"Cancelada", "Error"}, {Celda(dgv, 1, "Estatus"), Celda(dgv, 2, "Estatus")})
            ' Client 1003, status "Activa", Enter in the client box.
            UI.Ejecuta(Sub()
                           ' The check below expects index 1 to mean "Activa" and the zeroed folio
                           ' boxes not to narrow the listing. Only the client and status filters
                           ' apply.
                           UI.Control(Of ComboBox)(frm, "cboEstatus").SelectedIndex = 1
                           Txt(frm, "txtRangoFactIni").Text = 0
                           Txt(frm, "txtRangoFactFin").Text = 0
                           Txt(frm, "txtCliente").Text = 1003
                           ' Enter in the client box has to reload the list by itself;
                           ' btnCargarFacturas is not clicked here.
                           UI.Llama(Txt(frm, "txtCliente"), "OnKeyDown", New KeyEventArgs(Keys.Enter))
                       End Sub)
            Dim filas = UI.Ejecuta(Function() dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Cliente").Value & "/" & r.Cells("Estatus").Value).ToList())
            Assert.Contains("1003/Activa", filas)
            ' Assert.Contains runs first because Assert.All passes on an empty list. Together they
            ' require at least one row, with every row for client 1003 and active.
            Assert.All(filas, Sub(f) Assert.Equal("1003/Activa", f))
            ' Group 1 (its invoice A-118 of client 1001).
            UI.Ejecuta(Sub()
                           Txt(frm, "txtGrpoFact").Text = 1
                           UI.Llama(Txt(frm, "txtGrpoFact"), "OnKeyDown", New KeyEventArgs(Keys.Enter))
                       End Sub)
            ' Searching by group is expected to reset the client box to "0", so the earlier client
            ' filter no longer applies.
            Assert.Equal("0", UI.Ejecuta(Function() Txt(frm, "txtCliente").Text))
            Assert.Contains(118, UI.Ejecuta(Function() dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells("Folio").Value)).ToList()))
            ' Every row listed for group 1 must belong to client 1001.
            Assert.All(UI.Ejecuta(Function() dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells("Cliente").Value)).ToList()), Sub(c) Assert.Equal(1001, c))
        Finally
            UI.Cierra(p)
        End Try
    End Sub

    ''' <summary>I1 checks: the number boxes refuse letters; an unknown client or group is reported on leaving its box.</summary>
    <Fact>
    Public Sub I1_LetrasRechazadasYClienteDesconocido()
        Dim p = UI.Principal()
        Try
            Dim frm = Pantalla(Of frmReporteFacturas)(p, 11, "ReporteFacturas")
            For Each caja In {"txtCliente", "txtGrpoFact", "txtRangoFactIni", "txtRangoFactFin"}
                ' The event args are created outside the lambda so their Handled flags can be read
                ' after the call. Handled being True means the box swallowed the key.
                Dim letra As New KeyPressEventArgs("x"c), digito As New KeyPressEventArgs("7"c)
                UI.Ejecuta(Sub()
                               UI.Llama(Txt(frm, caja), "OnKeyPress", letra)
                               UI.Llama(Txt(frm, caja), "OnKeyPress", digito)
                           End Sub)
                Assert.True(letra.Handled, caja)
                Assert.False(digito.Handled, caja)
            Next
            ' Leaving the box with an unknown number has to produce this exact message, read
            ' through UI.UltimoMensaje.
            Escribe(Txt(frm, "txtCliente"), "99999")
            Assert.Equal("El cliente no existe.", UI.UltimoMensaje())
            Escribe(Txt(frm, "txtCliente"), "1003")
            ' A known client fills the read-only name box next to the number box.
            Assert.Equal("DISTRIBUIDORA GARZA SA DE CV", UI.Ejecuta(Function() Txt(frm, "txtClienteRo").Text))
            Escribe(Txt(frm, "txtGrpoFact"), "99")
            Assert.Equal("El grupo no existe.", UI.UltimoMensaje())
        Finally
            UI.Cierra(p)
        End Try
    End Sub

    ''' <summary>I2: F8 in the client box and in the group box searches by name and fills id and name.</summary>
    <Fact>
    Public Sub I2_BuscaClienteYGrupoConF8()
        Dim p = UI.Principal()
        Try
            Dim frm = Pantalla(Of frmReporteFacturas)(p, 11, "ReporteFacturas")
            ' Each case holds the number box, the search text, the name box, the expected id and
            ' the expected name, in that order.
            For Each caso In {({"txtCliente", "garza", "txtClienteRo", "1003", "DISTRIBUIDORA GARZA SA DE CV"}), ({"txtGrpoFact", "foraneo", "txtGpoFactRo", "2", "GRUPO FORANEO"})}
                ' The key press goes through UI.Lanza, not UI.Ejecuta, and the frmBuscar it opens
                ' is then taken with UI.Dialogo. The dialog stays open until btnAceptar is clicked
                ' below.
                UI.Lanza(Sub() UI.Llama(Txt(frm, caso(0)), "OnKeyDown", New KeyEventArgs(Keys.F8)))
                Dim b = UI.Dialogo(Of RG.Controls.frmBuscar)()
                UI.Ejecuta(Sub()
                               Txt(b, "txtFiltro").Text = caso(1)
                               UI.Control(Of Button)(b, "btnBuscar").PerformClick()
                           End Sub)
                Dim grid = UI.Control(Of DataGridView)(b, "dgvDatos")
                ' The filter must match exactly one row before Aceptar is clicked, so the chosen
                ' row is unambiguous.
                UI.Espera(Function() grid.Rows.Count = 1)
                UI.Ejecuta(Sub() UI.Control(Of Button)(b, "btnAceptar").PerformClick())
                ' The target boxes are filled after the dialog closes, so the test waits for the
                ' name box before asserting.
                UI.Espera(Function() Txt(frm, caso(2)).Text <> "")
                Assert.Equal(caso(3), UI.Ejecuta(Function() Txt(frm, caso(0)).Text))
                Assert.Equal(caso(4), UI.Ejecuta(Function() Txt(frm, caso(2)).Text))
            Next
        Finally
            UI.Cierra(p)
        End Try
    End Sub

    ''' <summary>I3: "Cancelar" on an active invoice asks first; No keeps it, Yes cancels it and the reloaded row shows "Cancelada".</summary>
    <Fact>
    Public Sub I3_CancelaFactura()
        Dim p = UI.Principal()
        Try
            Dim frm = Pantalla(Of frmReporteFacturas)(p, 11, "ReporteFacturas")
            ' A fresh invoice is cancelled so the fixed folios 118 to 121, which other tests read,
            ' keep their status.
            Dim folio = NuevaFactura(frm.ws)
            Dim dgv = Lista(frm, folio, folio)
            Assert.Equal("Activa", Celda(dgv, 0, "Estatus"))
            ' The answer is registered before the click, so the confirmation is answered No and
            ' the invoice must stay active.
            UI.Responde(DialogResult.No)
            ' Column 9 is the Cancelar column, and row 0 is the only row because the range is a
            ' single folio.
            UI.Lanza(Sub() Clic(dgv, 9, 0))
            ' Exactly one message, the confirmation, must have appeared before the text is
            ' compared.
            UI.Espera(Function() UI.Mensajes.Count = 1)
            Assert.Equal("Se cancelara la factura A-" & folio, UI.UltimoMensaje())
            Assert.Equal("Activa", Celda(dgv, 0, "Estatus"))
            UI.Responde(DialogResult.Yes)
            UI.Lanza(Sub() Clic(dgv, 9, 0))
            ' Answering Yes makes the grid reload; the test waits until the row shows "Cancelada".
            UI.Espera(Function() CStr(dgv.Rows(0).Cells("Estatus").Value) = "Cancelada")
            Assert.Contains(UI.Mensajes, Function(m) m.Contains("Cancelación de la factura A-" & folio) AndAlso m.Contains("realizada exitosamente."))
            Assert.Equal("LightSlateGray", Fondo(dgv, 0))
            ' This checks the server independently of the grid. The window from yesterday to
            ' tomorrow contains the invoice dated today.
            Assert.Equal("Cancelada", frm.ws.FacturasRealizadas(New tordaRo.PELRERA_FacturasRealizadasParam With {.LetraFolio = "A", .intNoFacturaIni = folio, .intNoFacturaFin = folio,
                         .FechIni = Date.Today.AddDays(-1), .FechFin = Date.Today.AddDays(1)})(0).Estatus)
        Finally
            UI.Cierra(p)
        End Try
    End Sub

    ''' <summary>I4-I6: "Layouts" on A-118 lists client 1001's layouts; its TXT and its XLSX layout are saved and read back.</summary>
    <Fact>
    Public Sub I4_I6_DescargaLayoutsTxtYXlsx()
        Dim p = UI.Principal()
        Try
            Dim frm = Pantalla(Of frmReporteFacturas)(p, 11, "ReporteFacturas")
            Dim dgv = Lista(frm, 118, 118)
            ' Layout files are named RFC-serie-folio plus the extension, which the loop appends.
            Dim ruta = IO.Path.Combine(Descargas, "Layouts", "EMP010101AB1-A-118.")
            For Each ext In {"txt", "xlsx"}
                ' Deleting first means the file read afterwards can only come from this run.
                IO.File.Delete(ruta & ext)
                ' Column 10 is the Layouts column of the report grid.
                UI.Lanza(Sub() Clic(dgv, 10, 0))
                Dim dl = UI.Dialogo(Of frmDescargaLayouts)()
                Dim g = UI.Control(Of DataGridView)(dl, "dgvDescargasLayouts")
                Assert.Equal("1001-GRUPO TRANSPORTISTAS", UI.Ejecuta(Function() UI.Control(Of Label)(dl, "lblCliente").Text))
                Assert.Equal("A-118", UI.Ejecuta(Function() UI.Control(Of Label)(dl, "lblFactura").Text))
                Dim exts = UI.Ejecuta(Function() g.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Extension").Value)).ToList())
                ' The layouts are sorted before comparing, so the order the dialog lists them in
                ' does not matter.
                Assert.Equal({"txt", "xlsx"}, exts.OrderBy(Function(x) x))
                ' Column 6 of the layouts grid starts the download. The row is found by its
                ' extension, not a fixed index.
                UI.Ejecuta(Sub() Clic(g, 6, exts.IndexOf(ext)))
                ' The dialog hides once the download ends, and only then is the message checked.
                UI.Espera(Function() Not dl.Visible)
                Assert.Equal("Layout descargado correctamente", UI.UltimoMensaje())
            Next
            Dim lineas = IO.File.ReadAllLines(ruta & "txt")
            ' The TXT layout has two lines, and the first starts with the folio followed by "|1|".
            Assert.Equal(2, lineas.Length)
            Assert.StartsWith("A-118|1|", lineas(0))
            Using libro As New ClosedXML.Excel.XLWorkbook(ruta & "xlsx")
                Dim hoja = libro.Worksheet("Layout")
                ' In the sheet "Layout", row 1 holds the headers, row 2 the invoice and row 4 the
                ' TOTAL label.
                Assert.Equal("Folio", hoja.Cell(1, 1).GetString())
                Assert.Equal("A-118", hoja.Cell(2, 1).GetString())
                Assert.Equal("TOTAL", hoja.Cell(4, 1).GetString())
            End Using
            ' B-39 (1001's commission) has no lines: its XLSX layout is refused as empty.
            dgv = Lista(frm, 39, 39, serie:="B")
            UI.Lanza(Sub() Clic(dgv, 10, 0))
            Dim dlB = UI.Dialogo(Of frmDescargaLayouts)()
            Dim gB = UI.Control(Of DataGridView)(dlB, "dgvDescargasLayouts")
            ' The xlsx row is picked by its Extension value because its position in the grid is
            ' not fixed.
            UI.Ejecuta(Sub() Clic(gB, 6, gB.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("Extension").Value) = "xlsx").Index))
            UI.Espera(Function() Not dlB.Visible)
            Assert.Equal("No existe información para generar el layout.", UI.UltimoMensaje())
            ' A refused layout must leave no file behind.
            Assert.False(IO.File.Exists(IO.Path.Combine(Descargas, "Layouts", "EMP010101AB1-B-39.xlsx")))
        Finally
            UI.Cierra(p)
        End Try
    End Sub
#End Region

#Region "E. Extractor"
    ''' <summary>E1: leaving the client and group boxes looks them up; unknown ones are reported.</summary>
    <Fact>
    Public Sub E1_BuscaClienteYGrupo()
        Dim p = UI.Principal()
        Try
            ' Option 10 opens the extractor, stored in the field "ExtractorFacturas".
            Dim ex = Pantalla(Of frmExtractor)(p, 10, "ExtractorFacturas")
            Escribe(Txt(ex, "txtCliente"), "1003")
            Assert.Equal("DISTRIBUIDORA GARZA SA DE CV", UI.Ejecuta(Function() Txt(ex, "txtClienteRo").Text))
            Escribe(Txt(ex, "txtGpo"), "1")
            Assert.Equal("GRUPO TRANSPORTISTAS", UI.Ejecuta(Function() Txt(ex, "txtGpoRo").Text))
            Escribe(Txt(ex, "txtCliente"), "99999")
            Assert.Equal("El cliente no existe.", UI.UltimoMensaje())
            ' An unknown client also clears the name box, so a stale name is not left showing.
            Assert.Equal("", UI.Ejecuta(Function() Txt(ex, "txtClienteRo").Text))
            Escribe(Txt(ex, "txtGpo"), "99")
            Assert.Equal("El grupo no existe.", UI.UltimoMensaje())
            ' A name typed in the number box is not looked up.
            Escribe(Txt(ex, "txtCliente"), "GARZA")
            ' Non-numeric text is not looked up, and the name box stays empty after the "99999"
            ' case cleared it.
            Assert.Equal("", UI.Ejecuta(Function() Txt(ex, "txtClienteRo").Text))
        Finally
            UI.Cierra(p)
        End Try
    End Sub

    ''' <summary>E2: a folio range is saved as one ZIP per invoice; a range without invoices says so; Cancelar stops a running extraction.</summary>
    <Fact>
    Public Sub E2_ExtraeFacturasAZip()
        Dim p = UI.Principal()
        Try
            Dim ex = Pantalla(Of frmExtractor)(p, 10, "ExtractorFacturas")
            Dim mensaje = UI.Control(Of Label)(ex, "lblMensaje")
            ' rango fills serie index 0, the folio range and the last 30 days, then runs
            ' ValidateChildren so the boxes' validation runs before Descargar is clicked.
            Dim rango = Sub(ini As Integer, fin As Integer)
                            UI.Ejecuta(Sub()
                                           UI.Control(Of ComboBox)(ex, "cboLetraFolio").SelectedIndex = 0
                                           Txt(ex, "txtFolioInicio").Text = ini
                                           Txt(ex, "txtFolioFin").Text = fin
                                           UI.Control(Of DateTimePicker)(ex, "dpFechInicio").Value = Date.Today.AddDays(-30)
                                           UI.Control(Of DateTimePicker)(ex, "dpFechFin").Value = Date.Today
                                           ex.ValidateChildren()
                                           UI.Control(Of Button)(ex, "btnDescarga").PerformClick()
                                       End Sub)
                        End Sub
            For f = 118 To 121
                ' Old ZIPs are deleted so the existence checks below reflect this run only.
                IO.File.Delete(Descargas & "EMP010101AB1-A-" & f & ".zip")
            Next
            rango(118, 121)
            ' The label text signals the end of the extraction, which runs outside the click.
            UI.Espera(Function() mensaje.Text = "Descarga finalizada.")
            For f = 118 To 121
                Assert.True(IO.File.Exists(Descargas & "EMP010101AB1-A-" & f & ".zip"), "A-" & f)
            Next
            Dim zip = LeeZip(Descargas & "EMP010101AB1-A-121.zip")
            ' Each ZIP holds an XML named like the ZIP itself, and this one must carry
            ' Folio="121".
            Assert.Contains("Folio=""121""", zip("EMP010101AB1-A-121.xml"))
            rango(900000, 900001)
            ' Folios this high exist in no fixture, so the range has no invoices.
            UI.Espera(Function() mensaje.Text = "No existen facturas para descargar")
            ' Cancelar when the first file is reported saved: with 100 invoices fetched one by one
            ' the worker is still downloading when the click arrives, and it stops between files.
            ' (Waiting for the button instead could miss it under load: the worker may finish first.)
            Dim ws As New tordaRo.Service1
            ' A separate service instance creates the 100 invoices, independent of the form's ws.
            Dim primero = NuevaFactura(ws)
            Dim ultimo = primero
            For i = 2 To 100
                ultimo = NuevaFactura(ws)
            Next
            For f = primero To ultimo
                IO.File.Delete(Descargas & "EMP010101AB1-A-" & f & ".zip")
            Next
            ' The form's private worker is taken by field name so the test can hook its progress
            ' reports.
            Dim bw = CType(UI.Campo(ex, "BackgroundWorker1"), ComponentModel.BackgroundWorker)
            ' It starts True, so the assertion below also fails if the handler never ran.
            Dim descargaAlCancelar As Boolean = True
            Dim alGuardar As ComponentModel.ProgressChangedEventHandler =
                Sub(s, e)
                    ' Progress value 2 is the report that a file was saved, as the comment above
                    ' relies on.
                    If e.ProgressPercentage = 2 Then
                        ' The handler removes itself first, so only the first saved file triggers
                        ' the cancel.
                        RemoveHandler bw.ProgressChanged, alGuardar
                        UI.Control(Of Button)(ex, "btnCancelar").PerformClick()
                        ' Descargar stays off until the worker has stopped.
                        descargaAlCancelar = UI.Control(Of Button)(ex, "btnDescarga").Enabled
                    End If
                End Sub
            ' The handler is attached before rango starts the extraction, so the first report
            ' cannot be missed.
            AddHandler bw.ProgressChanged, alGuardar
            rango(primero, ultimo)
            UI.Espera(Function() mensaje.Text = "Descarga cancelada por el usuario")
            Assert.False(descargaAlCancelar)
            Assert.True(UI.Ejecuta(Function() UI.Control(Of Button)(ex, "btnDescarga").Enabled))
            ' Fewer than 100 ZIPs for the range shows that the extraction stopped early instead of
            ' finishing.
            Assert.True(Enumerable.Range(primero, 100).Count(Function(f) IO.File.Exists(Descargas & "EMP010101AB1-A-" & f & ".zip")) < 100)
            ' UI.Errores must stay empty; the cancellation is expected to end without errors.
            Assert.Empty(UI.Errores)
        Finally
            UI.Cierra(p)
        End Try
    End Sub
#End Region

#Region "X. GridPaginado"
    ''' <summary>X1: every page the combo offers holds rows, and together they hold the 151 rows.</summary>
    <Fact>
    Public Sub X1_PaginaElGridDelEjemplo()
        ' The example form is created and shown inside UI.Ejecuta, the same way the test reaches
        ' every other control.
        Dim frm = UI.Ejecuta(Function()
                                 Dim f As New frmEjemploGridPaginado
                                 f.Show()
                                 Return f
                             End Function)
        Try
            Dim combo = UI.Control(Of ComboBox)(frm, "ComboBox1")
            Dim grid = UI.Control(Of GridPaginado)(frm, "GridPaginado1")
            Dim total = 0
            ' One pass per page the combo offers: selecting item i and clicking Button1 loads that
            ' page into the grid.
            For i = 0 To UI.Ejecuta(Function() combo.Items.Count) - 1
                Dim filas = UI.Ejecuta(Function()
                                           combo.SelectedIndex = i
                                           UI.Control(Of Button)(frm, "Button1").PerformClick()
                                           ' The placeholder new row is excluded, so only data
                                           ' rows are counted.
                                           Return grid.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow)
                                       End Function)
                Assert.True(filas > 0, "página " & i & " vacía")
                ' PaginaSeleccionada is zero-based, like the combo index it follows.
                Assert.Equal(i, UI.Ejecuta(Function() grid.PaginaSeleccionada))
                total += filas
            Next
            ' The pages together must hold all 151 rows, so no row is lost or repeated across
            ' pages.
            Assert.Equal(151, total)
            ' After the loop the grid shows the last page, and its last data row must hold
            ' "Prueba150".
            Assert.Equal("Prueba150", UI.Ejecuta(Function() CStr(grid.Rows(grid.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow) - 1).Cells(0).Value)))
            ' The same table assigned again, to refresh the grid, is paged again and kept as given.
            Dim tabla = UI.Ejecuta(Function() grid.DatosAPaginar)
            UI.Ejecuta(Sub()
                           ' Assigning the same table twice must page it again without changing
                           ' it. The checks below expect its 5 columns to stay and the page count
                           ' to remain 7.
                           grid.DatosAPaginar = tabla
                           grid.DatosAPaginar = tabla
                       End Sub)
            Assert.Equal(5, tabla.Columns.Count)
            Assert.Equal(7, UI.Ejecuta(Function() grid.Paginas))
        Finally
            ' UI.Cierra closes the example form even if an assertion failed.
            UI.Cierra(frm)
        End Try
    End Sub
#End Region

End Class

' Windows Forms screen that searches issued invoices through the web service held in ws, shows
' them in a grid and lets the user cancel an invoice or open its layout download. Filter boxes
' feed Parametros, and BackgroundWorker jobs run the service calls while the modal frmWait blocks
' the form. Client and billing group act as exclusive filters: setting one clears the other.
' Client and group lookups can be typed, checked on leaving the box, or picked through an F8
' search dialog whose queries are throttled by backBusqueda.
Imports Tools.Tools
Imports ClosedXML.Excel
Imports System.ComponentModel
Public Class frmReporteFacturas
    ''' <summary>
    ''' Must be set by the caller before the form loads, because Load already calls the service
    ''' through it.
    ''' </summary>
    Public ws As tordaRo.Service1
    'Parametros
    Private Param As New tordaRo.PELRERA_FacturasRealizadasParam
    Private dtEstatusFact As New DataTable
    ''' <summary>
    ''' Replaced by backCargaFacturas_DoWork and bound to the grid only after the wait dialog
    ''' returns OK.
    ''' </summary>
    Private dtFacturas As DataTable = New DataTable
    Private frmWait As New frmWait
    Private WithEvents busqueda As RG.Controls.frmBuscar
    'Cancelar Factura
    Dim LetraFolio As String = String.Empty
    Dim intFactura As Integer = 0
    'Busqueda
    Private _Texto As String
    ''' <summary>
    ''' 1 selects billing groups and 2 selects clients, for both the F8 dialog and backBusqueda.
    ''' </summary>
    Private _TipoBusqeda As Integer
    Private _Pendiente As Boolean
    ''' <summary>
    ''' Written by backBusqueda_DoWork and handed to the search dialog when the worker completes.
    ''' </summary>
    Dim dtB As New DataTable

    Private Sub frmReporteFacturas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboSerie.Items.Add("A")
        cboSerie.Items.Add("B")
        cboSerie.SelectedIndex = 0
        dtEstatusFact = ConvertToDataTable(ws.EstatusFacturas)
        cboEstatus.DisplayMember = "strDescripcion"
        cboEstatus.ValueMember = "intEstatus"
        cboEstatus.DataSource = dtEstatusFact
        ' Picks the first status returned by the service, so the service must return at least one
        ' row.
        cboEstatus.SelectedIndex = 0
        txtCliente.Text = 0
        txtGrpoFact.Text = 0
        txtRangoFactIni.Text = 0
        txtRangoFactFin.Text = 0
        CheckBox1.Checked = True
    End Sub

    ''' <summary>
    ''' Empty numeric boxes are turned into 0 so the implicit conversions in Parametros get a
    ''' number. No path sets IsValid to False, so the result is True.
    ''' </summary>
    Function Validar()
        Dim IsValid As Boolean = True
        If txtCliente.Text = "" Then
            txtCliente.Text = 0
            IsValid = True
        End If
        If txtGrpoFact.Text = "" Then
            txtGrpoFact.Text = 0
            IsValid = True
        End If
        If txtRangoFactIni.Text = "" Then
            txtRangoFactIni.Text = 0
            IsValid = True
        End If
        If txtRangoFactFin.Text = "" Then
            txtRangoFactFin.Text = 0
            IsValid = True
        End If
        Return IsValid
    End Function

    Sub Parametros()
        ' The start date is taken at 00:00:00 and the end date at 23:59:59, so a range from day 5
        ' to day 7 takes in the whole of day 7.
        Dim Inicio As New TimeSpan(0, 0, 0)
        Dim Fin As New TimeSpan(23, 59, 59)
        Param.LetraFolio = cboSerie.Text
        ' The text is converted to Integer implicitly; the KeyPress handlers and Validar keep it
        ' to digits or 0.
        Param.intCliente = txtCliente.Text
        Param.intGrupoFact = txtGrpoFact.Text
        Param.intEstatus = cboEstatus.SelectedValue
        Param.intNoFacturaIni = txtRangoFactIni.Text
        Param.intNoFacturaFin = txtRangoFactFin.Text
        Param.FechIni = dpFechInicio.Value.Date + Inicio
        Param.FechFin = dtPickerFin.Value.Date + Fin
        ' Only the third entry of the status list sets bitEmitida to False here.
        If cboEstatus.SelectedIndex = 2 Then
            Param.bitEmitida = False
        End If
    End Sub
    Private Sub btnCargarFacturas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCargarFacturas.Click
        LlenarGrid()
    End Sub

    Sub LlenarGrid()
        If Validar() Then
            Try
                Parametros()
                frmWait.Texto = "Cargando facturas..."
                ' The worker starts before the modal dialog opens; its completion handler runs
                ' while ShowDialog is blocking here.
                backCargaFacturas.RunWorkerAsync()
                If frmWait.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    dgvFacturas.DataSource = dtFacturas
                    ' Singular label for exactly one row, plural for zero or more than one.
                    If dtFacturas.Rows.Count = 1 Then
                        lblFacturas.Text = dtFacturas.Rows.Count & " factura."
                    Else
                        lblFacturas.Text = dtFacturas.Rows.Count & " facturas."
                    End If
                End If
                ' Runs after the dialog closes whatever its result, colouring the rows currently
                ' bound by the text in their Estatus cell.
                For Each r As DataGridViewRow In dgvFacturas.Rows
                    Dim intEstatus = r.Cells("Estatus").Value
                    If intEstatus = "Activa" Then
                        r.DefaultCellStyle.BackColor = Color.LightGreen
                    ElseIf intEstatus = "Cancelada" Then
                        Dim CellDisable As New DataGridViewTextBoxCell
                        Dim CellDisable2 As New DataGridViewTextBoxCell
                        ' Swapping in plain text cells removes whatever control the Cancelar and
                        ' Layouts columns hold for this row.
                        r.Cells("Cancelar") = CellDisable
                        r.Cells("Layouts") = CellDisable2
                        r.DefaultCellStyle.BackColor = Color.LightSlateGray
                    ElseIf intEstatus = "Error" Then
                        Dim CellDisable As New DataGridViewTextBoxCell
                        Dim CellDisable2 As New DataGridViewTextBoxCell
                        r.Cells("Cancelar") = CellDisable
                        r.Cells("Layouts") = CellDisable2
                        r.DefaultCellStyle.BackColor = Color.LightYellow
                    End If
                Next
            Catch ex As Exception
                MessageBox.Show("Error al cargar facturas: " & ex.Message)
            End Try
        Else
            MessageBox.Show("Faltan datos. Verifique por favor.")
        End If
    End Sub

    Private Sub txtCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCliente.KeyDown
        ' Any key in the client box clears the group filter, F8 included, so a client picked
        ' through the dialog never sits beside a group.
        txtGrpoFact.Text = 0
        txtGpoFactRo.Text = ""
        If e.KeyCode = Keys.F8 Then
            _TipoBusqeda = 2
            Busquedas()
        End If
        If e.KeyCode = Keys.Enter Then
            ' Enter reloads the grid with the current filters.
            btnCargarFacturas_Click(sender, e)
        End If
    End Sub
    Private Sub txtGrpoFact_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGrpoFact.KeyDown
        txtCliente.Text = 0
        txtClienteRo.Text = ""
        If e.KeyCode = Keys.F8 Then
            _TipoBusqeda = 1
            Busquedas()
        End If
        If e.KeyCode = Keys.Enter Then
            btnCargarFacturas_Click(sender, e)
        End If
    End Sub
    Private Sub txtCliente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCliente.KeyPress
        ' Digits and control keys such as Backspace pass; any other character is discarded.
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub txtGrpoFact_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGrpoFact.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub txtRangoFactIni_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRangoFactIni.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtRangoFactFin_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRangoFactFin.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub dgvFacturas_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvFacturas.CellClick
        ' The click acts only on column index 9 and only when the row's Estatus text is Activa.
        If e.RowIndex >= 0 And e.ColumnIndex = 9 Then
            If e.ColumnIndex = 9 And dgvFacturas.Rows(e.RowIndex).Cells("Estatus").Value = "Activa" Then
                LetraFolio = dgvFacturas.Rows(e.RowIndex).Cells("Serie").Value
                intFactura = dgvFacturas.Rows(e.RowIndex).Cells("Folio").Value
                If MsgBox("Se cancelara la factura " & LetraFolio & "-" & intFactura, MsgBoxStyle.YesNo, "Confirmar cancelación") = MsgBoxResult.Yes Then
                    Try
                        frmWait.Texto = "Cancelando factura..."
                        ' The invoice to cancel travels through the LetraFolio and intFactura
                        ' fields set just above.
                        backCancelacionFactura.RunWorkerAsync()
                        If frmWait.ShowDialog = Windows.Forms.DialogResult.OK Then
                            Dim m As New MessageBoxSucces("Cancelación de la factura " & LetraFolio & "-" & intFactura & vbNewLine & "realizada exitosamente.")
                            m.StartPosition = FormStartPosition.CenterParent
                            m.ShowDialog()
                            m.Dispose()
                            ' The grid is reloaded so the cancelled row shows its new status.
                            LlenarGrid()
                        End If
                    Catch ex As Exception
                        MessageBox.Show("Ocurrio un error al intentar cancelar la factura: " & ex.Message)
                    End Try
                End If
            End If
        End If
        ' Column index 10 of an Activa row opens the layout download dialog for that invoice.
        If e.RowIndex >= 0 And e.ColumnIndex = 10 Then
            If e.ColumnIndex = 10 And dgvFacturas.Rows(e.RowIndex).Cells("Estatus").Value = "Activa" Then
                Dim Folio As Integer = dgvFacturas.Rows(e.RowIndex).Cells("Folio").Value
                Dim NombreCliente As String = dgvFacturas.Rows(e.RowIndex).Cells("NomCliente").Value
                Dim Cliente As Integer = dgvFacturas.Rows(e.RowIndex).Cells("Cliente").Value
                ' This local hides the LetraFolio field, so opening layouts leaves the
                ' cancellation target untouched.
                Dim LetraFolio As String = dgvFacturas.Rows(e.RowIndex).Cells("Serie").Value
                Dim frm As New frmDescargaLayouts
                With frm
                    .Folio = Folio
                    .Serie = LetraFolio
                    .NombreCliente = NombreCliente
                    .Cliente = Cliente
                    .StartPosition = FormStartPosition.CenterParent
                    .ShowDialog()
                    .Dispose()
                End With

            End If
        End If
    End Sub

    Private Sub backCargaFacturas_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles backCargaFacturas.DoWork
        Try
            ' Runs on the worker thread; on error the message is shown and dtFacturas keeps its
            ' earlier table.
            dtFacturas = ConvertToDataTable(ws.FacturasRealizadas(Param))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub backCargaFacturas_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles backCargaFacturas.RunWorkerCompleted
        frmWait.Cerrar()
    End Sub

    Private Sub backCancelacionFactura_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles backCancelacionFactura.DoWork
        Try
            ws.CancelarFactura(LetraFolio, intFactura)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' Marks the job as cancelled so the completion handler can report failure to the wait
            ' dialog.
            e.Cancel = True
        End Try
    End Sub
    Private Sub backCancelacionFactura_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles backCancelacionFactura.RunWorkerCompleted
        If e.Cancelled Then
            ' Setting DialogResult on the modal dialog closes it with Cancel, so the click handler
            ' skips the success message and the reload.
            frmWait.DialogResult = Windows.Forms.DialogResult.Cancel
        Else
            frmWait.Cerrar()
        End If
    End Sub
    Private Sub txtCliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCliente.LostFocus
        If txtCliente.Text = "" Then
            txtCliente.Text = 0
        End If
        ' The text is compared as a number, so "000" counts as 0 and clears the name box without
        ' calling the service.
        If txtCliente.Text = 0 Then
            txtClienteRo.Text = ""
            Exit Sub
        End If
        Dim dt As DataTable
        Try
            ' The service's key (column 0) replaces the typed text and its name (column 1) fills
            ' the read-only box. A lookup error is shown, and the typed value stays.
            dt = Tools.Tools.ConvertToDataTable(ws.ObtieneCliente(txtCliente.Text))
            If dt.Rows.Count = 0 Then
                MessageBox.Show("El cliente no existe.")
                txtClienteRo.Text = ""
            Else
                txtClienteRo.Text = dt.Rows(0)(1).ToString
                txtCliente.Text = dt.Rows(0)(0).ToString
                txtGpoFactRo.Text = ""
                txtGrpoFact.Text = 0
            End If
        Catch ex As Exception
            txtClienteRo.Text = ""
            MessageBox.Show("Error al consultar el cliente: " & ex.Message)
        End Try

    End Sub

    Private Sub txtGrpoFact_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGrpoFact.LostFocus
        If txtGrpoFact.Text = "" Then
            txtGrpoFact.Text = 0
        End If
        If txtGrpoFact.Text = 0 Then
            txtGpoFactRo.Text = ""
            Exit Sub
        End If
        Dim dt As DataTable
        Try
            ' Same mapping as the client lookup: column 0 is the key and column 1 the name. A
            ' found group clears the client filter.
            dt = Tools.Tools.ConvertToDataTable(ws.ObtieneGrupoFact(txtGrpoFact.Text))
            If dt.Rows.Count = 0 Then
                MessageBox.Show("El grupo no existe.")
                txtGpoFactRo.Text = ""
            Else
                txtGpoFactRo.Text = dt.Rows(0)(1).ToString
                txtGrpoFact.Text = dt.Rows(0)(0).ToString
                txtCliente.Text = 0
                txtClienteRo.Text = ""
            End If
        Catch ex As Exception
            txtGpoFactRo.Text = ""
            MessageBox.Show("Error al consultar el grupo: " & ex.Message)
        End Try

    End Sub
    Private Sub Busquedas()
        ' A new dialog is built for each search; the earlier one is disposed, and WithEvents moves
        ' the Buscar handler to the new instance.
        If busqueda IsNot Nothing Then busqueda.Dispose()
        busqueda = New RG.Controls.frmBuscar
        busqueda.FiltroActivos = False
        Dim filtros As New List(Of String)
        filtros.Add("NOMBRE")
        busqueda.Filtros = filtros
        ' The column that is hidden is also the one returned as Valor, and it is the key expected
        ' by the matching lookup below.
        Select Case _TipoBusqeda
            Case 1
                busqueda.Columna_Esconder = "ID_GrupoFact"
                busqueda.Campo_Retorno = "ID_GrupoFact"
            Case 2
                busqueda.Columna_Esconder = "clave"
                busqueda.Campo_Retorno = "clave"
        End Select
        Try
            If busqueda.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim dt As New DataTable
                Try
                    ' The chosen key is looked up again to fill both the key box and its name box.
                    ' If the lookup fails or returns no rows, the error is swallowed and the boxes
                    ' keep their text.
                    Select Case _TipoBusqeda
                        Case 1
                            dt = Tools.Tools.ConvertToDataTable(ws.ObtieneGrupoFact(busqueda.Valor))
                            txtGpoFactRo.Text = dt.Rows(0)(1).ToString
                            txtGrpoFact.Text = dt.Rows(0)(0).ToString
                        Case 2
                            dt = Tools.Tools.ConvertToDataTable(ws.ObtieneCliente(busqueda.Valor))
                            txtClienteRo.Text = dt.Rows(0)(1).ToString
                            txtCliente.Text = dt.Rows(0)(0).ToString
                    End Select
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub busqueda_Buscar(ByVal Filtro As String, ByVal Tipo As Integer) Handles busqueda.Buscar
        _Texto = Filtro
        ' A Buscar event while a search is running is marked pending and runs, with the newest
        ' text, when that search completes.
        busqueda.Cargando = True
        ' Many events during one run collapse into a single rerun, because _Texto only keeps the
        ' latest filter.
        If backBusqueda.IsBusy = False Then
            backBusqueda.RunWorkerAsync()
        Else
            _Pendiente = True
        End If
    End Sub
    Private Sub backBusqueda_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles backBusqueda.DoWork
        Try
            ' Any other _TipoBusqeda value leaves dtB as it was.
            Select Case _TipoBusqeda
                Case 1
                    dtB = Tools.Tools.ConvertToDataTable(ws.BusquedaGpoFact(_Texto))
                Case 2
                    dtB = Tools.Tools.ConvertToDataTable(ws.BusquedaClientes(_Texto))
            End Select
        Catch ex As Exception
            ' Clone copies the columns without rows, so the dialog keeps its layout when it
            ' receives an empty table.
            dtB = dtB.Clone()
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub backBusqueda_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles backBusqueda.RunWorkerCompleted
        ' A pending request restarts the worker with the newest _Texto and skips this result,
        ' leaving Cargando set until a run finishes with nothing pending.
        If _Pendiente Then
            _Pendiente = False
            backBusqueda.RunWorkerAsync()
            Return
        End If
        Try
            ' When the search fails, DoWork leaves dtB with no rows.
            busqueda.Datos = dtB
        Catch ex As Exception
        End Try
        busqueda.Cargando = False
    End Sub
End Class

' Event handlers for a billing screen. The filters are copied into TransacParam, a background
' worker fetches the transactions from ws while a modal wait form is shown, and the grid is bound
' to the result once that form returns OK. Ticking rows in column 0 keeps a shared counter,
' transaccSeleccionadas, which VerificaDataGrid rebuilds from the grid after each reload. The
' preview runs another worker and then raises VistaPreviaEvento. F8 in a filter box opens a search
' dialog whose queries run on backBusqueda; _TipoBusqeda picks the kind (1 to 3) and _Pendiente
' queues one rerun while a query is still running.
Imports System.ComponentModel
Imports Tools.Tools

Partial Public Class frmFacturacionTransacc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The handler receives the grouped data, the billing type (1, 2 or 3, chosen in
    ''' btnVistaPrevia_Click) and a transactions table.
    ''' </summary>
    Public Delegate Sub VistaPreviaEventoEventHandler(ByVal dt As DataTable, ByVal TipoFact As Integer, ByVal dtTransacc As DataTable)

    Private Sub BackgroundWorkerFacturas_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerFacturas.ProgressChanged

        ' Progress 99 acts as a signal rather than a percentage: it shows MsgeError, and every
        ' other value is ignored.
        If e.ProgressPercentage = 99 Then
            MessageBox.Show(MsgeError)
        End If

    End Sub

    Private Sub BackgroundWorkerFacturas_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerFacturas.RunWorkerCompleted
        ' frmWait.Cerrar runs on both success and failure, so the modal wait in
        ' btnVistaPrevia_Click is released whatever the worker did.
        frmWait.Cerrar()
        ' On a worker exception dtGroup becomes Nothing, so a preview raised afterwards carries
        ' Nothing instead of an earlier run's groups.
        If e.Error IsNot Nothing Then dtGroup = Nothing : MessageBox.Show("Error al generar la vista previa: " & e.Error.Message)
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' The result is stored in the shared dtTransacc field, and
            ' btnCargarTransacciones_Click binds it only after the wait dialog returns. If the
            ' call throws, dtTransacc keeps its previous table.
            dtTransacc = ConvertToDataTable(ws.ObtieneTransacciones(TransacParam))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        frmWait.Cerrar()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' The worker is started before the modal dialog because ShowDialog blocks until
            ' BackgroundWorker2_RunWorkerCompleted closes msg.
            BackgroundWorker2.RunWorkerAsync()
            msg.Texto = "Cargando..."
            msg.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("Error al cargar el reporte: " + ex.Message)
        End Try
    End Sub


    Private Sub dgvTransacciones_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvTransacciones.CellContentClick
        Dim row, col As Integer
        row = e.RowIndex
        col = e.ColumnIndex

        ' Only the check column toggles. The counter moves by one per click, so it stays right
        ' only if it started from the count that VerificaDataGrid made.
        If col = 0 Then

            ' The current value decides the direction. For example, a ticked cell becomes unticked
            ' and the count drops from 5 to 4.
            Select Case CBool(dgvTransacciones.Rows(row).Cells(0).Value)
                Case False
                    dgvTransacciones.Rows(row).Cells(0).Value = True
                    transaccSeleccionadas = transaccSeleccionadas + 1
                Case True
                    dgvTransacciones.Rows(row).Cells(0).Value = False
                    transaccSeleccionadas = transaccSeleccionadas - 1
            End Select

            lblNumTransacciones.Text = transaccSeleccionadas & " transacciones."

        End If
    End Sub

    Private Sub BackgroundWorker2_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        'PRUEBA
        dtReporte = ConvertToDataTable(wsFact.ObtieneDatosFacturaImp(327167, "A", "PELRERA990906214"))
        dtReporte.TableName = "FacturaIMP"
        'PRUEBA
    End Sub

    Private Sub BackgroundWorker2_RunWorkerCompleted(sender As System.Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        ' This runs on the UI thread after the worker. The cast requires the parent form to be a
        ' frmPrincipal. Closing msg afterwards lets ShowDialog return in Button1_Click.
        CType(Me.ParentForm, frmPrincipal).Imprimir(dtReporte, "C:\GalnodorSystem\Reportes\FacturacionPELRERA.rdlc", SIO8Plantillas.frmPrincipal.TipoImpresion.VistaPrevia, "", "", 27.94, 21.59, 0.762, 0.762, 0.977, 0.977)
        msg.Cerrar()
    End Sub

#Region "Transacciones"
    ''' <summary>
    ''' The billing day filter is a day of the month, so its list holds the days 1 to 31; a blank box
    ''' filters nothing. The screen opens with an empty grid.
    ''' </summary>
    Private Sub frmFacturacionTransacc_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The items are Integers, and Parametros reads the chosen one back through Val of the box
        ' text.
        For dia As Integer = 1 To 31
            cboxDiaFact.Items.Add(dia)
        Next
        VerificaDataGrid()
    End Sub

    ''' <summary>
    ''' Re-reads the screen's state from dgvTransacciones: the count of ticked rows and its label, and
    ''' "Vista previa" and "Seleccionar todos" only while the grid has rows, so an emptied grid cannot
    ''' preview the rows of an earlier list.
    ''' </summary>
    Public Sub VerificaDataGrid()
        ' The count is rebuilt from the grid rows instead of trusting the per-click counter.
        transaccSeleccionadas = 0
        For Each row As DataGridViewRow In dgvTransacciones.Rows
            If CBool(row.Cells(0).Value) Then transaccSeleccionadas = transaccSeleccionadas + 1
        Next
        lblNumTransacciones.Text = transaccSeleccionadas & " transacciones."
        btnVistaPrevia.Enabled = dgvTransacciones.Rows.Count > 0
        chboxSeleccionar.Enabled = dgvTransacciones.Rows.Count > 0
        ' With 10 rows and 10 ticked the box is checked. With 0 rows it stays unchecked even
        ' though 0 equals 0, because the row test is also required.
        chboxSeleccionar.Checked = dgvTransacciones.Rows.Count > 0 And transaccSeleccionadas = dgvTransacciones.Rows.Count
    End Sub

    ''' <summary>
    ''' Fills TransacParam from the filters. An id of 0 or a blank box filters nothing, and a "Todos"
    ''' radio takes every account. The cut-off and the end of the range take the whole day.
    ''' </summary>
    Sub Parametros()
        ' Adding 23:59:59 makes a date include its whole day. For example, a cut-off of the 15th
        ' becomes the 15th at 23:59:59.
        Dim Fin As New TimeSpan(23, 59, 59)
        ' Val gives 0 for blank or non-numeric text and reads a leading number otherwise. For
        ' example, "12abc" gives 12 and "" gives 0.
        TransacParam.GrupoMayor = Val(TxtGpoMayor.Text)
        TransacParam.GrupoFact = Val(TxtGpo.Text)
        TransacParam.NoCliente = Val(TxtCliente.Text)
        TransacParam.Todos = If(RadioButton1.Checked Or RadioButton2.Checked Or RadioButton3.Checked, 1, 0)
        TransacParam.FechaCorte = dpickFecCorte.Value.Date + Fin
        TransacParam.FiltraRangosFecha = If(chboxRangoFechas.Checked, 1, 0)
        TransacParam.FechaInicial = dpickFecInicial.Value.Date
        TransacParam.FechaFinal = dpickFecFinal.Value.Date + Fin
        TransacParam.NoVehiculo_Ini = Val(TxtVehiculo1.Text)
        TransacParam.NoVehiculo_Fin = Val(TxtVehiculo2.Text)
        TransacParam.TipoEstacion = Val(cboxEstaciones.Text)
        TransacParam.DiaFacturacion = Val(cboxDiaFact.Text)
        TransacParam.Magna = If(chBoxMagna.Checked, 1, 0)
        TransacParam.Premium = If(chBoxPremium.Checked, 1, 0)
        TransacParam.Diesel = If(chBoxDiesel.Checked, 1, 0)
    End Sub

    Private Sub btnCargarTransacciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCargarTransacciones.Click
        Try
            Parametros()
            ' The worker fills dtTransacc while the dialog blocks. The grid is rebound only when
            ' the dialog returns OK.
            BackgroundWorker1.RunWorkerAsync()
            frmWait.Texto = "Cargando transacciones..."
            If frmWait.ShowDialog() = DialogResult.OK Then
                dgvTransacciones.DataSource = dtTransacc
                VerificaDataGrid()
            End If
        Catch ex As Exception
            MessageBox.Show("Error al cargar transacciones: " + ex.Message)
        End Try
    End Sub

    Private Sub chboxSeleccionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chboxSeleccionar.Click
        ' A CheckBox has already flipped Checked when Click fires, so every row's Excluir takes
        ' the new state. VerificaDataGrid then recounts from column 0 of the grid.
        For Each dr As DataRow In dtTransacc.Rows
            dr("Excluir") = chboxSeleccionar.Checked
        Next
        VerificaDataGrid()
    End Sub

    ''' <summary>
    ''' The "Todos" radio of the client row bills every client on its own (3), the one of the major
    ''' group row is billed like groups (1); otherwise a client id bills by client and anything else
    ''' by group (2).
    ''' </summary>
    Private Sub btnVistaPrevia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVistaPrevia.Click
        ' Committing the pending cell edit makes a just-clicked checkbox reach the bound table
        ' before the worker runs.
        dgvTransacciones.EndEdit()
        _TipoFact = If(RadioButton3.Checked Or (TransacParam.Todos = 0 And TransacParam.NoCliente <> 0), 3, If(RadioButton1.Checked, 1, 2))
        Try
            BackgroundWorkerFacturas.RunWorkerAsync()
            frmWait.Texto = "Generando vista previa..."
            If frmWait.ShowDialog() = DialogResult.OK Then
                ' The event is raised only when the wait form returns OK.
                RaiseEvent VistaPreviaEvento(dtGroup, _TipoFact, dataTableFact2)
            End If
        Catch ex As Exception
            MessageBox.Show("Error al generar la vista previa: " + ex.Message)
        End Try
    End Sub
#End Region

#Region "Busquedas"
    ''' <summary>
    ''' F8 in a filter box opens the search of its kind: 1 major group, 2 billing group, 3 customer.
    ''' </summary>
    Private Sub TxtFiltro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtGpoMayor.KeyDown, TxtGpo.KeyDown, TxtCliente.KeyDown
        If e.KeyCode = Keys.F8 Then
            ' IndexOf maps the sending box to 0, 1 or 2, and adding 1 gives the search kind.
            _TipoBusqeda = Array.IndexOf({TxtGpoMayor, TxtGpo, TxtCliente}, sender) + 1
            Busquedas()
        End If
    End Sub

    Private Sub TxtFiltro_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGpoMayor.LostFocus, TxtGpo.LostFocus, TxtCliente.LostFocus
        ' The same mapping resolves the id typed in the box that lost focus.
        ConsultaId(Array.IndexOf({TxtGpoMayor, TxtGpo, TxtCliente}, sender) + 1)
    End Sub

    ''' <summary>
    ''' Looks up the id in the box of that kind and puts its name in the read-only box beside it.
    ''' A blank box or 0 clears the name; an unknown id is reported and keeps the typed text.
    ''' </summary>
    Private Sub ConsultaId(ByVal Tipo As Integer)
        ' Tipo must be 1 to 3; it picks the id box and its read-only name box at matching
        ' positions.
        Dim caja As TextBox = {TxtGpoMayor, TxtGpo, TxtCliente}(Tipo - 1)
        Dim cajaRO As TextBox = {TxtGpoMayorRO, TxtGpoFactRO, TxtClienteRO}(Tipo - 1)
        cajaRO.Text = ""
        ' The name is cleared before this exit, so a blank or 0 id leaves the name empty without
        ' querying.
        If Val(caja.Text) = 0 Then Exit Sub
        Try
            Dim dt As DataTable
            Select Case Tipo
                Case 1
                    ' Only the major group id goes through CInt; the other two lookups get the
                    ' Double returned by Val.
                    dt = ConvertToDataTable(ws.ObtieneGrupoMayor(CInt(Val(caja.Text))))
                Case 2
                    dt = ConvertToDataTable(ws.ObtieneGrupoFact(Val(caja.Text)))
                Case Else
                    dt = ConvertToDataTable(ws.ObtieneCliente(Val(caja.Text)))
            End Select
            If dt.Rows.Count = 0 Then
                MessageBox.Show({"El grupo mayor no existe.", "El grupo no existe.", "El cliente no existe."}(Tipo - 1))
            Else
                ' Column 0 is written back as the id and column 1 as the name.
                caja.Text = dt.Rows(0)(0).ToString
                cajaRO.Text = dt.Rows(0)(1).ToString
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' _TipoBusqeda must be set before this call because backBusqueda_DoWork reads it too.
    ''' </summary>
    Private Sub Busquedas()
        ' A new dialog is built for each search. busqueda is WithEvents, so assigning the new one
        ' also hooks busqueda_Buscar to it.
        If busqueda IsNot Nothing Then busqueda.Dispose()
        busqueda = New RG.Controls.frmBuscar
        busqueda.FiltroActivos = False
        Dim filtros As New List(Of String)
        filtros.Add("NOMBRE")
        busqueda.Filtros = filtros
        ' The hidden column is also the return field. For example, kind 1 returns the
        ' ID_GrupoMayor value.
        busqueda.Columna_Esconder = {"ID_GrupoMayor", "ID_GrupoFact", "clave"}(_TipoBusqeda - 1)
        busqueda.Campo_Retorno = busqueda.Columna_Esconder
        If busqueda.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim caja As TextBox = {TxtGpoMayor, TxtGpo, TxtCliente}(_TipoBusqeda - 1)
            caja.Text = busqueda.Valor
            ' Looking up the returned id fills the read-only name box as well.
            ConsultaId(_TipoBusqeda)
        End If
    End Sub

    Private Sub busqueda_Buscar(ByVal Filtro As String, ByVal Tipo As Integer) Handles busqueda.Buscar
        ' _Texto is shared with the worker, and each new filter overwrites the last one.
        _Texto = Filtro
        busqueda.Cargando = True
        If backBusqueda.IsBusy = False Then
            backBusqueda.RunWorkerAsync()
        Else
            ' There is a single flag, so several searches made while the worker is busy end in one
            ' rerun that uses the latest _Texto.
            _Pendiente = True
        End If
    End Sub

    Private Sub backBusqueda_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles backBusqueda.DoWork
        Try
            ' A _TipoBusqeda outside 1 to 3 leaves dtB unchanged.
            Select Case _TipoBusqeda
                Case 1
                    dtB = ConvertToDataTable(ws.BusquedaGpoMayor(_Texto))
                Case 2
                    dtB = ConvertToDataTable(ws.BusquedaGpoFact(_Texto))
                Case 3
                    dtB = ConvertToDataTable(ws.BusquedaClientes(_Texto))
            End Select
        Catch ex As Exception
            dtB = dtB.Clone()
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub backBusqueda_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles backBusqueda.RunWorkerCompleted
        ' A pending search starts again and the results just fetched are not shown; Cargando stays
        ' True until a run ends with no search pending.
        If _Pendiente Then
            _Pendiente = False
            backBusqueda.RunWorkerAsync()
            Return
        End If
        ' Results reach the dialog on the UI thread, from whichever run finished last.
        busqueda.Datos = dtB
        busqueda.Cargando = False
    End Sub
#End Region
End Class

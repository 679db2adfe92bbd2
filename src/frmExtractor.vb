' A Windows form that asks a remote service for invoices matching a customer, folio range, group,
' letter and date range, then saves each invoice's ZIP to a local folder on a BackgroundWorker.
' The text boxes are bound to the shared Param object, and the download button adds the dates and
' letter before starting Timer1 and the worker. The worker sends integer progress codes, and
' ProgressChanged turns each code into a UI state. count1, MaximumValueDescarga and message are
' written by the worker and read by that handler. Every ending code calls Reiniciar to clear state
' for the next run.
Imports System.ComponentModel
Imports Tools.Tools
Public Class frmExtractor
    Public ws As tordaRo.Service1
    Dim wsFact1 As New wsFactura.wsFactura
    Dim listaServer1 As New List(Of String)
    ''' <summary>
    ''' Counts rows listed during the query phase, then counts files written during the download
    ''' phase; the progress bar and label read it.
    ''' </summary>
    Dim count1 As Int32 = 0
    Dim MaximumValueDescarga As Int32 = 0
    Dim message As String
    ''' <summary>
    ''' Filled from the bound text boxes and from btnDescarga_Click, sent to ExtractorPELRERA, and
    ''' reset by Reiniciar.
    ''' </summary>
    Dim Param As New tordaRo.PELRERA_ExtractorParam
    ''' <summary>
    ''' Elapsed-time counters that Timer1_Tick advances and Reiniciar zeroes.
    ''' </summary>
    Dim hora As Integer = 0
    Dim minuto As Integer = 0
    Dim segundo As Integer = 0

    Private Sub frmExtractor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        wsFact1.Url = My.Settings.LorsaNix_wsFactura_wsFactura
        cboLetraFolio.Items.Add("A")
        cboLetraFolio.Items.Add("B")
        cboLetraFolio.SelectedIndex = 0
        btnCancelar.Enabled = False
        AgregarBindings()
    End Sub

    Sub AgregarBindings()
        ' These bindings copy each box's text into the named Param property, so typed values reach
        ' the service call without explicit assignment.
        txtCliente.DataBindings.Add("Text", Param, "intCliente")
        txtFolioInicio.DataBindings.Add("Text", Param, "intNoFacturaIni")
        txtFolioFin.DataBindings.Add("Text", Param, "intNoFacturaFin")
        txtGpo.DataBindings.Add("Text", Param, "intGrupoFact")
    End Sub

    Private Sub btnDescarga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDescarga.Click
        Dim timeI As New TimeSpan(0, 0, 0)
        Dim timeF As New TimeSpan(23, 59, 59)
        ' Start is midnight and end is 23:59:59, so the whole end day is included; picking the 5th
        ' for both gives 00:00:00 to 23:59:59 of that day.
        Param.FechIni = dpFechInicio.Value.Date + timeI
        Param.FechFin = dpFechFin.Value.Date + timeF
        Param.LetraFolio = cboLetraFolio.Text
        Timer1.Enabled = True
        BackgroundWorker1.WorkerSupportsCancellation = True
        ' RunWorkerAsync throws if the worker is already busy; the first progress code 0 disables
        ' btnDescarga to block a second start.
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' CancelAsync only sets CancellationPending, which is checked only inside the download
        ' loop, so the query and listing phase runs to its end.
        BackgroundWorker1.CancelAsync()
        btnDescarga.Enabled = False
        btnCancelar.Enabled = False
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object,
                                         ByVal e As System.ComponentModel.DoWorkEventArgs) _
                                         Handles BackgroundWorker1.DoWork
        Try
            ' Code 0 puts the buttons into the running state before the possibly slow service
            ' call.
            BackgroundWorker1.ReportProgress(0)
            Dim resultado As New DataTable
            resultado = ConvertToDataTable(ws.ExtractorPELRERA(Param))
            ' With no rows, code 6 resets the form and the download phase is skipped.
            If resultado.Rows.Count = 0 Then
                BackgroundWorker1.ReportProgress(6)
                e.Cancel = True
                Exit Sub
            End If
            MaximumValueDescarga = resultado.Rows.Count
            ' Code 5 sets ProgressBar1.Maximum before any later code writes count1 into
            ' ProgressBar1.Value, which must not exceed it.
            BackgroundWorker1.ReportProgress(5)
            For Each ro As DataRow In resultado.Rows
                ' The key is RFC-letter-invoice number, for example "X-A-17". It is the request
                ' for ObtenerArchivoZIP and also the saved file name.
                listaServer1.Add(ro("strRFCEmpresa") & "-" & ro("strLetraFolio") & "-" & ro("intNoFactura"))
                count1 = count1 + 1
                BackgroundWorker1.ReportProgress(0)
            Next
            BackgroundWorker1.ReportProgress(5)
        Catch ex As Exception
            ' message is stored before reporting, because ProgressChanged reads it on the UI
            ' thread.
            message = ex.Message
            BackgroundWorker1.ReportProgress(4)
            Exit Sub
        End Try
        Try
#Region "descarga ZIP"
            BackgroundWorker1.ReportProgress(1)
            ' Reset so the download count starts again from zero up to MaximumValueDescarga.
            count1 = 0
            For Each st As String In listaServer1
                If BackgroundWorker1.CancellationPending Then
                    BackgroundWorker1.ReportProgress(7)
                    e.Cancel = True
                    Return
                End If
                Dim listSt As New List(Of String)
                ' Each call sends a single-element array, so each invoice gets its own request and
                ' its own file.
                listSt.Add(st)
                Dim bytes() As Byte
                bytes = wsFact1.ObtenerArchivoZIP(listSt.ToArray)
                ConstruyeArchivo("C:\GalnodorSystem\Descargas\" + st + ".zip", bytes)
                count1 += 1
                BackgroundWorker1.ReportProgress(2)
                bytes = Nothing
            Next
            BackgroundWorker1.ReportProgress(3) 'Descarga finalizada 
#End Region
        Catch ex As Exception
            message = ex.Message
            BackgroundWorker1.ReportProgress(8)
        End Try
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ' Codes: 0 running, 1 download starting, 2 one file saved, 3 finished, 4 query error, 5
        ' set maximum, 6 no invoices, 7 cancelled, 8 download error. Codes 3, 4, 6, 7 and 8 end
        ' the run and call Reiniciar.
        Select Case (e.ProgressPercentage)
            Case 0
                btnDescarga.Enabled = False
                btnCancelar.Enabled = True
                ProgressBar1.Value = count1
                lblMensaje.Text = "Cargando información..."
            Case 4
                lblMensaje.Text = "Error al cargar información: " & message
                Timer1.Enabled = False
                btnDescarga.Enabled = True
                btnCancelar.Enabled = False
                Reiniciar()
            Case 1
                Timer1.Enabled = True
                lblMensaje.Text = "Iniciando descarga... "
            Case 2
                lblMensaje.Text = "Descargando facturas " & CStr(count1) & "/" & CStr(MaximumValueDescarga)
                ProgressBar1.Value = count1
            Case 3
                lblMensaje.Text = "Descarga finalizada."
                Timer1.Enabled = False
                btnDescarga.Enabled = True
                btnCancelar.Enabled = False
                Reiniciar()
            Case 5
                ' Without this, a Value above the default maximum of 100 would make ProgressBar
                ' throw.
                ProgressBar1.Maximum = MaximumValueDescarga
            Case 6
                btnDescarga.Enabled = True
                btnCancelar.Enabled = False
                ProgressBar1.Value = 0
                Timer1.Enabled = False
                lblMensaje.Text = "No existen facturas para descargar"
                Reiniciar()
            Case 7
                ProgressBar1.Value = 0
                lblMensaje.Text = "Descarga cancelada por el usuario"
                Timer1.Enabled = False
                btnDescarga.Enabled = True
                btnCancelar.Enabled = False
                Reiniciar()
            Case 8
                lblMensaje.Text = "Ocurrio un error durante la descarga: " & message
                Timer1.Enabled = False
                btnDescarga.Enabled = True
                btnCancelar.Enabled = False
                Reiniciar()
        End Select
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick adds one second, carrying into minutes and hours. For example 00:00:59 becomes
        ' 00:01:00 and 00:59:59 becomes 01:00:00.
        If segundo + 1 = 60 Then
            If minuto + 1 = 60 Then
                hora = hora + 1
                minuto = 0
                segundo = 0
            Else
                minuto = minuto + 1
                segundo = 0
            End If
        Else
            segundo = segundo + 1
        End If
        ' PadLeft keeps two digits per field, so 1 hour 2 minutes 3 seconds shows as 01:02:03.
        lblTiempoDescarga.Text = hora.ToString().PadLeft(2, "0") & ":" & minuto.ToString().PadLeft(2, "0") & ":" & segundo.ToString().PadLeft(2, "0")
    End Sub

    ''' <summary>
    ''' Returns True only when the customer and both folio boxes are nonzero, and paints each zero
    ''' box red. Comparing Text with 0 relies on VB's implicit numeric conversion.
    ''' </summary>
    Private Function ValidacionControles() As Boolean
        Dim val As Boolean = False
        If txtCliente.Text = 0 Then
            txtCliente.BackColor = Color.Red
            val = False
        Else
            val = True
        End If
        If txtFolioFin.Text = 0 Then
            txtFolioFin.BackColor = Color.Red
            val = False
        End If
        If txtFolioInicio.Text = 0 Then
            txtFolioInicio.BackColor = Color.Red
            val = False
        End If
        Return val
    End Function

    ''' <summary>
    ''' Returns the form to its initial state after any ending progress code: it empties the key
    ''' list, counters, message, Param, clock and text boxes.
    ''' </summary>
    Sub Reiniciar()
        listaServer1.Clear()
        count1 = 0
        MaximumValueDescarga = 0
        message = ""
        With Param
            .FechFin = DateTime.Now
            .FechIni = DateTime.Now
            .intCliente = 0
            .intNoFacturaFin = 0
            .intNoFacturaIni = 0
            .LetraFolio = "A"
            .intGrupoFact = 0
        End With
        hora = 0
        minuto = 0
        segundo = 0
        ' Setting these boxes to 0 keeps them consistent with the zeroed Param values they are
        ' bound to.
        txtCliente.Text = 0
        txtFolioFin.Text = 0
        txtFolioInicio.Text = 0
        txtGpo.Text = 0
        txtClienteRo.Text = ""
        txtGpoRo.Text = ""
    End Sub

    Private Sub txtCliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCliente.LostFocus
        ' An empty box becomes 0, so the zero check below skips the lookup instead of failing on
        ' conversion.
        If txtCliente.Text = "" Then
            txtCliente.Text = 0
        End If
        If Val(txtCliente.Text) = 0 Then
            Exit Sub
        End If
        Try
            ' The returned table's column 0 holds the customer id and column 1 the name shown in
            ' txtClienteRo. The id is written back, so the box holds the service's own value.
            Dim dt As DataTable = ConvertToDataTable(ws.ObtieneCliente(CInt(txtCliente.Text)))
            If dt.Rows.Count = 0 Then
                MessageBox.Show("El cliente no existe.")
                txtClienteRo.Text = ""
            Else
                txtClienteRo.Text = dt.Rows(0)(1).ToString()
                txtCliente.Text = dt.Rows(0)(0).ToString()
            End If
        Catch ex As Exception
            txtClienteRo.Text = ""
            MessageBox.Show("Error al consultar el cliente: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Works the same as the customer lookup, but uses ObtieneGrupoFact and fills txtGpoRo with the
    ''' group name.
    ''' </summary>
    Private Sub txtGpo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGpo.LostFocus
        If txtGpo.Text = "" Then
            txtGpo.Text = 0
        End If
        If Val(txtGpo.Text) = 0 Then
            Exit Sub
        End If
        Try
            Dim dt As DataTable = ConvertToDataTable(ws.ObtieneGrupoFact(CInt(txtGpo.Text)))
            If dt.Rows.Count = 0 Then
                MessageBox.Show("El grupo no existe.")
                txtGpoRo.Text = ""
            Else
                txtGpoRo.Text = dt.Rows(0)(1).ToString()
                txtGpo.Text = dt.Rows(0)(0).ToString()
            End If
        Catch ex As Exception
            txtGpoRo.Text = ""
            MessageBox.Show("Error al consultar el grupo: " & ex.Message)
        End Try
    End Sub
End Class

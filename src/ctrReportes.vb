Imports LorsaNix.tordaRo
Imports ClosedXML.Excel
Imports System.IO
Public Class ctrReportes

#Region "Variables"
    Private ws As New tordaRo.Service1
    Private dtReporte As DataTable
    Private Cargando As Boolean = True
    ''' <summary>
    ''' Columns that only echo the filters for the report header (or carry the request fields of
    ''' the summary and deposit types); the grid and the exported file leave them out.
    ''' </summary>
    Private ReadOnly ColumnasEncabezado() As String = {"FechaInicio", "FechaFin", "FacturaInicio", "FacturaFin", "TipoReporte",
        "NombreEstacionFactura", "ClienteFactura", "ClienteEnc", "FechaIniEnc", "FechaFinEnc", "FacturaIniEnc", "FacturaFinEnc",
        "dblFacturaIni", "dblFacturaFin", "datFechaIni", "datFechaFin", "intCliente", "intEstatus", "Ord", "intZona"}
#End Region

#Region "Funciones Privadas"
    ''' <summary>
    ''' Fills the filters the first time the screen shows: the user's series (plus "Todas" when the
    ''' user sees every series), the statuses (their index is the intEstatus sent), the report
    ''' types and the zones and stations of the series. The dates start at the current month.
    ''' </summary>
    Private Sub ctrReportes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cboSerie.Items.Add(modGlobal.LetraFolio)
        If BitTodasLetras.GetValueOrDefault Then cboSerie.Items.Add("Todas")
        cboSerie.SelectedIndex = 0
        cboEstatus.Items.AddRange(New Object() {"Todos", "Activos", "Cancelados"})
        cboEstatus.SelectedIndex = 0
        cboTipoReporte.Items.AddRange(New Object() {"Detallado", "Resumido por cliente", "Por depósito"})
        cboTipoReporte.SelectedIndex = 0
        dtpFechaIni.Value = Today.AddDays(1 - Today.Day)
        dtpFechaFin.Value = Today
        txtFolioIni.Text = 0
        txtFolioFin.Text = 0
        txtCliente.Text = 0
        Try
            Dim dtZonas As DataTable = CType(ParentForm, frmPrincipal).Convertir_A_Datatable(ws.ObtenZonas(modGlobal.LetraFolio, BitTodasLetras.GetValueOrDefault))
            dtZonas.Rows.InsertAt(dtZonas.NewRow, 0)
            dtZonas.Rows(0)("intZona") = 0
            dtZonas.Rows(0)("strDescripcion") = "Todas"
            cboZona.DisplayMember = "strDescripcion"
            cboZona.ValueMember = "intZona"
            cboZona.DataSource = dtZonas
            Cargando = False
            LlenaEstaciones()
        Catch ex As Exception
            Cargando = False
            MsgBox("Error al cargar las zonas: " & ex.Message, MsgBoxStyle.Critical, "Reporte de recibos")
        End Try
    End Sub

    ''' <summary>
    ''' Lists the stations of the chosen zone (all of them for zone 0) after a "Todas" entry.
    ''' </summary>
    Private Sub LlenaEstaciones()
        Dim dtEstaciones As DataTable = CType(ParentForm, frmPrincipal).Convertir_A_Datatable(ws.ObtenEstacionesv2(modGlobal.LetraFolio, BitTodasLetras.GetValueOrDefault, cboZona.SelectedValue))
        dtEstaciones.Rows.InsertAt(dtEstaciones.NewRow, 0)
        dtEstaciones.Rows(0)("Reg") = 0
        dtEstaciones.Rows(0)("Nombre_C") = "Todas"
        cboEstacion.DisplayMember = "Nombre_C"
        cboEstacion.ValueMember = "Reg"
        cboEstacion.DataSource = dtEstaciones
    End Sub

    Private Sub cboZona_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboZona.SelectedIndexChanged
        If Cargando Then Exit Sub
        Try
            LlenaEstaciones()
        Catch ex As Exception
            MsgBox("Error al cargar las estaciones: " & ex.Message, MsgBoxStyle.Critical, "Reporte de recibos")
        End Try
    End Sub

    Private Sub txtNumero_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFolioIni.KeyPress, txtFolioFin.KeyPress, txtCliente.KeyPress
        ' Allows only digits and control keys such as Backspace.
        If Char.IsNumber(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Asks the server for the report type chosen. Blank or 0 boxes and the "Todas"/"Todos"
    ''' entries send 0 or "", which the server reads as no filter; the dates go as yyyy-MM-dd. A
    ''' reference switches the detailed report to ListadoFacturasReferencia.
    ''' </summary>
    Private Function ConsultaReporte() As DataTable
        Dim Serie As String = If(cboSerie.SelectedIndex = 0, cboSerie.Text, "")
        Dim FolioIni As Integer = Val(txtFolioIni.Text)
        Dim FolioFin As Integer = Val(txtFolioFin.Text)
        Dim Cliente As Integer = Val(txtCliente.Text)
        Dim Zona As Integer = cboZona.SelectedValue
        Dim Estacion As Integer = cboEstacion.SelectedValue
        Select Case cboTipoReporte.SelectedIndex
            Case 1
                Dim Datos As New tordaRo.clsListadoFacturasResumido
                With Datos
                    .strLetraFolio = Serie
                    .dblFacturaIni = FolioIni
                    .dblFacturaFin = FolioFin
                    .datFechaIni = Format(dtpFechaIni.Value, "yyyy-MM-dd")
                    .datFechaFin = Format(dtpFechaFin.Value, "yyyy-MM-dd")
                    .intCliente = Cliente
                    .intEstatus = cboEstatus.SelectedIndex
                    .intZona = Zona
                End With
                Return CType(ParentForm, frmPrincipal).Convertir_A_Datatable(ws.ListadoFacturasResumido(Datos))
            Case 2
                Dim Datos As New tordaRo.clsListadoFacturasDeposito
                With Datos
                    .strLetraFolio = Serie
                    .dblFacturaIni = FolioIni
                    .dblFacturaFin = FolioFin
                    .datFechaIni = Format(dtpFechaIni.Value, "yyyy-MM-dd")
                    .datFechaFin = Format(dtpFechaFin.Value, "yyyy-MM-dd")
                    .intCliente = Cliente
                    .intEstatus = cboEstatus.SelectedIndex
                    .intZona = Zona
                End With
                Return CType(ParentForm, frmPrincipal).Convertir_A_Datatable(ws.ListadoFacturasDeposito(Datos))
            Case Else
                Dim Datos As New tordaRo.clsListadoFacturasReferenciaEntrada
                With Datos
                    .strLetraFolio = Serie
                    .dblFacturaIni = FolioIni
                    .dblFacturaFin = FolioFin
                    .datFechaIni = Format(dtpFechaIni.Value, "yyyy-MM-dd")
                    .datFechaFin = Format(dtpFechaFin.Value, "yyyy-MM-dd")
                    .intCliente = Cliente
                    .intEstatus = cboEstatus.SelectedIndex
                    .strReferencia = txtReferencia.Text.Trim
                    .intZona = Zona
                    .NoEmpresa = Estacion
                    .NombreEstacionFactura = If(Estacion = 0, "", cboEstacion.Text)
                    .ClienteFactura = If(Cliente = 0, "", Cliente.ToString)
                End With
                If Datos.strReferencia = "" Then
                    Return CType(ParentForm, frmPrincipal).Convertir_A_Datatable(ws.ListadoFacturas(Datos))
                End If
                Return CType(ParentForm, frmPrincipal).Convertir_A_Datatable(ws.ListadoFacturasReferencia(Datos))
        End Select
    End Function

    ''' <summary>
    ''' Shows the path chosen in the save dialog; Exportar writes the file there.
    ''' </summary>
    Private Sub SeleccionaArchivo()
        sfdArchivo.FileName = "ReporteRecibos_" & Format(Now, "yyyyMMdd") & ".xlsx"
        If sfdArchivo.ShowDialog() = DialogResult.OK Then
            txtArchivo.Text = sfdArchivo.FileName
        End If
    End Sub

    Private Sub btnArchivo_Click(sender As Object, e As EventArgs) Handles btnArchivo.Click
        SeleccionaArchivo()
    End Sub
#End Region

#Region "Metodos"
    ''' <summary>
    ''' Button Generar: checks the ranges, then shows the receipts that match the filters.
    ''' </summary>
    Public Sub Generar()
        If dtpFechaIni.Value.Date > dtpFechaFin.Value.Date Then
            MsgBox("La fecha inicial no puede ser mayor a la fecha final", MsgBoxStyle.Exclamation, "Reporte de recibos")
            Exit Sub
        End If
        If Val(txtFolioFin.Text) > 0 And Val(txtFolioIni.Text) > Val(txtFolioFin.Text) Then
            MsgBox("El folio inicial no puede ser mayor al folio final", MsgBoxStyle.Exclamation, "Reporte de recibos")
            Exit Sub
        End If
        Try
            dtReporte = ConsultaReporte()
            dgvReporte.DataSource = dtReporte
            For Each Col As DataGridViewColumn In dgvReporte.Columns
                Col.Visible = Not ColumnasEncabezado.Contains(Col.DataPropertyName)
            Next
            lblRegistros.Text = dtReporte.Rows.Count & " registros."
            If dtReporte.Rows.Count = 0 Then
                MsgBox("No se encontraron recibos con los filtros indicados", MsgBoxStyle.Information, "Reporte de recibos")
            End If
        Catch ex As Exception
            MsgBox("Error al generar el reporte: " & ex.Message, MsgBoxStyle.Critical, "Reporte de recibos")
        End Try
    End Sub

    ''' <summary>
    ''' Button Exportar: writes the columns shown of the last report to an Excel file at the path
    ''' in Archivo (asked for with the save dialog when it is blank).
    ''' </summary>
    Public Sub Exportar()
        If dtReporte Is Nothing OrElse dtReporte.Rows.Count = 0 Then
            MsgBox("Genere un reporte con información antes de exportar", MsgBoxStyle.Exclamation, "Exportar reporte")
            Exit Sub
        End If
        If txtArchivo.Text.Trim = "" Then SeleccionaArchivo()
        If txtArchivo.Text.Trim = "" Then Exit Sub
        ' ClosedXML saves only by the .xlsx extension.
        If Path.GetExtension(txtArchivo.Text.Trim).ToLower <> ".xlsx" Then txtArchivo.Text = txtArchivo.Text.Trim & ".xlsx"
        Try
            Dim Columnas() As String = dgvReporte.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).Select(Function(c) c.DataPropertyName).ToArray
            Dim wbook As New XLWorkbook
            wbook.Worksheets.Add(dtReporte.DefaultView.ToTable(False, Columnas), "Recibos")
            wbook.SaveAs(txtArchivo.Text.Trim)
            MsgBox("Reporte exportado en " & txtArchivo.Text.Trim, MsgBoxStyle.Information, "Exportar reporte")
        Catch ex As Exception
            MsgBox("Error al exportar el reporte: " & ex.Message, MsgBoxStyle.Critical, "Exportar reporte")
        End Try
    End Sub
#End Region

End Class

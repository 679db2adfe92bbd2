Imports LorsaNix.tordaRo
Imports System.IO
Public Class usrBusquedaSaldos

#Region "Variables"
    Private ws As New tordaRo.Service1
    Private ClaveDocumento As String = ""
    Private Serie As String = ""
    Private FolioBuscado As Integer = 0
    Private dtRecibos As New DataTable
#End Region

    Public Event ImprimirRecibo(ByVal dt As System.Data.DataTable, ByVal ruta As String)
    Public Event Nuevo()
    Public Event Consulta()
    Public Event ConsultaCancelacion()

#Region "Funciones Privadas"
    Private Sub usrBusquedaSaldos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Limpiar()
    End Sub

    ''' <summary>
    ''' Back to the search: the user's series (editable only for a user who sees every series), no
    ''' folio and no receipts.
    ''' </summary>
    Private Sub Limpiar()
        txtSerie.Text = modGlobal.LetraFolio
        txtSerie.ReadOnly = Not BitTodasLetras.GetValueOrDefault
        txtFolio.Text = ""
        lblDocumento.Text = ""
        ClaveDocumento = ""
        Serie = ""
        FolioBuscado = 0
        dtRecibos = New DataTable
        dgvRecibos.DataSource = Nothing
    End Sub

    Private Sub txtFolio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFolio.KeyPress
        ' Allows only digits and control keys such as Backspace.
        If Char.IsNumber(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtFolio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFolio.KeyDown
        If e.KeyData = Keys.Enter Then Buscar()
    End Sub

    Private Sub btnBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click
        Buscar()
    End Sub

    Private Sub Buscar()
        If Not IsNumeric(txtFolio.Text) OrElse Val(txtFolio.Text) <= 0 Then
            MsgBox("Ingrese un folio válido", MsgBoxStyle.Exclamation, "Reimpresión de recibos")
            txtFolio.Focus()
            Exit Sub
        End If
        Try
            Consultar(txtSerie.Text.Trim.ToUpper, Val(txtFolio.Text))
        Catch ex As Exception
            MsgBox("Error al consultar los recibos: " & ex.Message, MsgBoxStyle.Critical, "Reimpresión de recibos")
        End Try
    End Sub

    ''' <summary>
    ''' Shows every receipt saved in the same batch as Serie-Folio, each with its status. With any
    ''' receipt still active the screen offers cancelling (ConsultaCancelacion), otherwise only
    ''' reprinting (Consulta).
    ''' </summary>
    Private Sub Consultar(ByVal LetraSerie As String, ByVal Folio As Integer)
        Dim Recibos() As tordaRo.clsConsultaRecibo = ws.ConsultaRecibos(LetraSerie, Folio)
        If Recibos.Length = 0 Then
            MsgBox("No existe el recibo " & LetraSerie & "-" & Folio, MsgBoxStyle.Exclamation, "Reimpresión de recibos")
            txtFolio.Focus()
            Exit Sub
        End If
        Serie = LetraSerie
        FolioBuscado = Folio
        ClaveDocumento = ws.ObtieneClaveDocumento(LetraSerie, Folio)
        dtRecibos = New DataTable
        dtRecibos.Columns.Add("Folio", GetType(Integer))
        dtRecibos.Columns.Add("Cliente", GetType(Integer))
        dtRecibos.Columns.Add("Nombre", GetType(String))
        dtRecibos.Columns.Add("Fecha", GetType(Date))
        dtRecibos.Columns.Add("Total", GetType(Decimal))
        dtRecibos.Columns.Add("Referencia", GetType(String))
        dtRecibos.Columns.Add("Estatus", GetType(String))
        Dim Activos As Integer = 0
        For Each r As tordaRo.clsConsultaRecibo In Recibos
            Dim Factura As tordaRo.clsObtenFactura = ws.ObtenFactura(LetraSerie, r.dblFactura)
            ' Estatus 1 is an active receipt; any other value is a cancelled one.
            If Factura.Estatus = 1 Then Activos += 1
            dtRecibos.Rows.Add(r.dblFactura, r.intCliente, r.Nombre, r.datFecha, r.dblTotal, Factura.Referencia, If(Factura.Estatus = 1, "ACTIVO", "CANCELADO"))
        Next
        dgvRecibos.DataSource = dtRecibos
        lblDocumento.Text = "Documento " & ClaveDocumento & ": " & Recibos.Length & " recibos, " & Activos & " activos."
        If Activos > 0 Then
            RaiseEvent ConsultaCancelacion()
        Else
            RaiseEvent Consulta()
        End If
    End Sub
#End Region

#Region "Metodos"
    ''' <summary>
    ''' Button Regresar: back to the search with no buttons.
    ''' </summary>
    Public Sub Inicio()
        Limpiar()
        txtFolio.Focus()
        RaiseEvent Nuevo()
    End Sub

    ''' <summary>
    ''' Button Reimprimir: prints the receipts shown with the same report and data as a saved batch.
    ''' </summary>
    Public Sub Reimprimir()
        Try
            Dim dtImpresion As DataTable = Nothing
            For Each Fila As DataRow In dtRecibos.Rows
                Dim dt As DataTable = CType(ParentForm, frmPrincipal).Convertir_A_Datatable(ws.BuscarDatosFactura(999, Serie, Fila("Folio")))
                If dtImpresion Is Nothing Then dtImpresion = dt.Clone
                For Each Partida As DataRow In dt.Rows
                    dtImpresion.ImportRow(Partida)
                Next
            Next
            dtImpresion.TableName = "dsDatos"
            RaiseEvent ImprimirRecibo(dtImpresion, Path.Combine(modGlobal.cfg.RutaReportes, "rptReciboSaldos_RALROTRA.rdlc"))
        Catch ex As Exception
            MsgBox("Error al reimprimir los recibos: " & ex.Message, MsgBoxStyle.Critical, "Reimpresión de recibos")
        End Try
    End Sub

    ''' <summary>
    ''' Button Cancelar: after a Yes, cancels the active receipts shown and their batch document,
    ''' then shows them again with their new status.
    ''' </summary>
    Public Sub CancelarRecibos()
        If MsgBox("¿Desea cancelar los recibos activos del folio " & Serie & "-" & FolioBuscado & "?", MsgBoxStyle.YesNo, "Cancelación de recibos") <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        Try
            For Each Fila As DataRow In dtRecibos.Rows
                If Fila("Estatus") = "ACTIVO" Then ws.CancelaRecibo(Serie, Fila("Folio"))
            Next
            If ClaveDocumento <> "" Then ws.CancelaDocumentoRecibos(ClaveDocumento, Serie)
            MsgBox("Recibos cancelados correctamente", MsgBoxStyle.Information, "Cancelación de recibos")
            Consultar(Serie, FolioBuscado)
        Catch ex As Exception
            MsgBox("Error al cancelar los recibos: " & ex.Message, MsgBoxStyle.Critical, "Cancelación de recibos")
        End Try
    End Sub
#End Region

End Class

' A user control that records balance top-ups for a batch of clients through the ws service and
' then writes invoices, a receipt document and one accounting entry. Inicio loads four lookup
' tables and the IVA rate, then Comienza clears the form and fetches a folio. Each client code is
' checked by CargaDatosCliente, and Enter moves focus field by field until Agregar splits the
' amount and adds a grid row. Guardar, on F9, turns every row into an invoice, then can raise
' EnviaCorreo and ImprimirRecibo before resetting. ws must be set, and ParentForm must be a
' frmPrincipal, before Inicio runs.
Imports LorsaNix.tordaRo
Imports RG.Controls
Imports System.IO
Public Class ctrSaldos

#Region "Variables"
    ''' <summary>
    ''' Set by Validaciones at its first failing check; Agregar raises it through Mensaje.
    ''' </summary>
    Private MensajeError As String
    ''' <summary>
    ''' Commission percentage of the last client loaded by CargaDatosCliente; Agregar divides it by
    ''' 100.
    ''' </summary>
    Private Comision As Decimal
    ''' <summary>
    ''' Used as a fraction as it comes from the service (SubTotal = amount / (1 + PorcentajeIVA)),
    ''' not divided by 100 like Comision.
    ''' </summary>
    Private PorcentajeIVA As Decimal
    ''' <summary>
    ''' These four are rebuilt from the grid by ObtieneSumas. During Agregar, TotalGeneral also
    ''' holds the pending row's amount so the ficha check can see it.
    ''' </summary>
    Private TotalSubTotal As Decimal
    Private TotalComision As Decimal
    Private TotalIVA As Decimal
    Private TotalGeneral As Decimal
    ''' <summary>
    ''' Holds the last number passed to CargaDatosCliente, even one that was rejected; Agregar takes
    ''' the row's client from here, not from txtClave.
    ''' </summary>
    Private ClaveClienteValida As Integer
    ''' <summary>
    ''' The lookup tables are filled by Inicio and read by PintaAyuda and BuscaValor, which pick one
    ''' by an index from 0 to 4.
    ''' </summary>
    Private dtbancos As New DataTable
    Private dtpelnorix As New DataTable
    Private dtTiposPago As New DataTable
    Private dtTiposCuenta As New DataTable
    ''' <summary>
    ''' The first client loaded after Limpiar fixes this RFC; every later client in the batch must
    ''' have the same one.
    ''' </summary>
    Private RFCCliente As String
    ''' <summary>
    ''' Built from Now by Comienza; it groups the batch's invoices when Guardar calls
    ''' InsertaDocumentoRecibos.
    ''' </summary>
    Private ClaveDocumento As String = ""
#End Region

    ''' <summary>
    ''' ImprimirRecibo and EnviaCorreo carry the merged invoice rows as a table named "dsDatos",
    ''' plus the report path.
    ''' </summary>
    Public Event ImprimirRecibo(ByVal dt As System.Data.DataTable, ByVal ruta As String)
    Public Event EnviaCorreo(ByVal datos As System.Data.DataTable, ByVal RutaReporte As String, ByVal NombreArchivo As String, ByVal Destinatarios As List(Of String))
    Public Event Mensaje(ByVal msg As String)
    Public Event Consulta()
    Public Event Nuevo_Inicio()

    ''' <summary>
    ''' Chooses the query in BuscarDatos. Buscar receives it as an Integer, so 1 means
    ''' Nombre_Cliente.
    ''' </summary>
    Public Enum Tipos
        Numero_Cliente = 0
        Nombre_Cliente = 1

    End Enum


#Region "Propiedades"

    Public Property ws As LorsaNix.tordaRo.Service1
#End Region

#Region "Funciones Privadas"
    ''' <summary>
    ''' Restores every field to its empty default. It also clears the grid and RFCCliente, so a new
    ''' batch may start with any client group.
    ''' </summary>
    Private Sub Limpiar()
        lblFecha.Text = Format(Now, "yyyy-MM-dd HH:mm:ss")
        ' Shows "000000" until Comienza puts in the real folio.
        lblFolio.Text = "0".PadLeft(6, "0")
        lblSerie.Text = modGlobal.LetraFolio
        txtClave.Text = 0
        txtnombre.Text = ""
        txtCorreo.Text = ""
        lblFacturaUlt.Text = "0-0"
        lblFechaUlt.Text = Format(Now, "yyyy-MM-dd HH:mm:ss")
        lblRefUlt.Text = ""
        lblMontoUlt.Text = "0"
        txtTipo.Text = 0
        lblDescTipo.Text = ""
        txtBanco.Text = 0
        lblNomBanco.Text = ""
        txtBancoDep.Text = 0
        lblNomBancoDep.Text = ""
        dtFecha.Value = Now
        txtFicha.Text = 0
        txtCuenta.Text = ""
        txtReferencia.Text = ""
        txtMonto.Text = 0
        txtctaPoliza.Text = ""
        lblctaPoliza.Text = ""
        lblSaldo.Text = 0
        ListBox1.Items.Clear()
        dgResumen.Rows.Clear()
        txtSubTotal.Text = 0
        txtComision.Text = 0
        txtIVA.Text = 0
        txtTotal.Text = 0
        RFCCliente = ""


    End Sub

    Private Sub Comienza()

        Limpiar()
        ' The service's next folio for the series is padded to six digits, e.g. 42 becomes
        ' "000042".
        lblFolio.Text = ws.ObtenFolio(lblSerie.Text).ToString.PadLeft(6, "0")
        ClaveDocumento = Format(Now, "yyyyHHMMddmmss")

    End Sub

    ''' <summary>
    ''' Each table is rebuilt from a service call through frmPrincipal.Convertir_A_Datatable. The
    ''' CType throws if the control is not hosted in a frmPrincipal.
    ''' </summary>
    Public Sub Inicio()
        dtbancos = New DataTable
        dtpelnorix = New DataTable
        dtTiposPago = New DataTable
        dtTiposCuenta = New DataTable
        dtbancos = CType(ParentForm, frmPrincipal).Convertir_A_Datatable(ws.ObtenBancos)
        dtpelnorix = CType(ParentForm, frmPrincipal).Convertir_A_Datatable(ws.ObtenPelnoRix)
        dtTiposPago = CType(ParentForm, frmPrincipal).Convertir_A_Datatable(ws.ObtenTiposPago)
        dtTiposCuenta = CType(ParentForm, frmPrincipal).Convertir_A_Datatable(ws.ObtenTiposCuenta)
        Comienza()
        PorcentajeIVA = ws.ObtenIVA
        txtClave.Focus()
    End Sub

    Public Sub Nuevo()
        Comienza()
    End Sub

    ''' <summary>
    ''' Fills the help list for the field that has focus. Tipo 0 lists banks and 2 lists payment
    ''' types as "code - name"; 1 lists deposit accounts and 3 lists account types as "code -
    ''' name|account".
    ''' </summary>
    Private Sub PintaAyuda(ByVal Tipo As Integer)
        ListBox1.Items.Clear()
        Dim Lista As New List(Of String)
        Dim res As String
        Select Case Tipo
            Case 0
                For Each dtR As DataRow In dtbancos.Rows
                    res = dtR("Banco") & " - " & dtR("NombreBanco")

                    Lista.Add(res)
                Next

            Case 1
                For Each dtR As DataRow In dtpelnorix.Rows
                    res = dtR("IDBanco") & " - " & dtR("Nombre") & "|" & dtR("Cuenta")
                    Lista.Add(res)
                Next

            Case 2
                For Each dtR As DataRow In dtTiposPago.Rows
                    res = dtR("TipoPago") & " - " & dtR("Nombre")
                    Lista.Add(res)
                Next

            Case 3
                For Each dtR As DataRow In dtTiposCuenta.Rows
                    ' Resultado is a single "code-name-account" string, e.g. "101-Caja-Efectivo"
                    ' shows as "101 - Caja|Efectivo". A value with fewer than two hyphens throws,
                    ' and parts after the third are dropped.
                    res = dtR("Resultado").ToString.Split("-")(0) & " - " & dtR("Resultado").ToString.Split("-")(1) & "|" & dtR("Resultado").ToString.Split("-")(2)
                    Lista.Add(res)
                Next

        End Select
        For Each d As String In Lista
            ListBox1.Items.Add(d)
        Next


    End Sub

    ''' <summary>
    ''' Scans the chosen table and returns the first match. Case 0 and case 2 return a name, case 1
    ''' and case 3 return "name|account", and case 4 maps an account back to its IDBanco. A missing
    ''' match or any exception inside the loop gives "", which Validaciones and Guardar treat as an
    ''' unselected code.
    ''' </summary>
    Private Function BuscaValor(ByVal Tipo As Integer, ByVal Valor As Integer) As String
        Dim Res As String = ""
        Try
            Select Case Tipo
                Case 0
                    For Each dtR As DataRow In dtbancos.Rows
                        If dtR("Banco") = Valor Then
                            Res = dtR("NombreBanco")
                            Exit For
                        End If
                    Next
                Case 1
                    For Each dtR As DataRow In dtpelnorix.Rows
                        If dtR("IDBanco") = Valor Then
                            Res = dtR("Nombre") & "|" & dtR("Cuenta")
                            Exit For
                        End If
                    Next
                Case 2
                    For Each dtR As DataRow In dtTiposPago.Rows
                        If dtR("TipoPago") = Valor Then
                            Res = dtR("Nombre")
                            Exit For
                        End If
                    Next
                Case 3
                    For Each dtR As DataRow In dtTiposCuenta.Rows
                        If dtR("Resultado").ToString.Split("-")(0) = Valor Then
                            Res = dtR("Resultado").ToString.Split("-")(1) & "|" & dtR("Resultado").ToString.Split("-")(2)
                            Exit For
                        End If
                    Next
                Case 4
                    For Each dtR As DataRow In dtpelnorix.Rows
                        If dtR("Cuenta") = Valor Then
                            Res = dtR("IDBanco")
                            Exit For
                        End If
                    Next

            End Select
        Catch ex As Exception

        End Try
       
        Return Res
    End Function

#End Region

#Region "Metodos Kepress"
    ''' <summary>
    ''' F9 saves the batch, F8 opens the client search and Enter loads the typed code.
    ''' </summary>
    Private Sub txtClave_keydown(sender As Object, e As KeyEventArgs) Handles txtClave.KeyDown
        If e.KeyData = Keys.F9 Then Guardar()
        If e.KeyData = Keys.F8 Then
            ' Focus moves before the search, so the payment-type help is already showing when the
            ' dialog closes.
            txtTipo.Focus()
            Dim Filtros As New List(Of String)
            Filtros.Add("NombreCliente")
            Buscar(Filtros, "ClaveCliente", 1, "ClaveCliente")
            RaiseEvent Consulta()
        End If

        If e.KeyData = Keys.Enter Then

            txtTipo.Focus()
            ' The check comes first because CargaDatosCliente converts its argument to Integer.
            If IsNumeric(txtClave.Text) Then
                CargaDatosCliente(txtClave.Text)
                RaiseEvent Consulta()
            Else
                MsgBox("Cliente No Valido")
                txtClave.Focus()
            End If

        End If
    End Sub

    ''' <summary>
    ''' One filter shared by four code boxes lets through only digits and control keys such as
    ''' Backspace. txtctaPoliza is not in the list.
    ''' </summary>
    Private Sub txtClave_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtClave.KeyPress, _
       txtBancoDep.KeyPress, txtBanco.KeyPress, txtTipo.KeyPress

        If Char.IsNumber(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub txtTipo_GotFocus(sender As Object, e As EventArgs) Handles txtTipo.GotFocus
        PintaAyuda(2)
    End Sub
    Private Sub txtTipo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTipo.KeyDown
        If e.KeyData = Keys.Enter Then
            ' Val gives 0 for empty or non-numeric text, so that case looks up code 0.
            lblDescTipo.Text = BuscaValor(2, Val(txtTipo.Text))
            txtctaPoliza.Focus()
        End If
    End Sub

    Private Sub txtTipo_LostFocus(sender As Object, e As EventArgs) Handles txtTipo.LostFocus
        ' Repeating the lookup on LostFocus keeps the label right when the user leaves by Tab or
        ' the mouse instead of Enter.
        lblDescTipo.Text = BuscaValor(2, Val(txtTipo.Text))
    End Sub
    Private Sub txtctaPoliza_GotFocus(sender As Object, e As EventArgs) Handles txtctaPoliza.GotFocus
        PintaAyuda(3)
    End Sub
    Private Sub txtctaPoliza_KeyDown(sender As Object, e As KeyEventArgs) Handles txtctaPoliza.KeyDown
        If e.KeyData = Keys.Enter Then
            Try
                ' The Try is needed because the text is converted to BuscaValor's Integer
                ' parameter before BuscaValor's own Catch can act. Non-numeric text throws here
                ' and leaves the label as it was.
                lblctaPoliza.Text = BuscaValor(3, txtctaPoliza.Text)
            Catch ex As Exception

            End Try
            txtBanco.Focus()
        End If
    End Sub

    Private Sub txtctaPoliza_LostFocus(sender As Object, e As EventArgs) Handles txtctaPoliza.LostFocus
        Try
            lblctaPoliza.Text = BuscaValor(3, txtctaPoliza.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtbanco_GotFocus(sender As Object, e As EventArgs) Handles txtBanco.GotFocus
        PintaAyuda(0)
    End Sub
    Private Sub txtbanco_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBanco.KeyDown
        If e.KeyData = Keys.Enter Then
            lblNomBanco.Text = BuscaValor(0, Val(txtBanco.Text))
            txtBancoDep.Focus()
        End If
    End Sub

    Private Sub txtBanco_LostFocus(sender As Object, e As EventArgs) Handles txtBanco.LostFocus
        lblNomBanco.Text = BuscaValor(0, Val(txtBanco.Text))
    End Sub

    Private Sub txtbancodep_GotFocus(sender As Object, e As EventArgs) Handles txtBancoDep.GotFocus
        PintaAyuda(1)
    End Sub
    Private Sub txtbancodep_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBancoDep.KeyDown
        If e.KeyData = Keys.Enter Then
            lblNomBancoDep.Text = BuscaValor(1, Val(txtBancoDep.Text))
            dtFecha.Focus()
        End If
    End Sub
    Private Sub txtBancoDep_LostFocus(sender As Object, e As EventArgs) Handles txtBancoDep.LostFocus
        lblNomBancoDep.Text = BuscaValor(1, Val(txtBancoDep.Text))
        ' The help list is emptied because the next stop, dtFecha, has no help.
        ListBox1.Items.Clear()
    End Sub
    Private Sub dtFecha_KeyDown(sender As Object, e As KeyEventArgs) Handles dtFecha.KeyDown
        If e.KeyData = Keys.Enter Then
            txtFicha.Focus()
        End If
    End Sub
    Private Sub txtFicha_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFicha.KeyDown
        If e.KeyData = Keys.Enter Then
            txtCuenta.Focus()
        End If
    End Sub
    Private Sub txtCuenta_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCuenta.KeyDown
        If e.KeyData = Keys.Enter Then
            txtReferencia.Focus()
        End If
    End Sub

    Private Sub txtReferencia_KeyDown(sender As Object, e As KeyEventArgs) Handles txtReferencia.KeyDown
        If e.KeyData = Keys.Enter Then
            txtMonto.Focus()
        End If
    End Sub
    Private Sub txtMonto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMonto.KeyDown
        If e.KeyData = Keys.Enter Then
            ' The code is reset whether or not Agregar accepted the row.
            Agregar()
            txtClave.Text = 0
            txtClave.Focus()
        End If
    End Sub

    Private Sub txtMonto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtMonto.KeyPress
        ' Punctuation is allowed so a decimal point can be typed. Agregar's IsNumeric check
        ' rejects any other text.
        If Char.IsNumber(e.KeyChar) Or Char.IsControl(e.KeyChar) Or Char.IsPunctuation(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
#End Region
#Region "Buscador"
    ''' <summary>
    ''' A new dialog is made by each Buscar call; WithEvents lets busqueda_Buscar receive its Buscar
    ''' event.
    ''' </summary>
    Public WithEvents Busqueda As frmBuscar
    Private _Filtro As String

    Private Sub busqueda_Buscar(ByVal Filtro As String, ByVal Tipo As Integer) Handles Busqueda.Buscar
        _Filtro = Filtro
        ' A request that arrives while a search is running is dropped, not queued. The Tipo
        ' argument is not used; _TipoBusqueda from Buscar decides the query.
        If BackgroundWorker1.IsBusy <> True Then
            ' Start the asychronous operation.
            Busqueda.Cargando = True
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub
    ''' <summary>
    ''' This runs on a worker thread and only fills dtB. RunWorkerCompleted hands dtB to the dialog
    ''' on the UI thread.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        dtB = New DataTable
        dtB = BuscarDatos(_Filtro, _TipoBusqueda)
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Busqueda.Datos = dtB
        Busqueda.Cargando = False
    End Sub
    Private dtB As New DataTable
    Private _TipoBusqueda As Tipos
    ''' <summary>
    ''' Only Nombre_Cliente reaches the service. Every other value ends with an empty table.
    ''' </summary>
    Private Function BuscarDatos(ByVal valor As String, ByVal TipoBusqueda As Tipos) As DataTable
        Select Case TipoBusqueda
            Case Is = Tipos.Numero_Cliente


            Case Is = Tipos.Nombre_Cliente
                Return CType(ParentForm, frmPrincipal).Convertir_A_Datatable(ws.BuscaCliente(valor))

        End Select
        Return New DataTable
    End Function
    ''' <summary>
    ''' The previous dialog is disposed before a new one is set up. ShowDialog blocks, and only an
    ''' OK result copies the chosen ClaveCliente into txtClave and loads that client.
    ''' </summary>
    Private Sub Buscar(ByVal Filtros As List(Of String), ByVal CampoRetorno As String, ByVal Tipo As Integer, ByVal ColumnaEsconder As String)
        If Busqueda IsNot Nothing Then Busqueda.Dispose()
        Busqueda = New frmBuscar
        Busqueda.FiltroActivos = False
        Busqueda.Filtros = Filtros
        Busqueda.Campo_Retorno = CampoRetorno
        Busqueda.Columna_Esconder = ColumnaEsconder
        _TipoBusqueda = Tipo
        If Busqueda.ShowDialog() = DialogResult.OK Then
            txtClave.Text = Busqueda.Valor
            CargaDatosCliente(txtClave.Text)
        End If
    End Sub

#End Region
    ''' <summary>
    ''' ObtenSaldoCliente decides whether the client exists: an empty Nombre means no.
    ''' BuscaDatosCliente then supplies the commission and the RFC for the batch check.
    ''' </summary>
    Private Sub CargaDatosCliente(ByVal NumeroCliente As Integer)
        ClaveClienteValida = NumeroCliente
        ' The name is cleared first, so a rejected client fails "Valide el cliente" in Agregar.
        txtnombre.Text = ""
        Dim Info As New tordaRo.clsObtenSaldoCliente
        Info = ws.ObtenSaldoCliente(NumeroCliente)
        If Info.Nombre = "" Then
            MsgBox("El cliente no existe o no es cliente de débito")
            txtClave.Focus()
        Else
            Dim BuscaDatosCliente As tordaRo.clsBuscaDatosCliente
            BuscaDatosCliente = ws.BuscaDatosCliente(txtClave.Text)

            ' Comision is set before the RFC check, so it holds this client's value even when the
            ' check below turns the client away.
            Comision = BuscaDatosCliente.Comision
            If RFCCliente = "" Then
                RFCCliente = BuscaDatosCliente.RFC
            Else
                If RFCCliente <> BuscaDatosCliente.RFC Then
                    MsgBox("El cliente no pertenece al grupo que esta agregando")
                    txtClave.Focus()
                    Exit Sub
                End If
            End If


            lblSaldo.Text = Info.SaldoDisponible
            txtnombre.Text = Info.Nombre
            Dim Ultimo As New tordaRo.clsUltimaFactura
            Ultimo = ws.ConsultaFactura(NumeroCliente, lblSerie.Text)
            lblRefUlt.Text = Ultimo.Referencia
            lblFacturaUlt.Text = Ultimo.Factura
            lblFechaUlt.Text = Format(Ultimo.Fecha, "yyyy-MM-dd HH:mm:ss")
            lblMontoUlt.Text = Ultimo.Total

            ' Defaults from the client's last invoice are copied only while the grid is empty, so
            ' choices made for the batch's first row are not overwritten.
            If dgResumen.Rows.Count <= 0 Then
                txtBanco.Text = Ultimo.Banco
                lblNomBanco.Text = BuscaValor(0, Ultimo.Banco)
                txtTipo.Text = Ultimo.TipoPago
                lblDescTipo.Text = BuscaValor(2, Ultimo.TipoPago)
                txtCuenta.Text = Ultimo.Cuenta
                Try
                    ' Finds the deposit bank by account. If nothing matches, case 4 returns "",
                    ' the case 1 call then fails to convert "" to Integer, and the Catch sets the
                    ' code to 0 with an empty label.
                    txtBancoDep.Text = BuscaValor(4, Ultimo.CuentaDeposito)
                    lblNomBancoDep.Text = BuscaValor(1, txtBancoDep.Text)
                Catch ex As Exception
                    txtBancoDep.Text = 0
                    lblNomBancoDep.Text = ""
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each grid row becomes one GenerarFactura request. The request uses the shared header fields
    ''' and the row's client and amount without commission. The returned numbers in Lista then drive
    ''' the receipt links, the accounting entry and the report lookups.
    ''' </summary>
    Public Sub Guardar()
        If dgResumen.Rows.Count = 0 Then
            RaiseEvent Mensaje("No tiene ninguna partida agregada, por favor agregue al menos 1")
            Exit Sub
        End If
        ' A code emptied or changed to an unknown one after the rows were added blanks its label. The
        ' codes are converted and split below, the account after the invoices are written.
        If lblNomBanco.Text = "" Or lblNomBancoDep.Text = "" Or lblDescTipo.Text = "" Or lblctaPoliza.Text = "" Then
            RaiseEvent Mensaje("Seleccione un banco, un banco depósito, un tipo de pago y un tipo de cuenta para poliza")
            Exit Sub
        End If
    
        ' ListaClientes is filled in step with Lista; it supplies the mail addresses and the
        ' report name.
        Dim ListaClientes As New List(Of Integer)
        Dim Lista As New List(Of Integer)
        For Each r As DataGridViewRow In dgResumen.Rows
            Dim Factura As New tordaRo.clsGenerarFactura
            ListaClientes.Add(r.Cells("colCliente").Value)
            With Factura
                .Banco = txtBanco.Text
                .Cliente = r.Cells("colCliente").Value
                .Cuenta = txtCuenta.Text
                .FechaFactura = lblFecha.Text
                .LetraFolio = lblSerie.Text
                .MaquinaAlta = My.Computer.Name
                .Referencia = txtReferencia.Text
                .TipoPago = txtTipo.Text
                .TotalSinComision = r.Cells("colTotalSinComision").Value
                .UsuarioAlta = CType(ParentForm, frmPrincipal).Usuario
                .FechaDeposito = Format(dtFecha.Value, "yyyy-MM-dd")
                ' The label holds "Nombre|Cuenta" from BuscaValor case 1, so part 0 is the
                ' destination bank and part 1 its account.
                .BancoDestino = lblNomBancoDep.Text.Split("|")(0)
                .CuentaDestino = lblNomBancoDep.Text.Split("|")(1)
            End With
            Lista.Add(ws.GenerarFactura(Factura))
        Next
        For Each cli As Integer In Lista
            ws.InsertaDocumentoRecibos(ClaveDocumento, lblSerie.Text, cli)
        Next
        ' The whole batch gets a single entry, debiting txtTotal (the grid's summed totals) and
        ' crediting 0.
        Dim partida As New tordaRo.clsPartidaPoliza
        With partida
            .strFecha = Format(Now, "yyyy-MM-dd")
            .intPartida = 0
            .strDescripcion = lblctaPoliza.Text.Split("|")(0)
            .strCuenta = lblctaPoliza.Text.Split("|")(1)
            ' The invoice numbers are joined with a trailing hyphen, e.g. 15 and 16 give "15-16-".
            For Each v As Integer In Lista
                .strReferencia = .strReferencia & v & "-"
            Next
            .dblHaber = 0
            .dblDebe = txtTotal.Text
            .strLetraFolio = lblSerie.Text
        End With
        ws.InsertaPartidaPoliza(partida)
        MsgBox("Recarga Realizada Satisfactoriamente", MsgBoxStyle.Information, "Recarga Realizada!")
        Dim CorreosNotificar As New List(Of String)
        For Each v As Integer In ListaClientes
            Dim d() As String = ws.ObtieneCorreosAlertaSaldo(v)
            For Each c As String In d
                ' Entries that are "." or empty are skipped. Duplicates across clients are kept.
                If Trim(c) <> "." Then
                    If Not c = "" Then
                        CorreosNotificar.Add(c)
                    End If
                End If
            Next
        Next
        If CorreosNotificar.Count > 0 Then
            Dim dest As String = ""
            For Each s As String In CorreosNotificar
                dest = dest & s & vbCrLf
            Next
            If MsgBox("¿Desea enviar la notificacion a los siguientes destinatarios: " & dest & " ?", MsgBoxStyle.YesNo, "Envio Notificacion") = MsgBoxResult.Yes Then
                Dim Lista2 As New List(Of DataTable)
                For Each Numero As Integer In Lista
                    ' Each invoice's report rows are fetched again by series and number.
                    Dim dt As DataTable = CType(ParentForm, frmPrincipal).Convertir_A_Datatable(ws.BuscarDatosFactura(999, lblSerie.Text, Numero))
                    Lista2.Add(dt)
                Next
                Dim dtCorreos As New DataTable
                ' The schema comes from the first table, which exists because the grid had at
                ' least one row. Columns added by name alone are String columns, so copied values
                ' become text.
                For Each CL As DataColumn In Lista2(0).Columns
                    dtCorreos.Columns.Add(CL.ColumnName)
                Next
                For Each dtR As DataTable In Lista2
                    For Each Fila As DataRow In dtR.Rows
                        Dim FilaConjunto = dtCorreos.NewRow
                        For Each Col As DataColumn In dtCorreos.Columns
                            FilaConjunto(Col.ColumnName) = Fila(Col.ColumnName)
                        Next
                        dtCorreos.Rows.Add(FilaConjunto)
                    Next
                Next
                dtCorreos.TableName = "dsDatos"
                ' The name joins the first client and a timestamp, e.g. client 120 gives
                ' "ReciboSaldo_120_" followed by fourteen digits.
                Dim NombreReporte As String = "ReciboSaldo_" & ListaClientes(0) & "_" & Format(Now, "yyyyMMddHHmmss")
                RaiseEvent EnviaCorreo(dtCorreos, Path.Combine(modGlobal.cfg.RutaReportes, "rptReciboSaldos_RALROTRA.rdlc"), NombreReporte, CorreosNotificar)
            End If


        Else
            MsgBox("Clientes sin correos para ser notificados, por favor notifiqueles de la recarga de saldo, para evitar esto capture un correo de notificacion de aplicaicon de saldo en la informacion del cliente", MsgBoxStyle.Information, "Notificacion Saldo")
        End If

        If MsgBox("¿Desea imprimir el recibo?", MsgBoxStyle.YesNo, "Impresion de recibo") = MsgBoxResult.Yes Then
            ' The print path repeats the same fetch and merge by itself, so it works whether or
            ' not mail was sent.
            Dim Lista2 As New List(Of DataTable)
            For Each Numero As Integer In Lista
                Dim dt As DataTable = CType(ParentForm, frmPrincipal).Convertir_A_Datatable(ws.BuscarDatosFactura(999, lblSerie.Text, Numero))
                Lista2.Add(dt)
            Next

            Dim dtCorreos As New DataTable
            For Each CL As DataColumn In Lista2(0).Columns
                dtCorreos.Columns.Add(CL.ColumnName)
            Next

            For Each dtR As DataTable In Lista2
                For Each Fila As DataRow In dtR.Rows
                    Dim FilaConjunto = dtCorreos.NewRow
                    For Each Col As DataColumn In dtCorreos.Columns
                        FilaConjunto(Col.ColumnName) = Fila(Col.ColumnName)
                    Next
                    dtCorreos.Rows.Add(FilaConjunto)
                Next
            Next
            dtCorreos.TableName = "dsDatos"
            RaiseEvent ImprimirRecibo(dtCorreos, Path.Combine(modGlobal.cfg.RutaReportes, "rptReciboSaldos_RALROTRA.rdlc"))
        End If


        ClaveDocumento = ""
        ' Comienza clears the grid, fetches a new folio and sets the next batch's document key.
        Comienza()

        ' Raised after Comienza, so the host sees an empty form with a new folio.
        RaiseEvent Nuevo_Inicio()

    End Sub
  
    ''' <summary>
    ''' Example: amount 116, PorcentajeIVA 0.16 and Comision 5 give SubTotal 100, IVA 16, Comi 116 −
    ''' 116/1.05 ≈ 5.52, and an unrounded 110.476… as the last column, which Guardar sends as
    ''' TotalSinComision.
    ''' </summary>
    Private Sub Agregar()
        
        ' The amount goes into the sums below before Validaciones runs, so text that is not a
        ' number stops here.
        If Not IsNumeric(txtMonto.Text) Then
            RaiseEvent Mensaje("Ingrese un monto válido")
            Exit Sub
        End If
        Dim Cliente As String = ClaveClienteValida
        Dim Nombre As String = txtnombre.Text
        Dim PorcentajeComisionDecimal As Decimal = Comision / 100
        Dim SubTotal As Decimal = txtMonto.Text / (1 + (PorcentajeIVA))
        Dim IVA As Decimal = (SubTotal * PorcentajeIVA)
        Dim Comi As Decimal = txtMonto.Text - (txtMonto.Text / (1 + (PorcentajeComisionDecimal)))
        Dim Total As Decimal = txtMonto.Text
        ' Totals are rebuilt from the grid and the pending amount is added, so Validaciones checks
        ' the whole batch against the ficha. Example: rows totalling 300, a new 200 and a ficha of
        ' 450 are rejected.
        ObtieneSumas()
        TotalGeneral = TotalGeneral + Total

        If Validaciones() = True Then
            ' The values are positional and follow the grid's column order. The last one is stored
            ' unrounded.
            dgResumen.Rows.Add(Cliente, Nombre, Math.Round(SubTotal, 2), Math.Round(IVA, 2), Math.Round(Comi, 2), Math.Round(Total, 2), txtMonto.Text / (1 + ((Comision / 100))))
            txtClave.Text = 0
            txtClave.Focus()
            txtCorreo.Text = ""
            txtnombre.Text = ""
            lblSaldo.Text = 0
        Else
            ' Takes the pending amount back out; ObtieneSumas below rebuilds the totals from the
            ' grid in any case.
            TotalGeneral = TotalGeneral - Total
            RaiseEvent Mensaje(MensajeError)
        End If
        ObtieneSumas()


    End Sub

    ''' <summary>
    ''' Cuts digits instead of rounding, e.g. 12.3456 with 2 gives 12.34. The value's text must
    ''' contain "." followed by at least Decimales digits, or Split or Substring throws.
    ''' </summary>
    Function Truncar(ByVal Valor As Decimal, ByVal Decimales As Integer) As Decimal


        Dim valor1 As String = Valor
        Dim valor2 As String() = valor1.Split(".")
        Dim Final As String = valor2(0) & "." & valor2(1).Substring(0, Decimales)

        Return Final

    End Function

    ''' <summary>
    ''' Sums the rounded grid cells, so the totals are sums of rounded amounts. txtTotal becomes the
    ''' entry's debit in Guardar.
    ''' </summary>
    Public Sub ObtieneSumas()
        TotalSubTotal = 0
        TotalComision = 0
        TotalIVA = 0
        TotalGeneral = 0

        For Each dgr As DataGridViewRow In dgResumen.Rows
            TotalSubTotal += dgr.Cells("colSubTotal").Value
            TotalComision += dgr.Cells("colComision").Value
            TotalIVA += dgr.Cells("colIVA").Value
            TotalGeneral += dgr.Cells("colTotal").Value
        Next
        txtSubTotal.Text = TotalSubTotal
        txtIVA.Text = TotalIVA
        txtComision.Text = TotalComision
        txtTotal.Text = TotalGeneral

    End Sub

    ''' <summary>
    ''' Stops at the first failed check. Local checks run before ValidaReferencia, so the service is
    ''' called and the prompt shown only for otherwise valid input.
    ''' </summary>
    Public Function Validaciones() As Boolean
        MensajeError = ""

        If txtCuenta.Text = "" Then
            MensajeError = "Ingrese una cuenta válida"
            Return False
        End If
        If IsNumeric(txtClave.Text) = False Then
            MensajeError = "Ingrese un número de cliente correcto"
            Return False
        End If

        If txtReferencia.Text = "" Then
            MensajeError = "Ingrese un número de referencia"
            Return False
        End If

        If txtnombre.Text = "" Then
            MensajeError = "Valide el cliente"
            Return False
        End If

        If txtCuenta.Text = "" Then
            MensajeError = "Ingrese un número de cuenta"
            Return False
        End If

        If txtCuenta.Text.Length < 4 Then
            MensajeError = "Ingrese un número de cuenta de por lo menos 4 dígitos"
            Return False
        End If


        If txtFicha.Text = "" Then
            MensajeError = "Ingrese la cantidad de la ficha"
            Return False
        End If

        If IsNumeric(txtFicha.Text) = False Then
            MensajeError = "Ingrese una cantidad válida en la Ficha"
            Return False
        End If
        ' TotalGeneral already holds the pending row at this point, as Agregar added it.
        If txtFicha.Text < TotalGeneral Then
            MensajeError = "No se puede sobrepasar el total de la ficha"
            Return False
        End If

        ' A positive count means this client already has the reference; the user may still go on.
        If ws.ValidaReferencia(txtClave.Text, txtReferencia.Text) > 0 Then
            Dim Result As Boolean
            Result = MsgBox("El cliente " & txtClave.Text & " ya tiene registrada la referencia " & txtReferencia.Text & " ¿Aún así desea continuar?", MsgBoxStyle.YesNo, "Advertencia!") = MsgBoxResult.Yes
            If Result Then
            Else
                MensajeError = "No se agregó el registro"
                Return False
            End If
        End If


        ' An empty label means BuscaValor found no match for the typed code.
        If IsNumeric(txtBanco.Text) = False Or lblNomBanco.Text = "" Then
            MensajeError = "Seleccione un banco"
            Return False
        End If
        If IsNumeric(txtBancoDep.Text) = False Or lblNomBancoDep.Text = "" Then
            MensajeError = "Seleccione un banco depósito"
            Return False
        End If
        If IsNumeric(txtTipo.Text) = False Or lblDescTipo.Text = "" Then
            MensajeError = "Seleccione un tipo de pago"
            Return False
        End If
        ' This box has no keystroke filter, so its numeric check is made only here.
        If IsNumeric(txtctaPoliza.Text) = False Or lblctaPoliza.Text = "" Then
            MensajeError = "Seleccione un tipo de cuenta para poliza"
            Return False
        End If
        Return True


    End Function

End Class

' Bills a batch of invoices through the tordaRo service on a background worker while a wait dialog
' is shown. The host must fill dtFacturasDetalle, dtFacturasEncabezado and Usuario before the user
' clicks bill. DoWork reads the issuer data, sends every detail row in one call, and then handles
' each header row in turn: it resolves the client or group, inserts the header, advances the folio
' for its letter, records layouts and queues e-mails through wsFactura. RunWorkerCompleted ends
' the wait dialog, and the success message appears only when that dialog returns OK. In both
' outcomes the form then raises LimpiarCampos and Regresar so the host can reset and leave.
Imports Tools

Public Class frmFacturacion

    ''' <summary>
    ''' Raised by the back button and again at the end of every worker run, whether the run
    ''' succeeded or was cancelled.
    ''' </summary>
    Public Event Regresar()
    ''' <summary>
    ''' Raised once after each worker run, just before Regresar.
    ''' </summary>
    Public Event LimpiarCampos()
    ''' <summary>
    ''' Proxy used for every lookup, insert and folio update in DoWork.
    ''' </summary>
    Public ws As New tordaRo.Service1
    ''' <summary>
    ''' Used only to queue one e-mail send per address for each billed invoice.
    ''' </summary>
    Dim wsFact As New wsFactura.wsFactura
    ''' <summary>
    ''' A single wait form is reused across runs. Its DialogResult is set from RunWorkerCompleted.
    ''' </summary>
    Dim frmWait As New frmWait
    ''' <summary>
    ''' One row per invoice line. If it is Nothing when billing starts, the exception is caught in
    ''' DoWork and the run is cancelled.
    ''' </summary>
    Public dtFacturasDetalle As DataTable
    ''' <summary>
    ''' One row per invoice. Its intFolio and strLetraFolio must match the folios used in the detail
    ''' rows.
    ''' </summary>
    Public dtFacturasEncabezado As DataTable
    ''' <summary>
    ''' Copied into each detail row and each header as the creating user.
    ''' </summary>
    Public Usuario As String
    Dim _tipoFactura As Integer
    Dim messageSucces As New MessageBoxSucces("Facturación terminada con exito.")

    Private Sub frmFacturacion_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub btnRegresar_Click(sender As Object, e As EventArgs) Handles btnRegresar.Click
        RaiseEvent Regresar()
    End Sub

    Private Sub btnFacturar_Click(sender As Object, e As EventArgs) Handles btnFacturar.Click
        frmWait.Texto = "Facturando..."

        Try
            ' RunWorkerAsync returns at once. If the worker is still busy, it throws
            ' InvalidOperationException, which the Catch below reports.
            BackgroundWorkerFacturaEnc.RunWorkerAsync()

            ' ShowDialog blocks this handler until RunWorkerCompleted either sets DialogResult or
            ' calls Cerrar.
            If frmWait.ShowDialog() = DialogResult.OK Then
                messageSucces.StartPosition = FormStartPosition.CenterParent
                messageSucces.ShowDialog()
            End If
        Catch ex As Exception
            MessageBox.Show("Error al generar facturas: " & ex.Message)
        End Try
    End Sub

    Private Sub BackgroundWorkerFacturaEnc_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerFacturaEnc.DoWork

        Try
            Dim FacturaEnc As New tordaRo.PELRERA_FacturaEnc
            Dim FacturaDet As New tordaRo.PELRERA_FacturaDet
            Dim DatosEmisor As New tordaRo.PELRERA_ObtieneDatosEmisor
            Dim dtDatosEmisor As New DataTable
            Dim dtDatosCliente As New DataTable
            Dim dtDatosGrupo As New DataTable
            Dim dtCorreosEnvio As New DataTable

            ' Only the values from the last row survive the loop. If no rows come back, the issuer
            ' strings stay empty and PorcentajeIVA stays zero.
            dtDatosEmisor = ConvertToDataTable(ws.ObtienDatosEmisor)

            Dim RFCEmisor As String = String.Empty
            Dim NomEmisor As String = String.Empty
            Dim DirEmisor As String = String.Empty
            Dim CiudadEmisor As String = String.Empty
            Dim PorcentajeIVA As Decimal = Decimal.Zero
            Dim CPEmisor As String = String.Empty
            Dim ESEmisor As String = String.Empty

            For Each drDatosEmisor As DataRow In dtDatosEmisor.Rows
                RFCEmisor = drDatosEmisor.Item("strRFC")
                NomEmisor = CType(drDatosEmisor.Item("strNombre"), String)
                DirEmisor = drDatosEmisor.Item("strDireccionFact")
                CiudadEmisor = CType(drDatosEmisor.Item("strCiudad"), String)
                PorcentajeIVA = CType(drDatosEmisor.Item("dblPtajeIva"), Decimal)
                CPEmisor = CType(drDatosEmisor.Item("strCP"), String)
                ESEmisor = CType(drDatosEmisor.Item("strEstado"), String)

            Next

            ' All detail lines are collected here and sent in one call before any header is
            ' inserted.
            Dim listFactDet As New List(Of tordaRo.PELRERA_FacturaDet)

            For Each dr As DataRow In dtFacturasDetalle.Rows
                With FacturaDet
                    .strRFCEmpresa = RFCEmisor
                    .strLetraFolio = CType(dr.Item("strLetraFolio"), String)
                    .intNoFactura = CType(dr.Item("Folio"), Integer)
                    .intPartida = CType(dr.Item("intPartida"), Integer)
                    .intTipoProd = 1
                    .intProducto = CType(dr.Item("NoProducto"), Integer)
                    ' Letter A is a fuel line: the quantity is the litres and the station data
                    ' comes from the row. Letter B is a fixed fleet-control charge with quantity
                    ' 1. For any other letter, these fields keep the defaults of a fresh object.
                    Select Case dr.Item("strLetraFolio")
                        Case "A"
                            .intUnidad = 1
                            .dblCantidad = CType(dr.Item("Litros"), Decimal)
                            .strDescripcion = CType(dr.Item("strDescripcion"), String)
                            .ClaveEstacion = CType(dr.Item("ClaveEstacion"), String)
                            .RFC_Estacion = CType(dr.Item("RFC_Estacion"), String)
                            .NoVehiculo = CType(dr.Item("NoVehiculo"), Integer)
                        Case "B"
                            .intUnidad = 2
                            .dblCantidad = 1
                            .strDescripcion = "CARGO USO SISTEMA CONTROL DE FLOTILLA"
                            .ClaveEstacion = ""
                            .RFC_Estacion = ""
                            .NoVehiculo = 0
                    End Select
                    ' Prices and tax amounts are taken precomputed from the row. Nothing is
                    ' recalculated here.
                    .dblPrecioU = CType(dr.Item("dblPrecioU"), Decimal)
                    .dblIVA = CType(dr.Item("dblIVA"), Decimal)
                    .dblMontoIVA = CType(dr.Item("dblMontoIVA"), Decimal)
                    .dblSubtotal = CType(dr.Item("dblSubtotal"), Decimal)
                    .dblTotal = CType(dr.Item("dblTotal"), Decimal)
                    .intTransaccion = CType(dr.Item("Notransac"), Integer)
                    .NoEs = CType(dr.Item("NoEs"), Integer)
                    .Fecha = CType(dr.Item("Fecha"), Date)
                    .Usuario = Me.Usuario
                    ' Records the name of the machine running this form.
                    .Host = System.Net.Dns.GetHostName()
                    .NoCliente = CType(dr.Item("NoCliente"), Integer)
                End With
                listFactDet.Add(FacturaDet)

                ' A fresh object for each row means the next row does not write into the one just
                ' added to the list.
                FacturaDet = New tordaRo.PELRERA_FacturaDet
            Next

            Dim strResultDet As String = String.Empty
            ' The returned string is stored but never checked, so header processing goes on
            ' whatever it contains.
            strResultDet = ws.InsertaFacDet(listFactDet.ToArray)
            FacturaDet = New tordaRo.PELRERA_FacturaDet

            Dim cliente As Long
            Dim nombreCliente As String
            Dim rfcCliente As String
            Dim direccionCliente As String
            Dim ciudadCliente As String
            Dim codPostalCliente As String
            Dim tipoPagoCliente As String
            Dim cuentaPagoCliente As String
            Dim Grupo As Integer


            Dim folio As Integer
            For Each dr As DataRow In dtFacturasEncabezado.Rows
                ' These values are reset per header so a lookup that returns no rows cannot carry
                ' over the previous invoice's client data.
                nombreCliente = String.Empty
                rfcCliente = String.Empty
                direccionCliente = String.Empty
                ciudadCliente = String.Empty
                codPostalCliente = String.Empty
                tipoPagoCliente = String.Empty
                cuentaPagoCliente = String.Empty
                cliente = 0
                Grupo = 0
                folio = CType(dr.Item("intFolio"), Integer)
                ' Type 2 bills a group. The e-mails come from the group's master account, and the
                ' header's client number becomes CtaMaestra. For a type other than 1, 2 or 3, the
                ' header is still inserted with empty client fields, and dtCorreosEnvio keeps the
                ' table from the previous header.
                Select Case CType(dr.Item("TipoFact"), Integer)
                    Case 2
                        dtCorreosEnvio = ConvertToDataTable(ws.ObtieneCorreosPELRERA(ws.ObtieneCtaMaestra(dr.Item("Cliente/Grupo"))))
                        dtDatosGrupo = ConvertToDataTable(ws.ObtieneGrupoFact(CType(dr.Item("Cliente/Grupo"), Integer)))
                        For Each drDatosGrupo As DataRow In dtDatosGrupo.Rows
                            nombreCliente = CType(drDatosGrupo.Item("RazonSocial"), String)
                            rfcCliente = CType(drDatosGrupo.Item("RFC"), String)
                            direccionCliente = CType(drDatosGrupo.Item("DIRECCION"), String)
                            ' Joins the city, state and country with commas and no spaces, so the
                            ' parts a, b and c give "a,b,c".
                            ciudadCliente = CType(drDatosGrupo.Item("Ciudad") & "," & drDatosGrupo.Item("Estado") & "," & drDatosGrupo.Item("Pais"), String)
                            codPostalCliente = CType(drDatosGrupo.Item("CodPos"), String)
                            tipoPagoCliente = CType(drDatosGrupo.Item("TipoPago"), String)
                            cuentaPagoCliente = CType(drDatosGrupo.Item("CtaPago"), String)
                            cliente = CType(drDatosGrupo.Item("CtaMaestra"), Long)
                            Grupo = CType(dr.Item("Cliente/Grupo"), Integer)
                        Next
                    ' Types 1 and 3 bill a single client. Cliente/Grupo is the client number itself,
                    ' and the group comes from the client's GrupoFact.
                    Case 1, 3
                        dtCorreosEnvio = ConvertToDataTable(ws.ObtieneCorreosPELRERA(CType(dr.Item("Cliente/Grupo"), Integer)))
                        dtDatosCliente = ConvertToDataTable(ws.ObtieneCliente(CType(dr.Item("Cliente/Grupo"), Integer)))
                        For Each drDatosCliente As DataRow In dtDatosCliente.Rows
                            nombreCliente = CType(drDatosCliente.Item("Nombre"), String)
                            rfcCliente = CType(drDatosCliente.Item("RFC"), String)
                            direccionCliente = CType(drDatosCliente.Item("DIRECCION"), String)
                            ' Unlike the group branch, the country is the literal MEXICO rather
                            ' than a column value.
                            ciudadCliente = CType(drDatosCliente.Item("Ciudad") & "," & drDatosCliente.Item("Estado") & "," & "MEXICO", String)
                            codPostalCliente = CType(drDatosCliente.Item("CP"), String)
                            tipoPagoCliente = CType(drDatosCliente.Item("TipoPago"), String)
                            cuentaPagoCliente = CType(drDatosCliente.Item("strCtaPago"), String)
                            Grupo = CType(drDatosCliente.Item("GrupoFact"), Integer)
                            cliente = CType(dr.Item("Cliente/Grupo"), Long)
                            ' Empties any group table left by an earlier type-2 header.
                            dtDatosGrupo.Clear()
                            dtDatosGrupo.Dispose()
                        Next

                End Select
                With FacturaEnc
                    .intCliente = cliente
                    .strNombreCliente = nombreCliente
                    .strRFCCliente = rfcCliente
                    .strDirCliente = direccionCliente
                    .strCiudadCliente = ciudadCliente
                    .strCPCliente = codPostalCliente
                    ' The same client number goes into both intCliente and lngCliente.
                    .lngCliente = cliente
                    .strTipoPago = tipoPagoCliente
                    .strCuentaPago = cuentaPagoCliente
                    .strLetraFolio = CType(dr.Item("strLetraFolio"), String)
                    .intNoFactura = folio
                    .datFechaAlta = Date.Now
                    .strRFCEmpresa = RFCEmisor
                    .strNomEmpresa = NomEmisor
                    .strDirEmpresa = DirEmisor
                    ' Builds the issuer city the same way as the client city, with a fixed country
                    ' of Mexico.
                    .strCiudadEmpresa = CiudadEmisor & "," & ESEmisor & "," & "Mexico"
                    .strCPEmpresa = CPEmisor
                    .dblIVA = PorcentajeIVA
                    .intCFDI = 1
                    .intEstatus = 1
                    .strMaquinaAlta = System.Net.Dns.GetHostName()
                    .bitEmitida = False
                    .strSistemaOrigen = "PELRERA_InsertaFacEnc"
                    .intEstacion = 0
                    .strNomSucursal = ""
                    .strClaveSIIC = ""
                    .strDirSucursal = ""
                    .strCiudadSucursal = ""
                    .strCPSucursal = ""
                    .intEmpresa = 999
                    .dblMontoIVA = CType(dr.Item("dblMontoIVA"), Decimal)
                    .dblSubtotal = CType(dr.Item("dblSubtotal"), Decimal)
                    .dblTotal = CType(dr.Item("dblTotal"), Decimal)
                    .dblComisionMontoIVA = CType(dr.Item("IvaComision"), Decimal)
                    .dblComisionSubtotal = CType(dr.Item("SubtotalComision"), Decimal)
                    .dblComisionTotal = CType(dr.Item("TotalComision"), Decimal)
                    .strTotalLetra = CType(dr.Item("strTotalLetra"), String)
                    .strObservaciones = ""
                    .strUsuarioAlta = Usuario
                    .intGrupoFact = Grupo

                    ' Only Referencia is checked for DBNull. A null in any other column makes its
                    ' cast throw, which cancels the rest of the run.
                    If IsDBNull(dr.Item("Referencia")) Then
                        .strReferencia = ""
                    Else
                        .strReferencia = CType(dr.Item("Referencia"), String)
                    End If

                    ' Letter A takes its billing period from the row and advances the folio with
                    ' ActualizaFolio. Letter B uses the current time for both ends and calls
                    ' ActualizaFolioB. Any other letter inserts no header and updates no folio,
                    ' yet the layout and e-mail steps below still run.
                    If dr.Item("strLetraFolio") = "A" Then
                        .datInicioPeriodo = CType(dr.Item("InicioPeriodo"), Date)
                        .datFinPeriodo = CType(dr.Item("FinPeriodo"), Date)
                        ws.InsertaFacEnc(FacturaEnc)
                        ws.ActualizaFolio(folio, .strUsuarioAlta, .strMaquinaAlta)

                    ElseIf dr.Item("strLetraFolio") = "B" Then
                        .datInicioPeriodo = Date.Now
                        .datFinPeriodo = Date.Now
                        ws.InsertaFacEnc(FacturaEnc)
                        ws.ActualizaFolioB(folio, .strUsuarioAlta, .strMaquinaAlta)
                    End If

                    Dim dtLayouts As New DataTable
                    ' Looks up layouts by cliente, which for type 2 is the master account rather
                    ' than the group.
                    dtLayouts = ConvertToDataTable(ws.ObtieneLayouts(cliente))
                    If dtLayouts.Rows.Count > 0 Then
                        ' One layout object is reused for every row. All four fields are
                        ' overwritten before each insert.
                        Dim layout As New tordaRo.PELRERA_InsertEnviosLayout
                        For Each drLayout As DataRow In dtLayouts.Rows
                            With layout
                                .intLayoutID = CType(drLayout.Item("ID_Layout"), Integer)
                                .intFolio = folio
                                .strLetraFolio = FacturaEnc.strLetraFolio
                                .dtFechaInsert = Date.Now
                            End With
                            ws.InsertEnvioLayout(layout)
                        Next
                    End If

                    ' Queues one send per address, keyed by folio letter, invoice number and
                    ' issuer RFC.
                    For Each drCorreo As DataRow In dtCorreosEnvio.Rows
                        wsFact.AgregarEnvio(.strLetraFolio, .intNoFactura, drCorreo.Item("Correo"), .strRFCEmpresa)
                    Next

                End With

                ' A fresh header object for each row keeps the period and reference values from
                ' leaking into the next invoice.
                FacturaEnc = New tordaRo.PELRERA_FacturaEnc
            Next
        Catch ex As Exception
            ' The first exception stops all remaining headers. Details and headers already sent to
            ' the service are not undone here.
            MessageBox.Show("Erro al facturar: " & ex.Message)
            ' Setting Cancel makes RunWorkerCompleted see Cancelled, so the wait dialog returns
            ' Cancel and no success message is shown.
            e.Cancel = True
        End Try
    End Sub

    Private Sub BackgroundWorkerFacturaEnc_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerFacturaEnc.RunWorkerCompleted
        ' Cancelled is true only when DoWork set e.Cancel after catching an exception.
        If e.Cancelled Then
            frmWait.DialogResult = Windows.Forms.DialogResult.Cancel
        Else
            frmWait.Cerrar()
        End If
        ' Both events are raised on success and on cancel alike, so the host always resets and
        ' navigates back after a run.
        RaiseEvent LimpiarCampos()
        RaiseEvent Regresar()
    End Sub
End Class

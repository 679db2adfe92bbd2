' Runs on a BackgroundWorker and turns the marked transactions of dtTransacc into invoice headers
' and numbered detail lines. It copies the marked rows into a working table. Then, depending on
' _TipoFact, it builds A invoices either per billing group and then per remaining client (type 2,
' which type 1 also becomes) or per client only (type 3), giving them consecutive folios. When a
' client's commission is billed apart, the commission is taken out of its A invoice and put on a B
' invoice. That B invoice cites an A folio through the shared Referencias list and is added to the
' detail table as one synthetic line. Results are left in form fields: dtGroup holds every A and B
' header for preview, and dataTableFact2 holds the detail rows with folio, letter and line number.
Imports LorsaNix.FuncionesGenerales
Imports RG.Functions
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography
Imports System.Web.Services
Imports System.ComponentModel
Imports Tools
Imports SIO8Plantillas

Partial Public Class frmFacturacionTransacc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every result is written to form fields rather than returned. The only failure signal is
    ''' MsgeError, dtGroup set to Nothing and a progress report of 99. On success the method ends by
    ''' clearing Referencias and publishing dtFact as dataTableFact2.
    ''' </summary>
    Private Sub BackgroundWorkerFacturas_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerFacturas.DoWork

        ' A folios start at one more than ws.ObtieneFolio returns and are shared by groups and
        ' then clients, in that order; B folios have their own sequence from ws.ObtieneFolioB.
        ' Example: if these return 120 and 40, two groups get A - 121 and A - 122, the first
        ' client gets A - 123, and the first B invoice is B - 41.
        Dim intFolio As Long = ws.ObtieneFolio + 1
        Dim intFolioComision As Long = ws.ObtieneFolioB() + 1
        Dim dtFact As DataTable = New DataTable 'Se llena con todas las transacciones a facturar
        Dim dtFactGroup As DataTable = New DataTable 'Se llena con todas las transacciones a facturar que sean de grupo 
        Dim dtFactcliente As DataTable = New DataTable

        ' Columns added without a type are strings, so flags such as bitFacturaGrupo and
        ' bitFactComisionSeparado are stored as the text True or False. Only the Decimal, Integer
        ' and DateTime columns are summed and compared numerically below. Folio, strLetraFolio and
        ' intPartida start empty and are filled when a row is assigned to an invoice.
        dtFact.Columns.Add("Excluir") : dtFact.Columns.Add("Consecutivo") : dtFact.Columns.Add("NoEs") : dtFact.Columns.Add("Notransac") : dtFact.Columns.Add("NoCliente", GetType(Integer)) : dtFact.Columns.Add("Nombre")
        dtFact.Columns.Add("NoVehiculo") : dtFact.Columns.Add("Fecha", GetType(DateTime)) : dtFact.Columns.Add("Litros", GetType(Decimal)) : dtFact.Columns.Add("Pesos", GetType(Decimal))
        dtFact.Columns.Add("NoProducto") : dtFact.Columns.Add("bitFacturaGrupo") : dtFact.Columns.Add("ID_GrupoFact", GetType(Integer))
        dtFact.Columns.Add("NombreGrupo") : dtFact.Columns.Add("dblPrecioU") : dtFact.Columns.Add("dblIVA", GetType(Decimal)) : dtFact.Columns.Add("dblMontoIVA", GetType(Decimal))
        dtFact.Columns.Add("dblSubtotal", GetType(Decimal)) : dtFact.Columns.Add("dblTotal", GetType(Decimal)) : dtFact.Columns.Add("strTotalLetra") : dtFact.Columns.Add("strDescripcion")
        dtFact.Columns.Add("Folio") : dtFact.Columns.Add("strLetraFolio") : dtFact.Columns.Add("intPartida") : dtFact.Columns.Add("bitFactComisionSeparado") : dtFact.Columns.Add("SubtotalComision", GetType(Decimal))
        dtFact.Columns.Add("IvaComision", GetType(Decimal)) : dtFact.Columns.Add("TotalComision", GetType(Decimal)) : dtFact.Columns.Add("bitLayout") : dtFact.Columns.Add("ClaveEstacion") : dtFact.Columns.Add("RFC_Estacion")

        For Each drIdTransac As DataRow In dtTransacc.Rows
            ' Only rows whose Excluir value is True are billed; every other transaction stays out
            ' of dtFact and so out of every invoice built below.
            If drIdTransac("Excluir") = True Then

                Dim dr As DataRow

                ' Each kept row is copied field by field into dtFact, so the folio stamping below
                ' changes dtFact and never dtTransacc.
                dr = dtFact.NewRow
                dr("Excluir") = drIdTransac("Excluir")
                dr("NoCliente") = drIdTransac("NoCliente")
                dr("Nombre") = drIdTransac("Nombre")
                dr("NoVehiculo") = drIdTransac("NoVehiculo")
                dr("Fecha") = drIdTransac("Fecha")
                dr("Litros") = drIdTransac("Litros")
                dr("Pesos") = drIdTransac("Pesos")
                dr("NoEs") = drIdTransac("NoEs")
                ' Source and target names differ here (Notransacc) and at strTotalLetra
                ' (TotalLetra), so renaming a column on either side must be mirrored in this
                ' mapping.
                dr("Notransac") = drIdTransac("Notransacc")
                dr("NoProducto") = drIdTransac("NoProducto")
                dr("Consecutivo") = drIdTransac("Consecutivo")
                dr("bitFacturaGrupo") = drIdTransac("bitFacturaGrupo")
                dr("ID_GrupoFact") = drIdTransac("ID_GrupoFact")
                dr("NombreGrupo") = drIdTransac("NombreGrupo")
                dr("dblPrecioU") = drIdTransac("dblPrecioU")
                dr("dblIVA") = drIdTransac("dblIVA")
                dr("dblMontoIVA") = drIdTransac("dblMontoIVA")
                dr("dblSubtotal") = drIdTransac("dblSubtotal")
                dr("dblTotal") = drIdTransac("dblTotal")
                dr("strDescripcion") = drIdTransac("strDescripcion")
                dr("strTotalLetra") = drIdTransac("TotalLetra")
                dr("bitFactComisionSeparado") = drIdTransac("bitFactComisionSeparado")
                dr("SubtotalComision") = drIdTransac("SubtotalComision")
                dr("IvaComision") = drIdTransac("IvaComision")
                dr("TotalComision") = drIdTransac("TotalComision")
                dr("bitLayout") = drIdTransac("bitLayout")
                dr("ClaveEstacion") = drIdTransac("ClaveEstacion")
                dr("RFC_Estacion") = drIdTransac("RFC_Estacion")

                dtFact.Rows.Add(dr)

            End If

        Next

        ' Type 1 is handled exactly as type 2, so only values 2 and 3 reach a branch; any other
        ' value builds no headers and dtFact is published without folios.
        If _TipoFact = 1 Then
            _TipoFact = 2
        End If

        Select Case _TipoFact
            Case 2
                dtFact.TableName = "Tabla transacciones por facturar"
                Dim view As DataView = New DataView(dtFact)
                ' Rows not billed to a group go to per-client A invoices, while group rows go to
                ' dtFactGroup; each filter copies its rows into a new table with ToTable.
                view.RowFilter = "bitFacturaGrupo = False"

                dtFactcliente = view.ToTable

                Dim view2 As DataView = New DataView(dtFact) 'Grupo
                view2.RowFilter = "bitFacturaGrupo = True"
                dtFactGroup = view2.ToTable

                Dim view3 As DataView = New DataView(dtFact)
                ' Only rows that are flagged for a separate commission and actually carry one feed
                ' the B invoices; a flagged row with TotalComision of zero gets no B invoice.
                view3.RowFilter = "bitFactComisionSeparado = True AND TotalComision > 0.00"
                dtFactComisionSeparadaTrue = view3.ToTable

                Dim drGroup As DataRow
                Dim intContadorFolio As Integer = 1

                Dim viewGroups As DataView = New DataView(dtFactGroup)
                ' Distinct ToTable on ID_GrupoFact yields one row per group, and each row becomes
                ' one A invoice header. The added columns match those of dtClientes so that client
                ' and group headers can later share dtGroup.
                dtGroup = viewGroups.ToTable(True, "ID_GrupoFact")
                dtGroup.Columns.Add("bitFactComisionSeparado")
                dtGroup.Columns.Add("Folio")
                dtGroup.Columns.Add("strLetraFolio")
                dtGroup.Columns.Add("Nombre")
                dtGroup.Columns.Add("Fecha", GetType(Date))
                dtGroup.Columns.Add("Litros", GetType(Decimal))
                dtGroup.Columns.Add("Pesos", GetType(Decimal))
                dtGroup.Columns.Add("Cantidad", GetType(Decimal))
                dtGroup.Columns.Add("intFolio")
                dtGroup.Columns.Add("dblMontoIVA", GetType(Decimal))
                dtGroup.Columns.Add("dblSubtotal", GetType(Decimal))
                dtGroup.Columns.Add("dblTotal", GetType(Decimal))
                dtGroup.Columns.Add("TipoFact")
                dtGroup.Columns.Add("strTotalLetra")
                dtGroup.Columns.Add("IvaComision", GetType(Decimal))
                dtGroup.Columns.Add("SubtotalComision", GetType(Decimal))
                dtGroup.Columns.Add("TotalComision", GetType(Decimal))
                dtGroup.Columns.Add("InicioPeriodo", GetType(Date))
                dtGroup.Columns.Add("FinPeriodo", GetType(Date))
                dtGroup.Columns.Add("Referencia")

                ' Each pass fills one group header from aggregates over dtFactGroup filtered by
                ' the group id, then stamps that group's detail rows in dtFact with the same
                ' folio.
                For Each drGroup In dtGroup.Rows

                    ' Max over the flag means that if any row of the group has it set, the group's
                    ' A invoice is cited by the B invoices of the clients billed apart.
                    drGroup("bitFactComisionSeparado") = dtFactGroup.Compute("Max(bitFactComisionSeparado)", String.Format("ID_GrupoFact={0}", drGroup("ID_GrupoFact").ToString()))
                    drGroup("Folio") = "A - " & intFolio
                    drGroup("strLetraFolio") = "A"
                    drGroup("Nombre") = dtFactGroup.Compute("Max(NombreGrupo)", String.Format("ID_GrupoFact={0}", drGroup("ID_GrupoFact").ToString()))
                    ' Fecha is the moment of billing, not of the transactions; the period covered
                    ' runs from the group's earliest transaction date to the cut-off date in
                    ' TransacParam.
                    drGroup("Fecha") = Format(Date.Now, "yyyy-MM-dd HH:mm:ss")
                    drGroup("Litros") = dtFactGroup.Compute("Sum(Litros)", String.Format("ID_GrupoFact={0}", drGroup("ID_GrupoFact").ToString()))
                    drGroup("Pesos") = dtFactGroup.Compute("Sum(Pesos)", String.Format("ID_GrupoFact={0}", drGroup("ID_GrupoFact").ToString()))
                    ' Counting Pesos gives the number of transactions in the group, which becomes
                    ' the header's Cantidad.
                    drGroup("Cantidad") = dtFactGroup.Compute("Count(Pesos)", String.Format("ID_GrupoFact={0}", drGroup("ID_GrupoFact").ToString()))
                    drGroup("intFolio") = intFolio
                    drGroup("TipoFact") = 2
                    drGroup("InicioPeriodo") = dtFactGroup.Compute("Min(Fecha)", String.Format("ID_GrupoFact={0}", drGroup("ID_GrupoFact").ToString()))
                    drGroup("FinPeriodo") = TransacParam.FechaCorte

                    ' With a separate commission, the A invoice leaves out the commission of the
                    ' rows billed apart, keeps that of the other rows, and records its folio in
                    ' Referencias so the B invoice can cite it. Without one, the whole commission
                    ' is added into the A totals. Example: subtotal 1,000 plus commission 50 gives
                    ' an A subtotal of 1,050.
                    If drGroup("bitFactComisionSeparado") = True Then


                        Dim newReferencia As Referencia = New Referencia
                        With newReferencia
                            .Cliente = drGroup("ID_GrupoFact")
                            .Folio = drGroup("Folio")
                        End With

                        Referencias.Add(newReferencia)

                        ' The flag is True only when some row of the group carries it, so the
                        ' second filter matches at least one row. Example: a group commission of
                        ' 80, of which 30 belongs to separately billed rows, leaves 50 on the A
                        ' invoice.
                        drGroup("IvaComision") = dtFactGroup.Compute("Sum(IvaComision)", String.Format("ID_GrupoFact={0}", drGroup("ID_GrupoFact").ToString())) - dtFactGroup.Compute("Sum(IvaComision)", String.Format("ID_GrupoFact={0} AND bitFactComisionSeparado = True", drGroup("ID_GrupoFact").ToString()))
                        drGroup("SubtotalComision") = dtFactGroup.Compute("Sum(SubtotalComision)", String.Format("ID_GrupoFact={0}", drGroup("ID_GrupoFact").ToString())) - dtFactGroup.Compute("Sum(SubtotalComision)", String.Format("ID_GrupoFact={0} AND bitFactComisionSeparado = True", drGroup("ID_GrupoFact").ToString()))
                        drGroup("TotalComision") = dtFactGroup.Compute("Sum(TotalComision)", String.Format("ID_GrupoFact={0}", drGroup("ID_GrupoFact").ToString())) - dtFactGroup.Compute("Sum(TotalComision)", String.Format("ID_GrupoFact={0} AND bitFactComisionSeparado = True", drGroup("ID_GrupoFact").ToString()))

                        drGroup("dblMontoIVA") = dtFactGroup.Compute("Sum(dblMontoIVA)", String.Format("ID_GrupoFact={0}", drGroup("ID_GrupoFact").ToString())) + drGroup("IvaComision")
                        drGroup("dblSubtotal") = dtFactGroup.Compute("Sum(dblSubtotal)", String.Format("ID_GrupoFact={0}", drGroup("ID_GrupoFact").ToString())) + drGroup("SubtotalComision")
                        drGroup("dblTotal") = dtFactGroup.Compute("Sum(dblTotal)", String.Format("ID_GrupoFact={0}", drGroup("ID_GrupoFact").ToString())) + drGroup("TotalComision")
                    Else
                        drGroup("IvaComision") = dtFactGroup.Compute("Sum(IvaComision)", String.Format("ID_GrupoFact={0}", drGroup("ID_GrupoFact").ToString()))
                        drGroup("SubtotalComision") = dtFactGroup.Compute("Sum(SubtotalComision)", String.Format("ID_GrupoFact={0}", drGroup("ID_GrupoFact").ToString()))
                        drGroup("TotalComision") = dtFactGroup.Compute("Sum(TotalComision)", String.Format("ID_GrupoFact={0}", drGroup("ID_GrupoFact").ToString()))

                        drGroup("dblMontoIVA") = dtFactGroup.Compute("Sum(dblMontoIVA)", String.Format("ID_GrupoFact={0}", drGroup("ID_GrupoFact").ToString())) + drGroup("IvaComision")
                        drGroup("dblSubtotal") = dtFactGroup.Compute("Sum(dblSubtotal)", String.Format("ID_GrupoFact={0}", drGroup("ID_GrupoFact").ToString())) + drGroup("SubtotalComision")
                        drGroup("dblTotal") = dtFactGroup.Compute("Sum(dblTotal)", String.Format("ID_GrupoFact={0}", drGroup("ID_GrupoFact").ToString())) + drGroup("TotalComision")
                    End If

                    ' Set only after dblTotal is final, because it is taken from
                    ' ws.ObtieneTotalLetra applied to that total.
                    drGroup("strTotalLetra") = ws.ObtieneTotalLetra(drGroup("dblTotal"))
                    ' The rows are looked up again in dtFact rather than dtFactGroup, because
                    ' dtFactGroup is a copy and the folio must land on the rows published as
                    ' dataTableFact2.
                    Dim rows As DataRow() = dtFact.Select("bitFacturaGrupo = True AND ID_GrupoFact = " & drGroup("ID_GrupoFact"))
                    Dim intPartida As Integer = 1 'contador transacciones

                    For j As Integer = 0 To rows.Length - 1

                        rows(j)("Folio") = intFolio
                        rows(j)("intPartida") = intPartida
                        rows(j)("strLetraFolio") = "A"

                        intPartida = intPartida + 1 'contador transacciones
                        ' intContadorFolio is never reset between groups, so the limit check below
                        ' compares the running count of group rows across all groups processed so
                        ' far. Example: groups of 3,000 and 2,500 rows stop the run at the second
                        ' group.
                        intContadorFolio = intContadorFolio + 1

                    Next

                    If intContadorFolio - 1 > 5000 Then

                        MsgeError = "El grupo " & drGroup("ID_GrupoFact") & " no se puede facturar, el limite de transacciones para poder facturar es 5,000"
                        ' The early exit also skips Referencias.Clear and the assignment of
                        ' dataTableFact2, so references added so far stay in Referencias.
                        dtGroup = Nothing
                        BackgroundWorkerFacturas.ReportProgress(99)

                        Exit Sub

                    End If

                    ' The folio advances only after the group passes the limit check, so groups
                    ' take consecutive A folios and client invoices continue from the next number.
                    intFolio = intFolio + 1
                Next drGroup
                'Obtenemos solo los clientes y le agregaremos las propiedades que necesitamos 
                ' ya que se pasaron las primeras facturas grupos...
                Dim viewCliente As DataView = New DataView(dtFactcliente)
                ' Client A invoices cover only the rows not billed to a group, with one header per
                ' distinct NoCliente. They are built after all the groups, so their folios follow
                ' the group folios.
                dtClientes = viewCliente.ToTable(True, "NoCliente")
                dtClientes.Columns.Add("bitFactComisionSeparado")
                dtClientes.Columns.Add("Folio")
                dtClientes.Columns.Add("strLetraFolio")
                dtClientes.Columns.Add("Nombre")
                dtClientes.Columns.Add("Fecha", GetType(Date))
                dtClientes.Columns.Add("Litros", GetType(Decimal))
                dtClientes.Columns.Add("Pesos", GetType(Decimal))
                dtClientes.Columns.Add("Cantidad", GetType(Decimal))
                dtClientes.Columns.Add("intFolio")
                dtClientes.Columns.Add("dblMontoIVA", GetType(Decimal))
                dtClientes.Columns.Add("dblSubtotal", GetType(Decimal))
                dtClientes.Columns.Add("dblTotal", GetType(Decimal))
                dtClientes.Columns.Add("TipoFact")
                dtClientes.Columns.Add("strTotalLetra")
                dtClientes.Columns.Add("IvaComision", GetType(Decimal))
                dtClientes.Columns.Add("SubtotalComision", GetType(Decimal))
                dtClientes.Columns.Add("TotalComision", GetType(Decimal))
                dtClientes.Columns.Add("InicioPeriodo", GetType(Date))
                dtClientes.Columns.Add("FinPeriodo", GetType(Date))
                dtClientes.Columns.Add("Referencia")
                Dim drDtClienteA As DataRow

                ' Each client header repeats the group steps with aggregates over dtFactcliente by
                ' NoCliente: folio A - intFolio, TipoFact 3, then the detail rows and the limit
                ' check.
                For Each drDtClienteA In dtClientes.Rows


                    ' The flag column holds text and True sorts after False, so Max yields True if
                    ' any of the client's rows is flagged.
                    drDtClienteA("bitFactComisionSeparado") = dtFactcliente.Compute("Max(bitFactComisionSeparado)", String.Format("NoCliente={0}", drDtClienteA("NoCliente").ToString()))
                    drDtClienteA("Folio") = "A - " & intFolio
                    drDtClienteA("strLetraFolio") = "A"
                    'Pasamos todas las propiedades 
                    drDtClienteA("Nombre") = dtFactcliente.Compute("Max(Nombre)", String.Format("NoCliente={0}", drDtClienteA("NoCliente").ToString()))
                    drDtClienteA("Fecha") = Date.Now
                    drDtClienteA("Litros") = dtFactcliente.Compute("Sum(Litros)", String.Format("NoCliente={0}", drDtClienteA("NoCliente").ToString()))
                    drDtClienteA("Pesos") = dtFactcliente.Compute("Sum(Pesos)", String.Format("NoCliente={0}", drDtClienteA("NoCliente").ToString()))
                    drDtClienteA("Cantidad") = dtFactcliente.Compute("Count(Pesos)", String.Format("NoCliente={0}", drDtClienteA("NoCliente").ToString()))
                    drDtClienteA("intFolio") = intFolio
                    drDtClienteA("TipoFact") = 3
                    drDtClienteA("InicioPeriodo") = dtFactcliente.Compute("Min(Fecha)", String.Format("NoCliente={0}", drDtClienteA("NoCliente").ToString()))
                    drDtClienteA("FinPeriodo") = TransacParam.FechaCorte

                    ' A client billed apart keeps its commission off the A invoice entirely: the
                    ' three commission fields are zero and the totals are just the sums of the
                    ' line amounts. Otherwise the commission sums are added in. Example: a
                    ' subtotal of 900 plus a commission of 45 gives 945.
                    If drDtClienteA("bitFactComisionSeparado") = True Then


                        ' Records this A folio under the client number so the client's B invoice
                        ' can cite it; this must happen before the B loop below reads Referencias.
                        Dim newReferencia As Referencia = New Referencia
                        With newReferencia
                            .Cliente = drDtClienteA("NoCliente")
                            .Folio = drDtClienteA("Folio")
                        End With

                        Referencias.Add(newReferencia)

                        drDtClienteA("IvaComision") = 0
                        drDtClienteA("SubtotalComision") = 0
                        drDtClienteA("TotalComision") = 0

                        drDtClienteA("dblMontoIVA") = dtFactcliente.Compute("Sum(dblMontoIVA)", String.Format("NoCliente={0}", drDtClienteA("NoCliente").ToString()))
                        drDtClienteA("dblSubtotal") = dtFactcliente.Compute("Sum(dblSubtotal)", String.Format("NoCliente={0}", drDtClienteA("NoCliente").ToString()))
                        drDtClienteA("dblTotal") = dtFactcliente.Compute("Sum(dblTotal)", String.Format("NoCliente={0}", drDtClienteA("NoCliente").ToString()))
                    Else

                        drDtClienteA("IvaComision") = dtFactcliente.Compute("Sum(IvaComision)", String.Format("NoCliente={0}", drDtClienteA("NoCliente").ToString()))
                        drDtClienteA("SubtotalComision") = dtFactcliente.Compute("Sum(SubtotalComision)", String.Format("NoCliente={0}", drDtClienteA("NoCliente").ToString()))
                        drDtClienteA("TotalComision") = dtFactcliente.Compute("Sum(TotalComision)", String.Format("NoCliente={0}", drDtClienteA("NoCliente").ToString()))

                        drDtClienteA("dblMontoIVA") = dtFactcliente.Compute("Sum(dblMontoIVA)", String.Format("NoCliente={0}", drDtClienteA("NoCliente").ToString())) + drDtClienteA("IvaComision")
                        drDtClienteA("dblSubtotal") = dtFactcliente.Compute("Sum(dblSubtotal)", String.Format("NoCliente={0}", drDtClienteA("NoCliente").ToString())) + drDtClienteA("SubtotalComision")
                        drDtClienteA("dblTotal") = dtFactcliente.Compute("Sum(dblTotal)", String.Format("NoCliente={0}", drDtClienteA("NoCliente").ToString())) + drDtClienteA("TotalComision")
                    End If

                    drDtClienteA("strTotalLetra") = ws.ObtieneTotalLetra(drDtClienteA("dblTotal"))
                    ' Selects every dtFact row with this client number. At this point dtFact holds
                    ' only transaction rows, because the synthetic B rows are added later; adding
                    ' them earlier would stamp them with this A folio.
                    Dim rowsA As DataRow() = dtFact.Select("NoCliente = " & drDtClienteA("NoCliente"))
                    Dim intPartidaA As Integer = 1 'contador transacciones

                    For j As Integer = 0 To rowsA.Length - 1

                        rowsA(j)("Folio") = intFolio
                        rowsA(j)("intPartida") = intPartidaA
                        rowsA(j)("strLetraFolio") = "A"

                        intPartidaA = intPartidaA + 1 'contador transacciones
                    Next

                    ' This count is per client, since intPartidaA restarts at 1 for each client;
                    ' more than 5,000 lines stops the whole run in the same way as the group
                    ' check.
                    If intPartidaA - 1 > 5000 Then

                        MsgeError = "El cliente " & drDtClienteA("NoCliente") & " no se puede agregar a la factura, el limite de transacciones para poder facturar es 5,000"
                        dtGroup = Nothing
                        BackgroundWorkerFacturas.ReportProgress(99)

                        Exit Sub

                    End If
                    intFolio = intFolio + 1
                Next
                'Aqui llenamos el dTGroup, el cual tendra las dos facturas A y B, agruparemos todas las transacciones por grupo y todas las transacciones 
                'que tengan comision separada y los convertiremos a clientes con su respectiva factura B
                For Each drGroupA As DataRow In dtClientes.Rows

                    ' Client headers are appended to dtGroup so that one table holds every invoice
                    ' for the preview. The client number goes into ID_GrupoFact, and a TipoFact of
                    ' 2 marks the group headers among them. Referencia and bitFactComisionSeparado
                    ' are not copied, so they stay empty on A headers.
                    Dim drNuevoGroupA As DataRow = dtGroup.NewRow()

                    drNuevoGroupA("ID_GrupoFact") = drGroupA("NoCliente")
                    drNuevoGroupA("strLetraFolio") = drGroupA("strLetraFolio")
                    drNuevoGroupA("Folio") = drGroupA("Folio")
                    drNuevoGroupA("Nombre") = drGroupA("Nombre")
                    drNuevoGroupA("Fecha") = drGroupA("Fecha")
                    drNuevoGroupA("Litros") = drGroupA("Litros")
                    drNuevoGroupA("Pesos") = drGroupA("Pesos")
                    drNuevoGroupA("Cantidad") = drGroupA("Cantidad")
                    drNuevoGroupA("intFolio") = drGroupA("intFolio")
                    drNuevoGroupA("dblMontoIVA") = drGroupA("dblMontoIVA")
                    drNuevoGroupA("dblSubtotal") = drGroupA("dblSubtotal")
                    drNuevoGroupA("dblTotal") = drGroupA("dblTotal")
                    drNuevoGroupA("TipoFact") = drGroupA("TipoFact")
                    drNuevoGroupA("strTotalLetra") = drGroupA("strTotalLetra")
                    drNuevoGroupA("IvaComision") = drGroupA("IvaComision")
                    drNuevoGroupA("SubtotalComision") = drGroupA("SubtotalComision")
                    drNuevoGroupA("TotalComision") = drGroupA("TotalComision")
                    drNuevoGroupA("InicioPeriodo") = drGroupA("InicioPeriodo")
                    drNuevoGroupA("FinPeriodo") = drGroupA("FinPeriodo")

                    dtGroup.Rows.Add(drNuevoGroupA)

                Next

                Dim viewComision As DataView = New DataView(dtFactComisionSeparadaTrue)
                ' One B invoice per distinct client among the separately billed rows with
                ' commission; even for group rows this is keyed by the client number, not the
                ' group id.
                dtClientesComisionSeparado = viewComision.ToTable(True, "NoCliente")

                dtClientesComisionSeparado.Columns.Add("Folio")
                dtClientesComisionSeparado.Columns.Add("strLetraFolio")
                dtClientesComisionSeparado.Columns.Add("Nombre")
                dtClientesComisionSeparado.Columns.Add("Fecha")
                dtClientesComisionSeparado.Columns.Add("Litros", GetType(Decimal))
                dtClientesComisionSeparado.Columns.Add("Pesos", GetType(Decimal))
                dtClientesComisionSeparado.Columns.Add("Cantidad", GetType(Decimal))
                dtClientesComisionSeparado.Columns.Add("intFolio")
                dtClientesComisionSeparado.Columns.Add("dblMontoIVA", GetType(Decimal))
                dtClientesComisionSeparado.Columns.Add("dblSubtotal", GetType(Decimal))
                dtClientesComisionSeparado.Columns.Add("dblTotal", GetType(Decimal))
                dtClientesComisionSeparado.Columns.Add("TipoFact")
                dtClientesComisionSeparado.Columns.Add("strTotalLetra")
                dtClientesComisionSeparado.Columns.Add("dblIVA")
                dtClientesComisionSeparado.Columns.Add("IvaComision", GetType(Decimal))
                dtClientesComisionSeparado.Columns.Add("SubtotalComision", GetType(Decimal))
                dtClientesComisionSeparado.Columns.Add("TotalComision", GetType(Decimal))
                dtClientesComisionSeparado.Columns.Add("Referencia")

                ' Each pass fills one B header and builds its single detail row in dtFact;
                ' intFolioComision advances once per client.
                For Each drClienteB As DataRow In dtClientesComisionSeparado.Rows

                    Dim drNuevoB As DataRow = dtFact.NewRow()

                    ' B folios keep their own counter, so for example B - 41 can follow A - 125 in
                    ' the same run.
                    drClienteB("Folio") = "B - " & intFolioComision
                    drClienteB("strLetraFolio") = "B"
                    drClienteB("Nombre") = dtFactComisionSeparadaTrue.Compute("Max(Nombre)", String.Format("NoCliente={0}", drClienteB("NoCliente").ToString()))
                    drClienteB("Fecha") = Date.Now
                    ' The B invoice bills only commission, so it carries no litres or pesos and a
                    ' quantity of one; its amounts are the client's commission sums. Example:
                    ' commissions of 40 and 10 with IVA of 6.40 and 1.60 give a subtotal of 50,
                    ' IVA of 8 and a total of 58.
                    drClienteB("Litros") = 0
                    drClienteB("Pesos") = 0
                    drClienteB("Cantidad") = 1
                    drClienteB("intFolio") = intFolioComision
                    drClienteB("dblSubtotal") = dtFactComisionSeparadaTrue.Compute("Sum(SubtotalComision)", String.Format("NoCliente={0}", drClienteB("NoCliente").ToString()))
                    drClienteB("dblMontoIVA") = dtFactComisionSeparadaTrue.Compute("Sum(IvaComision)", String.Format("NoCliente={0}", drClienteB("NoCliente").ToString()))
                    drClienteB("dblTotal") = dtFactComisionSeparadaTrue.Compute("Sum(TotalComision)", String.Format("NoCliente={0}", drClienteB("NoCliente").ToString()))
                    drClienteB("strTotalLetra") = ws.ObtieneTotalLetra(drClienteB("dblTotal"))
                    ' The single commission line needs one rate, so it takes the highest dblIVA
                    ' among the client's rows.
                    drClienteB("dblIVA") = dtFactComisionSeparadaTrue.Compute("Max(dblIVA)", String.Format("NoCliente={0}", drClienteB("NoCliente").ToString()))
                    drClienteB("TipoFact") = 3
                    drClienteB("IvaComision") = dtFactComisionSeparadaTrue.Compute("Sum(IvaComision)", String.Format("NoCliente={0}", drClienteB("NoCliente").ToString()))
                    drClienteB("SubtotalComision") = dtFactComisionSeparadaTrue.Compute("Sum(SubtotalComision)", String.Format("NoCliente={0}", drClienteB("NoCliente").ToString()))
                    drClienteB("TotalComision") = dtFactComisionSeparadaTrue.Compute("Sum(TotalComision)", String.Format("NoCliente={0}", drClienteB("NoCliente").ToString()))

                    ' This is the group id of the client's separately billed rows (the highest if
                    ' there are several), so that a B invoice for a group member can cite the
                    ' group's A folio.
                    Dim intCliente As Integer = dtFactComisionSeparadaTrue.Compute("Max(ID_GrupoFact)", String.Format("NoCliente={0}", drClienteB("NoCliente").ToString()))

                    ' The loop does not stop at a match, so when several references match, the
                    ' last one added wins; group references were added before client references.
                    ' Cliente holds group ids and client numbers alike, and both are compared in
                    ' this one field.
                    For Each referencia As Referencia In Referencias
                        If referencia.Cliente = drClienteB("NoCliente") Or referencia.Cliente = intCliente Then
                            drClienteB("Referencia") = referencia.Folio
                        End If
                    Next

                    'Aqui cremos las transacciones a facturar
                    drNuevoB("Notransac") = 0
                    drNuevoB("NoCliente") = drClienteB("NoCliente")
                    ' The synthetic line has quantity 1 and a unit price equal to the commission
                    ' subtotal, so quantity times price gives the B subtotal. No transaction backs
                    ' it, so Notransac, NoProducto and NoEs are 0.
                    drNuevoB("Litros") = 1
                    drNuevoB("NoProducto") = 0
                    drNuevoB("dblPrecioU") = drClienteB("dblSubtotal")
                    drNuevoB("dblIVA") = drClienteB("dblIVA")
                    drNuevoB("dblMontoIVA") = drClienteB("dblMontoIVA")
                    drNuevoB("dblSubtotal") = drClienteB("dblSubtotal")
                    drNuevoB("dblTotal") = drClienteB("dblTotal")
                    drNuevoB("strDescripcion") = Format(Date.Now, "mm-dd-yyyy HH:mm:ss") & "|COMISION"
                    drNuevoB("Folio") = intFolioComision
                    drNuevoB("strLetraFolio") = drClienteB("strLetraFolio")
                    drNuevoB("intPartida") = 1
                    drNuevoB("NoEs") = 0
                    drNuevoB("Fecha") = Date.Now

                    ' Added to dtFact so that dataTableFact2 carries the B line alongside the A
                    ' lines; bitFacturaGrupo, ID_GrupoFact and the commission fields stay empty on
                    ' it.
                    dtFact.Rows.Add(drNuevoB)

                    intFolioComision = intFolioComision + 1
                Next

                ' B headers go into dtGroup after all the A headers. Referencia is copied so the
                ' preview shows which A folio each B invoice cites; the period columns stay empty.
                For Each drClienteAgrupadoB As DataRow In dtClientesComisionSeparado.Rows

                    Dim drNuevoGroupB As DataRow = dtGroup.NewRow()

                    drNuevoGroupB("ID_GrupoFact") = drClienteAgrupadoB("NoCliente")
                    drNuevoGroupB("Folio") = drClienteAgrupadoB("Folio")
                    drNuevoGroupB("strLetraFolio") = drClienteAgrupadoB("strLetraFolio")
                    drNuevoGroupB("Nombre") = drClienteAgrupadoB("Nombre")
                    drNuevoGroupB("Fecha") = drClienteAgrupadoB("Fecha")
                    drNuevoGroupB("Litros") = drClienteAgrupadoB("Litros")
                    drNuevoGroupB("Pesos") = drClienteAgrupadoB("Pesos")
                    drNuevoGroupB("Cantidad") = drClienteAgrupadoB("Cantidad")
                    drNuevoGroupB("intFolio") = drClienteAgrupadoB("intFolio")
                    drNuevoGroupB("dblMontoIVA") = drClienteAgrupadoB("dblMontoIVA")
                    drNuevoGroupB("dblSubtotal") = drClienteAgrupadoB("dblSubtotal")
                    drNuevoGroupB("dblTotal") = drClienteAgrupadoB("dblTotal")
                    drNuevoGroupB("TipoFact") = drClienteAgrupadoB("TipoFact")
                    drNuevoGroupB("strTotalLetra") = drClienteAgrupadoB("strTotalLetra")
                    drNuevoGroupB("IvaComision") = drClienteAgrupadoB("IvaComision")
                    drNuevoGroupB("SubtotalComision") = drClienteAgrupadoB("SubtotalComision")
                    drNuevoGroupB("TotalComision") = drClienteAgrupadoB("TotalComision")
                    drNuevoGroupB("Referencia") = drClienteAgrupadoB("Referencia")

                    dtGroup.Rows.Add(drNuevoGroupB)

                Next

                ' The columns are renamed only after every row is added, because the code above
                ' indexes them by their old names. Code reading dtGroup afterwards must use
                ' Cliente/Grupo and the name that ends in a space.
                dtGroup.Columns("ID_GrupoFact").ColumnName = "Cliente/Grupo"
                dtGroup.Columns("Nombre").ColumnName = "Nombre Cliente/Grupo "

            ' Type 3 ignores billing groups: every marked row is billed on its client's A invoice,
            ' and B invoices cite only client references.
            Case 3
                ' This local table is separate from the dtClientes that type 2 fills.
                Dim dtClientes As DataTable = New DataTable

                Dim viewGroup As DataView = New DataView(dtFact)
                ' Same rule as in type 2: only flagged rows with a commission above zero produce B
                ' invoices.
                viewGroup.RowFilter = "bitFactComisionSeparado = True AND TotalComision > 0.00"
                dtFactComisionSeparadaTrue = viewGroup.ToTable

                Dim view As DataView = New DataView(dtFact)
                dtGroup = view.ToTable(True, "NoCliente")
                dtGroup.Columns.Add("bitFactComisionSeparado")
                dtGroup.Columns.Add("Folio")
                dtGroup.Columns.Add("strLetraFolio")
                dtGroup.Columns.Add("Nombre")
                ' Here Fecha has no type and is filled with a formatted string, unlike the Date
                ' column used for the type 2 headers.
                dtGroup.Columns.Add("Fecha")
                dtGroup.Columns.Add("Litros", GetType(Decimal))
                dtGroup.Columns.Add("Pesos", GetType(Decimal))
                dtGroup.Columns.Add("Cantidad", GetType(Decimal))
                dtGroup.Columns.Add("intFolio")
                dtGroup.Columns.Add("dblMontoIVA", GetType(Decimal))
                dtGroup.Columns.Add("dblSubtotal", GetType(Decimal))
                dtGroup.Columns.Add("dblTotal", GetType(Decimal))
                dtGroup.Columns.Add("TipoFact")
                dtGroup.Columns.Add("strTotalLetra")
                dtGroup.Columns.Add("IvaComision", GetType(Decimal))
                dtGroup.Columns.Add("SubtotalComision", GetType(Decimal))
                dtGroup.Columns.Add("TotalComision", GetType(Decimal))
                dtGroup.Columns.Add("InicioPeriodo", GetType(Date))
                dtGroup.Columns.Add("FinPeriodo", GetType(Date))
                dtGroup.Columns.Add("Referencia")

                For Each drClientes As DataRow In dtGroup.Rows

                    ' The aggregates come straight from dtFact filtered by client, so rows flagged
                    ' for a billing group count toward their client here.
                    drClientes("bitFactComisionSeparado") = dtFact.Compute("Max(bitFactComisionSeparado)", String.Format("NoCliente={0}", drClientes("NoCliente").ToString()))
                    drClientes("Folio") = "A - " & intFolio
                    drClientes("strLetraFolio") = "A"
                    drClientes("Nombre") = dtFact.Compute("Max(Nombre)", String.Format("NoCliente={0}", drClientes("NoCliente").ToString()))
                    drClientes("Fecha") = Format(Date.Now, "yyyy-MM-dd HH:mm:ss")
                    drClientes("Litros") = dtFact.Compute("Sum(Litros)", String.Format("NoCliente={0}", drClientes("NoCliente").ToString()))
                    drClientes("Pesos") = dtFact.Compute("Sum(Pesos)", String.Format("NoCliente={0}", drClientes("NoCliente").ToString()))
                    drClientes("Cantidad") = dtFact.Compute("Count(Pesos)", String.Format("NoCliente={0}", drClientes("NoCliente").ToString()))
                    drClientes("intFolio") = intFolio
                    drClientes("TipoFact") = 3
                    drClientes("InicioPeriodo") = dtFact.Compute("Min(Fecha)", String.Format("NoCliente={0}", drClientes("NoCliente").ToString()))
                    drClientes("FinPeriodo") = TransacParam.FechaCorte

                    ' Same split as the type 2 client headers: a client billed apart gets zero
                    ' commission on its A invoice plus a Referencia to its folio.
                    If drClientes("bitFactComisionSeparado") = True Then


                        Dim newReferencia As Referencia = New Referencia
                        With newReferencia
                            .Cliente = drClientes("NoCliente")
                            .Folio = drClientes("Folio")
                        End With

                        Referencias.Add(newReferencia)

                        drClientes("IvaComision") = 0
                        drClientes("SubtotalComision") = 0
                        drClientes("TotalComision") = 0

                        drClientes("dblMontoIVA") = dtFact.Compute("Sum(dblMontoIVA)", String.Format("NoCliente={0}", drClientes("NoCliente").ToString()))
                        drClientes("dblSubtotal") = dtFact.Compute("Sum(dblSubtotal)", String.Format("NoCliente={0}", drClientes("NoCliente").ToString()))
                        drClientes("dblTotal") = dtFact.Compute("Sum(dblTotal)", String.Format("NoCliente={0}", drClientes("NoCliente").ToString()))
                    Else


                        drClientes("IvaComision") = dtFact.Compute("Sum(IvaComision)", String.Format("NoCliente={0}", drClientes("NoCliente").ToString()))
                        drClientes("SubtotalComision") = dtFact.Compute("Sum(SubtotalComision)", String.Format("NoCliente={0}", drClientes("NoCliente").ToString()))
                        drClientes("TotalComision") = dtFact.Compute("Sum(TotalComision)", String.Format("NoCliente={0}", drClientes("NoCliente").ToString()))

                        drClientes("dblMontoIVA") = dtFact.Compute("Sum(dblMontoIVA)", String.Format("NoCliente={0}", drClientes("NoCliente").ToString())) + drClientes("IvaComision")
                        drClientes("dblSubtotal") = dtFact.Compute("Sum(dblSubtotal)", String.Format("NoCliente={0}", drClientes("NoCliente").ToString())) + drClientes("SubtotalComision")
                        drClientes("dblTotal") = dtFact.Compute("Sum(dblTotal)", String.Format("NoCliente={0}", drClientes("NoCliente").ToString())) + drClientes("TotalComision")
                    End If

                    drClientes("strTotalLetra") = ws.ObtieneTotalLetra(drClientes("dblTotal"))
                    ' dtFact still holds only transaction rows here, since the B rows are added
                    ' after this loop.
                    Dim rows As DataRow() = dtFact.Select("NoCliente = " & drClientes("NoCliente"))
                    Dim intPartida As Integer = 1 'contador transacciones

                    For j As Integer = 0 To rows.Length - 1

                        rows(j)("Folio") = intFolio
                        rows(j)("intPartida") = intPartida
                        rows(j)("strLetraFolio") = "A"

                        intPartida = intPartida + 1 'contador transacciones
                    Next

                    ' Per-client check as in type 2, but the message reports the actual count, for
                    ' example 5,012 transactions.
                    If intPartida - 1 > 5000 Then

                        MsgeError = "El cliente " & drClientes("NoCliente") & " contiene " & (intPartida - 1) & " transacciones y el limite para poder facturar es 5,000"
                        dtGroup = Nothing
                        BackgroundWorkerFacturas.ReportProgress(99)

                        Exit Sub

                    End If
                    intFolio = intFolio + 1
                Next

                Dim viewComision As DataView = New DataView(dtFactComisionSeparadaTrue)
                dtClientesComisionSeparado = viewComision.ToTable(True, "NoCliente")

                dtClientesComisionSeparado.Columns.Add("Folio")
                dtClientesComisionSeparado.Columns.Add("strLetraFolio")
                dtClientesComisionSeparado.Columns.Add("Nombre")
                dtClientesComisionSeparado.Columns.Add("Fecha")
                dtClientesComisionSeparado.Columns.Add("Litros", GetType(Decimal))
                dtClientesComisionSeparado.Columns.Add("Pesos", GetType(Decimal))
                dtClientesComisionSeparado.Columns.Add("Cantidad", GetType(Decimal))
                dtClientesComisionSeparado.Columns.Add("intFolio")
                dtClientesComisionSeparado.Columns.Add("dblMontoIVA", GetType(Decimal))
                dtClientesComisionSeparado.Columns.Add("dblSubtotal", GetType(Decimal))
                dtClientesComisionSeparado.Columns.Add("dblTotal", GetType(Decimal))
                dtClientesComisionSeparado.Columns.Add("TipoFact")
                dtClientesComisionSeparado.Columns.Add("strTotalLetra")
                dtClientesComisionSeparado.Columns.Add("dblIVA")
                dtClientesComisionSeparado.Columns.Add("IvaComision", GetType(Decimal))
                dtClientesComisionSeparado.Columns.Add("SubtotalComision", GetType(Decimal))
                dtClientesComisionSeparado.Columns.Add("TotalComision", GetType(Decimal))
                dtClientesComisionSeparado.Columns.Add("Referencia")

                ' The B invoices are built exactly as in type 2, from the type 3 separately billed
                ' rows.
                For Each drClienteB As DataRow In dtClientesComisionSeparado.Rows

                    Dim drNuevoB As DataRow = dtFact.NewRow()

                    drClienteB("Folio") = "B - " & intFolioComision
                    drClienteB("strLetraFolio") = "B"
                    drClienteB("Nombre") = dtFactComisionSeparadaTrue.Compute("Max(Nombre)", String.Format("NoCliente={0}", drClienteB("NoCliente").ToString()))
                    drClienteB("Fecha") = Date.Now
                    drClienteB("Litros") = 0
                    drClienteB("Pesos") = 0
                    drClienteB("Cantidad") = 1
                    drClienteB("intFolio") = intFolioComision
                    drClienteB("dblSubtotal") = dtFactComisionSeparadaTrue.Compute("Sum(SubtotalComision)", String.Format("NoCliente={0}", drClienteB("NoCliente").ToString()))
                    drClienteB("dblMontoIVA") = dtFactComisionSeparadaTrue.Compute("Sum(IvaComision)", String.Format("NoCliente={0}", drClienteB("NoCliente").ToString()))
                    drClienteB("dblTotal") = dtFactComisionSeparadaTrue.Compute("Sum(TotalComision)", String.Format("NoCliente={0}", drClienteB("NoCliente").ToString()))
                    drClienteB("strTotalLetra") = ws.ObtieneTotalLetra(drClienteB("dblTotal"))
                    drClienteB("dblIVA") = dtFactComisionSeparadaTrue.Compute("Max(dblIVA)", String.Format("NoCliente={0}", drClienteB("NoCliente").ToString()))
                    drClienteB("TipoFact") = 3
                    drClienteB("IvaComision") = dtFactComisionSeparadaTrue.Compute("Sum(IvaComision)", String.Format("NoCliente={0}", drClienteB("NoCliente").ToString()))
                    drClienteB("SubtotalComision") = dtFactComisionSeparadaTrue.Compute("Sum(SubtotalComision)", String.Format("NoCliente={0}", drClienteB("NoCliente").ToString()))
                    drClienteB("TotalComision") = dtFactComisionSeparadaTrue.Compute("Sum(TotalComision)", String.Format("NoCliente={0}", drClienteB("NoCliente").ToString()))

                    ' Only the client number is matched, since type 3 adds no group references; if
                    ' there are several matches, the last one wins.
                    For Each referencia As Referencia In Referencias
                        If referencia.Cliente = drClienteB("NoCliente") Then
                            drClienteB("Referencia") = referencia.Folio
                        End If
                    Next

                    'Aqui cremos las transacciones a facturar
                    drNuevoB("Notransac") = 0
                    drNuevoB("NoCliente") = drClienteB("NoCliente")
                    drNuevoB("Litros") = 1
                    drNuevoB("NoProducto") = 0
                    drNuevoB("dblPrecioU") = drClienteB("dblSubtotal")
                    drNuevoB("dblIVA") = drClienteB("dblIVA")
                    drNuevoB("dblMontoIVA") = drClienteB("dblMontoIVA")
                    drNuevoB("dblSubtotal") = drClienteB("dblSubtotal")
                    drNuevoB("dblTotal") = drClienteB("dblTotal")
                    drNuevoB("strDescripcion") = Format(Date.Now, "mm-dd-yyyy HH:mm:ss") & "|COMISION"
                    drNuevoB("Folio") = intFolioComision
                    drNuevoB("strLetraFolio") = drClienteB("strLetraFolio")
                    drNuevoB("intPartida") = 1
                    drNuevoB("NoEs") = 0
                    drNuevoB("Fecha") = Date.Now

                    dtFact.Rows.Add(drNuevoB)

                    intFolioComision = intFolioComision + 1
                Next

                'Aqui llenamos el dgrupo para la vista previa
                For Each drClienteB As DataRow In dtClientesComisionSeparado.Rows

                    ' Preview rows keep the client number under NoCliente, which is renamed below.
                    Dim drNuevoGroupB As DataRow = dtGroup.NewRow()

                    drNuevoGroupB("NoCliente") = drClienteB("NoCliente")
                    drNuevoGroupB("Folio") = drClienteB("Folio")
                    drNuevoGroupB("strLetraFolio") = drClienteB("strLetraFolio")
                    drNuevoGroupB("Nombre") = drClienteB("Nombre")
                    drNuevoGroupB("Fecha") = drClienteB("Fecha")
                    drNuevoGroupB("Litros") = drClienteB("Litros")
                    drNuevoGroupB("Pesos") = drClienteB("Pesos")
                    drNuevoGroupB("Cantidad") = drClienteB("Cantidad")
                    drNuevoGroupB("intFolio") = drClienteB("intFolio")
                    drNuevoGroupB("dblMontoIVA") = drClienteB("dblMontoIVA")
                    drNuevoGroupB("dblSubtotal") = drClienteB("dblSubtotal")
                    drNuevoGroupB("dblTotal") = drClienteB("dblTotal")
                    drNuevoGroupB("TipoFact") = drClienteB("TipoFact")
                    drNuevoGroupB("strTotalLetra") = drClienteB("strTotalLetra")
                    drNuevoGroupB("IvaComision") = drClienteB("IvaComision")
                    drNuevoGroupB("SubtotalComision") = drClienteB("SubtotalComision")
                    drNuevoGroupB("TotalComision") = drClienteB("TotalComision")
                    drNuevoGroupB("Referencia") = drClienteB("Referencia")

                    dtGroup.Rows.Add(drNuevoGroupB)

                Next

                dtGroup.Columns("NoCliente").ColumnName = "Cliente/Grupo"
                dtGroup.Columns("Nombre").ColumnName = "Nombre Cliente/Grupo "

        End Select

        ' Referencias is shared state that the B invoices read; clearing it here keeps this run's
        ' folios from being cited by a later run.
        Referencias.Clear()
        ' dataTableFact2 receives dtFact itself, with each billed row's folio, letter and line
        ' number plus the synthetic B lines.
        dataTableFact2 = dtFact

    End Sub

End Class

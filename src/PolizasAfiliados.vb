' Builds an accounting journal entry for a chosen date and entry type, using the ws web service,
' then lets the user add, edit and delete its lines and saves it as one header plus detail lines.
' The Load handler fills the type combo. Procesar must run next, because it binds dgvTotales to a
' DataTable, and btnAgregar, CalculaTotales, DisenoGrid and Guardar all work on that grid.
' ObtieneCuenta fills the line-entry boxes from an account key, and Validador checks the Debe and
' Haber amounts. Results reach the host only through the Mensaje, Imprimir, Inicio and Procesado
' events, and the control casts its ParentForm to frmPrincipal, so it must sit on that form.
Imports System.ComponentModel
Public Class PolizasAfiliados
    ''' <summary>
    ''' AgregaValidaciones registers txtDebe and txtHaber with this validator. ValidarCantidades
    ''' sets Validar_al_Final to True only around ValidarTodo and then sets it back to False.
    ''' </summary>
    Dim Validador As New Validaciones.ctrValidador
    Public Property ws As tordaRo.Service1
    Public MensajeError As String
    ''' <summary>
    ''' datos receives the saved preview from PolizaPrevia, and datos1 receives newly generated
    ''' lines. Procesar binds one of them to dgvTotales, depending on whether the preview had rows.
    ''' </summary>
    Dim datos As New DataTable
    Dim datos1 As New DataTable
    ''' <summary>
    ''' ObtieneCuenta sets TipoCuentaIVA and Cuenta. An empty Cuenta after a lookup means the key
    ''' matched no account type, and the key handlers use that to decide whether to enable
    ''' btnAgregar.
    ''' </summary>
    Dim TipoCuentaIVA As Integer
    Dim Cuenta As String
    Public Event Mensaje(ByVal msg As String)
    Public Event Imprimir(ByVal Reporte As String, ByVal Datos As DataTable, ByVal Previo As Boolean)
    Public Event Inicio()
    ''' <summary>
    ''' Procesado carries True when a saved preview was found or after Guardar finishes, and False
    ''' when Procesar generated a new set of lines that has not been saved yet.
    ''' </summary>
    Public Event Procesado(ByVal Capturada As Boolean)
    Public Property Estacion As Integer
    Public Property NombreEstacion As String

    Sub New()
        ' La llamada al Diseñador
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.Validador.Modulo = "PolizaPELRERA"
        Me.Validador.Validar_al_Final = False
        AgregaValidaciones()
    End Sub
    Private Sub AgregaValidaciones()
        With Me.Validador
            .AgregarControl_a_Validar(Me.txtDebe, , Validaciones.ctrValidador.TipodeValidacion.Cantidad, True, True, False, False, False)
            .AgregarControl_a_Validar(Me.txtHaber, , Validaciones.ctrValidador.TipodeValidacion.Cantidad, True, True, False, False, False)
        End With

    End Sub
    ''' <summary>
    ''' The check passes only when the validator reports no errors and at least one amount is
    ''' nonzero. The Text = 0 comparisons convert the text to a number, so "0.00" counts as zero.
    ''' For example, Debe "150" with Haber "0" passes, while "0" and "0" raises Mensaje and returns
    ''' False.
    ''' </summary>
    Private Function ValidarCantidades() As Boolean
        Validador.Validar_al_Final = True
        Validador.ValidarTodo()
        Validador.Validar_al_Final = False
        If Me.Validador.HayErrores OrElse (Me.txtDebe.Text = 0 And Me.txtHaber.Text = 0) Then
            RaiseEvent Mensaje("No puede agregar estos valores en debe o haber")
            Return False
        Else
            Return True
        End If
    End Function
    Private Sub PolizasAfiliados_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Each entry type's strTipoPol value is later split on "-". Part 0 is read as the numeric
        ' type and part 1 as the letter code, so every value needs at least one dash.
        Dim dtAux As DataTable = CType(Me.ParentForm, frmPrincipal).Convertir_A_Datatable(Me.ws.ObtenTiposPoliza)

        Me.cmbTipoPoliza.ValueMember = "strTipoPol"
        Me.cmbTipoPoliza.DisplayMember = "strDescripcion"
        Me.cmbTipoPoliza.DataSource = dtAux


    End Sub
#Region "Buscador"
    Public WithEvents Busqueda As RG.Controls.frmBuscar
    Private dtB As New DataTable
    ''' <summary>
    ''' The search dialog's Buscar event starts a background load. A request that arrives while a
    ''' load is still running is ignored, and the Cargando flag stays set until the load completes.
    ''' </summary>
    Private Sub busqueda_Buscar(ByVal Filtro As String, ByVal Tipo As Integer) Handles Busqueda.Buscar
        If Not Me.BackgroundWorker1.IsBusy Then
            Me.Busqueda.Cargando = True
            Me.BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' DoWork only assigns dtB and touches no controls. The dialog receives the table in
    ''' RunWorkerCompleted, which runs back on the UI thread.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        dtB = New DataTable
        dtB = BuscarDatos()
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Busqueda.Datos = dtB
        Busqueda.Cargando = False
    End Sub


    ''' <summary>
    ''' Returns the full account-type list from ObtenTiposCuenta as a table, whatever filter the
    ''' dialog sent.
    ''' </summary>
    Private Function BuscarDatos() As DataTable
        Dim dtaux As DataTable = CType(Me.ParentForm, frmPrincipal).Convertir_A_Datatable(Me.ws.ObtenTiposCuenta)

        Return dtaux
    End Function
    ''' <summary>
    ''' Disposes any earlier dialog before opening a new one modally. On OK, Valor is split on "-"
    ''' into type number, description and account. For example, "12-Caja-1101" fills 12, Caja and
    ''' 1101.
    ''' </summary>
    Private Sub Buscar(ByVal CampoRetorno As String, ByVal ColumnaEsconder As String, ByVal Filtros As List(Of String))
        If Me.Busqueda IsNot Nothing Then Me.Busqueda.Dispose()
        Me.Busqueda = New RG.Controls.frmBuscar

        Me.Busqueda.Filtros = Filtros
        Me.Busqueda.FiltroActivos = False
        Me.Busqueda.Campo_Retorno = CampoRetorno

        Me.Busqueda.Columna_Esconder = ColumnaEsconder

        If Me.Busqueda.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Me.txtTipoCuentaNum.Text = Me.Busqueda.Valor.Split("-")(0)

            Me.txtDescripcion.Text = Me.Busqueda.Valor.Split("-")(1)
            Me.txtCuenta.Text = Me.Busqueda.Valor.Split("-")(2)
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Builds the entry name from the month, a space, the type's letter code and the day. For 7
    ''' March with type value "3-I", that gives "3 I7". It then asks PolizaPrevia for that year,
    ''' name and station. If rows come back, they are shown and Procesado(True) is raised. Otherwise
    ''' lines are generated from ws.Poliza, extra items are appended, and Procesado(False) is
    ''' raised.
    ''' </summary>
    Public Sub Procesar()
        ' Locking the date until Cancelar keeps txtPoliza consistent with Guardar and Imprime,
        ' because both read the date picker again.
        Me.datFecha.Enabled = False
        Me.txtTotalDebe.Text = 0
        Me.txtTotalHaber.Text = 0

        Dim mes As String = Me.datFecha.Value.Month.ToString
        Dim espacio As String = " "
        Dim TipoPoliza As String = Me.cmbTipoPoliza.SelectedValue.ToString
        Dim strTipoPol As String = Trim(TipoPoliza.Split("-")(1))
        Dim FolioPoliza As String = Me.datFecha.Value.Day
        Dim strPoliza As String = mes + espacio + strTipoPol + FolioPoliza.ToString

        Me.txtPoliza.Text = strPoliza

        Dim objPoliza As New tordaRo.clsPolizaPrevia

        With objPoliza
            .intPeriodo = Me.datFecha.Value.Year
            .strPoliza = Me.txtPoliza.Text
            .intEstacion = Me.Estacion

        End With
        Me.datos = New DataTable
        Me.datos = ConvertToDataTable(ws.PolizaPrevia(objPoliza.intPeriodo, objPoliza.strPoliza, objPoliza.intEstacion))
        Me.datos.TableName = "dtDatos"
        Me.dgvTotales.DataSource = Me.datos
        ' An empty preview means no saved entry matches this name, year and station, so a new one
        ' is generated.
        If Me.dgvTotales.Rows.Count = 0 Then

            Dim intTipoPoliza As Integer = CInt(Trim(Me.cmbTipoPoliza.SelectedValue.ToString.Split("-")(0)))

            Dim objClsPoliza As New tordaRo.clsPoliza
            With objClsPoliza
                .intTipo = intTipoPoliza
                .datFecha = Me.datFecha.Value.Date
            End With
            Me.datos1 = New DataTable
            ' LetraFolio is passed here, to SelecionaPartidasPoliza and to ObtenEstaciones in
            ' Guardar.
            Me.datos1 = ConvertToDataTable(ws.Poliza(objClsPoliza.intTipo, objClsPoliza.datFecha, LetraFolio))
            Me.datos1.TableName = "dtDatos1"
            Me.dgvTotales.DataSource = Me.datos1

            Dim dtApartadosCartera As New DataTable
            ' The date is sent as a "yyyy-MM-dd" string. Each returned row is copied from its
            ' str/dbl columns into the grid's column names and appended to the bound table, so
            ' these lines are saved together with the generated ones.
            dtApartadosCartera = ConvertToDataTable(ws.SelecionaPartidasPoliza(Format(objClsPoliza.datFecha, "yyyy-MM-dd"), LetraFolio))

            For Each r As DataRow In dtApartadosCartera.Rows
                Dim nR As DataRow = CType(dgvTotales.DataSource, DataTable).NewRow

                nR("Cuenta") = r("strCuenta")
                nR("Descripcion") = r("strDescripcion")
                nR("Referencia") = r("strReferencia")
                nR("Debe") = r("dblDebe")
                nR("Haber") = r("dblHaber")
                nR("intTipoCuenta") = r("intTipoCuenta")
                CType(dgvTotales.DataSource, DataTable).Rows.Add(nR)
            Next
            dgvTotales.DataSource = CType(dgvTotales.DataSource, DataTable)
            RaiseEvent Procesado(False)
        Else

            RaiseEvent Procesado(True)

        End If
        ' Runs for both branches, so column visibility and row locks are applied to a saved
        ' preview as well as a new entry.
        DisenoGrid()

        CalculaTotales()
        Me.txtTipoCuentaNum.Focus()
    End Sub
    ''' <summary>
    ''' If the bound table lacks the named column, the exception is swallowed. That lets the fixed
    ''' list in DisenoGrid name columns that only some tables have.
    ''' </summary>
    Private Sub EscondeColumna(NombreColumna As String, Valor As Boolean)
        Try
            Me.dgvTotales.Columns(NombreColumna).Visible = Valor
        Catch ex As Exception

        End Try
    End Sub
    Private Sub DisenoGrid()


        EscondeColumna("datFecha", False)
        EscondeColumna("strTipoPoliza", False)
        EscondeColumna("strFolioPoliza", False)
        EscondeColumna("intTipo", False)
        EscondeColumna("intPeriodo", False)
        EscondeColumna("strPoliza", False)
        EscondeColumna("dtmFecha", False)
        EscondeColumna("intPartida", False)
        EscondeColumna("Cuenta", True)
        EscondeColumna("intTipoCuenta", False)
        EscondeColumna("Descripcion", True)
        EscondeColumna("Referencia", True)
        EscondeColumna("Debe", True)
        EscondeColumna("Haber", True)

        EscondeColumna("intEstacion", False)

        Me.dgvTotales.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill


        ' A null intTipoCuenta counts as 0 and stays editable. Rows of types 42, 43, 45 or 50
        ' become read-only, and that also blocks deleting them by double-click.
        For Each rows As System.Windows.Forms.DataGridViewRow In Me.dgvTotales.Rows
            Dim intTipoCuenta As Integer = IIf(IsDBNull(rows.Cells("intTipoCuenta").Value), 0, rows.Cells("intTipoCuenta").Value)

            If intTipoCuenta = 42 Or intTipoCuenta = 43 Or intTipoCuenta = 45 Or intTipoCuenta = 50 Then
                rows.ReadOnly = True
            End If
        Next

    End Sub
    Private Sub CalculaTotales()
        Dim debe As Decimal = 0
        Dim haber As Decimal = 0
        For Each rows As System.Windows.Forms.DataGridViewRow In Me.dgvTotales.Rows
            debe += rows.Cells("Debe").Value
            haber += rows.Cells("Haber").Value
        Next
        Me.txtTotalDebe.Text = debe
        Me.txtTotalHaber.Text = haber

        ' The totals are compared as amounts: a Decimal keeps its scale, so equal sums can show
        ' as "1050" and "1050.00". ValidacionesGuardar uses the same comparison.
        If CDec(Me.txtTotalDebe.Text) <> CDec(Me.txtTotalHaber.Text) Then
            Me.txtTotalDebe.ForeColor = Color.Firebrick
            Me.txtTotalHaber.ForeColor = Color.Firebrick
        Else
            Me.txtTotalDebe.ForeColor = Color.DarkGreen
            Me.txtTotalHaber.ForeColor = Color.DarkGreen
        End If
    End Sub
    ''' <summary>
    ''' Every field and Cuenta are reset first, so a failed lookup leaves Cuenta empty. The lookup
    ''' calls ObtenTiposCuenta again and takes the first match, splitting Resultado the same way
    ''' Buscar does. An IVA type of 21 locks Debe, so such a line can only go in Haber.
    ''' </summary>
    Public Sub ObtieneCuenta(ByVal ClaveCuenta As Integer)
        Cuenta = ""
        Me.txtTipoCuentaNum.Text = ""
        Me.txtDescripcion.Text = ""
        Me.txtCuenta.Text = ""
        TipoCuentaIVA = 0
        Me.txtDebe.Text = 0
        Me.txtHaber.Text = 0
        Me.btnAgregar.Enabled = False

        Dim TipoCuenta As New tordaRo.clsObtenTiposCuenta

        For Each objCuenta As tordaRo.clsObtenTiposCuenta In Me.ws.ObtenTiposCuenta

            If objCuenta.Tipo_Cuenta = ClaveCuenta Then
                Me.txtTipoCuentaNum.Text = objCuenta.Resultado.Split("-")(0)

                Me.txtDescripcion.Text = objCuenta.Resultado.Split("-")(1)

                Me.Cuenta = objCuenta.Resultado.Split("-")(2)
                Me.txtCuenta.Text = objCuenta.Resultado.Split("-")(2)
                TipoCuentaIVA = objCuenta.TipoCtaIVA


                Exit For
            End If
        Next

        If Me.TipoCuentaIVA = 21 Then
            Me.txtDebe.ReadOnly = True
        Else
            Me.txtDebe.ReadOnly = False
        End If
    End Sub
    ''' <summary>
    ''' Saving needs at least one grid row and equal totals. Otherwise Mensaje is raised and nothing
    ''' is sent.
    ''' </summary>
    Private Function ValidacionesGuardar() As Boolean

        If Me.dgvTotales.Rows.Count = 0 Then
            RaiseEvent Mensaje("No hay informacion para guardar")

            Return False
        ElseIf CDec(Me.txtTotalDebe.Text) <> CDec(Me.txtTotalHaber.Text) Then
            RaiseEvent Mensaje("La poliza no esta cuadrada por favor revise la informacion")


            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Clears only the line-entry boxes and validator marks. The grid and its totals stay as they
    ''' are.
    ''' </summary>
    Private Sub Limpiar()

        Me.txtCuenta.Text = ""
        Me.txtDescripcion.Text = ""

        Me.txtDebe.Text = 0
        Me.txtHaber.Text = 0

        Me.txtTipoCuentaNum.Text = ""
        Me.txtReferencia.Text = ""
        Me.btnAgregar.Enabled = False
        Me.Validador.LimpiarValidaciones()

    End Sub
    ''' <summary>
    ''' Unbinding the grid and unlocking the date return the control to its starting state before
    ''' Inicio is raised.
    ''' </summary>
    Public Sub Cancelar()
        Me.dgvTotales.DataSource = Nothing
        Limpiar()
        Me.datFecha.Enabled = True
        Me.txtTotalDebe.Text = 0
        Me.txtTotalHaber.Text = 0


        RaiseEvent Inicio()
    End Sub
    ''' <summary>
    ''' Sends the header through PolizasEnc first, then one PolizasDetalle call per grid row, with
    ''' partida numbered from row index plus one. ObtenEstaciones is called for the header and again
    ''' for each line, and the Reg of its first result is used as the station.
    ''' </summary>
    Public Sub Guardar()

        If ValidacionesGuardar() Then

            Dim folios As New List(Of Integer)
            Dim dtB As New List(Of DataTable)
            Dim objEnc As New tordaRo.clsPolizasEnc

            With objEnc
                .intEmpresa = 999
                .intEstacion = ws.ObtenEstaciones(LetraFolio, False)(0).Reg
                .intPeriodo = Me.datFecha.Value.Year
                .intMes = Me.datFecha.Value.Month
                .strTipoPoliza = Trim(Me.cmbTipoPoliza.SelectedValue.ToString.Split("-")(1))
                .strFolioPoliza = Me.datFecha.Value.Day
                .strPoliza = Me.txtPoliza.Text
                .dtmFecha = Me.datFecha.Value.Date
                .strDescripcion = "POLIZA DE INGRESOS, " + Me.cmbTipoPoliza.Text.ToUpper
                .dblCargos = Me.txtTotalDebe.Text
                .dblAbonos = Me.txtTotalHaber.Text
                .strUsuarioAlta = CType(Me.ParentForm, frmPrincipal).Usuario
            End With
            Me.ws.PolizasEnc(objEnc)
            For Each rows As System.Windows.Forms.DataGridViewRow In Me.dgvTotales.Rows
                Dim objDet As New tordaRo.clsPolizasEnc

                With objDet
                    .intEmpresa = 999
                    .intEstacion = ws.ObtenEstaciones(LetraFolio, False)(0).Reg
                    .intPeriodo = Me.datFecha.Value.Year
                    .intMes = Me.datFecha.Value.Month
                    .intPartida = rows.Index + 1
                    .strTipoPoliza = Trim(Me.cmbTipoPoliza.SelectedValue.ToString.Split("-")(1))
                    .strFolioPoliza = Me.datFecha.Value.Day
                    .strPoliza = Me.txtPoliza.Text
                    .strTipoCodif1 = rows.Cells("intTipoCuenta").Value
                    .strCuenta = rows.Cells("Cuenta").Value
                    .strDescripcion = rows.Cells("Descripcion").Value


                    ' A positive Debe marks the line with intCargo 0 and the Debe amount. Any
                    ' other case uses intCargo 1 and the Haber amount. For example, a line of
                    ' 0/250 is saved as 1 and 250.
                    If rows.Cells("Debe").Value > 0 Then
                        .intCargo = 0
                        .dblImporte = rows.Cells("Debe").Value
                    Else
                        .intCargo = 1
                        .dblImporte = rows.Cells("Haber").Value
                    End If

                    .strReferncia = rows.Cells("Referencia").Value

                    ' Each detail line also carries the entry's overall totals.
                    .dblCargos = Me.txtTotalDebe.Text
                    .dblAbonos = Me.txtTotalHaber.Text
                    .dtmFecha = Me.datFecha.Value.Date
                End With

                Me.ws.PolizasDetalle(objDet)
            Next
            RaiseEvent Procesado(True)
        End If

    End Sub
    ''' <summary>
    ''' Recomputes the name from the current date and type, as Procesar does, instead of reading
    ''' txtPoliza. It then fetches the report rows and hands them to the host through Imprimir. The
    ''' table name DataSet1 is what the report's data source is looked up by.
    ''' </summary>
    Public Sub Imprime(ByVal Previo As Boolean)
        Dim mes As String = Me.datFecha.Value.Month.ToString
        Dim espacio As String = " "
        Dim TipoPoliza As String = Me.cmbTipoPoliza.SelectedValue.ToString
        Dim strTipoPol As String = Trim(TipoPoliza.Split("-")(1))
        Dim FolioPoliza As String = Me.datFecha.Value.Day
        Dim strPoliza As String = mes + espacio + strTipoPol + FolioPoliza.ToString

        Dim objFilter As New tordaRo.clsPolizaPrevia
        With objFilter
            .intPeriodo = Me.datFecha.Value.Year
            .strPoliza = strPoliza
            .intEstacion = Me.Estacion
        End With
        Dim dt As DataTable = ConvertToDataTable(ws.ReportePoliza(objFilter.intPeriodo, objFilter.strPoliza, objFilter.intEstacion, Me.NombreEstacion))
        dt.TableName = "DataSet1"
        RaiseEvent Imprimir("rptPolizaDiaria_RALROTRA.rdlc", dt, Previo)
    End Sub
    ''' <summary>
    ''' Enter moves focus along the entry path: Referencia, then Debe, then Haber, then the Add
    ''' button.
    ''' </summary>
    Private Sub txtreferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtReferencia.KeyDown
        If e.KeyData = Keys.Enter Then
            Me.txtDebe.Focus()
        End If
    End Sub
    Private Sub txtrdebe_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDebe.KeyDown
        If e.KeyData = Keys.Enter Then
            Me.txtHaber.Focus()
        End If
    End Sub
    Private Sub txthaber_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHaber.KeyDown
        If e.KeyData = Keys.Enter Then
            Me.btnAgregar.Focus()
        End If
    End Sub
    ''' <summary>
    ''' F8 opens the search dialog over all account types. Enter looks up the typed key, and Val
    ''' turns non-numeric text into 0, which gives the "Ingrese una clave válida" message.
    ''' </summary>
    Private Sub txtTipoCuentaNum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTipoCuentaNum.KeyDown
        If e.KeyData = Keys.F8 Then
            Dim aux As New List(Of String)
            aux.Add("Tipo_Cuenta")
            aux.Add("Nombre")
            Buscar("Resultado", "Resultado", aux)
            Me.txtReferencia.Focus()
        ElseIf e.KeyData = Keys.Enter Then
            ObtieneCuenta(Val(Me.txtTipoCuentaNum.Text))
            If Cuenta = "" Then
                MsgBox("Ingrese una clave válida")
            Else
                Me.txtReferencia.Focus()
                btnAgregar.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Adding is allowed only after Procesar has produced at least one row. The new line goes into
    ''' the bound table and the totals are recomputed. Limpiar then runs even when validation fails,
    ''' so a rejected line is discarded.
    ''' </summary>
    Private Sub btnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregar.Click

        If Me.dgvTotales.Rows.Count > 0 Then

            If ValidarCantidades() Then
                Dim nR As DataRow = CType(dgvTotales.DataSource, DataTable).NewRow
                nR("Cuenta") = Me.txtCuenta.Text
                nR("Descripcion") = Me.txtDescripcion.Text

                nR("Referencia") = Me.txtReferencia.Text
                nR("Debe") = Me.txtDebe.Text
                nR("Haber") = Me.txtHaber.Text
                nR("intTipoCuenta") = Me.txtTipoCuentaNum.Text
                CType(dgvTotales.DataSource, DataTable).Rows.Add(nR)
                dgvTotales.DataSource = CType(dgvTotales.DataSource, DataTable)
                CalculaTotales()
            End If

        Else
            MsgBox("Primero tiene que procesar alguna poliza para realizar esta accion", MsgBoxStyle.OkOnly, "Poliza")

        End If
        Limpiar()
        Me.txtTipoCuentaNum.Focus()
    End Sub

    Private Sub dgvTotales_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvTotales.CellEndEdit
        CalculaTotales()
    End Sub

    ''' <summary>
    ''' Only data rows that are not read-only can be deleted after confirmation. Totals are
    ''' recomputed whether or not a row was removed.
    ''' </summary>
    Private Sub dgvTotales_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvTotales.CellMouseDoubleClick
        If e.RowIndex >= 0 AndAlso Not Me.dgvTotales.Rows(e.RowIndex).ReadOnly Then
            If MsgBox("Seguro que desesa eliminar esta fila de la poliza", MsgBoxStyle.YesNo, "Quita Fila") = MsgBoxResult.Yes Then
                ' The row goes from the bound table, after leaving the cell being edited, so the
                ' grid, the totals and Guardar all see it gone.
                dgvTotales.CurrentCell = Nothing
                CType(dgvTotales.Rows(e.RowIndex).DataBoundItem, DataRowView).Delete()
            End If
        End If

        CalculaTotales()
    End Sub

    ''' <summary>
    ''' Runs the same lookup when the box loses focus, including when the Enter handler moves focus
    ''' to txtReferencia. Text that cannot convert to Integer, such as an empty box, throws before
    ''' ObtieneCuenta runs. The exception is swallowed, so the fields stay unchanged.
    ''' </summary>
    Private Sub txtTipoCuentaNum_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTipoCuentaNum.LostFocus
        Try
            ObtieneCuenta(Me.txtTipoCuentaNum.Text)
            If Cuenta = "" Then
                MsgBox("Ingrese una clave válida")
            Else
                Me.txtReferencia.Focus()
                btnAgregar.Enabled = True
            End If
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Entering a Debe amount resets Haber to 0. A zero or empty amount leaves it, so the reset of
    ''' one box does not clear the other in turn.
    ''' </summary>
    Private Sub txtDebe_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDebe.TextChanged
        If Val(Me.txtDebe.Text) <> 0 Then Me.txtHaber.Text = 0

    End Sub

    ''' <summary>
    ''' Entering a Haber amount resets Debe to 0, as above.
    ''' </summary>
    Private Sub txtHaber_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHaber.TextChanged
        If Val(Me.txtHaber.Text) <> 0 Then Me.txtDebe.Text = 0
    End Sub
End Class

' Shows the billing groups returned by ws.ObtieneGruposFact in dgvGruposFact and opens the add,
' edit and accounts dialogs from it. ws must be set before the control loads, because Load calls
' LlenarGrid, and each dialog is handed the same ws. Whenever a dialog closes with OK, LlenarGrid
' reloads the whole grid from the service. The dialog is disposed whatever the result.
Imports Tools.Tools

Public Class ctrCatGruposFact

    Public Property ws As tordaRo.Service1
    Private DatosGrupoFact As tordaRo.PELRERA_GruposFact

    Private Sub ctrCatGposFact_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Under Mono a click scrolls by display index, hidden columns included, so a button cell
        ' could slide under the pointer; hidden columns go last (cell indexes stay the same).
        For Each c In dgvGruposFact.Columns.Cast(Of DataGridViewColumn).Where(Function(x) Not x.Visible).ToList()
            c.DisplayIndex = dgvGruposFact.Columns.Count - 1
        Next
        LlenarGrid()
    End Sub

    Private Sub btnAgregar_Click(sender As Object, e As EventArgs) Handles btnAgregar.Click
        Dim frmAddGrupoFact As New frmAgregarGpoFact
        frmAddGrupoFact.ws = Me.ws
        If frmAddGrupoFact.ShowDialog() = Windows.Forms.DialogResult.OK Then
            LlenarGrid()
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' after either result.
        frmAddGrupoFact.Dispose()
    End Sub

    ''' <summary>
    ''' Each call binds the grid to a fresh DataTable. If the service call or the conversion throws,
    ''' including when ws is Nothing, the error is shown in a message box and the grid keeps its
    ''' previous data source.
    ''' </summary>
    Public Sub LlenarGrid()
        Try
            Dim dt As DataTable
            dt = ConvertToDataTable(Me.ws.ObtieneGruposFact)
            dgvGruposFact.DataSource = dt
        Catch ex As Exception
            MessageBox.Show("Error al cargar los grupos de facturación: " & ex.Message, "Grupos de facturación", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dgvGruposFact_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvGruposFact.CellContentClick
        Dim index As Integer = e.RowIndex
        Dim col As Integer = e.ColumnIndex
        Dim selectedRow As DataGridViewRow
        Dim newDatosGruposFact As tordaRo.PELRERA_GruposFact
        ' A click on the header row reports RowIndex -1, which has no row to read.
        If index < 0 Then Exit Sub
        selectedRow = dgvGruposFact.Rows(index)
        ' Columns are matched by their index in the Columns collection, which the DisplayIndex
        ' change in Load does not alter.
        Select Case col
            Case 19
                ' Builds the record from cells 0 to 17 plus cell 20, skipping 18 and 19, the two
                ' columns this handler reacts to.
                newDatosGruposFact = New tordaRo.PELRERA_GruposFact
                With newDatosGruposFact
                    .ID_GrupoFact = selectedRow.Cells(0).Value
                    .Nombre = selectedRow.Cells(1).Value
                    .RazonSocial = selectedRow.Cells(2).Value
                    .RFC = selectedRow.Cells(3).Value
                    .Colonia = selectedRow.Cells(4).Value
                    .Calle = selectedRow.Cells(5).Value
                    .NumeroExt = selectedRow.Cells(6).Value
                    .NumeroInt = selectedRow.Cells(7).Value
                    .CodPos = selectedRow.Cells(8).Value
                    .Ciudad = selectedRow.Cells(9).Value
                    .Estado = selectedRow.Cells(10).Value
                    .Pais = selectedRow.Cells(11).Value
                    .Tel1 = selectedRow.Cells(12).Value
                    .Tel2 = selectedRow.Cells(13).Value
                    .FechaAlta = selectedRow.Cells(14).Value
                    .TipoPago = selectedRow.Cells(15).Value
                    .CtaPago = selectedRow.Cells(16).Value
                    .CtaMaestra = selectedRow.Cells(17).Value
                    .intTipoPago = selectedRow.Cells(20).Value
                End With
                Dim frmEditGrupoFact As New frmModificarGpoFact(newDatosGruposFact)
                frmEditGrupoFact.ws = Me.ws
                If frmEditGrupoFact.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    LlenarGrid()
                End If
                frmEditGrupoFact.Dispose()
            Case 18
                ' Passes the group ID, CtaMaestra and Nombre, read from cells 0, 17 and 1 as the
                ' edit case maps them.
                Dim frmAddctas As New frmAddCtasGpoFact(selectedRow.Cells(0).Value, selectedRow.Cells(17).Value, selectedRow.Cells(1).Value)
                frmAddctas.ws = Me.ws
                If frmAddctas.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    LlenarGrid()
                End If
                frmAddctas.Dispose()

        End Select
    End Sub
End Class

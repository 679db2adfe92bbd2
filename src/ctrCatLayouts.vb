''' <summary>
''' A user control that lists layouts from the web service in a grid and opens modal dialogs to add
''' a layout, modify one, or assign accounts to one. The host must set ws before Load, because it
''' runs the grid query and is handed to every dialog. The grid is reloaded only when the add or
''' modify dialog returns OK.
''' </summary>
Public Class ctrCatLayouts
    Public Property ws As tordaRo.Service1

    Private Sub ctrCatLayouts_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Under Mono a click scrolls by display index, hidden columns included, so a button cell
        ' could slide under the pointer; hidden columns go last (cell indexes stay the same).
        For Each c In dgvLayouts.Columns.Cast(Of DataGridViewColumn).Where(Function(x) Not x.Visible).ToList()
            c.DisplayIndex = dgvLayouts.Columns.Count - 1
        Next
        LlenarGrid()
    End Sub

    Private Sub LlenarGrid()
        Try
            Dim dt As DataTable
            ' The returned table replaces the DataSource; on any error only the message is shown
            ' and the previous rows stay.
            dt = Tools.Tools.ConvertToDataTable(ws.ObtieneLayouts(0))
            dgvLayouts.DataSource = dt
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnAgregar_Click(sender As Object, e As EventArgs) Handles btnAgregar.Click
        Dim frmAL As New frmAgregarLayout
        frmAL.ws = ws
        If (frmAL.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            LlenarGrid()
        End If
        ' A form shown with ShowDialog is not disposed on close, so it is disposed here.
        frmAL.Dispose()
    End Sub

    Private Sub dgvLayouts_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvLayouts.CellContentClick
        Dim columnIndex As Integer = e.ColumnIndex
        Dim rowIndex As Integer = e.RowIndex
        ' Header clicks arrive with RowIndex -1.
        If rowIndex < 0 Then Exit Sub
        Dim dgvRow As DataGridViewRow = dgvLayouts.Rows(rowIndex)

        ' Cases use cell indexes, which the Load reordering leaves unchanged; clicks on other
        ' columns do nothing.
        Select Case columnIndex
            Case 6
                Dim frmAsigCtaUG As New frmAsignarCtasUGLayout(CType(dgvRow.Cells(0).Value, Integer), CType(dgvRow.Cells(1).Value, String))
                frmAsigCtaUG.ws = ws
                ' The result is ignored, so the grid is not refreshed after assigning accounts.
                frmAsigCtaUG.ShowDialog()
                frmAsigCtaUG.Dispose()
            Case 7
                Dim LayoutObt As New tordaRo.PELRERA_ObtieneLayouts
                With LayoutObt
                    .ID_Layout = CType(dgvRow.Cells(0).Value, Integer)
                    .Nombre = CType(dgvRow.Cells(1).Value, String)
                    .ProcedimientoSP = CType(dgvRow.Cells(2).Value, String)
                    .FechaAlta = CType(dgvRow.Cells(3).Value, Date)
                    .Tipo = CType(dgvRow.Cells(4).Value, Integer)
                End With
                Dim frmML As New frmModificarLayout(LayoutObt)
                frmML.ws = ws
                If (frmML.ShowDialog() = DialogResult.OK) Then
                    LlenarGrid()
                End If
                frmML.Dispose()
        End Select


    End Sub
End Class

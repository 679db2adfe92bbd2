' A user control that lists major groups from the web service in a grid and opens dialogs to add a
' group, edit one, or attach billing groups to one. The control's Load event fills the grid, so ws
' must be set first. Each dialog receives the same ws. The grid is reloaded only after an add or
' edit dialog returns OK.
Imports System
Imports System.Windows.Forms
Imports Tools

Public Class ctrCatGposMayores
    ''' <summary>
    ''' If this is still Nothing at Load, LlenarGrid's exception handler catches the error and shows
    ''' it in a message box.
    ''' </summary>
    Public Property ws As tordaRo.Service1

    Private DatosGrupoMayor As tordaRo.PELRERA_GruposMayores

    Private Sub ctrCatGposMayores_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.dgvGruposMayores.Columns(1).Width = 150
        ' Under Mono a click scrolls by display index, hidden columns included, so a button cell
        ' could slide under the pointer; hidden columns go last (cell indexes stay the same).
        For Each c In dgvGruposMayores.Columns.Cast(Of DataGridViewColumn).Where(Function(x) Not x.Visible).ToList()
            c.DisplayIndex = dgvGruposMayores.Columns.Count - 1
        Next
        Me.LlenarGrid()
    End Sub

    Private Sub btnAgregar_Click(sender As Object, e As EventArgs) Handles btnAgregar.Click
        Dim frm As New frmModificarGpoMayor
        frm.ws = ws
        ' A modal form is not disposed when it closes, so it is disposed explicitly after the
        ' result is read.
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            LlenarGrid()
        End If
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' If the service call or conversion throws, the message is shown and the grid keeps its
    ''' previous DataSource.
    ''' </summary>
    Sub LlenarGrid()
        Try
            Dim dt As DataTable
            dt = ConvertToDataTable(ws.ObtieneGruposMayores)
            dgvGruposMayores.DataSource = dt
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub dgvGruposMayores_CellContentClick(ByVal sender As System.Object, ByVal e As DataGridViewCellEventArgs) Handles dgvGruposMayores.CellContentClick
        Dim indiceFila As Integer = e.RowIndex
        Dim indiceColumna As Integer = e.ColumnIndex
        ' A RowIndex of -1 means the header row, which is ignored.
        If indiceFila < 0 Then Exit Sub
        Dim row As DataGridViewRow = dgvGruposMayores.Rows(indiceFila)
        Select Case indiceColumna
            ' Cells 0 to 14 are copied into the new object by position, so these indexes must
            ' match the grid's column order.
            Case 16
                Dim gpoMayor As New tordaRo.PELRERA_GruposMayores
                With gpoMayor
                    .ID_GrupoMayor = row.Cells(0).Value
                    .Nombre = row.Cells(1).Value
                    .RazonSocial = row.Cells(2).Value
                    .RFC = row.Cells(3).Value
                    .Colonia = row.Cells(4).Value
                    .Calle = row.Cells(5).Value
                    .NumeroExt = row.Cells(6).Value
                    .NumeroInt = row.Cells(7).Value
                    .CodPos = row.Cells(8).Value
                    .Ciudad = row.Cells(9).Value
                    .Estado = row.Cells(10).Value
                    .Pais = row.Cells(11).Value
                    .Tel1 = row.Cells(12).Value
                    .Tel2 = row.Cells(13).Value
                    .FechaAlta = row.Cells(14).Value
                End With
                Dim frm As New frmModificarGposMayores(gpoMayor)
                frm.ws = ws
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    LlenarGrid()
                End If
                frm.Dispose()
            ' The grid is not reloaded afterward, whatever the dialog returns.
            Case 15
                'Agregar Grupos de Facturación a Grupos Mayores
                Dim frm As New frmAddGposFactGposMayor(row.Cells(0).Value, row.Cells(1).Value)
                frm.ws = ws
                frm.ShowDialog()
                frm.Dispose()
        End Select

    End Sub


End Class

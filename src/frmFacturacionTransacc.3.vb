Imports System.ComponentModel
Imports Tools.Tools

Partial Public Class frmFacturacionTransacc
    Inherits System.Windows.Forms.Form

    Public Delegate Sub VistaPreviaEventoEventHandler(ByVal dt As DataTable, ByVal TipoFact As Integer, ByVal dtTransacc As DataTable)

    Private Sub BackgroundWorkerFacturas_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)

        ' A progress value of 99 is the signal that MsgeError holds a message to show. Every other
        ' value is ignored.
        If e.ProgressPercentage = 99 Then
            MessageBox.Show(MsgeError)
        End If

    End Sub

    Private Sub BackgroundWorkerFacturas_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        frmWait.Cerrar()
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Try
            dtTransacc = ConvertToDataTable(ws.ObtieneTransacciones(datos))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        frmWait.Cerrar()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The worker is started before ShowDialog because ShowDialog blocks until msg.Cerrar
            ' runs in RunWorkerCompleted. A second click while it is busy makes RunWorkerAsync
            ' throw, and that is reported below.
            BackgroundWorker2.RunWorkerAsync()
            msg.Texto = "Cargando..."
            msg.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("Error al cargar el reporte: " + ex.Message)
        End Try
    End Sub


    Private Sub dgvTransacciones_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim row, col As Integer
        row = e.RowIndex
        col = e.ColumnIndex

        If col = 0 Then

            ' The tick is flipped here by hand and the counter moves with it. The count matches
            ' the ticked rows only while column 0 changes through this handler alone.
            Select Case CBool(dgvTransacciones.Rows(row).Cells(0).Value)
                Case False
                    dgvTransacciones.Rows(row).Cells(0).Value = True
                    transaccSeleccionadas = transaccSeleccionadas + 1
                Case True
                    dgvTransacciones.Rows(row).Cells(0).Value = False
                    transaccSeleccionadas = transaccSeleccionadas - 1
            End Select

            lblNumTransacciones.Text = transaccSeleccionadas & " transacciones."

        End If
    End Sub

    Private Sub BackgroundWorker2_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs)
        'PRUEBA
        dtReporte = ConvertToDataTable(wsFact.ObtieneDatosFacturaImp(327167, "A", "PELRERA990906214"))
        dtReporte.TableName = "FacturaIMP"
        'PRUEBA
    End Sub

    Private Sub BackgroundWorker2_RunWorkerCompleted(sender As System.Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)
        ' This runs on the UI thread. The cast requires the parent form to be a frmPrincipal.
        CType(Me.ParentForm, frmPrincipal).Imprimir(dtReporte, "C:\GalnodorSystem\Reportes\FacturacionPELRERA.rdlc", SIO8Plantillas.frmPrincipal.TipoImpresion.VistaPrevia, "", "", 27.94, 21.59, 0.762, 0.762, 0.977, 0.977)
        ' Closing msg returns control from ShowDialog in Button1_Click.
        msg.Cerrar()
    End Sub

    Public Sub VerificaDataGrid()
    End Sub
End Class

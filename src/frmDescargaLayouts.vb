' Lists a client's downloadable layouts for one invoice and writes the chosen one to disk. On
' load, the labels and grid are filled from Cliente, NombreCliente, Serie and Folio, so the caller
' must set these properties before showing the form. A click in the seventh grid column stores
' that row's Extension and ProcedimientoSP in form fields. GenerarArchivos then asks the service
' for that layout and saves it as a UTF-8 text file or as an Excel workbook.
Imports LorsaNix.tordaRo

Public Class frmDescargaLayouts
    Dim ws As New Global.LorsaNix.tordaRo.Service1
    Public Property Cliente As Integer
    Public Property Folio As Integer
    Public Property NombreCliente As String
    Public Property Serie As String
    ''' <summary>
    ''' Set by the cell click and read by GenerarArchivos; they carry the chosen row between the two
    ''' methods.
    ''' </summary>
    Dim ext As String = String.Empty
    Dim Procedimiento As String = String.Empty
    Private Sub frmDescargaLayouts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblCliente.Text = Cliente & "-" & NombreCliente
        lblFactura.Text = Serie & "-" & Folio
        LlenarGrid()
    End Sub

    Sub LlenarGrid()
        Try
            dgvDescargasLayouts.DataSource = ConvertToDataTable(ws.ObtieneLayouts(Cliente))

        Catch ex As Exception
            MessageBox.Show("Error al cargar la información: " + ex.Message)
        End Try
    End Sub
    Private Sub dgvDescargasLayouts_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDescargasLayouts.CellClick
        ' A header click gives RowIndex -1, so only data rows in column index 6 start a download.
        If e.RowIndex >= 0 And e.ColumnIndex = 6 Then
            ext = dgvDescargasLayouts.Rows(e.RowIndex).Cells("Extension").Value
            Procedimiento = dgvDescargasLayouts.Rows(e.RowIndex).Cells("ProcedimientoSP").Value
            GenerarArchivos()
        End If
    End Sub
    Private Sub GenerarArchivos()

        ' Example: Serie "A", Folio 15, ext "txt" gives
        ' C:\GalnodorSystem\Descargas\Layouts\EMP010101AB1-A-15.txt.
        Dim rutaGuardar As String = "C:\GalnodorSystem\Descargas\Layouts\"
        Dim PELRERA As String = "EMP010101AB1"
        Try
            ' The old file at the target path is removed first, so a run that returns no rows
            ' leaves no earlier file behind.
            If IO.File.Exists(rutaGuardar & PELRERA & "-" & Serie & "-" & Folio & "." & ext) Then
                IO.File.Delete(rutaGuardar & PELRERA & "-" & Serie & "-" & Folio & "." & ext)
            End If
        Catch ex As Exception

        End Try
        Try
            Dim dt As New DataTable
            ' Only "txt" and "xlsx" are handled; any other extension writes nothing, but the form
            ' still closes.
            Select Case ext
                Case "txt"
                    dt = Tools.Tools.ConvertToDataTable(ws.GeneraLayoutTXT(Serie, Folio, Procedimiento, ext))
                    Dim fArch As New RG.Functions.FArchivos
                    Dim lstTextoTXT As New ArrayList
                    If dt.Rows.Count > 0 Then
                        For Each row As DataRow In dt.Rows
                            ' Each row's "row" column becomes one line of the file, in row order.
                            lstTextoTXT.Add(row("row"))
                        Next
                        fArch.Guardar_Archivo_Utf8(lstTextoTXT, rutaGuardar & PELRERA & "-" & Serie & "-" & Folio & "." & ext)
                        MessageBox.Show("Layout descargado correctamente")
                    Else
                        MessageBox.Show("No existe información para generar el layout.")

                    End If

                Case "xlsx"
                    ' The reply is wrapped in one root element so that it can be read as a single
                    ' XML document.
                    Dim xmlExcel As String = "<xlsx>" & ws.GeneraLayoutXLSX(Serie, Folio, Procedimiento, ext) & "</xlsx>"
                    dt = RG.Functions.FConverts.XmltoDT(xmlExcel, 0)
                    ' A single row is saved here, as in the text branch.
                    If dt.Rows.Count > 0 Then
                        Dim wbook As New ClosedXML.Excel.XLWorkbook
                        wbook.Worksheets.Add(dt, "Layout")
                        wbook.SaveAs(rutaGuardar & PELRERA & "-" & Serie & "-" & Folio & "." & ext)
                        MessageBox.Show("Layout descargado correctamente")
                    Else
                        MessageBox.Show("No existe información para generar el layout.")

                    End If


            End Select
            ' The form closes after both a save and the no-data message; only an exception keeps
            ' it open.
            Me.Close()

        Catch ex As Exception
            MessageBox.Show("Ocurrio un error durante la descarga: " + ex.Message)
        End Try
    End Sub

End Class

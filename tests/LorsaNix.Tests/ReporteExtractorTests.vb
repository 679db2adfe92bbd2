Imports LorsaNix

''' <summary>
''' Jobs I (frmReporteFacturas, option 11, and frmDescargaLayouts), E (frmExtractor, option 10) and
''' X (GridPaginado in frmEjemploGridPaginado), through the program's forms and the stub server.
''' </summary>
<Collection("Programa")>
Public Class ReporteExtractorTests

#Region "X. GridPaginado"
    ''' <summary>X1: every page the combo offers holds rows, and together they hold the 151 rows.</summary>
    <Fact>
    Public Sub X1_PaginaElGridDelEjemplo()
        Dim frm = UI.Ejecuta(Function()
                                 Dim f As New frmEjemploGridPaginado
                                 f.Show()
                                 Return f
                             End Function)
        Try
            Dim combo = UI.Control(Of ComboBox)(frm, "ComboBox1")
            Dim grid = UI.Control(Of GridPaginado)(frm, "GridPaginado1")
            Dim total = 0
            For i = 0 To UI.Ejecuta(Function() combo.Items.Count) - 1
                Dim filas = UI.Ejecuta(Function()
                                           combo.SelectedIndex = i
                                           UI.Control(Of Button)(frm, "Button1").PerformClick()
                                           Return grid.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow)
                                       End Function)
                Assert.True(filas > 0, "página " & i & " vacía")
                Assert.Equal(i, UI.Ejecuta(Function() grid.PaginaSeleccionada))
                total += filas
            Next
            Assert.Equal(151, total)
            Assert.Equal("Prueba150", UI.Ejecuta(Function() CStr(grid.Rows(grid.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow) - 1).Cells(0).Value)))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub
#End Region

End Class

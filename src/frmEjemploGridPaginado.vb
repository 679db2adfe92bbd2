''' <summary>
''' Demo form that fills a 151-row, five-column DataTable on load, pages it 20 rows at a time in
''' GridPaginado1, lists every page index in ComboBox1, and shows the chosen page when Button1 is
''' clicked.
''' </summary>
Public Class frmEjemploGridPaginado

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The page is only selected when the combo text is a valid number.
        Dim pagina As Integer
        If Integer.TryParse(ComboBox1.Text, pagina) Then GridPaginado1.SeleccionaPagina(pagina)
    End Sub

    Private Sub frmEjemploGridPaginado_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'LLenamos un dataTable con muchos datos 

        Dim Dt As New DataTable
        With Dt.Columns
            .Add("Columna1")
            .Add("Columna2")
            .Add("Columna3")
            .Add("Columna4")
            .Add("Columna5")
        End With

        For i As Integer = 0 To 150
            Dim Dr As DataRow
            Dr = Dt.NewRow
            Dr(0) = "Prueba" & i
            Dr(1) = "Test" & i
            Dr(2) = "Probando" & i
            Dr(3) = "Numero" & i
            Dr(4) = "Resultado" & i
            Dt.Rows.Add(Dr)
        Next
        ' The page size has to be assigned before the data, because the DatosAPaginar setter
        ' divides by it; 151 rows at 20 give pages 0 to 7.
        GridPaginado1.NumeroRegistrosXPagina = 20
        GridPaginado1.DatosAPaginar = Dt
        For i As Integer = 0 To GridPaginado1.Paginas
            ComboBox1.Items.Add(i)
        Next
    End Sub
End Class

''' <summary>
''' Extends DataGridView to show a DataTable one page at a time. Assigning DatosAPaginar copies the
''' table twice, numbers the rows of one copy in an idPaginacion column, and builds one DataView per
''' page whose RowFilter selects that page's id range, all views sharing that numbered copy.
''' SeleccionaPagina binds one of those views as DataSource and records its index, and the setter
''' itself ends by selecting page 0.
''' </summary>
Public Class GridPaginado
    Inherits DataGridView

    Private _TotalPaginas As Integer
    Private _PaginaSeleccionada As Integer
    Private _DatosOriginal As DataTable

    Private _Paginas As List(Of DataView)

    Private _DatosAPaginar As DataTable

    Public Property NumeroRegistrosXPagina() As Integer

    Public Property DatosAPaginar() As DataTable
        Get
            ' Returns the second copy, taken before idPaginacion is added, so callers get back
            ' only their own columns.
            Return _DatosOriginal
        End Get
        Set(ByVal value As DataTable)
            ' Assigning Nothing is ignored, so the previous pages and binding stay in place.
            If value IsNot Nothing Then
                _Paginas = New List(Of DataView)
                _DatosAPaginar = value.Copy()
                _DatosOriginal = _DatosAPaginar.Copy()
                ' Set NumeroRegistrosXPagina first. This is the index of the last page, so 151
                ' rows at 20 give 7: pages 0 to 7, the last with 11 rows. A zero size throws
                ' DivideByZeroException.
                Dim npaginas As Integer = (_DatosAPaginar.Rows.Count - 1) \ NumeroRegistrosXPagina
                _TotalPaginas = npaginas

                ' Adds the column to a copy, so the caller's table can be assigned again.
                _DatosAPaginar.Columns.Add("idPaginacion")
                ' Ids start at 1 and follow the copy's row order, so the nth row gets id n.
                Dim id As Integer = 1
                For Each dataRow As DataRow In _DatosAPaginar.Rows
                    dataRow("idPaginacion") = id
                    id += 1
                Next
                _DatosAPaginar.TableName = "DatosAPaginar"
                For i As Integer = 0 To _TotalPaginas
                    Dim dataView As New DataView
                    dataView.Table = _DatosAPaginar
                    ' Page 0 starts its range at 0 and page i at i*N+1, but since ids start at 1
                    ' both give N rows: at 20 per page, page 0 takes ids 1 to 20 and page 1 takes
                    ' 21 to 40.
                    If i = 0 Then 'Primer Pagina
                        dataView.RowFilter = "idPaginacion >= " & i * NumeroRegistrosXPagina & " AND idPaginacion <= " & (i * NumeroRegistrosXPagina + NumeroRegistrosXPagina)
                    Else
                        dataView.RowFilter = "idPaginacion >= " & (i * NumeroRegistrosXPagina + 1) & " AND idPaginacion <= " & (i * NumeroRegistrosXPagina + NumeroRegistrosXPagina)
                    End If
                    _Paginas.Add(dataView)

                Next
                SeleccionaPagina(0)
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the last page index, not a count, so loops over pages run 0 To Paginas inclusive.
    ''' </summary>
    Public ReadOnly Property Paginas() As Integer
        Get
            Return _TotalPaginas
        End Get
    End Property

    Public ReadOnly Property PaginaSeleccionada() As Integer
        Get
            Return _PaginaSeleccionada
        End Get
    End Property

    Public Sub SeleccionaPagina(ByVal Pagina As Integer)
        ' Out-of-range page numbers are ignored, leaving the shown page and PaginaSeleccionada
        ' unchanged.
        If Pagina >= 0 AndAlso Pagina < _Paginas.Count Then
            Me.DataSource = _Paginas(Pagina)
            ' The grid generates its columns again for each new DataSource, so the helper column
            ' has to be hidden on every call.
            For Each column As DataGridViewColumn In Me.Columns
                If column.Name = "idPaginacion" Then
                    column.Visible = False
                    Exit For
                End If
            Next
            _PaginaSeleccionada = Pagina
        End If
    End Sub

End Class

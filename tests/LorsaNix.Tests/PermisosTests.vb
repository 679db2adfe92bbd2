Imports LorsaNix

''' <summary>The permission rules of frmPrincipal.ObtienePermisos (job P1), without the server.</summary>
<Collection("Programa")>
Public Class PermisosTests

    ''' <summary>
    ''' filas holds alternating pairs: each even position is a Descripcion and the next one its
    ''' Valor, so Aplica("Saldos", True) yields a single row and Aplica() an empty table.
    ''' </summary>
    Private Shared Sub Aplica(ParamArray filas() As Object)
        UI.Ejecuta(Sub()
                       Dim f As New frmPrincipal
                       Dim dt As New DataTable
                       dt.Columns.Add("Descripcion", GetType(String))
                       dt.Columns.Add("Valor", GetType(Boolean))
                       For i = 0 To filas.Length - 1 Step 2
                           dt.Rows.Add(filas(i), filas(i + 1))
                       Next
                       f.Permisos_Usuario = dt
                       ' ObtienePermisos is reached by name through UI.Llama. The tests then read
                       ' its results from the shared flags (PantallaClientes, SeleccionClientes…),
                       ' not from the form, which is disposed right after.
                       UI.Llama(f, "ObtienePermisos")
                       f.Dispose()
                   End Sub)
    End Sub

    <Fact>
    Public Sub SoloLaPrimeraPantallaConcedidaSeAbre()
        ' Reportes is denied, so Clientes is the first granted row in table order and is the only
        ' screen expected to be selected.
        Aplica("Reportes", False, "Clientes", True, "Saldos", True, "Extractor", True)
        Assert.True(PantallaClientes And PantallaSaldos And PantallaExtractor)
        Assert.False(PantallaReporte)
        Assert.True(SeleccionClientes)
        Assert.False(SeleccionSaldos Or SeleccionExtractor Or SeleccionReporte)
    End Sub

    <Fact>
    Public Sub SinFilasNadaSeMuestra()
        ' The first call sets the Saldos flags, so the empty call after it must clear them for the
        ' assertion to prove anything.
        Aplica("Saldos", True)
        Aplica()
        Assert.False(PantallaSaldos Or SeleccionSaldos)
    End Sub
End Class

Public Class usrBusquedaSaldos
    Inherits UserControl

    Public Sub Inicio()
    End Sub

    Public Sub Reimprimir()
    End Sub

    Public Sub CancelarRecibos()
    End Sub
End Class

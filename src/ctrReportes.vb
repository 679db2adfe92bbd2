Public Class ctrReportes
    Inherits UserControl

    Public Sub Generar()
    End Sub

    Public Sub Exportar()
    End Sub
End Class

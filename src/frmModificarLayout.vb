Public Class frmModificarLayout
    Inherits Form

    Public Property ws As tordaRo.Service1

    Public Sub New(ByVal Layout As tordaRo.PELRERA_ObtieneLayouts)
    End Sub
End Class

Public Class frmModificarGpoMayor
    Inherits Form

    Public Property ws As tordaRo.Service1
End Class

Public Class frmModificarGposMayores
    Inherits Form

    Public Property ws As tordaRo.Service1

    Public Sub New(ByVal Grupo As tordaRo.PELRERA_GruposMayores)

    End Sub

End Class

Public Class frmModificarGpoFact
    Inherits Form

    Public Property ws As tordaRo.Service1

    Public Sub New(ByVal Grupo As tordaRo.PELRERA_GruposFact)
    End Sub
End Class

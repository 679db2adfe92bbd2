Public Class frmAddGposFactGposMayor
    Inherits Form

    Public Property ws As tordaRo.Service1

    Public Sub New(ByVal ID_GrupoMayor As Integer, ByVal Nombre As String)
    End Sub
End Class

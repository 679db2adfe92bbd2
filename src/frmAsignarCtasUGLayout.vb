Public Class frmAsignarCtasUGLayout
    Inherits Form

    Public Property ws As tordaRo.Service1

    Public Sub New(ByVal ID_Layout As Integer, ByVal Nombre As String)
    End Sub
End Class

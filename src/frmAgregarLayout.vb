Public Class frmAgregarLayout
    Inherits Form

    Public Property ws As tordaRo.Service1
End Class

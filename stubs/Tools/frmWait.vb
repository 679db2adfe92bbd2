' Stand-in for the maker's Tools.frmWait (modal wait dialog), written from the program's callers.
Public Class frmWait

    Public Property Texto() As String
        Get
            Return Me.Label1.Text
        End Get
        Set(ByVal value As String)
            Me.Label1.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Setting DialogResult closes the form when it was shown with ShowDialog.
    ''' </summary>
    Public Sub Cerrar()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class

' Stand-in for the maker's RG.Controls.usrGroupPanel (stack of collapse panels), written from the program's callers.
Namespace Controls
    Public Class usrGroupPanel
        Inherits Panel

        Private ReadOnly _Paneles As New List(Of usrCollapsePanel)

        ''' <summary>
        ''' Stacks p below the panels added before it; the group is as tall as its panels.
        ''' </summary>
        Public Sub AgregarPanel(ByVal p As usrCollapsePanel)
            _Paneles.Add(p)
            p.Dock = DockStyle.Top
            Me.Controls.Add(p)
            p.BringToFront()
            AddHandler p.SizeChanged, AddressOf Panel_SizeChanged
            AddHandler p.VisibleChanged, AddressOf Panel_SizeChanged
            AjustarAltura()
        End Sub

        ''' <summary>
        ''' A hidden panel takes no room; while the group itself is not shown, every panel counts.
        ''' </summary>
        Private Sub AjustarAltura()
            Dim alto As Integer = 0
            For Each p In _Paneles
                If p.Visible OrElse Not Me.Visible Then alto += p.Height
            Next
            Me.Height = alto
        End Sub

        Private Sub Panel_SizeChanged(ByVal sender As Object, ByVal e As EventArgs)
            AjustarAltura()
        End Sub

        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            MyBase.OnVisibleChanged(e)
            AjustarAltura()
        End Sub

        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            AjustarAltura()
        End Sub
    End Class
End Namespace

' Stand-in for the maker's RG.Controls.usrCollapsePanel (designer part), written from the program's callers.
Namespace Controls
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class usrCollapsePanel
        Inherits System.Windows.Forms.UserControl

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private components As System.ComponentModel.IContainer

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.lblTitulo = New System.Windows.Forms.Label()
            Me.pnlCuerpo = New System.Windows.Forms.Panel()
            Me.SuspendLayout()
            '
            'lblTitulo
            '
            Me.lblTitulo.BackColor = System.Drawing.Color.FromArgb(38, 114, 236)
            Me.lblTitulo.Cursor = System.Windows.Forms.Cursors.Hand
            Me.lblTitulo.Dock = System.Windows.Forms.DockStyle.Top
            Me.lblTitulo.ForeColor = System.Drawing.Color.White
            Me.lblTitulo.Name = "lblTitulo"
            Me.lblTitulo.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
            Me.lblTitulo.Size = New System.Drawing.Size(400, 24)
            Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'pnlCuerpo
            '
            Me.pnlCuerpo.Dock = System.Windows.Forms.DockStyle.Fill
            Me.pnlCuerpo.Name = "pnlCuerpo"
            '
            'usrCollapsePanel
            '
            Me.Controls.Add(Me.pnlCuerpo)
            Me.Controls.Add(Me.lblTitulo)
            Me.Name = "usrCollapsePanel"
            Me.Size = New System.Drawing.Size(400, 24)
            Me.ResumeLayout(False)

        End Sub
        Friend WithEvents lblTitulo As System.Windows.Forms.Label
        Friend WithEvents pnlCuerpo As System.Windows.Forms.Panel
    End Class
End Namespace

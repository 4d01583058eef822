''' <summary>
''' The main window: its menu opens the screens.
''' </summary>
Public Class Principal
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents mnuRemitos As ToolStripMenuItem
    Friend WithEvents mnuFacturas As ToolStripMenuItem
    Friend WithEvents mnuUsuarios As ToolStripMenuItem
    Friend WithEvents mnuCtaCteRem As ToolStripMenuItem
    Friend WithEvents mnuCtaCteDet As ToolStripMenuItem

    Public Sub New()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuRemitos = New System.Windows.Forms.ToolStripMenuItem("Remitos")
        Me.mnuFacturas = New System.Windows.Forms.ToolStripMenuItem("Facturas")
        Me.mnuUsuarios = New System.Windows.Forms.ToolStripMenuItem("Usuarios")
        Me.mnuCtaCteRem = New System.Windows.Forms.ToolStripMenuItem("Cuentas Corrientes Remitos")
        Me.mnuCtaCteDet = New System.Windows.Forms.ToolStripMenuItem("Cuentas Corrientes Detalles")
        ' Items appear on the bar in this AddRange order, left to right.
        Me.MenuStrip1.Items.AddRange({Me.mnuRemitos, Me.mnuFacturas, Me.mnuUsuarios, Me.mnuCtaCteRem, Me.mnuCtaCteDet})
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Text = "MelmeTix"
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        ' The 1024 by 700 client size only applies when the window is restored, since it opens
        ' maximized.
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    End Sub

    Private Sub mnuRemitos_Click(sender As Object, e As EventArgs) Handles mnuRemitos.Click
        ' Remitos here is the My.Forms default instance, so repeated clicks show the same window
        ' instead of new ones, and Show leaves the main window usable.
        Remitos.Show()
    End Sub

    Private Sub mnuFacturas_Click(sender As Object, e As EventArgs) Handles mnuFacturas.Click
        Facturas.Show()
    End Sub

    Private Sub mnuUsuarios_Click(sender As Object, e As EventArgs) Handles mnuUsuarios.Click
        ' The login screen creates its own Usuarios with New, and this click shows the default
        ' instance, a different object from that one.
        Usuarios.Show()
    End Sub

    Private Sub mnuCtaCteRem_Click(sender As Object, e As EventArgs) Handles mnuCtaCteRem.Click
        ' Both account lists open as modeless default instances too.
        formListaCtaCteRem.Show()
    End Sub

    Private Sub mnuCtaCteDet_Click(sender As Object, e As EventArgs) Handles mnuCtaCteDet.Click
        formListaCtaCteDet.Show()
    End Sub
End Class

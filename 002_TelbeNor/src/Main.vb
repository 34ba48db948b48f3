Public Class Main

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The path is relative to the current working directory rather than the program's folder,
        ' so the Resources folder must be found there; a missing file makes Process.Start throw.
        Process.Start("Resources\ZenroDex\ZenroDex Setup - Norvivex.exe")
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Process.Start("Resources\ARVIGOmoto\ARVIGOmoto Setup - Norvivex.exe")
    End Sub


    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Process.Start("Resources\ELRINIX\ELRINIX Setup - Norvivex.exe")
    End Sub

    Private Sub MSAbout_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSAbout.MouseEnter
        MSAbout.ForeColor = Color.White
    End Sub

    Private Sub MSAbout_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSAbout.MouseLeave
        MSAbout.ForeColor = Color.Gainsboro

    End Sub

    Public Class MyRenderer
        Inherits ToolStripProfessionalRenderer

        Protected Overrides Sub OnRenderMenuItemBackground(e As System.Windows.Forms.ToolStripItemRenderEventArgs)
            Dim bounds As New Rectangle(Point.Empty, e.Item.Size)
            ' Both branches give the same colour, so selected and idle items look alike; hover
            ' feedback comes only from the ForeColor handlers.
            Dim color2 As Color = IIf(e.Item.Selected, Color.FromArgb(0, 97, 125), Color.FromArgb(0, 97, 125))
            Using brush As New SolidBrush(color2)
                e.Graphics.FillRectangle(brush, bounds)
            End Using
        End Sub
    End Class

    Private Sub Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MSMenu.Renderer = New MyRenderer
    End Sub

    Private Sub MSAbout_Click_1(sender As Object, e As EventArgs) Handles MSAbout.Click
        About.Show()
    End Sub
End Class

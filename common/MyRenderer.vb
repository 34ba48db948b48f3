'The menu strip renderer of the launcher and both setup tools: every menu item is drawn on the
'tools' blue.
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

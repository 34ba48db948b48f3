''' <summary>
''' Starts the installers bundled under the program's Resources folder, one button per installer,
''' and handles the About menu item. The menu item gets a hover highlight and opens the About form
''' on click, and the menu strip is drawn by a custom renderer set when the form loads.
''' </summary>
Public Class Main

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The path is taken from the program's folder, whatever the working directory; a missing
        ' file makes Process.Start throw.
        Process.Start(My.Application.Info.DirectoryPath & "\Resources\ZenroDex\ZenroDex Setup - Norvivex.exe")
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Process.Start(My.Application.Info.DirectoryPath & "\Resources\ARVIGOmoto\ARVIGOmoto Setup - Norvivex.exe")
    End Sub


    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Process.Start(My.Application.Info.DirectoryPath & "\Resources\ELRINIX\ELRINIX Setup - Norvivex.exe")
    End Sub

    Private Sub MSAbout_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSAbout.MouseEnter
        ' White here and Gainsboro in MouseLeave make the hover highlight, so the two colours must
        ' be changed together.
        MSAbout.ForeColor = Color.White
    End Sub

    Private Sub MSAbout_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSAbout.MouseLeave
        MSAbout.ForeColor = Color.Gainsboro

    End Sub


    Private Sub Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MSMenu.Renderer = New MyRenderer
    End Sub

    Private Sub MSAbout_Click(sender As Object, e As EventArgs) Handles MSAbout.Click
        ' Show opens the form without blocking, so the main form stays usable.
        About.Show()
    End Sub
End Class

'STAND-IN: the launcher's three setup programs (ZenroDex, ARVIGOmoto, ELRINIX Setup - Norvivex.exe)
'are not part of this source. The build copies this one program under each of their names, and it
'shows which setup it stands for, taken from the name it was started under.
Module Program

    Sub Main()
        Dim SetupName As String = IO.Path.GetFileNameWithoutExtension(Application.ExecutablePath)
        Dim Window As New Form With {.Text = SetupName, .ClientSize = New Size(420, 80), .StartPosition = FormStartPosition.CenterScreen}
        Window.Controls.Add(New Label With {.Text = "Stand-in for " & SetupName, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
        Console.WriteLine("Started: " & SetupName)
        Application.Run(Window)
    End Sub

End Module

Partial Public NotInheritable Class StartScreen
    Private Sub StartScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Set the title of the application.
        Dim ApplicationTitle As String
        ' An empty assembly title falls back to the assembly name.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        ' Initialize all of the text displayed on the start screen.
        Me.ApplicationTitle.Text = ApplicationTitle
        ' The designer text is the format string, so its placeholders must stay; version 2.5 shows
        ' as "Version 2.05".
        Me.Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        Me.Copyright.Text = My.Application.Info.Copyright

    End Sub
End Class

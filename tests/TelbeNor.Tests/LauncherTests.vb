Imports System.IO

'The launcher: its three buttons start the setup programs placed beside it, About opens, and the
'splash screen shows the title and version.
Public Class LauncherTests

    'The command line of every running process that was started from the given program file.
    Private Shared Function Running(ByVal ProgramName As String) As List(Of Integer)
        Dim Found As New List(Of Integer)
        For Each ProcDir In Directory.GetDirectories("/proc")
            Dim Id As Integer
            If Not Integer.TryParse(Path.GetFileName(ProcDir), Id) Then Continue For
            Try
                If File.ReadAllText(ProcDir & "/cmdline").Contains(ProgramName) Then Found.Add(Id)
            Catch ex As IOException
            End Try
        Next
        Return Found
    End Function

    <Theory>
    <InlineData("Button1", "ZenroDex")>
    <InlineData("Button2", "ARVIGOmoto")>
    <InlineData("Button4", "ELRINIX")>
    Public Sub EachButtonStartsItsSetup(ByVal ButtonName As String, ByVal Setup As String)
        Dim Program As String = Setup & " Setup - Norvivex.exe"
        'The build places the setups beside the launcher, which finds them there from any working directory.
        Directory.SetCurrentDirectory("/")
        Using Launcher As New TelbeNor.Main
            Launcher.Show()
            CType(Launcher.Controls(ButtonName), Button).PerformClick()
            Assert.True(WaitFor(Function() Running(Program).Count > 0, 10), Program & " did not start")
        End Using
        For Each Id In Running(Program)
            Process.GetProcessById(Id).Kill()
        Next
    End Sub

    <Fact>
    Public Sub AboutShowsTitleVersionAndCopyright()
        Using Launcher As New TelbeNor.Main
            Launcher.Show()
            Launcher.MSAbout.PerformClick()
            Dim Box As TelbeNor.About = Application.OpenForms.OfType(Of TelbeNor.About).Single
            Assert.Equal("FENDEZO Innovations Norvivex Tool", Box.LabelTitle.Text)
            Assert.Equal("Version 1.0.0.0", Box.LabelVersion.Text)
            Assert.Contains("FENDEZO", Box.LabelCopyright.Text)
            Box.OKButton.PerformClick()
            Assert.True(WaitFor(Function() Box.IsDisposed, 5))
        End Using
    End Sub

    <Fact>
    Public Sub SplashScreenShowsTitleAndVersion()
        Using Splash As New TelbeNor.StartScreen
            Splash.Show()
            Assert.Equal("FENDEZO Innovations Norvivex Tool", Splash.ApplicationTitle.Text)
            Assert.Equal("Version 1.00", Splash.Version.Text)
        End Using
    End Sub

End Class

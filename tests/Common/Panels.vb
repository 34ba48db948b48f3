Imports System.IO

'Starts the panel stand-in (stubs/PanelStandIn) on the device side of the test network that
'stubs/testnet.sh makes; the tests themselves run on the PC side.
Public Class Panels
    Implements IDisposable

    Private ReadOnly StandIn As Process
    Public ReadOnly Log As New Text.StringBuilder
    Private ReadOnly Blocked As New List(Of String)

    Public Sub New(ByVal ParamArray Devices() As String)
        For Each Device As String In Devices
            Ip("-n dev addr replace " & Device.Split("@"c)(1) & "/24 dev vdev")
        Next
        Dim Program As String = Path.Combine(Path.GetDirectoryName(GetType(Panels).Assembly.Location), "../../../../stubs/PanelStandIn/bin/Debug/PanelStandIn.exe")
        StandIn = Process.Start(New ProcessStartInfo("ip", "netns exec dev mono """ & Program & """ --dsp=10.77.0.50:10055 " & String.Join(" ", Devices)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        AddHandler StandIn.OutputDataReceived, Sub(s, e)
                                                   SyncLock Log
                                                       Log.AppendLine(e.Data)
                                                   End SyncLock
                                               End Sub
        StandIn.BeginOutputReadLine()
        WaitFor(Function() Saw("Panels ready"), 20)
    End Sub

    'Whether the stand-in has printed the text.
    Public Function Saw(ByVal Text As String) As Boolean
        SyncLock Log
            Return Log.ToString.Contains(Text)
        End SyncLock
    End Function

    'The stand-in's last line that tells of a stored Remote IP and Port.
    Public Function LastStored() As String
        SyncLock Log
            Return Log.ToString.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Last(Function(l) l.Contains("stored")).TrimEnd
        End SyncLock
    End Function

    'From now until Dispose the panel at the address cannot connect back to the tool (port 10007).
    Public Sub CannotConnectBack(ByVal Address As String)
        Blocked.Add(Address)
        Ip("-n dev rule add from " & Address & " dport 10007 prohibit")
    End Sub

    Public Shared Sub Ip(ByVal Arguments As String)
        Using Tool As Process = Process.Start(New ProcessStartInfo("ip", Arguments) With {.UseShellExecute = False})
            Tool.WaitForExit()
        End Using
    End Sub

    'Gives the PC side a second adapter, vpc2 (10.78.0.1), as stubs/testnet.sh --second-adapter does;
    '"link del vpc2" removes it.
    Public Shared Sub AddSecondAdapter()
        Ip("link add vpc2 type veth peer name vpc3")
        Ip("addr add 10.78.0.1/24 dev vpc2")
        Ip("link set vpc2 up")
        Ip("link set vpc3 up")
        Threading.Thread.Sleep(1000)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not StandIn.HasExited Then StandIn.Kill()
        StandIn.WaitForExit()
        For Each Address As String In Blocked
            Ip("-n dev rule del from " & Address & " dport 10007 prohibit")
        Next
        Ip("-n dev addr flush dev vdev")
    End Sub

End Class

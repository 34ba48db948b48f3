Imports System.Threading

'Helpers for driving the forms on the test's own thread: pumping messages while a worker runs,
'and answering the message boxes that a path shows.
Public Module Ui

    'Pumps the message queue until the condition holds or the time is up; True when it held.
    Public Function WaitFor(ByVal Condition As Func(Of Boolean), Optional ByVal Seconds As Integer = 30) As Boolean
        Dim Deadline As Date = Date.Now.AddSeconds(Seconds)
        While Date.Now < Deadline
            Application.DoEvents()
            If Condition() Then Return True
            Thread.Sleep(20)
        End While
        Return Condition()
    End Function

    'Runs the action and closes every message box that it, or what it starts, shows; returns the
    'texts of the boxes, title and message joined by "|", in the order they showed.
    Public Function AnswerMessageBoxes(ByVal Action As Action) As List(Of String)
        Dim Seen As New List(Of String)
        Dim Closer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler Closer.Tick, Sub()
                                    For Each Box As Form In Application.OpenForms.Cast(Of Form).ToList
                                        If Box.GetType.Name.Contains("MessageBox") Then
                                            Seen.Add(Box.Text & "|" & String.Join(" ", Box.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                                            Box.Close()
                                        End If
                                    Next
                                End Sub
        Closer.Start()
        Try
            Action()
        Finally
            Closer.Stop()
        End Try
        Return Seen
    End Function

    'Calls a method of the form that the tests cannot reach otherwise, by name.
    Public Function Run(ByVal Target As Object, ByVal Name As String, ParamArray Args() As Object) As Object
        Dim Method = Target.GetType.GetMethod(Name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)
        Return Method.Invoke(Target, Args)
    End Function

End Module

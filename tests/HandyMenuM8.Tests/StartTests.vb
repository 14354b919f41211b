Imports System.IO

''' <summary>These start the program with the README's start command, on the test's X display.</summary>
Public Class StartTests

    Private Shared ReadOnly Home As String = Path.Combine(Path.GetTempPath(), "start-test-home")

    Private Shared Function StartCommand() As Process
        Dim info As New ProcessStartInfo("bash", Path.GetFullPath("../../../../../start.sh")) With {.UseShellExecute = False}
        info.EnvironmentVariables("HOME") = Home
        Return Process.Start(info)
    End Function

    ''' <summary>
    ''' This counts the windows on the display with the title given. Mono names no process on its
    ''' windows, so those of the tests' own forms count too.
    ''' </summary>
    Private Shared Function Windows(options As String, title As String) As Integer
        Dim search = Process.Start(New ProcessStartInfo("xdotool", "search " & options & " --name """ & title & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim found = search.StandardOutput.ReadToEnd().Trim()
        search.WaitForExit()
        Return If(found = "", 0, found.Split(ControlChars.Lf).Length)
    End Function

    Private Shared Sub WaitFor(condition As Func(Of Boolean))
        For attempt = 1 To 60
            If condition() Then
                Return
            End If
            Threading.Thread.Sleep(500)
        Next
    End Sub

    <Fact>
    Public Sub ASecondCopySaysItIsAlreadyRunningWhileTheFirstRunsOn()
        Directory.CreateDirectory(Home)
        Dim aboutWindows = Windows("", "^About$")
        Dim first = StartCommand()
        Dim second As Process = Nothing
        Try
            WaitFor(Function() Windows("", "^About$") > aboutWindows)
            Threading.Thread.Sleep(1000)
            Assert.Equal(0, Windows("--onlyvisible", "I'm already running"))
            second = StartCommand()
            WaitFor(Function() Windows("--onlyvisible", "I'm already running") > 0)
            Assert.Equal(1, Windows("--onlyvisible", "I'm already running"))
            Assert.False(first.HasExited)
        Finally
            For Each copy In {first, second}
                If copy IsNot Nothing AndAlso Not copy.HasExited Then
                    copy.Kill()
                    copy.WaitForExit()
                End If
            Next
        End Try
    End Sub
End Class

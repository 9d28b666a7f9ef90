Imports System.IO
Imports System.Threading

' ObteLor and the installer launcher as their own processes, driven through X with xdotool.
Public Class ProgramTests

    Private Shared Function Start(ByVal program As String) As Process
        Return Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(Application.StartupPath, program) & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
    End Function

    Private Shared Function Xdotool(ByVal arguments As String) As String
        Using run As Process = Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output As String = run.StandardOutput.ReadToEnd()
            run.WaitForExit()
            Return output
        End Using
    End Function

    ' The visible control (each is an X window named by its text) labelled text, once there is
    ' exactly one: the sign-in window has an Exit button too, until it hides.
    Private Shared Function Find(ByVal text As String) As String
        For attempt As Integer = 1 To 100
            Dim windows As String() = Xdotool("search --onlyvisible --name ""^" & text & "$""").Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            If windows.Length = 1 Then Return windows(0)
            Thread.Sleep(200)
        Next
        Throw New TimeoutException("No control labelled " & text)
    End Function

    Private Shared Sub Click(ByVal text As String)
        Xdotool("mousemove --window " & Find(text) & " 5 5 click 1")
    End Sub

    ' Starts program, does steps with it, and checks that it has ended within ten seconds.
    Private Shared Sub RunUntilItEnds(ByVal program As String, ByVal steps As Action(Of Process))
        Using run As Process = Start(program)
            Try
                steps(run)
                Assert.True(run.WaitForExit(10000))
            Finally
                If Not run.HasExited Then run.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ExitWithOkEndsTheProgramAfterSignIn()
        RunUntilItEnds("ObteLor.exe", Sub(program)
                                          Click("Sign In")
                                          Find("Send Message")
                                          Click("Exit")
                                          Click("OK")
                                      End Sub)
    End Sub

    <Fact>
    Public Sub ExitFromTheSignInWindowEndsTheProgram()
        RunUntilItEnds("ObteLor.exe", Sub(program) Click("Exit"))
    End Sub

    <Fact>
    Public Sub StartInstallationRunsSetupFromTheLaunchersFolder()
        RunUntilItEnds("MelviNix.exe", Sub(launcher)
                                           Click("Start Installation >>")
                                           ' Setup.exe writes to the standard output it shares with the launcher.
                                           Dim report As Tasks.Task(Of String) = launcher.StandardOutput.ReadLineAsync()
                                           Assert.True(report.Wait(10000))
                                           Assert.Equal("Setup.exe started from " & Application.StartupPath & "\Setup.exe", report.Result)
                                           Click("Exit")
                                       End Sub)
    End Sub
End Class

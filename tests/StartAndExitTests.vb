' Runs the built program as a process of its own, since leaving frmMain ends its whole process,
' and drives its window with xdotool. Closing the window needs a window manager (openbox) on the display.
Public Class StartAndExitTests
    Private ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory
    Private ReadOnly SubjectFile As String = Path.Combine(Folder, "Subject.txt")
    Private ReadOnly BodyFile As String = Path.Combine(Folder, "Body.txt")

    Private Shared Function Xdotool(arguments As String) As String
        Using tool = Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output = tool.StandardOutput.ReadToEnd()
            tool.WaitForExit()
            Return output.Trim()
        End Using
    End Function

    ' Starts the program, types at the end of 題名 and 本文, then leaves it with the given xdotool commands.
    Private Sub RunProgram(subjectTyped As String, bodyTyped As String, leave As String)
        Dim start As New ProcessStartInfo("mono", "MixiDiary.exe") With {.UseShellExecute = False, .WorkingDirectory = Folder}
        start.EnvironmentVariables("MONO_IOMAP") = "all"
        Using program = Process.Start(start)
            Try
                Dim window As String = ""
                Dim until = DateTime.Now.AddSeconds(30)
                Do Until window <> "" OrElse DateTime.Now > until
                    Threading.Thread.Sleep(200)
                    window = Xdotool("search --onlyvisible --pid " & program.Id & " --name ^MixDiary$")
                Loop
                ' the window manager places the window after it shows: click only once it has settled
                Xdotool("windowactivate --sync " & window & " sleep 1")
                Xdotool("mousemove --window " & window & " 300 60 click 1 sleep 0.3 key End type --delay 20 """ & subjectTyped & """")
                Xdotool("mousemove --window " & window & " 300 300 click 1 sleep 0.3 key ctrl+End type --delay 20 """ & bodyTyped & """")
                Xdotool(leave.Replace("WINDOW", window))
                Assert.True(program.WaitForExit(30000), "the program did not end")
            Finally
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ExitAndClosingKeepTheDraftForTheNextStart()
        File.Delete(SubjectFile)
        File.Delete(BodyFile)
        ' without a draft both fields start empty; 終了(Q) writes them
        RunProgram("Day one", "Rain", "mousemove --window WINDOW 30 12 click 1")
        Assert.Equal("Day one", File.ReadAllText(SubjectFile))
        Assert.Equal("Rain", File.ReadAllText(BodyFile))
        ' the next start shows the draft; closing the window writes it too
        RunProgram(" again", " then sun", "windowactivate --sync WINDOW key alt+F4")
        Assert.Equal("Day one again", File.ReadAllText(SubjectFile))
        Assert.Equal("Rain then sun", File.ReadAllText(BodyFile))
    End Sub
End Class

''' <summary>
''' End would stop the test runner too, so Exit is tested on the built program in a process of its
''' own, driven by keys and clicks on a display of its own, where nothing of the runner's forms
''' can take them.
''' </summary>
Public Class ExitTest
    Inherits FormTest

    Private program As Process

    Private Function Run(ByVal fileName As String, ByVal args As String) As Process
        Dim info As New ProcessStartInfo(fileName, args) With {.WorkingDirectory = Folder, .UseShellExecute = False,
                                                               .RedirectStandardOutput = True, .RedirectStandardError = True}
        info.EnvironmentVariables("DISPLAY") = ":98"
        Return Process.Start(info)
    End Function

    ''' <summary>Runs xdotool commands on the visible window named title; True when it is there.</summary>
    Private Function XDoTool(ByVal title As String, Optional ByVal commands As String = "") As Boolean
        Dim tool As Process = Run("xdotool", String.Format("search --onlyvisible --name ""{0}"" {1}", title, commands))
        tool.WaitForExit()
        Return tool.ExitCode = 0
    End Function

    ''' <summary>Sends the commands once a second until done, 15 times at most: keys that reach a
    ''' window before it is ready are lost.</summary>
    Private Sub Repeat(ByVal title As String, ByVal commands As String, ByVal done As Func(Of Boolean))
        For i As Integer = 1 To 15
            XDoTool(title, commands)
            Threading.Thread.Sleep(1000)
            If done() Then Exit Sub
        Next
    End Sub

    <Fact>
    Public Sub ExitSavesOnYesAndEndsTheProgram()
        WriteDictionary("local", "animals.xml", "cat", "chat")
        Dim display As Process = Run("Xvfb", ":98 -screen 0 1280x800x24")
        Try
            Threading.Thread.Sleep(1000)
            program = Run("mono", """" & GetType(frmMain).Assembly.Location & """")
            Repeat("Load AMPS dictionary", "mousemove --window %1 200 150 sleep 0.2 key Home Return",
                   Function() XDoTool("AMPS Dictionary Editor - "))
            ' Shift+Delete deletes the entry, so the dictionary has unsaved changes; then File > Exit.
            Repeat("AMPS Dictionary Editor - ", "mousemove --window %1 400 300 sleep 0.2 key shift+Delete " &
                   "mousemove --window %1 30 14 click 1 sleep 1 mousemove --window %1 64 170 click 1",
                   Function() XDoTool("Save Changes"))
            Repeat("Save Changes", "mousemove --window %1 20 20 sleep 0.2 key Return", Function() program.HasExited)

            Assert.True(program.HasExited)
            Assert.Empty(SavedEntries("animals.xml"))
        Finally
            If program IsNot Nothing AndAlso Not program.HasExited Then program.Kill()
            display.Kill()
        End Try
    End Sub
End Class

Imports PC_meter

Public Class StartTests

    <Fact>
    Public Sub ProgramStartsAndOpensItsWindow()
        Dim folder = NewFolder()
        ' Runs the built executable under mono from a fresh working folder, so y.txt can only
        ' appear if this run wrote it.
        Dim info As New Diagnostics.ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PCmeter.exe") & """")
        info.WorkingDirectory = folder
        info.UseShellExecute = False
        Using program = Diagnostics.Process.Start(info)
            ' Form1_Load writes the window's position into the current folder once the splash is done.
            Dim watch = Diagnostics.Stopwatch.StartNew()
            ' Waits at most 30 s. An exit before y.txt appears means the program ended by itself.
            Do Until File.Exists(Path.Combine(folder, "y.txt")) OrElse program.HasExited OrElse watch.ElapsedMilliseconds > 30000
                Threading.Thread.Sleep(100)
            Loop
            Dim running = Not program.HasExited
            ' Kills the program before asserting, so a failed assertion does not leave it running.
            If running Then program.Kill()
            Assert.True(running, "the program ended on its own")
            Assert.True(File.Exists(Path.Combine(folder, "y.txt")))
        End Using
    End Sub

    <Fact>
    Public Sub WindowPositionIsSavedAndRestored()
        Dim folder = NewFolder()
        Using f = ShowForm(folder)
            ' Starting with an empty folder, the form saves its location as plain integers in
            ' x.txt and y.txt.
            Assert.Equal(CStr(f.Location.X), File.ReadAllText(Path.Combine(folder, "x.txt")))
            Assert.Equal(CStr(f.Location.Y), File.ReadAllText(Path.Combine(folder, "y.txt")))
        End Using

        ' Values written between runs must come back as the next form's location.
        File.WriteAllText(Path.Combine(folder, "x.txt"), "300")
        File.WriteAllText(Path.Combine(folder, "y.txt"), "200")
        Using f = ShowForm(folder)
            Assert.Equal(New Point(300, 200), f.Location)
        End Using

        ' An x.txt that does not parse must not stop the form, and both files are rewritten with
        ' the location it ends up at.
        File.WriteAllText(Path.Combine(folder, "x.txt"), "left")
        Using f = ShowForm(folder)
            Assert.Equal(CStr(f.Location.X), File.ReadAllText(Path.Combine(folder, "x.txt")))
            Assert.Equal(CStr(f.Location.Y), File.ReadAllText(Path.Combine(folder, "y.txt")))
        End Using
    End Sub

End Class

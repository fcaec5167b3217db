''' <summary>
''' Checks the five arguments frmMain passes when its update menu starts SFUpdate.exe.
''' </summary>
Public Class UpdateTests
    Inherits FormTest

    <Fact>
    Public Sub CheckForUpdateStartsTheUpdaterWithTheProgramsNameAndVersion()
        SignIn("admin", "admin")
        Forms.frmMain.CheckForUpdateToolStripMenuItem.PerformClick()
        Dim pid As Integer, args As String() = Nothing
        For i = 1 To 50
            ' Command lines are read from /proc, where arguments are NUL-separated; the scan
            ' retries up to 50 times, 100 ms apart, about five seconds.
            For Each folder In IO.Directory.GetDirectories("/proc")
                Try
                    Dim line = IO.File.ReadAllText(IO.Path.Combine(folder, "cmdline")).Split(ChrW(0)).ToList()
                    ' The executable need not be the first entry, so it is searched for and the
                    ' five entries after it are kept.
                    Dim at = line.FindIndex(Function(a) a.EndsWith("SFUpdate.exe"))
                    If at >= 0 Then pid = CInt(IO.Path.GetFileName(folder)) : args = line.Skip(at + 1).Take(5).ToArray()
                Catch ex As Exception ' not a process, or one that has ended
                End Try
            Next
            If args IsNot Nothing Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.NotNull(args)
        ' The updater is killed once found so its window does not outlive the test.
        Process.GetProcessById(pid).Kill()
        ' My.Application.Info names the assembly that started the process: here the test runner.
        Dim started = Reflection.Assembly.GetEntryAssembly().GetName()
        Assert.Equal({"https://updates.example/passworddiary/", Application.StartupPath, started.Name, started.Version.ToString(), "https://updates.example/passworddiary/Update.txt"}, args)
    End Sub
End Class

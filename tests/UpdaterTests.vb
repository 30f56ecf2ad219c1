''' <summary>
''' Runs the UpData updater as its own mono process in a fresh temporary copy of its build. The test
''' then checks that each listed file matches the server's bytes and that nothing appears above the
''' app folder, and it finds the main program the updater started by scanning /proc. A second test
''' runs Form1 in this process with the server's list set through Ui.Stub and checks the notices for
''' an empty list and a failed download.
''' </summary>
Public Class UpdaterTests
    <Fact>
    Public Sub TheUpdaterDownloadsTheListIntoItsFolderAndStartsTheMainFile()
        ' The updater runs as its own program, in a copy of its build, so no running program is overwritten.
        Dim app As String = IO.Path.Combine(IO.Path.GetTempPath(), "updater-" & Guid.NewGuid().ToString("N"), "app")
        ' Climbs four levels from the test's startup folder to the updater project's Debug output.
        Dim built As String = IO.Path.GetFullPath(IO.Path.Combine(Application.StartupPath, "..", "..", "..", "..", "002_UpData", "src", "bin", "Debug", "net48"))
        IO.Directory.CreateDirectory(app)
        For Each f As String In IO.Directory.GetFiles(built)
            IO.File.Copy(f, IO.Path.Combine(app, IO.Path.GetFileName(f)))
        Next
        Dim p As New Diagnostics.ProcessStartInfo("mono", "UpData.exe") With {.WorkingDirectory = app, .UseShellExecute = False}
        ' WaitForExit returns False when the updater is still running after 60 seconds.
        Assert.True(Diagnostics.Process.Start(p).WaitForExit(60000))

        Dim web As New Net.WebClient()
        ' One listed file sits in a subfolder, so the updater has to create sub on its own.
        For Each f As String In {"DoAss.exe", "DoAss.exe.config", "sub/readme.txt"}
            Assert.Equal(web.DownloadData("http://updates.example/softdown/" & f), IO.File.ReadAllBytes(IO.Path.Combine(app, f)))
        Next
        ' No file may appear one level above app.
        Assert.False(IO.File.Exists(IO.Path.Combine(app, "..", "outside.txt")))

        Dim started As Integer = 0
        Assert.True(Ui.WaitFor(Function()
                                   started = StartedFrom(app & "/DoAss.exe")
                                   Return started <> 0
                               End Function))
        ' After five seconds the /proc entry must still exist, which shows the started program
        ' kept running; it is killed afterwards.
        Threading.Thread.Sleep(5000)
        Assert.True(IO.Directory.Exists("/proc/" & started), "the started program ended")
        Diagnostics.Process.GetProcessById(started).Kill()
    End Sub

    <Fact>
    Public Sub AListWithoutFilesOrAFailedDownloadIsToldAndStartsNothing()
        Ui.Reset()
        Try
            ' A list holding only its first field carries no file names, which yields the "no
            ' update list" notice.
            Ui.Stub("list?text=13101901")
            Dim f As New UpData.Form1()
            f.Show()
            Assert.True(Ui.WaitFor(Function() Ui.Said("无法获取更新列表")))
            ' A list naming a missing file yields a failure notice that names the file, and then
            ' the form hides.
            Ui.Stub("list?text=13101901|x|missing.txt")
            f = New UpData.Form1()
            f.Show()
            Assert.True(Ui.WaitFor(Function() Ui.Said("下载失败：missing.txt")))
            Assert.True(Ui.WaitFor(Function() Not f.Visible))
        Finally
            ' The list is cleared in Finally so later tests do not get these lists.
            Ui.Stub("list?text=")
        End Try
    End Sub

    ''' <summary>The id of the process whose command line names this program file, or 0.</summary>
    Private Shared Function StartedFrom(ByVal exe As String) As Integer
        ' Only directories with numeric names are processes. Reading cmdline can fail when the
        ' process ends meanwhile; that error is skipped, and 0 is returned when no match is found.
        For Each d As String In IO.Directory.GetDirectories("/proc")
            Dim id As Integer
            Try
                If Integer.TryParse(IO.Path.GetFileName(d), id) AndAlso IO.File.ReadAllText(d & "/cmdline").Contains(exe) Then Return id
            Catch ex As IO.IOException
            End Try
        Next
        Return 0
    End Function
End Class

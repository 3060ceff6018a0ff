' Drives frmThunder as a user does: fields typed, buttons clicked, Timer1 left to tick.
Public Class FrmThunderTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own empty directory and a
    ''' fresh form. Dispose deletes the directory together with whatever files the test left in it.
    ''' </summary>
    Private ReadOnly _dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
    Private ReadOnly _form As New frmThunder

    Public Sub Dispose() Implements IDisposable.Dispose
        _form.Dispose()
        Directory.Delete(_dir, True)
    End Sub

    ' Pumps the window's messages, so that Timer1 ticks, until the condition holds or the time is up.
    Private Shared Sub WaitFor(ByVal condition As Func(Of Boolean), ByVal seconds As Integer)
        Dim deadline As Date = Now.AddSeconds(seconds)
        ' The condition is checked before the deadline, so the wait ends as soon as it holds. On
        ' timeout the loop just returns, which leaves the callers' asserts to report the failure.
        Do Until condition() OrElse Now > deadline
            ' Timer1 ticks on this thread, so its Tick handler only runs while messages are pumped
            ' here.
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ' Types a local file's address (a new one of the given size, or a missing one) and clicks 开始下载.
    Private Function StartDownload(ByVal size As Integer) As Byte()
        ' The array holds size bytes. With size 0 it is data(-1), an empty array, and no
        ' source.bin is written, so the address points at a missing file.
        Dim data(size - 1) As Byte
        Call New Random().NextBytes(data)
        If size > 0 Then File.WriteAllBytes(Path.Combine(_dir, "source.bin"), data)
        _form.Show()
        ' A file URI makes WebRequest.Create return a non-HTTP request, so Download skips the
        ' Referer line.
        _form.txtURL.Text = New Uri(Path.Combine(_dir, "source.bin")).AbsoluteUri
        _form.txtSaveAsFileName.Text = "saved.bin"
        _form.txtSaveDir.Text = _dir
        _form.btnStartDown.PerformClick()
        Return data
    End Function

    <Fact>
    Public Sub EntryPointOpensFrmThunder()
        Dim opened As Form = Nothing
        Dim closeIt As EventHandler = Sub(sender, e)
                                          ' Runs once the entry point's window is up and the
                                          ' message loop goes idle. Closing that window lets
                                          ' Invoke return so the handler can be removed.
                                          opened = Application.OpenForms(0)
                                          opened.Close()
                                      End Sub
        AddHandler Application.Idle, closeIt
        GetType(frmThunder).Assembly.EntryPoint.Invoke(Nothing, Nothing)
        RemoveHandler Application.Idle, closeIt
        Assert.IsType(Of frmThunder)(opened)
        Assert.Equal("讯雷下载测试", opened.Text)
    End Sub

    <Fact>
    Public Sub ImmediateTaskDownloadsAndShowsItsProgress()
        Dim data As Byte() = StartDownload(3000)
        WaitFor(Function() _form.lblTaskStatus.Text = "finished", 10)
        Assert.Equal(data, File.ReadAllBytes(Path.Combine(_dir, "saved.bin")))
        Assert.Equal("文件名称:saved.bin", _form.lblFilename.Text)
        ' 3000 / 1024 = 2.9296875, which GetTaskInfo formats as 2.93.
        Assert.Equal("文件大小:2.93KB", _form.lblFileSize.Text)
        Assert.Equal("已下载大小:2.93KB", _form.lblDownedSize.Text)
        ' A finished task reports a Percent of 100.00, which the form shows as 100.
        Assert.Equal("下载进度:100%", _form.lblProgress.Text)
    End Sub

    <Fact>
    Public Sub UnfinishedTaskShowsPercentWithoutDecimals()
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        ' Port 0 makes the system choose a free port, which is then reused for the HttpListener.
        Dim port As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Using listener As New Net.HttpListener
            listener.Prefixes.Add("http://localhost:" & port & "/")
            listener.Start()
            listener.BeginGetContext(Sub(result)
                                         Dim response As Net.HttpListenerResponse = listener.EndGetContext(result).Response
                                         ' Only 523 of the 10000 announced bytes are sent and the
                                         ' response is never closed. The task therefore stays
                                         ' downloading with a FileSize of 10000.
                                         response.ContentLength64 = 10000
                                         response.OutputStream.Write(New Byte(522) {}, 0, 523)
                                         response.OutputStream.Flush()
                                     End Sub, Nothing)
            _form.Show()
            _form.txtURL.Text = "http://localhost:" & port & "/source.bin"
            _form.txtSaveDir.Text = _dir
            _form.btnStartDown.PerformClick()
            ' 523 / 1024 gives 0.51. The test waits on this label because the status never becomes
            ' finished.
            WaitFor(Function() _form.lblDownedSize.Text = "已下载大小:0.51KB", 10)
            ' The percent is 523 × 100 / 10000 = 5.23, and the form is expected to show it as 5.
            Assert.Equal("下载进度:5%", _form.lblProgress.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ManualTaskStaysWaiting()
        _form.radMaual.PerformClick()
        StartDownload(3000)
        ' Unless the file appears, this waits the full 2 seconds. That gives a queued download
        ' time to create the file, so its absence shows that nothing started.
        WaitFor(Function() File.Exists(Path.Combine(_dir, "saved.bin")), 2)
        Assert.Equal("waiting", _form.lblTaskStatus.Text)
        Assert.False(File.Exists(Path.Combine(_dir, "saved.bin")))
    End Sub

    <Fact>
    Public Sub MissingAddressFails()
        ' GetResponse fails on the missing file. Download catches the error and sets the status to
        ' failed.
        StartDownload(0)
        WaitFor(Function() _form.lblTaskStatus.Text = "failed", 10)
        Assert.Equal("failed", _form.lblTaskStatus.Text)
    End Sub

    <Fact>
    Public Sub OnlyFromOriginTogglesThreadCountPanel()
        _form.chkOnlyFromOrigin.Checked = True
        Assert.True(_form.Panel1.Enabled)
        _form.chkOnlyFromOrigin.Checked = False
        Assert.False(_form.Panel1.Enabled)
    End Sub

    <Fact>
    Public Sub EngineThreadCountIgnoresBlankCount()
        Dim output As New StringWriter
        ' This captures the line that AddTask writes to the console.
        Console.SetOut(output)
        _form.radDefault.PerformClick()
        _form.chkOnlyFromOrigin.Checked = True
        _form.chkDefault.Checked = True
        _form.txtOriginThreadCounts.Text = ""
        StartDownload(3000)
        WaitFor(Function() _form.lblTaskStatus.Text = "finished", 10)
        Assert.Equal("finished", _form.lblTaskStatus.Text)
        ' The test expects radDefault to give start mode -1 and a checked box to give 1. It also
        ' expects a blank count with chkDefault checked to give -1.
        Assert.Contains("startMode=-1 onlyFromOrigin=1 threadCount=-1", output.ToString())
    End Sub

    <Fact>
    Public Sub CancelClosesTheWindow()
        _form.Show()
        _form.btnCancel.PerformClick()
        ' Closing a form opened with Show disposes it.
        Assert.True(_form.IsDisposed)
    End Sub
End Class

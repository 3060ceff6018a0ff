' Keeps each added task in a dictionary under its address and in a pending list. CommitTasks hands
' each pending task whose start mode is not 0 to a pool thread, which copies the response into
' Path\FileName. GetTaskInfo reads the task back as strings, with sizes in KB to two decimals.
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Threading

' Stand-in for the Thunder download engine behind its agent (see Agent.vb). It keeps the tasks under
' their addresses and really downloads each one from its origin on one connection, in the background.
Public Class AgentClass
    Implements Agent

    Private Class DownloadTask
        Public Url, FileName, Path, ReferUrl As String
        Public StartMode As Integer
        Public Status As String = "waiting"
        Public FileSize, CompletedSize As Long
    End Class

    Private ReadOnly _tasks As New Dictionary(Of String, DownloadTask)
    Private ReadOnly _added As New List(Of DownloadTask)

    Public Sub AddTask(ByVal url As String, ByVal fileName As String, ByVal path As String, ByVal comments As String, ByVal referUrl As String, ByVal startMode As Integer, ByVal onlyFromOrigin As Integer, ByVal originThreadCount As Integer) Implements Agent.AddTask
        Dim task As New DownloadTask With {.Url = url, .FileName = fileName, .Path = path, .ReferUrl = referUrl, .StartMode = startMode}
        If task.FileName = "" Then task.FileName = url.Substring(url.LastIndexOf("/"c) + 1)
        If task.Path = "" Then task.Path = Environment.CurrentDirectory
        _tasks(url) = task
        _added.Add(task)
        Console.WriteLine("AddTask url={0} name={1} dir={2} startMode={3} onlyFromOrigin={4} threadCount={5}", url, task.FileName, task.Path, startMode, onlyFromOrigin, originThreadCount)
    End Sub

    ' Start mode 0 waits for a start from the engine's own window, which isn't here.
    Public Sub CommitTasks() Implements Agent.CommitTasks
        For Each task As DownloadTask In _added
            If task.StartMode <> 0 Then
                task.Status = "downloading"
                ThreadPool.QueueUserWorkItem(AddressOf Download, task)
            End If
        Next
        _added.Clear()
    End Sub

    Private Shared Sub Download(ByVal state As Object)
        Dim task As DownloadTask = CType(state, DownloadTask)
        Try
            Dim request As WebRequest = WebRequest.Create(task.Url)
            If TypeOf request Is HttpWebRequest AndAlso task.ReferUrl <> "" Then CType(request, HttpWebRequest).Referer = task.ReferUrl
            Using response As WebResponse = request.GetResponse(), source As Stream = response.GetResponseStream(),
                  target As New FileStream(Path.Combine(task.Path, task.FileName), FileMode.Create)
                task.FileSize = Math.Max(response.ContentLength, 0)
                Dim buffer(8191) As Byte
                Dim count As Integer = source.Read(buffer, 0, buffer.Length)
                Do While count > 0
                    target.Write(buffer, 0, count)
                    task.CompletedSize += count
                    count = source.Read(buffer, 0, buffer.Length)
                Loop
            End Using
            task.FileSize = task.CompletedSize
            task.Status = "finished"
        Catch ex As Exception
            task.Status = "failed"
        End Try
    End Sub

    Public Function GetTaskInfo(ByVal url As String, ByVal infoName As String) As String Implements Agent.GetTaskInfo
        Dim task As DownloadTask = Nothing
        If Not _tasks.TryGetValue(url, task) Then Return ""
        Select Case infoName
            Case "Status" : Return task.Status
            Case "FileName" : Return task.FileName
            Case "FileSize" : Return (task.FileSize / 1024).ToString("0.00", CultureInfo.InvariantCulture)
            Case "CompletedSize" : Return (task.CompletedSize / 1024).ToString("0.00", CultureInfo.InvariantCulture)
            Case "Percent"
                Dim percent As Double = If(task.Status = "finished", 100, If(task.FileSize > 0, task.CompletedSize * 100 / task.FileSize, 0))
                Return percent.ToString("0.00", CultureInfo.InvariantCulture)
        End Select
        Return ""
    End Function
End Class

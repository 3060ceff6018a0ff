' Stand-in for the agent interface of the Thunder download engine, a Windows program reached
' through COM that can't be had here. Only the members that frmThunder calls; AgentClass does the work.
Public Interface Agent
    Sub AddTask(ByVal url As String, ByVal fileName As String, ByVal path As String, ByVal comments As String, ByVal referUrl As String, ByVal startMode As Integer, ByVal onlyFromOrigin As Integer, ByVal originThreadCount As Integer)
    Sub CommitTasks()
    Function GetTaskInfo(ByVal url As String, ByVal infoName As String) As String
End Interface

' Collects download settings from the form, hands one task to the Thunder agent object, then polls
' that task. The start button reads the shared start-mode field, the origin-only limit and the
' thread count, adds and commits the task, then enables Timer1. Each tick looks the task up again
' by the current URL text and fills labels through their Tag format strings.
Imports THUNDERAGENTLib

Public Class frmThunder
    ''开始模式(立刻开始=1,延时开始=0)默认到立刻开始
    Dim _iStartMode As Integer = 1

    ''定义讯雷引擎对象
    Private ThunderEng As Agent = New AgentClass

    Private Sub frmThunder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnStartDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartDown.Click
        ''----------向讯雷添加下载任务-------------------------------
        ''判断限制下载线程数
        Dim iLimit As Integer = IIf(chkOnlyFromOrigin.Checked = True, 1, 0)
        ''判断原始地址线程数量
        Dim iThreadCount As Integer = -1
        ' -1 is passed when chkDefault is ticked; otherwise the text box must hold a whole number
        ' for CInt.
        If chkDefault.Checked = False Then iThreadCount = CInt(txtOriginThreadCounts.Text)
        '检查并添加任务到讯雷引擎
        ThunderEng.AddTask(txtURL.Text, txtSaveAsFileName.Text, txtSaveDir.Text, txtComment.Text, txtReferencePage.Text, _iStartMode, iLimit, iThreadCount)

        ''提交任务到下载管理器，规划资源，分配线程
        ThunderEng.CommitTasks()

        ''设置检查任务状态
        Timer1.Enabled = True
    End Sub

    Private Sub radMaual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDefault.Click, radMaual.Click, radImmediate.Click
        ''设置任务开始模式
        Dim rad As Windows.Forms.RadioButton = CType(sender, RadioButton)
        ' Each radio button's Tag must hold an integer string, which becomes the start mode sent
        ' with the next task.
        _iStartMode = CInt(rad.Tag)
    End Sub

    ''实时获取下载信息
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Any exception from the agent or the formatting is swallowed, so labels keep their last
        ' values and the timer keeps ticking.
        Try

            ' Every query is keyed by txtURL's current text, so editing it after starting changes
            ' which task is read.
            Dim strStatus As String = ThunderEng.GetTaskInfo(txtURL.Text, "Status")
            Dim strFilesize As String = ThunderEng.GetTaskInfo(txtURL.Text, "FileSize")
            Dim strDownedSize As String = ThunderEng.GetTaskInfo(txtURL.Text, "CompletedSize")
            Dim strFilename As String = ThunderEng.GetTaskInfo(txtURL.Text, "FileName")

            ' Each label's Tag is a format string whose {0} receives the queried value.
            lblDownedSize.Text = String.Format(lblDownedSize.Tag, strDownedSize)
            lblFileSize.Text = String.Format(lblFileSize.Tag, strFilesize)
            lblTaskStatus.Text = String.Format(lblTaskStatus.Tag, strStatus)
            lblFilename.Text = String.Format(lblFilename.Tag, strFilename)

            Dim strPercent As String = ThunderEng.GetTaskInfo(txtURL.Text, "Percent")
            ' Shows the percent without its decimals, so "5.23" shows as "5" and "100.00" as "100".
            lblProgress.Text = String.Format(lblProgress.Tag, Int(Val(strPercent)))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub chkOnlyFromOrigin_CheckedChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOnlyFromOrigin.CheckedChanged
        ' The panel's controls can only be used while origin-only downloading is ticked.
        Panel1.Enabled = chkOnlyFromOrigin.Checked
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub
End Class

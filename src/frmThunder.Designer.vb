<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmThunder
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.btnStartDown = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkDefault = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtOriginThreadCounts = New System.Windows.Forms.TextBox
        Me.radDefault = New System.Windows.Forms.RadioButton
        Me.chkOnlyFromOrigin = New System.Windows.Forms.CheckBox
        Me.radImmediate = New System.Windows.Forms.RadioButton
        Me.radMaual = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtURL = New System.Windows.Forms.TextBox
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.txtSaveDir = New System.Windows.Forms.TextBox
        Me.txtSaveAsFileName = New System.Windows.Forms.TextBox
        Me.txtReferencePage = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblTaskStatus = New System.Windows.Forms.Label
        Me.lblProgress = New System.Windows.Forms.Label
        Me.lblDownedSize = New System.Windows.Forms.Label
        Me.lblFileSize = New System.Windows.Forms.Label
        Me.lblFilename = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnStartDown
        '
        Me.btnStartDown.Location = New System.Drawing.Point(268, 349)
        Me.btnStartDown.Name = "btnStartDown"
        Me.btnStartDown.Size = New System.Drawing.Size(116, 31)
        Me.btnStartDown.TabIndex = 18
        Me.btnStartDown.Text = "开始下载(&S)"
        Me.btnStartDown.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(429, 349)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(116, 31)
        Me.btnCancel.TabIndex = 19
        Me.btnCancel.Text = "取消退出(&C)"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.radDefault)
        Me.Panel2.Controls.Add(Me.chkOnlyFromOrigin)
        Me.Panel2.Controls.Add(Me.radImmediate)
        Me.Panel2.Controls.Add(Me.radMaual)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.txtURL)
        Me.Panel2.Controls.Add(Me.txtComment)
        Me.Panel2.Controls.Add(Me.txtSaveDir)
        Me.Panel2.Controls.Add(Me.txtSaveAsFileName)
        Me.Panel2.Controls.Add(Me.txtReferencePage)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(12, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(539, 230)
        Me.Panel2.TabIndex = 21
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkDefault)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.txtOriginThreadCounts)
        Me.Panel1.Enabled = False
        Me.Panel1.Location = New System.Drawing.Point(171, 184)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(338, 33)
        Me.Panel1.TabIndex = 36
        '
        'chkDefault
        '
        Me.chkDefault.AutoSize = True
        Me.chkDefault.Location = New System.Drawing.Point(246, 5)
        Me.chkDefault.Name = "chkDefault"
        Me.chkDefault.Size = New System.Drawing.Size(84, 16)
        Me.chkDefault.TabIndex = 20
        Me.chkDefault.Text = "由迅雷处理"
        Me.chkDefault.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(5, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(119, 12)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "原始地址下载线程数:"
        '
        'txtOriginThreadCounts
        '
        Me.txtOriginThreadCounts.Location = New System.Drawing.Point(130, 3)
        Me.txtOriginThreadCounts.Name = "txtOriginThreadCounts"
        Me.txtOriginThreadCounts.Size = New System.Drawing.Size(100, 21)
        Me.txtOriginThreadCounts.TabIndex = 18
        Me.txtOriginThreadCounts.Text = "5"
        '
        'radDefault
        '
        Me.radDefault.AutoSize = True
        Me.radDefault.Location = New System.Drawing.Point(244, 157)
        Me.radDefault.Name = "radDefault"
        Me.radDefault.Size = New System.Drawing.Size(83, 16)
        Me.radDefault.TabIndex = 35
        Me.radDefault.Tag = "-1"
        Me.radDefault.Text = "由讯雷处理"
        Me.radDefault.UseVisualStyleBackColor = True
        '
        'chkOnlyFromOrigin
        '
        Me.chkOnlyFromOrigin.AutoSize = True
        Me.chkOnlyFromOrigin.Location = New System.Drawing.Point(13, 187)
        Me.chkOnlyFromOrigin.Name = "chkOnlyFromOrigin"
        Me.chkOnlyFromOrigin.Size = New System.Drawing.Size(120, 16)
        Me.chkOnlyFromOrigin.TabIndex = 34
        Me.chkOnlyFromOrigin.Text = "只从原始地址下载"
        Me.chkOnlyFromOrigin.UseVisualStyleBackColor = True
        '
        'radImmediate
        '
        Me.radImmediate.AutoSize = True
        Me.radImmediate.Checked = True
        Me.radImmediate.Location = New System.Drawing.Point(167, 157)
        Me.radImmediate.Name = "radImmediate"
        Me.radImmediate.Size = New System.Drawing.Size(71, 16)
        Me.radImmediate.TabIndex = 33
        Me.radImmediate.TabStop = True
        Me.radImmediate.Tag = "1"
        Me.radImmediate.Text = "立即开始"
        Me.radImmediate.UseVisualStyleBackColor = True
        '
        'radMaual
        '
        Me.radMaual.AutoSize = True
        Me.radMaual.Location = New System.Drawing.Point(78, 157)
        Me.radMaual.Name = "radMaual"
        Me.radMaual.Size = New System.Drawing.Size(71, 16)
        Me.radMaual.TabIndex = 32
        Me.radMaual.Tag = "0"
        Me.radMaual.Text = "手工开始"
        Me.radMaual.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(13, 159)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 12)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "开始模式:"
        '
        'txtURL
        '
        Me.txtURL.Location = New System.Drawing.Point(78, 10)
        Me.txtURL.Name = "txtURL"
        Me.txtURL.Size = New System.Drawing.Size(443, 21)
        Me.txtURL.TabIndex = 30
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(78, 126)
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(443, 21)
        Me.txtComment.TabIndex = 29
        '
        'txtSaveDir
        '
        Me.txtSaveDir.Location = New System.Drawing.Point(78, 68)
        Me.txtSaveDir.Name = "txtSaveDir"
        Me.txtSaveDir.Size = New System.Drawing.Size(443, 21)
        Me.txtSaveDir.TabIndex = 28
        '
        'txtSaveAsFileName
        '
        Me.txtSaveAsFileName.Location = New System.Drawing.Point(78, 38)
        Me.txtSaveAsFileName.Name = "txtSaveAsFileName"
        Me.txtSaveAsFileName.Size = New System.Drawing.Size(443, 21)
        Me.txtSaveAsFileName.TabIndex = 27
        '
        'txtReferencePage
        '
        Me.txtReferencePage.Location = New System.Drawing.Point(78, 97)
        Me.txtReferencePage.Name = "txtReferencePage"
        Me.txtReferencePage.Size = New System.Drawing.Size(443, 21)
        Me.txtReferencePage.TabIndex = 26
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 12)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "另存名称:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 12)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "下载注释:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 101)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 12)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "引用页:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "保存目录:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "下载地址:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblTaskStatus)
        Me.GroupBox1.Controls.Add(Me.lblProgress)
        Me.GroupBox1.Controls.Add(Me.lblDownedSize)
        Me.GroupBox1.Controls.Add(Me.lblFileSize)
        Me.GroupBox1.Controls.Add(Me.lblFilename)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 257)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(538, 86)
        Me.GroupBox1.TabIndex = 22
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "下载信息"
        '
        'lblTaskStatus
        '
        Me.lblTaskStatus.AutoSize = True
        Me.lblTaskStatus.Location = New System.Drawing.Point(403, 57)
        Me.lblTaskStatus.Name = "lblTaskStatus"
        Me.lblTaskStatus.Size = New System.Drawing.Size(53, 12)
        Me.lblTaskStatus.TabIndex = 4
        Me.lblTaskStatus.Text = "任务状态"
        '
        'lblProgress
        '
        Me.lblProgress.AutoSize = True
        Me.lblProgress.Location = New System.Drawing.Point(13, 57)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(59, 12)
        Me.lblProgress.TabIndex = 3
        Me.lblProgress.Tag = "下载进度:{0}%"
        Me.lblProgress.Text = "下载进度:"
        '
        'lblDownedSize
        '
        Me.lblDownedSize.AutoSize = True
        Me.lblDownedSize.Location = New System.Drawing.Point(403, 26)
        Me.lblDownedSize.Name = "lblDownedSize"
        Me.lblDownedSize.Size = New System.Drawing.Size(71, 12)
        Me.lblDownedSize.TabIndex = 2
        Me.lblDownedSize.Tag = "已下载大小:{0}KB"
        Me.lblDownedSize.Text = "已下载大小:"
        '
        'lblFileSize
        '
        Me.lblFileSize.AutoSize = True
        Me.lblFileSize.Location = New System.Drawing.Point(254, 26)
        Me.lblFileSize.Name = "lblFileSize"
        Me.lblFileSize.Size = New System.Drawing.Size(59, 12)
        Me.lblFileSize.TabIndex = 1
        Me.lblFileSize.Tag = "文件大小:{0}KB"
        Me.lblFileSize.Text = "文件大小:"
        '
        'lblFilename
        '
        Me.lblFilename.AutoSize = True
        Me.lblFilename.Location = New System.Drawing.Point(13, 26)
        Me.lblFilename.Name = "lblFilename"
        Me.lblFilename.Size = New System.Drawing.Size(59, 12)
        Me.lblFilename.TabIndex = 0
        Me.lblFilename.Tag = "文件名称:{0}"
        Me.lblFilename.Text = "文件名称:"
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'frmThunder
        '
        Me.AcceptButton = Me.btnStartDown
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(562, 420)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnStartDown)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmThunder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "讯雷下载测试"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnStartDown As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkDefault As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtOriginThreadCounts As System.Windows.Forms.TextBox
    Friend WithEvents radDefault As System.Windows.Forms.RadioButton
    Friend WithEvents chkOnlyFromOrigin As System.Windows.Forms.CheckBox
    Friend WithEvents radImmediate As System.Windows.Forms.RadioButton
    Friend WithEvents radMaual As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtURL As System.Windows.Forms.TextBox
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents txtSaveDir As System.Windows.Forms.TextBox
    Friend WithEvents txtSaveAsFileName As System.Windows.Forms.TextBox
    Friend WithEvents txtReferencePage As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblFileSize As System.Windows.Forms.Label
    Friend WithEvents lblFilename As System.Windows.Forms.Label
    Friend WithEvents lblTaskStatus As System.Windows.Forms.Label
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents lblDownedSize As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class

Partial Public Class Form1
  Inherits System.Windows.Forms.Form

  Friend WithEvents m_bCreateJob As System.Windows.Forms.Button
  Friend WithEvents m_bCreateRouting As System.Windows.Forms.Button
  Friend WithEvents m_bStartJob As System.Windows.Forms.Button
  Friend WithEvents m_bStopJob As System.Windows.Forms.Button
  Friend WithEvents m_bPauseJob As System.Windows.Forms.Button
  Friend WithEvents m_bResumeJob As System.Windows.Forms.Button
  Friend WithEvents m_bDeleteJob As System.Windows.Forms.Button
  Friend WithEvents m_bExit As System.Windows.Forms.Button
  Friend WithEvents m_bDeleteRouting As System.Windows.Forms.Button
  Friend WithEvents m_bSetDwordRoutingProp As System.Windows.Forms.Button
  Friend WithEvents m_bSetStringRoutingProp As System.Windows.Forms.Button
  Friend WithEvents m_bSetBinaryJobProp As System.Windows.Forms.Button
  Friend WithEvents m_bSetDwordJobProp As System.Windows.Forms.Button
  Friend WithEvents m_bSetStringJobProp As System.Windows.Forms.Button
  Friend WithEvents m_bGetDWordRoutingProp As System.Windows.Forms.Button
  Friend WithEvents m_bGetStringRoutingProp As System.Windows.Forms.Button
  Friend WithEvents m_gbRoutings As System.Windows.Forms.GroupBox
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents m_cbRoutingList As System.Windows.Forms.ComboBox
  Friend WithEvents m_bGetJobCount As System.Windows.Forms.Button
  Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents m_bGetRoutingCount As System.Windows.Forms.Button
  Friend WithEvents m_bGetStringJobProp As System.Windows.Forms.Button
  Friend WithEvents m_bGetBinaryJobProp As System.Windows.Forms.Button
  Friend WithEvents m_bGetDwordJobProp As System.Windows.Forms.Button
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents m_cbJobList As System.Windows.Forms.ComboBox
  Friend WithEvents m_bDeleteAllRoutings As System.Windows.Forms.Button
  Friend WithEvents m_bDeleteAllJobs As System.Windows.Forms.Button
  Friend WithEvents Label1 As System.Windows.Forms.Label

  'Form overrides dispose to clean up the component list.
  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
      Me.m_bExit = New System.Windows.Forms.Button
      Me.Label1 = New System.Windows.Forms.Label
      Me.m_bDeleteAllJobs = New System.Windows.Forms.Button
      Me.m_bDeleteAllRoutings = New System.Windows.Forms.Button
      Me.m_cbJobList = New System.Windows.Forms.ComboBox
      Me.Label2 = New System.Windows.Forms.Label
      Me.m_bGetDwordJobProp = New System.Windows.Forms.Button
      Me.m_bGetBinaryJobProp = New System.Windows.Forms.Button
      Me.m_bGetStringJobProp = New System.Windows.Forms.Button
      Me.m_bGetRoutingCount = New System.Windows.Forms.Button
      Me.GroupBox1 = New System.Windows.Forms.GroupBox
      Me.m_gbRoutings = New System.Windows.Forms.GroupBox
      Me.m_cbRoutingList = New System.Windows.Forms.ComboBox
      Me.Label3 = New System.Windows.Forms.Label
      Me.m_bGetStringRoutingProp = New System.Windows.Forms.Button
      Me.m_bGetDWordRoutingProp = New System.Windows.Forms.Button
      Me.m_bSetStringRoutingProp = New System.Windows.Forms.Button
      Me.m_bSetDwordRoutingProp = New System.Windows.Forms.Button
      Me.m_bDeleteRouting = New System.Windows.Forms.Button
      Me.m_bSetStringJobProp = New System.Windows.Forms.Button
      Me.m_bSetDwordJobProp = New System.Windows.Forms.Button
      Me.m_bSetBinaryJobProp = New System.Windows.Forms.Button
      Me.m_bDeleteJob = New System.Windows.Forms.Button
      Me.m_bCreateRouting = New System.Windows.Forms.Button
      Me.m_bStartJob = New System.Windows.Forms.Button
      Me.m_bStopJob = New System.Windows.Forms.Button
      Me.m_bPauseJob = New System.Windows.Forms.Button
      Me.m_bResumeJob = New System.Windows.Forms.Button
      Me.GroupBox2 = New System.Windows.Forms.GroupBox
      Me.m_bGetJobCount = New System.Windows.Forms.Button
      Me.m_bCreateJob = New System.Windows.Forms.Button
      Me.GroupBox1.SuspendLayout()
      Me.m_gbRoutings.SuspendLayout()
      Me.GroupBox2.SuspendLayout()
      Me.SuspendLayout()
      '
      'm_bExit
      '
      Me.m_bExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
      Me.m_bExit.Location = New System.Drawing.Point(304, 568)
      Me.m_bExit.Name = "m_bExit"
      Me.m_bExit.Size = New System.Drawing.Size(88, 24)
      Me.m_bExit.TabIndex = 25
      Me.m_bExit.Text = "Exit"
      '
      'Label1
      '
      Me.Label1.Location = New System.Drawing.Point(8, 8)
      Me.Label1.Name = "Label1"
      Me.Label1.Size = New System.Drawing.Size(392, 16)
      Me.Label1.TabIndex = 7
      Me.Label1.Text = "Experiment with the BizTalk Adpater for SQL Server..."
      '
      'm_bDeleteAllJobs
      '
      Me.m_bDeleteAllJobs.Location = New System.Drawing.Point(256, 24)
      Me.m_bDeleteAllJobs.Name = "m_bDeleteAllJobs"
      Me.m_bDeleteAllJobs.Size = New System.Drawing.Size(112, 24)
      Me.m_bDeleteAllJobs.TabIndex = 3
      Me.m_bDeleteAllJobs.Text = "Delete All Jobs"
      '
      'm_bDeleteAllRoutings
      '
      Me.m_bDeleteAllRoutings.Location = New System.Drawing.Point(256, 136)
      Me.m_bDeleteAllRoutings.Name = "m_bDeleteAllRoutings"
      Me.m_bDeleteAllRoutings.Size = New System.Drawing.Size(112, 24)
      Me.m_bDeleteAllRoutings.TabIndex = 13
      Me.m_bDeleteAllRoutings.Text = "Delete All Routings"
      '
      'm_cbJobList
      '
      Me.m_cbJobList.Location = New System.Drawing.Point(16, 40)
      Me.m_cbJobList.Name = "m_cbJobList"
      Me.m_cbJobList.Size = New System.Drawing.Size(352, 21)
      Me.m_cbJobList.TabIndex = 4
      '
      'Label2
      '
      Me.Label2.Location = New System.Drawing.Point(16, 24)
      Me.Label2.Name = "Label2"
      Me.Label2.Size = New System.Drawing.Size(240, 16)
      Me.Label2.TabIndex = 10
      Me.Label2.Text = "Choose a job:"
      '
      'm_bGetDwordJobProp
      '
      Me.m_bGetDwordJobProp.Location = New System.Drawing.Point(16, 72)
      Me.m_bGetDwordJobProp.Name = "m_bGetDwordJobProp"
      Me.m_bGetDwordJobProp.Size = New System.Drawing.Size(112, 24)
      Me.m_bGetDwordJobProp.TabIndex = 5
      Me.m_bGetDwordJobProp.Text = "Get PollInterval"
      '
      'm_bGetBinaryJobProp
      '
      Me.m_bGetBinaryJobProp.Location = New System.Drawing.Point(136, 72)
      Me.m_bGetBinaryJobProp.Name = "m_bGetBinaryJobProp"
      Me.m_bGetBinaryJobProp.Size = New System.Drawing.Size(112, 24)
      Me.m_bGetBinaryJobProp.TabIndex = 6
      Me.m_bGetBinaryJobProp.Text = "Get SQLScript"
      '
      'm_bGetStringJobProp
      '
      Me.m_bGetStringJobProp.Location = New System.Drawing.Point(256, 72)
      Me.m_bGetStringJobProp.Name = "m_bGetStringJobProp"
      Me.m_bGetStringJobProp.Size = New System.Drawing.Size(112, 24)
      Me.m_bGetStringJobProp.TabIndex = 7
      Me.m_bGetStringJobProp.Text = "Get SchemaFile"
      '
      'm_bGetRoutingCount
      '
      Me.m_bGetRoutingCount.Location = New System.Drawing.Point(136, 136)
      Me.m_bGetRoutingCount.Name = "m_bGetRoutingCount"
      Me.m_bGetRoutingCount.Size = New System.Drawing.Size(112, 24)
      Me.m_bGetRoutingCount.TabIndex = 12
      Me.m_bGetRoutingCount.Text = "Get Routing Count"
      '
      'GroupBox1
      '
      Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.m_gbRoutings, Me.m_bDeleteAllRoutings, Me.m_cbJobList, Me.Label2, Me.m_bGetStringJobProp, Me.m_bGetDwordJobProp, Me.m_bGetRoutingCount, Me.m_bGetBinaryJobProp, Me.m_bSetStringJobProp, Me.m_bSetDwordJobProp, Me.m_bSetBinaryJobProp, Me.m_bDeleteJob, Me.m_bCreateRouting, Me.m_bStartJob, Me.m_bStopJob, Me.m_bPauseJob, Me.m_bResumeJob})
      Me.GroupBox1.Location = New System.Drawing.Point(8, 112)
      Me.GroupBox1.Name = "GroupBox1"
      Me.GroupBox1.Size = New System.Drawing.Size(384, 448)
      Me.GroupBox1.TabIndex = 12
      Me.GroupBox1.TabStop = False
      Me.GroupBox1.Text = "Job Operations"
      '
      'm_gbRoutings
      '
      Me.m_gbRoutings.Controls.AddRange(New System.Windows.Forms.Control() {Me.m_cbRoutingList, Me.Label3, Me.m_bGetStringRoutingProp, Me.m_bGetDWordRoutingProp, Me.m_bSetStringRoutingProp, Me.m_bSetDwordRoutingProp, Me.m_bDeleteRouting})
      Me.m_gbRoutings.Location = New System.Drawing.Point(16, 272)
      Me.m_gbRoutings.Name = "m_gbRoutings"
      Me.m_gbRoutings.Size = New System.Drawing.Size(336, 160)
      Me.m_gbRoutings.TabIndex = 14
      Me.m_gbRoutings.TabStop = False
      '
      'm_cbRoutingList
      '
      Me.m_cbRoutingList.Location = New System.Drawing.Point(8, 32)
      Me.m_cbRoutingList.Name = "m_cbRoutingList"
      Me.m_cbRoutingList.Size = New System.Drawing.Size(320, 21)
      Me.m_cbRoutingList.TabIndex = 19
      '
      'Label3
      '
      Me.Label3.Location = New System.Drawing.Point(8, 16)
      Me.Label3.Name = "Label3"
      Me.Label3.Size = New System.Drawing.Size(248, 16)
      Me.Label3.TabIndex = 13
      Me.Label3.Text = "Choose a routing:"
      '
      'm_bGetStringRoutingProp
      '
      Me.m_bGetStringRoutingProp.Location = New System.Drawing.Point(176, 64)
      Me.m_bGetStringRoutingProp.Name = "m_bGetStringRoutingProp"
      Me.m_bGetStringRoutingProp.Size = New System.Drawing.Size(112, 24)
      Me.m_bGetStringRoutingProp.TabIndex = 21
      Me.m_bGetStringRoutingProp.Text = "Get ChannelName"
      '
      'm_bGetDWordRoutingProp
      '
      Me.m_bGetDWordRoutingProp.Location = New System.Drawing.Point(56, 64)
      Me.m_bGetDWordRoutingProp.Name = "m_bGetDWordRoutingProp"
      Me.m_bGetDWordRoutingProp.Size = New System.Drawing.Size(112, 24)
      Me.m_bGetDWordRoutingProp.TabIndex = 20
      Me.m_bGetDWordRoutingProp.Text = "Get Openness"
      '
      'm_bSetStringRoutingProp
      '
      Me.m_bSetStringRoutingProp.Location = New System.Drawing.Point(176, 96)
      Me.m_bSetStringRoutingProp.Name = "m_bSetStringRoutingProp"
      Me.m_bSetStringRoutingProp.Size = New System.Drawing.Size(112, 24)
      Me.m_bSetStringRoutingProp.TabIndex = 23
      Me.m_bSetStringRoutingProp.Text = "Set ChannelName"
      '
      'm_bSetDwordRoutingProp
      '
      Me.m_bSetDwordRoutingProp.Location = New System.Drawing.Point(56, 96)
      Me.m_bSetDwordRoutingProp.Name = "m_bSetDwordRoutingProp"
      Me.m_bSetDwordRoutingProp.Size = New System.Drawing.Size(112, 24)
      Me.m_bSetDwordRoutingProp.TabIndex = 22
      Me.m_bSetDwordRoutingProp.Text = "Set Openness"
      '
      'm_bDeleteRouting
      '
      Me.m_bDeleteRouting.Location = New System.Drawing.Point(120, 128)
      Me.m_bDeleteRouting.Name = "m_bDeleteRouting"
      Me.m_bDeleteRouting.Size = New System.Drawing.Size(112, 24)
      Me.m_bDeleteRouting.TabIndex = 24
      Me.m_bDeleteRouting.Text = "Delete Routing"
      '
      'm_bSetStringJobProp
      '
      Me.m_bSetStringJobProp.Location = New System.Drawing.Point(256, 104)
      Me.m_bSetStringJobProp.Name = "m_bSetStringJobProp"
      Me.m_bSetStringJobProp.Size = New System.Drawing.Size(112, 24)
      Me.m_bSetStringJobProp.TabIndex = 10
      Me.m_bSetStringJobProp.Text = "Set SchemaFile"
      '
      'm_bSetDwordJobProp
      '
      Me.m_bSetDwordJobProp.Location = New System.Drawing.Point(16, 104)
      Me.m_bSetDwordJobProp.Name = "m_bSetDwordJobProp"
      Me.m_bSetDwordJobProp.Size = New System.Drawing.Size(112, 24)
      Me.m_bSetDwordJobProp.TabIndex = 8
      Me.m_bSetDwordJobProp.Text = "Set PollInterval"
      '
      'm_bSetBinaryJobProp
      '
      Me.m_bSetBinaryJobProp.Location = New System.Drawing.Point(136, 104)
      Me.m_bSetBinaryJobProp.Name = "m_bSetBinaryJobProp"
      Me.m_bSetBinaryJobProp.Size = New System.Drawing.Size(112, 24)
      Me.m_bSetBinaryJobProp.TabIndex = 9
      Me.m_bSetBinaryJobProp.Text = "Set SQLScript"
      '
      'm_bDeleteJob
      '
      Me.m_bDeleteJob.Location = New System.Drawing.Point(136, 168)
      Me.m_bDeleteJob.Name = "m_bDeleteJob"
      Me.m_bDeleteJob.Size = New System.Drawing.Size(112, 24)
      Me.m_bDeleteJob.TabIndex = 14
      Me.m_bDeleteJob.Text = "Delete Job"
      '
      'm_bCreateRouting
      '
      Me.m_bCreateRouting.Location = New System.Drawing.Point(16, 136)
      Me.m_bCreateRouting.Name = "m_bCreateRouting"
      Me.m_bCreateRouting.Size = New System.Drawing.Size(112, 24)
      Me.m_bCreateRouting.TabIndex = 11
      Me.m_bCreateRouting.Text = "Create Routing"
      '
      'm_bStartJob
      '
      Me.m_bStartJob.Location = New System.Drawing.Point(72, 200)
      Me.m_bStartJob.Name = "m_bStartJob"
      Me.m_bStartJob.Size = New System.Drawing.Size(112, 24)
      Me.m_bStartJob.TabIndex = 15
      Me.m_bStartJob.Text = "Start Job"
      '
      'm_bStopJob
      '
      Me.m_bStopJob.Location = New System.Drawing.Point(192, 200)
      Me.m_bStopJob.Name = "m_bStopJob"
      Me.m_bStopJob.Size = New System.Drawing.Size(112, 24)
      Me.m_bStopJob.TabIndex = 16
      Me.m_bStopJob.Text = "Stop Job"
      '
      'm_bPauseJob
      '
      Me.m_bPauseJob.Location = New System.Drawing.Point(72, 232)
      Me.m_bPauseJob.Name = "m_bPauseJob"
      Me.m_bPauseJob.Size = New System.Drawing.Size(112, 24)
      Me.m_bPauseJob.TabIndex = 17
      Me.m_bPauseJob.Text = "Pause Job"
      '
      'm_bResumeJob
      '
      Me.m_bResumeJob.Location = New System.Drawing.Point(192, 232)
      Me.m_bResumeJob.Name = "m_bResumeJob"
      Me.m_bResumeJob.Size = New System.Drawing.Size(112, 24)
      Me.m_bResumeJob.TabIndex = 18
      Me.m_bResumeJob.Text = "Resume Job"
      '
      'GroupBox2
      '
      Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.m_bDeleteAllJobs, Me.m_bGetJobCount, Me.m_bCreateJob})
      Me.GroupBox2.Location = New System.Drawing.Point(8, 32)
      Me.GroupBox2.Name = "GroupBox2"
      Me.GroupBox2.Size = New System.Drawing.Size(384, 64)
      Me.GroupBox2.TabIndex = 13
      Me.GroupBox2.TabStop = False
      Me.GroupBox2.Text = "General Operations"
      '
      'm_bGetJobCount
      '
      Me.m_bGetJobCount.Location = New System.Drawing.Point(136, 24)
      Me.m_bGetJobCount.Name = "m_bGetJobCount"
      Me.m_bGetJobCount.Size = New System.Drawing.Size(112, 24)
      Me.m_bGetJobCount.TabIndex = 2
      Me.m_bGetJobCount.Text = "Get Job Count"
      '
      'm_bCreateJob
      '
      Me.m_bCreateJob.Location = New System.Drawing.Point(16, 24)
      Me.m_bCreateJob.Name = "m_bCreateJob"
      Me.m_bCreateJob.Size = New System.Drawing.Size(112, 24)
      Me.m_bCreateJob.TabIndex = 1
      Me.m_bCreateJob.Text = "Create Job"
      '
      'Form1
      '
      Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
      Me.CancelButton = Me.m_bExit
      Me.ClientSize = New System.Drawing.Size(402, 600)
      Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox2, Me.GroupBox1, Me.Label1, Me.m_bExit})
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
      Me.MaximizeBox = False
      Me.Name = "Form1"
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
      Me.Text = "BizTalk Adapter for SQL Server Sample"
      Me.GroupBox1.ResumeLayout(False)
      Me.m_gbRoutings.ResumeLayout(False)
      Me.GroupBox2.ResumeLayout(False)
      Me.ResumeLayout(False)

  End Sub

End Class

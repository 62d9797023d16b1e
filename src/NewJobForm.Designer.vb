Partial Class NewJobForm
    Inherits System.Windows.Forms.Form
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents m_tbJobName As System.Windows.Forms.TextBox
    Friend WithEvents m_tbConnectionString As System.Windows.Forms.TextBox
    Friend WithEvents m_bCancel As System.Windows.Forms.Button
    Friend WithEvents m_tbUDLFile As System.Windows.Forms.TextBox
    Friend WithEvents m_tbSQLScript As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents m_tbSchemaFile As System.Windows.Forms.TextBox
    Friend WithEvents m_tbStoredProc As System.Windows.Forms.TextBox
    Friend WithEvents m_bOK As System.Windows.Forms.Button
    Friend WithEvents m_tbPollInterval As System.Windows.Forms.TextBox
    Friend WithEvents m_cbEnableJob As System.Windows.Forms.CheckBox
    Friend WithEvents m_cbDisassembleXmlStream As System.Windows.Forms.CheckBox
    Friend WithEvents txtRootName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

    Private components As System.ComponentModel.IContainer

    '
    ' Clean up any resources being used.
    '
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    '
    ' Required method for Designer support - do not modify
    ' the contents of this method with the code editor.
    '
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.m_bOK = New System.Windows.Forms.Button()
        Me.m_bCancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.m_tbJobName = New System.Windows.Forms.TextBox()
        Me.m_tbConnectionString = New System.Windows.Forms.TextBox()
        Me.m_tbUDLFile = New System.Windows.Forms.TextBox()
        Me.m_tbSQLScript = New System.Windows.Forms.TextBox()
        Me.m_tbSchemaFile = New System.Windows.Forms.TextBox()
        Me.m_tbStoredProc = New System.Windows.Forms.TextBox()
        Me.m_tbPollInterval = New System.Windows.Forms.TextBox()
        Me.m_cbEnableJob = New System.Windows.Forms.CheckBox()
        Me.m_cbDisassembleXmlStream = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtRootName = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'm_bOK
        '
        Me.m_bOK.Location = New System.Drawing.Point(272, 304)
        Me.m_bOK.Name = "m_bOK"
        Me.m_bOK.Size = New System.Drawing.Size(64, 24)
        Me.m_bOK.TabIndex = 12
        Me.m_bOK.Text = "OK"
        '
        'm_bCancel
        '
        Me.m_bCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.m_bCancel.Location = New System.Drawing.Point(344, 304)
        Me.m_bCancel.Name = "m_bCancel"
        Me.m_bCancel.Size = New System.Drawing.Size(64, 24)
        Me.m_bCancel.TabIndex = 13
        Me.m_bCancel.Text = "Cancel"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Job name:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Connection String:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "UDL File:"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 106)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 16)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "SQL Script:"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 138)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 16)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Schema File:"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 170)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 16)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Stored Proc:"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 202)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 16)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Poll Interval:"
        '
        'm_tbJobName
        '
        Me.m_tbJobName.Location = New System.Drawing.Point(120, 8)
        Me.m_tbJobName.Name = "m_tbJobName"
        Me.m_tbJobName.Size = New System.Drawing.Size(288, 20)
        Me.m_tbJobName.TabIndex = 1
        Me.m_tbJobName.Text = ""
        '
        'm_tbConnectionString
        '
        Me.m_tbConnectionString.Location = New System.Drawing.Point(120, 40)
        Me.m_tbConnectionString.Name = "m_tbConnectionString"
        Me.m_tbConnectionString.Size = New System.Drawing.Size(288, 20)
        Me.m_tbConnectionString.TabIndex = 2
        Me.m_tbConnectionString.Text = ""
        '
        'm_tbUDLFile
        '
        Me.m_tbUDLFile.Location = New System.Drawing.Point(120, 72)
        Me.m_tbUDLFile.Name = "m_tbUDLFile"
        Me.m_tbUDLFile.Size = New System.Drawing.Size(288, 20)
        Me.m_tbUDLFile.TabIndex = 3
        Me.m_tbUDLFile.Text = ""
        '
        'm_tbSQLScript
        '
        Me.m_tbSQLScript.Location = New System.Drawing.Point(120, 104)
        Me.m_tbSQLScript.Name = "m_tbSQLScript"
        Me.m_tbSQLScript.Size = New System.Drawing.Size(288, 20)
        Me.m_tbSQLScript.TabIndex = 4
        Me.m_tbSQLScript.Text = ""
        '
        'm_tbSchemaFile
        '
        Me.m_tbSchemaFile.Location = New System.Drawing.Point(120, 136)
        Me.m_tbSchemaFile.Name = "m_tbSchemaFile"
        Me.m_tbSchemaFile.Size = New System.Drawing.Size(288, 20)
        Me.m_tbSchemaFile.TabIndex = 5
        Me.m_tbSchemaFile.Text = ""
        '
        'm_tbStoredProc
        '
        Me.m_tbStoredProc.Location = New System.Drawing.Point(120, 168)
        Me.m_tbStoredProc.Name = "m_tbStoredProc"
        Me.m_tbStoredProc.Size = New System.Drawing.Size(288, 20)
        Me.m_tbStoredProc.TabIndex = 6
        Me.m_tbStoredProc.Text = ""
        '
        'm_tbPollInterval
        '
        Me.m_tbPollInterval.Location = New System.Drawing.Point(120, 200)
        Me.m_tbPollInterval.Name = "m_tbPollInterval"
        Me.m_tbPollInterval.Size = New System.Drawing.Size(288, 20)
        Me.m_tbPollInterval.TabIndex = 7
        Me.m_tbPollInterval.Text = ""
        '
        'm_cbEnableJob
        '
        Me.m_cbEnableJob.Location = New System.Drawing.Point(16, 280)
        Me.m_cbEnableJob.Name = "m_cbEnableJob"
        Me.m_cbEnableJob.Size = New System.Drawing.Size(208, 16)
        Me.m_cbEnableJob.TabIndex = 8
        Me.m_cbEnableJob.Text = "Enable Job"
        '
        'm_cbDisassembleXmlStream
        '
        Me.m_cbDisassembleXmlStream.Location = New System.Drawing.Point(16, 304)
        Me.m_cbDisassembleXmlStream.Name = "m_cbDisassembleXmlStream"
        Me.m_cbDisassembleXmlStream.Size = New System.Drawing.Size(208, 16)
        Me.m_cbDisassembleXmlStream.TabIndex = 9
        Me.m_cbDisassembleXmlStream.Text = "Disassemble XML Stream"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 240)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 16)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Root Name:"
        '
        'txtRootName
        '
        Me.txtRootName.Location = New System.Drawing.Point(120, 232)
        Me.txtRootName.Name = "txtRootName"
        Me.txtRootName.Size = New System.Drawing.Size(288, 20)
        Me.txtRootName.TabIndex = 16
        Me.txtRootName.Text = ""
        '
        'NewJobForm
        '
        Me.AcceptButton = Me.m_bOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.m_bCancel
        Me.ClientSize = New System.Drawing.Size(418, 336)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtRootName, Me.Label7, Me.m_cbEnableJob, Me.m_tbConnectionString, Me.m_tbJobName, Me.Label1, Me.m_bOK, Me.m_bCancel, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label9, Me.m_tbUDLFile, Me.m_tbSQLScript, Me.m_tbSchemaFile, Me.m_tbStoredProc, Me.m_tbPollInterval, Me.m_cbDisassembleXmlStream})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NewJobForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Create Job"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
End Class

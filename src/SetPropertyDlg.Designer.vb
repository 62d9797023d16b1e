Partial Class SetPropertyDlg
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents m_bOK As System.Windows.Forms.Button
    Friend WithEvents m_bCancel As System.Windows.Forms.Button
    Friend WithEvents m_lLabel As System.Windows.Forms.Label
    Friend WithEvents m_tbValue As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.m_lLabel = New System.Windows.Forms.Label
        Me.m_tbValue = New System.Windows.Forms.TextBox
        Me.m_bOK = New System.Windows.Forms.Button
        Me.m_bCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'm_lLabel
        '
        Me.m_lLabel.Location = New System.Drawing.Point(8, 8)
        Me.m_lLabel.Name = "m_lLabel"
        Me.m_lLabel.Size = New System.Drawing.Size(352, 16)
        Me.m_lLabel.TabIndex = 0
        Me.m_lLabel.Text = "Set the 'PollInterval' property for job 'Job 1' and 'Routing 1':"
        '
        'm_tbValue
        '
        Me.m_tbValue.Location = New System.Drawing.Point(8, 24)
        Me.m_tbValue.Name = "m_tbValue"
        Me.m_tbValue.Size = New System.Drawing.Size(352, 20)
        Me.m_tbValue.TabIndex = 1
        Me.m_tbValue.Text = ""
        '
        'm_bOK
        '
        Me.m_bOK.Location = New System.Drawing.Point(224, 56)
        Me.m_bOK.Name = "m_bOK"
        Me.m_bOK.Size = New System.Drawing.Size(64, 24)
        Me.m_bOK.TabIndex = 2
        Me.m_bOK.Text = "OK"
        '
        'm_bCancel
        '
        Me.m_bCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.m_bCancel.Location = New System.Drawing.Point(296, 56)
        Me.m_bCancel.Name = "m_bCancel"
        Me.m_bCancel.Size = New System.Drawing.Size(64, 24)
        Me.m_bCancel.TabIndex = 2
        Me.m_bCancel.Text = "Cancel"
        '
        'SetPropertyDlg
        '
        Me.AcceptButton = Me.m_bOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.m_bCancel
        Me.ClientSize = New System.Drawing.Size(368, 88)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.m_bOK, Me.m_tbValue, Me.m_lLabel, Me.m_bCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SetPropertyDlg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SetPropertyDlg"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

End Class

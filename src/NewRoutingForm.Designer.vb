Partial Class NewRoutingForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents m_bCancel As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents m_tbRoutingName As System.Windows.Forms.TextBox
    Friend WithEvents m_tbChannelName As System.Windows.Forms.TextBox
    Friend WithEvents m_tbSQual As System.Windows.Forms.TextBox
    Friend WithEvents m_bOK As System.Windows.Forms.Button
    Friend WithEvents m_tbSID As System.Windows.Forms.TextBox
    Friend WithEvents m_tbDQual As System.Windows.Forms.TextBox
    Friend WithEvents m_tbDID As System.Windows.Forms.TextBox
    Friend WithEvents m_tbEnvelopeName As System.Windows.Forms.TextBox
    Friend WithEvents m_tbOpenness As System.Windows.Forms.TextBox
    Friend WithEvents m_tbDocDef As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

    Private components As System.ComponentModel.IContainer

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.m_bOK = New System.Windows.Forms.Button()
        Me.m_bCancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.m_tbRoutingName = New System.Windows.Forms.TextBox()
        Me.m_tbChannelName = New System.Windows.Forms.TextBox()
        Me.m_tbSQual = New System.Windows.Forms.TextBox()
        Me.m_tbSID = New System.Windows.Forms.TextBox()
        Me.m_tbDQual = New System.Windows.Forms.TextBox()
        Me.m_tbDID = New System.Windows.Forms.TextBox()
        Me.m_tbEnvelopeName = New System.Windows.Forms.TextBox()
        Me.m_tbOpenness = New System.Windows.Forms.TextBox()
        Me.m_tbDocDef = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'm_bOK
        '
        Me.m_bOK.Location = New System.Drawing.Point(304, 304)
        Me.m_bOK.Name = "m_bOK"
        Me.m_bOK.Size = New System.Drawing.Size(64, 24)
        Me.m_bOK.TabIndex = 10
        Me.m_bOK.Text = "OK"
        '
        'm_bCancel
        '
        Me.m_bCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.m_bCancel.Location = New System.Drawing.Point(376, 304)
        Me.m_bCancel.Name = "m_bCancel"
        Me.m_bCancel.Size = New System.Drawing.Size(64, 24)
        Me.m_bCancel.TabIndex = 11
        Me.m_bCancel.Text = "Cancel"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Routing name:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Channel name:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Source Qualifier:"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Source ID:"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 154)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 16)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Destination Qualifier:"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 186)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 16)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Destination ID:"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 218)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 16)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Document Definition:"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 250)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 16)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Envelope name:"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 282)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 16)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Openness flag:"
        '
        'm_tbRoutingName
        '
        Me.m_tbRoutingName.Location = New System.Drawing.Point(128, 24)
        Me.m_tbRoutingName.Name = "m_tbRoutingName"
        Me.m_tbRoutingName.Size = New System.Drawing.Size(312, 20)
        Me.m_tbRoutingName.TabIndex = 1
        Me.m_tbRoutingName.Text = ""
        '
        'm_tbChannelName
        '
        Me.m_tbChannelName.Location = New System.Drawing.Point(128, 56)
        Me.m_tbChannelName.Name = "m_tbChannelName"
        Me.m_tbChannelName.Size = New System.Drawing.Size(312, 20)
        Me.m_tbChannelName.TabIndex = 2
        Me.m_tbChannelName.Text = ""
        '
        'm_tbSQual
        '
        Me.m_tbSQual.Location = New System.Drawing.Point(128, 88)
        Me.m_tbSQual.Name = "m_tbSQual"
        Me.m_tbSQual.Size = New System.Drawing.Size(312, 20)
        Me.m_tbSQual.TabIndex = 3
        Me.m_tbSQual.Text = ""
        '
        'm_tbSID
        '
        Me.m_tbSID.Location = New System.Drawing.Point(128, 120)
        Me.m_tbSID.Name = "m_tbSID"
        Me.m_tbSID.Size = New System.Drawing.Size(312, 20)
        Me.m_tbSID.TabIndex = 4
        Me.m_tbSID.Text = ""
        '
        'm_tbDQual
        '
        Me.m_tbDQual.Location = New System.Drawing.Point(128, 152)
        Me.m_tbDQual.Name = "m_tbDQual"
        Me.m_tbDQual.Size = New System.Drawing.Size(312, 20)
        Me.m_tbDQual.TabIndex = 5
        Me.m_tbDQual.Text = ""
        '
        'm_tbDID
        '
        Me.m_tbDID.Location = New System.Drawing.Point(128, 184)
        Me.m_tbDID.Name = "m_tbDID"
        Me.m_tbDID.Size = New System.Drawing.Size(312, 20)
        Me.m_tbDID.TabIndex = 6
        Me.m_tbDID.Text = ""
        '
        'm_tbEnvelopeName
        '
        Me.m_tbEnvelopeName.Location = New System.Drawing.Point(128, 248)
        Me.m_tbEnvelopeName.Name = "m_tbEnvelopeName"
        Me.m_tbEnvelopeName.Size = New System.Drawing.Size(312, 20)
        Me.m_tbEnvelopeName.TabIndex = 8
        Me.m_tbEnvelopeName.Text = ""
        '
        'm_tbOpenness
        '
        Me.m_tbOpenness.Location = New System.Drawing.Point(128, 280)
        Me.m_tbOpenness.Name = "m_tbOpenness"
        Me.m_tbOpenness.Size = New System.Drawing.Size(96, 20)
        Me.m_tbOpenness.TabIndex = 9
        Me.m_tbOpenness.Text = ""
        '
        'm_tbDocDef
        '
        Me.m_tbDocDef.Location = New System.Drawing.Point(128, 216)
        Me.m_tbDocDef.Name = "m_tbDocDef"
        Me.m_tbDocDef.Size = New System.Drawing.Size(312, 20)
        Me.m_tbDocDef.TabIndex = 7
        Me.m_tbDocDef.Text = ""
        '
        'NewRoutingForm
        '
        Me.AcceptButton = Me.m_bOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.m_bCancel
        Me.ClientSize = New System.Drawing.Size(450, 336)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.m_tbRoutingName, Me.Label3, Me.Label2, Me.Label1, Me.m_bOK, Me.m_bCancel, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.m_tbChannelName, Me.m_tbSQual, Me.m_tbSID, Me.m_tbDQual, Me.m_tbDID, Me.m_tbEnvelopeName, Me.m_tbOpenness, Me.m_tbDocDef})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NewRoutingForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create Routing"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class

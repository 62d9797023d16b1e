Imports BTSSQLLib


' Summary description for NewJobForm.
'
Public Class NewJobForm

    Public Sub New()
        MyBase.New()

        '
        ' Required for Windows Form Designer support
        '
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Set only by Init; if Init was not called first, the CreateJob call fails and the catch block
    ''' reports the error.
    ''' </summary>
    Private jobManager As BTSSQLAdapterClass

    ''' <summary>
    ''' Call after construction and before the user presses OK.
    ''' </summary>
    Public Sub Init(ByVal jobMgr As BTSSQLAdapterClass)
        jobManager = jobMgr
    End Sub


    Private Sub m_bOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bOK.Click
        Try
            ' CInt fails on empty or non-numeric poll interval text, so that error is also shown
            ' by the catch block.
            jobManager.CreateJob(m_tbJobName.Text, CheckBoxToInteger(m_cbEnableJob), CInt(m_tbPollInterval.Text), m_tbUDLFile.Text, m_tbConnectionString.Text, m_tbSQLScript.Text, m_tbStoredProc.Text, m_tbSchemaFile.Text, CheckBoxToInteger(m_cbDisassembleXmlStream), txtRootName.Text)
            MessageBox.Show("Job created successfully!")
            ' The dialog closes only after success; on any failure it stays open with the entered
            ' values.
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Gives the adapter its integer flags: checked is 1, unchecked is 0.
    ''' </summary>
    Private Function CheckBoxToInteger(ByVal cb As CheckBox) As Integer
        If (cb.Checked = True) Then
            Return 1
        Else
            Return 0
        End If
    End Function

    Private Sub m_bCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bCancel.Click
        Me.Close()
    End Sub
End Class

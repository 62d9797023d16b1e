Public Class Form1

  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()
  End Sub

  ''' <summary>
  ''' The single adapter object behind every call on this form. It is created in Form1_Load and is
  ''' also handed to each dialog this form opens, so the dialogs work on this same instance. No
  ''' handler checks it for Nothing, so they rely on Load having run first.
  ''' </summary>
  Private jobManager As BTSSQLLib.BTSSQLAdapterClass

  ' The main entry point for the application.
  <STAThread()> _
  Public Shared Sub Main()
    Application.Run(New Form1())
  End Sub

  ''' <summary>
  ''' The order matters: jobManager must exist before UpdateJobList queries it. The routing list
  ''' is then filled for whatever Text UpdateJobList left in the job box, which is either the
  ''' first job or "&lt;None&gt;".
  ''' </summary>
  Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    jobManager = New BTSSQLLib.BTSSQLAdapterClass
    UpdateJobList()
    UpdateRoutingList(m_cbJobList.Text)
  End Sub

  ''' <summary>
  ''' Rebuilds the routing combo for one job. It has no Try, so an adapter error goes to the
  ''' caller; only m_bDeleteRouting_Click calls it inside a Try.
  ''' </summary>
  Private Sub UpdateRoutingList(ByVal jobName As String)
    Dim routingName As String

    m_cbRoutingList.Items.Clear()

    ' "<None>" is the placeholder shown when nothing is listed. It stays in place if the job has
    ' no routings.
    m_cbRoutingList.Text = "<None>"

    ' The "<None>" job placeholder is never sent to the adapter. Instead the group box caption
    ' reverts to plain "Routings ".
    If jobName <> "<None>" Then
      m_gbRoutings.Text = jobName & " Routings "

      With jobManager
        ' Declared without a type, so both are Object. The loop and the i = 0 test work on those
        ' late-bound values.
        Dim i, iCount
        iCount = .GetRoutingCount(jobName)

        ' Indexes run from 0 to count - 1. For example, a count of 3 fetches names 0, 1 and 2. A
        ' count of 0 skips the loop, so Text stays "<None>".
        For i = 0 To iCount - 1 Step 1
          routingName = .GetRoutingName(jobName, i)
          m_cbRoutingList.Items.Add(routingName)

          ' Pre-selects the first routing so the routing buttons have a name to send without the
          ' user choosing one.
          If i = 0 Then
            m_cbRoutingList.Text = routingName
          End If
        Next
      End With
    Else
      m_gbRoutings.Text = "Routings "
    End If
  End Sub

  ''' <summary>
  ''' Rebuilds the job combo with the same pattern as the routing list. With zero jobs, Text stays
  ''' "&lt;None&gt;", which UpdateRoutingList treats as no job. Refreshing the routing list
  ''' afterwards is left to the caller, as Form1_Load does.
  ''' </summary>
  Private Sub UpdateJobList()
    Dim jobName As String

    m_cbJobList.Items.Clear()

    m_cbJobList.Text = "<None>"

    With jobManager
      Dim i, iCount
      iCount = .GetJobCount()

      For i = 0 To iCount - 1 Step 1
        jobName = .GetJobName(i)
        m_cbJobList.Items.Add(jobName)

        If i = 0 Then
          m_cbJobList.Text = jobName
        End If
      Next
    End With
  End Sub

  Private Sub m_bDeleteAllJobs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bDeleteAllJobs.Click
    Try
      jobManager.DeleteAllJobs()
      UpdateJobList()
      UpdateRoutingList(m_cbJobList.Text)
    Catch ex As System.Exception
      MessageBox.Show(ex.Message)
    End Try
  End Sub

  Private Sub m_bDeleteAllRoutings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bDeleteAllRoutings.Click
    Try
      ' The job name is whatever Text the combo holds. That includes typed text or "<None>", and
      ' the adapter decides whether it is valid.
      jobManager.DeleteAllRoutings(m_cbJobList.Text)
      UpdateRoutingList(m_cbJobList.Text)
    Catch ex As System.Exception
      MessageBox.Show(ex.Message)
    End Try
  End Sub

  Private Sub m_bGetDwordJobProp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bGetDwordJobProp.Click
    Try
      Dim i As Integer
      ' The job-level getters pass a fixed property name string. Any adapter error, such as an
      ' unknown job, lands in the Catch and is shown as a message.
      i = jobManager.GetDwordJobProperty(m_cbJobList.Text, "PollInterval")
      MessageBox.Show("PollInterval for job '" & m_cbJobList.Text & "' = " & i.ToString())
    Catch ex As System.Exception
      MessageBox.Show(ex.Message)
    End Try
  End Sub

  Private Sub m_bGetBinaryJobProp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bGetBinaryJobProp.Click
    Try
      Dim strScript As String
      strScript = jobManager.GetBinaryJobProperty(m_cbJobList.Text, "SQLScript")
      MessageBox.Show("SQLScript for job '" & m_cbJobList.Text & "' = " & strScript)
    Catch ex As System.Exception
      MessageBox.Show(ex.Message)
    End Try
  End Sub

  Private Sub m_bGetStringJobProp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bGetStringJobProp.Click
    Try
      Dim strSchema As String
      strSchema = jobManager.GetStringJobProperty(m_cbJobList.Text, "SchemaFile")
      MessageBox.Show("SchemaFile for job '" & m_cbJobList.Text & "' = " & strSchema)
    Catch ex As System.Exception
      MessageBox.Show(ex.Message)
    End Try
  End Sub

  Private Sub m_bGetRoutingCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bGetRoutingCount.Click
    Try
      Dim i As Integer
      i = jobManager.GetRoutingCount(m_cbJobList.Text)
      MessageBox.Show("Routing count for job '" & m_cbJobList.Text & "' = " & i.ToString())
    Catch ex As System.Exception
      MessageBox.Show(ex.Message)
    End Try
  End Sub

  Private Sub m_bGetJobCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bGetJobCount.Click
    Try
      Dim i As Integer
      i = jobManager.GetJobCount()
      MessageBox.Show("Job Count = " & i.ToString())
    Catch ex As System.Exception
      MessageBox.Show(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Picking another job repopulates the routing combo for that job.
  ''' </summary>
  Private Sub m_cbJobList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_cbJobList.SelectedIndexChanged
    UpdateRoutingList(m_cbJobList.Text)
  End Sub

  Private Sub m_bGetDWordRoutingProp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bGetDWordRoutingProp.Click

    Dim i As Integer
    Try
      ' Routing properties are looked up by both the job Text and the routing Text, so both
      ' combos must hold valid names.
      i = jobManager.GetDwordRoutingProperty(m_cbJobList.Text, m_cbRoutingList.Text, "Openness")
      MessageBox.Show("Openness for job '" & m_cbJobList.Text & "' and routing '" & m_cbRoutingList.Text & "' = " & i.ToString())
    Catch ex As System.Exception
      MessageBox.Show(ex.Message)
    End Try
  End Sub

  Private Sub m_bGetStringRoutingProp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bGetStringRoutingProp.Click
    Dim strChannel As String
    Try
      strChannel = jobManager.GetStringRoutingProperty(m_cbJobList.Text, m_cbRoutingList.Text, "ChannelName")
      ' If the adapter returns Nothing, strChannel.ToString() throws and the Catch shows that
      ' exception's message instead of the value.
      MessageBox.Show("ChannelName for job '" & m_cbJobList.Text & "' and routing '" & m_cbRoutingList.Text & "' = " & strChannel.ToString())
    Catch ex As System.Exception
      MessageBox.Show(ex.Message)
    End Try
  End Sub

  Private Sub m_bSetDwordJobProp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bSetDwordJobProp.Click

    Dim dlg As SetPropertyDlg
    dlg = New SetPropertyDlg

    ' An empty routing name makes the dialog target a job-level property. The PropertyType value
    ' tells the dialog how to treat the entered value. The dialog is modal, and nothing on this
    ' form shows property values, so no refresh follows.
    dlg.Init(m_cbJobList.Text, "", "PollInterval", SetPropertyDlg.PropertyType.DwordType, jobManager)
    dlg.ShowDialog(Me)
  End Sub

  Private Sub m_bSetBinaryJobProp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bSetBinaryJobProp.Click

    Dim dlg As SetPropertyDlg
    dlg = New SetPropertyDlg

    dlg.Init(m_cbJobList.Text, "", "SQLScript", SetPropertyDlg.PropertyType.BinaryType, jobManager)
    dlg.ShowDialog(Me)
  End Sub

  Private Sub m_bSetStringJobProp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bSetStringJobProp.Click

    Dim dlg As SetPropertyDlg
    dlg = New SetPropertyDlg

    dlg.Init(m_cbJobList.Text, "", "SchemaFile", SetPropertyDlg.PropertyType.StringType, jobManager)
    dlg.ShowDialog(Me)
  End Sub

  Private Sub m_bSetDwordRoutingProp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bSetDwordRoutingProp.Click

    Dim dlg As SetPropertyDlg
    dlg = New SetPropertyDlg

    ' Routing-level sets pass the selected routing name in place of the empty string that the
    ' job-level sets use.
    dlg.Init(m_cbJobList.Text, m_cbRoutingList.Text, "Openness", SetPropertyDlg.PropertyType.DwordType, jobManager)
    dlg.ShowDialog(Me)
  End Sub

  Private Sub m_bSetStringRoutingProp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bSetStringRoutingProp.Click

    Dim dlg As SetPropertyDlg
    dlg = New SetPropertyDlg

    dlg.Init(m_cbJobList.Text, m_cbRoutingList.Text, "ChannelName", SetPropertyDlg.PropertyType.StringType, jobManager)
    dlg.ShowDialog(Me)
  End Sub

  Private Sub m_bDeleteRouting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bDeleteRouting.Click
    Try
      ' The refresh sits inside the same Try after the delete. The list is therefore rebuilt
      ' only when the delete succeeds, and an error in the refresh is also caught.
      jobManager.DeleteRouting(m_cbJobList.Text, m_cbRoutingList.Text)
      UpdateRoutingList(m_cbJobList.Text)
    Catch ex As System.Exception
      MessageBox.Show(ex.Message)
    End Try
  End Sub

  Private Sub m_bExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bExit.Click
    ' m_bExit is also the form's CancelButton, so pressing Esc runs this handler and ends the
    ' application.
    Application.Exit()
  End Sub

  Private Sub m_bDeleteJob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bDeleteJob.Click
    Try
      ' The job and routing lists are refreshed only after a successful delete.
      jobManager.DeleteJob(m_cbJobList.Text)
      UpdateJobList()
      UpdateRoutingList(m_cbJobList.Text)
    Catch ex As System.Exception
      MessageBox.Show(ex.Message)
    End Try
  End Sub

  Private Sub m_bCreateRouting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bCreateRouting.Click
    Dim dlg As NewRoutingForm
    dlg = New NewRoutingForm
    dlg.Init(m_cbJobList.Text, jobManager)
    ' The result of ShowDialog is ignored, so the list below is refreshed whether the dialog was
    ' confirmed or cancelled. The refresh is outside any Try.
    dlg.ShowDialog(Me)

    UpdateRoutingList(m_cbJobList.Text)
  End Sub

  Private Sub m_bCreateJob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bCreateJob.Click
    Dim dlg As NewJobForm
    dlg = New NewJobForm
    dlg.Init(jobManager)
    ' This follows the same pattern as creating a routing: a modal dialog sharing jobManager,
    ' then an unconditional rebuild of the job list.
    dlg.ShowDialog(Me)

    UpdateJobList()
  End Sub

  Private Sub m_bStartJob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bStartJob.Click

    Try
      ' 128 is passed as the notification code. The confirmation text is shown as soon as the
      ' call returns without throwing; the job's state is not read back.
      jobManager.SendServiceNotification(m_cbJobList.Text, 128)

      MessageBox.Show("Job '" & m_cbJobList.Text & "' has now started.")
    Catch ex As System.Exception
      MessageBox.Show(ex.Message)
    End Try
  End Sub

  Private Sub m_bStopJob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bStopJob.Click
    Try
      ' Same pattern as Start Job, passing 129.
      jobManager.SendServiceNotification(m_cbJobList.Text, 129)

      MessageBox.Show("Job '" & m_cbJobList.Text & "' has now stopped.")
    Catch ex As System.Exception
      MessageBox.Show(ex.Message)
    End Try
  End Sub

  Private Sub m_bPauseJob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bPauseJob.Click
    Try
      ' Same pattern as Start Job, passing 132.
      jobManager.SendServiceNotification(m_cbJobList.Text, 132)

      MessageBox.Show("Job '" & m_cbJobList.Text & "' has now paused.")
    Catch ex As System.Exception
      MessageBox.Show(ex.Message)
    End Try
  End Sub

  Private Sub m_bResumeJob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bResumeJob.Click
    Try
      ' Same pattern as Start Job, passing 133.
      jobManager.SendServiceNotification(m_cbJobList.Text, 133)

      MessageBox.Show("Job '" & m_cbJobList.Text & "' has now resumed.")
    Catch ex As System.Exception
      MessageBox.Show(ex.Message)
    End Try
  End Sub

End Class

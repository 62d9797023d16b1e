''' <summary>
''' Drives a real Form1 as a user would: its buttons are pressed with PerformClick, and a timer that
''' ticks inside each modal loop answers the dialogs and reads and closes the message boxes. Each
''' test starts from an empty store, emptied through the form's own Delete All Jobs.
''' </summary>
Public Class Form1Tests
  Implements IDisposable

  Private form As RFSQLSample.Form1

  Public Sub New()
    Reopen()
    Press("m_bDeleteAllJobs")
    Reopen()
  End Sub

  Public Sub Dispose() Implements IDisposable.Dispose
    form.Dispose()
  End Sub

  ''' <summary>
  ''' Shows a new Form1 in place of the old one, as a new start of the program does.
  ''' </summary>
  Private Sub Reopen()
    If form IsNot Nothing Then form.Dispose()
    form = New RFSQLSample.Form1
    form.Show()
  End Sub

  Private Function Find(ByVal name As String) As Control
    Return form.Controls.Find(name, True)(0)
  End Function

  Private Function Items(ByVal comboBox As String) As IEnumerable(Of String)
    Return CType(Find(comboBox), ComboBox).Items.Cast(Of String)()
  End Function

  ''' <summary>
  ''' Presses a button of the form and answers what it opens until the click returns: a message box
  ''' is read and closed, any other dialog is handed to answer and closed if answer leaves it open.
  ''' Returns the texts of the message boxes, with "Name stayed open" for such a dialog.
  ''' </summary>
  Private Function Press(ByVal button As String, Optional ByVal answer As Action(Of Form) = Nothing) As List(Of String)
    Dim seen As New List(Of String)
    Dim handled As New List(Of Form)
    Dim timer As New Timer With {.Interval = 50}
    AddHandler timer.Tick, Sub()
                             Dim top As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                             If top Is form OrElse handled.Contains(top) Then Return
                             handled.Add(top)
                             If top.GetType().Name = "MessageBoxForm" Then
                               seen.Add(top.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(top))
                               top.Close()
                             Else
                               ' Answered outside the tick, so that the timer ticks again in the
                               ' loops of the message boxes that the answer opens.
                               top.BeginInvoke(Sub()
                                                 answer(top)
                                                 If top.Visible Then
                                                   seen.Add(top.Name & " stayed open")
                                                   top.Close()
                                                 End If
                                               End Sub)
                             End If
                           End Sub
    timer.Start()
    CType(Find(button), Button).PerformClick()
    timer.Dispose()
    Return seen
  End Function

  ''' <summary>
  ''' An answer that types into the named text boxes of a dialog, then presses its OK.
  ''' </summary>
  Private Shared Function Fill(ByVal ParamArray namesAndTexts() As String) As Action(Of Form)
    Return Sub(dlg)
             For i As Integer = 0 To namesAndTexts.Length - 1 Step 2
               dlg.Controls.Find(namesAndTexts(i), True)(0).Text = namesAndTexts(i + 1)
             Next
             CType(dlg.Controls.Find("m_bOK", True)(0), Button).PerformClick()
           End Sub
  End Function

  Private Function CreateJob(ByVal name As String, Optional ByVal pollInterval As String = "30") As List(Of String)
    Return Press("m_bCreateJob", Fill("m_tbJobName", name, "m_tbPollInterval", pollInterval, "m_tbSQLScript", "SELECT 1", "m_tbSchemaFile", name & ".xsd"))
  End Function

  Private Function CreateRouting(ByVal name As String) As List(Of String)
    Return Press("m_bCreateRouting", Fill("m_tbRoutingName", name, "m_tbChannelName", name & " channel", "m_tbOpenness", "1"))
  End Function

  <Fact>
  Public Sub StartListsTheJobsOfTheLastRunWithTheFirstRoutingChosen()
    CreateJob("Job A")
    CreateRouting("R1")
    CreateRouting("R2")
    Reopen()
    Assert.Equal("Job A", Find("m_cbJobList").Text)
    Assert.Equal({"R1", "R2"}, Items("m_cbRoutingList"))
    Assert.Equal("R1", Find("m_cbRoutingList").Text)
    Assert.Equal("Job A Routings ", Find("m_gbRoutings").Text)
  End Sub

  <Fact>
  Public Sub CreateJobCreatesTheJobTypedIn()
    Assert.Equal({"Job created successfully!"}, CreateJob("Job A"))
    Assert.Contains("Job A", Items("m_cbJobList"))
  End Sub

  <Fact>
  Public Sub GetJobCountCountsTheJobs()
    CreateJob("Job A")
    CreateJob("Job B")
    Assert.Equal({"Job Count = 2"}, Press("m_bGetJobCount"))
  End Sub

  <Fact>
  Public Sub DeleteAllJobsLeavesNone()
    CreateJob("Job A")
    Press("m_bDeleteAllJobs")
    Assert.Equal({"Job Count = 0"}, Press("m_bGetJobCount"))
  End Sub

  <Fact>
  Public Sub ChoosingAJobListsItsRoutings()
    CreateJob("Job A")
    CreateRouting("R1")
    CreateJob("Job B")
    Dim jobs As ComboBox = Find("m_cbJobList")
    jobs.SelectedIndex = 1
    CreateRouting("R2")
    jobs.SelectedIndex = 0
    Assert.Equal({"R1"}, Items("m_cbRoutingList"))
    Assert.Equal("Job A Routings ", Find("m_gbRoutings").Text)
  End Sub

  <Fact>
  Public Sub JobPropertiesShowWhatTheJobWasCreatedWithAndWhatIsSet()
    CreateJob("Job A")
    For Each p As String() In {({"DwordJobProp", "PollInterval", "30", "45"}), ({"BinaryJobProp", "SQLScript", "SELECT 1", "SELECT 2"}), ({"StringJobProp", "SchemaFile", "Job A.xsd", "B.xsd"})}
      Assert.Equal({p(1) & " for job 'Job A' = " & p(2)}, Press("m_bGet" & p(0)))
      Assert.Equal({"The property has been successfully set!"}, Press("m_bSet" & p(0), Fill("m_tbValue", p(3))))
      Assert.Equal({p(1) & " for job 'Job A' = " & p(3)}, Press("m_bGet" & p(0)))
    Next
    ' A prompt too wide for one line wraps: the label grows to show it whole, and the value box moves down off it.
    CreateJob("Nightly orders import from the regional warehouse database")
    CType(Find("m_cbJobList"), ComboBox).SelectedIndex = 1
    Dim fits As Boolean
    Press("m_bSetDwordJobProp", Sub(dlg)
                                  Dim label As Control = dlg.Controls.Find("m_lLabel", True)(0)
                                  Dim textHeight As Integer = TextRenderer.MeasureText(label.Text, label.Font, New Drawing.Size(label.Width, 0), TextFormatFlags.WordBreak).Height
                                  fits = textHeight <= label.Height AndAlso label.Top + textHeight <= dlg.Controls.Find("m_tbValue", True)(0).Top
                                  dlg.Close()
                                End Sub)
    Assert.True(fits)
  End Sub

  <Fact>
  Public Sub CreateRoutingCreatesTheRoutingTypedIn()
    CreateJob("Job A")
    Assert.Equal({"Routing created successfully!"}, CreateRouting("R1"))
    Assert.Equal("R1", Find("m_cbRoutingList").Text)
  End Sub

  <Fact>
  Public Sub GetRoutingCountCountsTheRoutingsOfTheJob()
    CreateJob("Job A")
    CreateRouting("R1")
    CreateRouting("R2")
    Assert.Equal({"Routing count for job 'Job A' = 2"}, Press("m_bGetRoutingCount"))
  End Sub

  <Fact>
  Public Sub DeleteAllRoutingsLeavesNone()
    CreateJob("Job A")
    CreateRouting("R1")
    Press("m_bDeleteAllRoutings")
    Assert.Equal({"Routing count for job 'Job A' = 0"}, Press("m_bGetRoutingCount"))
  End Sub

  <Fact>
  Public Sub DeleteRoutingDeletesTheChosenRouting()
    CreateJob("Job A")
    CreateRouting("R1")
    CreateRouting("R2")
    Assert.Empty(Press("m_bDeleteRouting"))
    Assert.Equal({"R2"}, Items("m_cbRoutingList"))
  End Sub

  <Fact>
  Public Sub DeleteJobDeletesTheChosenJob()
    CreateJob("Job A")
    CreateJob("Job B")
    Assert.Empty(Press("m_bDeleteJob"))
    Assert.Equal({"Job B"}, Items("m_cbJobList"))
  End Sub

  <Fact>
  Public Sub RoutingPropertiesShowWhatTheRoutingWasCreatedWithAndWhatIsSet()
    CreateJob("Job A")
    CreateRouting("R1")
    For Each p As String() In {({"DWordRoutingProp", "DwordRoutingProp", "Openness", "1", "2"}), ({"StringRoutingProp", "StringRoutingProp", "ChannelName", "R1 channel", "C2"})}
      Assert.Equal({p(2) & " for job 'Job A' and routing 'R1' = " & p(3)}, Press("m_bGet" & p(0)))
      Assert.Equal({"The property has been successfully set!"}, Press("m_bSet" & p(1), Fill("m_tbValue", p(4))))
      Assert.Equal({p(2) & " for job 'Job A' and routing 'R1' = " & p(4)}, Press("m_bGet" & p(0)))
    Next
  End Sub

  <Fact>
  Public Sub StartStopPauseAndResumeConfirmForTheJob()
    CreateJob("Job A")
    For Each p As String() In {({"Start", "started"}), ({"Stop", "stopped"}), ({"Pause", "paused"}), ({"Resume", "resumed"})}
      Assert.Equal({"Job 'Job A' has now " & p(1) & "."}, Press("m_b" & p(0) & "Job"))
    Next
  End Sub

  <Fact>
  Public Sub ExitClosesTheForm()
    Press("m_bExit")
    Assert.True(form.IsDisposed)
    ' Takes the quit message that Application.Exit leaves, which would end the next modal loop.
    Application.DoEvents()
  End Sub

  <Fact>
  Public Sub APollIntervalThatIsNoNumberKeepsNewJobFormOpenAndCreatesNoJob()
    Dim seen As List(Of String) = CreateJob("Job A", "")
    Assert.Equal({"Conversion from string """" to type 'Integer' is not valid.", "NewJobForm stayed open"}, seen)
    Assert.Equal({"Job Count = 0"}, Press("m_bGetJobCount"))
  End Sub

  <Fact>
  Public Sub ADwordValueThatIsNoNumberKeepsSetPropertyDlgOpenAndChangesNothing()
    CreateJob("Job A")
    Assert.Equal({"Conversion from string ""soon"" to type 'Integer' is not valid.", "SetPropertyDlg stayed open"}, Press("m_bSetDwordJobProp", Fill("m_tbValue", "soon")))
    Assert.Equal({"PollInterval for job 'Job A' = 30"}, Press("m_bGetDwordJobProp"))
  End Sub

  <Fact>
  Public Sub WithNoJobsTheAdapterRefusesTheNonePlaceholder()
    Assert.Equal({"Job '<None>' does not exist."}, Press("m_bGetDwordJobProp"))
  End Sub

  <Fact>
  Public Sub AJobNameThatExistsIsRefused()
    CreateJob("Job A")
    Assert.Equal({"Job 'Job A' exists already.", "NewJobForm stayed open"}, CreateJob("Job A"))
    Assert.Equal({"Job Count = 1"}, Press("m_bGetJobCount"))
  End Sub

End Class

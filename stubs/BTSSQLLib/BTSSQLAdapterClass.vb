''' <summary>
''' A stand-in for the client library of the SQL polling adapter, which cannot be had here. It keeps
''' the jobs, each job's routings and their named properties in the order they were created, in a
''' DataSet saved as BTSSQLAdapter.xml beside this assembly and read back when the class is made.
''' Job properties are stored with an empty routing name. The adapter's service is not rebuilt: a
''' service notification only records the job's State property.
''' </summary>
Public Class BTSSQLAdapterClass

  Private ReadOnly store As New DataSet("BTSSQLAdapter")
  Private ReadOnly storeFile As String = Path.Combine(Path.GetDirectoryName(GetType(BTSSQLAdapterClass).Assembly.Location), "BTSSQLAdapter.xml")

  Public Sub New()
    store.Tables.Add("Job").Columns.Add("Name")
    store.Tables.Add("Routing").Columns.AddRange({New DataColumn("Job"), New DataColumn("Name")})
    store.Tables.Add("Property").Columns.AddRange({New DataColumn("Job"), New DataColumn("Routing"), New DataColumn("Name"), New DataColumn("Value")})
    If File.Exists(storeFile) Then store.ReadXml(storeFile)
  End Sub

  Public Sub CreateJob(ByVal name As String, ByVal enabled As Integer, ByVal pollInterval As Integer, ByVal udlFile As String, ByVal connectionString As String, ByVal sqlScript As String, ByVal storedProc As String, ByVal schemaFile As String, ByVal disassembleXmlStream As Integer, ByVal rootName As String)
    If name = "" Then Throw New Exception("The job name is empty.")
    If Find("Job", name).Count > 0 Then Throw New Exception("Job '" & name & "' exists already.")
    store.Tables("Job").Rows.Add(name)
    Put(name, "", "Enabled", enabled, "PollInterval", pollInterval, "UDLFile", udlFile, "ConnectionString", connectionString, "SQLScript", sqlScript, _
        "StoredProc", storedProc, "SchemaFile", schemaFile, "DisassembleXmlStream", disassembleXmlStream, "RootName", rootName)
  End Sub

  Public Function GetJobCount() As Integer
    Return store.Tables("Job").Rows.Count
  End Function

  Public Function GetJobName(ByVal index As Integer) As String
    Return Item(Find("Job"), index, "Job index " & index & " is out of range.")("Name")
  End Function

  Public Sub DeleteJob(ByVal job As String)
    JobMustExist(job)
    Remove(Find("Job", job), Find("Routing", job), Find("Property", job))
  End Sub

  Public Sub DeleteAllJobs()
    store.Clear()
    Save()
  End Sub

  Public Sub CreateRouting(ByVal job As String, ByVal routing As String, ByVal channelName As String, ByVal envelopeName As String, ByVal sourceQualifier As String, ByVal sourceID As String, ByVal destinationQualifier As String, ByVal destinationID As String, ByVal openness As Integer)
    JobMustExist(job)
    If routing = "" Then Throw New Exception("The routing name is empty.")
    If Find("Routing", job, routing).Count > 0 Then Throw New Exception("Routing '" & routing & "' exists already on job '" & job & "'.")
    store.Tables("Routing").Rows.Add(job, routing)
    Put(job, routing, "ChannelName", channelName, "EnvelopeName", envelopeName, "SourceQualifier", sourceQualifier, "SourceID", sourceID, _
        "DestinationQualifier", destinationQualifier, "DestinationID", destinationID, "Openness", openness)
  End Sub

  Public Function GetRoutingCount(ByVal job As String) As Integer
    JobMustExist(job)
    Return Find("Routing", job).Count
  End Function

  Public Function GetRoutingName(ByVal job As String, ByVal index As Integer) As String
    JobMustExist(job)
    Return Item(Find("Routing", job), index, "Routing index " & index & " is out of range.")("Name")
  End Function

  Public Sub DeleteRouting(ByVal job As String, ByVal routing As String)
    RoutingMustExist(job, routing)
    Remove(Find("Routing", job, routing), Find("Property", job, routing))
  End Sub

  Public Sub DeleteAllRoutings(ByVal job As String)
    JobMustExist(job)
    Remove(Find("Routing", job), Find("Property", job).FindAll(Function(row) row("Routing") <> ""))
  End Sub

  Public Function GetDwordJobProperty(ByVal job As String, ByVal name As String) As Integer
    Return CInt(GetProperty(job, "", name))
  End Function

  Public Sub SetDwordJobProperty(ByVal job As String, ByVal name As String, ByVal value As Integer)
    SetProperty(job, "", name, value)
  End Sub

  Public Function GetStringJobProperty(ByVal job As String, ByVal name As String) As String
    Return GetProperty(job, "", name)
  End Function

  Public Sub SetStringJobProperty(ByVal job As String, ByVal name As String, ByVal value As String)
    SetProperty(job, "", name, value)
  End Sub

  Public Function GetBinaryJobProperty(ByVal job As String, ByVal name As String) As String
    Return GetProperty(job, "", name)
  End Function

  Public Sub SetBinaryJobProperty(ByVal job As String, ByVal name As String, ByVal value As String)
    SetProperty(job, "", name, value)
  End Sub

  Public Function GetDwordRoutingProperty(ByVal job As String, ByVal routing As String, ByVal name As String) As Integer
    Return CInt(GetProperty(job, routing, name))
  End Function

  Public Sub SetDwordRoutingProperty(ByVal job As String, ByVal routing As String, ByVal name As String, ByVal value As Integer)
    SetProperty(job, routing, name, value)
  End Sub

  Public Function GetStringRoutingProperty(ByVal job As String, ByVal routing As String, ByVal name As String) As String
    Return GetProperty(job, routing, name)
  End Function

  Public Sub SetStringRoutingProperty(ByVal job As String, ByVal routing As String, ByVal name As String, ByVal value As String)
    SetProperty(job, routing, name, value)
  End Sub

  ''' <summary>
  ''' 128 starts a job, 129 stops it, 132 pauses it and 133 resumes it.
  ''' </summary>
  Public Sub SendServiceNotification(ByVal job As String, ByVal code As Integer)
    Dim state As String
    Select Case code
      Case 128, 133
        state = "Running"
      Case 129
        state = "Stopped"
      Case 132
        state = "Paused"
      Case Else
        Throw New Exception("Notification code " & code & " is not known.")
    End Select
    SetProperty(job, "", "State", state)
  End Sub

  Private Function GetProperty(ByVal job As String, ByVal routing As String, ByVal name As String) As String
    If routing = "" Then JobMustExist(job) Else RoutingMustExist(job, routing)
    Return Item(Find("Property", job, routing, name), 0, "Property '" & name & "' is not set.")("Value")
  End Function

  Private Sub SetProperty(ByVal job As String, ByVal routing As String, ByVal name As String, ByVal value As Object)
    If routing = "" Then JobMustExist(job) Else RoutingMustExist(job, routing)
    Put(job, routing, name, value)
  End Sub

  ''' <summary>
  ''' Stores or replaces each name and value pair as a property, then saves.
  ''' </summary>
  Private Sub Put(ByVal job As String, ByVal routing As String, ByVal ParamArray namesAndValues() As Object)
    For i As Integer = 0 To namesAndValues.Length - 1 Step 2
      Dim found As List(Of DataRow) = Find("Property", job, routing, namesAndValues(i))
      If found.Count > 0 Then
        found(0)("Value") = namesAndValues(i + 1)
      Else
        store.Tables("Property").Rows.Add(job, routing, namesAndValues(i), namesAndValues(i + 1))
      End If
    Next
    Save()
  End Sub

  Private Sub JobMustExist(ByVal job As String)
    Item(Find("Job", job), 0, "Job '" & job & "' does not exist.")
  End Sub

  Private Sub RoutingMustExist(ByVal job As String, ByVal routing As String)
    JobMustExist(job)
    Item(Find("Routing", job, routing), 0, "Routing '" & routing & "' does not exist on job '" & job & "'.")
  End Sub

  ''' <summary>
  ''' The row at index, or else an Exception with the message.
  ''' </summary>
  Private Function Item(ByVal rows As List(Of DataRow), ByVal index As Integer, ByVal message As String) As DataRow
    If index < 0 OrElse index >= rows.Count Then Throw New Exception(message)
    Return rows(index)
  End Function

  ''' <summary>
  ''' The rows of a table, in the order they were added, whose first columns hold the keys.
  ''' </summary>
  Private Function Find(ByVal table As String, ByVal ParamArray keys() As Object) As List(Of DataRow)
    Dim found As New List(Of DataRow)
    For Each row As DataRow In store.Tables(table).Rows
      Dim i As Integer = 0
      Do While i < keys.Length AndAlso row(i) = keys(i)
        i += 1
      Loop
      If i = keys.Length Then found.Add(row)
    Next
    Return found
  End Function

  Private Sub Remove(ByVal ParamArray lists() As List(Of DataRow))
    For Each rows As List(Of DataRow) In lists
      For Each row As DataRow In rows
        row.Table.Rows.Remove(row)
      Next
    Next
    Save()
  End Sub

  Private Sub Save()
    store.WriteXml(storeFile)
  End Sub

End Class

''' <summary>
''' Asks the user for one value and writes it as a property on a job, or on a routing when a routing
''' name is given, through the adapter passed to Init. Init must be called before the dialog is
''' shown. It stores the target, the value type and the adapter, writes the prompt, and grows the
''' label, text box, buttons and form by the same height when the prompt is long. OK runs
''' SetProperty, which picks the adapter call from whether a routing is named and from the property
''' type. The dialog closes only on success; an error is shown and the dialog stays open.
''' </summary>
Public Class SetPropertyDlg

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ' Variables to store information needed for querying job manager
    Private sPropertyName As String
    Private sJobName As String
    Private sRoutingName As String
    ' Objects needed to perform the querying
    Private jobManager As BTSSQLLib.BTSSQLAdapterClass
    ' Type of property to set
    Private ptType As PropertyType

    ''' <summary>
    ''' Extra height in pixels added to the label and form, and used to shift the text box and
    ''' buttons down.
    ''' </summary>
    Private nSizeIncrease As Integer
    ''' <summary>
    ''' Width the prompt takes on one line while AutoSize is on, measured before the width is fixed.
    ''' </summary>
    Private nLabelLength As Integer

    Public Enum PropertyType
        DwordType = 1
        StringType = 2
        BinaryType = 3
    End Enum

    ''' <summary>
    ''' An empty routing name selects job properties. Routing must not be Nothing, since Equals is
    ''' called on it here and in SetProperty.
    ''' </summary>
    Public Sub Init(ByVal job As String, ByVal routing As String, ByVal propertyName As String, ByVal type As PropertyType, ByVal jobMgr As BTSSQLLib.BTSSQLAdapterClass)
        ' Set variables that will be used when setting the property
        sPropertyName = propertyName
        sJobName = job
        sRoutingName = routing
        jobManager = jobMgr
        ptType = type

        Text = "Set Property"

        m_lLabel.AutoSize = True

        ' Set the description correctly
        If (sRoutingName.Equals("")) Then
            m_lLabel.Text = "Set the '" + sPropertyName + "' property for job '" + sJobName + "':"
        Else
            m_lLabel.Text = "Set the '" + sPropertyName + "' property for routing '" + sRoutingName + "' on job '" + sJobName + "':"
        End If

        ' Save the width of the description text
        nLabelLength = m_lLabel.Size.Width

        ' With AutoSize off, the fixed 352-pixel width set below makes the text wrap. Integer
        ' division gives 16 pixels per full 352: a 500-pixel prompt gives 500 \ 352 = 1, so 16
        ' pixels, while a prompt under 352 pixels adds nothing.
        m_lLabel.AutoSize = False

        ' Determine the number of extra pixels we need because of the
        ' increased text size. If the label is longer than 352 pixels,
        ' we decrease that length and add sixteen to the height (which is 16
        ' pixels for each 352 pixels of text)
        nSizeIncrease = (nLabelLength \ 352) * 16

        ' Increase the size of the dialog appropriately
        m_lLabel.Size = New System.Drawing.Size(352, m_lLabel.Size.Height + nSizeIncrease)

        ' Move the buttons down the appropriate number of pixels
        m_tbValue.Location = New System.Drawing.Point(m_tbValue.Location.X, m_tbValue.Location.Y + nSizeIncrease)
        m_bOK.Location = New System.Drawing.Point(m_bOK.Location.X, m_bOK.Location.Y + nSizeIncrease)
        m_bCancel.Location = New System.Drawing.Point(m_bCancel.Location.X, m_bCancel.Location.Y + nSizeIncrease)

        ' The form grows by the same amount, so the moved buttons stay inside it.
        Size = New System.Drawing.Size(Size.Width, Size.Height + nSizeIncrease)
    End Sub

    Private Function SetProperty() As Boolean
        Dim bOK As Boolean = False

        ' For DWORD types, CInt throws on text that is not a number or is out of range. That
        ' exception is caught and shown like any adapter error.
        Try
            ' Routings only get DWORD or string calls; a BinaryType routing property goes through
            ' the string call.
            If sRoutingName.Equals("") Then
                ' Set job property
                If ptType = PropertyType.DwordType Then
                    ' Do DWORD property
                    jobManager.SetDwordJobProperty(sJobName, sPropertyName, CInt(m_tbValue.Text))
                ElseIf ptType = PropertyType.StringType Then
                    ' Do string property
                    jobManager.SetStringJobProperty(sJobName, sPropertyName, m_tbValue.Text)
                Else
                    ' Do binary property
                    jobManager.SetBinaryJobProperty(sJobName, sPropertyName, m_tbValue.Text)
                End If
            Else
                ' Set routing property
                If ptType = PropertyType.DwordType Then
                    ' Do DWORD property
                    jobManager.SetDwordRoutingProperty(sJobName, sRoutingName, sPropertyName, CInt(m_tbValue.Text))
                Else
                    ' Do string property
                    jobManager.SetStringRoutingProperty(sJobName, sRoutingName, sPropertyName, m_tbValue.Text)
                End If
            End If
            ' Reached only when the adapter call returned without throwing.
            bOK = True
            MessageBox.Show("The property has been successfully set!")
        Catch e As Exception
            ' An error occured, display it
            MessageBox.Show(e.Message)
        End Try

        Return bOK
    End Function

    Private Sub m_bOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bOK.Click

        If SetProperty() Then
            Close()
        End If
        ' If we couldn't set the property, the user should be told why
        ' and should have a chance to fix things, so we don't close the
        ' dialog.
    End Sub

    Private Sub m_bCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_bCancel.Click
        ' The designer also gives this button DialogResult.Cancel and makes it the form's
        ' CancelButton, so Escape ends up here too.
        Close()
    End Sub

End Class

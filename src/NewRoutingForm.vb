Imports System
Imports System.Windows.Forms


Public Class NewRoutingForm

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    Private jobManager As BTSSQLLib.BTSSQLAdapterClass
    Private sJobName As String

    ''' <summary>
    ''' Call this before showing the dialog. OK passes both stored values to CreateRouting, and
    ''' without them the call fails and only its error message appears.
    ''' </summary>
    Public Sub Init(ByVal job As String, ByVal jobMgr As BTSSQLLib.BTSSQLAdapterClass)
        sJobName = job
        jobManager = jobMgr
    End Sub


    Private Sub m_bOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_bOK.Click
        Try
            ' CInt runs while the arguments are evaluated, so an empty or non-numeric openness
            ' text throws before the adapter is called. A value such as "1.5" is rounded to 2.
            jobManager.CreateRouting( _
                sJobName, _
                m_tbRoutingName.Text, _
                m_tbChannelName.Text, _
                m_tbEnvelopeName.Text, _
                m_tbSQual.Text, _
                m_tbSID.Text, _
                m_tbDQual.Text, _
                m_tbDID.Text, _
                CInt(m_tbOpenness.Text))
            MessageBox.Show("Routing created successfully!")
            ' This is reached only if CreateRouting does not throw. On failure the form stays open
            ' and keeps its fields so they can be corrected.
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub m_bCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_bCancel.Click
        Me.Close()
    End Sub
End Class

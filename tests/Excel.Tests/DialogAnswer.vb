Imports System.Windows.Forms

' The tests open the program's dialogs (FolderBrowserDialog, MessageBox) on their own thread,
' so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the modal dialogs that open while it is active, in order: each answer presses the
''' button of that DialogResult in the next dialog (found among the open forms by a timer of the
''' calling thread, which the dialog's own message loop runs).
''' </summary>
Friend NotInheritable Class DialogAnswer
    Implements IDisposable

    Private ReadOnly m_Timer As New Timer() With {.Interval = 200}
    Private ReadOnly m_Answers As New Queue(Of DialogResult)
    Private ReadOnly m_Answered As New HashSet(Of Form)

    Public Sub New(ByVal ParamArray answers() As DialogResult)
        For Each a As DialogResult In answers
            m_Answers.Enqueue(a)
        Next
        AddHandler m_Timer.Tick, AddressOf OnTick
        m_Timer.Start()
    End Sub

    ''' <summary>The answers not given (no dialog asked for them).</summary>
    Public ReadOnly Property Left() As Integer
        Get
            Return m_Answers.Count
        End Get
    End Property

    Private m_Ticks As Integer

    Private Sub OnTick(ByVal sender As Object, ByVal e As EventArgs)
        If m_Answers.Count = 0 Then Return
        m_Ticks += 1
        If m_Ticks > 150 Then
            ' No dialog took the answer within 30 seconds: close them all, so the test fails
            ' instead of waiting for ever.
            m_Answers.Clear()
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                f.Close()
            Next
            Return
        End If
        For Each f As Form In Application.OpenForms
            If m_Answered.Contains(f) OrElse Not f.Visible Then Continue For
            Dim button As Button = FindButton(f, m_Answers.Peek(), True)
            If button Is Nothing Then
                button = FindButton(f, m_Answers.Peek(), False)
            End If
            If button Is Nothing AndAlso m_Answers.Peek() = DialogResult.OK Then
                button = TryCast(f.AcceptButton, Button)
            End If
            If button Is Nothing Then Continue For
            m_Answered.Add(f)
            m_Answers.Dequeue()
            button.PerformClick()
            Return
        Next
    End Sub

    ''' <summary>The button captioned like the result ("OK", "Yes", "No", "Cancel"), or else
    ''' the one that gives it (Mono's message box sets no DialogResult on its buttons).</summary>
    Private Shared Function FindButton(ByVal parent As Control, ByVal result As DialogResult, ByVal byText As Boolean) As Button
        For Each c As Control In parent.Controls
            Dim b As Button = TryCast(c, Button)
            If b IsNot Nothing Then
                If byText AndAlso String.Equals(b.Text.Replace("&", ""), result.ToString(), StringComparison.OrdinalIgnoreCase) Then Return b
                If Not byText AndAlso b.DialogResult = result Then Return b
            End If
            Dim inner As Button = FindButton(c, result, byText)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Timer.Stop()
        m_Timer.Dispose()
    End Sub

End Class

''' <summary>
''' Starts the updater as the program does, through its Main and My.Application, on a thread of
''' its own in the current folder, while a poller answers its message boxes with the given buttons
''' in turn (a box past them gets its last button) and notes each box's caption.
''' </summary>
Friend Class UpdaterRun
    Public ReadOnly Captions As New List(Of String)
    Private ReadOnly answers As Queue(Of String)
    Private ReadOnly program As Thread
    Private ReadOnly poller As Thread
    Private done As Boolean
    Private clicked As Integer

    Public Sub New(ParamArray buttons As String())
        answers = New Queue(Of String)(buttons)
        program = New Thread(Sub() GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}}))
        poller = New Thread(AddressOf Answer)
        poller.Start()
        program.Start()
    End Sub

    Private Shared Function OpenForms() As List(Of Form)
        Try
            Return Application.OpenForms.Cast(Of Form)().ToList()
        Catch ex As Exception
            Return New List(Of Form)
        End Try
    End Function

    Private Sub Answer()
        Dim seen As New HashSet(Of Form)
        Do Until Volatile.Read(done)
            For Each box In OpenForms().Where(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.IsHandleCreated AndAlso seen.Add(f))
                Dim wanted = If(answers.Count > 0, answers.Dequeue(), Nothing)
                SyncLock Captions
                    Captions.Add(box.Text)
                End SyncLock
                box.BeginInvoke(New Action(Sub()
                                               Dim choices = box.Controls.OfType(Of Button)().ToList()
                                               Dim choice = If(choices.FirstOrDefault(Function(b) b.Text = wanted), choices.Last())
                                               choice.PerformClick()
                                               Interlocked.Increment(clicked)
                                           End Sub))
            Next
            Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>
    ''' The updater's window, once it shows the given label after the given number of boxes was
    ''' answered; a message posted to it then is handled by the window's own loop.
    ''' </summary>
    Public Function WaitForLabel(text As String, Optional boxes As Integer = 0) As Form
        For i = 1 To 600
            Dim form = OpenForms().OfType(Of Form1)().LastOrDefault(Function(f) Not f.IsDisposed)
            Dim label = form?.Controls.Find("Label1", False).FirstOrDefault()
            If label?.Text = text AndAlso Volatile.Read(clicked) >= boxes Then Return form
            Thread.Sleep(50)
        Next
        Throw New TimeoutException("The label never read " & text)
    End Function

    ''' <summary>Waits for the program to end; False when it is still running.</summary>
    Public Function Ended() As Boolean
        Dim finished = program.Join(30000)
        Volatile.Write(done, True)
        poller.Join()
        Return finished
    End Function
End Class

Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program on one thread of its own, started as My.MyApplication starts it, and plays
''' the user at its modal boxes: each message box's text is kept in Messages and answered with
''' the next queued button text (else its first button); a file dialog takes the next queued path
''' (else it is cancelled, also when it stays open); one of the program's own dialogs is handed to the next queued action.
''' </summary>
Friend Module Ui
    Friend ReadOnly Answers As New Queue(Of Object)
    Friend ReadOnly Messages As New List(Of String)
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly handled As New Dictionary(Of Form, Date)
    Private uiThread As Thread
    Private ReadOnly hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

    Private Class Start
        Inherits EllaRix.My.MyApplication
        Friend Function CreateMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    ''' <summary>Runs body on the program's thread and waits for it; the first call starts the program.</summary>
    Friend Sub Run(ByVal body As Action, Optional ByVal seconds As Integer = 60)
        If uiThread Is Nothing Then
            uiThread = New Thread(AddressOf Pump)
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.IsBackground = True
            uiThread.Start()
            ' The program reads its language file under Application.StartupPath, which for a test
            ' run is the test host's folder: the file is put there first.
            IO.Directory.CreateDirectory(IO.Path.Combine(Application.StartupPath, "Files"))
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Files", "language_template.lang"),
                         IO.Path.Combine(Application.StartupPath, "Files", "language_template.lang"), True)
            Run(Sub()
                    Dim main As Form = New Start().CreateMainForm()
                    main.Show()
                End Sub)
        End If
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        If Not done.Wait(seconds * 1000) Then Throw New TimeoutException("the program did not come back; messages: " & String.Join(" | ", Messages))
        Do While TypeOf failure Is TargetInvocationException
            failure = failure.InnerException
        Loop
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
    End Sub

    ''' <summary>Lets the program's timers and the serial port's events run for a while.</summary>
    Friend Sub Wait(ByVal milliseconds As Integer, Optional ByVal until As Func(Of Boolean) = Nothing)
        Dim ends As Date = Now.AddMilliseconds(milliseconds)
        Do While Now < ends AndAlso (until Is Nothing OrElse Not until())
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    Private Sub Pump()
        Dim timer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, AddressOf Answer
        timer.Start()
        Do
            Dim item As Action = Nothing
            If work.TryTake(item, 20) Then item()
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' Each answer is posted, so that the timer goes on ticking for a box that the answer opens.
    ''' </summary>
    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not box.Visible OrElse Not box.Modal OrElse (handled.ContainsKey(box) AndAlso handled(box) > Now) Then Continue For
            handled(box) = Date.MaxValue
            Dim kind As String = box.GetType().Name
            If kind = "MessageBoxForm" Then
                Messages.Add(CStr(box.GetType().GetField("msgbox_text", hidden).GetValue(box)))
                Dim buttons() As Button = box.GetType().GetField("buttons", hidden).GetValue(box)
                Dim wanted As String = If(Answers.Count > 0 AndAlso TypeOf Answers.Peek() Is String, CStr(Answers.Dequeue()), Nothing)
                Dim chosen As Button = If(buttons.FirstOrDefault(Function(b) b IsNot Nothing AndAlso b.Text.Replace("&", "") = wanted), buttons(0))
                box.BeginInvoke(New Action(AddressOf chosen.PerformClick))
            ElseIf kind = "DialogForm" AndAlso TypeOf box.GetType().GetField("owner", hidden).GetValue(box) Is FileDialog Then
                Dim dialog As FileDialog = box.GetType().GetField("owner", hidden).GetValue(box)
                Dim field = Function(name As String) GetType(FileDialog).GetField(name, hidden).GetValue(dialog)
                If Answers.Count > 0 AndAlso TypeOf Answers.Peek() Is String Then
                    CType(field("fileNameComboBox"), ComboBox).Text = CStr(Answers.Dequeue())
                    box.BeginInvoke(New Action(AddressOf CType(field("openSaveButton"), Button).PerformClick))
                Else
                    box.BeginInvoke(New Action(AddressOf CType(field("cancelButton"), Button).PerformClick))
                End If
                handled(box) = Now.AddSeconds(1)
            ElseIf Answers.Count > 0 AndAlso TypeOf Answers.Peek() Is Action(Of Form) Then
                Dim act As Action(Of Form) = Answers.Dequeue()
                box.BeginInvoke(New Action(Sub() act(box)))
            End If
        Next
    End Sub

    ''' <summary>Calls a private member of one of the program's objects, as its control would.</summary>
    Friend Function Invoke(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim type As Type = If(TypeOf target Is Type, CType(target, Type), target.GetType())
        Return type.GetMethod(name, flags).Invoke(If(TypeOf target Is Type, Nothing, target), args)
    End Function

    ''' <summary>Makes a site through File > Create Site, as a user does; returns its file.</summary>
    Friend Function CreateSite(ByVal name As String) As String
        Dim path As String = IO.Path.Combine(NewFolder(), name & ".SRP")
        Answers.Enqueue(path)
        Invoke(EllaRix.My.Forms.MainScreen, "mnuFileNew_Click", Nothing, EventArgs.Empty)
        Return path
    End Function

    ''' <summary>Runs sql on the database file at path; returns the first value it finds.</summary>
    Friend Function Query(ByVal path As String, ByVal sql As String) As Object
        Using connection As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & path)
            connection.Open()
            Using command As New Mono.Data.Sqlite.SqliteCommand(sql, connection)
                Return command.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>A new empty folder for one test's files.</summary>
    Friend Function NewFolder() As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "EllaRixTests", Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Return folder
    End Function
End Module

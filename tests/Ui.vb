Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program on one thread of its own, started as My.MyApplication starts it, and plays
''' the user at its modal boxes: each message box's text is kept in Messages and answered with
''' the next queued button text (else its first button); a file dialog takes the next queued path
''' (else it is cancelled); one of the program's own dialogs is handed to the next queued action.
''' </summary>
Friend Module Ui
    Friend ReadOnly Answers As New Queue(Of Object)
    Friend ReadOnly Messages As New List(Of String)
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly handled As New HashSet(Of Form)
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
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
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

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not box.Visible OrElse Not box.Modal OrElse handled.Contains(box) Then Continue For
            handled.Add(box)
            Dim kind As String = box.GetType().Name
            If kind = "MessageBoxForm" Then
                Messages.Add(CStr(box.GetType().GetField("msgbox_text", hidden).GetValue(box)))
                Dim buttons() As Button = box.GetType().GetField("buttons", hidden).GetValue(box)
                Dim wanted As String = If(Answers.Count > 0 AndAlso TypeOf Answers.Peek() Is String, CStr(Answers.Dequeue()), Nothing)
                Dim chosen As Button = buttons.FirstOrDefault(Function(b) b IsNot Nothing AndAlso (wanted Is Nothing OrElse b.Text.Replace("&", "") = wanted))
                chosen.PerformClick()
            ElseIf kind = "DialogForm" AndAlso TypeOf box.GetType().GetField("owner", hidden).GetValue(box) Is FileDialog Then
                Dim dialog As FileDialog = box.GetType().GetField("owner", hidden).GetValue(box)
                Dim field = Function(name As String) GetType(FileDialog).GetField(name, hidden).GetValue(dialog)
                If Answers.Count > 0 AndAlso TypeOf Answers.Peek() Is String Then
                    CType(field("fileNameComboBox"), ComboBox).Text = CStr(Answers.Dequeue())
                    CType(field("openSaveButton"), Button).PerformClick()
                Else
                    CType(field("cancelButton"), Button).PerformClick()
                End If
            ElseIf Answers.Count > 0 AndAlso TypeOf Answers.Peek() Is Action(Of Form) Then
                CType(Answers.Dequeue(), Action(Of Form))(box)
            End If
        Next
    End Sub

    ''' <summary>Calls a private member of one of the program's objects, as its control would.</summary>
    Friend Function Invoke(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim type As Type = If(TypeOf target Is Type, CType(target, Type), target.GetType())
        Return type.GetMethod(name, flags).Invoke(If(TypeOf target Is Type, Nothing, target), args)
    End Function

    ''' <summary>A new empty folder for one test's files.</summary>
    Friend Function NewFolder() As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "EllaRixTests", Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Return folder
    End Function
End Module

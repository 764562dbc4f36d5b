Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the tests through xunit's console runner inside this process, so that Command() holds no
''' runner arguments (calculator_Load opens a non-empty Command() as a log file), and runs every
''' test body on one UI thread, where the program's default form instances live.
''' </summary>
Friend Module Ui
    Private ReadOnly Work As New Concurrent.BlockingCollection(Of Action)
    Private UiThread As Thread

    ReadOnly Property Forms As ZalvaTix.My.MyProject.MyForms
        Get
            Return ZalvaTix.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' A run that the program ends before xunit returns (End exits with 0) fails.
    ''' </summary>
    Function Main() As Integer
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Dim finished As Boolean = False
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() If Not finished Then Environment.FailFast("the tests ended before their run did")
        Main = AppDomain.CurrentDomain.ExecuteAssembly(IO.Path.Combine(dir, "xunit.console.exe"), {IO.Path.Combine(dir, "ZalvaTix.Tests.exe")})
        finished = True
    End Function

    ''' <summary>
    ''' Runs body on the UI thread, in the "," culture the calculator writes, and fails here when
    ''' it fails there or hangs.
    ''' </summary>
    Sub Run(body As Action)
        SyncLock Work
            If UiThread Is Nothing Then
                UiThread = New Thread(Sub()
                                          Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("nb-NO")
                                          For Each a In Work.GetConsumingEnumerable()
                                              a()
                                          Next
                                      End Sub) With {.IsBackground = True}
                UiThread.SetApartmentState(ApartmentState.STA)
                UiThread.Start()
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        If Not done.Wait(30000) Then Throw New TimeoutException("the UI thread hangs")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' A new calculator, shown as the default instance, after a start that is not the first.
    ''' </summary>
    Function Calc(Optional shell As Boolean = False) As calculator
        Dim s = ZalvaTix.My.MySettings.Default
        s.Frst = True
        s.Shell = shell
        s.SaveLog = False
        s.Shortcuts = True
        s.Language = "English"
        Forms.calculator = Nothing
        Dim c As calculator = Forms.calculator
        c.Show()
        Pump()
        Return c
    End Function

    ''' <summary>
    ''' Lets the window's timers run.
    ''' </summary>
    Sub Pump(Optional ms As Integer = 250)
        Dim until As Date = Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Now < until
    End Sub

    ''' <summary>
    ''' Runs act while a timer answers each modal window that opens, message boxes and dialogs, with
    ''' the next answer; returns what each window said. Every answer must be used, and no more.
    ''' </summary>
    Function Answer(act As Action, ParamArray answers() As Action(Of Form)) As List(Of String)
        Dim said As New List(Of String)
        Dim left As New Queue(Of Action(Of Form))(answers)
        Dim seen As New HashSet(Of Form)
        Dim forget As EventHandler = Nothing
        forget = Sub(sender, e)
                     Dim f = DirectCast(sender, Form)
                     If Not f.Visible Then
                         seen.Remove(f)
                         RemoveHandler f.VisibleChanged, forget
                     End If
                 End Sub
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.Modal AndAlso f.Visible AndAlso seen.Add(f) Then
                                       AddHandler f.VisibleChanged, forget
                                       Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                       said.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                                       If left.Count = 0 Then
                                           f.Close()
                                       Else
                                           left.Dequeue()(f)
                                       End If
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            act()
        Finally
            t.Dispose()
        End Try
        Assert.Equal(answers.Length, said.Count)
        Return said
    End Function

    ''' <summary>
    ''' An answer that clicks the window's button with this text.
    ''' </summary>
    Function Press(text As String) As Action(Of Form)
        Return Sub(f) f.Controls.OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
    End Function

    ''' <summary>
    ''' An answer that types value into the dialog's box and clicks the button with this text.
    ''' </summary>
    Function Enter(value As String, button As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.OfType(Of TextBox)().First().Text = value
                   Press(button)(f)
               End Sub
    End Function

    ''' <summary>
    ''' Raises a control's event the way the window does, for example "OnKeyDown" for a key.
    ''' </summary>
    Sub Raise(c As Control, method As String, e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    Sub Key(c As Control, k As Keys)
        Raise(c, "OnKeyDown", New KeyEventArgs(k))
    End Sub

    ''' <summary>
    ''' Clicks the calculator's buttons in turn.
    ''' </summary>
    Sub Click(ParamArray buttons() As Button)
        For Each b In buttons
            b.PerformClick()
        Next
    End Sub
End Module

Imports System.IO
Imports System.Reflection
Imports TalleRia
Imports Teslameter

' The window and the stand-in meter are one per process: the tests run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Feeds the stand-in meter through its probe file and drives the program's main window as a user
''' would: menu items and buttons are clicked, and modal dialogs are answered once they are shown.
''' </summary>
Friend Module Meter

    Private ReadOnly probeFile As String = Path.Combine(Path.GetTempPath(), "teslameter-tests-probes.txt")
    Private ReadOnly answers As New List(Of Timer)

    ''' <summary>Writes one line a meter into the probe file that FH52_PROBES names.</summary>
    Friend Sub Probes(ParamArray lines As String())
        File.WriteAllLines(probeFile, lines)
        Environment.SetEnvironmentVariable("FH52_PROBES", probeFile)
    End Sub

    ''' <summary>Lets the window's message loop run until done is True or five seconds have passed.</summary>
    Friend Sub Pump(done As Func(Of Boolean))
        Dim watch = Stopwatch.StartNew()
        While Not done() AndAlso watch.ElapsedMilliseconds < 5000
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
    End Sub

    ''' <summary>Waits for the next tick of the display timer, so that the window shows the meter as it is now.</summary>
    Friend Sub NextTick(form As FrmMain)
        Dim ticked As Boolean
        Dim handler As EventHandler = Sub() ticked = True
        AddHandler form.TimerDisplay.Tick, handler
        Pump(Function() ticked)
        RemoveHandler form.TimerDisplay.Tick, handler
    End Sub

    ''' <summary>
    ''' Shows the program's main window as My.Application does, its default instance, with the
    ''' settings at their defaults and the meters of the probe file, after its first reading.
    ''' </summary>
    Friend Function Open(ParamArray lines As String()) As FrmMain
        Dim form As FrmMain = Start(lines)
        NextTick(form)
        Return form
    End Function

    ''' <summary>Shows the main window as Open does, without waiting for a reading.</summary>
    Friend Function Start(ParamArray lines As String()) As FrmMain
        Probes(lines)
        Global.Teslameter.My.MySettings.Default.Reset()
        Dim form As FrmMain = Global.Teslameter.My.MyProject.Forms.FrmMain
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Closes the window and ends what ends with the program's process: its timers, its handler of
    ''' the meters' shared error event, dialog answers still waiting and the thread's culture.
    ''' </summary>
    Friend Sub Close(form As FrmMain)
        If form Is Nothing Then Return
        If Not form.IsDisposed Then form.Close()
        form.TimerDisplay.Stop()
        form.TimerList.Stop()
        RemoveHandler FH52.ErrorOccurred, CType([Delegate].CreateDelegate(GetType(FH52.ErrorOccurredEventHandler), form, "DeviceErrorHandler"), FH52.ErrorOccurredEventHandler)
        For Each timer In answers
            timer.Dispose()
        Next
        answers.Clear()
        Threading.Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.InvariantCulture
    End Sub

    ''' <summary>
    ''' Answers the next window of type T that is shown and passes which: a modal dialog holds the
    ''' test in ShowDialog until it closes, so the answer comes from a timer of its message loop.
    ''' </summary>
    Friend Sub Answer(Of T As Form)(answer As Action(Of T), Optional which As Func(Of T, Boolean) = Nothing)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim shown = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible AndAlso (which Is Nothing OrElse which(x)))
                                   If shown Is Nothing Then Return
                                   timer.Stop()
                                   answer(shown)
                               End Sub
        answers.Add(timer)
        timer.Start()
    End Sub

    ''' <summary>
    ''' Answers the next message box with its button of that text, after handing its message to
    ''' seen; Mono's message box keeps the message in its field msgbox_text.
    ''' </summary>
    Friend Sub AnswerMessage(button As String, Optional seen As Action(Of String) = Nothing)
        Answer(Of Form)(Sub(box)
                            If seen IsNot Nothing Then seen(CStr(Hidden(box, "msgbox_text")))
                            box.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
                        End Sub, Function(box) box.GetType().Name = "MessageBoxForm")
    End Sub

    ''' <summary>
    ''' Starts the program as Teslameter.exe does, through My.Application, hands its main window to
    ''' work once it shows a reading and returns when the program has ended. work ends the program
    ''' and only records what the test asserts afterwards.
    ''' </summary>
    Friend Sub RunProgram(work As Action(Of FrmMain))
        Dim main As FrmMain = Nothing
        Answer(Of FrmMain)(Sub(form)
                               main = form
                               work(form)
                           End Sub, Function(form) form.LabelDisplay.Text <> "")
        Global.Teslameter.My.MyProject.Application.Run(New String() {})
        Close(main)
    End Sub

    ''' <summary>The bytes that FH52 last sent to the meter's LCD, as the stand-in keeps them.</summary>
    Friend Function Lcd(meter As FH52) As Byte()
        Return DirectCast(Hidden(Hidden(meter, "_device"), "lcdText"), Byte())
    End Function

    ''' <summary>The private field name of target, which no public member shows.</summary>
    Friend Function Hidden(target As Object, name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    ''' <summary>A control of the max panel, which the window keeps private.</summary>
    Friend Function MaxLabel(form As FrmMain, name As String) As Control
        Return form.TableLayoutPanel1.Controls("PanelMax").Controls(name)
    End Function

End Module

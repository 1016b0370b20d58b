Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports Xunit

''' <summary>
''' Runs every test body on one thread that makes and pumps the program's forms, as the program's
''' own start does: Mono delivers a window's messages, timers and worker reports only to the
''' thread that made it.
''' </summary>
Module Helpers
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly ui_thread As Thread = Start_Ui_Thread()

    Private Function Start_Ui_Thread() As Thread
        ' The runner moves to the test folder; the program works in the folder tests/run made.
        Directory.SetCurrentDirectory(Environment.GetEnvironmentVariable("PWD"))
        Dim t As New Thread(Sub()
                                For Each job As Action In work.GetConsumingEnumerable()
                                    job()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Sub OnUi(body As Action)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ex
                     End Try
                     done.Set()
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ReadOnly Stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs"))

    Function Main() As ArduinoReciveTool.MainPage
        Return ArduinoReciveTool.My.MyProject.Forms.MainPage
    End Function

    ''' <summary>Pumps messages until the condition holds or the seconds run out.</summary>
    Function Wait(condition As Func(Of Boolean), Optional seconds As Double = 10) As Boolean
        Dim limit As Date = Now.AddSeconds(seconds)
        Do
            Application.DoEvents()
            Try
                If condition() Then Return True
            Catch ex As Exception
                ' Not yet: the file or value it reads is still to come.
            End Try
            Thread.Sleep(20)
        Loop While Now < limit
        Return False
    End Function

    Sub Pump(seconds As Double)
        Wait(Function() False, seconds)
    End Sub

    ''' <summary>
    ''' Closes the main window if it is open and opens a new one, as the start command does after
    ''' stubs/windows-paths.
    ''' </summary>
    Sub Start()
        Process.Start(New ProcessStartInfo("bash", Path.Combine(Stubs, "windows-paths")) With {.UseShellExecute = False}).WaitForExit()
        If Main().Visible Then
            ' The windows, workers and ports end, as they do when the program's process ends.
            Dim closed As ArduinoReciveTool.MainPage = Main()
            For Each window As Form In Application.OpenForms.Cast(Of Form).Reverse().ToArray()
                window.Close()
            Next
            For i As Integer = 0 To 7
                closed.Recive_BW(i).CancelAsync()
            Next
            Wait(Function() Not closed.Recive_BW.Any(Function(worker) worker.IsBusy))
            closed.Dispose()
        End If
        Main().Show()
        Pump(0.2)
    End Sub

    ''' <summary>
    ''' Runs action and answers the first message box it shows with reply; returns the box's text,
    ''' or Nothing when no box came.
    ''' </summary>
    Function Answer(reply As DialogResult, action As Action) As String
        Dim text As String = Nothing
        Dim timer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each box As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                       If box.GetType().Name = "MessageBoxForm" And text Is Nothing Then
                                           text = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)
                                           box.DialogResult = reply
                                       End If
                                   Next
                               End Sub
        timer.Start()
        action()
        Pump(0.3)
        timer.Dispose()
        Return text
    End Function

    ''' <summary>
    ''' Starts the stand-in board from stubs/ at link with the given arguments; Unplug ends it.
    ''' The arguments are split as a shell splits them, so a backslash is written twice.
    ''' </summary>
    Function Board(link As String, ParamArray args() As String) As Process
        Dim script As String = Path.Combine(Stubs, "board")
        File.Delete("/tmp/" & Path.GetFileName(link) & ".sent")
        Dim stub As Process = Process.Start(New ProcessStartInfo("bash", script & " " & link & " " & String.Join(" ", args)) With {.UseShellExecute = False})
        Wait(Function() File.Exists(link), 5)
        Return stub
    End Function

    ''' <summary>Runs body on the UI thread while a stand-in board runs at link with these values.</summary>
    Sub With_Board(link As String, values As String(), body As Action)
        Dim stub As Process = Board(link, values)
        Try
            OnUi(body)
        Finally
            Unplug(stub)
        End Try
    End Sub

    ''' <summary>Ends a stand-in board so that socat removes its link.</summary>
    Sub Unplug(stub As Process)
        Process.Start(New ProcessStartInfo("kill", stub.Id) With {.UseShellExecute = False}).WaitForExit()
        stub.WaitForExit()
    End Sub

    Function New_Folder() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
    End Function

    ''' <summary>Ctrl+Shift+K and the administrator's phrase, as the administrator unlocks.</summary>
    Sub Unlock()
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main(), {New KeyEventArgs(Keys.K Or Keys.Control Or Keys.Shift)})
        ArduinoReciveTool.My.MyProject.Forms.Password.TextBox_Password.Text = "u fu3d04b4tj " & Now.ToString("HHmm")
        ArduinoReciveTool.My.MyProject.Forms.Password.Button_Confirm.PerformClick()
        Pump(0.6)
    End Sub

    ''' <summary>
    ''' Unlocks, sets a new buffer folder (and the other save path, when given) and saves all
    ''' settings with 儲存全部設定; returns the buffer folder.
    ''' </summary>
    Function Save_Paths(Optional archive As String = "N/A") As String
        Unlock()
        Main().TextBox_BufferPath.Text = New_Folder()
        Main().TextBox_SavePath.Text = archive
        Answer(DialogResult.OK, Sub() Main().Button_SavePathSetting.PerformClick())
        Return Main().TextBox_BufferPath.Text
    End Function

    ''' <summary>Picks the port on a board, sets its line end and presses 開始.</summary>
    Sub Start_Board(index As Integer, port As String, Optional line_end As String = "")
        Main().ComPortBox(index).SelectedItem = port
        Main().TextVbcrlfBox(index).Text = line_end
        Main().StartButton(index).PerformClick()
    End Sub

    ''' <summary>Presses 停止 and waits until the board's panel is back to 開始.</summary>
    Sub Stop_Board(index As Integer)
        Main().StartButton(index).PerformClick()
        Assert.True(Wait(Function() Main().StartButton(index).Text = "開始"))
    End Sub

    ''' <summary>The lines of a log file, the column header first.</summary>
    Function Log_Lines(log As String) As String()
        Return File.ReadAllText(log).Split({vbCrLf}, StringSplitOptions.None)
    End Function
End Module
